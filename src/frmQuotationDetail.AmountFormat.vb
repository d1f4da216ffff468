' Switches a group of input controls on the form between two states when chkOption changes, and
' rewrites the first three text fields when focus leaves them. The CheckedChanged handler picks
' one of two parallel blocks. Each block runs every text field through the same chain of
' Holder045, DoubleConverter, SlotHolder026 and SlotHolder075. It then sets enabled flags,
' editable flags, back colors and grid column read-only flags from 32-bit values read at fixed
' ResourceReader offsets. The Leave handlers reuse that chain on a single field after an optional
' replacement.
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every CheckedChanged in both directions, so each branch sets the same properties as
    ''' the other. A property set in only one branch would keep the value left by the previous
    ''' toggle.
    ''' </summary>
    Private Sub RefreshQuotationFields(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOption.CheckedChanged
        If Support.BoolConverter.Invoke(chkOption) Then
            ' Each field's value from Holder045 goes through DoubleConverter.Run, then through
            ' SlotHolder026.Run with string table entry 10638. The result is written back through
            ' SlotHolder075 to the same field. The unchecked branch repeats this with entry 9062.
            Support.SlotHolder075.Invoke(txtField1, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField1)), Support.StringTable2.GetString(10638)))
            Support.SlotHolder075.Invoke(txtField2, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField2)), Support.StringTable2.GetString(10638)))
            Support.SlotHolder075.Invoke(txtField3, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField3)), Support.StringTable2.GetString(10638)))
            Support.SlotHolder075.Invoke(txtField4, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField4)), Support.StringTable2.GetString(10638)))
            Support.SlotHolder075.Invoke(txtField5, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField5)), Support.StringTable2.GetString(10638)))
            ' Every flag is its own Int32 read compared to zero: a stored 0 gives False, and any
            ' other value, such as 1 or -1, gives True. Offsets rise by 4 per control in a fixed
            ' order: txtField1, txtField2, ctlExtra1, txtField3, ctlExtra2, txtField4, txtField5.
            ' Here that runs from 103636 to 103660, so moving a line moves its offset with it.
            Support.EnabledFlagSetter.Invoke(txtField1, Support.ResourceReader.ReadInt32(103636) <> 0)
            Support.EnabledFlagSetter.Invoke(txtField2, Support.ResourceReader.ReadInt32(103640) <> 0)
            Support.EnabledFlagSetter.Invoke(ctlExtra1, Support.ResourceReader.ReadInt32(103644) <> 0)
            Support.EnabledFlagSetter.Invoke(txtField3, Support.ResourceReader.ReadInt32(103648) <> 0)
            Support.EnabledFlagSetter.Invoke(ctlExtra2, Support.ResourceReader.ReadInt32(103652) <> 0)
            Support.EnabledFlagSetter.Invoke(txtField4, Support.ResourceReader.ReadInt32(103656) <> 0)
            Support.EnabledFlagSetter.Invoke(txtField5, Support.ResourceReader.ReadInt32(103660) <> 0)
            ' Only the five text fields get a new back color. ctlExtra1 and ctlExtra2 receive
            ' enabled and editable flags but are left out of both the value chain and the color
            ' step.
            Support.ControlBackColorSetter.Invoke(txtField1, Support.WhiteColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtField2, Support.WhiteColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtField3, Support.WhiteColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtField4, Support.WhiteColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtField5, Support.WhiteColorGetter.Invoke())
            ' Editable flags continue the same sequence from 103664 through 103688, one 4-byte
            ' step per control, in the order used for the enabled flags.
            Support.EditableFlagSetter.Invoke(txtField1, Support.ResourceReader.ReadInt32(103664) <> 0)
            Support.EditableFlagSetter.Invoke(txtField2, Support.ResourceReader.ReadInt32(103668) <> 0)
            Support.EditableFlagSetter.Invoke(ctlExtra1, Support.ResourceReader.ReadInt32(103672) <> 0)
            Support.EditableFlagSetter.Invoke(txtField3, Support.ResourceReader.ReadInt32(103676) <> 0)
            Support.EditableFlagSetter.Invoke(ctlExtra2, Support.ResourceReader.ReadInt32(103680) <> 0)
            Support.EditableFlagSetter.Invoke(txtField4, Support.ResourceReader.ReadInt32(103684) <> 0)
            Support.EditableFlagSetter.Invoke(txtField5, Support.ResourceReader.ReadInt32(103688) <> 0)
            Dim grid As DataGridViewX = dgvItemList
            ' The three columns are looked up by names from string table entries 9027, 18436 and
            ' 18595, the same three names in both branches. Their read-only flags come from
            ' offsets 103692, 103696 and 103700.
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(grid), Support.StringTable2.GetString(9027)), Support.ResourceReader.ReadInt32(103692) <> 0)
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(grid), Support.StringTable2.GetString(18436)), Support.ResourceReader.ReadInt32(103696) <> 0)
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(grid), Support.StringTable2.GetString(18595)), Support.ResourceReader.ReadInt32(103700) <> 0)
            grid = Support.DataGridViewXHolder.Grid
            ' The checked branch ends by calling Holder043 on txtField1, while the unchecked
            ' branch ends with CalculateTotals instead.
            Support.Holder043.Invoke(txtField1)
        Else
            ' Unchecked branch: the same steps run in the same order, with three differences. The
            ' chain uses entry 9062, the offsets carry on from 103704 to 103768, and back colors
            ' come from ControlFaceColorGetter rather than WhiteColorGetter.
            Support.SlotHolder075.Invoke(txtField1, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField1)), Support.StringTable2.GetString(9062)))
            Support.SlotHolder075.Invoke(txtField2, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField2)), Support.StringTable2.GetString(9062)))
            Support.SlotHolder075.Invoke(txtField3, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField3)), Support.StringTable2.GetString(9062)))
            Support.SlotHolder075.Invoke(txtField4, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField4)), Support.StringTable2.GetString(9062)))
            Support.SlotHolder075.Invoke(txtField5, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField5)), Support.StringTable2.GetString(9062)))
            Support.EnabledFlagSetter.Invoke(txtField1, Support.ResourceReader.ReadInt32(103704) <> 0)
            Support.EnabledFlagSetter.Invoke(txtField2, Support.ResourceReader.ReadInt32(103708) <> 0)
            Support.EnabledFlagSetter.Invoke(ctlExtra1, Support.ResourceReader.ReadInt32(103712) <> 0)
            Support.EnabledFlagSetter.Invoke(txtField3, Support.ResourceReader.ReadInt32(103716) <> 0)
            Support.EnabledFlagSetter.Invoke(ctlExtra2, Support.ResourceReader.ReadInt32(103720) <> 0)
            Support.EnabledFlagSetter.Invoke(txtField4, Support.ResourceReader.ReadInt32(103724) <> 0)
            Support.EnabledFlagSetter.Invoke(txtField5, Support.ResourceReader.ReadInt32(103728) <> 0)
            Support.ControlBackColorSetter.Invoke(txtField1, Support.ControlFaceColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtField2, Support.ControlFaceColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtField3, Support.ControlFaceColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtField4, Support.ControlFaceColorGetter.Invoke())
            Support.ControlBackColorSetter.Invoke(txtField5, Support.ControlFaceColorGetter.Invoke())
            Support.EditableFlagSetter.Invoke(txtField1, Support.ResourceReader.ReadInt32(103732) <> 0)
            Support.EditableFlagSetter.Invoke(txtField2, Support.ResourceReader.ReadInt32(103736) <> 0)
            Support.EditableFlagSetter.Invoke(ctlExtra1, Support.ResourceReader.ReadInt32(103740) <> 0)
            Support.EditableFlagSetter.Invoke(txtField3, Support.ResourceReader.ReadInt32(103744) <> 0)
            Support.EditableFlagSetter.Invoke(ctlExtra2, Support.ResourceReader.ReadInt32(103748) <> 0)
            Support.EditableFlagSetter.Invoke(txtField4, Support.ResourceReader.ReadInt32(103752) <> 0)
            Support.EditableFlagSetter.Invoke(txtField5, Support.ResourceReader.ReadInt32(103756) <> 0)
            Dim grid As DataGridViewX = dgvItemList
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(grid), Support.StringTable2.GetString(9027)), Support.ResourceReader.ReadInt32(103760) <> 0)
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(grid), Support.StringTable2.GetString(18436)), Support.ResourceReader.ReadInt32(103764) <> 0)
            Support.ColumnReadOnlySetter.Invoke(Support.ColumnByNameGetter.Invoke(Support.GridColumnsGetter.Invoke(grid), Support.StringTable2.GetString(18595)), Support.ResourceReader.ReadInt32(103768) <> 0)
            grid = Support.DataGridViewXHolder.Grid
            ' CalculateTotals runs after all five fields have been rewritten with entry 9062, so
            ' it sees the values this branch produced.
            CalculateTotals()
        End If
    End Sub

    ''' <summary>
    ''' Handles Leave for txtField1, and txtField2 and txtField3 have matching handlers below with
    ''' their own offsets. txtField4 and txtField5 get no Leave handler in this file.
    ''' </summary>
    Private Sub ApplyFirstFieldDefault(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtField1.Leave
        ' VB Or does not short-circuit, so both checks are evaluated every time: the SlotHolder106
        ' comparison against "" and the TextLengthReader result. If either equals its stored
        ' Int32, the field is first set to entry 10638.
        If Support.SlotHolder106.Run(Support.Holder045.Invoke(txtField1), "", Support.ResourceReader.ReadInt32(103772) <> 0) = Support.ResourceReader.ReadInt32(103776) Or Support.TextLengthReader.Invoke(Support.Holder045.Invoke(txtField1)) = Support.ResourceReader.ReadInt32(103780) Then Support.SlotHolder075.Invoke(txtField1, Support.StringTable2.GetString(10638))
        ' Runs whether or not the replacement happened, so after a replacement the chain works on
        ' entry 10638 rather than the typed text. The chain here always uses entry 10638, whatever
        ' the state of chkOption.
        Support.SlotHolder075.Invoke(txtField1, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField1)), Support.StringTable2.GetString(10638)))
    End Sub

    Private Sub ApplySecondFieldDefault(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtField2.Leave
        ' Same test as for txtField1, with offsets 103784, 103788 and 103792.
        If Support.SlotHolder106.Run(Support.Holder045.Invoke(txtField2), "", Support.ResourceReader.ReadInt32(103784) <> 0) = Support.ResourceReader.ReadInt32(103788) Or Support.TextLengthReader.Invoke(Support.Holder045.Invoke(txtField2)) = Support.ResourceReader.ReadInt32(103792) Then Support.SlotHolder075.Invoke(txtField2, Support.StringTable2.GetString(10638))
        Support.SlotHolder075.Invoke(txtField2, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField2)), Support.StringTable2.GetString(10638)))
    End Sub

    Private Sub ApplyThirdFieldDefault(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtField3.Leave
        ' Offsets 103796, 103800 and 103804 continue the pattern, which steps by 4 from the
        ' txtField1 handler's 103772.
        If Support.SlotHolder106.Run(Support.Holder045.Invoke(txtField3), "", Support.ResourceReader.ReadInt32(103796) <> 0) = Support.ResourceReader.ReadInt32(103800) Or Support.TextLengthReader.Invoke(Support.Holder045.Invoke(txtField3)) = Support.ResourceReader.ReadInt32(103804) Then Support.SlotHolder075.Invoke(txtField3, Support.StringTable2.GetString(10638))
        Support.SlotHolder075.Invoke(txtField3, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(txtField3)), Support.StringTable2.GetString(10638)))
    End Sub

End Class
