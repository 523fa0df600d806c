''' <summary>
''' Step 3: the run over every file through Word, its copies and its log.
''' </summary>
Public Class RunTests

    ''' <summary>Two files and three pairs: one found in both, one in the first only, one in neither.</summary>
    Private Shared Function Prepare() As String
        ' a.txt holds "Cat " with a capital, "cat." in lower case and apple; b.txt holds apple and
        ' cat food. The checkbox states chosen for each pair are what make "Cat " be removed only
        ' where its case matches.
        Dim dir As String = Ui.Folder("a.txt", "An apple. A Cat and a cat.", "b.txt", "apple pie, cat food")
        Ui.AddFiles(IO.Path.Combine(dir, "a.txt"), IO.Path.Combine(dir, "b.txt"))
        Ui.AddPair("apple", "pear")
        Ui.Main.chkOneMC.Checked = True
        ' Checking chkEmpty raises a message, and this queued answer takes it with its first
        ' button.
        Ui.AnswerMessage(0)
        Ui.Main.chkEmpty.Checked = True
        Ui.AddPair("Cat ", "")
        Ui.Main.chkOneMC.Checked = False
        Ui.Main.chkEmpty.Checked = False
        Ui.AddPair("zebra", "horse")
        ' Moves to step 3, the step where tlbStart and the log are used.
        Ui.Main.tlbFinalStep.PerformClick()
        Return dir
    End Function

    ''' <summary>Whether the run's dialog offered Stop and Pause, as it closed.</summary>
    Private Shared offered As Boolean()

    ''' <summary>Starts the run with the given target folder (Nothing writes the copies beside the sources).</summary>
    Private Shared Sub Start(ByVal target As String)
        Ui.AnswerForm(Of frmOption)(Sub(f)
                                        ' The handler is attached before OK is pressed, so it
                                        ' records the buttons' visibility as the dialog closes.
                                        AddHandler f.FormClosing, Sub() offered = {f.btnStop.Visible, f.btnPause.Visible}
                                        f.chkTargetFolder.Checked = target IsNot Nothing
                                        If target IsNot Nothing Then f.txtTargetFolder.Text = target
                                        ' With overwriting off and the suffix "new", a.txt is
                                        ' copied as a_new.txt.
                                        f.chkOverWrite.Checked = False
                                        f.txtSuffix.Text = "new"
                                        f.btnOK.PerformClick()
                                    End Sub)
        Ui.Main.tlbStart.PerformClick()
    End Sub

    <Fact>
    Public Sub ARunWritesChangedCopiesAndLogsEachPair()
        Dim log As New List(Of String)
        Ui.Run(Sub()
                   Dim dir As String = Prepare()
                   Dim target As String = IO.Path.Combine(dir, "out")
                   Start(target)
                   ' apple becomes pear and "Cat " is removed, while the lower-case "cat." stays.
                   ' In b.txt only apple matches.
                   Assert.Equal("An pear. A and a cat.", IO.File.ReadAllText(IO.Path.Combine(target, "a_new.txt")))
                   Assert.Equal("pear pie, cat food", IO.File.ReadAllText(IO.Path.Combine(target, "b_new.txt")))
                   Assert.All(Ui.Main.lstFinalFiles.Items.Cast(Of ListViewItem), Sub(i) Assert.StartsWith("Completed in", i.SubItems(1).Text))
                   Assert.True(Ui.Main.tlbOpenTarget.Enabled)
                   ' At closing, Stop must be shown and Pause hidden.
                   Assert.Equal({True, False}, offered)

                   Ui.AnswerForm(Of frmLog)(Sub(f)
                                                For Each item As ListViewItem In f.lstFilesLog.Items
                                                    item.Selected = True
                                                    ' Selecting each file fills lstStatusLog with that
                                                    ' file's rows, and cell 2 of each row holds a pair's
                                                    ' status.
                                                    log.Add(item.Text & ": " & String.Join(", ", f.lstStatusLog.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value)))
                                                    item.Selected = False
                                                Next
                                                f.Button7.PerformClick()
                                            End Sub)
                   Ui.Main.tlbLogFile.PerformClick()
               End Sub)
        ' One status per pair, in the order apple, "Cat ", zebra; b.txt has no "Cat " with a
        ' capital.
        Assert.Equal({"a_new.txt: Replaced, Replaced, Not found", "b_new.txt: Replaced, Not found, Not found"}, log)
    End Sub

    <Fact>
    Public Sub ARunBesideTheSourcesLeavesThemUnchanged()
        Ui.Run(Sub()
                   Dim dir As String = Prepare()
                   ' With no target folder the copy is written beside its source, and the target
                   ' button stays disabled.
                   Start(Nothing)
                   Assert.Equal("An apple. A Cat and a cat.", IO.File.ReadAllText(IO.Path.Combine(dir, "a.txt")))
                   Assert.Equal("An pear. A and a cat.", IO.File.ReadAllText(IO.Path.Combine(dir, "a_new.txt")))
                   Assert.False(Ui.Main.tlbOpenTarget.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub StartNeedsFilesAndTheLogOpensBeforeAnyRun()
        Ui.Run(Sub()
                   ' With no files, Start must stay on step 1. Over both clicks, only the one
                   ' message below may be shown.
                   Ui.Main.tlbStart.PerformClick()
                   Assert.Equal(0, Ui.Main.tabMain.SelectedIndex)
                   Ui.AnswerForm(Of frmLog)(Sub(f) f.Button7.PerformClick())
                   Ui.Main.tlbLogFile.PerformClick()
                   Assert.Equal({"Please add files to the list first."}, Ui.Messages)
               End Sub)
    End Sub
End Class
