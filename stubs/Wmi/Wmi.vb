' Stand-in for WMI's scripting objects (WbemScripting.SWbemLocator and what its queries return,
' and the StdRegProv object of the winmgmts: moniker).
' It answers from this machine's own network interfaces and names and serves this machine only:
' it commands no other machine, so a connection to any other is refused.
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports Microsoft.Win32

<ProgId("WbemScripting.SWbemLocator")>
Public Class SWbemLocator

    Public Function ConnectServer(Optional ByVal server As String = ".", Optional ByVal [namespace] As String = "root\cimv2") As SWbemServices
        If server <> "" AndAlso server <> "." AndAlso String.Compare(server, "localhost", True) <> 0 AndAlso String.Compare(server, Environment.MachineName, True) <> 0 Then
            Throw New COMException("The RPC server is unavailable. (" & server & ")")
        End If
        Return New SWbemServices
    End Function
End Class

' Stands in for Visual Basic's GetObject, which cannot bind a moniker on Mono: the program's
' unqualified GetObject finds this module first. It serves WMI's "winmgmts:" moniker of StdRegProv
' on this machine and hands any other path on to Visual Basic's GetObject.
Public Module WmiMoniker

    Public Function GetObject(Optional ByVal pathName As String = Nothing, Optional ByVal [class] As String = Nothing) As Object
        Dim m As Match = Regex.Match(If(pathName, ""), "^winmgmts:(?://|\\\\)([^/\\]*)[/\\]root[/\\]default:StdRegProv$", RegexOptions.IgnoreCase)
        If Not m.Success Then Return Interaction.GetObject(pathName, [class])
        Call New SWbemLocator().ConnectServer(m.Groups(1).Value, "root\default")
        Return New SWbemObject
    End Function
End Module

''' <summary>The StdRegProv class of root\default, which reads and writes this machine's registry.</summary>
<ProgId("WbemScripting.SWbemObject")>
Public Class SWbemObject

    ''' <summary>Deletes a value (hDefKey is the hive's code): 0 once it is gone, 2 when the key or the value is not there.</summary>
    Public Function DeleteValue(ByVal hDefKey As Integer, ByVal subKeyName As String, ByVal valueName As String) As Integer
        Using key As RegistryKey = RegistryKey.OpenBaseKey(CType(hDefKey, RegistryHive), RegistryView.Default).OpenSubKey(subKeyName, True)
            If key Is Nothing OrElse key.GetValue(valueName) Is Nothing Then Return 2
            key.DeleteValue(valueName)
        End Using
        Return 0
    End Function
End Class

Public Class SWbemServices

    ''' <summary>
    ''' Answers "SELECT * FROM class [WHERE Name = 'name']" for the classes the program asks for.
    ''' </summary>
    Public Function ExecQuery(ByVal query As String) As List(Of Object)
        Dim items As New List(Of Object)
        Dim name As String = Regex.Match(query, "where\s+name\s*=\s*'(.*)'", RegexOptions.IgnoreCase).Groups(1).Value.Replace("\\", "\")
        Select Case Regex.Match(query, "from\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value.ToLower
            Case "cim_datafile"
                If IO.File.Exists(name) Then items.Add(New CIM_DataFile(name))
            Case "win32_process"
                For Each p As Process In Process.GetProcesses()
                    Try
                        Dim item As New Win32_Process(p)
                        If name = "" OrElse String.Compare(item.Name, name, True) = 0 Then items.Add(item)
                    Catch ex As InvalidOperationException
                        ' The process ended after the list was taken: it is not running.
                    End Try
                Next
            Case "win32_networkadapterconfiguration"
                For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                    If nic.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then items.Add(New Win32_NetworkAdapterConfiguration(nic))
                Next
            Case "win32_computersystem"
                items.Add(New Win32_ComputerSystem)
        End Select
        Return items
    End Function

    Public Function [Get](ByVal className As String) As Object
        If String.Compare(className, "Win32_Process", True) = 0 Then Return New Win32_Process(Nothing)
        Throw New COMException("Not found (" & className & ")")
    End Function
End Class

Public Class CIM_DataFile
    Public ReadOnly Name As String
    Public ReadOnly Version As String

    Friend Sub New(ByVal path As String)
        Name = path
        Version = FileVersionInfo.GetVersionInfo(path).FileVersion
    End Sub
End Class

''' <summary>A running process; a .NET program runs under Mono here, and is named for its assembly.</summary>
Public Class Win32_Process
    Public ReadOnly Name As String
    Public ReadOnly ProcessId As Integer

    Friend Sub New(ByVal p As Process)
        If p Is Nothing Then Return
        ProcessId = p.Id
        Name = p.ProcessName & ".exe"
    End Sub

    ''' <summary>Starts a command line: 0 and the new process's id, or 9 when its program is not found.</summary>
    Public Function Create(ByVal commandLine As String, ByVal currentDirectory As Object, ByVal startup As Object, ByRef processId As Integer) As Integer
        Try
            processId = Process.Start(WScriptShell.StartInfoOf(commandLine)).Id
            Return 0
        Catch ex As ComponentModel.Win32Exception
            Return 9
        End Try
    End Function
End Class

Public Class Win32_NetworkAdapterConfiguration
    Public ReadOnly IPEnabled As Boolean
    Public ReadOnly IPAddress As Object
    Public ReadOnly MACAddress As Object

    Friend Sub New(ByVal nic As NetworkInterface)
        Dim addresses As New List(Of String)
        For Each a As UnicastIPAddressInformation In nic.GetIPProperties().UnicastAddresses
            If a.Address.AddressFamily = AddressFamily.InterNetwork Then addresses.Add(a.Address.ToString)
        Next
        IPEnabled = nic.OperationalStatus = OperationalStatus.Up AndAlso addresses.Count > 0
        IPAddress = If(addresses.Count > 0, addresses.ToArray, DBNull.Value)
        Dim mac As Byte() = nic.GetPhysicalAddress().GetAddressBytes()
        MACAddress = If(mac.Length = 0, DBNull.Value, String.Join(":", Array.ConvertAll(mac, Function(b) b.ToString("X2"))))
    End Sub
End Class

Public Class Win32_ComputerSystem
    Public ReadOnly Domain As String
    Public ReadOnly Workgroup As Object
    Public ReadOnly PartOfDomain As Boolean

    Friend Sub New()
        Dim domainName As String = IPGlobalProperties.GetIPGlobalProperties().DomainName
        PartOfDomain = domainName <> ""
        Domain = If(PartOfDomain, domainName, "WORKGROUP")
        Workgroup = If(PartOfDomain, DBNull.Value, CObj("WORKGROUP"))
    End Sub
End Class
