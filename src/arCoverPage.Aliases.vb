''' <summary>
''' The names under which the cover page's code fills its fields, each returning the field that
''' the report declares.
''' </summary>
Partial Public Class arCoverPage
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The getter returns the control object itself, so text or visibility set through this name
    ''' shows on BusinessNameCoverBox in the printed page.
    ''' </summary>
    Friend ReadOnly Property txtCompanyName As DataDynamics.ActiveReports.TextBox
        Get
            Return BusinessNameCoverBox
        End Get
    End Property

    ''' <summary>
    ''' None of these names has a setter, so none can be pointed at another control; to change the
    ''' target, change what the getter returns.
    ''' </summary>
    Friend ReadOnly Property txtCompanyAddress As DataDynamics.ActiveReports.TextBox
        Get
            Return AddressCoverBox
        End Get
    End Property

    Friend ReadOnly Property txtClientName As DataDynamics.ActiveReports.TextBox
        Get
            Return CNameCoverBox
        End Get
    End Property

    Friend ReadOnly Property txtClientAddress As DataDynamics.ActiveReports.TextBox
        Get
            Return CAddressCoverBox
        End Get
    End Property

    ''' <summary>
    ''' The five postcode labels map in order, lblPostalCode1 to PostCode1Label through
    ''' lblPostalCode5 to PostCode5Label.
    ''' </summary>
    Friend ReadOnly Property lblPostalCode1 As DataDynamics.ActiveReports.Label
        Get
            Return PostCode1Label
        End Get
    End Property

    Friend ReadOnly Property lblPostalCode2 As DataDynamics.ActiveReports.Label
        Get
            Return PostCode2Label
        End Get
    End Property

    Friend ReadOnly Property lblPostalCode3 As DataDynamics.ActiveReports.Label
        Get
            Return PostCode3Label
        End Get
    End Property

    Friend ReadOnly Property lblPostalCode4 As DataDynamics.ActiveReports.Label
        Get
            Return PostCode4Label
        End Get
    End Property

    Friend ReadOnly Property lblPostalCode5 As DataDynamics.ActiveReports.Label
        Get
            Return PostCode5Label
        End Get
    End Property

    ''' <summary>
    ''' The amount written under this name lands in NetTotalBox.
    ''' </summary>
    Friend ReadOnly Property txtAmount As DataDynamics.ActiveReports.TextBox
        Get
            Return NetTotalBox
        End Get
    End Property

    ''' <summary>
    ''' If any field returned here is renamed, its getter must change too, or the code using the
    ''' alias stops compiling.
    ''' </summary>
    Friend ReadOnly Property txtInvoiceNumberAndDate As DataDynamics.ActiveReports.TextBox
        Get
            Return InvoiceIdCover1Box
        End Get
    End Property

End Class
