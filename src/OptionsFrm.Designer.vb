<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsFrm))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.setPathBtn = New System.Windows.Forms.Button
        Me.BackupLocationTxt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DaysToKeepCmb = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.autoActionCmb = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.AutoPerformBtn = New System.Windows.Forms.CheckBox
        Me.eAMPM = New System.Windows.Forms.ComboBox
        Me.eTime = New System.Windows.Forms.ComboBox
        Me.ApplyBtn = New System.Windows.Forms.Button
        Me.optionsFrmLbl = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.RunAtBootChk = New System.Windows.Forms.CheckBox
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.setPathBtn)
        Me.Panel1.Controls.Add(Me.BackupLocationTxt)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.DaysToKeepCmb)
        Me.Panel1.Location = New System.Drawing.Point(12, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(528, 97)
        Me.Panel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(256, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(183, 15)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "(Where your settings are stored)"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.folderopen_32
        Me.PictureBox1.Location = New System.Drawing.Point(4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 46
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 15)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Select a path for your Backups Folder"
        '
        'setPathBtn
        '
        Me.setPathBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.setPathBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.setPathBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setPathBtn.Location = New System.Drawing.Point(423, 30)
        Me.setPathBtn.Name = "setPathBtn"
        Me.setPathBtn.Size = New System.Drawing.Size(61, 25)
        Me.setPathBtn.TabIndex = 44
        Me.setPathBtn.Text = "Select"
        Me.setPathBtn.UseVisualStyleBackColor = False
        '
        'BackupLocationTxt
        '
        Me.BackupLocationTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackupLocationTxt.Location = New System.Drawing.Point(65, 32)
        Me.BackupLocationTxt.Name = "BackupLocationTxt"
        Me.BackupLocationTxt.Size = New System.Drawing.Size(352, 23)
        Me.BackupLocationTxt.TabIndex = 42
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(62, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(305, 15)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Number of Backups to keep before automatic removal: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DaysToKeepCmb
        '
        Me.DaysToKeepCmb.BackColor = System.Drawing.Color.White
        Me.DaysToKeepCmb.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DaysToKeepCmb.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysToKeepCmb.FormattingEnabled = True
        Me.DaysToKeepCmb.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7"})
        Me.DaysToKeepCmb.Location = New System.Drawing.Point(373, 59)
        Me.DaysToKeepCmb.Name = "DaysToKeepCmb"
        Me.DaysToKeepCmb.Size = New System.Drawing.Size(44, 23)
        Me.DaysToKeepCmb.TabIndex = 40
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.autoActionCmb)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.AutoPerformBtn)
        Me.Panel2.Controls.Add(Me.eAMPM)
        Me.Panel2.Controls.Add(Me.eTime)
        Me.Panel2.Location = New System.Drawing.Point(12, 153)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(528, 119)
        Me.Panel2.TabIndex = 1
        '
        'autoActionCmb
        '
        Me.autoActionCmb.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autoActionCmb.FormattingEnabled = True
        Me.autoActionCmb.Items.AddRange(New Object() {"Try again in 1 hour", "Cancel the backup for today", "Notify Me"})
        Me.autoActionCmb.Location = New System.Drawing.Point(257, 80)
        Me.autoActionCmb.Name = "autoActionCmb"
        Me.autoActionCmb.Size = New System.Drawing.Size(182, 23)
        Me.autoActionCmb.TabIndex = 44
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(68, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(179, 15)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "What to do if Office is running: "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(68, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 15)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Runs at:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.applications_32
        Me.PictureBox2.Location = New System.Drawing.Point(3, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 33
        Me.PictureBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(41, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 15)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Scheduled Backups"
        '
        'AutoPerformBtn
        '
        Me.AutoPerformBtn.AutoSize = True
        Me.AutoPerformBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AutoPerformBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoPerformBtn.Location = New System.Drawing.Point(65, 33)
        Me.AutoPerformBtn.Name = "AutoPerformBtn"
        Me.AutoPerformBtn.Size = New System.Drawing.Size(313, 20)
        Me.AutoPerformBtn.TabIndex = 24
        Me.AutoPerformBtn.Text = "&Automatically Perform Scheduled Backup Every Day"
        Me.AutoPerformBtn.UseVisualStyleBackColor = True
        '
        'eAMPM
        '
        Me.eAMPM.BackColor = System.Drawing.Color.White
        Me.eAMPM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.eAMPM.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eAMPM.FormattingEnabled = True
        Me.eAMPM.Items.AddRange(New Object() {"AM", "PM"})
        Me.eAMPM.Location = New System.Drawing.Point(174, 58)
        Me.eAMPM.Name = "eAMPM"
        Me.eAMPM.Size = New System.Drawing.Size(44, 23)
        Me.eAMPM.TabIndex = 30
        '
        'eTime
        '
        Me.eTime.BackColor = System.Drawing.Color.White
        Me.eTime.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.eTime.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eTime.FormattingEnabled = True
        Me.eTime.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.eTime.Location = New System.Drawing.Point(125, 58)
        Me.eTime.Name = "eTime"
        Me.eTime.Size = New System.Drawing.Size(43, 23)
        Me.eTime.TabIndex = 29
        '
        'ApplyBtn
        '
        Me.ApplyBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ApplyBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ApplyBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyBtn.Location = New System.Drawing.Point(332, 289)
        Me.ApplyBtn.Name = "ApplyBtn"
        Me.ApplyBtn.Size = New System.Drawing.Size(101, 29)
        Me.ApplyBtn.TabIndex = 34
        Me.ApplyBtn.Text = "Apply"
        Me.ApplyBtn.UseVisualStyleBackColor = False
        '
        'optionsFrmLbl
        '
        Me.optionsFrmLbl.AutoSize = True
        Me.optionsFrmLbl.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optionsFrmLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.optionsFrmLbl.Location = New System.Drawing.Point(8, 11)
        Me.optionsFrmLbl.Name = "optionsFrmLbl"
        Me.optionsFrmLbl.Size = New System.Drawing.Size(398, 26)
        Me.optionsFrmLbl.TabIndex = 46
        Me.optionsFrmLbl.Text = "Office 2007 Settings Backup Wizard - Options"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(439, 289)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(101, 29)
        Me.Button1.TabIndex = 47
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'RunAtBootChk
        '
        Me.RunAtBootChk.AutoSize = True
        Me.RunAtBootChk.Location = New System.Drawing.Point(12, 289)
        Me.RunAtBootChk.Name = "RunAtBootChk"
        Me.RunAtBootChk.Size = New System.Drawing.Size(109, 17)
        Me.RunAtBootChk.TabIndex = 48
        Me.RunAtBootChk.Text = "Launch at startup"
        Me.RunAtBootChk.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Microsoft Access Database|*.mdb"
        Me.OpenFileDialog1.Title = "Select your Backups Database"
        '
        'OptionsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(556, 335)
        Me.Controls.Add(Me.RunAtBootChk)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.optionsFrmLbl)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ApplyBtn)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsFrm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Office 2007 Settings Backup Wizard Options"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents setPathBtn As System.Windows.Forms.Button
    Friend WithEvents BackupLocationTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DaysToKeepCmb As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents AutoPerformBtn As System.Windows.Forms.CheckBox
    Friend WithEvents eAMPM As System.Windows.Forms.ComboBox
    Friend WithEvents eTime As System.Windows.Forms.ComboBox
    Friend WithEvents ApplyBtn As System.Windows.Forms.Button
    Friend WithEvents optionsFrmLbl As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RunAtBootChk As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents autoActionCmb As System.Windows.Forms.ComboBox

End Class
