' Keeps the find and replace option checkboxes consistent, and builds filtered views of the file
' list from a stored backup. Each checkbox handler first applies an exclusion rule through chkOff,
' chkOffOn or an inline three-way group. It then passes the box, its caption and its section's
' label to addOptions. Clearing a box raises that box's own handler, so the rules cascade. Toolbar
' handlers check list state, set the shared panelOption string and open frmOption modally, while
' the two filter methods rebuild lstFiles from lstOriginalBackup and keep lstTemp as a snapshot
' for when nothing matches.
Imports System.IO
Imports Microsoft.Win32
Imports System.Management
Imports ComponentFactory.Krypton.Toolkit
Imports Newtonsoft.Json

Partial Public Class frmMain
   Inherits Form

   ''' <summary>
   ''' Makes chkWildCard, chkSLE and chkFAWE a group in which at most one box is checked, and
   ''' disables chkOneMC and chkOneMW while any of them is checked. Setting offOne or offTwo to
   ''' False raises their handlers, which call back here with that box unchecked. Because chkBox is
   ''' still checked at that point, the Else test fails and the two boxes stay disabled. The two
   ''' boxes are enabled again only when the last of the three is unchecked, since only then do both
   ''' others read False.
   ''' </summary>
   Public Sub chkOff(ByVal chkBox As CheckBox, ByVal offOne As CheckBox, ByVal offTwo As CheckBox)
      If chkBox.Checked = True Then
         chkOneMC.Checked = False
         chkOneMW.Checked = False
         chkOneMC.Enabled = False
         chkOneMW.Enabled = False
         offOne.Checked = False
         offTwo.Checked = False
      Else
         If offOne.Checked = False And offTwo.Checked = False Then
            chkOneMC.Enabled = True
            chkOneMW.Enabled = True
         End If
      End If
   End Sub
   Private Sub chkWildCard_CheckedChanged(sender As Object, e As EventArgs) Handles chkWildCard.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      ' The exclusion runs before addOptions. Any box it clears has therefore already gone through
      ' its own handler, including its addOptions call, before this box's caption is passed on.
      chkOff(sen, chkSLE, chkFAWE)
      Call addOptions(sen, sen.Text, lblFindOptions)
   End Sub
   Private Sub chkSLE_CheckedChanged(sender As Object, e As EventArgs) Handles chkSLE.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOff(sen, chkWildCard, chkFAWE)
      Call addOptions(sen, sen.Text, lblFindOptions)
   End Sub
   Private Sub chkFAWE_CheckedChanged(sender As Object, e As EventArgs) Handles chkFAWE.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOff(sen, chkSLE, chkWildCard)
      Call addOptions(sen, sen.Text, lblFindOptions)
   End Sub
   ''' <summary>
   ''' Bold, italic, underline, hidden, outline and find-in-highlight have no partner, so their
   ''' handlers only forward the change to addOptions with lblFindFormats.
   ''' </summary>
   Private Sub chkFBold_CheckedChanged(sender As Object, e As EventArgs) Handles chkFBold.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFItalic_CheckedChanged(sender As Object, e As EventArgs) Handles chkFItalic.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFUnder_CheckedChanged(sender As Object, e As EventArgs) Handles chkFUnder.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFStr_CheckedChanged(sender As Object, e As EventArgs) Handles chkFStr.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      ' On the find side, chkFStr pairs with chkFDblStr, chkFSub with chkFSup, and chkFSmall with
      ' chkFAll. The partner is cleared, and its own handler run, before addOptions sees this box.
      chkOffOn(sen, chkFDblStr)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFSub_CheckedChanged(sender As Object, e As EventArgs) Handles chkFSub.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkFSup)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFSup_CheckedChanged(sender As Object, e As EventArgs) Handles chkFSup.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkFSub)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFDblStr_CheckedChanged(sender As Object, e As EventArgs) Handles chkFDblStr.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkFStr)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFHidden_CheckedChanged(sender As Object, e As EventArgs) Handles chkFHidden.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFindInHighlight_CheckedChanged(sender As Object, e As EventArgs) Handles chkFindInHighlight.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFSmall_CheckedChanged(sender As Object, e As EventArgs) Handles chkFSmall.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkFAll)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkFAll.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkFSmall)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   ''' <summary>
   ''' Shadow, emboss and engrave form a three-way exclusive group that is written inline rather
   ''' than through chkOffOn. Here addOptions runs before the other two are cleared, which is the
   ''' reverse of the paired handlers. Clearing them raises their handlers with Checked False, so
   ''' their own If blocks are skipped and the chain stops after one level.
   ''' </summary>
   Private Sub chkFShadow_CheckedChanged(sender As Object, e As EventArgs) Handles chkFShadow.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblFindFormats)
      If chkFShadow.Checked = True Then
         chkFEngrave.Checked = False
         chkFEmboss.Checked = False
      End If
   End Sub
   ''' <summary>
   ''' Clears partner only when chkBox is checked, and unchecking leaves it alone. Each pair stays
   ''' exclusive because both of its handlers call this with the roles swapped.
   ''' </summary>
   Public Sub chkOffOn(ByVal chkBox As CheckBox, ByVal partner As CheckBox)
      If chkBox.Checked Then
         partner.Checked = False
      End If
   End Sub
   Private Sub chkFOutline_CheckedChanged(sender As Object, e As EventArgs) Handles chkFOutline.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblFindFormats)
   End Sub
   Private Sub chkFEmboss_CheckedChanged(sender As Object, e As EventArgs) Handles chkFEmboss.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblFindFormats)
      If chkFEmboss.Checked = True Then
         chkFShadow.Checked = False
         chkFEngrave.Checked = False
      End If
   End Sub
   Private Sub chkFEngrave_CheckedChanged(sender As Object, e As EventArgs) Handles chkFEngrave.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblFindFormats)
      If chkFEngrave.Checked = True Then
         chkFShadow.Checked = False
         chkFEmboss.Checked = False
      End If
   End Sub
   ''' <summary>
   ''' Only the find-format label copies its text into a tooltip; lblFindOptions and
   ''' lblReplaceOptions get no such handler here.
   ''' </summary>
   Private Sub lblFindFormats_TextChanged(sender As Object, e As EventArgs) Handles lblFindFormats.TextChanged
      ToolTip1.SetToolTip(lblFindFormats, lblFindFormats.Text)
   End Sub
   ''' <summary>
   ''' The replace handlers repeat the find-format rules on the chkR boxes and report to
   ''' lblReplaceOptions. chkNormalText has no exclusion and does not clear any format box.
   ''' </summary>
   Private Sub chkRStr_CheckedChanged(sender As Object, e As EventArgs) Handles chkRStr.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkRDblStr)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkNormalText_CheckedChanged(sender As Object, e As EventArgs) Handles chkNormalText.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkRBold_CheckedChanged(sender As Object, e As EventArgs) Handles chkRBold.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkRItalic_CheckedChanged(sender As Object, e As EventArgs) Handles chkRItalic.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkRUnder_CheckedChanged(sender As Object, e As EventArgs) Handles chkRUnder.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkRDblStr_CheckedChanged(sender As Object, e As EventArgs) Handles chkRDblStr.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkRStr)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkRHidden_CheckedChanged(sender As Object, e As EventArgs) Handles chkRHidden.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkRSub_CheckedChanged(sender As Object, e As EventArgs) Handles chkRSub.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkRSup)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkRSup_CheckedChanged(sender As Object, e As EventArgs) Handles chkRSup.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkRSub)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   ''' <summary>
   ''' Applies the same three-way rule as chkFShadow to the replace-side shadow, emboss and engrave
   ''' boxes.
   ''' </summary>
   Private Sub chkRShadow_CheckedChanged(sender As Object, e As EventArgs) Handles chkRShadow.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
      If chkRShadow.Checked = True Then
         chkREmboss.Checked = False
         chkREngrave.Checked = False
      End If
   End Sub
   Private Sub chkRSmall_CheckedChanged(sender As Object, e As EventArgs) Handles chkRSmall.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkRAll)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkRAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkRAll.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      chkOffOn(sen, chkRSmall)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkREngrave_CheckedChanged(sender As Object, e As EventArgs) Handles chkREngrave.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
      If chkREngrave.Checked = True Then
         chkRShadow.Checked = False
         chkREmboss.Checked = False
      End If
   End Sub
   Private Sub chkROutline_CheckedChanged(sender As Object, e As EventArgs) Handles chkROutline.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
   End Sub
   Private Sub chkREmboss_CheckedChanged(sender As Object, e As EventArgs) Handles chkREmboss.CheckedChanged
      Dim sen As CheckBox = DirectCast(sender, CheckBox)
      Call addOptions(sen, sen.Text, lblReplaceOptions)
      If chkREmboss.Checked = True Then
         chkRShadow.Checked = False
         chkREngrave.Checked = False
      End If
   End Sub
   Private Sub tlbSaveWords_Click(sender As Object, e As EventArgs) _
   Handles tlbSaveWords.Click
      saveAllWords()
   End Sub
   Private Sub tlbLogFile_Click(sender As Object, e As EventArgs) _
   Handles tlbLogFile.Click
      readyLogShow()
   End Sub
   ''' <summary>
   ''' Refills frmLog from scratch on each call. Both of its lists are cleared, but only lstFilesLog
   ''' is repopulated, from this form's lstFilesLog. createLogFilesWordEntry runs first when
   ''' frmOption.chkLogFile is checked, so any entries it adds are copied across too. Each copied
   ''' item keeps its Name as key and its Text, with image index 0, and its subitems are not copied.
   ''' ShowDialog blocks until the log window closes.
   ''' </summary>
   Public Sub readyLogShow()
      With frmLog
         .lstFilesLog.Items.Clear()
         .lstStatusLog.Rows.Clear()
         If frmOption.chkLogFile.Checked = True Then
            createLogFilesWordEntry()
         End If
         For Each logItem As ListViewItem In lstFilesLog.Items
            frmLog.lstFilesLog.Items.Add(logItem.Name, logItem.Text, 0)
         Next
         .ShowDialog()
      End With
   End Sub
   Private Sub tlbStart_Click(ByVal sender As System.Object, ByVal _
               e As System.EventArgs) Handles tlbStart.Click
      ' Two preconditions are checked in order: lstFinalFiles must have items, or else tab 0 is
      ' shown; then lstStatusLog must have rows, or else tab 1 is shown. Each failure shows a
      ' message built from lstAlertBox entries and returns before any state is cleared.
      If lstFinalFiles.Items.Count = 0 Then
         ' MessageBoxPatcher.PatchMsgBox is called with lstAlertBox.Items(67) right before each
         ' MsgBox in this file.
         MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67).ToString})
         MsgBox(lstAlertBox.Items(3), MsgBoxStyle.Exclamation + _
                MsgBoxStyle.OkOnly, lstAlertBox.Items(63))
         tabMain.SelectedIndex = 0
         Exit Sub
      End If
      If Me.lstStatusLog.RowCount = 0 Then
         MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67).ToString})
         MsgBox(lstAlertBox.Items(19), MsgBoxStyle.Exclamation + _
                MsgBoxStyle.OkOnly, lstAlertBox.Items(63))
         tabMain.SelectedIndex = 1
         Exit Sub
      End If
      ' The previous run's log lists and logArray are cleared only after both checks pass.
      ' Array.Clear resets each element to its default value and keeps the array's length.
      lstFilesLog.Items.Clear()
      frmLog.lstFilesLog.Items.Clear()
      panelFormat.Visible = False
      Array.Clear(logArray, 0, logArray.Length)
      ' panelOption is shared state that is set just before every frmOption.ShowDialog in this
      ' file. Each action writes its own value ("start", "loadProjectWords", "filteringListExt" or
      ' "filteringListFM") before the dialog opens.
      panelOption = "start"
      frmOption.ShowDialog()
      ' ShowDialog is modal, so Update runs only after frmOption has closed.
      frmOption.Update()
   End Sub
   Private Sub tlbImportWordsOnly_Click(ByVal sender As System.Object, ByVal _
               e As System.EventArgs) Handles tlbImportWordsOnly.Click
      ' Both import buttons use the same panelOption value. They differ only in which frmOption
      ' radio button is checked beforehand: optWordOnly here and optWordAll in the next handler.
      panelOption = "loadProjectWords"
      frmOption.optWordOnly.Checked = True
      frmOption.ShowDialog()
   End Sub
   Private Sub tlbImportWordsWithFormat_Click(ByVal sender As System.Object, ByVal _
               e As System.EventArgs) Handles tlbImportWordsWithFormat.Click
      panelOption = "loadProjectWords"
      frmOption.optWordAll.Checked = True
      frmOption.ShowDialog()
   End Sub
   ''' <summary>
   ''' Keeps only the lstFiles items whose extension equals filterWith exactly. Path.GetExtension
   ''' includes the dot and the comparison is case-sensitive, so ".docx" keeps "a.docx" but removes
   ''' "b.DOCX" and "c.doc". Unlike the methods below, this works on the current lstFiles rather
   ''' than lstOriginalBackup, and it keeps no snapshot. On Error Resume Next lets the loop continue
   ''' past any error, and frmOption is closed at the end.
   ''' </summary>
   Public Sub filterFile(ByVal filterWith As String, ByVal progressLabel As Label)
      On Error Resume Next
      ' BeginUpdate and EndUpdate bracket the loop so the list is not redrawn for each removal.
      ' DoEvents inside the loop still lets the window repaint and handle input.
      Me.lstFiles.BeginUpdate()
      For Each item As ListViewItem In Me.lstFiles.Items
         If filterWith <> Path.GetExtension(item.Text) Then
            item.Remove()
         Else
            progressLabel.Text = lstAlertBox.Items(71).ToString & vbNewLine & item.Text
         End If
         Application.DoEvents()
      Next
      lstFiles.EndUpdate()
      frmOption.Close()
   End Sub
   Private Sub tlbFilterFileExt_Click(ByVal sender As System.Object, ByVal _
               e As System.EventArgs) Handles tlbFilterFileExt.Click
      ' Extension and name filtering are gated first on IsRegistered and then on lstFiles having
      ' items. Either failure shows a message and returns before panelOption is set.
      If IsRegistered = False Then
         MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
         MsgBox(lstAlertBox.Items(24), MsgBoxStyle.Exclamation + _
                MsgBoxStyle.OkOnly, lstAlertBox.Items(61))
         Exit Sub
      End If
      If lstFiles.Items.Count = 0 Then
         MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
         MsgBox(lstAlertBox.Items(34), MsgBoxStyle.OkOnly, lstAlertBox.Items(61))
         Exit Sub
      End If
      panelOption = "filteringListExt"
      frmOption.ShowDialog()
   End Sub
   Private Sub tlbFilterFileNames_Click(ByVal sender As System.Object, ByVal _
               e As System.EventArgs) Handles tlbFilterFileNames.Click
      If IsRegistered = False Then
         MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
         MsgBox(lstAlertBox.Items(24), MsgBoxStyle.Exclamation + _
                MsgBoxStyle.OkOnly, lstAlertBox.Items(61))
         Exit Sub
      End If
      If lstFiles.Items.Count = 0 Then
         MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
         MsgBox(lstAlertBox.Items(34), MsgBoxStyle.OkOnly, lstAlertBox.Items(61))
         Exit Sub
      End If
      panelOption = "filteringListFM"
      frmOption.ShowDialog()
   End Sub
   ''' <summary>
   ''' Appends clones of sourceList's items to targetList without clearing it, so callers clear the
   ''' target first.
   ''' </summary>
   Private Sub CopyListView(ByVal sourceList As ListView, ByVal targetList As ListView)
      Dim itm, itm2 As ListViewItem
      For Each itm In sourceList.Items
         itm2 = DirectCast(itm.Clone, ListViewItem)
         For Each lvsi As ListViewItem.ListViewSubItem In itm.SubItems
            itm2.SubItems.Add(New ListViewItem.ListViewSubItem(itm2, lvsi.Text, lvsi.ForeColor, lvsi.BackColor, lvsi.Font))
         Next
         targetList.Items.Add(itm2)
      Next
   End Sub
   ''' <summary>
   ''' Keeps only the files in lstOriginalBackup whose extension appears in extensionList. It always
   ''' starts from the full backup rather than the current lstFiles, so a second filter replaces the
   ''' first instead of narrowing it.
   ''' </summary>
   Public Sub filterListAsExtension(ByVal labelProgress As Label, ByVal extensionList As String)
      Try
         stopProcess = False
         statusBar.Visible = True
         ' The maximum is one less than the backup count because statusBar.Value is set from
         ' item.Index, which starts at 0. With 50 files the maximum is 49, and the last item sets
         ' the value to 49.
         statusBar.Maximum = lstOriginalBackup.Items.Count - 1
         Application.DoEvents()
         ' lstTemp captures the list as it was before filtering, so that a filter with no matches
         ' can put it back.
         lstTemp.Items.Clear()
         CopyListView(lstFiles, lstTemp)
         lstFiles.Items.Clear()
         Dim extensionName As String
         For Each item As ListViewItem In lstOriginalBackup.Items
            ' Because of ToLower, entries in extensionList must be lower case to match. For
            ' example, "Report.DOCX" yields ".docx/".
            extensionName = Path.GetExtension(item.Text).ToLower & "/"
            ' extensionList is a list of extensions, each ending in "/", such as ".docx/.doc/".
            ' Adding "/" to the file's extension stops a prefix match: ".doc/" is found in that
            ' list, but a ".doc" file is not matched by ".docx/" alone.
            If extensionList.Contains(extensionName) Then
               lstFiles.Items.Add(item.Clone)
               labelProgress.Text = lstAlertBox.Items(71).ToString & vbNewLine & item.Text
               lblStatus.Text = item.Text
            End If
            ' stopProcess is reset to False at the start and checked after each item has been
            ' tested and possibly added. Stopping therefore keeps the matches found so far, and
            ' lstTemp is restored only if nothing matched.
            If stopProcess Then
               Exit For
            End If
            statusBar.Value = item.Index
            Application.DoEvents()
         Next
         ' If no file matched, the user is told and the previous list is copied back from lstTemp.
         ' tlbRevertList is still enabled afterwards.
         If lstFiles.Items.Count = 0 Then
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
            MsgBox(lstAlertBox.Items(23), MsgBoxStyle.Exclamation + _
                   MsgBoxStyle.OkOnly, lstAlertBox.Items(61))
            CopyListView(lstTemp, lstFiles)
         End If
         tlbRevertList.Enabled = True
      Catch ex As Exception
         MsgBox(ex.ToString)
      Finally
         ' These steps run whether the filter finished, stopped or threw. The dialog closes, the
         ' bar hides and the count label matches the final lstFiles.
         frmOption.Close()
         statusBar.Visible = False
         lblFiles.Text = lstAlertBox.Items(57) & lstFiles.Items.Count
         lblStatus.Text = ""
      End Try
   End Sub
   Private Sub tlbRevertList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles tlbRevertList.Click
      ' Reverting is gated on IsRegistered. It replaces lstFiles with the full backup and disables
      ' the button until the next filter enables it again.
      If IsRegistered = False Then
         MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
         MsgBox(lstAlertBox.Items(24), MsgBoxStyle.Exclamation + _
                MsgBoxStyle.OkOnly, lstAlertBox.Items(61))
         Exit Sub
      End If
      lstFiles.Items.Clear()
      CopyListView(lstOriginalBackup, lstFiles)
      tlbRevertList.Enabled = False
      lblFiles.Text = lstAlertBox.Items(57) & lstFiles.Items.Count
      lblStatus.Text = ""
   End Sub
   ''' <summary>
   ''' Filters lstOriginalBackup into lstFiles by each file name without its extension, using four
   ''' modes chosen by the flags. With numbers and contains set, customText "only" keeps names that
   ''' IsNumeric accepts as a whole, such as "2024", and any other customText keeps names with at
   ''' least one digit, such as "scan3". With numbers set and contains clear, names with no digit
   ''' are kept. With numbers clear, contains decides whether names must or must not contain
   ''' customText, using a case-sensitive match.
   ''' </summary>
   Public Sub filterListAsFileName(ByVal labelProgress As Label, _
                               ByVal contains As Boolean, ByVal numbers As Boolean, ByVal customText As String)
      Try
         stopProcess = False
         statusBar.Visible = True
         statusBar.Maximum = lstOriginalBackup.Items.Count - 1
         Application.DoEvents()
         lstTemp.Items.Clear()
         CopyListView(lstFiles, lstTemp)
         lstFiles.Items.Clear()
         Dim itemName As String
         For Each item As ListViewItem In lstOriginalBackup.Items
            itemName = Path.GetFileNameWithoutExtension(item.Text)
            If numbers = True Then
               If contains = True Then
                  ' In this branch customText acts as a sub-mode flag rather than as text to
                  ' search for.
                  If customText = "only" Then
                     If IsNumeric(itemName) Then
                        lstFiles.Items.Add(item.Clone)
                        labelProgress.Text = lstAlertBox.Items(43) & _
                           vbNewLine & item.Text
                        lblStatus.Text = item.Text
                     End If
                     If stopProcess Then
                        Exit For
                     End If
                     statusBar.Value = item.Index
                     Application.DoEvents()
                  Else
                     ' The Exit For after the first digit adds each file at most once, however
                     ' many digits its name has.
                     For Each value As Char In itemName
                        If IsNumeric(value) Then
                           lstFiles.Items.Add(item.Clone)
                           labelProgress.Text = lstAlertBox.Items(43) & _
                              vbNewLine & item.Text
                           lblStatus.Text = item.Text
                           ' This Exit For leaves only the character loop, so stopProcess is
                           ' checked again after the loop to leave the file loop.
                           If stopProcess Then
                              Exit For
                           End If
                           ' In the digit branches, the progress bar and DoEvents are reached only
                           ' for matching files, so the bar can jump between matches.
                           statusBar.Value = item.Index
                           Application.DoEvents()
                           Exit For
                        End If
                     Next
                     If stopProcess Then
                        Exit For
                     End If
                  End If
               Else
                  Dim hasDigit As Boolean = False
                  For Each value As Char In itemName
                     If IsNumeric(value) = True Then
                        hasDigit = True
                        Exit For
                     End If
                  Next
                  If hasDigit = False Then
                     lstFiles.Items.Add(item.Clone)
                     labelProgress.Text = lstAlertBox.Items(43) & _
                        vbNewLine & item.Text
                     lblStatus.Text = item.Text
                     ' In the no-digit mode, stopProcess is checked only when a file matches.
                     If stopProcess Then
                        Exit For
                     End If
                     statusBar.Value = item.Index
                     Application.DoEvents()
                  End If
               End If
            Else
               If contains = True Then
                  ' String.Contains treats an empty customText as found in every name. An empty
                  ' value therefore keeps every file in this branch and none in the next one,
                  ' where the empty result then restores lstTemp.
                  If itemName.Contains(customText) Then
                     lstFiles.Items.Add(item.Clone)
                     labelProgress.Text = lstAlertBox.Items(43) & _
                        vbNewLine & item.Text
                     lblStatus.Text = item.Text
                  End If
                  If stopProcess Then
                     Exit For
                  End If
                  statusBar.Value = item.Index
                  Application.DoEvents()
               Else
                  If Not itemName.Contains(customText) Then
                     lstFiles.Items.Add(item.Clone)
                     labelProgress.Text = lstAlertBox.Items(43) & _
                        vbNewLine & item.Text
                     lblStatus.Text = item.Text
                  End If
                  If stopProcess Then
                     Exit For
                  End If
                  statusBar.Value = item.Index
                  Application.DoEvents()
               End If
            End If
         Next
         If lstFiles.Items.Count = 0 Then
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67)})
            MsgBox(lstAlertBox.Items(23), MsgBoxStyle.Exclamation + _
                   MsgBoxStyle.OkOnly, lstAlertBox.Items(61))
            CopyListView(lstTemp, lstFiles)
         End If
         tlbRevertList.Enabled = True
      Catch ex As Exception
         MsgBox(ex.ToString)
      Finally
         frmOption.Close()
         statusBar.Visible = False
         lblFiles.Text = lstAlertBox.Items(57) & lstFiles.Items.Count
         lblStatus.Text = ""
      End Try
   End Sub
   Private Sub StartFindReplaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles StartFindReplaceToolStripMenuItem.Click
      ' PerformClick routes the menu command through tlbStart_Click, so it gets the same checks.
      Me.tlbStart.PerformClick()
   End Sub
   Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles ExitToolStripMenuItem.Click
      Me.Close()
   End Sub
   Private Sub tlbHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles tlbHelp.Click
      Process.Start(Help)
   End Sub
   Private Sub tlbQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles tlbQuit.Click
      Me.Close()
   End Sub
   Public Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) _
   Handles Me.Resize
      Try
         ' Columns 0 and 2 are sized as fixed shares of the form width, 31% and 18%; a
         ' 1000-pixel-wide form gives 310 and 180. Column 1 keeps its width. Any exception is
         ' caught and ignored, which leaves the widths as they were.
         lstFiles.Columns(0).Width = Math.Round((Me.Width * 0.31))
         lstFiles.Columns(2).Width = Math.Round((Me.Width * 0.18))
      Catch ex As Exception
      End Try
   End Sub
   Private Sub tlbOpenTarget_Click(sender As Object, e As EventArgs) Handles tlbOpenTarget.Click
      ' Delegates to the click handler of the mnuOpenTarget menu item.
      mnuOpenTarget.PerformClick()
   End Sub
   Private Sub tlbFindFont_Click(sender As Object, e As EventArgs) Handles tlbFindFont.Click
      ' Tab 1 of tabOptions is selected before getFontDetails receives the find-side font name,
      ' size, bold, italic, underline and strikethrough controls.
      tabOptions.SelectedIndex = 1
      getFontDetails(cmbFontNameFind, cmbFontSizeFind, chkFBold, chkFItalic, chkFUnder, chkFStr)
   End Sub
End Class
