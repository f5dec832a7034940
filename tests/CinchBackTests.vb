Imports CinchBack

''' <summary>The jobs of the Backup Centre, through its own forms as the program joins them.</summary>
Public Class CinchBackTests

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

    Private Shared ReadOnly Property History As String
        Get
            Return UserFolder & Environment.UserName & "-History.dat"
        End Get
    End Property

    Private Shared ReadOnly Property Archive(ByVal drive As String) As String
        Get
            Return drive & Environment.UserName & "-Backup.cbac"
        End Get
    End Property

    ''' <summary>Ticks only the given item boxes.</summary>
    Private Shared Sub Choose(ByVal main As frmMain, ByVal ParamArray boxes() As CheckBox)
        For Each box As CheckBox In New CheckBox() {main.chkContacts, main.chkDocuments, main.chkFavorites, main.chkMusic, main.chkPictures}
            box.Checked = Array.IndexOf(boxes, box) >= 0
        Next
    End Sub

    ''' <summary>
    ''' Backup Now as a user does it: the drive picked in frmDrives, duringBackup given the progress
    ''' window, and the outcome read off frmComplete.
    ''' </summary>
    Private Shared Function BackupNow(ByVal main As frmMain, ByVal drive As String, Optional ByVal duringBackup As Action(Of Form) = Nothing) As String
        Dim result As String = Nothing
        WhenShown(Function(f) TypeOf f Is frmDrives,
                  Sub(f)
                      Dim drives As frmDrives = DirectCast(f, frmDrives)
                      drives.lvDrives.Items.Clear()
                      drives.lvDrives.Items.Add(drive & "   ").Selected = True
                      Click(drives, "Select")
                  End Sub)
        If duringBackup IsNot Nothing Then WhenShown(Function(f) TypeOf f Is frmProgress AndAlso DirectCast(f, frmProgress).lblMain.Text.StartsWith("Working on"), duringBackup)
        Answer("Close", Sub(f) result = DirectCast(f, frmComplete).lblResult.Text)
        main.cmdBackup.PerformClick()
        Return result
    End Function

    <Fact>
    Public Sub BackupNowWritesAnEncryptedArchiveOfEachItemAndTheManifest()
        Ui.Run(Sub()
                   ClearUserFolder()
                   Dim pictures As String = NewFolder("Pictures")
                   Directory.CreateDirectory(pictures & "sub")
                   File.WriteAllText(pictures & "sub/b.txt", "nested picture")
                   Dim own As String = NewFolder("Projects")
                   File.WriteAllText(own & "p.txt", "project")
                   File.WriteAllLines(UserFolder & Environment.UserName & "-Folders.dat", {own})
                   Dim drive As String = NewFolder("Drive")
                   Dim main As frmMain = StartMain()
                   Choose(main, main.chkPictures)

                   Assert.Equal("Successful Backup", BackupNow(main, drive))
                   Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(Archive(drive))
                       Assert.Contains("CINCHBACKINTERNAL/CinchBack-Folders.dat", zip.EntryFileNames)
                       Assert.Contains(Mid(pictures, 4) & "sub/b.txt", zip.EntryFileNames)
                       Assert.Contains(Mid(own, 4) & "p.txt", zip.EntryFileNames)
                       For Each entry As Ionic.Zip.ZipEntry In zip.Entries
                           If Not entry.IsDirectory Then Assert.Equal(Ionic.Zip.EncryptionAlgorithm.WinZipAes256, entry.Encryption)
                       Next
                       Assert.ThrowsAny(Of Exception)(Sub() zip("CINCHBACKINTERNAL/CinchBack-Folders.dat").Extract(New MemoryStream()))
                   End Using
                   Assert.Equal("Successful Backup", ReadLines(History).Last())
                   Assert.StartsWith("Last Backup: ", main.lblLastBackup.Text)
                   Assert.Equal(main.lblLastBackup.Text, ReadLines(UserFolder & Environment.UserName & ".dat")(8))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelDeletesThePartialArchiveAndHideSendsProgressToTheTray()
        Ui.Run(Sub()
                   ClearUserFolder()
                   ' Large enough for the copy to take several ticks of the test's timer.
                   File.WriteAllBytes(NewFolder("Pictures") & "a.bmp", New Byte(16 * 1024 * 1024) {})
                   Dim drive As String = NewFolder("Drive")
                   Dim main As frmMain = StartMain()
                   Choose(main, main.chkPictures)
                   Dim hidden, shownAgain As Boolean

                   Dim result As String = BackupNow(main, drive,
                       Sub(progress)
                           Click(progress, "Hide Progress")
                           hidden = Not progress.Visible
                           GetType(NotifyIcon).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.niMain, {EventArgs.Empty})
                           shownAgain = progress.Visible
                           Click(progress, "Cancel Backup")
                       End Sub)
                   Assert.True(hidden, "hidden")
                   Assert.True(shownAgain, "shown again")
                   Assert.Equal("User Cancelled Backup", result)
                   Assert.Empty(Directory.GetFiles(drive))
                   Assert.Equal("User Cancelled Backup", ReadLines(History).Last())
               End Sub)
    End Sub

    ''' <summary>Shows frmRestore and opens the archive through its file dialog.</summary>
    Private Shared Function OpenInRestore(ByVal file As String) As frmRestore
        Dim restore As frmRestore = CinchBack.My.Forms.frmRestore
        restore.Show()
        WhenShown(Function(f) f.Modal AndAlso f.Text = restore.ofd1.Title,
                  Sub(f)
                      f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = file
                      Click(f, "Open")
                  End Sub)
        Click(restore, "Open Backup")
        Return restore
    End Function

    <Fact>
    Public Sub RestorePutsTheChosenFoldersBackInTheirPlaces()
        Ui.Run(Sub()
                   ClearUserFolder()
                   Dim pictures As String = NewFolder("Pictures")
                   Directory.CreateDirectory(pictures & "sub")
                   File.WriteAllText(pictures & "sub/b.txt", "nested picture")
                   Dim contacts As String = NewFolder("Contacts")
                   File.WriteAllText(contacts & "c.txt", "contact")
                   Dim drive As String = NewFolder("Drive")
                   Dim main As frmMain = StartMain()
                   Choose(main, main.chkContacts, main.chkPictures)
                   Assert.Equal("Successful Backup", BackupNow(main, drive))
                   Directory.Delete(pictures, True)
                   File.Delete(contacts & "c.txt")

                   Dim restore As frmRestore = OpenInRestore(Archive(drive))
                   Dim items As ListViewItem() = restore.lvFolders.Items.Cast(Of ListViewItem)().ToArray()
                   Assert.Equal({"My Contacts", "My Pictures"}, items.Select(Function(i) i.Text))
                   Click(restore, "None")
                   Assert.DoesNotContain(items, Function(i) i.Checked)
                   Click(restore, "All")
                   Assert.All(items, Sub(i) Assert.True(i.Checked))
                   items(0).Checked = False
                   Answer("OK")
                   Click(restore, "Restore Selected")
                   restore.Dispose()

                   Assert.Equal("nested picture", File.ReadAllText(pictures & "sub/b.txt"))
                   Assert.False(File.Exists(contacts & "c.txt"))
               End Sub)
    End Sub

    <Fact>
    Public Sub RestoreOfAnotherUsersBackupGoesToTheCurrentUsersFoldersWhenChosen()
        Ui.Run(Sub()
                   Dim file As String = NewFolder("Drive") & "alice-Backup.cbac"
                   Using zip As New Ionic.Zip.ZipFile()
                       zip.Password = "YOUR-BACKUP-ARCHIVE-PASSWORD"
                       zip.Encryption = Ionic.Zip.EncryptionAlgorithm.WinZipAes256
                       zip.AddEntry("me/alice/Pictures/a.txt", "alice's picture")
                       zip.AddEntry("CINCHBACKINTERNAL/CinchBack-Folders.dat", "alice" & vbCrLf & "me/alice/Pictures" & vbCrLf & "My Pictures" & vbCrLf)
                       zip.Save(file)
                   End Using
                   Dim pictures As String = NewFolder("Pictures")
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
                   Answer("OK", Sub(f) caption = f.Text)

                   Dim restore As frmRestore = OpenInRestore(file)
                   Assert.Equal("Restore Error", caption)
                   Assert.Empty(restore.lvFolders.Items)
                   restore.Dispose()
               End Sub)
    End Sub

End Class
