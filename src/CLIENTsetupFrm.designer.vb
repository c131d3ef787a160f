<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CLIENTsetupFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CLIENTsetupFrm))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.srvDbPathTxt = New System.Windows.Forms.TextBox()
        Me.selectDbPathBtn = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.srvBackupPathTxt = New System.Windows.Forms.TextBox()
        Me.selectBackupPathBtn = New System.Windows.Forms.Button()
        Me.okBtn = New System.Windows.Forms.Button()
        Me.srvVersionLbl = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.srvDbPathTxt)
        Me.Panel1.Controls.Add(Me.selectDbPathBtn)
        Me.Panel1.Location = New System.Drawing.Point(26, 59)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 91)
        Me.Panel1.TabIndex = 31
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(19, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 26)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(48, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Specify your Database Path"
        '
        'srvDbPathTxt
        '
        Me.srvDbPathTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvDbPathTxt.Location = New System.Drawing.Point(51, 39)
        Me.srvDbPathTxt.Name = "srvDbPathTxt"
        Me.srvDbPathTxt.Size = New System.Drawing.Size(334, 23)
        Me.srvDbPathTxt.TabIndex = 5
        '
        'selectDbPathBtn
        '
        Me.selectDbPathBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.selectDbPathBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.selectDbPathBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectDbPathBtn.Location = New System.Drawing.Point(391, 36)
        Me.selectDbPathBtn.Name = "selectDbPathBtn"
        Me.selectDbPathBtn.Size = New System.Drawing.Size(82, 27)
        Me.selectDbPathBtn.TabIndex = 3
        Me.selectDbPathBtn.Text = "Select"
        Me.selectDbPathBtn.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.srvBackupPathTxt)
        Me.Panel2.Controls.Add(Me.selectBackupPathBtn)
        Me.Panel2.Location = New System.Drawing.Point(26, 156)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 97)
        Me.Panel2.TabIndex = 30
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(18, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 26)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(48, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 15)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Specify your Backups Path"
        '
        'srvBackupPathTxt
        '
        Me.srvBackupPathTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvBackupPathTxt.Location = New System.Drawing.Point(51, 45)
        Me.srvBackupPathTxt.Name = "srvBackupPathTxt"
        Me.srvBackupPathTxt.Size = New System.Drawing.Size(334, 23)
        Me.srvBackupPathTxt.TabIndex = 16
        '
        'selectBackupPathBtn
        '
        Me.selectBackupPathBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.selectBackupPathBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.selectBackupPathBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectBackupPathBtn.Location = New System.Drawing.Point(391, 42)
        Me.selectBackupPathBtn.Name = "selectBackupPathBtn"
        Me.selectBackupPathBtn.Size = New System.Drawing.Size(82, 27)
        Me.selectBackupPathBtn.TabIndex = 15
        Me.selectBackupPathBtn.Text = "Select"
        Me.selectBackupPathBtn.UseVisualStyleBackColor = False
        '
        'okBtn
        '
        Me.okBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.okBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.okBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBtn.Location = New System.Drawing.Point(241, 282)
        Me.okBtn.Name = "okBtn"
        Me.okBtn.Size = New System.Drawing.Size(82, 27)
        Me.okBtn.TabIndex = 28
        Me.okBtn.Text = "Done"
        Me.okBtn.UseVisualStyleBackColor = False
        '
        'srvVersionLbl
        '
        Me.srvVersionLbl.AutoSize = True
        Me.srvVersionLbl.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvVersionLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.srvVersionLbl.Location = New System.Drawing.Point(26, 17)
        Me.srvVersionLbl.Name = "srvVersionLbl"
        Me.srvVersionLbl.Size = New System.Drawing.Size(459, 26)
        Me.srvVersionLbl.TabIndex = 27
        Me.srvVersionLbl.Text = "Outstanding! Now lets configure your Client Edition!"
        '
        'CLIENTsetupFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(572, 333)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.okBtn)
        Me.Controls.Add(Me.srvVersionLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CLIENTsetupFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Office 2007 Settings Backup Wizard - Client Setup"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents srvDbPathTxt As System.Windows.Forms.TextBox
    Friend WithEvents selectDbPathBtn As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents srvBackupPathTxt As System.Windows.Forms.TextBox
    Friend WithEvents selectBackupPathBtn As System.Windows.Forms.Button
    Friend WithEvents okBtn As System.Windows.Forms.Button
    Friend WithEvents srvVersionLbl As System.Windows.Forms.Label
End Class
