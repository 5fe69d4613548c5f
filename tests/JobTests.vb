' One test a job of the program, each through its own windows as a user reaches them. All of them
' run on one UI thread, the one whose My.Application saves My.Settings on exit.
Public Class JobTests
    ' The version that the window shows, which the program's product version must be to the letter.
    Private Const Latest As String = "1.1.0.6"
    ''' <summary>
    ''' A fresh GUID in the folder name gives each run its own served files under the temp folder.
    ''' </summary>
    Private Shared ReadOnly Site As String = Path.Combine(Path.GetTempPath(), "rng-site-" & Guid.NewGuid().ToString())
    ''' <summary>
    ''' Constructing it starts listening at type initialization, before any test writes files, and
    ''' its port must match the one put in http_proxy below.
    ''' </summary>
    Private Shared ReadOnly WebSiteStandIn As New WebSite(Site, 18080)
    ''' <summary>
    ''' Jobs queued by OnUi, one per test body, taken in order by the single UI thread.
    ''' </summary>
    Private Shared ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    ''' <summary>
    ''' WebSite joins the request path onto Site, so this file is served at
    ''' /programs/random_number_generator/version.txt.
    ''' </summary>
    Private Shared ReadOnly VersionTxt As String = Path.Combine(Site, "programs", "random_number_generator", "version.txt")
    Private Shared ReadOnly NoticesTxt As String = Path.Combine(Site, "notifications", "programs", "RandomNumberGenerator", "Notifications.txt")

    Shared Sub New()
        ' Set in the shared constructor, so it is in place before any test body runs the program's
        ' requests.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:18080")
        ' This one consumer runs every queued job in turn, so all windows are made and closed on
        ' the same thread; being a background thread, it doesn't hold the process open.
        Dim Ui As New Threading.Thread(Sub()
            For Each Job As Action In Work.GetConsumingEnumerable()
                Job()
            Next
        End Sub) With {.IsBackground = True}
        ' Windows Forms needs a single-threaded apartment, and it must be set before Start.
        Ui.SetApartmentState(Threading.ApartmentState.STA)
        Ui.Start()
    End Sub

    <Fact>
    Public Sub Start_OpensMainThroughMyApplication_AndTheChangeLogOnlyAtTheFirstLaunch()
        OnUi(Latest, "", Sub()
            ' Saved as "Yes" so the launch below takes the first-launch path.
            Stored.FirstLaunch = "Yes"
            Stored.Save()
            Dim Shown As String() = Nothing
            ' This Timer ticks through the message loop that the entry point runs on this thread;
            ' once Main is open, a tick records the sorted names of all open forms and closes
            ' them, so the entry point can return.
            Using Ticks As New Timer With {.Interval = 200}
                AddHandler Ticks.Tick, Sub()
                    Dim Windows As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
                    If Not Windows.OfType(Of Main)().Any() Then Return
                    Shown = Windows.Select(Function(f) f.Name).OrderBy(Function(Name) Name).ToArray()
                    Array.ForEach(Windows, Sub(f) f.Close())
                End Sub
                Ticks.Start()
                ' Runs the program's entry point with no arguments, as a user's launch would, and
                ' blocks until its windows close.
                GetType(Main).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
            End Using
            Assert.Equal({"ChangeLog", "Main"}, Shown)
            ' Reload rereads the saved file, so the assert shows that "No" was saved on exit, not
            ' only set in memory.
            Stored.Reload()
            Assert.Equal("No", Stored.FirstLaunch)
            LoadedMain()
            ' A second Main, opened after "No" was saved, must not open ChangeLog.
            Assert.Null(Opened(Of ChangeLog)())
        End Sub)
    End Sub

    <Fact>
    Public Sub Generate_ShowsWholeNumbersFromFromBelowTo_AgainAndAgain()
        OnUi(Latest, "", Sub()
            Dim Window As Main = LoadedMain()
            ' From 5 and to 8 must give 5, 6 or 7: the lower bound is included, the upper one is
            ' not.
            Window.TextBox1.Text = "5"
            Window.TextBox2.Text = "8"
            Dim Numbers As New HashSet(Of String)
            For Click As Integer = 1 To 30
                Window.Button1.PerformClick()
                Assert.Contains(Window.Label4.Text, {"5", "6", "7"})
                Numbers.Add(Window.Label4.Text)
            Next
            ' With three values, 30 clicks showing one value has a chance of 3×(1/3)^30, about
            ' 1.5e-14.
            Assert.True(Numbers.Count > 1)
            ' Text that is not a number makes the click show a box; its caption is compared.
            Window.TextBox1.Text = "abc"
            Assert.Equal("Random Number Generator", CloseMessageBox(AddressOf Window.Button1.PerformClick))
        End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheck_OpensUpdateAvailableOnlyWhenVersionTxtLacksTheProductVersion_AndSaysWhenItCannotBeHad()
        OnUi("1.2.0.0", "", Sub()
            Dim Window As Main = LoadedMain()
            Opened(Of UpdateAvailable)().Close()
            Window.CheckForUpdatesToolStripMenuItem.PerformClick()
            Assert.NotNull(Opened(Of UpdateAvailable)())
        End Sub)
        OnUi(Latest, "", Sub()
            Dim Window As Main = LoadedMain()
            Assert.Null(Opened(Of UpdateAvailable)())
            Assert.Equal("Lumenix Update Plug In v1.5Standalone (OnlyPremium)",
                         CloseMessageBox(AddressOf Window.CheckForUpdatesToolStripMenuItem.PerformClick))
            Assert.Null(Opened(Of UpdateAvailable)())
            ' With the file gone WebSite answers 404, so the check takes its failure path.
            File.Delete(VersionTxt)
            Window = LoadedMain()
            Assert.Equal("No network", CloseMessageBox(AddressOf Window.CheckForUpdatesToolStripMenuItem.PerformClick))
        End Sub)
    End Sub

    <Fact>
    Public Sub ShowSettings_SavesTheChosenLanguageForTheNextStart()
        OnUi(Latest, "", Sub()
            ' Starting from English makes the German texts below come only from the saved choice.
            Stored.DefaultLanguage = "English"
            LoadedMain().ShowSettingsToolStripMenuItem.PerformClick()
            Opened(Of Settings)().ComboBox1.SelectedItem = "German"
            Opened(Of Settings)().Button1.PerformClick()
            ' Reload rereads the saved file, so the new Main sees what Button1 saved.
            Stored.Reload()
            Dim Window As Main = LoadedMain()
            Assert.Equal("Generieren", Window.Button1.Text)
            Assert.Equal("Einstellung", Window.SettingsToolStripMenuItem.Text)
            ' A name other than the three keeps the designer's English texts.
            Stored.DefaultLanguage = "Klingon"
            Assert.Equal("Generate", LoadedMain().Button1.Text)
            ' Restored and saved so later tests and runs start with the English texts.
            Stored.DefaultLanguage = "English"
            Stored.Save()
        End Sub)
    End Sub

    <Fact>
    Public Sub CheckForNotifications_ShowsOnlyNoticesThatLackLabel7sVersion()
        OnUi(Latest, "Version 2 is coming.", Sub()
            LoadedMain().CkeckNotificationsToolStripMenuItem.PerformClick()
            Assert.Equal("Version 2 is coming.", Opened(Of Notifications)().TextBox1.Text)
        End Sub)
        OnUi(Latest, "1.0.0.0: nothing new.", Sub()
            Dim Window As Main = LoadedMain()
            Assert.Equal("No new notifications", CloseMessageBox(AddressOf Window.CkeckNotificationsToolStripMenuItem.PerformClick))
            Assert.Null(Opened(Of Notifications)())
            ' With the file gone WebSite answers 404, so the click shows its failure box.
            File.Delete(NoticesTxt)
            Assert.Equal("Lumenix Network Plug In 1.5Standalone (OnlyPremium)", CloseMessageBox(AddressOf Window.CkeckNotificationsToolStripMenuItem.PerformClick))
        End Sub)
    End Sub

    ' Runs Body on the UI thread with the stand-in serving these files; closes every window after.
    Private Shared Sub OnUi(ByVal Version As String, ByVal Notices As String, ByVal Body As Action)
        Directory.CreateDirectory(Path.GetDirectoryName(VersionTxt))
        Directory.CreateDirectory(Path.GetDirectoryName(NoticesTxt))
        ' WriteAllText replaces the previous test's content before the job is queued, so Body sees
        ' this test's files.
        File.WriteAllText(VersionTxt, Version)
        File.WriteAllText(NoticesTxt, Notices)
        Dim Failure As Exception = Nothing
        Using Done As New Threading.ManualResetEventSlim
            Work.Add(Sub()
                Try
                    Body()
                Catch ex As Exception
                    Failure = ex
                Finally
                    ' Closes every form whether Body passed or failed, so the next test starts
                    ' with none; ToArray copies the list first, as closing changes OpenForms.
                    Array.ForEach(Application.OpenForms.Cast(Of Form)().ToArray(), Sub(f) f.Close())
                    ' Set only after closing, so the next test can't queue work while these
                    ' windows are still closing.
                    Done.Set()
                End Try
            End Sub)
            Done.Wait()
        End Using
        ' Rethrown on the test thread with the original stack trace kept, so the test framework
        ' reports the UI thread's failure.
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ' Runs Action, closes the modal message box that it shows, and returns that box's caption.
    Private Shared Function CloseMessageBox(ByVal Action As Action) As String
        Dim Caption As String = Nothing
        Using Ticks As New Timer With {.Interval = 100}
            ' The modal box runs its own message loop on this thread, which still dispatches these
            ' ticks; each tick records the caption of every open modal form and closes it, so the
            ' last one wins and Nothing comes back if none opened.
            AddHandler Ticks.Tick, Sub()
                For Each Box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                    Caption = Box.Text
                    Box.Close()
                Next
            End Sub
            Ticks.Start()
            Action()
        End Using
        Return Caption
    End Function

    ' My.Settings is first read on the UI thread, so that it is saved when that thread's My.Application exits.
    Private Shared ReadOnly Property Stored As Random_Number_Generator.My.MySettings
        Get
            Return Random_Number_Generator.My.MySettings.Default
        End Get
    End Property

    Private Shared Function Opened(Of T As Form)() As T
        ' Nothing when no form of type T is open, which the asserts use to mean "not open".
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    Private Shared Function LoadedMain() As Main
        Dim Window As New Main
        ' Show raises Main's Load without the program's startup, and OnUi's cleanup closes each
        ' window made here.
        Window.Show()
        Return Window
    End Function
End Class
