' Loads and saves the per-item backup choices of the backup in progress, keyed by
' My.Settings.InProgressID, against the Jet database xdto.mdb in the folder named by
' My.Settings.ServerPath. LoadTheLists empties thirteen ListViews, bu0List to bu12List, and
' refills them from the detail rows. It routes each row by its MSApplicationID and turns it into a
' checkable item through CreateListItem. Checkbox changes stay on screen until ApplyChanges hands
' every list to updateList, which writes each item's checked state back by its BackupItemID. The
' select-all and select-none buttons instead rewrite the database first and then reload the lists,
' and saving defaults applies the lists before copying the selections into BackupDefaultsTbl.
Imports System.Data.OleDb

Partial Public Class BackupSelectionsFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds every list from the database, so any checkbox change not yet written by
    ''' ApplyChanges is lost on each call. Every list is cleared first, even when its setting is
    ''' off, so a hidden list never keeps items from an earlier load.
    ''' </summary>
    Function LoadTheLists() As Boolean
        Dim theValue As Integer
        ' Every method here that opens a connection builds this same string, so moving or renaming
        ' xdto.mdb means changing each copy.
        Dim myConnection As New OleDbConnection(("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;" & "Persist Security Info=True"))
        Dim myCommand As New OleDbCommand
        Dim myReader As OleDbDataReader
        Dim queryString As String
        myConnection.Open()
        myCommand.Connection = myConnection
        ' Clearing and show/hide go in pairs per index: bu0List with BU_Global, bu1List with
        ' BU_Access, and so on through bu12List. The same hasAppN setting decides below whether
        ' rows for that index are added at all.
        ClearTheList(bu0List)
        If My.Settings.hasApp0 = True Then
            BU_Global.Show()
        Else
            BU_Global.Hide()
        End If
        ClearTheList(bu1List)
        If My.Settings.hasApp1 = True Then
            BU_Access.Show()
        Else
            BU_Access.Hide()
        End If
        ClearTheList(bu2List)
        If My.Settings.hasApp2 = True Then
            BU_Accounting.Show()
        Else
            BU_Accounting.Hide()
        End If
        ClearTheList(bu3List)
        If My.Settings.hasApp3 = True Then
            BU_Excel.Show()
        Else
            BU_Excel.Hide()
        End If
        ClearTheList(bu4List)
        If My.Settings.hasApp4 = True Then
            BU_Groove.Show()
        Else
            BU_Groove.Hide()
        End If
        ClearTheList(bu5List)
        If My.Settings.hasApp5 = True Then
            BU_InfoPath.Show()
        Else
            BU_InfoPath.Hide()
        End If
        ClearTheList(bu6List)
        If My.Settings.hasApp6 = True Then
            BU_OneNote.Show()
        Else
            BU_OneNote.Hide()
        End If
        ClearTheList(bu7List)
        If My.Settings.hasApp7 = True Then
            BU_Outlook.Show()
        Else
            BU_Outlook.Hide()
        End If
        ClearTheList(bu8List)
        If My.Settings.hasApp8 = True Then
            BU_PowerPoint.Show()
        Else
            BU_PowerPoint.Hide()
        End If
        ClearTheList(bu9List)
        If My.Settings.hasApp9 = True Then
            BU_Project.Show()
        Else
            BU_Project.Hide()
        End If
        ClearTheList(bu10List)
        If My.Settings.hasApp10 = True Then
            BU_Publisher.Show()
        Else
            BU_Publisher.Hide()
        End If
        ClearTheList(bu11List)
        If My.Settings.hasApp11 = True Then
            BU_Visio.Show()
        Else
            BU_Visio.Hide()
        End If
        ClearTheList(bu12List)
        If My.Settings.hasApp12 = True Then
            BU_Word.Show()
        Else
            BU_Word.Hide()
        End If
        ' The left join keeps the BackupTbl row even when it has no detail rows, and then one row
        ' comes back whose b.* columns are null. Because the BackupTbl key is aliased to BUID, the
        ' name backupid read below resolves to the detail side's BackUpID, which is what marks
        ' such a row.
        queryString = "select a.BackupID as BUID, a.MachineID as MID, a.UserID as UID, b.* from BackupTbl a left join BackupDetailsQry b on a.BackupID = b.BackUpID where a.BackupID = ? order by b.msApplicationID "
        myCommand.CommandText = queryString
        myCommand.CommandType = CommandType.Text
        ' OleDb binds parameters by position, not by name, so "?" is only a placeholder name; this
        ' one value fills the single ? in the where clause.
        myCommand.Parameters.AddWithValue("?", My.Settings.InProgressID)
        myReader = myCommand.ExecuteReader
        ' When InProgressID matches no BackupTbl row, nothing is read and every list stays empty
        ' from the clearing above.
        If myReader.HasRows Then

            Do While myReader.Read

                'Fill each of the LISTVIEWS with information from the Microsoft Application's Item Table
                If IsDBNull(myReader.Item("backupid")) Then

                Else
                    ' Only rows that carry detail data get here.
                    theValue = myReader.Item("MSApplicationID")
                    ' The ID picks the list: 0 goes to bu0List, 5 to bu5List, and so on up to 12.
                    ' Any other value matches no Case, so the row is dropped without an error.
                    Select Case theValue * 1
                        Case 0
                            If My.Settings.hasApp0 = True Then
                                With bu0List
                                    ' Arguments follow CreateListItem's parameter order. Swapping
                                    ' BackupItemID and ToolTip would put the wrong text in the
                                    ' sub-items that updateList and the selection handlers read.
                                    ' GridLines and both Refresh calls run once per added row, so
                                    ' a backup with many items repaints the form that many times.
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                ' A row for a disabled index is read but never shown, so its list
                                ' stays empty and updateList later has nothing to write for it.
                                bu0List.Hide()
                            End If
                        ' Cases 1 to 12 repeat case 0 with their own list and setting. A new index
                        ' needs a new Case, a ClearTheList call with its show/hide pair above, an
                        ' updateList call in ApplyChanges and a matching hasApp setting.
                        Case 1
                            If My.Settings.hasApp1 = True Then
                                With bu1List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu1List.Hide()
                            End If

                        Case 2
                            If My.Settings.hasApp2 = True Then
                                With bu2List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu2List.Hide()
                            End If
                        Case 3
                            If My.Settings.hasApp3 = True Then
                                With bu3List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu3List.Hide()
                            End If

                        Case 4
                            If My.Settings.hasApp4 = True Then
                                With bu4List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu4List.Hide()
                            End If

                        Case 5
                            If My.Settings.hasApp5 = True Then
                                With bu5List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu5List.Hide()
                            End If

                        Case 6
                            If My.Settings.hasApp6 = True Then
                                With bu6List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu6List.Hide()
                            End If

                        Case 7
                            If My.Settings.hasApp7 = True Then
                                With bu7List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu7List.Hide()
                            End If

                        Case 8
                            If My.Settings.hasApp8 = True Then
                                With bu8List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu8List.Hide()
                            End If

                        Case 9
                            If My.Settings.hasApp9 = True Then
                                With bu9List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu9List.Hide()
                            End If

                        Case 10
                            If My.Settings.hasApp10 = True Then
                                With bu10List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu10List.Hide()
                            End If

                        Case 11
                            If My.Settings.hasApp11 = True Then
                                With bu11List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu11List.Hide()
                            End If

                        Case 12
                            If My.Settings.hasApp12 = True Then
                                With bu12List
                                    .Items.Add(CreateListItem(myReader.Item("MID"), myReader.Item("BackupItemID"), myReader.Item("ItemAffected"), myReader.Item("ToolTip"), myReader.Item("IsSelected")))
                                    .GridLines = True
                                    .Refresh()
                                    Me.Refresh()
                                End With
                            Else
                                bu12List.Hide()
                            End If

                    End Select
                End If
            Loop
        End If

        ' Final repaint once every row has been added.
        TCBkupSelections.Refresh()
        Me.Refresh()

        ' The reader is closed before its connection, and both stay open for the whole read loop.
        myReader.Close()
        myConnection.Close()

    End Function

    ''' <summary>
    ''' Always returns True. LoadTheLists calls it before refilling each list, so reloading never
    ''' duplicates rows.
    ''' </summary>
    Function ClearTheList(ListName As ListView) As Boolean
        'Clears ALL items from a certain listview
        ListName.Items.Clear()
        ClearTheList = True
    End Function

    ''' <summary>
    ''' Changes the checkboxes on screen only; nothing reaches the database until ApplyChanges runs.
    ''' An empty list is left as it is, and the result is always True.
    ''' </summary>
    Function setListChecked(ListName As ListView, setChecked As Boolean) As Boolean

        For Each Item As ListViewItem In ListName.Items
            Item.Checked = setChecked
        Next

        setListChecked = True

    End Function

    ''' <summary>
    ''' Builds one checkable row: ItemAffected becomes the item text, BackupItemID becomes sub-item
    ''' 1 and ToolTip becomes sub-item 2. updateList reads index 1 as the key to write back, and the
    ''' selection handlers read index 2, so these positions must not move.
    ''' </summary>
    Function CreateListItem(MachineID As String, BackupItemID As String, ItemAffected As String, ToolTip As String, IsSelected As Integer) As ListViewItem

        Dim NewListItem As New ListViewItem
        'Add the columns to the listview
        NewListItem.Text = ItemAffected
        NewListItem.SubItems.Add(BackupItemID)
        NewListItem.SubItems.Add(ToolTip)
        ' Comparing an Integer with True compares it with -1, so only -1 checks the box; 0, and
        ' any other number such as 1, leaves it unchecked. -1 is also what SelectAllBtn and
        ' updateList store for a selected item.
        If IsSelected = True Then
            NewListItem.Checked = True
        Else
            NewListItem.Checked = False
        End If
        Return NewListItem

    End Function

    ''' <summary>
    ''' Fills XdtoDataSet1.BackupItems through BackupItemsRS.BackupItemInfoFill for OptionName and
    ''' shows only the first row. For example, MSApplicationID 4, ItemAffected "Templates" and
    ''' Tooltip "Saved templates" display as "4|Templates: Saved templates". With no rows the box
    ''' reads "No Description.". Always returns True.
    ''' </summary>
    Private Function ChangeToolTipText(OptionName As String) As Boolean

        BackupItemsRS.BackupItemInfoFill(XdtoDataSet1.BackupItems, OptionName)

        If XdtoDataSet1.BackupItems.Rows.Count > 0 Then
            Dim theCount As Integer
            Dim theName, theID As String

            theCount = XdtoDataSet1.BackupItems.Item(0).MSApplicationID
            ' The application ID, not the item ID, is converted to text here and shown before the
            ' bar.
            theID = XdtoDataSet1.BackupItems.Item(0).MSApplicationID
            theName = XdtoDataSet1.BackupItems.Item(0).ItemAffected.ToString
            Dim theToolTip As String = XdtoDataSet1.BackupItems.Item(0).Tooltip.ToString
            ToolTipTxt.Text = theID & "|" & theName & ": " & theToolTip
        Else
            ToolTipTxt.Text = "No Description."
        End If
        Return True
    End Function

    ''' <summary>
    ''' Unchecks every detail row of the in-progress backup directly in the database, covering all
    ''' thirteen lists at once, hidden ones included. It then reloads so the checkboxes match, which
    ''' also discards any checkbox change not yet applied. The 0 written here is a value
    ''' CreateListItem shows as unchecked.
    ''' </summary>
    Private Sub SelectNoneBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectNoneBtn.Click

        Dim myConnection As New OleDbConnection(("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;" & "Persist Security Info=True"))
        Dim myCommand As New OleDbCommand
        Dim queryString As String
        myConnection.Open()
        myCommand.Connection = myConnection

        queryString = "update BackupDetailsTbl set isSelected = 0 where BackupID = ?"
        myCommand.CommandText = queryString
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("?", My.Settings.InProgressID)
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()

        myConnection.Close()

        ' LoadTheLists opens its own connection, and this one is already closed by now.
        LoadTheLists()

    End Sub

    ''' <summary>
    ''' Writes -1 because that is the only value CreateListItem shows as checked; writing 1 would
    ''' reload every box unchecked. Like SelectNoneBtn, it overrides every row of the backup and
    ''' then reloads.
    ''' </summary>
    Private Sub SelectAllBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllBtn.Click

        Dim myConnection As New OleDbConnection(("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;" & "Persist Security Info=True"))
        Dim myCommand As New OleDbCommand
        Dim queryString As String
        myConnection.Open()
        myCommand.Connection = myConnection

        queryString = "update BackupDetailsTbl set isSelected = -1 where BackupID = ?"
        myCommand.CommandText = queryString
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("?", My.Settings.InProgressID)
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()

        myConnection.Close()

        LoadTheLists()

    End Sub

    ''' <summary>
    ''' Writes the on-screen checked state of all thirteen lists back to BackupDetailsTbl, one list
    ''' after another, each through its own connection in updateList. Lists for disabled settings
    ''' are empty and cost only an open and close. The callers in this file ignore the result.
    ''' </summary>
    Function ApplyChanges() As Boolean

        updateList(bu0List)
        updateList(bu1List)
        updateList(bu2List)
        updateList(bu3List)
        updateList(bu4List)
        updateList(bu5List)
        updateList(bu6List)
        updateList(bu7List)
        updateList(bu8List)
        updateList(bu9List)
        updateList(bu10List)
        updateList(bu11List)
        updateList(bu12List)

        Exit Function

    End Function

    ''' <summary>
    ''' Issues one UPDATE per item, keyed by the in-progress BackupID and the item's BackupItemID.
    ''' An empty list only opens and closes the connection. The wait cursor shows for the whole loop
    ''' and is reset once the connection is closed.
    ''' </summary>
    Function updateList(theList As ListView)

        Dim myConnection As New OleDbConnection(("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;" & "Persist Security Info=True"))
        Dim myCommand As New OleDbCommand
        Dim queryString As String
        Dim newDataarea As Integer = 0
        Dim newChecked As Integer = 0

        Me.Cursor = Cursors.WaitCursor
        myConnection.Open()
        myCommand.Connection = myConnection

        With theList
            For Each Item As ListViewItem In .Items
                ' Sub-item 1 holds BackupItemID as text, and multiplying by 1 turns it into a
                ' number, so "17" becomes 17, while text that is not numeric raises an error here.
                newDataarea = Item.SubItems(1).Text * 1
                ' Assigning True to this Integer stores -1 and False stores 0, the same pair
                ' SelectAllBtn and SelectNoneBtn write.
                If Item.Checked = True Then
                    newChecked = True
                Else
                    newChecked = False
                End If

                ' A fresh command per item keeps the parameter list at exactly three. Reusing one
                ' command would keep adding parameters after the first item.
                myCommand = New OleDbCommand
                myCommand.Connection = myConnection

                queryString = "update BackupDetailsTbl set isSelected = ? where BackupID = ? and backupitemid = ?"
                myCommand.CommandText = queryString
                myCommand.CommandType = CommandType.Text
                ' These three calls must follow the ? marks in order: isSelected, BackupID,
                ' backupitemid. OleDb matches by position, so reordering the lines puts values
                ' into the wrong placeholders.
                myCommand.Parameters.AddWithValue("?", newChecked)
                myCommand.Parameters.AddWithValue("?", My.Settings.InProgressID)
                myCommand.Parameters.AddWithValue("?", newDataarea)
                myCommand.ExecuteNonQuery()
                myCommand.Dispose()
            Next
        End With

        myConnection.Close()
        Me.Cursor = Cursors.Default

    End Function

    Private Sub CloseFrmBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseFrmBtn.Click
        Me.Close()
    End Sub

    Private Sub ApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        ' Applies the checkboxes without reloading, so the lists keep exactly what is on screen.
        ApplyChanges()
    End Sub

    ''' <summary>
    ''' Replaces this computer and user's rows in BackupDefaultsTbl with the selections of the
    ''' in-progress backup: delete, then apply the on-screen checks, then copy the detail rows
    ''' across. ApplyChanges must run before the insert, or the copied isSelected values would be
    ''' those last loaded rather than those on screen.
    ''' </summary>
    Private Sub SaveAsDefaultBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsDefaultBtn.Click
        Dim myConnection As New OleDbConnection(("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.ServerPath & "\xdto.mdb;" & "Persist Security Info=True"))
        Dim myCommand As New OleDbCommand
        Dim queryString As String
        Dim hostName As String = My.Computer.Name
        Dim theUser As Object = Split(My.User.Name, "\")
        Dim userID As String = theUser(1)
        Dim backupID As Integer = My.Settings.InProgressID

        Me.Cursor = Cursors.WaitCursor
        myConnection.Open()
        myCommand.Connection = myConnection

        'remove entries for existing machineID & userID
        queryString = "delete from BackupDefaultsTbl where MachineID = ? and UserID = ? "
        myCommand.CommandText = queryString
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("?", hostName)
        myCommand.Parameters.AddWithValue("?", userID)
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()
        ' A new command is created because the delete's two parameters are still attached to the
        ' old one, and the insert needs only its own single parameter.
        myCommand = New OleDbCommand
        myCommand.Connection = myConnection

        'Make sure that the current backupID has the latest documents stored
        ApplyChanges()

        'Insert new defaults
        queryString = "insert into BackupDefaultsTbl (MachineID, UserID, BackupItemID, isSelected) "
        ' The inserted rows take MachineID and UserID from the detail rows themselves, not from
        ' hostName and userID above, so they are stored under whatever machine and user those rows
        ' record.
        queryString = queryString & "select MachineID, UserID, BackupItemID, isSelected from BackupDetailsTbl where BackupID = ?"
        myCommand.CommandText = queryString
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.AddWithValue("?", My.Settings.InProgressID)
        myCommand.ExecuteNonQuery()
        myCommand.Dispose()
        myConnection.Close()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Runs on every select and deselect in bu0List and scans all items. The last selected item's
    ''' sub-item 2, the tooltip text set by CreateListItem, goes into ToolTipTxt. When nothing is
    ''' selected, as after a deselection, the box keeps its previous text.
    ''' </summary>
    Private Sub bu0List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu0List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu0List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan as the bu0List handler, for bu1List; with several items selected, the last one in
    ''' list order wins.
    ''' </summary>
    Private Sub bu1List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu1List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu1List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan for bu2List; it reads index 2, so it depends on the column order CreateListItem
    ''' builds.
    ''' </summary>
    Private Sub bu2List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu2List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu2List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan for bu3List.
    ''' </summary>
    Private Sub bu3List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu3List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu3List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan for bu4List.
    ''' </summary>
    Private Sub bu4List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu4List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu4List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan for bu5List.
    ''' </summary>
    Private Sub bu5List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu5List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu5List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan for bu6List.
    ''' </summary>
    Private Sub bu6List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu6List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu6List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan for bu7List.
    ''' </summary>
    Private Sub bu7List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu7List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu7List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan for bu8List.
    ''' </summary>
    Private Sub bu8List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu8List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu8List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan for bu9List.
    ''' </summary>
    Private Sub bu9List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu9List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu9List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same scan for bu10List; like the others, it shows text already loaded into the list and does
    ''' not query the database.
    ''' </summary>
    Private Sub bu10List_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu10List.ItemSelectionChanged
        Dim theListItem As String
        For Each Item As ListViewItem In Me.bu10List.Items
            If Item.Selected Then
                theListItem = Item.SubItems(2).Text
                ToolTipTxt.Text = theListItem
            End If
        Next
    End Sub

End Class
