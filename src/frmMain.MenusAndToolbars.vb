' Holds the main form's menu, toolbar, context-menu and checkbox handlers that gather search and
' replace settings and start or guard the work. The handlers share state with frmOption and with
' shared variables such as stopProcess, startFormat, panelOption, suffix, pathNew and timeStamp.
' Some of these must be set before a call that reads them: panelOption before frmOption is shown,
' and startFormat around applyFormattingToSelectedCells. User messages, titles and button captions
' come from lstAlertBox by index, and several boxes are preceded by a
' MessageBoxPatcher.PatchMsgBox call that receives lstAlertBox entries. startSearchReplace
' validates input, sets the output folder and suffix, switches frmOption to its processing panel
' and then runs startProcess.
Imports AdvWordFindReplacePro6.GlobalVariables
Imports System.ComponentModel
Imports System.Management
Imports System.IO
Imports System.Data.OleDb


Partial Public Class frmMain
    Inherits Form

#Region "Main Cancel Button"

    ''' <summary>
    ''' Only sets the shared stopProcess flag and does not halt anything itself. Any running work
    ''' stops only where other code reads this flag.
    ''' </summary>
    Private Sub cmdStop_Click(sender As Object, e As EventArgs)
        stopProcess = True
    End Sub

    ''' <summary>
    ''' Ends the whole process at once. The FormClosing confirmation and releaseObjects below
    ''' therefore never run on this path. Any exception from Kill is swallowed.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.GetCurrentProcess().Kill()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Blanks the second column of every lstFinalFiles row so a new run starts without old per-file
    ''' results. Rows that are already empty are skipped instead of being rewritten.
    ''' </summary>
    Sub clearStatus()
        For Each row As ListViewItem In Me.lstFinalFiles.Items
            If row.SubItems(1).Text <> "" Then
                row.SubItems(1).Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' The labels and progress bars are not used here; they are passed on to startProcess. The
    ''' method returns early with nothing changed when lstFiles is empty. It also returns early when
    ''' the user declines a blank suffix for same-folder output, and in that case pathNew has
    ''' already been set.
    ''' </summary>
    Friend Sub startSearchReplace(ByVal progressFiles As Label, ByVal progressWords As Label, ByVal pbFiles As ProgressBar, ByVal pbWords As ProgressBar, ByVal progressPercentage As Label)
        If Me.lstFiles.Items.Count = 0 Then
            MsgBox(Me.lstAlertBox.Items(3), MsgBoxStyle.Exclamation, Me.lstAlertBox.Items(63))
            ' Clears the Esc binding so pressing Esc after this warning does not fire a cancel
            ' button.
            Me.CancelButton = Nothing
            Exit Sub
        End If

        clearStatus()
        ' With the overwrite option on, each run gets its own subfolder under the target folder,
        ' named from the current time. The default date/time text is made folder-safe by turning
        ' "/" into "-" and dropping ":", so a value shaped like m/d/y h:mm:ss becomes m-d-y hmmss.
        ' Separators other than these two stay as they are.
        If frmOption.chkOverWrite.Checked = True Then
            timeStamp = Now.ToString
            timeStamp = Replace(timeStamp, "/", "-")
            timeStamp = Replace(timeStamp, ":", "")
            Directory.CreateDirectory(frmOption.txtTargetFolder.Text & "\" & timeStamp)
            pathNew = frmOption.txtTargetFolder.Text & "\" & timeStamp
        Else
            pathNew = frmOption.txtTargetFolder.Text
        End If

        ' Picks the suffix added to output names. A typed "v2" gives "_v2". A blank box with
        ' separate output gives "_". A blank box with same-folder output gives "" but only after a
        ' Yes/No confirmation; No closes frmOption and abandons the run.
        If frmOption.txtSuffix.Text = "" Then
            If frmOption.chkSameFolder.Checked = True Then


                MessageBoxPatcher.PatchMsgBox(New String() {Me.lstAlertBox.Items(64).ToString, Me.lstAlertBox.Items(65).ToString})
                If MsgBox(Me.lstAlertBox.Items(17), MsgBoxStyle.YesNo, Me.lstAlertBox.Items(63)) = MsgBoxResult.Yes Then
                    suffix = ""
                Else
                    frmOption.Close()
                    Exit Sub
                End If
            Else
                suffix = "_"


            End If
        Else
            suffix = "_" & frmOption.txtSuffix.Text
        End If


        ' Turns frmOption into a small progress window: the close box is removed, the title is
        ' set, and the processing panel is moved to the top-left corner and brought forward.
        frmOption.ControlBox = False
        frmOption.Text = Me.lstAlertBox.Items(42).ToString
        frmOption.panelProcessing.Location = (New Point(2, 2))
        frmOption.panelProcessing.BringToFront()
        frmOption.Width = 400
        frmOption.Height = 175
        frmOption.StartPosition = FormStartPosition.CenterParent
        ' Repaints and pumps pending messages so the progress panel shows before startProcess,
        ' which is called directly and holds this thread until it returns.
        Me.Update()
        Application.DoEvents()
        startProcess(progressFiles, progressWords, pbFiles, pbWords, progressPercentage)

        ' These lines run only after startProcess returns. They enable the log toolbar button,
        ' close the progress window and hide the status bar.
        Me.tlbLogFile.Enabled = True
        frmOption.Close()
        Me.statusBar.Visible = False
    End Sub

    ''' <summary>
    ''' Copies the first two cells (value and style) of every lstFindReplace row into
    ''' frmLog.lstStatusLog, so each find/replace pair appears in the log with the same look.
    ''' </summary>
    Sub createLogFilesWordEntry()
        Dim dgSource As DataGridView
        dgSource = Me.lstFindReplace

        ' Setting RowCount first makes sure Rows(r) exists for each r used in the loop below.
        frmLog.lstStatusLog.RowCount = dgSource.Rows.Count
        For r As Integer = 0 To dgSource.Rows.Count - 1

            With dgSource.Rows(r)
                frmLog.lstStatusLog.Rows(r).Cells(0).Value = .Cells(0).Value
                frmLog.lstStatusLog.Rows(r).Cells(0).Style = .Cells(0).Style
                frmLog.lstStatusLog.Rows(r).Cells(1).Value = .Cells(1).Value
                frmLog.lstStatusLog.Rows(r).Cells(1).Style = .Cells(1).Style
            End With
        Next
    End Sub
    ''' <summary>
    ''' Clears the form's Esc binding so Esc no longer triggers a cancel button.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs)
        Me.CancelButton = Nothing
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.CancelButton = Nothing
    End Sub

#End Region


    ''' <summary>
    ''' Each find handler below writes its caret code into txtFindWord through SelectedText. This
    ''' inserts the code at the caret, or replaces the selected text, without touching the rest of
    ''' the box. Some handlers serve both a context-menu item and a ToolStripMenuItem.
    ''' </summary>
    Private Sub ctxFindMenuPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuPM.Click, ToolStripMenuItem8.Click
        Me.txtFindWord.SelectedText = "^p"
    End Sub

    Private Sub ctxFindMenuTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuTC.Click, ToolStripMenuItem9.Click
        Me.txtFindWord.SelectedText = "^t"
    End Sub

    Private Sub ctxFindMenuAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuAC.Click, ToolStripMenuItem11.Click
        Me.txtFindWord.SelectedText = "^?"
    End Sub

    Private Sub ctxFindMenuAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuAD.Click
        Me.txtFindWord.SelectedText = "^#"
    End Sub

    Private Sub ctxFindMenuAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuAL.Click
        Me.txtFindWord.SelectedText = "^$"
    End Sub

    Private Sub ctxFindMenuCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuCC.Click

        Me.txtFindWord.SelectedText = "^^"
    End Sub

    Private Sub ctxFindMenuSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuSC.Click
        Me.txtFindWord.SelectedText = "^%"
    End Sub

    Private Sub ctxFindMenuPC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuPC.Click
        Me.txtFindWord.SelectedText = "^v"
    End Sub

    Private Sub ctxFindMenuCB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuCB.Click
        Me.txtFindWord.SelectedText = "^n"
    End Sub

    Private Sub ctxFindMenuMD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuMD.Click
        Me.txtFindWord.SelectedText = "^+"
    End Sub

    Private Sub ctxFindMenuND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuND.Click
        Me.txtFindWord.SelectedText = "^="
    End Sub

    Private Sub ctxFindMenuEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuEM.Click
        Me.txtFindWord.SelectedText = "^e"
    End Sub

    Private Sub ctxFindMenuF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuF.Click
        Me.txtFindWord.SelectedText = "^d"
    End Sub

    Private Sub ctxFindMenuFM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuFM.Click
        Me.txtFindWord.SelectedText = "^f"
    End Sub

    Private Sub ctxFindMenuG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuG.Click
        Me.txtFindWord.SelectedText = "^g"
    End Sub

    Private Sub ctxFindMenuMLB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuMLB.Click
        Me.txtFindWord.SelectedText = "^l"
    End Sub

    Private Sub ctxFindMenuMPB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuMPB.Click
        Me.txtFindWord.SelectedText = "^m"
    End Sub

    Private Sub ctxFindMenuNH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuNH.Click
        Me.txtFindWord.SelectedText = "^~"
    End Sub

    Private Sub ctxFindMenuNS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuNS.Click
        Me.txtFindWord.SelectedText = "^s"
    End Sub

    Private Sub ctxFindMenuOH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuOH.Click
        Me.txtFindWord.SelectedText = "^-"
    End Sub

    Private Sub ctxFindMenuSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuSB.Click
        Me.txtFindWord.SelectedText = "^b"
    End Sub
    Private Sub ctxFindMenuWS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxFindMenuWS.Click
        Me.txtFindWord.SelectedText = "^w"
    End Sub
    Private Sub ctxFindMenu1_Click(sender As Object, e As EventArgs) Handles ctxFindMenu1.Click
        Me.txtFindWord.SelectedText = "^r"

    End Sub
    Private Sub ctxFindMenu2_Click(sender As Object, e As EventArgs) Handles ctxFindMenu2.Click
        Me.txtFindWord.SelectedText = "^h"

    End Sub
    Private Sub ctxFindMenu3_Click(sender As Object, e As EventArgs) Handles ctxFindMenu3.Click
        Me.txtFindWord.SelectedText = "^y"

    End Sub
    Private Sub ctxFindMenu4_Click(sender As Object, e As EventArgs) Handles ctxFindMenu4.Click
        Me.txtFindWord.SelectedText = "^o"

    End Sub
    ''' <summary>
    ''' Each replace handler below inserts its caret code into txtReplaceWord the same way, through
    ''' SelectedText. Some codes appear only on one of the two menus, such as "^c" and "^&amp;" here
    ''' and "^?" or "^w" on the find side.
    ''' </summary>
    Private Sub ctxReplacePM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplacePM.Click
        Me.txtReplaceWord.SelectedText = "^p"
    End Sub

    Private Sub ctxReplaceTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceTC.Click
        Me.txtReplaceWord.SelectedText = "^t"
    End Sub
    Private Sub ctxReplaceCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceCC.Click
        Me.txtReplaceWord.SelectedText = "^^"
    End Sub

    Private Sub ctxReplaceSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceSC.Click
        Me.txtReplaceWord.SelectedText = "^%"
    End Sub

    Private Sub ctxReplacePC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplacePC.Click
        Me.txtReplaceWord.SelectedText = "^v"
    End Sub
    Private Sub ctxReplaceDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceDC.Click
        Me.txtReplaceWord.SelectedText = "^c"
    End Sub
    Private Sub ctxReplaceCB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceCB.Click
        Me.txtReplaceWord.SelectedText = "^n"
    End Sub

    Private Sub ctxReplaceMD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceMD.Click
        Me.txtReplaceWord.SelectedText = "^+"
    End Sub

    Private Sub ctxReplaceND_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceND.Click
        Me.txtReplaceWord.SelectedText = "^="
    End Sub

    Private Sub ctxReplaceFWT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceFWT.Click
        Me.txtReplaceWord.SelectedText = "^&"
    End Sub

    Private Sub ctxReplaceMLB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceMLB.Click
        Me.txtReplaceWord.SelectedText = "^l"
    End Sub

    Private Sub ctxReplaceMPB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceMPB.Click
        Me.txtReplaceWord.SelectedText = "^m"
    End Sub

    Private Sub ctxReplaceNH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceNH.Click
        Me.txtReplaceWord.SelectedText = "^~"
    End Sub

    Private Sub ctxReplaceNS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceNS.Click
        Me.txtReplaceWord.SelectedText = "^s"
    End Sub

    Private Sub ctxReplaceOH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplaceOH.Click
        Me.txtReplaceWord.SelectedText = "^-"
    End Sub

    Private Sub ctxReplace1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplace1.Click
        Me.txtReplaceWord.SelectedText = "^r"
    End Sub
    Private Sub ctxReplace2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxReplace2.Click, ToolStripMenuItem51.Click
        Me.txtReplaceWord.SelectedText = "^h"
    End Sub
    Private Sub ctxReplace3_Click(sender As Object, e As EventArgs) Handles ctxReplace3.Click, ToolStripMenuItem52.Click
        Me.txtReplaceWord.SelectedText = "^y"
    End Sub
    Private Sub ctxReplace4_Click(sender As Object, e As EventArgs) Handles ctxReplace4.Click, ToolStripMenuItem53.Click
        Me.txtReplaceWord.SelectedText = "^o"
    End Sub

    Private Sub mnuAddFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddFiles.Click
        AddFilesToList()
    End Sub

    Private Sub mnuAddFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddFolder.Click
        AddFolderToList()
    End Sub

    ''' <summary>
    ''' Sets the list choice on frmOption before reusing the Load Words button. That button sets
    ''' panelOption and opens frmOption modally, so the dialog opens with the find list already
    ''' chosen.
    ''' </summary>
    Private Sub mnuImportWordsF_Click(sender As Object, e As EventArgs) Handles mnuImportWordsF.Click
        frmOption.optFindList.Checked = True
        tlbLoadWords.PerformClick()
    End Sub

    ''' <summary>
    ''' Same as the find variant, but it picks the replace list before the load dialog opens.
    ''' </summary>
    Private Sub mnuImportWordsR_Click(sender As Object, e As EventArgs) Handles mnuImportWordsR.Click
        frmOption.optReplaceList.Checked = True
        tlbLoadWords.PerformClick()
    End Sub

    Private Sub mnuSaveWords_Click(sender As Object, e As EventArgs) Handles mnuSaveWords.Click
        saveAllWords()

    End Sub

    ''' <summary>
    ''' Reuses the toolbar button's handler through PerformClick, so both entry points behave the
    ''' same.
    ''' </summary>
    Private Sub mnuImportWords_Click(sender As Object, e As EventArgs) Handles mnuImportWords.Click
        tlbImportWordsWithFormat.PerformClick()
    End Sub

    Private Sub mnuOpenTarget_Click(sender As Object, e As EventArgs) Handles mnuOpenTarget.Click


        Me.panelFormat.Visible = False
        ' Process.Start on a folder path asks the shell to open that folder in a window. The text
        ' box value is used as given.
        System.Diagnostics.Process.Start(frmOption.txtTargetFolder.Text)

    End Sub

    ''' <summary>
    ''' Checks the prerequisites in order and moves the user to the tab that needs input: no files
    ''' goes to tab 0, and no find/replace rows goes to tab 1. Only when both lists have entries
    ''' does readyLogShow run.
    ''' </summary>
    Private Sub ShowLogFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLogFileToolStripMenuItem.Click
        If Me.lstFiles.Items.Count = 0 Then

            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
            MsgBox(Me.lstAlertBox.Items(3), MsgBoxStyle.Exclamation, Me.lstAlertBox.Items(63))
            Me.tabMain.SelectedIndex = 0
            Exit Sub
        End If
        If Me.lstFindReplace.Rows.Count = 0 Then

            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
            MsgBox(Me.lstAlertBox.Items(28), MsgBoxStyle.OkOnly, Me.lstAlertBox.Items(62))
            Me.tabMain.SelectedIndex = 1
            Exit Sub
        End If

        readyLogShow()

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Opens whatever the shared Help value points to through the shell.
        Process.Start(Help)

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub
    ''' <summary>
    ''' startFormat is raised only for the duration of applyFormattingToSelectedCells. The other
    ''' format menu handlers below follow the same raise, apply, lower pattern around that call.
    ''' </summary>
    Private Sub mnuNormalText_Click(sender As Object, e As EventArgs) Handles mnuNormalText.Click
        startFormat = True

        applyFormattingToSelectedCells()
        startFormat = False
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Dropping AcceptButton when focus leaves the box means Enter no longer fires a default button
    ''' elsewhere on the form.
    ''' </summary>
    Private Sub txtReplaceWord_Leave(sender As Object, e As EventArgs) Handles txtReplaceWord.Leave
        Me.AcceptButton = Nothing
    End Sub

    Private Sub txtFindWord_Leave(sender As Object, e As EventArgs) Handles txtFindWord.Leave
        Me.AcceptButton = Nothing

    End Sub

    Private Sub btnChangeFolder_Click(sender As Object, e As EventArgs)

        AddFolderToList()
    End Sub


    Private Sub btnCloseFields_Click(sender As Object, e As EventArgs)
        Me.CancelButton = Nothing
    End Sub

    ''' <summary>
    ''' Shadow, Emboss and Engrave are kept mutually exclusive: checking one unchecks the other two
    ''' before formatting is applied. Unchecking one leaves the others as they were. Outline is not
    ''' part of this group.
    ''' </summary>
    Private Sub mnuShadow_Click(sender As Object, e As EventArgs) Handles mnuShadow.Click

        If Me.mnuShadow.Checked Then
            Me.mnuEngrave.Checked = False
            Me.mnuEmboss.Checked = False
        End If
        startFormat = True

        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
    Private Sub mnuOutline_Click(sender As Object, e As EventArgs) Handles mnuOutline.Click
        startFormat = True

        applyFormattingToSelectedCells()
        startFormat = False
    End Sub

    Private Sub mnuEmboss_Click(sender As Object, e As EventArgs) Handles mnuEmboss.Click
        If Me.mnuEmboss.Checked Then
            Me.mnuEngrave.Checked = False
            Me.mnuShadow.Checked = False
        End If
        startFormat = True

        applyFormattingToSelectedCells()
        startFormat = False
    End Sub
    Private Sub mnuEngrave_Click(sender As Object, e As EventArgs) Handles mnuEngrave.Click
        If Me.mnuEngrave.Checked Then
            Me.mnuEmboss.Checked = False
            Me.mnuShadow.Checked = False
        End If
        startFormat = True

        applyFormattingToSelectedCells()
        startFormat = False
    End Sub


    ''' <summary>
    ''' Every close request asks for confirmation. Yes releases held objects before the form closes;
    ''' No cancels the close and keeps the form open.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(64), lstAlertBox.Items(65)})
        If MsgBox(Me.lstAlertBox.Items(20), MsgBoxStyle.YesNo, Me.ExitToolStripMenuItem.Text) = MsgBoxResult.Yes Then


            releaseObjects()
            e.Cancel = False

        Else
            e.Cancel = True
        End If


    End Sub


    Private Sub Button1_Click_1(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' MainDocOnMenu runs before formatting is applied, so if this click left all three scope items
    ''' unchecked, Main Document is checked again first.
    ''' </summary>
    Private Sub mnuHAF_Click(sender As Object, e As EventArgs) Handles mnuHAF.Click
        startFormat = True


        MainDocOnMenu()


        applyFormattingToSelectedCells()
        startFormat = False
    End Sub

    Private Sub mnuTF_Click(sender As Object, e As EventArgs) Handles mnuTF.Click
        startFormat = True

        MainDocOnMenu()


        applyFormattingToSelectedCells()
        startFormat = False
    End Sub

    ''' <summary>
    ''' mnuSLE is not part of the scope group, so this handler skips MainDocOnMenu.
    ''' </summary>
    Private Sub mnuSLE_Click(sender As Object, e As EventArgs) Handles mnuSLE.Click
        startFormat = True


        applyFormattingToSelectedCells()
        startFormat = False
    End Sub

    Private Sub chkHF_CheckedChanged(sender As Object, e As EventArgs) Handles chkHF.CheckedChanged
        MainDocOn()
    End Sub

    Private Sub chkTF_CheckedChanged(sender As Object, e As EventArgs) Handles chkTF.CheckedChanged
        MainDocOn()
    End Sub

    Private Sub chkFootnotes_CheckedChanged(sender As Object, e As EventArgs) Handles chkFootnotes.CheckedChanged
        MainDocOn()

    End Sub


    ''' <summary>
    ''' Keeps at least one scope box checked: when header/footer, text frames and footnotes are all
    ''' off, chkMD is forced on. chkMD is not in the test because it is the one being forced. If the
    ''' user unchecks chkMD while the other three are off, its handler calls this and it is checked
    ''' again. That second change raises CheckedChanged once more, but setting True on an already
    ''' checked box raises nothing, so the chain stops there.
    ''' </summary>
    Sub MainDocOn()
        If (Me.chkHF.Checked = False And Me.chkTF.Checked = False And Me.chkFootnotes.Checked = False) Then
            Me.chkMD.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Menu version of the rule above. Here mnuMD is part of the test, so the three items are
    ''' checked after the click has changed them, and Main Document is restored only when all three
    ''' end up off.
    ''' </summary>
    Sub MainDocOnMenu()
        If (Me.mnuHAF.Checked = False And Me.mnuTF.Checked = False And Me.mnuMD.Checked = False) Then
            Me.mnuMD.Checked = True
        End If


    End Sub

    Private Sub chkMD_CheckedChanged(sender As Object, e As EventArgs) Handles chkMD.CheckedChanged
        MainDocOn()
    End Sub

    Private Sub mnuMD_Click(sender As Object, e As EventArgs) Handles mnuMD.Click
        startFormat = True


        MainDocOnMenu()


        applyFormattingToSelectedCells()
        startFormat = False
    End Sub

    ''' <summary>
    ''' DoWork runs on a background thread, not the UI thread. Anything fileOpenProcess does to
    ''' controls must not assume it is on the form's thread.
    ''' </summary>
    Private Sub My_BgWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles My_BgWorker.DoWork
        fileOpenProcess()

    End Sub

    ''' <summary>
    ''' Leaving the formatting grid resets the shared RemoveSelected flag.
    ''' </summary>
    Private Sub tblFormatting_Leave(sender As Object, e As EventArgs) Handles tblFormatting.Leave
        RemoveSelected = False

    End Sub

    ''' <summary>
    ''' Checking "empty" asks for confirmation. On OK the replace text is erased, its box and both
    ''' replace format groups are disabled, and the first options tab is shown. On Cancel the box is
    ''' unchecked again, which raises this event once more and runs the Else branch. The erased
    ''' replace text is not restored when the box is unchecked later.
    ''' </summary>
    Private Sub chkEmpty_CheckedChanged(sender As Object, e As EventArgs) Handles chkEmpty.CheckedChanged
        If Me.chkEmpty.Checked = True Then
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67), lstAlertBox.Items(66)})
            If MessageBox.Show(Me.lstAlertBox.Items(18), Me.chkEmpty.Text, MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
                Me.txtReplaceWord.Text = ""
                Me.txtReplaceWord.Enabled = False
                Me.txtFindWord.Focus()
                Me.grpReplaceFont.Enabled = False
                Me.grpReplaceFormat.Enabled = False
                Me.tabOptions.SelectedIndex = 0
            Else
                Me.chkEmpty.Checked = False
                Exit Sub
            End If
        Else
            Me.txtReplaceWord.Enabled = True
            Me.txtReplaceWord.Focus()
            Me.grpReplaceFont.Enabled = True
            Me.grpReplaceFormat.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Shows the next-step Add Words button only once at least one file is listed, and hides the
    ''' tlbPointer0 hint at that moment. Emptying the list later hides Add Words but does not show
    ''' the pointer again.
    ''' </summary>
    Sub showNextStepAddWords()
        If Me.lstFiles.Items.Count = 0 Then
            Me.tlbAddWords.Visible = False
        Else
            Me.tlbAddWords.Visible = True
            Me.tlbPointer0.Visible = False
        End If
    End Sub
    Private Sub tlbAddFiles_Click(sender As Object, e As EventArgs) Handles tlbAddFiles.Click
        AddFilesToList()
    End Sub

    Private Sub tlbAddFolder_Click(sender As Object, e As EventArgs) Handles tlbAddFolder.Click
        AddFolderToList()
    End Sub

    ''' <summary>
    ''' Both guards stop with a message before panelOption is set, so frmOption is never opened in
    ''' removal mode for an empty list or an empty selection.
    ''' </summary>
    Private Sub tlbRemoveSelected_Click(sender As Object, e As EventArgs) Handles tlbRemoveSelected.Click


        If Me.lstFiles.Items.Count = 0 Then
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
            MsgBox(Me.lstAlertBox.Items(34), MsgBoxStyle.OkOnly, Me.lstAlertBox.Items(61))
            Exit Sub
        End If

        If Me.lstFiles.SelectedItems.Count = 0 Then
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
            MsgBox(Me.lstAlertBox.Items(53), MsgBoxStyle.Exclamation, Me.lstAlertBox.Items(61))
            Exit Sub
        End If

        ' panelOption must be set before ShowDialog because frmOption reads it to choose its
        ' panel. The status lines after ShowDialog run only once that modal dialog has closed.
        panelOption = "removingFiles"
        frmOption.Text = Me.lstAlertBox.Items(46)
        frmOption.ShowDialog()

        frmOption.Update()
        frmOption.lblStatusPro.Text = Me.lstAlertBox.Items(46) & vbNewLine & Me.lstAlertBox.Items(22)
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' After confirmation, clears the visible file list together with its three companion lists so
    ''' they stay in step.
    ''' </summary>
    Private Sub tlbEmptyList_Click(sender As Object, e As EventArgs) Handles tlbEmptyList.Click
        If Me.lstFiles.Items.Count > 0 Then
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(64), lstAlertBox.Items(65)})
            If MsgBox(Me.lstAlertBox.Items(7), MsgBoxStyle.YesNo, Me.lstAlertBox.Items(61)) = MsgBoxResult.Yes Then
                Me.lstFiles.Items.Clear()
                Me.lstFilesLog.Items.Clear()
                Me.lstOriginalBackup.Items.Clear()
                Me.lstTemp.Items.Clear()
            End If
        Else
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
            MsgBox(Me.lstAlertBox.Items(34), MsgBoxStyle.OkOnly, Me.lstAlertBox.Items(62))
        End If

        ' Runs on every path, so the count label is refreshed even after a decline or when the
        ' list was already empty. After clearing it reads the prefix text followed by 0.
        Me.lblFiles.Text = Me.lstAlertBox.Items(57) & Me.lstFiles.Items.Count

    End Sub

    ''' <summary>
    ''' Opens frmOption in word-loading mode. The import menu items reach this through PerformClick
    ''' after choosing the target list.
    ''' </summary>
    Private Sub tlbLoadWords_Click(sender As Object, e As EventArgs) Handles tlbLoadWords.Click
        panelOption = "loadWords"
        frmOption.ShowDialog()

    End Sub

    Private Sub tlbAddSet_Click(sender As Object, e As EventArgs) Handles tlbAddSet.Click
        addToList()
    End Sub

    Private Sub ToolStripMenuItem54_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem54.Click
        Me.tabOptions.SelectedIndex = 1


    End Sub

    ''' <summary>
    ''' Acts on the options tab that is showing: tab 1 resets the find formatting and tab 2 resets
    ''' the replace formatting, each after an OK/Cancel prompt. Any other tab does nothing. Both
    ''' reset fonts to "Default Font" and size "Auto" with black text. The replace side also clears
    ''' Normal Text and resets the background to white.
    ''' </summary>
    Private Sub RemoveFindFormattingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveFindFormattingToolStripMenuItem.Click
        If tabOptions.SelectedIndex = 1 Then
            If MsgBox(Me.lstAlertBox.Items(1), MsgBoxStyle.OkCancel, Me.lstAlertBox.Items(62)) = MsgBoxResult.Ok Then
                Me.chkFBold.Checked = False
                Me.chkFItalic.Checked = False
                Me.chkFUnder.Checked = False
                Me.chkFSub.Checked = False
                Me.chkFSup.Checked = False
                Me.chkFDblStr.Checked = False
                Me.chkFStr.Checked = False
                Me.chkFSmall.Checked = False
                Me.chkFAll.Checked = False
                Me.chkFHidden.Checked = False
                Me.chkFindInHighlight.Checked = False
                Me.chkFShadow.Checked = False
                Me.chkFOutline.Checked = False
                Me.chkFEmboss.Checked = False
                Me.chkFEngrave.Checked = False

                Me.cmbFontNameFind.Text = "Default Font"
                Me.cmbFontSizeFind.Text = "Auto"
                Me.txtFColor.SelectedColor = Color.Black

            End If
        ElseIf tabOptions.SelectedIndex = 2 Then
            If MsgBox(Me.lstAlertBox.Items(49), MsgBoxStyle.OkCancel, Me.lstAlertBox.Items(62)) = MsgBoxResult.Ok Then
                Me.chkRBold.Checked = False
                Me.chkRItalic.Checked = False
                Me.chkRUnder.Checked = False
                Me.chkRSub.Checked = False
                Me.chkRSup.Checked = False
                Me.chkRDblStr.Checked = False
                Me.chkRStr.Checked = False
                Me.chkRSmall.Checked = False
                Me.chkRAll.Checked = False
                Me.chkRHidden.Checked = False
                Me.chkNormalText.Checked = False
                Me.chkRShadow.Checked = False
                Me.chkROutline.Checked = False
                Me.chkREmboss.Checked = False
                Me.chkREngrave.Checked = False
                Me.cmbFontNameReplace.Text = "Default Font"
                Me.cmbFontSizeReplace.Text = "Auto"

                Me.txtRColor.SelectedColor = Color.Black
                Me.bckRColor.SelectedColor = Color.White
            End If
        End If

    End Sub

    Private Sub ToolStripMenuItem55_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem55.Click
        Me.tabOptions.SelectedIndex = 2
    End Sub

    Private Sub ToolStripMenuItem56_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem56.Click

        ' Delegates through PerformClick, so which formatting gets cleared depends on the options
        ' tab selected at that moment.
        Me.RemoveFindFormattingToolStripMenuItem.PerformClick()

    End Sub

    Private Sub btnAddSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSet.Click
        addToList()

    End Sub
    ''' <summary>
    ''' Keeps a comma-separated list of option names in labelMain. Checking appends the name, so
    ''' "Match case" plus "Whole word" gives "Match case, Whole word". Unchecking removes it by
    ''' position: the leading "X, " is cut, a sole "X" leaves "", a middle ", X, " becomes ", ", and
    ''' a trailing ", X" becomes ", ", which the EndsWith step then trims. So "A, B, C" without B
    ''' gives "A, C", and "A, C" without C gives "A".
    ''' </summary>
    Public Sub addOptions(chkBox As CheckBox, addText As String, labelMain As Label)
        'these are checkboxes and labels that are add word options to the label
        If chkBox.Checked = True Then
            If labelMain.Text.Length = 0 Then
                labelMain.Text = addText

            ElseIf labelMain.Text.Length > 0 Then
                labelMain.Text = labelMain.Text & ", " & addText

            End If
        Else
            If labelMain.Text.StartsWith(addText & ", ") = True Then
                labelMain.Text = labelMain.Text.Replace(addText & ", ", "")
            ElseIf labelMain.Text.StartsWith(addText) = True Then
                labelMain.Text = labelMain.Text.Replace(addText, "")

            ElseIf labelMain.Text.Contains(", " + addText + ", ") Then
                labelMain.Text = labelMain.Text.Replace(", " + addText + ", ", ", ")
            ElseIf labelMain.Text.Contains(", " + addText) Then

                labelMain.Text = labelMain.Text.Replace(", " + addText, ", ")
            End If
            If labelMain.Text.EndsWith(", ") Then
                labelMain.Text = Mid(labelMain.Text, 1, Len(labelMain.Text) - 2)
            End If
        End If
        ' Every caption is refreshed from its own label, whichever label was passed in.
        ' lblRepFormatCap follows lblReplaceOptions.
        If Me.lblFindOptions.Text.Length > 0 Then
            Me.lblFindOptCap.Visible = True

        Else
            Me.lblFindOptCap.Visible = False
        End If
        If Me.lblFindFormats.Text.Length > 0 Then
            Me.lblFindFormatCap.Visible = True

        Else
            Me.lblFindFormatCap.Visible = False
        End If
        If Me.lblReplaceOptions.Text.Length > 0 Then
            Me.lblRepFormatCap.Visible = True
        Else
            Me.lblRepFormatCap.Visible = False
        End If
    End Sub

    Private Sub chkOneMW_CheckedChanged(sender As Object, e As EventArgs) Handles chkOneMW.CheckedChanged
        'this handles the find options part of the user marred section
        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        ' The checkbox's own caption is the name stored in and removed from the options label, so
        ' the add and remove texts always match.
        addOptions(chk, chk.Text, lblFindOptions)
    End Sub

    Private Sub chkOneMC_CheckedChanged(sender As Object, e As EventArgs) Handles chkOneMC.CheckedChanged
        'this handles the find options part of the user marred section
        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        ' Same as above, with this checkbox's caption as the option name in the find options
        ' label.
        addOptions(chk, chk.Text, lblFindOptions)
    End Sub

End Class
