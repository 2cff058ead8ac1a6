' The forms share defines.g_appPath, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class SeqInputTests

    ' Inputs (as frmMain sets them) and clocks set before Show, so that Load builds the grid.
    Private Function OpenForm() As frmSeqInput
        defines.g_appPath = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim frm As New frmSeqInput
        frm.txtInputs.Text = "A,B"
        frm.txtNumClock.Text = "3"
        frm.Show()
        Return frm
    End Function

    ' btnSave_Click shows a MsgBox, so the save it calls is reached directly.
    Private Function Save(ByVal frm As frmSeqInput) As String()
        GetType(frmSeqInput).GetMethod("SaveInputSeqData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
        frm.modified = False
        frm.Close()
        Return File.ReadAllLines(Path.Combine(defines.g_appPath, "sequence.txt"))
    End Function

    <Fact>
    Public Sub SavesToggledCellsOnRisingEdge()
        Dim frm = OpenForm()
        frm.lbl_Click(frm.Controls("0_1"), EventArgs.Empty)
        Assert.Equal(New String() {"3", "A,B", "r", "1,0,1", "1,1,1"}, Save(frm))
    End Sub

    <Fact>
    Public Sub SavesOnlyCellsWithinInputsAndClocksChangedAfterLoad()
        Dim frm = OpenForm()
        frm.txtInputs.Text = "A"
        frm.txtNumClock.Text = "2"
        Assert.Equal(New String() {"2", "A", "r", "1,1"}, Save(frm))
    End Sub

    <Fact>
    Public Sub SavesFallingEdge()
        Dim frm = OpenForm()
        frm.rdoFalling.Checked = True
        Assert.Equal("f", Save(frm)(2))
    End Sub

    <Fact>
    Public Sub RandomizeSetsOnlyCells()
        Dim frm = OpenForm()
        frm.btnRandomize.PerformClick()
        For Each c As Control In frm.Controls
            If c.Name.Contains("_") Then Assert.Contains(c.Text, New String() {"0", "1"})
        Next
        Assert.Equal("Number of Clocks:", frm.Label1.Text)
        Assert.Equal("Inputs", frm.Label2.Text)
        frm.modified = False
        frm.Close()
    End Sub

End Class
