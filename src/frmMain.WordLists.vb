' Handles the word-list grid lstFindReplace: it writes formatting and search options from the
' form's controls into selected rows, edits cell text, and saves or loads the whole list as a
' .awfr file. Saving runs in two steps: saveAllWords checks the grid and picks a file name into
' fileWordList, then exportWordsToAWFR flattens every row into delimited text and writes it
' through rtfWordList. Loading in importWords reads that text back, splits it into rows and hands
' each row to AddWordsFromSavedFiles. The methods share the stopProcess flag, which lets a long
' export or import end early, and they use frmOption as the progress or option dialog.
Imports System.IO
Imports System.IO.File
Imports System.Windows.Forms
Imports System.Text
Imports AdvWordFindReplacePro6.Selection
Imports AdvWordFindReplacePro6.frmMain
Imports System.Text.RegularExpressions
Imports System.Management.ManagementObject

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Counts rows visited by exportWordsToAWFR. It rises once per row, including the row on which
    ''' stopProcess ends the loop, and nothing here resets it.
    ''' </summary>
    Private wordCtr As Integer

    ''' <summary>
    ''' Copies the font, colour and option menu choices into the rows of every selected cell,
    ''' writing either the Find columns or the Replace columns.
    ''' </summary>
    Private Sub applyFormattingToSelectedCells()
        ' A checked mnuMC or mnuMW clears mnuWC, mnuAWF and mnuSLE before any row is written, so
        ' the saved row never holds those flags together with either of the first two.
        If mnuMC.Checked = True Or mnuMW.Checked = True Then
            mnuWC.Checked = False
            mnuAWF.Checked = False
            mnuSLE.Checked = False
        End If

        ' These are the defaults for an unchanged font choice. Later they are turned back into the
        ' display words "Default Font" and "Auto" when the row is filled.
        Dim strFN As String = "Trebuchet MS"
        Dim sngFs As Single = 9
        Dim fntStyle As FontStyle = FontStyle.Regular

        ' The loop works per selected cell but writes to that cell's whole row, so two selected
        ' cells in one row rewrite the same row twice with the same values.
        For Each dgvC As DataGridViewCell In lstFindReplace.SelectedCells
            With lstFindReplace.Rows(dgvC.RowIndex)
                ' mnuFO.Enabled picks the column set: when True the FindText cell and the Find*
                ' and scope columns are written, otherwise ReplaceText and the Replace* columns.
                If mnuFO.Enabled = True Then
                    'StartFont
                    If cmbFontName.Text <> "Default Font" Then strFN = cmbFontName.Text
                    ' Non-numeric or "Auto" size text keeps the size at 9. For example, "12" gives
                    ' sngFs = 12, which is stored as 12, while "9" or "Auto" is stored as "Auto".
                    If cmbFontSize.Text <> "Auto" And IsNumeric(cmbFontSize.Text) Then sngFs = CSng(cmbFontSize.Text)

                    ' Bold assigns the style outright instead of combining with Or, so it sets the
                    ' base that italic, underline and strikeout are then added onto.
                    If chkBold.Checked = True Then
                        fntStyle = FontStyle.Bold
                    End If

                    If chkItalic.Checked = True Then
                        fntStyle = fntStyle Or FontStyle.Italic
                    End If

                    If chkUnderline.Checked = True Then
                        fntStyle = fntStyle Or FontStyle.Underline
                    End If

                    If chkStrike.Checked = True Then
                        fntStyle = fntStyle Or FontStyle.Strikeout
                    End If

                    .Cells("FindText").Style.Font = New System.Drawing.Font(strFN, sngFs, fntStyle)                     'Font
                    .Cells("FindText").Style.ForeColor = textColorRC.KryptonColorButtonControl.SelectedColor    'Fore Color
                    ' Choosing Trebuchet MS explicitly is stored the same way as the default, as
                    ' "Default Font", so the cell cannot tell the two apart.
                    If strFN = "Trebuchet MS" Then
                        .Cells("FindFontName").Value = "Default Font"                                       'Font Name
                    Else
                        .Cells("FindFontName").Value = strFN                                       'Font Name
                    End If

                    If sngFs = 9 Then                                                                   'Font Size 
                        .Cells("FindFontSize").Value = "Auto"
                    Else
                        .Cells("FindFontSize").Value = sngFs
                    End If
                    'EndFont
                    .Cells("FindinHighlighted").Value = mnuHF.Checked                                   'Find in Highlighted Text
                    .Cells("MatchCase").Value = mnuMC.Checked                                           'Match Case
                    .Cells("MatchWhole").Value = mnuMW.Checked                                          'Match Whole Word
                    .Cells("Wildcard").Value = mnuWC.Checked                                            'Use Wild Cards
                    .Cells("FindDoubleStrike").Value = mnuDS.Checked                                    'Find Double Strike Through
                    .Cells("FindHidden").Value = mnuHid.Checked                                         'Find Hidden Text
                    .Cells("FindSmallCaps").Value = mnuSC.Checked                                       'Find Small Caps
                    .Cells("FindAllCaps").Value = mnuAC.Checked                                         'Find All Caps
                    .Cells("FindSubscript").Value = mnuSub.Checked                                      'Find Subscript Text
                    .Cells("FindSuperscript").Value = mnuSup.Checked                                    'Find Superscript Text
                    .Cells("MainDocument").Value = mnuMD.Checked                                        'Main Document
                    .Cells("HeaderFooter").Value = mnuHAF.Checked                                       'Headers/Footers
                    .Cells("FootNotes").Value = mnuEF.Checked                                           'Footnotes/Endnotes
                    .Cells("TextFrame").Value = mnuTF.Checked                                           'Text Frames
                    .Cells("SoundLikeEnglish").Value = mnuSLE.Checked                                   'Sound Like
                    .Cells("AllForm").Value = mnuAWF.Checked                                            'All Word Forms
                    .Cells("FindShadow").Value = mnuShadow.Checked                                      'Find Shadow text
                    .Cells("FindOutline").Value = mnuOutline.Checked                                    'Find Outline text
                    .Cells("FindEmboss").Value = mnuEmboss.Checked                                      'Find Emboss text
                    .Cells("FindEngrave").Value = mnuEngrave.Checked                                    'Find Engrave text
                Else
                    'StartFont
                    If cmbFontName.Text <> "Default Font" Then strFN = cmbFontName.Text
                    If cmbFontSize.Text <> "Auto" And IsNumeric(cmbFontSize.Text) Then sngFs = CSng(cmbFontSize.Text)

                    If chkBold.Checked = True Then
                        fntStyle = FontStyle.Bold
                    End If

                    If chkItalic.Checked = True Then
                        fntStyle = fntStyle Or FontStyle.Italic
                    End If

                    If chkUnderline.Checked = True Then
                        fntStyle = fntStyle Or FontStyle.Underline
                    End If

                    If chkStrike.Checked = True Then
                        fntStyle = fntStyle Or FontStyle.Strikeout
                    End If

                    ' The Replace branch repeats the font logic from the Find branch but targets
                    ' the ReplaceText cell and its ReplaceFontName and ReplaceFontSize columns.
                    .Cells("ReplaceText").Style.Font = New System.Drawing.Font(strFN, sngFs, fntStyle)                  'Font
                    .Cells("ReplaceText").Style.ForeColor = textColorRC.KryptonColorButtonControl.SelectedColor 'Fore Color
                    If strFN = "Trebuchet MS" Then
                        .Cells("ReplaceFontName").Value = "Default Font"                                      'Font Name
                    Else
                        .Cells("ReplaceFontName").Value = strFN                                      'Font Name
                    End If

                    If sngFs = 9 Then                                                                   'Font Size 
                        .Cells("ReplaceFontSize").Value = "Auto"
                    Else
                        .Cells("ReplaceFontSize").Value = sngFs
                    End If
                    'EndFont
                    .Cells("Normalize").Value = mnuNormalText.Checked                                   'Replace With: Normalize
                    .Cells("ReplaceDoubleStrike").Value = mnuDS.Checked                              'Replace With: Double Strike Through
                    .Cells("ReplaceSubs").Value = mnuSub.Checked                                      'Replace With: Subscript Text
                    .Cells("ReplaceSupers").Value = mnuSup.Checked                                    'Replace With: Superscript Text
                    .Cells("ReplaceSmall").Value = mnuSC.Checked                                       'Replace With: Small Caps
                    .Cells("ReplaceAll").Value = mnuAC.Checked                                         'Replace With: All Caps
                    .Cells("ReplaceHidden").Value = mnuHid.Checked                                    'Replace With: Hidden
                    .Cells("ReplaceShadow").Value = mnuShadow.Checked
                    .Cells("ReplaceOutline").Value = mnuOutline.Checked
                    .Cells("ReplaceEmboss").Value = mnuEmboss.Checked
                    .Cells("ReplaceEngrave").Value = mnuEngrave.Checked

                    ' Extra and TransBG record whether no text colour or no back colour was chosen
                    ' (Color.IsEmpty). The back colour is still applied just below, even when it
                    ' is empty.
                    If textColorRC.KryptonColorButtonControl.SelectedColor.IsEmpty = True Then
                        .Cells("Extra").Value = True
                    Else
                        .Cells("Extra").Value = False
                    End If
                    If bckColorRC.KryptonColorButtonControl.SelectedColor.IsEmpty = True Then
                        .Cells("TransBG").Value = True
                    Else
                        .Cells("TransBG").Value = False
                    End If
                    .Cells("ReplaceText").Style.BackColor = bckColorRC.KryptonColorButtonControl.SelectedColor 'Back Color
                End If
            End With
        Next

    End Sub
    Sub applyFontStyleToSelectedCells()

    End Sub
    ''' <summary>
    ''' Writes the cmbEditText text into the grid's current cell and clears that row's Extra flag
    ''' once the cell holds text.
    ''' </summary>
    Sub applyTextUpdateToCurrentCell()
        ' Empty or whitespace-only text is ignored, so a blank edit never overwrites a cell.
        If cmbEditText.Text.Trim() = "" Or String.IsNullOrEmpty(cmbEditText.Text) Then Exit Sub

        With lstFindReplace.Rows(lstFindReplace.CurrentCell.RowIndex)
            lstFindReplace.CurrentCell.Value = cmbEditText.Text
            If Not lstFindReplace.CurrentCell.Value = "" Then
                .Cells("Extra").Value = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Starts an export: it refuses an empty grid, asks for a .awfr path, then opens frmOption for
    ''' the actual write.
    ''' </summary>
    Sub saveAllWords()

        ' Cleared first so that a stop requested during an earlier run does not end this export at
        ' its first row.
        stopProcess = False

        'Check Rows first then Proceed
        If lstFindReplace.Rows.Count = 0 Then

            ' Alert texts are taken from lstAlertBox by index, both for the message box buttons
            ' and for its prompt and title.
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
            MsgBox(lstAlertBox.Items(28), MsgBoxStyle.OkOnly, lstAlertBox.Items(62))
            Exit Sub
        End If

        ' The rich text box is emptied so only this export's text is ever saved from it.
        rtfWordList.Text = ""

        SaveFileDialog1.Filter = "Find and Replace Pro(*.awfr)|*.awfr"
        ' A cancelled dialog exports nothing, though it keeps the name of the last file saved.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        fileWordList = SaveFileDialog1.FileName
        ' Otherwise frmOption, opened in "export" mode, drives the write.
        If Not (fileWordList = "") Then
            ' panelFormat is hidden and panelOption is set to "export" before the modal dialog
            ' opens, so frmOption starts in export mode.
            panelFormat.Visible = False
            panelOption = "export"
            frmOption.Update()
            frmOption.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Builds one line of delimited text per grid row and saves it to fileWordList. Each row
    ''' becomes 56 fields joined by "|", and the last field is followed by "|#-#|" instead, which is
    ''' the row break importWords splits on.
    ''' </summary>
    Sub exportWordsToAWFR()
        Try
            Dim joinedKeys As New StringBuilder()
            Dim delimiter As String = "|"
            Dim dgr As DataGridViewRow
            With lstFindReplace
                ' Each row's Status cell is set to the processing text before the stop check, so
                ' the row on which the loop stops also shows that status.
                For Each dgr In .Rows
                    dgr.Cells("Status").Value = lstAlertBox.Items(52) 'Processing...
                    wordCtr += 1
                    If stopProcess = True Then Exit For
                    ' The field order here is the layout each loaded row hands to
                    ' AddWordsFromSavedFiles; inserting or reordering a field shifts every field
                    ' after it. Booleans are concatenated as "True" or "False", so a row starts
                    ' like "cat|False|True|...".
                    joinedKeys.Append(dgr.Cells(0).Value & delimiter)
                    joinedKeys.Append(dgr.Cells(0).Style.Font.Bold & delimiter)
                    joinedKeys.Append(dgr.Cells(0).Style.Font.Italic & delimiter)
                    joinedKeys.Append(dgr.Cells(0).Style.Font.Underline & delimiter)
                    joinedKeys.Append(dgr.Cells(0).Style.Font.Strikeout & delimiter)
                    ' The find cell's colours are stored as signed ARGB integers, while the
                    ' replace cell's back colour below is stored by Color.Name.
                    joinedKeys.Append(dgr.Cells(0).Style.ForeColor.ToArgb().ToString() & delimiter)
                    joinedKeys.Append(dgr.Cells(0).Style.BackColor.ToArgb().ToString() & delimiter)
                    joinedKeys.Append(dgr.Cells(0).Style.Font.Name & delimiter)
                    joinedKeys.Append(dgr.Cells(0).Style.Font.Size & delimiter)
                    joinedKeys.Append(dgr.Cells(1).Value & delimiter)
                    joinedKeys.Append(dgr.Cells(1).Style.Font.Bold & delimiter)
                    joinedKeys.Append(dgr.Cells(1).Style.Font.Italic & delimiter)
                    joinedKeys.Append(dgr.Cells(1).Style.Font.Underline & delimiter)
                    joinedKeys.Append(dgr.Cells(1).Style.Font.Strikeout & delimiter)
                    joinedKeys.Append(dgr.Cells(1).Style.ForeColor.ToArgb().ToString() & delimiter)
                    ' This single field is written as a colour name rather than an ARGB number,
                    ' unlike the other three colour fields.
                    joinedKeys.Append(dgr.Cells(1).Style.BackColor.Name & delimiter)
                    joinedKeys.Append(dgr.Cells(1).Style.Font.Name & delimiter)
                    joinedKeys.Append(dgr.Cells(1).Style.Font.Size & delimiter)
                    joinedKeys.Append(dgr.Cells("MatchCase").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("MatchWhole").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("Wildcard").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindStrike").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindDoubleStrike").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindHidden").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindSmallCaps").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindAllCaps").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindSubscript").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindSuperscript").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindFontName").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindFontSize").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("Extra").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceDoubleStrike").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceSubs").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceSupers").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceSmall").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceAll").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceHidden").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceFontName").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceFontSize").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("MainDocument").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("HeaderFooter").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("TextFrame").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("SoundLikeEnglish").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("AllForm").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("Normalize").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindShadow").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindOutline").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindEmboss").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("FindEngrave").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceShadow").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceOutline").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceEmboss").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("ReplaceEngrave").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("TransBG").Value & delimiter)
                    joinedKeys.Append(dgr.Cells("Empty").Value & delimiter)
                    ' The final field takes the row terminator in place of "|"; a text value that
                    ' itself contains "|" or "|#-#|" would break the field or row layout.
                    joinedKeys.Append(dgr.Cells("FootNotes").Value & "|#-#|")

                Next
            End With

            ' The whole list is placed in rtfWordList so that RichTextBox.SaveFile can write it as
            ' plain Unicode text.
            rtfWordList.Text = joinedKeys.ToString()
            rtfWordList.Update()
            ' The stream type must stay UnicodePlainText to match the Unicode read in
            ' importWords. An existing file at this path is overwritten.
            rtfWordList.SaveFile(fileWordList, RichTextBoxStreamType.UnicodePlainText)
            ' Lets pending UI messages run after the file write.
            Application.DoEvents()

        Catch ex As Exception
            ' Errors are written as text into sub-item 2 of the current list item and flagged
            ' through errChk instead of being shown in a message box.
            SetText(lstFiles, _currentListViewItem.SubItems(2), ex.Message)
            errChk = True
        Finally
            ' frmOption is closed whether or not the write succeeded, which ends the modal dialog
            ' opened by saveAllWords.
            frmOption.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Loads a .awfr file into the grid, either replacing the rows or appending after them, and
    ''' reports progress in progressLabel and frmOption. loadWithFormat is passed on inverted as the
    ''' third argument of AddWordsFromSavedFiles.
    ''' </summary>
    Sub importWords(ByVal progressLabel As Label, ByVal loadWithFormat As Boolean)
        stopProcess = False
        ' Counts the rows already there, so a file that fails to load leaves them in place.
        Dim rowsAdded As Integer = lstFindReplace.Rows.Count
        Try
            Me.CancelButton = Nothing
            OpenFileDialog1.Filter = "Project File (*.awfr)|*.awfr"
            OpenFileDialog1.Multiselect = False
            ' Resetting FileName means a cancelled dialog leaves it empty, so the file check below
            ' skips the whole load.
            OpenFileDialog1.FileName = Nothing 'reset
            OpenFileDialog1.ShowDialog()
            lblStatus.Text = lstAlertBox.Items(43)
            ' Loading goes ahead only when a path was chosen and the file exists; otherwise the
            ' method falls through to the clean-up at the end.
            If Not (OpenFileDialog1.FileName = "") And System.IO.File.Exists(OpenFileDialog1.FileName) Then

                frmOption.Text = lstAlertBox.Items(30)
                frmOption.panelProcessing.Location = New Point(2, 2)
                frmOption.panelProcessing.BringToFront()
                frmOption.panelProcessing.Visible = True
                frmOption.Width = 380
                frmOption.Height = 175
                frmOption.StartPosition = FormStartPosition.CenterParent
                Me.Update()
                Application.DoEvents()

                rtfWordList.Text = "" 'reset
                ' The file is read as UTF-16, which matches the UnicodePlainText stream that
                ' exportWordsToAWFR saves.
                rtfWordList.Text = IO.File.ReadAllText(OpenFileDialog1.FileName, System.Text.Encoding.Unicode)
                'Break row by "|#-#|"
                Dim arrLoadedWords() As String = rtfWordList.Text.Split(New String() {"|#-#|"}, System.StringSplitOptions.RemoveEmptyEntries)

                'Preparations before Loading
                If frmOption.chkAppendWords.Checked = True Then
                    rowsAdded = lstFindReplace.Rows.Count
                    lstFindReplace.RowCount = rowsAdded + arrLoadedWords.Length
                Else
                    lstFindReplace.Rows.Clear()
                    lstFindReplace.RowCount = arrLoadedWords.Length
                    rowsAdded = 0
                End If

                Dim itmLoadedWords As String
                ' totalRows includes the existing rows when appending, so the progress count and
                ' percentage run over the whole grid, not just the loaded part.
                Dim totalRows = lstFindReplace.RowCount
                frmOption.pbFiles.Maximum = lstFindReplace.RowCount
                For Each itmLoadedWords In arrLoadedWords

                    ' On stop, RowCount is cut back to the rows filled so far, which drops the
                    ' pre-allocated rows that were never filled.
                    If stopProcess = True Then
                        lstFindReplace.RowCount = rowsAdded
                        Exit For
                    End If

                    rowsAdded += 1
                    progressLabel.Text = lstAlertBox.Items(30) & rowsAdded & " - " & totalRows
                    frmOption.pbFiles.Value = rowsAdded
                    ' Progress is rowsAdded out of totalRows as a rounded percent, for example row
                    ' 4 of 5 shows "80 %". totalRows cannot be zero here, because the loop only
                    ' runs when at least one entry was loaded.
                    frmOption.lblProgress.Text = Math.Round((rowsAdded * 100) / totalRows) & " %"
                    lblTotalWord.Text = lstAlertBox.Items(58) & rowsAdded

                    Application.DoEvents()
                    ' Each entry is trimmed and written into row rowsAdded - 1, the row just
                    ' counted, so rows fill in order directly after any existing rows.
                    AddWordsFromSavedFiles(Trim(itmLoadedWords), rowsAdded - 1, Not loadWithFormat)
                Next
            End If
        Catch ex As Exception
            ' On any error, the grid is cut back to the rows counted so far before the message is
            ' shown.
            lstFindReplace.RowCount = rowsAdded
            MsgBox(ex.Message)
        End Try
        ' The total is refreshed from the grid after success, stop or error alike, and frmOption
        ' is closed on every path.
        lblTotalWord.Text = lstAlertBox.Items(58) & lstFindReplace.Rows.Count
        frmOption.Close()
        lblStatus.Text = ""
    End Sub

End Class
