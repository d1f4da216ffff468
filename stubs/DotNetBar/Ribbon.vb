' Stand-in for the ribbon of DevComponents DotNetBar (RibbonControl, RibbonTabItem, RibbonPanel),
' which no registry here serves. The ribbon shows its items on a strip at its top; a click on a
' tab checks it and shows that tab's panel below the strip, hiding the other tabs' panels.
Namespace DevComponents.DotNetBar
    Public Class RibbonControl
        Inherits Control
        Implements IItemHost

        Private ReadOnly _strip As New ToolStrip()
        Private _selected As RibbonTabItem
        Private _dirty As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Items = New SubItemsCollection(Me)
            _strip.GripStyle = ToolStripGripStyle.Hidden
            _strip.Dock = DockStyle.Top
            Controls.Add(_strip)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(400, 150)
            End Get
        End Property

        ''' <summary>The checked tab, whose panel shows.</summary>
        Public Property SelectedRibbonTabItem As RibbonTabItem
            Get
                Return _selected
            End Get
            Set(value As RibbonTabItem)
                _selected = value
                For Each item As BaseItem In Items
                    Dim tab = TryCast(item, RibbonTabItem)
                    If tab IsNot Nothing Then tab.SetChecked(tab Is value)
                Next
                UpdatePanels()
            End Set
        End Property

        ''' <summary>Shows the selected tab's panel and hides the other tabs' panels.</summary>
        Friend Sub UpdatePanels()
            For Each item As BaseItem In Items
                Dim tab = TryCast(item, RibbonTabItem)
                If tab IsNot Nothing AndAlso tab.Panel IsNot Nothing AndAlso tab IsNot _selected Then tab.Panel.Visible = False
            Next
            If _selected IsNot Nothing AndAlso _selected.Panel IsNot Nothing Then
                _selected.Panel.Visible = True
                _selected.Panel.BringToFront()
            End If
        End Sub

        Private Sub ItemsChanged() Implements IItemHost.ItemsChanged
            If _selected Is Nothing OrElse Not Items.Contains(_selected) Then
                Dim firstTab = Items.OfType(Of RibbonTabItem)().FirstOrDefault(Function(t) t.Checked)
                If firstTab Is Nothing Then firstTab = Items.OfType(Of RibbonTabItem)().FirstOrDefault()
                SelectedRibbonTabItem = firstTab
            End If
            If IsHandleCreated Then Rebuild() Else _dirty = True
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _dirty OrElse _strip.Items.Count = 0 Then Rebuild()
        End Sub

        Private Sub Rebuild()
            _dirty = False
            _strip.SuspendLayout()
            Dim old = _strip.Items.Cast(Of ToolStripItem)().ToArray()
            _strip.Items.Clear()
            For Each view In old
                view.Dispose()
            Next
            For Each item As BaseItem In Items
                item.AddViews(_strip.Items, False)
            Next
            _strip.ResumeLayout()
        End Sub

        ''' <summary>The tab strip docks first; the panels fill the space below it.</summary>
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control Is _strip Then Return
            _strip.SendToBack()
            If TypeOf e.Control Is RibbonPanel Then UpdatePanels()
        End Sub
    End Class

    ''' <summary>A ribbon tab; its Panel shows while it is checked.</summary>
    Public Class RibbonTabItem
        Inherits BaseItem

        Private _checked As Boolean
        Private _panel As RibbonPanel

        Public Property Panel As RibbonPanel
            Get
                Return _panel
            End Get
            Set(value As RibbonPanel)
                _panel = value
                Dim ribbon = TryCast(RootHost, RibbonControl)
                If ribbon IsNot Nothing Then ribbon.UpdatePanels()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                Dim ribbon = TryCast(RootHost, RibbonControl)
                If value AndAlso ribbon IsNot Nothing Then
                    ribbon.SelectedRibbonTabItem = Me
                Else
                    SetChecked(value)
                End If
            End Set
        End Property

        Friend Sub SetChecked(value As Boolean)
            _checked = value
            UpdateViews()
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim view As New ToolStripButton()
            AddHandler view.Click, Sub(s, e) PerformViewClick()
            Return view
        End Function

        Protected Overrides Sub ApplyTo(view As ToolStripItem)
            MyBase.ApplyTo(view)
            Dim button = TryCast(view, ToolStripButton)
            If button IsNot Nothing Then button.Checked = _checked
        End Sub
    End Class

    ''' <summary>The panel of a ribbon tab; it holds the tab's ribbon bars.</summary>
    Public Class RibbonPanel
        Inherits Panel
    End Class
End Namespace
