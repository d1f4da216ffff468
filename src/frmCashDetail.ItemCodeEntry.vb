' Handles the item code box and Add button of the cash detail form, turning a typed code or a
' product chosen from frmProduct into a line through AddItemLine. On a configured key, the code is
' trimmed, stripped of three configured strings and tried first. If AddItemLine returns False, the
' product form opens as a modal dialog. DatabaseModule.UserName carries the picked code back and
' is cleared before and after each dialog. AppFlags.ProductLookup and AppFlags.FromItemText are
' set around the dialog so the product form and AddItemLine can tell they were reached from this
' entry.
Imports DevComponents.DotNetBar
Imports Support
Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens a new product form rather than the default instance and passes whatever code it leaves
    ''' in DatabaseModule.UserName to AddItemLine.
    ''' </summary>
    Private Sub HandleAddClick(sender As Object, e As EventArgs) Handles AddButton.Click
        ' Cleared first so a code left over from an earlier lookup is not added if the dialog is
        ' closed without a choice.
        DatabaseModule.UserName = ""
        AppFlags.ProductLookup = ResourceReader.ReadInt32(11364) <> 0
        Dim objFrmProduct As frmProduct = New frmProduct()
        objFrmProduct.ShowDialog
        AppFlags.FromItemText = ResourceReader.ReadInt32(11368) <> 0
        ' Either a length above a configured threshold, or an emptiness test that matches a
        ' configured flag, is enough to send the value to AddItemLine.
        If Len(DatabaseModule.UserName) > ResourceReader.ReadInt32(11372) Or (Trim(DatabaseModule.UserName) = "") = (ResourceReader.ReadInt32(11384) <> 0) Then
            AddItemLine(DatabaseModule.UserName)
        End If
        AppFlags.FromItemText = ResourceReader.ReadInt32(11388) <> 0
        DatabaseModule.UserName = ""
        txtItemCode.Text = ""
        txtItemCode.Focus()
    End Sub

    ''' <summary>
    ''' Disposes the form and then passes it to ExTabItem.Close so its hosting tab is removed too.
    ''' </summary>
    Private Sub HandleFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        ExTabItem.Close(Me)
    End Sub

    Private Sub HandleRefreshClick(sender As Object, e As EventArgs)
        StringDateHelpers.ClearInputLanguages()
    End Sub

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtItemCode.KeyDown
        If Application.OpenForms.OfType(Of frmProduct)().Any Then frmProduct.Select()
        ' A blank box, or a value from SelfHolder007 equal to a configured number, leaves the
        ' empty Then branch to do nothing, and focus is not reset.
        If Trim(txtItemCode.Text) = "" Or Val(Trim(SelfHolder007.Invoke(TextLengthReader.Invoke(txtItemCode.Text)))) = ResourceReader.ReadDouble(11400) Then
        Else
            If e.KeyCode = ResourceReader.ReadInt32(11408) Then
                ' The VB Replace takes its start, count and compare mode from configuration, then
                ' two further strings are removed with String.Replace.
                txtItemCode.Text = Replace(Trim(txtItemCode.Text), StringTable2.GetString(232), "", ResourceReader.ReadInt32(11412), ResourceReader.ReadInt32(11416), CType(ResourceReader.ReadInt32(11420), CompareMethod)).Replace(StringTable2.GetString(10647), "").Replace(StringTable2.GetString(10650), "")
                ' If the cleaned code cannot be added as a line, the product lookup opens so the
                ' item can be picked instead.
                If AddItemLine(txtItemCode.Text) Then
                    txtItemCode.Text = ""
                Else
                    DatabaseModule.UserName = ""
                    AppFlags.FromItemText = ResourceReader.ReadInt32(11424) <> 0
                    AppFlags.ProductLookup = ResourceReader.ReadInt32(11428) <> 0
                    ' Shows the default frmProduct instance, the same one Select brings forward
                    ' above.
                    frmProduct.ShowDialog
                    If Len(DatabaseModule.UserName) > ResourceReader.ReadInt32(11432) Or (Trim(DatabaseModule.UserName) = "") = (ResourceReader.ReadInt32(11444) <> 0) Then
                        AddItemLine(DatabaseModule.UserName)
                    End If
                    AppFlags.FromItemText = ResourceReader.ReadInt32(11448) <> 0
                    DatabaseModule.UserName = ""
                    txtItemCode.Text = ""
                End If
            End If
            txtItemCode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the KeyDown handler but compares the typed character code, so the configured values
    ''' decide which of the two acts on a keystroke.
    ''' </summary>
    Private Sub HandleKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtItemCode.KeyPress
        If Application.OpenForms.OfType(Of frmProduct)().Any Then frmProduct.Select()
        If Trim(txtItemCode.Text) = "" Or Val(Trim(SelfHolder007.Invoke(TextLengthReader.Invoke(txtItemCode.Text)))) = ResourceReader.ReadDouble(11460) Then
        Else
            If AscW(e.KeyChar) = ResourceReader.ReadInt32(11468) Then
                ' When the configured value is nonzero, the key is marked handled and the
                ' character never reaches the text box.
                e.Handled = ResourceReader.ReadInt32(11472) <> 0
                txtItemCode.Text = Replace(Trim(txtItemCode.Text), StringTable2.GetString(232), "", ResourceReader.ReadInt32(11476), ResourceReader.ReadInt32(11480), CType(ResourceReader.ReadInt32(11484), CompareMethod)).Replace(StringTable2.GetString(10647), "").Replace(StringTable2.GetString(10650), "")
                If AddItemLine(txtItemCode.Text) Then
                    txtItemCode.Text = ""
                Else
                    DatabaseModule.UserName = ""
                    AppFlags.FromItemText = ResourceReader.ReadInt32(11488) <> 0
                    AppFlags.ProductLookup = ResourceReader.ReadInt32(11492) <> 0
                    frmProduct.ShowDialog
                    If Len(DatabaseModule.UserName) > ResourceReader.ReadInt32(11496) Or (Trim(DatabaseModule.UserName) = "") = (ResourceReader.ReadInt32(11508) <> 0) Then
                        AddItemLine(DatabaseModule.UserName)
                    End If
                    AppFlags.FromItemText = ResourceReader.ReadInt32(11512) <> 0
                    DatabaseModule.UserName = ""
                    txtItemCode.Text = ""
                End If
            End If
            txtItemCode.Focus()
        End If
    End Sub

End Class
