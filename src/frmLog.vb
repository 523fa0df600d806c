''' <summary>
''' Shows a per-file log: selecting a file fills the third column of each status row from
''' GlobalVariables.logArray, and double-clicking a file opens it from GlobalVariables.pathNew.
''' </summary>
Public Class frmLog

    Private Sub lstFilesLog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstFilesLog.SelectedIndexChanged
        ' Clearing the selection also raises this event, with nothing selected.
        If lstFilesLog.SelectedItems.Count > 0 Then
            Dim dgCounter As Integer
            Dim fileIndex As Integer = lstFilesLog.SelectedItems(0).Index
            With lstStatusLog
                For dgCounter = 0 To .Rows.Count - 1
                    ' The file's list position is the first index and the grid row the second, so
                    ' logArray needs a column for every row.
                    .Rows(dgCounter).Cells(2).Value = GlobalVariables.logArray(fileIndex, dgCounter)
                Next

            End With
        End If
    End Sub

    Private Sub lstFilesLog_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstFilesLog.MouseDoubleClick
        Dim outputFilePath As String = GlobalVariables.pathNew + "\" + lstFilesLog.Items(lstFilesLog.SelectedIndices(0)).SubItems(0).Text

        Try
            Process.Start(outputFilePath)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmLog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        lstFilesLog.Items.Clear()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Me.Close()
    End Sub
End Class
