''' <summary>
''' Drives the main window through the UI helpers: each test hands Run a body, and optionally the
''' settings lines to seed the file with, then shows the window and acts on it by clicks, combo
''' choices or sped-up timers. Results are read back from the settings file, the visible controls,
''' the hh:mm:ss display and the lines the shutdown call logged. Tests that wait use WaitFor, which
''' pumps messages, because the window's timers tick only on the test's own thread.
''' </summary>
Public Class MainTests
    ''' <summary>
    ''' Seven lines in the order loadDefaultSettings reads them: background, start-up, clock, tray,
    ''' force quit, font colour and background again.
    ''' </summary>
    Private ReadOnly Defaults As String() = {"Vista Home", "False", "True", "False", "False", "White", "Vista Home"}

    <Fact>
    Public Sub StartWritesTheDefaultsWhenTheFileIsMissing()
        Run(Sub()
                ' Where Load puts the window: a window manager may move it by its frame afterwards.
                Dim placed As Rectangle
                ' The handler is added before Show, so it records Bounds at the moment Load runs,
                ' before any later move.
                AddHandler MyProject.Forms.main.Load, Sub() placed = MyProject.Forms.main.Bounds
                Dim main = ShowMain()
                Dim area = Screen.PrimaryScreen.WorkingArea
                ' The expected place is centred on the working area and raised by 100 pixels; for
                ' example, a 1000 by 700 area and a 400 by 300 window give (300, 100).
                Assert.Equal(New Point(CInt((area.Width - placed.Width) / 2), CInt((area.Height - placed.Height) / 2) - 100), placed.Location)
                Assert.Equal(Defaults, File.ReadAllLines(SettingsFile))
                Assert.True(MyProject.Forms.Settings.ckbCurrentTime.Checked)
                Assert.NotNull(main.BackgroundImage)
            End Sub)
    End Sub

    ''' <summary>
    ''' The first row spoils the start-up line with a word that is not a Boolean, and the second
    ''' gives only two lines; both must end with the file holding Defaults.
    ''' </summary>
    <Theory>
    <InlineData("Vista Home", "maybe", "True", "False", "False", "White", "Vista Home")>
    <InlineData("None", "False")>
    Public Sub StartRewritesABadOrShortFileWithTheDefaults(ByVal ParamArray lines As String())
        Run(Sub()
                ShowMain()
                Assert.Equal(Defaults, File.ReadAllLines(SettingsFile))
            End Sub, lines)
    End Sub

    <Fact>
    Public Sub StartRunsWhenTheFileCannotBeWritten()
        Run(Sub()
                ' A folder of that name stands for a file the user may not create, as in a drive root.
                Directory.CreateDirectory(SettingsFile)
                Try
                    ' Only that the window still shows is checked, so a failed write must not stop
                    ' the start.
                    Assert.True(ShowMain().Visible)
                Finally
                    Directory.Delete(SettingsFile)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ClockShowsTheTimeOfDayUnlessTheSettingHidesIt()
        Run(Sub()
                Dim main = ShowMain()
                ' The text is polled because it is set on a timer tick after Show, not at once.
                Assert.True(WaitFor(Function() main.currentTime.Text.StartsWith("Time: ")))
                Assert.True(main.currentTime.Visible)
            End Sub)
        ' The second run seeds the file with the clock setting, the third line, off.
        Run(Sub() Assert.False(ShowMain().currentTime.Visible),
            {"Vista Home", "False", "False", "False", "False", "White", "Vista Home"})
    End Sub

    ''' <summary>
    ''' Each row names a control to click before the countdown and the arguments expected at zero;
    ''' Nothing means no call at all, checked by waiting half a second for a log that must not
    ''' appear.
    ''' </summary>
    <Theory>
    <InlineData("RadioRestart", "-r -t 00")>
    <InlineData("RdSwitch", "-l -t 00")>
    <InlineData("PictureBox4", "-l -t 00")>
    <InlineData("PictureBox3", Nothing)>
    Public Sub ChosenActionRunsAtZero(ByVal chooser As String, ByVal expected As String)
        Run(Sub()
                Dim main = ShowMain()
                Click(chooser)
                RunToZero(main)
                If expected Is Nothing Then
                    Thread.Sleep(500)
                    Assert.False(File.Exists(ShutdownLog))
                Else
                    Assert.Equal({expected}, Logged())
                End If
            End Sub)
    End Sub

    <Fact>
    Public Sub CombosSetTheCountdownAndBlockTyping()
        Run(Sub()
                Dim main = ShowMain()
                ' ComboBox2 holds the hours and ComboBox1 the minutes, as the expected 02:10:00
                ' shows.
                main.ComboBox2.SelectedItem = "02"
                main.ComboBox1.SelectedItem = "10"
                Assert.Equal("02:10:00", Display(main))
                For Each combo In {main.ComboBox1, main.ComboBox2}
                    Dim typed As New KeyPressEventArgs("7"c)
                    ' OnKeyPress is protected, so it is reached through reflection; Handled set to
                    ' true means the typed digit is thrown away.
                    GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(combo, {typed})
                    Assert.True(typed.Handled)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub StartCountsDownOnceASecond()
        Run(Sub()
                Dim main = ShowMain()
                Dim started = Date.Now
                main.cmdStart.PerformClick()
                Assert.False(main.cmdStart.Enabled Or main.ComboBox1.Enabled Or main.ComboBox2.Enabled)
                Assert.True(main.cmdAbort.Enabled)
                Assert.True(WaitFor(Function() main.lbSec.Text = "59"))
                ' One tick takes the default 00:05:00 to 00:04:59; the range leaves room for that
                ' tick coming a little early or late.
                Assert.InRange((Date.Now - started).TotalSeconds, 0.8, 2.5)
                Assert.Equal("00:04:59", Display(main))
            End Sub)
    End Sub

    <Fact>
    Public Sub CountdownTakesAnHourDownToFiftyNineMinutes()
        Run(Sub()
                Dim main = ShowMain()
                main.ComboBox2.SelectedItem = "01"
                main.ComboBox1.SelectedItem = "01"
                ' A 1 ms interval brings the hour's roll-over within WaitFor's limit.
                main.Timer3.Interval = 1
                main.cmdStart.PerformClick()
                Assert.True(WaitFor(Function() main.lbHr.Text = "00"))
                ' The timer is stopped before reading, so the minutes cannot move on; 01:01:00
                ' passes 01:00:00 and then shows 00:59:59.
                main.Timer3.Stop()
                Assert.Equal("59", main.lbMin.Text)
            End Sub)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub AbortAsksAndOnYesResets(ByVal yes As Boolean)
        Run(Sub()
                Dim main = ShowMain()
                main.cmdStart.PerformClick()
                Answer(If(yes, DialogResult.Yes, DialogResult.No))
                main.cmdAbort.PerformClick()
                ' Yes stops the timer and re-enables the start controls; No leaves the countdown
                ' running and them disabled.
                Assert.Equal(Not yes, main.Timer3.Enabled)
                Assert.Equal(yes, main.cmdStart.Enabled And main.ComboBox1.Enabled And main.ComboBox2.Enabled)
                If yes Then Assert.Equal("00:05:00", Display(main))
            End Sub)
    End Sub

    ''' <summary>Answers the Abort question when it comes up.</summary>
    Private Sub Answer(ByVal result As DialogResult)
        ' PerformClick does not return until the question is answered, so this timer, ticking
        ' inside the dialog's message loop, finds the question by its caption and answers it.
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim question = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = "Abort")
                If question IsNot Nothing Then
                    timer.Stop()
                    question.DialogResult = result
                End If
            End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub ZeroRunsTheActionOnceAndResetsTheDisplay()
        Run(Sub()
                Dim main = ShowMain()
                RunToZero(main)
                ' With no settings file the defaults apply, so zero ends in one shutdown call,
                ' without -f.
                Assert.Equal({"-s -t 00"}, Logged())
                Assert.Equal("00:05:00", Display(main))
            End Sub)
    End Sub

    <Theory>
    <InlineData("Restart", "-r -f -t 00")>
    <InlineData("Log Off", "-l -f -t 00")>
    Public Sub ForceQuitAddsMinusF(ByVal command As String, ByVal expected As String)
        Run(Sub()
                Dim main = ShowMain()
                ' Calls operation directly, without running the countdown.
                main.operation(command)
                Assert.Equal({expected}, Logged())
            End Sub, {"Vista Home", "False", "True", "False", "True", "White", "Vista Home"})
    End Sub

    <Fact>
    Public Sub DonateHandsTheLinkToProcessStart()
        ' Mono reaches no browser here, so Process.Start reports that it found nothing to open.
        Run(Sub()
                ShowMain()
                ' Click invokes OnClick by reflection, so the handler's exception arrives wrapped
                ' in TargetInvocationException; the stack trace pins it to Label8_Click.
                Dim failure = Assert.Throws(Of TargetInvocationException)(Sub() Click("Label8"))
                Assert.IsType(Of ComponentModel.Win32Exception)(failure.InnerException)
                Assert.Contains("Label8_Click", failure.InnerException.StackTrace)
            End Sub)
    End Sub
End Class
