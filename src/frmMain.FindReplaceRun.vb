' Runs a batch find-and-replace over a list of documents through Word automation. startProcess
' walks lstFinalFiles on the UI thread, starts My_BgWorker for each file and keeps pumping
' messages until the worker is idle. On the worker's thread, fileOpenProcess opens the file in the
' Word instance held in oWord and works out where the result is saved. processAllWords then feeds
' each row of lstStatusLog to wordProcess and saves. The two threads share module fields:
' FileToProcess, fileCtr, wordCtr, errChk, stopProcess and logArray. Results reach the UI through
' SetText or Me.Invoke.
Imports System.IO
Imports System.Threading.Thread
Imports System.ComponentModel
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Color
Imports System.Management
Imports System.Security.AccessControl
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.CompilerServices

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Only the Delete key matches, with or without modifier keys.
    ''' </summary>
    Private Sub lstFiles_KeyDown(sender As Object, e As KeyEventArgs) Handles lstFiles.KeyDown
        ' panelOption is set before ShowDialog so the dialog knows which panel to open with.
        ' ShowDialog is modal, so the lines after it run only once the dialog has closed.
        If e.KeyCode = Keys.Delete Then
            panelOption = "removingFiles"
            frmOption.Text = lstAlertBox.Items(47)
            frmOption.ShowDialog()
            frmOption.Update()
            frmOption.lblStatusPro.Text = lstAlertBox.Items(47) & vbNewLine & lstAlertBox.Items(22)
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Opens the path held in the second column of the first selected row with its associated
    ''' program. Any failure is swallowed, such as no selection making SelectedIndices(0) throw or a
    ''' missing file.
    ''' </summary>
    Private Sub lstFiles_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lstFiles.MouseDoubleClick
        Try
            System.Diagnostics.Process.Start(lstFiles.Items(lstFiles.SelectedIndices(0)).SubItems(1).Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The labels and bars come in as arguments, so the caller decides which controls show
    ''' progress. Every statement that throws is skipped under On Error Resume Next, and the loop
    ''' carries on with the next file.
    ''' </summary>
    Public Sub startProcess(ByVal progressFiles As Label, ByVal progressWords As Label, ByVal pbFiles As ProgressBar, ByVal pbWords As ProgressBar, ByVal progressLabel As Label)
        On Error Resume Next

        Dim Item As ListViewItem
        Dim fileCount As Integer

        ' ReDim takes upper bounds, so each dimension gets one spare slot. For example, 3 files
        ' and 4 rows give indexes 0..3 by 0..4. wordProcess writes at fileNo - 1, wordNo - 1.
        ReDim logArray(lstFinalFiles.Items.Count, lstFindReplace.Rows.Count)
        lstFinalFiles.HideSelection = False
        ' Cleared so a stop from an earlier run doesn't end this one at once. It is checked after
        ' each file here and before each row in processAllWords.
        stopProcess = False

        If frmOption.chkTargetFolder.Checked Then 'create target folder if not exist
            progressLabel.Text = lstAlertBox.Items(12).ToString  'processing
            If Not Directory.Exists(frmOption.txtTargetFolder.Text) Then
                Directory.CreateDirectory(frmOption.txtTargetFolder.Text)
            End If
        End If

        ' passChk is handed to Word as the open password. With skip ticked, a protected file fails
        ' with a password error, which fileOpenProcess catches and marks instead of processing.
        passChk = ""
        ' fileCtr is the 1-based number of the file being worked on. It drives pbFiles.Value and
        ' is passed to wordProcess as fileNo.
        fileCtr = 1
        fileCount = lstFinalFiles.Items.Count
        wordCtr = 0
        ' With Maximum set to the file count, pbFiles.Value = fileCtr fills the bar on the last
        ' file.
        pbFiles.Maximum = fileCount

        If frmOption.chkSkipPassFiles.Checked Then 'skip password-protected files option
            passChk = "passChk"
        End If

        'loop files
        For Each Item In lstFinalFiles.Items
            Item.UseItemStyleForSubItems = True
            Item.EnsureVisible()
            Item.BackColor = RoyalBlue
            Item.ForeColor = AliceBlue
            ' The item's Name is used as the source path. fileOpenProcess reads it and then
            ' overwrites it with the output path.
            FileToProcess = Item.Name
            ' Keeps the first three characters of the extension, dot included. For example,
            ' ".docx" gives ".do".
            FileExtension = Mid(Path.GetExtension(FileToProcess), 1, 3).ToLower

            ' Lets the worker thread write status text into this file's row through SetText.
            _currentListViewItem = Item

            Item.SubItems(1).Text = lstAlertBox.Items(41).ToString
            lblStatus.Text = " ... " & Item.Text
            timeStart = Now

            ' Computed before the file is processed, so it counts the current file. For example,
            ' file 2 of 8 shows "25 %".
            progressLabel.Text = CStr(Math.Round(fileCtr * 100 / fileCount)) & " %"
            progressFiles.Text = lstAlertBox.Items(43).ToString & Item.Text 'files completed x of x  
            pbFiles.Value = fileCtr
            Application.DoEvents()

            'run my background processes
            My_BgWorker.RunWorkerAsync()

            'loop while my BG worker works
            While My_BgWorker.IsBusy
                'set counter for information
                progressWords.Text = Item.SubItems(1).Text
                ' wordCtr is raised per row by processAllWords on the worker thread. DoEvents also
                ' lets the worker's Me.Invoke calls run, because Invoke waits for the UI thread to
                ' pump messages.
                pbWords.Value = wordCtr
                Application.DoEvents()
            End While

            ' Raised only after the worker is idle, so wordProcess saw the number of the file it
            ' was working on.
            fileCtr += 1

            ' errChk is set by the worker on any failure. It is cleared in the error branch so the
            ' next file starts clean. Minutes ignores whole hours, so 75 seconds shows "1 Mins 15
            ' Secs".
            If errChk = False Then
                timeEnd = Now
                timeTaken = timeEnd.Subtract(timeStart)
                minTaken = timeTaken.Minutes.ToString & " Mins " & timeTaken.Seconds.ToString & " Secs"
                Item.SubItems(1).Text = "Completed in " & minTaken
                Item.ForeColor = RoyalBlue
            Else
                Item.ForeColor = DarkRed
                errChk = False
            End If
            Item.BackColor = Transparent
            ' A stop takes effect after the current file has finished and been coloured.
            If stopProcess = True Then
                Exit For
            Else
                Application.DoEvents()
            End If

        Next

        lblStatus.Text = ""

        ' The open-target commands are enabled only when results go to a target folder.
        ' fileOpenProcess disables them when they don't.
        If frmOption.chkTargetFolder.Checked Then
            mnuOpenTarget.Enabled = True
            tlbOpenTarget.Enabled = True
        End If

        ' Quits any Word instance still held, so no Word process outlives the run.
        releaseObjects()
        tlbLogFile.Enabled = True
        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Quit(False) closes Word without saving. ReleaseComObject and the forced collection drop
    ''' .NET's hold on the COM object so the Word process can end. Setting oWord to Nothing makes
    ''' the next fileOpenProcess start a fresh instance. Errors are swallowed, for example when Word
    ''' has already gone.
    ''' </summary>
    Public Sub releaseObjects()
        Try
            If oWord IsNot Nothing Then
                oWord.Quit(False)
                Runtime.InteropServices.Marshal.ReleaseComObject(oWord)
                oWord = Nothing
                GC.Collect()
                GC.WaitForPendingFinalizers()
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Caches the dialog found on first use. Later reads on the worker thread then get the same
    ''' instance rather than a new one.
    ''' </summary>
    Private _runOptions As Global.AdvWordFindReplacePro6.frmOption

    ''' <summary>
    ''' The options dialog the UI thread opens. A default instance belongs to the thread that asks
    ''' for it, and fileOpenProcess reads the run's options on My_BgWorker's thread, so every use
    ''' here goes to the UI thread's dialog.
    ''' </summary>
    Private ReadOnly Property frmOption As Global.AdvWordFindReplacePro6.frmOption
        Get
            ' The first read must happen on the UI thread. startProcess reads chkTargetFolder
            ' before it starts the worker, which fixes this instance.
            If _runOptions Is Nothing Then _runOptions = My.Forms.frmOption
            Return _runOptions
        End Get
    End Property

    Private Sub fileOpenProcess()
        Dim outputFolder As String
        Dim sFName As String
        Dim sFileExt As String
        Dim sFNameFinal As String
        Dim copyNumber As Long
        Dim finFormat As Integer

        ' Keeps the source path. FileToProcess is rewritten below, and comparing the two later
        ' decides whether a copy is saved.
        currentFile = FileToProcess
        oDocChk = Nothing
        finFormat = 0
        wordCtr = 0

        ' processAllWords releases Word after every file, so this normally creates a new instance
        ' for each file.
        If oWord Is Nothing Then
            oWord = CreateObject("Word.Application")
        End If

        Try
            oWord.Visible = True

            Try
                SetText(frmOption.lblFiles, frmOption.lblFiles, lstAlertBox.Items(41).ToString)
                Timer1.Enabled = True
                Timer1.Start()

                ' Older Word versions use Documents.Open, and version 12 on uses
                ' OpenNoRepairDialog with the same arguments. Encoding 65001 is the UTF-8 code
                ' page.
                If oWord.Version < 12 Then
                    oWord.Documents.Open(FileName:=FileToProcess, ConfirmConversions:=False, [ReadOnly]:=False, AddToRecentFiles:=False, _
                         PasswordDocument:=passChk, PasswordTemplate:="", Revert:=False, _
                         WritePasswordDocument:="", WritePasswordTemplate:="", Format:=0, _
                         Encoding:=65001, OpenAndRepair:=False)

                Else
                    oWord.Documents.OpenNoRepairDialog(FileName:=FileToProcess, ConfirmConversions:=False, [ReadOnly]:=False, AddToRecentFiles:=False, _
                         PasswordDocument:=passChk, PasswordTemplate:="", Revert:=False, _
                         WritePasswordDocument:="", WritePasswordTemplate:="", Format:=0, _
                         Encoding:=65001, OpenAndRepair:=False)
                End If

            Catch ex As Exception
                ' A password failure is recognised by its message text. The row is marked as
                ' skipped, errChk makes startProcess colour it red, and the Finally below still
                ' runs before leaving. Any other failure gets one retry with an empty password; if
                ' that also throws, the outer Catch records its message.
                If ex.Message.Contains("The password is incorrect") Then
                    SetText(lstFiles, _currentListViewItem.SubItems(1), lstAlertBox.Items(44).ToString)
                    errChk = True
                    Exit Sub
                Else
                    oWord.Documents.Open(FileName:=FileToProcess, ConfirmConversions:=False, [ReadOnly]:=False, AddToRecentFiles:=False, _
                         PasswordDocument:="", PasswordTemplate:="", Revert:=False, _
                         WritePasswordDocument:="", WritePasswordTemplate:="", Format:=0, _
                         Encoding:=65001, OpenAndRepair:=False)

                End If
            Finally
                Try
                    ' oDocChk stays Nothing when no document ended up open.
                    oDocChk = oWord.ActiveDocument
                Catch exc As Exception
                End Try
            End Try

            oWord.ActiveDocument.ShowGrammaticalErrors = False
            oWord.ActiveDocument.ShowSpellingErrors = False

            ' Without a target folder the output sits next to the source with the suffix added.
            ' For example, report.docx with suffix "_new" becomes report_new.docx. With an empty
            ' suffix the path is unchanged, so the edits are saved into the source file itself.
            If frmOption.chkTargetFolder.Checked = False Then
                outputFolder = System.IO.Path.GetDirectoryName(FileToProcess) & "\"
                sFName = System.IO.Path.GetFileName(FileToProcess)
                sFileExt = System.IO.Path.GetExtension(FileToProcess)
                sFNameFinal = Mid(sFName, 1, Len(sFName) - Len(sFileExt)) & suffix
                FileToProcess = outputFolder & sFNameFinal & sFileExt

                mnuOpenTarget.Enabled = False
                tlbOpenTarget.Enabled = False
            Else
                ' In the target-folder case an existing file is never overwritten. If
                ' report_new.docx exists, report_new_1.docx is tried, then _2 and so on.
                ' copyNumber starts at 0 for each file.
                If frmOption.sameFolder = True Then
                    pathNew = System.IO.Path.GetDirectoryName(FileToProcess)
                End If
                outputFolder = pathNew & "\"
                sFName = System.IO.Path.GetFileName(FileToProcess)
                sFileExt = System.IO.Path.GetExtension(FileToProcess)
                sFNameFinal = Mid(sFName, 1, Len(sFName) - Len(sFileExt)) & suffix
                FileToProcess = outputFolder & sFNameFinal & sFileExt

                Do While System.IO.File.Exists(FileToProcess)
                    copyNumber += 1
                    sFNameFinal = Mid(sFName, 1, Len(sFName) - Len(sFileExt)) & suffix & "_" & copyNumber
                    FileToProcess = outputFolder & sFNameFinal & sFileExt
                Loop
            End If

            ' LCase lets ".DOCX" match as well. An extension not listed leaves finFormat at 0.
            If LCase(sFileExt) = ".docx" Then
                finFormat = 12 'wdFormatXMLDocument
            ElseIf LCase(sFileExt) = ".docm" Then
                finFormat = 13 'wdFormatXMLDocumentMacroEnabled
            ElseIf LCase(sFileExt) = ".txt" Then
                finFormat = 2 'wdFormatText
            End If

            ' A copy is written only when the output path differs and the suffix isn't empty.
            ' After SaveAs the active document is the copy, so the later Save writes the changes
            ' there and leaves the source as it was.
            If currentFile <> FileToProcess Then
                SetText(frmOption.lblFiles, frmOption.lblFiles, lstAlertBox.Items(52).ToString)

                If suffix <> "" Then
                    Try
                        oWord.ActiveDocument.SaveAs(FileName:=FileToProcess, FileFormat:=finFormat, LockComments:=False, Password:="", AddToRecentFiles:=False, _
                                WritePassword:="", ReadOnlyRecommended:=False, EmbedTrueTypeFonts:=False, _
                                SaveNativePictureFormat:=False, SaveFormsData:=False, SaveAsAOCELetter:=False)

                    Catch ex As Exception
                        ' If saving by full path fails, Word's working folder is moved to the
                        ' output folder and the save is retried with the bare file name.
                        oWord.ChangeFileOpenDirectory(System.IO.Path.GetDirectoryName(FileToProcess))

                        oWord.ActiveDocument.SaveAs(FileName:=System.IO.Path.GetFileName(FileToProcess), FileFormat:=finFormat, LockComments:=False, Password:="", AddToRecentFiles:=False, _
                                     WritePassword:="", ReadOnlyRecommended:=False, EmbedTrueTypeFonts:=False, _
                                     SaveNativePictureFormat:=False, SaveFormsData:=False, SaveAsAOCELetter:=False)
                    End Try
                End If
            End If

            ' Highlights are cleared before any replacement runs, so highlights added by the pairs
            ' survive.
            If frmOption.chkClearHighlights.Checked Then
                SetText(lstFiles, _currentListViewItem.SubItems(1), lstAlertBox.Items(48).ToString)
                oWord.ActiveDocument.Select()
                oWord.Selection.Range.HighlightColorIndex = 0 'wdNoHighlight
            End If

            ' Records the output file's name and path in the files log.
            AddItems(lstFilesLog, lstTemp, 0, System.IO.Path.GetFileName(FileToProcess), FileToProcess)

            ' The replacements run on the document now active, which is the copy when one was
            ' saved.
            processAllWords()

        Catch ex As Exception
            ' Any failure while opening or saving shows its message in the file's row, and errChk
            ' makes startProcess colour the row red.
            SetText(lstFiles, _currentListViewItem.SubItems(1), ex.Message)
            errChk = True
        End Try
    End Sub

    ''' <summary>
    ''' Applies the rows in grid order, so each pair works on the text the earlier pairs have
    ''' already changed. Afterwards it saves and quits Word for this file.
    ''' </summary>
    Public Sub processAllWords()
        Dim row As DataGridViewRow

        Try

            With lstStatusLog
                For Each row In .Rows
                    ' Set on the UI thread, as wordProcess sets it: this runs on My_BgWorker's thread
                    ' while the UI thread paints the grid.
                    Me.Invoke(New MethodInvoker(Sub() row.Cells("Status").Value = lstAlertBox.Items(43)))

                    ' Counted before the stop check, so a stopped row is still counted in pbWords.
                    wordCtr += 1

                    If stopProcess = True Then
                        Exit For
                    Else
                        Application.DoEvents()
                    End If

                    ' wordNo is 1-based from the row index, and fileNo is the current fileCtr.
                    ' wordProcess turns both into 0-based logArray indexes.
                    wordProcess(row.Cells("FindText"), _
                                row.Cells("ReplaceText"), _
                                row.Index + 1, _
                                oWord, row.Cells("FindText").Value, _
                                row.Cells("ReplaceText").Value, _
                                row.Cells("MatchCase").Value, _
                                row.Cells("MatchWhole").Value, _
                                row.Cells("FindFontName").Value, _
                                row.Cells("FindFontSize").Value, _
                                row.Cells("Wildcard").Value, _
                                row.Cells("FindInHighlighted").Value, _
                                fileCtr, _
                                row.Cells("FindDoubleStrike").Value, _
                                row.Cells("FindHidden").Value, _
                                row.Cells("FindSmallCaps").Value, _
                                row.Cells("FindAllCaps").Value, _
                                row.Cells("FindSubscript").Value, _
                                row.Cells("FindSuperscript").Value, _
                                row.Cells("ReplaceDoubleStrike").Value, _
                                row.Cells("ReplaceSubs").Value, _
                                row.Cells("ReplaceSupers").Value, _
                                row.Cells("ReplaceSmall").Value, _
                                row.Cells("ReplaceAll").Value, _
                                row.Cells("ReplaceHidden").Value, _
                                row.Cells("SoundLikeEnglish").Value, _
                                row.Cells("AllForm").Value, _
                                row.Cells("MainDocument").Value, _
                                row.Cells("HeaderFooter").Value, _
                                row.Cells("TextFrame").Value, _
                                row.Cells("Normalize").Value, _
                                row.Cells("FindShadow").Value, _
                                row.Cells("FindOutline").Value, _
                                row.Cells("FindEmboss").Value, _
                                row.Cells("FindEngrave").Value, _
                                row.Cells("ReplaceShadow").Value, _
                                row.Cells("ReplaceOutline").Value, _
                                row.Cells("ReplaceEmboss").Value, _
                                row.Cells("ReplaceEngrave").Value, _
                                row.Cells("TransBG").Value, _
                                row.Cells("Extra").Value, _
                                row.Cells("Empty").Value, _
                                row.Cells("Status"), _
                                row.Cells("FootNotes").Value)

                Next
            End With

            ' Saves whichever document is active, either the suffixed copy or the source.
            SetText(lstFiles, _currentListViewItem.SubItems(1), lstAlertBox.Items(52))
            oWord.ActiveDocument.Save()

            SetText(lstFiles, _currentListViewItem.SubItems(1), lstAlertBox.Items(9))
            oWord.ActiveDocument.ShowGrammaticalErrors = False
            oWord.ActiveDocument.ShowSpellingErrors = False
            ' Word is quit after every file, and fileOpenProcess creates it again for the next
            ' one.
            releaseObjects()

        Catch ex As Exception
            ' A failure here leaves the document unsaved, because the error is recorded and Word
            ' stays open until releaseObjects runs at the end of startProcess.
            SetText(lstFiles, _currentListViewItem.SubItems(1), ex.Message)
            errChk = True

        End Try

    End Sub

    ''' <summary>
    ''' Runs one find/replace pair over the parts of the active document that the pair names, and
    ''' records whether anything was replaced in the pair's Status cell and in logArray.
    ''' </summary>
    Public Sub wordProcess(ByVal findCell As DataGridViewCell, ByVal replaceCell As DataGridViewCell, ByVal wordNo As Integer, _
                           ByVal wdApp As Object, ByVal findWord As String, ByVal replaceWord As String, _
                           ByVal mCase As Boolean, ByVal mWhole As Boolean, ByVal fFontName As String, ByVal fFontSize As String, _
                           ByVal wildCards As Boolean, ByVal inHighlighted As Boolean, ByVal fileNo As Integer, _
                           ByVal fDoubleStrike As Boolean, ByVal fHidden As Boolean, ByVal fSmallCaps As Boolean, ByVal fAllCaps As Boolean, _
                           ByVal fSubscript As Boolean, ByVal fSuperscript As Boolean, _
                           ByVal rDoubleStrike As Boolean, ByVal rSubscript As Boolean, ByVal rSuperscript As Boolean, _
                           ByVal rSmallCaps As Boolean, ByVal rAllCaps As Boolean, ByVal rHidden As Boolean, _
                           ByVal soundsLike As Boolean, ByVal allForms As Boolean, _
                           ByVal inMain As Boolean, ByVal inHeaderFooter As Boolean, ByVal inTextFrame As Boolean, ByVal normalText As Boolean, _
                           ByVal fShadow As Boolean, ByVal fOutline As Boolean, ByVal fEmboss As Boolean, ByVal fEngrave As Boolean, _
                           ByVal rShadow As Boolean, ByVal rOutline As Boolean, ByVal rEmboss As Boolean, ByVal rEngrave As Boolean, _
                           ByVal transBG As Boolean, ByVal noColor As Boolean, ByVal replaceEmpty As Boolean, _
                           ByVal statusCell As DataGridViewCell, ByVal inNotes As Boolean)
        ' Holds either the replaced or not-found text, or an error message. It is written to the
        ' grid and to logArray in either case.
        Dim result As String

        Try
            ' Bold, italic, underline and strikeout for the find and the replacement come from the
            ' fonts of the two cells' styles. The colours come from their fore colours.
            Dim fFont As Font = findCell.Style.Font
            Dim rFont As Font = replaceCell.Style.Font
            Dim rFontName As String = replaceCell.OwningRow.Cells("ReplaceFontName").Value
            Dim rFontSize As String = replaceCell.OwningRow.Cells("ReplaceFontSize").Value
            Dim stories As New List(Of Integer)
            Dim oRange As Object

            ' Word's story types: 1 main text, 2 footnotes, 3 endnotes, 5 text frames, 6-11 the
            ' even, primary and first-page headers and footers.
            If inMain Then stories.Add(1)
            ' When no part is ticked, the list is empty, nothing is searched and the pair reports
            ' not found.
            If inHeaderFooter Then stories.AddRange({6, 7, 8, 9, 10, 11})
            If inTextFrame Then stories.Add(5)
            If inNotes Then stories.AddRange({2, 3})

            ' colorCode gives 0 for white when the background is transparent.
            transparentBG = transBG
            ' Cleared for each pair. It becomes True when any one story reports a replacement.
            foundText = False

            For Each storyType As Integer In stories
                ' Word fails on a story the document lacks; that part is skipped.
                Try
                    oRange = wdApp.ActiveDocument.StoryRanges(storyType)
                Catch ex As Exception
                    Continue For
                End Try

                With oRange.Find
                    ' Word's Find keeps its settings between calls, so criteria from the previous
                    ' pair are cleared first. Format = True makes the font criteria below count.
                    .ClearFormatting()
                    .Text = findWord
                    .Forward = True
                    .Wrap = 0 'wdFindStop
                    .Format = True
                    .MatchCase = mCase
                    .MatchWholeWord = mWhole
                    .MatchWildcards = wildCards
                    .MatchSoundsLike = soundsLike
                    .MatchAllWordForms = allForms

                    ' Only what the pair asks for is looked for; anything left unset matches any
                    ' text. Black is the colour the format reset gives, so it means any colour.
                    If fFont.Bold Then .Font.Bold = True
                    If fFont.Italic Then .Font.Italic = True
                    If fFont.Underline Then .Font.Underline = 1 'wdUnderlineSingle
                    If fFont.Strikeout Then .Font.StrikeThrough = True
                    ' ToOle gives the integer colour Word expects. For example, pure red (255, 0,
                    ' 0) becomes 255.
                    If Not findCell.Style.ForeColor.IsEmpty And findCell.Style.ForeColor.ToArgb <> Black.ToArgb Then
                        .Font.Color = ColorTranslator.ToOle(findCell.Style.ForeColor)
                    End If
                    If fFontName <> "Default Font" Then .Font.Name = fFontName
                    ' The size text is converted with CSng, so "10.5" searches for 10.5 pt. "Auto"
                    ' leaves any size matching.
                    If fFontSize <> "Auto" Then .Font.Size = CSng(fFontSize)
                    If fDoubleStrike Then .Font.DoubleStrikeThrough = True
                    If fHidden Then .Font.Hidden = True
                    If fSmallCaps Then .Font.SmallCaps = True
                    If fAllCaps Then .Font.AllCaps = True
                    If fSubscript Then .Font.Subscript = True
                    If fSuperscript Then .Font.Superscript = True
                    If fShadow Then .Font.Shadow = True
                    If fOutline Then .Font.Outline = True
                    If fEmboss Then .Font.Emboss = True
                    If fEngrave Then .Font.Engrave = True
                    If inHighlighted Then .Highlight = True

                    .Replacement.ClearFormatting()
                    If replaceEmpty Then
                        .Replacement.Text = ""
                    Else
                        .Replacement.Text = replaceWord
                    End If

                    ' A ticked style is applied. With Normalize the unticked ones are switched
                    ' off too, so the replaced text ends up plain.
                    With .Replacement.Font
                        ' With Normalize on and Bold unticked, Bold is set to False. Without
                        ' Normalize it stays unset, and the found text keeps its own boldness.
                        If normalText Or rFont.Bold Then .Bold = rFont.Bold
                        If normalText Or rFont.Italic Then .Italic = rFont.Italic
                        If normalText Or rFont.Underline Then .Underline = IIf(rFont.Underline, 1, 0) 'wdUnderlineSingle, wdUnderlineNone
                        If normalText Or rFont.Strikeout Then .StrikeThrough = rFont.Strikeout
                        If normalText Or rDoubleStrike Then .DoubleStrikeThrough = rDoubleStrike
                        If normalText Or rHidden Then .Hidden = rHidden
                        If normalText Or rSmallCaps Then .SmallCaps = rSmallCaps
                        If normalText Or rAllCaps Then .AllCaps = rAllCaps
                        If normalText Or rSubscript Then .Subscript = rSubscript
                        If normalText Or rSuperscript Then .Superscript = rSuperscript
                        If normalText Or rShadow Then .Shadow = rShadow
                        If normalText Or rOutline Then .Outline = rOutline
                        If normalText Or rEmboss Then .Emboss = rEmboss
                        If normalText Or rEngrave Then .Engrave = rEngrave
                        ' The Extra cell's value arrives as noColor; when it is set, the
                        ' replacement keeps the found text's colour.
                        If Not noColor Then .Color = ColorTranslator.ToOle(replaceCell.Style.ForeColor)
                        If rFontName <> "Default Font" Then .Name = rFontName
                        If rFontSize <> "Auto" Then .Size = CSng(rFontSize)
                    End With

                    ' Replace highlights in the default highlight colour, taken from the replace
                    ' cell's back colour.
                    If Not transBG Then
                        ' colorCode receives the colour's ToString text, such as "Color [Yellow]".
                        ' This is an application-wide Word option, so it stays set for later
                        ' pairs.
                        wdApp.Options.DefaultHighlightColorIndex = CInt(colorCode(replaceCell.Style.BackColor.ToString))
                        .Replacement.Highlight = True
                    End If

                    ' Replace 2 replaces every match in the story. Execute returns True when at
                    ' least one match was found.
                    If .Execute(Replace:=2) Then foundText = True 'wdReplaceAll
                End With
            Next

            If foundText Then
                result = lstAlertBox.Items(10).ToString 'replaced
            Else
                result = lstAlertBox.Items(11).ToString 'not found
            End If

        Catch ex As Exception
            ' An error ends only this pair. Its message becomes the status, and processAllWords
            ' goes on with the next row.
            result = ex.Message
        End Try

        ' logArray counts files from 0, while fileCtr starts at 1.
        logArray(fileNo - 1, wordNo - 1) = result
        ' The cell is set through Invoke on the UI thread. The worker waits here until
        ' startProcess's loop calls DoEvents.
        Me.Invoke(New MethodInvoker(Sub() statusCell.Value = result))
    End Sub


End Class
