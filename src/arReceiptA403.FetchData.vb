' Feeds an ActiveReports report a fixed number of records, ending the data once a running index
' passes _formatCode, and at each page start resets or steps the shared _numericKey using values
' from Support.ConstantTable.
Partial Public Class arReceiptA403
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "ActiveReports Designer generated code"

    Private WithEvents Label45 As DataDynamics.ActiveReports.Label
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
#End Region

    ''' <summary>
    ''' Shared, so its value carries across every instance of this report.
    ''' </summary>
    Private Shared _numericKey As Integer

    Private Sub OnFetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        _currentRecordIndex = _currentRecordIndex + 1
        ' The index rises before the test, so each call uses one step until it exceeds
        ' _formatCode.
        If _currentRecordIndex > _formatCode Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If
    End Sub

    Private Sub OnPageStart(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Me.PageStart
        '~~> Increment
        If If(_numericKey < Support.ConstantTable.ReadInt32(193528), 1, 0) = Support.ConstantTable.ReadInt32(193532) Then
            _numericKey = Support.ConstantTable.ReadInt32(193536)
        Else
            _numericKey = _numericKey + Support.ConstantTable.ReadInt32(193540)
        End If

    End Sub

End Class
