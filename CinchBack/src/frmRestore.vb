Imports Xceed.Zip
Imports Xceed.FileSystem
Public Class frmRestore

    ''' <summary>
    ''' Set True while DoRestore is extracting and cleared when it finishes; frmRestore_FormClosing
    ''' reads it and cancels any close attempt in the meantime, because the event handlers call
    ''' DoEvents and let the window receive clicks during the work.
    ''' </summary>
    Dim bDoingRestore As Boolean = False

    ''' <summary>
    ''' Restores every checked list item from the backup chosen in cmdRead_Click (ofd1.FileName).
    ''' For each item it works out a destination folder, then extracts only that item's folder from
    ''' the zip. The list items must already have been filled by cmdRead_Click, with Text holding
    ''' the folder label and Tag holding the stored path.
    ''' </summary>
    Public Sub DoRestore()
        Dim bItemsChecked As Boolean = False
        Dim sSource As String = ""
        Dim sDestination As String = ""
        Dim i As Integer
        Dim bSuccess As Boolean = True

        'check for checked items
        For i = 0 To lvFolders.Items.Count - 1
            ' One checked item is enough to proceed, so the scan stops at the first one found.
            If lvFolders.Items.Item(i).Checked = True Then
                bItemsChecked = True
                Exit For
            End If
        Next

        ' With nothing checked, only the message is shown; no controls are disabled and
        ' bDoingRestore stays False.
        If bItemsChecked = False Then
            MsgBox("You have not selected any items to restore.  Click the boxes next to the items you would like to restore or use the All button to select all and try again.", MsgBoxStyle.Exclamation, "Nothing to Restore")
        Else

            'disable buttons that should not be used during restore and lv
            lvFolders.Enabled = False
            cmdAll.Enabled = False
            cmdNone.Enabled = False
            cmdRead.Enabled = False
            cmdClose.Enabled = False
            bDoingRestore = True

            ' The license key is assigned before any Xceed object is created in this method.
            Licenser.LicenseKey = "YOUR-XCEED-ZIP-LICENSE-KEY"
            Dim expandFolder As String
            'restore all the folders marked for restore

            For i = 0 To lvFolders.Items.Count - 1
                If lvFolders.Items.Item(i).Checked = True Then

                    ' Tag holds the second line of the item's record, which is used both as the
                    ' folder to pull out of the zip and, on the drive-root branches, as the path
                    ' under that drive.
                    sSource = lvFolders.Items.Item(i).Tag
                    expandFolder = lvFolders.Items.Item(i).Text
                    Select Case expandFolder

                        Case "My Pictures"
                            ' The current user's own special folder is used only when the archive
                            ' belongs to a different user and bRestoreDefaultUser is False;
                            ' otherwise the stored path is rebuilt on the drive of the special
                            ' folder, e.g. "C:\Users\bob\Pictures" gives "C:\" and a Tag of
                            ' "Users\ann\Pictures" yields "C:\Users\ann\Pictures\".
                            If sArchiveUserName <> Environment.UserName And bRestoreDefaultUser = False Then
                                sDestination = Environment.GetFolderPath(System.Environment.SpecialFolder.MyPictures) & "\"
                            Else
                                sDestination = Mid(Environment.GetFolderPath(System.Environment.SpecialFolder.MyPictures), 1, 3) & sSource & "\"
                            End If

                        Case "My Documents"
                            If sArchiveUserName <> Environment.UserName And bRestoreDefaultUser = False Then
                                sDestination = Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\"
                            Else
                                sDestination = Mid(Environment.GetFolderPath(System.Environment.SpecialFolder.Personal), 1, 3) & sSource & "\"
                            End If

                        Case "My Music"
                            If sArchiveUserName <> Environment.UserName And bRestoreDefaultUser = False Then
                                sDestination = Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic) & "\"
                            Else
                                sDestination = Mid(Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic), 1, 3) & sSource & "\"
                            End If

                        Case "My Favorites"
                            If sArchiveUserName <> Environment.UserName And bRestoreDefaultUser = False Then
                                sDestination = Environment.GetFolderPath(System.Environment.SpecialFolder.Favorites) & "\"
                            Else
                                sDestination = Mid(Environment.GetFolderPath(System.Environment.SpecialFolder.Favorites), 1, 3) & sSource & "\"
                            End If

                            'for XP, the contacts folder reads as the favorites folder when getfolderpath is used
                        Case "My Contacts"
                            If sArchiveUserName <> Environment.UserName And bRestoreDefaultUser = False Then
                                ' The contacts path is built from the Desktop path by cutting off
                                ' its last 7 characters (the length of "Desktop"), e.g.
                                ' "C:\Users\bob\Desktop" becomes "C:\Users\bob\Contacts\".
                                sDestination = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                                sDestination = Mid(sDestination, 1, Len(sDestination) - 7) & "Contacts\"
                            Else
                                sDestination = Mid(Environment.GetFolderPath(System.Environment.SpecialFolder.Favorites), 1, 3) & sSource & "\"
                            End If

                        ' Any other label is treated as a literal folder path, so the item's Text
                        ' becomes the destination as it stands.
                        Case Else

                            sSource = lvFolders.Items.Item(i).Tag
                            sDestination = lvFolders.Items.Item(i).Text

                    End Select

                    Try
                        'update ui
                        lvFolders.Items(i).SubItems(1).Text = "Restoring..."

                        'unzip
                        'set up to write to the destination folder
                        Dim destFolder As DiskFolder = New DiskFolder(sDestination)
                        'get zip prepared
                        Dim myZip As String = ofd1.FileName 'the zip file from disk file
                        ' Every item is read from the same backup file; only the folder selected
                        ' inside it changes.
                        Dim zipDiskFile As DiskFile = New DiskFile(myZip)
                        ' if using only one folder, must use this overload
                        'e.g., will extract only the sSource folder from the myZip file
                        Dim zFolder As ZippedFolder = New ZippedFolder(zipDiskFile, sSource)
                        ' The root of the zipped folder is cast to ZipArchive so that the archive
                        ' password from settings can be applied before copying.
                        Dim zFile = CType(zFolder.RootFolder, Xceed.Zip.ZipArchive)
                        zFile.DefaultDecryptionPassword = My.Settings.ArchivePassword
                        ' will extract all files on the archive
                        zFolder.CopyFilesTo(zEvents, Nothing, destFolder, True, True)

                    Catch ex As Exception
                        ' An exception marks this item as Error, clears bSuccess so the success
                        ' message is suppressed, and stops the loop, leaving later checked items
                        ' untouched; controls are still re-enabled below.
                        lvFolders.Items(i).SubItems(1).Text = "Error"
                        bSuccess = False
                        MsgBox("An error was encountered trying to restore" & sDestination & ".  Files may be is use or you may not have the proper permissions." & vbCrLf & vbCrLf & "Ensure you are logged in with the proper permissions in Windows while running the program.", MsgBoxStyle.Critical, "Restore Error")
                        Exit For

                    End Try

                    ' Reached only when extraction did not throw, because the catch leaves the
                    ' loop.
                    lvFolders.Items(i).SubItems(1).Text = "Complete"
                    ' The progress bar is reset after each item because the ByteProgression
                    ' handler fills it per extraction.
                    pb1.Value = 0

                End If

            Next

            ' Runs after the loop ends normally or through Exit For, so the bar is always reset
            ' before the buttons come back.
            pb1.Value = 0
            If bSuccess = True Then
                MsgBox("The restore operation completed successfully without any errors.", MsgBoxStyle.Information, "Restore Complete")
            End If

            'enable buttons for lv
            lvFolders.Enabled = True
            cmdAll.Enabled = True
            cmdNone.Enabled = True
            cmdRead.Enabled = True
            cmdClose.Enabled = True
            bDoingRestore = False
        End If

    End Sub

    ''' <summary>
    ''' One event source is shared by both extractions, so progress and per-file failures from
    ''' either one reach the handlers below.
    ''' </summary>
    Private WithEvents zEvents As New Xceed.Zip.ZipEvents
 
#Region " Form Code"

    ''' <summary>
    ''' The button has two modes: before a backup is loaded it opens one and lists its folders; once
    ''' its caption reads "Restore Selected" it runs DoRestore instead.
    ''' </summary>
    Private Sub cmdRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRead.Click


        'determine mode or mode change
        If cmdRead.Text = "Restore Selected" Then
            'we are in folder open mode
            DoRestore()
            Exit Sub
        End If

        Dim sRestore As String = ""
        Dim sUserDetail As String = ""
        Dim lvItem As ListViewItem
        Dim i As Integer = 0
        'Read db of chosen backup
        Dim sTempDBPath As String = Application.StartupPath & "\" & Environment.UserName & "\"
        lvFolders.Items.Clear()

        ofd1.Filter = "CinchBack Backups|*.cbac"
        ofd1.InitialDirectory = ("::{20D04FE0-3AEA-1069-A2D8-08002B30309D}")
        ofd1.ShowDialog()


        ' An empty name means no backup was chosen, so the list stays cleared and the mode does
        ' not change.
        If ofd1.FileName = "" Then
            Exit Sub
        End If

        'extract the list of backed-up folders
        Licenser.LicenseKey = "YOUR-XCEED-ZIP-LICENSE-KEY"
        Dim zipBackup As Xceed.Zip.ZipArchive
        Dim tempFolder As DiskFolder
        'begin read

        Try

            zipBackup = New Xceed.Zip.ZipArchive(New DiskFile(ofd1.FileName))
            tempFolder = New DiskFolder(sTempDBPath)
            zipBackup.DefaultDecryptionPassword = My.Settings.ArchivePassword
            ' Only the folder list file is extracted here; the reader below expects it in a
            ' CINCHBACKINTERNAL subfolder, so the archive's folder structure is kept.
            zipBackup.CopyFilesTo(zEvents, Nothing, tempFolder, True, True, "CinchBack-Folders.dat")

        Catch ex As Exception
            ' Any failure opening, decrypting or extracting the list ends the read here, leaving
            ' the list empty.
            MsgBox("An error was encountered trying to read the backup file.  If the file selected is a CinchBack backup, it is damaged and cannot be read properly." & vbCrLf & vbCrLf & "Unfortunately, CinchBack cannot recover data from this backup.", MsgBoxStyle.Critical, "Restore Error")
            Exit Sub
        End Try

        pb1.Value = 0

        'read folderlist data and output
        Dim srFolders As System.IO.StreamReader = New System.IO.StreamReader(sTempDBPath & "\" & "CINCHBACKINTERNAL\" & "CinchBack-Folders.dat")
        ' The file is read as records of three lines each: archive user name, stored path, and
        ' folder label; Peek returns -1 once the end is reached.
        While srFolders.Peek <> -1
            ' This shared value is overwritten by every record, so after the loop it holds the
            ' user name from the last record.
            sArchiveUserName = srFolders.ReadLine
            sUserDetail = srFolders.ReadLine
            sRestore = srFolders.ReadLine

            ' The five known folder labels get image 0 and any other label gets image 1; every
            ' branch stores the label as Text and the path as Tag, which DoRestore depends on.
            Select Case sRestore
                Case "My Pictures"

                    lvItem = lvFolders.Items.Add(sRestore, 0)
                    lvItem.SubItems.Add("Ready")
                    lvItem.Tag = sUserDetail

                Case "My Documents"
                    lvItem = lvFolders.Items.Add(sRestore, 0)
                    lvItem.SubItems.Add("Ready")
                    lvItem.Tag = sUserDetail

                Case "My Music"

                    lvItem = lvFolders.Items.Add(sRestore, 0)
                    lvItem.SubItems.Add("Ready")
                    lvItem.Tag = sUserDetail

                Case "My Favorites"
                    lvItem = lvFolders.Items.Add(sRestore, 0)
                    lvItem.SubItems.Add("Ready")
                    lvItem.Tag = sUserDetail

                Case "My Contacts"
                    lvItem = lvFolders.Items.Add(sRestore, 0)
                    lvItem.SubItems.Add("Ready")
                    lvItem.Tag = sUserDetail

                Case Else
                    lvItem = lvFolders.Items.Add(sRestore, 1)
                    lvItem.SubItems.Add("Ready")
                    lvItem.Tag = sUserDetail

            End Select
            ' Every listed folder starts checked, so a restore without changes restores the whole
            ' backup.
            lvItem.Checked = True
            i = i + 1

        End While
        srFolders.Close()

        ' The mode switch happens only when at least one record was read; an empty list leaves the
        ' button in open mode.
        If lvFolders.Items.Count > 0 Then
            cmdAll.Enabled = True
            cmdNone.Enabled = True
            cmdRead.Text = "Restore Selected"
            cmdRead.Image = picRestore.Image
        End If

        ' A backup made under another account sets bRestoreDefaultUser before the user-choice
        ' dialog is shown modally over this form.
        If sArchiveUserName <> Environment.UserName Then
            bRestoreDefaultUser = True
            frmChooseUser.ShowDialog(Me)
        End If


    End Sub

    Private Sub zEvents_ByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles zEvents.ByteProgression
        ' AllFilesBytes tracks the whole extraction rather than the current file; DoEvents lets
        ' the bar repaint while the copy runs on the UI thread.
        Me.pb1.Value = e.AllFilesBytes.Percent
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub cmdAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAll.Click
        Dim i As Integer
        For i = 0 To lvFolders.Items.Count - 1
            lvFolders.Items.Item(i).Checked = True
        Next

    End Sub

    Private Sub cmdNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNone.Click
        Dim i As Integer
        For i = 0 To lvFolders.Items.Count - 1
            lvFolders.Items.Item(i).Checked = False
        Next
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Close raises FormClosing, which may cancel the close or dispose the form itself.
        Me.Close()
        ' A close that the user cancelled in FormClosing leaves the window open.
        If Not Me.Visible Then Me.Dispose()

    End Sub

    ''' <summary>
    ''' While a restore runs the close is cancelled silently; otherwise the user must confirm, and
    ''' the form is disposed on OK.
    ''' </summary>
    Private Sub frmRestore_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim response As Integer

        If bDoingRestore = True Then
            e.Cancel = True
        Else
            response = MsgBox("Are you sure you want to exit Restore?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Exit Restore")
            If response = MsgBoxResult.Cancel Then
                e.Cancel = True
            Else
                Me.Dispose()
            End If

        End If

    End Sub

    Private Sub frmRestore_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Help.ShowHelp(Me, "CinchBack.chm", "RestoringaBackup.htm")
    End Sub

    ''' <summary>
    ''' The list starts empty, so DoRestore has nothing to act on until a backup is read.
    ''' </summary>
    Private Sub frmRestore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lvFolders.Items.Clear()

    End Sub

    Private Sub zEvents_ItemException(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemExceptionEventArgs) Handles zEvents.ItemException
        ' A file that cannot be restored stops the restore, which then reports the error.
        e.Action = Xceed.FileSystem.ItemExceptionAction.Abort
        ' The UI stays responsive while the abort unwinds through CopyFilesTo, whose exception is
        ' then caught in DoRestore.
        System.Windows.Forms.Application.DoEvents()
    End Sub


#End Region

End Class
