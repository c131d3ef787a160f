' Prepares the per-user selection record for a new backup when the form loads, then calls
' LoadTheLists to fill the controls. It checks the configured backup folder and ensures a
' per-machine subfolder exists. If no in-progress backup ID is saved, it inserts a BackupTbl row,
' reads back its BackupID, and stores that ID in settings. It then seeds BackupDetailsTbl from the
' user's saved defaults, or from BackupItems when the user has none. One OleDb connection is
' shared by a fresh command for each statement.
Imports System.Data.OleDb

Partial Public Class BackupSelectionsFrm
    Inherits System.Windows.Forms.Form

    Private Sub BackupSelectionsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MachineID As String = My.Computer.Name
        Dim arrUserID As Object
        arrUserID = Split(My.User.Name, "\")
        ' Takes the part after the first backslash of the Windows user name, so the name must
        ' contain a backslash or this index fails.
        Dim strUserID As String = CStr(arrUserID(1))
        ' Zero means no backup is in progress and a new record must be built; any other value
        ' skips record creation entirely.
        Dim curBackupID As Integer = My.Settings.InProgressID

        Dim backupPath As String = ""
        Dim backupDir As String = ""
        ' Month, day and year are joined without zero padding, e.g. month 7 and day 4 give "74"
        ' followed by the four-digit year.
        Dim YearDayString As String = CStr(DatePart(DateInterval.Month, Today)) & CStr(DatePart(DateInterval.Day, Today)) & CStr(DatePart(DateInterval.Year, Today))

        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
        Dim cmd As New OleDb.OleDbCommand

        'Open DB connection
        cn.Open()

        cmd = New OleDbCommand
        cmd.Connection = cn

        backupDir = My.Settings.srvBackupPath
        ' A missing root folder aborts the load, closing the connection and skipping LoadTheLists.
        If Not My.Computer.FileSystem.DirectoryExists(backupDir) Then
            MsgBox("The backup directory does not exist. Please use Tools|Options to set a valid backups folder.", MsgBoxStyle.Information, "Error: Backups Location does not exist.")
            Me.Cursor = Cursors.Default
            cn.Close()
            Exit Sub
        Else
            backupPath = backupDir
            ' Backups are grouped in a subfolder named after this computer, created on first use.
            backupDir = backupDir & "\" & MachineID
            If Not My.Computer.FileSystem.DirectoryExists(backupDir) Then
                My.Computer.FileSystem.CreateDirectory(backupDir)
            End If
        End If

        Select Case curBackupID
            Case 0 'Not a previous selection not an existing record
                'Build the first backup record
                Dim sSQL As String = "insert into BackupTbl (MachineID, UserID, StatusID, BackupType, SelectAll, BackupPath) Values (?, ?, 0, 0, 1, ?)"

                cmd.CommandText = sSQL
                cmd.CommandType = CommandType.Text
                ' OleDb binds "?" markers by position, so these must be added in the same order as
                ' the markers in the SQL.
                cmd.Parameters.AddWithValue("?", MachineID)
                cmd.Parameters.AddWithValue("?", strUserID)
                cmd.Parameters.AddWithValue("?", backupDir)

                cmd.ExecuteNonQuery()
                cmd.Dispose()

                cmd = New OleDbCommand
                cmd.Connection = cn

                'Get In-Progress BackupID
                sSQL = "Select a.* from BackupTbl a where a.MachineID = ? and a.UserID = ? and a.StatusID = 0"

                cmd.CommandText = sSQL
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("?", MachineID)
                cmd.Parameters.AddWithValue("?", strUserID)

                Dim rsInProg As OleDbDataReader = cmd.ExecuteReader

                If rsInProg.HasRows Then
                    ' Every matching in-progress row overwrites the saved ID, so the last one read
                    ' wins; with no rows curBackupID stays 0.
                    Do While rsInProg.Read()
                        My.Settings.InProgressID = rsInProg!BackupID
                        My.Settings.Save()
                        curBackupID = My.Settings.InProgressID
                    Loop
                End If

                rsInProg.Close()
                cmd.Dispose()

                cmd = New OleDbCommand
                cmd.Connection = cn

                'Set file path to include the BackupID
                sSQL = "update BackupTbl set BackupPath = ? where BackupID = " & curBackupID

                cmd.CommandText = sSQL
                cmd.CommandType = CommandType.Text
                ' With BackupID 15 the path becomes the machine folder plus "\15-" and the date
                ' string.
                cmd.Parameters.AddWithValue("?", backupDir & "\" & curBackupID & "-" & YearDayString)

                cmd.ExecuteNonQuery()
                cmd.Dispose()

                cmd = New OleDbCommand
                cmd.Connection = cn

                'check for users custom backup details
                sSQL = "select * from BackupDefaultsTbl a where a.MachineID = ? and a.userID = ? "

                cmd.CommandText = sSQL
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("?", MachineID)
                cmd.Parameters.AddWithValue("?", strUserID)

                rsInProg = cmd.ExecuteReader

                Dim hasCustomBu As Boolean = False

                ' Only the existence of a defaults row matters here; the rows are copied by the
                ' insert below.
                If rsInProg.HasRows Then
                    hasCustomBu = True
                End If

                rsInProg.Close()
                cmd.Dispose()

                'If User has custom backup details stored previously from last backup then
                'store the selected items based on those previous selections
                If hasCustomBu = True Then
                    cmd = New OleDbCommand
                    cmd.Connection = cn
                    'This line actually stores the default settings from previous backup user selections
                    sSQL = "insert into BackupDetailsTbl (BackupID, MachineID, UserID, BackupItemID, isSelected) " _
                         & "select " & curBackupID & " as BackupID, ? as MachineID, ? as UserID, a.BackupItemID, a.isSelected " _
                         & "from BackupDefaultsTbl a " _
                         & "where a.MachineID = ? and a.UserID = ? "

                    cmd.CommandText = sSQL
                    cmd.CommandType = CommandType.Text
                    cmd.Parameters.AddWithValue("?", MachineID)
                    cmd.Parameters.AddWithValue("?", strUserID)
                    cmd.Parameters.AddWithValue("?", MachineID)
                    cmd.Parameters.AddWithValue("?", strUserID)

                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                Else 'Otherwise store the default selections here
                    cmd = New OleDbCommand
                    cmd.Connection = cn
                    'This line actually stores the default settings
                    sSQL = "insert into BackupDetailsTbl (BackupID, MachineID, UserID, BackupItemID, isSelected) " _
                         & "select " & curBackupID & " as BackupID, ? as MachineID, ? as UserID, ItemID, isSelected " _
                         & "from BackupItems where UCASE(Option) <> 'BUALL' "

                    cmd.CommandText = sSQL
                    cmd.CommandType = CommandType.Text
                    cmd.Parameters.AddWithValue("?", MachineID)
                    cmd.Parameters.AddWithValue("?", strUserID)

                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End If
        End Select

        ' The connection is closed before LoadTheLists runs, even when no backup record was built.
        cn.Close()

        'Set control most recent selections for each topic
        LoadTheLists()

    End Sub

End Class
