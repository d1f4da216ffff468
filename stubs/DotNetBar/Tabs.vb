' Stand-in for the tab controls of DevComponents DotNetBar (SuperTabControl, SuperTabControlPanel,
' SuperTabItem, SuperTabStripSelectedTabChangedEventArgs, TabStrip), which no registry here
' serves. The tabs show on a strip at the top; a click on one shows its attached panel, hides the
' others and raises SelectedTabChanged.
Namespace DevComponents.DotNetBar
    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs

        Public Sub New(oldValue As BaseItem, newValue As BaseItem)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub

        Public ReadOnly Property OldValue As BaseItem
        Public ReadOnly Property NewValue As BaseItem
    End Class

    ''' <summary>The close and menu boxes at the end of the tab strip; they keep their settings.</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem

        Public ReadOnly Property CloseBox As New BaseItem()
        Public ReadOnly Property MenuBox As New BaseItem()
    End Class

    ''' <summary>The tabs show on a strip at the top, as a bar's items do; the panels fill the space below.</summary>
    Public Class SuperTabControl
        Inherits ItemControl
        Implements System.ComponentModel.ISupportInitialize

        Private _selectedIndex As Integer = -1

        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)

        Public Sub New()
            MyBase.New(New ToolStrip())
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return Items
            End Get
        End Property

        Public ReadOnly Property ControlBox As New SuperTabControlBox()
        Public Property TabFont As Font
        Public Property SelectedTabFont As Font
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabStyle As eSuperTabStyle = eSuperTabStyle.Office2010BackstageBlue

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(300, 200)
            End Get
        End Property

        ''' <summary>The index of the selected tab; set before the tabs are there, it takes effect when they come.</summary>
        Public Property SelectedTabIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(value As Integer)
                If value = _selectedIndex Then Return
                Dim oldTab = SelectedTab
                _selectedIndex = value
                ShowSelected()
                If SelectedTab IsNot oldTab Then
                    RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(oldTab, SelectedTab))
                End If
            End Set
        End Property

        Public Property SelectedTab As SuperTabItem
            Get
                If _selectedIndex < 0 OrElse _selectedIndex >= Tabs.Count Then Return Nothing
                Return TryCast(Tabs(_selectedIndex), SuperTabItem)
            End Get
            Set(value As SuperTabItem)
                SelectedTabIndex = Tabs.IndexOf(value)
            End Set
        End Property

        ''' <summary>Shows the selected tab's panel and checks its button; hides the other panels.</summary>
        Friend Sub ShowSelected()
            Dim selected = SelectedTab
            For Each item As BaseItem In Tabs
                Dim tab = TryCast(item, SuperTabItem)
                If tab Is Nothing Then Continue For
                tab.SetSelected(tab Is selected)
                If tab.AttachedControl IsNot Nothing AndAlso tab IsNot selected Then tab.AttachedControl.Visible = False
            Next
            If selected IsNot Nothing AndAlso selected.AttachedControl IsNot Nothing Then
                selected.AttachedControl.Visible = True
                selected.AttachedControl.BringToFront()
            End If
        End Sub

        Protected Overrides Sub OnItemsChanged()
            If _selectedIndex < 0 AndAlso Tabs.Count > 0 Then _selectedIndex = 0
            ShowSelected()
            MyBase.OnItemsChanged()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ShowSelected()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            ShowSelected()
        End Sub
    End Class

    Public Class SuperTabItem
        Inherits BaseItem

        Private _selected As Boolean
        Private _attachedControl As Control

        Public Property PredefinedColor As eTabItemColor = eTabItemColor.Default
        Public Property TextAlignment As Nullable(Of eItemAlignment)

        ''' <summary>The panel that shows while this tab is selected.</summary>
        Public Property AttachedControl As Control
            Get
                Return _attachedControl
            End Get
            Set(value As Control)
                _attachedControl = value
                Dim owner = TryCast(RootHost, SuperTabControl)
                If owner IsNot Nothing Then owner.ShowSelected()
            End Set
        End Property

        Friend Sub SetSelected(value As Boolean)
            _selected = value
            UpdateViews()
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            Dim owner = TryCast(RootHost, SuperTabControl)
            If owner IsNot Nothing Then owner.SelectedTab = Me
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
            If button IsNot Nothing Then button.Checked = _selected
        End Sub
    End Class

    ''' <summary>A strip of tabs; the program names it only in an Imports.</summary>
    Public Class TabStrip
        Inherits TabControl
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel

        Public Property TabItem As SuperTabItem
    End Class
End Namespace
