<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ckbStartUp = New System.Windows.Forms.CheckBox
        Me.ckbCurrentTime = New System.Windows.Forms.CheckBox
        Me.ckbSystemTray = New System.Windows.Forms.CheckBox
        Me.ckbForceQuit = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbColor = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbBG = New System.Windows.Forms.ComboBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ckbStartUp
        '
        Me.ckbStartUp.AutoSize = True
        Me.ckbStartUp.Location = New System.Drawing.Point(12, 12)
        Me.ckbStartUp.Name = "ckbStartUp"
        Me.ckbStartUp.TabIndex = 0
        Me.ckbStartUp.Text = "Run at start-up"
        Me.ckbStartUp.UseVisualStyleBackColor = True
        '
        'ckbCurrentTime
        '
        Me.ckbCurrentTime.AutoSize = True
        Me.ckbCurrentTime.Location = New System.Drawing.Point(12, 35)
        Me.ckbCurrentTime.Name = "ckbCurrentTime"
        Me.ckbCurrentTime.TabIndex = 1
        Me.ckbCurrentTime.Text = "Show the current time"
        Me.ckbCurrentTime.UseVisualStyleBackColor = True
        '
        'ckbSystemTray
        '
        Me.ckbSystemTray.AutoSize = True
        Me.ckbSystemTray.Location = New System.Drawing.Point(12, 58)
        Me.ckbSystemTray.Name = "ckbSystemTray"
        Me.ckbSystemTray.TabIndex = 2
        Me.ckbSystemTray.Text = "Hide to the system tray when minimised"
        Me.ckbSystemTray.UseVisualStyleBackColor = True
        '
        'ckbForceQuit
        '
        Me.ckbForceQuit.AutoSize = True
        Me.ckbForceQuit.Location = New System.Drawing.Point(12, 81)
        Me.ckbForceQuit.Name = "ckbForceQuit"
        Me.ckbForceQuit.TabIndex = 3
        Me.ckbForceQuit.Text = "Force programs to quit"
        Me.ckbForceQuit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Font colour:"
        '
        'cmbColor
        '
        Me.cmbColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColor.Items.AddRange(New Object() {"White", "Black"})
        Me.cmbColor.Location = New System.Drawing.Point(110, 110)
        Me.cmbColor.Name = "cmbColor"
        Me.cmbColor.Size = New System.Drawing.Size(150, 21)
        Me.cmbColor.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Background:"
        '
        'cmbBG
        '
        Me.cmbBG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBG.Items.AddRange(New Object() {"Vista Home", "None"})
        Me.cmbBG.Location = New System.Drawing.Point(110, 137)
        Me.cmbBG.Name = "cmbBG"
        Me.cmbBG.Size = New System.Drawing.Size(150, 21)
        Me.cmbBG.TabIndex = 5
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(110, 172)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 26)
        Me.cmdSave.TabIndex = 6
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AcceptButton = Me.cmdSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 212)
        Me.Controls.Add(Me.ckbStartUp)
        Me.Controls.Add(Me.ckbCurrentTime)
        Me.Controls.Add(Me.ckbSystemTray)
        Me.Controls.Add(Me.ckbForceQuit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbColor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbBG)
        Me.Controls.Add(Me.cmdSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ckbStartUp As System.Windows.Forms.CheckBox
    Friend WithEvents ckbCurrentTime As System.Windows.Forms.CheckBox
    Friend WithEvents ckbSystemTray As System.Windows.Forms.CheckBox
    Friend WithEvents ckbForceQuit As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbBG As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
End Class
