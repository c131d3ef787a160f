' Writes warning entries to a Windows event log, creating the event source if it is missing. A log
' that refuses to overwrite old entries is only written to when the current user is an
' administrator.
Partial Public Class mainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the current Windows identity for membership in the built-in Administrators role.
    ''' </summary>
    Function IsAdministrator() As Boolean
        Dim wi As System.Security.Principal.WindowsIdentity = System.Security.Principal.WindowsIdentity.GetCurrent()
        Dim wp As New System.Security.Principal.WindowsPrincipal(wi)
        Return wp.IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator)
    End Function

    Public Function WriteToEventLog(ByVal ItemToWrite As String) As Boolean
        Try
            Dim bAdmin As Boolean = False

            If Not System.Diagnostics.EventLog.SourceExists(sSource, sMachine) Then
                System.Diagnostics.EventLog.CreateEventSource(mySourceData)
            End If

            Dim MyEventLog As New System.Diagnostics.EventLog(sLog, sMachine, sSource)

            ' A DoNotOverwrite log is switched to OverwriteAsNeeded only by an administrator;
            ' otherwise nothing is written, yet the function still returns True.
            If (MyEventLog.OverflowAction = OverflowAction.DoNotOverwrite) Then
                If (IsAdministrator()) Then
                    MyEventLog.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, 0)
                    bAdmin = True
                Else
                    bAdmin = False
                End If
            Else
                ' Any other overflow action allows writing whatever the user's role.
                bAdmin = True
            End If

            If bAdmin Then
                ' Entries are Warnings with event ID 2001 and category 1.
                MyEventLog.WriteEntry(ItemToWrite, EventLogEntryType.Warning, 2001, CShort(1))
            End If
            MyEventLog.Dispose()
            Return True
        Catch ex As Exception
            ' Any failure, including source creation, shows this message, closes the form and
            ' returns False.
            MsgBox("There was a critical error trying to write to the Application Event Log.", vbOKOnly + vbExclamation, "Office 2007 Settings Backup Error")
            Me.Close()
            Return False
        End Try


    End Function
End Class
