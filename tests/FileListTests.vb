''' <summary>
''' Step 1: adding, removing and filtering the files.
''' </summary>
Public Class FileListTests

    Private Shared Function Names(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub AddFilesKeepsTheDocumentKindsOnly()
        Ui.Run(Sub()
                   Dim dir As String = Ui.Folder("a.txt", "a", "b.rtf", "b", "c.docx", "c", "d.pdf", "d", "~$e.docx", "e")
                   Ui.AddFiles(IO.Directory.GetFiles(dir).OrderBy(Function(f) f).ToArray())
                   Assert.Equal({"a.txt", "b.rtf", "c.docx"}, Names(Ui.Main.lstFiles))
                   Assert.Equal(IO.Path.Combine(dir, "a.txt"), Ui.Main.lstOriginalBackup.Items(0).SubItems(1).Text)
                   Assert.Equal("Files: 3", Ui.Main.lblFiles.Text)
               End Sub)
    End Sub
End Class
