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

    <Fact>
    Public Sub AnUnregisteredCopyStopsAtFiveFiles()
        Ui.Run(Sub()
                   Dim dir As String = Ui.Folder("1.txt", "", "2.txt", "", "3.txt", "", "4.txt", "", "5.txt", "", "6.txt", "", "7.txt", "")
                   Ui.AddFiles(IO.Directory.GetFiles(dir))
                   Assert.Equal(5, Ui.Main.lstFiles.Items.Count)
                   Assert.Contains("The free version allows only 5 files.", Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddFolderSearchesTheChosenTypesInSubFolders()
        Ui.Run(Sub()
                   Dim dir As String = Ui.Folder("a.txt", "", "b.rtf", "")
                   IO.Directory.CreateDirectory(IO.Path.Combine(dir, "sub"))
                   IO.File.WriteAllText(IO.Path.Combine(dir, "sub", "c.txt"), "")
                   Ui.AnswerFolderDialog(Ui.Main.FolderBrowserDialog1, dir)
                   Ui.AnswerForm(Of frmOption)(Sub(f)
                                                   f.chkRtf.Checked = False
                                                   f.chkSubFolders.Checked = True
                                                   f.btnOK.PerformClick()
                                               End Sub)
                   Ui.Main.tlbAddFolder.PerformClick()
                   Assert.Equal({"a.txt", "c.txt"}, Names(Ui.Main.lstFiles).OrderBy(Function(n) n).ToArray())
                   Assert.True(Ui.Main.tlbAddWords.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ACancelledFolderDialogWarns()
        Ui.Run(Sub()
                   Ui.AnswerFolderDialog(Ui.Main.FolderBrowserDialog1, Nothing)
                   Ui.Main.mnuAddFolder.PerformClick()
                   Assert.Equal({"No folder was selected."}, Ui.Messages)
                   Assert.Equal(0, Ui.Main.lstFiles.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub RemoveSelectedNeedsFilesAndASelection()
        Ui.Run(Sub()
                   Ui.Main.tlbRemoveSelected.PerformClick()
                   Dim dir As String = Ui.Folder("a.txt", "", "b.txt", "", "c.txt", "")
                   Ui.AddFiles(IO.Directory.GetFiles(dir).OrderBy(Function(f) f).ToArray())
                   Ui.Main.tlbRemoveSelected.PerformClick()
                   Ui.Main.lstFiles.Items(1).Selected = True
                   Ui.Main.tlbRemoveSelected.PerformClick()
                   Assert.Equal({"a.txt", "c.txt"}, Names(Ui.Main.lstFiles))
                   Assert.Equal({"The file list is empty.", "Please select the files to remove."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AFileAddedAfterARemovalKeepsItsPathInTheBackup()
        Ui.Run(Sub()
                   Dim dir As String = Ui.Folder("a.txt", "", "b.txt", "", "c.txt", "")
                   Ui.AddFiles(IO.Path.Combine(dir, "a.txt"), IO.Path.Combine(dir, "b.txt"))
                   Ui.Main.lstFiles.Items(0).Selected = True
                   Ui.Main.tlbRemoveSelected.PerformClick()
                   Ui.AddFiles(IO.Path.Combine(dir, "c.txt"))
                   For Each item As ListViewItem In Ui.Main.lstOriginalBackup.Items
                       Assert.Equal(IO.Path.Combine(dir, item.Text), item.SubItems(1).Text)
                       Assert.Equal(5, item.SubItems.Count)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyListAsksThenClearsEveryList()
        Ui.Run(Sub()
                   Dim dir As String = Ui.Folder("a.txt", "")
                   Ui.AddFiles(IO.Path.Combine(dir, "a.txt"))
                   Ui.AnswerMessage(1)
                   Ui.Main.tlbEmptyList.PerformClick()
                   Assert.Equal(1, Ui.Main.lstFiles.Items.Count)
                   Ui.AnswerMessage(0)
                   Ui.Main.tlbEmptyList.PerformClick()
                   Assert.Equal(0, Ui.Main.lstFiles.Items.Count)
                   Assert.Equal(0, Ui.Main.lstOriginalBackup.Items.Count)
                   Assert.Equal("Files: 0", Ui.Main.lblFiles.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheListFiltersNeedARegisteredCopy()
        Ui.Run(Sub()
                   Dim dir As String = Ui.Folder("a.txt", "", "b.rtf", "")
                   Ui.AddFiles(IO.Directory.GetFiles(dir))
                   Ui.Main.tlbFilterFileExt.PerformClick()
                   Ui.Main.tlbFilterFileNames.PerformClick()
                   Assert.Equal(2, Ui.Main.lstFiles.Items.Count)
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.All(Ui.Messages, Sub(m) Assert.Equal("This feature is only available in the registered version.", m))
               End Sub)
    End Sub
End Class
