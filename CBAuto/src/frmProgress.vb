' Runs in the tray as a weekly backup scheduler that reads a per-user settings file under the
' startup folder, watches that file for changes, and checks once a second whether the stored
' weekday and time have come. When they have, it builds a password-encrypted zip of the chosen
' standard folders, the custom folders listed in a second file, and a manifest describing them,
' all on the backup drive. The whole backup runs on the UI thread. The Xceed progress events pump
' messages, move the progress bar and carry the cancel request. The tray icon text also serves as
' the state that the timer and the icon handlers check, and each outcome is appended to a history
' file.
Imports System.IO
Imports System.ComponentModel

Imports Xceed.Zip
Imports Xceed.FileSystem

Public Class frmProgress
    ''' <summary>
    ''' Scheduled weekday, 0 to 6 for Sunday to Saturday as in DayOfWeek and SetIconText. Any other
    ''' value, including the default 7, means no schedule.
    ''' </summary>
    Private BackupDayFormatted As Integer = 7
    ''' <summary>
    ''' Scheduled time as HH:mm:ss text, compared as a string against the clock in Timer1_Tick.
    ''' </summary>
    Private BackupTimeFormatted As String = ""
    ''' <summary>
    ''' Prefix of the archive path. It is joined directly to the file name, so it must end with a
    ''' path separator, for example "E:\".
    ''' </summary>
    Private BackupDrive As String = ""
    Private DoContacts As Boolean = False
    Private DoDocuments As Boolean = False
    Private DoFavorites As Boolean = False
    Private DoMusic As Boolean = False
    Private DoPictures As Boolean = False

    ''' <summary>
    ''' Time text shown in the tray tip only. The time that actually triggers a backup is
    ''' BackupTimeFormatted.
    ''' </summary>
    Private BackupTime As String = ""
    Private LastBackup As String = ""
    ''' <summary>
    ''' Set by cmdCancel_Click and read in zEvents_ByteProgression, which aborts the running copy
    ''' when it sees the flag.
    ''' </summary>
    Private bCancelBackup As Boolean = False
    ''' <summary>
    ''' When the previous tick came, so that a late tick still finds the set second after it.
    ''' </summary>
    Private LastTick As Date = Now

    ''' <summary>
    ''' The Xceed copy calls report progress through this object, which raises the zEvents_*
    ''' handlers below.
    ''' </summary>
    Private WithEvents zEvents As ZipEvents = New ZipEvents
    Private z_main As ZipArchive

    ''' <summary>
    ''' Appends one three-line record of code, timestamp and text. Code 0 marks a successful backup
    ''' and 1 marks a cancel or an error.
    ''' </summary>
    Public Sub WriteEvent(ByVal sEvent As String, ByVal iCode As Integer)
        Dim sBase As String = Application.StartupPath & "\" & Environment.UserName & "\"
        Dim objWriter As StreamWriter = File.AppendText(sBase & Environment.UserName & "-History.dat")
        objWriter.WriteLine(iCode)
        objWriter.WriteLine(Now())
        objWriter.WriteLine(sEvent)
        objWriter.Close()
    End Sub

    ''' <summary>
    ''' Writes ten lines in the exact order ReadSettings reads them. The old file is deleted first,
    ''' and if the delete fails nothing is written.
    ''' </summary>
    Public Sub WriteSettings()
        Dim sBase As String = Application.StartupPath & "\" & Environment.UserName & "\"
        If File.Exists(sBase & Environment.UserName & ".dat") = True Then
            Try
                File.Delete(sBase & Environment.UserName & ".dat")
            Catch
                MsgBox("An error was encountered trying to reset the settings file for CinchBack.  Ensure you are logged in with the proper permissions in Windows while running the program." & vbNewLine & vbNewLine & "Scheduled backups and other options in CinchBack will not work properly without settings being reset and saved.", vbCritical, "Error")
                Exit Sub
            Finally

            End Try
        End If

        Dim objWriter As StreamWriter = New StreamWriter(sBase & Environment.UserName & ".dat")

        objWriter.WriteLine(BackupDayFormatted)
        objWriter.WriteLine(BackupTimeFormatted)
        objWriter.WriteLine(BackupDrive)
        objWriter.WriteLine(DoContacts)
        objWriter.WriteLine(DoDocuments)
        objWriter.WriteLine(DoFavorites)
        objWriter.WriteLine(DoMusic)
        objWriter.WriteLine(DoPictures)
        objWriter.WriteLine(LastBackup)
        objWriter.WriteLine(BackupTime)

        objWriter.Close()

    End Sub

    ''' <summary>
    ''' Sets the tray tip from the schedule. The exact texts matter, because Timer1_Tick and the
    ''' tray icon handlers compare against them to decide what to do.
    ''' </summary>
    Private Sub SetIconText()
        Dim sDDay As String = ""

        Select Case BackupDayFormatted
            Case 0
                sDDay = "Sunday"
            Case 1
                sDDay = "Monday"
            Case 2
                sDDay = "Tuesday"
            Case 3
                sDDay = "Wednesday"
            Case 4
                sDDay = "Thursday"
            Case 5
                sDDay = "Friday"
            Case 6
                sDDay = "Saturday"
            ' Covers 7 and any out-of-range day read from the settings file.
            Case Else
                sDDay = "NS"
        End Select

        If sDDay = "NS" Then
            niMain.Text = "CinchBack Scheduler"
            Exit Sub
        Else
            niMain.Text = "Next Backup - " & sDDay & " at " & BackupTime
        End If


    End Sub

    ''' <summary>
    ''' Runs on every one-second tick. A backup starts only when the weekday matches and the stored
    ''' time (e.g. "14:05:00") falls after the previous tick and no later than this tick's time,
    ''' formatted as HH:mm:ss on a 24-hour clock. The backup then runs inside this tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal MyObject As Object, ByVal myEventArgs As System.EventArgs)
        ' The previous tick time must be kept before LastTick is overwritten, because the window
        ' check below needs both ends.
        Dim PreviousTick As Date = LastTick
        LastTick = Now

        ' With no valid schedule the tip reads "CinchBack Scheduler", so nothing is checked.
        If niMain.Text = "CinchBack Scheduler" Then Exit Sub
        If BackupDayFormatted <> Now.DayOfWeek Then Exit Sub

        Dim sVal As String = LastTick.ToString("HH:mm:ss", Globalization.CultureInfo.InvariantCulture)

        ' HH:mm:ss text sorts in time order. On the first tick of a day, every time from midnight
        ' counts.
        If BackupTimeFormatted <= sVal And BackupTimeFormatted > If(PreviousTick.Date < LastTick.Date, "", PreviousTick.ToString("HH:mm:ss", Globalization.CultureInfo.InvariantCulture)) Then
            DoFullBackup()
        End If

    End Sub

    ''' <summary>
    ''' Reads the lines in the order WriteSettings writes them. Implicit conversion turns each line
    ''' into Integer or Boolean, so text that will not convert throws InvalidCastException. A short
    ''' file leaves Nothing in the later fields.
    ''' </summary>
    Private Sub ReadSettings()
        ' Read all settings.
        Dim sBase As String = Application.StartupPath & "\" & Environment.UserName & "\"
        If File.Exists(sBase & Environment.UserName & ".dat") = True Then
            Dim objReader As StreamReader = New StreamReader(sBase & Environment.UserName & ".dat")

            ' The Finally block closes the reader even when a conversion throws, so the file is
            ' not left locked for the writer.
            Try
                BackupDayFormatted = objReader.ReadLine
                BackupTimeFormatted = objReader.ReadLine
                BackupDrive = objReader.ReadLine
                DoContacts = objReader.ReadLine
                DoDocuments = objReader.ReadLine
                DoFavorites = objReader.ReadLine
                DoMusic = objReader.ReadLine
                DoPictures = objReader.ReadLine
                LastBackup = objReader.ReadLine
                BackupTime = objReader.ReadLine
            Finally
                objReader.Close()
            End Try
        Else
            ' Without a settings file the schedule is cleared. The folder flags and LastBackup
            ' keep their current values.
            BackupDayFormatted = 7
            BackupDrive = ""
            BackupTime = ""
            BackupTimeFormatted = ""
        End If

    End Sub

    ''' <summary>
    ''' Called from Timer1_Tick once the scheduled time has come, and returns only when the backup
    ''' has finished, failed or been cancelled. Progress, cancel and repainting all depend on the
    ''' zEvents handlers pumping messages during each copy.
    ''' </summary>
    Public Sub DoFullBackup()

        ' Clears any cancel left over from the previous run, whose Cancel also disabled Cancel and
        ' Hide. Exit is disabled until the backup finishes.
        bCancelBackup = False
        cmdCancel.Enabled = True
        cmdHide.Enabled = True
        ms1Exit.Enabled = False

        ''' Run the backup

        Licenser.LicenseKey = "YOUR-XCEED-LICENSE-KEY"

        ' Get folders
        Dim pContacts As String = "" ' My Contacts
        Dim pDocs As String = "" ' My Documents
        Dim pFav As String = "" ' My Favourites
        Dim pMusic As String = "" ' My Music
        Dim pPics As String = "" ' My Pictures

        ' This text marks a backup in progress. It enables double-click to show the window and
        ' suppresses the right-click menu until SetIconText resets it.
        niMain.Text = "CinchBack - Scheduled Backup in Progress"

        popW1.MsgImageIndex = 0
        popW1.Message = "Scheduled Backup Operation Started"
        popW1.Show()

        ' The archive is written under a working name and takes the place of the last backup only
        ' once it is complete, so a cancel or an error leaves that backup as it was.
        Dim sBackupName As String = Trim(BackupDrive) & Environment.UserName & "-Backup.cbac"
        ' The working archive is the final name plus ".tmp". Any leftover from an earlier
        ' interrupted run is deleted so the new archive starts empty.
        Dim backupFile As New DiskFile(sBackupName & ".tmp")
        If backupFile.Exists() = True Then
            backupFile.Delete()
        End If

        ' Create the empty zip archive.
        Me.z_main = New ZipArchive(backupFile)

        ' Every file added afterwards is encrypted with the stored password using WinZip AES at
        ' 256-bit strength.
        Me.z_main.DefaultEncryptionPassword = My.Settings.ArchivePassword
        Me.z_main.DefaultEncryptionMethod = EncryptionMethod.WinZipAes
        Me.z_main.DefaultEncryptionStrength = 256

        ' Declared outside the Try so the Catch block can close whichever one is open when an
        ' error happens.
        Dim swInternalFolderList As StreamWriter = Nothing
        Dim srFoldersList As StreamReader = Nothing
        Try
            If DoContacts = True Then
                picContacts.Visible = True
                lblMain.Text = "Working on My Contacts..."
                lblMain.Refresh()
                pbMain.Value = 0
                pContacts = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

                pContacts = Mid(pContacts, 1, Len(pContacts) - 7) & "Contacts"
                Dim sourceContactsFold As DiskFolder = New DiskFolder(pContacts)
                Dim backupContactsFold As ZippedFolder = New ZippedFolder(backupFile, Mid(pContacts, 4, Len(pContacts) - 3))
                ' Passing zEvents routes this copy's progress, item errors and cancel through the
                ' handlers of this form.
                sourceContactsFold.CopyFilesTo(zEvents, Me.z_main, backupContactsFold, True, True)

            End If

            ' Pumps messages between folders so the icon and label changes repaint before the next
            ' copy starts.
            Application.DoEvents()
            picContacts.Visible = False

            If DoDocuments = True Then
                picDocuments.Visible = True
                lblMain.Text = "Working on My Documents..."
                lblMain.Refresh()
                pbMain.Value = 0
                pDocs = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

                Dim sourceDocumentsFold As DiskFolder = New DiskFolder(pDocs)
                Dim backupDocumentsFold As ZippedFolder = New ZippedFolder(backupFile, Mid(pDocs, 4, Len(pDocs) - 3))
                sourceDocumentsFold.CopyFilesTo(zEvents, Me.z_main, backupDocumentsFold, True, True)

            End If
            Application.DoEvents()
            picDocuments.Visible = False

            If DoFavorites = True Then
                picFavorites.Visible = True

                lblMain.Text = "Working on My Favourites..."
                lblMain.Refresh()

                pbMain.Value = 0

                pFav = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)

                Dim sourceFavoritesFold As DiskFolder = New DiskFolder(pFav)
                Dim backupFavoritesFold As ZippedFolder = New ZippedFolder(backupFile, Mid(pFav, 4, Len(pFav) - 3))
                sourceFavoritesFold.CopyFilesTo(zEvents, Me.z_main, backupFavoritesFold, True, True)

            End If
            Application.DoEvents()
            picFavorites.Visible = False

            If DoMusic = True Then
                picMusic.Visible = True

                lblMain.Text = "Working on My Music..."
                lblMain.Refresh()
                pbMain.Value = 0
                pMusic = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)

                Dim sourceMusicFold As DiskFolder = New DiskFolder(pMusic)
                Dim backupMusicFold As ZippedFolder = New ZippedFolder(backupFile, Mid(pMusic, 4, Len(pMusic) - 3))
                sourceMusicFold.CopyFilesTo(zEvents, Me.z_main, backupMusicFold, True, True)

            End If
            Application.DoEvents()
            picMusic.Visible = False
            If DoPictures = True Then
                picPictures.Visible = True

                lblMain.Text = "Working on My Pictures..."
                lblMain.Refresh()

                pbMain.Value = 0
                pPics = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)

                Dim sourcePicturesFold As DiskFolder = New DiskFolder(pPics)
                Dim backupPicturesFold As ZippedFolder = New ZippedFolder(backupFile, Mid(pPics, 4, Len(pPics) - 3))
                sourcePicturesFold.CopyFilesTo(zEvents, Me.z_main, backupPicturesFold, True, True)


            End If
            Application.DoEvents()

            picPictures.Visible = False

            ' Is there a custom folder file?

            Dim sSourceBase As String = Application.StartupPath & "\" & Environment.UserName & "\"

            Dim sUserFolder As String = ""
            Dim sFolderName As String = ""

            If Not System.IO.Directory.Exists(sSourceBase & "\CINCHBACKINTERNAL\") Then
                System.IO.Directory.CreateDirectory(sSourceBase & "\CINCHBACKINTERNAL\")
            End If

            ' The manifest gets three lines per folder: the user name, the path inside the
            ' archive, and either the source path (for custom folders) or a display name (for
            ' standard ones). A new StreamWriter replaces any earlier manifest.
            swInternalFolderList = New StreamWriter(sSourceBase & "\CINCHBACKINTERNAL\CinchBack-Folders.dat")

            ' Each line of the per-user folders file is one custom folder path. Without that file,
            ' only the standard folders are backed up.
            If File.Exists(sSourceBase & Environment.UserName & "-Folders.dat") = True Then

                srFoldersList = New StreamReader(sSourceBase & Environment.UserName & "-Folders.dat")

                While srFoldersList.Peek() <> -1
                    sUserFolder = srFoldersList.ReadLine()
                    picUserFolder.Visible = True
                    lblMain.Text = "Working on " & sUserFolder & "..."
                    lblMain.Refresh()

                    pbMain.Value = 0

                    ' Drops the first three characters and the last one. For example, "D:\Work\"
                    ' becomes "Work", which is stored in the archive as "\Work". This assumes the
                    ' path ends with a separator.
                    sFolderName = Mid(sUserFolder, 4, Len(sUserFolder) - 4)

                    Dim sourceCustomFold As DiskFolder = New DiskFolder(sUserFolder)
                    Dim backupCustomFold As ZippedFolder = New ZippedFolder(backupFile, "\" & sFolderName)
                    sourceCustomFold.CopyFilesTo(zEvents, Me.z_main, backupCustomFold, True, True)

                    swInternalFolderList.WriteLine(Environment.UserName)
                    swInternalFolderList.WriteLine(sFolderName)
                    swInternalFolderList.WriteLine(sUserFolder)


                End While

                srFoldersList.Close()

            End If
            Application.DoEvents()
            picUserFolder.Visible = False

            lblMain.Text = "Closing and completing backup..."
            lblMain.Refresh()

            ' The standard folders are added to the manifest only after every custom folder, using
            ' the same path rule as their copies above.
            If DoContacts = True Then
                swInternalFolderList.WriteLine(Environment.UserName)
                swInternalFolderList.WriteLine(Mid(pContacts, 4, Len(pContacts) - 3))
                swInternalFolderList.WriteLine("My Contacts")
            End If
            If DoDocuments = True Then
                swInternalFolderList.WriteLine(Environment.UserName)
                swInternalFolderList.WriteLine(Mid(pDocs, 4, Len(pDocs) - 3))
                swInternalFolderList.WriteLine("My Documents")
            End If
            If DoFavorites = True Then
                swInternalFolderList.WriteLine(Environment.UserName)
                swInternalFolderList.WriteLine(Mid(pFav, 4, Len(pFav) - 3))
                swInternalFolderList.WriteLine("My Favorites")
            End If
            If DoMusic = True Then
                swInternalFolderList.WriteLine(Environment.UserName)
                swInternalFolderList.WriteLine(Mid(pMusic, 4, Len(pMusic) - 3))
                swInternalFolderList.WriteLine("My Music")

            End If
            If DoPictures = True Then
                swInternalFolderList.WriteLine(Environment.UserName)
                swInternalFolderList.WriteLine(Mid(pPics, 4, Len(pPics) - 3))
                swInternalFolderList.WriteLine("My Pictures")
            End If

            ' The manifest must be closed so its contents are flushed before the internal folder
            ' is copied into the archive.
            swInternalFolderList.Close()

            Dim internalFolder As DiskFolder = New DiskFolder(sSourceBase & "\CINCHBACKINTERNAL\")
            Dim backupInternalFolder As ZippedFolder = New ZippedFolder(backupFile, "\CINCHBACKINTERNAL")
            ' The internal folder goes in last so the manifest lists everything copied before it.
            internalFolder.CopyFilesTo(zEvents, Me.z_main, backupInternalFolder, True, True)
            ' File.Delete does not throw when the old archive is missing, so the first backup also
            ' reaches the rename.
            File.Delete(sBackupName)
            File.Move(sBackupName & ".tmp", sBackupName)

            ' Stored in memory here and saved to the settings file by WriteSettings at the end of
            ' this method.
            LastBackup = "Last Backup: " & Now()
            WriteEvent("Successful Backup", 0)

        Catch ex As Exception
            ' The manifest and the folder list may still be open, and the incomplete archive is
            ' not kept.
            If swInternalFolderList IsNot Nothing Then swInternalFolderList.Close()
            If srFoldersList IsNot Nothing Then srFoldersList.Close()
            ' Removes the ".tmp" archive only. The previous finished backup is left in place.
            If backupFile.Exists() = True Then backupFile.Delete()

            ' The cancel is recognised by the exception thrown from zEvents_ByteProgression
            ' arriving as the inner exception. Every other failure is reported as a backup drive
            ' error.
            If TypeOf ex.InnerException Is frmProgress.CustomAbortException Then
                popW1.MsgImageIndex = 2
                popW1.Message = "User Cancelled Scheduled Backup"
                popW1.Show()
                WriteEvent("User Cancelled Backup", 1)
            Else
                popW1.MsgImageIndex = 1
                popW1.Message = "Scheduled Backup Error - Check Backup Drive"
                popW1.Show()
                WriteEvent("Backup Error - Check Backup Drive", 1)
            End If

        End Try

        Application.DoEvents()

        ' Both outcomes reach here. SetIconText replaces the in-progress text, which turns the
        ' right-click menu back on and makes double-click do nothing.
        SetIconText()
        Me.Hide()
        ' Saves LastBackup. Because fs1 watches this file, the rewrite raises fs1_Changed, which
        ' reads the settings back.
        WriteSettings()

        ms1Exit.Enabled = True
    End Sub

    ''' <summary>
    ''' This handler and the focus and move handlers below repaint picMain after pumping pending
    ''' messages.
    ''' </summary>
    Private Sub frmProgress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Application.DoEvents()
        picMain.Refresh()
    End Sub

    Private Sub frmProgress_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Application.DoEvents()
        picMain.Refresh()
    End Sub

    Private Sub frmProgress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Make sure only one copy of scheduling can be run in this user's session.
        If Array.FindAll(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName), Function(p) p.SessionId = Process.GetCurrentProcess.SessionId).Length > 1 Then
            Application.Exit()
            Exit Sub
        End If

        Dim sBaseFolder As String = Application.StartupPath & "\" & Environment.UserName & "\"


        Try
            If Not System.IO.Directory.Exists(sBaseFolder) Then
                System.IO.Directory.CreateDirectory(sBaseFolder)
            End If

        Catch
            MsgBox("An error was encountered trying to create a required folder needed for CinchBack Scheduler to operate properly.  Ensure you are logged in with the proper permissions in Windows while running the program." & vbNewLine & vbNewLine & "CinchBack Scheduler will now shut down.", vbCritical, "Error")
            End
        Finally
        End Try

        ' Watches only this user's settings file, so edits made elsewhere reach fs1_Changed.
        fs1.Path = Application.StartupPath & "\" & Environment.UserName & "\"
        fs1.Filter = Environment.UserName & ".dat"

        ReadSettings()
        ' Rewriting right after reading puts the file back in the ten-line layout, or creates it
        ' with defaults when it was missing.
        WriteSettings()

        SetIconText()

        ' A one-second interval matches the second-resolution time comparison in Timer1_Tick.
        AddHandler Timer1.Tick, New EventHandler(AddressOf Me.Timer1_Tick)
        Timer1.Interval = 1000

        Timer1.Start()
    End Sub

    Private Sub frmProgress_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        Application.DoEvents()
        picMain.Refresh()
    End Sub

    Private Sub frmProgress_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        Application.DoEvents()
        picMain.Refresh()
    End Sub

    ''' <summary>
    ''' Hides the window while the backup goes on. niMain_DoubleClick shows it again only while the
    ''' in-progress text is set.
    ''' </summary>
    Private Sub cmdHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHide.Click
        niMain.ShowBalloonTip(10000, "CinchBack Scheduled Backup", "Scheduled Backup progress hidden.  Double click this icon to show it again.", ToolTipIcon.Info)
        ShowInTaskbar = False
        Me.Hide()
        Application.DoEvents()
    End Sub

    Private Sub fs1_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles fs1.Changed
        ' CinchBack may still be writing the file: the change that ends its write reads it again.
        Try
            ' Other exception types still propagate from this handler.
            ReadSettings()
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is InvalidCastException
        End Try
        ' Runs even after a failed read, showing whatever values the fields hold at that moment.
        SetIconText()
    End Sub

    Private Sub niMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles niMain.Click

    End Sub

    ''' <summary>
    ''' Shows the window only during a backup. At other times a double-click does nothing.
    ''' </summary>
    Private Sub niMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles niMain.DoubleClick
        Application.DoEvents()
        If niMain.Text = "CinchBack - Scheduled Backup in Progress" Then
            ShowInTaskbar = True
            Me.Show()
            Me.WindowState = FormWindowState.Normal
            Me.Refresh()
            Application.DoEvents()
            Me.Refresh()
            pbMain.Refresh()
            lblMain.Refresh()
            picMain.Refresh()

        End If
    End Sub

    ''' <summary>
    ''' This handler and the other zEvents handlers that only call DoEvents keep the form responsive
    ''' during a long copy. They also let a Cancel click be handled while the copy is running.
    ''' </summary>
    Private Sub zEvents_BuildingZipByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles zEvents.BuildingZipByteProgression
        Application.DoEvents()

    End Sub

    Private Sub zEvents_BuildingZipItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles zEvents.BuildingZipItemProgression
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Thrown from the progress handler to stop a copy. DoFullBackup tells a cancel apart from
    ''' other errors by this type.
    ''' </summary>
    Friend Class CustomAbortException
        Inherits Exception
    End Class

    Private Sub zEvents_ByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles zEvents.ByteProgression
        If bCancelBackup = True Then
            ' The copy stops at the next byte progress event after the click, not at once.
            Throw New CustomAbortException
        End If
        ' Shows the percentage of all bytes in the current folder copy. The bar is reset to 0
        ' before each folder.
        pbMain.Value = e.AllFilesBytes.Percent
        Application.DoEvents()
    End Sub

    Private Sub zEvents_GatheringZipContentByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles zEvents.GatheringZipContentByteProgression
        Application.DoEvents()
    End Sub

    Private Sub zEvents_ItemException(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemExceptionEventArgs) Handles zEvents.ItemException
        ' A file that cannot be read is skipped and the copy goes on, so one locked file does not
        ' fail the whole backup.
        e.Action = ItemExceptionAction.Ignore
        Application.DoEvents()
    End Sub

    Private Sub zEvents_ItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles zEvents.ItemProgression
        Application.DoEvents()
    End Sub

    Private Sub zEvents_ScanningFolder(ByVal sender As Object, ByVal e As Xceed.FileSystem.ScanningFolderEventArgs) Handles zEvents.ScanningFolder
        Application.DoEvents()
    End Sub

    Private Sub niMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles niMain.MouseUp
        ' Show menu only on right click, dont do anything otherwise.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Application.DoEvents()

            If niMain.Text = "CinchBack - Scheduled Backup in Progress" Then
            Else
                ms1.Show()
            End If

        End If

    End Sub

    Private Sub ms1Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ms1Exit.Click
        Dim ans As Long
        ' Exit is confirmed first. Cancel returns without closing the scheduler.
        ans = MsgBox("Any scheduled backups will not be performed if the CinchBack Scheduler is shut down." & vbNewLine & vbNewLine & "Shut down the Scheduler anyway?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Shut Down")
        If ans = MsgBoxResult.Ok Then
            Me.Close()
        Else : Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Requests a stop rather than stopping anything directly. Both buttons stay disabled until
    ''' DoFullBackup turns them back on at the start of the next run.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        bCancelBackup = True
        lblMain.Text = "Cancelling Backup...please wait..."
        cmdCancel.Enabled = False
        cmdHide.Enabled = False
    End Sub

End Class
