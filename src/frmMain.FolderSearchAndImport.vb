' Partial frmMain code that fills the file list from a folder search, removes selected files,
' imports find/replace word lists from Excel or text files, and sends the formatting check boxes
' and menu items to shared formatting calls. loadAndSearchFiles walks folders breadth-first. For
' each folder that has matching files, it sets the shared strFileNames array and starts
' BackgroundWorker1, whose DoWork calls loadFilesToList, then polls until the worker is idle while
' Application.DoEvents keeps the form responsive. The shared stopProcess flag is checked in the
' folder, removal and import loops, so a Cancel click handled during DoEvents ends them early.
' loadAndSearchFiles and addImportWordsList clear the flag at the start, and removingFiles clears
' it at the end. Progress goes to a label passed in by the caller and to controls on frmOption,
' which is closed when each operation finishes.
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text
Imports Newtonsoft.Json
Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Searches folderPath with the filter stored in frmOption.Tag. When optAll is True it searches
    ''' every sub-folder reachable through GetDirectories, otherwise only folderPath itself.
    ''' Afterwards it updates lblFiles, closes frmOption and calls showNextStepAddWords. When the
    ''' folder does not exist, it only shows a message box and returns, leaving lblFiles and
    ''' frmOption untouched.
    ''' </summary>
    Public Sub loadAndSearchFiles(ByVal progressLabel As Label, ByVal folderPath As String, ByVal optAll As Boolean)
        ' Sets the status text, then DoEvents repaints it before the directory walk blocks the UI
        ' thread.
        lblStatus.Text = lstAlertBox.Items(33).ToString
        Application.DoEvents()
        ' Cleared here so a cancel left over from an earlier operation does not end this search at
        ' once.
        stopProcess = False

        If IO.Directory.Exists(folderPath) Then
            'get search filter from option form
            Dim fltr As String = frmOption.Tag.ToString
            ' An empty filter falls back to Word documents. A filter such as "*.doc,*.docx" is
            ' passed on as "*.doc;*.docx" by the Replace calls below.
            If fltr = "" Then fltr = "*.doc"
            ' Stays fixed at 0 and is cast to the DirectoryOption enum in both GetFiles calls.
            Dim OptionSearch As Integer = 0

            'check if searching all directories or just active directory only
            If optAll = True Then
                'create directory and sub-directory list object
                Dim dirs As New List(Of String)()

                'create counter vars
                Dim counter As Integer = 0
                ' dirCount always equals dirs.Count, so the loop below is a breadth-first walk
                ' that visits each folder once, root first. For example, a root with two
                ' sub-folders gives dirCount 3 and visits indices 0, 1 and 2 before any
                ' grandchildren.
                Dim dirCount As Integer = 0
                'add Search Folder to list
                dirs.Add(folderPath)
                ' The loop below reads dirs(counter) while new sub-folders are appended to the end
                ' of dirs, so counter never passes entries that are still waiting to be searched.
                dirCount = 1

                'loop thru directory/sub-directory table
                Do
                    'get current subdirectory
                    Dim current As String = dirs(counter)

                    ' This Try has no Catch. An exception from GetFiles still leaves the method;
                    ' the Finally block only makes sure counter moves on.
                    Try
                        'get an array of files from current dir
                        strFileNames = GetAllFiles.CustomDirectory.GetFiles(current, fltr.Replace(",", ";"),
                                                                CType(OptionSearch, GetAllFiles.CustomDirectory.
                                                                      DirectoryOption))
                        'check if files exist
                        If strFileNames.Length > 0 Then
                            ' Starts only when the folder has matching files. RunWorkerAsync
                            ' throws if the worker is still busy, and the wait loop below keeps
                            ' that from happening by holding each folder until the worker is idle.
                            BackgroundWorker1.RunWorkerAsync()
                            ' search files in array
                            While BackgroundWorker1.IsBusy
                                ' Polls on the UI thread and shows the current lstFiles count.
                                ' DoEvents lets the Cancel button set stopProcess, but this wait
                                ' loop itself does not check the flag.
                                progressLabel.Text = lstAlertBox.Items(33).ToString & lstFiles.Items.Count.ToString & vbCrLf & lstAlertBox.Items(22).ToString
                                Application.DoEvents()
                            End While
                            ' Cleared only after the worker has finished, so strFileNames holds
                            ' this folder's list for the whole worker run.
                            strFileNames = Nothing
                        End If

                    Finally
                        'increment
                        counter += 1
                    End Try
                    'exit if Cancel button hit
                    If stopProcess Then Exit Do

                    ' Errors from GetDirectories, such as a folder that cannot be read, are
                    ' swallowed. That folder's children are then skipped, but the walk goes on
                    ' with the next queued folder.
                    Try
                        'get an array of sub-directories from dir
                        strFileNames = IO.Directory.GetDirectories(current)
                        'check for results
                        If strFileNames.Length > 0 Then
                            'increase table length by number of results (the new table start at counter index)
                            dirCount += strFileNames.Length
                            'add sub-directory to folder tables
                            dirs.AddRange(strFileNames)
                        End If
                        ' Resets the shared array so it does not keep the sub-folder names after
                        ' they have been copied into dirs.
                        strFileNames = Nothing
                    Catch ex As Exception
                        'Ignore any errors
                    End Try
                    'exit if Cancel button hit
                    If stopProcess Then Exit Do
                    'test if counter is under dirCount (we dont want counter to run too far ahead
                Loop While counter < dirCount
            Else
                ' Non-recursive path: one GetFiles call on folderPath, with the same filter and
                ' option as the walk above.
                strFileNames = GetAllFiles.CustomDirectory.GetFiles(folderPath, fltr.Replace(",", ";"),
                                                        CType(OptionSearch, GetAllFiles.CustomDirectory.DirectoryOption))
                If strFileNames.Length > 0 Then
                    ' Same start-and-poll pattern as in the folder walk, run just once.
                    BackgroundWorker1.RunWorkerAsync()
                    ' search files in array
                    While BackgroundWorker1.IsBusy
                        progressLabel.Text = lstAlertBox.Items(33).ToString & lstFiles.Items.Count.ToString & vbCrLf & lstAlertBox.Items(22).ToString
                        Application.DoEvents()
                    End While
                    strFileNames = Nothing
                End If
            End If
        Else
            ' Called just before MsgBox with another entry from lstAlertBox. The message box uses
            ' entries 16 and 61 for its text and title.
            MessageBoxPatcher.PatchMsgBox(lstAlertBox.Items(67).ToString)
            MsgBox(lstAlertBox.Items(16), MsgBoxStyle.Exclamation, lstAlertBox.Items(61))
            Exit Sub
        End If

        ' Shows the final lstFiles count, including when the search was cancelled.
        lblFiles.Text = lstAlertBox.Items(57).ToString & lstFiles.Items.Count.ToString()

        frmOption.Close()
        showNextStepAddWords()

        ' A cancelled search while IsRegistered is False clicks mnuActivate from code.
        If stopProcess And Not IsRegistered Then mnuActivate.PerformClick()
        lblStatus.Text = ""
    End Sub
    ''' <summary>
    ''' Runs on a BackgroundWorker thread-pool thread, not on the UI thread, so loadFilesToList runs
    ''' off the form's thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
        Handles BackgroundWorker1.DoWork
        loadFilesToList()
    End Sub

    ''' <summary>
    ''' Removes every selected lstFiles item, one at a time, stopping when stopProcess is set. It
    ''' then refreshes the count label, closes frmOption and moves on to the add-words step.
    ''' </summary>
    Public Sub removingFiles(ByVal progressLabel As Label)
        ' Forces frmOption to repaint before the removal loop takes over the UI thread.
        frmOption.Update()
        Application.DoEvents()
        For Each itm As ListViewItem In lstFiles.SelectedItems
            If stopProcess = True Then
                Exit For
            End If
            progressLabel.Text = lstAlertBox.Items(46).ToString & vbCrLf & itm.Text
            ' itm.Name is read again on the next line after Remove, and that key finds the
            ' matching entry in lstOriginalBackup.
            itm.Remove()
            ' The backup goes too, so a filter or Revert does not bring the file back.
            lstOriginalBackup.Items.RemoveByKey(itm.Name)
            Application.DoEvents()
        Next
        lblFiles.Text = lstAlertBox.Items(57).ToString & lstFiles.Items.Count.ToString
        ' The flag is reset after the loop, so the next operation starts uncancelled even if this
        ' removal was cancelled.
        stopProcess = False
        frmOption.Close()

        showNextStepAddWords()
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Entering the find box shows only the find-side panel and toolbars, and makes Enter press
    ''' btnAddSet. txtReplaceWord_Enter does the mirror image.
    ''' </summary>
    Private Sub txtFindWord_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFindWord.Enter
