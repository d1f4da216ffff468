''' <summary>
''' The names under which the product window's keys and its grid code reach its own procedures and
''' its second grid, each calling or returning the one in use.
''' </summary>
Partial Public Class frmProduct

    Private ReadOnly Property GC As DevExpress.XtraGrid.GridControl
        Get
            Return GridControl2
        End Get
    End Property

    Private Sub txtItemCodeKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        HandleEnterKeyDown(sender, e)
    End Sub

    Private Sub txtBarCodeKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        HandleEnterKeyDown(sender, e)
    End Sub

    Private Sub txtProductNameKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        HandleEnterKeyDown(sender, e)
    End Sub

    Private Sub txtSecondNameKeydown(ByVal sender As Object, ByVal e As KeyEventArgs)
        HandleEnterKeyDown(sender, e)
    End Sub

    Private Sub txtItemAliasKeydown(ByVal sender As Object, ByVal e As KeyEventArgs)
        HandleEnterKeyDown(sender, e)
    End Sub

    Private Sub btnDeleteClick(ByVal sender As Object, ByVal e As EventArgs)
        HandleDeleteClick(sender, e)
    End Sub

    ''' <summary>F10 picks the item's picture, as the browse button does; the browse reads neither argument.</summary>
    Private Sub PopulateItemImage()
        BrowsePicture(Me, EventArgs.Empty)
    End Sub
End Class
