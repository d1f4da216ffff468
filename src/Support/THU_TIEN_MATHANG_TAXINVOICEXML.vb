Namespace Global.Support
''' <summary>
''' The tax invoice documents of the cash sale being printed; the slip's PDF is named after the
''' first one's invoice number. Empty until documents are added.
''' </summary>
Friend NotInheritable Class THU_TIEN_MATHANG_TAXINVOICEXML
    Friend Shared ReadOnly ChungTus As New List(Of ChungTu)

    Friend NotInheritable Class ChungTu
        Friend shdon As String
    End Class
End Class
End Namespace
