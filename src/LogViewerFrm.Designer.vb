<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LogViewerFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LogViewerFrm))
        Me.LogFileTxt = New System.Windows.Forms.TextBox
        Me.OkBtn = New System.Windows.Forms.Button
        Me.ExportBtn = New System.Windows.Forms.Button
        Me.PrintBtn = New System.Windows.Forms.Button
        Me.DataGrid_BackupLogTbl = New System.Windows.Forms.DataGridView
        Me.ActionCol = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label1 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.DataGrid_BackupLogTbl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LogFileTxt
        '
        Me.LogFileTxt.Location = New System.Drawing.Point(16, 175)
        Me.LogFileTxt.Multiline = True
        Me.LogFileTxt.Name = "LogFileTxt"
        Me.LogFileTxt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.LogFileTxt.Size = New System.Drawing.Size(636, 71)
        Me.LogFileTxt.TabIndex = 0
        Me.LogFileTxt.Text = "Log Viewer Text"
        '
        'OkBtn
        '
        Me.OkBtn.Location = New System.Drawing.Point(149, 252)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(122, 22)
        Me.OkBtn.TabIndex = 1
        Me.OkBtn.Text = "E&xit Viewer"
        Me.OkBtn.UseVisualStyleBackColor = True
        '
        'ExportBtn
        '
        Me.ExportBtn.Enabled = False
        Me.ExportBtn.Location = New System.Drawing.Point(277, 252)
        Me.ExportBtn.Name = "ExportBtn"
        Me.ExportBtn.Size = New System.Drawing.Size(82, 22)
        Me.ExportBtn.TabIndex = 2
        Me.ExportBtn.Text = "E&xport"
        Me.ExportBtn.UseVisualStyleBackColor = True
        Me.ExportBtn.Visible = False
        '
        'PrintBtn
        '
        Me.PrintBtn.Location = New System.Drawing.Point(15, 252)
        Me.PrintBtn.Name = "PrintBtn"
        Me.PrintBtn.Size = New System.Drawing.Size(128, 22)
        Me.PrintBtn.TabIndex = 3
        Me.PrintBtn.Text = "&Print Preview"
        Me.PrintBtn.UseVisualStyleBackColor = True
        '
        'DataGrid_BackupLogTbl
        '
        Me.DataGrid_BackupLogTbl.AllowUserToAddRows = False
        Me.DataGrid_BackupLogTbl.AllowUserToDeleteRows = False
        Me.DataGrid_BackupLogTbl.AllowUserToOrderColumns = True
        Me.DataGrid_BackupLogTbl.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid_BackupLogTbl.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ActionCol})
        Me.DataGrid_BackupLogTbl.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGrid_BackupLogTbl.Location = New System.Drawing.Point(16, 60)
        Me.DataGrid_BackupLogTbl.Name = "DataGrid_BackupLogTbl"
        Me.DataGrid_BackupLogTbl.ReadOnly = True
        Me.DataGrid_BackupLogTbl.Size = New System.Drawing.Size(636, 109)
        Me.DataGrid_BackupLogTbl.TabIndex = 4
        '
        'ActionCol
        '
        Me.ActionCol.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ActionCol.DataPropertyName = "Action"
        Me.ActionCol.HeaderText = "Action"
        Me.ActionCol.Name = "ActionCol"
        Me.ActionCol.ReadOnly = True
        Me.ActionCol.Width = 62
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(379, 19)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Office 2007 Settings Backup Wizard - Log Viewer"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "osbuwHelp.chm"
        '
        'LogViewerFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(670, 288)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGrid_BackupLogTbl)
        Me.Controls.Add(Me.PrintBtn)
        Me.Controls.Add(Me.ExportBtn)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.LogFileTxt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.HelpButton = True
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "LogViewerFrm"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Log Viewer - Office 2007 Settings Backup Wizard"
        CType(Me.DataGrid_BackupLogTbl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LogFileTxt As System.Windows.Forms.TextBox
    Friend WithEvents OkBtn As System.Windows.Forms.Button
    Friend WithEvents ExportBtn As System.Windows.Forms.Button
    Friend WithEvents PrintBtn As System.Windows.Forms.Button
    Friend WithEvents DataGrid_BackupLogTbl As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ActionCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
