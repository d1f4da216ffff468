' Stand-in for the DevExpress.Utils namespace (DevExpress WinForms), which no registry here serves:
' alignment and format settings, appearance objects that keep what is set on them, the mouse
' arguments that grid views raise, and the wait dialog.
Namespace DevExpress.Utils
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum WordWrap
        [Default]
        NoWrap
        Wrap
    End Enum

    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum

    ''' <summary>How a value is turned into the text shown for it.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = String.Empty

        Public Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return String.Empty
            If FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(FormatString) Then
                Try
                    If FormatString.Contains("{0") Then Return String.Format(FormatString, value)
                    Dim f = TryCast(value, IFormattable)
                    If f IsNot Nothing Then Return f.ToString(FormatString, Nothing)
                Catch ex As FormatException
                End Try
            End If
            Return Convert.ToString(value)
        End Function
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment = HorzAlignment.Default
        Public Property WordWrap As WordWrap = WordWrap.Default
        Public Property Trimming As Trimming = Trimming.Default
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>Look settings: they keep their values and change nothing else.</summary>
    Public Class AppearanceObject
        Public Shared Property DefaultFont As Font = Control.DefaultFont

        Public Property Font As Font
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        Public Property FontStyle As FontStyle
            Get
                Return If(Font Is Nothing, FontStyle.Regular, Font.Style)
            End Get
            Set(ByVal value As FontStyle)
                Font = New Font(If(Font, DefaultFont), value)
            End Set
        End Property
    End Class

    ''' <summary>Shows hints for the controls it is given to; it keeps its settings.</summary>
    Public Class ToolTipController
        Inherits System.ComponentModel.Component
    End Class

    ''' <summary>Mouse arguments raised by grid views.</summary>
    Public Class DXMouseEventArgs
        Inherits MouseEventArgs

        Public Sub New(ByVal e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
        End Sub
    End Class

    ''' <summary>A small window that says the program is busy, shown until CloseForm.</summary>
    Public Class WaitDialogForm
        Inherits Form

        Private Shared ReadOnly _open As New List(Of WaitDialogForm)

        Public Sub New(ByVal caption As String)
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            Size = New Size(260, 80)
            Text = caption
            Controls.Add(New Label With {.Text = caption, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
            _open.Add(Me)
            Show()
            Refresh()
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            _open.Remove(Me)
            MyBase.OnFormClosed(e)
        End Sub

        ''' <summary>Closes every wait dialog that is open.</summary>
        Public Shared Sub CloseForm()
            For Each f In _open.ToArray()
                f.Close()
            Next
        End Sub
    End Class
End Namespace
