''' <summary>
''' the main window: names the inputs and opens the input forms
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The program folder, where sequence.txt and inputTable.txt are written.
        defines.g_appPath = Application.StartupPath
    End Sub

    Private Sub mnSeqInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnSeqInput.Click
        Dim frm As New frmSeqInput
        frm.txtInputs.Text = txtInputs.Text
        frm.Show()
    End Sub

    Private Sub mnInputTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnInputTable.Click
        Dim strLBL() As String
        Dim lbl As Label
        Dim row, col, n As Integer

        If txtInputs.Text = "" Then
            MsgBox("Enter the inputs first, separated by commas.")
            Exit Sub
        End If

        Dim frm As New frmInputTable
        frm.AutoScroll = True
        strLBL = Split(txtInputs.Text, ",")
        n = UBound(strLBL) + 1

        ' frmInputTable writes the headers in reverse of their order in its Controls, so the last
        ' input is added first.
        For col = n - 1 To 0 Step -1
            lbl = New Label
            lbl.Text = strLBL(col)
            lbl.Size = New Size(40, 20)
            lbl.Location = New Point(20 + 40 * col, 10)
            frm.Controls.Add(lbl)
        Next col

        ' One row per combination, the first input the most significant bit.
        For row = 0 To 2 ^ n - 1
            For col = 0 To n - 1
                lbl = New Label
                lbl.Name = row & "_" & col
                lbl.Text = (row >> (n - 1 - col)) And 1
                lbl.Size = New Size(40, 20)
                lbl.Location = New Point(20 + 40 * col, 35 + 20 * row)
                frm.Controls.Add(lbl)
            Next col
        Next row

        frm.Show()
    End Sub

    Private Sub mnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnExit.Click
        Me.Close()
    End Sub

End Class
