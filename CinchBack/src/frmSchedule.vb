' Lets the user choose a weekly backup day, a half-hour time slot and a destination drive, or turn
' scheduling off, and saves the choice in My.Settings. GGDriveInfo fills the drive list and
' reselects the saved drive. DoLabel rebuilds the summary sentence whenever the day, time or drive
' selection changes. On load the saved combo indices are restored, and a day index of 7 marks the
' off state. Both the Select button and the off checkbox pass the settings to a Class1 instance's
' WriteSettings and then close the form.
Imports System.ComponentModel

Public Class frmSchedule

#Region "Functions and Subs"
	''' <summary>
	''' Label that tells about the backup
	''' </summary>
	''' <remarks></remarks>
	Private Sub DoLabel()

		' The summary is rewritten only when a drive is selected. Otherwise the label keeps
		' whatever text it had, so combo changes made while nothing is selected leave it
		' untouched.
		If lvDrives.Items.Count > 0 Then
			If lvDrives.SelectedItems.Count > 0 Then
				lblBackup.Text = "The backup would be performed " & cbDay.SelectedItem & " at " & cbTime.SelectedItem & " and would be stored on the " & Trim(lvDrives.SelectedItems(0).Text) & " drive."

			End If
		End If

	End Sub
	''' <summary>
	''' Rebuilds the drive list from the system's drives and picks the selected row. The saved
	''' BackupDrive wins if it is listed, then any selection made while listing, then the first row.
	''' Select is enabled only when at least one drive is listed.
	''' </summary>
	Public Sub GGDriveInfo()

		Dim newDriveItem As ListViewItem
		Dim imgIndex As Integer = 0
		Dim driveSelected As Boolean = False
		Dim driveType As String = ""
		Dim freeSpace As Long = 0
		Dim availSpace As String = ""

		lvDrives.Items.Clear()

		For Each drive As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()

			' imgIndex picks the row's icon from the list view's image list, and driveType fills
			' the type column.
			Select Case drive.DriveType

				Case System.IO.DriveType.CDRom
					imgIndex = 1
					driveType = "CD/DVD Drive"

				Case System.IO.DriveType.Fixed
					imgIndex = 0
					driveType = "Local Hard Drive"

				Case System.IO.DriveType.Network
					imgIndex = 3
					driveType = "Network Drive"

				Case System.IO.DriveType.Removable
					imgIndex = 4
					driveType = "Removable Drive"
					If drive.IsReady Then
						driveSelected = True
					End If

				Case Else
					imgIndex = 2
					driveType = "Unknown Device"

			End Select

			' CD/DVD drives and drives that are not ready are never listed.
			If drive.IsReady And drive.DriveType <> System.IO.DriveType.CDRom Then
				' Three trailing spaces are appended to the drive name. Code that reads the name
				' trims them, and the saved-drive lookup below adds them back so it can match.
				newDriveItem = Me.lvDrives.Items.Add(drive.Name & "   ", imgIndex)
				newDriveItem.SubItems.Add(drive.VolumeLabel)
				newDriveItem.SubItems.Add(driveType)
				freeSpace = drive.AvailableFreeSpace

				' Free space is shown in the largest unit it reaches, with two decimals. For
				' example, 1610612736 bytes is 1.5 GB and shows as "1.50 GB", 1536 shows as "1.50
				' KB", and 500 shows as "500 Bytes".
				If freeSpace >= 1073741824 Then
					availSpace = Format((freeSpace / 1024) / 1024 / 1024, "#0.00") & " GB"
				ElseIf freeSpace >= 1048576 Then
					availSpace = Format((freeSpace / 1024) / 1024, "#0.00") & " MB"
				ElseIf freeSpace >= 1024 Then
					availSpace = Format(freeSpace / 1024, "#0.00") & " KB"
				ElseIf freeSpace < 1024 Then
					availSpace = Fix(freeSpace) & " Bytes"
				End If

				newDriveItem.SubItems.Add(availSpace)
				' The status column is always "Ready" because only ready drives reach this branch.
				newDriveItem.SubItems.Add("Ready")
				If driveSelected = True Then
					newDriveItem.Selected = True

				End If

			End If

		Next

		If lvDrives.Items.Count > 0 Then
			cmdSelect.Enabled = True

			Try
				' The saved drive is found by its name, padded as the rows are. A drive that is
				' not listed finds nothing, the throw is swallowed, and the earlier selection stays.
				lvDrives.FindItemWithText(My.Settings.BackupDrive & "   ", False, 0).Selected = True
				driveSelected = True
			Catch ex As Exception
			End Try

			' Falls back to the first row when neither a ready removable drive nor the saved drive
			' was selected.
			If Not driveSelected Then
				lvDrives.Items(0).Selected = True
			End If

		Else
			' With no drives listed, Select stays disabled, so no schedule can be saved.
			cmdSelect.Enabled = False
			MsgBox("Unable to find any drives to store your backup on.", MsgBoxStyle.Exclamation, "No Drives Found")
		End If

	End Sub

#End Region

#Region "Form Events"

	Private Sub frmSchedule_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		' Focus goes to the drive list each time the form becomes active.
		lvDrives.Focus()
	End Sub

	Private Sub frmSchedule_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked

		' Opens the schedule topic of the program's compiled help file.
		Help.ShowHelp(Me, "CinchBack.chm", "schedule.htm")

	End Sub

	Private Sub frmSchedule_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

		' The drive list is filled before the combo indices are set. That way, the label updates
		' those assignments trigger can find a selected drive.
		GGDriveInfo()

		' Index 7 is the stored off state. The extra "None" items give the day combo an index 7
		' and give the time combo an index 48, after its 48 half-hour slots, so the saved indices
		' can be selected.
		If My.Settings.BackupDayIndex = 7 Then

			cbDay.Items.Add("None")
			cbTime.Items.Add("None")

		End If

		cbDay.SelectedIndex = My.Settings.BackupDayIndex

		cbTime.SelectedIndex = My.Settings.BackupTimeIndex

		If cbDay.SelectedIndex = 7 Then

			' In the off state every scheduling control is disabled and the checkbox is shown
			' checked until the user unchecks it.
			cbDay.Enabled = False
			cbTime.Enabled = False
			chkNo.Checked = True
			lvDrives.HideSelection = True
			lvDrives.Enabled = False
			cmdSelect.Enabled = False
			lblBackup.Text = ""
			picClock.Visible = False
			cmdRefresh.Enabled = False

		Else
			DoLabel()

		End If

	End Sub

	Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
		' Rescans the drives and then refreshes the summary, because the selected row may have
		' changed.
		GGDriveInfo()
		lvDrives.Focus()
		DoLabel()
	End Sub

	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub cbDay_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDay.SelectedIndexChanged
		DoLabel()
	End Sub

	Private Sub cbTime_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTime.SelectedIndexChanged
		DoLabel()
	End Sub

	Private Sub lvDrives_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDrives.SelectedIndexChanged
		DoLabel()

	End Sub

	Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click

		Dim cls As New Class1
		' With no drive selected, Select does nothing and the form stays open.
		If lvDrives.SelectedItems.Count = 0 Then Exit Sub
		' Both the displayed texts and the combo indices are saved. The indices are what
		' frmSchedule_Load reads back to restore the form.
		My.Settings.BackupDay = cbDay.SelectedItem
		My.Settings.BackupDrive = Trim(lvDrives.SelectedItems(0).Text)
		My.Settings.BackupTime = CStr(cbTime.SelectedItem)

		My.Settings.BackupDayIndex = cbDay.SelectedIndex
		My.Settings.BackupTimeIndex = cbTime.SelectedIndex


		' The day is also stored as a number from 0 for Sunday to 6 for Saturday, the same order
		' as DayOfWeek. 7 is used by chkNo_Click for the off state. A day that matches no case
		' leaves the previous number in place.
		Select Case cbDay.SelectedItem

			Case "Every Sunday"
				My.Settings.BackupDayFormatted = 0
			Case "Every Monday"
				My.Settings.BackupDayFormatted = 1
			Case "Every Tuesday"
				My.Settings.BackupDayFormatted = 2
			Case "Every Wednesday"
				My.Settings.BackupDayFormatted = 3
			Case "Every Thursday"
				My.Settings.BackupDayFormatted = 4
			Case "Every Friday"
				My.Settings.BackupDayFormatted = 5
			Case "Every Saturday"
				My.Settings.BackupDayFormatted = 6

		End Select

		' Converts the 12-hour display text to a 24-hour "HH:mm:ss" string, covering each half
		' hour from midnight to 11:30 PM. For example, "12:00 AM" becomes "00:00:00" and "01:30
		' PM" becomes "13:30:00". A time that matches no case keeps the previous value.
		Select Case cbTime.SelectedItem

			Case "12:00 AM"
				My.Settings.BackupTimeFormatted = "00:00:00"

			Case "12:30 AM"
				My.Settings.BackupTimeFormatted = "00:30:00"

			Case "01:00 AM"
				My.Settings.BackupTimeFormatted = "01:00:00"

			Case "01:30 AM"
				My.Settings.BackupTimeFormatted = "01:30:00"

			Case "02:00 AM"
				My.Settings.BackupTimeFormatted = "02:00:00"

			Case "02:30 AM"
				My.Settings.BackupTimeFormatted = "02:30:00"

			Case "03:00 AM"
				My.Settings.BackupTimeFormatted = "03:00:00"

			Case "03:30 AM"
				My.Settings.BackupTimeFormatted = "03:30:00"

			Case "04:00 AM"
				My.Settings.BackupTimeFormatted = "04:00:00"

			Case "04:30 AM"
				My.Settings.BackupTimeFormatted = "04:30:00"

			Case "05:00 AM"
				My.Settings.BackupTimeFormatted = "05:00:00"

			Case "05:30 AM"
				My.Settings.BackupTimeFormatted = "05:30:00"

			Case "06:00 AM"
				My.Settings.BackupTimeFormatted = "06:00:00"

			Case "06:30 AM"
				My.Settings.BackupTimeFormatted = "06:30:00"

			Case "07:00 AM"
				My.Settings.BackupTimeFormatted = "07:00:00"

			Case "07:30 AM"
				My.Settings.BackupTimeFormatted = "07:30:00"

			Case "08:00 AM"
				My.Settings.BackupTimeFormatted = "08:00:00"

			Case "08:30 AM"
				My.Settings.BackupTimeFormatted = "08:30:00"

			Case "09:00 AM"
				My.Settings.BackupTimeFormatted = "09:00:00"

			Case "09:30 AM"
				My.Settings.BackupTimeFormatted = "09:30:00"

			Case "10:00 AM"
				My.Settings.BackupTimeFormatted = "10:00:00"

			Case "10:30 AM"
				My.Settings.BackupTimeFormatted = "10:30:00"

			Case "11:30 AM"
				My.Settings.BackupTimeFormatted = "11:30:00"

			Case "11:00 AM"
				My.Settings.BackupTimeFormatted = "11:00:00"

			Case "12:00 PM"
				My.Settings.BackupTimeFormatted = "12:00:00"

			Case "12:30 PM"
				My.Settings.BackupTimeFormatted = "12:30:00"

			Case "01:00 PM"
				My.Settings.BackupTimeFormatted = "13:00:00"

			Case "01:30 PM"
				My.Settings.BackupTimeFormatted = "13:30:00"

			Case "02:00 PM"
				My.Settings.BackupTimeFormatted = "14:00:00"

			Case "02:30 PM"
				My.Settings.BackupTimeFormatted = "14:30:00"

			Case "03:00 PM"
				My.Settings.BackupTimeFormatted = "15:00:00"

			Case "03:30 PM"
				My.Settings.BackupTimeFormatted = "15:30:00"

			Case "04:00 PM"
				My.Settings.BackupTimeFormatted = "16:00:00"

			Case "04:30 PM"
				My.Settings.BackupTimeFormatted = "16:30:00"

			Case "05:00 PM"
				My.Settings.BackupTimeFormatted = "17:00:00"

			Case "05:30 PM"
				My.Settings.BackupTimeFormatted = "17:30:00"

			Case "06:00 PM"
				My.Settings.BackupTimeFormatted = "18:00:00"

			Case "06:30 PM"
				My.Settings.BackupTimeFormatted = "18:30:00"

			Case "07:00 PM"
				My.Settings.BackupTimeFormatted = "19:00:00"

			Case "07:30 PM"
				My.Settings.BackupTimeFormatted = "19:30:00"

			Case "08:00 PM"
				My.Settings.BackupTimeFormatted = "20:00:00"

			Case "08:30 PM"
				My.Settings.BackupTimeFormatted = "20:30:00"

			Case "09:00 PM"
				My.Settings.BackupTimeFormatted = "21:00:00"

			Case "09:30 PM"
				My.Settings.BackupTimeFormatted = "21:30:00"

			Case "10:00 PM"
				My.Settings.BackupTimeFormatted = "22:00:00"

			Case "10:30 PM"
				My.Settings.BackupTimeFormatted = "22:30:00"

			Case "11:00 PM"
				My.Settings.BackupTimeFormatted = "23:00:00"

			Case "11:30 PM"
				My.Settings.BackupTimeFormatted = "23:30:00"

		End Select

		' The row index is saved last. Every field is then handed to WriteSettings in a single
		' call.
		My.Settings.BackupDriveIndex = lvDrives.SelectedIndices(0)
		cls.WriteSettings()

		' The confirmation repeats the chosen day, time and trimmed drive name, and the form
		' closes after it is dismissed.
		MsgBox("Your backup has been scheduled." & vbCrLf & vbCrLf _
		& "The backup will be performed " & cbDay.SelectedItem & " at " _
		& cbTime.SelectedItem & " and will be stored on the " & Trim(lvDrives.SelectedItems(0).Text) _
		& " drive." & vbCrLf & vbCrLf _
		& "Be sure the " & Trim(lvDrives.SelectedItems(0).Text) _
		& " drive is online and ready when the backup is to be performed. " _
		& " You will also need to have your computer on and be logged into Windows in order for the backup to be performed.", MsgBoxStyle.Information, "Backup Scheduled")

		Me.Close()

	End Sub

	Private Sub chkNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNo.CheckedChanged
	End Sub

    Private Sub chkNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNo.Click

        ' Checking the box asks for confirmation first. On OK, the settings are set to the off
        ' state that frmSchedule_Load recognises: day index 7, time index 48, day number 7 and
        ' empty texts. They are then written and the form is closed.
        If chkNo.Checked Then

            Dim cls As New Class1

            Dim response As Long = MsgBox("This will clear any scheduled backups and turn off scheduling in CinchBack." & vbCrLf & vbCrLf _
 & "Clear scheduled backups?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Clear Scheduled Backup")

            If response = MsgBoxResult.Ok Then

                My.Settings.BackupDay = ""
                My.Settings.BackupDayFormatted = 7
                My.Settings.BackupDrive = ""
                My.Settings.BackupTime = ""
                My.Settings.BackupTimeFormatted = ""
                My.Settings.BackupDayIndex = 7
                My.Settings.BackupTimeIndex = 48

            Else

                ' Cancel reverts the checkbox. Setting Checked in code raises CheckedChanged,
                ' whose handler is empty, rather than Click, so this handler is not re-entered.
                chkNo.Checked = False
                Exit Sub

            End If
            cls.WriteSettings()
            Me.Close()
            Me.Dispose()

        Else

            ' Unchecking undoes only the off state loaded from settings. The appended "None" items
            ' at indices 7 and 48 are removed and the controls are re-enabled.
            If My.Settings.BackupDayFormatted = 7 Then
                cbDay.Items.Remove(cbDay.Items(7))
                cbTime.Items.Remove(cbTime.Items(48))

                cbDay.Enabled = True
                cbTime.Enabled = True
                chkNo.Checked = False
                lvDrives.HideSelection = False
                lvDrives.Enabled = True
                cmdRefresh.Enabled = True
                cmdSelect.Enabled = True
                picClock.Visible = True


                ' Selection restarts at the first day and time, because the removed "None" items
                ' were the ones selected.
                cbDay.SelectedIndex = 0
                cbTime.SelectedIndex = 0

                DoLabel()
                lvDrives.Focus()

            End If

        End If

    End Sub

#End Region


End Class
