' Stand-in for the item containers of DevComponents DotNetBar (Bar, RibbonBar, ItemPanel), which no
' registry here serves. Each is a control that shows its Items on a ToolStrip, built again when
' the items change.
Namespace DevComponents.DotNetBar
    ''' <summary>A control that shows its Items on a ToolStrip; other child controls take the space left.</summary>
    Public MustInherit Class ItemControl
        Inherits ScrollableControl
        Implements IItemHost

        Private _dirty As Boolean

        Protected Sub New(strip As ToolStrip)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Me.Strip = strip
            Items = New SubItemsCollection(Me)
            strip.GripStyle = ToolStripGripStyle.Hidden
            strip.Dock = DockStyle.Top
            Controls.Add(strip)
        End Sub

        Friend ReadOnly Property Strip As ToolStrip
        Public ReadOnly Property Items As SubItemsCollection
        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property LicenseKey As String = ""
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(200, 28)
            End Get
        End Property

        Private Sub ItemsChanged() Implements IItemHost.ItemsChanged
            OnItemsChanged()
        End Sub

        ''' <summary>An item came or changed its sub items or groups: the strip is built again, at once
        ''' if the control has its window, else when it gets it.</summary>
        Protected Overridable Sub OnItemsChanged()
            If IsHandleCreated Then Rebuild() Else _dirty = True
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Strip.Font = Font
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _dirty OrElse Strip.Items.Count = 0 Then Rebuild()
        End Sub

        ''' <summary>Puts the views of all items on the strip anew.</summary>
        Private Sub Rebuild()
            _dirty = False
            Strip.SuspendLayout()
            Dim old = Strip.Items.Cast(Of ToolStripItem)().ToArray()
            Strip.Items.Clear()
            For Each view In old
                view.Dispose()
            Next
            For Each item As BaseItem In Items
                item.AddViews(Strip.Items, False)
            Next
            Strip.ResumeLayout()
        End Sub

        ''' <summary>A strip docked at an edge takes its place first and other controls fill what is
        ''' left; a strip that fills the control takes what the others leave.</summary>
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control Is Strip Then Return
            If Strip.Dock = DockStyle.Fill Then Strip.BringToFront() Else Strip.SendToBack()
        End Sub
    End Class

    ''' <summary>A tool bar or status bar.</summary>
    Public Class Bar
        Inherits ItemControl

        Public Sub New()
            MyBase.New(New ToolStrip())
            Strip.Dock = DockStyle.Fill
        End Sub
    End Class

    ''' <summary>A group of buttons on a ribbon panel, with its Text as a caption below.</summary>
    Public Class RibbonBar
        Inherits ItemControl

        Private ReadOnly _caption As New Label()

        Public Sub New()
            MyBase.New(New ToolStrip())
            Strip.Dock = DockStyle.Fill
            Strip.AutoSize = False
            _caption.Dock = DockStyle.Bottom
            _caption.Height = 18
            _caption.TextAlign = ContentAlignment.MiddleCenter
            Controls.Add(_caption)
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(200, 90)
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            _caption.Text = Text
        End Sub
    End Class

    ''' <summary>A panel that lays its items out in rows and scrolls.</summary>
    Public Class ItemPanel
        Inherits ItemControl

        Public Sub New()
            MyBase.New(New ToolStrip())
            Strip.Dock = DockStyle.Fill
            Strip.AutoSize = False
            Strip.LayoutStyle = ToolStripLayoutStyle.Flow
        End Sub

        Public Property ReserveLeftSpace As Boolean = True
    End Class
End Namespace
