<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen1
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
        Me.Copyright = New System.Windows.Forms.Label
        Me.Version = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.RegistrationLbl = New System.Windows.Forms.Label
        Me.SiteLinkZENNOMEX = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Copyright
        '
        Me.Copyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copyright.ForeColor = System.Drawing.Color.White
        Me.Copyright.Location = New System.Drawing.Point(27, 329)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(197, 25)
        Me.Copyright.TabIndex = 4
        Me.Copyright.Text = "Copyright"
        '
        'Version
        '
        Me.Version.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.White
        Me.Version.Location = New System.Drawing.Point(27, 309)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(197, 20)
        Me.Version.TabIndex = 3
        Me.Version.Text = "Version {0}.{1:00}"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Black", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(23, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(355, 72)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Office 2007 Settings Backup Wizard"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(25, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(298, 18)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "by Sample Vendor, LLC."
        '
        'RegistrationLbl
        '
        Me.RegistrationLbl.AutoSize = True
        Me.RegistrationLbl.BackColor = System.Drawing.Color.Transparent
        Me.RegistrationLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RegistrationLbl.ForeColor = System.Drawing.Color.White
        Me.RegistrationLbl.Location = New System.Drawing.Point(27, 187)
        Me.RegistrationLbl.Name = "RegistrationLbl"
        Me.RegistrationLbl.Size = New System.Drawing.Size(176, 14)
        Me.RegistrationLbl.TabIndex = 11
        Me.RegistrationLbl.Text = "This product is not registered."
        '
        'SiteLinkZENNOMEX
        '
        Me.SiteLinkZENNOMEX.AutoSize = True
        Me.SiteLinkZENNOMEX.BackColor = System.Drawing.Color.Transparent
        Me.SiteLinkZENNOMEX.DisabledLinkColor = System.Drawing.Color.White
        Me.SiteLinkZENNOMEX.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SiteLinkZENNOMEX.ForeColor = System.Drawing.Color.White
        Me.SiteLinkZENNOMEX.LinkColor = System.Drawing.Color.White
        Me.SiteLinkZENNOMEX.Location = New System.Drawing.Point(25, 105)
        Me.SiteLinkZENNOMEX.Name = "SiteLinkZENNOMEX"
        Me.SiteLinkZENNOMEX.Size = New System.Drawing.Size(118, 14)
        Me.SiteLinkZENNOMEX.TabIndex = 13
        Me.SiteLinkZENNOMEX.TabStop = True
        Me.SiteLinkZENNOMEX.Text = "http://www.vendor.example"
        '
        'SplashScreen1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.BlueBackdrop
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(390, 418)
        Me.ControlBox = False
        Me.Controls.Add(Me.SiteLinkZENNOMEX)
        Me.Controls.Add(Me.RegistrationLbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Copyright)
        Me.Controls.Add(Me.Version)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RegistrationLbl As System.Windows.Forms.Label
    Friend WithEvents SiteLinkZENNOMEX As System.Windows.Forms.LinkLabel

End Class
