' Builds the text values the company setup form stores for its check boxes and combo box, and
' handles the Save click. Save rejects an empty or numeric company name, unticks detail check
' boxes whose text is blank, runs SaveCompanySetup and only then reloads settings through
' DatabaseModule.LoadSettings.
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports BelriRia.DataAccessLayer.Connection.Connection_BillXPress
Imports DevComponents.DotNetBar
Imports Support

Partial Public Class frmCompanySetup
  Inherits System.Windows.Forms.Form

#Region "Reg Fuctions"

  Private Function GetCheckBoxFlagText(ByRef objchk As CheckBox) As String

    If objchk.Checked = True Then
      Return "TRUE"
    Else
      Return ""
    End If

  End Function

  Private Function GetCheckBoxAmountText(ByRef objchk As CheckBox) As String
    Dim intDate As Integer = CInt(Microsoft.VisualBasic.Left(Format(Date.Now, "yyyyMM"), 6))
    ' The current date as a yyyyMM number; anything below 201507 gets 100 added, which is one
    ' year, so 201406 becomes 201506.
    If intDate < 201507 Then
      intDate = intDate + 100
    End If
    If objchk.Checked = True Then
      Return Microsoft.VisualBasic.Left(CStr(intDate), 6)
    Else
      Return ""
    End If

  End Function

  Private Function GetCheckBoxLabelText(ByRef objchk As CheckBox) As String

    ' Eight digits of year, month and day.
    Dim strDate As String = Mid(Format(Date.Now, "yyyyMMdd"), 1, 8)

    If objchk.Checked = True Then
      Return strDate
    Else
      Return ""
    End If

  End Function

  Private Function GetComboItemText(ByRef cb As ComboBox) As String
    Dim strDate As String = String.Empty
    ' A SelectedIndex outside 0 to 6, including -1 when nothing is selected, returns an empty
    ' string.
    Select Case cb.SelectedIndex
      Case 0
        strDate = "TRIAL_V"
      Case 1
        strDate = "PRICE1_V"
      Case 2
        strDate = "PRICE2_F"
      Case 3
        strDate = "PRICE3_F"
      Case 4
        strDate = "PRICE4_F"
      Case 5
        strDate = "PRICE5_F"
      Case 6
        strDate = "PRICE0_V"
    End Select
    Return strDate
  End Function

  Private Sub OnSaveClicked(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click

    If txtCompanyName.Text = "" Or IsNumeric(txtCompanyName.Text) Or Len(txtCompanyName.Text) = 0 Then

      MessageBox.Show("Please enter a valid company name.", "Company Setup", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      txtCompanyName.Focus()

    Else

      ' Blank details are unticked before saving, so no saved flag marks an empty detail.
      If Trim(txtDetail1.Text) = "" Then chkDetail1.Checked = False
      If Trim(txtDetail2.Text) = "" Then chkDetail2.Checked = False
      If Trim(txtDetail3.Text) = "" Then chkDetail3.Checked = False
      If Trim(txtDetail4.Text) = "" Then chkDetail4.Checked = False

      SaveCompanySetup()
      ' Runs after the save so the reloaded settings include the values just written.
      DatabaseModule.LoadSettings()

    End If

  End Sub

#End Region '==================================================

End Class
