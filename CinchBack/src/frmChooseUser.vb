''' <summary>
''' Asked by frmRestore when the backup was made by another user: restore into that user's original
''' folders (bRestoreDefaultUser stays True) or into the current user's own folders (False).
''' </summary>
Public Class frmChooseUser

    Private Sub frmChooseUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMain.Text = "This backup was made by the user " & sArchiveUserName & ", not by the user now logged in (" & Environment.UserName & ").  Where should the chosen folders be restored?"
        optDefault.Checked = bRestoreDefaultUser
        optCurrent.Checked = Not bRestoreDefaultUser
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        bRestoreDefaultUser = optDefault.Checked
        Me.Close()
    End Sub

    Private Sub frmChooseUser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

End Class
