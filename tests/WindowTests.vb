Imports System.IO
Imports O2007SBUWPro

''' <summary>The main window's dialogs and exits.</summary>
Public Class WindowTests

    ''' <summary>
    ''' Exercises the main window's modal forms for selections, import and options, along with its
    ''' exit paths, the admin tab and the check for open Office programs. Each reply is queued with
    ''' Dialogs.Reply before the click that opens the form. Dialogs runs it through the form's own
    ''' message queue, so the message boxes it raises are answered too. Results are checked in the
    ''' central database, the settings and the registry.
    ''' </summary>
    <Fact>
    Public Sub AdvancedSelectionsAppliesTicksAndSavesThemAsDefault()
        Dim w As New World()
        Using d As New Dialogs()
            Dim f = w.Start()
            ' Queued before the click, so the reply is given to the selections form when it opens
            ' modally.
            d.Reply(Sub(frm)
                  Dim b = CType(frm, BackupSelectionsFrm)
                  b.SelectNoneBtn.PerformClick()
                  ' After Select None, only the first row is ticked; the queries below expect that
                  ' row to be item 2.
                  b.bu0List.Items(0).Checked = True
                  b.ApplyButton.PerformClick()
                  ' Save As Default writes the ticks to BackupDefaultsTbl under this machine and
                  ' user.
                  b.SaveAsDefaultBtn.PerformClick()
                  b.CloseFrmBtn.PerformClick()
              End Sub)
            f.BU_AdvancedBtn.PerformClick()
        End Using
        ' Opening the dialog leaves an in-progress BackupID, which holds all 31 detail rows with
        ' only the ticked one selected.
        Dim id = World.Settings.InProgressID
        Assert.NotEqual(0, id)
        Assert.Equal({"2"}, w.Query("select BackupItemID from BackupDetailsTbl where isSelected <> 0 and BackupID = ?", id))
        Assert.Equal(31, w.Query("select BackupItemID from BackupDetailsTbl where BackupID = ?", id).Count)
        Assert.Equal({"2"}, w.Query("select BackupItemID from BackupDefaultsTbl where isSelected <> 0 and MachineID = ? and UserID = ?", World.Machine, World.User))
    End Sub

    <Fact>
    Public Sub ImportRefusesAnEmptyPathAndCataloguesAFolderHoldingASet()
        Dim w As New World()
        Dim imported = w.Folder & "/Imported"
        ' The layout is machine folder, set folder, item folder; OTHERPC differs from this
        ' machine, so the query below finds only the imported row.
        Directory.CreateDirectory(imported & "/OTHERPC/9-1152026/9-BUTemplates")
        Using d As New Dialogs()
            Dim f = w.Start()
            d.Reply(Sub(frm)
                  Dim i = CType(frm, importFrm)
                  ' With the path still empty, the first click raises the invalid-folder message.
                  i.ImportBtn.PerformClick()
                  i.BackupLocationTxt.Text = imported
                  i.ImportBtn.PerformClick()
                  i.CloseBtn.PerformClick()
              End Sub)
            f.ImportToolStripMenuItem.PerformClick()
            Assert.Contains("Invalid Backups Folder Selected. You can try selecting a different path.", d.Seen)
            Assert.Contains("The selected Backups Folder has been successfully imported.", d.Seen)
        End Using
        ' The stored path uses backslashes and points at the set folder, not the import root.
        Assert.Equal({imported & "\OTHERPC\9-1152026"}, w.Query("select BackupPath from BackupTbl where MachineID = 'OTHERPC'"))
    End Sub

    <Fact>
    Public Sub OptionsApplyRefusesARootFolderAndStoresTheScheduleAndBackupsFolder()
        Dim w As New World(registered:=True)
        Dim other = w.Folder & "\OtherBackups"
        Using d As New Dialogs()
            Dim f = w.Start()
            d.Reply(Sub(frm)
                  Dim o = CType(frm, OptionsFrm)
                  o.AutoPerformBtn.Checked = True
                  o.eTime.SelectedItem = "7"
                  o.eAMPM.SelectedItem = "PM"
                  ' A drive root is refused, and the second Apply with a subfolder is accepted.
                  o.BackupLocationTxt.Text = "C:\"
                  o.ApplyBtn.PerformClick()
                  o.BackupLocationTxt.Text = other
                  o.ApplyBtn.PerformClick()
                  o.Button1.PerformClick()
              End Sub)
            f.OptionsToolStripMenuItem.PerformClick()
            Assert.Contains("You may not use a root folder for backups.", d.Seen)
        End Using
        Assert.True(World.Settings.AutoBackup)
        ' Hour 7 with PM gives tomorrow at 19:00.
        Assert.Equal(Today.AddDays(1).AddHours(19), World.Settings.NextBackupDate)
        Assert.Equal(other, World.Settings.srvBackupPath)
    End Sub

    <Fact>
    Public Sub OptionsLaunchAtStartupWritesAndRemovesTheRunValue()
        Dim w As New World(registered:=True)
        ' Reads the Run value, or Nothing when it is absent.
        Dim runValue = Function() Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Office 2007 Settings Backup Wizard", Nothing)
        Dim written As Object = Nothing
        Using d As New Dialogs()
            Dim f = w.Start()
            d.Reply(Sub(frm)
                  Dim o = CType(frm, OptionsFrm)
                  o.RunAtBootChk.Checked = True
                  o.ApplyBtn.PerformClick()
                  ' Read between the two Apply clicks, while the form is still open, to catch the
                  ' value after it is written.
                  written = runValue()
                  o.RunAtBootChk.Checked = False
                  o.ApplyBtn.PerformClick()
                  o.Button1.PerformClick()
              End Sub)
            f.OptionsToolStripMenuItem.PerformClick()
        End Using
        Assert.NotNull(written)
        ' Unticking the box and applying removes the value.
        Assert.Null(runValue())
    End Sub

    <Fact>
    Public Sub StopScheduleAndExitTurnsAutoBackupOffAndCloses()
        Dim w As New World()
        Using d As New Dialogs()
            Dim f = w.Start()
            World.Settings.AutoBackup = True
            ' Applied so that the stop-and-exit item acts on the schedule being on.
            f.ConfigureWindowOptions()
            f.SSAXToolStripMenuItem.PerformClick()
            Assert.False(World.Settings.AutoBackup)
            ' Disposed means the form closed rather than hiding, unlike ExitBtn below.
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub AdminClientSettingsReachServerInfoAndTheServerScansItself()
        Dim w As New World(registered:=True)
        ' Set before Start, so that Start adds the administrator tab.
        World.Settings("ProductToInstall") = "0"
        ' The row is seeded with every flag at 0 and DaysToKeep 5, so the saved values below
        ' differ from the seeded ones.
        w.Query("insert into ServerInfoTbl (ServerName, ServerPath, BackupPath, DaysToKeep, EnforceSelections, EnforceSchedules, CanUnload, DailyReport) values ('SRV', ?, ?, 5, 0, 0, 0, 0)", World.AppDir, w.Backups)
        Using d As New Dialogs()
            Dim f = w.Start()
            f.TCMain.SelectedTab = f.TabAdminsitrator
            f.TCNetEditionConfig.SelectedTab = f.pageClientConfig
            f.srvEnforceSelectionsChk.Checked = True
            f.srvEnforceScheduleChk.Checked = True
            f.srvEnforceCanExitChk.Checked = False
            f.srvDaysToKeep.SelectedItem = "3"
            f.saveClientBtn.PerformClick()
            ' Ticked boxes are stored as -1, which is True as an integer, and the '|' join checks
            ' all four columns in one string.
            Assert.Equal({"-1|-1|0|3"}, w.Query("select EnforceSelections || '|' || EnforceSchedules || '|' || CanUnload || '|' || DaysToKeep from ServerInfoTbl"))
            ' These settings are changed first, so ConfigureClient must reread them from
            ' ServerInfoTbl.
            World.Settings.DaysToKeep = 7
            World.Settings.srvEnforceBackup = False
            f.ConfigureClient()
            Assert.Equal(3, World.Settings.DaysToKeep)
            Assert.True(World.Settings.srvEnforceBackup)
            Assert.True(World.Settings.srvEnforceSchedule)
            Assert.False(World.Settings.srvEnforceCanExit)
            ' After this click the grid's first row is this machine, which the scan then marks Yes
            ' in both columns.
            f.Button10.PerformClick()
            f.GridSystems.Items(0).Selected = True
            f.ScanMachineBtn.PerformClick()
            Assert.Equal({World.Machine, "Yes", "Yes"}, {f.GridSystems.Items(0).Text, f.GridSystems.Items(0).SubItems(2).Text, f.GridSystems.Items(0).SubItems(3).Text})
            Assert.False(f.ClientInstallBtn.Enabled)
        End Using
    End Sub
    <Fact>
    Public Sub ExitWithAutoBackupTellsOnceHidesToTheTrayAndDropsInProgressRows()
        Dim w As New World()
        Using d As New Dialogs()
            Dim f = w.Start()
            World.Settings.AutoBackup = True
            ' A StatusID 0 row with this machine and user, which the exit must drop.
            w.Query("insert into BackupTbl (MachineID, UserID, StatusID, BackupType, SelectAll, BackupPath) values (?, ?, 0, 0, 1, 'x')", World.Machine, World.User)
            d.Reply(Sub(frm)
                        ' Ticking this box turns ExitReminder off, so the exit notice is shown
                        ' only once.
                        CType(frm, ExitResponse).RemindAgainChk.Checked = True
                        CType(frm, ExitResponse).OK_Button.PerformClick()
                    End Sub)
            f.ExitBtn.PerformClick()
            Assert.False(World.Settings.ExitReminder)
            Assert.False(f.Visible)
            ' Hidden but not disposed, so the tray item can show the form again.
            Assert.False(f.IsDisposed)
            Assert.Empty(w.Query("select BackupID from BackupTbl where StatusID = 0"))
            f.BackupWizardToolStripMenuItem.PerformClick()
            Assert.True(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub OfficeOpenDisablesBackupUntilRetryFindsItClosed()
        Dim w As New World(registered:=True)
        ' A copy of sleep under the name POWERPNT runs for 60 seconds as an open program that the
        ' form's check detects.
        File.Copy("/bin/sleep", w.Folder & "/POWERPNT")
        ' Makes the copy executable before it is started.
        Shell("chmod +x """ & w.Folder & "/POWERPNT""", AppWinStyle.Hide, True)
        Dim office = Process.Start(w.Folder & "/POWERPNT", "60")
        Dim listed As New List(Of String)
        Dim listedAfterRetry As Integer = -1
        Dim retryEnabledAfterRetry As Boolean = True
        Try
            Using d As New Dialogs()
                Dim f = w.Start()
                Assert.False(f.BackupBtn.Enabled)
                Assert.True(f.retryBtn.Visible)
                d.Reply(Sub(frm)
                            Dim r = CType(frm, RemindOfficeOpenFrm)
                            For Each item As ListViewItem In r.oAppsList.Items
                                listed.Add(item.Text)
                            Next
                            ' The process is killed and waited for inside the reply, so the
                            ' reminder's retry finds nothing running.
                            office.Kill()
                            office.WaitForExit()
                            r.retryBtn.PerformClick()
                            listedAfterRetry = r.oAppsList.Items.Count
                            retryEnabledAfterRetry = r.retryBtn.Enabled
                            r.okBtn.PerformClick()
                        End Sub)
                O2007SBUWPro.My.MyProject.Forms.RemindOfficeOpenFrm.ShowDialog(f)
                Assert.Equal({"Microsoft PowerPoint"}, listed)
                Assert.Equal(0, listedAfterRetry)
                Assert.False(retryEnabledAfterRetry)
                ' The main form's own retry runs the check again, which re-enables backup and
                ' hides the button.
                f.retryBtn.PerformClick()
                Assert.True(f.BackupBtn.Enabled)
                Assert.False(f.retryBtn.Visible)
            End Using
        Finally
            ' Stops the process if an assertion failed while it still ran.
            If Not office.HasExited Then office.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub ServerSetupRefusesAPathThatIsNotUncAndCopiesTheCentralDatabaseWhereThereIsNone()
        Dim w As New World(registered:=True)
        ' Turns a temporary path such as /tmp/osbuw-x into \\tmp\osbuw-x.
        Dim unc = "\\" & w.Folder.TrimStart("/"c).Replace("/", "\")
        Using d As New Dialogs()
            Dim s = O2007SBUWPro.My.MyProject.Forms.SRVsetupFrm
            s.Show()
            s.srvDbPathTxt.Text = w.Folder
            ' A path without a leading \\ is refused with the UNC message, the only message this
            ' setup raises.
            s.okBtn.PerformClick()
            s.srvDbPathTxt.Text = unc
            s.srvBackupPathTxt.Text = unc & "\Backups"
            s.srvDailyReportChk.Checked = True
            s.srvEmailAddressTxt.Text = "admin@example.com"
            s.srvSMTPTxt.Text = "smtp.example.com"
            s.okBtn.PerformClick()
            Assert.Equal({"Ooops! You need to enter a UNC path (For example: '\\MachineName\..') where your database will reside. Try again."}, d.Seen)
        End Using
        ' There was no database in the folder, so setup copied one in.
        Assert.True(File.Exists(w.Folder & "/xdto.mdb"))
        Assert.Equal(unc, World.Settings.ServerPath)
        Assert.True(World.Settings.srvDailyReport)
        Assert.Equal("smtp.example.com", World.Settings.srvSMTP)
        ' Replaced with plain text, so that a second setup reveals whether it overwrites an
        ' existing database.
        File.WriteAllText(w.Folder & "/xdto.mdb", "in use")
        Using d As New Dialogs()
            Dim s = O2007SBUWPro.My.MyProject.Forms.SRVsetupFrm
            s.Show()
            s.srvDbPathTxt.Text = unc
            s.srvBackupPathTxt.Text = unc & "\Backups"
            s.okBtn.PerformClick()
            Assert.Empty(d.Seen)
        End Using
        ' The text is unchanged and no message was shown, so an existing database is kept.
        Assert.Equal("in use", File.ReadAllText(w.Folder & "/xdto.mdb"))
    End Sub
End Class
