''' <summary>
''' Step 1: adding, removing and filtering the files.
''' </summary>
Public Class FileListTests

    ''' <summary>
    ''' Returns the item texts in list order, so comparisons against it also check the order.
    ''' </summary>
    Private Shared Function Names(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub AddFilesKeepsTheDocumentKindsOnly()
        Ui.Run(Sub()
                   ' Files are given as name/text pairs. Of the five, d.pdf and the ~$ file must
                   ' be left out. The paths are sorted because Directory.GetFiles does not fix an
                   ' order.
                   Dim dir As String = Ui.Folder("a.txt", "a", "b.rtf", "b", "c.docx", "c", "d.pdf", "d", "~$e.docx", "e")
                   Ui.AddFiles(IO.Directory.GetFiles(dir).OrderBy(Function(f) f).ToArray())
                   Assert.Equal({"a.txt", "b.rtf", "c.docx"}, Names(Ui.Main.lstFiles))
                   ' The backup list keeps the full source path in sub-item 1 of each row.
                   Assert.Equal(IO.Path.Combine(dir, "a.txt"), Ui.Main.lstOriginalBackup.Items(0).SubItems(1).Text)
                   Assert.Equal("Files: 3", Ui.Main.lblFiles.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnUnregisteredCopyStopsAtFiveFiles()
        Ui.Run(Sub()
                   ' Seven empty files are added while IsRegistered is False, as Ui.Run leaves it.
                   ' Only five may be added, and the limit message must appear among any others.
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
                   ' Answers are taken strictly in queue order: the head answer returns Nothing
                   ' for any form it does not match. So the folder dialog's answer must be queued
                   ' before frmOption's, in the order the two open.
                   Ui.AnswerFolderDialog(Ui.Main.FolderBrowserDialog1, dir)
                   ' With .rtf cleared and sub-folders turned on, a.txt and sub\c.txt must be
                   ' found while b.rtf is skipped. The names are sorted before comparing, because
                   ' the search order is not checked.
                   Ui.AnswerForm(Of frmOption)(Sub(f)
                                                   f.chkRtf.Checked = False
                                                   f.chkSubFolders.Checked = True
                                                   f.btnOK.PerformClick()
                                               End Sub)
                   Ui.Main.tlbAddFolder.PerformClick()
                   Assert.Equal({"a.txt", "c.txt"}, Names(Ui.Main.lstFiles).OrderBy(Function(n) n).ToArray())
                   ' Once files are listed, the next step's button must be visible.
                   Assert.True(Ui.Main.tlbAddWords.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ACancelledFolderDialogWarns()
        Ui.Run(Sub()
                   ' Nothing makes the answer press Cancel, so no folder is returned and nothing
                   ' may be added.
                   Ui.AnswerFolderDialog(Ui.Main.FolderBrowserDialog1, Nothing)
                   Ui.Main.mnuAddFolder.PerformClick()
                   Assert.Equal({"No folder was selected."}, Ui.Messages)
                   Assert.Equal(0, Ui.Main.lstFiles.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub RemoveSelectedNeedsFilesAndASelection()
        Ui.Run(Sub()
                   ' The first click finds an empty list. The second finds files but no selection,
                   ' which gives the second expected message. Only the third click removes b.txt,
                   ' which is at index 1 after the sort.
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
                   ' a.txt is removed and c.txt added afterwards. Every backup row must still pair
                   ' its own file name with its full path and have five sub-items, so removal must
                   ' not shift the rows out of step.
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
                   ' Answer 1 declines the question and the file stays; answer 0 then confirms it,
                   ' and both lists and the counter must be cleared.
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
                   ' Both filters must refuse while unregistered, leaving both files and one
                   ' refusal message per click.
                   Ui.Main.tlbFilterFileExt.PerformClick()
                   Ui.Main.tlbFilterFileNames.PerformClick()
                   Assert.Equal(2, Ui.Main.lstFiles.Items.Count)
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.All(Ui.Messages, Sub(m) Assert.Equal("This feature is only available in the registered version.", m))
               End Sub)
    End Sub

    ''' <summary>Shows a list filter's refusal to the unregistered copy, then treats the copy as registered.</summary>
    Private Shared Sub Register()
        Ui.Main.tlbFilterFileExt.PerformClick()
        ' The Equal check needs the refusal to be the only message so far, so Register must be
        ' called before anything else in the test shows a message.
        Assert.Equal({"This feature is only available in the registered version."}, Ui.Messages)
        GlobalVariables.IsRegistered = True
    End Sub

    ''' <summary>Filters the list, keeping the given extensions.</summary>
    Private Shared Sub FilterByExtension(ByVal ParamArray extensions As String())
        Ui.AnswerForm(Of frmOption)(Sub(f)
                                        ' Every control in grpExt is treated as a CheckBox. A box
                                        ' is checked only when its Text exactly matches one of the
                                        ' given strings, which are compared case-sensitively.
                                        For Each c As CheckBox In f.grpExt.Controls
                                            c.Checked = extensions.Contains(c.Text)
                                        Next
                                        f.btnOK.PerformClick()
                                    End Sub)
        Ui.Main.tlbFilterFileExt.PerformClick()
    End Sub

    <Fact>
    Public Sub TheExtensionFilterKeepsExtensionsInCapitals()
        Ui.Run(Sub()
                   Dim dir As String = Ui.Folder("a.txt", "", "G.TXT", "", "c.docx", "", "H.DOCX", "")
                   ' Sorting on lower case gives a.txt, c.docx, G.TXT, H.DOCX. Each filter must
                   ' keep both spellings of its extension, in that order.
                   Ui.AddFiles(IO.Directory.GetFiles(dir).OrderBy(Function(f) f.ToLower).ToArray())
                   Register()
                   FilterByExtension(".txt")
                   Assert.Equal({"a.txt", "G.TXT"}, Names(Ui.Main.lstFiles))
                   FilterByExtension(".docx")
                   Assert.Equal({"c.docx", "H.DOCX"}, Names(Ui.Main.lstFiles))
               End Sub)
    End Sub

    <Fact>
    Public Sub RemovedFilesStayRemovedAfterAFilterAndARevert()
        Ui.Run(Sub()
                   Dim dir As String = Ui.Folder("a.txt", "", "b.txt", "", "c.txt", "", "d.txt", "", "e.txt", "")
                   ' Trace: a to e are added, then b and d are removed and b is added again,
                   ' giving a, c, e, b. The .txt filter keeps all four in that order. Removing a
                   ' and reverting must then give c, e, b: a stays removed, d does not come back,
                   ' and b stays last.
                   Ui.AddFiles(IO.Directory.GetFiles(dir).OrderBy(Function(f) f).ToArray())
                   Ui.Main.lstFiles.Items(1).Selected = True
                   Ui.Main.lstFiles.Items(3).Selected = True
                   Ui.Main.tlbRemoveSelected.PerformClick()
                   Ui.AddFiles(IO.Path.Combine(dir, "b.txt"))
                   Register()
                   FilterByExtension(".txt")
                   Assert.Equal({"a.txt", "c.txt", "e.txt", "b.txt"}, Names(Ui.Main.lstFiles))
                   Ui.Main.lstFiles.Items(0).Selected = True
                   Ui.Main.tlbRemoveSelected.PerformClick()
                   Ui.Main.tlbRevertList.PerformClick()
                   Assert.Equal({"c.txt", "e.txt", "b.txt"}, Names(Ui.Main.lstFiles))
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadingFilesPausesAndResumes()
        Dim whilePaused As String = Nothing
        Ui.Run(Sub()
                   Dim dir As String = Ui.Folder("a.txt", "", "b.txt", "")
                   ' This is the same default instance that AnswerForm will be handed, so the
                   ' handler and the answer act on one dialog.
                   Dim dialog As frmOption = AdvWordFindReplacePro6.My.MyProject.Forms.frmOption
                   ' Pause is clicked as the dialog shows, before the loading reads its first file.
                   Dim pause As EventHandler = Sub() If dialog.Visible AndAlso dialog.btnPause.Visible Then dialog.btnPause.PerformClick()
                   ' The handler clicks Pause as soon as the dialog becomes visible. The queued
                   ' answer, run on a later tick, then sees the Resume caption with nothing loaded
                   ' and clicks again to resume.
                   AddHandler dialog.VisibleChanged, pause
                   Ui.AnswerFileDialog(IO.Path.Combine(dir, "a.txt"), IO.Path.Combine(dir, "b.txt"))
                   Ui.AnswerForm(Of frmOption)(Sub(f)
                                                   whilePaused = f.btnPause.Text & ", files: " & Ui.Main.lstFiles.Items.Count
                                                   f.btnPause.PerformClick()
                                               End Sub)
                   Ui.Main.tlbAddFiles.PerformClick()
                   ' The handler is removed so that it cannot pause later showings of the shared
                   ' dialog.
                   RemoveHandler dialog.VisibleChanged, pause
                   Assert.Equal(2, Ui.Main.lstFiles.Items.Count)
               End Sub)
        ' This is checked after Ui.Run, because the text is captured inside the answer.
        Assert.Equal("Resume, files: 0", whilePaused)
    End Sub
End Class
