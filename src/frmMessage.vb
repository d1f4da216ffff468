''' <summary>
''' The program's message window: the notice a window shows after it saved or deleted a record.
''' The callers give it no text (the program's texts are in the hidden string table), so its
''' message line stays empty; OK closes it with DialogResult.OK.
''' </summary>
Public Class frmMessage
End Class
