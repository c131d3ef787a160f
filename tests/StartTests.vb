Imports System.IO
Imports O2007SBUWPro

''' <summary>Start, the backup history and removing a set.</summary>
Public Class StartTests

    ''' <summary>
    ''' Checks what the main form's start builds from the Backups folder and the central database:
    ''' listed sets, their restorable flag and colour, the profile path chosen by operating system,
    ''' and a set's removal. It also checks the installer's write to the program's config. Each test
    ''' builds a World first, so settings, folders and database start fresh.
    ''' </summary>
    <Fact>
    Public Sub StartListsTheSetsOfTheBackupsFolderAndAsksUnregisteredUsersToRegister()
        Dim w As New World()
        ' Made before Start, so the load finds this set on disk and lists it.
        Directory.CreateDirectory(w.Backups & "/" & World.Machine & "/7-1152026/obks")
        Using d As New Dialogs()
            Dim f = w.Start()
            ' An unregistered start shows the registration form modally; it has no message field,
            ' so Dialogs records its Name.
            Assert.Contains("registrationFrm", d.Seen)
            Assert.Equal(1, f.HistoryView.Items.Count)
            ' Column 5 holds the set's path with backslashes, even though the folder was made with
            ' forward slashes.
            Assert.Equal(w.Backups & "\" & World.Machine & "\7-1152026", f.HistoryView.Items(0).SubItems(5).Text)
            ' Column 6 is Yes while the set folder exists; see the deleted case below.
            Assert.Equal("Yes", f.HistoryView.Items(0).SubItems(6).Text)
            ' With the XP system name from World, the profile path is built under the USERPROFILE
            ' that World set.
            Assert.Equal(w.Roaming, World.Settings.FullProfilePath)
            Assert.False(f.BackupBtn.Enabled)
        End Using
        Dim other As New World()
        ' Set after the second World has reset settings and before its start, so the profile path
        ' comes from the user's ApplicationData folder instead.
        World.Settings.InstalledOS = "Microsoft Windows 7 Professional"
        Using d As New Dialogs()
            other.Start()
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft", World.Settings.FullProfilePath)
        End Using
    End Sub

    <Fact>
    Public Sub HistoryCataloguesASetOnceAndMarksASetWhoseFolderIsGoneUnrestorable()
        Dim w As New World(registered:=True)
        Dim setFolder = w.Backups & "/" & World.Machine & "/3-1152026"
        Directory.CreateDirectory(setFolder)
        Using d As New Dialogs()
            Dim f = w.Start()
            ' The load has already catalogued the set, so a second refresh must not add another
            ' row.
            f.RefreshHistoryView()
            Assert.Single(w.Query("select BackupID from BackupTbl"))
            ' Cataloguing writes 31 detail rows for the set, the same count the selections dialog
            ' writes.
            Assert.Equal(31, w.Query("select BackupItemID from BackupDetailsTbl").Count)
            Directory.Delete(setFolder)
            f.RefreshHistoryView()
            ' The set's row stays in the list but is marked unrestorable and coloured Lavender.
            Assert.Equal("No", f.HistoryView.Items(0).SubItems(6).Text)
            Assert.Equal(Drawing.Color.Lavender, f.HistoryView.Items(0).BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub HistoryListsASetFoundAfterABackupAboveItWithDatesInOneFormat()
        Dim w As New World(registered:=True)
        Using d As New Dialogs()
            Dim f = w.Start()
            f.BackupBtn.PerformClick()
            ' Waiting over a second gives the found set a later time than the backup, which puts
            ' it first in the list.
            Threading.Thread.Sleep(1100)
            Directory.CreateDirectory(w.Backups & "/" & World.Machine & "/5-1152026/obks")
            f.RefreshHistoryView()
            Assert.Equal(2, f.HistoryView.Items.Count)
            Assert.Equal(w.Backups & "\" & World.Machine & "\5-1152026", f.HistoryView.Items(0).SubItems(5).Text)
            For Each item As ListViewItem In f.HistoryView.Items
                ' Converting each date text to a Date and back leaves it unchanged only if it is
                ' already in the current culture's default format.
                Assert.Equal(CStr(CDate(item.SubItems(2).Text)), item.SubItems(2).Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub RemoveSelectedDeletesTheSetsRowsAndFolder()
        Dim w As New World(registered:=True)
        Dim setFolder = w.Backups & "/" & World.Machine & "/4-1152026"
        Directory.CreateDirectory(setFolder & "/obks")
        Using d As New Dialogs()
            Dim f = w.Start()
            f.HistoryView.Items(0).Selected = True
            f.RemoveSelectedBtn.PerformClick()
            ' The confirmation is answered with Yes or OK by Dialogs.
            Assert.Contains("Are you sure you want to remove the selected backup set?", d.Seen)
            Assert.Empty(w.Query("select BackupID from BackupTbl"))
            Assert.Empty(w.Query("select BackupID from BackupDetailsTbl"))
            ' Removal deletes the folder from disk, not only the database rows.
            Assert.False(Directory.Exists(setFolder))
            Assert.Empty(f.HistoryView.Items)
        End Using
    End Sub

    <Fact>
    Public Sub InstallerWritesTheEditionIntoTheProgramsConfig()
        Dim config = GetType(mainFrm).Assembly.Location & ".config"
        ' The config is saved here and written back in Finally, so later tests read the edition
        ' they expect.
        Dim before = File.ReadAllText(config)
        Try
            Dim host As New InstallerHost()
            host.Install("0")
            Dim doc As New Xml.XmlDocument
            doc.Load(config)
            Assert.Equal("0", doc.SelectSingleNode("//applicationSettings/O2007SBUWPro.My.MySettings/setting[@name='ProductToInstall']/value").InnerText)
        Finally
            File.WriteAllText(config, before)
        End Try
    End Sub

    ''' <summary>Plays the installer's host, which Mono's Installer.Install leaves undone.</summary>
    Private Class InstallerHost
        Inherits OSBUWInstallerClass

        ''' <summary>
        ''' Sets the context parameter that OnAfterInstall reads, then runs that step with an empty
        ''' saved state.
        ''' </summary>
        Public Overloads Sub Install(ByVal productToInstall As String)
            Context = New Configuration.Install.InstallContext()
            Context.Parameters("ProductToInstall") = productToInstall
            OnAfterInstall(New Hashtable)
        End Sub
    End Class
End Class
