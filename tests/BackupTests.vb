Imports System.IO
Imports Microsoft.Win32

''' <summary>Backing up (job 3), behind the licence.</summary>
Public Class BackupTests

    <Fact>
    Public Sub BackupExportsASelectedRegistryItemIntoTheSetsObksFolder()
        Dim w As New World(registered:=True)
        Using key = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Office\12.0\Word")
            key.SetValue("UserName", "Backup Test " & w.Folder)
            key.Flush()
        End Using
        Using d As New Dialogs()
            Dim f = w.Start()
            f.BackupBtn.PerformClick()
            Assert.Contains("Your Office 2007 Settings Backup was successful.", d.Seen)
        End Using
        Dim setPath = w.Query("select BackupPath from BackupTbl where StatusID = 1").Single()
        Dim obk = File.ReadAllText(setPath & "\obks\32-BUWordSettings.obk")
        Assert.Contains("[HKEY_CURRENT_USER\Software\Microsoft\Office\12.0\Word]", obk)
        Assert.Contains("""UserName""=""Backup Test " & w.Folder & """", obk)
    End Sub
End Class
