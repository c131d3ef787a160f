Partial Public Class mainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Derives the edition from ProductToInstall ("0" server, "1" client, "2" standalone) and
    ''' writes the matching IsServer, IsClient, IsStandAlone, LicensedVersion and LicensedVersionTxt
    ''' settings. It then saves them and calls ConfigureWindowOptions so the UI reflects them. No
    ''' return value is assigned, so callers get False.
    ''' </summary>
    Public Function CheckRegistration() As Boolean

        ' The unregistered branch runs only when the flag is False and LicensedVersionTxt does not
        ' begin with "Registered". Mid takes the first 10 characters, or the whole text if
        ' shorter. "Unregistered Enterprise Edition (Server)" gives "Unregister", which does not
        ' match, so the branch runs.
        If My.Settings.ProductRegistered = False And Mid(My.Settings.LicensedVersionTxt, 1, 10) <> "Registered" Then
            BackupBtn.Enabled = False
            NextBackupDateLbl.Text = "Disabled"
            AutoBackupTimer.Enabled = False
            ProductTxt.ForeColor = Color.Maroon
            ' Unregistered installs lose manual backup, the auto-backup timer and the
            ' administrator tab, whatever edition is chosen below.
            TCMain.TabPages.Remove(TabAdminsitrator)


            ' ProductToInstall is compared as a string. Any value other than "0", "1" or "2"
            ' leaves the edition settings as they were.
            Select Case My.Settings.ProductToInstall
                Case "0"

                    My.Settings.IsServer = True
                    My.Settings.IsClient = False
                    My.Settings.IsStandAlone = False
                    My.Settings.LicensedVersion = 0
                    My.Settings.LicensedVersionTxt = "Unregistered Enterprise Edition (Server)"

                    ' An empty ServerName defaults to this machine's name.
                    If My.Settings.ServerName = "" Then
                        My.Settings.ServerName = My.Computer.Name
                    End If

                    Dim objComputer As Object
                    Dim objInfo As Object
                    Dim objWMIService As Object
                    Dim objItems As Object
                    Dim strQuery As String

                    ' Uses WMI through late-bound COM on the local machine ("."). If
                    ' Win32_ComputerSystem returns more than one row, the loop keeps the values of
                    ' the last row.
                    objWMIService = CreateObject("WbemScripting.SWbemLocator")
                    strQuery = "SELECT * FROM Win32_ComputerSystem "
                    objInfo = objWMIService.ConnectServer(".", "root\cimv2")
                    objItems = objInfo.ExecQuery(strQuery)

                    For Each objComputer In objItems
                        My.Settings.myDomain = registrationFrm.ConvertDBNUllToString(objComputer.domain)
                        My.Settings.myWorkGroup = registrationFrm.ConvertDBNUllToString(objComputer.workgroup)
                        ' PartOfDomain is stored uppercased, so the comparison with "FALSE" below
                        ' does not depend on case.
                        My.Settings.PartOfDomain = UCase(registrationFrm.ConvertDBNUllToString(objComputer.partofdomain))
                    Next
                    ' Saves the domain values right away, separately from the final Save after the
                    ' Select.
                    My.Settings.Save()

                    If UCase(My.Settings.PartOfDomain) <> UCase("FALSE") Then
                    End If
                Case "1"
                    My.Settings.IsServer = False
                    My.Settings.IsClient = True
                    My.Settings.IsStandAlone = False
                    My.Settings.LicensedVersion = 1
                    My.Settings.LicensedVersionTxt = "Unregistered Enterprise Edition (Client)"

                Case "2"
                    My.Settings.IsServer = False
                    My.Settings.IsClient = False
                    My.Settings.IsStandAlone = True
                    My.Settings.LicensedVersion = 2
                    My.Settings.LicensedVersionTxt = "Unregistered Professional Edition"
                    ' Standalone keeps its data beside the executable. PerformXPRestore and
                    ' mainFrm_FormClosing open xdto.mdb under ServerPath.
                    My.Settings.ServerPath = My.Application.Info.DirectoryPath
                    If My.Settings.ServerName = "" Then
                        My.Settings.ServerName = My.Computer.Name
                    End If
            End Select
        Else
            ' This branch is reached when the flag is True or the text already begins with
            ' "Registered". A True flag with any other text is treated as a broken registration.
            If Mid(My.Settings.LicensedVersionTxt, 1, 10) <> "Registered" Then
                MsgBox("There is a problem with your registration. Please reinstall your application.", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1, "Registration Code Error")
                ' ForceClose must be set before Close. With AutoBackup on, mainFrm_FormClosing
                ' would otherwise hide the form and cancel the close.
                ForceClose = True
                Me.Close()
            End If

            Select Case My.Settings.ProductToInstall
                Case "0"

                    My.Settings.IsServer = True
                    My.Settings.IsClient = False
                    My.Settings.IsStandAlone = False
                    My.Settings.LicensedVersion = 0
                    My.Settings.LicensedVersionTxt = "Registered Enterprise Edition (Server)"
                    If My.Settings.ServerName = "" Then
                        My.Settings.ServerName = My.Computer.Name
                    End If
                    ' Only the server edition keeps the administrator tab. The client and
                    ' standalone cases remove it.
                    TabAdminsitrator.Show()
                    If My.Settings.myDomain = "" Then

                    End If
                Case "1"
                    My.Settings.IsServer = False
                    My.Settings.IsClient = True
                    My.Settings.IsStandAlone = False
                    My.Settings.LicensedVersion = 1
                    My.Settings.LicensedVersionTxt = "Registered Enterprise Edition (Client)"
                    TCMain.TabPages.Remove(TabAdminsitrator)


                    If My.Settings.ServerName = "" Then

                    End If

                Case "2"
                    My.Settings.IsServer = False
                    My.Settings.IsClient = False
                    My.Settings.IsStandAlone = True
                    My.Settings.LicensedVersion = 2
                    My.Settings.LicensedVersionTxt = "Registered Professional Edition"
                    TCMain.TabPages.Remove(TabAdminsitrator)


            End Select

            ' Registered installs also need an available network connection. This is checked after
            ' the edition settings have been written.
            If My.Computer.Network.IsAvailable = False Then
                MsgBox("You must have an available network connection in order to use this application.", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1, "Office Settings Backup Wizard Pro")
                ForceClose = True
                Me.Close()
            End If
        End If

        ' Persists the edition settings before ConfigureWindowOptions reads them to set up the
        ' controls.
        My.Settings.Save()
        ConfigureWindowOptions()
        ProductTxt.Text = My.Settings.LicensedVersionTxt


    End Function

    ''' <summary>
    ''' Sends the stored code, the user name, the product index and a MAC address to the
    ''' registration server. The verdict is read from the query string of the final response
    ''' address, not from the response body. Returns True only when the first field is "Code=Valid".
    ''' An empty code, or one of 8 characters or fewer, returns False without any request.
    ''' </summary>
    Public Function validateRegCode() As Boolean
        validateRegCode = False
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim workString As String
            Dim querystring As String
            Dim thisCode As String
            thisCode = My.Settings.RegistrationCode
            Dim safeCode As Boolean = False

            ' user(1) is the part after the backslash. A name without a backslash makes that index
            ' throw inside the Try, which ends in the Catch below.
            Dim user() = Split(My.User.Name, "\")

            If thisCode <> "" Then
                If Len(thisCode) > 8 Then
                    Dim myMACAddress As String = ""
                    Dim objInfo As Object
                    Dim objWMIService As Object
                    Dim colItems As Object
                    Dim objItems As Object
                    Dim strQuery As String

                    objWMIService = CreateObject("WbemScripting.SWbemLocator")
                    objInfo = objWMIService.ConnectServer(".", "root\cimv2")
                    strQuery = "SELECT * FROM Win32_NetworkAdapterConfiguration "
                    colItems = objInfo.ExecQuery(strQuery)

                    ' Stops at the first IP-enabled adapter whose converted MAC is not the text
                    ' "NULL". If none qualifies, the value from the last IP-enabled adapter is
                    ' sent.
                    For Each objItems In colItems
                        If objItems.IPEnabled Then
                            strQuery = objItems.IPAddress(0)
                            myMACAddress = registrationFrm.ConvertDBNUllToString(objItems.MACAddress)
                            If myMACAddress <> "NULL" Then Exit For

                        End If
                    Next

                    ' The request carries the code, the user name, pro=true, the product index and
                    ' the MAC address.
                    querystring = "http://www.registration.example/officebackup/checkregistrationpro.asp?rid=" & thisCode & "&uid=" & user(1) & "&pro=true&prod=" & My.Settings.ProductToInstall & "&mac=" & myMACAddress


                    Dim workCode As String = ""
                    Dim httpGetInstance As System.Net.HttpWebRequest
                    Dim httpGetResponse As System.Net.HttpWebResponse

                    httpGetInstance = System.Net.WebRequest.Create(querystring)

                    httpGetInstance.Method = "GET"
                    ' HttpWebRequest follows redirects by default, so ResponseUri is the address
                    ' the server finally sent the client to.
                    httpGetResponse = httpGetInstance.GetResponse()
                    workString = httpGetResponse.ResponseUri.Query

                    ' Mid from position 2 drops the leading "?" before the query is split on "&".
                    ' Field 0 is the status, field 4 a name=value pair holding days left, and
                    ' field 5 a name=value pair holding the expiry as month/day/year. A reply with
                    ' fewer than six fields throws and ends in the Catch.
                    Dim validArray() As String = Split(Mid(workString, 2, Len(workString)), "&")
                    httpGetResponse.Close()

                    If validArray(0) = "Code=Valid" Then
                        safeCode = True
                        Select Case My.Settings.ProductToInstall
                            Case "0"

                                Exit Select

                            Case "1"
                                Exit Select

                            Case "2"

                                Exit Select

                        End Select
                        validateRegCode = True

                        If validArray(4) <> "" Then
                            Dim workdays() As String = Split(validArray(4), "=")
                            If workdays(1) <> "" Then
                                ' Warns when fewer than 31 days remain: a value of 30 warns, 31
                                ' does not. A non-numeric value makes CInt throw.
                                If CInt(workdays(1)) * 1 < 31 Then
                                    MsgBox("Warning, this registration code expires in " & workdays(1) & " day(s). Visit http://www.registration.example/officebackup to renew your registration.", MsgBoxStyle.Information, "Warning: Registration Expiration")
                                End If
                            End If
                        End If
                        If validArray(5) <> "" Then
                            Dim workdate() As String = Split(validArray(5), "=")
                            If workdate(1) <> "" Then
                                Dim dateArray() As String = Split(workdate(1), "/")
                                ' The date parts are passed to DateSerial as year, month, day.
                                ' That is index 2, then 0, then 1 of the month/day/year text.
                                Dim thisDate As Date = DateSerial(dateArray(2), dateArray(0), dateArray(1))
                                ' Stored so ConfigureWindowOptions can show it in LicExpDateTxt.
                                My.Settings.LicExpires = thisDate
                            End If
                        End If
                    Else
                        validateRegCode = False
                    End If
                End If
            End If
        Catch ex As Exception
            validateRegCode = False
            MsgBox("Your product was unable to communicate with the Registration Server. Ensure you have internet connectivity or contact support@registration.example", MsgBoxStyle.Exclamation, "Error In Registration")
            ForceClose = True
            Me.Close()
        End Try
    End Function

    ''' <summary>
    ''' Sets the auto-backup controls, then the admin tab, the expiry date, the Backup and Restore
    ''' buttons and the last backup date. With ByPassOpenApps set, the open-Office scan is skipped.
    ''' Without it, TestOpenPrograms decides whether auto-backup may run.
    ''' </summary>
    Public Function ConfigureWindowOptions() As Boolean
        Dim user() = Split(My.User.Name, "\")
        If ByPassOpenApps Then
            If My.Settings.AutoBackup Then
                SSAXToolStripMenuItem.Enabled = True
                ' A NextBackupDate on Date.MinValue means no schedule exists, so the timer stays
                ' off. Otherwise the timer is turned on with a 5000 ms (5 second) interval.
                If My.Settings.NextBackupDate.Date = Date.MinValue Then
                    NextBackupDateLbl.Text = "Not Configured"
                    AutoBackupTimer.Enabled = False
                Else
                    NextBackupDateLbl.Text = My.Settings.NextBackupDate
                    AutoBackupTimer.Enabled = True
                    AutoBackupTimer.Interval = 5000
                End If

            Else
                SSAXToolStripMenuItem.Enabled = False
                NextBackupDateLbl.Text = "Not Configured"
                AutoBackupTimer.Enabled = False
            End If
        Else
            ' TestOpenPrograms returns True only when an Office process is found, the bypass is
            ' off and the product is registered. It also sets BackupBtn and the message label
            ' itself.
            If TestOpenPrograms() = False Then
                If My.Settings.AutoBackup Then

                    SSAXToolStripMenuItem.Enabled = True
                    If My.Settings.NextBackupDate.Date = Date.MinValue Then
                        NextBackupDateLbl.Text = "Not Configured"
                        AutoBackupTimer.Enabled = False
                    Else
                        NextBackupDateLbl.Text = My.Settings.NextBackupDate

                        AutoBackupTimer.Enabled = True
                        AutoBackupTimer.Interval = 5000
                    End If

                Else
                    SSAXToolStripMenuItem.Enabled = False
                    NextBackupDateLbl.Text = "Not Configured"
                    AutoBackupTimer.Enabled = False
                End If
                ' The label colour is reset only on this path. The bypass path leaves whatever
                ' colour was set before.
                NextBackupDateLbl.ForeColor = Color.Black
            Else
                SSAXToolStripMenuItem.Enabled = False
                NextBackupDateLbl.Text = "Disabled(Office is Open)"
                AutoBackupTimer.Enabled = False
                NextBackupDateLbl.ForeColor = Color.DarkRed
            End If
        End If

        If My.Settings.ProductToInstall = "0" Then
            RefreshAdminTab()
        End If

        If My.Settings.LicExpires <> Date.MinValue Then
            LicExpDateTxt.Text = My.Settings.LicExpires.ToString
        End If

        ' These checks come after the branches above, so they override the BackupBtn state that
        ' TestOpenPrograms set.
        If My.Settings.hasApp0 = False Then
            BackupBtn.Enabled = False
            RestoreBtn.Enabled = False
        End If

        If My.Settings.ProductRegistered = False Then
            BackupBtn.Enabled = False
            RestoreBtn.Enabled = False
        End If

        ProductTxt.Text = My.Settings.LicensedVersionTxt

        ' A missing value yields the default "". A missing key makes GetValue return Nothing,
        ' which VB's string comparison treats as equal to "", so both show "Never".
        Dim tmpDate As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & user(1), "LastBackupDate", "")
        If tmpDate = "" Or tmpDate = "Never" Then
            lastBackupTxt.Text = "Never"
            LastBackupDateTxt.Text = "Never"
        Else
            ' Text that does not parse as a date also shows "Never" rather than throwing in CDate.
            If IsDate(tmpDate) Then
                lastBackupTxt.Text = HardDate(CDate(tmpDate))
                LastBackupDateTxt.Text = HardDate(CDate(tmpDate))
            Else
                lastBackupTxt.Text = "Never"
                LastBackupDateTxt.Text = "Never"
            End If
        End If

    End Function
    ''' <summary>
    ''' Fills the administrator tab from settings for the server edition only (LicensedVersion 0);
    ''' otherwise nothing changes. The SMTP and email boxes are filled only when daily reports are
    ''' on. When reports are off, the boxes are disabled but keep any earlier text, and the checkbox
    ''' is not cleared.
    ''' </summary>
    Public Function RefreshAdminTab() As Boolean
        If My.Settings.LicensedVersion = 0 Then
            srvNameTxt.Text = My.Settings.ServerName
            srvDomainNameTxt.Text = My.Settings.myDomain
            srvDbPathTxt.Text = My.Settings.ServerPath
            srvBackupPathTxt.Text = My.Settings.srvBackupPath
            If My.Settings.srvDailyReport Then
                srvDailyReportChk.Checked = True
                srvSMTPTxt.Text = My.Settings.srvSMTP
                srvEmailAddressTxt.Text = My.Settings.srvEmailAddress
                srvSMTPLbl.Enabled = True
                srvSMTPTxt.Enabled = True
                srvEmailAddressLbl.Enabled = True
                srvEmailAddressTxt.Enabled = True
            Else
                srvSMTPLbl.Enabled = False
                srvSMTPTxt.Enabled = False
                srvEmailAddressLbl.Enabled = False
                srvEmailAddressTxt.Enabled = False
            End If
            srvEnforceSelectionsChk.Checked = My.Settings.srvEnforceBackup
            srvEnforceScheduleChk.Checked = My.Settings.srvEnforceSchedule
            srvEnforceCanExitChk.Checked = My.Settings.srvEnforceCanExit
            ' The setting is matched against the list items as a string, so a DaysToKeep of 7
            ' selects the item "7".
            srvDaysToKeep.SelectedItem = My.Settings.DaysToKeep.ToString
        End If
    End Function
    ''' <summary>
    ''' The lowered name of a process, or "" for one that ended after the list was taken: it is not open.
    ''' </summary>
    Public Shared Function OpenProcessName(ByVal p As Process) As String
        Try
            Return p.ProcessName.ToLower
        Catch ex As InvalidOperationException
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Scans every running process for the Office executables listed below and records the result
    ''' in the shared SomethingOpen field. The name is lowered first, so the match ignores case.
    ''' </summary>
    Public Function TestOpenPrograms() As Boolean
        TestOpenPrograms = False
        Dim anOffice As New Process
        SomethingOpen = False
        For Each anOffice In Process.GetProcesses
            Select Case OpenProcessName(anOffice)
                Case "winword"
                    SomethingOpen = True
                Case "excel"
                    SomethingOpen = True
                Case "outlook"
                    SomethingOpen = True
                Case "msaccess"
                    SomethingOpen = True
                Case "infopath"
                    SomethingOpen = True
                Case "powerpnt"
                    SomethingOpen = True
                Case "winproj"
                    SomethingOpen = True
            End Select
        Next
        ' The bypass clears the flag after the scan, so the controls are set as if nothing were
        ' open.
        If ByPassOpenApps Then SomethingOpen = False
        If SomethingOpen = True Then
            messageLbl.Text = "Tools disabled. Close all open MS Office Applications and click Retry."
            messageLbl.Visible = True
            BackupBtn.Enabled = False
            TestOpenPrograms = True
            retryBtn.Visible = True
        Else
            messageLbl.Text = ""
            messageLbl.Visible = False
            BackupBtn.Enabled = True
            TestOpenPrograms = False
            retryBtn.Visible = False
        End If
        If Not My.Settings.ProductRegistered Then
            messageLbl.Text = My.Settings.LicensedVersionTxt & " - Tools Disabled."
            messageLbl.Visible = True
            BackupBtn.Enabled = False
            TestOpenPrograms = False
            retryBtn.Visible = False
        End If
        ' StatusTxt mirrors whatever message the checks above left.
        StatusTxt.Text = messageLbl.Text
    End Function

    ''' <summary>
    ''' Moves NextBackupDate forward. Schedule 1 sets tomorrow at hour SchedulePart2 with
    ''' SchedulePart3 appended after the seconds: for 9 and PM, the text is tomorrow's date followed
    ''' by "9:00:00 PM". Schedule 4 sets 120 seconds from now. Any other schedule value changes
    ''' nothing.
    ''' </summary>
    Public Function RollAutoBackupForward() As Boolean
        Select Case My.Settings.Schedule
            Case 1
                Dim tmpDate As Date
                ' The date is turned into text and back through the implicit conversion, so both
                ' steps use the current culture's date format.
                tmpDate = (DateAdd(DateInterval.Day, 1, Today) & " " & My.Settings.SchedulePart2 & ":00:00 " & My.Settings.SchedulePart3)
                My.Settings.NextBackupDate = tmpDate
                My.Settings.Save()
                NextBackupDateLbl.Text = My.Settings.NextBackupDate

            Case 4
                My.Settings.NextBackupDate = DateAdd(DateInterval.Second, 120, Now)
                My.Settings.Save()
                NextBackupDateLbl.Text = My.Settings.NextBackupDate
                ' Only schedule 4 resets the timer interval, back to 5000 ms.
                AutoBackupTimer.Interval = 5000
        End Select
    End Function
End Class
