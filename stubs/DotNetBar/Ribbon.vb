' Stand-in for the ribbon of DevComponents DotNetBar (RibbonControl, RibbonTabItem, RibbonPanel),
' which no registry here serves. The ribbon shows its items on a strip at its top, as the bars do;
' a click on a tab checks it and shows that tab's panel below the strip, hiding the other tabs'
' panels.
Namespace DevComponents.DotNetBar
    Public Class RibbonControl
        Inherits ItemControl

        Private _selected As RibbonTabItem

        Public Sub New()
            MyBase.New(New ToolStrip())
        End Sub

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
                For Each tabItem In Items.OfType(Of RibbonTabItem)()
                    tabItem.SetChecked(tabItem Is value)
                Next
                UpdatePanels()
            End Set
        End Property

        ''' <summary>Shows the selected tab's panel and hides the other tabs' panels.</summary>
        Friend Sub UpdatePanels()
            For Each tabItem In Items.OfType(Of RibbonTabItem)()
                If tabItem.Panel IsNot Nothing AndAlso tabItem IsNot _selected Then tabItem.Panel.Visible = False
            Next
            If _selected IsNot Nothing AndAlso _selected.Panel IsNot Nothing Then
                _selected.Panel.Visible = True
                _selected.Panel.BringToFront()
            End If
        End Sub

        ''' <summary>Without a selected tab, the first checked tab, or else the first tab, is selected.</summary>
        Protected Overrides Sub OnItemsChanged()
            If _selected Is Nothing OrElse Not Items.Contains(_selected) Then
                Dim tabs = Items.OfType(Of RibbonTabItem)()
                SelectedRibbonTabItem = If(tabs.FirstOrDefault(Function(t) t.Checked), tabs.FirstOrDefault())
            End If
            MyBase.OnItemsChanged()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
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
