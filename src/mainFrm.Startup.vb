' Prepares the main form on launch: it stops early if a restart is pending or no network is
' available, then turns command-line switches into saved settings and picks server, client or
' stand-alone mode from /prod=. On first run it records the OS, user, default paths and a startup
' entry. Every run it builds the per-user Office profile paths, checks the registry for installed
' Office programs, writes per-user values under HKLM, and then shows the form and checks
' registration. addToStartUp writes or removes the HKCU Run value, and IsInStartUp reads that same
' value back. ConfigureClient reads the server's settings from xdto.mdb in ServerPath, so
' ServerPath must be set first, either by /dbpath= or by its first-run default.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports ADODB

Partial Public Class mainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each early exit sets ForceClose and queues Close through BeginInvoke instead of closing at
    ''' once, so the close happens after this handler has returned.
    ''' </summary>
    Private Sub mainFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Check to see if running on startup... 
        Dim testReboot As String = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\RunOnce", "Office 2007 Settings Backup Wizard", Nothing))
        ' A RunOnce value under the same name that the Run entry uses means a restart is still
        ' pending. In VB an empty string also equals Nothing, so an empty value counts as absent.
        If testReboot <> Nothing Then
            MsgBox("This computer must be rebooted before using Office Settings Backup Wizard Pro.", MsgBoxStyle.Exclamation, "Reboot Required")
            ForceClose = True
            BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End If
        'Make Sure Network is available 
        If Not My.Computer.Network.IsAvailable Then
            MsgBox("You must have an available network connection in order to use this application.", MsgBoxStyle.Critical, "Office Settings Backup Wizard Pro")
            ForceClose = True
            BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End If


        'Make sure Backup Directory EXISTS
        If My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\Backups") = False Then
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Backups")
        End If

        'For use when full apps are present
        Dim PathAppData As String = ""
        Dim PathProfiles As String = ""
        Dim PathLocalData As String = ""
        Dim UserName() As String = Nothing
        Dim UserPath As String = ""
        UserName = Split(My.User.Name, "\")
        Dim strSystemDrive As String
        ' oLabel is declared As Object, so setting its Text is late-bound, which Option Strict Off
        ' permits.
        Dim oLabel As Object = New ToolStripStatusLabel
        strSystemDrive = ""

        StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {oLabel})
        StatusStrip1.Text = "statusStrip1"
        oLabel.Text = "Status: Loading.."

        ' The Office 12.0 InstallRoot Path decides hasApp0. When it is missing, a message text
        ' takes its place and is shown in the textbox and stored later as OfficeInstallDir.
        PathLocalData = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\Common\InstallRoot", "Path", Nothing)
        If PathLocalData = Nothing Then
            PathLocalData = "Office 2007 Not Installed."
            My.Settings.hasApp0 = False
        Else
            My.Settings.hasApp0 = True
        End If
        My.Settings.Save()
        ' Each argument is lowercased only for the prefix test, and Remove takes the value from
        ' the original argument, so values keep their case. For example, "/DBPath=\\Srv\Share"
        ' matches "/dbpath=" and Remove(0, 8) leaves "\\Srv\Share".
        Dim Switch0 As String = "/prod="
        Dim Switch1 As String = "/dbpath="
        Dim Switch6 As String = "/bupath="
        Dim SwitchReg As String = "/regcode="
        Dim Switch2 As String = "/skipscan"
        Dim Switch3 As String = "/bypassopen"
        Dim Switch5 As String = "/msg"
        Dim SwitchVersion As String = ""
        Dim dbPath As String = ""
        Dim UnregCode As String = ""
        Dim bupPath As String = ""
        Dim Switch4 As Boolean = False
        Dim RebootReq As Boolean = False


        InstallRootPathTxt.Text = PathLocalData
        CurrUserTxt.Text = UserName(1)
        If My.Application.CommandLineArgs.Count > 0 Then
            ' Every argument is tested against every switch, and the settings are saved after each
            ' argument. If a switch is repeated, the last occurrence wins.
            For Each ln As String In My.Application.CommandLineArgs

                If ln.ToLower.StartsWith(Switch1) = True Then
                    dbPath = ln.Remove(0, Switch1.Length)
                    My.Settings.ServerPath = dbPath
                End If
                If ln.ToLower.StartsWith(Switch6) = True Then
                    bupPath = ln.Remove(0, Switch6.Length)
                    My.Settings.srvBackupPath = bupPath
                End If
                If ln.ToLower.StartsWith(SwitchReg) = True Then
                    UnregCode = ln.Remove(0, SwitchReg.Length)
                    My.Settings.RegistrationCode = UnregCode
                    My.Settings.ProductRegistered = False
                End If
                If ln.ToLower.StartsWith(Switch2) = True Then
                    Switch4 = True

                End If

                If ln.ToLower.StartsWith(Switch3) = True Then
                    ByPassOpenApps = True
                End If

                If ln.ToLower.StartsWith(Switch5) = True Then

                    RebootReq = True
                End If


                'Following Switches Are for Reg Version of software
                If ln.ToLower.StartsWith(Switch0) = True Then
                    ' CInt throws on a non-numeric /prod= value, and nothing here catches it.
                    SwitchVersion = ln.Remove(0, Switch0.Length)
                    My.Settings.LicensedVersion = CInt(SwitchVersion)
                End If
                My.Settings.Save()
            Next
        End If
        ' With no /prod= switch, SwitchVersion stays empty, no Case matches, and the mode flags
        ' keep whatever values they had saved before.
        Select Case SwitchVersion
            Case "0"
                'Means Install This Version 
                My.Settings.IsServer = CStr(True)
                My.Settings.IsClient = CStr(False)
                My.Settings.IsStandAlone = CStr(False)
                My.Settings.LicensedVersion = 0
                My.Settings.LicensedVersionTxt = "Trial Version of Enterprise Edition (Server)"
            ' A client install turns on the startup entry and checks the registration code. It
            ' pulls the server's settings only if the code is valid, either at once or after the
            ' registration dialog.
            Case "1"
                'Means Install This Version 

                My.Settings.IsServer = CStr(False)
                My.Settings.IsClient = CStr(True)
                My.Settings.IsStandAlone = CStr(False)
                My.Settings.LicensedVersion = 1
                My.Settings.LicensedVersionTxt = "Registered Enterprise Edition"
                My.Settings.ProductRegistered = True

                addToStartUp(True)

                ' When online validation fails, the registration dialog gets one chance to set
                ' ProductRegistered. If it stays False, the form is queued to close without
                ' configuring the client.
                If validateRegCode() = False Then
                    My.Settings.ProductRegistered = False
                    MsgBox("The registration code used to install this application is invalid. Please adjust your registration code. You must have internet access in order to use this application.", MsgBoxStyle.Information, "Registration Error")
                    registrationFrm.ShowDialog(Me)
                    If My.Settings.ProductRegistered = True Then
                        ConfigureClient()
                        MsgBox("Office Settings Backup Wizard has successfully installed. It will automatically start in the future. You can change this setting within the application.", MsgBoxStyle.Information, "Successful Installation")
                    Else
                        ForceClose = True
                        BeginInvoke(New MethodInvoker(AddressOf Me.Close))
                        Exit Sub
                    End If
                Else
                    ConfigureClient()
                    MsgBox("Office Settings Backup Wizard has successfully installed. It will automatically start in the future. You can change this setting within the application.", MsgBoxStyle.Information, "Successful Installation")
                End If


                Me.Close()
            Case "2"

                My.Settings.IsServer = CStr(False)
                My.Settings.IsClient = CStr(False)
                My.Settings.IsStandAlone = CStr(True)
                My.Settings.LicensedVersion = 2
                My.Settings.LicensedVersionTxt = "Trial Version of Professional Edition"
        End Select


        ' strSystemDrive is used as a scratch variable for the OS name, platform and version, and
        ' later for the registry probes.
        strSystemDrive = My.Computer.Info.OSFullName
        ' InstalledOS is empty only until it is first saved, so the OS and user details, the
        ' default paths and the startup entry are set once and are not refreshed on later runs.
        If My.Settings.InstalledOS = "" Then
            My.Settings.InstalledOS = strSystemDrive
            strSystemDrive = My.Computer.Info.OSPlatform
            My.Settings.InstalledOSP = strSystemDrive
            strSystemDrive = My.Computer.Info.OSVersion
            My.Settings.InstalledOSV = strSystemDrive
            My.Settings.InstalledUser = UserName(1)

            ' When no /dbpath= was given on first run, ConfigureClient looks for xdto.mdb in the
            ' application folder.
            If My.Settings.ServerPath = "" Then
                My.Settings.ServerPath = My.Application.Info.DirectoryPath
            End If
            If My.Settings.srvBackupPath = "" Then
                If My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\Backups") Then
                    My.Settings.srvBackupPath = My.Application.Info.DirectoryPath & "\Backups"
                Else
                    My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Backups")

                End If

                ' The Backups path is assigned after both branches, so the inner If only decides
                ' whether the folder has to be created first.
                My.Settings.srvBackupPath = My.Application.Info.DirectoryPath & "\Backups"
                My.Settings.Save()

            End If


            'Startup should be Enabled By DEFAULT.. User can change if they wish

            addToStartUp(True)
            My.Settings.RunAtStart = True
        End If
        CheckRegistration()
        My.Settings.InProgressID = 0
        'Get Full Path to %userprofiles%    C:\Documents and Settings\%username%\Application data\Microsoft And Templates
        ' and   C:\Documents and Settings\%username%\Local Settings\Application Data\Microsoft
        If InStr(My.Settings.InstalledOS, "Vista", CompareMethod.Text) > 0 Then
            strSystemDrive = Mid(Environ("USERPROFILE"), 1, InStr(4, Environ("USERPROFILE"), "\"))
            PathAppData = strSystemDrive & UserName(1) & "\AppData\Roaming\Microsoft"
            PathProfiles = strSystemDrive & UserName(1) & "\AppData\Local\Microsoft\Office"
            My.Settings.InstalledOStiny = "Vista"
        ElseIf InStr(My.Settings.InstalledOS, "XP", CompareMethod.Text) > 0 Then
            ' On XP, "C:\Documents and Settings\name" gives "C:\Documents and Settings\" the same
            ' way, and the user name and the XP-style folder names follow it.
            strSystemDrive = Mid(Environ("USERPROFILE"), 1, InStr(4, Environ("USERPROFILE"), "\"))
            PathAppData = strSystemDrive & UserName(1) & "\Application Data\Microsoft"
            PathProfiles = strSystemDrive & UserName(1) & "\Local Settings\Application Data\Microsoft\Office"
            'PathAppData and PathProfiles contain variables -- not hard-coded paths..
            My.Settings.InstalledOStiny = "XP"
        Else
            ' Other systems take this user's application data folders as the system reports them.
            PathAppData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft"
            PathProfiles = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Microsoft\Office"
            My.Settings.InstalledOStiny = "Other"
        End If
        'Default path is always appdata\microsoft\templates\...
        ' edit follows if MSOffice is not Installed ( "Office 2007 Not Installed" 

        If My.Settings.hasApp0 = True Then
            FullProfilePathTxt.Text = PathAppData
            My.Settings.FullProfilePath = PathAppData
            LocalProfilePathTxt.Text = PathProfiles
            My.Settings.LocalProfilePath = PathProfiles
        Else
            My.Settings.FullProfilePath = "Office 2007 Not Installed"
            FullProfilePathTxt.Text = "Office 2007 Not Installed"
            My.Settings.LocalProfilePath = "Office 2007 Not Installed"
            LocalProfilePathTxt.Text = "Office 2007 Not Installed"
        End If

        My.Settings.Save()

        'Quickly Check for Apps
        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\PowerPoint\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp8 = False
        Else
            My.Settings.hasApp8 = True
        End If
        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\Word\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp12 = False
        Else
            My.Settings.hasApp12 = True
        End If
        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\Excel\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp3 = False
        Else
            My.Settings.hasApp3 = True
        End If
        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\InfoPath\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp5 = False
        Else
            My.Settings.hasApp5 = True
        End If

        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\OneNote\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp6 = False
        Else
            My.Settings.hasApp6 = True
        End If

        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\Publisher\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp10 = False
        Else
            My.Settings.hasApp10 = True
        End If

        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\Outlook\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp7 = False
        Else
            My.Settings.hasApp7 = True
        End If
        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\Groove\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp4 = False
        Else
            My.Settings.hasApp4 = True
        End If

        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\Access\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp1 = False
        Else
            My.Settings.hasApp1 = True
        End If
        ' Small Business Accounting is detected through an InstallPath value under its own 3.0 key
        ' rather than an Office 12.0 InstallRoot.
        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Small Business Accounting\3.0", "InstallPath", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp2 = False
        Else
            My.Settings.hasApp2 = True

        End If

        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\Visio\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp11 = False
        Else
            My.Settings.hasApp11 = True

        End If

        strSystemDrive = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\Project\InstallRoot", "Path", Nothing))
        If strSystemDrive = Nothing Then
            My.Settings.hasApp9 = False
        Else
            My.Settings.hasApp9 = True


        End If
        ' The OS shown is the one recorded on first run, together with its saved version.
        OpSysTxt.Text = My.Settings.InstalledOS & " " & My.Settings.InstalledOSV
        strSystemDrive = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        ' These per-user values go under HKLM\Software\Office2007SBUW\<user>. SetValue throws if
        ' the process cannot write to that hive, and nothing here catches it.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & UserName(1), "OfficeInstallDir", PathLocalData)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & UserName(1), "UserFullSettingsPath", PathAppData)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & UserName(1), "UserLocalSettingsPath", PathProfiles)


        Dim thePath As String = ""
        Dim theDate As String = ""

        'Check for Directory or Key for User



        thePath = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & UserName(1), "LastBackupFolder", Nothing))
        theDate = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & UserName(1), "LastBackupDate", Nothing))
        ' A missing LastBackupFolder means this user has no history yet. BackupsPath and
        ' LastBackupFolder are then seeded with the backup path and LastBackupDate with "Never".
        ' If the folder exists but the date does not, theDate stays Nothing and the date box is
        ' left empty.
        If thePath Is Nothing Then


            'Check Last Backup Folder, Date
            If My.Settings.srvBackupPath = "" Then

                If My.Computer.FileSystem.DirectoryExists(My.Application.Info.DirectoryPath & "\Backups") Then
                    My.Settings.srvBackupPath = My.Application.Info.DirectoryPath & "\Backups"
                Else
                    My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Backups")

                End If

                My.Settings.srvBackupPath = My.Application.Info.DirectoryPath & "\Backups"
                My.Settings.Save()

            End If

            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & UserName(1), "BackupsPath", My.Settings.srvBackupPath)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & UserName(1), "LastBackupFolder", My.Settings.srvBackupPath)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & UserName(1), "LastBackupDate", "Never")
            thePath = My.Settings.srvBackupPath
            theDate = "Never"

        End If

        LastBackupDateTxt.Text = theDate
        ' The history view is refreshed only after the settings and registry values above are in
        ' place.
        RefreshHistoryView()
        oLabel.Text = "Status: Ready"
        ' The form is shown before the registration checks so the dialogs that follow have a
        ' visible owner.
        Show()

        ' An unregistered product only gets the dialog here, with no check afterwards. A
        ' registered one is validated online, and if that fails it gets the dialog and one more
        ' validation, closing if the code is still invalid.
        If My.Settings.ProductRegistered = False Then
            registrationFrm.ShowDialog(Me)
        Else
            Cursor = Cursors.WaitCursor
            If validateRegCode() = False Then

                Cursor = Cursors.Default
                MsgBox("Your Registration Code is not valid or could not be Verified. Verify you have internet access and a valid registration code.", MsgBoxStyle.Information, "Registration Error")
                registrationFrm.ShowDialog(Me)
                If validateRegCode() = False Then
                    ForceClose = True
                    BeginInvoke(New MethodInvoker(AddressOf Me.Close))
                    Exit Sub
                End If
            End If
            Cursor = Cursors.Default
            If My.Settings.LicExpires <> Nothing Then
                LicExpDateTxt.Text = My.Settings.LicExpires.ToString

            End If
        End If
        ' The two conditions inside the parentheses are joined by And, which does not
        ' short-circuit. TestOpenPrograms therefore runs whenever ByPassOpenApps is False, even
        ' after a reminder has been shown. The reminder itself appears at most once, because
        ' HasBeenReminded is set before it opens.
        If Not ByPassOpenApps AndAlso (Not HasBeenReminded And TestOpenPrograms()) Then
            HasBeenReminded = True
            RemindOfficeOpenFrm.ShowDialog(Me)


            ' ConfigureWindowOptions runs only after the open-programs reminder has been shown.
            ConfigureWindowOptions()

        End If


    End Sub
    ''' <summary>
    ''' With True, the quoted executable path is written to the HKCU Run value only if that value is
    ''' missing or empty. With False, an existing value is deleted through WMI StdRegProv. The
    ''' function returns True whenever no exception is raised, and iReturn is never checked.
    ''' </summary>
    Public Function addToStartUp(ByVal yourChoice As Boolean) As Boolean
        addToStartUp = False
        Dim iReturn As Integer
        Dim appName As String
        Dim appPath As String
        Dim objKeyPath As String
        Dim keyPath As String
        Dim checkIs As String

        Dim objWMIService As Object
        appName = "Office 2007 Settings Backup Wizard"
        ' The surrounding quotes keep a path containing spaces together as one command when
        ' Windows launches it from Run.
        appPath = """" & My.Application.Info.DirectoryPath & "\Office 2007 Settings Backup Wizard Pro.exe" & """"
        objKeyPath = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        keyPath = "Software\Microsoft\Windows\CurrentVersion\Run"
        checkIs = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Office 2007 Settings Backup Wizard", Nothing))

        Try
            If yourChoice = True Then
                'Add to Start Up
                If checkIs = Nothing Then

                    My.Computer.Registry.SetValue(objKeyPath, appName, appPath)
                End If

            Else
                'Just to be Safe.... Remove from Start Up
                If checkIs <> Nothing Then
                    objWMIService = CreateObject("WbemScripting.SWbemObject")
                    objWMIService = GetObject("winmgmts://./root/default:StdRegProv")


                    ' -2147483647 is the signed form of the HKEY_CURRENT_USER handle, so it pairs
                    ' with the hive-relative keyPath, which has no hive prefix.
                    iReturn = objWMIService.DeleteValue(-2147483647, keyPath, appName)
                End If
            End If
            addToStartUp = True
        Catch ex As Exception
            addToStartUp = False
        End Try

    End Function
    ''' <summary>
    ''' A client takes the server's settings from ServerInfoTbl in the central database at ServerPath.
    ''' </summary>
    Public Function ConfigureClient() As Boolean
        ' This opens xdto.mdb in ServerPath with the Jet 4.0 OLE DB provider. Open or query
        ' failures are not caught and pass up to the caller, which for a client install is the
        ' Load handler.
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
        Dim cmd As New OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader
        cn.Open()
        cmd.Connection = cn
        cmd.CommandText = "select * from ServerInfoTbl"
        cmd.CommandType = CommandType.Text
        dr = cmd.ExecuteReader
        ConfigureClient = False
        ' Each row overwrites the same settings, so the last row wins. The <> 0 tests turn the
        ' numeric columns into Booleans. If there are no rows, the function returns False and the
        ' settings are saved unchanged.
        Do While dr.Read()
            My.Settings.srvBackupPath = dr("BackupPath")
            My.Settings.DaysToKeep = dr("DaysToKeep")
            My.Settings.srvEnforceBackup = dr("EnforceSelections") <> 0
            My.Settings.srvEnforceSchedule = dr("EnforceSchedules") <> 0
            My.Settings.srvEnforceCanExit = dr("CanUnload") <> 0
            ConfigureClient = True
        Loop
        dr.Close()
        cmd.Dispose()
        cn.Close()
        My.Settings.Save()
    End Function

    ''' <summary>
    ''' This reads the same Run value that addToStartUp writes. A missing or empty value, or any
    ''' exception while reading, gives False.
    ''' </summary>
    Public Function IsInStartUp() As Boolean
        Dim keyName As String
        IsInStartUp = False
        keyName = "Office 2007 Settings Backup Wizard"
        Dim objKeyPath As String
        Dim checkIs As String
        objKeyPath = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        Try
            checkIs = CStr(My.Computer.Registry.GetValue(objKeyPath, keyName, Nothing))
            If checkIs <> Nothing Then
                IsInStartUp = True
            Else
                IsInStartUp = False
            End If
        Catch ex As Exception
            IsInStartUp = False
        End Try

    End Function

End Class
