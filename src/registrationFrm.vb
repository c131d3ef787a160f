Imports System.Net
Imports System.Data.OleDb

Public Class registrationFrm

    Private Sub SetNextBackupDate()
    End Sub

    Private Sub OkBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        Me.Close()
        mainFrm.ConfigureWindowOptions()
    End Sub

    Private Sub registrationFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
    End Sub

    Private Sub registrationFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' My.User.Name is split on the backslash, so index 1 is the part after "DOMAIN\"; a name
        ' with no backslash makes uSplit(1) throw.
        Dim uSplit() As String = Split(My.User.Name, "\")
        ' Reads the code that VerifyBtn_Click stores under the same per-user registry key.
        Dim searchStr As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & uSplit(1), "RegistrationCode", Nothing)
        If My.Settings.ProductRegistered = True Then
            RegCodeFld.Text = My.Settings.RegistrationCode
            RegCodeText.Text = "Your product is registered. Thank you for your support."
            instruction1.Visible = False
        Else
            ' ProductToInstall is 0, 1 or 2 for server, client or standalone; each case resets the
            ' label to its unregistered text with zero licenses, and any other value leaves both
            ' settings as they were.
            Dim tmpProd As String = My.Settings.ProductToInstall
            Select Case tmpProd
                Case 0
                    My.Settings.LicensedVersionTxt = "Unregistered Enterprise Edition (Server)"
                    My.Settings.NumLicenses = 0
                Case 1
                    My.Settings.LicensedVersionTxt = "Unregistered Enterprise Edition (Client)"
                    My.Settings.NumLicenses = 0
                Case 2
                    My.Settings.LicensedVersionTxt = "Unregistered Professional Edition"
                    My.Settings.NumLicenses = 0
            End Select
            RegCodeFld.Text = ""
            instruction1.Visible = True
        End If
        ' Saves before the labels are filled, so the settings written in the Else branch persist
        ' even if the form is closed without verifying.
        My.Settings.Save()
        ProductTxt.Text = My.Settings.LicensedVersionTxt
        LicensesTxt.Text = My.Settings.NumLicenses
    End Sub

    'This is the cornerstone of our licensing mechanism which allows us to track which registration codes have been issued, the number of licenses purchased, etc along with how many computers have had the codes entered.
    Private Sub VerifyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerifyBtn.Click

        If My.Computer.Network.IsAvailable = False Then
            MsgBox("Internet Connection Unavailable. Please try again when your internet connection has been restored.", MsgBoxStyle.Exclamation, "Network Down")
            Exit Sub
        End If

        Try
            Dim objWMI As Object
            Dim Updates As Object
            Dim queryString As String
            Dim objItem As Object
            Me.Cursor = Cursors.WaitCursor
            Dim uCode As String = RegCodeFld.Text
            Dim regStatus As Boolean = False
            Dim uName As String() = Split(My.User.Name, "\")
            Dim regLink As String
            Dim ProxyPage As HttpWebRequest
            Dim response As HttpWebResponse
            Dim sourceText As String
            Dim useMAC As String
            ' An empty code and a code shorter than nine characters are both rejected locally, so
            ' the web service is never called for them.
            If uCode = "" Then
                MsgBox("Invalid Registration Code Entered", MsgBoxStyle.Information)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            If Len(uCode) < 9 Then
                MsgBox("Invalid Registration Code Entered", MsgBoxStyle.Information)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            useMAC = ""
            objWMI = CreateObject("WbemScripting.SWbemLocator")
            Updates = objWMI.ConnectServer(".", "root\cimv2")
            queryString = "SELECT * FROM Win32_NetworkAdapterConfiguration "
            Dim NetAdapters As Object = Updates.ExecQuery(queryString)
            Dim strIPAddress As String
            ' Takes the MAC of the first IP-enabled adapter whose MAC is not DBNull; if no adapter
            ' qualifies, useMAC stays "" or ends as "NULL" from the last enabled adapter.
            For Each objItem In NetAdapters
                If objItem.IPEnabled = True Then
                    strIPAddress = objItem.IPAddress(0)
                    useMAC = ConvertDBNUllToString(objItem.MACAddress)
                    If useMAC <> "NULL" Then
                        Exit For
                    End If
                End If
            Next objItem

            ' The code, the user name part after the backslash, the product number and the MAC are
            ' concatenated into the query as they are, without encoding.
            regLink = "http://www.cncllc.com/officebackup/checkregistrationpro.asp?rid=" & uCode & "&uid=" & uName(1) & "&pro=true&prod=" & My.Settings.ProductToInstall & "&mac=" & useMAC

            sourceText = ""
            ProxyPage = CType(WebRequest.Create(regLink), HttpWebRequest)
            ProxyPage.Method = "GET"
            Me.Cursor = Cursors.WaitCursor

            response = CType(ProxyPage.GetResponse(), HttpWebResponse)
            ' The result is read from ResponseUri.Query, the query of the URI that finally
            ' answered after any redirects, not from the response body.
            sourceText = response.ResponseUri.Query
            ' Mid from position 2 drops the leading "?", and the rest splits on "&"; for example
            ' "?Code=Valid&ab=5" gives "Code=Valid" and "ab=5".
            Dim resExamined() As String = Split(Mid(sourceText, 2, Len(sourceText)), "&")
            Me.Cursor = Cursors.Arrow

            response.Close()

            ' Indexes 1, 2, 4 and 5 are read below, so a valid answer with fewer than six pieces
            ' throws and ends in the Catch handler.
            If resExamined(0) = "Code=Valid" Then
                regStatus = True
                My.Settings.ProductRegistered = regStatus
                ' Mid from position 4 skips a three-character prefix, so a piece such as "ab=5"
                ' yields "5".
                My.Settings.NumLicenses = Mid(resExamined(1), 4, Len(resExamined(1)))
                My.Settings.LicensedVersion = Mid(resExamined(2), 4, Len(resExamined(2)))
                LicensesTxt.Text = My.Settings.NumLicenses
                My.Settings.RegistrationCode = uCode
                If resExamined(4) <> "" Then
                    Dim checkDate() As String = Split(resExamined(4), "=")
                    If checkDate(1) <> "" Then
                        ' Entry 4 holds a day count after "="; a value such as 12 is below 31 and
                        ' triggers the renewal warning, and a non-numeric value throws in CInt.
                        If ((CInt(checkDate(1)) * 1) < 31) Then
                            MsgBox("Warning, this registration code expires in " & checkDate(1) & " days. Visit http://www.cncllc.com/officebackup to renew your registration.", MsgBoxStyle.Information, "Warning: Registration Expiration")
                        End If

                    End If
                End If
                'Expiration date offered with the code
                If resExamined(5) <> "" Then
                    Dim getExpDate() As String = Split(resExamined(5), "=")
                    If getExpDate(1) <> "" Then
                        Dim expirationDate As Date
                        ' The date is expected as month/day/year, so workDate(2) is the year,
                        ' workDate(0) the month and workDate(1) the day passed to DateSerial.
                        Dim workDate() As String = Split(getExpDate(1), "/")
                        expirationDate = DateSerial(workDate(2), workDate(0), workDate(1))
                        My.Settings.LicExpires = expirationDate
                    End If
                End If

                ' This overwrites the LicensedVersion taken from the response with 0, 1 or 2 to
                ' match the installed product, and sets exactly one of the three role flags to
                ' "True".
                Select Case My.Settings.ProductToInstall
                    Case "0"
                        My.Settings.IsServer = CStr(True)
                        My.Settings.IsClient = CStr(False)
                        My.Settings.IsStandAlone = CStr(False)
                        'use settings to configure licensing variables on restart
                        My.Settings.LicensedVersion = 0
                        My.Settings.LicensedVersionTxt = "Registered Enterprise Edition (Server)"
                        'These are used here and as an initializing point when settings have not yet been initialized in the SRVSetup Form. This allows them to be carried out globally and not rely on something going right in the Setup.
                        If My.Settings.ServerName = "" Then
                            My.Settings.ServerName = My.Computer.Name
                        End If
                        mainFrm.TCMain.TabPages.Add(mainFrm.TabAdminsitrator)
                        If My.Settings.myDomain = "" AndAlso My.Settings.myDomain = "" Then
                            My.Settings.ServerName = My.Computer.Name
                            queryString = "SELECT * FROM Win32_ComputerSystem "
                            ' Reuses the WMI connection opened for the adapter query to fill
                            ' domain, workgroup and domain membership from Win32_ComputerSystem.
                            Dim Adapters As Object = Updates.ExecQuery(queryString)
                            For Each objItem In Adapters
                                My.Settings.myDomain = ConvertDBNUllToString(objItem.domain)
                                My.Settings.myWorkGroup = ConvertDBNUllToString(objItem.workgroup)
                                My.Settings.PartOfDomain = ConvertDBNUllToString(objItem.partofdomain)
                            Next objItem
                            My.Settings.Save()
                        End If
                        ' The modal dialog must return before ServerPath and the srv settings are
                        ' read for the database, so the values left after it closes are the ones
                        ' written.
                        SRVsetupFrm.ShowDialog(Me)

                        Dim dbConn As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
                        Dim dbCmd As OleDbCommand = New OleDbCommand()
                        dbConn.Open()
                        dbCmd.Connection = dbConn
                        ' All rows are deleted before one is inserted, so ServerInfoTbl ends with
                        ' a single row that describes this server.
                        Dim sqlStr As String = "delete from ServerInfoTbl "
                        dbCmd.CommandText = sqlStr
                        dbCmd.CommandType = CommandType.Text
                        dbCmd.ExecuteNonQuery()
                        dbCmd.Dispose()
                        dbCmd = New OleDbCommand()
                        dbCmd.Connection = dbConn
                        Dim smtpVal As Object = ""
                        Dim emailVal As Object = ""
                        ' Blank e-mail and SMTP settings are stored as DBNull instead of empty
                        ' strings.
                        If My.Settings.srvEmailAddress = "" Then
                            emailVal = DBNull.Value
                        Else
                            emailVal = My.Settings.srvEmailAddress
                        End If
                        If My.Settings.srvSMTP = "" Then
                            smtpVal = DBNull.Value
                        Else
                            smtpVal = My.Settings.srvSMTP
                        End If
                        ' CInt turns a True setting into -1 and False into 0 for the integer
                        ' columns.
                        Dim enforceBackup As Integer = CInt(My.Settings.srvEnforceBackup)
                        Dim enforceSchedule As Integer = CInt(My.Settings.srvEnforceSchedule)
                        Dim canExit As Integer = CInt(My.Settings.srvEnforceCanExit)
                        Dim dailyReport As Integer = CInt(My.Settings.srvDailyReport)
                        sqlStr = "insert into ServerInfoTbl (ServerName, ServerPath, BackupPath, SMTP, EmailAddress, RegCode, EnforceSelections, EnforceSchedules, DaysToKeep, DailyReport, CanUnload) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                        dbCmd.CommandText = sqlStr
                        dbCmd.CommandType = CommandType.Text
                        ' OleDb binds "?" placeholders by position, not by name, so these Add
                        ' calls must stay in the same order as the column list in sqlStr.
                        dbCmd.Parameters.Add("@ServerName", OleDbType.VarWChar).Value = My.Computer.Name
                        dbCmd.Parameters.Add("@ServerPath", OleDbType.VarWChar).Value = My.Settings.ServerPath
                        dbCmd.Parameters.Add("@BackupPath", OleDbType.VarWChar).Value = My.Settings.srvBackupPath
                        dbCmd.Parameters.Add("@SMTP", OleDbType.VarWChar).Value = smtpVal
                        dbCmd.Parameters.Add("@EmailAddress", OleDbType.VarWChar).Value = emailVal
                        dbCmd.Parameters.Add("@RegCode", OleDbType.VarWChar).Value = My.Settings.RegistrationCode
                        dbCmd.Parameters.Add("@EnforceSelections", OleDbType.Integer).Value = enforceBackup
                        dbCmd.Parameters.Add("@EnforceSchedules", OleDbType.Integer).Value = enforceSchedule
                        dbCmd.Parameters.AddWithValue("@DaysToKeep", My.Settings.DaysToKeep)
                        dbCmd.Parameters.Add("@DailyReport", OleDbType.Integer).Value = dailyReport
                        dbCmd.Parameters.Add("@CanUnload", OleDbType.Integer).Value = canExit
                        dbCmd.ExecuteNonQuery()
                        dbConn.Close()

                    Case "1"
                        My.Settings.IsServer = CStr(False)
                        My.Settings.IsClient = CStr(True)
                        My.Settings.IsStandAlone = CStr(False)
                        My.Settings.LicensedVersion = 1
                        My.Settings.LicensedVersionTxt = "Registered Enterprise Edition (Client)"
                        CLIENTsetupFrm.ShowDialog(Me)
                    Case "2"
                        My.Settings.IsServer = CStr(False)
                        My.Settings.IsClient = CStr(False)
                        My.Settings.IsStandAlone = CStr(True)
                        My.Settings.LicensedVersion = 2
                        My.Settings.LicensedVersionTxt = "Registered Professional Edition"
                        If My.Settings.ServerPath = "" Then
                            My.Settings.ServerPath = My.Application.Info.DirectoryPath
                        End If
                        If My.Settings.ServerName = "" Then
                            My.Settings.ServerName = My.Computer.Name
                        End If
                        ' The Backups folder under the application directory is created if
                        ' missing, and srvBackupPath is then set to it in both cases.
                        If My.Settings.srvBackupPath = "" Then
                            If My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\Backups") Then
                                My.Settings.srvBackupPath = My.Application.Info.DirectoryPath & "\Backups"
                            Else
                                My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Backups")
                            End If
                            My.Settings.srvBackupPath = My.Application.Info.DirectoryPath & "\Backups"
                        End If

                End Select
                ProductTxt.Text = My.Settings.LicensedVersionTxt
                RegCodeText.Text = "Your product is registered. Thank you for your support."
                MsgBox("Your Registration Code has been verified and is valid for " & My.Settings.NumLicenses & " licenses. Thank you for your support.", MsgBoxStyle.OkOnly, "Thank you!")

                ' Only a successful verification enables the main form's backup button and then
                ' reapplies its window options.
                mainFrm.BackupBtn.Enabled = True
                mainFrm.ConfigureWindowOptions()
                ' The code and backup path go under a per-user key in HKEY_LOCAL_MACHINE; if the
                ' write fails, for example without administrator rights, the Catch handler reports
                ' it after the settings changes above.
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & uName(1), "RegistrationCode", uCode)
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & uName(1), "BackupsPath", My.Settings.srvBackupPath)
            Else
                regStatus = False
                My.Settings.ProductRegistered = regStatus
                My.Settings.NumLicenses = 0
                My.Settings.LicensedVersionTxt = "Unregistered Professional Edition"
                MsgBox("Registration Failed. ReasonCode:" & "(" & resExamined(0) & ")", MsgBoxStyle.Information, "Registration Error")
                mainFrm.BackupBtn.Enabled = False
                mainFrm.RestoreBtn.Enabled = False
                RegCodeFld.Text = ""
                LicensesTxt.Text = "0"
                ' "-" marks the registry entry as failed instead of leaving the last valid code in
                ' place; the main form's backup and restore buttons are also disabled.
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & uName(1), "RegistrationCode", "-")
            End If
            My.Settings.Save()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.Exclamation, "Error In Registration")

        End Try
    End Sub
    ''' <summary>
    ''' Returns the last IPv4 address in the DNS entry for the machine, or "" if the lookup throws
    ''' or the entry has no IPv4 address.
    ''' </summary>
    Function GrabIPbyName(ByVal useMachine As String) As String
        Dim useIP As String = ""

        Try
            Dim IPHostEntries As IPHostEntry = Dns.GetHostEntry(useMachine)
            Dim IPAddresses As IPAddress() = IPHostEntries.AddressList
            Dim myIPaddresses As IPAddress
            For Each myIPaddresses In IPAddresses
                If myIPaddresses.AddressFamily.ToString() = "InterNetwork" Then
                    useIP = myIPaddresses.ToString
                End If
            Next
        Catch ex As Exception
            Return ""
        End Try
        Return useIP
    End Function

    ''' <summary>
    ''' DBNull becomes the text "NULL", which the adapter loop above treats as "no MAC".
    ''' </summary>
    Function ConvertDBNUllToString(ByVal testVal As Object) As String
        If IsDBNull(testVal) Then
            Return "NULL"
        Else
            ' Single quotes are removed and line breaks become spaces; CRLF is replaced before the
            ' lone CR and LF, so "a" CRLF "b" gives "a b" with one space, not two.
            testVal = Replace(testVal, "'", "")
            testVal = Replace(testVal, vbCrLf, " ")
            testVal = Replace(testVal, Chr(13), " ")
            testVal = Replace(testVal, Chr(10), " ")
            Return testVal
        End If
    End Function


    Private Sub ZENNOMEXLinkLbl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ZENNOMEXLinkLbl.LinkClicked
        ' Opens the vendor site in the default browser.
        System.Diagnostics.Process.Start("http://www.cncllc.com")
    End Sub
End Class
