Imports CinchBack

''' <summary>What the Backup Centre does, tried through its own forms as the program joins them.</summary>
Public Class CinchBackTests

    ''' <summary>
    ''' The user folder is deleted first, so starting frmMain has to create it again. The form that
    ''' StartMain hands to the callback must be the evaluation notice frmDemo, and the main caption
    ''' must carry the evaluation suffix.
    ''' </summary>
    <Fact>
    Public Sub StartCreatesUserFolderAndShowsEvaluationNotice()
        Ui.Run(Sub()
                   If Directory.Exists(UserFolder) Then Directory.Delete(UserFolder, True)
                   Dim notice As Form = Nothing
                   Dim main As frmMain = StartMain(Sub(f) notice = f)
                   Assert.IsType(Of frmDemo)(notice)
                   Assert.True(Directory.Exists(UserFolder))
                   Assert.EndsWith(" - Evaluation Version", main.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Builds the archive path the tests expect on a drive: the drive folder, then the current user
    ''' name, then "-Backup.cbac". For example, ".../Drive/" and user "bob" give
    ''' ".../Drive/bob-Backup.cbac". The drive string is joined directly, so it must already end in
    ''' a separator, as NewFolder's results do.
    ''' </summary>
    Private Shared ReadOnly Property Archive(ByVal drive As String) As String
        Get
            Return drive & Environment.UserName & "-Backup.cbac"
        End Get
    End Property

    ''' <summary>Ticks only the given item boxes.</summary>
    Private Shared Sub Choose(ByVal main As frmMain, ByVal ParamArray boxes() As CheckBox)
        ' Loops over all five item boxes and ticks a box only if it is among those given.
        ' Array.IndexOf compares the references. With no boxes given, as in Choose(main), all five
        ' are unticked.
        For Each box As CheckBox In New CheckBox() {main.chkContacts, main.chkDocuments, main.chkFavorites, main.chkMusic, main.chkPictures}
            box.Checked = Array.IndexOf(boxes, box) >= 0
        Next
    End Sub

    ''' <summary>
    ''' Backup Now as a user does it: the drive picked in frmDrives, duringBackup given the progress
    ''' window, and the outcome read off frmComplete.
    ''' </summary>
    Private Shared Function BackupNow(ByVal main As frmMain, ByVal drive As String, Optional ByVal duringBackup As Action(Of Form) = Nothing) As String
        ' Stays Nothing if frmComplete never shows. It is set only inside the Close answer, while
        ' PerformClick runs.
        Dim result As String = Nothing
        ' Every handler is registered before the click, because cmdBackup opens frmDrives, the
        ' progress window and frmComplete in turn, and the function reads result only after
        ' PerformClick returns.
        WhenShown(Function(f) TypeOf f Is frmDrives,
                  Sub(f)
                      Dim drives As frmDrives = DirectCast(f, frmDrives)
                      ' The drive list is replaced with a single selected item for the test's
                      ' folder, so the backup can go nowhere else. Select is then clicked.
                      drives.lvDrives.Items.Clear()
                      drives.lvDrives.Items.Add(drive & "   ").Selected = True
                      Click(drives, "Select")
                  End Sub)
        ' Waits until the progress bar is above zero, so duringBackup runs only once copying has
        ' started.
        If duringBackup IsNot Nothing Then WhenShown(Function(f) TypeOf f Is frmProgress AndAlso DirectCast(f, frmProgress).pbMain.Value > 0, duringBackup)
        Answer("Close", Sub(f) result = DirectCast(f, frmComplete).lblResult.Text)
        main.cmdBackup.PerformClick()
        Return result
    End Function

    <Fact>
    Public Sub BackupNowWritesAnEncryptedArchiveOfEachItemAndTheManifest()
        Ui.Run(Sub()
                   ClearUserFolder()
                   Dim pictures As String = NewFolder("Pictures")
                   ' A nested subfolder checks that the item's folders are copied recursively into
                   ' the archive.
                   Directory.CreateDirectory(pictures & "sub")
                   File.WriteAllText(pictures & "sub/b.txt", "nested picture")
                   ' Random bytes do not compress, as a photo does not.
                   Dim photo(100 * 1024) As Byte
                   Call New Random().NextBytes(photo)
                   File.WriteAllBytes(pictures & "photo.jpg", photo)
                   Dim own As String = NewFolder("Projects")
                   File.WriteAllText(own & "p.txt", "project")
                   ' Writes the user-defined folders list, one path per line, to
                   ' "<user>-Folders.dat" in the user folder.
                   File.WriteAllLines(UserFolder & Environment.UserName & "-Folders.dat", {own})
                   Dim drive As String = NewFolder("Drive")
                   Dim main As frmMain = StartMain()
                   Choose(main, main.chkPictures)

                   Assert.Equal("Successful Backup", BackupNow(main, drive))
                   Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(Archive(drive))
                       Assert.Contains("CINCHBACKINTERNAL/CinchBack-Folders.dat", zip.EntryFileNames)
                       ' Entry names are the folder path with its first three characters dropped
                       ' (Mid from position 4). For example, "C:/Users/bob/Pictures/" becomes
                       ' "Users/bob/Pictures/".
                       Assert.Contains(Mid(pictures, 4) & "sub/b.txt", zip.EntryFileNames)
                       Assert.Contains(Mid(pictures, 4) & "photo.jpg", zip.EntryFileNames)
                       Assert.Contains(Mid(own, 4) & "p.txt", zip.EntryFileNames)
                       For Each entry As Ionic.Zip.ZipEntry In zip.Entries
                           ' Every file entry must use WinZip AES-256. Directory entries are
                           ' skipped because they carry no encryption.
                           If Not entry.IsDirectory Then Assert.Equal(Ionic.Zip.EncryptionAlgorithm.WinZipAes256, entry.Encryption)
                       Next
                       ' Extracting the manifest without a password must fail, which shows that
                       ' the entries need the archive password.
                       Assert.ThrowsAny(Of Exception)(Sub() zip("CINCHBACKINTERNAL/CinchBack-Folders.dat").Extract(New MemoryStream()))
                   End Using
                   Assert.Equal("Successful Backup", ReadLines(History).Last())
                   Assert.StartsWith("Last Backup: ", main.lblLastBackup.Text)
                   ' Line index 8 of "<user>.dat" must match the label that the backup set on the
                   ' main form.
                   Assert.Equal(main.lblLastBackup.Text, ReadLines(UserFolder & Environment.UserName & ".dat")(8))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelDeletesThePartialArchiveAndHideSendsProgressToTheTray()
        Ui.Run(Sub()
                   ClearUserFolder()
                   NewFolder("Pictures")
                   ' Large enough for the copy to take several ticks of the test's timer; cancelled
                   ' while the user's own folders are copied.
                   Dim own As String = NewFolder("Projects")
                   ' The array's upper bound is 16 MiB, so the file holds 16,777,217 zero bytes.
                   File.WriteAllBytes(own & "a.bmp", New Byte(16 * 1024 * 1024) {})
                   File.WriteAllLines(UserFolder & Environment.UserName & "-Folders.dat", {own})
                   Dim drive As String = NewFolder("Drive")
                   File.WriteAllText(Archive(drive), "the last backup")
                   Dim main As frmMain = StartMain()
                   Choose(main, main.chkPictures)
                   Dim seen As String = Nothing

                   ' During copying, the progress window is hidden to the tray icon, shown again
                   ' and cancelled. The returned text reports what was seen.
                   Dim result As String = BackupNow(main, drive, Sub(progress) seen = HideShowAgainAndCancel(progress, main.niMain))
                   Assert.Equal("hidden, then shown", seen)
                   Assert.Equal("User Cancelled Backup", result)
                   ' Only the archive remains on the drive, so the cancelled run left no partial
                   ' or temporary file behind.
                   Assert.Equal({Archive(drive)}, Directory.GetFiles(drive))
                   Assert.Equal("the last backup", File.ReadAllText(Archive(drive)))
                   Assert.Equal("User Cancelled Backup", ReadLines(History).Last())
                   ' The cancelled run let go of its files, so the next backup goes through.
                   Assert.Equal("Successful Backup", BackupNow(main, drive))
               End Sub)
    End Sub

    <Fact>
    Public Sub RestorePutsTheChosenFoldersBackInTheirPlaces()
        Ui.Run(Sub()
                   ClearUserFolder()
                   Dim pictures As String = NewFolder("Pictures")
                   Directory.CreateDirectory(pictures & "sub")
                   File.WriteAllText(pictures & "sub/b.txt", "nested picture")
                   Dim photo(100 * 1024) As Byte
                   Call New Random().NextBytes(photo)
                   File.WriteAllBytes(pictures & "photo.jpg", photo)
                   Dim contacts As String = NewFolder("Contacts")
                   File.WriteAllText(contacts & "c.txt", "contact")
                   Dim drive As String = NewFolder("Drive")
                   Dim main As frmMain = StartMain()
                   Choose(main, main.chkContacts, main.chkPictures)
                   Assert.Equal("Successful Backup", BackupNow(main, drive))
                   ' The whole Pictures folder and the contacts file are removed, so the restore
                   ' must rebuild the nested folder and leave the unchosen item missing.
                   Directory.Delete(pictures, True)
                   File.Delete(contacts & "c.txt")

                   Dim restore As frmRestore = OpenInRestore(Archive(drive))
                   Dim items As ListViewItem() = restore.lvFolders.Items.Cast(Of ListViewItem)().ToArray()
                   ' The restore list shows the items of the manifest by their display names, in
                   ' this order.
                   Assert.Equal({"My Contacts", "My Pictures"}, items.Select(Function(i) i.Text))
                   ' None must untick every item and All must tick every one, before the choice is
                   ' narrowed.
                   Click(restore, "None")
                   Assert.DoesNotContain(items, Function(i) i.Checked)
                   Click(restore, "All")
                   Assert.All(items, Sub(i) Assert.True(i.Checked))
                   items(0).Checked = False
                   ' Registered before the click, because Restore Selected shows a message box
                   ' that must be answered before the click returns.
                   Answer("OK")
                   Click(restore, "Restore Selected")
                   ' Restore Selected does not close the window itself, so the test disposes it.
                   restore.Dispose()

                   Assert.Equal("nested picture", File.ReadAllText(pictures & "sub/b.txt"))
                   Assert.Equal(photo, File.ReadAllBytes(pictures & "photo.jpg"))
                   Assert.False(File.Exists(contacts & "c.txt"))
               End Sub)
    End Sub

    <Fact>
    Public Sub RestoreOfAnotherUsersBackupGoesToTheCurrentUsersFoldersWhenChosen()
        Ui.Run(Sub()
                   Dim file As String = NewFolder("Drive") & "alice-Backup.cbac"
                   ' Builds by hand an archive made by another user, with AES-256 and the archive
                   ' password. The manifest's lines are the user name, the folder path as stored
                   ' and the item's display name.
                   Using zip As New Ionic.Zip.ZipFile()
                       zip.Password = "YOUR-BACKUP-ARCHIVE-PASSWORD"
                       zip.Encryption = Ionic.Zip.EncryptionAlgorithm.WinZipAes256
                       zip.AddEntry("me/alice/Pictures/a.txt", "alice's picture")
                       zip.AddEntry("CINCHBACKINTERNAL/CinchBack-Folders.dat", "alice" & vbCrLf & "me/alice/Pictures" & vbCrLf & "My Pictures" & vbCrLf)
                       zip.Save(file)
                   End Using
                   Dim pictures As String = NewFolder("Pictures")
                   ' The choose-user dialog is answered with the current user's folders, which
                   ' sets bRestoreDefaultUser to False. The file must then land under this user's
                   ' Pictures rather than under me/alice/Pictures.
                   WhenShown(Function(f) TypeOf f Is frmChooseUser,
                             Sub(f)
                                 DirectCast(f, frmChooseUser).optCurrent.Checked = True
                                 Click(f, "OK")
                             End Sub)

                   Dim restore As frmRestore = OpenInRestore(file)
                   Answer("OK")
                   Click(restore, "Restore Selected")
                   restore.Dispose()

                   Assert.Equal("alice's picture", IO.File.ReadAllText(pictures & "a.txt"))
               End Sub)
    End Sub

    <Fact>
    Public Sub RestoreReportsAFileThatIsNoBackup()
        Ui.Run(Sub()
                   Dim file As String = NewFolder("Drive") & "root-Backup.cbac"
                   IO.File.WriteAllText(file, "not an archive")
                   Dim caption As String = Nothing
                   ' The error box shows while frmRestore opens the file, so its answer is
                   ' registered before OpenInRestore, and the box's caption is recorded.
                   Answer("OK", Sub(f) caption = f.Text)

                   Dim restore As frmRestore = OpenInRestore(file)
                   Assert.Equal("Restore Error", caption)
                   ' A failed read leaves the folder list empty.
                   Assert.Empty(restore.lvFolders.Items)
                   ' Close asks first: Cancel keeps the window, OK closes it.
                   Answer("Cancel")
                   Click(restore, "Close")
                   Assert.False(restore.IsDisposed)
                   Answer("OK")
                   Click(restore, "Close")
                   Assert.True(restore.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAnItemEnablesScanBackupAndScheduleAndIsSaved()
        Ui.Run(Sub()
                   NewFolder("Pictures")
                   ' The Music folder under HOME is removed, so the Music box must read "Item Not
                   ' Found" and be disabled.
                   Dim music As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "Music")
                   If Directory.Exists(music) Then Directory.Delete(music, True)
                   Dim main As frmMain = StartMain()
                   ' With every box unticked, Scan, Backup Now and Schedule must all be disabled.
                   ' Ticking Pictures turns all three on.
                   Choose(main)
                   Assert.False(main.cmdScan.Enabled OrElse main.cmdBackup.Enabled OrElse main.cmdSchedule.Enabled)

                   main.chkPictures.Checked = True
                   Assert.True(main.cmdScan.Enabled AndAlso main.cmdBackup.Enabled AndAlso main.cmdSchedule.Enabled)
                   Assert.Equal("Item Not Found", main.chkMusic.Text)
                   Assert.False(main.chkMusic.Enabled)
                   ' A freshly started main form reads back the ticked Pictures box, so the choice
                   ' was saved.
                   Assert.True(StartMain().chkPictures.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub ScanCountsTheFilesAndSizeOfEachItemAndOfTheUserFolders()
        Ui.Run(Sub()
                   ClearUserFolder()
                   Dim pictures As String = NewFolder("Pictures")
                   Directory.CreateDirectory(pictures & "sub")
                   ' The arrays hold 1536 and 512 bytes, so Pictures totals 2048 bytes, shown as
                   ' "2 Files - 2.00 KB".
                   File.WriteAllBytes(pictures & "a.bmp", New Byte(1535) {})
                   File.WriteAllBytes(pictures & "sub/b.bmp", New Byte(511) {})
                   Dim own As String = NewFolder("Projects")
                   File.WriteAllBytes(own & "p.dat", New Byte(1023) {})
                   File.WriteAllLines(UserFolder & Environment.UserName & "-Folders.dat", {own})
                   Dim main As frmMain = StartMain()
                   Choose(main, main.chkPictures)

                   Click(main, "Scan for Items")
                   Assert.Equal("2 Files - 2.00 KB", main.lblPictures.Text)
                   ' The status total adds the chosen item to the user folders: 2 files (2048
                   ' bytes) plus p.dat (1024 bytes) give "3 Files - 3.00 KB".
                   Assert.Equal("3 Files - 3.00 KB (1 User Defined Folder)", main.sslabel2.Text)
                   ' A folder that is gone, as on a drive that was taken away, holds nothing.
                   File.AppendAllLines(UserFolder & Environment.UserName & "-Folders.dat", {own & "gone/"})
                   Click(main, "Scan for Items")
                   ' The missing folder raises the folder count to 2 but adds no files or bytes.
                   Assert.Equal("3 Files - 3.00 KB (2 User Defined Folders)", main.sslabel2.Text)
               End Sub)
    End Sub

    ''' <summary>Clicks a check box as the user does, so that its Click handler runs.</summary>
    Private Shared Sub ClickBox(ByVal box As CheckBox)
        ' CheckBox has no PerformClick, and setting Checked alone does not raise Click. The
        ' protected OnClick is therefore invoked through reflection.
        GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ScheduleWritesDayTimeAndDriveForTheSchedulerAndNoScheduleClearsThem()
        Ui.Run(Sub()
                   ClearUserFolder()
                   ' Resets the schedule settings to a known starting state. Day 7 is also the
                   ' value expected again after No Schedule clears the schedule.
                   CinchBack.My.MySettings.Default.BackupDayFormatted = 7
                   CinchBack.My.MySettings.Default.BackupDayIndex = 0
                   CinchBack.My.MySettings.Default.BackupTimeIndex = 0
                   NewFolder("Pictures")
                   Dim drive As String = NewFolder("Drive")
                   Dim main As frmMain = StartMain()
                   Choose(main, main.chkPictures)

                   WhenShown(Function(f) TypeOf f Is frmSchedule,
                             Sub(f)
                                 Dim schedule As frmSchedule = DirectCast(f, frmSchedule)
                                 ' "Every Tuesday" and "01:30 PM" are expected in the settings
                                 ' file as "2" and "13:30:00", followed by the drive.
                                 schedule.cbDay.SelectedItem = "Every Tuesday"
                                 schedule.cbTime.SelectedItem = "01:30 PM"
                                 schedule.lvDrives.Items.Clear()
                                 schedule.lvDrives.Items.Add(drive & "   ")
                                 ' With no drive chosen, Select does nothing.
                                 Click(schedule, "Set Scheduled Backup")
                                 schedule.lvDrives.Items(0).Selected = True
                                 ' Registered before the second click, which now has a selected
                                 ' drive and shows a message box to confirm.
                                 Answer("OK")
                                 Click(schedule, "Set Scheduled Backup")
                             End Sub)
                   main.cmdSchedule.PerformClick()
                   Assert.Equal({"2", "13:30:00", drive}, ReadLines(SettingsFile).Take(3))

                   ' Registered first for a Yes/No question raised in this round, before the OK
                   ' answered inside the schedule form.
                   Answer("Yes")
                   WhenShown(Function(f) TypeOf f Is frmSchedule,
                             Sub(f)
                                 Answer("OK")
                                 ClickBox(DirectCast(f, frmSchedule).chkNo)
                             End Sub)
                   main.cmdSchedule.PerformClick()
                   ' Clearing the schedule writes day "7" back and empties the time and drive
                   ' lines.
                   Assert.Equal({"7", "", ""}, ReadLines(SettingsFile).Take(3))

                   Dim dayChoices As Integer = 0
                   WhenShown(Function(f) TypeOf f Is frmSchedule,
                             Sub(f)
                                 Dim schedule As frmSchedule = DirectCast(f, frmSchedule)
                                 ' With no schedule set, clicking No Schedule toggles it off. The
                                 ' day list and Select must then be enabled and offer seven day
                                 ' choices.
                                 ClickBox(schedule.chkNo)
                                 If schedule.cbDay.Enabled AndAlso schedule.cmdSelect.Enabled Then dayChoices = schedule.cbDay.Items.Count
                                 Click(schedule, "Cancel")
                             End Sub)
                   main.cmdSchedule.PerformClick()
                   Assert.Equal(7, dayChoices)
               End Sub)
    End Sub

    <Fact>
    Public Sub HistoryListsTheEventsFollowsTheFileAndClears()
        Ui.Run(Sub()
                   ClearUserFolder()
                   Dim log As New Class1()
                   log.WriteEvent("Successful Backup", 0)
                   log.WriteEvent("User Cancelled Backup", 1)
                   Dim history As frmHistory = CinchBack.My.Forms.frmHistory
                   history.Show()
                   Dim items As ListView.ListViewItemCollection = history.lvHistory.Items
                   Assert.Equal({"Successful Backup", "User Cancelled Backup"}, items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
                   Assert.Equal({0, 1}, items.Cast(Of ListViewItem)().Select(Function(i) i.ImageIndex))

                   ' The watcher tells a change by the file time, to the second.
                   Threading.Thread.Sleep(1100)
                   log.WriteEvent("Backup Error - Check Backup Drive", 1)
                   ' The history window reloads on its own once its watcher notices the file
                   ' change, so the test polls instead of checking at once.
                   WaitFor(Function() items.Count = 3)
                   Assert.Equal(3, items.Count)
                   Answer("OK")
                   ' Clear History is confirmed with OK. It must empty the list and delete the
                   ' history file.
                   Click(history, "Clear History")
                   Assert.Equal(0, items.Count)
                   Assert.False(File.Exists(Ui.History))
               End Sub)
    End Sub

    <Fact>
    Public Sub AddFoldersRefusesDuplicatesAndBuiltInFoldersAndSavesTheList()
        Ui.Run(Sub()
                   ClearUserFolder()
                   Dim own As String = NewFolder("Projects").TrimEnd("/"c)
                   Dim pictures As String = NewFolder("Pictures").TrimEnd("/"c)
                   Dim addFolders As frmAddFolders = CinchBack.My.Forms.frmAddFolders
                   addFolders.Show()
                   Dim refusals As New List(Of String)
                   ' The same folder is added twice and then a built-in folder. Only the first add
                   ' may succeed.
                   For Each folder As String In {own, own, pictures}
                       addFolders.fbd1.SelectedPath = folder
                       Answer("OK")
                       ' Each pass first answers OK once. When the list already holds a folder, a
                       ' second OK answer records the refusal box's caption, so two refusals are
                       ' expected.
                       If addFolders.lvFolders.Items.Count > 0 Then Answer("OK", Sub(f) refusals.Add(f.Text))
                       Click(addFolders, "Add")
                   Next
                   ' Folders are stored with a trailing backslash. For example, ".../Projects" is
                   ' listed as ".../Projects\".
                   Assert.Equal({own & "\"}, addFolders.lvFolders.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                   Assert.Equal(2, refusals.Count)
                   Assert.True(Class1.bFoldersChanged)

                   addFolders.Close()
                   ' Closing the form writes the list to "<user>-Folders.dat".
                   Assert.Equal({own & "\"}, ReadLines(UserFolder & Environment.UserName & "-Folders.dat"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SpecialItemsListsOnlyTheMailAndBrowserFoldersFound()
        Ui.Run(Sub()
                   Dim data As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
                   ' Removes the Opera, Firefox and Microsoft data folders and creates a
                   ' Thunderbird one, so the list must hold only the Thunderbird entry. The
                   ' entry's text includes its trailing space.
                   For Each program As String In {"Opera", "Firefox", "Microsoft"}
                       If Directory.Exists(Path.Combine(data, program)) Then Directory.Delete(Path.Combine(data, program), True)
                   Next
                   Directory.CreateDirectory(Path.Combine(data, "Thunderbird"))
                   Dim special As frmSpecial = CinchBack.My.Forms.frmSpecial
                   special.Show()
                   Assert.Equal({"Mozilla Thunderbird (Includes all Thunderbird Email Data) "}, special.lvFolders.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutRefusesACodeThatDoesNotMatchAndRestoreStaysClosed()
        Ui.Run(Sub()
                   Dim main As frmMain = StartMain()
                   Dim about As frmAbout = CinchBack.My.Forms.frmAbout
                   about.Show()
                   Assert.StartsWith(Reflection.Assembly.GetAssembly(GetType(frmAbout)).GetName().Version.ToString(), about.lblMain.Text)
                   ' A code that does not match the e-mail is refused with a message box. The
                   ' e-mail field and the saved Email setting must stay empty, and the main
                   ' caption keeps its evaluation suffix.
                   Click(about, "Enter License")
                   about.txtEmail.Text = "someone@example.com"
                   about.txtCode.Text = "AAAA-BBBB-CCCC-DDDD"
                   Dim refused As Boolean
                   Answer("OK", Sub(f) refused = True)
                   Click(about, "Verify License")
                   Assert.True(refused)
                   Assert.Equal("Evaluation Version - Not Licensed", about.lblLicense.Text)
                   Assert.Equal("", about.txtEmail.Text)
                   Assert.Equal("", CinchBack.My.MySettings.Default.Email)
                   Assert.EndsWith("Evaluation Version", main.Text)

                   Dim notice As Form = Nothing
                   ' While the copy is unlicensed, Restore opens the frmDemo notice instead, which
                   ' is closed through its Close button.
                   Answer("Close", Sub(f) notice = f)
                   main.cmdRestore.PerformClick()
                   Assert.IsType(Of frmDemo)(notice)
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsAreWrittenOnCloseAndTheLastBackupIsReadBackWithItsAlert()
        Ui.Run(Sub()
                   ClearUserFolder()
                   NewFolder("Pictures")
                   Dim main As frmMain = StartMain()
                   Choose(main, main.chkPictures)
                   ' A last backup ten days old is set on the label, so the restart must show the
                   ' overdue-backup alert.
                   Dim lastBackup As String = "Last Backup: " & Now.AddDays(-10)
                   main.lblLastBackup.Text = lastBackup
                   main.Close()
                   ' After closing, line index 7 of the settings file is expected to hold "True"
                   ' and index 8 the last-backup label.
                   Assert.Equal("True", ReadLines(SettingsFile)(7))
                   Assert.Equal(lastBackup, ReadLines(SettingsFile)(8))

                   ' The in-memory setting is cleared, so the label on the restarted form must
                   ' come from the file.
                   CinchBack.My.MySettings.Default.LastBackup = ""
                   main = StartMain()
                   Assert.Equal(lastBackup, main.lblLastBackup.Text)
                   Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) f.Controls.OfType(Of Label)().Any(Function(l) l.Text.StartsWith("You have not performed a backup using CinchBack in more than 10 days.")))

                   ' Settings that cannot be written are reported.
                   Directory.Delete(UserFolder, True)
                   Dim caption As String = Nothing
                   Answer("OK", Sub(f) caption = f.Text)
                   main.Close()
                   Assert.Equal("Error", caption)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpHandsTheHelpFileAndTopicToTheHelpViewer()
        Ui.Run(Sub()
                   ' A stand-in for the system's help viewer, which records what it is handed.
                   Dim viewer As String = NewFolder("tools") & "viewer"
                   Dim handed As String = viewer & ".txt"
                   File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$@"" >> " & handed & vbLf)
                   Process.Start("chmod", "+x " & viewer).WaitForExit()
                   Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
                   Dim history As frmHistory = CinchBack.My.Forms.frmHistory
                   history.Show()

                   ' Invokes the protected OnHelpButtonClicked through reflection, as the
                   ' title-bar help button does.
                   GetType(Form).GetMethod("OnHelpButtonClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(history, {New ComponentModel.CancelEventArgs()})
                   ' The viewer runs as a separate process, so the test polls until its single
                   ' line of output has been written.
                   WaitFor(Function() ReadLines(handed).Length = 1)
                   ' The viewer must receive the help file and the history topic as one argument,
                   ' joined by "::/".
                   Assert.Equal("CinchBack.chm::/BackupHistory.htm", ReadLines(handed).Single())
               End Sub)
    End Sub

End Class
