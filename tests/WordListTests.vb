''' <summary>
''' Step 2: the find/replace pairs, their options and formatting, and the word lists.
''' </summary>
Public Class WordListTests

    ''' <summary>
    ''' Returns one cell of the find/replace grid by row index and column name, so a test can check
    ''' its value and its style together.
    ''' </summary>
    Private Shared Function Cell(ByVal row As Integer, ByVal column As String) As DataGridViewCell
        Return Ui.Main.lstFindReplace.Rows(row).Cells(column)
    End Function

    ''' <summary>
    ''' Collects one column's values from every row in grid order into an array, so Assert.Equal
    ''' compares position by position; a cell that was never filled comes back as Nothing.
    ''' </summary>
    Private Shared Function Column(ByVal name As String) As Object()
        Return Ui.Main.lstFindReplace.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(name).Value).ToArray()
    End Function

    ''' <summary>Loads a saved list with its formatting in place of the list, then appends its words only.</summary>
    Private Shared Sub LoadWithFormatThenAppendWordsOnly(ByVal file As String)
        ' The options form is answered before the import click that shows it. With append
        ' unchecked, the loaded file takes the place of the list; with it checked, the rows are
        ' added after it. The saved-list tests rely on this: one saved row becomes two rows after
        ' this helper.
        Ui.AnswerForm(Of frmOption)(Sub(f)
                                        f.chkAppendWords.Checked = False
                                        f.btnOK.PerformClick()
                                    End Sub)
        ' The file answer is also set before its click, in the order the dialogs open: options
        ' first, then file.
        Ui.AnswerFileDialog(file)
        Ui.Main.tlbImportWordsWithFormat.PerformClick()
        Ui.AnswerForm(Of frmOption)(Sub(f)
                                        f.chkAppendWords.Checked = True
                                        f.btnOK.PerformClick()
                                    End Sub)
        Ui.AnswerFileDialog(file)
        Ui.Main.tlbImportWordsOnly.PerformClick()
    End Sub

    <Fact>
    Public Sub AddingAPairKeepsItsTextsOptionsAndFormatting()
        Ui.Run(Sub()
                   ' The options and formatting are set before the pair is added. The test shows
                   ' that find bold reaches only FindText and that the replace colour reaches only
                   ' ReplaceText.
                   Ui.Main.chkOneMC.Checked = True
                   Ui.Main.chkFBold.Checked = True
                   Ui.Main.txtRColor.SelectedColor = Color.Red
                   Ui.AddPair("cat", "dog")
                   Assert.Equal("cat", Cell(0, "FindText").Value)
                   Assert.Equal("dog", Cell(0, "ReplaceText").Value)
                   Assert.True(CBool(Cell(0, "MatchCase").Value))
                   Assert.True(Cell(0, "FindText").Style.Font.Bold)
                   Assert.False(Cell(0, "ReplaceText").Style.Font.Bold)
                   Assert.Equal(Color.Red, Cell(0, "ReplaceText").Style.ForeColor)
                   ' After a pair is added, the find box is cleared and the counter label shows
                   ' the new row count.
                   Assert.Equal("", Ui.Main.txtFindWord.Text)
                   Assert.Equal("Pairs: 1", Ui.Main.lblTotalWord.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyFindTextIsRefused()
        Ui.Run(Sub()
                   ' Find text made only of spaces counts as empty, so no row is added and exactly
                   ' one message is shown.
                   Ui.AddPair("  ", "dog")
                   Assert.Equal(0, Ui.Main.lstFindReplace.Rows.Count)
                   Assert.Equal({"Please enter a word to find."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReplaceWithNothingAsksFirst()
        Ui.Run(Sub()
                   ' Answer 1 declines the warning, and the check box falls back to unchecked.
                   ' Answer 0 then accepts it. Each attempt asks once, which is why two identical
                   ' messages are expected.
                   Ui.AnswerMessage(1)
                   Ui.Main.chkEmpty.Checked = True
                   Assert.False(Ui.Main.chkEmpty.Checked)
                   Assert.True(Ui.Main.txtReplaceWord.Enabled)
                   Ui.AnswerMessage(0)
                   Ui.Main.txtReplaceWord.Text = "dog"
                   Ui.Main.chkEmpty.Checked = True
                   ' Accepting disables the replace box even though it still holds "dog". The
                   ' added row then gets Empty set and an empty ReplaceText.
                   Assert.False(Ui.Main.txtReplaceWord.Enabled)
                   Ui.AddPair("cat", "")
                   Assert.True(CBool(Cell(0, "Empty").Value))
                   Assert.Equal("", Cell(0, "ReplaceText").Value)
                   Assert.Equal(2, Ui.Messages.Count)
                   Assert.All(Ui.Messages, Sub(m) Assert.Equal("The found text will be deleted, not replaced. Continue?", m))
               End Sub)
    End Sub

    <Fact>
    Public Sub SpecialCharactersGoIntoTheirText()
        Ui.Run(Sub()
                   ' These four menu clicks build both texts, and the asserts below fix the exact
                   ' strings they must produce.
                   Ui.Main.ToolStripMenuItem8.PerformClick()
                   Ui.Main.ctxFindMenuTC.PerformClick()
                   Ui.Main.ctxReplaceTC.PerformClick()
                   Ui.Main.ToolStripMenuItem51.PerformClick()
                   Assert.Equal("^p^t", Ui.Main.txtFindWord.Text)
                   Assert.Equal("^t^h", Ui.Main.txtReplaceWord.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheFormatHelpersSetAndResetTheFindFormat()
        Ui.Run(Sub()
                   ' The all-caps toolbar button works by checking chkFAll, so unchecking it
                   ' through small caps shows the exclusion.
                   Ui.Main.tlbFindAllCaps.PerformClick()
                   Assert.True(Ui.Main.chkFAll.Checked)
                   ' Small caps and all caps, subscript and superscript exclude each other.
                   Ui.Main.chkFSmall.Checked = True
                   Assert.False(Ui.Main.chkFAll.Checked)
                   Ui.Main.chkFSub.Checked = True
                   ' Checking superscript unchecks subscript, just as small caps unchecked all
                   ' caps above.
                   Ui.Main.chkFSup.Checked = True
                   Assert.False(Ui.Main.chkFSub.Checked)
                   Ui.Main.cmbFontNameFind.Text = "Arial"
                   Ui.Main.txtFColor.SelectedColor = Color.Red
                   ' A cancelled font or colour dialog leaves the format as it was.
                   Ui.AnswerCancel()
                   Ui.Main.tlbFindFont.PerformClick()
                   Ui.AnswerCancel()
                   Ui.Main.tlbFindColor.PerformClick()
                   Assert.Equal("Arial", Ui.Main.cmbFontNameFind.Text)
                   Assert.Equal(Color.Red, Ui.Main.txtFColor.SelectedColor)
                   Ui.Main.tabOptions.SelectedIndex = 1
                   ' A single accepted confirmation resets the options set above. The font name
                   ' returns to "Default Font" and the colour to black.
                   Ui.AnswerMessage(0)
                   Ui.Main.RemoveFindFormattingToolStripMenuItem.PerformClick()
                   Assert.False(Ui.Main.chkFSmall.Checked Or Ui.Main.chkFSup.Checked)
                   Assert.Equal("Default Font", Ui.Main.cmbFontNameFind.Text)
                   Assert.Equal(Color.Black, Ui.Main.txtFColor.SelectedColor)
                   Assert.Equal({"Remove the find formatting?"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub APairIsEditedInTheList()
        Ui.Run(Sub()
                   Ui.AddPair("cat", "dog")
                   ' The current cell picks the target of the format panel. Here it is
                   ' ReplaceText, so bold must not reach FindText, and the edit box opens with
                   ' that cell's text.
                   Ui.Main.lstFindReplace.CurrentCell = Cell(0, "ReplaceText")
                   Ui.Main.showPanelFormat()
                   Assert.True(Ui.Main.panelFormat.Visible)
                   Assert.Equal("dog", Ui.Main.cmbEditText.Text)
                   Ui.Main.chkBold.PerformClick()
                   Assert.True(Cell(0, "ReplaceText").Style.Font.Bold)
                   Assert.False(Cell(0, "FindText").Style.Font.Bold)
                   Ui.Main.cmbEditText.Text = "hound"
                   ' The edited text is written back to the current cell only when the update
                   ' button is clicked.
                   Ui.Main.btnUpdateText.PerformClick()
                   Assert.Equal("hound", Cell(0, "ReplaceText").Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub AWordListIsImportedIntoTheChosenColumn()
        Ui.Run(Sub()
                   ' The word file mixes a comma and a line break, and both split words, giving
                   ' three words in file order.
                   Dim dir As String = Ui.Folder("list.txt", "sun,moon" & vbCrLf & "star")
                   Ui.AnswerForm(Of frmOption)(Sub(f) f.btnOK.PerformClick())
                   Ui.AnswerFileDialog(IO.Path.Combine(dir, "list.txt"))
                   Ui.Main.mnuImportWordsR.PerformClick()
                   Assert.Equal({"sun", "moon", "star"}, Column("ReplaceText"))
                   ' Importing into the replace column creates rows with FindText left unset, so
                   ' that column reads back as Nothing.
                   Assert.Equal({Nothing, Nothing, Nothing}, Column("FindText"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ATwoColumnListComesInThroughExcel()
        Ui.Run(Sub()
                   ' With the find-and-replace list option, each line's two fields become one
                   ' pair. The trailing line break adds no third row and raises no message.
                   Dim dir As String = Ui.Folder("pairs.csv", "cat,dog" & vbCrLf & "sun,moon" & vbCrLf)
                   Ui.AnswerForm(Of frmOption)(Sub(f)
                                                   f.optfindnreplacelist.Checked = True
                                                   f.btnOK.PerformClick()
                                               End Sub)
                   Ui.AnswerFileDialog(IO.Path.Combine(dir, "pairs.csv"))
                   Ui.Main.tlbLoadWords.PerformClick()
                   Assert.Equal({"cat", "sun"}, Column("FindText"))
                   Assert.Equal({"dog", "moon"}, Column("ReplaceText"))
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub ASavedListLoadsBackWithOrWithoutItsFormatting()
        Ui.Run(Sub()
                   Dim file As String = IO.Path.Combine(Ui.Folder(), "words.awfr")
                   ' Saving an empty list only shows a message and writes no file.
                   Ui.Main.tlbSaveWords.PerformClick()
                   Assert.Equal({"The find and replace list is empty."}, Ui.Messages)
                   Ui.Main.chkRBold.Checked = True
                   Ui.Main.txtRColor.SelectedColor = Color.Red
                   Ui.AddPair("cat", "dog")
                   Ui.AnswerFileDialog(file)
                   Ui.Main.mnuSaveWords.PerformClick()
                   ' The saved text holds the find text followed by a pipe.
                   Assert.Contains("cat|", IO.File.ReadAllText(file))
                   LoadWithFormatThenAppendWordsOnly(file)

                   Assert.Equal({"cat", "cat"}, Column("FindText"))
                   Assert.Equal({"dog", "dog"}, Column("ReplaceText"))
                   Assert.True(Cell(0, "ReplaceText").Style.Font.Bold)
                   ' The loaded colour is compared by its ARGB value. A Color built from numbers
                   ' is not equal to the named Color.Red even when the channels match.
                   Assert.Equal(Color.Red.ToArgb, Cell(0, "ReplaceText").Style.ForeColor.ToArgb)
                   ' Row 1 came from the words-only append, so it has the default style: not bold,
                   ' and the plain named black.
                   Assert.False(Cell(1, "ReplaceText").Style.Font.Bold)
                   Assert.Equal(Color.Black, Cell(1, "ReplaceText").Style.ForeColor)

                   ' A second save that is cancelled leaves the first file as it was.
                   Dim saved As String = IO.File.ReadAllText(file)
                   Ui.AnswerCancel()
                   Ui.Main.mnuSaveWords.PerformClick()
                   Assert.Equal(saved, IO.File.ReadAllText(file))
                   ' A file that can't be read leaves the list as it was.
                   Using IO.File.Open(file, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
                       LoadWithFormatThenAppendWordsOnly(file)
                   End Using
                   Assert.Equal({"cat", "cat"}, Column("FindText"))
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyFieldsOfASavedListLoadBackInPlace()
        Ui.Run(Sub()
                   Dim file As String = IO.Path.Combine(Ui.Folder(), "words.awfr")
                   ' A second temporary folder holds a one-word list, which is imported into the
                   ' find column.
                   Dim dir As String = Ui.Folder("list.txt", "sun")
                   Ui.AnswerForm(Of frmOption)(Sub(f) f.btnOK.PerformClick())
                   Ui.AnswerFileDialog(IO.Path.Combine(dir, "list.txt"))
                   Ui.Main.mnuImportWordsF.PerformClick()
                   Ui.Main.chkRItalic.Checked = True
                   Ui.AnswerMessage(0)
                   ' Accepting the warning sets up an Empty pair. The italic replace format is set
                   ' just before it, so only the tree row carries it.
                   Ui.Main.chkEmpty.Checked = True
                   Ui.AddPair("tree", "")
                   Ui.AnswerFileDialog(file)
                   Ui.Main.mnuSaveWords.PerformClick()
                   LoadWithFormatThenAppendWordsOnly(file)

                   Assert.Equal({"sun", "tree", "sun", "tree"}, Column("FindText"))
                   ' The imported "sun" row had no replace text before saving. After the round
                   ' trip, every replace field, including those of the appended rows, reads back
                   ' as an empty string.
                   Assert.Equal({"", "", "", ""}, Column("ReplaceText"))
                   ' The Empty flag survives the formatted load: false for the imported word and
                   ' true for the pair added as Empty.
                   Assert.Equal({False, True}, Column("Empty").Take(2).Select(Function(v) CBool(v)))
                   Assert.True(Cell(1, "ReplaceText").Style.Font.Italic)
                   ' The loaded italic font is expected at size 9.
                   Assert.Equal(9.0F, Cell(1, "ReplaceText").Style.Font.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub RemoveSelectedRemovesEachPickedRowOnly()
        Ui.Run(Sub()
                   For Each word As String In {"a", "b", "c", "d", "e"}
                       Ui.AddPair(word, word)
                   Next
                   Ui.Main.lstFindReplace.ClearSelection()
                   ' Row 1 is picked as a whole row, while row 3 is picked through both of its
                   ' cells. Either way counts as one pick, so exactly b and d go.
                   Ui.Main.lstFindReplace.Rows(1).Selected = True
                   Cell(3, "FindText").Selected = True
                   Cell(3, "ReplaceText").Selected = True
                   Ui.Main.tlbRemoveSelWords.PerformClick()
                   Assert.Equal({"a", "c", "e"}, Column("FindText"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePairsCanBeRemovedClearedAndUnformatted()
        Ui.Run(Sub()
                   Ui.Main.chkRItalic.Checked = True
                   Ui.AddPair("cat", "dog")
                   Ui.AddPair("sun", "moon")
                   Ui.Main.lstFindReplace.ClearSelection()
                   ' Selecting a single cell is enough to remove its whole row.
                   Cell(0, "FindText").Selected = True
                   Ui.Main.tlbRemoveSelWords.PerformClick()
                   Assert.Equal({"sun"}, Column("FindText"))
                   ' Clearing the formatting asks first. With the answer accepted, the italic is
                   ' removed from the rows that are left.
                   Ui.AnswerMessage(0)
                   Ui.Main.tlbClearFormatting.PerformClick()
                   Assert.False(Cell(0, "ReplaceText").Style.Font.Italic)
                   ' Clearing all pairs also asks first, and it resets the counter label to zero.
                   Ui.AnswerMessage(0)
                   Ui.Main.tlbClearWords.PerformClick()
                   Assert.Equal(0, Ui.Main.lstFindReplace.Rows.Count)
                   Assert.Equal("Pairs: 0", Ui.Main.lblTotalWord.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheLastStepNeedsFilesAndPairs()
        Ui.Run(Sub()
                   ' With no files yet, the final step only shows the first message and stays on
                   ' the current tab.
                   Ui.Main.tlbFinalStep.PerformClick()
                   Dim dir As String = Ui.Folder("a.txt", "")
                   Ui.AddFiles(IO.Path.Combine(dir, "a.txt"))
                   ' This button moves to the pairs tab, index 1.
                   Ui.Main.tlbAddWords.PerformClick()
                   Assert.Equal(1, Ui.Main.tabMain.SelectedIndex)
                   ' Files are now present but there are no pairs, so the final step shows the
                   ' second message.
                   Ui.Main.tlbFinalStep.PerformClick()
                   Ui.AddPair("cat", "dog")
                   ' With both files and pairs, the final step opens tab 2. It lists each file by
                   ' name only and copies the pairs into the status log.
                   Ui.Main.tlbFinalStep.PerformClick()
                   Assert.Equal(2, Ui.Main.tabMain.SelectedIndex)
                   Assert.Equal({"a.txt"}, Ui.Main.lstFinalFiles.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   Assert.Equal("cat", Ui.Main.lstStatusLog.Rows(0).Cells("FindText").Value)
                   Assert.Equal({"Please add files to the list first.", "The find and replace list is empty."}, Ui.Messages)
                   ' This button returns to the first tab.
                   Ui.Main.ToolStripButton2.PerformClick()
                   Assert.Equal(0, Ui.Main.tabMain.SelectedIndex)
               End Sub)
    End Sub
End Class
