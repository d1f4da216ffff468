' Fills the company setup form from one database query keyed by _companyId. LoadCompanySetup puts
' the query text in the shared DatabaseModule.SqlText and opens the shared
' DatabaseModule.Connection when its state calls for it. It then fills a new DataSet through a new
' OleDb adapter and copies column after column into text boxes, combo boxes, check boxes and
' picture boxes. Every table index, row index, column name and enum value is read from
' ConstantTable or StringTable2 rather than written as a literal. Any exception raised inside the
' Try stops the remaining assignments and is shown in a message box.
Imports System.Data.SqlClient
Imports Support

Partial Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class bind to these controls, and
    ''' Friend exposes them to the whole assembly. The numbered text boxes receive column values
    ''' either as plain text or as the number that Val reads from the value.
    ''' </summary>
    Friend WithEvents txtField01 As System.Windows.Forms.TextBox
    Friend WithEvents txtField02 As System.Windows.Forms.TextBox
    Friend WithEvents txtField03 As System.Windows.Forms.TextBox
    Friend WithEvents txtField04 As System.Windows.Forms.TextBox
    Friend WithEvents txtField05 As System.Windows.Forms.TextBox
    Friend WithEvents txtField06 As System.Windows.Forms.TextBox
    Friend WithEvents txtField07 As System.Windows.Forms.TextBox
    Friend WithEvents txtField08 As System.Windows.Forms.TextBox
    Friend WithEvents txtField09 As System.Windows.Forms.TextBox
    Friend WithEvents txtField10 As System.Windows.Forms.TextBox
    Friend WithEvents txtField11 As System.Windows.Forms.TextBox
    Friend WithEvents txtField12 As System.Windows.Forms.TextBox
    Friend WithEvents txtField13 As System.Windows.Forms.TextBox
    Friend WithEvents txtField14 As System.Windows.Forms.TextBox
    Friend WithEvents txtField15 As System.Windows.Forms.TextBox
    Friend WithEvents txtField16 As System.Windows.Forms.TextBox
    Friend WithEvents txtField17 As System.Windows.Forms.TextBox
    Friend WithEvents txtField18 As System.Windows.Forms.TextBox
    Friend WithEvents txtField19 As System.Windows.Forms.TextBox
    Friend WithEvents txtField20 As System.Windows.Forms.TextBox
    Friend WithEvents txtField21 As System.Windows.Forms.TextBox
    Friend WithEvents txtField22 As System.Windows.Forms.TextBox
    Friend WithEvents txtField23 As System.Windows.Forms.TextBox
    Friend WithEvents txtField24 As System.Windows.Forms.TextBox
    Friend WithEvents txtField25 As System.Windows.Forms.TextBox
    Friend WithEvents txtField26 As System.Windows.Forms.TextBox
    Friend WithEvents txtField27 As System.Windows.Forms.TextBox
    Friend WithEvents txtField28 As System.Windows.Forms.TextBox
    Friend WithEvents txtField29 As System.Windows.Forms.TextBox
    Friend WithEvents txtField30 As System.Windows.Forms.TextBox
    Friend WithEvents txtField31 As System.Windows.Forms.TextBox
    Friend WithEvents txtField32 As System.Windows.Forms.TextBox
    Friend WithEvents txtField33 As System.Windows.Forms.TextBox
    Friend WithEvents txtField34 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Some of these combo boxes get their item lists from _comboBoxData.PopulateComboBox. The
    ''' others only have their Text assigned from a column here.
    ''' </summary>
    Friend WithEvents cboField01 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField02 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField03 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField04 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField05 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField06 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' These combo boxes are driven by SelectedIndex, so each stored column value has to map to a
    ''' position in a list filled before this method runs.
    ''' </summary>
    Friend WithEvents cboOption01 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption02 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption03 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption04 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption05 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption06 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption07 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption08 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption09 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption12 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption13 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption14 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOption15 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each check box is set with CBool from one column. A non-zero number or the text "True"
    ''' checks it. A DBNull value makes CBool throw InvalidCastException, which ends the load in the
    ''' Catch.
    ''' </summary>
    Friend WithEvents chkOption01 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption02 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption03 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption04 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption05 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption06 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption07 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption19 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption20 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption21 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption23 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption24 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption25 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption26 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption27 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption28 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption29 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption30 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption31 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption32 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption33 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption34 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption35 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The four picture boxes are filled by DisplayImage, each from its own path value that is also
    ''' kept in a form field.
    ''' </summary>
    Friend WithEvents picImage01 As System.Windows.Forms.PictureBox
    Friend WithEvents picImage02 As System.Windows.Forms.PictureBox
    Friend WithEvents picImage03 As System.Windows.Forms.PictureBox
    Friend WithEvents picImage04 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The caller gets no result and no failure flag, because errors are shown to the user and then
    ''' swallowed. Controls assigned before a failing column keep their new values, and those after
    ''' it keep whatever they held before.
    ''' </summary>
    Private Sub LoadCompanySetup()
        ' The query is built by putting the numeric _companyId between two looked-up text
        ' fragments. The adapter below reads it back from the shared SqlText, so the two steps
        ' must stay in this order.
        DatabaseModule.SqlText = StringTable2.GetString(48086) & CStr(_companyId) & StringTable2.GetString(53330)
        ' The connection is opened only when its State equals the value from ConstantTable, and
        ' otherwise it is used as it is. This call sits outside the Try, so a failure to open
        ' reaches the caller instead of the message box.
        If DatabaseModule.Connection.State = ConstantTable.ReadInt32(29688) Then DatabaseModule.Connection.Open()
        Try
            ' The shared Adapter and DataSet are replaced on every call. Fill opens and closes the
            ' connection itself only when it finds it closed, and an already open connection stays
            ' open.
            DatabaseModule.Adapter = New OleDb.OleDbDataAdapter(DatabaseModule.SqlText, DatabaseModule.Connection)
            DatabaseModule.DataSet = New System.Data.DataSet
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
            ' Each row index below is read separately from ConstantTable. An index past the end of
            ' the returned rows throws IndexOutOfRangeException, which lands in the Catch.
            Dim odbd As DataTable = DatabaseModule.DataSet.Tables(ConstantTable.ReadInt32(29692))
            ' Prefixing "" makes VB's & operator turn a DBNull column into an empty string, so a
            ' null value leaves the box blank instead of throwing.
            Me.txtField01.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29696))(StringTable2.GetString(53371))
            ' Tag keeps a copy of the text exactly as loaded, so that value stays available after
            ' the user edits the box.
            Me.txtField01.Tag = Me.txtField01.Text
            Me.txtField02.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29700))(StringTable2.GetString(53396))
            Me.txtField02.Tag = Me.txtField02.Text
            ' This column goes through CStr without the "" prefix used by its neighbours, so it is
            ' converted exactly as stored.
            Me.txtField03.Text = CStr(odbd.Rows(ConstantTable.ReadInt32(29704))(StringTable2.GetString(53419)))
            Me.txtField04.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29708))(StringTable2.GetString(53434))
            Me.txtField05.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29712))(StringTable2.GetString(53461))
            Me.txtField06.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29716))(StringTable2.GetString(53476))
            ' The list is filled before Text is assigned on the next line, so the loaded text can
            ' match one of the items just added.
            _comboBoxData.PopulateComboBox(Me.cboField01, StringTable2.GetString(53489), StringTable2.GetString(53512), StringTable2.GetString(53537))
            Me.cboField01.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29720))(StringTable2.GetString(53512))
            Me.cboField01.Tag = Me.cboField01.Text
            Me.chkOption01.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29724))(StringTable2.GetString(53558)))
            Me.txtField07.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29728))(StringTable2.GetString(53573))
            Me.txtField08.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29732))(StringTable2.GetString(53590))
            Me.txtField09.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29736))(StringTable2.GetString(53609))
            Me.txtField10.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29740))(StringTable2.GetString(53628))
            ' The value is kept in _imagePath as well as passed to SetImagePath, so the form holds
            ' it beyond this method.
            _imagePath = "" & odbd.Rows(ConstantTable.ReadInt32(29744))(StringTable2.GetString(10821))
            Me.SetImagePath(_imagePath)
            Me.txtField11.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29748))(StringTable2.GetString(53655))
            Me.txtField12.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29752))(StringTable2.GetString(20095))
            Me.txtField13.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29756))(StringTable2.GetString(53684))
            Me.txtField14.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29760))(StringTable2.GetString(53713))
            Me.txtField15.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29764))(StringTable2.GetString(53740))
            Me.txtField16.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29768))(StringTable2.GetString(53771))
            Me.txtField17.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29772))(StringTable2.GetString(19067))
            Me.txtField18.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29776))(StringTable2.GetString(53798))
            Me.txtField19.Text = "" & odbd.Rows(ConstantTable.ReadInt32(29780))(StringTable2.GetString(53827))
            Me.chkOption02.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29784))(StringTable2.GetString(53866)))
            Me.chkOption03.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29788))(StringTable2.GetString(20122)))
            Me.chkOption04.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29792))(StringTable2.GetString(53893)))
            Me.chkOption05.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29796))(StringTable2.GetString(53920)))
            Me.chkOption06.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29800))(StringTable2.GetString(53945)))
            Me.chkOption07.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29804))(StringTable2.GetString(53974)))
            Me.chkOption08.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29808))(StringTable2.GetString(19088)))
            Me.chkOption09.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29812))(StringTable2.GetString(53999)))
            Me.chkOption10.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29816))(StringTable2.GetString(54026)))
            Me.chkOption11.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29820))(StringTable2.GetString(54063)))
            Me.chkOption12.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29824))(StringTable2.GetString(20147)))
            Me.chkOption13.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29828))(StringTable2.GetString(54088)))
            Me.chkOption14.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29832))(StringTable2.GetString(54113)))
            Me.chkOption15.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29836))(StringTable2.GetString(54136)))
            Me.chkOption16.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29840))(StringTable2.GetString(54163)))
            Me.chkOption17.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29844))(StringTable2.GetString(19107)))
            Me.chkOption18.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29848))(StringTable2.GetString(54186)))
            Me.chkOption19.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29852))(StringTable2.GetString(54211)))
            Me.chkOption20.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29856))(StringTable2.GetString(20197)))
            Me.chkOption21.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29860))(StringTable2.GetString(54246)))
            Me.chkOption22.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29864))(StringTable2.GetString(54275)))
            Me.chkOption23.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29868))(StringTable2.GetString(19145)))
            Me.chkOption24.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29872))(StringTable2.GetString(54300)))
            ' The stored value minus an offset read from ConstantTable becomes the zero-based
            ' index. A result below -1 or at or beyond the item count makes the SelectedIndex
            ' setter throw ArgumentOutOfRangeException.
            Me.cboOption01.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29876))(StringTable2.GetString(54337)) - ConstantTable.ReadInt32(29880))
            Me.cboOption02.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29884))(StringTable2.GetString(20170)) - ConstantTable.ReadInt32(29888))
            Me.cboOption03.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29892))(StringTable2.GetString(54366)) - ConstantTable.ReadInt32(29896))
            Me.cboOption04.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29900))(StringTable2.GetString(54395)) - ConstantTable.ReadInt32(29904))
            Me.cboOption05.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29908))(StringTable2.GetString(54422)) - ConstantTable.ReadInt32(29912))
            Me.cboOption06.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29916))(StringTable2.GetString(54453)) - ConstantTable.ReadInt32(29920))
            Me.cboOption07.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29924))(StringTable2.GetString(19124)) - ConstantTable.ReadInt32(29928))
            Me.cboOption08.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29932))(StringTable2.GetString(54480)) - ConstantTable.ReadInt32(29936))
            Me.cboOption09.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29940))(StringTable2.GetString(54509)) - ConstantTable.ReadInt32(29944))
            ' These three use the stored value directly as the index with no offset. A stored 2
            ' selects the third item.
            Me.cboOption10.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29948))(StringTable2.GetString(54548)))
            Me.cboOption11.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29952))(StringTable2.GetString(54569)))
            Me.cboOption12.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(29956))(StringTable2.GetString(54598)))
            ' Val reads only the leading number of the value and returns a Double, so a stored
            ' "12.50" appears as "12.5" and non-numeric text appears as "0".
            Me.txtField20.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(29960))(StringTable2.GetString(54623)))
            Me.txtField21.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(29964))(StringTable2.GetString(54650)))
            Me.txtField22.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(29968))(StringTable2.GetString(54685)))
            Me.txtField23.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(29972))(StringTable2.GetString(54714)))
            Me.txtField24.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(29976))(StringTable2.GetString(54735)))
            Me.txtField25.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(29980))(StringTable2.GetString(54754)))
            Me.chkOption25.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29984))(StringTable2.GetString(54775)))
            Me.chkOption26.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29988))(StringTable2.GetString(54814)))
            Me.chkOption27.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29992))(StringTable2.GetString(54845)))
            Me.chkOption28.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(29996))(StringTable2.GetString(54874)))
            Me.chkOption29.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(30000))(StringTable2.GetString(54905)))
            Me.chkOption30.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(30004))(StringTable2.GetString(54938)))
            Me.chkOption31.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(30008))(StringTable2.GetString(54975)))
            Me.chkOption32.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(30012))(StringTable2.GetString(55006)))
            Me.chkOption33.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(30016))(StringTable2.GetString(55029)))
            Me.chkOption34.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(30020))(StringTable2.GetString(55050)))
            ' Each of the four paths is saved in its own form field and passed to DisplayImage
            ' with its matching picture box, one pair at a time.
            _primaryLogoText = "" & odbd.Rows(ConstantTable.ReadInt32(30024))(StringTable2.GetString(55073))
            Me.DisplayImage(_primaryLogoText, Me.picImage01)
            _logoFilePath = "" & odbd.Rows(ConstantTable.ReadInt32(30028))(StringTable2.GetString(55112))
            Me.DisplayImage(_logoFilePath, Me.picImage02)
            _secondaryLogoText = "" & odbd.Rows(ConstantTable.ReadInt32(30032))(StringTable2.GetString(55143))
            Me.DisplayImage(_secondaryLogoText, Me.picImage03)
            _signatureFilePath = "" & odbd.Rows(ConstantTable.ReadInt32(30036))(StringTable2.GetString(55172))
            Me.DisplayImage(_signatureFilePath, Me.picImage04)
            ' These boxes follow the same Val pattern, so they always show a number, with text
            ' that has no leading digits becoming "0".
            Me.txtField26.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(30040))(StringTable2.GetString(44043)))
            Me.txtField27.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(30044))(StringTable2.GetString(44015)))
            Me.txtField28.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(30048))(StringTable2.GetString(17358)))
            Me.txtField29.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(30052))(StringTable2.GetString(17373)))
            Me.txtField30.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(30056))(StringTable2.GetString(55203)))
            Me.txtField31.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(30060))(StringTable2.GetString(55218)))
            Me.txtField32.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(30064))(StringTable2.GetString(55237)))
            Me.cboOption13.SelectedIndex = CInt(odbd.Rows(ConstantTable.ReadInt32(30068))(StringTable2.GetString(27538)))
            Me.txtField33.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(30072))(StringTable2.GetString(55256)))
            ' As with cboField01, the list is populated first and the stored text is applied
            ' afterwards on the next line.
            _comboBoxData.PopulateComboBox(Me.cboField02, StringTable2.GetString(14205), StringTable2.GetString(14220), StringTable2.GetString(14237))
            Me.cboField02.Text = "" & odbd.Rows(ConstantTable.ReadInt32(30076))(StringTable2.GetString(14220))
            Me.txtField34.Text = "" & Val(odbd.Rows(ConstantTable.ReadInt32(30080))(StringTable2.GetString(55275)))
            ' Val followed by CInt rounds half to even, so a stored "2.5" gives index 2 and "3.5"
            ' gives index 4.
            Me.cboOption14.SelectedIndex = CInt(Val(odbd.Rows(ConstantTable.ReadInt32(30084))(StringTable2.GetString(55294))))
            Me.cboOption15.SelectedIndex = CInt(Val(odbd.Rows(ConstantTable.ReadInt32(30088))(StringTable2.GetString(55321))))
            ' CStr(Val(...)) normalises the stored number before it becomes combo text. For
            ' example, "08" becomes "8" and "3.0" becomes "3".
            Me.cboField03.Text = CStr(Val(odbd.Rows(ConstantTable.ReadInt32(30092))(StringTable2.GetString(55348))))
            Me.cboField04.Text = CStr(Val(odbd.Rows(ConstantTable.ReadInt32(30096))(StringTable2.GetString(55369))))
            Me.cboField05.Text = CStr(Val(odbd.Rows(ConstantTable.ReadInt32(30100))(StringTable2.GetString(55394))))
            _comboBoxData.PopulateComboBox(Me.cboField06, StringTable2.GetString(55415), StringTable2.GetString(11681), StringTable2.GetString(11660))
            ' The integer column is passed to DatabaseModule.GetRecordText, and the returned text
            ' is placed in the list filled on the line above.
            Me.cboField06.Text = DatabaseModule.GetRecordText(CInt(odbd.Rows(ConstantTable.ReadInt32(30104))(StringTable2.GetString(55438))))
            ' The style is changed only after the text has been set. The Integer from
            ' ConstantTable is converted to ComboBoxStyle implicitly, which the language allows
            ' only with Option Strict Off.
            Me.cboField06.DropDownStyle = ConstantTable.ReadInt32(30108)
            Me.chkOption35.Checked = CBool(odbd.Rows(ConstantTable.ReadInt32(30112))(StringTable2.GetString(55459)))
            ' The local reference is replaced with DataTableHolder.Value before the shared objects
            ' are disposed.
            odbd = DataTableHolder.Value
            ' These disposals run only after every assignment above has succeeded. After an
            ' exception, the DataSet and Adapter stay in DatabaseModule until the next call
            ' replaces them.
            DatabaseModule.DataSet.Dispose()
            DatabaseModule.Adapter.Dispose()
        Catch ex As Exception
            ' The message box caption comes from StringTable2, and its buttons and icon are cast
            ' from ConstantTable values. The method then returns normally.
            MessageBox.Show(ex.Message, StringTable2.GetString(3923), CType(ConstantTable.ReadInt32(30116), MessageBoxButtons), CType(ConstantTable.ReadInt32(30120), MessageBoxIcon))
        End Try
    End Sub

End Class
