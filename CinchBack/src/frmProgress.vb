''' <summary>
''' Progress window for a backup. It repaints its picture box whenever the form is clicked, focused,
''' unfocused or moved, after letting pending messages run. Hide removes the window from screen and
''' taskbar, and a balloon on the main form's tray icon explains how to show it again. Cancel only
''' sets the shared bCancelBackup flag and disables both buttons, so it can't be pressed twice.
''' </summary>
Public Class frmProgress

    Private Sub frmProgress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Application.DoEvents()
        picMain.Refresh()
    End Sub

    Private Sub frmProgress_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Application.DoEvents()
        picMain.Refresh()
    End Sub

    Private Sub frmProgress_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Application.DoEvents()
        picMain.Refresh()
    End Sub

    Private Sub frmProgress_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        Application.DoEvents()
        picMain.Refresh()
    End Sub

    Private Sub cmdHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHide.Click
        frmMain.niMain.ShowBalloonTip(10000, "CinchBack Backup", "Backup progress hidden.  Double click this icon to show it again.", ToolTipIcon.Info)

        Me.Hide()
        Me.ShowInTaskbar = False

        Application.DoEvents()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' This form never reads the flag, so the label asks the user to wait until the backup
        ' notices it.
        bCancelBackup = True
        lblMain.Text = "Cancelling Backup...please wait..."
        cmdCancel.Enabled = False
        cmdHide.Enabled = False
    End Sub

End Class
