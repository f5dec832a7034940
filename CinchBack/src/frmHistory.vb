' Shows the current Windows user's backup history in a list view, read from a per-user file under
' the application's startup folder. ReadHistory rebuilds the list from that file, and runs when
' the form loads and whenever the file watcher reports that the file was created or written.
' Clearing deletes the file after the user confirms and empties the list. The load handler,
' ReadHistory and the clear handler each build the same path, so they must stay in step.
Imports System.ComponentModel
Imports System.IO

Public Class frmHistory

    Private Sub frmHistory_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on every close means a closed instance cannot be shown again; a new form is
        ' needed each time.
        Me.Dispose()
    End Sub

    Private Sub frmHistory_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        Help.ShowHelp(Me, "CinchBack.chm", "BackupHistory.htm")
    End Sub

    Private Sub frmHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ReadHistory()
        With Me.fs1
            .Path = Application.StartupPath & "\" & Environment.UserName & "\"
            .Filter = Environment.UserName & "-History.dat"
            ' LastWrite catches records written to an existing file, and CreationTime catches a
            ' file made anew after Clear deleted it.
            .NotifyFilter = NotifyFilters.LastWrite Or NotifyFilters.CreationTime
        End With
    End Sub

    Public Sub ReadHistory()
        Dim strPath As String
        Dim strMessage As String
        Dim lvItem As ListViewItem
        Dim intAlert As Integer

        strPath = Application.StartupPath & "\" & Environment.UserName & "\"
        strMessage = ""
        ' Clearing first makes each reload replace the rows rather than add duplicates of earlier
        ' ones.
        lvHistory.Items.Clear()

        If File.Exists(strPath & Environment.UserName & "-History.dat") = True Then
            ' Shared for writing, since a backup may still be writing the file when it changes.
            Dim srHistory As New StreamReader(New FileStream(strPath & Environment.UserName & "-History.dat", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            ' Each record is three lines, such as "2", a message, then second-column text, which
            ' becomes one row showing image 2 and the message.
            Do While srHistory.Peek <> -1
                intAlert = CInt(srHistory.ReadLine)
                strMessage = srHistory.ReadLine
                lvItem = lvHistory.Items.Add(strMessage, intAlert)
                strMessage = srHistory.ReadLine
                lvItem.SubItems.Add(strMessage)
            Loop
            srHistory.Close()
        End If

        ' This only enables the button; it is disabled again only by a successful clear.
        If lvHistory.Items.Count > 0 Then
            Me.cmdClear.Enabled = True
        End If
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Me.Close()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Dim strPath As String
        Dim lngResult As Long

        strPath = Application.StartupPath & "\" & Environment.UserName & "\"

        If File.Exists(strPath & Environment.UserName & "-History.dat") = True Then
            lngResult = MsgBox("Are you sure you want to clear the history?", vbQuestion + vbOKCancel, "Clear History")
            ' Cancel leaves both the file and the list untouched.
            If lngResult = vbCancel Then Exit Sub
            Try
                File.Delete(strPath & Environment.UserName & "-History.dat")
                ' The list is emptied only after the delete succeeds, so on failure the rows stay
                ' as they were.
                lvHistory.Items.Clear()
                Me.cmdClear.Enabled = False
            Catch
                MsgBox("An error was encountered trying to reset the history file for CinchBack.  Ensure you are logged in with the proper permissions in Windows while running the program.", vbCritical, "Error")
            End Try
        End If
    End Sub

    Private Sub fs1_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fs1.Changed
        Me.ReadHistory()
    End Sub

    Private Sub fs1_Created(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fs1.Created
        Me.ReadHistory()
    End Sub
End Class
