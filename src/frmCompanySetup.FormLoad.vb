' On load, sets the grid font, fills eight Yes/No lists and three year lists, then sets the
' company id to -1 before calling InitializeControls and then LoadCompanySetup.
Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    Private Sub LoadSetupForm(sender As Object, e As EventArgs) Handles MyBase.Load
        dgv.Font = New Font(App_TahomaFont, 9)

        ' Each Yes/No list adds "No" before "Yes", so index 0 is No and index 1 is Yes.
        With cmbVatShow
            .Items.Add("No")
            .Items.Add("Yes")
        End With
        With cmbSaveInCash
            .Items.Add("No")
            .Items.Add("Yes")
        End With
        With cmbVatApplicable
            .Items.Add("No")
            .Items.Add("Yes")
        End With
        With cmbSaveAsInvoice
            .Items.Add("No")
            .Items.Add("Yes")
        End With
        With cmbIsRestaurant
            .Items.Add("No")
            .Items.Add("Yes")
        End With
        With cmbClearHold
            .Items.Add("No")
            .Items.Add("Yes")
        End With
        With cmbShowPrint
            .Items.Add("No")
            .Items.Add("Yes")
        End With
        With cmbShowPrintAll
            .Items.Add("No")
            .Items.Add("Yes")
        End With

        Dim i As Integer
        ' Adds every year from 1950 through the current year inclusive, in rising order, to all
        ' three year lists.
        For i = 1950 To Year(Date.Now)
            cmbPayroll_Year.Items.Add(i)
            cmbPayroll_YearPaySetups.Items.Add(i)
            cmbExpensesYear.Items.Add(i)
        Next

        ' Set before the two calls below, so both already see -1.
        _companyId = -1
        InitializeControls()
        LoadCompanySetup()

    End Sub

End Class
