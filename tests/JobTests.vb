Imports System.IO

Public Class JobTests
    ''' <summary>
    ''' Every test begins here, so that both forms are live before anything is planned: the main
    ''' window is shown, and the message loop runs until the status window has appeared beside it.
    ''' </summary>
    Private Shared Sub Start()
        Forms.arret.Show()
        PumpUntil(Function() Forms.arret_cours.Visible)
    End Sub

    <Fact>
    Public Sub Start_shows_main_window_with_defaults_and_idle_status_window()
        Run(Sub()
                Start()
                Assert.Equal("Shutdown", Forms.arret.txt_action.Text)
                Assert.Equal({0D, 10D, 0D}, {Forms.arret.txt_heures.Value, Forms.arret.txt_minutes.Value, Forms.arret.txt_secondes.Value})
                Assert.Equal("Currently", Forms.arret_cours.lbl_status.Text)
                Assert.Equal("no action", Forms.arret_cours.lbl_temps.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Plan_hands_the_delay_to_the_countdown_which_shows_minutes()
        Run(Sub()
                Start()
                ' 1 h 10 min 5 s becomes 1*3600 + 10*60 + 5 = 4205 seconds in temps_restant, and
                ' planning hides the main window.
                Plan("Shutdown", 1, 10, 5)
                Assert.Equal(4205, Forms.arret_cours.temps_restant)
                Assert.False(Forms.arret.Visible)
                PumpUntil(Function() Forms.arret_cours.temps_restant = 4204)
                Assert.Equal("Computer shutdown", Forms.arret_cours.lbl_status.Text)
                ' After one tick 4204 seconds remain, and 4204 / 60 = 70.07 is shown as 71, so
                ' whole minutes are rounded up.
                Assert.Equal("in 71 minutes", Forms.arret_cours.lbl_temps.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Message_typed_when_picked_is_shown_at_zero()
        Run(Sub()
                Start()
                ' This handler must be registered before the action is selected, because the
                ' selection opens a modal input box and blocks on the next line until this handler
                ' answers it.
                WhenDialogOpens(Sub(box)
                                    box.Controls.OfType(Of TextBox)().Single().Text = "Time to go"
                                    CType(box.AcceptButton, Button).PerformClick()
                                End Sub)
                Forms.arret.txt_action.SelectedItem = "Show a message"
                Dim shown As String = Nothing
                WhenDialogOpens(Sub(box)
                                    ' The text shown at zero is read from the box's non-public
                                    ' instance field msgbox_text by reflection.
                                    shown = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                    box.Close()
                                End Sub)
                Plan("Show a message", 0, 0, 2)
                PumpUntil(Function() shown IsNot Nothing)
                Assert.Equal("Time to go", shown)
                Assert.Equal("Currently", Forms.arret_cours.lbl_status.Text)
                Assert.Equal("no action", Forms.arret_cours.lbl_temps.Text)
                ' Once the message is closed, the status labels return to idle and the main window
                ' shows again.
                Assert.True(Forms.arret.Visible)
            End Sub)
    End Sub

    <Theory>
    <InlineData("Close session", "LogOff()", False)>
    <InlineData("Shutdown", "ShutDown(0)", False)>
    <InlineData("Restart", "Restart(0)", False)>
    <InlineData("Sleep", "StandBy()", True)>
    <InlineData("Hibernate", "Hibernate()", True)>
    Public Sub Power_action_is_requested_at_zero(ByVal action As String, ByVal request As String, ByVal resets As Boolean)
        ' Console output is captured here because each power call only writes one line naming
        ' itself and its argument.
        Dim output As New StringWriter()
        Dim standard = Console.Out
        Console.SetOut(output)
        Try
            Run(Sub()
                    Start()
                    Plan(action, 0, 0, 2)
                    PumpUntil(Function() Not Forms.arret_cours.Timer1.Enabled)
                    ' Sleep and Hibernate return to the idle status with the main window visible.
                    ' The other three actions leave that state.
                    Assert.Equal(resets, Forms.arret_cours.lbl_status.Text = "Currently" AndAlso Forms.arret.Visible)
                End Sub)
        Finally
            ' Console.Out is process-wide, so it is restored even when Run rethrows a failure.
            Console.SetOut(standard)
        End Try
        ' Exactly one line must be written, so the action is requested once and with the expected
        ' argument.
        Assert.Equal({request}, output.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
    End Sub

    <Fact>
    Public Sub Closing_the_countdown_cancels_it_and_planning_again_works()
        Run(Sub()
                Start()
                Plan("Restart", 0, 10, 0)
                Dim cours = Forms.arret_cours
                PumpUntil(Function() cours.lbl_status.Text = "Computer restart")
                ' Closing the countdown stops Timer1 and resets its labels, but it does not
                ' replace the default instance: the next plan reuses the same form.
                cours.Close()
                Assert.False(cours.Timer1.Enabled)
                Assert.Equal("Currently", cours.lbl_status.Text)
                Assert.Equal("no action", cours.lbl_temps.Text)
                Assert.True(Forms.arret.Visible)
                Plan("Restart", 0, 0, 5)
                PumpUntil(Function() Forms.arret_cours.lbl_temps.Text = "in 4 second(s)")
                Assert.Same(cours, Forms.arret_cours)
                Assert.True(cours.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Countdown_shows_minutes_above_60_seconds_and_turns_red_under_300()
        Run(Sub()
                Start()
                Dim cours = Forms.arret_cours
                Dim designer = cours.lbl_status.ForeColor
                ' 5 min 1 s gives 301 seconds, so the first tick reaches exactly 300.
                Plan("Sleep", 0, 5, 1)
                PumpUntil(Function() cours.temps_restant = 300)
                Assert.Equal("in 5 minutes", cours.lbl_temps.Text)
                Assert.Equal(designer, cours.lbl_temps.ForeColor)
                PumpUntil(Function() cours.temps_restant = 299)
                ' The red colour starts at 299: at 300 the time label still had its designer
                ' colour.
                Assert.Equal(Color.Red, cours.lbl_status.ForeColor)
                Assert.Equal(Color.Red, cours.lbl_temps.ForeColor)
                ' The count is set directly to skip ahead, so that the next tick lands on 61,
                ' which shows as 2 minutes, and then 60, the last value shown in seconds.
                cours.temps_restant = 62
                PumpUntil(Function() cours.temps_restant = 61)
                Assert.Equal("in 2 minutes", cours.lbl_temps.Text)
                PumpUntil(Function() cours.temps_restant = 60)
                Assert.Equal("in 60 second(s)", cours.lbl_temps.Text)
                ' Raising the count back above 300 must restore the designer colour on both
                ' labels.
                cours.temps_restant = 302
                PumpUntil(Function() cours.temps_restant = 301)
                Assert.Equal(designer, cours.lbl_status.ForeColor)
                Assert.Equal(designer, cours.lbl_temps.ForeColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub Logo_opens_the_artists_page()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim browser = Path.Combine(folder, "Internet Explorer", "iexplore.exe")
        Dim opened = Path.Combine(folder, "opened.txt")
        ' Climbs four folders up from the test output folder to the built iexplore program.
        Dim standIn = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "bin", "Internet Explorer", "iexplore.exe"))
        Directory.CreateDirectory(Path.GetDirectoryName(browser))
        ' The script runs that program under mono and redirects what it writes into opened.txt.
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "mono '" & standIn & "' ""$@"" > '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x """ & browser & """").WaitForExit()
        Dim programFiles = Environment.GetEnvironmentVariable("PROGRAMFILES")
        ' PROGRAMFILES is pointed at the temporary folder, so that the browser is found there. It
        ' is restored in Finally.
        Environment.SetEnvironmentVariable("PROGRAMFILES", folder)
        Try
            Run(Sub()
                    Start()
                    ' Control.OnClick is protected, so it is invoked by reflection to raise the
                    ' logo's Click event.
                    GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.arret.logo, {EventArgs.Empty})
                    ' The file can exist before anything is written to it, because the shell
                    ' creates it at redirection, so the wait also requires it to be non-empty.
                    PumpUntil(Function() File.Exists(opened) AndAlso File.ReadAllText(opened) <> "")
                End Sub)
        Finally
            Environment.SetEnvironmentVariable("PROGRAMFILES", programFiles)
        End Try
        ' Trim drops the newline that ends the program's line.
        Assert.Equal("http://artist.example/", File.ReadAllText(opened).Trim())
    End Sub
End Class
