' Handles key presses in the search box: when its text passes two checks and one particular key is
' pressed, it rewrites the box's text, runs the search and then updates the key event.
Partial Public Class frmSearchData
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub HandleKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SearchBox.KeyPress
        ' The Then branch is empty, so matching either test ends the handler with no change. Or
        ' does not short-circuit, so the box's text is read and checked twice.
        If Support.SlotHolder106.Invoke(Support.SelfHolder042.Invoke(Support.Holder045.Execute(SearchBox)), "", Support.ResourceReader.ReadInt32(129860) <> 0) = Support.ResourceReader.ReadInt32(129864) Or Support.EmptyStringCheck.Invoke(Support.SelfHolder042.Invoke(Support.Holder045.Execute(SearchBox))) = Support.ResourceReader.ReadInt32(129868) Then
        Else
            ' Only one key value taken from the event starts the search. Any other key passes
            ' through untouched.
            If Support.InstanceHolder023.Execute(e) = Support.ResourceReader.ReadInt32(129872) Then
                Support.SlotHolder075.Execute(SearchBox, Support.SelfHolder042.Invoke(Support.Holder045.Execute(SearchBox)))
                ' This reads the text that the previous line just stored, transforms it and
                ' removes two substrings, so the two writes must stay in this order.
                Support.SlotHolder075.Execute(SearchBox, Support.TextReplacer.Invoke(Support.TextReplacer.Invoke(Support.FiscalYearHolder.Invoke(Support.Holder045.Execute(SearchBox), Support.StringTable2.GetString(232), "", Support.ResourceReader.ReadInt32(129876), Support.ResourceReader.ReadInt32(129880), CType(Support.ResourceReader.ReadInt32(129884), CompareMethod)), Support.StringTable2.GetString(10647), ""), Support.StringTable2.GetString(10650), ""))
                ' The search runs only after the box holds the rewritten text.
                LoadSearchResults(Support.ResourceReader.ReadInt32(129888) <> 0)
                Support.KeyPressHandledSetter.Invoke(e, Support.ResourceReader.ReadInt32(129892) <> 0)
            End If
        End If
    End Sub
End Class
