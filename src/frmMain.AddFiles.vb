' Lets the user choose document files or a folder and adds the chosen files to two list views,
' showing progress while a background worker loads them. AddFilesToList opens the file dialog,
' keeps the paths in strFileNames and opens frmOption as a modal progress window. loadFilesViaBG
' starts BackgroundWorker1, waits for it, then updates the file count and moves on to the next
' step. loadFilesToList walks strFileNames and reaches controls only through UpdateStatusBar,
' SetText and AddItems, which use Invoke when called from another thread. The shared flags
' stopProcess and pauseProcess end or hold that loop.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents FootNotes As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tableAddFiles As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStrip10 As System.Windows.Forms.ToolStrip
    Friend WithEvents tlbAddWords As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip11 As System.Windows.Forms.ToolStrip
    Friend WithEvents tlbFinalStep As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' This function will load in all the fonts on the system to
    ''' the font combo boxes for the user to select from.
    ''' </summary>
    Sub FillFontComboBox()

        ' All three font combo boxes are filled in one pass, so they list the same names in the
        ' same order.
        For Each fontFamily As Drawing.FontFamily In Drawing.FontFamily.Families

            cmbFontName.Items.Add(fontFamily.Name)
            cmbFontNameFind.Items.Add(fontFamily.Name)
            cmbFontNameReplace.Items.Add(fontFamily.Name)
        Next

        ' Set some user-friendly defaults.
        cmbFontName.Text = "Trebuchet MS"

    End Sub


    ''' <summary>
    ''' Any language other than English also copies the localised tab captions onto the previous and
    ''' final step buttons. An unknown code leaves the icon and button texts unchanged. Errors here
    ''' are swallowed so that the font list is still filled and focus is still set.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Select Case GlobalVariables.DefaultLanguage
                Case "en"
                    tlbLanguage.Image = My.Resources.english
                Case "es"
                    tlbLanguage.Image = My.Resources.spanish
                    tlbPrev.Text = TabPage1.Text
                    tlbFinalStep.Text = TabPage6.Text
                Case "fr"
                    tlbLanguage.Image = My.Resources.french
                    tlbPrev.Text = TabPage1.Text
                    tlbFinalStep.Text = TabPage6.Text
                Case "de"
                    tlbLanguage.Image = My.Resources.german
                    tlbPrev.Text = TabPage1.Text
                    tlbFinalStep.Text = TabPage6.Text
                Case "pt"
                    tlbLanguage.Image = My.Resources.portugese
                    tlbPrev.Text = TabPage1.Text
                    tlbFinalStep.Text = TabPage6.Text
                Case "hi"
                    tlbLanguage.Image = My.Resources.indian
                    tlbPrev.Text = TabPage1.Text
                    tlbFinalStep.Text = TabPage6.Text
            End Select
        Catch ex As Exception
        End Try
        FillFontComboBox()
        txtFindWord.Focus()
    End Sub

    Private Sub UpdateStatusBar(ByVal invokeControl As Object, ByVal target As Object, ByVal value As Integer, ByVal command As String)
        ' Callers may run on a worker thread. Invoke re-runs this method on the UI thread. The
        ' check is made on invokeControl, so target must belong to the same thread.
        If invokeControl.InvokeRequired Then
            ' The same four arguments are passed back, so the second call takes the Else branch on
            ' the UI thread. The properties are late-bound because target is typed Object.
            Me.Invoke(New UpdateStatusBarTo(AddressOf UpdateStatusBar), invokeControl, target, value, command)
        Else
            ' Any other command string does nothing.
            Select Case command
                Case "Value"
                    target.Value = value
                Case "Visible"
                    ' The Integer is converted to Boolean, so 0 hides the target and any nonzero
                    ' value shows it.
                    target.Visible = value
                Case "Maximum"
                    target.Maximum = value
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Adds one row to each list, keyed by the full path, with the file name as text. The row gets
    ''' four subitems: the path and then three blanks. Only firstList is checked for duplicates, and
    ''' a path already there is skipped for both lists.
    ''' </summary>
    Private Sub AddItems(ByVal firstList As Object, ByVal secondList As Object, ByVal imageIndex As Integer, ByVal Filename As String, ByVal FilePath As String)
        If firstList.InvokeRequired Then
            Me.Invoke(New AddItemsTo(AddressOf AddItems), firstList, secondList, imageIndex, Filename, FilePath)
        Else
            If firstList.Items.ContainsKey(FilePath) = False Then
                firstList.Items.Add(FilePath, Filename, imageIndex)
                ' Items.Count - 1 is the row just added, because Add appends at the end.
                firstList.items(firstList.Items.Count - 1).subitems.add(FilePath)
                firstList.items(firstList.Items.Count - 1).subitems.add("")
                firstList.items(firstList.Items.Count - 1).subitems.add("")
                firstList.items(firstList.Items.Count - 1).subitems.add("")
                secondList.Items.Add(FilePath, Filename, imageIndex)
                secondList.items(secondList.Items.Count - 1).subitems.add(FilePath)
                secondList.items(secondList.Items.Count - 1).subitems.add("")
                secondList.items(secondList.Items.Count - 1).subitems.add("")
                secondList.items(secondList.Items.Count - 1).subitems.add("")
            End If
        End If
    End Sub

    Private Sub SetText(ByVal invokeControl As Object, ByVal target As Object, ByVal [text] As String)

        If invokeControl.InvokeRequired Then
            ' Marshals to the UI thread in the same way as UpdateStatusBar.
            Me.Invoke(New SetControlText(AddressOf SetText), invokeControl, target, [text])
        Else
            target.text = [text]
        End If

    End Sub

    ''' <summary>
    ''' Holds the paths from the last file dialog. loadFilesViaBG and loadFilesToList read it, so
    ''' AddFilesToList must have set it first.
    ''' </summary>
    Dim strFileNames As String()

    Private Sub AddFilesToList()
        ' Clears any earlier stop so that a new load does not end at once.
        stopProcess = False
        OpenFileDialog1.Filter = "All Supported Files |*.doc; *.docx; *.docm; *.rtf; *.txt"
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.ShowDialog()
        strFileNames = OpenFileDialog1.FileNames
        ' The dialog's result is not checked; an empty selection is what ends the method here.
        If strFileNames.Length = 0 Then Exit Sub
        lstFiles.BeginUpdate()
        If strFileNames.Length > 0 Then
            panelOption = "progressFiles"
            frmOption.Text = lstAlertBox.Items.Item(33).ToString
            ' ShowDialog is modal, so the lines below run only after frmOption has closed.
            frmOption.ShowDialog()
            frmOption.Update()
            frmOption.lblStatusPro.Text = lstAlertBox.Items.Item(33).ToString & vbCrLf & lstAlertBox.Items.Item(22).ToString
            lblStatus.Text = lstAlertBox.Items.Item(33).ToString
            Application.DoEvents()
        End If

        lblFiles.Text = lstAlertBox.Items.Item(57).ToString & lstFiles.Items.Count.ToString
        lblStatus.Text = ""
        lstFiles.EndUpdate()
    End Sub
    Public Sub loadFilesViaBG(ByVal progressLabel As Label)
        ' The loop keeps calling DoEvents until the worker finishes. This lets the worker's Invoke
        ' calls run on this thread and keeps the progress label current.
        If strFileNames.Length > 0 Then
            BackgroundWorker1.RunWorkerAsync()
            While BackgroundWorker1.IsBusy = True
                progressLabel.Text = lstAlertBox.Items.Item(33).ToString & lstFiles.Items.Count.ToString & vbCrLf & lstAlertBox.Items.Item(22).ToString
                Application.DoEvents()
            End While
            lblFiles.Text = lstAlertBox.Items.Item(57).ToString & lstFiles.Items.Count.ToString
            lstFiles.EndUpdate()
            frmOption.Close()
            showNextStepAddWords()
        End If
    End Sub

    Public Sub loadFilesToList()
        ' On Error Resume Next makes a failing statement skip ahead, so one bad file does not end
        ' the loop.
        On Error Resume Next
        stopProcess = False
        Dim i As Integer
        ' With 3 files, lastIndex is 2 and the bar's Maximum becomes 3. The last pass then sets
        ' Value to 3.
        Dim lastIndex As Integer = strFileNames.Length - 1
        ' When unregistered and the list already holds 5 or more items, this warns, sets
        ' stopProcess and leaves before adding anything.
        If IsRegistered = False Then
            If lstFiles.Items.Count >= 5 Then
                MessageBoxPatcher.PatchMsgBox(lstAlertBox.Items.Item(67).ToString)
                MsgBox(lstAlertBox.Items.Item(56), vbExclamation, lstAlertBox.Items.Item(61)) 'Free version allows only 5 Items!
                stopProcess = True
                Exit Sub
            End If
        End If
        Application.DoEvents()
        Dim namePrefix As String
        Dim extension As String
        UpdateStatusBar(lstFiles, statusBar, lastIndex + 1, "Maximum")
        For i = 0 To lastIndex
            ' The limit is checked again on each pass, because the count grows as files are added.
            ' For example, with 3 items already listed and 4 files chosen, two are added and the
            ' third pass stops. Skipped or duplicate files do not raise the count.
            If IsRegistered = False Then
                If lstFiles.Items.Count >= 5 Then
                    MessageBoxPatcher.PatchMsgBox(lstAlertBox.Items.Item(67).ToString)
                    MsgBox(lstAlertBox.Items.Item(56), vbExclamation, lstAlertBox.Items.Item(61)) 'Free version allows only 5 Items!
                    stopProcess = True
                End If
            End If
            If stopProcess = True Then
                Exit For
            End If
            ' Holds the loop while pauseProcess is True, setting pause to show that it is held.
            ' Only another thread clearing pauseProcess releases it.
            Do While pauseProcess = True
                pause = True
            Loop
            Application.DoEvents()
            Dim strFileName As String = strFileNames(i)
            Dim fileNameOnly As String = Path.GetFileName(strFileName)
            ' At most the first 110 characters of the path are shown after the status message.
            SetText(lstFiles, lblStatus, lstAlertBox.Items.Item(32).ToString & Mid(strFileName, 1, 110))
            UpdateStatusBar(lstFiles, statusBar, i + 1, "Value")
            namePrefix = Mid(fileNameOnly, 1, 2)
            ' Files whose names begin with "~$" are skipped.
            If namePrefix <> "~$" Then
                ' Only the first three characters are compared, lowercased: ".docx" gives ".do"
                ' and ".TXT" gives ".tx". Any extension starting with .do, .rt or .tx is accepted,
                ' and all of them use image 0.
                extension = Mid(Path.GetExtension(strFileName), 1, 3).ToLower
                Select Case extension
                    Case ".do", ".rt", ".tx"
                        AddItems(lstFiles, lstOriginalBackup, 0, fileNameOnly, strFileName)
                End Select
            End If
        Next
    End Sub

    Private Sub AddFolderToList()
        On Error Resume Next
        stopProcess = False
        FolderBrowserDialog1.Description = lstAlertBox.Items.Item(21).ToString
        ' Clearing the path first means a cancelled dialog gives "" rather than the previous
        ' folder.
        FolderBrowserDialog1.SelectedPath = ""
        FolderBrowserDialog1.ShowDialog()

        ' An empty path shows an alert and does nothing more. Otherwise the folder is shown on
        ' frmOption, the form opens modally, and Start is enabled once it closes.
        Select Case FolderBrowserDialog1.SelectedPath
            Case ""
                MessageBoxPatcher.PatchMsgBox(lstAlertBox.Items.Item(67).ToString)
                MsgBox(lstAlertBox.Items.Item(35), vbExclamation, lstAlertBox.Items.Item(61))
            Case Else
                panelOption = "folderOption"
                frmOption.lblSelectedDir.Text = FolderBrowserDialog1.SelectedPath
                frmOption.Text = lstAlertBox.Items.Item(31).ToString
                frmOption.ShowDialog()
                frmOption.Update()
                frmOption.lblStatusPro.Text = lstAlertBox.Items.Item(33).ToString & vbCrLf & lstAlertBox.Items.Item(22).ToString
                tlbStart.Enabled = True
                Application.DoEvents()
        End Select
    End Sub

End Class
