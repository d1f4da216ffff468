Partial Public Class arReceiptForm5Layer
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub BuildReportLayout()
        ' The ResourceManager looks up the .resx embedded under this type's full name, so renaming
        ' the class or its namespace without the resource file breaks every GetString call below.
        ' A missing key returns Nothing, and a missing resource file throws when first read.
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arReceiptForm5Layer))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.txtManagerName_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustTrn_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustName_5 = New DataDynamics.ActiveReports.TextBox()
        Me.Picture4 = New DataDynamics.ActiveReports.Picture()
        Me.Label15_5 = New DataDynamics.ActiveReports.Label()
        Me.txtCustAdd1_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtComName1_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtContactTel_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtContactName_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLTotMinusTax_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDelAdd2_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustTel_5 = New DataDynamics.ActiveReports.TextBox()
        Me.Label12_5 = New DataDynamics.ActiveReports.Label()
        Me.Label14_5 = New DataDynamics.ActiveReports.Label()
        Me.Label13_5 = New DataDynamics.ActiveReports.Label()
        Me.txtTrDate_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptNum_5 = New DataDynamics.ActiveReports.TextBox()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtLQty_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLCode_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLDescription_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLTot_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLPrice_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLNum_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLDisc_5 = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.txtNet_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaid_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBalance_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCash_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtChange_5 = New DataDynamics.ActiveReports.TextBox()
        Me.Picture1 = New DataDynamics.ActiveReports.Picture()
        Me.txtFooterNote_5 = New DataDynamics.ActiveReports.TextBox()
        Me.Picture2 = New DataDynamics.ActiveReports.Picture()
        ' Every control is put into initialization mode before any property is set. Each BeginInit
        ' here needs a matching EndInit below, and a new control needs its own pair in both lists.
        CType(Me.txtManagerName_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustTrn_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustName_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustAdd1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComName1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactTel_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactName_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscount_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLTotMinusTax_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDelAdd2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustTel_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrDate_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReceiptNum_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLQty_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLCode_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLDescription_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLTot_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLPrice_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLNum_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLDisc_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNet_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTax_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaid_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalance_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCash_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChange_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFooterNote_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The report enters initialization last and leaves it last (see its EndInit at the end),
        ' so its sections and stylesheet are finished while all controls are still being
        ' initialized.
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtManagerName_5, Me.txtCustTrn_5, Me.txtCustName_5, Me.Picture4, Me.Label15_5, Me.txtCustAdd1_5, Me.txtComName1_5, Me.txtContactTel_5, Me.txtContactName_5, Me.txtDiscount_5, Me.txtLTotMinusTax_5, Me.txtDelAdd2_5, Me.txtCustTel_5, Me.Label12_5, Me.Label14_5, Me.Label13_5, Me.txtTrDate_5, Me.txtReceiptNum_5})
        Me.PageHeader.Height = 0.04166667!
        Me.PageHeader.Name = "PageHeader"
        '
        'txtManagerName_5
        '
        Me.txtManagerName_5.Height = 0.2!
        Me.txtManagerName_5.Left = 1.0625!
        ' MultiLine False keeps the value on one line, so a long value is cut off instead of
        ' wrapping under the controls below.
        Me.txtManagerName_5.MultiLine = False
        Me.txtManagerName_5.Name = "txtManagerName_5"
        Me.txtManagerName_5.Style = "font-family: Times New Roman; font-size: 10pt; text-align: right; "
        ' Design-time Text values such as this one are what print unless they are replaced before
        ' rendering.
        Me.txtManagerName_5.Text = "Manager"
        Me.txtManagerName_5.Top = 0.4208333!
        Me.txtManagerName_5.Width = 2.25!
        '
        'txtCustTrn_5
        '
        Me.txtCustTrn_5.Height = 0.2!
        Me.txtCustTrn_5.Left = 0.0625!
        Me.txtCustTrn_5.Name = "txtCustTrn_5"
        Me.txtCustTrn_5.Style = "font-family: Times New Roman; font-size: 10pt; text-align: center; "
        Me.txtCustTrn_5.Text = "PO Box/TRN"
        Me.txtCustTrn_5.Top = 3.35!
        Me.txtCustTrn_5.Width = 0.4979167!
        '
        'txtCustName_5
        '
        Me.txtCustName_5.Height = 0.1375!
        Me.txtCustName_5.Left = 0.6041667!
        Me.txtCustName_5.Name = "txtCustName_5"
        Me.txtCustName_5.Style = "font-family: Times New Roman; font-size: 10pt; vertical-align: top; "
        Me.txtCustName_5.Text = "Trans"
        Me.txtCustName_5.Top = 2.5625!
        Me.txtCustName_5.Width = 3.234722!
        '
        'Picture4
        '
        Me.Picture4.Height = 0.8333333!
        Me.Picture4.HyperLink = Nothing
        ' No image is embedded in the layout. ImageData starts empty, so the box prints nothing
        ' until an image is assigned, and Visible False hides it regardless.
        Me.Picture4.ImageData = Nothing
        Me.Picture4.Left = 0.2916667!
        Me.Picture4.LineWeight = 1.0!
        Me.Picture4.Name = "Picture4"
        ' Stretch fills the box exactly and ignores the image's own aspect ratio. This box is
        ' 2.791667 by 0.8333, about 3.35 to 1, so a differently shaped logo prints distorted.
        Me.Picture4.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.Picture4.Top = 0.625!
        Me.Picture4.Visible = False
        Me.Picture4.Width = 2.791667!
        '
        'Label15_5
        '
        Me.Label15_5.Height = 0.174!
        Me.Label15_5.HyperLink = Nothing
        Me.Label15_5.Left = 1.0590!
        Me.Label15_5.Name = "Label15_5"
        Me.Label15_5.Style = "text-align: center; font-family: Times New Roman; font-size: 13pt; "
        Me.Label15_5.Text = "Label"
        Me.Label15_5.Top = 0.04170001!
        Me.Label15_5.Width = 2.24!
        '
        'txtCustAdd1_5
        '
        Me.txtCustAdd1_5.Height = 0.1375!
        Me.txtCustAdd1_5.Left = 0.6041667!
        Me.txtCustAdd1_5.MultiLine = False
        Me.txtCustAdd1_5.Name = "txtCustAdd1_5"
        Me.txtCustAdd1_5.Style = "font-family: Times New Roman; font-size: 10pt; vertical-align: top; "
        Me.txtCustAdd1_5.Text = "Trans"
        Me.txtCustAdd1_5.Top = 3.1875!
        Me.txtCustAdd1_5.Width = 3.234722!
        '
        'txtComName1_5
        '
        Me.txtComName1_5.Height = 0.2!
        Me.txtComName1_5.Left = 0.0625!
        Me.txtComName1_5.Name = "txtComName1_5"
        Me.txtComName1_5.Style = "font-family: Times New Roman; font-size: 10pt; text-align: center; "
        Me.txtComName1_5.Text = "Company Name"
        Me.txtComName1_5.Top = 0.6458333!
        Me.txtComName1_5.Width = 2.302083!
        '
        'txtContactTel_5
        '
        Me.txtContactTel_5.Height = 0.1!
        Me.txtContactTel_5.Left = 2.2!
        Me.txtContactTel_5.Name = "txtContactTel_5"
        Me.txtContactTel_5.Style = "font-family: Times New Roman; font-size: 9.5pt; text-align: left; "
        Me.txtContactTel_5.Text = "telephones:"
        Me.txtContactTel_5.Top = 5.861558!
        Me.txtContactTel_5.Width = 1.1!
        '
        'txtContactName_5
        '
        Me.txtContactName_5.Height = 0.2!
        Me.txtContactName_5.Left = 0.75!
        Me.txtContactName_5.Name = "txtContactName_5"
        Me.txtContactName_5.Style = "font-family: Times New Roman; font-size: 9.5pt; text-align: left; "
        Me.txtContactName_5.Text = "Contact Name"
        ' Contact name (0.75 to 2.1) and contact telephones (2.2 to 3.3) sit side by side on
        ' nearly the same baseline, with a 0.1 gap between them.
        Me.txtContactName_5.Top = 5.8556!
        Me.txtContactName_5.Width = 1.35!
        '
        'txtDiscount_5
        '
        Me.txtDiscount_5.Height = 0.2!
        Me.txtDiscount_5.Left = 2.9!
        Me.txtDiscount_5.Name = "txtDiscount_5"
        ' The style is one CSS-like string split with & only for line length. The pieces join with
        ' no added space, so a split must fall where the joined text stays valid.
        Me.txtDiscount_5.Style = "font-family: Times New Roman; font-size: 10.5pt; font-weight: bold; text-align: " &
            "right; "
        Me.txtDiscount_5.Text = "txtDiscount_5"
        Me.txtDiscount_5.Top = 5.311111!
        Me.txtDiscount_5.Width = 0.45!
        '
        'txtLTotMinusTax_5
        '
        Me.txtLTotMinusTax_5.Height = 0.2!
        Me.txtLTotMinusTax_5.Left = 0.5291667!
        Me.txtLTotMinusTax_5.Name = "txtLTotMinusTax_5"
        Me.txtLTotMinusTax_5.Style = "font-family: Times New Roman; font-size: 10pt; text-align: right; "
        Me.txtLTotMinusTax_5.Text = "0.00"
        Me.txtLTotMinusTax_5.Top = 2.0625!
        Me.txtLTotMinusTax_5.Width = 1.5625!
        '
        'txtDelAdd2_5
        '
        Me.txtDelAdd2_5.Height = 0.2!
        Me.txtDelAdd2_5.Left = 0.05!
        Me.txtDelAdd2_5.Name = "txtDelAdd2_5"
        Me.txtDelAdd2_5.Style = "font-family: Times New Roman; font-size: 10pt; text-align: center; "
        Me.txtDelAdd2_5.Text = "Tel  :"
        ' The two tel lines share Left 0.05 and width 3.479167 and sit exactly one 0.2 height
        ' apart (4.111111 and 4.311111).
        Me.txtDelAdd2_5.Top = 4.111111!
        Me.txtDelAdd2_5.Width = 3.479167!
        '
        'txtCustTel_5
        '
        Me.txtCustTel_5.Height = 0.2!
        Me.txtCustTel_5.Left = 0.05!
        Me.txtCustTel_5.Name = "txtCustTel_5"
        Me.txtCustTel_5.Style = "font-family: Times New Roman; font-size: 10pt; text-align: center; "
        Me.txtCustTel_5.Text = "txtCustTel_5"
        Me.txtCustTel_5.Top = 4.311111!
        Me.txtCustTel_5.Width = 3.479167!
        '
        'Label12_5
        '
        Me.Label12_5.Height = 0.2!
        Me.Label12_5.HyperLink = Nothing
        Me.Label12_5.Left = 0.9!
        Me.Label12_5.Name = "Label12_5"
        Me.Label12_5.Style = "font-family: Times New Roman; font-size: 10pt; font-weight: bold; text-align: rig" &
            "ht; "
        Me.Label12_5.Text = "Label"
        ' These three bold labels share Top 0.8756945 and form one row: Label14 spans 0.0167 to
        ' 0.8667, Label12 spans 0.9 to 2.3, and Label13 spans 2.49 to 3.34. Widening one needs the
        ' others moved to avoid overlap.
        Me.Label12_5.Top = 0.8756945!
        Me.Label12_5.Width = 1.4!
        '
        'Label14_5
        '
        Me.Label14_5.Height = 0.2!
        Me.Label14_5.HyperLink = Nothing
        Me.Label14_5.Left = 0.01666665!
        Me.Label14_5.Name = "Label14_5"
        Me.Label14_5.Style = "font-family: Times New Roman; font-size: 10pt; font-weight: bold; text-align: lef" &
            "t; "
        Me.Label14_5.Text = "Label"
        Me.Label14_5.Top = 0.8756945!
        Me.Label14_5.Width = 0.85!
        '
        'Label13_5
        '
        Me.Label13_5.Height = 0.2!
        Me.Label13_5.HyperLink = Nothing
        Me.Label13_5.Left = 2.49!
        Me.Label13_5.Name = "Label13_5"
        Me.Label13_5.Style = "font-family: Times New Roman; font-size: 10pt; font-weight: bold; "
        Me.Label13_5.Text = "Label"
        Me.Label13_5.Top = 0.8756945!
        Me.Label13_5.Width = 0.85!
        '
        'txtTrDate_5
        '
        Me.txtTrDate_5.Height = 0.2!
        Me.txtTrDate_5.Left = 0.4913194!
        Me.txtTrDate_5.MultiLine = False
        Me.txtTrDate_5.Name = "txtTrDate_5"
        Me.txtTrDate_5.Style = "font-family: Times New Roman; font-size: 10pt; "
        Me.txtTrDate_5.Text = "txtDate"
        Me.txtTrDate_5.Top = 0.625!
        Me.txtTrDate_5.Width = 2.131944!
        '
        'txtReceiptNum_5
        '
        Me.txtReceiptNum_5.Height = 0.2!
        Me.txtReceiptNum_5.Left = 2.791667!
        Me.txtReceiptNum_5.Name = "txtReceiptNum_5"
        Me.txtReceiptNum_5.Style = "font-size: 0.1!; "
        Me.txtReceiptNum_5.Text = "NUmber"
        Me.txtReceiptNum_5.Top = 2.979167!
        Me.txtReceiptNum_5.Width = 0.71875!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        ' A control prints in a section only if it is in that section's AddRange. Creating the
        ' control above is not enough on its own.
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtLQty_5, Me.txtLCode_5, Me.txtLDescription_5, Me.txtLTot_5, Me.txtLPrice_5, Me.txtLNum_5, Me.txtLDisc_5})
        Me.Detail.Height = 0.2!
        ' KeepTogether stops one item row from being split across a page break. That matters on
        ' paper only 1.97 high.
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtLQty_5
        '
        Me.txtLQty_5.Height = 0.2!
        Me.txtLQty_5.Left = 3.6875!
        Me.txtLQty_5.Name = "txtLQty_5"
        ' The quantity format string lives in the resource file under "txtLQty_5.OutputFormat".
        ' Renaming the control means renaming this key too, or the column prints unformatted.
        Me.txtLQty_5.OutputFormat = resources.GetString("txtLQty_5.OutputFormat")
        Me.txtLQty_5.Style = "font-family: Times New Roman; text-align: right; font-size: 10pt; "
        Me.txtLQty_5.Text = "qty"
        ' All detail controls start at Top 0.04166667 with height 0.2, so a row's controls reach
        ' down to 0.2417.
        Me.txtLQty_5.Top = 0.04166667!
        Me.txtLQty_5.Width = 0.375!
        '
        'txtLCode_5
        '
        Me.txtLCode_5.Height = 0.2!
        Me.txtLCode_5.Left = 0.0625!
        Me.txtLCode_5.Name = "txtLCode_5"
        Me.txtLCode_5.OutputFormat = resources.GetString("txtLCode_5.OutputFormat")
        Me.txtLCode_5.Style = "font-family: Times New Roman; text-align: left; font-size: 10pt; "
        Me.txtLCode_5.Text = "1234"
        Me.txtLCode_5.Top = 0.04166667!
        Me.txtLCode_5.Width = 0.3541667!
        '
        'txtLDescription_5
        '
        Me.txtLDescription_5.Height = 0.2!
        Me.txtLDescription_5.Left = 0.5729167!
        Me.txtLDescription_5.Name = "txtLDescription_5"
        Me.txtLDescription_5.Style = "font-family: Times New Roman; font-size: 10pt; "
        Me.txtLDescription_5.Text = "description"
        Me.txtLDescription_5.Top = 0.04166667!
        Me.txtLDescription_5.Width = 2.427083!
        '
        'txtLTot_5
        '
        Me.txtLTot_5.Height = 0.2!
        ' The line total starts at 2.9899 and ends at 3.5975 (2.9899 + 0.6076389).
        Me.txtLTot_5.Left = 2.9899!
        Me.txtLTot_5.Name = "txtLTot_5"
        Me.txtLTot_5.Style = "font-family: Times New Roman; text-align: right; font-size: 10pt; "
        Me.txtLTot_5.Text = "10.00"
        Me.txtLTot_5.Top = 0.04166667!
        Me.txtLTot_5.Width = 0.6076389!
        '
        'txtLPrice_5
        '
        Me.txtLPrice_5.Height = 0.2!
        Me.txtLPrice_5.Left = 4.0!
        Me.txtLPrice_5.Name = "txtLPrice_5"
        Me.txtLPrice_5.Style = "font-family: Times New Roman; text-align: right; font-size: 10pt; "
        Me.txtLPrice_5.Text = "txtPrice"
        Me.txtLPrice_5.Top = 0.04166667!
        Me.txtLPrice_5.Width = 0.6118056!
        '
        'txtLNum_5
        '
        Me.txtLNum_5.Height = 0.2!
        Me.txtLNum_5.Left = 0.0!
        Me.txtLNum_5.Name = "txtLNum_5"
        Me.txtLNum_5.Style = "font-family: Times New Roman; font-size: 10pt; text-align: right; "
        Me.txtLNum_5.Text = "Num"
        Me.txtLNum_5.Top = 0.04166667!
        Me.txtLNum_5.Width = 0.25!
        '
        'txtLDisc_5
        '
        Me.txtLDisc_5.Height = 0.2!
        Me.txtLDisc_5.Left = 2.4!
        ' This column is hidden but still takes up 2.4 to 2.9 of the row, overlapping the
        ' description column (0.5729 to 3.0) if it is ever shown.
        Me.txtLDisc_5.MultiLine = False
        Me.txtLDisc_5.Name = "txtLDisc_5"
        Me.txtLDisc_5.OutputFormat = resources.GetString("txtLDisc_5.OutputFormat")
        Me.txtLDisc_5.Style = "font-family: Times New Roman; text-align: right; font-size: 10pt; "
        Me.txtLDisc_5.Text = "txtLDisc_5"
        Me.txtLDisc_5.Top = 0.04166667!
        Me.txtLDisc_5.Visible = False
        Me.txtLDisc_5.Width = 0.5!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNet_5, Me.txtTax_5, Me.txtTotal_5, Me.txtPaid_5, Me.txtBalance_5, Me.txtCash_5, Me.txtChange_5, Me.Picture1, Me.txtFooterNote_5, Me.Picture2})
        Me.PageFooter.Height = 0.04166667!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtNet_5
        '
        Me.txtNet_5.Height = 0.2!
        Me.txtNet_5.Left = 0.0!
        Me.txtNet_5.Name = "txtNet_5"
        Me.txtNet_5.Style = "text-align: right; font-family: Times New Roman; font-size: 10pt; "
        Me.txtNet_5.Text = "0.00"
        ' The totals form a grid of three 1.0-wide columns at Left 0, 1 and 2, covering 0 to 3.0
        ' in width. The rows sit at 2.04375, 2.24375 and 2.44375, one 0.2 control height apart.
        Me.txtNet_5.Top = 2.04375!
        Me.txtNet_5.Width = 1.0!
        '
        'txtTax_5
        '
        Me.txtTax_5.Height = 0.2!
        Me.txtTax_5.Left = 1.0!
        Me.txtTax_5.Name = "txtTax_5"
        Me.txtTax_5.Style = "text-align: left; font-family: Times New Roman; font-size: 10pt; "
        Me.txtTax_5.Text = "txtTax_5"
        Me.txtTax_5.Top = 2.04375!
        Me.txtTax_5.Width = 1.0!
        '
        'txtTotal_5
        '
        Me.txtTotal_5.Height = 0.2!
        Me.txtTotal_5.Left = 2.0!
        Me.txtTotal_5.Name = "txtTotal_5"
        Me.txtTotal_5.OutputFormat = resources.GetString("txtTotal_5.OutputFormat")
        Me.txtTotal_5.Style = "text-align: right; font-family: Times New Roman; font-size: 10pt; "
        Me.txtTotal_5.Text = "txtTotal_5"
        Me.txtTotal_5.Top = 2.04375!
        Me.txtTotal_5.Width = 1.0!
        '
        'txtPaid_5
        '
        Me.txtPaid_5.Height = 0.2!
        Me.txtPaid_5.Left = 0.0!
        Me.txtPaid_5.Name = "txtPaid_5"
        Me.txtPaid_5.Style = "text-align: right; font-family: Times New Roman; font-size: 10pt; "
        Me.txtPaid_5.Text = "txtPaid_5"
        Me.txtPaid_5.Top = 2.24375!
        Me.txtPaid_5.Width = 1.0!
        '
        'txtBalance_5
        '
        Me.txtBalance_5.Height = 0.2!
        Me.txtBalance_5.Left = 1.0!
        Me.txtBalance_5.Name = "txtBalance_5"
        Me.txtBalance_5.Style = "text-align: right; font-family: Times New Roman; font-size: 10pt; font-weight: bold; "
        Me.txtBalance_5.Text = "txtBalance_5"
        Me.txtBalance_5.Top = 2.24375!
        ' The balance figure is laid out but hidden. It prints only if Visible is turned on.
        Me.txtBalance_5.Visible = False
        Me.txtBalance_5.Width = 1.0!
        '
        'txtCash_5
        '
        Me.txtCash_5.Height = 0.2!
        Me.txtCash_5.Left = 2.0!
        Me.txtCash_5.Name = "txtCash_5"
        Me.txtCash_5.Style = "text-align: right; font-family: Times New Roman; font-size: 10pt; "
        Me.txtCash_5.Text = "txtCash_5"
        Me.txtCash_5.Top = 2.24375!
        Me.txtCash_5.Width = 1.0!
        '
        'txtChange_5
        '
        Me.txtChange_5.Height = 0.2!
        ' Change shares the third column with Cash and sits one row below it (2.44375 vs 2.24375).
        ' Moving either one vertically can make them overlap.
        Me.txtChange_5.Left = 2.0!
        Me.txtChange_5.Name = "txtChange_5"
        Me.txtChange_5.Style = "text-align: right; font-family: Times New Roman; font-size: 10pt; "
        Me.txtChange_5.Text = "txtChange_5"
        Me.txtChange_5.Top = 2.44375!
        Me.txtChange_5.Width = 1.0!
        '
        'Picture1
        '
        Me.Picture1.Height = 0.8!
        Me.Picture1.HyperLink = Nothing
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 0.0625!
        Me.Picture1.LineWeight = 1.0!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        ' The footer stacks without gaps: Picture1 runs from 2.5333 to 3.3333 (2.5333 + 0.8), the
        ' note from 3.3333 to 3.5333, and Picture2 from 3.5333 down. Changing one height means
        ' shifting every control below it by the same amount.
        Me.Picture1.Top = 2.5333!
        Me.Picture1.Visible = False
        Me.Picture1.Width = 3.0125!
        '
        'txtFooterNote_5
        '
        Me.txtFooterNote_5.CanGrow = False
        Me.txtFooterNote_5.Height = 0.2!
        Me.txtFooterNote_5.Left = 0.0625!
        Me.txtFooterNote_5.Name = "txtFooterNote_5"
        Me.txtFooterNote_5.Style = "text-align: center; font-family: Times New Roman; font-size: 9pt; "
        Me.txtFooterNote_5.Text = "txtFooterNote_5"
        Me.txtFooterNote_5.Top = 3.3333!
        Me.txtFooterNote_5.Width = 3.0125!
        '
        'Picture2
        '
        Me.Picture2.Height = 0.8!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0.0625!
        Me.Picture2.LineWeight = 1.0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.Picture2.Top = 3.5333!
        ' Unlike Picture1 and Picture4, this picture is left visible. It is the only image that
        ' prints without its visibility being changed.
        Me.Picture2.Width = 3.0125!
        '
        'arReceiptForm5Layer
        '
        Me.MasterReport = False
        ' Sizes throughout are inches as Single literals (the ! suffix). The page is 3.5 wide by
        ' 1.97 high.
        Me.PageSettings.PaperHeight = 1.97!
        Me.PageSettings.PaperWidth = 3.5!
        ' PrintWidth is the usable band width in inches. For example, the footer grid ends at 3.0
        ' and the header controls end near 3.53, both inside 3.58.
        Me.PrintWidth = 3.58!
        ' The order of Sections.Add is the order the bands render: header, then one Detail per
        ' data row, then footer.
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        ' Normal is the base rule. The third argument of the later rules names Normal as their
        ' parent, so they inherit its font settings.
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 10pt; font-weight: normal; font-style: norma" &
                    "l; text-decoration: none; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-size: 14pt; font-weight: bold; font-style: italic; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("text-align: center; font-size: 10pt; ", "ReportInfo", "Normal"))
        CType(Me.txtManagerName_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustTrn_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustName_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustAdd1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComName1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactTel_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactName_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscount_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLTotMinusTax_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDelAdd2_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustTel_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTrDate_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReceiptNum_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLQty_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLCode_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLDescription_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLTot_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLPrice_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLNum_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLDisc_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNet_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTax_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaid_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalance_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCash_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChange_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFooterNote_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        ' This final EndInit closes the report itself, after every control has finished
        ' initializing.
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
