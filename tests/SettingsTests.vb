''' <summary>
''' Opens the settings dialog from the main window, changes its boxes and saves, each test seeding
''' or leaving out the settings file through Run. Saving is checked by the file's seven lines, the
''' main window's background, colours and clock, the Run registry value and the shutdown arguments
''' at zero. The dialog is the default instance in MyProject.Forms, the same object the main window
''' reads its boxes from later.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub SettingsOpensWithTheSavedValues()
        Run(Sub()
                ShowMain()
                Click("lbSetting")
                Dim dialog = MyProject.Forms.Settings
                Assert.True(dialog.Visible)
                ' Only five of the seven lines appear in the dialog; force quit and the repeated
                ' background are not compared here.
                Assert.Equal({"None", "False", "True", "True", "Black"},
                             {dialog.cmbBG.Text, dialog.ckbStartUp.Checked.ToString(), dialog.ckbCurrentTime.Checked.ToString(),
                              dialog.ckbSystemTray.Checked.ToString(), dialog.cmbColor.Text})
            End Sub, {"None", "False", "True", "True", "False", "Black", "None"})
    End Sub

    <Fact>
    Public Sub SaveWritesTheFileAndAppliesIt()
        Run(Sub()
                Dim main = ShowMain()
                Assert.True(main.Label4.Visible And main.Panel2.Visible)
                Assert.False(main.Label2.Visible Or main.Panel1.Visible)
                ' With white text Label9 stands in place of lbSetting, so it is the caption
                ' clicked to open the dialog.
                Click("Label9")
                Dim dialog = MyProject.Forms.Settings
                dialog.cmbBG.SelectedItem = "None"
                dialog.cmbColor.SelectedItem = "Black"
                dialog.ckbCurrentTime.Checked = False
                dialog.ckbForceQuit.Checked = True
                dialog.cmdSave.PerformClick()
                ' The background is written both first and last, matching the order the load
                ' reads.
                Assert.Equal({"None", "False", "False", "False", "True", "Black", "None"}, File.ReadAllLines(SettingsFile))
                Assert.False(dialog.Visible)
                Assert.Null(main.BackgroundImage)
                ' Black hides every white copy and shows every black one, the reverse of the
                ' checks made before saving.
                Assert.False(main.Label4.Visible Or main.Label6.Visible Or main.Label7.Visible Or main.Label9.Visible Or main.Panel2.Visible)
                Assert.True(main.Label2.Visible And main.Label3.Visible And main.Label5.Visible And main.lbSetting.Visible And main.Panel1.Visible)
                Assert.Equal(Color.Black, main.lbCredit.ForeColor)
                Assert.False(main.currentTime.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ForceQuitTickedInTheClosedDialogReachesTheAction()
        Run(Sub()
                Dim main = ShowMain()
                Click("lbSetting")
                MyProject.Forms.Settings.ckbForceQuit.Checked = True
                MyProject.Forms.Settings.cmdSave.PerformClick()
                Click("lbSetting")
                ' A user close is cancelled and turned into a hide, so the saved tick survives for
                ' the countdown to read.
                MyProject.Forms.Settings.Close()
                Assert.False(MyProject.Forms.Settings.IsDisposed)
                RunToZero(main)
                ' The -f follows from force quit saved on; the dialog was closed before the
                ' countdown started.
                Assert.Equal({"-s -f -t 00"}, Logged())
            End Sub)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub TrayHidesOnMinimiseOnlyWithTheSettingAndDoubleClickTogglesTheWindow(ByVal tray As Boolean)
        Run(Sub()
                Dim main = ShowMain()
                DoubleClickTray(main)
                Assert.False(main.Visible)
                DoubleClickTray(main)
                Assert.True(main.Visible)
                ' Minimising needs a window manager: the test command starts one.
                main.WindowState = FormWindowState.Minimized
                ' The wait is cut to three seconds, since with the setting off the window never
                ' hides and WaitFor runs to its limit.
                Assert.Equal(tray, WaitFor(Function() Not main.Visible, 3))
            End Sub, {"Vista Home", "False", "True", tray.ToString(), "False", "White", "Vista Home"})
    End Sub

    Private Sub DoubleClickTray(ByVal main As WindowsApplication.main)
        ' OnMouseDoubleClick is protected and reached by reflection; DoEvents lets the resulting
        ' show or hide take effect before the caller checks Visible.
        GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
            main.systemTray, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub StartUpSetsAndRemovesTheRunValue()
        Run(Sub()
                ShowMain()
                Dim dialog = MyProject.Forms.Settings
                ' Reads the value named after the main window's title straight from the registry,
                ' giving Nothing when it is absent.
                Dim runValue = Function() Microsoft.Win32.Registry.GetValue(
                    "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "iShutdown Timer", Nothing)
                Click("lbSetting")
                dialog.ckbStartUp.Checked = True
                dialog.cmdSave.PerformClick()
                Assert.Equal(Application.ExecutablePath, runValue())
                Click("lbSetting")
                dialog.ckbStartUp.Checked = False
                dialog.cmdSave.PerformClick()
                ' Unticking start-up deletes the value, so the read now gives Nothing.
                Assert.Null(runValue())
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutBox()
        Run(Sub()
                ShowMain()
                Click("lbCredit")
                Dim box = MyProject.Forms.about
                Assert.True(box.Visible)
                ' The title comes from main.Text when the box loads.
                Assert.Equal("iShutdown Timer", box.lbTitle.Text)
                box.cmdOK.PerformClick()
                ' OK closes the box for good, unlike the settings dialog, which only hides on a
                ' user close.
                Assert.True(box.IsDisposed)
            End Sub)
    End Sub
End Class
