''' <summary>
''' Checks that frmMain's Load records the program folder, then points it at a new temp directory so
''' the saved A,B table lands there.
''' </summary>
Public Class InputTableTests

    <Fact>
    Public Sub MainWindowOpensAndSavesTruthTable()
        Dim main As New frmMain
        main.txtInputs.Text = "A,B"
        main.Show()
        Assert.Equal(Application.StartupPath, defines.g_appPath)
        defines.g_appPath = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        main.mnInputTable.PerformClick()
        Dim table As frmInputTable = Application.OpenForms.OfType(Of frmInputTable)().Single()
        table.mnSave.PerformClick()
        ' Two inputs give 2^2 = 4 rows, counting 0 to 3 with A as the high bit.
        Assert.Equal(New String() {"A,B", "0,0", "0,1", "1,0", "1,1"}, File.ReadAllLines(Path.Combine(defines.g_appPath, "inputTable.txt")))
        main.Close()
    End Sub

End Class
