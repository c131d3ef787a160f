Imports System.IO
Imports System.IO.Path
Imports System.IO.Directory
Imports System.Reflection
Imports System.Security.Principal

Public Class CLIENTsetupFrm
    Private sSource As String = "OfficeSettingsBackup"
    Private sLog As String = "Application"
    Private sMachine As String = "."
    ''' <summary>
    ''' Field initializers run in declaration order, so sSource and sLog must stay declared above
    ''' this line or the creation data gets Nothing.
    ''' </summary>
    Dim mySourceData As EventSourceCreationData = New EventSourceCreationData(sSource, sLog)

    ''' <summary>
    ''' Let the user select a folder, starting the browser at the network
    ''' </summary>
    ''' <param name="oFolderBrowserDialog">FolderBrowserDialog used to ask the user for input</param>
    ''' <returns>The selected path, or an empty string if the dialog was cancelled</returns>
    ''' <remarks></remarks>
    Public Shared Function GetNetworkFolders(ByVal oFolderBrowserDialog As FolderBrowserDialog) As String
        Dim oType As Type = oFolderBrowserDialog.GetType
        Dim oFieldInfo As FieldInfo = oType.GetField("rootFolder", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Writes straight into the dialog's private field through reflection, skipping the
        ' RootFolder property. If the field is renamed, GetField returns Nothing and SetValue
        ' throws.
        oFieldInfo.SetValue(oFolderBrowserDialog, CType(18, Environment.SpecialFolder))

        If oFolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            Return oFolderBrowserDialog.SelectedPath
        Else
            ' Callers treat an empty string as a cancel.
            Return ""
        End If
    End Function
    'Check to see if the user is an Administrator
    Function IsAdministrator() As Boolean
        Dim user As WindowsIdentity = WindowsIdentity.GetCurrent()
        Dim principal As New WindowsPrincipal(user)
        Return principal.IsInRole(WindowsBuiltInRole.Administrator)
    End Function

    Private Sub CLIENTsetupFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        srvBackupPathTxt.Text = My.Settings.srvBackupPath
        srvDbPathTxt.Text = My.Settings.ServerPath
    End Sub

    Private Sub selectBackupPathBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectBackupPathBtn.Click
        'Create Browser Dialog
        Dim Browser As New FolderBrowserDialog()
        'Get the path to the Backups folder on the server
        Dim chosenPath As String = GetNetworkFolders(Browser)
        ' Nothing is saved or shown on cancel.
        If chosenPath = "" Then
            Exit Sub
        End If
        srvBackupPathTxt.Text = chosenPath
        'FINISH HIM!!
        My.Settings.srvBackupPath = srvBackupPathTxt.Text
        My.Settings.Save()
    End Sub

    Private Sub selectDbPathBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectDbPathBtn.Click
        'Create Browser Dialog
        Dim Browser As New FolderBrowserDialog()
        'Get the path to the Database on the server
        Dim chosenPath As String = GetNetworkFolders(Browser)
        ' Same cancel rule as the backup path.
        If chosenPath = "" Then
            Exit Sub
        End If
        srvDbPathTxt.Text = chosenPath
        'FINISH HIM!!
        My.Settings.ServerPath = srvDbPathTxt.Text
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Write a message to the Application Event Log for future ease in troubleshooting
    ''' </summary>
    ''' <param name="ItemToWrite">The text to write to the log</param>
    ''' <returns>Boolean that returns false if an error occurred, and true otherwise</returns>
    ''' <remarks></remarks>
    Public Function WriteToEventLog(ByVal ItemToWrite As String) As Boolean
        Try
            Dim CanWriteToLog As Boolean = False
            If Not EventLog.SourceExists(sSource, sMachine) Then
                ' Any exception here or below ends in the Catch, which closes the form.
                EventLog.CreateEventSource(mySourceData)
            End If
            Dim myLog As EventLog = New EventLog(sLog, sMachine, sSource)

            ' Only an administrator may change the overflow policy; others skip the write when the
            ' log refuses to overwrite.
            If myLog.OverflowAction = OverflowAction.DoNotOverwrite Then
                If IsAdministrator() Then
                    myLog.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, 0)
                    CanWriteToLog = True
                Else
                    CanWriteToLog = False
                End If
            Else
                CanWriteToLog = True
            End If
            If CanWriteToLog Then
                ' Event ID 2001 and category 1 are fixed for every message.
                myLog.WriteEntry(ItemToWrite, EventLogEntryType.Warning, 2001, CType(1, Int16))
            End If
            myLog.Dispose()
        Catch ex As Exception
            MsgBox("There was a critical error trying to write to the Application Event Log.", vbExclamation, "Office 2007 Settings Backup Error")
            ' A logging failure closes the whole setup form, not just this call.
            Me.Close()
            Return False
        End Try
        ' Also returned when the write was skipped for a non-administrator.
        Return True
    End Function

    Private Sub okBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBtn.Click
        If srvDbPathTxt.Text = "" Then
            MsgBox("Ooops! You need to enter a UNC path to the location of your Database. Try again.", vbInformation, "Ooops that won't work!")
            Exit Sub
        ElseIf Not Mid(srvDbPathTxt.Text, 1, 2) = "\\" Then
            MsgBox("Ooops! You need to enter a UNC path to the location of your Database. Try again.", vbInformation, "Ooops that won't work!")
            Exit Sub
        End If

        If srvBackupPathTxt.Text = "" Then
            MsgBox("Ooops! You need to enter a UNC path to the location of your Backups Folder. Try again.", vbInformation, "Ooops that won't work!")
            Exit Sub
        ElseIf Not Mid(srvBackupPathTxt.Text, 1, 2) = "\\" Then
            MsgBox("Ooops! You need to enter a UNC path to the location of your Backups Folder. Try again.", vbInformation, "Ooops that won't work!")
            Exit Sub
        End If
        ' Reached only when both paths pass, so the two settings are always saved together.
        My.Settings.ServerPath = srvDbPathTxt.Text
        My.Settings.srvBackupPath = srvBackupPathTxt.Text
        My.Settings.Save()

        Me.Close()

    End Sub
End Class
