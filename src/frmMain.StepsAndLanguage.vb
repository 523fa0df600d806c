' Loads saved find/replace rows into the lstFindReplace grid, removes rows or resets their
' formatting, and moves between three tabs: files at 0, word list at 1 and the final run at 2.
' Guards send the user back to the tab that lacks data. Choosing a language asks for confirmation,
' writes its tag to the registry as defLang and restarts the application. The licence check runs
' on BackgroundWorker2 when the window is shown, and BUY waits on the source field that this
' worker fills. Message texts come by index from lstAlertBox, and every message box is preceded by
' a MessageBoxPatcher.PatchMsgBox call given one text for single-button boxes and two for Yes/No
' boxes.
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Load/Close Form"
    ''' <summary>
    ''' Splits one saved line on "|". Empty fields are kept, so an empty text keeps its place and
    ''' the indexes below line up. Under On Error Resume Next, a field that is
    ''' missing or fails to convert leaves its cell as it was, and the remaining cells still load.
    ''' </summary>
    Private Sub AddWordsFromSavedFiles(ByVal record As String, ByVal rowIndex As Integer, ByVal wordsOnly As Boolean)
        On Error Resume Next
        Dim words() As Object = record.Split(New String() {"|"}, StringSplitOptions.None)
        ' In words-only mode only field 0 (find text) and field 9 (replace text) are read. Fonts
        ' are fixed at Trebuchet MS 9 regular, black on white, and the header/footer, text-frame
        ' and footnote cells copy the current chkHF, chkTF and chkFootnotes settings. A record of
        ' just "cat" fills FindText; words(9) then fails, so ReplaceText keeps its old value.
        If wordsOnly Then
            Dim fnt As String = "Trebuchet MS"
            Dim size As Single = 9
            Dim fntstyle As FontStyle = FontStyle.Regular
            With lstFindReplace.Rows(rowIndex)
                .Cells("FindText").Value = words(0)
                .Cells("FindText").Style.Font = New Font(fnt, size, fntstyle)
                .Cells("FindText").Style.ForeColor = Color.Black
                .Cells("FindText").Style.BackColor = Color.White
                .Cells("TransBG").Value = True
                .Cells("MainDocument").Value = True
                .Cells("HeaderFooter").Value = chkHF.Checked
                .Cells("TextFrame").Value = chkTF.Checked
                .Cells("FootNotes").Value = chkFootnotes.Checked
                .Cells("ReplaceText").Value = words(9)
                .Cells("ReplaceText").Style.Font = New Font(fnt, size, fntstyle)
                .Cells("ReplaceText").Style.ForeColor = Color.Black
                .Cells("ReplaceText").Style.BackColor = Color.White
            End With
        Else

            ' In the full layout, fields 0-5 and 7-8 describe the find side, 9-17 the replace
            ' side, and 18-55 the options, scope flags and second font cells. Field 6 is not read
            ' here.
            Dim fnt As String = CType(words(7), String)
            Dim size As Single = words(8)
            Dim fntstyle As FontStyle = FontStyle.Regular
            With lstFindReplace.Rows(rowIndex)
                ' Style flags are ORed onto Regular. With fields 1 and 3 "True" and fields 2 and 4
                ' "False", the find font becomes Bold Or Underline.
                If CBool(words(1)) Then fntstyle = fntstyle Or FontStyle.Bold '--------------------------1-------------------------
                If CBool(words(2)) Then fntstyle = fntstyle Or FontStyle.Italic '--------------------------2-------------------------
                If CBool(words(3)) Then fntstyle = fntstyle Or FontStyle.Underline '--------------------------3-------------------------
                If CBool(words(4)) Then fntstyle = fntstyle Or FontStyle.Strikeout '--------------------------4-------------------------
                .Cells("FindText").Value = words(0)
                .Cells("FindText").Style.Font = New Font(fnt, size, fntstyle)
                ' Field 5 is a signed ARGB integer; for example "-16777216" gives opaque black.
                .Cells("FindText").Style.ForeColor = Color.FromArgb(words(5)) '--------------------------5-------------------------
                .Cells("FindText").Style.BackColor = Color.White
                .Cells("TransBG").Value = True
                ' These two cells are set again from fields 28 and 29 further down. The values set
                ' here remain only when those later fields are missing or fail to load.
                .Cells("FindFontName").Value = fnt
                .Cells("FindFontSize").Value = size

                ' fnt, size and fntstyle are reused for the replace side. fntstyle must be reset
                ' to Regular so the find flags do not carry over.
                fnt = CType(words(16), String)
                size = words(17)
                fntstyle = FontStyle.Regular


                If CBool(words(10)) Then fntstyle = fntstyle Or FontStyle.Bold '--------------------------10-------------------------
                If CBool(words(11)) Then fntstyle = fntstyle Or FontStyle.Italic '--------------------------11-------------------------
                If CBool(words(12)) Then fntstyle = fntstyle Or FontStyle.Underline '--------------------------12-------------------------
                If CBool(words(13)) Then fntstyle = fntstyle Or FontStyle.Strikeout '--------------------------13-------------------------
                .Cells("ReplaceText").Value = words(9)
                .Cells("ReplaceText").Style.Font = New Font(fnt, size, fntstyle)
                ' Field 14 is the replace text's ARGB colour and is read the same way as field 5.
                .Cells("ReplaceText").Style.ForeColor = Color.FromArgb(words(14)) '--------------------------14-------------------------

                ' From field 18 onward, fields map one to one onto option cells. CBool turns the
                ' saved "True"/"False" text into the checkbox value.
                .Cells("MatchCase").Value = CBool(words(18))
                .Cells("MatchWhole").Value = CBool(words(19))
                .Cells("Wildcard").Value = CBool(words(20))
                .Cells("FindStrike").Value = CBool(words(21))
                .Cells("FindDoubleStrike").Value = CBool(words(22))
                .Cells("FindHidden").Value = CBool(words(23))
                .Cells("FindSmallCaps").Value = CBool(words(24))
                .Cells("FindAllCaps").Value = CBool(words(25))
                .Cells("FindSubscript").Value = CBool(words(26))
                .Cells("FindSuperscript").Value = CBool(words(27))
                .Cells("FindFontName").Value = words(28)
                .Cells("FindFontSize").Value = words(29)
                ' Extra (field 30) is stored as read, without conversion.
                .Cells("Extra").Value = words(30)


                .Cells("ReplaceDoubleStrike").Value = CBool(words(31))
                .Cells("ReplaceSubs").Value = CBool(words(32))
                .Cells("ReplaceSupers").Value = CBool(words(33))
                .Cells("ReplaceSmall").Value = CBool(words(34))
                .Cells("ReplaceAll").Value = CBool(words(35))
                .Cells("ReplaceHidden").Value = CBool(words(36))
                ' These are overwritten at the end from fields 16 and 17, the values used for the
                ' ReplaceText font, so those win whenever they load.
                .Cells("ReplaceFontName").Value = words(37)
                .Cells("ReplaceFontSize").Value = words(38)
                ' Here the scope flags (fields 39-41 and 55) come from the record, unlike the
                ' words-only path, which takes them from the form's checkboxes.
                .Cells("MainDocument").Value = CBool(words(39))
                .Cells("HeaderFooter").Value = CBool(words(40))
                .Cells("TextFrame").Value = CBool(words(41))
                .Cells("SoundLikeEnglish").Value = CBool(words(42))
                .Cells("AllForm").Value = CBool(words(43))
                .Cells("Normalize").Value = CBool(words(44))

                .Cells("FindShadow").Value = CBool(words(45)) '-------------------
                .Cells("FindOutline").Value = CBool(words(46)) '-------------------
                .Cells("FindEmboss").Value = CBool(words(47)) '-------------------
                .Cells("FindEngrave").Value = CBool(words(48)) '-------------------

                .Cells("ReplaceShadow").Value = CBool(words(49)) '-------------------
                .Cells("ReplaceOutline").Value = CBool(words(50)) '-------------------
                .Cells("ReplaceEmboss").Value = CBool(words(51)) '-------------------
                .Cells("ReplaceEngrave").Value = CBool(words(52)) '-------------------

                ' TransBG from field 53 can still be forced to True below when field 15 is "0".
                .Cells("TransBG").Value = CBool(words(53)) '-------------------

                .Cells("Empty").Value = CBool(words(54)) '-------------------

                .Cells("FootNotes").Value = CBool(words(55)) '-------------------



                .Cells("ReplaceFontName").Value = fnt
                .Cells("ReplaceFontSize").Value = size
                ' Field 15 holds the replace background as a colour name. "0" is treated as
                ' transparent: it is shown as white with TransBG set, which overrides field 53.
                If words(15) = "0" Then
                    'convert transpaent color saving with long no. to transparent
                    .Cells("ReplaceText").Style.BackColor = Color.White '--------------------------15-------------------------
                    .Cells("TransBG").Value = True
                Else
                    .Cells("ReplaceText").Style.BackColor = Color.FromName(words(15)) '--------------------------15-------------------------
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' When oDocChk is Nothing, the timer stops itself so the activation happens once, and oWord is
    ''' brought forward. An exception from Activate is ignored, and the timer stays stopped.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If oDocChk Is Nothing Then
                Timer1.Stop()
                oWord.Activate()
            End If
        Catch ex As Exception
            'do nothing
        End Try
    End Sub

