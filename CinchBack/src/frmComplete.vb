''' <summary>
''' Result of Backup Now. frmMain.DoFullBackup fills in the labels and which picture shows.
''' </summary>
Public Class frmComplete

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
