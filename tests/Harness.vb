Imports System.IO
Imports System.Security.Principal
Imports Microsoft.Win32
Imports O2007SBUWPro
Imports Program = O2007SBUWPro.My.MyProject

''' <summary>
''' Sets up what a test of the program needs: a temporary folder with the central database and a
''' Backups folder, settings pointed at it, this machine's user as the program sees it, Office
''' found in the registry, and the program's forms made anew.
''' </summary>
Friend Class World
    Public ReadOnly Folder As String
    Public ReadOnly Backups As String
    Public Shared ReadOnly Machine As String = Environment.MachineName
    Public Shared ReadOnly User As String = Environment.UserName
    ''' <summary>The program's folder, where the unregistered edition keeps the central database.</summary>
    Public Shared ReadOnly AppDir As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly registered As Boolean
    Public Shared ReadOnly Settings As O2007SBUWPro.My.MySettings = O2007SBUWPro.My.MySettings.Default

    Public Sub New(Optional ByVal registered As Boolean = False)
        Threading.Thread.CurrentPrincipal = New GenericPrincipal(New GenericIdentity(Machine & "\" & User), Nothing)
        Folder = Path.Combine(Path.GetTempPath(), "osbuw-" & Guid.NewGuid.ToString("N"))
        Backups = Folder & "/Backups"
        Directory.CreateDirectory(Backups)
        File.Copy(AppDir & "blank.mdb", AppDir & "xdto.mdb", True)
        Settings.Reset()
        Settings("ProductToInstall") = "2"
        Settings.ProductRegistered = False
        Settings.LicensedVersionTxt = "Unlicensed Trial Version"
        Settings.InProgressID = 0
        Settings.AutoBackup = False
        Settings.ExitReminder = True
        Settings.ServerPath = AppDir.TrimEnd("/"c)
        Settings.srvBackupPath = Backups
        Settings.InstalledOS = "Microsoft Windows XP Professional"
        Environment.SetEnvironmentVariable("USERPROFILE", Folder & "\" & User)
        Me.registered = registered
        Registry.LocalMachine.DeleteSubKeyTree("Software\Office2007SBUW", False)
        Registry.LocalMachine.DeleteSubKeyTree("Software\Microsoft\Windows\CurrentVersion\RunOnce", False)
        For Each app In {"Common", "Word", "Outlook"}
            Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Office\12.0\" & app & "\InstallRoot", "Path", Folder & "\Office12")
        Next
        Program.Forms.mainFrm = Nothing
        Program.Forms.registrationFrm = Nothing
        Program.Forms.BackupSelectionsFrm = Nothing
        Program.Forms.importFrm = Nothing
        Program.Forms.OptionsFrm = Nothing
    End Sub

    ''' <summary>The roaming and local profile folders, as mainFrm_Load makes them for XP.</summary>
    Public ReadOnly Property Roaming As String
        Get
            Return Folder & "\" & User & "\Application Data\Microsoft"
        End Get
    End Property

    ''' <summary>
    ''' Shows the main form as the program does, which runs mainFrm_Load; for a registered world it
    ''' then sets what a passed registration check leaves.
    ''' </summary>
    Public Function Start() As mainFrm
        Dim f As mainFrm = Program.Forms.mainFrm
        f.Show()
        Application.DoEvents()
        If registered Then
            Settings.ProductRegistered = True
            Settings.LicensedVersionTxt = If(Settings.ProductToInstall = "0", "Registered Enterprise Edition (Server)", "Registered Professional Edition")
            If Settings.ProductToInstall = "0" Then f.TCMain.TabPages.Add(f.TabAdminsitrator)
            f.ConfigureWindowOptions()
        End If
        Return f
    End Function

    ''' <summary>Lets the message loop run until the condition holds, for ten seconds at most.</summary>
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(10)
        While Not condition() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Runs a query on the central database, values bound to its "?" in order, and gives the first column of each row.</summary>
    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As List(Of String)
        Dim result As New List(Of String)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & AppDir & "xdto.mdb")
            cn.Open()
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand(sql, cn)
            For Each v In values
                cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = v})
            Next
            Using r = cmd.ExecuteReader()
                While r.Read()
                    result.Add(r.GetValue(0).ToString)
                End While
            End Using
        End Using
        Return result
    End Function
End Class

''' <summary>
''' Answers the modal windows that come up while it lives: each gets the next reply given, or, when
''' none is waiting, its OK or Yes button (another window is closed). What each said is kept.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly replies As New Queue(Of Action(Of Form))
    Private ReadOnly handled As New List(Of Form)
    Private WithEvents ticker As New Timer With {.Interval = 100, .Enabled = True}

    ''' <summary>Gives the next modal window this reply.</summary>
    Public Sub Reply(ByVal reply As Action(Of Form))
        replies.Enqueue(reply)
    End Sub

    ''' <summary>A reply that clicks the button of the given text.</summary>
    Public Shared Function Click(ByVal text As String) As Action(Of Form)
        Return Sub(f) FindButton(f, text).PerformClick()
    End Function

    Public Shared Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso String.Equals(c.Text.Replace("&", ""), text, StringComparison.OrdinalIgnoreCase) Then Return CType(c, Button)
            Dim inner = FindButton(c, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f) Then
                handled.Add(f)
                Dim message = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Seen.Add(If(message IsNot Nothing, CStr(message.GetValue(f)), f.Name))
                If replies.Count > 0 Then
                    ' Run from the window's message queue, so that the windows it opens are answered too.
                    f.BeginInvoke(replies.Dequeue(), f)
                ElseIf FindButton(f, "OK") IsNot Nothing Then
                    FindButton(f, "OK").PerformClick()
                ElseIf FindButton(f, "Yes") IsNot Nothing Then
                    FindButton(f, "Yes").PerformClick()
                Else
                    f.Close()
                End If
                Return
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub
End Class
