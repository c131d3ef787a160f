Imports System.IO
Imports Microsoft.Win32

''' <summary>Backing up, behind the licence.</summary>
Public Class BackupTests

    ''' <summary>
    ''' Drives the main form through a manual backup, a restore of that set and a timed backup, each
    ''' in a registered World with fresh settings, folder and central database. Dialogs is created
    ''' before any click so that its timer answers the message boxes raised and keeps their text.
    ''' Results are read back from BackupTbl and from files on disk.
    ''' </summary>
    <Fact>
    Public Sub BackupExportsASelectedRegistryItemIntoTheSetsObksFolder()
        Dim w As New World(registered:=True)
        Using key = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Office\12.0\Word")
            ' The value carries this run's unique folder, so the text checked in the export can
            ' only come from this run.
            key.SetValue("UserName", "Backup Test " & w.Folder)
            ' Flushed so that the value is in the registry before the backup reads the key.
            key.Flush()
        End Using
        Using d As New Dialogs()
            Dim f = w.Start()
            f.BackupBtn.PerformClick()
            Assert.Contains("Your Office 2007 Settings Backup was successful.", d.Seen)
        End Using
        ' Single throws unless exactly one completed set exists; its BackupPath is the set folder
        ' that holds obks.
        Dim setPath = w.Query("select BackupPath from BackupTbl where StatusID = 1").Single()
        Dim obk = File.ReadAllText(setPath & "\obks\32-BUWordSettings.obk")
        Assert.Contains("[HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\Word]", obk)
        ' The doubled quotes make the expected line "UserName"="Backup Test <folder>".
        Assert.Contains("""UserName""=""Backup Test " & w.Folder & """", obk)
    End Sub
End Class

''' <summary>Restoring a set, behind the licence, and the scheduled backup.</summary>
Public Class RestoreAndScheduleTests

    <Fact>
    Public Sub RestoreOfTheSelectedSetPutsAChangedSettingsFileBack()
        Dim w As New World(registered:=True)
        Dim template = w.Roaming & "\Templates\Normal.dotm"
        Directory.CreateDirectory(w.Roaming & "\Templates")
        File.WriteAllText(template, "original")
        Using d As New Dialogs()
            Dim f = w.Start()
            f.BackupBtn.PerformClick()
            ' The file is changed only after the backup, so reading "original" afterwards shows
            ' that the restore copied it back from the set.
            File.WriteAllText(template, "changed")
            f.HistoryView.Items(0).Selected = True
            Assert.True(f.RestoreBtn.Enabled)
            f.RestoreBtn.PerformClick()
            Assert.Contains("Your Office 2007 Settings restore was successful.", d.Seen)
        End Using
        Assert.Equal("original", File.ReadAllText(template))
    End Sub

    <Fact>
    Public Sub TheTimerBacksUpAtNextBackupDateAndRollsTheDateForward()
        Dim w As New World(registered:=True)
        Using d As New Dialogs()
            Dim f = w.Start()
            ' AutoBackup is on but no schedule is set yet, so the label must read Not Configured
            ' and the timer must stay off.
            World.Settings.AutoBackup = True
            Dim culture = Threading.Thread.CurrentThread.CurrentCulture
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
            f.ConfigureWindowOptions()
            ' The culture is switched only around this one call and is restored at once.
            Threading.Thread.CurrentThread.CurrentCulture = culture
            Assert.Equal("Not Configured", f.NextBackupDateLbl.Text)
            Assert.False(f.AutoBackupTimer.Enabled)
            World.Settings.Schedule = 1
            World.Settings.SchedulePart2 = "3"
            World.Settings.SchedulePart3 = "AM"
            ' A date one second in the past makes the backup due at the timer's first tick.
            World.Settings.NextBackupDate = Now.AddSeconds(-1)
            f.ConfigureWindowOptions()
            ' This is set after the call that configures the timer, so the tick comes within 100
            ' ms.
            f.AutoBackupTimer.Interval = 100
            ' The condition holds only after a tick has backed up and moved the date past now;
            ' WaitFor gives up after ten seconds.
            World.WaitFor(Function() World.Settings.NextBackupDate > Now)
            ' Exactly one completed row, so the tick backed up once.
            Assert.Single(w.Query("select BackupID from BackupTbl where StatusID = 1"))
            ' Hour 3 with AM gives tomorrow at 03:00: today at midnight plus one day plus three
            ' hours.
            Assert.Equal(Today.AddDays(1).AddHours(3), World.Settings.NextBackupDate)
        End Using
    End Sub
End Class
