Imports System.Data.OleDb

Partial Public Class mainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A selected set can be removed; it can be restored while it is restorable, within what
    ''' ConfigureWindowOptions allows (registered, Office found).
    ''' </summary>
    Private Sub HistoryView_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HistoryView.SelectedIndexChanged, HistoryView.ItemSelectionChanged
        ' The remove button needs only some selection. Restore needs all three conditions, and
        ' AndAlso stops at the first false one; restorableID is checked first, so it runs on every
        ' selection change.
        RemoveSelectedBtn.Enabled = HistoryView.SelectedItems.Count > 0
        RestoreBtn.Enabled = restorableID() <> 0 AndAlso My.Settings.ProductRegistered AndAlso My.Settings.hasApp0
    End Sub

    Private Sub RestoreBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RestoreBtn.Click
        PerformXPRestore()
    End Sub

    Private Sub BU_AdvancedBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BU_AdvancedBtn.Click
        BackupSelectionsFrm.ShowDialog(Me)
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportToolStripMenuItem.Click
        importFrm.ShowDialog(Me)
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptionsToolStripMenuItem.Click, OptionsToolStripMenuItem1.Click
        ' OptionsFrm is modal, so ConfigureWindowOptions runs only after it closes. This lets the
        ' window's controls pick up whatever was changed there.
        OptionsFrm.ShowDialog(Me)
        ConfigureWindowOptions()
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RegisterToolStripMenuItem.Click
        registrationFrm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The splash screen serves as the about box; made without a control box, it gets one here so
    ''' that it can be closed.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        SplashScreen1.ControlBox = True
        SplashScreen1.ShowDialog(Me)
    End Sub

    Private Sub DocumentationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DocumentationToolStripMenuItem.Click
        OpenHelp(IsMyHelpFileOpen)
    End Sub

    ''' <summary>
    ''' Closes the window; with AutoBackup on, mainFrm_FormClosing hides it to the tray, which
    ''' ExitResponse tells the user of until its box is ticked.
    ''' </summary>
    Private Sub ExitBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitBtn.Click, CloseToolStripMenuItem.Click
        ' Only when both settings are on does the reminder appear. Save writes the cleared
        ' ExitReminder straight away rather than leaving it only in memory.
        If My.Settings.AutoBackup And My.Settings.ExitReminder Then
            ExitResponse.ShowDialog(Me)
            If ExitResponse.RemindAgainChk.Checked Then
                My.Settings.ExitReminder = False
                My.Settings.Save()
            End If
        End If
        Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' ForceClose has to be set before Close, because Close raises FormClosing during the call.
        ' ExitBtn_Click calls Close without setting it.
        ForceClose = True
        Close()
    End Sub

    Private Sub BackupWizardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackupWizardToolStripMenuItem.Click
        ' All three steps are needed: Show undoes a hide to the tray, setting Normal undoes a
        ' minimize, and Activate brings the window to the front.
        Show()
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    Private Sub SSAXToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SSAXToolStripMenuItem.Click
        ' AutoBackup is cleared and saved before the forced close, so the stored setting is off
        ' once the process ends.
        My.Settings.AutoBackup = False
        My.Settings.Save()
        ForceClose = True
        Close()
    End Sub

    Private Sub retryBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles retryBtn.Click
        ' The Boolean from TestOpenPrograms is ignored here. ConfigureWindowOptions runs after it,
        ' so the window is reconfigured once the check has been made.
        TestOpenPrograms()
        ConfigureWindowOptions()
    End Sub

    Private Sub DevTestBackupBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DevTestBackupBtn.Click
        ' With a date ten seconds ahead, the first AutoBackupTimer tick after that passes the date
        ' check in AutoBackupTimer_Tick. Unlike that handler, this one does not call Save.
        My.Settings.NextBackupDate = DateAdd(DateInterval.Second, 10, Now)
        NextBackupDateLbl.Text = My.Settings.NextBackupDate
        AutoBackupTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Once NextBackupDate has come: with Office open, does what autoAction says (0 try again in
    ''' an hour, 1 cancel the backup for today, 2 notify); otherwise backs up and rolls the date on.
    ''' </summary>
    Private Sub AutoBackupTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles AutoBackupTimer.Tick
        ' Each tick before the date returns at once, so the timer's Interval sets how often this
        ' is checked. For a date of 10:00, a tick at 9:59:50 exits and one at 10:00:05 goes on.
        If Now < My.Settings.NextBackupDate Then Exit Sub
        If TestOpenPrograms() Then
            ' An autoAction outside 0 to 2 matches no Case, so the date is left as it is and every
            ' later tick tries again.
            Select Case My.Settings.autoAction
                Case 0
                    ' A tick at 14:20 moves the date to 15:20. It is saved and the label is
                    ' updated.
                    My.Settings.NextBackupDate = DateAdd(DateInterval.Hour, 1, Now)
                    My.Settings.Save()
                    NextBackupDateLbl.Text = My.Settings.NextBackupDate
                Case 1
                    RollAutoBackupForward()
                Case 2
                    ' 10000 is the balloon timeout in milliseconds.
                    NotifyIcon1.ShowBalloonTip(10000, "Office 2007 Settings Backup", "Your scheduled backup did not run because Microsoft Office applications are open.", ToolTipIcon.Warning)
                    RollAutoBackupForward()
            End Select
        Else
            ' The date rolls forward only after PerformBackup returns. If it throws,
            ' RollAutoBackupForward is not reached.
            PerformBackup()
            RollAutoBackupForward()
        End If
    End Sub

    Private Sub srvDailyReportChk_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles srvDailyReportChk.CheckedChanged
        ' The four mail controls follow the checkbox. saveOtherSettingsBtn_Click requires both
        ' text boxes to be filled while it is checked.
        srvSMTPLbl.Enabled = srvDailyReportChk.Checked
        srvSMTPTxt.Enabled = srvDailyReportChk.Checked
        srvEmailAddressLbl.Enabled = srvDailyReportChk.Checked
        srvEmailAddressTxt.Enabled = srvDailyReportChk.Checked
    End Sub

    ''' <summary>Writes the given columns of ServerInfoTbl, where ConfigureClient reads them.</summary>
    Private Sub UpdateServerInfo(ByVal sqlStr As String, ByVal ParamArray values() As Object)
        ' xdto.mdb must sit directly in the ServerPath folder, opened through the Jet 4.0
        ' provider.
        Dim dbConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
        Dim dbCmd As New OleDbCommand
        dbConn.Open()
        dbCmd.Connection = dbConn
        dbCmd.CommandText = sqlStr
        dbCmd.CommandType = CommandType.Text
        ' OleDb binds by position and ignores the "?" names, so values must come in the order of
        ' the placeholders in sqlStr. For example, saveClientBtn_Click passes four values for four
        ' placeholders.
        For Each v As Object In values
            dbCmd.Parameters.AddWithValue("?", v)
        Next
        ' Neither caller's SQL has a WHERE clause, so every row of ServerInfoTbl gets these
        ' values.
        dbCmd.ExecuteNonQuery()
        dbCmd.Dispose()
        dbConn.Close()
    End Sub

    Private Sub saveClientBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles saveClientBtn.Click
        My.Settings.srvEnforceBackup = srvEnforceSelectionsChk.Checked
        My.Settings.srvEnforceSchedule = srvEnforceScheduleChk.Checked
        My.Settings.srvEnforceCanExit = srvEnforceCanExitChk.Checked
        ' Multiplying by 1 turns the selected item into a number. If nothing is selected,
        ' DaysToKeep keeps its earlier value, and that value is still sent to the server.
        If srvDaysToKeep.SelectedItem IsNot Nothing Then My.Settings.DaysToKeep = srvDaysToKeep.SelectedItem * 1
        My.Settings.Save()
        ' CInt(True) is -1 and CInt(False) is 0, which matches how Access stores Yes/No fields.
        UpdateServerInfo("update ServerInfoTbl set EnforceSelections = ?, EnforceSchedules = ?, CanUnload = ?, DaysToKeep = ?", CInt(My.Settings.srvEnforceBackup), CInt(My.Settings.srvEnforceSchedule), CInt(My.Settings.srvEnforceCanExit), My.Settings.DaysToKeep)
    End Sub

    Private Sub saveOtherSettingsBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles saveOtherSettingsBtn.Click
        If srvDailyReportChk.Checked Then
            ' If either box is empty, the method exits before anything is stored, including the
            ' checkbox state.
            If srvEmailAddressTxt.Text = "" Or srvSMTPTxt.Text = "" Then
                MsgBox("Ooops! We're going to need an email address and SMTP address in order to send daily reports.", MsgBoxStyle.Information, "Ooops, that won't work!")
                Exit Sub
            End If
            My.Settings.srvEmailAddress = srvEmailAddressTxt.Text
            My.Settings.srvSMTP = srvSMTPTxt.Text
        Else
            ' With reports off, both mail settings are blanked, and the blanks are also written to
            ' the server.
            My.Settings.srvEmailAddress = ""
            My.Settings.srvSMTP = ""
        End If
        My.Settings.srvDailyReport = srvDailyReportChk.Checked
        My.Settings.Save()
        ' The values follow the placeholder order: DailyReport, then SMTP, then EmailAddress.
        UpdateServerInfo("update ServerInfoTbl set DailyReport = ?, SMTP = ?, EmailAddress = ?", CInt(My.Settings.srvDailyReport), My.Settings.srvSMTP, My.Settings.srvEmailAddress)
    End Sub

    ''' <summary>Lists this server and the machines the central database knows, with their addresses.</summary>
    Private Sub Button10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button10.Click
        ' This computer goes first. The case-insensitive Exists check keeps "PC1" and "pc1" as one
        ' row, keeping whichever spelling came first.
        Dim machines As New List(Of String) From {My.Computer.Name}
        Dim dbConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
        Dim dbCmd As New OleDbCommand
        dbConn.Open()
        dbCmd.Connection = dbConn
        dbCmd.CommandText = "select distinct MachineID from BackupTbl"
        dbCmd.CommandType = CommandType.Text
        Dim dr As OleDbDataReader = dbCmd.ExecuteReader
        Do While dr.Read()
            If Not machines.Exists(Function(m) String.Compare(m, dr("MachineID").ToString, True) = 0) Then machines.Add(dr("MachineID").ToString)
        Loop
        dr.Close()
        dbConn.Close()
        GridSystems.Items.Clear()
        For Each machine As String In machines
            ' The four blank cells (indexes 2 to 5) are filled by ScanMachineBtn_Click: reachable,
            ' installed, version, running.
            GridSystems.Items.Add(New ListViewItem(New String() {machine, registrationFrm.GrabIPbyName(machine), "", "", "", ""}))
        Next
    End Sub

    Private Sub GridSystems_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GridSystems.SelectedIndexChanged, GridSystems.ItemSelectionChanged
        ScanMachineBtn.Enabled = GridSystems.SelectedItems.Count > 0
        ' AndAlso keeps SelectedItems(0) from being read with no selection. An unscanned row has
        ' blank cells, so install stays disabled until a scan reports reachable "Yes" and
        ' installed "No".
        ClientInstallBtn.Enabled = GridSystems.SelectedItems.Count > 0 AndAlso GridSystems.SelectedItems(0).SubItems(2).Text = "Yes" AndAlso GridSystems.SelectedItems(0).SubItems(3).Text = "No"
    End Sub

    ''' <summary>
    ''' Asks the selected machine through WMI whether the program is in its folder there, which
    ''' version, and whether it runs.
    ''' </summary>
    Private Sub ScanMachineBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ScanMachineBtn.Click
        ' ScanMachineBtn is enabled only while a row is selected, so SelectedItems(0) exists.
        Dim machine As ListViewItem = GridSystems.SelectedItems(0)
        Dim exeName As String = "Office 2007 Settings Backup Wizard Pro.exe"
        Try
            Dim objWMI As Object = CreateObject("WbemScripting.SWbemLocator").ConnectServer(machine.Text, "root\cimv2")
            ' A successful connect marks the machine reachable. The other cells are reset so
            ' results from an earlier scan don't linger, then the queries below overwrite them if
            ' they match.
            machine.SubItems(2).Text = "Yes"
            machine.SubItems(3).Text = "No"
            machine.SubItems(4).Text = ""
            machine.SubItems(5).Text = "No"
            ' WQL string literals need doubled backslashes, so C:\A\b.exe becomes C:\\A\\b.exe.
            ' The path is this program's own folder on this machine, so a match needs the same
            ' folder on the remote one.
            For Each objFile As Object In objWMI.ExecQuery("SELECT * FROM CIM_DataFile WHERE Name = '" & Replace(My.Application.Info.DirectoryPath & "\" & exeName, "\", "\\") & "'")
                machine.SubItems(3).Text = "Yes"
                machine.SubItems(4).Text = objFile.Version
            Next
            ' Any matching process sets "Yes"; how many there are makes no difference.
            For Each objProcess As Object In objWMI.ExecQuery("SELECT * FROM Win32_Process WHERE Name = '" & exeName & "'")
                machine.SubItems(5).Text = "Yes"
            Next
        Catch ex As Exception
            ' This also catches failures after the connect. In that case, cells 3 to 5 may still
            ' hold values set earlier in this scan.
            machine.SubItems(2).Text = "No"
            MsgBox("Unable to scan " & machine.Text & ": " & ex.Message, MsgBoxStyle.Exclamation, "Scan Machine")
        End Try
        ' Changing cell text raises no selection event, so the handler is called directly to
        ' re-evaluate ClientInstallBtn.
        GridSystems_SelectedIndexChanged(GridSystems, EventArgs.Empty)
    End Sub

    ''' <summary>Starts the program on the selected machine with the client install switches.</summary>
    Private Sub ClientInstallBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClientInstallBtn.Click
        Dim machine As ListViewItem = GridSystems.SelectedItems(0)
        Dim processId As Integer
        Try
            Dim objWMI As Object = CreateObject("WbemScripting.SWbemLocator").ConnectServer(machine.Text, "root\cimv2")
            ' Win32_Process.Create returns 0 on success and fills processId by reference. The exe
            ' path and the dbpath and bupath switches are quoted so paths with spaces stay whole.
            Dim result As Integer = objWMI.Get("Win32_Process").Create("""" & My.Application.Info.DirectoryPath & "\Office 2007 Settings Backup Wizard Pro.exe"" /prod=1 ""/dbpath=" & My.Settings.ServerPath & """ ""/bupath=" & My.Settings.srvBackupPath & """ /regcode=" & My.Settings.RegistrationCode, Nothing, Nothing, processId)
            If result = 0 Then
                ' On success, the row is marked installed and running without a rescan.
                machine.SubItems(3).Text = "Yes"
                machine.SubItems(5).Text = "Yes"
            Else
                MsgBox("The client could not be started on " & machine.Text & ". (" & result & ")", MsgBoxStyle.Exclamation, "Install Client")
            End If
        Catch ex As Exception
            MsgBox("Unable to install the client on " & machine.Text & ": " & ex.Message, MsgBoxStyle.Exclamation, "Install Client")
        End Try
        ' After a success, cell 3 reads "Yes", so this call disables ClientInstallBtn.
        GridSystems_SelectedIndexChanged(GridSystems, EventArgs.Empty)
    End Sub

End Class
