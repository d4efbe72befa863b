' Runs a countdown that, on reaching zero, shuts down, restarts, suspends or logs off Windows, and
' keeps its options in a small text file. The radio button handlers store the chosen action's text
' in command, and the combo boxes set the starting hours and minutes shown in the labels. cmdStart
' starts Timer3, which counts those labels down once per tick and passes command to operation at
' zero. loadDefaultSettings reads the file into the Settings form and writes defaults through
' defaultSetting when reading fails; operation and main_Resize then read the Settings check boxes.
Imports System.Threading
Imports System.Math
Imports Microsoft.VisualBasic

Imports System
Imports System.IO

Public Class main
    ''' <summary>
    ''' Holds the text of the selected action radio button. operation compares it against fixed
    ''' captions, so those captions and the Case labels there must stay identical.
    ''' </summary>
    Dim command As String = Nothing
    Dim onSystemTray As Boolean = False

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Refreshes the clock label on each Timer1 tick; Timer1 is started in main_Load.
        currentTime.Text = "Time: " & Format(TimeOfDay, "")
    End Sub

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the form horizontally and places it 100 pixels above the vertical centre of the
        ' primary screen's working area.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2 - 100

        Timer1.Start()
        ' Checking this raises its CheckedChanged handler, which sets command, so an action exists
        ' before Start is pressed.
        RadioShutdown.Checked = True
        cmdAbort.Enabled = False
        cmdStart.Focus()
        loadDefaultSettings()
        Panel.BringToFront()
    End Sub

    ''' <summary>
    ''' The labels hold text that VB converts to numbers for subtraction and comparison, and single
    ''' digits are padded back to two. When seconds drop below zero a minute is borrowed, and an
    ''' hour when minutes drop below zero. For example, 01:00:00 gives seconds -1 and minutes -1,
    ''' then hours 00, minutes 59 and seconds 59.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        lbSec.Text -= 1
        ' "-1" has two characters, so it is not padded and the check below sees it as negative.
        If Len(lbSec.Text) = 1 Then lbSec.Text = "0" & lbSec.Text
        If lbSec.Text < 0 Then
            ' True only when all three fields have run out. After operation returns, the code
            ' below still runs: minutes become -1, so the last branch resets the display to 05:00
            ' with hours at 00.
            If lbHr.Text = "00" And lbMin.Text = "00" Then
                Timer3.Stop()
                operation(command)
            End If
            lbMin.Text -= 1
            If Len(lbMin.Text) = 1 Then lbMin.Text = "0" & lbMin.Text
            If lbMin.Text < 0 And lbHr.Text > 0 Then
                lbHr.Text -= 1
                lbMin.Text = "59"
                If Len(lbHr.Text) = 1 Then lbHr.Text = "0" & lbHr.Text
            End If
            lbSec.Text = "59"
            ' Reached only when minutes went negative with no hours left, which means the
            ' countdown just finished. It restores the same 05:00 start that cmdAbort_Click uses.
            If lbMin.Text < 0 Then
                lbMin.Text = "05"
                lbSec.Text = "00"
            End If
        End If
    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        ' Swallows every typed key, so the value can only come from the drop-down list and the
        ' label stays numeric for Timer3.
        e.Handled = True
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The chosen minutes go straight into the label that Timer3 counts down.
        lbMin.Text = ComboBox1.Text()
    End Sub

    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        Timer3.Start()
        Timer2.Enabled = True
        cmdStart.Enabled = False
        cmdAbort.Enabled = True
        ' Locking the combo boxes stops a new selection from overwriting the labels while the
        ' countdown runs.
        ComboBox1.Enabled = False
        ComboBox2.Enabled = False
        cmdAbort.Focus()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        lbHr.Text = ComboBox2.Text()
    End Sub

    Private Sub ComboBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress
        e.Handled = True
    End Sub

    Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        Dim answer As MsgBoxResult
        ' Only a Yes answer stops the countdown; any other answer leaves it running.
        answer = MsgBox("Are you sure you want to abort?", MsgBoxStyle.YesNo, "Abort")
        Select Case answer
            Case MsgBoxResult.Yes
                Timer3.Stop()
                cmdAbort.Enabled = False
                cmdStart.Enabled = True
                ComboBox1.Enabled = True
                ComboBox2.Enabled = True
                ' Resets the display to 00:05:00 but leaves the combo box selections as they were.
                lbHr.Text = "00"
                lbMin.Text = "05"
                lbSec.Text = "00"
                cmdStart.Focus()
            Case Else
        End Select
    End Sub

    Private Sub RadioShutdown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioShutdown.CheckedChanged, RdShutdown.CheckedChanged
        ' Two controls share this handler, but the command always comes from RadioShutdown's text,
        ' whichever control raised the event.
        command = RadioShutdown.Text
    End Sub

    Private Sub RadioRestart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioRestart.CheckedChanged, RdRestart.CheckedChanged
        command = RadioRestart.Text
    End Sub

    Private Sub RadioStandBy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioStandBy.CheckedChanged, RdStandby.CheckedChanged
        command = RadioStandBy.Text
    End Sub

    Private Sub RadioSwitch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSwitch.CheckedChanged, RdSwitch.CheckedChanged
        command = RadioSwitch.Text
    End Sub

    ''' <summary>
    ''' Runs the Windows shutdown tool with zero delay: -s shuts down, -r restarts and -l logs off.
    ''' When Force Quit is ticked in Settings, -f is added so applications are closed without
    ''' waiting. Any other text, including Nothing, does nothing.
    ''' </summary>
    Function operation(ByVal cmd As String) As Boolean
        Select Case cmd
            Case "Turn Off"
                If Settings.ckbForceQuit.Checked = True Then
                    Process.Start("Shutdown", "-s -f -t 00")
                Else
                    Process.Start("Shutdown", "-s -t 00")
                End If
            Case "Restart"
                If Settings.ckbForceQuit.Checked = True Then
                    Process.Start("Shutdown", "-r -f -t 00")
                Else
                    Process.Start("Shutdown", "-r -t 00")
                End If

            Case "Stand By"
                ' Suspends through the framework instead of the shutdown tool; the two True
                ' arguments force the suspend and disable wake events.
                Application.SetSuspendState(PowerState.Suspend, True, True)
            Case "Log Off"
                If Settings.ckbForceQuit.Checked = True Then
                    Process.Start("Shutdown", "-l -f -t 00")
                Else
                    Process.Start("Shutdown", "-l -t 00")
                End If

            Case Else

        End Select
    End Function

    Private Sub lbSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbSetting.Click, Label9.Click
        ' Reloads the file first, so the Settings form shows the saved values when it opens.
        loadDefaultSettings()
        Settings.Show()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' Each picture acts as a larger target for its radio button, whose handler then updates
        ' command.
        RadioSwitch.Checked = True
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        RadioStandBy.Checked = True
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        RadioRestart.Checked = True
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        RadioShutdown.Checked = True
    End Sub

    Private Sub main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Hides the form only when it is minimized and tray mode is on; double-clicking the tray
        ' icon brings it back.
        If WindowState = FormWindowState.Minimized And Settings.ckbSystemTray.Checked = True Then
            Me.Hide()
            systemTray.ShowBalloonTip(2, "iShutdown Timer is still running", " ", ToolTipIcon.Info)
        End If
    End Sub

    Private Sub systemTray_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles systemTray.MouseDoubleClick
        If Me.Visible Then
            Me.Hide()
        Else
            Me.Show()
            ShowInTaskbar = True
            ' Restores the form from the minimized state it was hidden in; without this it would
            ' reappear minimized.
            WindowState = FormWindowState.Normal
            StartPosition = FormStartPosition.CenterScreen
        End If
    End Sub

    Private Sub lbCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbCredit.Click
        about.Show()
    End Sub

    Public Function loadDefaultSettings() As Boolean
        Dim fileObject As StreamReader = Nothing
        Try
            ' The file holds seven lines in a fixed order, which must match defaultSetting. The
            ' four check boxes need the text "True" or "False". On any failure here, such as a
            ' missing file, bad text or a short file, the defaults are written and, where they
            ' could be, the load runs again.
            fileObject = File.OpenText("C:\iST.db")
            Settings.BGImage(fileObject.ReadLine())
            ' Assigning a line to Checked relies on VB converting the text to Boolean; a
            ' conversion failure sends control to the Catch.
            Settings.ckbStartUp.Checked = fileObject.ReadLine()
            Settings.ckbCurrentTime.Checked = fileObject.ReadLine()
            Settings.ckbSystemTray.Checked = fileObject.ReadLine()
            Settings.ckbForceQuit.Checked = fileObject.ReadLine()

            Settings.cmbColor.Text = fileObject.ReadLine()
            Settings.cmbBG.Text = fileObject.ReadLine()
            fileObject.Close()
            Settings.applyFontColor()
        Catch
            ' Closes the reader before the file is recreated, because an open read handle would
            ' block the write.
            If fileObject IsNot Nothing Then fileObject.Close()
            If defaultSetting() Then loadDefaultSettings()
        End Try
        ' Runs on both paths, so the clock label matches the check box even when the file was
        ' unreadable.
        If Settings.ckbCurrentTime.Checked = True Then
            currentTime.Visible = True
        Else
            currentTime.Visible = False
        End If
    End Function

    Public Function defaultSetting() As Boolean
        Dim fileObject As StreamWriter
        ' This overwrites any existing file. Where it cannot be written, it returns False.
        Try
            fileObject = File.CreateText("C:\iST.db")
        Catch
            Return False
        End Try

        ' Written in the order loadDefaultSettings reads them: background, start up off, clock
        ' shown, tray off, force quit off, font colour and background choice.
        fileObject.WriteLine("Vista Home")
        fileObject.WriteLine("False")
        fileObject.WriteLine("True")
        fileObject.WriteLine("False")
        fileObject.WriteLine("False")
        fileObject.WriteLine("White")
        fileObject.WriteLine("Vista Home")
        fileObject.Close()
        Return True
    End Function

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Dim theLink As String = "https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=DONATION_ACCOUNT_ID&lc=US&item_name=shutdown%2dtimer&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHosted"
        ' Passing a web address to Process.Start hands it to the shell, which opens it in the
        ' default browser.
        System.Diagnostics.Process.Start(theLink)
    End Sub
End Class
