' Builds the barcode grid's columns and manages the product picture in pic using two paths.
' _pendingFilePath holds the last accepted picture path, and _currentPicturePath holds the path
' being tried. BrowsePicture sets _currentPicturePath first and, on any rejection, copies
' _pendingFilePath back over it. ShowPicture loads a named file from the _imagePath folder, or a
' fallback image there when the name is blank or the file is missing, and sets both paths.
' ClearPicture shows that same fallback image and empties only _currentPicturePath.
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data

Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub InitializeGridColumns()
        Dim newCol As GridColumn = New GridColumn
        ' Clearing first lets this method run again without doubling columns. Each column then
        ' takes its field name, caption, unbound type and visibility from the string table and
        ' resource reader, in display order.
        BarcodeProduct.Columns.Clear()

        ' The first column uses the same string for field name and caption, so its header shows
        ' the field name itself.
        newCol = BarcodeProduct.Columns.AddField(Support.StringTable2.GetString(8966))
        newCol.Caption = Support.StringTable2.GetString(8966)
        newCol.UnboundType = Support.ResourceReader.ReadInt32(91768)
        BarcodeProduct.Columns.Add(newCol)
        ' Visibility is a stored integer read as a flag: nonzero shows the column and zero hides
        ' it.
        newCol.Visible = Support.ResourceReader.ReadInt32(91772) <> 0

        newCol = BarcodeProduct.Columns.AddField(Support.StringTable2.GetString(8985))
        newCol.FieldName = Support.StringTable2.GetString(8985)
        newCol.Caption = Support.StringTable2.GetString(9336)
        newCol.UnboundType = Support.ResourceReader.ReadInt32(91776)
        BarcodeProduct.Columns.Add(newCol)
        newCol.Visible = Support.ResourceReader.ReadInt32(91780) <> 0

        newCol = BarcodeProduct.Columns.AddField(Support.StringTable2.GetString(9004))
        newCol.FieldName = Support.StringTable2.GetString(9004)
        newCol.Caption = Support.StringTable2.GetString(122973)
        newCol.UnboundType = Support.ResourceReader.ReadInt32(91784)
        BarcodeProduct.Columns.Add(newCol)
        newCol.Visible = Support.ResourceReader.ReadInt32(91788) <> 0

        ' Only the last two columns get a display format and a cell alignment. Both use one format
        ' string, so changing it affects both.
        newCol = BarcodeProduct.Columns.AddField(Support.StringTable2.GetString(203728))
        With newCol
            .FieldName = Support.StringTable2.GetString(203728)
            .Caption = Support.StringTable2.GetString(18567)
            .UnboundType = Support.ResourceReader.ReadInt32(91792)
            .DisplayFormat.FormatType = Support.ResourceReader.ReadInt32(91796)
            .DisplayFormat.FormatString = Support.StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = Support.ResourceReader.ReadInt32(91800)
            BarcodeProduct.Columns.Add(newCol)
            newCol.Visible = Support.ResourceReader.ReadInt32(91804) <> 0
        End With

        newCol = BarcodeProduct.Columns.AddField(Support.StringTable2.GetString(203656))
        With newCol
            .FieldName = Support.StringTable2.GetString(203656)
            .Caption = Support.StringTable2.GetString(13209)
            .UnboundType = Support.ResourceReader.ReadInt32(91808)
            .DisplayFormat.FormatType = Support.ResourceReader.ReadInt32(91812)
            .DisplayFormat.FormatString = Support.StringTable2.GetString(27653)
            .AppearanceCell.TextOptions.HAlignment = Support.ResourceReader.ReadInt32(91816)
            BarcodeProduct.Columns.Add(newCol)
            newCol.Visible = Support.ResourceReader.ReadInt32(91820) <> 0
        End With
    End Sub

    ''' <summary>
    ''' The chosen file is checked in order for type, byte size and pixel dimensions. The first
    ''' failure shows a message, restores the last accepted path and stops.
    ''' </summary>
    Private Sub BrowsePicture(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim F As New OpenFileDialog
        Dim MyImg As System.Drawing.Image
        Dim ImgFile As FileInfo
        With F
            .Title = Support.StringTable2.GetString(204594)
            .Filter = Support.StringTable2.GetString(204635)
            .FilterIndex = Support.ResourceReader.ReadInt32(91824)
            .Multiselect = Support.ResourceReader.ReadInt32(91828) <> 0
        End With
        Dim Arg() As String
        ' Nothing changes unless the dialog result equals the stored value it is compared with.
        If (F.ShowDialog = Support.ResourceReader.ReadInt32(91832)) Then
            _currentPicturePath = F.FileName
            ' The validity result is turned into 1 or 0 and compared with a stored number. On a
            ' match the user is warned and the last accepted path is put back.
            If (If(Support.StringDateHelpers.IsValidImageFile(F.FileName), 1, 0) = Support.ResourceReader.ReadInt32(91836)) Then
                MessageBox.Show(Support.StringTable2.GetString(63042), Support.StringTable2.GetString(3688), CType(Support.ResourceReader.ReadInt32(91840), MessageBoxButtons), CType(Support.ResourceReader.ReadInt32(91844), MessageBoxIcon))
                _currentPicturePath = _pendingFilePath
                Exit Sub
            End If
            ImgFile = New FileInfo(_currentPicturePath)
            ' The byte length is scaled by one stored divisor and tested against a stored limit.
            ' The message reports the length scaled by a separate stored divisor.
            If (ImgFile.Length / Support.ResourceReader.ReadDouble(91848) > Support.ResourceReader.ReadDouble(91856)) Then
                MessageBox.Show(Support.StringTable2.GetString(63159) & (ImgFile.Length / Support.ResourceReader.ReadDouble(91864) & Support.StringTable2.GetString(63210)) & Support.StringTable2.GetString(204750), Support.StringTable2.GetString(3923), CType(Support.ResourceReader.ReadInt32(91872), MessageBoxButtons), CType(Support.ResourceReader.ReadInt32(91876), MessageBoxIcon))
                _currentPicturePath = _pendingFilePath
                Exit Sub
            End If
            ' The file is decoded here so that its Width and Height can be checked against their
            ' stored limits.
            MyImg = System.Drawing.Image.FromFile(_currentPicturePath)
            ' The image is rejected when either the width or the height exceeds its limit.
            If MyImg.Width > Support.ResourceReader.ReadInt32(91880) Or MyImg.Height > Support.ResourceReader.ReadInt32(91884) Then
                ' The message is built from five pieces placed at stored indexes (text, width,
                ' text, height, text) and then joined by String.Concat.
                Arg = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(91888))

                Arg(Support.ResourceReader.ReadInt32(91892)) = Support.StringTable2.GetString(63292)
                Arg(Support.ResourceReader.ReadInt32(91896)) = MyImg.Width & Support.StringTable2.GetString(63210)
                Arg(Support.ResourceReader.ReadInt32(91900)) = Support.StringTable2.GetString(63353)
                Arg(Support.ResourceReader.ReadInt32(91904)) = MyImg.Height & Support.StringTable2.GetString(63210)
                Arg(Support.ResourceReader.ReadInt32(91908)) = Support.StringTable2.GetString(63497)

                MessageBox.Show(String.Concat(Arg), Support.StringTable2.GetString(3923), CType(Support.ResourceReader.ReadInt32(91912), MessageBoxButtons), CType(Support.ResourceReader.ReadInt32(91916), MessageBoxIcon))
                _currentPicturePath = _pendingFilePath
                Exit Sub
            End If

            ' The path becomes the accepted one only after every check passes, so any later
            ' rejection reverts to this file.
            _pendingFilePath = _currentPicturePath
            Me.pic.Image = System.Drawing.Image.FromFile(_currentPicturePath)
        End If
    End Sub

    Private Sub ClearPicture(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteImg.Click
        ' With no accepted path nothing happens. Otherwise the fallback image replaces the
        ' picture, and _pendingFilePath is kept, so a later rejected browse restores it into
        ' _currentPicturePath.
        If _pendingFilePath = "" Or Len(_pendingFilePath) = Support.ResourceReader.ReadInt32(91928) Then
        Else
            Me.pic.Image = System.Drawing.Image.FromFile(_imagePath & Support.StringTable2.GetString(199496))
            _currentPicturePath = ""
        End If
    End Sub

    Public Sub ShowPicture(ByVal PicName As String)
        Dim img As System.Drawing.Image
        If (Not Trim(PicName) = "") Then
            ' The path is _imagePath followed directly by the trimmed name, with no separator
            ' added. For example, " a.jpg " with _imagePath "pics\" opens "pics\a.jpg".
            If (File.Exists(_imagePath & Trim(PicName))) Then
                _imageStream = File.OpenRead(_imagePath & Trim(PicName))
                img = System.Drawing.Image.FromStream(_imageStream)
                ' Copying into a new Bitmap gives pic an image that no longer depends on the
                ' stream, so the stream can be closed and the decoded image disposed at the end.
                Me.pic.Image = New System.Drawing.Bitmap(img)
                _pendingFilePath = _imagePath & Trim(PicName)
                _currentPicturePath = _pendingFilePath
            Else
                _imageStream = File.OpenRead(_imagePath & Support.StringTable2.GetString(199496))
                img = System.Drawing.Image.FromStream(_imageStream)
                Me.pic.Image = New System.Drawing.Bitmap(img)
                ' A missing file is treated like a blank name: the fallback image is shown and
                ' both paths are emptied.
                _pendingFilePath = ""
                _currentPicturePath = ""
            End If
        Else
            _imageStream = File.OpenRead(_imagePath & Support.StringTable2.GetString(199496))
            img = System.Drawing.Image.FromStream(_imageStream)
            Me.pic.Image = New System.Drawing.Bitmap(img)
            _pendingFilePath = ""
            _currentPicturePath = ""
        End If
        ' Every branch opens _imageStream and sets img, so both are released here whichever branch
        ' ran.
        _imageStream.Close()
        img.Dispose()
    End Sub

End Class
