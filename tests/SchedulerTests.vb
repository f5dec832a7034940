''' <summary>The jobs of the tray scheduler, through its own frmProgress as the program starts it.</summary>
Public Class SchedulerTests

    Private Shared ReadOnly Property SettingsFile As String
        Get
            Return UserFolder & Environment.UserName & ".dat"
        End Get
    End Property

    Private Shared Function StartScheduler() As CBAuto.frmProgress
        CBAuto.My.Forms.frmProgress = Nothing
        Dim tray As CBAuto.frmProgress = CBAuto.My.Forms.frmProgress
        tray.Show()
        Return tray
    End Function

    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(20)
        Do Until condition() OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    <Fact>
    Public Sub StartShowsNextBackupAndRereadsTheSettingsFile()
        Ui.Run(Sub()
                   If Directory.Exists(UserFolder) Then Directory.Delete(UserFolder, True)
                   Dim tray As CBAuto.frmProgress = StartScheduler()
                   Assert.Equal("CinchBack Scheduler", tray.niMain.Text)
                   Assert.Equal("7", ReadLines(SettingsFile)(0))

                   ' The watcher tells a change by the file time, to the second.
                   Threading.Thread.Sleep(1100)
                   File.WriteAllLines(SettingsFile, {"2", "13:30:00", "/backup/", "False", "True", "False", "False", "False", "", "01:30 PM"})
                   WaitFor(Function() tray.niMain.Text <> "CinchBack Scheduler")
                   Assert.Equal("Next Backup - Tuesday at 01:30 PM", tray.niMain.Text)

                   tray = StartScheduler()
                   Assert.Equal("Next Backup - Tuesday at 01:30 PM", tray.niMain.Text)
                   Assert.Equal(10, ReadLines(SettingsFile).Length)
               End Sub)
    End Sub

End Class
