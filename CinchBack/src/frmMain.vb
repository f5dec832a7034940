' Presents a per-user backup window that lets the user pick five standard items (Contacts,
' Documents, Favorites, Music, Pictures) and then scan, back up or restore them. Loading the form
' restores the ticked items from saved settings, creates the per-user working folder beside the
' program and greys out any item whose folder cannot be found. DoScan totals file counts and sizes
' for the ticked items and the user-defined folders. DoFullBackup copies the same set into an
' encrypted zip archive on the chosen drive, plus an internal manifest, under a temporary name,
' and renames it only on success. Zip progress events arrive through zEvents; they keep the window
' responsive and let a shared cancel flag abort the copy.
Imports System.IO
Imports Xceed.FileSystem
Imports Xceed.Zip
Public Class frmMain

    ''' <summary>
    ''' Declared WithEvents so that the zEvents_* handlers below receive progress and error events.
    ''' The same instance is passed to every CopyFilesTo call in DoFullBackup, so all of a backup's
    ''' copies report through these handlers.
    ''' </summary>
    Private WithEvents zEvents As New ZipEvents
    ''' <summary>
    ''' Holds the archive of the backup in progress. DoFullBackup replaces it at the start of each
    ''' run.
    ''' </summary>
    Dim z_main As ZipArchive


    ''' <summary>
    ''' Handles each item the same way: it resolves the folder and checks that it exists. If the
    ''' folder is missing or the lookup throws, it swaps in the grey and "No" images, disables the
    ''' labels and unticks and disables the checkbox. It only ever disables; nothing here turns an
    ''' item back on once its folder reappears.
    ''' </summary>
    Public Sub CheckItemFolders()
        Dim strFolder As String = ""
        'Checks for the existance of all user selectable 'items' used by the system
        'to allow this program to backup and restore. Checks are on the files of
        'MyContacts, Favorites, Music, Pictures and Documents folders

        'Contacts Folder Test
        Try
            'To find the My Contacts folder, use Desktop specialfolder, strip off last 7 letters,
            'then  add the word Contacts
            strFolder = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            ' The Desktop path minus its last 7 characters (the length of "Desktop") is the
            ' profile folder. For example, C:\Users\name\Desktop becomes C:\Users\name\Contacts.
            ' This relies on the Desktop folder still being named Desktop and sitting directly in
            ' the profile.
            strFolder = Mid(strFolder, 1, Len(strFolder) - 7) & "Contacts"
            If Not Directory.Exists(strFolder) Then
                'Folder not found
                picContacts.Visible = False
                picContactsBW.Visible = True
                picContactsYes.Visible = False
                picContactsNo.Visible = True
                ' Unticking here fires chkContacts_CheckedChanged, which saves False to
                ' My.Settings.DoContacts, so a missing folder also clears the saved choice.
                lblContactsMain.Enabled = False
                lblContactsDesc.Enabled = False
                chkContacts.Checked = False
                chkContacts.Enabled = False
                chkContacts.Text = "Item Not Found"
            End If
        Catch
            'No Contacts folder
            picContacts.Visible = False
            picContactsBW.Visible = True
            picContactsYes.Visible = False
            picContactsNo.Visible = True
            lblContactsMain.Enabled = False
            lblContactsDesc.Enabled = False
            chkContacts.Checked = False
            chkContacts.Enabled = False
            chkContacts.Text = "Item Not Found"
        End Try

        'My Documents folder test
        strFolder = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

        ' The same block as for Contacts, but the folder comes straight from a special-folder
        ' lookup, so no path arithmetic is needed.
        Try
            If Not Directory.Exists(strFolder) Then
                'Folder not found
                picDocuments.Visible = False
                picDocumentsBW.Visible = True
                picDocumentsYes.Visible = False
                picDocumentsNo.Visible = True
                lblDocumentsMain.Enabled = False
                lblDocumentsDesc.Enabled = False
                chkDocuments.Checked = False
                chkDocuments.Enabled = False
                chkDocuments.Text = "Item Not Found"
            End If
        Catch
            'No Documents folder
            picDocuments.Visible = False
            picDocumentsBW.Visible = True
            picDocumentsYes.Visible = False
            picDocumentsNo.Visible = True
            lblDocumentsMain.Enabled = False
            lblDocumentsDesc.Enabled = False
            chkDocuments.Checked = False
            chkDocuments.Enabled = False
            chkDocuments.Text = "Item Not Found"
        End Try

        'Favorites folder test
        strFolder = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)

        Try
            If Not Directory.Exists(strFolder) Then
                'Folder not found
                picFavorites.Visible = False
                picFavoritesBW.Visible = True
                picFavoritesYes.Visible = False
                picFavoritesNo.Visible = True
                lblFavoritesMain.Enabled = False
                lblFavoritesDesc.Enabled = False
                chkFavorites.Checked = False
                chkFavorites.Enabled = False
                chkFavorites.Text = "Item Not Found"
            End If
        Catch
            'No Favorites folder
            picFavorites.Visible = False
            picFavoritesBW.Visible = True
            picFavoritesYes.Visible = False
            picFavoritesNo.Visible = True
            lblFavoritesMain.Enabled = False
            lblFavoritesDesc.Enabled = False
            chkFavorites.Checked = False
            chkFavorites.Enabled = False
            chkFavorites.Text = "Item Not Found"
        End Try

        'Music folder test
        strFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)

        Try
            If Not Directory.Exists(strFolder) Then
                'Folder not found
                picMusic.Visible = False
                picMusicBW.Visible = True
                picMusicYes.Visible = False
                picMusicNo.Visible = True
                lblMusicMain.Enabled = False
                lblMusicDesc.Enabled = False
                chkMusic.Checked = False
                chkMusic.Enabled = False
                chkMusic.Text = "Item Not Found"
            End If
        Catch
            'No Music folder
            picMusic.Visible = False
            picMusicBW.Visible = True
            picMusicYes.Visible = False
            picMusicNo.Visible = True
            lblMusicMain.Enabled = False
            lblMusicDesc.Enabled = False
            chkMusic.Checked = False
            chkMusic.Enabled = False
            chkMusic.Text = "Item Not Found"
        End Try


        'Pictures folder test
        strFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)

        Try
            If Not Directory.Exists(strFolder) Then
                'Folder not found
                picPictures.Visible = False
                picPicturesBW.Visible = True
                picPicturesYes.Visible = False
                picPicturesNo.Visible = True
                lblPicturesMain.Enabled = False
                lblPicturesDesc.Enabled = False
                chkPictures.Checked = False
                chkPictures.Enabled = False
                chkPictures.Text = "Item Not Found"
            End If
        Catch
            'No pictures folder
            picPictures.Visible = False
            picPicturesBW.Visible = True
            picPicturesYes.Visible = False
            picPicturesNo.Visible = True
            lblPicturesMain.Enabled = False
            lblPicturesDesc.Enabled = False
            chkPictures.Checked = False
            chkPictures.Enabled = False
            chkPictures.Text = "Item Not Found"
        End Try


    End Sub


    ''' <summary>
    ''' Builds the per-user working folder path as &lt;program folder&gt;\&lt;user name&gt;\. DoScan
    ''' and DoFullBackup later read the &lt;user&gt;-Folders.dat list from this folder, and
    ''' DoFullBackup writes the CINCHBACKINTERNAL manifest here.
    ''' </summary>
    Public Sub CreateMainDir()
        Dim strMainFolder As String

        'Attempts to create cbac main folder for backups
        'Check to see if this folder exists, of not, create it
        strMainFolder = Application.StartupPath & "\" & Environment.UserName & "\"
        ' Failing to create the folder is treated as fatal. The message is shown, and End stops
        ' the whole application at once, without the normal form-closing events.
        Try
            If Not Directory.Exists(strMainFolder) Then
                'Create it, it is not there
                Directory.CreateDirectory(strMainFolder)
            End If
        Catch
            'An error occured so now, tell the user and shut down
            MsgBox("An error was encountered trying to create a required folder needed for CinchBack to operate properly.  Ensure you are logged in with the proper permissions in Windows while running the program." & vbNewLine & vbNewLine & "CinchBack will now shut down.", MsgBoxStyle.Critical, "Error")
            End
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Works out each ticked item's folder the same way CheckItemFolders does. Class1.GetFolderSize
    ''' gives the byte size and a Class1.FileSearch gives the file count; both are shown on the
    ''' item's label and added to running totals. User-defined folders count toward the totals but
    ''' get no label of their own. Everything runs on the UI thread, so the DoEvents calls between
    ''' items are what let the window repaint during a long scan.
    ''' </summary>
    Public Sub DoScan()
        'Change mouse pointer to 'busy' cursor.
        Cursor.Current = Cursors.WaitCursor
        sslabel2.Text = "Scanning..."
        ' Without DoEvents the "Scanning..." text would not paint until the scan had finished,
        ' because the scan blocks the message loop.
        Application.DoEvents()
        'Message to update status
        Dim cbSize As Long = 0
        Dim FullSize As Long = 0
        Dim FullFileCount As Long = 0
        Dim strSize As String = ""
        Dim sConstFoldContacts As String = ""
        Dim sConstFoldFavorites As String = ""
        Dim sConstFoldDocuments As String = ""
        Dim sConstFoldMusic As String = ""
        Dim sConstFoldPictures As String = ""
        Dim lines As Integer
        Dim cls As New Class1
        Dim sUserFolder As String
        Dim strMainFolder As String
        Dim srFile As StreamReader
        Dim fs As Class1.FileSearch
        'Commence scanning

        'Scan contents of checked drives and look for Contacts Folder */>
        If chkContacts.Checked Then
            sConstFoldContacts = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            sConstFoldContacts = Mid(sConstFoldContacts, 1, Len(sConstFoldContacts) - 7) & "Contacts"
            ' The folder is walked twice, once for the byte size and once by FileSearch for the
            ' count, so scan time grows with both passes.
            cbSize = cls.GetFolderSize(sConstFoldContacts)
            FullSize = FullSize + cbSize
            ' Picks the largest unit the size reaches: 1073741824 = 1024^3 bytes, 1048576 = 1024^2
            ' and 1024. For example, 1,572,864 bytes is below 1024^3 but at least 1024^2, so it
            ' shows as "1.50 MB".
            If cbSize >= 1073741824 Then
                strSize = Format((cbSize / 1024) / 1024 / 1024, "#0.00") & " GB"
            ElseIf cbSize >= 1048576 Then
                strSize = Format((cbSize / 1024) / 1024, "#0.00") & " MB"
            ElseIf cbSize >= 1024 Then
                strSize = Format(cbSize / 1024, "#0.00") & " KB"
            ElseIf cbSize < 1024 Then
                ' Below 1024 the value is shown as a whole number of bytes with no decimals.
                strSize = Fix(cbSize) & " Bytes"
            End If

            Dim dir As New DirectoryInfo(sConstFoldContacts)
            ' The "*" patterns and the three Nothing arguments to Search make it collect every
            ' file under the folder. Files.Count afterwards is the total file count.
            fs = New Class1.FileSearch(dir, "*", "*")
            fs.Search(Nothing, Nothing, Nothing)
            ' The long pattern adds thousands separators, so 12345 is shown as "12,345".
            lblContacts.Text = Format(fs.Files.Count, "#,###,###,###,###,###,##0") & " Files - " & strSize
            FullFileCount = FullFileCount + fs.Files.Count
        End If
        Application.DoEvents()

        'Continue and look for checked drives/folders
        If chkDocuments.Checked Then
            sConstFoldDocuments = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            cbSize = cls.GetFolderSize(sConstFoldDocuments)
            FullSize = FullSize + cbSize
            If cbSize >= 1073741824 Then
                strSize = Format((cbSize / 1024) / 1024 / 1024, "#0.00") & " GB"
            ElseIf cbSize >= 1048576 Then
                strSize = Format((cbSize / 1024) / 1024, "#0.00") & " MB"
            ElseIf cbSize >= 1024 Then
                strSize = Format(cbSize / 1024, "#0.00") & " KB"
            ElseIf cbSize < 1024 Then
                strSize = Fix(cbSize) & " Bytes"
            End If

            Dim dir As New DirectoryInfo(sConstFoldDocuments)
            fs = New Class1.FileSearch(dir, "*", "*")
            fs.Search(Nothing, Nothing, Nothing)
            lblDocuments.Text = Format(fs.Files.Count, "#,###,###,###,###,###,##0") & " Files - " & strSize
            FullFileCount = FullFileCount + fs.Files.Count
        End If
        Application.DoEvents()
        If chkFavorites.Checked Then
            sConstFoldFavorites = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
            cbSize = cls.GetFolderSize(sConstFoldFavorites)
            FullSize = FullSize + cbSize
            If cbSize >= 1073741824 Then
                strSize = Format((cbSize / 1024) / 1024 / 1024, "#0.00") & " GB"
            ElseIf cbSize >= 1048576 Then
                strSize = Format((cbSize / 1024) / 1024, "#0.00") & " MB"
            ElseIf cbSize >= 1024 Then
                strSize = Format(cbSize / 1024, "#0.00") & " KB"
            ElseIf cbSize < 1024 Then
                strSize = Fix(cbSize) & " Bytes"
            End If

            Dim dir As New DirectoryInfo(sConstFoldFavorites)
            fs = New Class1.FileSearch(dir, "*", "*")
            fs.Search(Nothing, Nothing, Nothing)
            lblFavorites.Text = Format(fs.Files.Count, "#,###,###,###,###,###,##0") & " Files - " & strSize
            FullFileCount = FullFileCount + fs.Files.Count

        End If
        Application.DoEvents()
        If chkMusic.Checked Then
            sConstFoldMusic = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            cbSize = cls.GetFolderSize(sConstFoldMusic)
            FullSize = FullSize + cbSize
            If cbSize >= 1073741824 Then
                strSize = Format((cbSize / 1024) / 1024 / 1024, "#0.00") & " GB"
            ElseIf cbSize >= 1048576 Then
                strSize = Format((cbSize / 1024) / 1024, "#0.00") & " MB"
            ElseIf cbSize >= 1024 Then
                strSize = Format(cbSize / 1024, "#0.00") & " KB"
            ElseIf cbSize < 1024 Then
                strSize = Fix(cbSize) & " Bytes"
            End If

            Dim dir As New DirectoryInfo(sConstFoldMusic)
            fs = New Class1.FileSearch(dir, "*", "*")
            fs.Search(Nothing, Nothing, Nothing)
            lblMusic.Text = Format(fs.Files.Count, "#,###,###,###,###,###,##0") & " Files - " & strSize
            FullFileCount = FullFileCount + fs.Files.Count

        End If
        Application.DoEvents()
        If chkPictures.Checked Then
            sConstFoldPictures = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            cbSize = cls.GetFolderSize(sConstFoldPictures)
            FullSize = FullSize + cbSize
            If cbSize >= 1073741824 Then
                strSize = Format((cbSize / 1024) / 1024 / 1024, "#0.00") & " GB"
            ElseIf cbSize >= 1048576 Then
                strSize = Format((cbSize / 1024) / 1024, "#0.00") & " MB"
            ElseIf cbSize >= 1024 Then
                strSize = Format(cbSize / 1024, "#0.00") & " KB"
            ElseIf cbSize < 1024 Then
                strSize = Fix(cbSize) & " Bytes"
            End If
            Dim dir As New DirectoryInfo(sConstFoldPictures)
            fs = New Class1.FileSearch(dir, "*", "*")
            fs.Search(Nothing, Nothing, Nothing)
            lblPictures.Text = Format(fs.Files.Count, "#,###,###,###,###,###,##0") & " Files - " & strSize
            FullFileCount = FullFileCount + fs.Files.Count

        End If
        Application.DoEvents()

        'Final stop - Look for user-defined folders
        strMainFolder = Application.StartupPath & "\" & Environment.UserName & "\"

        'Check to see if the user's -Folders.dat file exists, if so, then add them in and scan
        sUserFolder = ""
        lines = 0
        ' The list holds one folder path per line. If the file is absent, only the five standard
        ' items are counted.
        If File.Exists(strMainFolder & Environment.UserName & "-Folders.dat") Then
            'Open file and read all lines and add in user defined folders for scanning of file count and size
            srFile = New StreamReader(strMainFolder & Environment.UserName & "-Folders.dat")
            ' Reads until Peek reports end of stream (-1). Each line is taken as a folder path,
            ' and a blank line is processed like any other path.
            Do While srFile.Peek <> -1
                sUserFolder = srFile.ReadLine

                Application.DoEvents()
                cbSize = cls.GetFolderSize(sUserFolder)
                FullSize = FullSize + cbSize
                If cbSize >= 1073741824 Then
                    strSize = Format((cbSize / 1024) / 1024 / 1024, "#0.00") & " GB"
                ElseIf cbSize >= 1048576 Then
                    strSize = Format((cbSize / 1024) / 1024, "#0.00") & " MB"
                ElseIf cbSize >= 1024 Then
                    strSize = Format(cbSize / 1024, "#0.00") & " KB"
                ElseIf cbSize < 1024 Then
                    strSize = Fix(cbSize) & " Bytes"
                End If
                Dim dir As New DirectoryInfo(sUserFolder)
                Dim udf As Class1.FileSearch = New Class1.FileSearch(dir, "*", "*")
                udf.Search(Nothing, Nothing, Nothing)
                FullFileCount = FullFileCount + udf.Files.Count
                ' Counts the user folders read, for the suffix added to the status text below.
                lines = lines + 1
            Loop
            srFile.Close()
        End If

        ' The same unit thresholds as each item, applied to the grand total of all ticked items
        ' and user folders.
        If FullSize >= 1073741824 Then
            strSize = Format((FullSize / 1024) / 1024 / 1024, "#0.00") & " GB"
        ElseIf FullSize >= 1048576 Then
            strSize = Format((FullSize / 1024) / 1024, "#0.00") & " MB"
        ElseIf FullSize >= 1024 Then
            strSize = Format(FullSize / 1024, "#0.00") & " KB"
        ElseIf FullSize < 1024 Then
            strSize = Fix(FullSize) & " Bytes"
        End If

        sslabel2.Text = Format(FullFileCount, "#,###,###,###,###,###,##0") & " Files - " & strSize
        ' Chooses the singular or plural wording. For example, 1 gives "(1 User Defined Folder)"
        ' and 3 gives "(3 User Defined Folders)"; nothing is added when there are none.
        If lines > 0 Then
            If lines = 1 Then
                sslabel2.Text = sslabel2.Text & " (" & lines & " User Defined Folder)"
            Else
                sslabel2.Text = sslabel2.Text & " (" & lines & " User Defined Folders)"
            End If
        End If
        ' Restores the normal cursor set at the start. Any text other than "Idle" left in sslabel2
        ' is what CheckEnabled and miAdd_Click later treat as "a scan has been shown".
        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Writes every checked item, then each user folder, then an internal manifest into
    ''' &lt;drive&gt;&lt;user&gt;-Backup.cbac. On cancel or error, the partial archive is deleted and
    ''' the last backup stays.
    ''' </summary>
    Public Sub DoFullBackup()
        Dim iResult As Integer
        Dim cls As New Class1
        ' The flag must be cleared before any copy starts, because zEvents_ByteProgression throws
        ' on the first progress event if it is still set from an earlier cancelled run.
        Class1.bCancelBackup = False
        ' The main window is hidden while frmProgress shows the work. It is shown again after the
        ' backup finishes, whether it succeeded or not.
        Me.Hide()
        frmProgress.Show()
        frmProgress.Refresh()
        Licenser.LicenseKey = "YOUR-XCEED-LICENSE-KEY"
        Dim sConstFoldContacts As String = ""
        Dim sConstFoldDocuments As String = ""
        Dim sConstFoldFavorites As String = ""
        Dim sConstFoldMusic As String = ""
        Dim sConstFoldPictures As String = ""
        Dim EventResult As String = ""
        Dim strDrive As String = ""
        iResult = 0
        ' Assumes the drive dialog left an item selected. The item text is the drive root that is
        ' prefixed, after trimming, to the archive name.
        strDrive = frmDrives.lvDrives.SelectedItems(0).Text
        ' This tray text doubles as a state marker: niMain_DoubleClick compares it to decide
        ' whether to bring back the progress window.
        niMain.Text = "CinchBack - Backup in Progress"
        popW1.MsgImageIndex = 0
        popW1.Message = "Backup Operation Started by User"
        popW1.Show()
        'Create new zip object to hold disk file. It is written under a working name and takes the
        'place of the last backup only once it is complete.
        Dim sBackupName As String = Trim(strDrive) & Environment.UserName & "-Backup.cbac"
        ' All writing goes to <name>.tmp. The finished archive takes the real name only at the
        ' very end, so a failure part-way leaves any earlier backup untouched. A leftover .tmp
        ' from an earlier run is deleted first.
        Dim backupFile As New DiskFile(sBackupName & ".tmp")

        'Create new zip file on disk (overwite if existing)
        If backupFile.Exists Then
            'Delete the working file of an earlier run to avoid overwritting problems
            backupFile.Delete()
        End If

        'Initialize zip object
        z_main = New ZipArchive(backupFile)
        ' Every file added after these settings is encrypted with 256-bit WinZip AES, using the
        ' password kept in the application settings. A restore needs that same password.
        z_main.DefaultEncryptionPassword = My.Settings.ArchivePassword
        z_main.DefaultEncryptionMethod = EncryptionMethod.WinZipAes
        z_main.DefaultEncryptionStrength = 256

        Dim swFile As StreamWriter = Nothing
        Dim srFile As StreamReader = Nothing
        Try


            'Progress to next available drive
            If chkContacts.Checked Then
                frmProgress.picContacts.Visible = True
                frmProgress.lblMain.Text = "Working on My Contacts..."
                frmProgress.lblMain.Refresh()
                ' Each item starts its progress bar from zero; zEvents_ByteProgression then moves
                ' it as bytes are written.
                frmProgress.pbMain.Value = 0
                ' Scan contents of checked drives and look for Contacts Folder */>
                sConstFoldContacts = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                sConstFoldContacts = Mid(sConstFoldContacts, 1, Len(sConstFoldContacts) - 7) & "Contacts"
                Dim sourceContactsFold As New DiskFolder(sConstFoldContacts)
                ' Inside the archive the folder keeps its full path minus the drive prefix.
                ' Mid(path, 4) drops the first three characters, so C:\Users\name\Contacts is
                ' stored under Users\name\Contacts.
                Dim backupContactsFold As New ZippedFolder(backupFile, Mid(sConstFoldContacts, 4, Len(sConstFoldContacts) - 3))

                'Create new zip folder object and add in backup folders
                sourceContactsFold.CopyFilesTo(zEvents, z_main, backupContactsFold, True, True)


            End If
            ' Lets the progress window repaint, and lets a cancel request be processed, between
            ' items.
            Application.DoEvents()
            'Continue and look for checked drives/folders
            frmProgress.picContacts.Visible = False

            If chkDocuments.Checked Then
                frmProgress.picDocuments.Visible = True
                frmProgress.lblMain.Text = "Working on My Documents..."
                frmProgress.lblMain.Refresh()
                frmProgress.pbMain.Value = 0
                sConstFoldDocuments = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                Dim sourceDocumentsFold As New DiskFolder(sConstFoldDocuments)
                ' The same drive-stripping rule as Contacts. For example, C:\Users\name\Documents
                ' is stored as Users\name\Documents.
                Dim backupDocumentsFold As New ZippedFolder(backupFile, Mid(sConstFoldDocuments, 4, Len(sConstFoldDocuments) - 3))

                'Create new zip folder object and add in backup folders
                sourceDocumentsFold.CopyFilesTo(zEvents, z_main, backupDocumentsFold, True, True)
            End If
            Application.DoEvents()
            frmProgress.picDocuments.Visible = False

            If chkFavorites.Checked Then
                frmProgress.picFavorites.Visible = True
                frmProgress.lblMain.Text = "Working on My Favourites..."
                frmProgress.lblMain.Refresh()
                frmProgress.pbMain.Value = 0
                sConstFoldFavorites = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
                Dim sourceFavoritesFold As New DiskFolder(sConstFoldFavorites)
                Dim backupFavoritesFold As New ZippedFolder(backupFile, Mid(sConstFoldFavorites, 4, Len(sConstFoldFavorites) - 3))

                'Create new zip folder object and add in backup folders
                sourceFavoritesFold.CopyFilesTo(zEvents, z_main, backupFavoritesFold, True, True)
            End If
            Application.DoEvents()

            frmProgress.picFavorites.Visible = False
            If chkMusic.Checked Then
                frmProgress.picMusic.Visible = True
                frmProgress.lblMain.Text = "Working on My Music..."
                frmProgress.lblMain.Refresh()
                frmProgress.pbMain.Value = 0
                sConstFoldMusic = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
                Dim sourceMusicFold As New DiskFolder(sConstFoldMusic)
                Dim backupMusicFold As New ZippedFolder(backupFile, Mid(sConstFoldMusic, 4, Len(sConstFoldMusic) - 3))

                'Create new zip folder object and add in backup folders
                sourceMusicFold.CopyFilesTo(zEvents, z_main, backupMusicFold, True, True)
            End If
            Application.DoEvents()
            frmProgress.picMusic.Visible = False

            If chkPictures.Checked Then
                frmProgress.picPictures.Visible = True
                frmProgress.lblMain.Text = "Working on My Pictures..."
                frmProgress.lblMain.Refresh()
                frmProgress.pbMain.Value = 0
                sConstFoldPictures = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                Dim sourcePicturesFold As New DiskFolder(sConstFoldPictures)
                Dim backupPicturesFold As New ZippedFolder(backupFile, Mid(sConstFoldPictures, 4, Len(sConstFoldPictures) - 3))

                'Create new zip folder object and add in backup folders
                sourcePicturesFold.CopyFilesTo(zEvents, z_main, backupPicturesFold, True, True)
            End If
            Application.DoEvents()
            ' Each item's icon is shown only while that item is copied. It is hidden here whether
            ' or not the item was ticked.
            frmProgress.picPictures.Visible = False
            'Final Stop - Copy all NON-PROTECTED folders established by user in the user's -Folders.dat

            Dim strmainFold As String
            strmainFold = Application.StartupPath & "\" & Environment.UserName & "\"

            Dim sUserFolder As String = ""
            Dim strName As String = ""
            ' The manifest is written to disk in this folder first, then copied into the archive
            ' as a folder of its own.
            If Not (Directory.Exists(strmainFold & "\CINCHBACKINTERNAL\")) Then
                Directory.CreateDirectory(strmainFold & "\CINCHBACKINTERNAL\")
            End If
            ' StreamWriter on a path creates or overwrites the file, so the manifest always
            ' describes only this run's contents.
            swFile = New StreamWriter(strmainFold & "\CINCHBACKINTERNAL\CinchBack-Folders.dat")
            If File.Exists(strmainFold & Environment.UserName & "-Folders.dat") Then
                srFile = New StreamReader(strmainFold & Environment.UserName & "-Folders.dat")
                Do While srFile.Peek <> -1
                    sUserFolder = srFile.ReadLine
                    frmProgress.picUserFolder.Visible = True
                    frmProgress.lblMain.Text = "Working on " & sUserFolder & "..."
                    frmProgress.lblMain.Refresh()
                    frmProgress.pbMain.Value = 0
                    ' Takes the path from its fourth character and drops the final character. For
                    ' a path ending in a backslash, such as C:\Data\Work\, this gives Data\Work.
                    strName = Mid(sUserFolder, 4, Len(sUserFolder) - 4)

                    Dim sourceCustomFold As New DiskFolder(sUserFolder)
                    ' User folders are stored under a leading backslash plus that trimmed path,
                    ' which differs from the form used for the standard items above.
                    Dim backupCustomFold As New ZippedFolder(backupFile, "\" & strName)

                    'Create new zip folder object and add in backup folders
                    sourceCustomFold.CopyFilesTo(zEvents, z_main, backupCustomFold, True, True)
                    'Write out name of user and the location of the folder, one after the other below so
                    'that the folderscan routine looks properly for these entries for display purposes after
                    'restoring
                    swFile.WriteLine(Environment.UserName) 'Line 1 - Name
                    swFile.WriteLine(strName) 'Line 2 - Path\Folder
                    swFile.WriteLine(sUserFolder) 'Line 3 - Full path for zip comparison test

                Loop
                srFile.Close()
            End If
            Application.DoEvents()
            frmProgress.picUserFolder.Visible = False
            frmProgress.lblMain.Text = "Closing and completing backup..."
            frmProgress.lblMain.Refresh()

            ' Each standard item gets the same three-line record as a user folder. The third line
            ' is a fixed display name rather than a full path, which sets these records apart from
            ' user-folder records.
            If chkContacts.Checked Then
                swFile.WriteLine(Environment.UserName) 'Line 1 - Name
                swFile.WriteLine(Mid(sConstFoldContacts, 4, Len(sConstFoldContacts) - 3)) 'Line 2 - Path\Folder
                swFile.WriteLine("My Contacts")
            End If

            If chkDocuments.Checked Then
                swFile.WriteLine(Environment.UserName) 'Line 1 - Name
                swFile.WriteLine(Mid(sConstFoldDocuments, 4, Len(sConstFoldDocuments) - 3)) 'Line 2 - Path\Folder
                swFile.WriteLine("My Documents")
            End If
            If chkFavorites.Checked Then
                swFile.WriteLine(Environment.UserName) 'Line 1 - Name
                swFile.WriteLine(Mid(sConstFoldFavorites, 4, Len(sConstFoldFavorites) - 3)) 'Line 2 - Path\Folder
                swFile.WriteLine("My Favorites")
            End If
            If chkMusic.Checked Then
                swFile.WriteLine(Environment.UserName) 'Line 1 - Name
                swFile.WriteLine(Mid(sConstFoldMusic, 4, Len(sConstFoldMusic) - 3)) 'Line 2 - Path\Folder
                swFile.WriteLine("My Music")
            End If
            If chkPictures.Checked Then
                swFile.WriteLine(Environment.UserName) 'Line 1 - Name
                swFile.WriteLine(Mid(sConstFoldPictures, 4, Len(sConstFoldPictures) - 3)) 'Line 2 - Path\Folder
                swFile.WriteLine("My Pictures")
            End If
            ' The writer must be closed before the folder is copied, or the manifest might not be
            ' fully written when it is added to the archive.
            swFile.Close()

            ' Copy Cinchback-Folders.dat file with details to zip file on disk

            Dim internalFolder As DiskFolder
            internalFolder = New DiskFolder(strmainFold & "\CINCHBACKINTERNAL\")
            Dim backupInternalFolder As New ZippedFolder(backupFile, "\CINCHBACKINTERNAL")
            ' This is the last content added to the archive. A cancel or error up to this point
            ' still ends in the Catch block, with nothing renamed.
            internalFolder.CopyFilesTo(zEvents, z_main, backupInternalFolder, True, True)

            Application.DoEvents()
            ' File.Delete does nothing when the file is absent, so a first backup on a drive
            ' works. The old archive is removed only after the new one has been fully written.
            File.Delete(sBackupName)
            ' The rename to <drive><user>-Backup.cbac is the step that makes the new backup the
            ' current one.
            File.Move(sBackupName & ".tmp", sBackupName)

            ' The text starts with the 13-character prefix "Last Backup: ", the same length
            ' frmMain_Load skips when it reads My.Settings.LastBackup.
            lblLastBackup.Text = "Last Backup: " & Now()
            cls.WriteEvent("Successful Backup", 0)
            EventResult = "Successful Backup"
            ' Success is recorded only after the rename. Any exception before this leaves iResult
            ' at 0 and falls into the failure branch below.
            iResult = 1
            'Write out settings so that ini file knows a backup was actuially performed
            cls.WriteSettings()

        Catch ex As Exception
            'An error occured during backup, maybe while the manifest and the folder list were open.
            If swFile IsNot Nothing Then swFile.Close()
            If srFile IsNot Nothing Then srFile.Close()
            ' zEvents_ByteProgression throws CustomAbortException to cancel. The check looks at
            ' InnerException, so the cancel is recognised only when it arrives wrapped in another
            ' exception; anything else is reported as a drive error.
            If TypeOf ex.InnerException Is CustomAbortException Then
                popW1.MsgImageIndex = 2
                popW1.Message = "User Cancelled Backup"
                popW1.Show()
                cls.WriteEvent("User Cancelled Backup", 1)
                EventResult = "User Cancelled Backup"
                iResult = 2
            Else
                popW1.MsgImageIndex = 1
                popW1.Message = "Backup Error - Check Backup Drive"
                popW1.Show()
                cls.WriteEvent("Backup Error - Check Backup Drive", 1)
                EventResult = "Backup Error - Check Backup Drive"
                iResult = 2
            End If
        End Try


        ' Runs after every outcome, including cancel and error, so the tray text and windows
        ' always return to the idle state.
        niMain.Text = "CinchBack - Idle"
        frmProgress.Close()
        Me.Show()

        ' Any result other than success removes the working file, so no incomplete backup is left on
        ' the drive and the last backup stays.
        If iResult = 1 Then
            'Good result, show good results screen and filename
            frmComplete.picGood.Visible = True
            frmComplete.picBad.Visible = False
            frmComplete.lblName.Text = Environment.UserName & "-Backup.cbac"
            frmComplete.lblDrive.Text = Trim(strDrive)
        Else
            'Bad result means error during backup. Remove the working file if applicable
            frmComplete.picBad.Visible = True
            frmComplete.picGood.Visible = False
            frmComplete.lblName.Text = "N/A"
            frmComplete.lblDrive.Text = "N/A"
            ' backupFile points at the .tmp working file. Deleting it removes only this run's
            ' partial output, never the previous archive.
            If backupFile.Exists Then
                'Delete the incomplete backup file
                backupFile.Delete()
            End If
        End If

        frmComplete.lblResult.Text = EventResult
        ' Shows the result modally, so the user must close the summary before using the main
        ' window again.
        frmComplete.ShowDialog(Me)


    End Sub

    ''' <summary>
    ''' The Scan, Backup and Schedule buttons are enabled when at least one item is ticked. Clearing
    ''' every item also resets the status to "Idle". After that, any status other than "Idle"
    ''' triggers a rescan, so shown totals follow each tick change once a scan has run.
    ''' </summary>
    Public Sub CheckEnabled()
        If chkContacts.Checked = True Or chkDocuments.Checked = True _
            Or chkFavorites.Checked = True Or chkMusic.Checked = True _
            Or chkPictures.Checked = True Then
            cmdScan.Enabled = True
            cmdBackup.Enabled = True
            cmdSchedule.Enabled = True
        Else
            cmdScan.Enabled = False
            cmdBackup.Enabled = False
            cmdSchedule.Enabled = False
            sslabel2.Text = "Idle"
        End If
        If sslabel2.Text <> "Idle" Then
            'Do a re-scan
            Call DoScan()
        End If
    End Sub

    ''' <summary>
    ''' Each tick change updates the images, saves the choice to My.Settings, and runs CheckEnabled,
    ''' which may rescan. Unticking also clears the item's count label.
    ''' </summary>
    Private Sub chkContacts_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkContacts.CheckedChanged
        If chkContacts.Checked = True Then
            'Set proper images and steup  for inclusion in backup
            picContactsYes.Visible = True
            picContactsNo.Visible = False
            ' Saving on every change means frmMain_Load restores the same selection next time.
            My.Settings.DoContacts = True
        Else
            picContactsNo.Visible = True
            picContactsYes.Visible = False
            lblContacts.Text = ""
            My.Settings.DoContacts = False
        End If
        CheckEnabled()
    End Sub

    ''' <summary>
    ''' Same handling as Contacts, for the Documents item and its saved setting.
    ''' </summary>
    Private Sub chkDocuments_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDocuments.CheckedChanged
        If chkDocuments.Checked = True Then
            'Set proper images and steup  for inclusion in backup
            picDocumentsYes.Visible = True
            picDocumentsNo.Visible = False
            My.Settings.DoDocuments = True
        Else
            picDocumentsNo.Visible = True
            picDocumentsYes.Visible = False
            lblDocuments.Text = ""
            My.Settings.DoDocuments = False
        End If
        CheckEnabled()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Same handling as Contacts, for the Favorites item and its saved setting.
    ''' </summary>
    Private Sub chkFavorites_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFavorites.CheckedChanged
        If chkFavorites.Checked = True Then
            'Set proper images and steup  for inclusion in backup
            picFavoritesYes.Visible = True
            picFavoritesNo.Visible = False
            My.Settings.DoFavorites = True
        Else
            picFavoritesNo.Visible = True
            picFavoritesYes.Visible = False
            lblFavorites.Text = ""
            My.Settings.DoFavorites = False
        End If
        CheckEnabled()
    End Sub

    ''' <summary>
    ''' Same handling as Contacts, for the Music item and its saved setting.
    ''' </summary>
    Private Sub chkMusic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMusic.CheckedChanged
        If chkMusic.Checked = True Then
            'Set proper images and steup  for inclusion in backup
            picMusicYes.Visible = True
            picMusicNo.Visible = False
            My.Settings.DoMusic = True
        Else
            picMusicNo.Visible = True
            picMusicYes.Visible = False
            lblMusic.Text = ""
            My.Settings.DoMusic = False
        End If
        CheckEnabled()
    End Sub

    ''' <summary>
    ''' Same handling as Contacts, for the Pictures item and its saved setting.
    ''' </summary>
    Private Sub chkPictures_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPictures.CheckedChanged
        If chkPictures.Checked = True Then
            'Set proper images and steup  for inclusion in backup
            picPicturesYes.Visible = True
            picPicturesNo.Visible = False
            My.Settings.DoPictures = True
        Else
            picPicturesNo.Visible = True
            picPicturesYes.Visible = False
            lblPictures.Text = ""
            My.Settings.DoPictures = False
        End If
        CheckEnabled()
    End Sub

    Private Sub cmdScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScan.Click
        'Scan button
        Call DoScan()
    End Sub

    ''' <summary>
    ''' Any stored BackupDayFormatted other than 7 is treated as an existing schedule: it is
    ''' described and the user is asked before opening frmSchedule. With 7, the schedule window
    ''' opens straight away.
    ''' </summary>
    Private Sub cmdSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchedule.Click
        Dim FinalAnswer As Long = 0
        If My.Settings.BackupDayFormatted <> 7 Then
            ' MsgBox returns a MsgBoxResult, which is compared against Yes after being stored in a
            ' Long.
            FinalAnswer = MsgBox("Your backup is currently scheduled for " & My.Settings.BackupDay & " at " & My.Settings.BackupTime & " and is to be stored on the " & My.Settings.BackupDrive & " drive." & vbNewLine & vbNewLine & "Do you want to change the backup schedule?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Change Backup Schedule")
            If FinalAnswer = MsgBoxResult.Yes Then
                frmSchedule.ShowDialog(Me)
            End If
        Else
            'No backup schedule set, so just show screen
            frmSchedule.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' The flag is set True before the drive dialog opens. The backup runs only if it is still True
    ''' once frmDrives closes, so the dialog can call off the backup by clearing it.
    ''' </summary>
    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        'Bring up drive map screen
        Class1.bDoBackup = True
        frmDrives.ShowDialog(Me)
        'Data Compression and zip file creation    
        If Class1.bDoBackup = True Then
            DoFullBackup()
        End If
    End Sub

    ''' <summary>
    ''' The zip work runs on the UI thread, so these handlers pump messages to keep windows painting
    ''' and to let the cancel flag be set during long copies.
    ''' </summary>
    Private Sub zEvents_BuildingZipByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles zEvents.BuildingZipByteProgression
        Application.DoEvents()
    End Sub

    Private Sub zEvents_BuildingZipItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles zEvents.BuildingZipItemProgression
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Cancelling is cooperative: setting Class1.bCancelBackup has no effect until the next
    ''' byte-progress event, where this throw unwinds the copy into DoFullBackup's Catch block.
    ''' </summary>
    Private Sub zEvents_ByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles zEvents.ByteProgression
        If Class1.bCancelBackup = True Then
            Throw New CustomAbortException
        End If
        ' Percent covers all bytes of the current CopyFilesTo call. DoFullBackup resets the bar to
        ' 0 before each item, so the bar restarts for each item.
        frmProgress.pbMain.Value = e.AllFilesBytes.Percent
        Application.DoEvents()
    End Sub

    Private Sub zEvents_DiskRequired(ByVal sender As Object, ByVal e As Xceed.Zip.DiskRequiredEventArgs) Handles zEvents.DiskRequired
    End Sub

    Private Sub zEvents_GatheringZipContentByteProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles zEvents.GatheringZipContentByteProgression
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' A file that cannot be read or added is skipped and the copy continues. Such a file is
    ''' missing from the archive without any error being reported.
    ''' </summary>
    Private Sub zEvents_ItemException(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemExceptionEventArgs) Handles zEvents.ItemException
        'Ignore exceptions
        e.Action = ItemExceptionAction.Ignore
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A double-click on the tray icon brings the progress window back only while DoFullBackup's
    ''' "Backup in Progress" tray text is set. At other times it does nothing.
    ''' </summary>
    Private Sub niMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles niMain.DoubleClick
        Application.DoEvents()
        If niMain.Text = "CinchBack - Backup in Progress" Then
            frmProgress.Show()
            frmProgress.ShowInTaskbar = True
            frmProgress.Refresh()
            frmProgress.pbMain.Refresh()
            frmProgress.lblMain.Refresh()
            frmProgress.picMain.Refresh()
        End If
    End Sub

    Private Sub zEvents_ItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles zEvents.ItemProgression
        Application.DoEvents()
    End Sub

    Private Sub zEvents_ReadingZipItemProgression(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) Handles zEvents.ReadingZipItemProgression

    End Sub

    Private Sub zEvents_ScanningFolder(ByVal sender As Object, ByVal e As Xceed.FileSystem.ScanningFolderEventArgs) Handles zEvents.ScanningFolder
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Settings are written on every close, so tick changes saved in My.Settings by the
    ''' CheckedChanged handlers persist.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim cls As New Class1
        cls.WriteSettings()
    End Sub

    ''' <summary>
    ''' Setting the checkboxes from My.Settings fires their CheckedChanged handlers, and so
    ''' CheckEnabled. CreateMainDir must run before anything reads the per-user folder.
    ''' CheckItemFolders runs after the checkboxes are set, so it can untick items whose folders are
    ''' missing.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cls As Class1
        Dim UserName As String
        Dim strLastBkup As String
        'Do a second check to see if running multiple instances in this user's session
        If Array.FindAll(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName), Function(p) p.SessionId = Process.GetCurrentProcess.SessionId).Length > 1 Then
            'There is an instance of this program already running
            Application.Exit()
            ' Application.Exit returns to the caller, so the rest of the load is skipped
            ' explicitly. Exactly one other process with this name in the same session is enough
            ' to exit.
            Exit Sub
        End If
        cls = New Class1
        strLastBkup = ""

        'Get username and set label for proper user
        UserName = Environment.UserName
        ssLabel.Text = "Items included in the backup are for the currently logged in user:  [ " & UserName & " ]"

        'Set instruction label information
        lblHelp.Text = "Click 'Include this Item' to include that item in your backup.  To see how many files and the size of those included in your backup, select the 'Scan for Items' button." & vbNewLine & vbNewLine & "When you are ready to backup, select the 'Backup Now' button."

        chkContacts.Checked = My.Settings.DoContacts
        chkDocuments.Checked = My.Settings.DoDocuments
        chkFavorites.Checked = My.Settings.DoFavorites
        chkMusic.Checked = My.Settings.DoMusic
        chkPictures.Checked = My.Settings.DoPictures
        ' Called before the checks below, which read My.Settings.LastBackup.
        cls.ReadLastBackup()
        'Check/Create main cbac_<username> working folder for backups
        Call CreateMainDir()
        'Check for needed folders
        Call CheckItemFolders()
        ' An empty e-mail setting marks the copy as an evaluation copy. This same test also guards
        ' cmdRestore_Click.
        If My.Settings.Email = "" Then
            Me.Text = Me.Text & " - Evaluation Version"
            frmDemo.ShowDialog(Me)
        Else
            Me.Text = Me.Text & " - Licensed Version"
        End If
        'Display backup alert if backup last made more than 7 days ago
        strLastBkup = Mid(My.Settings.LastBackup, 14)
        ' Mid from character 14 skips the 13-character "Last Backup: " prefix and leaves the date
        ' text. If that text is empty or not a date, DateDiff throws and the empty Catch means no
        ' reminder is shown.
        Try
            ' DateDiff with "d" counts calendar-day boundaries, so the reminder appears from the
            ' eighth day after the last backup.
            If DateDiff("d", strLastBkup, Now) > 7 Then
                popW2.Message = "You have not performed a backup using CinchBack in more than " & DateDiff("d", strLastBkup, Now) & " days." & vbNewLine & vbNewLine & "We suggest you backup at least once a week to ensure your important files are safe in case of computer disaster such as hard drive failure or virus attack."
                popW2.Show()
            End If
        Catch
        End Try
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        ' Sends F1 to the focused window, so help opens through the form's normal F1 handling
        ' rather than a direct call.
        SendKeys.Send("{F1}")
    End Sub

    Private Sub cmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        'Restore button
        'Add in check to see if this is a Demo version or not, if not, don't let them use the program
        If My.Settings.Email = "" Then
            'Yep, show demo screen and return back
            frmDemo.ShowDialog(Me)
        Else
            ' Restore is offered only when the e-mail setting is filled in; otherwise the
            ' evaluation window is shown instead.
            frmRestore.ShowDialog(Me)
        End If
    End Sub

    Private Sub cmdMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMore.Click
        ' Opens the context menu just inside the top-left corner of the More button, 7 pixels in
        ' each direction.
        cmsMain.Show(cmdMore, New Point(7, 7))
    End Sub

    Private Sub miAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAbout.Click
        frmAbout.ShowDialog(Me)
    End Sub

    Private Sub niMain_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles niMain.MouseDoubleClick

    End Sub

    Private Sub miHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miHistory.Click
        frmHistory.ShowDialog(Me)
    End Sub

    Private Sub miAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAdd.Click
        frmAddFolders.ShowDialog(Me)
        'Check to see if anything changed, if so, rescan if already scanned once
        If Class1.bFoldersChanged Then
            ' A rescan happens only if frmAddFolders reports a change and a scan has already been
            ' shown, meaning the status is not "Idle".
            If sslabel2.Text <> "Idle" Then
                'Do a re-scan
                Call DoScan()
            End If
        End If
    End Sub

    Private Sub lblContacts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblContacts.Click

    End Sub

    Private Sub miWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miWeb.Click
        Process.Start("http://www.gardaria.com")
    End Sub
    Private Sub miAddSpecial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAddSpecial.Click
        frmSpecial.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Thrown only by zEvents_ByteProgression to cancel a backup. DoFullBackup reports it as a user
    ''' cancel instead of a drive error.
    ''' </summary>
    Friend Class CustomAbortException
        Inherits Exception
    End Class
End Class
