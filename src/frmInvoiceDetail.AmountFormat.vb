' Rewrites the text of amount boxes and switches box and grid-column states when
' chkInvoiceHideTotal changes or focus leaves one of three boxes. Each text rewrite reads a box
' through Holder045 and passes the value to DoubleConverter. That result goes to SlotHolder026
' with a StringTable2 entry, and SlotHolder075 receives the output for the same box. The check-box
' handler then sets enabled, back-color, editable and column read-only states from integers read
' through ResourceReader, with a separate set of offsets for each branch. The Leave handlers
' repeat the rewrite with the entry used by the checked branch.
Imports System.Management
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports BelriRia.PublicClass
Imports DevComponents.DotNetBar.Controls
Imports System.Text

Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The two branches mirror each other: they touch the same controls in the same order. They
    ''' differ in the string entry (10638 against 9062), the resource offsets, the colour getter and
    ''' the final call. An edit to one branch usually needs the matching edit in the other.
    ''' </summary>
    Private Sub chkInvoiceHideTotal_CheckedChanged(sender As Object, e As EventArgs) Handles chkInvoiceHideTotal.CheckedChanged

        ' BoolConverter receives the check box itself, and its result picks the branch.
        If Support.BoolConverter.Invoke(chkInvoiceHideTotal) Then
            ' Only these five boxes are rewritten. txtClass5 and txtClassTotal keep their text but
            ' still get the flag changes below.
            Support.SlotHolder075.Invoke(txtClass4, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass4)), Support.StringTable2.GetString(10638)))
            Support.SlotHolder075.Invoke(txtClass1, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass1)), Support.StringTable2.GetString(10638)))
            Support.SlotHolder075.Invoke(txtClass2, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass2)), Support.StringTable2.GetString(10638)))
            Support.SlotHolder075.Invoke(txtClass6, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass6)), Support.StringTable2.GetString(10638)))
            Support.SlotHolder075.Invoke(txtClass3, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass3)), Support.StringTable2.GetString(10638)))
            ' Each flag is a stored Int32 compared with zero, so any nonzero stored value gives
            ' True. Seven controls are set here, including txtClass5 and txtClassTotal.
            Support.EnabledFlagSetter.Invoke(txtClass4, Support.ResourceReader.ReadInt32(73356) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClass1, Support.ResourceReader.ReadInt32(73360) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClass5, Support.ResourceReader.ReadInt32(73364) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClass2, Support.ResourceReader.ReadInt32(73368) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClassTotal, Support.ResourceReader.ReadInt32(73372) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClass6, Support.ResourceReader.ReadInt32(73376) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClass3, Support.ResourceReader.ReadInt32(73380) <> 0)
            ' Back colour is set only on the five rewritten boxes, from WhiteColorGetter here and
            ' from ControlFaceColorGetter in the other branch.
            Support.ControlBackColorSetter.Invoke(txtClass4, Support.WhiteColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtClass1, Support.WhiteColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtClass2, Support.WhiteColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtClass6, Support.WhiteColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtClass3, Support.WhiteColorGetter.Invoke())
            ' The editable flags come from their own offsets, separate from the enabled flags
            ' above, so the two states can differ for the same box.
            Support.EditableFlagSetter.Invoke(txtClass4, Support.ResourceReader.ReadInt32(73384) <> 0)
            Support.EditableFlagSetter.Invoke(txtClass1, Support.ResourceReader.ReadInt32(73388) <> 0)
            Support.EditableFlagSetter.Invoke(txtClass5, Support.ResourceReader.ReadInt32(73392) <> 0)
            Support.EditableFlagSetter.Invoke(txtClass2, Support.ResourceReader.ReadInt32(73396) <> 0)
            Support.EditableFlagSetter.Invoke(txtClassTotal, Support.ResourceReader.ReadInt32(73400) <> 0)
            Support.EditableFlagSetter.Invoke(txtClass6, Support.ResourceReader.ReadInt32(73404) <> 0)
            Support.EditableFlagSetter.Invoke(txtClass3, Support.ResourceReader.ReadInt32(73408) <> 0)
            ' The three columns are found by name through StringTable2 entries 9027, 18436 and
            ' 18595. GridColumnsGetter is called again for each lookup on the same grid.
            Dim dgv As DataGridViewX = _dataGridView
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(dgv), Support.StringTable2.GetString(9027)), Support.ResourceReader.ReadInt32(73412) <> 0)
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(dgv), Support.StringTable2.GetString(18436)), Support.ResourceReader.ReadInt32(73416) <> 0)
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(dgv), Support.StringTable2.GetString(18595)), Support.ResourceReader.ReadInt32(73420) <> 0)
            dgv = Support.DataGridViewXHolder.Grid
            ' This branch ends by passing txtClass4 to Holder043 and does not call
            ' RecalculateTotals, unlike the other branch.
            Support.Holder043.Invoke(txtClass4)
        Else
            ' The rewrite starts from whatever text the previous rewrite left. Toggling the box
            ' back and forth therefore converts each value again from the last formatted text.
            Support.SlotHolder075.Invoke(txtClass4, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass4)), Support.StringTable2.GetString(9062)))
            Support.SlotHolder075.Invoke(txtClass1, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass1)), Support.StringTable2.GetString(9062)))
            Support.SlotHolder075.Invoke(txtClass2, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass2)), Support.StringTable2.GetString(9062)))
            Support.SlotHolder075.Invoke(txtClass6, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass6)), Support.StringTable2.GetString(9062)))
            Support.SlotHolder075.Invoke(txtClass3, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass3)), Support.StringTable2.GetString(9062)))
            Support.EnabledFlagSetter.Invoke(txtClass4, Support.ResourceReader.ReadInt32(73424) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClass1, Support.ResourceReader.ReadInt32(73428) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClass5, Support.ResourceReader.ReadInt32(73432) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClass2, Support.ResourceReader.ReadInt32(73436) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClassTotal, Support.ResourceReader.ReadInt32(73440) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClass6, Support.ResourceReader.ReadInt32(73444) <> 0)
            Support.EnabledFlagSetter.Invoke(txtClass3, Support.ResourceReader.ReadInt32(73448) <> 0)
            ' ControlFaceColorGetter replaces the white colour of the checked branch on the same
            ' five boxes.
            Support.ControlBackColorSetter.Invoke(txtClass4, Support.ControlFaceColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtClass1, Support.ControlFaceColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtClass2, Support.ControlFaceColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtClass6, Support.ControlFaceColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtClass3, Support.ControlFaceColorGetter.Invoke())
            Support.EditableFlagSetter.Invoke(txtClass4, Support.ResourceReader.ReadInt32(73452) <> 0)
            Support.EditableFlagSetter.Invoke(txtClass1, Support.ResourceReader.ReadInt32(73456) <> 0)
            Support.EditableFlagSetter.Invoke(txtClass5, Support.ResourceReader.ReadInt32(73460) <> 0)
            Support.EditableFlagSetter.Invoke(txtClass2, Support.ResourceReader.ReadInt32(73464) <> 0)
            Support.EditableFlagSetter.Invoke(txtClassTotal, Support.ResourceReader.ReadInt32(73468) <> 0)
            Support.EditableFlagSetter.Invoke(txtClass6, Support.ResourceReader.ReadInt32(73472) <> 0)
            Support.EditableFlagSetter.Invoke(txtClass3, Support.ResourceReader.ReadInt32(73476) <> 0)
            Dim dgv As DataGridViewX = _dataGridView
            ' The same three column names as the checked branch are set here, each reading its own
            ' offset.
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(dgv), Support.StringTable2.GetString(9027)), Support.ResourceReader.ReadInt32(73480) <> 0)
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(dgv), Support.StringTable2.GetString(18436)), Support.ResourceReader.ReadInt32(73484) <> 0)
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(dgv), Support.StringTable2.GetString(18595)), Support.ResourceReader.ReadInt32(73488) <> 0)
            dgv = Support.DataGridViewXHolder.Grid
            ' RecalculateTotals runs last, after the boxes and columns have their new states and
            ' rewritten text.
            RecalculateTotals()
        End If
    End Sub

    ''' <summary>
    ''' Runs when focus leaves txtClass4. The handlers for txtClass1 and txtClass2 below have the
    ''' same shape, each with its own resource offsets.
    ''' </summary>
    Private Sub txtClass4_Leave(sender As Object, e As EventArgs) Handles txtClass4.Leave

        ' VB Or evaluates both operands, so Holder045 is read twice. If either test matches, entry
        ' 10638 is written first, so the conversion on the next line starts from that text instead
        ' of what was typed.
        If Support.SlotHolder106.Call(Support.Holder045.Invoke(txtClass4), "", Support.ResourceReader.ReadInt32(73492) <> 0) = Support.ResourceReader.ReadInt32(73496) Or Support.TextLengthReader.Invoke(Support.Holder045.Invoke(txtClass4)) = Support.ResourceReader.ReadInt32(73500) Then Support.SlotHolder075.Invoke(txtClass4, Support.StringTable2.GetString(10638))
        ' The rewrite always happens, whether or not the test above matched. It uses entry 10638
        ' whatever the state of chkInvoiceHideTotal, matching the checked branch.
        Support.SlotHolder075.Invoke(txtClass4, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass4)), Support.StringTable2.GetString(10638)))

    End Sub

    ''' <summary>
    ''' Same flow as txtClass4_Leave for txtClass1.
    ''' </summary>
    Private Sub txtClass1_Leave(sender As Object, e As EventArgs) Handles txtClass1.Leave

        ' The SlotHolder106 call and the length check read offsets 73504–73512, not the ones used
        ' by the txtClass4 handler.
        If Support.SlotHolder106.Call(Support.Holder045.Invoke(txtClass1), "", Support.ResourceReader.ReadInt32(73504) <> 0) = Support.ResourceReader.ReadInt32(73508) Or Support.TextLengthReader.Invoke(Support.Holder045.Invoke(txtClass1)) = Support.ResourceReader.ReadInt32(73512) Then Support.SlotHolder075.Invoke(txtClass1, Support.StringTable2.GetString(10638))
        Support.SlotHolder075.Invoke(txtClass1, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass1)), Support.StringTable2.GetString(10638)))

    End Sub

    ''' <summary>
    ''' Same flow as txtClass4_Leave for txtClass2.
    ''' </summary>
    Private Sub txtClass2_Leave(sender As Object, e As EventArgs) Handles txtClass2.Leave

        ' This test reads offsets 73516–73524. Writing entry 10638 when it matches keeps the
        ' rewrite below from starting on the original text.
        If Support.SlotHolder106.Call(Support.Holder045.Invoke(txtClass2), "", Support.ResourceReader.ReadInt32(73516) <> 0) = Support.ResourceReader.ReadInt32(73520) Or Support.TextLengthReader.Invoke(Support.Holder045.Invoke(txtClass2)) = Support.ResourceReader.ReadInt32(73524) Then Support.SlotHolder075.Invoke(txtClass2, Support.StringTable2.GetString(10638))
        Support.SlotHolder075.Invoke(txtClass2, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtClass2)), Support.StringTable2.GetString(10638)))

    End Sub


End Class
