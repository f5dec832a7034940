''' <summary>
''' Lists the browser and email programs whose data folders exist under the current user's local
''' application data folder. Each of the four folder checks has its own Try block, so an error in
''' one silently adds no row and does not stop the rest. Rows carry only display text and an image
''' index, not the folder path.
''' </summary>
Public Class frmSpecial

    Private Sub frmSpecial_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on close means this instance cannot be shown again; a new form is needed each
        ' time.
        Me.Dispose()
    End Sub

    Private Sub frmSpecial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strPath As String = ""
        Dim li As ListViewItem
        Try
            strPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Opera\"
            If IO.Directory.Exists(strPath) Then
                ' The second argument picks the image from the list view's image list; rows appear
                ' in check order, not image-index order.
                li = lvFolders.Items.Add("Opera Browser (Includes all Opera Data)", 1)
            End If
        Catch
        End Try

        Try
            strPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Thunderbird\"
            If IO.Directory.Exists(strPath) Then
                li = lvFolders.Items.Add("Mozilla Thunderbird (Includes all Thunderbird Email Data) ", 3)
            End If
        Catch
        End Try

        Try
            strPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Firefox\"
            If IO.Directory.Exists(strPath) Then
                li = lvFolders.Items.Add("Mozilla Firefox (Includes all Firefox Data)", 0)
            End If
        Catch
        End Try


        Try
            strPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Microsoft\Outlook\"
            If IO.Directory.Exists(strPath) Then
                li = lvFolders.Items.Add("Microsoft Outlook (Includes all Outlook Email Data)", 2)
            End If
        Catch
        End Try


    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
