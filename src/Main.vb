Imports System.Net
Imports System.IO
Imports System.IO.Stream
Public Class Main
    ''' <summary>
    ''' One generator per form, so repeated clicks continue a single sequence instead of reseeding
    ''' each time.
    ''' </summary>
    Dim randomn As New Random
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The upper bound is exclusive: with the default 0 and 50 the result is 0 to 49. Both
        ' boxes must hold whole numbers and the first must not exceed the second. Their
        ' nine-character limit keeps values below 999,999,999, inside the Integer range.
        Try
            ' The two strings are converted to Integer implicitly when passed to Next. Text that
            ' is not a whole number, or a From larger than To, raises an exception before the
            ' assignment, so Label4 keeps whatever number it showed last.
            Label4.Text = randomn.Next(TextBox1.Text, TextBox2.Text)
        Catch ex As Exception
            ' Every exception from the line above lands here, whether from the conversion or from
            ' Next rejecting the bounds, so one message covers both cases.
            MessageBox.Show("From and To must be whole numbers, and From must not be greater than To.", "Random Number Generator", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' Without a network connection no request is built, and the same "No network" message as a
        ' failed download is shown.
        If My.Computer.Network.IsAvailable Then
            Dim LatestVersion As String
            Dim InstalledVersion As String
            ' WebRequest.Create returns the base WebRequest type; it is assigned to an
            ' HttpWebRequest through an implicit narrowing conversion.
            Dim rq As HttpWebRequest = WebRequest.Create("http://brightleaf-tools.example/programs/random_number_generator/version.txt")
            Try
                ' GetResponse throws WebException both when the host cannot be reached and when
                ' the server answers with an error status such as 404. Both cases are handled by
                ' the Catch below; other exception types are not caught here.
                Dim rp As HttpWebResponse = rq.GetResponse()
                Dim sr As New StreamReader(rp.GetResponseStream)
                ' The whole response body is read into one string, so the version file may hold
                ' several lines or versions.
                LatestVersion = sr.ReadToEnd
                sr.Close()
                InstalledVersion = Application.ProductVersion()
                If LatestVersion.Contains(InstalledVersion) Then
                    Me.Text = "Random Number Generator"
                    MessageBox.Show("You have the latest version of Random Number Generator installed.", "Lumenix Update Plug In v1.5Standalone (OnlyPremium)", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.Text = "Random Number Generator"
                    ' UpdateAvailable is shown modelessly, so this handler returns at once and the
                    ' main form stays usable.
                    UpdateAvailable.Show()
                End If
            Catch ex As WebException
                ' Reached when the request or response fails even though a network connection was
                ' reported.
                MessageBox.Show("Internet connection is not available at this moment, please try again later", "No network", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show("Internet connection is not available at this moment, please try again later", "No network", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The three language checks are separate, so a value other than these names keeps the
        ' English texts set in the designer.
        If My.Settings.DefaultLanguage = "English" Then
            CheckForUpdatesToolStripMenuItem.Text = "Check For Updates"
            SettingsToolStripMenuItem.Text = "Settings"
            ShowSettingsToolStripMenuItem.Text = "Show Settings"
            ContactToolStripMenuItem.Text = "Contact"
            ReportBugWithUsToolStripMenuItem.Text = "Report Bug"
            SHAREYOURToolStripMenuItem.Text = "Share Your Opinion"

            Label1.Text = "From"
            Label2.Text = "To"
            Button1.Text = "Generate"
            Label3.Text = "The number is:"
            Label5.Text = "Ownership of Brightleaf Tools"

            ' Settings is shown, relabelled and closed inside Main's load handler. Its Height
            ' depends on the language: German sets 275, English and Croatian set 131.
            Settings.Show()
            Settings.Text = "Settings"
            Settings.Label1.Text = "Select Language"
            Settings.Button1.Text = "Save Settings"
            Settings.Height = 131
            Settings.Close()

            ' This writes back the value that was just tested, so the setting is unchanged after
            ' this block.
            My.Settings.DefaultLanguage = "English"

        End If
        If My.Settings.DefaultLanguage = "German" Then

            CheckForUpdatesToolStripMenuItem.Text = "Nach Updates Suchen"
            SettingsToolStripMenuItem.Text = "Einstellung"
            ShowSettingsToolStripMenuItem.Text = "Einstellung Zeigen"
            ContactToolStripMenuItem.Text = "Kontakt"
            ReportBugWithUsToolStripMenuItem.Text = "Report Fehler"
            SHAREYOURToolStripMenuItem.Text = "Teilen Sie Ihre Stellungnahme"

            Label1.Text = "Aus"
            Label2.Text = "Auf"
            Button1.Text = "Generieren"
            Label3.Text = "Die number ist"
            Label5.Text = "Eigentum an Brightleaf Tools"

            ' Same show, relabel and close sequence as the English block, with a taller window.
            Settings.Show()
            Settings.Text = "Einstellung"
            Settings.Label1.Text = "Sprache Auswählen"
            Settings.Button1.Text = "Speichern Von Einstellungen"
            Settings.Height = 275
            Settings.Close()

            My.Settings.DefaultLanguage = "German"
        End If
        If My.Settings.DefaultLanguage = "Croatian" Then

            CheckForUpdatesToolStripMenuItem.Text = "Provjeri azuziranja"
            SettingsToolStripMenuItem.Text = "Postavke"
            ShowSettingsToolStripMenuItem.Text = "Prikazi postavke"
            ContactToolStripMenuItem.Text = "Kontakt"
            ReportBugWithUsToolStripMenuItem.Text = "Prijavi gresku programerima"
            SHAREYOURToolStripMenuItem.Text = "Podijeli svoje misljenje"

            Label1.Text = "Od"
            Label2.Text = "Do"
            Button1.Text = "Generiraj"
            Label3.Text = "Nasumicni broj je:"
            Label5.Text = "Vlasnistvo Brightleaf Tools-a"

            ' Same sequence again; Croatian uses the English height of 131.
            Settings.Show()
            Settings.Text = "Postavke"
            Settings.Label1.Text = "Odaberite jezik"
            Settings.Button1.Text = "Spremi Postavke"
            Settings.Height = 131
            Settings.Close()

            My.Settings.DefaultLanguage = "Croatian"
        End If
        ' This repeats the menu's update check at startup, but stays silent when the version
        ' matches or the site cannot be reached, and only opens the update window otherwise.
        If My.Computer.Network.IsAvailable Then
            Dim LatestVersion As String
            Dim InstalledVersion As String

            Dim rq As HttpWebRequest = WebRequest.Create("http://brightleaf-tools.example/programs/random_number_generator/version.txt")
            Try
                ' At startup any WebException is swallowed by the empty Catch below, so an
                ' unreachable site never blocks or interrupts loading.
                Dim rp As HttpWebResponse = rq.GetResponse()
                Dim sr As New StreamReader(rp.GetResponseStream)
                LatestVersion = sr.ReadToEnd
                sr.Close()
                InstalledVersion = Application.ProductVersion()
                ' The empty branch means a matching version produces no message at startup, unlike
                ' the menu command.
                If LatestVersion.Contains(InstalledVersion) Then

                Else
                    Me.Text = "Random Number Generator"
                    UpdateAvailable.Show()
                End If
            Catch ex As WebException
            End Try
        End If
        ' Only the exact string "Yes" shows the change log, and it is switched to "No" so it
        ' appears once.
        If My.Settings.FirstLaunch = "Yes" Then
            ' The change log opens while Main is still loading, so it appears together with the
            ' main window.
            ChangeLog.Show()
            ' The setting is changed in memory here; the next load compares against "No" and skips
            ' the change log.
            My.Settings.FirstLaunch = "No"
        End If
    End Sub

    Private Sub ReportBugWithUsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportBugWithUsToolStripMenuItem.Click
        ' Process.Start with a web address hands it to the default browser rather than opening it
        ' inside the program.
        System.Diagnostics.Process.Start("http://brightleaf-tools.example/report-bug")
    End Sub

    Private Sub SHAREYOURToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SHAREYOURToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://brightleaf-tools.example/contact-us")
    End Sub

    Private Sub ShowSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowSettingsToolStripMenuItem.Click
        ' Shows the default Settings instance; its texts come from whatever that instance holds at
        ' this point.
        Settings.Show()
    End Sub

    ''' <summary>
    ''' IsAvailable only reports a network connection, not whether the site can be reached.
    ''' </summary>
    Private Sub CkeckNotificationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkeckNotificationsToolStripMenuItem.Click
        ' Unlike the update check, both the no-network branch and a failed download show the same
        ' error dialog.
        If My.Computer.Network.IsAvailable = True Then
            Dim NotificationsText As String

            ' Notifications come from a separate file than the version check, so the two can
            ' change independently.
            Dim RQ As HttpWebRequest = WebRequest.Create("http://brightleaf-tools.example/notifications/programs/RandomNumberGenerator/Notifications.txt")
            Try
                Dim RP As HttpWebResponse = RQ.GetResponse()
                Dim SR As New StreamReader(RP.GetResponseStream)
                NotificationsText = SR.ReadToEnd
                SR.Close()
                ' The hidden Label7, not the product version, is what the notifications text is
                ' matched against. Changing its text changes which notices count as already seen.
                Dim Version As String = Label7.Text
                ' As with versions, this is a substring test. If Label7's text appears anywhere in
                ' the downloaded notices, nothing is treated as new.
                If NotificationsText.Contains(Version) Then
                    MessageBox.Show("No new notifications to show.", "No new notifications", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The menu text is set to this English string whichever language Main_Load
                    ' applied.
                    CkeckNotificationsToolStripMenuItem.Text = "Check for Notifications"

                Else
                    ' The full downloaded text is copied into the Notifications window's TextBox1
                    ' before it is shown, so the window shows every line of the file, not only the
                    ' new ones.
                    Notifications.TextBox1.Text = NotificationsText
                    Notifications.Show()
                End If
            Catch ex As WebException
                ' This message is shown for any WebException from the request, including an error
                ' status from the server.
                MessageBox.Show("We lost Secure SSL (HTTPS) connection with ftp:webs_Log_RNG_LumenixSoft . Please try again.", "Lumenix Network Plug In 1.5Standalone (OnlyPremium)", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            ' The same dialog appears when no network connection is reported, so the two failures
            ' look identical to the user.
            MessageBox.Show("We lost Secure SSL (HTTPS) connection with ftp:webs_Log_RNG_LumenixSoft . Please try again.", "Lumenix Network Plug In 1.5Standalone (OnlyPremium)", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
