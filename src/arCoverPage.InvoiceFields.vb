' Fills the cover page's detail section from the invoice detail form each time that section is
' formatted. The handler reads controls on the default instance of frmInvoiceDetail, copies
' trimmed text into report fields and shows or hides tax and discount fields according to the
' form's checkboxes. It builds the PO line from memo, buyer and net, splits the due date across
' five labels and formats the discount.
Option Compare Text

Partial Public Class arCoverPage
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Separators used when joining memo, buyer and net into the PO line.
    ''' </summary>
    Private Const PIPE_SYMBOL As String = "|"
    Private Const BLANK_SPACE As String = " "
    Private Const BLANK_STRING As String = ""

    ''' <summary>
    ''' Runs on Detail.Format, so frmInvoiceDetail must already hold the invoice values when the
    ''' report is generated.
    ''' </summary>
    Private Sub FillInvoiceFields(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Dim sMemo, sBuyer, sDueDate, sNet As String
        With My.Forms.frmInvoiceDetail
            lblCustomerName.Text = .cboCustomer.Text
            If .chkSalesTax.Checked Then
                txtSalesTaxBase.Visible = True
                lblSalesTaxBase.Visible = True
            Else
                txtSalesTaxBase.Visible = False
                lblSalesTaxBase.Visible = False
            End If
            txtInvoiceNumberAndDate.Text = Trim(.txtInvoiceNumber.Text)
            ' This memo-only value is replaced by every branch below.
            txtPO_No.Text = Trim(.txtMemo.Text)

            sMemo = Trim(.txtMemo.Text)
            sBuyer = Trim(.txtBuyer.Text)
            sNet = Trim(.txtNet.Text)
            sDueDate = Trim(.txtDueDate.Text)
            ' Example with memo A, buyer B, net N: the pipe option gives "A|B | N" and no pipe
            ' gives "A B  N". An empty buyer or net drops its part and separator.
            If .chkShowBuyerAndNet.Checked = True Then
                If .chkPipeSeparator.Checked = True Then
                    If sBuyer <> "" And sNet <> "" Then
                        txtPO_No.Text = sMemo & PIPE_SYMBOL & sBuyer & (BLANK_SPACE & PIPE_SYMBOL & BLANK_SPACE) & sNet
                    ElseIf sBuyer <> "" And sNet = "" Then
                        txtPO_No.Text = sMemo & PIPE_SYMBOL & sBuyer
                    ElseIf sBuyer = "" And sNet <> "" Then
                        txtPO_No.Text = sMemo & (BLANK_SPACE & PIPE_SYMBOL & BLANK_SPACE) & sNet
                    Else
                        txtPO_No.Text = sMemo
                    End If
                Else
                    If sBuyer <> "" And sNet <> "" Then
                        txtPO_No.Text = sMemo & BLANK_SPACE & sBuyer & (BLANK_SPACE & BLANK_SPACE) & sNet
                    ElseIf sBuyer <> "" And sNet = "" Then
                        txtPO_No.Text = sMemo & BLANK_SPACE & sBuyer
                    ElseIf sBuyer = "" And sNet <> "" Then
                        txtPO_No.Text = sMemo & (BLANK_SPACE & BLANK_SPACE) & sNet
                    Else
                        txtPO_No.Text = sMemo
                    End If
                End If
            Else
                ' Buyer and net are joined whether or not they are empty, so A, B, N gives "A| B
                ' N".
                txtPO_No.Text = sMemo & (PIPE_SYMBOL & BLANK_SPACE) & sBuyer & (BLANK_SPACE & BLANK_SPACE) & sNet
            End If

            ' Each of the first five characters goes to its own label. Mid returns "" past the
            ' end, so a three-character date leaves labels 4 and 5 blank.
            If .txtDueDate.Text <> "" Then
                lblDueDate1.Text = Mid(.txtDueDate.Text, 1, 1)
                lblDueDate2.Text = Mid(.txtDueDate.Text, 2, 1)
                lblDueDate3.Text = Mid(.txtDueDate.Text, 3, 1)
                lblDueDate4.Text = Mid(.txtDueDate.Text, 4, 1)
                lblDueDate5.Text = Mid(.txtDueDate.Text, 5, 1)
            End If
            txtShipVia.Text = Trim(.txtShipVia.Text)
        End With

        If My.Forms.frmInvoiceDetail.chkDiscount.Checked Then
            lblDiscount.Visible = True
            txtDiscount.Visible = True
            ' An empty or non-numeric discount text leaves the box blank while the box is
            ' checked. Example: 1234.5 becomes "1,234.50".
            Dim dDiscount As Double
            ' NumberStyles.Any also accepts currency symbols and group separators in the current
            ' culture.
            If Double.TryParse(My.Forms.frmInvoiceDetail.txtDiscount.Text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, dDiscount) Then
                txtDiscount.Text = Format(dDiscount, "#,##0.00")
            Else
                txtDiscount.Text = BLANK_STRING
            End If
        Else
            lblDiscount.Visible = False
            txtDiscount.Visible = False
            ' Cleared so the hidden box carries no earlier value.
            txtDiscount.Text = BLANK_STRING
        End If

        'Invoice Total
        txtInvoiceTotal.Text = My.Forms.frmInvoiceDetail.lblInvoiceTotal.Text
    End Sub

    ''' <summary>
    ''' Empty BeforePrint handler; the fields are already set during Format.
    ''' </summary>
    Private Sub OnDetailNoOp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint

    End Sub
End Class
