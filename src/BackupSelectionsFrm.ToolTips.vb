' Copies the third column of the selected item in either backup list into ToolTipTxt whenever that
' list's selection changes.
Imports System.IO.Path
Imports System.IO.Directory
Imports System.Security.AccessControl
Imports System.Security.Permissions

Partial Public Class BackupSelectionsFrm
    Inherits System.Windows.Forms.Form

    'Show ToolTipTxt
    Private Sub bu11List_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu11List.ItemSelectionChanged
        ' Scans all items instead of using e.Item, so the last selected item wins and the text
        ' stays unchanged when nothing is selected.
        For Each Item As ListViewItem In bu11List.Items
            If Item.Selected Then
                ToolTipTxt.Text = Item.SubItems(2).Text
            End If
        Next
    End Sub
    Private Sub bu12List_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles bu12List.ItemSelectionChanged
        ' Writes to the same ToolTipTxt, so the list changed most recently decides what it shows.
        For Each Item As ListViewItem In bu12List.Items
            If Item.Selected Then
                ToolTipTxt.Text = Item.SubItems(2).Text
            End If
        Next
    End Sub
End Class
