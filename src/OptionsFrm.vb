' Provides an options dialog that loads saved application settings into its controls, lets the
' user edit them, and writes them back when Apply is clicked. Load reads the per-user Run registry
' entry to set the run-at-boot checkbox, and Apply adds or removes that entry through
' addToStartUp. It stores the result in RunAtStart. Which controls are editable depends on the
' ProductRegistered and ProductToInstall settings. Both Load and Apply end by calling
' My.Settings.Save.
Option Explicit On
Imports System.IO

Public Class OptionsFrm

    ''' <summary>
    ''' Keeps the time and AM/PM pickers usable only while automatic backup is checked. Load also
    ''' sets them directly, so they match even before this event fires.
    ''' </summary>
    Private Sub AutoPerformBtn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoPerformBtn.CheckedChanged
        If AutoPerformBtn.Checked = True Then
            eTime.Enabled = True
            eAMPM.Enabled = True
        Else
            eTime.Enabled = False
            eAMPM.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reports whether a Run value with the wizard's title exists for the current user. Any
    ''' exception while reading counts as not found.
    ''' </summary>
    Function IsInStartUp() As Boolean
        Dim startupFound As Boolean = False
        Dim titleText As String = "Office 2007 Settings Backup Wizard"
        Dim wshRootPath As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        Try
            Dim getKey As String
            ' With Nothing as the default, a missing key or a missing value both come back as
            ' Nothing, so either case gives False.
            getKey = My.Computer.Registry.GetValue(wshRootPath, titleText, Nothing)
            If getKey <> Nothing Then
                startupFound = True
            Else
                startupFound = False
            End If

        Catch ex As Exception
            startupFound = False
        End Try
        Return startupFound
    End Function

    ''' <summary>
    ''' Adds or removes the Run entry for this user. It returns False when an exception is thrown
    ''' or StdRegProv reports that the value was not deleted.
    ''' </summary>
    Function addToStartUp(ByVal yourChoice As Boolean) As Boolean
        ' The result stays False only when an exception is thrown or the delete call returns a
        ' non-zero code.
        Dim ReturnValue As Boolean = False

        Dim titleText As String = "Office 2007 Settings Backup Wizard"
        ' The quotes keep the whole path one command when the install folder contains spaces.
        Dim exePath As String = Chr(34) & My.Application.Info.DirectoryPath & "\Office 2007 Settings Backup Wizard Pro.exe" & Chr(34)
        Dim strKeyPath As String
        Dim wshRootPath As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        strKeyPath = "Software\Microsoft\Windows\CurrentVersion\Run"
        ' Read once before any change. Adding is skipped if a value already exists, and deleting
        ' is skipped if none exists.
        Dim testStr As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Office 2007 Settings Backup Wizard", Nothing)
        Dim oReg As Object
        Dim iReturn As Integer

        Try
            If yourChoice Then
                If testStr = Nothing Then
                    My.Computer.Registry.SetValue(wshRootPath, titleText, exePath)
                End If
            Else
                If testStr <> Nothing Then
                    oReg = CreateObject("WbemScripting.SWbemObject")
                    oReg = GetObject("winmgmts://./root/default:StdRegProv")
                    ' The delete goes through WMI's StdRegProv with a key path relative to the
                    ' hive, rather than through the full path used for the write.
                    iReturn = oReg.DeleteValue(&H80000001, strKeyPath, titleText)
                End If
            End If
            ' iReturn is only set by the delete, so an add, or a call that changes nothing, leaves
            ' it 0 and returns True.
            ReturnValue = (iReturn = 0)
        Catch ex As Exception
            ReturnValue = False
        End Try
        Return ReturnValue
    End Function
    Private Sub OptionsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        eTime.Enabled = False
        eAMPM.Enabled = False

        If My.Settings.AutoBackup = True Then
            AutoPerformBtn.Checked = True
            eTime.Enabled = True
            eAMPM.Enabled = True
        Else
            ' With auto backup off, the next backup time is reset to 01:00:00 today.
            Dim todayTime As String = Today & " 01:00:00"
            My.Settings.NextBackupDate = todayTime
            AutoPerformBtn.Checked = False
        End If
        eTime.SelectedItem = My.Settings.SchedulePart2
        eAMPM.SelectedItem = My.Settings.SchedulePart3
        DaysToKeepCmb.SelectedItem = My.Settings.DaysToKeep.ToString

        BackupLocationTxt.Text = My.Settings.srvBackupPath

        ' An unregistered product locks every editable setting, including Apply. ProductToInstall
        ' = 1 keeps Apply so run-at-boot and the fallback action can still be changed.
        If My.Settings.ProductRegistered = False Then
            BackupLocationTxt.Enabled = False
            setPathBtn.Enabled = False
            ApplyBtn.Enabled = False
            AutoPerformBtn.Enabled = False
        ElseIf My.Settings.ProductToInstall = 1 Then
            BackupLocationTxt.Enabled = False
            setPathBtn.Enabled = False
            ApplyBtn.Enabled = True
            AutoPerformBtn.Enabled = False
        Else
            BackupLocationTxt.Enabled = True
            setPathBtn.Enabled = True
            ApplyBtn.Enabled = True
            AutoPerformBtn.Enabled = True
        End If
        ' RunAtStart is synced to the real registry state, not trusted from the saved settings.
        If IsInStartUp() Then
            RunAtBootChk.Checked = True
            My.Settings.RunAtStart = True
        Else
            RunAtBootChk.Checked = False
            My.Settings.RunAtStart = False
        End If

        ' The numbers must map to the exact combo texts that ApplyBtn_Click maps back. Any other
        ' stored value leaves the selection unchanged.
        Select Case My.Settings.autoAction
            Case 0
                autoActionCmb.SelectedItem = "Try again in 1 hour"
            Case 1
                autoActionCmb.SelectedItem = "Cancel the backup for today"
            Case 2
                autoActionCmb.SelectedItem = "Notify Me"
        End Select

        My.Settings.Save()
    End Sub

    Private Sub ApplyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyBtn.Click
        ' ProductToInstall = 1 skips schedule, retention and path, matching the controls Load
        ' disables.
        If My.Settings.ProductToInstall = 1 Then

        Else

            If AutoPerformBtn.Checked = True Then
                My.Settings.AutoBackup = True
                My.Settings.Schedule = 1
                ' An empty selection is Nothing, which compares equal to "" in VB, so it shows the
                ' message.
                If eTime.SelectedItem <> "" Then
                    My.Settings.SchedulePart2 = eTime.Text
                Else
                    MsgBox("You must have a value selected for Time.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If eAMPM.SelectedItem <> "" Then
                    My.Settings.SchedulePart3 = eAMPM.Text
                Else
                    MsgBox("You must have a value selected for AMPM.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Dim sDate As Date
                ' The next run is always tomorrow. For example, time "7" and "PM" build tomorrow's
                ' date plus " 7:00:00 PM", which is then converted to a Date.
                sDate = DateAdd(DateInterval.Day, 1, Today) & " " & eTime.Text & ":00:00 " & eAMPM.Text
                My.Settings.NextBackupDate = sDate
                ' The main form's menu item is enabled once a schedule is set.
                mainFrm.SSAXToolStripMenuItem.Enabled = True
            Else
                My.Settings.AutoBackup = False
                If mainFrm.Visible = False Then
                    mainFrm.Visible = True
                    mainFrm.Show()
                End If

            End If

            ' Multiplying by 1 turns the selected text into a number, so "30" is stored as 30.
            My.Settings.DaysToKeep = DaysToKeepCmb.SelectedItem.ToString * 1
            ' Paths shorter than four characters are rejected: "C:\" (3) fails, "D:\B" (4) passes.
            ' Exiting here also skips the run-at-boot update, the fallback action and Save.
            If Len(BackupLocationTxt.Text) < 4 Then
                MsgBox("You may not use a root folder for backups.", MsgBoxStyle.Exclamation, "Path Selection Error")
                Exit Sub
            Else
                My.Settings.srvBackupPath = BackupLocationTxt.Text
            End If
        End If

        ' RunAtStart follows the Run key, so a failed change leaves it as it was.
        If RunAtBootChk.Checked = True Then
            My.Settings.RunAtStart = addToStartUp(True)
        Else
            ' A successful delete returns True, so RunAtStart becomes False.
            My.Settings.RunAtStart = Not addToStartUp(False)
        End If

        Select Case autoActionCmb.SelectedItem
            Case "Try again in 1 hour"
                My.Settings.autoAction = 0
            Case "Cancel the backup for today"
                My.Settings.autoAction = 1
            Case "Notify Me"
                My.Settings.autoAction = 2
        End Select

        My.Settings.Save()
    End Sub


    Private Sub setPathBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setPathBtn.Click

        Dim splitString() As String

        Dim fdlgFolder As New FolderBrowserDialog
        Dim dlgResult As DialogResult
        splitString = Split(My.User.Name, "\")


        fdlgFolder.Description = "Please select a folder for the backup."
        fdlgFolder.ShowNewFolderButton = False
        ' The browser is rooted at the desktop and opens on the saved path. Cancelling leaves the
        ' text box unchanged.
        fdlgFolder.RootFolder = Environment.SpecialFolder.Desktop
        fdlgFolder.SelectedPath = My.Settings.srvBackupPath
        dlgResult = fdlgFolder.ShowDialog

        If dlgResult = DialogResult.OK Then
            BackupLocationTxt.Text = fdlgFolder.SelectedPath
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub autoActionCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoActionCmb.SelectedIndexChanged

    End Sub
End Class
