' Stand-in for the outside Xceed.FileSystem library, which no registry serves. It holds only the
' members that CinchBack and CBAuto call; the zip side is in Zip.vb.
Namespace FileSystem

    Public Enum ItemExceptionAction
        Abort
        Ignore
    End Enum

    Public Class ByteProgressionInfo
        Private ReadOnly processed As Long
        Private ReadOnly total As Long

        Friend Sub New(ByVal processed As Long, ByVal total As Long)
            Me.processed = processed
            Me.total = total
        End Sub

        ''' <summary>0 to 100 over all the bytes of one CopyFilesTo call.</summary>
        Public ReadOnly Property Percent As Integer
            Get
                If total <= 0 Then Return 100
                Return CInt(processed * 100 \ total)
            End Get
        End Property
    End Class

    Public Class ByteProgressionEventArgs
        Inherits EventArgs
        Friend Sub New(ByVal allFilesBytes As ByteProgressionInfo)
            Me.AllFilesBytes = allFilesBytes
        End Sub
        Public ReadOnly Property AllFilesBytes As ByteProgressionInfo
    End Class

    Public Class ItemProgressionEventArgs
        Inherits EventArgs
    End Class

    Public Class ScanningFolderEventArgs
        Inherits EventArgs
    End Class

    Public Class ItemExceptionEventArgs
        Inherits EventArgs
        ''' <summary>Abort, the default, stops the copy; Ignore skips the item.</summary>
        Public Property Action As ItemExceptionAction = ItemExceptionAction.Abort
    End Class

    Public Class DiskFile
        Public Sub New(ByVal fullName As String)
            Me.FullName = fullName.Replace("\"c, Path.DirectorySeparatorChar)
        End Sub

        Public ReadOnly Property FullName As String

        Public ReadOnly Property Exists As Boolean
            Get
                Return File.Exists(FullName)
            End Get
        End Property

        Public Sub Delete()
            File.Delete(FullName)
        End Sub
    End Class

    ''' <summary>A file found below a source folder, by its path relative to that folder.</summary>
    Friend Class SourceFile
        Friend ReadOnly Name As String
        Friend ReadOnly Size As Long
        Friend ReadOnly Open As Func(Of Stream)

        Friend Sub New(ByVal name As String, ByVal size As Long, ByVal open As Func(Of Stream))
            Me.Name = name
            Me.Size = size
            Me.Open = open
        End Sub
    End Class

    ''' <summary>Copies the bytes of one CopyFilesTo call and raises its events.</summary>
    Friend Class Copier
        Private ReadOnly events As Zip.ZipEvents
        Private ReadOnly sender As Object
        Private done As Long
        ' The file being copied, and how many of its bytes done counts.
        Private current As SourceFile
        Private currentDone As Long
        Friend Total As Long
        ''' <summary>What a handler threw, so that it reaches the caller as the InnerException.</summary>
        Friend HandlerException As Exception

        Friend Sub New(ByVal events As Zip.ZipEvents, ByVal sender As Object)
            Me.events = events
            Me.sender = sender
        End Sub

        Private Sub Raise(ByVal raiseIt As Action(Of Zip.ZipEvents))
            If events Is Nothing Then Return
            Try
                raiseIt(events)
            Catch ex As Exception
                HandlerException = ex
                Throw
            End Try
        End Sub

        Friend Sub Copy(ByVal file As SourceFile, ByVal source As Stream, ByVal target As Stream)
            ' A zip library may write a file again (stored where deflating did not shrink it): its
            ' bytes are counted once.
            If file Is current Then done -= currentDone Else current = file
            currentDone = 0
            Dim buffer(65535) As Byte
            Dim count As Integer = source.Read(buffer, 0, buffer.Length)
            Do While count > 0
                target.Write(buffer, 0, count)
                done += count
                currentDone += count
                Raise(Sub(z) z.OnByteProgression(sender, New ByteProgressionEventArgs(New ByteProgressionInfo(done, Total))))
                count = source.Read(buffer, 0, buffer.Length)
            Loop
            Raise(Sub(z) z.OnItemProgression(sender, New ItemProgressionEventArgs()))
        End Sub

        Friend Sub ScanningFolder()
            Raise(Sub(z) z.OnScanningFolder(sender, New ScanningFolderEventArgs()))
        End Sub

        ''' <summary>True where the handler chose to skip the item that failed.</summary>
        Friend Function Ignore() As Boolean
            Dim args As New ItemExceptionEventArgs()
            Raise(Sub(z) z.OnItemException(sender, args))
            Return args.Action = ItemExceptionAction.Ignore
        End Function
    End Class

    Public MustInherit Class AbstractFolder
        ''' <summary>Hands the files below this folder to useFiles while they can be opened.</summary>
        Friend MustOverride Sub ReadFiles(ByVal copier As Copier, ByVal recursive As Boolean, ByVal useFiles As Action(Of List(Of SourceFile)))

        Friend MustOverride Sub WriteFiles(ByVal files As List(Of SourceFile), ByVal copier As Copier, ByVal replaceExistingFiles As Boolean)

        ''' <summary>
        ''' Copies the files below this folder, with their relative paths, into destinationFolder.
        ''' Filters, where given, keep only the files of those names.
        ''' </summary>
        Public Sub CopyFilesTo(ByVal events As Zip.ZipEvents, ByVal userData As Object, ByVal destinationFolder As AbstractFolder, ByVal recursive As Boolean, ByVal replaceExistingFiles As Boolean, ByVal ParamArray filters() As String)
            Dim copier As New Copier(events, Me)
            Try
                ReadFiles(copier, recursive,
                    Sub(files)
                        If filters.Length > 0 Then
                            files = files.FindAll(Function(f) Array.Exists(filters, Function(n) String.Equals(n, Path.GetFileName(f.Name), StringComparison.OrdinalIgnoreCase)))
                        End If
                        For Each f In files
                            copier.Total += f.Size
                        Next
                        destinationFolder.WriteFiles(files, copier, replaceExistingFiles)
                    End Sub)
            Catch ex As Exception
                Throw New IOException("The files could not be copied.", If(copier.HandlerException, ex))
            End Try
        End Sub
    End Class

    Public Class DiskFolder
        Inherits AbstractFolder

        Private ReadOnly fullName As String

        Public Sub New(ByVal fullName As String)
            Me.fullName = fullName.Replace("\"c, Path.DirectorySeparatorChar)
        End Sub

        Friend Overrides Sub ReadFiles(ByVal copier As Copier, ByVal recursive As Boolean, ByVal useFiles As Action(Of List(Of SourceFile)))
            If Not Directory.Exists(fullName) Then Throw New DirectoryNotFoundException(fullName)
            Dim files As New List(Of SourceFile)
            AddFiles(New DirectoryInfo(fullName), "", copier, recursive, files)
            useFiles(files)
        End Sub

        Private Sub AddFiles(ByVal folder As DirectoryInfo, ByVal prefix As String, ByVal copier As Copier, ByVal recursive As Boolean, ByVal files As List(Of SourceFile))
            copier.ScanningFolder()
            Try
                For Each f In folder.GetFiles()
                    Try
                        f.OpenRead().Dispose()
                        Dim filePath As String = f.FullName
                        files.Add(New SourceFile(prefix & f.Name, f.Length, Function() File.OpenRead(filePath)))
                    Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                        If Not copier.Ignore() Then Throw
                    End Try
                Next
                If recursive Then
                    For Each d In folder.GetDirectories()
                        AddFiles(d, prefix & d.Name & "/", copier, recursive, files)
                    Next
                End If
            Catch ex As UnauthorizedAccessException
                If Not copier.Ignore() Then Throw
            End Try
        End Sub

        Friend Overrides Sub WriteFiles(ByVal files As List(Of SourceFile), ByVal copier As Copier, ByVal replaceExistingFiles As Boolean)
            Directory.CreateDirectory(fullName)
            For Each f In files
                Dim target As String = Path.Combine(fullName, f.Name.Replace("/"c, Path.DirectorySeparatorChar))
                If File.Exists(target) AndAlso Not replaceExistingFiles Then Continue For
                Directory.CreateDirectory(Path.GetDirectoryName(target))
                Using source As Stream = f.Open(), output As Stream = File.Create(target)
                    copier.Copy(f, source, output)
                End Using
            Next
        End Sub
    End Class

End Namespace