#End Region

#Region "Clear word list"
    Private Sub tlbRemoveSelWords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbRemoveSelWords.Click
        'delete selected rows
        If lstFindReplace.Rows.Count = 0 Then
            ' Item 28 is the same empty-list alert used by the clear buttons and moveToFinalTab,
            ' and no rows are touched in that case.
            MessageBoxPatcher.PatchMsgBox(New String() {CStr(lstAlertBox.Items(67))})
            MsgBox(lstAlertBox.Items(28), MsgBoxStyle.OkOnly, lstAlertBox.Items(62))
            Exit Sub
        End If
        panelFormat.Visible = False
        ' Each row with a selected cell is removed once. A removal that throws is skipped and the
        ' loop goes on.
        For Each Row As DataGridViewRow In lstFindReplace.SelectedCells.Cast(Of DataGridViewCell).Select(Function(c) c.OwningRow).Distinct().ToList()
            Try
                lstFindReplace.Rows.Remove(Row)
            Catch ex As Exception

            End Try
        Next
        ' The label shows the prefix text from item 58 followed by the remaining row count.
        lblTotalWord.Text = lstAlertBox.Items(58) & lstFindReplace.Rows.Count
    End Sub
#End Region

#Region "Clear formatting"
    Private Sub tlbClearWords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbClearWords.Click
        'clear word list
        If lstFindReplace.Rows.Count = 0 Then
            MessageBoxPatcher.PatchMsgBox(New String() {CStr(lstAlertBox.Items(67))})
            MsgBox(lstAlertBox.Items(28), MsgBoxStyle.OkOnly, lstAlertBox.Items(62))
            Exit Sub
        End If
        panelFormat.Visible = False
        MessageBoxPatcher.PatchMsgBox(New String() {CStr(lstAlertBox.Items(64)), CStr(lstAlertBox.Items(65))})
        ' Rows are cleared only on Yes; the count label is refreshed either way.
        If MsgBox(lstAlertBox.Items(6), MsgBoxStyle.YesNo, lstAlertBox.Items(62)) = MsgBoxResult.Yes Then
            lstFindReplace.Rows.Clear()
        End If
        lblTotalWord.Text = lstAlertBox.Items(58) & lstFindReplace.Rows.Count
    End Sub

    Private Sub tlbClearFormatting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbClearFormatting.Click
        If lstFindReplace.Rows.Count = 0 Then
            MessageBoxPatcher.PatchMsgBox(New String() {CStr(lstAlertBox.Items(67))})
            MsgBox(lstAlertBox.Items(28), MsgBoxStyle.OkOnly, lstAlertBox.Items(62))
            Exit Sub
        End If
        panelFormat.Visible = False
        MessageBoxPatcher.PatchMsgBox(New String() {CStr(lstAlertBox.Items(64)), CStr(lstAlertBox.Items(65))})
        ' Only the look of each row is reset: Trebuchet MS 9 regular, black on white, the font
        ' name and size cells to match, and each flag listed here to False. Find and replace
        ' texts, match options and scope cells are left unchanged.
        If MsgBox(lstAlertBox.Items(8), MsgBoxStyle.YesNo, lstAlertBox.Items(62)) = MsgBoxResult.Yes Then
            Dim fnt As String = "Trebuchet MS"
            Dim size As Single = 9
            Dim fntstyle As FontStyle = FontStyle.Regular
            For Each r As DataGridViewRow In lstFindReplace.Rows
                r.Cells("FindText").Style.Font = New Font(fnt, size, fntstyle)
                r.Cells("FindText").Style.ForeColor = Color.Black
                r.Cells("FindText").Style.BackColor = Color.White
                r.Cells("FindFontName").Value = fnt
                r.Cells("FindFontSize").Value = size

                r.Cells("ReplaceText").Style.Font = New Font(fnt, size, fntstyle)
                r.Cells("ReplaceText").Style.ForeColor = Color.Black
                r.Cells("ReplaceText").Style.BackColor = Color.White
                r.Cells("ReplaceFontName").Value = fnt
                r.Cells("ReplaceFontSize").Value = size
                ' Loading in words-only mode sets TransBG to True, but clearing sets it to False.
                r.Cells("TransBG").Value = False
                r.Cells("FindinHighlighted").Value = False
                r.Cells("FindDoubleStrike").Value = False
                r.Cells("FindHidden").Value = False
                r.Cells("FindSmallCaps").Value = False
                r.Cells("FindAllCaps").Value = False
                r.Cells("FindSubscript").Value = False
                r.Cells("FindSuperscript").Value = False

                r.Cells("FindShadow").Value = False
                r.Cells("FindOutline").Value = False
                r.Cells("FindEmboss").Value = False
                r.Cells("FindEngrave").Value = False

                r.Cells("ReplaceDoubleStrike").Value = False
                r.Cells("ReplaceSubs").Value = False
                r.Cells("ReplaceSupers").Value = False
                r.Cells("ReplaceSmall").Value = False
                r.Cells("ReplaceAll").Value = False
                r.Cells("ReplaceHidden").Value = False

                r.Cells("ReplaceShadow").Value = False
                r.Cells("ReplaceOutline").Value = False
                r.Cells("ReplaceEmboss").Value = False
                r.Cells("ReplaceEngrave").Value = False

                ' DoEvents after each row keeps the window responsive on long lists.
                Application.DoEvents()
            Next
        End If
    End Sub

    Private Sub mnuEF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEF.Click
        ' startFormat is raised for the two calls below and lowered after them.
        startFormat = True
        MainDocOnMenu()
        applyFormattingToSelectedCells()
        startFormat = False
    End Sub

