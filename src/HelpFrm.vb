''' <summary>
''' A help form whose load handler does no work.
''' </summary>
Public Class HelpFrm

    Private Sub HelpFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
