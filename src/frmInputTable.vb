' Reads the form's labels into a grid and writes it as comma-separated text to inputTable.txt in
' the application path. Labels whose text starts with a digit are cells, named "row_col"; the
' other labels are headers, and their count sets the column count. Closing without a save first
' asks whether to save.
Imports System.IO
Imports System.ComponentModel

''' <summary>
''' a helper form to create user defined input table
''' </summary>
Public Class frmInputTable

    Const defaultPath As String = "C:\Documents and Settings\All Users\Documents"
    ''' <summary>
    ''' Set by a save so that the Closing handler skips its prompt.
    ''' </summary>
    Dim forceExit As Boolean = False

    Private Sub mnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnSave.Click

        Dim labels As New ArrayList
        Dim headers As New ArrayList
        Dim ctrl As Control

        For Each ctrl In Me.Controls
            If ctrl.GetType Is GetType(Label) Then
                ' A label with empty text makes Substring throw here.
                If IsNumeric(ctrl.Text.Substring(0, 1)) Then
                    labels.Add(ctrl.Name + "=" + ctrl.Text)
                Else
                    headers.Add(ctrl.Text)
                End If
            End If
        Next

        'make a new string to store the input table string
        Dim numCols As Integer = headers.Count
        ' VB "/" yields a Double that is rounded on assignment, e.g. 7 labels over 2 headers gives
        ' 3.5, rounded to 4 rows.
        Dim numRows As Integer = labels.Count / numCols
        Dim myInputTb(numRows - 1, numCols - 1) As String
        Dim i, j, row, col As Integer
        Dim str As String
        Dim parts() As String
        Dim cellText As String

        For i = 0 To labels.Count - 1
            parts = Split(labels(i), "=")
            cellText = parts(1)
            parts = Split(parts(0), "_")
            ' For example, the entry "1_2=7.5" gives cellText "7.5", row 1 and column 2.
            row = parts(0)
            col = parts(1)
            myInputTb(row, col) = cellText
        Next

        Dim writer As New StreamWriter(defines.g_appPath + "\inputTable.txt")
        str = ""
        ' The header row is written from the last collected header to the first.
        For j = numCols - 1 To 0 Step -1
            str += headers(j) + ","
        Next
        ' Drops the trailing comma.
        str = str.Remove(str.Length - 1, 1)
        str += vbCrLf
        writer.Write(str)
        For i = 0 To numRows - 1
            str = ""
            For j = 0 To numCols - 1
                str = str + myInputTb(i, j) + ","
            Next
            str = str.Remove(str.Length - 1, 1)
            str = str + vbCrLf
            writer.Write(str)
        Next
        writer.Close()
        'close this form
        forceExit = True
        Me.Close()

    End Sub

    Private Sub mnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnExit.Click

        Me.Close()

    End Sub

    Private Sub frmInputTable_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Answering Yes runs the save, which sets forceExit and calls Close again.
        If forceExit = False Then
            If MsgBox("Do you want to save the table before exit?", MsgBoxStyle.YesNo, "LogiScan Save") = MsgBoxResult.Yes Then
                mnSave_Click(sender, e)
            End If
        End If
    End Sub
End Class