#Enable Warning IDE1006 ' Naming Styles
        AcceptButton = btnAddSet
        panelR.Visible = False
        panelF.Visible = True
        tlbFindSpecial.Visible = True
        tlbReplaceSpecial.Visible = False
        tlbFindFormat.Visible = True
        tlbReplaceFormat.Visible = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub txtReplaceWord_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReplaceWord.Enter
#Enable Warning IDE1006 ' Naming Styles
        panelF.Visible = False
        panelR.Visible = True
        AcceptButton = btnAddSet
        tlbFindSpecial.Visible = False
        tlbReplaceSpecial.Visible = True
        tlbFindFormat.Visible = False
        tlbReplaceFormat.Visible = True
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub btnSpecialF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpecialF.Click
#Enable Warning IDE1006 ' Naming Styles
        ' Opens the special-character menu one pixel below the button's bottom edge, lined up with
        ' its left edge.
        ctxFindSpecial.Show(btnSpecialF, 0, btnSpecialF.Height + 1)
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub btnSpecialR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpecialR.Click
#Enable Warning IDE1006 ' Naming Styles
        ctxReplaceSpecial.Show(btnSpecialR, 0, btnSpecialR.Height + 1)
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub btnFormat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFormat.Click
#Enable Warning IDE1006 ' Naming Styles
        ' Find formatting lives on tab index 1. btnFormatR_Click uses index 2 for replace
        ' formatting.
        tabOptions.SelectedIndex = 1
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub btnFormatR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFormatR.Click
#Enable Warning IDE1006 ' Naming Styles
        tabOptions.SelectedIndex = 2
    End Sub
    Private Sub btnOpenWordList_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CancelButton = Nothing
    End Sub
    ''' <summary>
    ''' Lets the user pick a file and loads its words into lstFindReplace. With optfindnreplacelist
    ''' checked, the file is read through Excel: column 1 holds the find text and column 2 the
    ''' replace text. Otherwise the text file is split into single words that go into one column.
    ''' Any exception is shown in a message box, and the method always ends by refreshing
    ''' lblTotalWord and closing frmOption.
    ''' </summary>
    Public Sub addImportWordsList(ByVal progressLabel As Label)
        Dim readCount As Integer
        Try
            stopProcess = False
            If frmOption.optfindnreplacelist.Checked Then
                OpenFileDialog1.Filter = "Excel Files (*.xls, *.xlsx, *.csv)|*.csv;*.xls;*.xlsx"
            Else
                OpenFileDialog1.Filter = "Comma/Line Seperated (*.csv, *.txt)|*.csv;*.txt"
            End If
            OpenFileDialog1.Multiselect = False
            ' FileName is reset before ShowDialog, so a cancelled dialog leaves an empty name and
            ' the File.Exists check below skips the import.
            OpenFileDialog1.FileName = Nothing
            OpenFileDialog1.ShowDialog()
            lblStatus.Text = lstAlertBox.Items(33).ToString
            Dim strFileN As String = OpenFileDialog1.FileName

            If strFileN <> "" And IO.File.Exists(strFileN) Then
                frmOption.Text = lstAlertBox.Items(30).ToString
                ' Turns frmOption into a small progress box, with panelProcessing in front and
                ' sized to 400 by 175.
                frmOption.panelProcessing.Location = New Point(2, 2)
                frmOption.panelProcessing.BringToFront()
                frmOption.panelProcessing.Visible = True
                frmOption.Width = 400
                frmOption.Height = 175
                frmOption.StartPosition = FormStartPosition.CenterParent

                Update()
                Application.DoEvents()

                Dim objReader As New IO.StreamReader(OpenFileDialog1.FileName, System.Text.Encoding.Default)


                If frmOption.optfindnreplacelist.Checked Then
                    ' Late-bound Excel automation through CreateObject, so every call on excelApp,
                    ' xlsdoc and xlssheet is resolved at run time.
                    Dim excelApp As Object = CreateObject("Excel.Application")
                    Dim xlsdoc As Object
                    xlsdoc = excelApp.Workbooks.Open(Filename:=strFileN)
                    Dim xlssheet As Object
                    ' UsedRange limits the row count to the populated area. Rows and cells are
                    ' 1-based, as row is.
                    xlssheet = xlsdoc.ActiveSheet.UsedRange
                    ' Kept as Object because the late-bound Count comes back untyped. It is also
                    ' used for the Maximum and for the percentage below.
                    Dim rowCount As Object
                    rowCount = xlssheet.Rows.Count

                    ' readCount never passes the row count inside the loop, so Value stays within
                    ' Maximum.
                    frmOption.pbFiles.Maximum = rowCount
                    Dim row As Long
                    ' Rows are read from 1 to the UsedRange row count. Rows whose first cell is
                    ' empty add no grid row but still raise readCount.
                    For row = 1 To xlssheet.Rows.Count
                        If stopProcess = True Then
                            ' On cancel, the grid is cut to readCount rows and the loop ends.
                            lstFindReplace.RowCount = readCount
                            Exit For
                        End If
                        readCount += 1
                        lblTotalWord.Text = lstAlertBox.Items(58).ToString & readCount
                        Try
                            ' Any error while reading a cell or adding the row skips only that
                            ' row, because the empty Catch lets the loop go on.
                            If xlssheet.Cells(row, 1).Value <> "" Then
                                lstFindReplace.Rows.Add(1)
                                addWordToGrid(lstFindReplace.Rows.Count - 1, xlssheet.Cells(row,
                                                                                            1).Value,
                                              xlssheet.Cells(row, 2).Value, False)
                            End If
                        Catch ex As Exception
                        End Try
                        progressLabel.Text = lstAlertBox.Items(30) & readCount & " / " & rowCount
                        frmOption.pbFiles.Value = readCount
                        ' For example, readCount 50 of rowCount 200 shows 25 %.
                        frmOption.lblProgress.Text = Math.Round((readCount * 100) / rowCount) & " %"
                        Application.DoEvents()
                    Next
                    xlssheet = Nothing
                    ' Close(False) closes the workbook without saving changes. Quit and
                    ' ReleaseComObject then let go of the Excel application object.
                    xlsdoc.Close(False)
                    xlsdoc = Nothing
                    excelApp.Quit()
                    If System.Runtime.InteropServices.Marshal.IsComObject(excelApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(excelApp)
                    excelApp = Nothing

                    ' Collecting and waiting for finalizers makes the runtime release the COM
                    ' references that are still held to the workbook and the sheet.
                    System.GC.Collect()
                    System.GC.WaitForPendingFinalizers()
                Else
                    Dim wordsList As String = objReader.ReadToEnd()
                    ' Splits on commas, CR and LF, and drops the empty pieces. For example, "a,b"
                    ' CR LF "c" gives three words: a, b and c.
                    Dim words() As String = wordsList.Split(New Char() {",", vbCrLf, vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim wordCount As Object = words.Length
                    frmOption.pbFiles.Maximum = wordCount
                    Dim word As String

                    ' The grid is sized to the word count up front, and each word is written into
                    ' row readCount - 1.
                    lstFindReplace.RowCount = words.Length

                    For Each word In words
                        If stopProcess = True Then
                            ' On cancel, the grid is cut back to the rows already filled.
                            lstFindReplace.RowCount = readCount
                            Exit For
                        End If
                        readCount += 1
                        lblTotalWord.Text = lstAlertBox.Items(58) & readCount

                        ' optFindList puts each word in the find column with an empty replace, and
                        ' the other option does the reverse.
                        If frmOption.optFindList.Checked Then
                            addWordToGrid(readCount - 1, word, "", True)
                        Else
                            addWordToGrid(readCount - 1, "", word, True)
                        End If
                        progressLabel.Text = lstAlertBox.Items(30) & readCount & " / " & wordCount
                        frmOption.pbFiles.Value = readCount
                        ' For example, word 1 of 8 gives 12.5, which Math.Round turns into 12,
                        ' because halves round to the even number.
                        frmOption.lblProgress.Text = Math.Round((readCount * 100) / wordCount) & " %"
                        Application.DoEvents()
                    Next
                End If

                ' The reader is opened for both branches but is read only in the text branch. It
                ' is closed here on the normal path.
                objReader.Close()
                objReader = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        lblStatus.Text = ""

        ' Shows the grid's final row count, whether the import finished, was cancelled or failed.
        lblTotalWord.Text = lstAlertBox.Items(58) & lstFindReplace.Rows.Count

        frmOption.Close()
    End Sub

    ''' <summary>
    ''' Maps a Color.ToString value such as "Color [Red]" to a numeric code returned as a string.
    ''' "Color [Red]" gives "6". Names not listed give "0".
    ''' </summary>
    Private Function colorCode(ByVal backColorCode As String) As String
        Dim strReturn As String = 0
        Select Case backColorCode
            Case "Color [Black]"
                strReturn = 1
            Case "Color [Blue]"
                strReturn = 2
            Case "Color [Lime]"
                strReturn = 4
            Case "Color [Navy]"
                strReturn = 9
            Case "Color [Maroon]"
                strReturn = 13
            Case "Color [Olive]"
                strReturn = 14
            Case "Color [Silver]"
                strReturn = 16
            Case "Color [Gray]"
                strReturn = 15
            Case "Color [Green]"
                strReturn = 11
            Case "Color [Fuchsia]"
                strReturn = 5
            Case "Color [Red]"
                strReturn = 6
            Case "Color [Teal]"
                strReturn = 10
            Case "Color [Aqua]"
                strReturn = 3
            Case "Color [Purple]"
                strReturn = 12

            Case "Color [White]"
                strReturn = 8
                ' White gives "8", unless transparentBG is set, in which case it gives "0" like an
                ' unknown color.
                If transparentBG Then strReturn = 0
            Case "Color [Yellow]"
                strReturn = 7
        End Select
        Return strReturn
    End Function
#Disable Warning IDE1006 ' Naming Styles
    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
#Enable Warning IDE1006 ' Naming Styles
        ' Unlike the check box and menu handlers, this call leaves startFormat unchanged.
        applyFormattingToSelectedCells()
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub btnApplyFontStyle_Click(sender As Object, e As EventArgs) Handles btnApplyFontStyle.Click
#Enable Warning IDE1006 ' Naming Styles
        applyFormattingToSelectedCells()
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub btnUpdateText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdateText.Click
#Enable Warning IDE1006 ' Naming Styles

        ' Applies the text edits to the grid's current cell only, not to the whole selection.
        applyTextUpdateToCurrentCell()

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub btnCancelBar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelBar.Click
#Enable Warning IDE1006 ' Naming Styles
        panelFormat.Visible = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub chkBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBold.Click
#Enable Warning IDE1006 ' Naming Styles

        ' startFormat is True only while applyFormattingToSelectedCells runs and is cleared again
        ' right after, as in the other check box and menu handlers.
        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub chkItalic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkItalic.Click
#Enable Warning IDE1006 ' Naming Styles

        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub chkUnderline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUnderline.Click
#Enable Warning IDE1006 ' Naming Styles

        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub chkStrike_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStrike.Click
#Enable Warning IDE1006 ' Naming Styles

        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False

    End Sub
    Private Sub chkBarFindHF_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub chkFStr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkFStr.Click
#Enable Warning IDE1006 ' Naming Styles
        ' Pairs strikethrough with double strikethrough through chkChange.
        chkChange(chkFStr, chkFDblStr)
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub chkFDblStr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkFDblStr.Click
#Enable Warning IDE1006 ' Naming Styles

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub chkFSub_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkFSub.Click
#Enable Warning IDE1006 ' Naming Styles
        chkChange(chkFSub, chkFSup)
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub chkFSup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkFSup.Click
#Enable Warning IDE1006 ' Naming Styles
        chkChange(chkFSup, chkFSub)
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub chkFSmall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkFSmall.Click
#Enable Warning IDE1006 ' Naming Styles
        chkChange(chkFSmall, chkFAll)
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub chkFAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkFAll.Click
#Enable Warning IDE1006 ' Naming Styles
        chkChange(chkFAll, chkFSmall)
    End Sub

    Private Sub chkRStr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkRStr.Click
        chkChange(chkRStr, chkRDblStr)
    End Sub
    Private Sub chkRDblStr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkRDblStr.Click
        chkChange(chkRDblStr, chkRStr)
    End Sub
    Private Sub chkRSub_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkRSub.Click
        chkChange(chkRSub, chkRSup)
    End Sub
    Private Sub chkRSup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkRSup.Click
        chkChange(chkRSup, chkRSub)
    End Sub
    Private Sub chkRSmall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkRSmall.Click
        chkChange(chkRSmall, chkRAll)
    End Sub
    Private Sub chkRAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkRAll.Click
        chkChange(chkRAll, chkRSmall)
    End Sub
    ''' <summary>
    ''' chkStat is shared by all the pairs. A click that leaves chk1 checked clears chk2 and sets
    ''' chkStat. The next chkChange call, from any pair, unchecks both boxes of its own pair and
    ''' resets chkStat. When chkStat is False and chk1 is unchecked, nothing changes.
    ''' </summary>
    Public Sub chkChange(ByVal chk1 As CheckBox, ByVal chk2 As CheckBox)
        If chkStat Then
            chk1.Checked = False
            chk2.Checked = False
            chkStat = False
        Else
            If chk1.Checked Then
                chk2.Checked = False
                chkStat = True
            End If
        End If

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub mnuMC_Click(sender As Object, e As EventArgs) Handles mnuMC.Click
#Enable Warning IDE1006 ' Naming Styles
        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub mnuMW_Click(sender As Object, e As EventArgs) Handles mnuMW.Click
