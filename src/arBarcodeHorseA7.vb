' The first commit holds no file for this report, which frmBarcodeMain's PrintBarcodes builds for
' its third label layout (A7 horse labels). This is the smallest class that its caller needs: a
' report that Run lays out and whose Document the viewer shows. It has no sections, so it lays out
' no labels.
Public Class arBarcodeHorseA7
    Inherits DataDynamics.ActiveReports.ActiveReport
End Class
