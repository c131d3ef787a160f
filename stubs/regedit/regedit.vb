' Stand-in for Windows' regedit, for the two uses the program makes of it:
'   regedit /e "file" "key"   writes the key, its values and its subkeys as .reg text
'   regedit /s "file"         reads such a file back into the registry
' It works on Mono's registry through Microsoft.Win32.Registry.
Imports System.IO
Imports System.Text
Imports Microsoft.Win32

Module RegEdit

    Function Main(ByVal args() As String) As Integer
        Try
            If args.Length = 3 AndAlso args(0).ToLower = "/e" Then
                Dim text As New StringBuilder("Windows Registry Editor Version 5.00" & vbCrLf)
                Using key As RegistryKey = OpenKey(args(2), False)
                    If key Is Nothing Then Return 1
                    Export(key, args(2), text)
                End Using
                File.WriteAllText(args(1), text.ToString, Encoding.Unicode)
                Return 0
            ElseIf args.Length = 2 AndAlso args(0).ToLower = "/s" Then
                Import(File.ReadAllLines(args(1)))
                Return 0
            End If
            Console.Error.WriteLine("usage: regedit /e file key | regedit /s file")
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
        End Try
        Return 1
    End Function

    Function OpenKey(ByVal path As String, ByVal create As Boolean) As RegistryKey
        Dim root As String = path.Split("\"c)(0).ToUpper
        Dim rest As String = path.Substring(root.Length).Trim("\"c)
        Dim hive As RegistryKey
        Select Case root
            Case "HKEY_CURRENT_USER", "HKCU" : hive = Registry.CurrentUser
            Case "HKEY_LOCAL_MACHINE", "HKLM" : hive = Registry.LocalMachine
            Case "HKEY_CLASSES_ROOT", "HKCR" : hive = Registry.ClassesRoot
            Case "HKEY_USERS", "HKU" : hive = Registry.Users
            ' Any root not listed, including HKEY_CURRENT_CONFIG or a misspelt one, goes to
            ' CurrentConfig, whereas Windows' regedit rejects an unknown root.
            Case Else : hive = Registry.CurrentConfig
        End Select
        If rest = "" Then Return hive
        Return If(create, hive.CreateSubKey(rest), hive.OpenSubKey(rest))
    End Function

    Sub Export(ByVal key As RegistryKey, ByVal path As String, ByVal text As StringBuilder)
        text.Append(vbCrLf & "[" & path & "]" & vbCrLf)
        For Each name As String In key.GetValueNames()
            Dim v As Object = key.GetValue(name, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames)
            text.Append(If(name = "", "@", Quote(name)) & "=")
            Select Case key.GetValueKind(name)
                Case RegistryValueKind.DWord : text.Append("dword:" & CInt(v).ToString("x8"))
                Case RegistryValueKind.QWord : text.Append(Hex("hex(b):", BitConverter.GetBytes(CLng(v))))
                Case RegistryValueKind.Binary : text.Append(Hex("hex:", CType(v, Byte())))
                Case RegistryValueKind.MultiString : text.Append(Hex("hex(7):", Encoding.Unicode.GetBytes(String.Join(vbNullChar, CType(v, String())) & vbNullChar & vbNullChar)))
                Case RegistryValueKind.ExpandString : text.Append(Hex("hex(2):", Encoding.Unicode.GetBytes(CStr(v) & vbNullChar)))
                Case Else : text.Append(Quote(CStr(v)))
            End Select
            text.Append(vbCrLf)
        Next
        For Each subName As String In key.GetSubKeyNames()
            Using subKey As RegistryKey = key.OpenSubKey(subName)
                Export(subKey, path & "\" & subName, text)
            End Using
        Next
    End Sub

    Function Quote(ByVal s As String) As String
        Return """" & s.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

    ''' <summary>
    ''' Bytes are written on one line, whereas Windows' regedit wraps long hex values with trailing
    ''' backslashes; Import reads both forms.
    ''' </summary>
    Function Hex(ByVal prefix As String, ByVal bytes As Byte()) As String
        Return prefix & String.Join(",", Array.ConvertAll(bytes, Function(b) b.ToString("x2")))
    End Function

    Sub Import(ByVal lines() As String)
        Dim key As RegistryKey = Nothing
        Dim i As Integer = 0
        While i < lines.Length
            Dim line As String = lines(i).Trim
            ' A hex value may go on over several lines, each but the last ending in "\".
            While line.EndsWith("\") AndAlso i + 1 < lines.Length
                i += 1
                line = line.TrimEnd("\"c) & lines(i).Trim
            End While
            i += 1
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                If key IsNot Nothing Then key.Close()
                ' A section written as [-key] is not deleted as in Windows' regedit: its root,
                ' read with the "-", falls to CurrentConfig and the rest of the path is created
                ' there.
                key = OpenKey(line.Substring(1, line.Length - 2), True)
            ElseIf key IsNot Nothing AndAlso (line.StartsWith("""") OrElse line.StartsWith("@=")) Then
                Dim name As String = ""
                Dim pos As Integer = 1
                If line.StartsWith("""") Then
                    Dim sb As New StringBuilder
                    pos = ReadQuoted(line, 0, sb)
                    name = sb.ToString
                End If
                SetValue(key, name, line.Substring(pos + 1))
            End If
        End While
        If key IsNot Nothing Then key.Close()
    End Sub

    ' Reads the quoted text that starts at start, giving the position just past its closing quote.
    Function ReadQuoted(ByVal line As String, ByVal start As Integer, ByVal sb As StringBuilder) As Integer
        Dim p As Integer = start + 1
        While p < line.Length AndAlso line(p) <> """"c
            If line(p) = "\"c AndAlso p + 1 < line.Length Then p += 1
            sb.Append(line(p))
            p += 1
        End While
        Return p + 1
    End Function

    ''' <summary>
    ''' Data of "-" matches no branch here, so that value is left alone, whereas Windows' regedit
    ''' deletes a value written as "name"=-.
    ''' </summary>
    Sub SetValue(ByVal key As RegistryKey, ByVal name As String, ByVal data As String)
        If data.StartsWith("""") Then
            Dim sb As New StringBuilder
            ReadQuoted(data, 0, sb)
            key.SetValue(name, sb.ToString, RegistryValueKind.String)
        ElseIf data.StartsWith("dword:") Then
            key.SetValue(name, Convert.ToInt32(data.Substring(6), 16), RegistryValueKind.DWord)
        ElseIf data.StartsWith("hex") Then
            Dim colon As Integer = data.IndexOf(":"c)
            Dim hexText As String = data.Substring(colon + 1)
            Dim bytes As Byte() = If(hexText = "", New Byte() {}, Array.ConvertAll(hexText.Split(","c), Function(h) Convert.ToByte(h.Trim, 16)))
            Select Case data.Substring(0, colon)
                Case "hex(b)" : key.SetValue(name, BitConverter.ToInt64(bytes, 0), RegistryValueKind.QWord)
                Case "hex(7)" : key.SetValue(name, Encoding.Unicode.GetString(bytes).TrimEnd(ChrW(0)).Split(ChrW(0)), RegistryValueKind.MultiString)
                Case "hex(2)" : key.SetValue(name, Encoding.Unicode.GetString(bytes).TrimEnd(ChrW(0)), RegistryValueKind.ExpandString)
                Case Else : key.SetValue(name, bytes, RegistryValueKind.Binary)
            End Select
        End If
    End Sub
End Module