#Enable Warning IDE1006 ' Naming Styles
        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub mnuWC_Click(sender As Object, e As EventArgs) Handles mnuWC.Click
#Enable Warning IDE1006 ' Naming Styles
        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub mnuDS_Click(sender As Object, e As EventArgs) Handles mnuDS.Click
#Enable Warning IDE1006 ' Naming Styles
        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub mnuSub_Click(sender As Object, e As EventArgs) Handles mnuSub.Click
#Enable Warning IDE1006 ' Naming Styles
        startFormat = True
        ' Subscript and superscript clear each other before formatting is applied, as do mnuSC and
        ' mnuAC below.
        mnuSup.Checked = False
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub mnuSup_Click(sender As Object, e As EventArgs) Handles mnuSup.Click
#Enable Warning IDE1006 ' Naming Styles
        startFormat = True
        mnuSub.Checked = False
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub mnuSC_Click(sender As Object, e As EventArgs) Handles mnuSC.Click
#Enable Warning IDE1006 ' Naming Styles
        startFormat = True
        mnuAC.Checked = False
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub mnuAC_Click(sender As Object, e As EventArgs) Handles mnuAC.Click
#Enable Warning IDE1006 ' Naming Styles
        startFormat = True
        mnuSC.Checked = False
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub mnuHid_Click(sender As Object, e As EventArgs) Handles mnuHid.Click
#Enable Warning IDE1006 ' Naming Styles
        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Private Sub mnuHF_Click(sender As Object, e As EventArgs) Handles mnuHF.Click
#Enable Warning IDE1006 ' Naming Styles
        startFormat = True
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub

End Class
