Imports System.ComponentModel
Imports System.IO
''' <summary>
''' Keeps a per-user list of extra backup folders in a list view. Load reads each line of the file
''' &lt;startup path&gt;\&lt;user name&gt;\&lt;user name&gt;-Folders.dat into lvFolders. The Add and
''' Delete buttons edit that list, and FormClosing rewrites the file from whatever items remain.
''' bFoldersChanged is declared elsewhere; it is set False after loading and True on each add or
''' delete. Entries are stored with a trailing backslash so that the duplicate check compares like
''' with like.
''' </summary>
Public Class frmAddFolders
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim bOK As Boolean = True
        Dim lvitem As ListViewItem
        Dim sFolder As String = ""
        Dim sFolderName As String = ""
        Dim sChar As String = ""
        Dim sParent As String = ""
        Dim sSubFolder As String = ""
        Dim iIndex As Integer
        fbd1.RootFolder = Environment.SpecialFolder.MyComputer
        fbd1.Description = "Select a folder to add to your list of folders to backup:"
        fbd1.ShowDialog()
        If fbd1.SelectedPath <> "" Then
            ' Takes the last character so a trailing backslash is added only when missing. For
            ' example, "C:\" stays "C:\", while "C:\Data" becomes "C:\Data\".
            sChar = Mid(fbd1.SelectedPath, fbd1.SelectedPath.Length, 1)
            If sChar = "\" Then
                sFolderName = fbd1.SelectedPath
            Else : sFolderName = fbd1.SelectedPath & "\"
            End If
            ' The duplicate test is an exact text match against the stored entries, which all end
            ' in a backslash.
            For iIndex = 0 To lvFolders.Items.Count - 1
                If lvFolders.Items.Item(iIndex).Text = sFolderName Then
                    bOK = False
                    MsgBox("That folder is already in the list of folders to be included in your backup.", MsgBoxStyle.Information, vbNullString)
                    Exit For
                End If
            Next
            ' A leading backslash marks a UNC path such as "\\server\share\", which has no drive
            ' letter.
            If Mid(sFolderName, 1, 1) = "\" Then
                MsgBox("Networked folders cannot be added to a CinchBack backup.  Only folders with drive letters can be included.", MsgBoxStyle.Information, vbNullString)
                bOK = False
            End If
            If bOK = True Then
                ' Don't allow adding the contacts, personal, favorites or media folders:'
                sParent = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                sParent = Mid(sParent, 1, Len(sParent) - 7) & "Contacts"
                ' These checks use the raw SelectedPath, without the added backslash, to match the
                ' form that GetFolderPath returns.
                If fbd1.SelectedPath = sParent Then
                    bOK = False
                ElseIf fbd1.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) Then
                    bOK = False
                ElseIf fbd1.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.Favorites) Then
                    bOK = False
                ElseIf fbd1.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) Then
                    bOK = False
                ElseIf fbd1.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures) Then
                    bOK = False
                End If
                If bOK = False Then
                    MsgBox("The folder you are trying to add can be added from the main Backup Centre.", MsgBoxStyle.Information, vbNullString)
                End If
                If bOK = True Then
                    ' Image index 0 gives every entry the same icon. The new item is then selected
                    ' and Delete is enabled, since the list is no longer empty.
                    lvitem = lvFolders.Items.Add(sFolderName, 0)
                    lvFolders.Items.Item(lvFolders.Items.Count - 1).Selected = True
                    cmdDelete.Enabled = True
                    bFoldersChanged = True
                End If
            End If
        End If
        fbd1.SelectedPath = ""
        lvFolders.Focus()

    End Sub

    Private Sub fbd1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles fbd1.Disposed

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmAddFolders_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        lvFolders.Focus()
    End Sub

    Private Sub frmAddFolders_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Save the Folders to the datafile:'
        Dim iIndex As Integer
        Dim DataFile As IO.StreamWriter
        Dim sExecutionPath As String
        ' Files live in a subfolder named after the Windows user, so each user keeps a separate
        ' list.
        sExecutionPath = Application.StartupPath & "\" & Environment.UserName & "\"
        If IO.File.Exists(sExecutionPath & Environment.UserName & "-Folders.dat") Then
            ' The old file is deleted first. If deletion fails, the handler exits without writing,
            ' so nothing is saved and the form still closes.
            Try
                IO.File.Delete(sExecutionPath & Environment.UserName & "-Folders.dat")
            Catch
                MsgBox("An error was encountered trying to reset the folders file for CinchBack.  Ensure you are logged in with the proper permissions in Windows while running the program." & vbCrLf & vbCrLf & "Additional folders for your backup were not saved.", MsgBoxStyle.Critical, "Error")
                Exit Sub
            Finally

            End Try
        Else
            ' File doesn't exist:'
        End If
        ' Writes one folder per line in list order, which is the format Load reads back. The
        ' per-user folder must already exist for the StreamWriter to open the file.
        DataFile = New StreamWriter(sExecutionPath & Environment.UserName & "-Folders.dat")
        For iIndex = 0 To lvFolders.Items.Count - 1
            DataFile.WriteLine(lvFolders.Items.Item(iIndex).Text)
        Next
        DataFile.Close()

    End Sub

    Private Sub frmAddFolders_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The help file name is relative, so it is resolved by Help.ShowHelp, not against the
        ' startup path.
        Help.ShowHelp(Me, "CinchBack.chm", "AddFolders.htm")
    End Sub

    Private Sub frmAddFolders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load the list of folders:'
        Dim lvitem As ListViewItem
        Dim sExecutionPath As String
        Dim sLine As String = ""
        sExecutionPath = Application.StartupPath & "\" & Environment.UserName & "\"
        ' The list is cleared first so reloading never duplicates entries. A missing file simply
        ' leaves the list empty.
        lvFolders.Items.Clear()
        If File.Exists(sExecutionPath & Environment.UserName & "-Folders.dat") Then
            Dim DataFile As StreamReader
            DataFile = New StreamReader(sExecutionPath & Environment.UserName & "-Folders.dat")
            ' Peek returns -1 at end of file, so every line, including blank ones, becomes an
            ' item.
            While DataFile.Peek <> -1
                sLine = DataFile.ReadLine
                lvitem = lvFolders.Items.Add(sLine, 0)
            End While
            DataFile.Close()
        End If

        If lvFolders.Items.Count > 0 Then
            lvFolders.Items.Item(0).Selected = True
            cmdDelete.Enabled = True
        Else
            cmdDelete.Enabled = False
        End If
        ' Reset after loading, because filling the list from the file is not a user change.
        bFoldersChanged = False

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim lvitem As ListViewItem
        ' Every selected item is removed, and the flag is set once per removal.
        For Each lvitem In lvFolders.SelectedItems
            lvitem.Remove()
            bFoldersChanged = True
        Next
        ' If no items exist, disable the delete button'
        If lvFolders.Items.Count = 0 Then
            cmdDelete.Enabled = False
        Else
            ' If at least one exists, select the first one:'
            lvFolders.Items.Item(0).Selected = True
        End If
        ' Focus returns to the list so the selection stays visible.
        lvFolders.Focus()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
