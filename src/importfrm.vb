' Imports existing backup sets from a chosen folder into the Jet database that the settings'
' server path points to. The folder picker only fills BackupLocationTxt. ImportBtn then checks
' that path and walks three directory levels: folder\machine\set\child. A set counts when one
' child is named "obks" or starts with digits followed by "-BU". Each counted set with no row yet
' for that machine, user and path gets a BackupTbl row and a copy of the default BackupItems as
' detail rows. The main form's history view is refreshed afterwards.
Imports System.Data.OleDb

Public Class importFrm

    ''' <summary>
    ''' The dialog opens on the configured backup path, and only an OK result overwrites the text
    ''' box, so cancelling keeps the previous choice.
    ''' </summary>
    Private Sub setPathBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FBrowser As New FolderBrowserDialog
        Dim tmpArr() As String = Split(My.User.Name, "\")

        FBrowser.Description = "Please select a folder for the backup."
        FBrowser.ShowNewFolderButton = False
        FBrowser.RootFolder = Environment.SpecialFolder.Desktop
        FBrowser.SelectedPath = My.Settings.srvBackupPath

        If FBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            BackupLocationTxt.Text = FBrowser.SelectedPath
        End If

    End Sub

    Private Sub CloseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Same picker as the button handler: it starts at the settings path and fills the text box
    ''' only on OK.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim FBrowser As New FolderBrowserDialog
        Dim tmpArr() As String = Split(My.User.Name, "\")

        FBrowser.Description = "Please select a folder for the backup."
        FBrowser.ShowNewFolderButton = False
        FBrowser.RootFolder = Environment.SpecialFolder.Desktop
        FBrowser.SelectedPath = My.Settings.srvBackupPath

        If FBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            BackupLocationTxt.Text = FBrowser.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Hovering shows the open-folder icon and a hand cursor, and MouseLeave below restores both,
    ''' so the image works as a button.
    ''' </summary>
    Private Sub PictureBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover
        Cursor = Cursors.Hand
        PictureBox1.Image = My.Resources.folderopen_32
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Cursor = Cursors.Default
        PictureBox1.Image = My.Resources.folderclosed_32
    End Sub


    Private Sub ImportBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportBtn.Click
        ' An empty path is rejected before DirectoryExists is checked, and both failures show the
        ' same message and stop.
        If BackupLocationTxt.Text = "" Then
            MsgBox("Invalid Backups Folder Selected. You can try selecting a different path.", MsgBoxStyle.Information, "Error - Path Invalid.")
            Exit Sub
        End If

        If My.Computer.FileSystem.DirectoryExists(BackupLocationTxt.Text) = False Then
            MsgBox("Invalid Backups Folder Selected. You can try selecting a different path.", MsgBoxStyle.Information, "Error - Path Invalid.")
            Exit Sub
        End If

        Dim backuploc As String = My.Settings.srvBackupPath
        Dim bfolder, bdate, machid As String
        Dim bd As String
        Dim rp As Boolean
        Dim subfolder As Object
        Dim bkname As String
        Dim td As DateTime = Today
        Dim foundbkset As Boolean = False
        Dim bkinserted As Boolean = False

        Dim dbcon As OleDbConnection = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
        Dim cmdSet As New OleDbCommand
        Dim bkID As String = ""
        Dim exeSQL As String = ""
        Dim tmpArr() As String = Split(My.User.Name, "\")
        Dim rdr As OleDbDataReader

        bfolder = BackupLocationTxt.Text


        bdate = DatePart(DateInterval.Month, Today) & DatePart(DateInterval.Day, Today) & DatePart(DateInterval.Year, Today)

        ' The connection is opened before Try, so the Finally block closes it only once it opened,
        ' even if the scan or a query throws.
        Me.Cursor = Cursors.WaitCursor
        dbcon.Open()
        Try
            ' Each first-level folder name is taken as the MachineID for every set found under it.
            For Each row In My.Computer.FileSystem.GetDirectories(bfolder)
                rp = False
                machid = My.Computer.FileSystem.GetName(row)
                ' Each second-level folder is a candidate set; its creation time becomes the
                ' BackupDate stored for it.
                For Each subr In My.Computer.FileSystem.GetDirectories(bfolder & "\" & machid)
                    rp = False
                    bkname = My.Computer.FileSystem.GetName(subr)
                    td = My.Computer.FileSystem.GetDirectoryInfo(subr).CreationTime

                    ' Once rp turns True the remaining children are skipped, so one marker folder
                    ' is enough to qualify the set.
                    For Each row3 In My.Computer.FileSystem.GetDirectories(bfolder & "\" & machid & "\" & bkname, FileIO.SearchOption.SearchTopLevelOnly)
                        If rp = False Then
                            subfolder = row3
                            bd = My.Computer.FileSystem.GetName(subfolder)
                            If bd = "obks" Then
                                rp = True
                            End If
                            Dim sep As Integer = -1
                            ' InStr is 1-based and returns 0 when there is no dash, so names
                            ' without "-" never reach the Mid calls.
                            sep = InStr(bd, "-")
                            If sep > 0 Then

                                ' For "12-BUx", sep is 3, bdn is "12" and bdt is "BU", so it
                                ' qualifies; "ab-BU" fails IsNumeric and "12-BX" fails the "BU"
                                ' check.
                                Dim bdn As String = Mid(bd, 1, sep - 1)
                                Dim bdt As String = Mid(bd, sep + 1, 2)

                                If bdn <> "" Then
                                    If IsNumeric(bdn) Then
                                        If bdt = "BU" Then rp = True
                                    End If
                                End If

                            End If
                        End If
                    Next

                    ' foundbkset is set even when the set is already in the table, so the success
                    ' message appears although nothing was inserted.
                    If rp Then
                        foundbkset = True

                        cmdSet = New OleDbCommand
                        cmdSet.Connection = dbcon
                        ' A set counts as already imported when machine, user and full set path
                        ' all match, so importing the same folder again adds no duplicates.
                        exeSQL = "Select * from BackupTbl a where a.MachineID = ? and a.UserID = ? and a.BackupPath = ? "
                        cmdSet.CommandText = exeSQL
                        cmdSet.CommandType = CommandType.Text
                        ' OleDb binds "?" markers by position, so the parameters must be added in
                        ' the order of the markers; their names are ignored.
                        cmdSet.Parameters.AddWithValue("@MachineID", machid)
                        cmdSet.Parameters.AddWithValue("@UserID", tmpArr(1))
                        cmdSet.Parameters.AddWithValue("@BackupPath", bfolder & "\" & machid & "\" & bkname)

                        rdr = cmdSet.ExecuteReader

                        If rdr.HasRows Then
                            bkinserted = True
                        Else
                            bkinserted = False
                        End If

                        ' The reader is closed before the connection runs its next command,
                        ' because an open reader blocks the connection for other commands.
                        rdr.Close()
                        cmdSet.Dispose()

                        If bkinserted = False Then
                            cmdSet = New OleDbCommand
                            cmdSet.Connection = dbcon
                            ' New sets get fixed values: StatusID 1, BackupType 0, SelectAll 1 and
                            ' Restorable 1; only machine, user, path and date come from the
                            ' folder.
                            exeSQL = "insert into BackupTbl (MachineID, UserID, StatusID, BackupType, SelectAll, BackupPath, BackupDate, Restorable) Values (?, ?, 1, 0, 1, ?, ?,1)"

                            cmdSet.CommandText = exeSQL
                            cmdSet.CommandType = CommandType.Text
                            cmdSet.Parameters.AddWithValue("@MachineID", machid)
                            cmdSet.Parameters.AddWithValue("@UserID", tmpArr(1))
                            cmdSet.Parameters.AddWithValue("@BackupPath", bfolder & "\" & machid & "\" & bkname)
                            ' The creation time is stored as text formatted by the current
                            ' culture.
                            cmdSet.Parameters.AddWithValue("@BackupDate", CStr(td))
                            cmdSet.ExecuteNonQuery()
                            cmdSet.Dispose()

                            cmdSet = New OleDbCommand
                            cmdSet.Connection = dbcon
                            ' The highest BackupID for this machine and user is taken as the row
                            ' just inserted; the loop keeps the last value read.
                            exeSQL = "Select Max(BackupID) as maxID from BackupTbl a where a.MachineID = ? and a.UserID = ? "
                            cmdSet.CommandText = exeSQL
                            cmdSet.CommandType = CommandType.Text
                            cmdSet.Parameters.AddWithValue("@MachineID", machid)
                            cmdSet.Parameters.AddWithValue("@UserID", tmpArr(1))

                            rdr = cmdSet.ExecuteReader

                            If rdr.HasRows Then
                                While rdr.Read()
                                    bkID = rdr.Item("maxID")
                                End While
                            End If

                            rdr.Close()
                            cmdSet.Dispose()

                            cmdSet = New OleDbCommand
                            cmdSet.Connection = dbcon
                            ' bkID comes from the database read above, not from the user. Every
                            ' BackupItems row except option BUALL (case-insensitive) is copied with
                            ' its default isSelected, under the folder's machine like the set's row.
                            exeSQL = "insert into BackupDetailsTbl (BackupID, MachineID, UserID, BackupItemID, isSelected) select " & bkID & " as BackupID, ? as MachineID, ? as UserID, ItemID, isSelected from BackupItems where UCASE(Option) <> 'BUALL' "
                            cmdSet.CommandText = exeSQL
                            cmdSet.CommandType = CommandType.Text
                            cmdSet.Parameters.AddWithValue("@MachineID", machid)
                            cmdSet.Parameters.AddWithValue("@UserID", tmpArr(1))
                            cmdSet.ExecuteNonQuery()
                            cmdSet.Dispose()

                            cmdSet = New OleDbCommand
                            cmdSet.Connection = dbcon
                            ' Only the new set's detail row for item 31 is switched on; -1 is
                            ' Jet's True value.
                            exeSQL = "update BackupDetailsTbl set isSelected = -1 where BackupID = " & bkID & " and BackupItemID = 31"
                            cmdSet.CommandText = exeSQL
                            cmdSet.CommandType = CommandType.Text
                            cmdSet.ExecuteNonQuery()
                            cmdSet.Dispose()

                        End If

                    End If
                Next
            Next
        Finally
            ' The connection is closed whether the loop ends normally or throws; an exception
            ' still leaves this handler after the close.
            dbcon.Close()
        End Try
        Me.Cursor = Cursors.Default


        ' The history view is refreshed only when at least one qualifying set was found, otherwise
        ' the message explains the expected folder layout.
        If foundbkset Then
            mainFrm.RefreshHistoryView()
            MsgBox("The selected Backups Folder has been successfully imported.",, "Success")
        Else
            MsgBox("The selected Backups Folder did not contain any valid Backup Sets." & vbCrLf & vbCrLf & "A valid Backups Folder will contain at least one subfolder named after a MachineName, and least one subfolder below that containing a Backup Set.",, "Import Failed")
        End If
    End Sub
End Class
