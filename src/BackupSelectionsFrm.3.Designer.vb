Partial Class BackupSelectionsFrm
    Inherits System.Windows.Forms.Form

End Class
