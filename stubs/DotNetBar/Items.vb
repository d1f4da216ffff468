' Stand-in for the items of DevComponents DotNetBar (BaseItem, ButtonItem, ApplicationButton,
' LabelItem, ItemContainer, GalleryContainer, SwitchButtonItem), which no registry here serves.
' An item is a component; the control that holds it shows it as a ToolStrip item, and a click on
' that shows the sub items as a drop-down or raises the item's Click event.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar
    ''' <summary>Something that shows items and builds them again when they change.</summary>
    Public Interface IItemHost
        Sub ItemsChanged()
    End Interface

    ''' <summary>The Items or SubItems of a control or an item; any change reaches its owner.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Private ReadOnly _owner As Object

        Public Sub New(owner As Object)
            _owner = owner
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each item As BaseItem In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            Attach(item)
            Changed()
        End Sub

        Private Sub Attach(item As BaseItem)
            item.ParentItem = TryCast(_owner, BaseItem)
            item.Host = TryCast(_owner, IItemHost)
        End Sub

        Private Sub Changed()
            Dim ownerItem = TryCast(_owner, BaseItem)
            If ownerItem IsNot Nothing Then
                ownerItem.StructureChanged()
            Else
                Dim host = TryCast(_owner, IItemHost)
                If host IsNot Nothing Then host.ItemsChanged()
            End If
        End Sub
    End Class

    Public Class BaseItem
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private _tooltip As String = ""
        Private _beginGroup As Boolean
        Private ReadOnly _views As New List(Of ToolStripItem)

        Public Event Click As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(Me)
        End Sub

        Public Property Name As String = ""
        ''' <summary>
        ''' Cursor is only kept in this stub, and nothing reads it, unlike DotNetBar, where it is
        ''' the mouse pointer shown over the item.
        ''' </summary>
        Public Property Cursor As Cursor
        Public Property GlobalItem As Boolean = True
        Public ReadOnly Property SubItems As SubItemsCollection

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                UpdateViews()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                UpdateViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                UpdateViews()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = If(value, "")
                UpdateViews()
            End Set
        End Property

        ''' <summary>A separator goes before the item.</summary>
        Public Property BeginGroup As Boolean
            Get
                Return _beginGroup
            End Get
            Set(value As Boolean)
                If _beginGroup = value Then Return
                _beginGroup = value
                StructureChanged()
            End Set
        End Property

        Friend Property ParentItem As BaseItem
        Friend Property Host As IItemHost

        ''' <summary>The control that shows this item, through its parents.</summary>
        Friend ReadOnly Property RootHost As IItemHost
            Get
                Dim item As BaseItem = Me
                Do While item.ParentItem IsNot Nothing
                    item = item.ParentItem
                Loop
                Return item.Host
            End Get
        End Property

        ''' <summary>Sub items, groups or the kind of view changed: the host builds its view again.</summary>
        Friend Sub StructureChanged()
            Dim h = RootHost
            If h IsNot Nothing Then h.ItemsChanged()
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        ''' <summary>What a click on the item's view does.</summary>
        Friend Sub PerformViewClick()
            If _enabled Then OnClick(EventArgs.Empty)
        End Sub

        ''' <summary>Adds the views of this item to a ToolStrip's or drop-down's items.</summary>
        Friend Overridable Sub AddViews(target As ToolStripItemCollection, inMenu As Boolean)
            If _beginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
            Dim view = CreateView(inMenu)
            _views.Add(view)
            AddHandler view.Disposed, Sub(s, e) _views.Remove(DirectCast(s, ToolStripItem))
            ApplyTo(view)
            target.Add(view)
        End Sub

        ''' <summary>
        ''' In this stub each item is shown through a Windows Forms ToolStrip item that this method
        ''' builds, unlike DotNetBar, where items paint themselves inside the control that holds
        ''' them.
        ''' </summary>
        Protected Overridable Function CreateView(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel()
        End Function

        ''' <summary>Copies the item's state onto one of its views.</summary>
        Protected Overridable Sub ApplyTo(view As ToolStripItem)
            view.Text = _text
            view.Available = _visible
            view.Enabled = _enabled
            view.ToolTipText = _tooltip
        End Sub

        Protected Sub UpdateViews()
            For Each view In _views.ToArray()
                ApplyTo(view)
            Next
        End Sub

        ''' <summary>Adds the views of the sub items to a drop-down.</summary>
        Protected Sub AddSubItemViews(target As ToolStripItemCollection)
            For Each item As BaseItem In SubItems
                item.AddViews(target, True)
            Next
        End Sub
    End Class

    Public Class LabelItem
        Inherits BaseItem
    End Class

    Public Class ButtonItem
        Inherits BaseItem

        Private _image As Image
        Private _checked As Boolean
        Private _imagePosition As eImagePosition = eImagePosition.Left
        Private _autoExpandOnClick As Boolean

        ''' <summary>
        ''' ButtonStyle, SubItemsExpandWidth, PersonalizedMenus and PopupAnimation are only kept
        ''' here, and no view reads them, unlike DotNetBar, where they change how the button and its
        ''' pop-up show.
        ''' </summary>
        Public Property ButtonStyle As eButtonStyle = eButtonStyle.Default
        Public Property SubItemsExpandWidth As Integer
        Public Property PersonalizedMenus As ePersonalizedMenus = ePersonalizedMenus.Disabled
        Public Property PopupAnimation As ePopupAnimation = ePopupAnimation.ManagerControlled

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                UpdateViews()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                UpdateViews()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(value As eImagePosition)
                _imagePosition = value
                UpdateViews()
            End Set
        End Property

        ''' <summary>True: a click opens the sub items; False: the sub items open from an arrow beside the button.</summary>
        Public Property AutoExpandOnClick As Boolean
            Get
                Return _autoExpandOnClick
            End Get
            Set(value As Boolean)
                If _autoExpandOnClick = value Then Return
                _autoExpandOnClick = value
                StructureChanged()
            End Set
        End Property

        Protected Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            If inMenu Then
                Dim menuItem As New ToolStripMenuItem()
                If SubItems.Count > 0 Then
                    AddSubItemViews(menuItem.DropDownItems)
                Else
                    AddHandler menuItem.Click, Sub(s, e) PerformViewClick()
                End If
                Return menuItem
            End If
            If SubItems.Count = 0 Then
                Dim button As New ToolStripButton()
                AddHandler button.Click, Sub(s, e) PerformViewClick()
                Return button
            End If
            If _autoExpandOnClick Then
                Dim dropDown As New ToolStripDropDownButton()
                AddSubItemViews(dropDown.DropDownItems)
                AddHandler dropDown.Click, Sub(s, e) PerformViewClick()
                Return dropDown
            End If
            Dim split As New ToolStripSplitButton()
            AddSubItemViews(split.DropDownItems)
            AddHandler split.ButtonClick, Sub(s, e) PerformViewClick()
            Return split
        End Function

        Protected Overrides Sub ApplyTo(view As ToolStripItem)
            MyBase.ApplyTo(view)
            view.Image = _image
            Select Case _imagePosition
                Case eImagePosition.Top
                    view.TextImageRelation = TextImageRelation.ImageAboveText
                Case eImagePosition.Bottom
                    view.TextImageRelation = TextImageRelation.TextAboveImage
                Case eImagePosition.Right
                    view.TextImageRelation = TextImageRelation.TextBeforeImage
                Case Else
                    view.TextImageRelation = TextImageRelation.ImageBeforeText
            End Select
            If TypeOf view Is ToolStripButton Then DirectCast(view, ToolStripButton).Checked = _checked
            If TypeOf view Is ToolStripMenuItem Then DirectCast(view, ToolStripMenuItem).Checked = _checked
        End Sub
    End Class

    ''' <summary>The ribbon's application menu button: a ButtonItem whose click opens its sub items.</summary>
    Public Class ApplicationButton
        Inherits ButtonItem

        Public Sub New()
            AutoExpandOnClick = True
        End Sub
    End Class

    ''' <summary>Groups sub items; they are shown in its place.</summary>
    Public Class ItemContainer
        Inherits BaseItem

        ''' <summary>
        ''' These styles and the layout settings below are only kept in this stub, and AddViews
        ''' places the sub items straight into the target, unlike a DotNetBar ItemContainer, which
        ''' lays its sub items out itself and paints its background with these styles.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public ReadOnly Property TitleStyle As New ElementStyle()
        Public ReadOnly Property TitleMouseOverStyle As New ElementStyle()
        Public Property ItemSpacing As Integer
        Public Property MinimumSize As Size
        Public Property MultiLine As Boolean
        Public Property ResizeItemsToFit As Boolean = True

        Friend Overrides Sub AddViews(target As ToolStripItemCollection, inMenu As Boolean)
            If Not Visible Then Return
            If BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
            For Each item As BaseItem In SubItems
                item.AddViews(target, inMenu)
            Next
        End Sub
    End Class

    Public Class GalleryContainer
        Inherits ItemContainer
    End Class

    ''' <summary>An on/off switch: a click turns Value over and raises ValueChanged.</summary>
    Public Class SwitchButtonItem
        Inherits BaseItem

        Private _value As Boolean

        Public Event ValueChanged As EventHandler

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(value As Boolean)
                If _value = value Then Return
                _value = value
                UpdateViews()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            Value = Not _value
            MyBase.OnClick(e)
        End Sub

        ''' <summary>
        ''' In this stub a switch shows as a checkable button or menu item, unlike DotNetBar, which
        ''' draws an on/off switch.
        ''' </summary>
        Protected Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim view As ToolStripItem = If(inMenu, CType(New ToolStripMenuItem(), ToolStripItem), New ToolStripButton())
            AddHandler view.Click, Sub(s, e) PerformViewClick()
            Return view
        End Function

        Protected Overrides Sub ApplyTo(view As ToolStripItem)
            MyBase.ApplyTo(view)
            If TypeOf view Is ToolStripButton Then DirectCast(view, ToolStripButton).Checked = _value
            If TypeOf view Is ToolStripMenuItem Then DirectCast(view, ToolStripMenuItem).Checked = _value
        End Sub
    End Class
End Namespace
