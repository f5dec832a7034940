''' <summary>
''' Test helpers. Every test body runs on one thread, since Mono's WinForms keeps a message queue
''' per thread; modal dialogs are answered from a timer, as a user would answer them.
''' </summary>
Public Module Ui
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly uiThread As Threading.Thread = StartThread()
    ''' <summary>The timers of WhenShown that have not acted yet; a test leaves none behind.</summary>
    Private ReadOnly waiting As New List(Of Timer)

    Private Function StartThread() As Threading.Thread
        Dim t As New Threading.Thread(Sub()
                                          ' The pointer stays off the centred windows: Mono hands pointer moves
                                          ' over a window that has just closed to the disposed form.
                                          Cursor.Position = New Point(0, 0)
                                          For Each job In work.GetConsumingEnumerable()
                                              job()
                                          Next
                                      End Sub)
        t.IsBackground = True
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim done As New Threading.ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         For Each t As Timer In waiting
                             t.Dispose()
                         Next
                         waiting.Clear()
                         ' Each test leaves no window behind. Mono's NotifyIcon does not join the
                         ' form's components, so the tray icons are disposed here: Mono fails on an
                         ' icon with a balloon that is only finalized when the process ends.
                         For Each f As Form In OpenForms()
                             If TypeOf f Is CinchBack.frmMain Then DirectCast(f, CinchBack.frmMain).niMain.Dispose()
                             If TypeOf f Is CBAuto.frmProgress Then DirectCast(f, CBAuto.frmProgress).niMain.Dispose()
                             f.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The test is still waiting, most likely on a dialog.")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Function OpenForms() As Form()
        Dim forms(Application.OpenForms.Count - 1) As Form
        CType(Application.OpenForms, ICollection).CopyTo(forms, 0)
        Return forms
    End Function

    ''' <summary>
    ''' Once a visible form that accepts takes is open, hands the newest such form to act. It acts
    ''' only on a form seen on two ticks in a row, so never while the form is still being made.
    ''' </summary>
    Public Sub WhenShown(ByVal accepts As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        Dim t As New Timer With {.Interval = 20}
        Dim candidate As Form = Nothing
        AddHandler t.Tick, Sub()
                               Dim found As Form = Array.FindLast(OpenForms(), Function(f) f.Visible AndAlso accepts(f))
                               If found Is Nothing OrElse found IsNot candidate Then
                                   candidate = found
                                   Return
                               End If
                               t.Dispose()
                               waiting.Remove(t)
                               act(found)
                           End Sub
        waiting.Add(t)
        t.Start()
    End Sub

    ''' <summary>Clicks the button of that text (without its "&amp;") on the next modal dialog that has one.</summary>
    Public Sub Answer(ByVal buttonText As String, Optional ByVal seen As Action(Of Form) = Nothing)
        WhenShown(Function(f) f.Modal AndAlso FindButton(f, buttonText) IsNot Nothing,
                  Sub(f)
                      If seen IsNot Nothing Then seen(f)
                      Click(f, buttonText)
                  End Sub)
    End Sub

    Public Sub Click(ByVal parent As Control, ByVal buttonText As String)
        Dim b As Button = FindButton(parent, buttonText)
        If b Is Nothing Then Throw New InvalidOperationException("No button " & buttonText & " on " & parent.Text)
        b.PerformClick()
    End Sub

    Private Function FindButton(ByVal parent As Control, ByVal buttonText As String) As Button
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = buttonText Then Return DirectCast(c, Button)
            Dim inner As Button = FindButton(c, buttonText)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>The per-user folder beside the programs, with a trailing separator.</summary>
    Public ReadOnly Property UserFolder As String
        Get
            Return Path.Combine(Application.StartupPath, Environment.UserName) & Path.DirectorySeparatorChar
        End Get
    End Property

    Public Sub ClearUserFolder()
        If Directory.Exists(UserFolder) Then Directory.Delete(UserFolder, True)
        Directory.CreateDirectory(UserFolder)
    End Sub

    ''' <summary>A new empty folder under the test home, with a trailing separator.</summary>
    Public Function NewFolder(ByVal name As String) As String
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), name)
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Directory.CreateDirectory(folder)
        Return folder & Path.DirectorySeparatorChar
    End Function

    Public Function ReadLines(ByVal file As String) As String()
        If Not IO.File.Exists(file) Then Return New String() {}
        Return IO.File.ReadAllLines(file)
    End Function

    ''' <summary>A new frmMain as the program starts it, its evaluation notice answered.</summary>
    Public Function StartMain(Optional ByVal noticeSeen As Action(Of Form) = Nothing) As CinchBack.frmMain
        CinchBack.My.Forms.frmMain = Nothing
        Answer("Close", noticeSeen)
        Dim main As CinchBack.frmMain = CinchBack.My.Forms.frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    Public ReadOnly Property History As String
        Get
            Return UserFolder & Environment.UserName & "-History.dat"
        End Get
    End Property

    Public ReadOnly Property SettingsFile As String
        Get
            Return UserFolder & Environment.UserName & ".dat"
        End Get
    End Property

    ''' <summary>Lets the program run until condition holds, 20 seconds at most.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(20)
        Do Until condition() OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Shows frmRestore and opens the archive through its file dialog.</summary>
    Public Function OpenInRestore(ByVal file As String) As CinchBack.frmRestore
        Dim restore As CinchBack.frmRestore = CinchBack.My.Forms.frmRestore
        restore.Show()
        WhenShown(Function(f) f.Modal AndAlso f.Text = restore.ofd1.Title,
                  Sub(f)
                      f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = file
                      Click(f, "Open")
                  End Sub)
        Click(restore, "Open Backup")
        Return restore
    End Function

    ''' <summary>
    ''' While a backup runs: Hide Progress, a double-click on the tray icon, then Cancel Backup. Tells
    ''' whether the progress window was hidden and then shown again.
    ''' </summary>
    Public Function HideShowAgainAndCancel(ByVal progress As Form, ByVal tray As NotifyIcon) As String
        Click(progress, "Hide Progress")
        Dim seen As String = If(progress.Visible, "shown", "hidden")
        GetType(NotifyIcon).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tray, {EventArgs.Empty})
        seen &= If(progress.Visible, ", then shown", ", then hidden")
        Click(progress, "Cancel Backup")
        Return seen
    End Function
End Module
