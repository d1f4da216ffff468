' Stand-in for the DevExpress.XtraEditors namespaces (DevExpress WinForms editors), which no registry
' here serves: XtraForm is a plain Windows Forms Form, the editors are the matching Windows Forms
' controls with an EditValue, and XtraMessageBox is the Windows Forms MessageBox.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits System.Windows.Forms.Form

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject
    End Class

    Public NotInheritable Class XtraMessageBox
        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
    End Class

    ''' <summary>Settings for every editor: they keep their value and change nothing else.</summary>
    Public NotInheritable Class WindowsFormsSettings
        Public Shared Property DefaultFont As Font = Control.DefaultFont
    End Class

    ''' <summary>A text box whose EditValue is its text.</summary>
    Public Class TextEdit
        Inherits TextBox

        Public ReadOnly Property Properties As New RepositoryItemTextEdit

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), String.Empty, Convert.ToString(value))
            End Set
        End Property
    End Class

    ''' <summary>A date picker whose EditValue is its date.</summary>
    Public Class DateEdit
        Inherits DateTimePicker

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(ByVal v As Object)
                If v Is Nothing OrElse IsDBNull(v) Then Return
                Value = CDate(v)
            End Set
        End Property

        Public Property DateTime As Date
            Get
                Return Value
            End Get
            Set(ByVal v As Date)
                Value = v
            End Set
        End Property
    End Class

    ''' <summary>A drop-down list whose EditValue is the value of the chosen item.</summary>
    Public Class LookUpEdit
        Inherits ComboBox

        Public ReadOnly Property Properties As RepositoryItemLookUpEdit

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Properties = New RepositoryItemLookUpEdit(Me)
        End Sub

        ''' <summary>The same setting as Properties.ReadOnly.</summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return Properties.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Properties.ReadOnly = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                If SelectedIndex < 0 Then Return Nothing
                Return If(ValueMember <> "", SelectedValue, SelectedItem)
            End Get
            Set(ByVal value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then
                    SelectedIndex = -1
                ElseIf ValueMember <> "" AndAlso DataSource IsNot Nothing Then
                    SelectedValue = value
                Else
                    SelectedIndex = Items.IndexOf(value)
                End If
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        Style3D
        UltraFlat
        HotFlat
        Office2003
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>Settings of an in-place editor for grid columns.</summary>
    Public Class RepositoryItem
        Inherits System.ComponentModel.Component

        Public Property AutoHeight As Boolean = True

        ''' <summary>The control that last edited a cell of a column using this item.</summary>
        Public Property Handler As Control
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
    End Class

    ''' <summary>Settings of a LookUpEdit; ReadOnly stops the user from changing its choice.</summary>
    Public Class RepositoryItemLookUpEdit
        Private ReadOnly _owner As LookUpEdit
        Private _readOnly As Boolean

        Friend Sub New(ByVal owner As LookUpEdit)
            _owner = owner
        End Sub

        Public Property ButtonsStyle As BorderStyles = BorderStyles.Default

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(ByVal value As Boolean)
                _readOnly = value
                _owner.Enabled = Not value
            End Set
        End Property
    End Class
End Namespace
