' Stand-in for the Windows event log behind System.Diagnostics.EventLog, with the members the
' program calls. Mono's event logs cannot change a log's overflow policy, which the program does
' before it writes. Each log is a text file, one entry a line, in the eventlog folder of the
' user's local application data, beside the sources registered to it and its overflow policy.
Imports System.ComponentModel
Imports System.IO

Namespace Global.System.Diagnostics

    Public Class EventLog
        Inherits Component
        Implements ISupportInitialize

        Public Property Log As String = ""
        Public Property Source As String = ""
        Public Property SynchronizingObject As ISynchronizeInvoke

        Private Shared ReadOnly Folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "eventlog")

        Public Sub New()
        End Sub

        Public Sub New(ByVal logName As String, ByVal machineName As String, ByVal source As String)
            Log = logName
            Me.Source = source
        End Sub

        Private Shared Function FileOf(ByVal name As String) As String
            Directory.CreateDirectory(Folder)
            Return Path.Combine(Folder, name)
        End Function

        Public Shared Function SourceExists(ByVal source As String, ByVal machineName As String) As Boolean
            For Each f As String In Directory.GetFiles(FileOf(""), "*.sources")
                If Array.IndexOf(File.ReadAllLines(f), source) >= 0 Then Return True
            Next
            Return False
        End Function

        Public Shared Sub CreateEventSource(ByVal data As EventSourceCreationData)
            File.AppendAllText(FileOf(data.LogName & ".sources"), data.Source & Environment.NewLine)
        End Sub

        ''' <summary>A new log overwrites its oldest entries when full, as Windows' Application log does.</summary>
        Public ReadOnly Property OverflowAction As OverflowAction
            Get
                Dim policy As String = FileOf(Log & ".policy")
                If Not File.Exists(policy) Then Return OverflowAction.OverwriteAsNeeded
                Return CType([Enum].Parse(GetType(OverflowAction), File.ReadAllText(policy)), OverflowAction)
            End Get
        End Property

        Public Sub ModifyOverflowPolicy(ByVal action As OverflowAction, ByVal retentionDays As Integer)
            File.WriteAllText(FileOf(Log & ".policy"), action.ToString)
        End Sub

        Public Sub WriteEntry(ByVal message As String, ByVal type As EventLogEntryType, ByVal eventID As Integer, ByVal category As Short)
            File.AppendAllText(FileOf(Log & ".log"), String.Join(vbTab, Date.Now.ToString("s"), Source, type.ToString, eventID, category, message.Replace(vbCrLf, " ")) & Environment.NewLine)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
