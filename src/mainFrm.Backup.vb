' Runs one settings backup for the current machine and user, tracked in an Access database opened
' through the Jet OLE DB provider. It first checks registration and the configured backup folder,
' then creates or resumes a BackupTbl record whose ID is kept in My.Settings.InProgressID, and
' fills BackupDetailsTbl with the items to back up. Each detail row read from BackupDetailsQry is
' copied as a folder, a file pattern, a single file or a registry export, depending on its
' location type and on CheckAppAbility. Afterwards it writes the status code back to BackupTbl,
' logs the outcome, clears InProgressID and refreshes the form.
Imports System.Data.OleDb

Partial Public Class mainFrm
    Inherits System.Windows.Forms.Form

    Private Sub PerformBackup()

        ' InProgressSave gates the copy phase; InProgressRestore is reused here only as a flag
        ' meaning per-user default selections exist.
        Dim InProgressSave As Boolean
        Dim InProgressRestore As Boolean
        Dim AppSelected As Boolean

        InProgressSave = False
        AppSelected = False


        Dim pcName As String
        Dim BackupType As Integer
        Dim RowsAffected As Integer
        Dim userArray() As String
        Dim BackupID As Integer
        Dim BackupItem As String
        Dim BackupLoc As String = ""
        Dim BackupPath As String = ""
        Dim FolderDate As String
        Dim BackupMsg As String
        'Backup Status Code Table Values:
        '1 - Backup Successful
        '2 - Backup Failed
        '3 - Backup Aborted
        '0 - In Progress
        Dim BackupStatus As Integer
        ' Held as Object, so the Run call below is late-bound and resolved at run time.
        Dim Shell As Object
        Dim registryValue As String
        Dim CounterVal As Integer

        Dim USPath As String
        Dim LPPath As String

        userArray = Split(My.User.Name, "\")

        Dim cn As OleDbConnection
        Dim cmd As OleDbCommand
        Dim strSQL As String
        Dim dr As OleDbDataReader

        ' Every query below shares this single connection, which is opened inside the Try and
        ' closed on each exit path, including the Catch.
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
        cmd = New OleDbCommand
        ' A non-zero value is the ID of an earlier run that never finished, so that record and its
        ' detail rows are reused instead of being created again.
        BackupID = My.Settings.InProgressID
        strSQL = ""
        pcName = My.Computer.Name
        ' The parts are concatenated without padding, so month 3 and day 5 give "35" followed by
        ' the four-digit year.
        FolderDate = DatePart(DateInterval.Month, Today) & DatePart(DateInterval.Day, Today) & DatePart(DateInterval.Year, Today)

        Shell = CreateObject("WScript.Shell") 'create the WScript.Shell object

        registryValue = ""
        BackupItem = ""
        BackupStatus = 0
        CounterVal = 0

        ' This check runs before the Try, so nothing has been opened yet and the method can simply
        ' return.
        If My.Settings.ProductRegistered = False Then
            'SELECT: Check and that the product is registered first. 
            MsgBox("Your product must be registered first in order to perform backups.", MsgBoxStyle.Information, "Error: Not registered")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Try
            'Set the progress bar to 0.
            InProgressSave = False
            ProgressBarBR.Value = 0
            cn.Open()
            cmd.Connection = cn
            'Get the backup path on which we will start the backup.
            If Len(My.Settings.srvBackupPath) <= 3 Then
                MsgBox("You can not use a root folder to perform your backup.", MsgBoxStyle.Exclamation, "Error: Root Path Selected")
                Me.Cursor = Cursors.Default
                cn.Close()
                Exit Sub
            End If

            '///////////Code to Perform Full Computer Backup Code Start/////////////
            '////////////////////////////////////////////////////////////////////////
            BackupPath = My.Settings.srvBackupPath

            If My.Computer.FileSystem.DirectoryExists(BackupPath) = False Then
                MsgBox("The backup directory does not exist. Please use Tools|Options to set a valid backups folder.", MsgBoxStyle.Information, "Error: Backups Location does not exist.")
                Me.Cursor = Cursors.Default
                cn.Close()
                Exit Sub
            End If

            ' BackupLoc keeps the top-level folder for the registry value below, while BackupPath
            ' grows into the per-machine and per-run subfolders.
            BackupLoc = BackupPath
            BackupPath = BackupPath & "\" & pcName

            If My.Computer.FileSystem.DirectoryExists(BackupPath) = False Then
                'IN VB 2.0 THE COMMAND WAS "MKDIR"
                My.Computer.FileSystem.CreateDirectory(BackupPath)
            End If

            ' Only a fresh run inserts the header and detail rows; a resumed run goes straight to
            ' building the folder with its saved ID.
            If BackupID = 0 Then

                ' StatusID 0 marks the record as in progress, and the select query below depends
                ' on that value to find the new row.
                strSQL = "insert into BackupTbl (MachineID, UserID, StatusID, BackupType, SelectAll, BackupPath) Values (?, ?, 0, 0, 1, ?)"
                cmd.CommandText = strSQL
                cmd.CommandType = CommandType.Text
                ' OLE DB matches parameters to the ? markers by position, not by name, so the
                ' order of these AddWithValue calls must follow the markers.
                cmd.Parameters.AddWithValue("@MachineID", pcName)
                cmd.Parameters.AddWithValue("@UserID", userArray(1))
                ' BackupID is still 0 here, so the stored path ends in "\0-" plus the date; the
                ' update before the copy loop replaces it with the real path.
                cmd.Parameters.AddWithValue("@BackupPath", BackupPath & "\" & BackupID & "-" & FolderDate)
                cmd.ExecuteNonQuery()
                ' Each query gets a new command so parameters from the previous one do not carry
                ' over.
                cmd.Dispose()

                cmd = New OleDbCommand
                cmd.Connection = cn
                strSQL = "Select a.* from BackupTbl a where a.MachineID = ? and a.UserID = ? and a.StatusID = 0"
                cmd.CommandText = strSQL
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("@MachineID", pcName)
                cmd.Parameters.AddWithValue("@UserID", userArray(1))
                ' Any in-progress row for this machine and user qualifies; if several exist, the
                ' loop leaves the ID of the last one read.
                dr = cmd.ExecuteReader
                If dr.HasRows = True Then
                    Do While dr.Read()
                        My.Settings.InProgressID = dr("BackupID")
                        ' Saving immediately means that if the run stops part-way, the next call
                        ' resumes with this ID.
                        My.Settings.Save()
                        BackupID = My.Settings.InProgressID
                    Loop
                End If
                dr.Close()
                cmd.Dispose()

                cmd = New OleDbCommand
                cmd.Connection = cn
                ' Only whether any row exists matters here; its contents are copied by the
                ' insert-select further down.
                strSQL = "select * from BackupDefaultsTbl a where a.MachineID = ? and a.userID = ? "
                cmd.CommandText = strSQL
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("@MachineID", pcName)
                cmd.Parameters.AddWithValue("@UserID", userArray(1))
                dr = cmd.ExecuteReader
                InProgressRestore = False
                If dr.HasRows = True Then
                    InProgressRestore = True
                End If
                dr.Close()
                cmd.Dispose()

                If InProgressRestore = True Then
                    cmd = New OleDbCommand
                    cmd.Connection = cn
                    ' BackupID is concatenated into the SQL, while the four markers are filled by
                    ' position: the first two become the constant MachineID and UserID columns,
                    ' and the last two filter the defaults.
                    strSQL = "insert into BackupDetailsTbl (BackupID, MachineID, UserID, BackupItemID, isSelected) select " & BackupID & " as BackupID, ? as MachineID, ? as UserID, a.BackupItemID, a.isSelected from BackupDefaultsTbl a where a.MachineID = ? and a.UserID = ? "
                    cmd.CommandText = strSQL
                    cmd.CommandType = CommandType.Text
                    cmd.Parameters.AddWithValue("@MachineIDValue", pcName)
                    cmd.Parameters.AddWithValue("@UserIDValue", userArray(1))
                    cmd.Parameters.AddWithValue("@MachineID", pcName)
                    cmd.Parameters.AddWithValue("@UserID", userArray(1))
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                Else
                    cmd = New OleDbCommand
                    cmd.Connection = cn
                    ' Without saved defaults, every item from BackupItems is listed with its own
                    ' isSelected value, except the one whose Option is BUALL in any letter case.
                    strSQL = "insert into BackupDetailsTbl (BackupID, MachineID, UserID, BackupItemID, isSelected) select " & BackupID & " as BackupID, ? as MachineID, ? as UserID, ItemID, isSelected from BackupItems where UCASE(Option) <> 'BUALL' "
                    cmd.CommandText = strSQL
                    cmd.CommandType = CommandType.Text
                    cmd.Parameters.AddWithValue("@MachineIDValue", pcName)
                    cmd.Parameters.AddWithValue("@UserIDValue", userArray(1))
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End If
            End If

            ' For example, with ID 42 the run folder becomes the backup root, then the machine
            ' name, then "42-" followed by FolderDate.
            BackupPath = BackupPath & "\" & BackupID & "-" & FolderDate

            If My.Computer.FileSystem.DirectoryExists(BackupPath) = False Then
                My.Computer.FileSystem.CreateDirectory(BackupPath)
            End If
            InProgressSave = True

            'Now if this is the first backup then perform a backup on our working data.
            If InProgressSave = True Then
                ' The copy phase runs synchronously in this method, so each status change is
                ' followed by a Refresh to repaint the strip at once.
                Me.Cursor = Cursors.WaitCursor
                'Set the backup in progress to the selected folder

                StatusTxt.Text = "Status: Backing up your Office Settings"
                StatusStrip1.Refresh()
                ProgressBarBR.PerformStep()

                ' Any exception from this registry write lands in the Catch, which leaves
                ' InProgressID set so the next call resumes the same record.
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & userArray(1), "LastBackupFolder", BackupLoc)
                USPath = My.Settings.FullProfilePath
                LPPath = My.Settings.LocalProfilePath

                cmd = New OleDbCommand
                cmd.Connection = cn
                ' Writes the real run folder over the placeholder path stored at insert time.
                strSQL = "update BackupTbl set BackupPath = ? where BackupID = " & BackupID
                cmd.CommandText = strSQL
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("@BackupPath", BackupPath)
                cmd.ExecuteNonQuery()
                'Dispose of the backup command object
                cmd.Dispose()

                'QUERY: get a data reader of our details. 
                cmd = New OleDbCommand
                cmd.Connection = cn

                ' The detail query is filtered only by BackupID, so a resumed run processes the
                ' same item list that was stored when the record was created.
                strSQL = "select * from BackupDetailsQry where BackupID = " & BackupID
                cmd.CommandText = strSQL
                cmd.CommandType = CommandType.Text
                dr = cmd.ExecuteReader

                While dr.Read()

                    'Item Location Type
                    '0 - item location type not set
                    '1 - item location in path root
                    '2 - item location in path All Users
                    '3 - item is a custom backup file

                    'LOOP: For each loop into the specific app and backup the respective settings.

                    'We have to do a conversion on the columns because we are retrieving
                    'the totals using a union query. Union queries insist on returning the
                    'column type used in the first query, so in order to get the right
                    'total for typeid in the second query, we just multiple the results 
                    'for typeid in the second query by 1. In this way, ms access 'forces'
                    'the database to return the actual result as a numeric format instead
                    'of returning the column type set in the first query which is a currency
                    'value.

                    BackupType = dr("LocTypeID") * 1

                    ' All the per-item variables are reset for each row, so values from the
                    ' previous item cannot leak into the next.
                    Dim MSApplicationID As Integer
                    MSApplicationID = (dr("MSApplicationID") * 1)
                    Dim RegKey As String
                    Dim ItemLoc As String
                    Dim ItemName As String
                    Dim CopyToFolder As String
                    Dim CopyToFile As String
                    Dim CopyFromFile As String
                    Dim CopyFromFolder As String
                    Dim CopyByFolder As String
                    Dim CopyByFile As String
                    RegKey = ""
                    ItemLoc = ""
                    CopyFromFile = ""
                    CopyToFolder = ""
                    CopyFromFolder = ""
                    CopyByFile = ""
                    CopyToFile = ""
                    ItemName = ""
                    CopyByFolder = ""


                    ' A deselected row is skipped outright; a selected one still has to pass
                    ' CheckAppAbility for its application ID.
                    If (dr("isSelected") * 1) = 0 Then
                        AppSelected = False
                    Else
                        AppSelected = CheckAppAbility(MSApplicationID)
                    End If


                    If AppSelected = True Then
                        Select Case BackupType
                            Case 1
                                ' Type 1 paths are relative to FullProfilePath; type 2 uses
                                ' LocalProfilePath but otherwise follows the same three branches.
                                ItemLoc = USPath & "\" & dr("LocationNotes")
                                ' A "*.*" anywhere in the path means the whole folder is copied;
                                ' for example, "Templates\*.*" copies the Templates folder under
                                ' the profile.
                                If InStr(ItemLoc, "*.*") Then
                                    CopyFromFolder = Replace(ItemLoc, "\*.*", "")
                                    BackupItem = dr("BackupItemID") & "-" & dr("Option")
                                    ' Each item gets its own subfolder named from its ID and
                                    ' option, for example "7-Templates" for item 7.
                                    CopyToFolder = BackupPath & "\" & BackupItem
                                    StatusTxt.Text = "Status: Backing up MS Office 2007 Settings (Item: FPD|" & BackupItem & ")"
                                    StatusStrip1.Refresh()
                                    ProgressBarBR.PerformStep()

                                    ' A missing source folder is skipped without any message, and
                                    ' CopyDirectory with True overwrites files that already exist
                                    ' in the target.
                                    If My.Computer.FileSystem.DirectoryExists(CopyFromFolder) = True Then
                                        If My.Computer.FileSystem.DirectoryExists(CopyToFolder) = False Then
                                            My.Computer.FileSystem.CreateDirectory(CopyToFolder)
                                        End If
                                        My.Computer.FileSystem.CopyDirectory(CopyFromFolder, CopyToFolder, True)
                                    End If
                                Else
                                    BackupItem = dr("BackupItemID") & "-" & dr("Option")
                                    CopyToFolder = BackupPath & "\" & BackupItem
                                    ' Splits the path at its last backslash; for
                                    ' "Office\Recent\a.dat", ItemName is "a.dat" and CopyByFolder
                                    ' is "Office\Recent", both under the profile root.
                                    ItemName = Mid(ItemLoc, InStrRev(ItemLoc, "\") + 1, Len(ItemLoc))
                                    CopyByFolder = Mid(ItemLoc, 1, InStrRev(ItemLoc, "\") - 1)

                                    StatusTxt.Text = "Status: Backing up MS Office 2007 Settings (Item: FPF|" & BackupItem & ")"
                                    StatusStrip1.Refresh()

                                    ProgressBarBR.PerformStep()
                                    ' A name starting with "*" is treated as a search pattern, for
                                    ' example "*.dic", and matched only in the top level of
                                    ' CopyByFolder.
                                    If Mid(ItemName, 1, 1) = "*" Then
                                        If My.Computer.FileSystem.DirectoryExists(CopyByFolder) = True Then
                                            If My.Computer.FileSystem.DirectoryExists(CopyToFolder) = False Then
                                                My.Computer.FileSystem.CreateDirectory(CopyToFolder)
                                            End If

                                            For Each foundFile As String In My.Computer.FileSystem.GetFiles(CopyByFolder, FileIO.SearchOption.SearchTopLevelOnly, ItemName)
                                                My.Computer.FileSystem.CopyFile(foundFile, CopyToFolder & "\" & My.Computer.FileSystem.GetName(foundFile), True)
                                            Next
                                        End If
                                    Else
                                        ' Without a leading "*", only that one file is copied, and
                                        ' only if it exists; the target file is overwritten.
                                        If My.Computer.FileSystem.FileExists(ItemLoc) = True Then
                                            If My.Computer.FileSystem.DirectoryExists(CopyToFolder) = False Then
                                                My.Computer.FileSystem.CreateDirectory(CopyToFolder)
                                            End If
                                            My.Computer.FileSystem.CopyFile(ItemLoc, CopyToFolder & "\" & ItemName, True)
                                        End If
                                    End If
                                End If
                            Case 2
                                ' Same handling as type 1, with the local profile path as the
                                ' root.
                                ItemLoc = LPPath & "\" & dr("LocationNotes")
                                If InStr(ItemLoc, "*.*") Then
                                    CopyFromFolder = Replace(ItemLoc, "\*.*", "")
                                    BackupItem = dr("BackupItemID") & "-" & dr("Option")
                                    CopyToFolder = BackupPath & "\" & BackupItem
                                    StatusTxt.Text = "Status: Backing up MS Office 2007 Settings (Item: LPD|" & BackupItem & ")"
                                    StatusStrip1.Refresh()
                                    ProgressBarBR.PerformStep()
                                    If My.Computer.FileSystem.DirectoryExists(CopyFromFolder) = True Then
                                        If My.Computer.FileSystem.DirectoryExists(CopyToFolder) = False Then
                                            My.Computer.FileSystem.CreateDirectory(CopyToFolder)
                                        End If
                                        My.Computer.FileSystem.CopyDirectory(CopyFromFolder, CopyToFolder, True)
                                    End If
                                Else
                                    BackupItem = dr("BackupItemID") & "-" & dr("Option")
                                    CopyToFolder = BackupPath & "\" & BackupItem

                                    ItemName = Mid(ItemLoc, InStrRev(ItemLoc, "\") + 1, Len(ItemLoc))
                                    CopyByFolder = Mid(ItemLoc, 1, InStrRev(ItemLoc, "\") - 1)
                                    StatusTxt.Text = "Status: Backing up MS Office 2007 Settings (Item: FPF|" & BackupItem & ")"
                                    StatusStrip1.Refresh()
                                    ProgressBarBR.PerformStep()
                                    If Mid(ItemName, 1, 1) = "*" Then
                                        If My.Computer.FileSystem.DirectoryExists(CopyByFolder) = True Then
                                            If My.Computer.FileSystem.DirectoryExists(CopyToFolder) = False Then
                                                My.Computer.FileSystem.CreateDirectory(CopyToFolder)
                                            End If

                                            For Each foundFile As String In My.Computer.FileSystem.GetFiles(CopyByFolder, FileIO.SearchOption.SearchTopLevelOnly, ItemName)
                                                My.Computer.FileSystem.CopyFile(foundFile, CopyToFolder & "\" & My.Computer.FileSystem.GetName(foundFile), True)
                                            Next
                                        End If
                                    Else
                                        If My.Computer.FileSystem.FileExists(ItemLoc) = True Then
                                            If My.Computer.FileSystem.DirectoryExists(CopyToFolder) = False Then
                                                My.Computer.FileSystem.CreateDirectory(CopyToFolder)
                                            End If
                                            My.Computer.FileSystem.CopyFile(ItemLoc, CopyToFolder & "\" & ItemName, True)
                                        End If
                                    End If
                                End If
                            Case 3
                                'BUSTATUS: Set the default and reset the custom backup file information

                                RegKey = dr("LocationNotes")

                                ' All registry exports for a run share one obks subfolder, one
                                ' .obk file per item.
                                CopyToFolder = BackupPath & "\obks"

                                CopyToFile = dr("BackupItemID") & "-" & dr("Option") & ".obk"
                                StatusTxt.Text = "Status: Backing up MS Office 2007 Settings (Item: OBK|" & CopyToFile & ")"
                                StatusStrip1.Refresh()
                                ProgressBarBR.PerformStep()
                                If My.Computer.FileSystem.DirectoryExists(CopyToFolder) = False Then
                                    My.Computer.FileSystem.CreateDirectory(CopyToFolder)
                                End If
                                ' Any quotes already in the key are removed before the key is
                                ' wrapped in a fresh pair, so a stored value like "HKCU\X" and
                                ' HKCU\X produce the same command.
                                registryValue = "regedit /e " & Chr(34) & CopyToFolder & "\" & CopyToFile & Chr(34) & " " & Chr(34) & Replace(RegKey, Chr(34), "") & Chr(34)
                                ' In WScript.Shell.Run, window style 0 hides the window and True
                                ' waits for regedit to exit, so each export finishes before the
                                ' next row is read.
                                RowsAffected = Shell.Run(registryValue, 0, True)

                        End Select
                    End If
                End While

                ' The reader must be closed before another command runs on this connection.
                dr.Close()
                cmd.Dispose()

                StatusTxt.Text = "Status: Adjusting Last Backup Date.."
                StatusStrip1.Refresh()
                ProgressBarBR.Value = 0

                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Office2007SBUW\" & userArray(1), "LastBackupDate", HardDate(Today))
                LastBackupDateTxt.Text = HardDate(Today)

                ' Clearing the in-progress ID here marks the run as finished, so the next call
                ' creates a new record; the Save in the shared path below persists it again.
                My.Settings.InProgressID = 0
                My.Settings.Save()

                'BUSTATUS: Set our Backup Info data.
                'Set the backup status. 1 = successful

                BackupStatus = 1
            Else
                'Backup failed. Set an error message.

                StatusTxt.Text = "Status: Last Backup Failed."
                StatusStrip1.Refresh()
                ProgressBarBR.PerformStep()
                MsgBox("Unable to validate your selected Office 2007 Settings Backup location.", MsgBoxStyle.Exclamation, "Error: Invalid Backup Location")

                'BUSTATUS: Set the backup status. 2 = failed
                BackupStatus = 2

                My.Settings.InProgressID = 0
            End If

            cmd = New OleDbCommand
            cmd.Connection = cn

            'Update the "BackupTbl" with the backup status.

            strSQL = "update BackupTbl set StatusID = " & BackupStatus & " where BackupID = " & BackupID
            cmd.CommandText = strSQL
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            'Dispose of the backup command object
            cmd.Dispose()

            'Code to write the status of the backup event to the event log dependent upon its success or failure status.
            StatusTxt.Text = "Status: Writing to the event log.."
            StatusStrip1.Refresh()
            ProgressBarBR.PerformStep()

            ' Only statuses 1 and 2 write an event entry; any other value skips logging.
            Select Case BackupStatus
                Case 1
                    BackupMsg = My.Resources.BackupSuccess
                    WriteToEventLog(BackupMsg)
                Case 2
                    BackupMsg = My.Resources.BackupFailure
                    WriteToEventLog(BackupMsg)
            End Select

            'SAVE BACKUP DATA//////////////////////////////////////////////////////////////////////////

            My.Settings.Save()
            cn.Close()

            ' These run after the connection is closed, so they cannot depend on it.
            Me.ConfigureWindowOptions()
            Me.RefreshHistoryView()

            ProgressBarBR.Value = 100
            ' The success dialog is shown only when the form is visible; a hidden run completes
            ' without any prompt.
            If Me.Visible = True Then
                MsgBox("Your Office 2007 Settings Backup was successful.", MsgBoxStyle.Information, "Backup Success")
            End If

            Me.Cursor = Cursors.Default
            ProgressBarBR.Value = 0
            StatusTxt.Text = "Status: Backup Completed Successfully."
            StatusStrip1.Refresh()

            Me.Cursor = Cursors.Default
            '/////////////////////////////CODE TO PERFORM BACKUP CODE END/////////////////////////

        Catch ex As Exception
            ' The Catch neither updates BackupTbl nor clears InProgressID, so the record stays at
            ' status 0 and the next call resumes it without inserting detail rows again.
            cn.Close()
            WriteToEventLog(My.Resources.BackupFailure)
            Me.Cursor = Cursors.Default

            StatusTxt.Text = "Status: Last Backup Failed."
            StatusStrip1.Refresh()
            ProgressBarBR.Value = 0
            ' Err.Description reflects the exception caught here, so the message shows its text.
            MsgBox("Error: " & Err.Description, MsgBoxStyle.Exclamation, "Error Encountered")
        End Try

    End Sub

    ''' <summary>
    ''' Maps application IDs 0 through 12 to the matching hasApp0 to hasApp12 settings and returns
    ''' that flag; any other ID leaves the default False, so that item is skipped.
    ''' </summary>
    Public Function CheckAppAbility(ByVal MSApplicationID As Integer) As Boolean
        CheckAppAbility = False
        Select Case MSApplicationID
            Case 0
                If My.Settings.hasApp0 = True Then
                    CheckAppAbility = True
                End If

            Case 1
                If My.Settings.hasApp1 = True Then
                    CheckAppAbility = True
                End If

            Case 2
                If My.Settings.hasApp2 = True Then
                    CheckAppAbility = True
                End If

            Case 3
                If My.Settings.hasApp3 = True Then
                    CheckAppAbility = True
                End If

            Case 4
                If My.Settings.hasApp4 = True Then
                    CheckAppAbility = True
                End If

            Case 5
                If My.Settings.hasApp5 = True Then
                    CheckAppAbility = True
                End If

            Case 6
                If My.Settings.hasApp6 = True Then
                    CheckAppAbility = True
                End If

            Case 7
                If My.Settings.hasApp7 = True Then
                    CheckAppAbility = True
                End If

            Case 8
                If My.Settings.hasApp8 = True Then
                    CheckAppAbility = True
                End If

            Case 9
                If My.Settings.hasApp9 = True Then
                    CheckAppAbility = True
                End If

            Case 10
                If My.Settings.hasApp10 = True Then
                    CheckAppAbility = True
                End If

            Case 11
                If My.Settings.hasApp11 = True Then
                    CheckAppAbility = True
                End If
            Case 12
                If My.Settings.hasApp12 = True Then
                    CheckAppAbility = True
                End If
        End Select
    End Function

End Class
