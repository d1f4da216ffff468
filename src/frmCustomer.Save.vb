Imports Microsoft.VisualBasic.CompilerServices
Imports System.Drawing.Imaging
Imports Support

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SaveCustomer2(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdApply.Click

        If txtNameEnglish.Text = "" Or String.IsNullOrEmpty(txtNameEnglish.Text) Or txtNameEnglish.Text.Length = 0 Then
            MessageBox.Show(PubTranslate.Translate(71785), Msg, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            txtNameEnglish.Focus()

        ElseIf txtAccountNumber.Text = "" Or String.IsNullOrEmpty(txtAccountNumber.Text) Or txtAccountNumber.Text.Length = 0 Then
            MessageBox.Show(PubTranslate.Translate(71826), Msg, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            txtAccountNumber.Focus()

        Else
            If txtNameEnglish.Text.ToLower() <> LCase(txtNameEnglish.Tag) Then
                DatabaseModule.SqlText = "" & Trim(txtNameEnglish.Text).Replace("'", "''") & ""
                If _dataBase.RunCount(DatabaseModule.SqlText) > 0 Then
                    MessageBox.Show("" & Trim(txtNameEnglish.Text) & "", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtNameEnglish.Focus()
                    Exit Sub
                End If
            End If
            SaveCustomer()
        End If

    End Sub

    ''' <summary>
    ''' Writes the checked entry to the Customer table: a new row while the window is on a new
    ''' customer, else the row of the customer loaded from the list or saved last. The columns are
    ''' those the window's own plain SQL and list read: customerid, Name and the account code
    ''' CUFM_CODE.
    ''' </summary>
    Private Sub SaveCustomer()
        Dim sql As String
        If _autoIdEnabled Then
            sql = "INSERT INTO Customer (Name, CUFM_CODE) VALUES (?, ?)"
        Else
            sql = "UPDATE Customer SET Name = ?, CUFM_CODE = ? WHERE customerid = ?"
        End If
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        Using command As New OleDb.OleDbCommand(sql, DatabaseModule.Connection)
            command.Parameters.AddWithValue("?", Trim(txtNameEnglish.Text))
            command.Parameters.AddWithValue("?", Trim(txtAccountNumber.Text))
            If Not _autoIdEnabled Then command.Parameters.AddWithValue("?", _customerId)
            command.ExecuteNonQuery()
        End Using
        ' After an insert the window holds the saved customer, so the next Apply updates its row.
        If _autoIdEnabled Then
            Using command As New OleDb.OleDbCommand("SELECT MAX(customerid) FROM Customer", DatabaseModule.Connection)
                _customerId = CLng(command.ExecuteScalar())
            End Using
            _autoIdEnabled = False
        End If
        txtNameEnglish.Tag = Trim(txtNameEnglish.Text)
    End Sub

End Class
