Public Class Settings

    ''' <summary>
    ''' "Vista Home" is the picture the main window is designed with. Any other name shows none.
    ''' </summary>
    Public Sub BGImage(ByVal name As String)
        If name = "Vista Home" Then
            main.BackgroundImage = My.Resources.longhorn
        Else
            main.BackgroundImage = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The main window holds a white and a black copy of some captions at one place. The copy in
    ''' cmbColor's colour is shown and the other hidden; the captions that stand once take the colour.
    ''' </summary>
    Public Sub applyFontColor()
        Dim white As Boolean = cmbColor.Text = "White"
        Dim fontColor As Color = Color.Black
        If white Then fontColor = Color.White
        With main
            .Label4.Visible = white
            .Label6.Visible = white
            .Label7.Visible = white
            .Label9.Visible = white
            .Panel2.Visible = white
            .Label2.Visible = Not white
            .Label3.Visible = Not white
            .Label5.Visible = Not white
            .lbSetting.Visible = Not white
            .Panel1.Visible = Not white
            .currentTime.ForeColor = fontColor
            .lbCredit.ForeColor = fontColor
            .Label8.ForeColor = fontColor
        End With
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' The seven lines follow the order that main.loadDefaultSettings reads.
        IO.File.WriteAllLines("C:\iST.db", New String() {cmbBG.Text, ckbStartUp.Checked, ckbCurrentTime.Checked, _
            ckbSystemTray.Checked, ckbForceQuit.Checked, cmbColor.Text, cmbBG.Text})
        Dim runKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        If ckbStartUp.Checked = True Then
            runKey.SetValue(main.Text, Application.ExecutablePath)
        Else
            runKey.DeleteValue(main.Text, False)
        End If
        runKey.Close()
        main.loadDefaultSettings()
        Me.Hide()
    End Sub

    Private Sub Settings_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' main reads the boxes later through this default instance, so closing only hides it.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
