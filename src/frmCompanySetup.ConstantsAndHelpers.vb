Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The font family of the setup grid.
    ''' </summary>
    Private Const App_TahomaFont As String = "Tahoma"

    ''' <summary>
    ''' A logo or signature image may be at most 512 KB, and not both wider and taller than these
    ''' pixel counts.
    ''' </summary>
    Private Const ImageFileSizeLimit As Integer = 512
    Private Const ImageWidLimit As Integer = 1024
    Private Const ImageHeiLimit As Integer = 1024

    ''' <summary>
    ''' The texts of the image dialogs and their messages. No file holds them; a name that says its
    ''' text has that text, and the others (the message title, the dialog title, the size message's
    ''' end) are empty, as the hidden texts read.
    ''' </summary>
    Private Const GF3689 As String = ""

    Private NotInheritable Class GF96
        Friend Const ImageFilter As String = "Image files (*.jpg;*.jpeg;*.png;*.bmp;*.gif)|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        Friend Const No_image_larger_than As String = "No image larger than "
        Friend Const IMageExtLto512 As String = ""
    End Class

    Private NotInheritable Class GF145
        Friend Const GC624 As String = ""
    End Class

    ''' <summary>
    ''' The settings text that the settings label shows: the typed settings followed by the check
    ''' box and list pieces.
    ''' </summary>
    Private Function BuildSettingText() As String
        Return txtCollectionSettings.Text & GetCheckBoxFlagText(chkCollectionUseMoveOnDate) & GetCheckBoxAmountText(chkCollectionUseSKUSaleReportPrint) & GetCheckBoxLabelText(chkCollectionUsePOSScreenType1) & GetComboItemText(cboCollectionDefaultMemoHead)
    End Function

    ''' <summary>
    ''' The image path to save: the one chosen, or the kept one when none was chosen.
    ''' </summary>
    Private Function GetImageText(ByVal chosenPath As String, ByVal keptPath As String) As String
        If String.IsNullOrEmpty(chosenPath) Then Return "" & keptPath
        Return chosenPath
    End Function

    ''' <summary>
    ''' Shows the image file in the picture box; a path with no file leaves the box empty.
    ''' </summary>
    Private Sub DisplayImage(ByVal path As String, ByVal picture As PictureBox)
        If Not String.IsNullOrEmpty(path) AndAlso System.IO.File.Exists(path) Then
            picture.Image = Image.FromFile(path)
        Else
            picture.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Shows the logo at the loaded path.
    ''' </summary>
    Private Sub SetImagePath(ByVal path As String)
        DisplayImage(path, picLogo)
    End Sub

    ''' <summary>
    ''' Each No/Yes option list starts on No until the setup is loaded.
    ''' </summary>
    Private Sub InitializeControls()
        For Each list As ComboBox In New ComboBox() {cmbVatShow, cmbSaveInCash, cmbVatApplicable, cmbSaveAsInvoice, cmbIsRestaurant, cmbClearHold, cmbShowPrint, cmbShowPrintAll}
            list.SelectedIndex = 0
        Next
    End Sub

End Class
