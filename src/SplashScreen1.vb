Public NotInheritable Class SplashScreen1

    ''' <summary>
    ''' Version.Text holds the format pattern, so this fills it only once per load; version 2.5
    ''' shows as "Version 2.05".
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        'Set up the dialog text at runtime according to the application's assembly information.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, _
                                                      My.Application.Info.Version.Minor)

        Copyright.Text = My.Application.Info.Copyright

        'Change the registration text

        Dim temp() As String
        temp = Split(My.User.Name, "\")

        Dim regCode As String
        regCode = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & temp(1), _
    "RegistrationCode", Nothing)

        If My.Settings.ProductRegistered = True Then
            RegistrationLbl.Text = "This product is registered. Thank you for your support."
        Else
            RegistrationLbl.Text = "This product has an invalid registration code. " & vbNewLine & _
                                    "Use Help|Regsiter to enter a valid registration code."
        End If

        'Enables the visual styles within this application
        System.Windows.Forms.Application.EnableVisualStyles()
    End Sub

    ''' <summary>
    ''' Shown as the about box from Help, it closes on a click.
    ''' </summary>
    Private Sub SplashScreen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Close()
    End Sub

End Class
