''' <summary>
''' The names under which the bill report's ReportStart reaches the bill window, its captions and
''' the rounding of the window's amounts.
''' </summary>
Partial Public Class arInvBillA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The bill window (its default instance), which the report reads.
    ''' </summary>
    Private ReadOnly Property frmInvBill As frmInvBillDetail
        Get
            Return Global.BelriRia.My.MyProject.Forms.frmInvBillDetail
        End Get
    End Property

    ''' <summary>
    ''' The caption under the given name (LocRM).
    ''' </summary>
    Private Function GetTrsltn(ByVal key As String) As String
        Return Support.LocRM.GetString(key)
    End Function

    ''' <summary>
    ''' Rounding and absolute value of the window's amounts, which the report reads as text: each
    ''' takes the amount as a Double, so text converts as CDbl converts it (text that is no number
    ''' throws).
    ''' </summary>
    Private NotInheritable Class Math
        Friend Shared Function Round(ByVal value As Double, ByVal digits As Integer) As Double
            Return System.Math.Round(value, digits)
        End Function

        Friend Shared Function Abs(ByVal value As Double) As Double
            Return System.Math.Abs(value)
        End Function
    End Class
End Class
