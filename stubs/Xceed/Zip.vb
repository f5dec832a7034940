' Stand-in for the outside Xceed.Zip library, which no registry serves. It holds only the members
' that CinchBack and CBAuto call and hands the zip work (WinZip AES included) on to DotNetZip.
Imports Xceed.FileSystem
Imports DotNetZip = Ionic.Zip

Namespace Zip

    Public Enum EncryptionMethod
        WinZipAes
    End Enum

    ''' <summary>Holds the key of the outside library; this stand-in checks no key of its own.</summary>
    Public Class Licenser
        Public Shared Property LicenseKey As String = ""
    End Class

    Public Class DiskRequiredEventArgs
        Inherits EventArgs
    End Class

    Public Class ZipEvents
        ''' <summary>
        ''' BuildingZipByteProgression, BuildingZipItemProgression, DiskRequired,
        ''' GatheringZipContentByteProgression and ReadingZipItemProgression can take handlers, but
        ''' this stub never raises them: ZipEvents has raisers for only the other four events, and
        ''' the copier calls only those. Xceed.Zip raises these five as it builds, gathers, reads
        ''' and spans zip files.
        ''' </summary>
        Public Event BuildingZipByteProgression(ByVal sender As Object, ByVal e As ByteProgressionEventArgs)
        Public Event BuildingZipItemProgression(ByVal sender As Object, ByVal e As ItemProgressionEventArgs)
        Public Event ByteProgression(ByVal sender As Object, ByVal e As ByteProgressionEventArgs)
        Public Event DiskRequired(ByVal sender As Object, ByVal e As DiskRequiredEventArgs)
        Public Event GatheringZipContentByteProgression(ByVal sender As Object, ByVal e As ByteProgressionEventArgs)
        Public Event ItemException(ByVal sender As Object, ByVal e As ItemExceptionEventArgs)
        Public Event ItemProgression(ByVal sender As Object, ByVal e As ItemProgressionEventArgs)
        Public Event ReadingZipItemProgression(ByVal sender As Object, ByVal e As ItemProgressionEventArgs)
        Public Event ScanningFolder(ByVal sender As Object, ByVal e As ScanningFolderEventArgs)

        Friend Sub OnByteProgression(ByVal sender As Object, ByVal e As ByteProgressionEventArgs)
            RaiseEvent ByteProgression(sender, e)
        End Sub

        Friend Sub OnItemException(ByVal sender As Object, ByVal e As ItemExceptionEventArgs)
            RaiseEvent ItemException(sender, e)
        End Sub

        Friend Sub OnItemProgression(ByVal sender As Object, ByVal e As ItemProgressionEventArgs)
            RaiseEvent ItemProgression(sender, e)
        End Sub

        Friend Sub OnScanningFolder(ByVal sender As Object, ByVal e As ScanningFolderEventArgs)
            RaiseEvent ScanningFolder(sender, e)
        End Sub
    End Class

    ''' <summary>
    ''' A folder inside a zip file. Every ZippedFolder on a file belongs to the ZipArchive made last
    ''' on that file (or to a new one), whose defaults apply to what is written and read.
    ''' </summary>
    Public Class ZippedFolder
        Inherits AbstractFolder

        Private Shared ReadOnly archives As New Dictionary(Of String, ZipArchive)
        Private ReadOnly zipFileName As String
        Private ReadOnly folderPath As String
        Private ReadOnly archive As ZipArchive

        Public Sub New(ByVal zipFile As DiskFile, ByVal folderName As String)
            zipFileName = Path.GetFullPath(zipFile.FullName)
            ' Both separators are taken inside the archive, and a leading one is ignored.
            folderPath = folderName.Replace("\"c, "/"c).Trim("/"c)
            SyncLock archives
                If TypeOf Me Is ZipArchive Then
                    archives(zipFileName) = DirectCast(Me, ZipArchive)
                ElseIf Not archives.ContainsKey(zipFileName) Then
                    archives(zipFileName) = New ZipArchive(zipFile)
                End If
                archive = archives(zipFileName)
            End SyncLock
        End Sub

        Public ReadOnly Property RootFolder As AbstractFolder
            Get
                Return archive
            End Get
        End Property

        Private Function EntryName(ByVal relativeName As String) As String
            If folderPath = "" Then Return relativeName
            Return folderPath & "/" & relativeName
        End Function

        Friend Overrides Sub ReadFiles(ByVal copier As Copier, ByVal recursive As Boolean, ByVal useFiles As Action(Of List(Of SourceFile)))
            Dim password As String = archive.DefaultDecryptionPassword
            Using zip As DotNetZip.ZipFile = DotNetZip.ZipFile.Read(zipFileName)
                Dim prefix As String = EntryName("")
                Dim found As Boolean = prefix = ""
                Dim files As New List(Of SourceFile)
                For Each entry As DotNetZip.ZipEntry In zip.Entries
                    Dim name As String = entry.FileName.TrimEnd("/"c)
                    If Not (name & "/").StartsWith(prefix, StringComparison.OrdinalIgnoreCase) Then Continue For
                    found = True
                    If entry.IsDirectory OrElse name.Length <= prefix.Length Then Continue For
                    Dim relativeName As String = name.Substring(prefix.Length)
                    If Not recursive AndAlso relativeName.Contains("/") Then Continue For
                    Dim source As DotNetZip.ZipEntry = entry
                    files.Add(New SourceFile(relativeName, entry.UncompressedSize,
                        Function() If(String.IsNullOrEmpty(password), source.OpenReader(), source.OpenReader(password))))
                Next
                If Not found Then Throw New DirectoryNotFoundException(folderPath & " is not in " & zipFileName)
                useFiles(files)
            End Using
        End Sub

        Friend Overrides Sub WriteFiles(ByVal files As List(Of SourceFile), ByVal copier As Copier, ByVal replaceExistingFiles As Boolean)
            Using zip As DotNetZip.ZipFile = If(File.Exists(zipFileName), DotNetZip.ZipFile.Read(zipFileName), New DotNetZip.ZipFile(zipFileName))
                If folderPath <> "" AndAlso Not zip.ContainsEntry(folderPath & "/") Then zip.AddDirectoryByName(folderPath)
                For Each f In files
                    Dim name As String = EntryName(f.Name)
                    If zip.ContainsEntry(name) Then
                        If Not replaceExistingFiles Then Continue For
                        zip.RemoveEntry(name)
                    End If
                    Dim source As SourceFile = f
                    Dim entry As DotNetZip.ZipEntry = zip.AddEntry(name,
                        Sub(entryName As String, output As Stream)
                            Using input As Stream = source.Open()
                                copier.Copy(source, input, output)
                            End Using
                        End Sub)
                    If Not String.IsNullOrEmpty(archive.DefaultEncryptionPassword) Then
                        entry.Password = archive.DefaultEncryptionPassword
                        entry.Encryption = If(archive.DefaultEncryptionStrength = 128, DotNetZip.EncryptionAlgorithm.WinZipAes128, DotNetZip.EncryptionAlgorithm.WinZipAes256)
                    End If
                Next
                zip.Save()
            End Using
        End Sub
    End Class

    ''' <summary>The root folder of a zip file, holding the archive's encryption defaults.</summary>
    Public Class ZipArchive
        Inherits ZippedFolder

        Public Sub New(ByVal zipFile As DiskFile)
            MyBase.New(zipFile, "")
        End Sub

        Public Property DefaultEncryptionPassword As String = ""
        Public Property DefaultEncryptionMethod As EncryptionMethod = EncryptionMethod.WinZipAes
        Public Property DefaultEncryptionStrength As Integer = 256
        Public Property DefaultDecryptionPassword As String = ""
    End Class

End Namespace
