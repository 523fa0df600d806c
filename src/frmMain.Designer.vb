Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.menuMain = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuImportWordsF = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportWordsR = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportWords = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveWords = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.StartFindReplaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenTarget = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GermanMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortugueseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpanishMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HindiMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuActivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeactivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lstFiles = New System.Windows.Forms.ListView()
        Me.clmFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip10 = New System.Windows.Forms.ToolStrip()
        Me.tlbPointer0 = New System.Windows.Forms.ToolStripLabel()
        Me.tlbAddWords = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.tlbAddFiles = New System.Windows.Forms.ToolStripButton()
        Me.tlbAddFolder = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbRemoveSelected = New System.Windows.Forms.ToolStripButton()
        Me.tlbEmptyList = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbFilterList = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tlbFilterFileExt = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFilterFileNames = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbRevertList = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.btnCloseTemp = New System.Windows.Forms.Button()
        Me.tabOptions = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.chkMD = New System.Windows.Forms.CheckBox()
        Me.chkHF = New System.Windows.Forms.CheckBox()
        Me.chkTF = New System.Windows.Forms.CheckBox()
        Me.chkFootnotes = New System.Windows.Forms.CheckBox()
        Me.panelSearchCondition = New System.Windows.Forms.FlowLayoutPanel()
        Me.chkOneMC = New System.Windows.Forms.CheckBox()
        Me.chkOneMW = New System.Windows.Forms.CheckBox()
        Me.chkWildCard = New System.Windows.Forms.CheckBox()
        Me.chkSLE = New System.Windows.Forms.CheckBox()
        Me.chkFAWE = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkFBold = New System.Windows.Forms.CheckBox()
        Me.chkFItalic = New System.Windows.Forms.CheckBox()
        Me.chkFUnder = New System.Windows.Forms.CheckBox()
        Me.chkFStr = New System.Windows.Forms.CheckBox()
        Me.chkFDblStr = New System.Windows.Forms.CheckBox()
        Me.chkFHidden = New System.Windows.Forms.CheckBox()
        Me.chkFSub = New System.Windows.Forms.CheckBox()
        Me.chkFSup = New System.Windows.Forms.CheckBox()
        Me.chkFindInHighlight = New System.Windows.Forms.CheckBox()
        Me.chkFSmall = New System.Windows.Forms.CheckBox()
        Me.chkFAll = New System.Windows.Forms.CheckBox()
        Me.chkFShadow = New System.Windows.Forms.CheckBox()
        Me.chkFOutline = New System.Windows.Forms.CheckBox()
        Me.chkFEmboss = New System.Windows.Forms.CheckBox()
        Me.chkFEngrave = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbFontNameFind = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbFontSizeFind = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFColor = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.grpReplaceFormat = New System.Windows.Forms.TableLayoutPanel()
        Me.chkRBold = New System.Windows.Forms.CheckBox()
        Me.chkRItalic = New System.Windows.Forms.CheckBox()
        Me.chkRUnder = New System.Windows.Forms.CheckBox()
        Me.chkRStr = New System.Windows.Forms.CheckBox()
        Me.chkRDblStr = New System.Windows.Forms.CheckBox()
        Me.chkRHidden = New System.Windows.Forms.CheckBox()
        Me.chkRSub = New System.Windows.Forms.CheckBox()
        Me.chkRSup = New System.Windows.Forms.CheckBox()
        Me.chkRSmall = New System.Windows.Forms.CheckBox()
        Me.chkRAll = New System.Windows.Forms.CheckBox()
        Me.chkRShadow = New System.Windows.Forms.CheckBox()
        Me.chkROutline = New System.Windows.Forms.CheckBox()
        Me.chkREmboss = New System.Windows.Forms.CheckBox()
        Me.chkREngrave = New System.Windows.Forms.CheckBox()
        Me.chkNormalText = New System.Windows.Forms.CheckBox()
        Me.chkNoFC = New System.Windows.Forms.CheckBox()
        Me.grpReplaceFont = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbFontNameReplace = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbFontSizeReplace = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtRColor = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.bckRColor = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.tblFormatting = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFindWhat = New System.Windows.Forms.Label()
        Me.txtFindWord = New System.Windows.Forms.TextBox()
        Me.panelF = New System.Windows.Forms.Panel()
        Me.btnSpecialF = New System.Windows.Forms.Button()
        Me.btnFormat = New System.Windows.Forms.Button()
        Me.lblReplaceWith = New System.Windows.Forms.Label()
        Me.txtReplaceWord = New System.Windows.Forms.TextBox()
        Me.panelR = New System.Windows.Forms.Panel()
        Me.btnSpecialR = New System.Windows.Forms.Button()
        Me.btnFormatR = New System.Windows.Forms.Button()
        Me.chkEmpty = New System.Windows.Forms.CheckBox()
        Me.btnAddSet = New System.Windows.Forms.Button()
        Me.lblFindOptCap = New System.Windows.Forms.Label()
        Me.lblFindOptions = New System.Windows.Forms.Label()
        Me.lblFindFormatCap = New System.Windows.Forms.Label()
        Me.lblFindFormats = New System.Windows.Forms.Label()
        Me.lblRepFormatCap = New System.Windows.Forms.Label()
        Me.lblReplaceOptions = New System.Windows.Forms.Label()
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip()
        Me.tlbAddSet = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbFindSpecial = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceSpecial = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbFindFormat = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tlbFindFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindHighlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindAdvanceMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindAllCaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindSmallCaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindSuperscript = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindSubscript = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindDoublestrike = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindShadow = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindOutline = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindEmboss = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindEngrave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbFindHidden = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveFindFormattingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceFormat = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tlbReplaceFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceHighlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceAdvanceMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceNormal = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceAllCaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceSmallCaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceSuperscript = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceSubscript = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceDoublestrike = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceShadow = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceOutline = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceEmboss = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceEngrave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbReplaceHidden = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripMenuItem()
        Me.panelFormat = New System.Windows.Forms.FlowLayoutPanel()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.cmbEditText = New System.Windows.Forms.ToolStripComboBox()
        Me.btnUpdateText = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCancelBar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.chkBold = New System.Windows.Forms.ToolStripButton()
        Me.chkItalic = New System.Windows.Forms.ToolStripButton()
        Me.chkUnderline = New System.Windows.Forms.ToolStripButton()
        Me.chkStrike = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.textColorRC = New AC.ExtendedRenderer.Toolkit.KryptonColorButtonToolStripMenuItem()
        Me.bckColorRC = New AC.ExtendedRenderer.Toolkit.KryptonColorButtonToolStripMenuItem()
        Me.btnApply = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.cmbFontName = New System.Windows.Forms.ToolStripComboBox()
        Me.cmbFontSize = New System.Windows.Forms.ToolStripComboBox()
        Me.btnApplyFontStyle = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.mnuFO = New System.Windows.Forms.ToolStripSplitButton()
        Me.mnuMC = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMW = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWC = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSLE = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAWF = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFRO = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMD = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHAF = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTF = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSub = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSC = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAC = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHid = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuShadow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOutline = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEmboss = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEngrave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNormalText = New System.Windows.Forms.ToolStripMenuItem()
        Me.lstFindReplace = New System.Windows.Forms.DataGridView()
        Me.FindText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReplaceText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FindInHighlighted = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MatchCase = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.MatchWhole = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Wildcard = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindStrike = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindDoubleStrike = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindHidden = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindSmallCaps = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindAllCaps = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindSubscript = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindSuperscript = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindFontName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FindFontSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Extra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReplaceDoubleStrike = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReplaceSubs = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReplaceSupers = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReplaceSmall = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReplaceAll = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReplaceHidden = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReplaceFontName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReplaceFontSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainDocument = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.HeaderFooter = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TextFrame = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SoundLikeEnglish = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AllForm = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Normalize = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindShadow = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindOutline = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindEmboss = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FindEngrave = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReplaceShadow = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReplaceOutline = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReplaceEmboss = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReplaceEngrave = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TransBG = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Empty = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FootNotes = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn8 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn9 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn11 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn12 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn13 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn14 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn15 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn16 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn17 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn18 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn19 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn20 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn21 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn22 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn23 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn24 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn25 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn26 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn27 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn28 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn29 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn30 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn31 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn32 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn33 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn34 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ToolStrip11 = New System.Windows.Forms.ToolStrip()
        Me.tlbPrev = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbFinalStep = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.tlbLoadWords = New System.Windows.Forms.ToolStripButton()
        Me.tlbImportWords = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tlbImportWordsOnly = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbImportWordsWithFormat = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbSaveWords = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tlbRemoveSelWords = New System.Windows.Forms.ToolStripButton()
        Me.tlbClearWords = New System.Windows.Forms.ToolStripButton()
        Me.tlbClearFormatting = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbShowWordPanel = New System.Windows.Forms.ToolStripButton()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lstFinalFiles = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lstStatusLog = New System.Windows.Forms.DataGridView()
        Me.ToolStrip9 = New System.Windows.Forms.ToolStrip()
        Me.tlbStart = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbLogFile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbOpenTarget = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbQuit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip()
        Me.lblFiles = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblTotalWord = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.statusBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lstAlertBox = New System.Windows.Forms.ListBox()
        Me.lstAlertSys = New System.Windows.Forms.ListBox()
        Me.rtfWordList = New System.Windows.Forms.RichTextBox()
        Me.lstOriginalBackup = New System.Windows.Forms.ListView()
        Me.lstTemp = New System.Windows.Forms.ListView()
        Me.lstFilesLog = New System.Windows.Forms.ListView()
        Me.ctxFindSpecial = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxFindMenuPM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuTC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuAC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuAD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuAL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuCC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuSC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuPC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuCB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuMD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuND = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuEM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuFM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuG = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuMLB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuMPB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuNH = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuNS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuOH = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuSB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenuWS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenu1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenu2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenu3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxFindMenu4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceSpecial = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxReplacePM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceTC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceCC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceSC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplacePC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceDC = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceCB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceMD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceND = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceFWT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceMLB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceMPB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceNH = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceNS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplaceOH = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplace1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplace2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplace3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxReplace4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.My_BgWorker = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.menuMain.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.ToolStrip10.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.panelSearchCondition.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.grpReplaceFormat.SuspendLayout()
        Me.grpReplaceFont.SuspendLayout()
        Me.tblFormatting.SuspendLayout()
        Me.panelF.SuspendLayout()
        Me.panelR.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.panelFormat.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.lstFindReplace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip11.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.lstStatusLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip9.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.ctxFindSpecial.SuspendLayout()
        Me.ctxReplaceSpecial.SuspendLayout()
        Me.SuspendLayout()
        '
        'menuMain
        '
        Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.menuMain.Location = New System.Drawing.Point(0, 0)
        Me.menuMain.Name = "menuMain"
        Me.menuMain.Size = New System.Drawing.Size(1000, 24)
        Me.menuMain.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddFiles, Me.mnuAddFolder, Me.ToolStripSeparator3, Me.mnuImportWordsF, Me.mnuImportWordsR, Me.mnuImportWords, Me.mnuSaveWords, Me.ToolStripSeparator5, Me.StartFindReplaceToolStripMenuItem, Me.mnuOpenTarget, Me.ShowLogFileToolStripMenuItem, Me.ToolStripSeparator8, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'mnuAddFiles
        '
        Me.mnuAddFiles.Name = "mnuAddFiles"
        Me.mnuAddFiles.Size = New System.Drawing.Size(240, 22)
        Me.mnuAddFiles.Text = "Add Files..."
        '
        'mnuAddFolder
        '
        Me.mnuAddFolder.Name = "mnuAddFolder"
        Me.mnuAddFolder.Size = New System.Drawing.Size(240, 22)
        Me.mnuAddFolder.Text = "Add Folder..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(237, 6)
        '
        'mnuImportWordsF
        '
        Me.mnuImportWordsF.Name = "mnuImportWordsF"
        Me.mnuImportWordsF.Size = New System.Drawing.Size(240, 22)
        Me.mnuImportWordsF.Text = "Import Words into Find..."
        '
        'mnuImportWordsR
        '
        Me.mnuImportWordsR.Name = "mnuImportWordsR"
        Me.mnuImportWordsR.Size = New System.Drawing.Size(240, 22)
        Me.mnuImportWordsR.Text = "Import Words into Replace..."
        '
        'mnuImportWords
        '
        Me.mnuImportWords.Name = "mnuImportWords"
        Me.mnuImportWords.Size = New System.Drawing.Size(240, 22)
        Me.mnuImportWords.Text = "Load Word List..."
        '
        'mnuSaveWords
        '
        Me.mnuSaveWords.Name = "mnuSaveWords"
        Me.mnuSaveWords.Size = New System.Drawing.Size(240, 22)
        Me.mnuSaveWords.Text = "Save Word List..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(237, 6)
        '
        'StartFindReplaceToolStripMenuItem
        '
        Me.StartFindReplaceToolStripMenuItem.Name = "StartFindReplaceToolStripMenuItem"
        Me.StartFindReplaceToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.StartFindReplaceToolStripMenuItem.Text = "Start Find and Replace"
        '
        'mnuOpenTarget
        '
        Me.mnuOpenTarget.Enabled = False
        Me.mnuOpenTarget.Name = "mnuOpenTarget"
        Me.mnuOpenTarget.Size = New System.Drawing.Size(240, 22)
        Me.mnuOpenTarget.Text = "Open Target Folder"
        '
        'ShowLogFileToolStripMenuItem
        '
        Me.ShowLogFileToolStripMenuItem.Name = "ShowLogFileToolStripMenuItem"
        Me.ShowLogFileToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.ShowLogFileToolStripMenuItem.Text = "Show Log"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(237, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbLanguage})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'tlbLanguage
        '
        Me.tlbLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishMenuItem, Me.FrenchMenuItem, Me.GermanMenuItem, Me.PortugueseMenuItem, Me.SpanishMenuItem, Me.HindiMenuItem})
        Me.tlbLanguage.Name = "tlbLanguage"
        Me.tlbLanguage.Size = New System.Drawing.Size(180, 22)
        Me.tlbLanguage.Text = "Language"
        '
        'EnglishMenuItem
        '
        Me.EnglishMenuItem.Name = "EnglishMenuItem"
        Me.EnglishMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.EnglishMenuItem.Tag = "en"
        Me.EnglishMenuItem.Text = "English"
        '
        'FrenchMenuItem
        '
        Me.FrenchMenuItem.Name = "FrenchMenuItem"
        Me.FrenchMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.FrenchMenuItem.Tag = "fr"
        Me.FrenchMenuItem.Text = "French"
        '
        'GermanMenuItem
        '
        Me.GermanMenuItem.Name = "GermanMenuItem"
        Me.GermanMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.GermanMenuItem.Tag = "de"
        Me.GermanMenuItem.Text = "German"
        '
        'PortugueseMenuItem
        '
        Me.PortugueseMenuItem.Name = "PortugueseMenuItem"
        Me.PortugueseMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.PortugueseMenuItem.Tag = "pt"
        Me.PortugueseMenuItem.Text = "Portuguese"
        '
        'SpanishMenuItem
        '
        Me.SpanishMenuItem.Name = "SpanishMenuItem"
        Me.SpanishMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SpanishMenuItem.Tag = "es"
        Me.SpanishMenuItem.Text = "Spanish"
        '
        'HindiMenuItem
        '
        Me.HindiMenuItem.Name = "HindiMenuItem"
        Me.HindiMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.HindiMenuItem.Tag = "hi"
        Me.HindiMenuItem.Text = "Hindi"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.AboutToolStripMenuItem, Me.ToolStripSeparator2, Me.mnuActivate, Me.mnuDeactivate})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem3.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'mnuActivate
        '
        Me.mnuActivate.Name = "mnuActivate"
        Me.mnuActivate.Size = New System.Drawing.Size(180, 22)
        Me.mnuActivate.Text = "Activate..."
        '
        'mnuDeactivate
        '
        Me.mnuDeactivate.Name = "mnuDeactivate"
        Me.mnuDeactivate.Size = New System.Drawing.Size(180, 22)
        Me.mnuDeactivate.Text = "Deactivate"
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Controls.Add(Me.TabPage6)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Location = New System.Drawing.Point(0, 24)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(1000, 631)
        Me.tabMain.TabIndex = 1
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.lstFiles)
        Me.TabPage1.Controls.Add(Me.ToolStrip10)
        Me.TabPage1.Controls.Add(Me.ToolStrip5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(992, 605)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lstFiles
        '
        Me.lstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmFileName, Me.ColumnHeader6})
        Me.lstFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFiles.FullRowSelect = True
        Me.lstFiles.HideSelection = False
        Me.lstFiles.Location = New System.Drawing.Point(0, 25)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(992, 555)
        Me.lstFiles.TabIndex = 1
        Me.lstFiles.UseCompatibleStateImageBehavior = False
        Me.lstFiles.View = System.Windows.Forms.View.Details
        '
        'clmFileName
        '
        Me.clmFileName.Text = "File Name"
        Me.clmFileName.Width = 310
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Path"
        Me.ColumnHeader6.Width = 600
        '
        'ToolStrip10
        '
        Me.ToolStrip10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip10.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbPointer0, Me.tlbAddWords})
        Me.ToolStrip10.Location = New System.Drawing.Point(0, 580)
        Me.ToolStrip10.Name = "ToolStrip10"
        Me.ToolStrip10.Size = New System.Drawing.Size(992, 25)
        Me.ToolStrip10.TabIndex = 2
        '
        'tlbPointer0
        '
        Me.tlbPointer0.Name = "tlbPointer0"
        Me.tlbPointer0.Size = New System.Drawing.Size(250, 22)
        Me.tlbPointer0.Text = "Add files or a folder to begin."
        '
        'tlbAddWords
        '
        Me.tlbAddWords.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tlbAddWords.Name = "tlbAddWords"
        Me.tlbAddWords.Size = New System.Drawing.Size(110, 22)
        Me.tlbAddWords.Text = "Step 2: Add Words"
        Me.tlbAddWords.Visible = False
        '
        'ToolStrip5
        '
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbAddFiles, Me.tlbAddFolder, Me.ToolStripSeparator10, Me.tlbRemoveSelected, Me.tlbEmptyList, Me.ToolStripSeparator12, Me.tlbFilterList})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(992, 25)
        Me.ToolStrip5.TabIndex = 0
        '
        'tlbAddFiles
        '
        Me.tlbAddFiles.Name = "tlbAddFiles"
        Me.tlbAddFiles.Size = New System.Drawing.Size(60, 22)
        Me.tlbAddFiles.Text = "Add Files"
        '
        'tlbAddFolder
        '
        Me.tlbAddFolder.Name = "tlbAddFolder"
        Me.tlbAddFolder.Size = New System.Drawing.Size(70, 22)
        Me.tlbAddFolder.Text = "Add Folder"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'tlbRemoveSelected
        '
        Me.tlbRemoveSelected.Name = "tlbRemoveSelected"
        Me.tlbRemoveSelected.Size = New System.Drawing.Size(100, 22)
        Me.tlbRemoveSelected.Text = "Remove Selected"
        '
        'tlbEmptyList
        '
        Me.tlbEmptyList.Name = "tlbEmptyList"
        Me.tlbEmptyList.Size = New System.Drawing.Size(70, 22)
        Me.tlbEmptyList.Text = "Empty List"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'tlbFilterList
        '
        Me.tlbFilterList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbFilterFileExt, Me.tlbFilterFileNames, Me.ToolStripSeparator22, Me.tlbRevertList})
        Me.tlbFilterList.Name = "tlbFilterList"
        Me.tlbFilterList.Size = New System.Drawing.Size(75, 22)
        Me.tlbFilterList.Text = "Filter List"
        '
        'tlbFilterFileExt
        '
        Me.tlbFilterFileExt.Name = "tlbFilterFileExt"
        Me.tlbFilterFileExt.Size = New System.Drawing.Size(180, 22)
        Me.tlbFilterFileExt.Text = "By File Type..."
        '
        'tlbFilterFileNames
        '
        Me.tlbFilterFileNames.Name = "tlbFilterFileNames"
        Me.tlbFilterFileNames.Size = New System.Drawing.Size(180, 22)
        Me.tlbFilterFileNames.Text = "By File Name..."
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(177, 6)
        '
        'tlbRevertList
        '
        Me.tlbRevertList.Enabled = False
        Me.tlbRevertList.Name = "tlbRevertList"
        Me.tlbRevertList.Size = New System.Drawing.Size(180, 22)
        Me.tlbRevertList.Text = "Revert to Full List"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer2)
        Me.TabPage2.Controls.Add(Me.ToolStrip11)
        Me.TabPage2.Controls.Add(Me.ToolStrip6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(992, 605)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Step 2: Add Words"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnCloseTemp)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tabOptions)
        Me.SplitContainer2.Panel1.Controls.Add(Me.tblFormatting)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ToolStrip7)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.panelFormat)
        Me.SplitContainer2.Panel2.Controls.Add(Me.lstFindReplace)
        Me.SplitContainer2.Size = New System.Drawing.Size(992, 555)
        Me.SplitContainer2.SplitterDistance = 240
        Me.SplitContainer2.TabIndex = 1
        '
        'btnCloseTemp
        '
        Me.btnCloseTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseTemp.Location = New System.Drawing.Point(917, 1)
        Me.btnCloseTemp.Name = "btnCloseTemp"
        Me.btnCloseTemp.Size = New System.Drawing.Size(70, 23)
        Me.btnCloseTemp.TabIndex = 3
        Me.btnCloseTemp.Text = "Hide"
        Me.btnCloseTemp.UseVisualStyleBackColor = True
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.TabPage3)
        Me.tabOptions.Controls.Add(Me.TabPage4)
        Me.tabOptions.Controls.Add(Me.TabPage5)
        Me.tabOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabOptions.Location = New System.Drawing.Point(480, 25)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.Size = New System.Drawing.Size(512, 215)
        Me.tabOptions.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPage3.Controls.Add(Me.panelSearchCondition)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(504, 189)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Options"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.chkMD)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkHF)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkTF)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkFootnotes)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(240, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(264, 189)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'chkMD
        '
        Me.chkMD.AutoSize = True
        Me.chkMD.Checked = True
        Me.chkMD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMD.Name = "chkMD"
        Me.chkMD.Text = "Main document"
        Me.chkMD.UseVisualStyleBackColor = True
        '
        'chkHF
        '
        Me.chkHF.AutoSize = True
        Me.chkHF.Name = "chkHF"
        Me.chkHF.Text = "Headers and footers"
        Me.chkHF.UseVisualStyleBackColor = True
        '
        'chkTF
        '
        Me.chkTF.AutoSize = True
        Me.chkTF.Name = "chkTF"
        Me.chkTF.Text = "Text frames"
        Me.chkTF.UseVisualStyleBackColor = True
        '
        'chkFootnotes
        '
        Me.chkFootnotes.AutoSize = True
        Me.chkFootnotes.Name = "chkFootnotes"
        Me.chkFootnotes.Text = "Footnotes and endnotes"
        Me.chkFootnotes.UseVisualStyleBackColor = True
        '
        'panelSearchCondition
        '
        Me.panelSearchCondition.Controls.Add(Me.chkOneMC)
        Me.panelSearchCondition.Controls.Add(Me.chkOneMW)
        Me.panelSearchCondition.Controls.Add(Me.chkWildCard)
        Me.panelSearchCondition.Controls.Add(Me.chkSLE)
        Me.panelSearchCondition.Controls.Add(Me.chkFAWE)
        Me.panelSearchCondition.Dock = System.Windows.Forms.DockStyle.Left
        Me.panelSearchCondition.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.panelSearchCondition.Location = New System.Drawing.Point(0, 0)
        Me.panelSearchCondition.Name = "panelSearchCondition"
        Me.panelSearchCondition.Size = New System.Drawing.Size(240, 189)
        Me.panelSearchCondition.TabIndex = 0
        '
        'chkOneMC
        '
        Me.chkOneMC.AutoSize = True
        Me.chkOneMC.Name = "chkOneMC"
        Me.chkOneMC.Text = "Match case"
        Me.chkOneMC.UseVisualStyleBackColor = True
        '
        'chkOneMW
        '
        Me.chkOneMW.AutoSize = True
        Me.chkOneMW.Name = "chkOneMW"
        Me.chkOneMW.Text = "Match whole word only"
        Me.chkOneMW.UseVisualStyleBackColor = True
        '
        'chkWildCard
        '
        Me.chkWildCard.AutoSize = True
        Me.chkWildCard.Name = "chkWildCard"
        Me.chkWildCard.Text = "Use wildcards"
        Me.chkWildCard.UseVisualStyleBackColor = True
        '
        'chkSLE
        '
        Me.chkSLE.AutoSize = True
        Me.chkSLE.Name = "chkSLE"
        Me.chkSLE.Text = "Sounds like (English)"
        Me.chkSLE.UseVisualStyleBackColor = True
        '
        'chkFAWE
        '
        Me.chkFAWE.AutoSize = True
        Me.chkFAWE.Name = "chkFAWE"
        Me.chkFAWE.Text = "Find all word forms (English)"
        Me.chkFAWE.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage4.Controls.Add(Me.FlowLayoutPanel2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(504, 189)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Find Format"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 3
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.Controls.Add(Me.chkFBold, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFItalic, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFUnder, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFStr, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFDblStr, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFHidden, 2, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFSub, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFSup, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFindInHighlight, 2, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFSmall, 0, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFAll, 1, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFShadow, 2, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFOutline, 0, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFEmboss, 1, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.chkFEngrave, 2, 4)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 5
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(504, 157)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'chkFBold
        '
        Me.chkFBold.AutoSize = True
        Me.chkFBold.Name = "chkFBold"
        Me.chkFBold.Text = "Bold"
        Me.chkFBold.UseVisualStyleBackColor = True
        '
        'chkFItalic
        '
        Me.chkFItalic.AutoSize = True
        Me.chkFItalic.Name = "chkFItalic"
        Me.chkFItalic.Text = "Italic"
        Me.chkFItalic.UseVisualStyleBackColor = True
        '
        'chkFUnder
        '
        Me.chkFUnder.AutoSize = True
        Me.chkFUnder.Name = "chkFUnder"
        Me.chkFUnder.Text = "Underline"
        Me.chkFUnder.UseVisualStyleBackColor = True
        '
        'chkFStr
        '
        Me.chkFStr.AutoSize = True
        Me.chkFStr.Name = "chkFStr"
        Me.chkFStr.Text = "Strikethrough"
        Me.chkFStr.UseVisualStyleBackColor = True
        '
        'chkFDblStr
        '
        Me.chkFDblStr.AutoSize = True
        Me.chkFDblStr.Name = "chkFDblStr"
        Me.chkFDblStr.Text = "Double strikethrough"
        Me.chkFDblStr.UseVisualStyleBackColor = True
        '
        'chkFHidden
        '
        Me.chkFHidden.AutoSize = True
        Me.chkFHidden.Name = "chkFHidden"
        Me.chkFHidden.Text = "Hidden"
        Me.chkFHidden.UseVisualStyleBackColor = True
        '
        'chkFSub
        '
        Me.chkFSub.AutoSize = True
        Me.chkFSub.Name = "chkFSub"
        Me.chkFSub.Text = "Subscript"
        Me.chkFSub.UseVisualStyleBackColor = True
        '
        'chkFSup
        '
        Me.chkFSup.AutoSize = True
        Me.chkFSup.Name = "chkFSup"
        Me.chkFSup.Text = "Superscript"
        Me.chkFSup.UseVisualStyleBackColor = True
        '
        'chkFindInHighlight
        '
        Me.chkFindInHighlight.AutoSize = True
        Me.chkFindInHighlight.Name = "chkFindInHighlight"
        Me.chkFindInHighlight.Text = "Highlighted text"
        Me.chkFindInHighlight.UseVisualStyleBackColor = True
        '
        'chkFSmall
        '
        Me.chkFSmall.AutoSize = True
        Me.chkFSmall.Name = "chkFSmall"
        Me.chkFSmall.Text = "Small caps"
        Me.chkFSmall.UseVisualStyleBackColor = True
        '
        'chkFAll
        '
        Me.chkFAll.AutoSize = True
        Me.chkFAll.Name = "chkFAll"
        Me.chkFAll.Text = "All caps"
        Me.chkFAll.UseVisualStyleBackColor = True
        '
        'chkFShadow
        '
        Me.chkFShadow.AutoSize = True
        Me.chkFShadow.Name = "chkFShadow"
        Me.chkFShadow.Text = "Shadow"
        Me.chkFShadow.UseVisualStyleBackColor = True
        '
        'chkFOutline
        '
        Me.chkFOutline.AutoSize = True
        Me.chkFOutline.Name = "chkFOutline"
        Me.chkFOutline.Text = "Outline"
        Me.chkFOutline.UseVisualStyleBackColor = True
        '
        'chkFEmboss
        '
        Me.chkFEmboss.AutoSize = True
        Me.chkFEmboss.Name = "chkFEmboss"
        Me.chkFEmboss.Text = "Emboss"
        Me.chkFEmboss.UseVisualStyleBackColor = True
        '
        'chkFEngrave
        '
        Me.chkFEngrave.AutoSize = True
        Me.chkFEngrave.Name = "chkFEngrave"
        Me.chkFEngrave.Text = "Engrave"
        Me.chkFEngrave.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel2.Controls.Add(Me.cmbFontNameFind)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel2.Controls.Add(Me.cmbFontSizeFind)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel2.Controls.Add(Me.txtFColor)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 157)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(504, 32)
        Me.FlowLayoutPanel2.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Font:"
        '
        'cmbFontNameFind
        '
        Me.cmbFontNameFind.Items.AddRange(New Object() {"Default Font"})
        Me.cmbFontNameFind.Name = "cmbFontNameFind"
        Me.cmbFontNameFind.Size = New System.Drawing.Size(170, 21)
        Me.cmbFontNameFind.TabIndex = 1
        Me.cmbFontNameFind.Text = "Default Font"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Size:"
        '
        'cmbFontSizeFind
        '
        Me.cmbFontSizeFind.Items.AddRange(New Object() {"Auto", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.cmbFontSizeFind.Name = "cmbFontSizeFind"
        Me.cmbFontSizeFind.Size = New System.Drawing.Size(60, 21)
        Me.cmbFontSizeFind.TabIndex = 3
        Me.cmbFontSizeFind.Text = "Auto"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Color:"
        '
        'txtFColor
        '
        Me.txtFColor.Name = "txtFColor"
        Me.txtFColor.SelectedColor = System.Drawing.Color.Black
        Me.txtFColor.Size = New System.Drawing.Size(50, 23)
        Me.txtFColor.TabIndex = 5
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grpReplaceFormat)
        Me.TabPage5.Controls.Add(Me.grpReplaceFont)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(504, 189)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Replace Format"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'grpReplaceFormat
        '
        Me.grpReplaceFormat.ColumnCount = 3
        Me.grpReplaceFormat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.grpReplaceFormat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.grpReplaceFormat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.grpReplaceFormat.Controls.Add(Me.chkRBold, 0, 0)
        Me.grpReplaceFormat.Controls.Add(Me.chkRItalic, 1, 0)
        Me.grpReplaceFormat.Controls.Add(Me.chkRUnder, 2, 0)
        Me.grpReplaceFormat.Controls.Add(Me.chkRStr, 0, 1)
        Me.grpReplaceFormat.Controls.Add(Me.chkRDblStr, 1, 1)
        Me.grpReplaceFormat.Controls.Add(Me.chkRHidden, 2, 1)
        Me.grpReplaceFormat.Controls.Add(Me.chkRSub, 0, 2)
        Me.grpReplaceFormat.Controls.Add(Me.chkRSup, 1, 2)
        Me.grpReplaceFormat.Controls.Add(Me.chkRSmall, 2, 2)
        Me.grpReplaceFormat.Controls.Add(Me.chkRAll, 0, 3)
        Me.grpReplaceFormat.Controls.Add(Me.chkRShadow, 1, 3)
        Me.grpReplaceFormat.Controls.Add(Me.chkROutline, 2, 3)
        Me.grpReplaceFormat.Controls.Add(Me.chkREmboss, 0, 4)
        Me.grpReplaceFormat.Controls.Add(Me.chkREngrave, 1, 4)
        Me.grpReplaceFormat.Controls.Add(Me.chkNormalText, 2, 4)
        Me.grpReplaceFormat.Controls.Add(Me.chkNoFC, 0, 5)
        Me.grpReplaceFormat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpReplaceFormat.Location = New System.Drawing.Point(0, 0)
        Me.grpReplaceFormat.Name = "grpReplaceFormat"
        Me.grpReplaceFormat.RowCount = 6
        Me.grpReplaceFormat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.grpReplaceFormat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.grpReplaceFormat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.grpReplaceFormat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.grpReplaceFormat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.grpReplaceFormat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.grpReplaceFormat.Size = New System.Drawing.Size(504, 157)
        Me.grpReplaceFormat.TabIndex = 0
        '
        'chkRBold
        '
        Me.chkRBold.AutoSize = True
        Me.chkRBold.Name = "chkRBold"
        Me.chkRBold.Text = "Bold"
        Me.chkRBold.UseVisualStyleBackColor = True
        '
        'chkRItalic
        '
        Me.chkRItalic.AutoSize = True
        Me.chkRItalic.Name = "chkRItalic"
        Me.chkRItalic.Text = "Italic"
        Me.chkRItalic.UseVisualStyleBackColor = True
        '
        'chkRUnder
        '
        Me.chkRUnder.AutoSize = True
        Me.chkRUnder.Name = "chkRUnder"
        Me.chkRUnder.Text = "Underline"
        Me.chkRUnder.UseVisualStyleBackColor = True
        '
        'chkRStr
        '
        Me.chkRStr.AutoSize = True
        Me.chkRStr.Name = "chkRStr"
        Me.chkRStr.Text = "Strikethrough"
        Me.chkRStr.UseVisualStyleBackColor = True
        '
        'chkRDblStr
        '
        Me.chkRDblStr.AutoSize = True
        Me.chkRDblStr.Name = "chkRDblStr"
        Me.chkRDblStr.Text = "Double strikethrough"
        Me.chkRDblStr.UseVisualStyleBackColor = True
        '
        'chkRHidden
        '
        Me.chkRHidden.AutoSize = True
        Me.chkRHidden.Name = "chkRHidden"
        Me.chkRHidden.Text = "Hidden"
        Me.chkRHidden.UseVisualStyleBackColor = True
        '
        'chkRSub
        '
        Me.chkRSub.AutoSize = True
        Me.chkRSub.Name = "chkRSub"
        Me.chkRSub.Text = "Subscript"
        Me.chkRSub.UseVisualStyleBackColor = True
        '
        'chkRSup
        '
        Me.chkRSup.AutoSize = True
        Me.chkRSup.Name = "chkRSup"
        Me.chkRSup.Text = "Superscript"
        Me.chkRSup.UseVisualStyleBackColor = True
        '
        'chkRSmall
        '
        Me.chkRSmall.AutoSize = True
        Me.chkRSmall.Name = "chkRSmall"
        Me.chkRSmall.Text = "Small caps"
        Me.chkRSmall.UseVisualStyleBackColor = True
        '
        'chkRAll
        '
        Me.chkRAll.AutoSize = True
        Me.chkRAll.Name = "chkRAll"
        Me.chkRAll.Text = "All caps"
        Me.chkRAll.UseVisualStyleBackColor = True
        '
        'chkRShadow
        '
        Me.chkRShadow.AutoSize = True
        Me.chkRShadow.Name = "chkRShadow"
        Me.chkRShadow.Text = "Shadow"
        Me.chkRShadow.UseVisualStyleBackColor = True
        '
        'chkROutline
        '
        Me.chkROutline.AutoSize = True
        Me.chkROutline.Name = "chkROutline"
        Me.chkROutline.Text = "Outline"
        Me.chkROutline.UseVisualStyleBackColor = True
        '
        'chkREmboss
        '
        Me.chkREmboss.AutoSize = True
        Me.chkREmboss.Name = "chkREmboss"
        Me.chkREmboss.Text = "Emboss"
        Me.chkREmboss.UseVisualStyleBackColor = True
        '
        'chkREngrave
        '
        Me.chkREngrave.AutoSize = True
        Me.chkREngrave.Name = "chkREngrave"
        Me.chkREngrave.Text = "Engrave"
        Me.chkREngrave.UseVisualStyleBackColor = True
        '
        'chkNormalText
        '
        Me.chkNormalText.AutoSize = True
        Me.chkNormalText.Name = "chkNormalText"
        Me.chkNormalText.Text = "Normal text"
        Me.chkNormalText.UseVisualStyleBackColor = True
        '
        'chkNoFC
        '
        Me.chkNoFC.AutoSize = True
        Me.chkNoFC.Name = "chkNoFC"
        Me.chkNoFC.Text = "No font color"
        Me.chkNoFC.UseVisualStyleBackColor = True
        '
        'grpReplaceFont
        '
        Me.grpReplaceFont.Controls.Add(Me.Label8)
        Me.grpReplaceFont.Controls.Add(Me.cmbFontNameReplace)
        Me.grpReplaceFont.Controls.Add(Me.Label18)
        Me.grpReplaceFont.Controls.Add(Me.cmbFontSizeReplace)
        Me.grpReplaceFont.Controls.Add(Me.Label19)
        Me.grpReplaceFont.Controls.Add(Me.txtRColor)
        Me.grpReplaceFont.Controls.Add(Me.Label24)
        Me.grpReplaceFont.Controls.Add(Me.bckRColor)
        Me.grpReplaceFont.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpReplaceFont.Location = New System.Drawing.Point(0, 157)
        Me.grpReplaceFont.Name = "grpReplaceFont"
        Me.grpReplaceFont.Size = New System.Drawing.Size(504, 32)
        Me.grpReplaceFont.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Font:"
        '
        'cmbFontNameReplace
        '
        Me.cmbFontNameReplace.Items.AddRange(New Object() {"Default Font"})
        Me.cmbFontNameReplace.Name = "cmbFontNameReplace"
        Me.cmbFontNameReplace.Size = New System.Drawing.Size(150, 21)
        Me.cmbFontNameReplace.TabIndex = 1
        Me.cmbFontNameReplace.Text = "Default Font"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label18.AutoSize = True
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Size:"
        '
        'cmbFontSizeReplace
        '
        Me.cmbFontSizeReplace.Items.AddRange(New Object() {"Auto", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.cmbFontSizeReplace.Name = "cmbFontSizeReplace"
        Me.cmbFontSizeReplace.Size = New System.Drawing.Size(55, 21)
        Me.cmbFontSizeReplace.TabIndex = 3
        Me.cmbFontSizeReplace.Text = "Auto"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Color:"
        '
        'txtRColor
        '
        Me.txtRColor.Name = "txtRColor"
        Me.txtRColor.SelectedColor = System.Drawing.Color.Black
        Me.txtRColor.Size = New System.Drawing.Size(40, 23)
        Me.txtRColor.TabIndex = 5
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label24.AutoSize = True
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Highlight:"
        '
        'bckRColor
        '
        Me.bckRColor.Name = "bckRColor"
        Me.bckRColor.SelectedColor = System.Drawing.Color.White
        Me.bckRColor.Size = New System.Drawing.Size(40, 23)
        Me.bckRColor.TabIndex = 7
        '
        'tblFormatting
        '
        Me.tblFormatting.ColumnCount = 3
        Me.tblFormatting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tblFormatting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFormatting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblFormatting.Controls.Add(Me.lblFindWhat, 0, 0)
        Me.tblFormatting.Controls.Add(Me.txtFindWord, 1, 0)
        Me.tblFormatting.Controls.Add(Me.panelF, 2, 0)
        Me.tblFormatting.Controls.Add(Me.lblReplaceWith, 0, 1)
        Me.tblFormatting.Controls.Add(Me.txtReplaceWord, 1, 1)
        Me.tblFormatting.Controls.Add(Me.panelR, 2, 1)
        Me.tblFormatting.Controls.Add(Me.chkEmpty, 1, 2)
        Me.tblFormatting.Controls.Add(Me.btnAddSet, 2, 2)
        Me.tblFormatting.Controls.Add(Me.lblFindOptCap, 0, 3)
        Me.tblFormatting.Controls.Add(Me.lblFindOptions, 1, 3)
        Me.tblFormatting.Controls.Add(Me.lblFindFormatCap, 0, 4)
        Me.tblFormatting.Controls.Add(Me.lblFindFormats, 1, 4)
        Me.tblFormatting.Controls.Add(Me.lblRepFormatCap, 0, 5)
        Me.tblFormatting.Controls.Add(Me.lblReplaceOptions, 1, 5)
        Me.tblFormatting.Dock = System.Windows.Forms.DockStyle.Left
        Me.tblFormatting.Location = New System.Drawing.Point(0, 25)
        Me.tblFormatting.Name = "tblFormatting"
        Me.tblFormatting.RowCount = 6
        Me.tblFormatting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblFormatting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblFormatting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblFormatting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tblFormatting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tblFormatting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.tblFormatting.Size = New System.Drawing.Size(480, 215)
        Me.tblFormatting.TabIndex = 1
        '
        'lblFindWhat
        '
        Me.lblFindWhat.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFindWhat.AutoSize = True
        Me.lblFindWhat.Name = "lblFindWhat"
        Me.lblFindWhat.Text = "Find what:"
        '
        'txtFindWord
        '
        Me.txtFindWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFindWord.Name = "txtFindWord"
        Me.txtFindWord.Size = New System.Drawing.Size(224, 20)
        Me.txtFindWord.TabIndex = 0
        '
        'panelF
        '
        Me.panelF.Controls.Add(Me.btnSpecialF)
        Me.panelF.Controls.Add(Me.btnFormat)
        Me.panelF.AutoSize = True
        Me.panelF.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelF.Margin = New System.Windows.Forms.Padding(0)
        Me.panelF.Name = "panelF"
        Me.panelF.Size = New System.Drawing.Size(150, 35)
        Me.panelF.TabIndex = 1
        '
        'btnSpecialF
        '
        Me.btnSpecialF.Location = New System.Drawing.Point(3, 6)
        Me.btnSpecialF.Name = "btnSpecialF"
        Me.btnSpecialF.Size = New System.Drawing.Size(70, 23)
        Me.btnSpecialF.TabIndex = 0
        Me.btnSpecialF.Text = "Special"
        Me.btnSpecialF.UseVisualStyleBackColor = True
        '
        'btnFormat
        '
        Me.btnFormat.Location = New System.Drawing.Point(76, 6)
        Me.btnFormat.Name = "btnFormat"
        Me.btnFormat.Size = New System.Drawing.Size(70, 23)
        Me.btnFormat.TabIndex = 1
        Me.btnFormat.Text = "Format"
        Me.btnFormat.UseVisualStyleBackColor = True
        '
        'lblReplaceWith
        '
        Me.lblReplaceWith.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblReplaceWith.AutoSize = True
        Me.lblReplaceWith.Name = "lblReplaceWith"
        Me.lblReplaceWith.Text = "Replace with:"
        '
        'txtReplaceWord
        '
        Me.txtReplaceWord.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReplaceWord.Name = "txtReplaceWord"
        Me.txtReplaceWord.Size = New System.Drawing.Size(224, 20)
        Me.txtReplaceWord.TabIndex = 2
        '
        'panelR
        '
        Me.panelR.Controls.Add(Me.btnSpecialR)
        Me.panelR.Controls.Add(Me.btnFormatR)
        Me.panelR.AutoSize = True
        Me.panelR.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelR.Margin = New System.Windows.Forms.Padding(0)
        Me.panelR.Name = "panelR"
        Me.panelR.Size = New System.Drawing.Size(150, 35)
        Me.panelR.TabIndex = 3
        '
        'btnSpecialR
        '
        Me.btnSpecialR.Location = New System.Drawing.Point(3, 6)
        Me.btnSpecialR.Name = "btnSpecialR"
        Me.btnSpecialR.Size = New System.Drawing.Size(70, 23)
        Me.btnSpecialR.TabIndex = 0
        Me.btnSpecialR.Text = "Special"
        Me.btnSpecialR.UseVisualStyleBackColor = True
        '
        'btnFormatR
        '
        Me.btnFormatR.Location = New System.Drawing.Point(76, 6)
        Me.btnFormatR.Name = "btnFormatR"
        Me.btnFormatR.Size = New System.Drawing.Size(70, 23)
        Me.btnFormatR.TabIndex = 1
        Me.btnFormatR.Text = "Format"
        Me.btnFormatR.UseVisualStyleBackColor = True
        '
        'chkEmpty
        '
        Me.chkEmpty.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkEmpty.AutoSize = True
        Me.chkEmpty.Name = "chkEmpty"
        Me.chkEmpty.TabIndex = 4
        Me.chkEmpty.Text = "Replace with nothing"
        Me.chkEmpty.UseVisualStyleBackColor = True
        '
        'btnAddSet
        '
        Me.btnAddSet.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAddSet.Name = "btnAddSet"
        Me.btnAddSet.Size = New System.Drawing.Size(143, 23)
        Me.btnAddSet.TabIndex = 5
        Me.btnAddSet.Text = "Add to List"
        Me.btnAddSet.UseVisualStyleBackColor = True
        '
        'lblFindOptCap
        '
        Me.lblFindOptCap.AutoSize = True
        Me.lblFindOptCap.Name = "lblFindOptCap"
        Me.lblFindOptCap.Text = "Find options:"
        Me.lblFindOptCap.Visible = False
        '
        'lblFindOptions
        '
        Me.lblFindOptions.AutoEllipsis = True
        Me.tblFormatting.SetColumnSpan(Me.lblFindOptions, 2)
        Me.lblFindOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFindOptions.Name = "lblFindOptions"
        '
        'lblFindFormatCap
        '
        Me.lblFindFormatCap.AutoSize = True
        Me.lblFindFormatCap.Name = "lblFindFormatCap"
        Me.lblFindFormatCap.Text = "Find format:"
        Me.lblFindFormatCap.Visible = False
        '
        'lblFindFormats
        '
        Me.lblFindFormats.AutoEllipsis = True
        Me.tblFormatting.SetColumnSpan(Me.lblFindFormats, 2)
        Me.lblFindFormats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFindFormats.Name = "lblFindFormats"
        '
        'lblRepFormatCap
        '
        Me.lblRepFormatCap.AutoSize = True
        Me.lblRepFormatCap.Name = "lblRepFormatCap"
        Me.lblRepFormatCap.Text = "Replace format:"
        Me.lblRepFormatCap.Visible = False
        '
        'lblReplaceOptions
        '
        Me.lblReplaceOptions.AutoEllipsis = True
        Me.tblFormatting.SetColumnSpan(Me.lblReplaceOptions, 2)
        Me.lblReplaceOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblReplaceOptions.Name = "lblReplaceOptions"
        '
        'ToolStrip7
        '
        Me.ToolStrip7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbAddSet, Me.ToolStripSeparator11, Me.tlbFindSpecial, Me.tlbReplaceSpecial, Me.ToolStripSeparator17, Me.tlbFindFormat, Me.tlbReplaceFormat})
        Me.ToolStrip7.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(992, 25)
        Me.ToolStrip7.TabIndex = 0
        '
        'tlbAddSet
        '
        Me.tlbAddSet.Name = "tlbAddSet"
        Me.tlbAddSet.Size = New System.Drawing.Size(70, 22)
        Me.tlbAddSet.Text = "Add to List"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'tlbFindSpecial
        '
        Me.tlbFindSpecial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem11})
        Me.tlbFindSpecial.Name = "tlbFindSpecial"
        Me.tlbFindSpecial.Size = New System.Drawing.Size(90, 22)
        Me.tlbFindSpecial.Text = "Find Special"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem8.Text = "Paragraph Mark (^p)"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem9.Text = "Tab Character (^t)"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem11.Text = "Any Character (^?)"
        '
        'tlbReplaceSpecial
        '
        Me.tlbReplaceSpecial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem51, Me.ToolStripMenuItem52, Me.ToolStripMenuItem53})
        Me.tlbReplaceSpecial.Name = "tlbReplaceSpecial"
        Me.tlbReplaceSpecial.Size = New System.Drawing.Size(105, 22)
        Me.tlbReplaceSpecial.Text = "Replace Special"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem51.Text = "Special Code (^h)"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem52.Text = "Special Code (^y)"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem53.Text = "Special Code (^o)"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'tlbFindFormat
        '
        Me.tlbFindFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbFindFont, Me.tlbFindColor, Me.tlbFindHighlight, Me.tlbFindAdvanceMenu, Me.ToolStripSeparator24, Me.ToolStripMenuItem54, Me.RemoveFindFormattingToolStripMenuItem})
        Me.tlbFindFormat.Name = "tlbFindFormat"
        Me.tlbFindFormat.Size = New System.Drawing.Size(90, 22)
        Me.tlbFindFormat.Text = "Find Format"
        '
        'tlbFindFont
        '
        Me.tlbFindFont.Name = "tlbFindFont"
        Me.tlbFindFont.Size = New System.Drawing.Size(210, 22)
        Me.tlbFindFont.Text = "Font..."
        '
        'tlbFindColor
        '
        Me.tlbFindColor.Name = "tlbFindColor"
        Me.tlbFindColor.Size = New System.Drawing.Size(210, 22)
        Me.tlbFindColor.Text = "Font Color..."
        '
        'tlbFindHighlight
        '
        Me.tlbFindHighlight.CheckOnClick = True
        Me.tlbFindHighlight.Name = "tlbFindHighlight"
        Me.tlbFindHighlight.Size = New System.Drawing.Size(210, 22)
        Me.tlbFindHighlight.Text = "Find in Highlighted Text"
        '
        'tlbFindAdvanceMenu
        '
        Me.tlbFindAdvanceMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbFindAllCaps, Me.tlbFindSmallCaps, Me.tlbFindSuperscript, Me.tlbFindSubscript, Me.tlbFindDoublestrike, Me.tlbFindShadow, Me.tlbFindOutline, Me.tlbFindEmboss, Me.tlbFindEngrave, Me.tlbFindHidden})
        Me.tlbFindAdvanceMenu.Name = "tlbFindAdvanceMenu"
        Me.tlbFindAdvanceMenu.Size = New System.Drawing.Size(210, 22)
        Me.tlbFindAdvanceMenu.Text = "More"
        '
        'tlbFindAllCaps
        '
        Me.tlbFindAllCaps.CheckOnClick = True
        Me.tlbFindAllCaps.Name = "tlbFindAllCaps"
        Me.tlbFindAllCaps.Size = New System.Drawing.Size(190, 22)
        Me.tlbFindAllCaps.Text = "All Caps"
        '
        'tlbFindSmallCaps
        '
        Me.tlbFindSmallCaps.CheckOnClick = True
        Me.tlbFindSmallCaps.Name = "tlbFindSmallCaps"
        Me.tlbFindSmallCaps.Size = New System.Drawing.Size(190, 22)
        Me.tlbFindSmallCaps.Text = "Small Caps"
        '
        'tlbFindSuperscript
        '
        Me.tlbFindSuperscript.CheckOnClick = True
        Me.tlbFindSuperscript.Name = "tlbFindSuperscript"
        Me.tlbFindSuperscript.Size = New System.Drawing.Size(190, 22)
        Me.tlbFindSuperscript.Text = "Superscript"
        '
        'tlbFindSubscript
        '
        Me.tlbFindSubscript.CheckOnClick = True
        Me.tlbFindSubscript.Name = "tlbFindSubscript"
        Me.tlbFindSubscript.Size = New System.Drawing.Size(190, 22)
        Me.tlbFindSubscript.Text = "Subscript"
        '
        'tlbFindDoublestrike
        '
        Me.tlbFindDoublestrike.CheckOnClick = True
        Me.tlbFindDoublestrike.Name = "tlbFindDoublestrike"
        Me.tlbFindDoublestrike.Size = New System.Drawing.Size(190, 22)
        Me.tlbFindDoublestrike.Text = "Double Strikethrough"
        '
        'tlbFindShadow
        '
        Me.tlbFindShadow.CheckOnClick = True
        Me.tlbFindShadow.Name = "tlbFindShadow"
        Me.tlbFindShadow.Size = New System.Drawing.Size(190, 22)
        Me.tlbFindShadow.Text = "Shadow"
        '
        'tlbFindOutline
        '
        Me.tlbFindOutline.CheckOnClick = True
        Me.tlbFindOutline.Name = "tlbFindOutline"
        Me.tlbFindOutline.Size = New System.Drawing.Size(190, 22)
        Me.tlbFindOutline.Text = "Outline"
        '
        'tlbFindEmboss
        '
        Me.tlbFindEmboss.CheckOnClick = True
        Me.tlbFindEmboss.Name = "tlbFindEmboss"
        Me.tlbFindEmboss.Size = New System.Drawing.Size(190, 22)
        Me.tlbFindEmboss.Text = "Emboss"
        '
        'tlbFindEngrave
        '
        Me.tlbFindEngrave.CheckOnClick = True
        Me.tlbFindEngrave.Name = "tlbFindEngrave"
        Me.tlbFindEngrave.Size = New System.Drawing.Size(190, 22)
        Me.tlbFindEngrave.Text = "Engrave"
        '
        'tlbFindHidden
        '
        Me.tlbFindHidden.CheckOnClick = True
        Me.tlbFindHidden.Name = "tlbFindHidden"
        Me.tlbFindHidden.Size = New System.Drawing.Size(190, 22)
        Me.tlbFindHidden.Text = "Hidden"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(207, 6)
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem54.Text = "Find Format Options"
        '
        'RemoveFindFormattingToolStripMenuItem
        '
        Me.RemoveFindFormattingToolStripMenuItem.Name = "RemoveFindFormattingToolStripMenuItem"
        Me.RemoveFindFormattingToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.RemoveFindFormattingToolStripMenuItem.Text = "Remove Find Formatting"
        '
        'tlbReplaceFormat
        '
        Me.tlbReplaceFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbReplaceFont, Me.tlbReplaceColor, Me.tlbReplaceHighlight, Me.tlbReplaceAdvanceMenu, Me.ToolStripSeparator25, Me.ToolStripMenuItem55, Me.ToolStripMenuItem56})
        Me.tlbReplaceFormat.Name = "tlbReplaceFormat"
        Me.tlbReplaceFormat.Size = New System.Drawing.Size(105, 22)
        Me.tlbReplaceFormat.Text = "Replace Format"
        '
        'tlbReplaceFont
        '
        Me.tlbReplaceFont.Name = "tlbReplaceFont"
        Me.tlbReplaceFont.Size = New System.Drawing.Size(210, 22)
        Me.tlbReplaceFont.Text = "Font..."
        '
        'tlbReplaceColor
        '
        Me.tlbReplaceColor.Name = "tlbReplaceColor"
        Me.tlbReplaceColor.Size = New System.Drawing.Size(210, 22)
        Me.tlbReplaceColor.Text = "Font Color..."
        '
        'tlbReplaceHighlight
        '
        Me.tlbReplaceHighlight.Name = "tlbReplaceHighlight"
        Me.tlbReplaceHighlight.Size = New System.Drawing.Size(210, 22)
        Me.tlbReplaceHighlight.Text = "Highlight Color..."
        '
        'tlbReplaceAdvanceMenu
        '
        Me.tlbReplaceAdvanceMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbReplaceNormal, Me.tlbReplaceAllCaps, Me.tlbReplaceSmallCaps, Me.tlbReplaceSuperscript, Me.tlbReplaceSubscript, Me.tlbReplaceDoublestrike, Me.tlbReplaceShadow, Me.tlbReplaceOutline, Me.tlbReplaceEmboss, Me.tlbReplaceEngrave, Me.tlbReplaceHidden})
        Me.tlbReplaceAdvanceMenu.Name = "tlbReplaceAdvanceMenu"
        Me.tlbReplaceAdvanceMenu.Size = New System.Drawing.Size(210, 22)
        Me.tlbReplaceAdvanceMenu.Text = "More"
        '
        'tlbReplaceNormal
        '
        Me.tlbReplaceNormal.CheckOnClick = True
        Me.tlbReplaceNormal.Name = "tlbReplaceNormal"
        Me.tlbReplaceNormal.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceNormal.Text = "Normal Text"
        '
        'tlbReplaceAllCaps
        '
        Me.tlbReplaceAllCaps.CheckOnClick = True
        Me.tlbReplaceAllCaps.Name = "tlbReplaceAllCaps"
        Me.tlbReplaceAllCaps.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceAllCaps.Text = "All Caps"
        '
        'tlbReplaceSmallCaps
        '
        Me.tlbReplaceSmallCaps.CheckOnClick = True
        Me.tlbReplaceSmallCaps.Name = "tlbReplaceSmallCaps"
        Me.tlbReplaceSmallCaps.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceSmallCaps.Text = "Small Caps"
        '
        'tlbReplaceSuperscript
        '
        Me.tlbReplaceSuperscript.CheckOnClick = True
        Me.tlbReplaceSuperscript.Name = "tlbReplaceSuperscript"
        Me.tlbReplaceSuperscript.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceSuperscript.Text = "Superscript"
        '
        'tlbReplaceSubscript
        '
        Me.tlbReplaceSubscript.CheckOnClick = True
        Me.tlbReplaceSubscript.Name = "tlbReplaceSubscript"
        Me.tlbReplaceSubscript.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceSubscript.Text = "Subscript"
        '
        'tlbReplaceDoublestrike
        '
        Me.tlbReplaceDoublestrike.CheckOnClick = True
        Me.tlbReplaceDoublestrike.Name = "tlbReplaceDoublestrike"
        Me.tlbReplaceDoublestrike.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceDoublestrike.Text = "Double Strikethrough"
        '
        'tlbReplaceShadow
        '
        Me.tlbReplaceShadow.CheckOnClick = True
        Me.tlbReplaceShadow.Name = "tlbReplaceShadow"
        Me.tlbReplaceShadow.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceShadow.Text = "Shadow"
        '
        'tlbReplaceOutline
        '
        Me.tlbReplaceOutline.CheckOnClick = True
        Me.tlbReplaceOutline.Name = "tlbReplaceOutline"
        Me.tlbReplaceOutline.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceOutline.Text = "Outline"
        '
        'tlbReplaceEmboss
        '
        Me.tlbReplaceEmboss.CheckOnClick = True
        Me.tlbReplaceEmboss.Name = "tlbReplaceEmboss"
        Me.tlbReplaceEmboss.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceEmboss.Text = "Emboss"
        '
        'tlbReplaceEngrave
        '
        Me.tlbReplaceEngrave.CheckOnClick = True
        Me.tlbReplaceEngrave.Name = "tlbReplaceEngrave"
        Me.tlbReplaceEngrave.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceEngrave.Text = "Engrave"
        '
        'tlbReplaceHidden
        '
        Me.tlbReplaceHidden.CheckOnClick = True
        Me.tlbReplaceHidden.Name = "tlbReplaceHidden"
        Me.tlbReplaceHidden.Size = New System.Drawing.Size(190, 22)
        Me.tlbReplaceHidden.Text = "Hidden"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(207, 6)
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem55.Text = "Replace Format Options"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem56.Text = "Remove Replace Formatting"
        '
        'panelFormat
        '
        Me.panelFormat.AutoSize = True
        Me.panelFormat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelFormat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelFormat.Controls.Add(Me.ToolStrip3)
        Me.panelFormat.Controls.Add(Me.ToolStrip4)
        Me.panelFormat.Controls.Add(Me.ToolStrip2)
        Me.panelFormat.Controls.Add(Me.ToolStrip1)
        Me.panelFormat.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.panelFormat.Location = New System.Drawing.Point(15, 30)
        Me.panelFormat.Name = "panelFormat"
        Me.panelFormat.Size = New System.Drawing.Size(360, 102)
        Me.panelFormat.TabIndex = 1
        Me.panelFormat.Visible = False
        Me.panelFormat.WrapContents = False
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmbEditText, Me.btnUpdateText, Me.ToolStripSeparator6, Me.btnCancelBar})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(358, 25)
        Me.ToolStrip3.TabIndex = 0
        '
        'cmbEditText
        '
        Me.cmbEditText.Name = "cmbEditText"
        Me.cmbEditText.Size = New System.Drawing.Size(220, 25)
        '
        'btnUpdateText
        '
        Me.btnUpdateText.Name = "btnUpdateText"
        Me.btnUpdateText.Size = New System.Drawing.Size(50, 22)
        Me.btnUpdateText.Text = "Update"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'btnCancelBar
        '
        Me.btnCancelBar.Name = "btnCancelBar"
        Me.btnCancelBar.Size = New System.Drawing.Size(40, 22)
        Me.btnCancelBar.Text = "Close"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.chkBold, Me.chkItalic, Me.chkUnderline, Me.chkStrike, Me.ToolStripSeparator7, Me.textColorRC, Me.bckColorRC, Me.btnApply})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(358, 25)
        Me.ToolStrip4.TabIndex = 1
        '
        'chkBold
        '
        Me.chkBold.CheckOnClick = True
        Me.chkBold.Name = "chkBold"
        Me.chkBold.Size = New System.Drawing.Size(35, 22)
        Me.chkBold.Text = "Bold"
        '
        'chkItalic
        '
        Me.chkItalic.CheckOnClick = True
        Me.chkItalic.Name = "chkItalic"
        Me.chkItalic.Size = New System.Drawing.Size(35, 22)
        Me.chkItalic.Text = "Italic"
        '
        'chkUnderline
        '
        Me.chkUnderline.CheckOnClick = True
        Me.chkUnderline.Name = "chkUnderline"
        Me.chkUnderline.Size = New System.Drawing.Size(60, 22)
        Me.chkUnderline.Text = "Underline"
        '
        'chkStrike
        '
        Me.chkStrike.CheckOnClick = True
        Me.chkStrike.Name = "chkStrike"
        Me.chkStrike.Size = New System.Drawing.Size(40, 22)
        Me.chkStrike.Text = "Strike"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'textColorRC
        '
        Me.textColorRC.AutoSize = False
        Me.textColorRC.Name = "textColorRC"
        Me.textColorRC.Size = New System.Drawing.Size(40, 22)
        Me.textColorRC.ToolTipText = "Text Color"
        '
        'bckColorRC
        '
        Me.bckColorRC.AutoSize = False
        Me.bckColorRC.Name = "bckColorRC"
        Me.bckColorRC.Size = New System.Drawing.Size(40, 22)
        Me.bckColorRC.ToolTipText = "Highlight Color"
        '
        'btnApply
        '
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(40, 22)
        Me.btnApply.Text = "Apply"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmbFontName, Me.cmbFontSize, Me.btnApplyFontStyle})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 50)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(358, 25)
        Me.ToolStrip2.TabIndex = 2
        '
        'cmbFontName
        '
        Me.cmbFontName.Items.AddRange(New Object() {"Default Font"})
        Me.cmbFontName.Name = "cmbFontName"
        Me.cmbFontName.Size = New System.Drawing.Size(170, 25)
        Me.cmbFontName.Text = "Default Font"
        '
        'cmbFontSize
        '
        Me.cmbFontSize.Items.AddRange(New Object() {"Auto", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.cmbFontSize.Name = "cmbFontSize"
        Me.cmbFontSize.Size = New System.Drawing.Size(60, 25)
        Me.cmbFontSize.Text = "Auto"
        '
        'btnApplyFontStyle
        '
        Me.btnApplyFontStyle.Name = "btnApplyFontStyle"
        Me.btnApplyFontStyle.Size = New System.Drawing.Size(70, 22)
        Me.btnApplyFontStyle.Text = "Apply Font"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFO, Me.ToolStripSeparator1, Me.mnuFRO})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 75)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(358, 25)
        Me.ToolStrip1.TabIndex = 3
        '
        'mnuFO
        '
        Me.mnuFO.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMC, Me.mnuMW, Me.mnuWC, Me.mnuSLE, Me.mnuAWF, Me.mnuHF})
        Me.mnuFO.Name = "mnuFO"
        Me.mnuFO.Size = New System.Drawing.Size(100, 22)
        Me.mnuFO.Text = "Find Options"
        '
        'mnuMC
        '
        Me.mnuMC.CheckOnClick = True
        Me.mnuMC.Name = "mnuMC"
        Me.mnuMC.Size = New System.Drawing.Size(190, 22)
        Me.mnuMC.Text = "Match Case"
        '
        'mnuMW
        '
        Me.mnuMW.CheckOnClick = True
        Me.mnuMW.Name = "mnuMW"
        Me.mnuMW.Size = New System.Drawing.Size(190, 22)
        Me.mnuMW.Text = "Match Whole Word"
        '
        'mnuWC
        '
        Me.mnuWC.CheckOnClick = True
        Me.mnuWC.Name = "mnuWC"
        Me.mnuWC.Size = New System.Drawing.Size(190, 22)
        Me.mnuWC.Text = "Use Wildcards"
        '
        'mnuSLE
        '
        Me.mnuSLE.CheckOnClick = True
        Me.mnuSLE.Name = "mnuSLE"
        Me.mnuSLE.Size = New System.Drawing.Size(190, 22)
        Me.mnuSLE.Text = "Sounds Like (English)"
        '
        'mnuAWF
        '
        Me.mnuAWF.CheckOnClick = True
        Me.mnuAWF.Name = "mnuAWF"
        Me.mnuAWF.Size = New System.Drawing.Size(190, 22)
        Me.mnuAWF.Text = "Find All Word Forms (English)"
        '
        'mnuHF
        '
        Me.mnuHF.CheckOnClick = True
        Me.mnuHF.Name = "mnuHF"
        Me.mnuHF.Size = New System.Drawing.Size(190, 22)
        Me.mnuHF.Text = "Find in Highlighted Text"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'mnuFRO
        '
        Me.mnuFRO.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.mnuNormalText})
        Me.mnuFRO.Name = "mnuFRO"
        Me.mnuFRO.Size = New System.Drawing.Size(110, 22)
        Me.mnuFRO.Text = "More Options"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMD, Me.mnuHAF, Me.mnuTF, Me.mnuEF})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem1.Text = "Search In"
        '
        'mnuMD
        '
        Me.mnuMD.CheckOnClick = True
        Me.mnuMD.Name = "mnuMD"
        Me.mnuMD.Size = New System.Drawing.Size(190, 22)
        Me.mnuMD.Text = "Main Document"
        '
        'mnuHAF
        '
        Me.mnuHAF.CheckOnClick = True
        Me.mnuHAF.Name = "mnuHAF"
        Me.mnuHAF.Size = New System.Drawing.Size(190, 22)
        Me.mnuHAF.Text = "Headers and Footers"
        '
        'mnuTF
        '
        Me.mnuTF.CheckOnClick = True
        Me.mnuTF.Name = "mnuTF"
        Me.mnuTF.Size = New System.Drawing.Size(190, 22)
        Me.mnuTF.Text = "Text Frames"
        '
        'mnuEF
        '
        Me.mnuEF.CheckOnClick = True
        Me.mnuEF.Name = "mnuEF"
        Me.mnuEF.Size = New System.Drawing.Size(190, 22)
        Me.mnuEF.Text = "Footnotes and Endnotes"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDS, Me.mnuSub, Me.mnuSup, Me.mnuSC, Me.mnuAC, Me.mnuHid, Me.ToolStripSeparator27, Me.mnuShadow, Me.mnuOutline, Me.mnuEmboss, Me.mnuEngrave})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItem2.Text = "Font Effects"
        '
        'mnuDS
        '
        Me.mnuDS.CheckOnClick = True
        Me.mnuDS.Name = "mnuDS"
        Me.mnuDS.Size = New System.Drawing.Size(190, 22)
        Me.mnuDS.Text = "Double Strikethrough"
        '
        'mnuSub
        '
        Me.mnuSub.CheckOnClick = True
        Me.mnuSub.Name = "mnuSub"
        Me.mnuSub.Size = New System.Drawing.Size(190, 22)
        Me.mnuSub.Text = "Subscript"
        '
        'mnuSup
        '
        Me.mnuSup.CheckOnClick = True
        Me.mnuSup.Name = "mnuSup"
        Me.mnuSup.Size = New System.Drawing.Size(190, 22)
        Me.mnuSup.Text = "Superscript"
        '
        'mnuSC
        '
        Me.mnuSC.CheckOnClick = True
        Me.mnuSC.Name = "mnuSC"
        Me.mnuSC.Size = New System.Drawing.Size(190, 22)
        Me.mnuSC.Text = "Small Caps"
        '
        'mnuAC
        '
        Me.mnuAC.CheckOnClick = True
        Me.mnuAC.Name = "mnuAC"
        Me.mnuAC.Size = New System.Drawing.Size(190, 22)
        Me.mnuAC.Text = "All Caps"
        '
        'mnuHid
        '
        Me.mnuHid.CheckOnClick = True
        Me.mnuHid.Name = "mnuHid"
        Me.mnuHid.Size = New System.Drawing.Size(190, 22)
        Me.mnuHid.Text = "Hidden"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(187, 6)
        '
        'mnuShadow
        '
        Me.mnuShadow.CheckOnClick = True
        Me.mnuShadow.Name = "mnuShadow"
        Me.mnuShadow.Size = New System.Drawing.Size(190, 22)
        Me.mnuShadow.Text = "Shadow"
        '
        'mnuOutline
        '
        Me.mnuOutline.CheckOnClick = True
        Me.mnuOutline.Name = "mnuOutline"
        Me.mnuOutline.Size = New System.Drawing.Size(190, 22)
        Me.mnuOutline.Text = "Outline"
        '
        'mnuEmboss
        '
        Me.mnuEmboss.CheckOnClick = True
        Me.mnuEmboss.Name = "mnuEmboss"
        Me.mnuEmboss.Size = New System.Drawing.Size(190, 22)
        Me.mnuEmboss.Text = "Emboss"
        '
        'mnuEngrave
        '
        Me.mnuEngrave.CheckOnClick = True
        Me.mnuEngrave.Name = "mnuEngrave"
        Me.mnuEngrave.Size = New System.Drawing.Size(190, 22)
        Me.mnuEngrave.Text = "Engrave"
        '
        'mnuNormalText
        '
        Me.mnuNormalText.CheckOnClick = True
        Me.mnuNormalText.Name = "mnuNormalText"
        Me.mnuNormalText.Size = New System.Drawing.Size(190, 22)
        Me.mnuNormalText.Text = "Normal Text"
        '
        'lstFindReplace
        '
        Me.lstFindReplace.AllowUserToAddRows = False
        Me.lstFindReplace.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstFindReplace.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FindText, Me.ReplaceText, Me.Status, Me.FindInHighlighted, Me.MatchCase, Me.MatchWhole, Me.Wildcard, Me.FindStrike, Me.FindDoubleStrike, Me.FindHidden, Me.FindSmallCaps, Me.FindAllCaps, Me.FindSubscript, Me.FindSuperscript, Me.FindFontName, Me.FindFontSize, Me.Extra, Me.ReplaceDoubleStrike, Me.ReplaceSubs, Me.ReplaceSupers, Me.ReplaceSmall, Me.ReplaceAll, Me.ReplaceHidden, Me.ReplaceFontName, Me.ReplaceFontSize, Me.MainDocument, Me.HeaderFooter, Me.TextFrame, Me.SoundLikeEnglish, Me.AllForm, Me.Normalize, Me.FindShadow, Me.FindOutline, Me.FindEmboss, Me.FindEngrave, Me.ReplaceShadow, Me.ReplaceOutline, Me.ReplaceEmboss, Me.ReplaceEngrave, Me.TransBG, Me.Empty, Me.FootNotes})
        Me.lstFindReplace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFindReplace.Location = New System.Drawing.Point(0, 0)
        Me.lstFindReplace.Name = "lstFindReplace"
        Me.lstFindReplace.Size = New System.Drawing.Size(992, 311)
        Me.lstFindReplace.TabIndex = 0
        '
        'FindText
        '
        Me.FindText.HeaderText = "Find"
        Me.FindText.Name = "FindText"
        Me.FindText.Width = 280
        '
        'ReplaceText
        '
        Me.ReplaceText.HeaderText = "Replace With"
        Me.ReplaceText.Name = "ReplaceText"
        Me.ReplaceText.Width = 280
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'FindInHighlighted
        '
        Me.FindInHighlighted.HeaderText = "Find in Highlighted Text"
        Me.FindInHighlighted.Name = "FindInHighlighted"
        Me.FindInHighlighted.Visible = False
        '
        'MatchCase
        '
        Me.MatchCase.HeaderText = "Match Case"
        Me.MatchCase.Name = "MatchCase"
        Me.MatchCase.Visible = False
        '
        'MatchWhole
        '
        Me.MatchWhole.HeaderText = "Match Whole Word"
        Me.MatchWhole.Name = "MatchWhole"
        Me.MatchWhole.Visible = False
        '
        'Wildcard
        '
        Me.Wildcard.HeaderText = "Use Wildcards"
        Me.Wildcard.Name = "Wildcard"
        Me.Wildcard.Visible = False
        '
        'FindStrike
        '
        Me.FindStrike.HeaderText = "Find Strikethrough"
        Me.FindStrike.Name = "FindStrike"
        Me.FindStrike.Visible = False
        '
        'FindDoubleStrike
        '
        Me.FindDoubleStrike.HeaderText = "Find Double Strikethrough"
        Me.FindDoubleStrike.Name = "FindDoubleStrike"
        Me.FindDoubleStrike.Visible = False
        '
        'FindHidden
        '
        Me.FindHidden.HeaderText = "Find Hidden"
        Me.FindHidden.Name = "FindHidden"
        Me.FindHidden.Visible = False
        '
        'FindSmallCaps
        '
        Me.FindSmallCaps.HeaderText = "Find Small Caps"
        Me.FindSmallCaps.Name = "FindSmallCaps"
        Me.FindSmallCaps.Visible = False
        '
        'FindAllCaps
        '
        Me.FindAllCaps.HeaderText = "Find All Caps"
        Me.FindAllCaps.Name = "FindAllCaps"
        Me.FindAllCaps.Visible = False
        '
        'FindSubscript
        '
        Me.FindSubscript.HeaderText = "Find Subscript"
        Me.FindSubscript.Name = "FindSubscript"
        Me.FindSubscript.Visible = False
        '
        'FindSuperscript
        '
        Me.FindSuperscript.HeaderText = "Find Superscript"
        Me.FindSuperscript.Name = "FindSuperscript"
        Me.FindSuperscript.Visible = False
        '
        'FindFontName
        '
        Me.FindFontName.HeaderText = "Find Font"
        Me.FindFontName.Name = "FindFontName"
        Me.FindFontName.Visible = False
        '
        'FindFontSize
        '
        Me.FindFontSize.HeaderText = "Find Font Size"
        Me.FindFontSize.Name = "FindFontSize"
        Me.FindFontSize.Visible = False
        '
        'Extra
        '
        Me.Extra.HeaderText = "No Font Color"
        Me.Extra.Name = "Extra"
        Me.Extra.Visible = False
        '
        'ReplaceDoubleStrike
        '
        Me.ReplaceDoubleStrike.HeaderText = "Replace Double Strikethrough"
        Me.ReplaceDoubleStrike.Name = "ReplaceDoubleStrike"
        Me.ReplaceDoubleStrike.Visible = False
        '
        'ReplaceSubs
        '
        Me.ReplaceSubs.HeaderText = "Replace Subscript"
        Me.ReplaceSubs.Name = "ReplaceSubs"
        Me.ReplaceSubs.Visible = False
        '
        'ReplaceSupers
        '
        Me.ReplaceSupers.HeaderText = "Replace Superscript"
        Me.ReplaceSupers.Name = "ReplaceSupers"
        Me.ReplaceSupers.Visible = False
        '
        'ReplaceSmall
        '
        Me.ReplaceSmall.HeaderText = "Replace Small Caps"
        Me.ReplaceSmall.Name = "ReplaceSmall"
        Me.ReplaceSmall.Visible = False
        '
        'ReplaceAll
        '
        Me.ReplaceAll.HeaderText = "Replace All Caps"
        Me.ReplaceAll.Name = "ReplaceAll"
        Me.ReplaceAll.Visible = False
        '
        'ReplaceHidden
        '
        Me.ReplaceHidden.HeaderText = "Replace Hidden"
        Me.ReplaceHidden.Name = "ReplaceHidden"
        Me.ReplaceHidden.Visible = False
        '
        'ReplaceFontName
        '
        Me.ReplaceFontName.HeaderText = "Replace Font"
        Me.ReplaceFontName.Name = "ReplaceFontName"
        Me.ReplaceFontName.Visible = False
        '
        'ReplaceFontSize
        '
        Me.ReplaceFontSize.HeaderText = "Replace Font Size"
        Me.ReplaceFontSize.Name = "ReplaceFontSize"
        Me.ReplaceFontSize.Visible = False
        '
        'MainDocument
        '
        Me.MainDocument.HeaderText = "Main Document"
        Me.MainDocument.Name = "MainDocument"
        Me.MainDocument.Visible = False
        '
        'HeaderFooter
        '
        Me.HeaderFooter.HeaderText = "Headers and Footers"
        Me.HeaderFooter.Name = "HeaderFooter"
        Me.HeaderFooter.Visible = False
        '
        'TextFrame
        '
        Me.TextFrame.HeaderText = "Text Frames"
        Me.TextFrame.Name = "TextFrame"
        Me.TextFrame.Visible = False
        '
        'SoundLikeEnglish
        '
        Me.SoundLikeEnglish.HeaderText = "Sounds Like"
        Me.SoundLikeEnglish.Name = "SoundLikeEnglish"
        Me.SoundLikeEnglish.Visible = False
        '
        'AllForm
        '
        Me.AllForm.HeaderText = "All Word Forms"
        Me.AllForm.Name = "AllForm"
        Me.AllForm.Visible = False
        '
        'Normalize
        '
        Me.Normalize.HeaderText = "Normal Text"
        Me.Normalize.Name = "Normalize"
        Me.Normalize.Visible = False
        '
        'FindShadow
        '
        Me.FindShadow.HeaderText = "Find Shadow"
        Me.FindShadow.Name = "FindShadow"
        Me.FindShadow.Visible = False
        '
        'FindOutline
        '
        Me.FindOutline.HeaderText = "Find Outline"
        Me.FindOutline.Name = "FindOutline"
        Me.FindOutline.Visible = False
        '
        'FindEmboss
        '
        Me.FindEmboss.HeaderText = "Find Emboss"
        Me.FindEmboss.Name = "FindEmboss"
        Me.FindEmboss.Visible = False
        '
        'FindEngrave
        '
        Me.FindEngrave.HeaderText = "Find Engrave"
        Me.FindEngrave.Name = "FindEngrave"
        Me.FindEngrave.Visible = False
        '
        'ReplaceShadow
        '
        Me.ReplaceShadow.HeaderText = "Replace Shadow"
        Me.ReplaceShadow.Name = "ReplaceShadow"
        Me.ReplaceShadow.Visible = False
        '
        'ReplaceOutline
        '
        Me.ReplaceOutline.HeaderText = "Replace Outline"
        Me.ReplaceOutline.Name = "ReplaceOutline"
        Me.ReplaceOutline.Visible = False
        '
        'ReplaceEmboss
        '
        Me.ReplaceEmboss.HeaderText = "Replace Emboss"
        Me.ReplaceEmboss.Name = "ReplaceEmboss"
        Me.ReplaceEmboss.Visible = False
        '
        'ReplaceEngrave
        '
        Me.ReplaceEngrave.HeaderText = "Replace Engrave"
        Me.ReplaceEngrave.Name = "ReplaceEngrave"
        Me.ReplaceEngrave.Visible = False
        '
        'TransBG
        '
        Me.TransBG.HeaderText = "No Highlight"
        Me.TransBG.Name = "TransBG"
        Me.TransBG.Visible = False
        '
        'Empty
        '
        Me.Empty.HeaderText = "Replace with Nothing"
        Me.Empty.Name = "Empty"
        Me.Empty.Visible = False
        '
        'FootNotes
        '
        Me.FootNotes.HeaderText = "Footnotes and Endnotes"
        Me.FootNotes.Name = "FootNotes"
        Me.FootNotes.Visible = False
        '
        'ToolStrip11
        '
        Me.ToolStrip11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip11.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip11.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbPrev, Me.ToolStripSeparator29, Me.tlbFinalStep})
        Me.ToolStrip11.Location = New System.Drawing.Point(0, 580)
        Me.ToolStrip11.Name = "ToolStrip11"
        Me.ToolStrip11.Size = New System.Drawing.Size(992, 25)
        Me.ToolStrip11.TabIndex = 2
        '
        'tlbPrev
        '
        Me.tlbPrev.Name = "tlbPrev"
        Me.tlbPrev.Size = New System.Drawing.Size(95, 22)
        Me.tlbPrev.Text = "Step 1: Add Files"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 25)
        '
        'tlbFinalStep
        '
        Me.tlbFinalStep.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tlbFinalStep.Name = "tlbFinalStep"
        Me.tlbFinalStep.Size = New System.Drawing.Size(95, 22)
        Me.tlbFinalStep.Text = "Step 3: Start"
        '
        'ToolStrip6
        '
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbLoadWords, Me.tlbImportWords, Me.tlbSaveWords, Me.ToolStripSeparator18, Me.ToolStripButton1, Me.ToolStripSeparator9, Me.tlbShowWordPanel})
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(992, 25)
        Me.ToolStrip6.TabIndex = 0
        '
        'tlbLoadWords
        '
        Me.tlbLoadWords.Name = "tlbLoadWords"
        Me.tlbLoadWords.Size = New System.Drawing.Size(100, 22)
        Me.tlbLoadWords.Text = "Import Word List"
        '
        'tlbImportWords
        '
        Me.tlbImportWords.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbImportWordsOnly, Me.tlbImportWordsWithFormat})
        Me.tlbImportWords.Name = "tlbImportWords"
        Me.tlbImportWords.Size = New System.Drawing.Size(110, 22)
        Me.tlbImportWords.Text = "Load Word List"
        '
        'tlbImportWordsOnly
        '
        Me.tlbImportWordsOnly.Name = "tlbImportWordsOnly"
        Me.tlbImportWordsOnly.Size = New System.Drawing.Size(200, 22)
        Me.tlbImportWordsOnly.Text = "Words Only..."
        '
        'tlbImportWordsWithFormat
        '
        Me.tlbImportWordsWithFormat.Name = "tlbImportWordsWithFormat"
        Me.tlbImportWordsWithFormat.Size = New System.Drawing.Size(200, 22)
        Me.tlbImportWordsWithFormat.Text = "Words with Formatting..."
        '
        'tlbSaveWords
        '
        Me.tlbSaveWords.Name = "tlbSaveWords"
        Me.tlbSaveWords.Size = New System.Drawing.Size(95, 22)
        Me.tlbSaveWords.Text = "Save Word List"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbRemoveSelWords, Me.tlbClearWords, Me.tlbClearFormatting})
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(65, 22)
        Me.ToolStripButton1.Text = "Remove"
        '
        'tlbRemoveSelWords
        '
        Me.tlbRemoveSelWords.Name = "tlbRemoveSelWords"
        Me.tlbRemoveSelWords.Size = New System.Drawing.Size(160, 22)
        Me.tlbRemoveSelWords.Text = "Selected Pairs"
        '
        'tlbClearWords
        '
        Me.tlbClearWords.Name = "tlbClearWords"
        Me.tlbClearWords.Size = New System.Drawing.Size(160, 22)
        Me.tlbClearWords.Text = "All Pairs"
        '
        'tlbClearFormatting
        '
        Me.tlbClearFormatting.Name = "tlbClearFormatting"
        Me.tlbClearFormatting.Size = New System.Drawing.Size(160, 22)
        Me.tlbClearFormatting.Text = "Formatting of All Pairs"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'tlbShowWordPanel
        '
        Me.tlbShowWordPanel.Enabled = False
        Me.tlbShowWordPanel.Name = "tlbShowWordPanel"
        Me.tlbShowWordPanel.Size = New System.Drawing.Size(110, 22)
        Me.tlbShowWordPanel.Text = "Show Word Panel"
        '
        'TabPage6
        '
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Controls.Add(Me.SplitContainer1)
        Me.TabPage6.Controls.Add(Me.ToolStrip9)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(992, 605)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lstFinalFiles)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lstStatusLog)
        Me.SplitContainer1.Size = New System.Drawing.Size(992, 580)
        Me.SplitContainer1.SplitterDistance = 400
        Me.SplitContainer1.TabIndex = 1
        '
        'lstFinalFiles
        '
        Me.lstFinalFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader12})
        Me.lstFinalFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFinalFiles.FullRowSelect = True
        Me.lstFinalFiles.Location = New System.Drawing.Point(0, 0)
        Me.lstFinalFiles.Name = "lstFinalFiles"
        Me.lstFinalFiles.Size = New System.Drawing.Size(400, 580)
        Me.lstFinalFiles.TabIndex = 0
        Me.lstFinalFiles.UseCompatibleStateImageBehavior = False
        Me.lstFinalFiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "File Name"
        Me.ColumnHeader4.Width = 180
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Status"
        Me.ColumnHeader12.Width = 200
        '
        'lstStatusLog
        '
        Me.lstStatusLog.AllowUserToAddRows = False
        Me.lstStatusLog.AllowUserToDeleteRows = False
        Me.lstStatusLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstStatusLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewCheckBoxColumn5, Me.DataGridViewCheckBoxColumn6, Me.DataGridViewCheckBoxColumn7, Me.DataGridViewCheckBoxColumn8, Me.DataGridViewCheckBoxColumn9, Me.DataGridViewCheckBoxColumn10, Me.DataGridViewCheckBoxColumn11, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewCheckBoxColumn12, Me.DataGridViewCheckBoxColumn13, Me.DataGridViewCheckBoxColumn14, Me.DataGridViewCheckBoxColumn15, Me.DataGridViewCheckBoxColumn16, Me.DataGridViewCheckBoxColumn17, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewCheckBoxColumn18, Me.DataGridViewCheckBoxColumn19, Me.DataGridViewCheckBoxColumn20, Me.DataGridViewCheckBoxColumn21, Me.DataGridViewCheckBoxColumn22, Me.DataGridViewCheckBoxColumn23, Me.DataGridViewCheckBoxColumn24, Me.DataGridViewCheckBoxColumn25, Me.DataGridViewCheckBoxColumn26, Me.DataGridViewCheckBoxColumn27, Me.DataGridViewCheckBoxColumn28, Me.DataGridViewCheckBoxColumn29, Me.DataGridViewCheckBoxColumn30, Me.DataGridViewCheckBoxColumn31, Me.DataGridViewCheckBoxColumn32, Me.DataGridViewCheckBoxColumn33, Me.DataGridViewCheckBoxColumn34})
        Me.lstStatusLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstStatusLog.Location = New System.Drawing.Point(0, 0)
        Me.lstStatusLog.Name = "lstStatusLog"
        Me.lstStatusLog.ReadOnly = True
        Me.lstStatusLog.Size = New System.Drawing.Size(588, 580)
        Me.lstStatusLog.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Find"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 280
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Replace With"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 280
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Find in Highlighted Text"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Visible = False
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Match Case"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Visible = False
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.HeaderText = "Match Whole Word"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Visible = False
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.HeaderText = "Use Wildcards"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Visible = False
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.HeaderText = "Find Strikethrough"
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        Me.DataGridViewCheckBoxColumn5.Visible = False
        '
        'DataGridViewCheckBoxColumn6
        '
        Me.DataGridViewCheckBoxColumn6.HeaderText = "Find Double Strikethrough"
        Me.DataGridViewCheckBoxColumn6.Name = "DataGridViewCheckBoxColumn6"
        Me.DataGridViewCheckBoxColumn6.Visible = False
        '
        'DataGridViewCheckBoxColumn7
        '
        Me.DataGridViewCheckBoxColumn7.HeaderText = "Find Hidden"
        Me.DataGridViewCheckBoxColumn7.Name = "DataGridViewCheckBoxColumn7"
        Me.DataGridViewCheckBoxColumn7.Visible = False
        '
        'DataGridViewCheckBoxColumn8
        '
        Me.DataGridViewCheckBoxColumn8.HeaderText = "Find Small Caps"
        Me.DataGridViewCheckBoxColumn8.Name = "DataGridViewCheckBoxColumn8"
        Me.DataGridViewCheckBoxColumn8.Visible = False
        '
        'DataGridViewCheckBoxColumn9
        '
        Me.DataGridViewCheckBoxColumn9.HeaderText = "Find All Caps"
        Me.DataGridViewCheckBoxColumn9.Name = "DataGridViewCheckBoxColumn9"
        Me.DataGridViewCheckBoxColumn9.Visible = False
        '
        'DataGridViewCheckBoxColumn10
        '
        Me.DataGridViewCheckBoxColumn10.HeaderText = "Find Subscript"
        Me.DataGridViewCheckBoxColumn10.Name = "DataGridViewCheckBoxColumn10"
        Me.DataGridViewCheckBoxColumn10.Visible = False
        '
        'DataGridViewCheckBoxColumn11
        '
        Me.DataGridViewCheckBoxColumn11.HeaderText = "Find Superscript"
        Me.DataGridViewCheckBoxColumn11.Name = "DataGridViewCheckBoxColumn11"
        Me.DataGridViewCheckBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Find Font"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Find Font Size"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "No Font Color"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewCheckBoxColumn12
        '
        Me.DataGridViewCheckBoxColumn12.HeaderText = "Replace Double Strikethrough"
        Me.DataGridViewCheckBoxColumn12.Name = "DataGridViewCheckBoxColumn12"
        Me.DataGridViewCheckBoxColumn12.Visible = False
        '
        'DataGridViewCheckBoxColumn13
        '
        Me.DataGridViewCheckBoxColumn13.HeaderText = "Replace Subscript"
        Me.DataGridViewCheckBoxColumn13.Name = "DataGridViewCheckBoxColumn13"
        Me.DataGridViewCheckBoxColumn13.Visible = False
        '
        'DataGridViewCheckBoxColumn14
        '
        Me.DataGridViewCheckBoxColumn14.HeaderText = "Replace Superscript"
        Me.DataGridViewCheckBoxColumn14.Name = "DataGridViewCheckBoxColumn14"
        Me.DataGridViewCheckBoxColumn14.Visible = False
        '
        'DataGridViewCheckBoxColumn15
        '
        Me.DataGridViewCheckBoxColumn15.HeaderText = "Replace Small Caps"
        Me.DataGridViewCheckBoxColumn15.Name = "DataGridViewCheckBoxColumn15"
        Me.DataGridViewCheckBoxColumn15.Visible = False
        '
        'DataGridViewCheckBoxColumn16
        '
        Me.DataGridViewCheckBoxColumn16.HeaderText = "Replace All Caps"
        Me.DataGridViewCheckBoxColumn16.Name = "DataGridViewCheckBoxColumn16"
        Me.DataGridViewCheckBoxColumn16.Visible = False
        '
        'DataGridViewCheckBoxColumn17
        '
        Me.DataGridViewCheckBoxColumn17.HeaderText = "Replace Hidden"
        Me.DataGridViewCheckBoxColumn17.Name = "DataGridViewCheckBoxColumn17"
        Me.DataGridViewCheckBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Replace Font"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Replace Font Size"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewCheckBoxColumn18
        '
        Me.DataGridViewCheckBoxColumn18.HeaderText = "Main Document"
        Me.DataGridViewCheckBoxColumn18.Name = "DataGridViewCheckBoxColumn18"
        Me.DataGridViewCheckBoxColumn18.Visible = False
        '
        'DataGridViewCheckBoxColumn19
        '
        Me.DataGridViewCheckBoxColumn19.HeaderText = "Headers and Footers"
        Me.DataGridViewCheckBoxColumn19.Name = "DataGridViewCheckBoxColumn19"
        Me.DataGridViewCheckBoxColumn19.Visible = False
        '
        'DataGridViewCheckBoxColumn20
        '
        Me.DataGridViewCheckBoxColumn20.HeaderText = "Text Frames"
        Me.DataGridViewCheckBoxColumn20.Name = "DataGridViewCheckBoxColumn20"
        Me.DataGridViewCheckBoxColumn20.Visible = False
        '
        'DataGridViewCheckBoxColumn21
        '
        Me.DataGridViewCheckBoxColumn21.HeaderText = "Sounds Like"
        Me.DataGridViewCheckBoxColumn21.Name = "DataGridViewCheckBoxColumn21"
        Me.DataGridViewCheckBoxColumn21.Visible = False
        '
        'DataGridViewCheckBoxColumn22
        '
        Me.DataGridViewCheckBoxColumn22.HeaderText = "All Word Forms"
        Me.DataGridViewCheckBoxColumn22.Name = "DataGridViewCheckBoxColumn22"
        Me.DataGridViewCheckBoxColumn22.Visible = False
        '
        'DataGridViewCheckBoxColumn23
        '
        Me.DataGridViewCheckBoxColumn23.HeaderText = "Normal Text"
        Me.DataGridViewCheckBoxColumn23.Name = "DataGridViewCheckBoxColumn23"
        Me.DataGridViewCheckBoxColumn23.Visible = False
        '
        'DataGridViewCheckBoxColumn24
        '
        Me.DataGridViewCheckBoxColumn24.HeaderText = "Find Shadow"
        Me.DataGridViewCheckBoxColumn24.Name = "DataGridViewCheckBoxColumn24"
        Me.DataGridViewCheckBoxColumn24.Visible = False
        '
        'DataGridViewCheckBoxColumn25
        '
        Me.DataGridViewCheckBoxColumn25.HeaderText = "Find Outline"
        Me.DataGridViewCheckBoxColumn25.Name = "DataGridViewCheckBoxColumn25"
        Me.DataGridViewCheckBoxColumn25.Visible = False
        '
        'DataGridViewCheckBoxColumn26
        '
        Me.DataGridViewCheckBoxColumn26.HeaderText = "Find Emboss"
        Me.DataGridViewCheckBoxColumn26.Name = "DataGridViewCheckBoxColumn26"
        Me.DataGridViewCheckBoxColumn26.Visible = False
        '
        'DataGridViewCheckBoxColumn27
        '
        Me.DataGridViewCheckBoxColumn27.HeaderText = "Find Engrave"
        Me.DataGridViewCheckBoxColumn27.Name = "DataGridViewCheckBoxColumn27"
        Me.DataGridViewCheckBoxColumn27.Visible = False
        '
        'DataGridViewCheckBoxColumn28
        '
        Me.DataGridViewCheckBoxColumn28.HeaderText = "Replace Shadow"
        Me.DataGridViewCheckBoxColumn28.Name = "DataGridViewCheckBoxColumn28"
        Me.DataGridViewCheckBoxColumn28.Visible = False
        '
        'DataGridViewCheckBoxColumn29
        '
        Me.DataGridViewCheckBoxColumn29.HeaderText = "Replace Outline"
        Me.DataGridViewCheckBoxColumn29.Name = "DataGridViewCheckBoxColumn29"
        Me.DataGridViewCheckBoxColumn29.Visible = False
        '
        'DataGridViewCheckBoxColumn30
        '
        Me.DataGridViewCheckBoxColumn30.HeaderText = "Replace Emboss"
        Me.DataGridViewCheckBoxColumn30.Name = "DataGridViewCheckBoxColumn30"
        Me.DataGridViewCheckBoxColumn30.Visible = False
        '
        'DataGridViewCheckBoxColumn31
        '
        Me.DataGridViewCheckBoxColumn31.HeaderText = "Replace Engrave"
        Me.DataGridViewCheckBoxColumn31.Name = "DataGridViewCheckBoxColumn31"
        Me.DataGridViewCheckBoxColumn31.Visible = False
        '
        'DataGridViewCheckBoxColumn32
        '
        Me.DataGridViewCheckBoxColumn32.HeaderText = "No Highlight"
        Me.DataGridViewCheckBoxColumn32.Name = "DataGridViewCheckBoxColumn32"
        Me.DataGridViewCheckBoxColumn32.Visible = False
        '
        'DataGridViewCheckBoxColumn33
        '
        Me.DataGridViewCheckBoxColumn33.HeaderText = "Replace with Nothing"
        Me.DataGridViewCheckBoxColumn33.Name = "DataGridViewCheckBoxColumn33"
        Me.DataGridViewCheckBoxColumn33.Visible = False
        '
        'DataGridViewCheckBoxColumn34
        '
        Me.DataGridViewCheckBoxColumn34.HeaderText = "Footnotes and Endnotes"
        Me.DataGridViewCheckBoxColumn34.Name = "DataGridViewCheckBoxColumn34"
        Me.DataGridViewCheckBoxColumn34.Visible = False
        '
        'ToolStrip9
        '
        Me.ToolStrip9.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbStart, Me.ToolStripSeparator26, Me.ToolStripButton2, Me.ToolStripSeparator19, Me.ToolStripButton3, Me.ToolStripSeparator21, Me.tlbLogFile, Me.ToolStripSeparator20, Me.tlbOpenTarget, Me.ToolStripSeparator14, Me.tlbHelp, Me.ToolStripSeparator28, Me.tlbQuit})
        Me.ToolStrip9.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip9.Name = "ToolStrip9"
        Me.ToolStrip9.Size = New System.Drawing.Size(992, 25)
        Me.ToolStrip9.TabIndex = 0
        '
        'tlbStart
        '
        Me.tlbStart.Name = "tlbStart"
        Me.tlbStart.Size = New System.Drawing.Size(130, 22)
        Me.tlbStart.Text = "Start Find and Replace"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(85, 22)
        Me.ToolStripButton2.Text = "Step 1: Add Files"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(90, 22)
        Me.ToolStripButton3.Text = "Step 2: Add Words"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'tlbLogFile
        '
        Me.tlbLogFile.Enabled = False
        Me.tlbLogFile.Name = "tlbLogFile"
        Me.tlbLogFile.Size = New System.Drawing.Size(65, 22)
        Me.tlbLogFile.Text = "Show Log"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'tlbOpenTarget
        '
        Me.tlbOpenTarget.Enabled = False
        Me.tlbOpenTarget.Name = "tlbOpenTarget"
        Me.tlbOpenTarget.Size = New System.Drawing.Size(115, 22)
        Me.tlbOpenTarget.Text = "Open Target Folder"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'tlbHelp
        '
        Me.tlbHelp.Name = "tlbHelp"
        Me.tlbHelp.Size = New System.Drawing.Size(35, 22)
        Me.tlbHelp.Text = "Help"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 25)
        '
        'tlbQuit
        '
        Me.tlbQuit.Name = "tlbQuit"
        Me.tlbQuit.Size = New System.Drawing.Size(30, 22)
        Me.tlbQuit.Text = "Exit"
        '
        'ToolStrip8
        '
        Me.ToolStrip8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblFiles, Me.ToolStripSeparator13, Me.lblTotalWord, Me.ToolStripSeparator15, Me.statusBar, Me.ToolStripSeparator16, Me.lblStatus})
        Me.ToolStrip8.Location = New System.Drawing.Point(0, 655)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Size = New System.Drawing.Size(1000, 25)
        Me.ToolStrip8.TabIndex = 2
        '
        'lblFiles
        '
        Me.lblFiles.Name = "lblFiles"
        Me.lblFiles.Size = New System.Drawing.Size(45, 22)
        Me.lblFiles.Text = "Files: 0"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'lblTotalWord
        '
        Me.lblTotalWord.Name = "lblTotalWord"
        Me.lblTotalWord.Size = New System.Drawing.Size(50, 22)
        Me.lblTotalWord.Text = "Pairs: 0"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'statusBar
        '
        Me.statusBar.Name = "statusBar"
        Me.statusBar.Size = New System.Drawing.Size(150, 22)
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 22)
        '
        'Panel15
        '
        Me.Panel15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label14)
        Me.Panel15.Location = New System.Drawing.Point(350, 310)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(300, 60)
        Me.Panel15.TabIndex = 3
        Me.Panel15.Visible = False
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Name = "Label14"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstAlertBox
        '
        Me.lstAlertBox.FormattingEnabled = True
        Me.lstAlertBox.Items.AddRange(New Object() {resources.GetString("lstAlertBox.Items"), resources.GetString("lstAlertBox.Items1"), resources.GetString("lstAlertBox.Items2"), resources.GetString("lstAlertBox.Items3"), resources.GetString("lstAlertBox.Items4"), resources.GetString("lstAlertBox.Items5"), resources.GetString("lstAlertBox.Items6"), resources.GetString("lstAlertBox.Items7"), resources.GetString("lstAlertBox.Items8"), resources.GetString("lstAlertBox.Items9"), resources.GetString("lstAlertBox.Items10"), resources.GetString("lstAlertBox.Items11"), resources.GetString("lstAlertBox.Items12"), resources.GetString("lstAlertBox.Items13"), resources.GetString("lstAlertBox.Items14"), resources.GetString("lstAlertBox.Items15"), resources.GetString("lstAlertBox.Items16"), resources.GetString("lstAlertBox.Items17"), resources.GetString("lstAlertBox.Items18"), resources.GetString("lstAlertBox.Items19"), resources.GetString("lstAlertBox.Items20"), resources.GetString("lstAlertBox.Items21"), resources.GetString("lstAlertBox.Items22"), resources.GetString("lstAlertBox.Items23"), resources.GetString("lstAlertBox.Items24"), resources.GetString("lstAlertBox.Items25"), resources.GetString("lstAlertBox.Items26"), resources.GetString("lstAlertBox.Items27"), resources.GetString("lstAlertBox.Items28"), resources.GetString("lstAlertBox.Items29"), resources.GetString("lstAlertBox.Items30"), resources.GetString("lstAlertBox.Items31"), resources.GetString("lstAlertBox.Items32"), resources.GetString("lstAlertBox.Items33"), resources.GetString("lstAlertBox.Items34"), resources.GetString("lstAlertBox.Items35"), resources.GetString("lstAlertBox.Items36"), resources.GetString("lstAlertBox.Items37"), resources.GetString("lstAlertBox.Items38"), resources.GetString("lstAlertBox.Items39"), resources.GetString("lstAlertBox.Items40"), resources.GetString("lstAlertBox.Items41"), resources.GetString("lstAlertBox.Items42"), resources.GetString("lstAlertBox.Items43"), resources.GetString("lstAlertBox.Items44"), resources.GetString("lstAlertBox.Items45"), resources.GetString("lstAlertBox.Items46"), resources.GetString("lstAlertBox.Items47"), resources.GetString("lstAlertBox.Items48"), resources.GetString("lstAlertBox.Items49"), resources.GetString("lstAlertBox.Items50"), resources.GetString("lstAlertBox.Items51"), resources.GetString("lstAlertBox.Items52"), resources.GetString("lstAlertBox.Items53"), resources.GetString("lstAlertBox.Items54"), resources.GetString("lstAlertBox.Items55"), resources.GetString("lstAlertBox.Items56"), resources.GetString("lstAlertBox.Items57"), resources.GetString("lstAlertBox.Items58"), resources.GetString("lstAlertBox.Items59"), resources.GetString("lstAlertBox.Items60"), resources.GetString("lstAlertBox.Items61"), resources.GetString("lstAlertBox.Items62"), resources.GetString("lstAlertBox.Items63"), resources.GetString("lstAlertBox.Items64"), resources.GetString("lstAlertBox.Items65"), resources.GetString("lstAlertBox.Items66"), resources.GetString("lstAlertBox.Items67"), resources.GetString("lstAlertBox.Items68"), resources.GetString("lstAlertBox.Items69"), resources.GetString("lstAlertBox.Items70"), resources.GetString("lstAlertBox.Items71")})
        Me.lstAlertBox.Name = "lstAlertBox"
        Me.lstAlertBox.Visible = False
        '
        'lstAlertSys
        '
        Me.lstAlertSys.FormattingEnabled = True
        Me.lstAlertSys.Name = "lstAlertSys"
        Me.lstAlertSys.Visible = False
        '
        'rtfWordList
        '
        Me.rtfWordList.Name = "rtfWordList"
        Me.rtfWordList.Visible = False
        '
        'lstOriginalBackup
        '
        Me.lstOriginalBackup.Name = "lstOriginalBackup"
        Me.lstOriginalBackup.UseCompatibleStateImageBehavior = False
        Me.lstOriginalBackup.Visible = False
        '
        'lstTemp
        '
        Me.lstTemp.Name = "lstTemp"
        Me.lstTemp.UseCompatibleStateImageBehavior = False
        Me.lstTemp.Visible = False
        '
        'lstFilesLog
        '
        Me.lstFilesLog.Name = "lstFilesLog"
        Me.lstFilesLog.UseCompatibleStateImageBehavior = False
        Me.lstFilesLog.Visible = False
        '
        'ctxFindSpecial
        '
        Me.ctxFindSpecial.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxFindMenuPM, Me.ctxFindMenuTC, Me.ctxFindMenuAC, Me.ctxFindMenuAD, Me.ctxFindMenuAL, Me.ctxFindMenuCC, Me.ctxFindMenuSC, Me.ctxFindMenuPC, Me.ctxFindMenuCB, Me.ctxFindMenuMD, Me.ctxFindMenuND, Me.ctxFindMenuEM, Me.ctxFindMenuF, Me.ctxFindMenuFM, Me.ctxFindMenuG, Me.ctxFindMenuMLB, Me.ctxFindMenuMPB, Me.ctxFindMenuNH, Me.ctxFindMenuNS, Me.ctxFindMenuOH, Me.ctxFindMenuSB, Me.ctxFindMenuWS, Me.ctxFindMenu1, Me.ctxFindMenu2, Me.ctxFindMenu3, Me.ctxFindMenu4})
        Me.ctxFindSpecial.Name = "ctxFindSpecial"
        Me.ctxFindSpecial.Size = New System.Drawing.Size(221, 576)
        '
        'ctxFindMenuPM
        '
        Me.ctxFindMenuPM.Name = "ctxFindMenuPM"
        Me.ctxFindMenuPM.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuPM.Text = "Paragraph Mark (^p)"
        '
        'ctxFindMenuTC
        '
        Me.ctxFindMenuTC.Name = "ctxFindMenuTC"
        Me.ctxFindMenuTC.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuTC.Text = "Tab Character (^t)"
        '
        'ctxFindMenuAC
        '
        Me.ctxFindMenuAC.Name = "ctxFindMenuAC"
        Me.ctxFindMenuAC.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuAC.Text = "Any Character (^?)"
        '
        'ctxFindMenuAD
        '
        Me.ctxFindMenuAD.Name = "ctxFindMenuAD"
        Me.ctxFindMenuAD.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuAD.Text = "Any Digit (^#)"
        '
        'ctxFindMenuAL
        '
        Me.ctxFindMenuAL.Name = "ctxFindMenuAL"
        Me.ctxFindMenuAL.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuAL.Text = "Any Letter (^$)"
        '
        'ctxFindMenuCC
        '
        Me.ctxFindMenuCC.Name = "ctxFindMenuCC"
        Me.ctxFindMenuCC.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuCC.Text = "Caret Character (^^)"
        '
        'ctxFindMenuSC
        '
        Me.ctxFindMenuSC.Name = "ctxFindMenuSC"
        Me.ctxFindMenuSC.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuSC.Text = "Section Character (^%)"
        '
        'ctxFindMenuPC
        '
        Me.ctxFindMenuPC.Name = "ctxFindMenuPC"
        Me.ctxFindMenuPC.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuPC.Text = "Paragraph Character (^v)"
        '
        'ctxFindMenuCB
        '
        Me.ctxFindMenuCB.Name = "ctxFindMenuCB"
        Me.ctxFindMenuCB.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuCB.Text = "Column Break (^n)"
        '
        'ctxFindMenuMD
        '
        Me.ctxFindMenuMD.Name = "ctxFindMenuMD"
        Me.ctxFindMenuMD.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuMD.Text = "Em Dash (^+)"
        '
        'ctxFindMenuND
        '
        Me.ctxFindMenuND.Name = "ctxFindMenuND"
        Me.ctxFindMenuND.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuND.Text = "En Dash (^=)"
        '
        'ctxFindMenuEM
        '
        Me.ctxFindMenuEM.Name = "ctxFindMenuEM"
        Me.ctxFindMenuEM.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuEM.Text = "Endnote Mark (^e)"
        '
        'ctxFindMenuF
        '
        Me.ctxFindMenuF.Name = "ctxFindMenuF"
        Me.ctxFindMenuF.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuF.Text = "Field (^d)"
        '
        'ctxFindMenuFM
        '
        Me.ctxFindMenuFM.Name = "ctxFindMenuFM"
        Me.ctxFindMenuFM.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuFM.Text = "Footnote Mark (^f)"
        '
        'ctxFindMenuG
        '
        Me.ctxFindMenuG.Name = "ctxFindMenuG"
        Me.ctxFindMenuG.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuG.Text = "Graphic (^g)"
        '
        'ctxFindMenuMLB
        '
        Me.ctxFindMenuMLB.Name = "ctxFindMenuMLB"
        Me.ctxFindMenuMLB.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuMLB.Text = "Manual Line Break (^l)"
        '
        'ctxFindMenuMPB
        '
        Me.ctxFindMenuMPB.Name = "ctxFindMenuMPB"
        Me.ctxFindMenuMPB.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuMPB.Text = "Manual Page Break (^m)"
        '
        'ctxFindMenuNH
        '
        Me.ctxFindMenuNH.Name = "ctxFindMenuNH"
        Me.ctxFindMenuNH.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuNH.Text = "Nonbreaking Hyphen (^~)"
        '
        'ctxFindMenuNS
        '
        Me.ctxFindMenuNS.Name = "ctxFindMenuNS"
        Me.ctxFindMenuNS.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuNS.Text = "Nonbreaking Space (^s)"
        '
        'ctxFindMenuOH
        '
        Me.ctxFindMenuOH.Name = "ctxFindMenuOH"
        Me.ctxFindMenuOH.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuOH.Text = "Optional Hyphen (^-)"
        '
        'ctxFindMenuSB
        '
        Me.ctxFindMenuSB.Name = "ctxFindMenuSB"
        Me.ctxFindMenuSB.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuSB.Text = "Section Break (^b)"
        '
        'ctxFindMenuWS
        '
        Me.ctxFindMenuWS.Name = "ctxFindMenuWS"
        Me.ctxFindMenuWS.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenuWS.Text = "White Space (^w)"
        '
        'ctxFindMenu1
        '
        Me.ctxFindMenu1.Name = "ctxFindMenu1"
        Me.ctxFindMenu1.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenu1.Text = "Special Code (^r)"
        '
        'ctxFindMenu2
        '
        Me.ctxFindMenu2.Name = "ctxFindMenu2"
        Me.ctxFindMenu2.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenu2.Text = "Special Code (^h)"
        '
        'ctxFindMenu3
        '
        Me.ctxFindMenu3.Name = "ctxFindMenu3"
        Me.ctxFindMenu3.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenu3.Text = "Special Code (^y)"
        '
        'ctxFindMenu4
        '
        Me.ctxFindMenu4.Name = "ctxFindMenu4"
        Me.ctxFindMenu4.Size = New System.Drawing.Size(220, 22)
        Me.ctxFindMenu4.Text = "Special Code (^o)"
        '
        'ctxReplaceSpecial
        '
        Me.ctxReplaceSpecial.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxReplacePM, Me.ctxReplaceTC, Me.ctxReplaceCC, Me.ctxReplaceSC, Me.ctxReplacePC, Me.ctxReplaceDC, Me.ctxReplaceCB, Me.ctxReplaceMD, Me.ctxReplaceND, Me.ctxReplaceFWT, Me.ctxReplaceMLB, Me.ctxReplaceMPB, Me.ctxReplaceNH, Me.ctxReplaceNS, Me.ctxReplaceOH, Me.ctxReplace1, Me.ctxReplace2, Me.ctxReplace3, Me.ctxReplace4})
        Me.ctxReplaceSpecial.Name = "ctxReplaceSpecial"
        Me.ctxReplaceSpecial.Size = New System.Drawing.Size(221, 422)
        '
        'ctxReplacePM
        '
        Me.ctxReplacePM.Name = "ctxReplacePM"
        Me.ctxReplacePM.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplacePM.Text = "Paragraph Mark (^p)"
        '
        'ctxReplaceTC
        '
        Me.ctxReplaceTC.Name = "ctxReplaceTC"
        Me.ctxReplaceTC.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceTC.Text = "Tab Character (^t)"
        '
        'ctxReplaceCC
        '
        Me.ctxReplaceCC.Name = "ctxReplaceCC"
        Me.ctxReplaceCC.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceCC.Text = "Caret Character (^^)"
        '
        'ctxReplaceSC
        '
        Me.ctxReplaceSC.Name = "ctxReplaceSC"
        Me.ctxReplaceSC.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceSC.Text = "Section Character (^%)"
        '
        'ctxReplacePC
        '
        Me.ctxReplacePC.Name = "ctxReplacePC"
        Me.ctxReplacePC.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplacePC.Text = "Paragraph Character (^v)"
        '
        'ctxReplaceDC
        '
        Me.ctxReplaceDC.Name = "ctxReplaceDC"
        Me.ctxReplaceDC.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceDC.Text = "Clipboard Contents (^c)"
        '
        'ctxReplaceCB
        '
        Me.ctxReplaceCB.Name = "ctxReplaceCB"
        Me.ctxReplaceCB.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceCB.Text = "Column Break (^n)"
        '
        'ctxReplaceMD
        '
        Me.ctxReplaceMD.Name = "ctxReplaceMD"
        Me.ctxReplaceMD.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceMD.Text = "Em Dash (^+)"
        '
        'ctxReplaceND
        '
        Me.ctxReplaceND.Name = "ctxReplaceND"
        Me.ctxReplaceND.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceND.Text = "En Dash (^=)"
        '
        'ctxReplaceFWT
        '
        Me.ctxReplaceFWT.Name = "ctxReplaceFWT"
        Me.ctxReplaceFWT.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceFWT.Text = "Find What Text (^&)"
        '
        'ctxReplaceMLB
        '
        Me.ctxReplaceMLB.Name = "ctxReplaceMLB"
        Me.ctxReplaceMLB.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceMLB.Text = "Manual Line Break (^l)"
        '
        'ctxReplaceMPB
        '
        Me.ctxReplaceMPB.Name = "ctxReplaceMPB"
        Me.ctxReplaceMPB.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceMPB.Text = "Manual Page Break (^m)"
        '
        'ctxReplaceNH
        '
        Me.ctxReplaceNH.Name = "ctxReplaceNH"
        Me.ctxReplaceNH.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceNH.Text = "Nonbreaking Hyphen (^~)"
        '
        'ctxReplaceNS
        '
        Me.ctxReplaceNS.Name = "ctxReplaceNS"
        Me.ctxReplaceNS.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceNS.Text = "Nonbreaking Space (^s)"
        '
        'ctxReplaceOH
        '
        Me.ctxReplaceOH.Name = "ctxReplaceOH"
        Me.ctxReplaceOH.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplaceOH.Text = "Optional Hyphen (^-)"
        '
        'ctxReplace1
        '
        Me.ctxReplace1.Name = "ctxReplace1"
        Me.ctxReplace1.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplace1.Text = "Special Code (^r)"
        '
        'ctxReplace2
        '
        Me.ctxReplace2.Name = "ctxReplace2"
        Me.ctxReplace2.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplace2.Text = "Special Code (^h)"
        '
        'ctxReplace3
        '
        Me.ctxReplace3.Name = "ctxReplace3"
        Me.ctxReplace3.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplace3.Text = "Special Code (^y)"
        '
        'ctxReplace4
        '
        Me.ctxReplace4.Name = "ctxReplace4"
        Me.ctxReplace4.Size = New System.Drawing.Size(220, 22)
        Me.ctxReplace4.Text = "Special Code (^o)"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'imageList1
        '
        Me.imageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.ToolStrip8)
        Me.Controls.Add(Me.menuMain)
        Me.Controls.Add(Me.lstAlertBox)
        Me.Controls.Add(Me.lstAlertSys)
        Me.Controls.Add(Me.rtfWordList)
        Me.Controls.Add(Me.lstOriginalBackup)
        Me.Controls.Add(Me.lstTemp)
        Me.Controls.Add(Me.lstFilesLog)
        Me.MainMenuStrip = Me.menuMain
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Batch Find and Replace"
        Me.menuMain.ResumeLayout(False)
        Me.menuMain.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ToolStrip10.ResumeLayout(False)
        Me.ToolStrip10.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.panelSearchCondition.ResumeLayout(False)
        Me.panelSearchCondition.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.grpReplaceFormat.ResumeLayout(False)
        Me.grpReplaceFormat.PerformLayout()
        Me.grpReplaceFont.ResumeLayout(False)
        Me.grpReplaceFont.PerformLayout()
        Me.tblFormatting.ResumeLayout(False)
        Me.tblFormatting.PerformLayout()
        Me.panelF.ResumeLayout(False)
        Me.panelR.ResumeLayout(False)
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.panelFormat.ResumeLayout(False)
        Me.panelFormat.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.lstFindReplace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip11.ResumeLayout(False)
        Me.ToolStrip11.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.lstStatusLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip9.ResumeLayout(False)
        Me.ToolStrip9.PerformLayout()
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.ctxFindSpecial.ResumeLayout(False)
        Me.ctxReplaceSpecial.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tblFormatting As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents menuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelFiles2 As System.Windows.Forms.Panel
    Friend WithEvents lstFiles As System.Windows.Forms.ListView
    Friend WithEvents clmFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents panelFinal2 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuFO As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents mnuMC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMW As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSLE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFRO As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHAF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSub As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNormalText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents chkBold As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkUnderline As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkItalic As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkStrike As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bckColorRC As AC.ExtendedRenderer.Toolkit.KryptonColorButtonToolStripMenuItem
    Friend WithEvents textColorRC As AC.ExtendedRenderer.Toolkit.KryptonColorButtonToolStripMenuItem
    Friend WithEvents btnApply As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmbEditText As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnUpdateText As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCancelBar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ctxFindSpecial As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxFindMenuPM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuTC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuAD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuAL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuMLB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuAC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceSpecial As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxReplacePM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceTC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceCC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuCC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuPC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuCB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuMD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuND As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuEM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuFM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuMPB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuNH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuNS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuOH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuSB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenuWS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenu1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenu2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenu3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxFindMenu4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplacePC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceDC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceCB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceMD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceND As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceFWT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceMLB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceMPB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceNH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceNS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplaceOH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplace1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplace2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplace3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxReplace4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents txtFColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbFontNameFind As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbFontSizeFind As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents chkFSup As System.Windows.Forms.CheckBox
    Friend WithEvents chkFSub As System.Windows.Forms.CheckBox
    Friend WithEvents chkFHidden As System.Windows.Forms.CheckBox
    Friend WithEvents chkFAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkFDblStr As System.Windows.Forms.CheckBox
    Friend WithEvents chkFItalic As System.Windows.Forms.CheckBox
    Friend WithEvents chkFSmall As System.Windows.Forms.CheckBox
    Friend WithEvents chkFStr As System.Windows.Forms.CheckBox
    Friend WithEvents chkFBold As System.Windows.Forms.CheckBox
    Friend WithEvents chkFUnder As System.Windows.Forms.CheckBox
    Friend WithEvents chkFindInHighlight As System.Windows.Forms.CheckBox
    Friend WithEvents chkFEngrave As System.Windows.Forms.CheckBox
    Friend WithEvents chkFShadow As System.Windows.Forms.CheckBox
    Friend WithEvents chkFEmboss As System.Windows.Forms.CheckBox
    Friend WithEvents chkFOutline As System.Windows.Forms.CheckBox
    Friend WithEvents chkNormalText As System.Windows.Forms.CheckBox
    Friend WithEvents chkRBold As System.Windows.Forms.CheckBox
    Friend WithEvents chkRItalic As System.Windows.Forms.CheckBox
    Friend WithEvents chkRUnder As System.Windows.Forms.CheckBox
    Friend WithEvents bckRColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Friend WithEvents chkRSup As System.Windows.Forms.CheckBox
    Friend WithEvents chkRSub As System.Windows.Forms.CheckBox
    Friend WithEvents chkRHidden As System.Windows.Forms.CheckBox
    Friend WithEvents chkRAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkRDblStr As System.Windows.Forms.CheckBox
    Friend WithEvents chkRSmall As System.Windows.Forms.CheckBox
    Friend WithEvents chkRStr As System.Windows.Forms.CheckBox
    Friend WithEvents chkREngrave As System.Windows.Forms.CheckBox
    Friend WithEvents chkRShadow As System.Windows.Forms.CheckBox
    Friend WithEvents chkREmboss As System.Windows.Forms.CheckBox
    Friend WithEvents chkROutline As System.Windows.Forms.CheckBox
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents My_BgWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents mnuShadow As ToolStripMenuItem
    Friend WithEvents mnuOutline As ToolStripMenuItem
    Friend WithEvents mnuEmboss As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEngrave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAddFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeactivate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuActivate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rtfWordList As System.Windows.Forms.RichTextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuImportWordsF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportWordsR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuImportWords As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveWords As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartFindReplaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOpenTarget As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLogFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmbFontName As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cmbFontSize As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnApplyFontStyle As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkNoFC As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Private WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents tlbAddFiles As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbAddFolder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbRemoveSelected As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbEmptyList As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents tlbLoadWords As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbFindSpecial As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tlbReplaceSpecial As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tlbAddSet As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem53 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindFormat As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents RemoveFindFormattingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem54 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceFormat As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem56 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panelFR As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip8 As System.Windows.Forms.ToolStrip
    Friend WithEvents tlbImportWords As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tlbImportWordsOnly As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbImportWordsWithFormat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbSaveWords As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents statusBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblFiles As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotalWord As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbFilterList As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tlbFilterFileExt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFilterFileNames As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstTemp As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lstOriginalBackup As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbRevertList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents panelAddWords As System.Windows.Forms.Panel
    Friend WithEvents panelMasterFiles As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tblStep2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panelSearchOptions As System.Windows.Forms.Panel
    Friend WithEvents tblSearchOptions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panelFormatting As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tlbFindFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindHighlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbFindAdvanceMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindShadow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindOutline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindEmboss As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindEngrave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindHidden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindSmallCaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindSuperscript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindSubscript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbFindDoublestrike As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceHighlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceAdvanceMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceNormal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceSmallCaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceSuperscript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceSubscript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceDoublestrike As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceShadow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceOutline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceEmboss As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceEngrave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceHidden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbFindAllCaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceAllCaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents tlbFindColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbReplaceColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstFindReplace As System.Windows.Forms.DataGridView
    Friend WithEvents mnuAWF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lstFilesLog As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuEF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlbShowWordPanel As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnCloseTemp As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lstStatusLog As System.Windows.Forms.DataGridView
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lstFinalFiles As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tlbClearFormatting As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbRemoveSelWords As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbClearWords As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkMD As System.Windows.Forms.CheckBox
    Friend WithEvents chkTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkHF As System.Windows.Forms.CheckBox
    Friend WithEvents chkFootnotes As System.Windows.Forms.CheckBox
    Friend WithEvents panelSearchCondition As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkOneMC As System.Windows.Forms.CheckBox
    Friend WithEvents chkOneMW As System.Windows.Forms.CheckBox
    Friend WithEvents chkWildCard As System.Windows.Forms.CheckBox
    Friend WithEvents chkSLE As System.Windows.Forms.CheckBox
    Friend WithEvents chkFAWE As System.Windows.Forms.CheckBox
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents grpReplaceFont As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel6 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents txtRColor As ComponentFactory.Krypton.Toolkit.KryptonColorButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbFontNameReplace As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbFontSizeReplace As System.Windows.Forms.ComboBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents panelFormat As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents tlbPointer0 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FlowLayoutPanel4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents tableFR As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblReplaceOptions As System.Windows.Forms.Label
    Friend WithEvents lblFindFormatCap As System.Windows.Forms.Label
    Friend WithEvents lblFindOptions As System.Windows.Forms.Label
    Friend WithEvents panelR As System.Windows.Forms.Panel
    Friend WithEvents btnFormatR As System.Windows.Forms.Button
    Friend WithEvents btnSpecialR As System.Windows.Forms.Button
    Friend WithEvents lblFindWhat As System.Windows.Forms.Label
    Friend WithEvents txtFindWord As System.Windows.Forms.TextBox
    Friend WithEvents txtReplaceWord As System.Windows.Forms.TextBox
    Friend WithEvents panelF As System.Windows.Forms.Panel
    Friend WithEvents btnFormat As System.Windows.Forms.Button
    Friend WithEvents btnSpecialF As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblReplaceWith As System.Windows.Forms.Label
    Friend WithEvents btnAddSet As System.Windows.Forms.Button
    Friend WithEvents chkEmpty As System.Windows.Forms.CheckBox
    Friend WithEvents lblFindOptCap As System.Windows.Forms.Label
    Friend WithEvents lblFindFormats As System.Windows.Forms.Label
    Friend WithEvents lblRepFormatCap As System.Windows.Forms.Label
    Friend WithEvents ToolStrip9 As System.Windows.Forms.ToolStrip
    Friend WithEvents tlbStart As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbLogFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbOpenTarget As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbQuit As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn8 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn9 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn10 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn11 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn12 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn13 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn14 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn15 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn16 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn17 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn18 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn19 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn20 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn21 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn22 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn23 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn24 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn25 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn26 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn27 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn28 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn29 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn30 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn31 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn32 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn33 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn34 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tlbLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GermanMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortugueseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpanishMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HindiMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents lstAlertBox As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lstAlertSys As System.Windows.Forms.ListBox
    Friend WithEvents grpReplaceFormat As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents FindText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReplaceText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FindInHighlighted As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MatchCase As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MatchWhole As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Wildcard As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindStrike As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindDoubleStrike As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindHidden As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindSmallCaps As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindAllCaps As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindSubscript As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindSuperscript As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindFontName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FindFontSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Extra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReplaceDoubleStrike As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReplaceSubs As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReplaceSupers As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReplaceSmall As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReplaceAll As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReplaceHidden As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReplaceFontName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReplaceFontSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MainDocument As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents HeaderFooter As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TextFrame As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SoundLikeEnglish As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AllForm As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Normalize As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindShadow As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindOutline As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindEmboss As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FindEngrave As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReplaceShadow As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReplaceOutline As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReplaceEmboss As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReplaceEngrave As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TransBG As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Empty As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
