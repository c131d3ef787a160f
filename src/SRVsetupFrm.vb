' Collects the server-side setup: a UNC folder for the central xdto.mdb database, a UNC folder for
' client backups, and optional daily-report email settings, all kept in My.Settings. Each browse
' button saves its chosen folder to the settings at once, and the database browse also copies the
' bundled xdto.mdb from the application folder when the target has none. OK checks both boxes
' again, confirms that the folders exist, copies the database if needed, then saves and closes. A
' failed copy from the database browse is recorded through WriteToEventLog. The remaining handlers
' enable the email fields from the checkbox and tint the three panels on hover.
Imports System.Diagnostics
Imports System.ComponentModel
Imports System.Security.Principal
Imports System.IO
Imports System.Reflection

Public Class SRVsetupFrm

    ''' <summary>
    ''' Event source name under which WriteToEventLog records its warnings; it is registered on
    ''' first use.
    ''' </summary>
    Dim sSource As String = "OfficeSettingsBackup"
    Dim sLog As String = "Application"
    ''' <summary>
    ''' "." is the local machine in the EventLog API, so both the source lookup and the log object
    ''' work on this computer.
    ''' </summary>
    Dim sMachine As String = "."

    ''' <summary>
    ''' Field initializers run in declaration order, so sSource and sLog already hold their values
    ''' when this creation data is built; moving this line above them would pass Nothing for both.
    ''' </summary>
    Dim mySourceData As New EventSourceCreationData(sSource, sLog)

    ''' <summary>
    ''' Reports whether the current Windows identity is in the built-in Administrators role;
    ''' WriteToEventLog uses it to decide whether it may change the log's overflow policy.
    ''' </summary>
    Public Function IsAdministrator() As Boolean
        Dim identity As WindowsIdentity = WindowsIdentity.GetCurrent
        Dim principal As WindowsPrincipal = New WindowsPrincipal(identity)
        IsAdministrator = principal.IsInRole(WindowsBuiltInRole.Administrator)
    End Function

    ''' <summary>
    ''' Lets the user pick the central database folder, saves it straight to the settings before OK
    ''' has run its UNC checks, and seeds the folder with the bundled xdto.mdb.
    ''' </summary>
    Private Sub selectDbPathBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectDbPathBtn.Click
        Dim dialog As New FolderBrowserDialog
        ' A cancelled dialog returns "", which leaves the box and the saved setting untouched.
        Dim chosenPath As String = GetNetworkFolders(dialog)
        If chosenPath = "" Then
            Exit Sub
        End If
        srvDbPathTxt.Text = chosenPath
        My.Settings.ServerPath = srvDbPathTxt.Text
        My.Settings.Save()
        'Make a copy of the central database at the new location
        Dim errorMsg As String

        Try
            ' The file name is joined with a backslash, so a chosen path that already ends in one
            ' gives a doubled separator.
            Dim fileExists As Boolean = My.Computer.FileSystem.FileExists(My.Settings.ServerPath & "\xdto.mdb")
            ' An existing central database is kept; the copy is made only where there is none.
            If Not fileExists Then
                ' The source is the xdto.mdb next to the running executable, so the copy fails
                ' into the catch when that file is absent or the share cannot be written.
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\xdto.mdb", My.Settings.ServerPath & "\xdto.mdb", True)
            End If
        Catch ex As Exception
            'Write to the event log
            errorMsg = "Could not create a copy of the Central Database at: " & My.Settings.ServerPath
            ' Only this browse path logs to the event log; the return value is not checked, so the
            ' message box below is shown whether or not the entry was written.
            WriteToEventLog(errorMsg)

            Me.Cursor = Cursors.Default
            ' Err.Description reads the legacy Err object, which Visual Basic fills from the
            ' exception caught here.
            MsgBox("Create Central Database Error: " & Err.Description, MsgBoxStyle.Exclamation, "Error Encountered")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the folder dialog after setting its private rootFolder field by reflection to
    ''' SpecialFolder value 18, and returns the selected path, or "" when the user does not press
    ''' OK.
    ''' </summary>
    Public Shared Function GetNetworkFolders(ByVal oFolderBrowserDialog As FolderBrowserDialog) As String
        Dim fiRootFolder As FieldInfo
        Dim oType As Type = oFolderBrowserDialog.[GetType]()
        ' GetField returns Nothing when the dialog type has no instance field of this exact name,
        ' and SetValue on the next line then throws.
        fiRootFolder = oType.GetField("rootFolder", BindingFlags.Instance Or BindingFlags.NonPublic)
        fiRootFolder.SetValue(oFolderBrowserDialog, CType(18, Environment.SpecialFolder))
        If oFolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            Return oFolderBrowserDialog.SelectedPath
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Rules are checked in a fixed order and the first failure shows its message and leaves the
    ''' form open; for example "C:\data" fails the prefix test because Mid gives "C:", while
    ''' "\\srv\share" passes.
    ''' </summary>
    Private Sub okBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBtn.Click
        'Validate their entries
        If srvDbPathTxt.Text = "" Then
            MsgBox("Ooops! You need to enter a UNC path to where your central database will reside. Try again.", MsgBoxStyle.Information, "Ooops that won't work!")
            Exit Sub
        ElseIf Mid(srvDbPathTxt.Text, 1, 2) <> "\\" Then
            MsgBox("Ooops! You need to enter a UNC path (For example: '\\MachineName\..') where your database will reside. Try again.", MsgBoxStyle.Information, "Ooops that won't work!")
            Exit Sub
        ElseIf srvBackupPathTxt.Text = "" Then
            MsgBox("Ooops! You need to enter a UNC path to where your client backups reside. Try again.", MsgBoxStyle.Information, "Ooops that won't work!")
            Exit Sub
        ElseIf Mid(srvBackupPathTxt.Text, 1, 2) <> "\\" Then
            MsgBox("Ooops! You need to enter a UNC path (For example: '\\MachineName\..') where your client backups will reside. Try again.", MsgBoxStyle.Information, "Ooops that won't work!")
            Exit Sub
        End If

        ' Both paths are set in memory before the folders are checked, so a later early exit
        ' leaves these values changed but unsaved.
        My.Settings.ServerPath = srvDbPathTxt.Text
        My.Settings.srvBackupPath = srvBackupPathTxt.Text

        Try
            ' AndAlso stops after the first test, and both folders must already exist; nothing
            ' here creates them.
            Dim directoryExists As Boolean = My.Computer.FileSystem.DirectoryExists(My.Settings.ServerPath) AndAlso My.Computer.FileSystem.DirectoryExists(My.Settings.srvBackupPath)
            If Not directoryExists Then
                Me.Cursor = Cursors.Default
                MsgBox("Directory does not exist! The selected UNC Paths must already exist.", MsgBoxStyle.Exclamation, "Error Encountered")
                Exit Sub
            End If

            ' The existence check and the copy use the same path built from ServerPath, which the
            ' browse handler may already have seeded.
            Dim fileExists As Boolean = My.Computer.FileSystem.FileExists(My.Settings.ServerPath & "\xdto.mdb")
            ' An xdto.mdb already at this path, such as one Select copied, is kept as it is.
            If Not fileExists Then
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\xdto.mdb", My.Settings.ServerPath & "\xdto.mdb", True)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Create Central Database Error: " & Err.Description, MsgBoxStyle.Exclamation, "Error Encountered")
            ' Unlike the browse handler, this failure is not logged; the form stays open so the
            ' user can change the path and retry.
            Exit Sub
        End Try

        ' The email fields are checked only after the database copy, so a missing address exits
        ' with the database already copied but the new settings not yet saved.
        If srvDailyReportChk.Checked Then
            If srvEmailAddressTxt.Text = "" Then
                MsgBox("Ooops! We're going to need an email address and SMTP address in order to send daily reports.", MsgBoxStyle.Information, "Ooops, that won't work!")
                Exit Sub
            ElseIf srvSMTPTxt.Text = "" Then
                MsgBox("Ooops! We're going to need an email address and SMTP address in order to send daily reports.", MsgBoxStyle.Information, "Ooops, that won't work!")
                Exit Sub
            End If
            My.Settings.srvDailyReport = True
            My.Settings.srvEmailAddress = srvEmailAddressTxt.Text
            My.Settings.srvSMTP = srvSMTPTxt.Text
        Else
            ' Turning daily reports off also blanks the stored address and SMTP server rather than
            ' keeping the earlier values.
            My.Settings.srvDailyReport = False
            My.Settings.srvEmailAddress = ""
            My.Settings.srvSMTP = ""
        End If

        ' Save runs only once every check has passed, after which the form closes.
        My.Settings.Save()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes ItemToWrite as a Warning entry with ID 2001 and category 1 to the Application log,
    ''' returning True when it reaches the end and False after an exception.
    ''' </summary>
    Public Function WriteToEventLog(ByVal ItemToWrite As String) As Boolean
        Try
            Dim EventID As Integer = 2001
            Dim EventCategory As Short = 1

            Dim haveSpace As Boolean = False

            'Does the source exist?
            If Not EventLog.SourceExists(sSource, sMachine) Then
                'Doh!!! Create the source.
                EventLog.CreateEventSource(mySourceData)
            End If

            Dim myEventLog As New System.Diagnostics.EventLog(sLog, sMachine, sSource)

            'Is the EventLog policy set to not overwrite?
            If myEventLog.OverflowAction = OverflowAction.DoNotOverwrite Then
                'Check Access before proceeding
                If IsAdministrator() Then
                    'Yes, it's set to not overwrite, so re-set this to overwrite when necessary.
                    myEventLog.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, 0)
                    haveSpace = True
                Else
                    'If we aren't admins, then we will just push through.  We won't be
                    'able to write to the event log if it's full, but let it go.
                    haveSpace = False
                End If
            Else
                'If it's already set to overwrite, then there is no need to set it.
                haveSpace = True
            End If

            'Only continue if we have space available.
            If haveSpace Then
                ' Write to the Event Log
                myEventLog.WriteEntry(ItemToWrite, EventLogEntryType.Warning, EventID, EventCategory)
            End If
            ' Dispose is reached only when no earlier step threw, since the catch returns without
            ' it.
            myEventLog.Dispose()

        Catch MyEventLogError As Exception
            ' Any failure, including creating the source or changing the policy, shows this
            ' message and closes the setup form as well as returning False.
            MsgBox("There was a critical error trying to write to the Application Event Log.", MsgBoxStyle.Exclamation, "Office 2007 Settings Backup Error")
            Me.Close()
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The email and SMTP fields are usable only while daily reports are checked, which matches the
    ''' checks OK makes on them.
    ''' </summary>
    Private Sub srvDailyReportChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles srvDailyReportChk.CheckedChanged
        If srvDailyReportChk.Checked Then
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
    End Sub

    ''' <summary>
    ''' Setting Checked to False when it is already False raises no CheckedChanged, so the fields
    ''' are disabled here directly rather than through that handler.
    ''' </summary>
    Private Sub SRVsetupFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        srvSMTPLbl.Enabled = False
        srvSMTPTxt.Enabled = False
        srvEmailAddressLbl.Enabled = False
        srvEmailAddressTxt.Enabled = False
        srvDailyReportChk.Checked = False
    End Sub

    ''' <summary>
    ''' Unlike the database browse, this saves the backup folder only and copies nothing.
    ''' </summary>
    Private Sub selectBackupPathBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectBackupPathBtn.Click
        Dim dialog As New FolderBrowserDialog
        Dim chosenPath As String = GetNetworkFolders(dialog)
        If chosenPath = "" Then
            Exit Sub
        End If
        srvBackupPathTxt.Text = chosenPath
        My.Settings.srvBackupPath = srvBackupPathTxt.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Hovering a panel tints it and resets the other two, so at most one panel is tinted after any
    ''' panel hover.
    ''' </summary>
    Private Sub Panel3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.MouseHover
        Me.Panel3.BackColor = Color.AliceBlue
        Me.Panel1.BackColor = Color.White
        Me.Panel2.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Leaving a panel resets only that panel; the other two keep their current colors.
    ''' </summary>
    Private Sub Panel3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.MouseLeave
        Me.Panel3.BackColor = Color.White
    End Sub

    Private Sub Panel2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.MouseHover
        Me.Panel2.BackColor = Color.AliceBlue
        Me.Panel1.BackColor = Color.White
        Me.Panel3.BackColor = Color.White
    End Sub

    Private Sub Panel2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.MouseLeave
        Me.Panel2.BackColor = Color.White
    End Sub

    Private Sub Panel1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseHover
        Me.Panel1.BackColor = Color.AliceBlue
        Me.Panel2.BackColor = Color.White
        Me.Panel3.BackColor = Color.White
    End Sub

    Private Sub Panel1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseLeave
        Me.Panel1.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The hover handlers from here down map each control to one panel: the database path controls
    ''' and Label1, Label4 and Label9 to Panel1, the backup path controls and Label2, Label3, Label5
    ''' and Label8 to Panel2, and the report controls and Label6 and Label7 to Panel3. They tint
    ''' that panel without resetting the others.
    ''' </summary>
    Private Sub srvDbPathTxt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles srvDbPathTxt.MouseHover
        Me.Panel1.BackColor = Color.AliceBlue
    End Sub

    Private Sub selectDbPathBtn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles selectDbPathBtn.MouseHover
        Me.Panel1.BackColor = Color.AliceBlue
    End Sub

    Private Sub srvBackupPathTxt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles srvBackupPathTxt.MouseHover
        Me.Panel2.BackColor = Color.AliceBlue
    End Sub

    Private Sub selectBackupPathBtn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles selectBackupPathBtn.MouseHover
        Me.Panel2.BackColor = Color.AliceBlue
    End Sub

    Private Sub Label4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseHover
        Me.Panel1.BackColor = Color.AliceBlue
    End Sub

    Private Sub Label1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseHover
        Me.Panel1.BackColor = Color.AliceBlue
    End Sub

    Private Sub Label9_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseHover
        Me.Panel1.BackColor = Color.AliceBlue
    End Sub

    Private Sub srvDbPathLbl_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles srvDbPathLbl.MouseHover
        Me.Panel1.BackColor = Color.AliceBlue
    End Sub

    Private Sub Label2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseHover
        Me.Panel2.BackColor = Color.AliceBlue
    End Sub

    Private Sub Label8_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseHover
        Me.Panel2.BackColor = Color.AliceBlue
    End Sub

    Private Sub Label3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseHover
        Me.Panel2.BackColor = Color.AliceBlue
    End Sub

    Private Sub Label5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseHover
        Me.Panel2.BackColor = Color.AliceBlue
    End Sub

    Private Sub Label6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseHover
        Me.Panel3.BackColor = Color.AliceBlue
    End Sub

    Private Sub srvDailyReportChk_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles srvDailyReportChk.MouseHover
        Me.Panel3.BackColor = Color.AliceBlue
    End Sub

    Private Sub Label7_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseHover
        Me.Panel3.BackColor = Color.AliceBlue
    End Sub

    Private Sub srvSMTPLbl_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles srvSMTPLbl.MouseHover
        Me.Panel3.BackColor = Color.AliceBlue
    End Sub

    Private Sub srvSMTPTxt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles srvSMTPTxt.MouseHover
        Me.Panel3.BackColor = Color.AliceBlue
    End Sub

    Private Sub srvEmailAddressLbl_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles srvEmailAddressLbl.MouseHover
        Me.Panel3.BackColor = Color.AliceBlue
    End Sub

    Private Sub srvEmailAddressTxt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles srvEmailAddressTxt.MouseHover
        Me.Panel3.BackColor = Color.AliceBlue
    End Sub
End Class
