' Restores a recorded Office settings backup and handles the form's close and focus events.
' PerformXPRestore takes the backup ID from restorableID and the paths from the selected
' HistoryView row, and asks the user to confirm. It then reads that backup's item rows from the
' Jet database at My.Settings.ServerPath. Each item is restored by copying a folder or files back
' into a profile path, or by importing a registry export with regedit. The number of restored
' items decides whether a success or a failure event is logged. On closing, the form deletes this
' machine's and user's BackupTbl rows with StatusID 0, and it may hide instead of closing.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Drawing.Color

Partial Public Class mainFrm
    Inherits System.Windows.Forms.Form

    Private Sub PerformXPRestore()
        Dim isImportKey As Object = False
        Dim appFound As Boolean
        Dim restoreID As Integer
        Dim ItemCode As String
        Dim CurrentUser() As String = Split(My.User.Name, "\")
        Dim FullFolderPath As String
        Dim objResult As Integer
        Dim restoredcount As Integer = 0
        appFound = False
        Dim LocalProfilePath As String
        Dim oCmd As OleDbCommand
        Dim oConn As OleDbConnection
        Dim objShell As Object
        Dim SQLstr As String
        Dim RosterCount As Integer
        Dim srvBackupFolder As String = ""
        ' The connection is only created here; it is opened after the user confirms the restore,
        ' and it is closed after the read loop or in the Catch block.
        oConn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
        oCmd = New OleDbCommand
        ' This tests column 6 of the selected rows, the same test as the loop below, so a result
        ' of 0 means that loop captured no paths.
        restoreID = restorableID()
        SQLstr = ""
        Dim oReader As OleDbDataReader
        Dim defFolder, UserProfilePathDir, shortDate, selBackupFolder, CreationDateString, regStr As String
        Dim MachineName As String = My.Computer.Name
        objShell = CreateObject("WScript.Shell")
        regStr = ""
        ItemCode = ""
        RosterCount = 0
        selBackupFolder = ""
        CreationDateString = ""
        shortDate = ""
        UserProfilePathDir = ""
        FullFolderPath = My.Settings.FullProfilePath
        LocalProfilePath = My.Settings.LocalProfilePath
        ' The method exits before any UI change or database access when the product is not
        ' registered, and nothing has been opened yet.
        If Not My.Settings.ProductRegistered Then Exit Sub

        Dim DayMonth As String
        Dim OLV As ListViewItem
        Dim iMsgbox As Integer
        Dim sCreationTime As String
        Dim BackupInPin, LocalFileFolder, FileNameToStore, strBackupFolder, regFileName As String
        Dim MSApplicationID As Integer
        Dim regImportFileName As String
        Dim CurrentLocation As Integer
        Dim LocalFolderPath, BackupMyDocs, BackupStyle, BackupAddIn As String

        Try
            ProgressBarBR.Value = 0
            Me.Cursor = Cursors.WaitCursor
            StatusTxt.Text = "Status: Restoring your Office 2007 Settings"
            ProgressBarBR.PerformStep()

            ' Only selected rows whose column 6 reads "Yes" supply the folder, dates and profile
            ' directory. With several such rows the last one wins, which matches the row
            ' restorableID returns.
            For Each OLV In HistoryView.Items
                If OLV.Selected Then
                    If OLV.SubItems(6).Text = "Yes" Then
                        RestoreBtn.Enabled = False
                        isImportKey = True
                        srvBackupFolder = My.Settings.srvBackupPath
                        selBackupFolder = OLV.SubItems(7).Text
                        CreationDateString = OLV.SubItems(1).Text
                        shortDate = OLV.SubItems(2).Text
                        UserProfilePathDir = OLV.SubItems(5).Text
                    End If
                End If
            Next

            If restoreID = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            DayMonth = DatePart(DateInterval.Month, CDate(shortDate)) & DatePart(DateInterval.Day, CDate(shortDate)) & DatePart(DateInterval.Year, CDate(shortDate))

            ' Column 5 of the selected row is the root of the backup set: the item folders and the
            ' obks folder live under it, and its creation time is shown to the user.
            defFolder = UserProfilePathDir

            ' A missing folder and a "No" answer both leave isImportKey False, so both end in the
            ' "Invalid Restore Location" message further down.
            If My.Computer.FileSystem.DirectoryExists(defFolder) Then
                sCreationTime = My.Computer.FileSystem.GetDirectoryInfo(defFolder).CreationTime.ToString
                iMsgbox = MsgBox("This backup was created: " & sCreationTime & vbCrLf & ". Are you sure you want to overwrite your Office Settings with this backup set?", vbYesNo, "Proceed?")
                If iMsgbox = vbYes Then
                    isImportKey = True
                Else
                    isImportKey = False
                End If
            Else
                isImportKey = False
            End If

            If isImportKey Then

                oConn.Open()
                oCmd = New OleDbCommand
                oCmd.Connection = oConn

                ' restoreID comes from CInt, so only digits are joined into this query text.
                SQLstr = "select * from BackupDetailsQry where BackupID = " & restoreID
                oCmd.CommandText = SQLstr
                oCmd.CommandType = CommandType.Text
                oReader = oCmd.ExecuteReader

                ' Each row is one backup item. LocTypeID picks how it is restored: 1 restores
                ' under FullProfilePath, 2 restores under LocalProfilePath, and 3 imports a
                ' registry export. Any other value is passed over.
                Do While oReader.Read

                    CurrentLocation = oReader("LocTypeID") * 1
                    MSApplicationID = oReader("MSApplicationID") * 1
                    ' These are reset on every row so that paths from the previous item cannot
                    ' carry over into this one.
                    BackupInPin = ""
                    strBackupFolder = ""
                    LocalFolderPath = ""
                    BackupMyDocs = ""
                    BackupAddIn = ""
                    regFileName = ""
                    BackupStyle = ""
                    regImportFileName = ""
                    FileNameToStore = ""
                    LocalFileFolder = ""

                    ' Items not marked isSelected are skipped. Marked items are restored only when
                    ' CheckAppAbility returns True for their application ID.
                    If oReader("isSelected") * 1 = 0 Then
                        appFound = False
                    Else
                        appFound = CheckAppAbility(MSApplicationID)
                    End If

                    If appFound Then

                        Select Case CurrentLocation
                            Case 1
                                ' Each item's files sit in a folder named BackupItemID-Option; for
                                ' example, item 12 with Option 2 is read from defFolder\12-2.
                                strBackupFolder = defFolder & "\" & oReader("BackupItemID") & "-" & oReader("Option")
                                LocalFolderPath = FullFolderPath & "\" & oReader("LocationNotes")

                                ' A LocationNotes value ending in \*.* means the whole folder. For
                                ' example, "Templates\*.*" becomes FullProfilePath\Templates, and
                                ' the backup tree is copied over it with overwrite. If either
                                ' folder is missing, the item is silently skipped and not counted.
                                If InStr(LocalFolderPath, "*.*") Then
                                    LocalFolderPath = Replace(LocalFolderPath, "\*.*", "")
                                    StatusTxt.Text = "Status: Backing up MS Office 2007 Settings (Item: FPD|" & ItemCode & ")"
                                    StatusStrip1.Refresh()
                                    ProgressBarBR.PerformStep()
                                    If My.Computer.FileSystem.DirectoryExists(strBackupFolder) Then

                                        If My.Computer.FileSystem.DirectoryExists(LocalFolderPath) Then

                                            My.Computer.FileSystem.CopyDirectory(strBackupFolder, LocalFolderPath, True)
                                            restoredcount = restoredcount + 1
                                        End If
                                    End If

                                Else
                                    ' The last path segment becomes the file name or pattern, and
                                    ' the rest becomes its folder. For example,
                                    ' C:\P\Office\Normal.dotm gives FileNameToStore "Normal.dotm"
                                    ' and LocalFileFolder "C:\P\Office". The join above always
                                    ' supplies at least one backslash.
                                    FileNameToStore = Mid(LocalFolderPath, InStrRev(LocalFolderPath, "\") + 1, Len(LocalFolderPath))
                                    LocalFileFolder = Mid(LocalFolderPath, 1, InStrRev(LocalFolderPath, "\") - 1)
                                    StatusTxt.Text = "Status: Backing up MS Office 2007 Settings (Item: FPF|" & ItemCode & ")"
                                    StatusStrip1.Refresh()
                                    ProgressBarBR.PerformStep()
                                    ' A leading "*" makes the name a search pattern such as
                                    ' "*.dic". Every matching file in the top level of the backup
                                    ' folder is copied into LocalFileFolder, and each copy counts
                                    ' as one restored item.
                                    If Mid(FileNameToStore, 1, 1) = "*" Then
                                        If My.Computer.FileSystem.DirectoryExists(strBackupFolder) Then

                                            If My.Computer.FileSystem.DirectoryExists(LocalFileFolder) Then
                                                For Each foundFile As String In My.Computer.FileSystem.GetFiles(
                                                strBackupFolder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, FileNameToStore)
                                                    My.Computer.FileSystem.CopyFile(foundFile, LocalFileFolder & "\" & My.Computer.FileSystem.GetName(foundFile), True)
                                                    restoredcount = restoredcount + 1
                                                Next
                                            End If
                                        End If

                                    Else
                                        ' A plain file name is copied onto the full target path
                                        ' with overwrite. This happens only when the backup file
                                        ' and the target's parent folder both exist.
                                        If My.Computer.FileSystem.DirectoryExists(strBackupFolder) Then
                                            If My.Computer.FileSystem.FileExists(strBackupFolder & "\" & FileNameToStore) Then

                                                If My.Computer.FileSystem.DirectoryExists(LocalFileFolder) Then

                                                    My.Computer.FileSystem.CopyFile(strBackupFolder & "\" & FileNameToStore, LocalFolderPath, True)
                                                    restoredcount = restoredcount + 1
                                                End If
                                            End If
                                        End If
                                    End If


                                End If

                            ' This is the same folder, pattern and single-file logic as location
                            ' type 1, rooted at LocalProfilePath instead of FullProfilePath.
                            Case 2
                                strBackupFolder = defFolder & "\" & oReader("BackupItemID") & "-" & oReader("Option")
                                LocalFolderPath = LocalProfilePath & "\" & oReader("LocationNotes")

                                If InStr(LocalFolderPath, "*.*") Then

                                    LocalFolderPath = Replace(LocalFolderPath, "\*.*", "")
                                    StatusTxt.Text = "Status: Backing up MS Office 2007 Settings (Item: FPD|" & ItemCode & ")"
                                    StatusStrip1.Refresh()
                                    ProgressBarBR.PerformStep()
                                    If My.Computer.FileSystem.DirectoryExists(strBackupFolder) Then

                                        If My.Computer.FileSystem.DirectoryExists(LocalFolderPath) Then

                                            My.Computer.FileSystem.CopyDirectory(strBackupFolder, LocalFolderPath, True)
                                            restoredcount = restoredcount + 1
                                        End If
                                    End If
                                Else
                                    FileNameToStore = Mid(LocalFolderPath, InStrRev(LocalFolderPath, "\") + 1, Len(LocalFolderPath))
                                    LocalFileFolder = Mid(LocalFolderPath, 1, InStrRev(LocalFolderPath, "\") - 1)
                                    StatusTxt.Text = "Status: Backing up MS Office 2007 Settings (Item: FPF|" & ItemCode & ")"
                                    StatusStrip1.Refresh()
                                    ProgressBarBR.PerformStep()
                                    If Mid(FileNameToStore, 1, 1) = "*" Then

                                        If My.Computer.FileSystem.DirectoryExists(strBackupFolder) Then

                                            If My.Computer.FileSystem.DirectoryExists(LocalFileFolder) Then

                                                For Each foundFile As String In My.Computer.FileSystem.GetFiles(
                                                strBackupFolder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, FileNameToStore)
                                                    My.Computer.FileSystem.CopyFile(foundFile, LocalFileFolder & "\" & My.Computer.FileSystem.GetName(foundFile), True)
                                                    restoredcount = restoredcount + 1
                                                Next
                                            End If
                                        End If
                                    Else

                                        If My.Computer.FileSystem.DirectoryExists(strBackupFolder) Then

                                            If My.Computer.FileSystem.FileExists(strBackupFolder & "\" & FileNameToStore) Then

                                                If My.Computer.FileSystem.DirectoryExists(LocalFileFolder) Then

                                                    My.Computer.FileSystem.CopyFile(strBackupFolder & "\" & FileNameToStore, LocalFolderPath, True)
                                                    restoredcount = restoredcount + 1
                                                End If
                                            End If
                                        End If

                                    End If

                                End If

                            Case 3

                                ' Registry exports are kept in defFolder\obks as
                                ' BackupItemID-Option.obk and are restored only if that file
                                ' exists.
                                strBackupFolder = defFolder & "\obks"
                                regFileName = oReader("BackupItemID") & "-" & oReader("Option") & ".obk"
                                regImportFileName = oReader("BackupItemID") & "-" & oReader("Option") & ".reg"
                                StatusTxt.Text = "Status: Backing up MS Office 2007 Settings (Item: OBK|" & BackupStyle & ")"
                                StatusStrip1.Refresh()
                                ProgressBarBR.PerformStep()
                                If My.Computer.FileSystem.DirectoryExists(strBackupFolder) Then

                                    If My.Computer.FileSystem.FileExists(strBackupFolder & "\" & regFileName) Then
                                        ' Item 31 asks a second question; answering No moves to
                                        ' the next row through Continue Do, without importing or
                                        ' counting the item.
                                        If oReader("BackupItemID") = "31" Then
                                            Dim sItemCreationTime As String
                                            Dim iItemMsgbox As Integer
                                            sItemCreationTime = My.Computer.FileSystem.GetDirectoryInfo(defFolder).CreationTime.ToString
                                            iItemMsgbox = MsgBox("This Backup set contains Email Account Profiles. Are you sure you want this restored? WARNING: Restoring email account profiles will over-write any new email accounts created since this backup. Clicking No will skip this Setting, and continue restoring.", vbYesNo, "Proceed?")
                                            If iItemMsgbox = vbNo Then
                                                Continue Do
                                            End If
                                        End If
                                        ' The export is renamed to .reg, imported silently by
                                        ' regedit in a hidden window while this method waits, and
                                        ' renamed back to .obk. If Run throws, the file keeps its
                                        ' .reg name and control passes to Catch. The item is
                                        ' counted whatever regedit returns.
                                        My.Computer.FileSystem.RenameFile(strBackupFolder & "\" & regFileName, regImportFileName)
                                        regStr = "regedit /s " & """" & strBackupFolder & "\" & regImportFileName & """"
                                        objResult = objShell.Run(regStr, 0, True)
                                        My.Computer.FileSystem.RenameFile(strBackupFolder & "\" & regImportFileName, regFileName)
                                        restoredcount = restoredcount + 1
                                    End If

                                End If


                        End Select
                    End If

                Loop


                ' The reader is closed before its connection, and the command is disposed in
                ' between.
                oReader.Close()

                oCmd.Dispose()
                oConn.Close()

                ' One restored item is enough for the success path, so a partial restore is logged
                ' and reported as a success.
                If restoredcount > 0 Then

                    StatusTxt.Text = "Status: Writing to the event log.."
                    StatusStrip1.Refresh()
                    WriteToEventLog(My.Resources.RestoreSuccess)
                    ProgressBarBR.Value = 100
                    StatusTxt.Text = "Status: Restore Completed Successfully."
                    StatusStrip1.Refresh()
                    ' The message boxes in both branches appear only while the form is visible;
                    ' the event log entry and status text are written either way.
                    If Me.Visible Then
                        MsgBox("Your Office 2007 Settings restore was successful.", vbInformation, "Restore Success")
                    End If
                Else

                    StatusTxt.Text = "Status: Writing to the event log.."
                    StatusStrip1.Refresh()

                    WriteToEventLog(My.Resources.RestoreFailure)
                    ProgressBarBR.Value = 100
                    StatusTxt.Text = "Status: Restore Failed."
                    StatusStrip1.Refresh()
                    If Me.Visible Then
                        MsgBox("Your Office 2007 Settings Restore was unsuccessful. Invalid Directory. " & vbCrLf & "Check to make your selected backup folder contains a valid Backup set.", vbInformation, "Restore Failed")
                    End If
                End If


            Else

                ' This branch is reached when the backup folder is missing or the user declined
                ' the overwrite.
                StatusTxt.Text = "Status: Restore Failed."
                StatusStrip1.Refresh()
                MsgBox("Unable to validate your selected backup directory location. " & vbCrLf & "Ensure your selected backup folder contains a valid Backup set.", vbExclamation, _
                   "Error: Invalid Restore Location")

            End If
            Me.Cursor = Cursors.Default
            ProgressBarBR.Value = 0

        Catch ex As Exception
            ' oReader is still Nothing when the failure happens before ExecuteReader. Closing a
            ' connection that was never opened raises no error, so this cleanup works at any
            ' stage.
            If oReader IsNot Nothing Then oReader.Close()
            oConn.Close()

            WriteToEventLog(My.Resources.RestoreFailure)
            Me.Cursor = Cursors.Default
            StatusTxt.Text = "Status: Last Restore Failed."
            StatusStrip1.Refresh()
            ProgressBarBR.Value = 0
            ' Err.Description here carries the message of the exception caught above.
            MsgBox("Error: " & Err.Description, vbExclamation, "Error Encountered")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The BackupID of the selected HistoryView row whose Restorable column says "Yes", or 0.
    ''' </summary>
    Public Function restorableID() As Integer
        ' CInt throws if column 0 of the chosen row is not numeric. A row counts only if it is
        ' selected and its column 6 reads "Yes".
        restorableID = 0
        For Each OLV As ListViewItem In HistoryView.SelectedItems
            If OLV.SubItems(6).Text = "Yes" Then
                restorableID = CInt(OLV.SubItems(0).Text)
            End If
        Next
    End Function

    Private Sub mainFrm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Dim userArray() As String = Split(My.User.Name, "\")
        Dim oCmd As OleDbCommand
        Dim oConn As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
        oCmd = New OleDbCommand
        Dim SQLstr As String = ""

        ' Open is outside the Try, so a failed open leaves nothing to close and the exception
        ' propagates from the handler.
        oConn.Open()
        Try
            oCmd = New OleDbCommand
            oCmd.Connection = oConn

            SQLstr = " delete from BackupTbl where MachineID = ? and UserID = ? and StatusID = 0"
            oCmd.CommandText = SQLstr
            oCmd.CommandType = CommandType.Text
            oCmd.Parameters.AddWithValue("MachineID", My.Computer.Name)
            oCmd.Parameters.AddWithValue("UserID", userArray(1))
            oCmd.ExecuteNonQuery()
        Finally
            oConn.Close()
        End Try

        oCmd = Nothing

        ' With AutoBackup on, a close without ForceClose hides the form and cancels the close so
        ' it stays alive. With ForceClose it disposes. With AutoBackup off, the close proceeds
        ' normally.
        If My.Settings.AutoBackup = True Then
            If ForceClose Then
                Me.Dispose()
            Else
                Me.Hide()
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' ConfigureWindowOptions runs again every time the form receives focus.
    ''' </summary>
    Private Sub mainFrm_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        ConfigureWindowOptions()
    End Sub

End Class
