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
        Dim m As Match = Regex.Match(command, "^\s*(""[^""]*""|\S+)\s*(.*)$")
        Dim info As New ProcessStartInfo(m.Groups(1).Value.Trim(""""c), m.Groups(2).Value)
        info.UseShellExecute = False
        info.CreateNoWindow = (windowStyle = 0)
        Using p As Process = Process.Start(info)
            If Not waitOnReturn Then Return 0
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function
End Class
