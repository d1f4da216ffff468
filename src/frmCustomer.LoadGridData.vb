' Runs a customer query, loads its rows into the gcElgants grid, shows the row count in lblCount,
' and then applies a series of settings through the gvElgants view. The SQL text and command are
' kept in the shared DatabaseModule.SqlText and DatabaseModule.Command, so each call overwrites
' what an earlier query left there. The two optional arguments choose how the query text is built
' before anything touches the connection. A failure while loading closes any open reader and shows
' the exception message, and CurrentCompany is passed to TextResetter in both cases.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Method"

    ''' <summary>
    ''' With the defaults (False, 0) only the DayHolder branch runs; the CustomerID comparison
    ''' happens only when isFromInitialize is True.
    ''' </summary>
    Private Sub setData(Optional ByVal isFromInitialize As Boolean = False, Optional ByVal CustomerID As Long = 0)
        ' Every branch below starts from this base text, either appending to it or placing it in
        ' an array.
        DatabaseModule.SqlText = StringTable2.GetString(65892)
        Dim dt As DataTable
        Dim rs As OleDb.OleDbDataReader = Nothing
        Dim vArray() As String
        Dim count As Integer
        Dim gridView As GridView
        Dim condition As Boolean
        If isFromInitialize Then
            ' CustomerID is compared with a value read from resources; on a match the text is
            ' assembled from an array, otherwise CustomerID is spliced into the base text.
            condition = CustomerID = ResourceReader.ReadInt32(36884)
            If condition Then
                ' The array size and every slot index come from ResourceReader, so each index used
                ' below must fall within that size, or an IndexOutOfRangeException is raised here,
                ' outside the Try, and the handler below does not catch it.
                vArray = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(36888))
                vArray(ResourceReader.ReadInt32(36892)) = DatabaseModule.SqlText
                vArray(ResourceReader.ReadInt32(36896)) = StringTable2.GetString(66716)
                ' Holder045.Run(CurrentCompany) is called again for each of its ten slots,
                ' alternating with fixed strings.
                vArray(ResourceReader.ReadInt32(36900)) = Holder045.Run(CurrentCompany)
                vArray(ResourceReader.ReadInt32(36904)) = StringTable2.GetString(28785)
                vArray(ResourceReader.ReadInt32(36908)) = Holder045.Run(CurrentCompany)
                vArray(ResourceReader.ReadInt32(36912)) = StringTable2.GetString(28848)
                vArray(ResourceReader.ReadInt32(36916)) = Holder045.Run(CurrentCompany)
                vArray(ResourceReader.ReadInt32(36920)) = StringTable2.GetString(66777)
                vArray(ResourceReader.ReadInt32(36924)) = Holder045.Run(CurrentCompany)
                vArray(ResourceReader.ReadInt32(36928)) = StringTable2.GetString(37719)
                vArray(ResourceReader.ReadInt32(36932)) = Holder045.Run(CurrentCompany)
                vArray(ResourceReader.ReadInt32(36936)) = StringTable2.GetString(37819)
                vArray(ResourceReader.ReadInt32(36940)) = Holder045.Run(CurrentCompany)
                vArray(ResourceReader.ReadInt32(36944)) = StringTable2.GetString(37880)
                vArray(ResourceReader.ReadInt32(36948)) = Holder045.Run(CurrentCompany)
                vArray(ResourceReader.ReadInt32(36952)) = StringTable2.GetString(37933)
                vArray(ResourceReader.ReadInt32(36956)) = Holder045.Run(CurrentCompany)
                vArray(ResourceReader.ReadInt32(36960)) = StringTable2.GetString(37988)
                vArray(ResourceReader.ReadInt32(36964)) = Holder045.Run(CurrentCompany)
                vArray(ResourceReader.ReadInt32(36968)) = StringTable2.GetString(28968)
                vArray(ResourceReader.ReadInt32(36972)) = Holder045.Run(CurrentCompany)
                vArray(ResourceReader.ReadInt32(36976)) = StringTable2.GetString(66842)
                ' The whole array goes to SharedHolder031, and its result replaces SqlText.
                DatabaseModule.SqlText = SharedHolder031.Invoke(vArray)
            Else
                ' Four pieces are combined: the current SqlText, a fixed string, CustomerID passed
                ' through SlotHolder009, and a closing fixed string.
                DatabaseModule.SqlText = SharedHolder138.Invoke(DatabaseModule.SqlText, StringTable2.GetString(66937), SlotHolder009.Invoke(CustomerID), StringTable2.GetString(66986))
            End If
        Else
            ' When not initializing, only one fixed string is combined with the current SqlText.
            DatabaseModule.SqlText = DayHolder.Invoke(DatabaseModule.SqlText, StringTable2.GetString(67075))
        End If

        ' The Try covers connecting, reading, binding and view setup; query building above is not
        ' protected.
        Try
            ' The connection is shared through DatabaseModule, so ConnectionOpener runs only when its
            ' state read matches the configured value.
            condition = ConnectionStateReader.Invoke(DatabaseModule.Connection) = ResourceReader.ReadInt32(36980)
            If condition Then ConnectionOpener.Invoke(DatabaseModule.Connection)
            DatabaseModule.Command = ConnectionCommandFactory.Invoke(DatabaseModule.SqlText, DatabaseModule.Connection)
            ' rs was set to Nothing before the Try so the Catch can tell whether a reader was ever
            ' created.
            rs = CommandReaderExecutor.Invoke(DatabaseModule.Command)
            dt = DataTableFactory.Invoke()
            DataTableLoader.Apply(dt, rs)
            GridBinder.Run(gcElgants, dt)
            Dim countLabel As Label = lblCount
            Dim prefix As String = StringTable2.GetString(29531)
            ' The count is read while dt is still usable, before it is disposed below.
            count = DataRowCountReader.Apply(CommentHolder.Run(dt))
            ' The label gets prefix, then count formatted with a fixed format string, then a
            ' suffix; for 12 rows the formatted 12 sits between the two fixed strings.
            ControlTextSetter.Invoke(countLabel, InstanceHolder095.Invoke(prefix, ValueFormatter.Invoke(count, StringTable2.GetString(35940)), StringTable2.GetString(35949)))
            ObjectDisposer.Invoke(dt)
            gridView = gvElgants
            ' UnitHolder.Run(gridView) is called afresh for each setting; the first group selects
            ' by a resource integer, the CypressHolder group by a string.
            ProtectedSelfHolder090.Run(Holder1032.Run(UnitHolder.Run(gridView), ResourceReader.ReadInt32(36984)), StringTable2.GetString(14184))
            ' A flag is True for any nonzero resource value and False only for 0.
            ReceiptPrinter2.Run(Holder1032.Run(UnitHolder.Run(gridView), ResourceReader.ReadInt32(36988)), ResourceReader.ReadInt32(36992) <> 0)
            ProtectedSelfHolder090.Run(Holder1032.Run(UnitHolder.Run(gridView), ResourceReader.ReadInt32(36996)), StringTable2.GetString(43786))
            ProtectedSelfHolder090.Run(Holder1032.Run(UnitHolder.Run(gridView), ResourceReader.ReadInt32(37000)), StringTable2.GetString(67162))
            ProtectedSelfHolder090.Run(CypressHolder.Run(UnitHolder.Run(gridView), StringTable2.GetString(27406)), StringTable2.GetString(27431))
            ProtectedSelfHolder090.Run(CypressHolder.Run(UnitHolder.Run(gridView), StringTable2.GetString(32635)), StringTable2.GetString(12258))
            ProtectedSelfHolder090.Run(CypressHolder.Run(UnitHolder.Run(gridView), StringTable2.GetString(53461)), StringTable2.GetString(67197))
            ProtectedSelfHolder090.Run(CypressHolder.Run(UnitHolder.Run(gridView), StringTable2.GetString(53590)), StringTable2.GetString(44375))
            ProtectedSelfHolder090.Run(CypressHolder.Run(UnitHolder.Run(gridView), StringTable2.GetString(53628)), StringTable2.GetString(44755))
            ProtectedSelfHolder090.Run(CypressHolder.Run(UnitHolder.Run(gridView), StringTable2.GetString(53512)), StringTable2.GetString(44533))
            ReceiptPrinter2.Run(CypressHolder.Run(UnitHolder.Run(gridView), StringTable2.GetString(53461)), ResourceReader.ReadInt32(37004) <> 0)
            ReceiptPrinter2.Run(CypressHolder.Run(UnitHolder.Run(gridView), StringTable2.GetString(53476)), ResourceReader.ReadInt32(37008) <> 0)
            ReceiptPrinter2.Run(CypressHolder.Run(UnitHolder.Run(gridView), StringTable2.GetString(53573)), ResourceReader.ReadInt32(37012) <> 0)
            ReceiptPrinter2.Run(CypressHolder.Run(UnitHolder.Run(gridView), StringTable2.GetString(53609)), ResourceReader.ReadInt32(37016) <> 0)
            gridView = SharedGridViewHolder.Grid
        Catch ex As Exception
            ' A failure before the reader was created leaves rs Nothing, so only an existing,
            ' still-open reader is closed.
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then ReaderCloser.Invoke(rs)
            MessageShower.Invoke(ExceptionMessageReader.Invoke(ex))
        End Try
        ' Runs after both the successful path and a caught failure.
        TextResetter.Invoke(CurrentCompany)
    End Sub
#End Region
End Class
