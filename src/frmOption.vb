Public Class frmOption

    ' sameFolder follows chkSameFolder. started is set once the job of this opening runs, and saved
    ' holds the run options as they were when "start" opened, for a Cancel to put back.
    Public sameFolder As Boolean = False
    Private started As Boolean = False
    Private saved() As Object

    Public Sub New()
        InitializeComponent()
        txtTargetFolder.Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Replaced Files")
    End Sub

    ''' <summary>
    ''' The dialog is reused, so every opening lays itself out again for panelOption: the modes with
    ''' choices show their group with OK and Cancel, the others show the processing panel and start
    ''' their job once the dialog is up (Load runs on every ShowDialog, Shown only on the first).
    ''' </summary>
    Private Sub frmOption_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim grp As GroupBox = Nothing
        stopProcess = False
        pauseProcess = False
        started = False
        btnPause.Text = "Pause"
        lblStatusPro.Text = ""
        lblFiles.Text = ""
        lblProgress.Text = ""
        pbFiles.Value = 0
        pbWords.Value = 0
        ControlBox = True
        btnOK.Text = "OK"

        Select Case panelOption
            Case "folderOption"
                grp = grpFolder
            Case "loadWords"
                grp = grpWords
                Text = "Import a word list"
            Case "loadProjectWords"
                grp = grpProjectWords
                Text = "Load saved words"
            Case "start"
                grp = grpStart
                Text = "Find and replace"
                btnOK.Text = "Start"
                saved = New Object() {chkTargetFolder.Checked, txtTargetFolder.Text, chkSameFolder.Checked, txtSuffix.Text,
                                      chkOverWrite.Checked, chkSkipPassFiles.Checked, chkClearHighlights.Checked, chkLogFile.Checked}
            Case "filteringListExt"
                grp = grpExt
                Text = "Filter by extension"
            Case "filteringListFM"
                grp = grpFileName
                Text = "Filter by file name"
            Case "export"
                Text = "Saving the word list"
        End Select

        If grp Is Nothing Then
            showProcessing()
            BeginInvoke(New MethodInvoker(AddressOf runJob))
        Else
            For Each c As Control In Controls
                c.Visible = c Is grp Or c Is btnOK Or c Is btnCancel
            Next
            btnOK.Location = New Point(grp.Right - 156, grp.Bottom + 10)
            btnCancel.Location = New Point(grp.Right - 75, grp.Bottom + 10)
            ClientSize = New Size(grp.Right + 8, grp.Bottom + 42)
        End If
    End Sub

    ''' <summary>
    ''' Shows only the processing panel, with the bars the job fills.
    ''' </summary>
    Private Sub showProcessing()
        Dim bars As Boolean = panelOption = "start" Or panelOption = "loadWords" Or panelOption = "loadProjectWords"
        started = True
        For Each c As Control In Controls
            c.Visible = c Is panelProcessing
        Next
        pbFiles.Visible = bars
        lblProgress.Visible = bars
        pbWords.Visible = panelOption = "start"
        ' Only loading files (loadFilesToList) honours a pause.
        btnPause.Visible = panelOption = "progressFiles" Or panelOption = "folderOption"
        panelProcessing.Location = New Point(2, 2)
        ControlBox = False
        ClientSize = New Size(panelProcessing.Width + 4, panelProcessing.Height + 4)
        Update()
    End Sub

    Private Sub runJob()
        Select Case panelOption
            Case "progressFiles"
                frmMain.loadFilesViaBG(lblStatusPro)
            Case "removingFiles"
                frmMain.removingFiles(lblStatusPro)
            Case "export"
                frmMain.exportWordsToAWFR()
        End Select
        Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim list As String = ""
        showProcessing()
        Select Case panelOption
            Case "folderOption"
                For Each c As CheckBox In grpTypes.Controls
                    If c.Checked Then list &= c.Text & ","
                Next
                Tag = list.TrimEnd(","c)
                frmMain.loadAndSearchFiles(lblStatusPro, lblSelectedDir.Text, chkSubFolders.Checked)
            Case "loadWords"
                frmMain.addImportWordsList(lblStatusPro)
            Case "loadProjectWords"
                frmMain.importWords(lblStatusPro, optWordAll.Checked)
            Case "start"
                pbWords.Maximum = frmMain.lstStatusLog.RowCount
                frmMain.startSearchReplace(lblFiles, lblStatusPro, pbFiles, pbWords, lblProgress)
            Case "filteringListExt"
                For Each c As CheckBox In grpExt.Controls
                    If c.Checked Then list &= c.Text & "/"
                Next
                frmMain.filterListAsExtension(lblStatusPro, list)
            Case "filteringListFM"
                frmMain.filterListAsFileName(lblStatusPro, optContains.Checked, Not optText.Checked,
                                             If(optText.Checked, txtFilterText.Text, If(optOnlyDigits.Checked, "only", "")))
        End Select
        ' Some jobs leave early without closing the dialog (a missing folder, an empty list).
        Close()
    End Sub

    ''' <summary>
    ''' Closing before the job starts (Cancel, Esc or the title bar) puts the run options back.
    ''' </summary>
    Private Sub frmOption_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not started And panelOption = "start" Then
            chkTargetFolder.Checked = saved(0)
            txtTargetFolder.Text = saved(1)
            chkSameFolder.Checked = saved(2)
            txtSuffix.Text = saved(3)
            chkOverWrite.Checked = saved(4)
            chkSkipPassFiles.Checked = saved(5)
            chkClearHighlights.Checked = saved(6)
            chkLogFile.Checked = saved(7)
        End If
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        stopProcess = True
        ' A paused job could never see the stop.
        pauseProcess = False
    End Sub

    Private Sub btnPause_Click(sender As Object, e As EventArgs) Handles btnPause.Click
        pauseProcess = Not pauseProcess
        btnPause.Text = If(pauseProcess, "Resume", "Pause")
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        fbdTarget.SelectedPath = txtTargetFolder.Text
        If fbdTarget.ShowDialog() = DialogResult.OK Then
            txtTargetFolder.Text = fbdTarget.SelectedPath
        End If
    End Sub

    Private Sub chkSameFolder_CheckedChanged(sender As Object, e As EventArgs) Handles chkSameFolder.CheckedChanged
        sameFolder = chkSameFolder.Checked
    End Sub
End Class
