''' <summary>What the tray scheduler does, tried through its own frmProgress as the program starts it.</summary>
Public Class SchedulerTests

    Private Shared Function StartScheduler() As CBAuto.frmProgress
        ' Clearing the My.Forms default instance makes the next read build a new frmProgress, so
        ' each call starts the scheduler afresh, as a new program start would.
        CBAuto.My.Forms.frmProgress = Nothing
        Dim tray As CBAuto.frmProgress = CBAuto.My.Forms.frmProgress
        tray.Show()
        Return tray
    End Function

    <Fact>
    Public Sub StartShowsNextBackupAndRereadsTheSettingsFile()
        Ui.Run(Sub()
                   If Directory.Exists(UserFolder) Then Directory.Delete(UserFolder, True)
                   Dim tray As CBAuto.frmProgress = StartScheduler()
                   Assert.Equal("CinchBack Scheduler", tray.niMain.Text)
                   ' With the user folder deleted beforehand, the scheduler must have recreated
                   ' the settings file, with "7" as its first line.
                   Assert.Equal("7", ReadLines(SettingsFile)(0))

                   ' The watcher tells a change by the file time, to the second. The file is read
                   ' while still being written, then once it is whole.
                   Threading.Thread.Sleep(1100)
                   ' The Sleep before this write makes its file time differ from the file written
                   ' at start by at least one whole second, so the watcher sees it. This write is
                   ' cut off after "Fa".
                   File.WriteAllLines(SettingsFile, {"2", "13:30:00", "/backup/", "Fa"})
                   Dim whole As Date = Now.AddSeconds(1.5)
                   ' The 1.5-second pause moves the file time on again, so the complete write
                   ' below counts as a second change.
                   WaitFor(Function() Now > whole)
                   File.WriteAllLines(SettingsFile, {"2", "13:30:00", "/backup/", "False", "True", "False", "False", "False", "", "01:30 PM"})
                   WaitFor(Function() tray.niMain.Text.EndsWith("01:30 PM"))
                   ' Day "2" is Tuesday in DayOfWeek numbering, and the shown time is the tenth
                   ' line, not the "13:30:00" on the second.
                   Assert.Equal("Next Backup - Tuesday at 01:30 PM", tray.niMain.Text)

                   tray = StartScheduler()
                   Assert.Equal("Next Backup - Tuesday at 01:30 PM", tray.niMain.Text)
                   ' A new scheduler reads the same file, and it must still have all 10 lines
                   ' rather than being rewritten shorter.
                   Assert.Equal(10, ReadLines(SettingsFile).Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub ScheduledBackupAtTheSetSecondIsRestoredByRestore()
        Ui.Run(Sub()
                   ClearUserFolder()
                   Dim pictures As String = NewFolder("Pictures")
                   File.WriteAllText(pictures & "a.txt", "scheduled picture")
                   Dim drive As String = NewFolder("Drive")
                   Dim due As Date = Now.AddSeconds(4)
                   ' The first line holds the weekday number (Sunday is 0) and the second holds
                   ' the time to the second, so the run falls about four seconds after this write.
                   File.WriteAllLines(SettingsFile, {CInt(due.DayOfWeek).ToString(), Format(due, "HH:mm:ss"), drive, "False", "False", "False", "False", "True", "", "soon"})
                   StartScheduler()
                   ' Busy over the set second: the late tick still starts the backup.
                   Threading.Thread.Sleep(due.AddSeconds(1.5) - Now)

                   WaitFor(Function() ReadLines(History).Length > 0)
                   Assert.Equal("Successful Backup", ReadLines(History).Last())
                   ' The ninth line, written empty above, is filled in once the backup has run.
                   Assert.StartsWith("Last Backup: ", ReadLines(SettingsFile)(8))
                   File.Delete(pictures & "a.txt")
                   Dim restore As CinchBack.frmRestore = OpenInRestore(drive & Environment.UserName & "-Backup.cbac")
                   ' The answer is queued before the click because the restore brings up a modal
                   ' dialog, and Click returns only after the timer has closed it.
                   Answer("OK")
                   Click(restore, "Restore Selected")
                   Assert.Equal("scheduled picture", File.ReadAllText(pictures & "a.txt"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitFromTheTrayMenuAsksFirst()
        Ui.Run(Sub()
                   Dim tray As CBAuto.frmProgress = StartScheduler()
                   ' The confirmation is modal, so its answer must be queued before PerformClick.
                   ' Cancel must leave the form open, and OK must dispose it.
                   Answer("Cancel")
                   tray.ms1Exit.PerformClick()
                   Assert.False(tray.IsDisposed)
                   Answer("OK")
                   tray.ms1Exit.PerformClick()
                   Assert.True(tray.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub ScheduledBackupCanBeHiddenShownAgainAndCancelled()
        Ui.Run(Sub()
                   ClearUserFolder()
                   ' Large enough for the copy to take several ticks of the test's timer.
                   File.WriteAllBytes(NewFolder("Pictures") & "a.bmp", New Byte(16 * 1024 * 1024) {})
                   Dim drive As String = NewFolder("Drive")
                   File.WriteAllText(drive & Environment.UserName & "-Backup.cbac", "the last backup")
                   ' "7" lies outside DayOfWeek's range of 0 to 6, and the time line is empty. The
                   ' runs here are started by DoFullBackup instead.
                   File.WriteAllLines(SettingsFile, {"7", "", drive, "False", "False", "False", "False", "True", "", ""})
                   Dim tray As CBAuto.frmProgress = StartScheduler()
                   Dim seen As String = Nothing
                   ' The handler is registered first because the test takes DoFullBackup to return
                   ' only when the run is over. The timer acts during the run through the messages
                   ' it pumps.
                   WhenShown(Function(f) f Is tray AndAlso tray.lblMain.Text.StartsWith("Working on"),
                             Sub(f) seen = HideShowAgainAndCancel(tray, tray.niMain))

                   tray.DoFullBackup()
                   Assert.Equal("hidden, then shown", seen)
                   Assert.Equal("User Cancelled Backup", ReadLines(History).Last())

                   ' The next run can be hidden and cancelled as well.
                   tray.Show()
                   WhenShown(Function(f) f Is tray AndAlso tray.lblMain.Text.StartsWith("Working on"),
                             Sub(f)
                                 ' After a cancelled run, Hide Progress must be enabled again.
                                 seen = If(tray.cmdHide.Enabled, "can hide", "cannot hide")
                                 Click(tray, "Cancel Backup")
                             End Sub)
                   tray.DoFullBackup()
                   Assert.Equal("can hide", seen)
                   Assert.Equal(2, ReadLines(History).Count(Function(l) l = "User Cancelled Backup"))
                   ' Neither cancelled run may leave a new or changed file on the drive, so the
                   ' archive keeps the text written above.
                   Assert.Equal({"the last backup"}, Directory.GetFiles(drive).Select(AddressOf File.ReadAllText))
               End Sub)
    End Sub

End Class
