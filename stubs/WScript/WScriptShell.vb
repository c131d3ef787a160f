' Stand-in for the Windows Script Host's WScript.Shell COM object, of which the program calls Run
' to start regedit. CreateObject("WScript.Shell") makes this class through its ProgId.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

<ProgId("WScript.Shell")>
Public Class WScriptShell

    ''' <summary>
    ''' Runs a command line (a program, then its arguments), waits for it when asked and returns its
    ''' exit code; window style 0 keeps it hidden.
    ''' </summary>
    Public Function Run(ByVal command As String, Optional ByVal windowStyle As Integer = 1, Optional ByVal waitOnReturn As Boolean = False) As Integer
        Dim info As ProcessStartInfo = StartInfoOf(command)
        info.CreateNoWindow = (windowStyle = 0)
        Using p As Process = Process.Start(info)
            If Not waitOnReturn Then Return 0
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    ''' <summary>
    ''' The program and arguments of a command line; a .NET program (.exe) is run by Mono, as this
    ''' host runs programs of that kind.
    ''' </summary>
    Friend Shared Function StartInfoOf(ByVal command As String) As ProcessStartInfo
        Dim m As Match = Regex.Match(command, "^\s*(""[^""]*""|\S+)\s*(.*)$")
        Dim file As String = m.Groups(1).Value.Trim(""""c)
        Dim info As New ProcessStartInfo(file, m.Groups(2).Value)
        If file.ToLower.EndsWith(".exe") Then info = New ProcessStartInfo("mono", """" & file.Replace("\", "/") & """ " & m.Groups(2).Value)
        info.UseShellExecute = False
        Return info
    End Function
End Class
