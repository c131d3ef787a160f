<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class registrationFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(registrationFrm))
        Me.OkBtn = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ZENNOMEXLinkLbl = New System.Windows.Forms.LinkLabel
        Me.RegCodeText = New System.Windows.Forms.Label
        Me.VerifyBtn = New System.Windows.Forms.Button
        Me.RegCodeLbl = New System.Windows.Forms.Label
        Me.RegCodeFld = New System.Windows.Forms.TextBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.LblProduct = New System.Windows.Forms.Label
        Me.ProductTxt = New System.Windows.Forms.Label
        Me.LicensesTxt = New System.Windows.Forms.Label
        Me.LblNumLics = New System.Windows.Forms.Label
        Me.optionsFrmLbl = New System.Windows.Forms.Label
        Me.instruction1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OkBtn
        '
        Me.OkBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.OkBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OkBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkBtn.Location = New System.Drawing.Point(193, 235)
        Me.OkBtn.Name = "OkBtn"
        Me.OkBtn.Size = New System.Drawing.Size(99, 25)
        Me.OkBtn.TabIndex = 2
        Me.OkBtn.Text = "&Close"
        Me.OkBtn.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "For more information or registrations, please visit "
        '
        'ZENNOMEXLinkLbl
        '
        Me.ZENNOMEXLinkLbl.AutoSize = True
        Me.ZENNOMEXLinkLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZENNOMEXLinkLbl.Location = New System.Drawing.Point(298, 116)
        Me.ZENNOMEXLinkLbl.Name = "ZENNOMEXLinkLbl"
        Me.ZENNOMEXLinkLbl.Size = New System.Drawing.Size(95, 15)
        Me.ZENNOMEXLinkLbl.TabIndex = 4
        Me.ZENNOMEXLinkLbl.TabStop = True
        Me.ZENNOMEXLinkLbl.Text = "www.cncllc.com"
        '
        'RegCodeText
        '
        Me.RegCodeText.AutoSize = True
        Me.RegCodeText.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegCodeText.Location = New System.Drawing.Point(7, 101)
        Me.RegCodeText.Name = "RegCodeText"
        Me.RegCodeText.Size = New System.Drawing.Size(371, 15)
        Me.RegCodeText.TabIndex = 3
        Me.RegCodeText.Text = "Your registration code is invalid. Backup and Restore are disabled."
        '
        'VerifyBtn
        '
        Me.VerifyBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.VerifyBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.VerifyBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerifyBtn.Location = New System.Drawing.Point(316, 69)
        Me.VerifyBtn.Name = "VerifyBtn"
        Me.VerifyBtn.Size = New System.Drawing.Size(140, 25)
        Me.VerifyBtn.TabIndex = 2
        Me.VerifyBtn.Text = "Validate this Code"
        Me.VerifyBtn.UseVisualStyleBackColor = False
        '
        'RegCodeLbl
        '
        Me.RegCodeLbl.AutoSize = True
        Me.RegCodeLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegCodeLbl.Location = New System.Drawing.Point(8, 72)
        Me.RegCodeLbl.Name = "RegCodeLbl"
        Me.RegCodeLbl.Size = New System.Drawing.Size(104, 15)
        Me.RegCodeLbl.TabIndex = 1
        Me.RegCodeLbl.Text = "&Registration Code"
        '
        'RegCodeFld
        '
        Me.RegCodeFld.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegCodeFld.Location = New System.Drawing.Point(117, 69)
        Me.RegCodeFld.Name = "RegCodeFld"
        Me.RegCodeFld.Size = New System.Drawing.Size(193, 23)
        Me.RegCodeFld.TabIndex = 0
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "osbuwHelp.chm"
        '
        'LblProduct
        '
        Me.LblProduct.AutoSize = True
        Me.LblProduct.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProduct.Location = New System.Drawing.Point(8, 8)
        Me.LblProduct.Name = "LblProduct"
        Me.LblProduct.Size = New System.Drawing.Size(91, 15)
        Me.LblProduct.TabIndex = 4
        Me.LblProduct.Text = "Your Product :  "
        '
        'ProductTxt
        '
        Me.ProductTxt.AutoSize = True
        Me.ProductTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductTxt.ForeColor = System.Drawing.Color.Maroon
        Me.ProductTxt.Location = New System.Drawing.Point(95, 8)
        Me.ProductTxt.Name = "ProductTxt"
        Me.ProductTxt.Size = New System.Drawing.Size(140, 15)
        Me.ProductTxt.TabIndex = 5
        Me.ProductTxt.Text = "Unlicensed Trial Version"
        '
        'LicensesTxt
        '
        Me.LicensesTxt.AutoSize = True
        Me.LicensesTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicensesTxt.ForeColor = System.Drawing.Color.Maroon
        Me.LicensesTxt.Location = New System.Drawing.Point(130, 24)
        Me.LicensesTxt.Name = "LicensesTxt"
        Me.LicensesTxt.Size = New System.Drawing.Size(14, 15)
        Me.LicensesTxt.TabIndex = 7
        Me.LicensesTxt.Text = "0"
        '
        'LblNumLics
        '
        Me.LblNumLics.AutoSize = True
        Me.LblNumLics.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumLics.Location = New System.Drawing.Point(8, 24)
        Me.LblNumLics.Name = "LblNumLics"
        Me.LblNumLics.Size = New System.Drawing.Size(125, 15)
        Me.LblNumLics.TabIndex = 6
        Me.LblNumLics.Text = "Number of Licenses :  "
        '
        'optionsFrmLbl
        '
        Me.optionsFrmLbl.AutoSize = True
        Me.optionsFrmLbl.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optionsFrmLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.optionsFrmLbl.Location = New System.Drawing.Point(12, 16)
        Me.optionsFrmLbl.Name = "optionsFrmLbl"
        Me.optionsFrmLbl.Size = New System.Drawing.Size(228, 26)
        Me.optionsFrmLbl.TabIndex = 47
        Me.optionsFrmLbl.Text = "Your Product Registration"
        '
        'instruction1
        '
        Me.instruction1.AutoSize = True
        Me.instruction1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.instruction1.ForeColor = System.Drawing.Color.SteelBlue
        Me.instruction1.Location = New System.Drawing.Point(65, 214)
        Me.instruction1.Name = "instruction1"
        Me.instruction1.Size = New System.Drawing.Size(370, 18)
        Me.instruction1.TabIndex = 48
        Me.instruction1.Text = "To register your product, enter your code and click Validate"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LicensesTxt)
        Me.Panel1.Controls.Add(Me.LblNumLics)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ZENNOMEXLinkLbl)
        Me.Panel1.Controls.Add(Me.ProductTxt)
        Me.Panel1.Controls.Add(Me.RegCodeText)
        Me.Panel1.Controls.Add(Me.LblProduct)
        Me.Panel1.Controls.Add(Me.VerifyBtn)
        Me.Panel1.Controls.Add(Me.RegCodeLbl)
        Me.Panel1.Controls.Add(Me.RegCodeFld)
        Me.Panel1.Location = New System.Drawing.Point(11, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 152)
        Me.Panel1.TabIndex = 49
        '
        'registrationFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(487, 276)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.instruction1)
        Me.Controls.Add(Me.optionsFrmLbl)
        Me.Controls.Add(Me.OkBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "registrationFrm"
        Me.HelpProvider1.SetShowHelp(Me, False)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Office 2007 Settings Backup Wizard Product Registration"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OkBtn As System.Windows.Forms.Button
    Friend WithEvents RegCodeText As System.Windows.Forms.Label
    Friend WithEvents VerifyBtn As System.Windows.Forms.Button
    Friend WithEvents RegCodeLbl As System.Windows.Forms.Label
    Friend WithEvents RegCodeFld As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ZENNOMEXLinkLbl As System.Windows.Forms.LinkLabel
    Friend WithEvents LblProduct As System.Windows.Forms.Label
    Friend WithEvents ProductTxt As System.Windows.Forms.Label
    Friend WithEvents LicensesTxt As System.Windows.Forms.Label
    Friend WithEvents LblNumLics As System.Windows.Forms.Label
    Friend WithEvents optionsFrmLbl As System.Windows.Forms.Label
    Friend WithEvents instruction1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
