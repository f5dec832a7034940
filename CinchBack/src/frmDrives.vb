' Lists the drives that are ready in lvDrives, with icon, volume label, type, free space and
' status, skipping CD/DVD drives. It preselects the first ready removable drive, or else the first
' row. GGDriveInfo runs on load and again on refresh, rebuilding the list each time. Select stores
' the chosen root path in Class1.sDrive and closes, asking for confirmation first when that path
' is C:\. Cancel, once confirmed, sets Class1.bDoBackup to False and closes.
Imports System.IO
Imports System.ComponentModel

Public Class frmDrives
    Public Sub GGDriveInfo()
        Dim Drive As DriveInfo
        Dim IconIndex As Integer = 0
        Dim RemovableReady As Boolean = False
        Dim LVI As ListViewItem
        Dim SpaceCnt As Long = 0
        Dim TypeText As String = ""
        Dim Bytes As String = ""
        Dim RemovableSelected As Boolean = False
        ' Clearing first keeps a refresh from adding duplicate rows.
        lvDrives.Items.Clear()
        For Each Drive In DriveInfo.GetDrives
            'Search for Which Icon to display.
            Select Case Drive.DriveType
                Case DriveType.CDRom ' 5
                    IconIndex = 1
                    TypeText = "CD/DVD Drive"
                Case DriveType.Fixed ' 3
                    IconIndex = 0
                    TypeText = "Local Hard Drive"
                Case DriveType.Network ' 4
                    IconIndex = 3
                    TypeText = "Network Drive"
                Case DriveType.Removable ' 2
                    IconIndex = 4
                    TypeText = "Removable Drive"
                    ' The flag is set only when this removable drive is ready, so the same
                    ' iteration always adds its row and selects it below.
                    If Drive.IsReady Then RemovableReady = True
                Case Else
                    IconIndex = 2
                    TypeText = "Unknown Device"
            End Select
            'Get Free Space
            If Drive.IsReady = True And Not IconIndex = 1 Then
                ' Only ready drives that are not CD/DVD get a row. The three trailing spaces in
                ' the name are removed by Trim before the name is compared or stored in
                ' cmdSelect_Click.
                LVI = Me.lvDrives.Items.Add(Drive.Name & "   ", IconIndex)
                LVI.SubItems.Add(Drive.VolumeLabel)
                LVI.SubItems.Add(TypeText)

                SpaceCnt = Drive.AvailableFreeSpace
                If SpaceCnt >= 1073741824 Then 'Over One Gig
                    ' For example, 1610612736 bytes is divided by 1024 three times, giving 1.5,
                    ' which is shown as "1.50 GB".
                    Bytes = Format(SpaceCnt / 1024 / 1024 / 1024, "#0.00") & " GB"

                ElseIf SpaceCnt >= 1048576 Then 'Over One Meg
                    Bytes = Format((SpaceCnt / 1024 / 1024), "#0.00") & " MB"
                ElseIf SpaceCnt >= 1024 Then 'Over One Kilo
                    Bytes = Format(SpaceCnt / 1024, "#0.00") & " KB"
                ElseIf SpaceCnt < 1024 Then 'Less than 1 Kilo -- I did this this way so I could see the 800 Byte value
                    ' Below 1024 the count is shown as a whole number of bytes, with no unit
                    ' conversion.
                    Bytes = Fix(SpaceCnt) & " Bytes"
                End If


                'Get Status
                LVI.SubItems.Add(Bytes)
                LVI.SubItems.Add("Ready")
                'Select the First Removable Option
                If RemovableReady Then
                    LVI.Selected() = True
                    ' Clearing the flag means only the first ready removable drive is preselected.
                    RemovableReady = False
                    RemovableSelected = True
                End If
            End If

        Next
        'Always Select the First Item in the Listview
        If lvDrives.Items.Count > 0 Then
            cmdSelect.Enabled = True
            ' Row 0 is selected only when no removable drive was preselected during the loop.
            If RemovableReady = False And RemovableSelected = False Then lvDrives.Items(0).Selected() = True
        Else
            ' With no usable drive, Select stays disabled, so only Cancel or Refresh can move on.
            cmdSelect.Enabled = False

            MsgBox("Unable to find any drives to store your backup on.", MsgBoxStyle.Exclamation, "No Drives Found")
        End If

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvDrives.SelectedIndexChanged

    End Sub

    Private Sub frmDrives_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focusing the list lets the keyboard change the selection as soon as the form is shown.
        lvDrives.Focus()
    End Sub
    Private Sub frmDrives_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        Help.ShowHelp(Me, "CinchBack.chm", "driveselection.htm")
    End Sub

    Private Sub frmDrives_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        GGDriveInfo()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim Msg As Integer = 0
        Msg = MsgBox("Are you sure you want to cancel the backup operation?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Cancel Backup")
        If Msg = vbYes Then
            ' The flag is cleared only after the user answers Yes; answering No leaves the form
            ' open.
            Class1.bDoBackup = False
            Me.Close()
        End If
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Dim msg As String = "You have selected the main local hard drive on your system to store your backup on.  If your hard drive fails, you will lose your stored backup, along with all of your data if you choose to store the backup there." & vbNewLine & vbNewLine & _
        "As well, if you are using Windows Vista and have User Accounts turned on, you will not even be able to backup to the main hard drive due to write restrictions." & vbNewLine & vbNewLine & "Continue with chosen backup drive?"
        Dim Msg1 As Integer
        ' Without a selection nothing is stored and the form stays open.
        If lvDrives.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' The exact trimmed text "C:\" is the only drive that triggers this warning; choosing
        ' Cancel leaves Class1.sDrive unchanged and the form open.
        If Trim(lvDrives.SelectedItems(0).Text) = "C:\" Then
            Msg1 = MsgBox(msg, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel, "Chosen Backup Drive")
            If Msg1 = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        ' The stored value is the trimmed drive root, such as "E:\".
        Class1.sDrive = Trim(lvDrives.SelectedItems(0).Text)
        Me.Close()
    End Sub


    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Rebuilding also reruns the preselection and, if no drives are found, shows the warning
        ' message again.
        GGDriveInfo()
        lvDrives.Focus()
    End Sub
End Class
