Imports Program = O2007SBUWPro.My.MyProject

''' <summary>Registering a code, against the registration server stand-in.</summary>
Public Class RegistrationTests

    ''' <summary>
    ''' Checks that registration codes are refused, both by the form and by the server, and that a
    ''' refusal leaves the product unregistered.
    ''' </summary>
    <Fact>
    Public Sub RegisterRefusesEmptyAndShortCodesAndTheServerRefusesTheRest()
        Dim w As New World()
        Using d As New Dialogs()
            Dim r = Program.Forms.registrationFrm
            r.Show()
            ' The empty and eight-character codes get the form's own message; only the
            ' ten-character code gets the server's reason.
            For Each code In {"", "12345678", "ABCDE12345"}
                r.RegCodeFld.Text = code
                r.VerifyBtn.PerformClick()
            Next
            Assert.Equal({"Invalid Registration Code Entered", "Invalid Registration Code Entered", "Registration Failed. ReasonCode:(Code=Invalid)"}, d.Seen)
            Assert.False(World.Settings.ProductRegistered)
            ' With no registration, the main form keeps backups disabled.
            Assert.False(Program.Forms.mainFrm.BackupBtn.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ValidateRegCodeIsRefusedByTheServer()
        Dim w As New World()
        World.Settings.RegistrationCode = "ABCDE12345"
        Using d As New Dialogs()
            ' The check returns False without raising any window.
            Assert.False(Program.Forms.mainFrm.validateRegCode())
            Assert.Empty(d.Seen)
        End Using
    End Sub
End Class
