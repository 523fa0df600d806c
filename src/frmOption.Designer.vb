<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.panelProcessing = New System.Windows.Forms.Panel()
        Me.lblStatusPro = New System.Windows.Forms.Label()
        Me.lblFiles = New System.Windows.Forms.Label()
        Me.pbFiles = New System.Windows.Forms.ProgressBar()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.pbWords = New System.Windows.Forms.ProgressBar()
        Me.btnPause = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.grpFolder = New System.Windows.Forms.GroupBox()
        Me.lblSelectedDir = New System.Windows.Forms.Label()
        Me.grpTypes = New System.Windows.Forms.GroupBox()
        Me.chkDoc = New System.Windows.Forms.CheckBox()
        Me.chkDocx = New System.Windows.Forms.CheckBox()
        Me.chkDocm = New System.Windows.Forms.CheckBox()
        Me.chkRtf = New System.Windows.Forms.CheckBox()
        Me.chkTxt = New System.Windows.Forms.CheckBox()
        Me.chkSubFolders = New System.Windows.Forms.CheckBox()
        Me.grpExt = New System.Windows.Forms.GroupBox()
        Me.chkExtDoc = New System.Windows.Forms.CheckBox()
        Me.chkExtDocx = New System.Windows.Forms.CheckBox()
        Me.chkExtDocm = New System.Windows.Forms.CheckBox()
        Me.chkExtRtf = New System.Windows.Forms.CheckBox()
        Me.chkExtTxt = New System.Windows.Forms.CheckBox()
        Me.grpFileName = New System.Windows.Forms.GroupBox()
        Me.panelContains = New System.Windows.Forms.Panel()
        Me.optContains = New System.Windows.Forms.RadioButton()
        Me.optNotContains = New System.Windows.Forms.RadioButton()
        Me.optDigits = New System.Windows.Forms.RadioButton()
        Me.optOnlyDigits = New System.Windows.Forms.RadioButton()
        Me.optText = New System.Windows.Forms.RadioButton()
        Me.txtFilterText = New System.Windows.Forms.TextBox()
        Me.grpWords = New System.Windows.Forms.GroupBox()
        Me.optFindList = New System.Windows.Forms.RadioButton()
        Me.optReplaceList = New System.Windows.Forms.RadioButton()
        Me.optfindnreplacelist = New System.Windows.Forms.RadioButton()
        Me.grpProjectWords = New System.Windows.Forms.GroupBox()
        Me.optWordOnly = New System.Windows.Forms.RadioButton()
        Me.optWordAll = New System.Windows.Forms.RadioButton()
        Me.chkAppendWords = New System.Windows.Forms.CheckBox()
        Me.grpStart = New System.Windows.Forms.GroupBox()
        Me.chkTargetFolder = New System.Windows.Forms.CheckBox()
        Me.txtTargetFolder = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.chkSameFolder = New System.Windows.Forms.CheckBox()
        Me.lblSuffix = New System.Windows.Forms.Label()
        Me.txtSuffix = New System.Windows.Forms.TextBox()
        Me.chkOverWrite = New System.Windows.Forms.CheckBox()
        Me.chkSkipPassFiles = New System.Windows.Forms.CheckBox()
        Me.chkClearHighlights = New System.Windows.Forms.CheckBox()
        Me.chkLogFile = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.fbdTarget = New System.Windows.Forms.FolderBrowserDialog()
        Me.panelProcessing.SuspendLayout()
        Me.grpFolder.SuspendLayout()
        Me.grpTypes.SuspendLayout()
        Me.grpExt.SuspendLayout()
        Me.grpFileName.SuspendLayout()
        Me.panelContains.SuspendLayout()
        Me.grpWords.SuspendLayout()
        Me.grpProjectWords.SuspendLayout()
        Me.grpStart.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelProcessing
        '
        Me.panelProcessing.Controls.Add(Me.lblStatusPro)
        Me.panelProcessing.Controls.Add(Me.lblFiles)
        Me.panelProcessing.Controls.Add(Me.pbFiles)
        Me.panelProcessing.Controls.Add(Me.lblProgress)
        Me.panelProcessing.Controls.Add(Me.pbWords)
        Me.panelProcessing.Controls.Add(Me.btnPause)
        Me.panelProcessing.Controls.Add(Me.btnStop)
        Me.panelProcessing.Location = New System.Drawing.Point(2, 2)
        Me.panelProcessing.Name = "panelProcessing"
        Me.panelProcessing.Size = New System.Drawing.Size(364, 124)
        Me.panelProcessing.Visible = False
        '
        'lblStatusPro
        '
        Me.lblStatusPro.ForeColor = System.Drawing.Color.Indigo
        Me.lblStatusPro.Location = New System.Drawing.Point(8, 6)
        Me.lblStatusPro.Name = "lblStatusPro"
        Me.lblStatusPro.Size = New System.Drawing.Size(348, 32)
        Me.lblStatusPro.UseMnemonic = False
        '
        'lblFiles
        '
        Me.lblFiles.AutoEllipsis = True
        Me.lblFiles.Location = New System.Drawing.Point(8, 40)
        Me.lblFiles.Name = "lblFiles"
        Me.lblFiles.Size = New System.Drawing.Size(348, 16)
        Me.lblFiles.UseMnemonic = False
        '
        'pbFiles
        '
        Me.pbFiles.Location = New System.Drawing.Point(8, 60)
        Me.pbFiles.Name = "pbFiles"
        Me.pbFiles.Size = New System.Drawing.Size(296, 16)
        '
        'lblProgress
        '
        Me.lblProgress.Location = New System.Drawing.Point(308, 60)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(48, 16)
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbWords
        '
        Me.pbWords.Location = New System.Drawing.Point(8, 80)
        Me.pbWords.Name = "pbWords"
        Me.pbWords.Size = New System.Drawing.Size(296, 10)
        '
        'btnPause
        '
        Me.btnPause.Location = New System.Drawing.Point(200, 96)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(75, 24)
        Me.btnPause.Text = "Pause"
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.ForeColor = System.Drawing.Color.Firebrick
        Me.btnStop.Location = New System.Drawing.Point(281, 96)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 24)
        Me.btnStop.Text = "Cancel"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'grpFolder
        '
        Me.grpFolder.Controls.Add(Me.lblSelectedDir)
        Me.grpFolder.Controls.Add(Me.grpTypes)
        Me.grpFolder.Controls.Add(Me.chkSubFolders)
        Me.grpFolder.Location = New System.Drawing.Point(8, 8)
        Me.grpFolder.Name = "grpFolder"
        Me.grpFolder.Size = New System.Drawing.Size(352, 176)
        Me.grpFolder.Text = "Search in"
        '
        'lblSelectedDir
        '
        Me.lblSelectedDir.AutoEllipsis = True
        Me.lblSelectedDir.ForeColor = System.Drawing.Color.Indigo
        Me.lblSelectedDir.Location = New System.Drawing.Point(10, 20)
        Me.lblSelectedDir.Name = "lblSelectedDir"
        Me.lblSelectedDir.Size = New System.Drawing.Size(332, 18)
        Me.lblSelectedDir.UseMnemonic = False
        '
        'grpTypes
        '
        Me.grpTypes.Controls.Add(Me.chkDoc)
        Me.grpTypes.Controls.Add(Me.chkDocx)
        Me.grpTypes.Controls.Add(Me.chkDocm)
        Me.grpTypes.Controls.Add(Me.chkRtf)
        Me.grpTypes.Controls.Add(Me.chkTxt)
        Me.grpTypes.Location = New System.Drawing.Point(10, 42)
        Me.grpTypes.Name = "grpTypes"
        Me.grpTypes.Size = New System.Drawing.Size(332, 100)
        Me.grpTypes.Text = "File types"
        '
        'chkDoc
        '
        Me.chkDoc.Checked = True
        Me.chkDoc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDoc.Location = New System.Drawing.Point(12, 20)
        Me.chkDoc.Name = "chkDoc"
        Me.chkDoc.Size = New System.Drawing.Size(100, 20)
        Me.chkDoc.Text = "*.doc"
        Me.chkDoc.UseVisualStyleBackColor = True
        '
        'chkDocx
        '
        Me.chkDocx.Checked = True
        Me.chkDocx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDocx.Location = New System.Drawing.Point(12, 44)
        Me.chkDocx.Name = "chkDocx"
        Me.chkDocx.Size = New System.Drawing.Size(100, 20)
        Me.chkDocx.Text = "*.docx"
        Me.chkDocx.UseVisualStyleBackColor = True
        '
        'chkDocm
        '
        Me.chkDocm.Checked = True
        Me.chkDocm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDocm.Location = New System.Drawing.Point(12, 68)
        Me.chkDocm.Name = "chkDocm"
        Me.chkDocm.Size = New System.Drawing.Size(100, 20)
        Me.chkDocm.Text = "*.docm"
        Me.chkDocm.UseVisualStyleBackColor = True
        '
        'chkRtf
        '
        Me.chkRtf.Checked = True
        Me.chkRtf.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRtf.Location = New System.Drawing.Point(130, 20)
        Me.chkRtf.Name = "chkRtf"
        Me.chkRtf.Size = New System.Drawing.Size(100, 20)
        Me.chkRtf.Text = "*.rtf"
        Me.chkRtf.UseVisualStyleBackColor = True
        '
        'chkTxt
        '
        Me.chkTxt.Checked = True
        Me.chkTxt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTxt.Location = New System.Drawing.Point(130, 44)
        Me.chkTxt.Name = "chkTxt"
        Me.chkTxt.Size = New System.Drawing.Size(100, 20)
        Me.chkTxt.Text = "*.txt"
        Me.chkTxt.UseVisualStyleBackColor = True
        '
        'chkSubFolders
        '
        Me.chkSubFolders.Checked = True
        Me.chkSubFolders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSubFolders.Location = New System.Drawing.Point(10, 148)
        Me.chkSubFolders.Name = "chkSubFolders"
        Me.chkSubFolders.Size = New System.Drawing.Size(332, 20)
        Me.chkSubFolders.Text = "Search the sub-folders too"
        Me.chkSubFolders.UseVisualStyleBackColor = True
        '
        'grpExt
        '
        Me.grpExt.Controls.Add(Me.chkExtDoc)
        Me.grpExt.Controls.Add(Me.chkExtDocx)
        Me.grpExt.Controls.Add(Me.chkExtDocm)
        Me.grpExt.Controls.Add(Me.chkExtRtf)
        Me.grpExt.Controls.Add(Me.chkExtTxt)
        Me.grpExt.Location = New System.Drawing.Point(8, 8)
        Me.grpExt.Name = "grpExt"
        Me.grpExt.Size = New System.Drawing.Size(352, 100)
        Me.grpExt.Text = "Keep the files with these extensions"
        '
        'chkExtDoc
        '
        Me.chkExtDoc.Location = New System.Drawing.Point(12, 20)
        Me.chkExtDoc.Name = "chkExtDoc"
        Me.chkExtDoc.Size = New System.Drawing.Size(100, 20)
        Me.chkExtDoc.Text = ".doc"
        Me.chkExtDoc.UseVisualStyleBackColor = True
        '
        'chkExtDocx
        '
        Me.chkExtDocx.Location = New System.Drawing.Point(12, 44)
        Me.chkExtDocx.Name = "chkExtDocx"
        Me.chkExtDocx.Size = New System.Drawing.Size(100, 20)
        Me.chkExtDocx.Text = ".docx"
        Me.chkExtDocx.UseVisualStyleBackColor = True
        '
        'chkExtDocm
        '
        Me.chkExtDocm.Location = New System.Drawing.Point(12, 68)
        Me.chkExtDocm.Name = "chkExtDocm"
        Me.chkExtDocm.Size = New System.Drawing.Size(100, 20)
        Me.chkExtDocm.Text = ".docm"
        Me.chkExtDocm.UseVisualStyleBackColor = True
        '
        'chkExtRtf
        '
        Me.chkExtRtf.Location = New System.Drawing.Point(130, 20)
        Me.chkExtRtf.Name = "chkExtRtf"
        Me.chkExtRtf.Size = New System.Drawing.Size(100, 20)
        Me.chkExtRtf.Text = ".rtf"
        Me.chkExtRtf.UseVisualStyleBackColor = True
        '
        'chkExtTxt
        '
        Me.chkExtTxt.Location = New System.Drawing.Point(130, 44)
        Me.chkExtTxt.Name = "chkExtTxt"
        Me.chkExtTxt.Size = New System.Drawing.Size(100, 20)
        Me.chkExtTxt.Text = ".txt"
        Me.chkExtTxt.UseVisualStyleBackColor = True
        '
        'grpFileName
        '
        Me.grpFileName.Controls.Add(Me.panelContains)
        Me.grpFileName.Controls.Add(Me.optDigits)
        Me.grpFileName.Controls.Add(Me.optOnlyDigits)
        Me.grpFileName.Controls.Add(Me.optText)
        Me.grpFileName.Controls.Add(Me.txtFilterText)
        Me.grpFileName.Location = New System.Drawing.Point(8, 8)
        Me.grpFileName.Name = "grpFileName"
        Me.grpFileName.Size = New System.Drawing.Size(352, 124)
        Me.grpFileName.Text = "Keep the files whose name"
        '
        'panelContains
        '
        Me.panelContains.Controls.Add(Me.optContains)
        Me.panelContains.Controls.Add(Me.optNotContains)
        Me.panelContains.Location = New System.Drawing.Point(10, 18)
        Me.panelContains.Name = "panelContains"
        Me.panelContains.Size = New System.Drawing.Size(332, 26)
        '
        'optContains
        '
        Me.optContains.Checked = True
        Me.optContains.Location = New System.Drawing.Point(0, 3)
        Me.optContains.Name = "optContains"
        Me.optContains.Size = New System.Drawing.Size(120, 20)
        Me.optContains.TabStop = True
        Me.optContains.Text = "contains"
        Me.optContains.UseVisualStyleBackColor = True
        '
        'optNotContains
        '
        Me.optNotContains.Location = New System.Drawing.Point(130, 3)
        Me.optNotContains.Name = "optNotContains"
        Me.optNotContains.Size = New System.Drawing.Size(150, 20)
        Me.optNotContains.Text = "does not contain"
        Me.optNotContains.UseVisualStyleBackColor = True
        '
        'optDigits
        '
        Me.optDigits.Location = New System.Drawing.Point(10, 48)
        Me.optDigits.Name = "optDigits"
        Me.optDigits.Size = New System.Drawing.Size(200, 20)
        Me.optDigits.Text = "digits"
        Me.optDigits.UseVisualStyleBackColor = True
        '
        'optOnlyDigits
        '
        Me.optOnlyDigits.Location = New System.Drawing.Point(10, 70)
        Me.optOnlyDigits.Name = "optOnlyDigits"
        Me.optOnlyDigits.Size = New System.Drawing.Size(200, 20)
        Me.optOnlyDigits.Text = "only digits"
        Me.optOnlyDigits.UseVisualStyleBackColor = True
        '
        'optText
        '
        Me.optText.Checked = True
        Me.optText.Location = New System.Drawing.Point(10, 92)
        Me.optText.Name = "optText"
        Me.optText.Size = New System.Drawing.Size(90, 20)
        Me.optText.TabStop = True
        Me.optText.Text = "this text:"
        Me.optText.UseVisualStyleBackColor = True
        '
        'txtFilterText
        '
        Me.txtFilterText.Location = New System.Drawing.Point(104, 92)
        Me.txtFilterText.Name = "txtFilterText"
        Me.txtFilterText.Size = New System.Drawing.Size(238, 20)
        '
        'grpWords
        '
        Me.grpWords.Controls.Add(Me.optFindList)
        Me.grpWords.Controls.Add(Me.optReplaceList)
        Me.grpWords.Controls.Add(Me.optfindnreplacelist)
        Me.grpWords.Location = New System.Drawing.Point(8, 8)
        Me.grpWords.Name = "grpWords"
        Me.grpWords.Size = New System.Drawing.Size(352, 100)
        Me.grpWords.Text = "Import the list into"
        '
        'optFindList
        '
        Me.optFindList.Checked = True
        Me.optFindList.Location = New System.Drawing.Point(10, 20)
        Me.optFindList.Name = "optFindList"
        Me.optFindList.Size = New System.Drawing.Size(332, 20)
        Me.optFindList.TabStop = True
        Me.optFindList.Text = "the find column (a .txt or .csv list)"
        Me.optFindList.UseVisualStyleBackColor = True
        '
        'optReplaceList
        '
        Me.optReplaceList.Location = New System.Drawing.Point(10, 44)
        Me.optReplaceList.Name = "optReplaceList"
        Me.optReplaceList.Size = New System.Drawing.Size(332, 20)
        Me.optReplaceList.Text = "the replace column (a .txt or .csv list)"
        Me.optReplaceList.UseVisualStyleBackColor = True
        '
        'optfindnreplacelist
        '
        Me.optfindnreplacelist.Location = New System.Drawing.Point(10, 68)
        Me.optfindnreplacelist.Name = "optfindnreplacelist"
        Me.optfindnreplacelist.Size = New System.Drawing.Size(332, 20)
        Me.optfindnreplacelist.Text = "both columns (a two-column find and replace list)"
        Me.optfindnreplacelist.UseVisualStyleBackColor = True
        '
        'grpProjectWords
        '
        Me.grpProjectWords.Controls.Add(Me.optWordOnly)
        Me.grpProjectWords.Controls.Add(Me.optWordAll)
        Me.grpProjectWords.Controls.Add(Me.chkAppendWords)
        Me.grpProjectWords.Location = New System.Drawing.Point(8, 8)
        Me.grpProjectWords.Name = "grpProjectWords"
        Me.grpProjectWords.Size = New System.Drawing.Size(352, 100)
        Me.grpProjectWords.Text = "Load the saved words"
        '
        'optWordOnly
        '
        Me.optWordOnly.Checked = True
        Me.optWordOnly.Location = New System.Drawing.Point(10, 20)
        Me.optWordOnly.Name = "optWordOnly"
        Me.optWordOnly.Size = New System.Drawing.Size(332, 20)
        Me.optWordOnly.TabStop = True
        Me.optWordOnly.Text = "words only"
        Me.optWordOnly.UseVisualStyleBackColor = True
        '
        'optWordAll
        '
        Me.optWordAll.Location = New System.Drawing.Point(10, 44)
        Me.optWordAll.Name = "optWordAll"
        Me.optWordAll.Size = New System.Drawing.Size(332, 20)
        Me.optWordAll.Text = "words with their formatting"
        Me.optWordAll.UseVisualStyleBackColor = True
        '
        'chkAppendWords
        '
        Me.chkAppendWords.Checked = True
        Me.chkAppendWords.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAppendWords.Location = New System.Drawing.Point(10, 72)
        Me.chkAppendWords.Name = "chkAppendWords"
        Me.chkAppendWords.Size = New System.Drawing.Size(332, 20)
        Me.chkAppendWords.Text = "append them to the list (otherwise they replace it)"
        Me.chkAppendWords.UseVisualStyleBackColor = True
        '
        'grpStart
        '
        Me.grpStart.Controls.Add(Me.chkTargetFolder)
        Me.grpStart.Controls.Add(Me.txtTargetFolder)
        Me.grpStart.Controls.Add(Me.btnBrowse)
        Me.grpStart.Controls.Add(Me.chkSameFolder)
        Me.grpStart.Controls.Add(Me.lblSuffix)
        Me.grpStart.Controls.Add(Me.txtSuffix)
        Me.grpStart.Controls.Add(Me.chkOverWrite)
        Me.grpStart.Controls.Add(Me.chkSkipPassFiles)
        Me.grpStart.Controls.Add(Me.chkClearHighlights)
        Me.grpStart.Controls.Add(Me.chkLogFile)
        Me.grpStart.Location = New System.Drawing.Point(8, 8)
        Me.grpStart.Name = "grpStart"
        Me.grpStart.Size = New System.Drawing.Size(352, 228)
        Me.grpStart.Text = "Options"
        '
        'chkTargetFolder
        '
        Me.chkTargetFolder.Checked = True
        Me.chkTargetFolder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTargetFolder.Location = New System.Drawing.Point(10, 20)
        Me.chkTargetFolder.Name = "chkTargetFolder"
        Me.chkTargetFolder.Size = New System.Drawing.Size(332, 20)
        Me.chkTargetFolder.Text = "Save the copies in this folder:"
        Me.chkTargetFolder.UseVisualStyleBackColor = True
        '
        'txtTargetFolder
        '
        Me.txtTargetFolder.Location = New System.Drawing.Point(28, 44)
        Me.txtTargetFolder.Name = "txtTargetFolder"
        Me.txtTargetFolder.Size = New System.Drawing.Size(232, 20)
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(266, 42)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(76, 24)
        Me.btnBrowse.Text = "Browse..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'chkSameFolder
        '
        Me.chkSameFolder.Location = New System.Drawing.Point(10, 72)
        Me.chkSameFolder.Name = "chkSameFolder"
        Me.chkSameFolder.Size = New System.Drawing.Size(332, 20)
        Me.chkSameFolder.Text = "Save the copies beside the source files"
        Me.chkSameFolder.UseVisualStyleBackColor = True
        '
        'lblSuffix
        '
        Me.lblSuffix.Location = New System.Drawing.Point(10, 100)
        Me.lblSuffix.Name = "lblSuffix"
        Me.lblSuffix.Size = New System.Drawing.Size(170, 20)
        Me.lblSuffix.Text = "Suffix for the copies' names:"
        Me.lblSuffix.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSuffix
        '
        Me.txtSuffix.Location = New System.Drawing.Point(184, 100)
        Me.txtSuffix.Name = "txtSuffix"
        Me.txtSuffix.Size = New System.Drawing.Size(158, 20)
        '
        'chkOverWrite
        '
        Me.chkOverWrite.Location = New System.Drawing.Point(10, 126)
        Me.chkOverWrite.Name = "chkOverWrite"
        Me.chkOverWrite.Size = New System.Drawing.Size(332, 20)
        Me.chkOverWrite.Text = "Put each run in a new time-stamped sub-folder"
        Me.chkOverWrite.UseVisualStyleBackColor = True
        '
        'chkSkipPassFiles
        '
        Me.chkSkipPassFiles.Checked = True
        Me.chkSkipPassFiles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkipPassFiles.Location = New System.Drawing.Point(10, 150)
        Me.chkSkipPassFiles.Name = "chkSkipPassFiles"
        Me.chkSkipPassFiles.Size = New System.Drawing.Size(332, 20)
        Me.chkSkipPassFiles.Text = "Skip password-protected files"
        Me.chkSkipPassFiles.UseVisualStyleBackColor = True
        '
        'chkClearHighlights
        '
        Me.chkClearHighlights.Location = New System.Drawing.Point(10, 174)
        Me.chkClearHighlights.Name = "chkClearHighlights"
        Me.chkClearHighlights.Size = New System.Drawing.Size(332, 20)
        Me.chkClearHighlights.Text = "Clear the highlighting in the copies"
        Me.chkClearHighlights.UseVisualStyleBackColor = True
        '
        'chkLogFile
        '
        Me.chkLogFile.Checked = True
        Me.chkLogFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLogFile.Location = New System.Drawing.Point(10, 198)
        Me.chkLogFile.Name = "chkLogFile"
        Me.chkLogFile.Size = New System.Drawing.Size(332, 20)
        Me.chkLogFile.Text = "Log the result of each find and replace pair"
        Me.chkLogFile.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(204, 246)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(285, 246)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmOption
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(368, 278)
        Me.Controls.Add(Me.panelProcessing)
        Me.Controls.Add(Me.grpFolder)
        Me.Controls.Add(Me.grpExt)
        Me.Controls.Add(Me.grpFileName)
        Me.Controls.Add(Me.grpWords)
        Me.Controls.Add(Me.grpProjectWords)
        Me.Controls.Add(Me.grpStart)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOption"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = ""
        Me.panelProcessing.ResumeLayout(False)
        Me.grpFolder.ResumeLayout(False)
        Me.grpTypes.ResumeLayout(False)
        Me.grpExt.ResumeLayout(False)
        Me.grpFileName.ResumeLayout(False)
        Me.grpFileName.PerformLayout()
        Me.panelContains.ResumeLayout(False)
        Me.grpWords.ResumeLayout(False)
        Me.grpProjectWords.ResumeLayout(False)
        Me.grpStart.ResumeLayout(False)
        Me.grpStart.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelProcessing As System.Windows.Forms.Panel
    Friend WithEvents lblStatusPro As System.Windows.Forms.Label
    Friend WithEvents lblFiles As System.Windows.Forms.Label
    Friend WithEvents pbFiles As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents pbWords As System.Windows.Forms.ProgressBar
    Friend WithEvents btnPause As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents grpFolder As System.Windows.Forms.GroupBox
    Friend WithEvents lblSelectedDir As System.Windows.Forms.Label
    Friend WithEvents grpTypes As System.Windows.Forms.GroupBox
    Friend WithEvents chkDoc As System.Windows.Forms.CheckBox
    Friend WithEvents chkDocx As System.Windows.Forms.CheckBox
    Friend WithEvents chkDocm As System.Windows.Forms.CheckBox
    Friend WithEvents chkRtf As System.Windows.Forms.CheckBox
    Friend WithEvents chkTxt As System.Windows.Forms.CheckBox
    Friend WithEvents chkSubFolders As System.Windows.Forms.CheckBox
    Friend WithEvents grpExt As System.Windows.Forms.GroupBox
    Friend WithEvents chkExtDoc As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtDocx As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtDocm As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtRtf As System.Windows.Forms.CheckBox
    Friend WithEvents chkExtTxt As System.Windows.Forms.CheckBox
    Friend WithEvents grpFileName As System.Windows.Forms.GroupBox
    Friend WithEvents panelContains As System.Windows.Forms.Panel
    Friend WithEvents optContains As System.Windows.Forms.RadioButton
    Friend WithEvents optNotContains As System.Windows.Forms.RadioButton
    Friend WithEvents optDigits As System.Windows.Forms.RadioButton
    Friend WithEvents optOnlyDigits As System.Windows.Forms.RadioButton
    Friend WithEvents optText As System.Windows.Forms.RadioButton
    Friend WithEvents txtFilterText As System.Windows.Forms.TextBox
    Friend WithEvents grpWords As System.Windows.Forms.GroupBox
    Friend WithEvents optFindList As System.Windows.Forms.RadioButton
    Friend WithEvents optReplaceList As System.Windows.Forms.RadioButton
    Friend WithEvents optfindnreplacelist As System.Windows.Forms.RadioButton
    Friend WithEvents grpProjectWords As System.Windows.Forms.GroupBox
    Friend WithEvents optWordOnly As System.Windows.Forms.RadioButton
    Friend WithEvents optWordAll As System.Windows.Forms.RadioButton
    Friend WithEvents chkAppendWords As System.Windows.Forms.CheckBox
    Friend WithEvents grpStart As System.Windows.Forms.GroupBox
    Friend WithEvents chkTargetFolder As System.Windows.Forms.CheckBox
    Friend WithEvents txtTargetFolder As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents chkSameFolder As System.Windows.Forms.CheckBox
    Friend WithEvents lblSuffix As System.Windows.Forms.Label
    Friend WithEvents txtSuffix As System.Windows.Forms.TextBox
    Friend WithEvents chkOverWrite As System.Windows.Forms.CheckBox
    Friend WithEvents chkSkipPassFiles As System.Windows.Forms.CheckBox
    Friend WithEvents chkClearHighlights As System.Windows.Forms.CheckBox
    Friend WithEvents chkLogFile As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents fbdTarget As System.Windows.Forms.FolderBrowserDialog
End Class
