Partial Public Class mainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A selected set can be removed; it can be restored while it is restorable, within what
    ''' ConfigureWindowOptions allows (registered, Office found).
    ''' </summary>
    Private Sub HistoryView_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HistoryView.SelectedIndexChanged, HistoryView.ItemSelectionChanged
        RemoveSelectedBtn.Enabled = HistoryView.SelectedItems.Count > 0
        RestoreBtn.Enabled = restorableID() <> 0 AndAlso My.Settings.ProductRegistered AndAlso My.Settings.hasApp0
    End Sub

End Class
