<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLog))
        Me.panelLog = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lstFilesLog = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lstStatusLog = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.panelLog.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.lstStatusLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelLog
        '
        resources.ApplyResources(Me.panelLog, "panelLog")
        Me.panelLog.BackColor = System.Drawing.Color.Transparent
        Me.panelLog.Controls.Add(Me.TableLayoutPanel5)
        Me.panelLog.Controls.Add(Me.Panel72)
        Me.panelLog.Controls.Add(Me.Panel74)
        Me.panelLog.Controls.Add(Me.Panel75)
        Me.panelLog.Controls.Add(Me.Panel76)
        Me.panelLog.Name = "panelLog"
        '
        'TableLayoutPanel5
        '
        resources.ApplyResources(Me.TableLayoutPanel5, "TableLayoutPanel5")
        Me.TableLayoutPanel5.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lstFilesLog, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel1, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel2, 0, 2)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Indigo
        Me.Label20.Name = "Label20"
        Me.Label20.UseMnemonic = False
        '
        'lstFilesLog
        '
        resources.ApplyResources(Me.lstFilesLog, "lstFilesLog")
        Me.lstFilesLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lstFilesLog.FullRowSelect = True
        Me.lstFilesLog.GridLines = True
        Me.lstFilesLog.HideSelection = False
        Me.lstFilesLog.MultiSelect = False
        Me.lstFilesLog.Name = "lstFilesLog"
        Me.lstFilesLog.UseCompatibleStateImageBehavior = False
        Me.lstFilesLog.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.lstStatusLog)
        Me.Panel1.Name = "Panel1"
        '
        'lstStatusLog
        '
        resources.ApplyResources(Me.lstStatusLog, "lstStatusLog")
        Me.lstStatusLog.AllowUserToAddRows = False
        Me.lstStatusLog.AllowUserToDeleteRows = False
        Me.lstStatusLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lstStatusLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.lstStatusLog.Name = "lstStatusLog"
        Me.lstStatusLog.ReadOnly = True
        '
        'Column1
        '
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        resources.ApplyResources(Me.Column3, "Column3")
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.TableLayoutPanel5.SetColumnSpan(Me.Panel2, 2)
        Me.Panel2.Controls.Add(Me.Button7)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Name = "Panel2"
        '
        'Button7
        '
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.ForeColor = System.Drawing.Color.Firebrick
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.Indigo
        Me.Label21.Name = "Label21"
        Me.Label21.UseMnemonic = False
        '
        'Panel72
        '
        resources.ApplyResources(Me.Panel72, "Panel72")
        Me.Panel72.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel72.Name = "Panel72"
        '
        'Panel74
        '
        resources.ApplyResources(Me.Panel74, "Panel74")
        Me.Panel74.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel74.Name = "Panel74"
        '
        'Panel75
        '
        resources.ApplyResources(Me.Panel75, "Panel75")
        Me.Panel75.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel75.Name = "Panel75"
        '
        'Panel76
        '
        resources.ApplyResources(Me.Panel76, "Panel76")
        Me.Panel76.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel76.Name = "Panel76"
        '
        'frmLog
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.panelLog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLog"
        Me.panelLog.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.lstStatusLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelLog As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lstFilesLog As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents Panel74 As System.Windows.Forms.Panel
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents lstStatusLog As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
