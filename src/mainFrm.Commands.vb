' Adds command helpers and event handlers to the main form: reformatting a date string, opening
' and closing the compiled help file, loading the backup log for printing, deleting selected
' backup sets, and starting a backup. The help file process and IsMyHelpFileOpen are shared
' between OpenHelp and p_Exited. Backup removal works through the database and the file system in
' step with HistoryView, whose sub-item columns supply each set's ID and folder.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.IO
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices

Partial Public Class mainFrm
    Inherits System.Windows.Forms.Form

    '--- 
    'Gets Format In a More From a "DD-MM-YYYY to MM/DD/YYYY
    '--- 

    Public Function HardDate(ByVal xDate As String) As String
        Dim xNewDate As String
        Dim xDay As String
        Dim xMonth As String
        Dim xYear As String

        ' An empty input is replaced by the current date and time, converted to text with the
        ' current culture, so the result is today's date.
        If xDate = "" Then
            xDate = Now()
        End If

        ' CDate parses the text using the current culture, so the day and month order of the input
        ' depends on system settings.
        xMonth = DatePart(DateInterval.Month, CDate(xDate))
        xDay = DatePart(DateInterval.Day, CDate(xDate))
        xYear = DatePart(DateInterval.Year, CDate(xDate))
        ' Parts are not zero-padded, so month 3 and day 7 produce "3/7/" followed by the
        ' four-digit year.
        xNewDate = xMonth & "/" & xDay & "/" & xYear
        Return xNewDate
    End Function


    '======================================================================================
    ' Name:
    '   OpenHelp() 
    ' Purpose:
    '   This function will launch and manage the opening and closing of the .chm file .
    '======================================================================================
    Public Function OpenHelp(ByVal CurrentState As Boolean) As Boolean

        Try
            ' When the help file is open, its window is closed and nothing is started; p_Exited
            ' then clears IsMyHelpFileOpen.
            If CurrentState Then
                '// Our .chm file is already open. Close it here.
                p.CloseMainWindow()
                Return True
            Else
                '// Initialize the help window.
                p = New Process()
            End If

            '// If not, open it here.
            '// Initialize the properties of the new help window process.
            AddHandler p.Exited, AddressOf p_Exited
            ' Exited is raised only when EnableRaisingEvents is set, and SynchronizingObject makes
            ' p_Exited run on the form's UI thread.
            p.EnableRaisingEvents = True
            p.SynchronizingObject = Me
            ' The help file is expected in the application folder and is opened by the shell's
            ' association for .chm files.
            p.StartInfo.FileName = My.Application.Info.DirectoryPath + "\osbuwHelp.chm"
            p.Start()

            ' The flag stays True until p_Exited runs, so callers can pass it back as CurrentState
            ' to toggle the window.
            IsMyHelpFileOpen = True
            Return True

        Catch ex As Exception
            ' Any failure is logged and shown, and False tells the caller the help window state
            ' did not change.
            Me.WriteToEventLog(My.Resources.HelpFileFailure)
            MsgBox("Error: " + Err.Description, MsgBoxStyle.Exclamation, "Error Encountered")
            Return False
        End Try

    End Function

    Private Sub p_Exited(ByVal sender As Object, ByVal e As System.EventArgs)
        IsMyHelpFileOpen = False
    End Sub


    ''' <summary>
    ''' FileMode.Open throws if the log file does not exist, leaving documentContents and
    ''' stringToPrint unchanged.
    ''' </summary>
    Private Sub ReadFile()
        printDocument1.DocumentName = My.Application.Info.DirectoryPath + "\O2007BackupLog.txt"
        Using fs As New FileStream(My.Application.Info.DirectoryPath + "\O2007BackupLog.txt", FileMode.Open)
            Using sr As New StreamReader(fs)
                documentContents = sr.ReadToEnd
            End Using
        End Using

        stringToPrint = documentContents

    End Sub

    Private Sub RemoveSelectedBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveSelectedBtn.Click
        'Remove backups from the Database. 
        For Each eachItem As ListViewItem In HistoryView.Items
            ' Each selected row gets its own confirmation, so selecting three rows asks three
            ' times.
            If eachItem.Selected = True Then
                Dim xdtoconn As OleDbConnection
                xdtoconn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;Persist Security Info=True")
                Dim xSQLcmd As OleDbCommand
                xSQLcmd = New OleDbCommand
                Dim xSQL As String = ""
                Dim xMsgResponse As Object
                Dim xBackupFolder As String
                Dim xMachineID As String
                Dim xBackupIDStr As String

                ' Column layout assumed here: sub-item 0 holds the backup ID, 5 the backup folder
                ' and 7 the machine ID.
                xMachineID = eachItem.SubItems(7).Text
                xBackupFolder = eachItem.SubItems(5).Text
                xBackupIDStr = eachItem.SubItems(0).Text
                xMsgResponse = MsgBox("Are you sure you want to remove the selected backup set?", MsgBoxStyle.YesNo, "Warning!")

                If xMsgResponse = MsgBoxResult.Yes Then
                    ' The connection is opened only after the user confirms, and the Finally block
                    ' closes it even if a delete fails.
                    xdtoconn.Open()
                    Try
                        xSQLcmd = New OleDbCommand
                        xSQLcmd.Connection = xdtoconn
                        ' Detail rows for the backup are deleted before its row in backuptbl.
                        xSQL = "delete from backupdetailstbl where BackupID = ?"
                        xSQLcmd.CommandText = xSQL
                        xSQLcmd.CommandType = CommandType.Text
                        ' The ID text is passed to an Integer parameter, so non-numeric text fails
                        ' when the command runs.
                        xSQLcmd.Parameters.Add("@BackupID", OleDbType.Integer).Value = xBackupIDStr
                        xSQLcmd.ExecuteNonQuery()
                        xSQLcmd.Dispose()
                        xSQLcmd = New OleDbCommand
                        xSQLcmd.Connection = xdtoconn
                        xSQL = "delete from backuptbl where BackupID = ?"
                        xSQLcmd.CommandText = xSQL
                        xSQLcmd.CommandType = CommandType.Text
                        xSQLcmd.Parameters.Add("@BackupID", OleDbType.Integer).Value = xBackupIDStr
                        xSQLcmd.ExecuteNonQuery()
                        xSQLcmd.Dispose()

                        ' The folder is removed only after both deletes succeed, and a missing
                        ' folder is silently skipped.
                        If My.Computer.FileSystem.DirectoryExists(xBackupFolder) Then
                            My.Computer.FileSystem.DeleteDirectory(xBackupFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        End If
                    Finally
                        xdtoconn.Close()
                    End Try
                    ' The list is reloaded after each confirmed removal; if an exception escapes
                    ' the Try, this refresh does not happen.
                    RefreshHistoryView()
                End If
            End If
        Next

    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDocument1.PrintPage
    End Sub

    Private Sub mainFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub mainFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
    End Sub
    Private Sub BackupBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupBtn.Click


        ' The progress bar is visible only for the duration of the check and the backup.
        ProgressBarBR.Visible = True

        ' A backup runs only when no open Office applications are detected; otherwise the user is
        ' told to close them.
        If TestOpenPrograms() Then
            MsgBox("It looks like there are Microsoft Office applications open. Please close them before running a Backup.", MsgBoxStyle.Exclamation, "Unable to Backup")
        Else
            PerformBackup()
        End If

        ProgressBarBR.Visible = False


    End Sub


End Class
