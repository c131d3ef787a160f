' Lists the Office applications that are running, so the user can close them, and records on
' mainFrm.SomethingOpen whether any remain. Loading the form, pressing Retry and pressing OK all
' run the same scan, refreshOappsList. That scan rebuilds both the list and the flag from the live
' process table. The flag is kept on mainFrm, so its last value outlasts this form.
Imports System
Public Class RemindOfficeOpenFrm

    Private Sub SplitContainer1_Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer1.Panel1.Paint

    End Sub
    Private Sub RemindOfficeOpenFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The list is filled before the form is first shown, so it opens showing the current
        ' state.
        refreshOappsList()
    End Sub
    ''' <summary>
    ''' Rebuilds the list from the running processes. mainFrm.SomethingOpen is cleared first, and
    ''' any matched Office process name sets it to True.
    ''' </summary>
    Function refreshOappsList() As Boolean
        Dim oItem As ListViewItem
        ' Clearing first keeps rows from an earlier scan from piling up, so each scan starts from
        ' an empty list.
        oAppsList.Items.Clear()
        mainFrm.SomethingOpen = False
        Dim p As New System.Diagnostics.Process

        For Each p In System.Diagnostics.Process.GetProcesses
            ' Each name from mainFrm.OpenProcessName is matched exactly against the lowercase
            ' names below, and any other name adds nothing. Each matching process adds its own
            ' row, so two running Word processes give two "Microsoft Word" rows.
            Select Case mainFrm.OpenProcessName(p)
                Case "winword"
                    oItem = New ListViewItem("Microsoft Word")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "excel"
                    oItem = New ListViewItem("Microsoft Excel")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "outlook"
                    oItem = New ListViewItem("Microsoft Outlook")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "msaccess"
                    oItem = New ListViewItem("Microsoft Access")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "powerpnt"
                    oItem = New ListViewItem("Microsoft PowerPoint")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "winproj"
                    oItem = New ListViewItem("Microsoft Project")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "infopath"
                    oItem = New ListViewItem("Microsoft InfoPath")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "mspub"
                    oItem = New ListViewItem("Microsoft Publisher")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "groove"
                    oItem = New ListViewItem("Microsoft Groove")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "sba"
                    oItem = New ListViewItem("Microsoft Small Business Accounting")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "visio"
                    oItem = New ListViewItem("Microsoft Visio")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
                Case "onenote"
                    oItem = New ListViewItem("Microsoft OneNote")
                    oAppsList.Items.Add(oItem)
                    mainFrm.SomethingOpen = True
            End Select
        Next
        ' Retry is offered only while something is still open. Once a scan finds no match, the
        ' button stays disabled until the form loads again.
        If mainFrm.SomethingOpen = True Then
            retryBtn.Enabled = True
        Else
            retryBtn.Enabled = False
        End If
    End Function

    Private Sub retryBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles retryBtn.Click
        refreshOappsList()
    End Sub

    Private Sub okBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles okBtn.Click
        ' Scanning once more before closing leaves mainFrm.SomethingOpen matching the processes
        ' that are running at the moment OK is pressed.
        refreshOappsList()
        Close()
    End Sub
End Class
