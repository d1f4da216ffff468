Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The employee window's Filter button and the period-and-employee window it shows
''' (frmCalendarEmployee), on a copy of the shipped database with two employees in it.
''' </summary>
Public Class EmployeeFilterTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _db As New clsDataBase()
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    Private ReadOnly _employeeCode As Integer = AppFlags.EmployeeCode
    Private ReadOnly _instance As Form = ReportContext.ActiveDocument.Instance

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
        _db.DoSQL("INSERT INTO Employees VALUES (4, 'Ann', 'Lee')")
        _db.DoSQL("INSERT INTO Employees VALUES (9, 'Bee', 'Ray')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        AppFlags.EmployeeCode = _employeeCode
        ReportContext.ActiveDocument.Instance = _instance
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    ''' <summary>
    ''' Clicks the Filter button of the employee window as the employee tile opens it, answers the
    ''' period window it shows, and gives back what else was shown (message boxes are closed).
    ''' </summary>
    Private Function Filtered(ByVal answer As Action(Of frmCalendarEmployee)) As List(Of String)
        Dim employees As frmEmployee = WindowActions.OpenedEmployeeWindow(_path)
        Dim others As New List(Of String)
        Using timer As New Timer() With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                        Dim dialog As frmCalendarEmployee = TryCast(box, frmCalendarEmployee)
                        If dialog Is Nothing Then
                            others.Add(box.Text)
                            box.Close()
                        Else
                            timer.Stop()
                            answer(dialog)
                        End If
                    Next
                End Sub
            timer.Start()
            employees.btnFilter.PerformClick()
        End Using
        Return others
    End Function

    <Fact>
    Public Sub FilterListsTheEmployeesAndOkHandsBackThePeriodAndTheChosenEmployee()
        Dim listed As String() = Nothing
        Dim others As List(Of String) = Filtered(
            Sub(dialog)
                listed = dialog.EmployeeCombo.Items.Cast(Of Object)().Skip(1).Select(Function(item) dialog.EmployeeCombo.GetItemText(item)).ToArray()
                dialog.EmployeeCombo.SelectedIndex = 2
                dialog.DateBeginPicker.Value = #1/5/2026 10:30:00 AM#
                dialog.DateEndPicker.Value = #1/20/2026 6:15:00 PM#
                dialog.OkButton.PerformClick()
            End Sub)

        Assert.Empty(others)
        Assert.Equal({"Ann Lee", "Bee Ray"}, listed)
        Assert.Equal(9, AppFlags.EmployeeCode)
        Assert.Equal(#1/5/2026#, DatabaseModule.StartTime)
        Assert.Equal(#1/20/2026#, DatabaseModule.EndTime)
    End Sub

    ''' <summary>
    ''' OK hands the main window back its clicks (under Mono a dialog that is only hidden leaves the
    ''' windows that ShowDialog disabled as they are), so the next Filter shows the window again.
    ''' </summary>
    <Fact>
    Public Sub FilterShowsThePeriodWindowAgainAfterItsOK()
        Dim shown As Integer = 0

        For i As Integer = 1 To 2
            Filtered(Sub(dialog)
                         shown += 1
                         dialog.OkButton.PerformClick()
                     End Sub)
        Next

        Assert.Equal(2, shown)
    End Sub

    <Fact>
    Public Sub CloseHandsBackNoEmployee()
        AppFlags.EmployeeCode = 9

        Filtered(Sub(dialog) dialog.CloseButton.PerformClick())

        Assert.Equal(-1, AppFlags.EmployeeCode)
    End Sub
End Class
