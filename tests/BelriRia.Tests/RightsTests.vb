Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The program-wide lists that the windows fill as they load (modMain.FillCombo).
''' </summary>
Public Class RightsTests

    <Fact>
    Public Sub TheProductWindowsLoadReadsItsCategoryListFromTheDatabase()
        Dim database As String = Path.GetTempFileName()
        DatabaseModule.OpenConnection(database)
        Try
            ' The product window's load routine that fills its lists; opened from the ribbon, the
            ' window's other load routine (SetControlsEnabled) stops first at the empty category
            ' box. The database holds no category list, so the combo box helper shows its answer.
            Using window As New frmProduct(), answers As New ModalAnswers(False)
                GetType(frmProduct).GetMethod("OnProductFormLoad", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(window, New Object() {window, EventArgs.Empty})
                Assert.Single(answers.Shown)
            End Using
        Finally
            WindowActions.CloseAll()
            DatabaseModule.Connection.Close()
            File.Delete(database)
        End Try
    End Sub
End Class
