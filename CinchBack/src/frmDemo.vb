''' <summary>
''' Evaluation notice, shown at start and in place of Restore while the copy is not licensed.
''' </summary>
Public Class frmDemo

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