#End Region

#Region "Show Word Panel"


    Private Sub tlbShowWordPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbShowWordPanel.Click
        ' The show button is disabled while the panel is open and re-enabled by btnCloseTemp, so
        ' the button and the panel stay in step.
        SplitContainer2.Panel1Collapsed = False
        txtFindWord.Focus()
        tlbShowWordPanel.Enabled = False
    End Sub


    Private Sub btnCloseTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTemp.Click
        SplitContainer2.Panel1Collapsed = True
        tlbShowWordPanel.Enabled = True
    End Sub
#End Region

#Region "Main Tab Control"
    Public Sub moveToWordList()
        ' The word-list tab is reached only when lstFiles has at least one file.
        If lstFiles.Items.Count = 0 Then
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67).ToString()})
            MsgBox(lstAlertBox.Items(3), MsgBoxStyle.Exclamation, lstAlertBox.Items(63))
            Exit Sub
        End If
        tabMain.SelectedIndex = 1
    End Sub

    Public Sub moveToFinalTab()
        ' The two guards check files first, then word rows. Each sends the user to the tab that is
        ' missing data and disables the Start menu item.
        If lstFiles.Items.Count = 0 Then
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67).ToString()})
            MsgBox(lstAlertBox.Items(3), MsgBoxStyle.Exclamation, lstAlertBox.Items(63))
            tabMain.SelectedIndex = 0
            StartFindReplaceToolStripMenuItem.Enabled = False
            Return
        End If
        If lstFindReplace.Rows.Count = 0 Then
            MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67).ToString()})
            MsgBox(lstAlertBox.Items(28), MsgBoxStyle.OkOnly, lstAlertBox.Items(62))
            tabMain.SelectedIndex = 1
            StartFindReplaceToolStripMenuItem.Enabled = False
            Return
        End If
        Try
            ' lstFinalFiles is rebuilt from lstFiles on each call. The key is the first sub-item's
            ' text, the shown text is the item text, the image index is 0, and an empty second
            ' column is added.
            lstFinalFiles.Items.Clear()
            Dim fileItem As ListViewItem
            For Each fileItem In lstFiles.Items
                lstFinalFiles.Items.Add(fileItem.SubItems(1).Text, fileItem.Text, 0)
                lstFinalFiles.Items(lstFinalFiles.Items.Count - 1).SubItems.Add("")
            Next


            'final list area
            With lstFindReplace
                lstStatusLog.Rows.Clear()
                ' Setting RowCount creates every row up front so Rows(ctr) exists. Columns 0-41
                ' are then copied by index, and each cell takes the value and style of the same
                ' cell in lstFindReplace. Column names are reassigned on every row, with the same
                ' result each time.
                lstStatusLog.RowCount = .Rows.Count
                Dim ctr As Integer
                For ctr = 0 To .Rows.Count - 1
                    With .Rows(ctr)
                        For i As Integer = 0 To 41
                            lstStatusLog.Columns(i).Name = lstFindReplace.Columns(i).Name
                            lstStatusLog.Rows(ctr).Cells(i).Value = .Cells(i).Value
                            lstStatusLog.Rows(ctr).Cells(i).Style = .Cells(i).Style
                        Next
                    End With
                Next
                ' Switching to tab 2 raises SelectedIndexChanged, whose handler reruns the file
                ' and row checks and clicks tlbFinalStep.
                tabMain.SelectedIndex = 2
            End With
        Catch ex As Exception

        Finally
            ' Finally enables the Start item even when the copy above threw and the error was
            ' swallowed.
            StartFindReplaceToolStripMenuItem.Enabled = True
        End Try

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        tabMain.SelectedIndex = 0
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        tabMain.SelectedIndex = 1
    End Sub

    Private Sub LanguageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishMenuItem.Click, FrenchMenuItem.Click, GermanMenuItem.Click, PortugueseMenuItem.Click, SpanishMenuItem.Click, HindiMenuItem.Click
        ' Each language item's Tag carries the code passed to setDefaultLanguage.
        setDefaultLanguage(CType(sender, ToolStripMenuItem))
    End Sub

    Public Sub setDefaultLanguage(ByVal languageItem As ToolStripMenuItem)
        Try
            'write to registery folder
            MessageBoxPatcher.PatchMsgBox(New String() {CStr(lstAlertBox.Items(64)), CStr(lstAlertBox.Items(65))})
            If MsgBox(lstAlertBox.Items(0), MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then Exit Sub
            ' The global language changes before the registry is opened. If the key cannot be
            ' opened, the thrown exception lands in the empty Catch, so nothing is written and no
            ' restart happens, though the global value has already changed.
            GlobalVariables.DefaultLanguage = languageItem.Tag
            'write language in registry folder

            Dim key As RegistryKey
            key = GlobalRegistry.OpenRegistry()
            If key Is Nothing Then
                Throw (New Exception)
            End If
            'write default language
            key.SetValue("defLang", GlobalVariables.DefaultLanguage)
            ' Only the tags en, es, fr, de, pt and hi change the toolbar image. Any other tag is
            ' still saved but leaves the image as it was.
            Select Case GlobalVariables.DefaultLanguage
                Case "en"
                    tlbLanguage.Image = My.Resources.english
                Case "es"
                    tlbLanguage.Image = My.Resources.spanish
                Case "fr"
                    tlbLanguage.Image = My.Resources.french
                Case "de"
                    tlbLanguage.Image = My.Resources.german
                Case "pt"
                    tlbLanguage.Image = My.Resources.portugese
                Case "hi"
                    tlbLanguage.Image = My.Resources.indian
            End Select
            'close regfolder
            If key IsNot Nothing Then
                key.Close()
            End If
            ' The restart comes last, after the value is written and the key closed.
            Application.Restart()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Setting SelectedIndex inside this handler raises it again for the new tab. With files but no
    ''' rows, picking tab 2 moves to tab 1; the nested run ends by enabling Start, then this run
    ''' resumes and disables it, so Start ends up disabled.
    ''' </summary>
    Private Sub tabMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabMain.SelectedIndexChanged
        If tabMain.SelectedIndex = 2 Then
            If lstFiles.Items.Count = 0 Then
                MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67).ToString()})
                MsgBox(lstAlertBox.Items(3), MsgBoxStyle.Exclamation, lstAlertBox.Items(63))
                tabMain.SelectedIndex = 0
                StartFindReplaceToolStripMenuItem.Enabled = False
                Return
            End If
            If lstFindReplace.Rows.Count = 0 Then
                MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67).ToString()})
                MsgBox(lstAlertBox.Items(28), MsgBoxStyle.OkOnly, lstAlertBox.Items(62))
                tabMain.SelectedIndex = 1
                StartFindReplaceToolStripMenuItem.Enabled = False
                Return
            End If
            ' For tab 2, the final lists are built by clicking tlbFinalStep, which runs
            ' moveToFinalTab.
            tlbFinalStep.PerformClick()
        End If
        If tabMain.SelectedIndex = 1 Then
            If lstFiles.Items.Count = 0 Then
                MessageBoxPatcher.PatchMsgBox(New String() {lstAlertBox.Items(67).ToString()})
                MsgBox(lstAlertBox.Items(3), MsgBoxStyle.Exclamation, lstAlertBox.Items(63))
                tabMain.SelectedIndex = 0
                StartFindReplaceToolStripMenuItem.Enabled = False
                Return
            End If
        End If
        StartFindReplaceToolStripMenuItem.Enabled = True
    End Sub

    Private Sub tlbAddWords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbAddWords.Click
        moveToWordList()
    End Sub

    Private Sub tlbFinalStep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbFinalStep.Click
        moveToFinalTab()
    End Sub

    Private Sub tlbPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tlbPrev.Click
        tabMain.SelectedIndex = 0
    End Sub
#End Region

#Region "buy registration code"

    Private Sub BUY()
        ' source stays empty until BackgroundWorker2 stores the licence answer. Until then a wait
        ' panel is shown and messages are pumped with DoEvents, so the window keeps painting while
        ' the loop waits. The registration form opens only after source is filled.
        If source.Equals("") Then
            Label14.Text = "Checking License...Please wait!"
            Panel15.BringToFront()
            Panel15.Show()
            Do While source = ""
                Application.DoEvents()
            Loop
        End If
        Panel15.Hide()
        GlobalClass.ShowRegistrationForm(BuyForm)
    End Sub

    Private Sub tlsActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActivate.Click
        BUY()
    End Sub

#End Region

    Friend Function GetLicenseSetTrial(ByVal email As String) As String
        ' Packs the e-mail with the hard-drive, MAC and processor IDs and the product code, sends
        ' them to the get/license endpoint through WebConnectClass.SourceContains, and returns its
        ' text, which BackgroundWorker2 parses as JSON.
        Dim oReg As New WebConnectClass.UserObj
        oReg.Email = email
        oReg.HddID = GlobalVariables.HardDrive_ID
        oReg.MacID = GlobalVariables.MAC_ID
        oReg.ProcID = GlobalVariables.Processor_ID
        oReg.ProductCode = GlobalVariables.ProductCode
        Return WebConnectClass.SourceContains("get/license", oReg)
    End Function

    ''' <summary>
    ''' The licence check: asks the licence service for the e-mail saved in the registry on
    ''' BackgroundWorker2, so the window is not held up, keeps the answer in source and sets
    ''' IsRegistered from it.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        BackgroundWorker2.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' Runs on the worker thread and touches no controls. With no registry key or no stored
        ' value, email stays empty and the request is still sent.
        Dim email As String = ""
        Dim key As RegistryKey = GlobalRegistry.OpenRegistry()
        If key IsNot Nothing Then
            email = key.GetValue("email", "")
            key.Close()
        End If
        Dim answer As String = GetLicenseSetTrial(email)
        ' IsRegistered comes from the JSON "valid" field and is set before source. So when BUY
        ' sees a non-empty source, IsRegistered already holds the answer.
        IsRegistered = Newtonsoft.Json.Linq.JObject.Parse(answer).Value(Of Boolean)("valid")
        source = answer
    End Sub

    ''' <summary>
    ''' Removes the licence details saved in the registry; the copy is unregistered from then on.
    ''' </summary>
    Private Sub mnuDeactivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeactivate.Click
        Dim key As RegistryKey = GlobalRegistry.OpenRegistry()
        If key IsNot Nothing Then
            ' Passing False means no error is raised when no e-mail is stored, so deactivating
            ' twice does no harm.
            key.DeleteValue("email", False)
            key.Close()
        End If
        ' Only the in-memory flag is cleared here; source keeps the last licence answer.
        IsRegistered = False
        MessageBoxPatcher.PatchMsgBox(lstAlertBox.Items(67).ToString)
        MsgBox(lstAlertBox.Items(70), MsgBoxStyle.Information, lstAlertBox.Items(61))
    End Sub

End Class
