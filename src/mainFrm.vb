' Declares the main window's controls, event-log settings, public state flags and print objects
' for a Windows Forms form whose class is split across partial parts. The controls are declared
' WithEvents without New, so each stays Nothing until InitializeComponent, called from the
' constructor, assigns it. Because they are WithEvents, handlers elsewhere in the class can attach
' through Handles clauses. Field initializers run before the constructor body, so the event-source
' record and print objects already exist when the designer code runs.
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.IO.Path
Imports Microsoft.Win32
Imports System.Xml.XPath
Imports System.Diagnostics
Imports ADODB
Imports System.Runtime.CompilerServices
Imports System.Net.Mail
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mainFrm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents srvEnforceSelectionsChk As System.Windows.Forms.CheckBox
    Friend WithEvents srvDaysToKeep As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents srvBackupPathTxt As System.Windows.Forms.Label
    Friend WithEvents srvBackupPathLbl As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' The column headers declared after this list view are only fields. Their on-screen order
    ''' comes from how columns are added to the list, not from the order they are declared here.
    ''' </summary>
    Friend WithEvents HistoryView As System.Windows.Forms.ListView
    Friend WithEvents hBackupID As System.Windows.Forms.ColumnHeader
    Friend WithEvents hUserID As System.Windows.Forms.ColumnHeader
    Friend WithEvents hBackupDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents hResult As System.Windows.Forms.ColumnHeader
    Friend WithEvents hType As System.Windows.Forms.ColumnHeader
    Friend WithEvents hPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents hAbleToRestore As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents NextBackupDateLbl As System.Windows.Forms.Label
    Friend WithEvents LblNextAutoBackup As System.Windows.Forms.Label
    Friend WithEvents LastBackupDateTxt As System.Windows.Forms.Label
    Friend WithEvents LblLastBackupDate As System.Windows.Forms.Label
    Friend WithEvents RestoreBtn As System.Windows.Forms.Button
    Friend WithEvents RemoveSelectedBtn As System.Windows.Forms.Button
    Friend WithEvents BackupBtn As System.Windows.Forms.Button
    Friend WithEvents BU_AdvancedBtn As System.Windows.Forms.Button
    Friend WithEvents BackupLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lastBackupTxt As System.Windows.Forms.Label
    Friend WithEvents lastBackupLbl As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ProductTxt As System.Windows.Forms.Label
    Friend WithEvents LblProduct As System.Windows.Forms.Label
    Friend WithEvents CurrUserTxt As System.Windows.Forms.Label
    Friend WithEvents FullProfilePathTxt As System.Windows.Forms.Label
    Friend WithEvents LblCurrUser As System.Windows.Forms.Label
    Friend WithEvents LblFullSettingsDir As System.Windows.Forms.Label
    Friend WithEvents OpSysTxt As System.Windows.Forms.Label
    Friend WithEvents LblOpSys As System.Windows.Forms.Label
    Friend WithEvents LocalProfilePathTxt As System.Windows.Forms.Label
    Friend WithEvents LblLocalSettingsDir As System.Windows.Forms.Label
    Friend WithEvents InstallRootPathTxt As System.Windows.Forms.Label
    Friend WithEvents LblOfficeDir As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hMachineID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' This second list view has its own column headers, declared around it with an "a" prefix.
    ''' Keep them apart from the history columns, which use an "h" prefix.
    ''' </summary>
    Friend WithEvents GridSystems As System.Windows.Forms.ListView
    Friend WithEvents aMachineID As System.Windows.Forms.ColumnHeader
    Friend WithEvents aIPAddress As System.Windows.Forms.ColumnHeader
    Friend WithEvents aDeployable As System.Windows.Forms.ColumnHeader
    Friend WithEvents aDeployed As System.Windows.Forms.ColumnHeader
    Friend WithEvents aRunning As System.Windows.Forms.ColumnHeader
    Friend WithEvents ScanMachineBtn As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents aVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicExpDateTxt As System.Windows.Forms.Label
    Friend WithEvents LicExpDateLbl As System.Windows.Forms.Label

    ''' <summary>
    ''' Declaring this WithEvents means that assigning a new Process detaches Handles-bound handlers
    ''' from the old instance and attaches them to the new one.
    ''' </summary>
    Private WithEvents p As Process
    ''' <summary>
    ''' A Dim at class level is Private. This flag starts False on every new form.
    ''' </summary>
    Dim ForceClose As Boolean = False

    ' declare a few variables that we will get to later
    Dim sSource As String = "OfficeSettingsBackup"
    Dim sLog As String = "Application"
    ''' <summary>
    ''' In System.Diagnostics event-log calls, "." means the local computer. Initializers run in
    ''' declaration order, so sSource and sLog are already set when mySourceData is built from them
    ''' below.
    ''' </summary>
    Dim sMachine As String = "."
    ' set the parameters for creating the source under Application Logs
    Dim mySourceData As New EventSourceCreationData(sSource, sLog)

    ''' <summary>
    ''' These public flags are plain fields with no change notification. Any code holding the form
    ''' can overwrite them, and their defaults apply to each new instance.
    ''' </summary>
    Public IsMyHelpFileOpen As Boolean = False
    ''' <summary>
    ''' The address and its string form are independent fields and start as Nothing. Code that sets
    ''' one does not update the other.
    ''' </summary>
    Public LocalIPAddress As System.Net.IPAddress
    Public LocalIPAddressString As String
    Public ByPassOpenApps As Boolean = False
    Public UseDefaults As Boolean = True
    Public HasBeenReminded As Boolean = False
    Public SomethingOpen As Boolean = False


    ''' <summary>
    ''' The dialog and document are created by the field initializers, before InitializeComponent.
    ''' WithEvents lets a handler bind to events such as PrintPage.
    ''' </summary>
    Private WithEvents printPreviewDialog1 As PrintPreviewDialog = New PrintPreviewDialog
    Private WithEvents printDocument1 As PrintDocument = New PrintDocument
    ''' <summary>
    ''' Both text buffers are Nothing until assigned.
    ''' </summary>
    Dim documentContents As String
    Dim stringToPrint As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched. Until then every control
    ''' field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is Nothing when the designer created no components that need it. Disposing
        ' is False when cleanup comes from finalization rather than an explicit Dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case and releases the form's window and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
