Partial Public Class arReceiptA410
    ''' <summary>
    ''' The signed-in user, whose language picks the receipt layout, under the name the report
    ''' reads it by: the report context's current user.
    ''' </summary>
    Private ReadOnly Property WSUser As Object
        Get
            Return Support.ReportContext.ActiveDocument.currentUser
        End Get
    End Property
End Class
