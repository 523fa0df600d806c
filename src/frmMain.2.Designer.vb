Partial Class frmMain
    Inherits System.Windows.Forms.Form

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
End Class
