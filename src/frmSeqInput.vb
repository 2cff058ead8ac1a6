' The form edits a table of input values against a clock. A clock waveform is painted from the
' clock count and the rising or falling choice, and a grid of clickable 0/1 labels has one row per
' comma-separated input name and one column per clock. The form saves that table to sequence.txt.
' Load builds the grid. Paint and the two radio buttons redraw the waveform. Clicks, Randomize and
' edge changes set the shared modified flag, which Closing checks before asking to save.
Partial Public Class frmSeqInput

    ''' <summary>
    ''' Starts True, so closing without any edit still asks to save; only btnSave clears it.
    ''' </summary>
    Public modified As Boolean = True
    Const defaultPath As String = "C:\Documents and Settings\All Users\Documents"
    ' Set once the non-numeric clock count has been reported, so that the repaint after the box
    ' does not show it again.
    Dim numClockWarned As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmSeqInput_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Call DrawClock(e.Graphics)
    End Sub

    ''' <summary>
    ''' Each clock period is 2*width = 40 pixels wide from x1 = 80, between the lines at y1 = 130
    ''' and y2 = 150. For period 1 the halves span 120–140 and 140–160, with vertical edges at 140
    ''' and 160. A count of 25 is drawn as 19, and 0 or less as 12.
    ''' </summary>
    Private Sub DrawClock(ByVal gr As Graphics)

        Dim numClock As Integer
        Dim x, y As Integer
        Dim width As Integer = 20
        Dim y1 As Integer = 130
        Dim y2 As Integer = 150
        Dim x1 As Integer = 80
        Dim strLBL() As String
        Dim fntName As Font

        If IsNumeric(txtNumClock.Text) Then
            numClock = txtNumClock.Text
            numClockWarned = False

            If numClock > 20 Then numClock = 19
            If numClock <= 0 Then numClock = 12
        Else
            If Not numClockWarned Then
                numClockWarned = True
                MsgBox("You must enter a numeric number for the number of clocks.")
            End If
            ' Leaves the old drawing in place when the clock count is not a number.
            Exit Sub
        End If

        ' Clearing first stops a switched edge from being drawn over the old one; the grid labels
        ' are child controls and are not erased.
        gr.Clear(BackColor)
        For x = 0 To numClock - 1
            If rdoRising.Checked = True Then
                gr.DrawLine(Pens.BlueViolet, x1 + width * 2 * x, y1, x1 + width * 2 * x + width, y1)
                gr.DrawLine(Pens.BlueViolet, x1 + width * 2 * x + width, y2, x1 + width * (2 * x + 2), y2)
            Else
                gr.DrawLine(Pens.BlueViolet, x1 + width * 2 * x, y2, x1 + width * 2 * x + width, y2)
                gr.DrawLine(Pens.BlueViolet, x1 + width * 2 * x + width, y1, x1 + width * (2 * x + 2), y1)
            End If
            gr.DrawLine(Pens.BlueViolet, x1 + width * 2 * x + width, y1, x1 + width * 2 * x + width, y2)
            gr.DrawLine(Pens.BlueViolet, x1 + width * 2 * x + width + width, y1, x1 + width * 2 * x + width + width, y2)
        Next x

        strLBL = Split(txtInputs.Text, ",")
        fntName = New Font("Arial", 10, FontStyle.Regular)

        ' Names step down 40 pixels from 172, so each one sits beside its 40-pixel grid row.
        y = y1 + 2
        gr.DrawString("Clock", fntName, Brushes.Black, 20, y)
        For x = 0 To UBound(strLBL)
            y = y + 40
            gr.DrawString(strLBL(x), fntName, Brushes.Black, 20, y)
        Next x

        fntName.Dispose()

    End Sub

    ''' <summary>
    ''' The grid is built only on load, so later edits to the text boxes do not resize it. Cell
    ''' (row, col) is 40x40 at (80 + 40*col, 160 + 40*row), so row 1, col 2 sits at (160, 200). The
    ''' "row_col" name is how SaveInputSeqData maps a label back to its cell.
    ''' </summary>
    Private Sub drawLblInputs()
        Dim x, y As Integer
        Dim y2 As Integer = 150
        Dim x1 As Integer = 80
        Dim strLBL() As String
        Dim lbl As Label

        strLBL = Split(txtInputs.Text, ",")

        For y = 0 To UBound(strLBL)
            For x = 0 To CInt(txtNumClock.Text) - 1
                lbl = New Label
                lbl.Name = y & "_" & x
                lbl.Size = New Size(40, 40)
                lbl.Location = New Point(x1 + 40 * x, y2 + 40 * y + 10)
                lbl.TextAlign = ContentAlignment.MiddleCenter
                lbl.BorderStyle = BorderStyle.FixedSingle
                lbl.Text = "1"

                Me.Controls.Add(lbl)
                AddHandler lbl.Click, AddressOf Me.lbl_Click

            Next x
        Next y

    End Sub

    Private Sub frmSeqInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdoRising.Checked = True
        Call drawLblInputs()

    End Sub

    Sub lbl_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim l As Label
        ' Only exact Label instances are toggled.
        If sender.GetType Is GetType(Label) Then
            l = CType(sender, Label)
            If l.Text = "1" Then
                l.Text = "0"
            Else
                l.Text = "1"
            End If
        End If
        modified = True

    End Sub

    Private Sub rdoFalling_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoFalling.CheckedChanged
        Dim gr As Graphics = Me.CreateGraphics
        Call DrawClock(gr)
        gr.Dispose()
        modified = True
    End Sub

    Private Sub rdoRising_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoRising.CheckedChanged
        Dim gr As Graphics = Me.CreateGraphics
        Call DrawClock(gr)
        gr.Dispose()
        modified = True
    End Sub

    Private Sub btnRandomize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRandomize.Click
        Dim c As Control
        For Each c In Me.Controls
            If c.GetType Is GetType(Label) Then
                ' IsNumeric separates the 0/1 grid cells from other labels on the form; Int(2 *
                ' Rnd()) is 0 or 1 because Rnd is below 1.
                If IsNumeric(c.Text) Then c.Text = Int(2 * Rnd())
            End If
        Next
        modified = True
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call SaveInputSeqData()
        MsgBox("Saving is done.")
        ' Cleared before Close so the Closing handler does not ask again.
        modified = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' The file holds the clock count, the input names, "r" or "f", and then one comma-separated
    ''' row per input. For example, two inputs over three clocks give two lines such as "1,0,1".
    ''' </summary>
    Private Sub SaveInputSeqData()
        Dim c As Control
        Dim i, j, x, maxY As Integer
        Dim strOut As String
        Dim strLine() As String
        Dim strValues(,) As String
        Using sw As New IO.StreamWriter(defines.g_appPath & "\sequence.txt")

            sw.WriteLine(txtNumClock.Text)
            sw.WriteLine(txtInputs.Text)
            If rdoRising.Checked = True Then
                sw.WriteLine("r")
            Else
                sw.WriteLine("f")
            End If

            strLine = Split(txtInputs.Text, ",")
            maxY = UBound(strLine) + 1
            x = txtNumClock.Text

            ' Rows follow the input names and columns follow the clock count as they are now; cells of
            ' the grid built on load that fall outside them are left out.
            ReDim strValues(maxY - 1, x - 1)
            For Each c In Me.Controls
                If c.GetType Is GetType(Label) Then
                    If IsNumeric(c.Text) Then
                        strLine = Split(c.Name, "_")
                        i = strLine(0)
                        j = strLine(1)
                        ' Skips cells whose row or column is beyond the current bounds, so the
                        ' array index stays in range.
                        If i < maxY And j < x Then strValues(i, j) = c.Text
                    End If
                End If
            Next

            For i = 0 To maxY - 1
                strOut = ""
                For j = 0 To x - 1
                    strOut = strOut & strValues(i, j) & ","
                Next j
                ' Drops the trailing comma; with zero columns the string is empty and nothing is
                ' removed.
                If x > 0 Then strOut = strOut.Remove(strOut.Length - 1, 1)
                sw.WriteLine(strOut)
            Next i
        End Using
    End Sub

    Private Sub frmSeqInput_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not modified Then
            Exit Sub
        End If

        ' Answering No lets the form close without saving; the close is never cancelled.
        If MsgBox("Do you want to save the table before exit?", MsgBoxStyle.YesNo, "LogiScan Save") = vbYes Then
            Call SaveInputSeqData()
        End If
    End Sub

End Class
