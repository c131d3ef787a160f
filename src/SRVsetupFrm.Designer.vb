<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SRVsetupFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SRVsetupFrm))
        Me.srvVersionLbl = New System.Windows.Forms.Label
        Me.srvDbPathLbl = New System.Windows.Forms.Label
        Me.selectDbPathBtn = New System.Windows.Forms.Button
        Me.okBtn = New System.Windows.Forms.Button
        Me.srvDbPathTxt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.srvSMTPLbl = New System.Windows.Forms.Label
        Me.srvSMTPTxt = New System.Windows.Forms.TextBox
        Me.srvEmailAddressTxt = New System.Windows.Forms.TextBox
        Me.srvEmailAddressLbl = New System.Windows.Forms.Label
        Me.srvDailyReportChk = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.srvBackupPathTxt = New System.Windows.Forms.TextBox
        Me.selectBackupPathBtn = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'srvVersionLbl
        '
        Me.srvVersionLbl.AutoSize = True
        Me.srvVersionLbl.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvVersionLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.srvVersionLbl.Location = New System.Drawing.Point(12, 19)
        Me.srvVersionLbl.Name = "srvVersionLbl"
        Me.srvVersionLbl.Size = New System.Drawing.Size(484, 26)
        Me.srvVersionLbl.TabIndex = 0
        Me.srvVersionLbl.Text = "Outstanding! Now lets configure your Network Edition!"
        '
        'srvDbPathLbl
        '
        Me.srvDbPathLbl.AutoSize = True
        Me.srvDbPathLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvDbPathLbl.ForeColor = System.Drawing.Color.DimGray
        Me.srvDbPathLbl.Location = New System.Drawing.Point(54, 30)
        Me.srvDbPathLbl.Name = "srvDbPathLbl"
        Me.srvDbPathLbl.Size = New System.Drawing.Size(345, 15)
        Me.srvDbPathLbl.TabIndex = 1
        Me.srvDbPathLbl.Text = "Your clients will need to have read and write permisions here."
        '
        'selectDbPathBtn
        '
        Me.selectDbPathBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectDbPathBtn.Location = New System.Drawing.Point(397, 48)
        Me.selectDbPathBtn.Name = "selectDbPathBtn"
        Me.selectDbPathBtn.Size = New System.Drawing.Size(82, 27)
        Me.selectDbPathBtn.TabIndex = 3
        Me.selectDbPathBtn.Text = "Select"
        Me.selectDbPathBtn.UseVisualStyleBackColor = True
        '
        'okBtn
        '
        Me.okBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBtn.Location = New System.Drawing.Point(230, 379)
        Me.okBtn.Name = "okBtn"
        Me.okBtn.Size = New System.Drawing.Size(82, 27)
        Me.okBtn.TabIndex = 4
        Me.okBtn.Text = "Done"
        Me.okBtn.UseVisualStyleBackColor = True
        '
        'srvDbPathTxt
        '
        Me.srvDbPathTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvDbPathTxt.Location = New System.Drawing.Point(57, 51)
        Me.srvDbPathTxt.Name = "srvDbPathTxt"
        Me.srvDbPathTxt.Size = New System.Drawing.Size(334, 23)
        Me.srvDbPathTxt.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(54, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(297, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Select a network UNC path for your Central Database"
        '
        'srvSMTPLbl
        '
        Me.srvSMTPLbl.AutoSize = True
        Me.srvSMTPLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvSMTPLbl.Location = New System.Drawing.Point(53, 34)
        Me.srvSMTPLbl.Name = "srvSMTPLbl"
        Me.srvSMTPLbl.Size = New System.Drawing.Size(84, 15)
        Me.srvSMTPLbl.TabIndex = 9
        Me.srvSMTPLbl.Text = "SMTP Address"
        '
        'srvSMTPTxt
        '
        Me.srvSMTPTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvSMTPTxt.Location = New System.Drawing.Point(143, 31)
        Me.srvSMTPTxt.Name = "srvSMTPTxt"
        Me.srvSMTPTxt.Size = New System.Drawing.Size(206, 23)
        Me.srvSMTPTxt.TabIndex = 10
        '
        'srvEmailAddressTxt
        '
        Me.srvEmailAddressTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvEmailAddressTxt.Location = New System.Drawing.Point(143, 57)
        Me.srvEmailAddressTxt.Name = "srvEmailAddressTxt"
        Me.srvEmailAddressTxt.Size = New System.Drawing.Size(206, 23)
        Me.srvEmailAddressTxt.TabIndex = 12
        '
        'srvEmailAddressLbl
        '
        Me.srvEmailAddressLbl.AutoSize = True
        Me.srvEmailAddressLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvEmailAddressLbl.Location = New System.Drawing.Point(52, 60)
        Me.srvEmailAddressLbl.Name = "srvEmailAddressLbl"
        Me.srvEmailAddressLbl.Size = New System.Drawing.Size(85, 15)
        Me.srvEmailAddressLbl.TabIndex = 11
        Me.srvEmailAddressLbl.Text = "Email Address"
        '
        'srvDailyReportChk
        '
        Me.srvDailyReportChk.AutoSize = True
        Me.srvDailyReportChk.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvDailyReportChk.Location = New System.Drawing.Point(56, 12)
        Me.srvDailyReportChk.Name = "srvDailyReportChk"
        Me.srvDailyReportChk.Size = New System.Drawing.Size(235, 19)
        Me.srvDailyReportChk.TabIndex = 13
        Me.srvDailyReportChk.Text = "Send me a daily status report by email"
        Me.srvDailyReportChk.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(53, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(247, 15)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Select a network UNC path for your Backups"
        '
        'srvBackupPathTxt
        '
        Me.srvBackupPathTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvBackupPathTxt.Location = New System.Drawing.Point(56, 57)
        Me.srvBackupPathTxt.Name = "srvBackupPathTxt"
        Me.srvBackupPathTxt.Size = New System.Drawing.Size(334, 23)
        Me.srvBackupPathTxt.TabIndex = 16
        '
        'selectBackupPathBtn
        '
        Me.selectBackupPathBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectBackupPathBtn.Location = New System.Drawing.Point(396, 54)
        Me.selectBackupPathBtn.Name = "selectBackupPathBtn"
        Me.selectBackupPathBtn.Size = New System.Drawing.Size(82, 27)
        Me.selectBackupPathBtn.TabIndex = 15
        Me.selectBackupPathBtn.Text = "Select"
        Me.selectBackupPathBtn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(53, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(391, 15)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Your clients will need to have read, write and browse permisions here."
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label6.Location = New System.Drawing.Point(18, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 26)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "3"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(297, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(142, 15)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "(This section is optional)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(306, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(143, 15)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "(This section is required)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(357, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(143, 15)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "(This section is required)"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.srvDailyReportChk)
        Me.Panel3.Controls.Add(Me.srvEmailAddressTxt)
        Me.Panel3.Controls.Add(Me.srvEmailAddressLbl)
        Me.Panel3.Controls.Add(Me.srvSMTPTxt)
        Me.Panel3.Controls.Add(Me.srvSMTPLbl)
        Me.Panel3.Location = New System.Drawing.Point(12, 261)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(520, 97)
        Me.Panel3.TabIndex = 24
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.srvBackupPathTxt)
        Me.Panel2.Controls.Add(Me.selectBackupPathBtn)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(12, 158)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 97)
        Me.Panel2.TabIndex = 25
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.srvDbPathTxt)
        Me.Panel1.Controls.Add(Me.selectDbPathBtn)
        Me.Panel1.Controls.Add(Me.srvDbPathLbl)
        Me.Panel1.Location = New System.Drawing.Point(12, 61)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 91)
        Me.Panel1.TabIndex = 26
        '
        'SRVsetupFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(544, 418)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.okBtn)
        Me.Controls.Add(Me.srvVersionLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SRVsetupFrm"
        Me.Text = "Configure Your Network Edition!"
        Me.TopMost = True
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents srvVersionLbl As System.Windows.Forms.Label
    Friend WithEvents srvDbPathLbl As System.Windows.Forms.Label
    Friend WithEvents selectDbPathBtn As System.Windows.Forms.Button
    Friend WithEvents okBtn As System.Windows.Forms.Button
    Friend WithEvents srvDbPathTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents srvSMTPLbl As System.Windows.Forms.Label
    Friend WithEvents srvSMTPTxt As System.Windows.Forms.TextBox
    Friend WithEvents srvEmailAddressTxt As System.Windows.Forms.TextBox
    Friend WithEvents srvEmailAddressLbl As System.Windows.Forms.Label
    Friend WithEvents srvDailyReportChk As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents srvBackupPathTxt As System.Windows.Forms.TextBox
    Friend WithEvents selectBackupPathBtn As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
