''' <summary>
''' The invoice window's print settings: the paper template that a customer or mode box gives, the
''' names under which its orientation and image switches are stored, and whether the customer's
''' name is printed.
''' </summary>
Public Class clsSettings
    ''' <summary>
    ''' The setting names of the orientation and the image switches, and the group the image
    ''' switches are stored under. The program's files hold no value for them, so each is empty.
    ''' </summary>
    Public Shared ReadOnly Images As String = String.Empty
    Public Shared ReadOnly Orientation As String = String.Empty
    Public Shared ReadOnly ShowImages As String = String.Empty
    Public Shared ReadOnly ShowImage As String = String.Empty

    ''' <summary>
    ''' True when the receipts print the customer's name.
    ''' </summary>
    Public Shared ShowCustomerName As Boolean

    ''' <summary>
    ''' True when the box's chosen entry carries its own paper template: a number as its value.
    ''' </summary>
    Public Shared Function GetTemplateType_New(ByVal combo As ComboBox) As Boolean
        Return combo.SelectedValue IsNot Nothing AndAlso IsNumeric(combo.SelectedValue)
    End Function

    ''' <summary>
    ''' The paper template (a ClsEnum template value) of the box's chosen entry.
    ''' </summary>
    Public Shared Function GetTemplateType_Old(ByVal combo As ComboBox) As Byte
        Return CByte(combo.SelectedValue)
    End Function
End Class
