' Stand-in for System.Data.OleDb and the Microsoft Jet 4.0 provider, which Mono does not have.
' It holds only the members the program calls and hands the work on to SQLite through
' Mono.Data.Sqlite, doing for the program's SQL what Jet does: "?" markers are bound by position
' whatever names the parameters carry, UCASE is Jet's upper case, True is stored as -1, text
' inserted into a date column is kept as a date, and the database named by Data Source must exist.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Implements IDisposable

        Friend Inner As SqliteConnection
        Private ReadOnly dataSource As String

        Public Sub New(ByVal connectionString As String)
            Dim m As Match = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
            dataSource = m.Groups(1).Value.Replace("\", "/")
        End Sub

        Public Sub Open()
            If Not File.Exists(dataSource) Then
                Throw New OleDbException("Could not find file '" & dataSource & "'.")
            End If
            Inner = New SqliteConnection("Data Source=" & dataSource)
            Inner.Open()
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
            Inner = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Overloads Function Add(ByVal parameterName As String, ByVal dbType As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .OleDbType = dbType}
            MyBase.Add(p)
            Return p
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            MyBase.Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        ' Jet's UCASE is SQLite's UPPER; each "?" takes the next parameter in the order added.
        ' Text inserted into a date column is stored as the date it reads as under the current
        ' culture, in the form of SQLite's datetime(), so it sorts by time and reads back as a Date.
        Private Function Prepare() As SqliteCommand
            Dim sc As New SqliteCommand(Regex.Replace(CommandText, "\bUCASE\s*\(", "UPPER(", RegexOptions.IgnoreCase), Connection.Inner)
            Dim dateMarkers As List(Of Boolean) = InsertDateMarkers()
            For Each p As OleDbParameter In Parameters
                Dim v As Object = p.Value
                Dim d As Date
                If v Is Nothing Then v = DBNull.Value
                If TypeOf v Is Boolean Then v = If(CBool(v), -1, 0)
                If p.OleDbType = OleDbType.Integer AndAlso Not IsDBNull(v) Then v = CInt(v)
                If sc.Parameters.Count < dateMarkers.Count AndAlso dateMarkers(sc.Parameters.Count) AndAlso TypeOf v Is String AndAlso Date.TryParse(CStr(v), d) Then v = d.ToString("yyyy-MM-dd HH:mm:ss")
                sc.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Return sc
        End Function

        ' For "insert into table (columns) values (...)", tells of each "?" whether its column is
        ' declared as a date.
        Private Function InsertDateMarkers() As List(Of Boolean)
            Dim markers As New List(Of Boolean)
            Dim m As Match = Regex.Match(CommandText, "^\s*insert\s+into\s+(\w+)\s*\(([^)]*)\)\s*values\s*\(([^)]*)\)", RegexOptions.IgnoreCase)
            If Not m.Success Then Return markers
            Dim dateColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Using q As New SqliteCommand("select name from pragma_table_info(?) where type like '%DATE%'", Connection.Inner)
                q.Parameters.Add(New SqliteParameter With {.Value = m.Groups(1).Value})
                Using r As SqliteDataReader = q.ExecuteReader()
                    While r.Read()
                        dateColumns.Add(r.GetString(0))
                    End While
                End Using
            End Using
            Dim columns() As String = m.Groups(2).Value.Split(","c)
            Dim values() As String = m.Groups(3).Value.Split(","c)
            For i As Integer = 0 To values.Length - 1
                If values(i).Trim = "?" Then markers.Add(dateColumns.Contains(columns(i).Trim))
            Next
            Return markers
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using sc As SqliteCommand = Prepare()
                Return sc.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepare().ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly inner As DbDataReader

        Friend Sub New(ByVal reader As DbDataReader)
            inner = reader
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return inner.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return inner.Read()
        End Function

        ' Column names are matched without regard to case, as Jet does.
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                For i As Integer = 0 To inner.FieldCount - 1
                    If String.Equals(inner.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return inner.GetValue(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Public Sub Close()
            inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class
End Namespace
