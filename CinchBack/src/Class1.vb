Imports CinchBack.Class1.FileSearch
Imports System.IO

Public Class Class1
    Public Class FileSearch
        Private Const DefaultFileMask As String = "*.*"
        Private Const DefaultDirectoryMask As String = "*"

        Public Property InitialDirectory() As IO.DirectoryInfo
        Public Property DirectoryMask() As String
        Public Property FileMask() As String

        Private _Directories As New ArrayList
        Public ReadOnly Property Directories() As ArrayList
            Get
                Return _Directories
            End Get
        End Property

        Private _Files As New ArrayList
        Public ReadOnly Property Files() As ArrayList
            Get
                Return _Files
            End Get
        End Property

        Public Sub New()
            ' Default constructor... does nothing.
        End Sub

        Public Sub New(ByVal BaseDirectory As String, Optional ByVal FileMask As String = DefaultFileMask, Optional ByVal DirectoryMask As String = DefaultDirectoryMask)
            MyClass.New(New IO.DirectoryInfo(BaseDirectory), FileMask, DirectoryMask)
        End Sub

        Public Sub New(ByVal BaseDirectory As IO.DirectoryInfo, Optional ByVal FileMask As String = DefaultFileMask, Optional ByVal DirectoryMask As String = DefaultDirectoryMask)
            InitialDirectory = BaseDirectory
            Me.FileMask = FileMask
            Me.DirectoryMask = DirectoryMask
        End Sub

        Public Sub Search(Optional ByVal BaseDirectory As IO.DirectoryInfo = Nothing, Optional ByVal FileMask As String = Nothing, Optional ByVal DirectoryMask As String = Nothing)
            If Not IsNothing(BaseDirectory) Then InitialDirectory = BaseDirectory

            ' Omitted masks keep the values given to the constructor, or else fall back to the
            ' defaults.
            If IsNothing(FileMask) Then
                If IsNothing(Me.FileMask) Then Me.FileMask = DefaultFileMask
            Else
                Me.FileMask = FileMask
            End If

            If IsNothing(DirectoryMask) Then
                If IsNothing(Me.DirectoryMask) Then Me.DirectoryMask = DefaultDirectoryMask
            Else
                Me.DirectoryMask = DirectoryMask
            End If

            ' Results are added to the Files and Directories lists that already exist and are
            ' never cleared, so repeated searches accumulate entries.
            DoSearch(Me.InitialDirectory)
        End Sub

        Private Sub DoSearch(ByVal BaseDirectory As IO.DirectoryInfo)
            Dim Dirs() As IO.DirectoryInfo

            ' A folder that is gone, such as one on a drive that was taken away, holds nothing.
            If Not BaseDirectory.Exists Then Exit Sub
            ' We write this inside a try statement in case the app
            ' doesn't have access to recurse into the base directory...
            Try
                ' A denied file listing is caught on its own, so the subfolders are still
                ' searched.
                Me.Files.AddRange(BaseDirectory.GetFiles(_FileMask))
            Catch uaex As UnauthorizedAccessException
                ' do nothing with the files if we get the above error...
            End Try

            ' Each recursive call has its own Try. A denied folder skips only its own subtree,
            ' while its siblings are still searched. Other exceptions propagate to the caller.
            Try
                ' Get all the directories for the BaseDirectory.
                Dirs = BaseDirectory.GetDirectories(Me.DirectoryMask)

                ' Add the found directories to the class directory listing.
                Me.Directories.AddRange(Dirs)

                ' Recurse through the base directory if we need to.
                Dim Dir As IO.DirectoryInfo
                For Each Dir In Dirs
                    DoSearch(Dir)
                Next
            Catch uaex As UnauthorizedAccessException
                ' Ignore and continue on...
            End Try
        End Sub
    End Class

    Public Shared sArchiveUserName As String = ""
    Public Shared bRestoreDefaultUser As Boolean = True
    Public Shared bFoldersChanged As Boolean = False
    Public Shared bCancelBackup As Boolean = False
    Public Shared bDoBackup As Boolean = True
    Public Shared sDrive As String = ""

    Public Sub WriteEvent(ByVal sEvent As String, ByVal iCode As Integer)
        Dim strCurrentPath As String = Application.StartupPath & "\" & Environment.UserName & "\"

        ' AppendText creates the file if it is missing. Each event adds three lines (code,
        ' timestamp, text), so readers must take the entries in groups of three.
        Dim objWriter As IO.StreamWriter = File.AppendText(strCurrentPath & Environment.UserName & "-History.dat")
        objWriter.WriteLine(iCode)
        objWriter.WriteLine(Now())
        objWriter.WriteLine(sEvent)
        objWriter.Close()
    End Sub

    Public Sub WriteSettings()
        Dim strCurrentPath As String = Application.StartupPath & "\" & Environment.UserName & "\"

        Try
            If (File.Exists(strCurrentPath & Environment.UserName & ".dat")) = True Then
                Try
                    ' The old file is deleted before rewriting. If the delete fails, the user is
                    ' warned and nothing is written, so the old settings stay in place.
                    File.Delete(strCurrentPath & Environment.UserName & ".dat")
                Catch
                    MsgBox("An error was encountered trying to reset the settings file for CinchBack.  Ensure you are logged in with the proper permissions in Windows while running the program." & vbCrLf & vbCrLf & "Scheduled backups and other options in CinchBack will not work properly without settings being reset and saved.", MsgBoxStyle.Critical, "Error")
                    Exit Sub
                End Try
            Else
            End If

            ' Any failure from here on is reported by the outer Catch.
            Dim objWriter2 As New StreamWriter(strCurrentPath & Environment.UserName & ".dat")
            ' The line order here is the file format that ReadLastBackup depends on: LastBackup
            ' must stay the ninth line.
            objWriter2.WriteLine(My.Settings.BackupDayFormatted)
            objWriter2.WriteLine(My.Settings.BackupTimeFormatted)
            objWriter2.WriteLine(My.Settings.BackupDrive)
            objWriter2.WriteLine(My.Settings.DoContacts)
            objWriter2.WriteLine(My.Settings.DoDocuments)
            objWriter2.WriteLine(My.Settings.DoFavorites)
            objWriter2.WriteLine(My.Settings.DoMusic)
            objWriter2.WriteLine(My.Settings.DoPictures)
            objWriter2.WriteLine(My.Settings.LastBackup)
            objWriter2.WriteLine(My.Settings.BackupTime)
            objWriter2.Close()
        Catch
            MsgBox("An error was encountered trying to save the settings file for CinchBack.  Ensure you are logged in with the proper permissions in Windows while running the program." & vbCrLf & vbCrLf & "Scheduled backups and other options in CinchBack will not work properly without settings being saved.", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Public Sub ReadLastBackup()
        Dim strCurrentPath As String = Application.StartupPath & "\" & Environment.UserName & "\"

        Dim strReadLineTemp As String = ""

        If (File.Exists(strCurrentPath & Environment.UserName & ".dat")) = True Then
            ' If the file has fewer than nine lines, ReadLine returns Nothing and LastBackup is
            ' set to Nothing.
            Dim objReader As IO.StreamReader = New StreamReader(strCurrentPath & Environment.UserName & ".dat")
            strReadLineTemp = objReader.ReadLine()
            strReadLineTemp = objReader.ReadLine()
            strReadLineTemp = objReader.ReadLine()
            strReadLineTemp = objReader.ReadLine()
            strReadLineTemp = objReader.ReadLine()
            strReadLineTemp = objReader.ReadLine()
            strReadLineTemp = objReader.ReadLine()
            strReadLineTemp = objReader.ReadLine()
            ' The ninth line of the settings file is read as LastBackup. This relies on
            ' WriteSettings writing exactly eight lines before LastBackup, so both methods must
            ' change together.
            My.Settings.LastBackup = objReader.ReadLine()
            frmMain.lblLastBackup.Text = My.Settings.LastBackup
            objReader.Close()
        End If
    End Sub

    ' +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Function GetFolderSize(ByVal DirPath As String) As Long
        'Passing the desired Directory String as a
        'parameter, this function will return its total size in Bytes
        Dim tmpSize As Long
        Dim fle As IO.FileInfo
        Dim Dir As IO.DirectoryInfo
        Dim di As New IO.DirectoryInfo(DirPath)
        'should try and read all files in any Directory in the passed
        'Directory.  If No Access is available for a particular folder
        'then an Exception Error will Result.  Catch and KEEP IT MOVIN' ;o)
        'NOTE:  empty catches are usually ugly, but in this case acceptable..
        Try
            'add up sizes of all files in the current folder
            For Each fle In di.GetFiles()
                tmpSize += fle.Length
            Next fle
            'add up sizes of the files in this folder's subfolder recursively
            For Each Dir In di.GetDirectories()
                tmpSize += GetFolderSize(Dir.FullName)
            Next Dir
        Catch ex As Exception
            'Just Keep Movin'
        End Try
        Return tmpSize
    End Function
    ' +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
End Class
