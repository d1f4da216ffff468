' Fills three sales labels by adding up one column over the rows of a stored query, and answers
' tile clicks by bringing customer, employee, product or invoice screens into the main window. The
' three sales methods share DatabaseModule's SqlText, Command and Connection, each replacing the
' shared command before use. Each goes through the same fixed order: set the query, build the
' command, open the connection if needed, bind, execute, sum, close the reader, dispose the
' command and write the label. If a failure's message holds a stored text, the user is shown a
' message box, a process is started and the application exits. The click handlers look through the
' open forms first, then either reuse and re-dock an existing screen or parent, dock and show the
' one from ReportContext.ActiveDocument.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmStartControl
    Inherits Form

    ''' <summary>
    ''' Builds the daily label from a seed value plus one converted column value per row. For
    ''' example, if the seed read at 134308 were 0 and two rows gave 10.5 and 4.5, then 15 and the
    ''' second text would go to SlotHolder026. InstanceHolder095 would join the result between the
    ''' prefix and suffix texts.
    ''' </summary>
    Private Sub ExportDailySales()
        ' The query is stored in the shared module before the command exists, because
        ' CommandTextSetter later reads it from there.
        DatabaseModule.SqlText = StringTable2.GetString(263901)
        ' Starting at Nothing lets the Catch block tell whether execution got far enough to create
        ' a reader.
        Dim reader As OleDbDataReader = Nothing
        Dim total As Double
        Dim isMatch As Boolean
        Try
            ' A fresh command replaces the shared one on every call. The weekly and monthly
            ' methods overwrite the same field, so these methods must not run at once.
            DatabaseModule.Command = OleDbCommandFactory.Invoke()
            ' ConnectionOpener runs on the shared connection only when ConnectionStateReader's result for it equals
            ' the stored value.
            isMatch = CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(134304)
            If isMatch Then
                ConnectionOpener.Invoke(DatabaseModule.Connection)
            End If
            ' The command is bound to the shared connection only after the open check, so it
            ' executes against whatever state that check left.
            CommandConnectionSetter.Invoke(DatabaseModule.Command, DatabaseModule.Connection)
            CommandTextSetter.Invoke(DatabaseModule.Command, DatabaseModule.SqlText)
            reader = CommandReaderExecutor.Invoke(DatabaseModule.Command)
            ' The seed is set only after the query runs. When no rows come back, the label shows
            ' this seed value.
            total = ResourceReader.ReadDouble(134308)
            ' Rows are read one at a time until DataReaderAdvancer returns False, and each row
            ' adds exactly one converted value.
            Do While DataReaderAdvancer.Invoke(reader)
                total += DoubleConverter.Run(SelfHolder134.Invoke(Holder08.Invoke(reader, StringTable2.GetString(264369))))
            Loop
            ' The reader is closed before ObjectDisposer acts on the command that produced it.
            ReaderCloser.Invoke(reader)
            ObjectDisposer.Invoke(DatabaseModule.Command)
            ' The label changes only on success; on any failure it keeps its previous text.
            ControlTextSetter.Invoke(lblDailySales, InstanceHolder095.Run(StringTable2.GetString(264396), SlotHolder026.Run(total, StringTable2.GetString(9062)), StringTable2.GetString(264471)))
        Catch ex As Exception
            ' Cleanup runs only for a reader that exists and is still open. A failure before
            ' execution, or after the normal close, skips both calls.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                ReaderCloser.Invoke(reader)
                ObjectDisposer.Invoke(DatabaseModule.Command)
            End If
            ' isMatch is reused here to hold whether TextPositionFinder's result for the stored
            ' text is above a stored threshold. The comparison mode also comes from the resource
            ' store. Any exception that does not match is swallowed with no message.
            isMatch = TextPositionFinder.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(264482), CType(ResourceReader.ReadInt32(134316), CompareMethod)) > ResourceReader.ReadInt32(134320)
            If isMatch Then
                MessageBoxShower.Invoke(StringTable2.GetString(264531), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(134324), MessageBoxButtons), CType(ResourceReader.ReadInt32(134328), MessageBoxIcon))
                ' The process is started before the exit sequence, so it is launched while this
                ' application is still running.
                ProcessStarter.Execute(StringTable2.GetString(264757))
                ' The closing flag is set before ApplicationExiter runs, so that call already sees the
                ' new value.
                AppFlags.IsClosing = ResourceReader.ReadInt32(134332) <> 0
                ApplicationExiter.Run()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as the daily method with its own query, seed and label. It reads the
    ''' same column name and uses the same suffix text.
    ''' </summary>
    Private Sub ExportWeeklySales()
        DatabaseModule.SqlText = StringTable2.GetString(264882)
        Dim reader As OleDbDataReader = Nothing
        Dim total As Double
        Dim isMatch As Boolean
        Try
            DatabaseModule.Command = OleDbCommandFactory.Invoke()
            isMatch = CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(134336)
            If isMatch Then
                ConnectionOpener.Invoke(DatabaseModule.Connection)
            End If
            CommandConnectionSetter.Invoke(DatabaseModule.Command, DatabaseModule.Connection)
            CommandTextSetter.Invoke(DatabaseModule.Command, DatabaseModule.SqlText)
            reader = CommandReaderExecutor.Invoke(DatabaseModule.Command)
            ' As in the daily method, an empty result leaves the weekly label at this seed value.
            total = ResourceReader.ReadDouble(134340)
            Do While DataReaderAdvancer.Invoke(reader)
                total += DoubleConverter.Run(SelfHolder134.Invoke(Holder08.Invoke(reader, StringTable2.GetString(264369))))
            Loop
            ' Closing the reader comes before disposing the command here as well.
            ReaderCloser.Invoke(reader)
            ObjectDisposer.Invoke(DatabaseModule.Command)
            ControlTextSetter.Invoke(lblWeeklySales, InstanceHolder095.Run(StringTable2.GetString(265352), SlotHolder026.Run(total, StringTable2.GetString(9062)), StringTable2.GetString(264471)))
        Catch ex As Exception
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                ReaderCloser.Invoke(reader)
                ObjectDisposer.Invoke(DatabaseModule.Command)
            End If
            ' Uses the same message test as the daily method, but reads its comparison mode and
            ' threshold from different resource slots.
            isMatch = TextPositionFinder.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(264482), CType(ResourceReader.ReadInt32(134348), CompareMethod)) > ResourceReader.ReadInt32(134352)
            If isMatch Then
                MessageBoxShower.Invoke(StringTable2.GetString(264531), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(134356), MessageBoxButtons), CType(ResourceReader.ReadInt32(134360), MessageBoxIcon))
                ProcessStarter.Execute(StringTable2.GetString(264757))
                AppFlags.IsClosing = ResourceReader.ReadInt32(134364) <> 0
                ApplicationExiter.Run()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as the daily and weekly methods, writing to lblMonthlySales. Every
    ''' resource value it reads comes from its own slots.
    ''' </summary>
    Private Sub ExportMonthlySales()
        DatabaseModule.SqlText = StringTable2.GetString(265435)
        Dim reader As OleDbDataReader = Nothing
        Dim total As Double
        Dim isMatch As Boolean
        Try
            DatabaseModule.Command = OleDbCommandFactory.Invoke()
            isMatch = CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(134368)
            If isMatch Then
                ConnectionOpener.Invoke(DatabaseModule.Connection)
            End If
            CommandConnectionSetter.Invoke(DatabaseModule.Command, DatabaseModule.Connection)
            CommandTextSetter.Invoke(DatabaseModule.Command, DatabaseModule.SqlText)
            reader = CommandReaderExecutor.Invoke(DatabaseModule.Command)
            ' The seed comes from slot 134372. If no rows come back, the monthly label shows only
            ' this value.
            total = ResourceReader.ReadDouble(134372)
            Do While DataReaderAdvancer.Invoke(reader)
                total += DoubleConverter.Run(SelfHolder134.Invoke(Holder08.Invoke(reader, StringTable2.GetString(264369))))
            Loop
            ReaderCloser.Invoke(reader)
            ObjectDisposer.Invoke(DatabaseModule.Command)
            ControlTextSetter.Invoke(lblMonthlySales, InstanceHolder095.Run(StringTable2.GetString(265929), SlotHolder026.Run(total, StringTable2.GetString(9062)), StringTable2.GetString(264471)))
        Catch ex As Exception
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                ReaderCloser.Invoke(reader)
                ObjectDisposer.Invoke(DatabaseModule.Command)
            End If
            ' A matching message ends the application through the same box, process and exit
            ' sequence as the other two methods.
            isMatch = TextPositionFinder.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(264482), CType(ResourceReader.ReadInt32(134380), CompareMethod)) > ResourceReader.ReadInt32(134384)
            If isMatch Then
                MessageBoxShower.Invoke(StringTable2.GetString(264531), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(134388), MessageBoxButtons), CType(ResourceReader.ReadInt32(134392), MessageBoxIcon))
                ProcessStarter.Execute(StringTable2.GetString(264757))
                AppFlags.IsClosing = ResourceReader.ReadInt32(134396) <> 0
                ApplicationExiter.Run()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets the navigation flag first, then works on the frmCustomer instance held by
    ''' ReportContext.ActiveDocument.
    ''' </summary>
    Private Sub ShowCustomerForm(sender As Object, e As EventArgs) Handles TileCustomer.Click
        AppFlags.IsNavigating = ResourceReader.ReadInt32(134400) <> 0
        ' An already open customer screen is reused and only docked again. MdiParentSetter and
        ' WindowShower run only for a new instance.
        If OpenFormsGetter.Invoke().OfType(Of frmCustomer)().Any() Then
            Dim customerForm As frmCustomer = ReportContext.ActiveDocument.frmCustomer
            ' Holder043 is applied to the existing screen before it is docked again.
            Holder043.Invoke(customerForm)
            DockSetter.Invoke(customerForm, CType(ResourceReader.ReadInt32(134404), DockStyle))
            customerForm = CustomerFormHolder.Value
        Else
            ' The same ActiveDocument property serves both branches; only the setup steps differ.
            Dim newCustomerForm As frmCustomer = ReportContext.ActiveDocument.frmCustomer
            MdiParentSetter.Invoke(newCustomerForm, ReportContext.ActiveDocument.frmMain)
            DockSetter.Invoke(newCustomerForm, CType(ResourceReader.ReadInt32(134408), DockStyle))
            ' WindowShower runs last, after the parent and dock style are already set, so the
            ' screen first appears in its docked place.
            WindowShower.Invoke(newCustomerForm)
            newCustomerForm = CustomerFormHolder.Value
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the customer handler for frmEmployee, with its own flag and dock-style slots.
    ''' </summary>
    Private Sub ShowEmployeeForm(sender As Object, e As EventArgs) Handles TileEmployee.Click
        AppFlags.IsNavigating = ResourceReader.ReadInt32(134412) <> 0
        If OpenFormsGetter.Invoke().OfType(Of frmEmployee)().Any() Then
            Dim employeeForm As frmEmployee = ReportContext.ActiveDocument.frmEmployee
            Holder043.Invoke(employeeForm)
            DockSetter.Invoke(employeeForm, CType(ResourceReader.ReadInt32(134416), DockStyle))
            employeeForm = EmployeeFormHolder.Value
        Else
            Dim newEmployeeForm As frmEmployee = ReportContext.ActiveDocument.frmEmployee
            MdiParentSetter.Invoke(newEmployeeForm, ReportContext.ActiveDocument.frmMain)
            DockSetter.Invoke(newEmployeeForm, CType(ResourceReader.ReadInt32(134420), DockStyle))
            WindowShower.Invoke(newEmployeeForm)
            newEmployeeForm = EmployeeFormHolder.Value
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the customer handler for frmProduct, reading its holder through
    ''' ProductFormHolder.ProductForm.
    ''' </summary>
    Private Sub ShowProductForm(sender As Object, e As EventArgs) Handles TileProduct.Click
        AppFlags.IsNavigating = ResourceReader.ReadInt32(134424) <> 0
        If OpenFormsGetter.Invoke().OfType(Of frmProduct)().Any() Then
            Dim productForm As frmProduct = ReportContext.ActiveDocument.frmProduct
            Holder043.Invoke(productForm)
            DockSetter.Invoke(productForm, CType(ResourceReader.ReadInt32(134428), DockStyle))
            productForm = ProductFormHolder.ProductForm
        Else
            Dim newProductForm As frmProduct = ReportContext.ActiveDocument.frmProduct
            MdiParentSetter.Invoke(newProductForm, ReportContext.ActiveDocument.frmMain)
            DockSetter.Invoke(newProductForm, CType(ResourceReader.ReadInt32(134432), DockStyle))
            WindowShower.Invoke(newProductForm)
            newProductForm = ProductFormHolder.ProductForm
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other tile handlers, this one does not set AppFlags.IsNavigating. An open detail
    ''' screen takes priority over the main invoice screen.
    ''' </summary>
    Private Sub ShowInvoiceForm(sender As Object, e As EventArgs) Handles TileInvoice.Click
        Dim invoiceDetail As frmInvoiceDetail
        Dim invoiceMain, newInvoiceMain As frmInvoiceMain
        ' isOpen first holds whether a detail screen is open and is reused below for the main
        ' screen check.
        Dim isOpen As Boolean = OpenFormsGetter.Invoke().OfType(Of frmInvoiceDetail)().Any()
        If isOpen Then
            invoiceDetail = ReportContext.ActiveDocument.InvoiceDetail
            ' When a detail screen is open, only it is redocked, even if a main invoice screen is
            ' open too.
            Holder043.Invoke(invoiceDetail)
            DockSetter.Invoke(invoiceDetail, CType(ResourceReader.ReadInt32(134436), DockStyle))
            invoiceDetail = InvoiceDetailFormHolder.Form
        Else
            ' Only when neither invoice screen is open is a new main screen created, given frmMain
            ' through MdiParentSetter and docked.
            isOpen = OpenFormsGetter.Invoke().OfType(Of frmInvoiceMain)().Any()
            If isOpen Then
                ' The existing main screen goes through Holder043 and is docked again, just like
                ' reused screens in the other handlers.
                invoiceMain = ReportContext.ActiveDocument.frmInvoiceMain
                Holder043.Invoke(invoiceMain)
                DockSetter.Invoke(invoiceMain, CType(ResourceReader.ReadInt32(134440), DockStyle))
                invoiceMain = InvoiceMainFormHolder.Value
            Else
                newInvoiceMain = ReportContext.ActiveDocument.frmInvoiceMain
                MdiParentSetter.Invoke(newInvoiceMain, ReportContext.ActiveDocument.frmMain)
                DockSetter.Invoke(newInvoiceMain, CType(ResourceReader.ReadInt32(134444), DockStyle))
                ' The window is shown after parenting and docking, matching the order used for new
                ' customer, employee and product screens.
                WindowShower.Invoke(newInvoiceMain)
                newInvoiceMain = InvoiceMainFormHolder.Value
            End If
        End If
    End Sub

End Class
