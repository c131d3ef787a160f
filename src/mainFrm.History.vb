' Keeps the backup history in the xdto.mdb Jet database in step with the server backup share, then
' shows that history in HistoryView. Each top-level folder on the share is taken as a machine ID,
' and each of its subfolders as one backup. A subfolder with no BackupTbl row for this machine,
' user and path gets a new row plus a set of BackupDetailsTbl rows tied to it. One connection is
' opened before the scan, shared by every command, and closed after the list is filled. Each
' listed row's status, type and restorability are turned into display text and a background
' colour.
Imports System.Data.OleDb

Partial Public Class mainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records any backup folders on the server share that BackupTbl does not yet hold for the
    ''' current user, then rebuilds HistoryView from BackupTbl. Returns True once it is rebuilt.
    ''' </summary>
    Public Function RefreshHistoryView() As Boolean

        'For workstations show only the backups they have made

        Dim srvBackupFolder As String = My.Settings.srvBackupPath
        Dim machineBackupFolders As String
        Dim machineFolders As String
        Dim dirDate As String
        Dim backupDate As Date = Today
        Dim CreateDate As String
        Dim machineID As String
        Dim UserID As String
        Dim BackupID As String
        Dim srvBackupID As String
        Dim backupPath As String
        Dim backupType As String
        Dim btnType As String
        Dim backupStatusID As String
        Dim backupStatus As Object
        Dim restorable As Integer

        Dim dateCreated As String
        Dim lstItem As ListViewItem

        Dim cnn As OleDbConnection
        Dim oleDbInsertCmd As OleDbCommand, cmd As OleDbCommand
        ' The same database file under ServerPath serves both the folder scan and the history
        ' listing.
        cnn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
            My.Settings.ServerPath & _
            "\xdto.mdb;Persist Security Info=True")
        oleDbInsertCmd = New OleDbCommand
        srvBackupID = ""
        Dim sqlString As String = ""
        ' My.User.Name must contain a backslash, so that "DOMAIN\name" gives userNames(1) =
        ' "name"; without one, userNames(1) raises IndexOutOfRangeException wherever it is read.
        Dim userNames() As String = Split(My.User.Name, "\", -1, CompareMethod.Binary)
        Dim exists As Boolean = False
        Dim reader As OleDbDataReader
        ' Used only when the listing is filtered to this machine, so rows match only where a share
        ' folder name equals the computer name.
        Dim machineName = My.Computer.Name
        machineFolders = srvBackupFolder

        CreateDate = DatePart(DateInterval.Month, Today, FirstDayOfWeek.Sunday,
                        FirstWeekOfYear.Jan1) & _
                        DatePart(DateInterval.Day, Today, FirstDayOfWeek.Sunday,
                        FirstWeekOfYear.Jan1) & _
                        DatePart(DateInterval.Year, Today, FirstDayOfWeek.Sunday,
                        FirstWeekOfYear.Jan1)

        'First clear the current ListView to make sure all are refreshed if latest is selected
        HistoryView.Items.Clear()

        ' Opened once here so every command in both loops and the final listing can reuse it.
        cnn.Open()

        ' Folder names are used as stored values: the first-level name becomes MachineID, and the
        ' full machine\subfolder path becomes BackupPath.
        For Each conFolder As Object In My.Computer.FileSystem.GetDirectories(machineFolders,
            FileIO.SearchOption.SearchTopLevelOnly)
            machineBackupFolders = My.Computer.FileSystem.GetName(conFolder)

            For Each dateDirs As Object In My.Computer.FileSystem.GetDirectories(machineFolders & "\" & machineBackupFolders,
                FileIO.SearchOption.SearchTopLevelOnly)
                dirDate = My.Computer.FileSystem.GetName(dateDirs)
                ' The folder's creation time, not its name, is stored as BackupDate and later
                ' drives the newest-first sort.
                backupDate = My.Computer.FileSystem.GetDirectoryInfo(dateDirs).CreationTime
                oleDbInsertCmd = New OleDbCommand
                oleDbInsertCmd.Connection = cnn

                ' Matching on machine, user and full path means the same folder gets a separate
                ' row for each user who opens this view.
                sqlString = "Select * from BackupTbl a where a.MachineID = ? and a.UserID = ? and a.BackupPath = ? "

                oleDbInsertCmd.CommandText = sqlString
                oleDbInsertCmd.CommandType = CommandType.Text
                ' OleDb binds ? placeholders by position and ignores these names, so the
                ' parameters must be added in the same order as the placeholders.
                oleDbInsertCmd.Parameters.AddWithValue("@MachineID", machineBackupFolders)
                oleDbInsertCmd.Parameters.AddWithValue("@UserID", userNames(1))
                oleDbInsertCmd.Parameters.AddWithValue("@BackupPath", machineFolders & "\" & machineBackupFolders & "\" & dirDate)

                reader = oleDbInsertCmd.ExecuteReader()

                ' Only whether a row exists matters; no field of the match is read.
                If reader.HasRows = True Then

                    exists = True

                Else
                    exists = False
                End If

                reader.Close()
                oleDbInsertCmd.Dispose()

                If Not exists Then

                    oleDbInsertCmd = New OleDbCommand
                    oleDbInsertCmd.Connection = cnn

                    ' New rows get fixed values: StatusID 1, which the listing shows as Success;
                    ' BackupType 0, shown as Manual; SelectAll 1; and Restorable 1.
                    sqlString = "insert into BackupTbl (MachineID, UserID, StatusID, BackupType, SelectAll, BackupPath, BackupDate, Restorable) Values (?, ?, 1, 0, 1, ?, ?,1)"
                    oleDbInsertCmd.CommandText = sqlString
                    oleDbInsertCmd.CommandType = CommandType.Text
                    oleDbInsertCmd.Parameters.AddWithValue("@MachineID", machineBackupFolders)
                    oleDbInsertCmd.Parameters.AddWithValue("@UserID", userNames(1))
                    oleDbInsertCmd.Parameters.AddWithValue("@BackupPath", machineFolders & "\" & machineBackupFolders & "\" & dirDate)
                    ' CStr turns the date into text in the current culture's format before Jet
                    ' parses it.
                    oleDbInsertCmd.Parameters.AddWithValue("@BackupDate", CStr(backupDate))

                    oleDbInsertCmd.ExecuteNonQuery()

                    oleDbInsertCmd.Dispose()

                    'Now add all of the items selected to be backed up into the backup detail table
                    'First retrieve the BackupID to link records to each other.

                    oleDbInsertCmd = New OleDbCommand
                    oleDbInsertCmd.Connection = cnn

                    ' The new row is taken to be the largest BackupID for this machine and user,
                    ' so this lookup has to come right after the insert.
                    sqlString = "Select Max(BackupID) as maxID from BackupTbl a where a.MachineID = ? and a.UserID = ? "
                    oleDbInsertCmd.CommandText = sqlString
                    oleDbInsertCmd.CommandType = CommandType.Text
                    oleDbInsertCmd.Parameters.AddWithValue("@MachineID", machineBackupFolders)
                    oleDbInsertCmd.Parameters.AddWithValue("@UserID", userNames(1))

                    reader = oleDbInsertCmd.ExecuteReader()

                    If reader.HasRows = True Then
                        While reader.Read
                            ' An aggregate returns a single row, so the loop stores that one
                            ' value, kept as text for later CInt conversion.
                            srvBackupID = reader("maxID")
                        End While
                    End If

                    reader.Close()
                    oleDbInsertCmd.Dispose()

                    'Now we will add the records into the Backup Detail table

                    oleDbInsertCmd = New OleDbCommand
                    oleDbInsertCmd.Connection = cnn

                    ' The INSERT ... SELECT copies every BackupItems row whose Option, compared in
                    ' upper case, is not BUALL, keeping each item's own isSelected value under the
                    ' new BackupID.
                    sqlString = "insert into BackupDetailsTbl (BackupID, MachineID, UserID, BackupItemID, isSelected) " &
                                "select ? as BackupID, ? as MachineID, ? as UserID, ItemID, isSelected " &
                                "from BackupItems where UCASE(Option) <> 'BUALL' "
                    oleDbInsertCmd.CommandText = sqlString
                    oleDbInsertCmd.CommandType = CommandType.Text
                    oleDbInsertCmd.Parameters.AddWithValue("@BackupID", CInt(srvBackupID))
                    oleDbInsertCmd.Parameters.AddWithValue("@MachineID", machineBackupFolders)
                    oleDbInsertCmd.Parameters.AddWithValue("@UserID", userNames(1))

                    oleDbInsertCmd.ExecuteNonQuery()

                    oleDbInsertCmd.Dispose()

                    'Now we will update the Other Documents item to show selected.
                    oleDbInsertCmd = New OleDbCommand

                    oleDbInsertCmd.Connection = cnn

                    ' -1 is how Jet stores True, so this sets the flag the same way a checked
                    ' value would be stored.
                    sqlString = "update BackupDetailsTbl set isSelected = -1 " &
                                "where BackupID = ? and BackupItemID = 31"

                    oleDbInsertCmd.CommandText = sqlString
                    oleDbInsertCmd.CommandType = CommandType.Text
                    oleDbInsertCmd.Parameters.AddWithValue("@BackupID", CInt(srvBackupID))

                    oleDbInsertCmd.ExecuteNonQuery()

                    oleDbInsertCmd.Dispose()

                End If

            Next

        Next

        cmd = New OleDbCommand
        oleDbInsertCmd = New OleDbCommand
        oleDbInsertCmd.Connection = cnn

        sqlString = "Select a.* from BackupTbl a "
        ' When ProductToInstall is 1, only this computer's rows for the current user are listed;
        ' otherwise every machine and user is shown. The parameters are added only in this branch,
        ' so their count always matches the placeholders.
        If My.Settings.ProductToInstall = 1 Then
            sqlString = sqlString & "where a.MachineID = ? and a.UserID = ? "
            oleDbInsertCmd.Parameters.AddWithValue("@MachineID", machineName)
            oleDbInsertCmd.Parameters.AddWithValue("@UserID", userNames(1))
        End If

        ' The leading space keeps the clause separate whether or not the WHERE text was appended.
        sqlString = sqlString & " order by a.BackupDate desc"
        oleDbInsertCmd.CommandText = sqlString
        oleDbInsertCmd.CommandType = CommandType.Text

        reader = oleDbInsertCmd.ExecuteReader()
        Dim iCt As Integer = 0
        Dim dtStr As String = ""
        Dim prevMachine As String = ""
        Dim isBackupPathExists As Boolean = False
        Dim restorableText As String = ""
        restorable = 1

        If reader.HasRows = True Then

            While reader.Read

                'If there are Null fields, then we will only want to read the first set of records if any exsist.

                If IsDBNull(reader("BackupID")) = True Then Exit While

                ' Because rows arrive newest first, a null here ends the whole listing, and every
                ' older row after it is left out.
                If IsDBNull(reader("BackupPath")) = True Then Exit While


                BackupID = reader("BackupID")
                UserID = reader("UserID")
                dateCreated = reader("BackupDate")
                backupStatusID = reader("StatusID")
                backupType = reader("BackupType")

                backupPath = reader("BackupPath")
                machineID = reader("MachineID")
                ' Multiplying by 1 makes the field value numeric before it is compared with 1
                ' below.
                restorable = reader("Restorable") * 1

                If Not machineID = prevMachine Then
                    iCt = 0
                    prevMachine = machineID
                End If

                ' For example, a row inserted by the scan above has StatusID 1 and shows as
                ' Success; any value outside 0 to 2 shows as Unknown.
                Select Case backupStatusID * 1

                    Case 0
                        backupStatus = "Incomplete"

                    Case 1
                        backupStatus = "Success"

                    Case 2
                        backupStatus = "Failed"

                    Case Else
                        backupStatus = "Unknown"

                End Select

                ' Scanned rows carry BackupType 0 and therefore show as Manual.
                Select Case backupType * 1

                    Case 0
                        btnType = "Manual"

                    Case 1
                        btnType = "Automatic"

                    Case 2
                        btnType = "Forced"

                    Case Else
                        btnType = "Unknown"

                End Select

                dtStr = DatePart(DateInterval.Month, CDate(dateCreated), FirstDayOfWeek.Sunday,
                                                          FirstWeekOfYear.Jan1)
                dtStr = dtStr & DatePart(DateInterval.Day, CDate(dateCreated), FirstDayOfWeek.Sunday,
                                                          FirstWeekOfYear.Jan1)
                dtStr = dtStr & DatePart(DateInterval.Year, CDate(dateCreated), FirstDayOfWeek.Sunday,
                                                          FirstWeekOfYear.Jan1)

                machineFolders = backupPath


                ' A row counts as restorable only if its flag is 1 and its folder is still on
                ' disk. A row flagged 1 whose folder has been deleted shows No and is drawn in
                ' Lavender.
                If restorable = 1 Then
                    If My.Computer.FileSystem.DirectoryExists(machineFolders) Then
                        isBackupPathExists = True

                    Else
                        isBackupPathExists = False

                    End If
                Else
                    isBackupPathExists = False

                End If

                If isBackupPathExists = True Then
                    restorableText = "Yes"

                Else
                    restorableText = "No"

                End If

                ' The sub-items are added in column order, with the BackupID as the first column,
                ' then user, date, status, type, path, restorable text and machine. Changing this
                ' order shifts every column after it.
                lstItem = New ListViewItem
                lstItem.Text = BackupID

                lstItem.SubItems.Add(UserID)
                lstItem.SubItems.Add(dateCreated)
                lstItem.SubItems.Add(backupStatus)
                lstItem.SubItems.Add(btnType)
                lstItem.SubItems.Add(backupPath)
                lstItem.SubItems.Add(restorableText)
                lstItem.SubItems.Add(machineID)

                If isBackupPathExists = True Then
                    lstItem.BackColor = Color.White

                Else
                    lstItem.BackColor = Color.Lavender

                End If


                ' The list and the form are redrawn after each row, so rows appear one at a time
                ' as they are read.
                With HistoryView
                    .Items.Add(lstItem)

                    .GridLines = True
                    .Refresh()

                End With

                Me.Refresh()
            End While


        End If

        ' The list has just been rebuilt with nothing selected, so restore stays off until a new
        ' selection turns it back on.
        RestoreBtn.Enabled = False

        ' The reader is closed before the connection, because an open reader keeps the connection
        ' busy.
        reader.Close()
        oleDbInsertCmd.Dispose()

        cnn.Close()

        Return True

    End Function

End Class
