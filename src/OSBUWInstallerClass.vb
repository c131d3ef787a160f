' After installation finishes, takes the ProductToInstall parameter passed to the installer and
' writes it into the matching setting in the installed assembly's .config file, under the
' O2007SBUWPro.My.MySettings application settings section. A missing parameter, config file or
' setting aborts with an InstallException.
Imports System.IO
Imports System.Reflection
Imports System.Xml

<System.ComponentModel.RunInstaller(True)> Public Class OSBUWInstallerClass
    Inherits System.Configuration.Install.Installer

    Private components As System.ComponentModel.IContainer
    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub OSBUWInstallerClass_AfterInstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.AfterInstall
        ' below line copied from http://dotnet.sys-con.com/node/109684/print 
        Dim sProductToInstall As String = Context.Parameters("ProductToInstall")
        ' VB's = treats Nothing as equal to "", so an absent parameter also throws here.
        If sProductToInstall = "" Then
            Throw New System.Configuration.Install.InstallException("No arguments specified")
        End If

        Dim executingAssembly As Assembly = Assembly.GetExecutingAssembly
        ' The config sits beside the assembly, e.g. X.dll gives X.dll.config.
        Dim config As FileInfo = New FileInfo(executingAssembly.Location & ".config")

        If Not config.Exists Then
            Throw New System.Configuration.Install.InstallException("Missing config file")
        End If
        Dim xDoc As XmlDocument = New XmlDocument
        xDoc.XmlResolver = Nothing
        xDoc.Load(config.FullName)
        Dim foundSetting As Boolean = False
        ' If any of these three elements is missing, Item returns Nothing and the loop throws.
        For Each xNode As XmlNode In xDoc.Item("configuration").Item("applicationSettings").Item("O2007SBUWPro.My.MySettings")
            ' AndAlso keeps the attribute lookup off nodes that are not setting elements, such as
            ' comments.
            If xNode.Name = "setting" AndAlso xNode.Attributes.GetNamedItem("name").Value = "ProductToInstall" Then
                ' Every matching setting is overwritten, so duplicates all get the value.
                xNode.FirstChild.InnerText = sProductToInstall
                foundSetting = True
            End If
        Next
        If (Not foundSetting) Then
            Throw New System.Configuration.Install.InstallException("Config file did not contain a ProductToInstall section")
        End If
        ' The file is saved only after a match was found.
        xDoc.Save(config.FullName)
    End Sub
End Class
