' Sets up the cash form on load, routes its key presses and tidies up on close, with every flag,
' key code, size and offset read from ResourceReader by numeric position rather than written
' inline. Two handlers share the Load event. One fills GridCash when DatabaseModule.IsLocked is
' set. The other sets the font, window buttons, caption and search controls. Both write
' DatabaseModule.IsLocked, so these values are shared with other code.
Imports Support

Partial Public Class frmCashMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    Private Sub FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DatabaseModule.IsLocked Then
            GridBinder.Attach(GridCash, LoadCashItems(ResourceReader.ReadInt32(14516) <> 0, DatabaseModule.LongValue))
            ConfigureGridColumns()
            LayoutPerformer.Invoke(Me)
        End If
        DatabaseModule.LongValue = ResourceReader.ReadInt32(14520)
        KeyPreviewSetter.Invoke(Me, ResourceReader.ReadInt32(14524) <> 0)
        DatabaseModule.IsLocked = ResourceReader.ReadInt32(14528) <> 0
    End Sub

    Private Sub HandleFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ObjectDisposer.Invoke(Me)
        FormRefresher.Invoke(Me)
    End Sub

    ''' <summary>
    ''' Compares the key against each resource-stored code in turn, and only the first match acts.
    ''' Handlers get a copy of sender made by BoxedValueCopier.
    ''' </summary>
    Private Sub HandleKeyDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim keyCode As System.Windows.Forms.Keys = KeyCodeReader.Invoke(e)
        Dim matched As Boolean = CInt(keyCode) = ResourceReader.ReadInt32(14532)
        If matched Then
            InitializeCashSession(BoxedValueCopier.Invoke(sender), e)
        Else
            matched = CInt(keyCode) = ResourceReader.ReadInt32(14536)
            If matched Then
                LoadCashData(BoxedValueCopier.Invoke(sender), e)
            Else
                matched = CInt(keyCode) = ResourceReader.ReadInt32(14540)
                If matched Then
                    OnDeleteClick(BoxedValueCopier.Invoke(sender), e)
                Else
                    matched = CInt(keyCode) = ResourceReader.ReadInt32(14544)
                    If matched Then
                        KeyHandledSetter.Invoke(e, ResourceReader.ReadInt32(14548) <> 0)
                    Else
                        matched = CInt(keyCode) = ResourceReader.ReadInt32(14552)
                        ' A match here exits before the close check, so this key never closes the
                        ' form.
                        If matched Then Return
                        matched = CInt(keyCode) = ResourceReader.ReadInt32(14556)
                        If matched Then FormCloser.Attach(Me)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub InitializeLayout(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Builds the font from a StringTable2 name plus size, style, unit and character-set byte,
        ' all taken from resources.
        WindowFontHolder.Invoke(CharSetFontFactory.Invoke(StringTable2.GetString(538), ResourceReader.ReadSingle(14560), CType(ResourceReader.ReadInt32(14564), System.Drawing.FontStyle), CType(ResourceReader.ReadInt32(14568), System.Drawing.GraphicsUnit), CByte(ResourceReader.ReadInt32(14572))))
        ControlBoxSetter.Invoke(Me, ResourceReader.ReadInt32(14576) <> 0)
        MaximizeBoxSetter.Invoke(Me, ResourceReader.ReadInt32(14580) <> 0)
        MinimizeBoxSetter.Invoke(Me, ResourceReader.ReadInt32(14584) <> 0)
        FormBorderStyleSetter.Invoke(Me, CType(ResourceReader.ReadInt32(14588), System.Windows.Forms.FormBorderStyle))
        WindowCaptionSetter.Attach(Me, StringTable2.GetString(27277))
        DatabaseModule.IsLocked = ResourceReader.ReadInt32(14592) <> 0
        ControlTextSetter.Invoke(TxtSearch, "")
        ' Puts ChkSearchProduct just right of TxtSearch: with Left 10, Width 200 and an offset of
        ' 6, it lands at 216.
        ControlLeftSetter.Invoke(ChkSearchProduct, ControlLeftReader.Invoke(TxtSearch) + ControlWidthReader.Invoke(TxtSearch) + ResourceReader.ReadInt32(14596))
        Holder043.Attach(TxtProduct)
        ConfigureGridColumns()
        ControlBackColorSetter.Invoke(LabelX1, ControlFaceColorGetter.Invoke())
    End Sub

End Class
