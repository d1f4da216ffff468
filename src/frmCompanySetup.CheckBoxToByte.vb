' Turns a checkbox's state into a byte chosen from two resource-stored integers.
Imports System.Data.SqlClient
Imports System.Management

Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form

#Region "10"
    Private Function CheckBoxToByte(ByRef chk As CheckBox) _
    As Byte
        If Support.BoolConverter.ToBoolean(
            chk) = True Then
            ' CByte throws OverflowException when the read value lies outside 0–255.
            Return CByte(Support.ResourceReader.ReadInt32(31468))
        Else
            Return CByte(Support.ResourceReader.ReadInt32(31472))


        End If
    End Function
#End Region


End Class
