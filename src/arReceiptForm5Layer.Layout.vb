Partial Public Class arReceiptForm5Layer
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub BuildReportLayout()
        ' Every section and control object is created first, before any property is set, so the
        ' AddRange calls further down can refer to controls that already exist. Each call to this
        ' method builds a fresh set of objects and replaces whatever the fields held before.
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        ' The controls created from here down to txtReceiptNum_5 are the eighteen that the first
        ' PageHeader AddRange places in the header band. Their positions are all measured from the
        ' header's top-left corner.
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
        ' Detail is the band repeated once for each data row. The seven controls created right
        ' after it form one line-item row: number, code, description, discount, total, quantity
        ' and price.
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtLQty_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLCode_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLDescription_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLTot_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLPrice_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLNum_5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLDisc_5 = New DataDynamics.ActiveReports.TextBox()
        ' The footer's ten controls follow: a three-column grid of seven money figures, then two
        ' pictures with a note line between them.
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
        ' This header height does not last. A later assignment sets PageHeader.Height to 3.29, and
        ' the last value assigned is the one the report uses.
        Me.PageHeader.Height = 0.04166667!
        Me.PageHeader.Name = "PageHeader"
        '
        'txtManagerName_5
        '
        Me.txtManagerName_5.Height = 0.2!
        ' The box spans 1.0625 to 3.3125 (1.0625 + 2.25). Because the text is right-aligned, the
        ' manager name ends flush at 3.3125 whatever its length.
        Me.txtManagerName_5.Left = 1.0625!
        ' MultiLine False keeps the value on one line, so a long value is cut off instead of
        ' wrapping under the controls below.
        Me.txtManagerName_5.MultiLine = False
        Me.txtManagerName_5.Name = "txtManagerName_5"
        ' Every control carries its own inline style string with the font settings repeated.
        ' Changing the receipt font means editing each of these strings, not only the shared
        ' stylesheet rules at the end.
        Me.txtManagerName_5.Style = "font-family: Times New Roman; font-size: 10pt; text-align: right; "
        ' Design-time Text values such as this one are what print unless they are replaced before
        ' rendering.
        Me.txtManagerName_5.Text = "Manager"
        ' The top is 0.4208, so the bottom is 0.6208 (0.4208 + 0.2). That leaves a gap of about
        ' 0.004 before the date row, which starts at 0.625.
        Me.txtManagerName_5.Top = 0.4208333!
        Me.txtManagerName_5.Width = 2.25!
        '
        'txtCustTrn_5
        '
        Me.txtCustTrn_5.Height = 0.2!
        ' A narrow box, 0.0625 to 0.5604, with centered text. Only a few characters of the PO box
        ' or tax number fit before clipping.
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
        ' The customer name and the customer address line share Left 0.6042 and width 3.2347, so
        ' they form one column ending at 3.8389.
        Me.txtCustName_5.Left = 0.6041667!
        Me.txtCustName_5.Name = "txtCustName_5"
        ' vertical-align top pins the text to the top edge of the 0.1375-high box, which is
        ' shorter than the 0.2 used by most other text boxes here.
        Me.txtCustName_5.Style = "font-family: Times New Roman; font-size: 10pt; vertical-align: top; "
        Me.txtCustName_5.Text = "Trans"
        ' The name sits at 2.5625 and the address at 3.1875, 0.625 apart. Room is left between
        ' them, but no control in this band uses it.
        Me.txtCustName_5.Top = 2.5625!
        Me.txtCustName_5.Width = 3.234722!
        '
        'Picture4
        '
        Me.Picture4.Height = 0.8333333!
        ' A Nothing hyperlink means clicking the image in a viewer or export opens nothing.
        Me.Picture4.HyperLink = Nothing
        ' No image is embedded in the layout. ImageData starts empty, so the box prints nothing
        ' until an image is assigned, and Visible False hides it regardless.
        Me.Picture4.ImageData = Nothing
        ' The picture would cover 0.2917 to 3.0833 across and 0.625 to 1.4583 down. That covers
        ' the date row, the company name and the bold label row at 0.8757, so making it visible
        ' prints it over those controls.
        Me.Picture4.Left = 0.2916667!
        Me.Picture4.LineWeight = 1.0!
        Me.Picture4.Name = "Picture4"
        ' Stretch fills the box exactly and ignores the image's own aspect ratio. This box is
        ' 2.791667 by 0.8333, about 3.35 to 1, so a differently shaped logo prints distorted.
        Me.Picture4.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.Picture4.Top = 0.625!
        ' Hidden controls take no ink but keep their place in the layout, so their coordinates
        ' still matter when neighbors are moved.
        Me.Picture4.Visible = False
        Me.Picture4.Width = 2.791667!
        '
        'Label15_5
        '
        Me.Label15_5.Height = 0.174!
        Me.Label15_5.HyperLink = Nothing
        ' This label spans 1.059 to 3.299 (1.059 + 2.24) with centered text. It sits at the very
        ' top of the header (0.0417 to 0.2157) and uses the largest font here, 13pt.
        Me.Label15_5.Left = 1.0590!
        Me.Label15_5.Name = "Label15_5"
        Me.Label15_5.Style = "text-align: center; font-family: Times New Roman; font-size: 13pt; "
        ' The design text "Label" is a placeholder. Whatever is assigned to Text before rendering
        ' replaces it.
        Me.Label15_5.Text = "Label"
        Me.Label15_5.Top = 0.04170001!
        Me.Label15_5.Width = 2.24!
        '
        'txtCustAdd1_5
        '
        Me.txtCustAdd1_5.Height = 0.1375!
        Me.txtCustAdd1_5.Left = 0.6041667!
        ' With MultiLine off, a long address stays on this single line and is cut at 3.8389
        ' instead of wrapping into the rows below.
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
        ' The company name runs 0.0625 to 2.3646 at Top 0.6458, and the date box runs 0.4913 to
        ' 2.6233 at Top 0.625. The two share most of the same band, so moving or widening either
        ' one needs the other checked.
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
        ' The contact telephone box runs from 2.2 to 3.3 (2.2 + 1.1), and its height is only 0.1.
        Me.txtContactTel_5.Left = 2.2!
        Me.txtContactTel_5.Name = "txtContactTel_5"
        ' 9.5pt is a half-point size. Decimal point sizes in these style strings are kept as
        ' written.
        Me.txtContactTel_5.Style = "font-family: Times New Roman; font-size: 9.5pt; text-align: left; "
        Me.txtContactTel_5.Text = "telephones:"
        ' This top, 5.8616, differs from the contact name's top, 5.8556, by only 0.006, so the two
        ' texts line up to the eye.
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
        ' The discount box spans 2.9 to 3.35 and is bold, 10.5pt and right-aligned, so the figure
        ' ends at 3.35.
        Me.txtDiscount_5.Left = 2.9!
        Me.txtDiscount_5.Name = "txtDiscount_5"
        ' The style is one CSS-like string split with & only for line length. The pieces join with
        ' no added space, so a split must fall where the joined text stays valid.
        Me.txtDiscount_5.Style = "font-family: Times New Roman; font-size: 10.5pt; font-weight: bold; text-align: " &
            "right; "
        Me.txtDiscount_5.Text = "txtDiscount_5"
        ' At 5.3111 it sits 0.5444 above the contact row at 5.8556.
        Me.txtDiscount_5.Top = 5.311111!
        Me.txtDiscount_5.Width = 0.45!
        '
        'txtLTotMinusTax_5
        '
        Me.txtLTotMinusTax_5.Height = 0.2!
        ' The box spans 0.5292 to 2.0917 (0.5292 + 1.5625). With right alignment and the design
        ' value "0.00", the amount ends at 2.0917.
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
        ' Both telephone lines are centered over the span 0.05 to 3.5292, so short and long values
        ' stay centered on the same axis.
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
        ' Right alignment makes this label's text end at 2.3 (0.9 + 1.4), next to the start of
        ' Label13_5 at 2.49.
        Me.Label12_5.Left = 0.9!
        Me.Label12_5.Name = "Label12_5"
        ' This is the same string-splitting pattern as above. The pieces "rig" and "ht" join back
        ' into "right".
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
        ' Left alignment starts this label's text at 0.0167, the left edge of the row.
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
        ' Unlike its two neighbors, this style string has no text-align entry.
        Me.Label13_5.Style = "font-family: Times New Roman; font-size: 10pt; font-weight: bold; "
        Me.Label13_5.Text = "Label"
        Me.Label13_5.Top = 0.8756945!
        Me.Label13_5.Width = 0.85!
        '
        'txtTrDate_5
        '
        Me.txtTrDate_5.Height = 0.2!
        ' The date box spans 0.4913 to 2.6233 at Top 0.625. MultiLine off keeps a long date string
        ' on one line.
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
        ' The receipt number spans 2.7917 to 3.5104 (2.7917 + 0.71875) at Top 2.9792, the right
        ' end of the header.
        Me.txtReceiptNum_5.Left = 2.791667!
        Me.txtReceiptNum_5.Name = "txtReceiptNum_5"
        Me.txtReceiptNum_5.Style = "font-family: Times New Roman; font-size: 10pt; "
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
        ' Like the header height, this 0.2 is replaced further down, where Detail.Height is set to
        ' 1.20.
        Me.Detail.Height = 0.2!
        ' KeepTogether stops one item row from being split across a page break. That matters on
        ' paper only 1.97 high.
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtLQty_5
        '
        Me.txtLQty_5.Height = 0.2!
        ' The quantity box spans 3.6875 to 4.0625 and is right-aligned, so digits line up on the
        ' right edge across rows.
        Me.txtLQty_5.Left = 3.6875!
        Me.txtLQty_5.Name = "txtLQty_5"
        ' The quantity format string lives in the resource file under "txtLQty_5.OutputFormat".
        ' Renaming the control means renaming this key too, or the column prints unformatted.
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
        ' The item code spans 0.0625 to 0.4167 and is left-aligned, starting just inside the row
        ' number column.
        Me.txtLCode_5.Left = 0.0625!
        Me.txtLCode_5.Name = "txtLCode_5"
        Me.txtLCode_5.Style = "font-family: Times New Roman; text-align: left; font-size: 10pt; "
        Me.txtLCode_5.Text = "1234"
        Me.txtLCode_5.Top = 0.04166667!
        Me.txtLCode_5.Width = 0.3541667!
        '
        'txtLDescription_5
        '
        Me.txtLDescription_5.Height = 0.2!
        ' The description is the widest column, 0.5729 to 3.0 (0.5729 + 2.4271). It holds the text
        ' between the code and the line total.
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
        ' The price spans 4.0 to 4.6118 and is right-aligned like the other numeric columns.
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
        ' The row number column is 0 to 0.25 and right-aligned, so one- and two-digit numbers end
        ' at the same edge.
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
        Me.txtLDisc_5.Style = "font-family: Times New Roman; text-align: right; font-size: 10pt; "
        Me.txtLDisc_5.Text = "txtLDisc_5"
        Me.txtLDisc_5.Top = 0.04166667!
        Me.txtLDisc_5.Visible = False
        ' The hidden discount column is 0.5 wide. If it is shown, its right-aligned value ends at
        ' 2.9.
        Me.txtLDisc_5.Width = 0.5!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNet_5, Me.txtTax_5, Me.txtTotal_5, Me.txtPaid_5, Me.txtBalance_5, Me.txtCash_5, Me.txtChange_5, Me.Picture1, Me.txtFooterNote_5, Me.Picture2})
        ' The footer height is set only once, unlike the header and detail heights, which are
        ' assigned twice.
        Me.PageFooter.Height = 0.04166667!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtNet_5
        '
        Me.txtNet_5.Height = 0.2!
        ' Net, Paid and, one row lower in the third column, Change make up the grid's cells by
        ' position. Net takes the first cell of the first row.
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
        ' Tax is the only left-aligned figure in its row. Net's right-aligned text ends at 1.0 and
        ' Tax's text starts at 1.0, so the two values print next to each other.
        Me.txtTax_5.Style = "text-align: left; font-family: Times New Roman; font-size: 10pt; "
        Me.txtTax_5.Text = "txtTax_5"
        Me.txtTax_5.Top = 2.04375!
        Me.txtTax_5.Width = 1.0!
        '
        'txtTotal_5
        '
        Me.txtTotal_5.Height = 0.2!
        ' Total fills the third cell of the first row (2.0 to 3.0), right-aligned.
        Me.txtTotal_5.Left = 2.0!
        Me.txtTotal_5.Name = "txtTotal_5"
        Me.txtTotal_5.Style = "text-align: right; font-family: Times New Roman; font-size: 10pt; "
        Me.txtTotal_5.Text = "txtTotal_5"
        Me.txtTotal_5.Top = 2.04375!
        Me.txtTotal_5.Width = 1.0!
        '
        'txtPaid_5
        '
        Me.txtPaid_5.Height = 0.2!
        ' Paid opens the second row at 2.24375, directly under Net.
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
        ' Balance is the only bold figure in the grid.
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
        ' Cash takes the third cell of the second row, directly under Total.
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
        ' Picture1 also starts empty, like Picture4. An image must be assigned and Visible turned
        ' on before anything prints here.
        Me.Picture1.ImageData = Nothing
        ' The box spans 0.0625 to 3.075 (0.0625 + 3.0125), and Picture2 and the footer note share
        ' the same span. Its shape is 3.0125 by 0.8, about 3.77 to 1.
        Me.Picture1.Left = 0.0625!
        Me.Picture1.LineWeight = 1.0!
        Me.Picture1.Name = "Picture1"
        ' Stretch forces any image into that 3.77 to 1 box. A square image would print about 3.77
        ' times wider than tall.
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
        ' With CanGrow off, the note stays exactly 0.2 high and longer text is clipped. That keeps
        ' it from pushing into Picture2, which starts right at the note's bottom edge, 3.5333.
        Me.txtFooterNote_5.Height = 0.2!
        Me.txtFooterNote_5.Left = 0.0625!
        Me.txtFooterNote_5.Name = "txtFooterNote_5"
        ' At 9pt, centered, the note is the smallest text in the footer.
        Me.txtFooterNote_5.Style = "text-align: center; font-family: Times New Roman; font-size: 9pt; "
        Me.txtFooterNote_5.Text = "txtFooterNote_5"
        Me.txtFooterNote_5.Top = 3.3333!
        Me.txtFooterNote_5.Width = 3.0125!
        '
        'Picture2
        '
        Me.Picture2.Height = 0.8!
        Me.Picture2.HyperLink = Nothing
        ' Picture2 is visible but empty. It prints blank until ImageData is given an image.
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0.0625!
        Me.Picture2.LineWeight = 1.0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        ' It runs from 3.5333 to 4.3333 (3.5333 + 0.8), the lowest control in the footer.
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
        ' A second group of controls is created here, after the first layout and the page
        ' settings. Each one gets only a Name and a position and size below, with no Style or
        ' Text, so their content comes from whatever is assigned to them later.
        Me.DetailTextBox01 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox02 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox03 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox04 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox05 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox06 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox07 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox08 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox09 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox13 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox14 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox18 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox20 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox22 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox23 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox24 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox25 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox26 = New DataDynamics.ActiveReports.TextBox()
        Me.DetailTextBox27 = New DataDynamics.ActiveReports.TextBox()
        ' These twelve text boxes, together with the twenty-six DetailTextBox controls before
        ' them, are the thirty-eight controls the next PageHeader AddRange appends.
        Me.txtCompanyAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerCity = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerState = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerAddress2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        ' The eleven controls from here to txtSpecialDiscount go into the Detail band, so they
        ' repeat on each data row next to the line-item columns.
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtVat = New DataDynamics.ActiveReports.TextBox()
        Me.txtGrandTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtGrandTotalLocal = New DataDynamics.ActiveReports.TextBox()
        Me.txtNote = New DataDynamics.ActiveReports.TextBox()
        ' picSignature and picLogo are Picture controls. No ImageData or SizeMode is set for them
        ' here.
        Me.picSignature = New DataDynamics.ActiveReports.Picture()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtSubTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtSpecialDiscount = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader: the controls that the code fills
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.DetailTextBox01, Me.DetailTextBox02, Me.DetailTextBox03, Me.DetailTextBox04, Me.DetailTextBox05, Me.DetailTextBox06, Me.DetailTextBox07, Me.DetailTextBox08, Me.DetailTextBox09, Me.DetailTextBox10, Me.DetailTextBox11, Me.DetailTextBox12, Me.DetailTextBox13, Me.DetailTextBox14, Me.DetailTextBox15, Me.DetailTextBox16, Me.DetailTextBox17, Me.DetailTextBox18, Me.DetailTextBox19, Me.DetailTextBox20, Me.DetailTextBox22, Me.DetailTextBox23, Me.DetailTextBox24, Me.DetailTextBox25, Me.DetailTextBox26, Me.DetailTextBox27, Me.txtCompanyAddress, Me.txtTaxNumber, Me.txtCustomerName, Me.txtCustomerAddress, Me.txtCustomerCity, Me.txtCustomerState, Me.txtCustomerAddress2, Me.txtCustomerPhone, Me.txtReference, Me.txtInvoiceDate, Me.txtDueDate, Me.txtCompanyName})
        ' This assignment replaces the earlier 0.0417. The AddRange just above appends to the
        ' eighteen controls already in the header, so the header now holds 56. The last row ends
        ' at 3.24 (3.04 + 0.2), leaving 0.05 before the band's 3.29 bottom.
        Me.PageHeader.Height = 3.29!
        ' The second header group follows one grid: three columns at Left 0, 2.5 and 5.0, each 2.4
        ' wide with 0.1 between them, and rows at Top 0.04 + 0.25 × row index. For example, the
        ' 13th control in the list has row index 4 and column 0, giving Top 1.04 and Left 0, which
        ' matches DetailTextBox13.
        Me.DetailTextBox01.Name = "DetailTextBox01"
        Me.DetailTextBox01.Left = 0.00!
        Me.DetailTextBox01.Top = 0.04!
        Me.DetailTextBox01.Width = 2.40!
        Me.DetailTextBox01.Height = 0.20!
        Me.DetailTextBox02.Name = "DetailTextBox02"
        Me.DetailTextBox02.Left = 2.50!
        Me.DetailTextBox02.Top = 0.04!
        Me.DetailTextBox02.Width = 2.40!
        Me.DetailTextBox02.Height = 0.20!
        Me.DetailTextBox03.Name = "DetailTextBox03"
        Me.DetailTextBox03.Left = 5.00!
        Me.DetailTextBox03.Top = 0.04!
        Me.DetailTextBox03.Width = 2.40!
        Me.DetailTextBox03.Height = 0.20!
        ' A new grid row starts every third control: 0.04, then 0.29, then 0.54, and so on. Each
        ' 0.2-high box leaves a 0.05 gap above the next row.
        Me.DetailTextBox04.Name = "DetailTextBox04"
        Me.DetailTextBox04.Left = 0.00!
        Me.DetailTextBox04.Top = 0.29!
        Me.DetailTextBox04.Width = 2.40!
        Me.DetailTextBox04.Height = 0.20!
        Me.DetailTextBox05.Name = "DetailTextBox05"
        Me.DetailTextBox05.Left = 2.50!
        Me.DetailTextBox05.Top = 0.29!
        Me.DetailTextBox05.Width = 2.40!
        Me.DetailTextBox05.Height = 0.20!
        Me.DetailTextBox06.Name = "DetailTextBox06"
        Me.DetailTextBox06.Left = 5.00!
        Me.DetailTextBox06.Top = 0.29!
        Me.DetailTextBox06.Width = 2.40!
        Me.DetailTextBox06.Height = 0.20!
        Me.DetailTextBox07.Name = "DetailTextBox07"
        Me.DetailTextBox07.Left = 0.00!
        Me.DetailTextBox07.Top = 0.54!
        Me.DetailTextBox07.Width = 2.40!
        Me.DetailTextBox07.Height = 0.20!
        Me.DetailTextBox08.Name = "DetailTextBox08"
        Me.DetailTextBox08.Left = 2.50!
        Me.DetailTextBox08.Top = 0.54!
        Me.DetailTextBox08.Width = 2.40!
        Me.DetailTextBox08.Height = 0.20!
        Me.DetailTextBox09.Name = "DetailTextBox09"
        Me.DetailTextBox09.Left = 5.00!
        Me.DetailTextBox09.Top = 0.54!
        Me.DetailTextBox09.Width = 2.40!
        Me.DetailTextBox09.Height = 0.20!
        Me.DetailTextBox10.Name = "DetailTextBox10"
        Me.DetailTextBox10.Left = 0.00!
        Me.DetailTextBox10.Top = 0.79!
        Me.DetailTextBox10.Width = 2.40!
        Me.DetailTextBox10.Height = 0.20!
        Me.DetailTextBox11.Name = "DetailTextBox11"
        Me.DetailTextBox11.Left = 2.50!
        Me.DetailTextBox11.Top = 0.79!
        Me.DetailTextBox11.Width = 2.40!
        Me.DetailTextBox11.Height = 0.20!
        Me.DetailTextBox12.Name = "DetailTextBox12"
        Me.DetailTextBox12.Left = 5.00!
        Me.DetailTextBox12.Top = 0.79!
        Me.DetailTextBox12.Width = 2.40!
        Me.DetailTextBox12.Height = 0.20!
        Me.DetailTextBox13.Name = "DetailTextBox13"
        Me.DetailTextBox13.Left = 0.00!
        Me.DetailTextBox13.Top = 1.04!
        Me.DetailTextBox13.Width = 2.40!
        Me.DetailTextBox13.Height = 0.20!
        Me.DetailTextBox14.Name = "DetailTextBox14"
        Me.DetailTextBox14.Left = 2.50!
        Me.DetailTextBox14.Top = 1.04!
        Me.DetailTextBox14.Width = 2.40!
        Me.DetailTextBox14.Height = 0.20!
        Me.DetailTextBox15.Name = "DetailTextBox15"
        Me.DetailTextBox15.Left = 5.00!
        Me.DetailTextBox15.Top = 1.04!
        Me.DetailTextBox15.Width = 2.40!
        Me.DetailTextBox15.Height = 0.20!
        Me.DetailTextBox16.Name = "DetailTextBox16"
        Me.DetailTextBox16.Left = 0.00!
        Me.DetailTextBox16.Top = 1.29!
        Me.DetailTextBox16.Width = 2.40!
        Me.DetailTextBox16.Height = 0.20!
        Me.DetailTextBox17.Name = "DetailTextBox17"
        Me.DetailTextBox17.Left = 2.50!
        Me.DetailTextBox17.Top = 1.29!
        Me.DetailTextBox17.Width = 2.40!
        Me.DetailTextBox17.Height = 0.20!
        Me.DetailTextBox18.Name = "DetailTextBox18"
        Me.DetailTextBox18.Left = 5.00!
        Me.DetailTextBox18.Top = 1.29!
        Me.DetailTextBox18.Width = 2.40!
        Me.DetailTextBox18.Height = 0.20!
        Me.DetailTextBox19.Name = "DetailTextBox19"
        Me.DetailTextBox19.Left = 0.00!
        Me.DetailTextBox19.Top = 1.54!
        Me.DetailTextBox19.Width = 2.40!
        Me.DetailTextBox19.Height = 0.20!
        Me.DetailTextBox20.Name = "DetailTextBox20"
        Me.DetailTextBox20.Left = 2.50!
        Me.DetailTextBox20.Top = 1.54!
        Me.DetailTextBox20.Width = 2.40!
        Me.DetailTextBox20.Height = 0.20!
        ' DetailTextBox22 takes the third cell of the 1.54 row right after DetailTextBox20. A
        ' control's cell follows its place in the list, not the number in its name.
        Me.DetailTextBox22.Name = "DetailTextBox22"
        Me.DetailTextBox22.Left = 5.00!
        Me.DetailTextBox22.Top = 1.54!
        Me.DetailTextBox22.Width = 2.40!
        Me.DetailTextBox22.Height = 0.20!
        Me.DetailTextBox23.Name = "DetailTextBox23"
        Me.DetailTextBox23.Left = 0.00!
        Me.DetailTextBox23.Top = 1.79!
        Me.DetailTextBox23.Width = 2.40!
        Me.DetailTextBox23.Height = 0.20!
        Me.DetailTextBox24.Name = "DetailTextBox24"
        Me.DetailTextBox24.Left = 2.50!
        Me.DetailTextBox24.Top = 1.79!
        Me.DetailTextBox24.Width = 2.40!
        Me.DetailTextBox24.Height = 0.20!
        Me.DetailTextBox25.Name = "DetailTextBox25"
        Me.DetailTextBox25.Left = 5.00!
        Me.DetailTextBox25.Top = 1.79!
        Me.DetailTextBox25.Width = 2.40!
        Me.DetailTextBox25.Height = 0.20!
        Me.DetailTextBox26.Name = "DetailTextBox26"
        Me.DetailTextBox26.Left = 0.00!
        Me.DetailTextBox26.Top = 2.04!
        Me.DetailTextBox26.Width = 2.40!
        Me.DetailTextBox26.Height = 0.20!
        Me.DetailTextBox27.Name = "DetailTextBox27"
        Me.DetailTextBox27.Left = 2.50!
        Me.DetailTextBox27.Top = 2.04!
        Me.DetailTextBox27.Width = 2.40!
        Me.DetailTextBox27.Height = 0.20!
        ' The named header fields continue the same grid. txtCompanyAddress fills the third cell
        ' of the 2.04 row, after DetailTextBox26 and DetailTextBox27.
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.Left = 5.00!
        Me.txtCompanyAddress.Top = 2.04!
        Me.txtCompanyAddress.Width = 2.40!
        Me.txtCompanyAddress.Height = 0.20!
        ' The 2.29 row begins here, with the tax number in the first column.
        Me.txtTaxNumber.Name = "txtTaxNumber"
        Me.txtTaxNumber.Left = 0.00!
        Me.txtTaxNumber.Top = 2.29!
        Me.txtTaxNumber.Width = 2.40!
        Me.txtTaxNumber.Height = 0.20!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 2.50!
        Me.txtCustomerName.Top = 2.29!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.20!
        Me.txtCustomerAddress.Name = "txtCustomerAddress"
        Me.txtCustomerAddress.Left = 5.00!
        Me.txtCustomerAddress.Top = 2.29!
        Me.txtCustomerAddress.Width = 2.40!
        Me.txtCustomerAddress.Height = 0.20!
        Me.txtCustomerCity.Name = "txtCustomerCity"
        Me.txtCustomerCity.Left = 0.00!
        Me.txtCustomerCity.Top = 2.54!
        Me.txtCustomerCity.Width = 2.40!
        Me.txtCustomerCity.Height = 0.20!
        Me.txtCustomerState.Name = "txtCustomerState"
        Me.txtCustomerState.Left = 2.50!
        Me.txtCustomerState.Top = 2.54!
        Me.txtCustomerState.Width = 2.40!
        Me.txtCustomerState.Height = 0.20!
        Me.txtCustomerAddress2.Name = "txtCustomerAddress2"
        Me.txtCustomerAddress2.Left = 5.00!
        Me.txtCustomerAddress2.Top = 2.54!
        Me.txtCustomerAddress2.Width = 2.40!
        Me.txtCustomerAddress2.Height = 0.20!
        Me.txtCustomerPhone.Name = "txtCustomerPhone"
        Me.txtCustomerPhone.Left = 0.00!
        Me.txtCustomerPhone.Top = 2.79!
        Me.txtCustomerPhone.Width = 2.40!
        Me.txtCustomerPhone.Height = 0.20!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 2.50!
        Me.txtReference.Top = 2.79!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.20!
        Me.txtInvoiceDate.Name = "txtInvoiceDate"
        Me.txtInvoiceDate.Left = 5.00!
        Me.txtInvoiceDate.Top = 2.79!
        Me.txtInvoiceDate.Width = 2.40!
        Me.txtInvoiceDate.Height = 0.20!
        ' The last row, at 3.04, holds only two controls, the due date and the company name, so
        ' its third column stays empty.
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 0.00!
        Me.txtDueDate.Top = 3.04!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.20!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 2.50!
        Me.txtCompanyName.Top = 3.04!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.20!
        '
        'Detail: the controls that the code fills
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNetAmount, Me.txtVat, Me.txtGrandTotal, Me.txtGrandTotalLocal, Me.txtNote, Me.picSignature, Me.picLogo, Me.txtInvoiceNo, Me.txtSubTotal, Me.txtDiscount, Me.txtSpecialDiscount})
        ' This replaces the earlier 0.2, and each data row now takes 1.20. The detail grid's last
        ' row ends at 1.15 (0.95 + 0.2), 0.05 above the band's bottom.
        Me.Detail.Height = 1.20!
        ' The detail grid uses the same three columns, but its rows start at 0.20 instead of 0.04:
        ' 0.20, 0.45, 0.70, 0.95. For example, txtSpecialDiscount is the 11th control, so it has
        ' row index 3 and column 1, giving Top 0.95 and Left 2.5.
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 0.00!
        Me.txtNetAmount.Top = 0.20!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.20!
        Me.txtVat.Name = "txtVat"
        Me.txtVat.Left = 2.50!
        Me.txtVat.Top = 0.20!
        Me.txtVat.Width = 2.40!
        Me.txtVat.Height = 0.20!
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.Left = 5.00!
        Me.txtGrandTotal.Top = 0.20!
        Me.txtGrandTotal.Width = 2.40!
        Me.txtGrandTotal.Height = 0.20!
        Me.txtGrandTotalLocal.Name = "txtGrandTotalLocal"
        Me.txtGrandTotalLocal.Left = 0.00!
        Me.txtGrandTotalLocal.Top = 0.45!
        Me.txtGrandTotalLocal.Width = 2.40!
        Me.txtGrandTotalLocal.Height = 0.20!
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Left = 2.50!
        Me.txtNote.Top = 0.45!
        Me.txtNote.Width = 2.40!
        Me.txtNote.Height = 0.20!
        ' The signature picture gets a text-box-sized cell, 2.4 by 0.2, and takes the third cell
        ' of the 0.45 row.
        Me.picSignature.Name = "picSignature"
        Me.picSignature.Left = 5.00!
        Me.picSignature.Top = 0.45!
        Me.picSignature.Width = 2.40!
        Me.picSignature.Height = 0.20!
        ' picLogo opens the 0.70 row in the first column, again sized 2.4 by 0.2.
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 0.70!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.20!
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Left = 2.50!
        Me.txtInvoiceNo.Top = 0.70!
        Me.txtInvoiceNo.Width = 2.40!
        Me.txtInvoiceNo.Height = 0.20!
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.Left = 5.00!
        Me.txtSubTotal.Top = 0.70!
        Me.txtSubTotal.Width = 2.40!
        Me.txtSubTotal.Height = 0.20!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 0.95!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.20!
        Me.txtSpecialDiscount.Name = "txtSpecialDiscount"
        Me.txtSpecialDiscount.Left = 2.50!
        Me.txtSpecialDiscount.Top = 0.95!
        Me.txtSpecialDiscount.Width = 2.40!
        Me.txtSpecialDiscount.Height = 0.20!
        ' The order of Sections.Add is the order the bands render: header, then one Detail per
        ' data row, then footer.
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        ' Normal is the base rule. The third argument of the later rules names Normal as their
        ' parent, so they inherit its font settings.
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 10pt; font-weight: normal; font-style: norma" &
                    "l; text-decoration: none; ", "Normal"))
        ' Heading1 takes the family and the other Normal settings from its parent and changes only
        ' the size and weight.
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        ' Heading2 sets its own font family, so Normal's family does not apply to it.
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-size: 14pt; font-weight: bold; font-style: italic; ", "Heading2", "Normal"))
        ' ReportInfo adds centered alignment on top of Normal.
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("text-align: center; font-size: 10pt; ", "ReportInfo", "Normal"))
        ' The EndInit calls run in the same order as the BeginInit calls at the top. The report's
        ' own EndInit comes after all of them.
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
    ''' <summary>
    ''' Friend WithEvents lets code elsewhere in this assembly set these controls' properties before
    ''' rendering, and lets handlers in this class attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents txtManagerName_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustTrn_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustName_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Picture4 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label15_5 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustAdd1_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtComName1_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContactTel_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContactName_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLTotMinusTax_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDelAdd2_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustTel_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label12_5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14_5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13_5 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtTrDate_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptNum_5 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Declaration order here differs from creation order in the method. Only the AddRange lists
    ''' decide which band a control belongs to.
    ''' </summary>
    Friend WithEvents txtLDescription_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLTot_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLPrice_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLNum_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLDisc_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLQty_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLCode_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaid_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCash_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChange_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Picture1 As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtFooterNote_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Picture2 As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtNet_5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax_5 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' These fields hold the controls created in the second group of the layout method. The header
    ''' or Detail AddRange for that group is what places each one.
    ''' </summary>
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVat As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalLocal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picSignature As DataDynamics.ActiveReports.Picture
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSubTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerState As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
End Class
