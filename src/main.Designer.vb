<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.currentTime = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.lbMin = New System.Windows.Forms.Label
        Me.lbHr = New System.Windows.Forms.Label
        Me.lbSec = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.lbColon2 = New System.Windows.Forms.Label
        Me.lbColon1 = New System.Windows.Forms.Label
        Me.cmdStart = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdAbort = New System.Windows.Forms.Button
        Me.lbTimeLeft = New System.Windows.Forms.Label
        Me.RdShutdown = New System.Windows.Forms.RadioButton
        Me.RdRestart = New System.Windows.Forms.RadioButton
        Me.RdStandby = New System.Windows.Forms.RadioButton
        Me.RdSwitch = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel = New System.Windows.Forms.Panel
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.lbSetting = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.systemTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RadioShutdown = New System.Windows.Forms.RadioButton
        Me.RadioRestart = New System.Windows.Forms.RadioButton
        Me.RadioStandBy = New System.Windows.Forms.RadioButton
        Me.RadioSwitch = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbCredit = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'currentTime
        '
        Me.currentTime.AutoSize = True
        Me.currentTime.BackColor = System.Drawing.Color.Transparent
        Me.currentTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.currentTime.ForeColor = System.Drawing.Color.White
        Me.currentTime.Location = New System.Drawing.Point(13, 277)
        Me.currentTime.Name = "currentTime"
        Me.currentTime.Size = New System.Drawing.Size(30, 13)
        Me.currentTime.TabIndex = 3
        Me.currentTime.Text = "time"
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"01", "02", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55"})
        Me.ComboBox1.Location = New System.Drawing.Point(294, 198)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(65, 21)
        Me.ComboBox1.TabIndex = 3
        Me.ComboBox1.Text = "05"
        '
        'lbMin
        '
        Me.lbMin.AutoSize = True
        Me.lbMin.BackColor = System.Drawing.Color.Transparent
        Me.lbMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbMin.ForeColor = System.Drawing.Color.White
        Me.lbMin.Location = New System.Drawing.Point(119, 4)
        Me.lbMin.Name = "lbMin"
        Me.lbMin.Size = New System.Drawing.Size(24, 16)
        Me.lbMin.TabIndex = 10
        Me.lbMin.Text = "05"
        '
        'lbHr
        '
        Me.lbHr.AutoSize = True
        Me.lbHr.BackColor = System.Drawing.Color.Transparent
        Me.lbHr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbHr.ForeColor = System.Drawing.Color.White
        Me.lbHr.Location = New System.Drawing.Point(81, 4)
        Me.lbHr.Name = "lbHr"
        Me.lbHr.Size = New System.Drawing.Size(24, 16)
        Me.lbHr.TabIndex = 11
        Me.lbHr.Text = "00"
        '
        'lbSec
        '
        Me.lbSec.AutoSize = True
        Me.lbSec.BackColor = System.Drawing.Color.Transparent
        Me.lbSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbSec.ForeColor = System.Drawing.Color.White
        Me.lbSec.Location = New System.Drawing.Point(156, 4)
        Me.lbSec.Name = "lbSec"
        Me.lbSec.Size = New System.Drawing.Size(24, 16)
        Me.lbSec.TabIndex = 12
        Me.lbSec.Text = "00"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15"})
        Me.ComboBox2.Location = New System.Drawing.Point(163, 198)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(65, 21)
        Me.ComboBox2.TabIndex = 2
        Me.ComboBox2.Text = "00"
        '
        'lbColon2
        '
        Me.lbColon2.AutoSize = True
        Me.lbColon2.BackColor = System.Drawing.Color.Transparent
        Me.lbColon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbColon2.ForeColor = System.Drawing.Color.White
        Me.lbColon2.Location = New System.Drawing.Point(145, 3)
        Me.lbColon2.Name = "lbColon2"
        Me.lbColon2.Size = New System.Drawing.Size(12, 16)
        Me.lbColon2.TabIndex = 14
        Me.lbColon2.Text = ":"
        '
        'lbColon1
        '
        Me.lbColon1.AutoSize = True
        Me.lbColon1.BackColor = System.Drawing.Color.Transparent
        Me.lbColon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbColon1.ForeColor = System.Drawing.Color.White
        Me.lbColon1.Location = New System.Drawing.Point(106, 3)
        Me.lbColon1.Name = "lbColon1"
        Me.lbColon1.Size = New System.Drawing.Size(12, 16)
        Me.lbColon1.TabIndex = 15
        Me.lbColon1.Text = ":"
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(152, 235)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(86, 26)
        Me.cmdStart.TabIndex = 1
        Me.cmdStart.Text = "Start"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(235, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "hours"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(365, 201)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "minutes"
        '
        'cmdAbort
        '
        Me.cmdAbort.Location = New System.Drawing.Point(248, 235)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(86, 26)
        Me.cmdAbort.TabIndex = 20
        Me.cmdAbort.Text = "Abort"
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        'lbTimeLeft
        '
        Me.lbTimeLeft.AutoSize = True
        Me.lbTimeLeft.BackColor = System.Drawing.Color.Transparent
        Me.lbTimeLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbTimeLeft.ForeColor = System.Drawing.Color.White
        Me.lbTimeLeft.Location = New System.Drawing.Point(6, 3)
        Me.lbTimeLeft.Name = "lbTimeLeft"
        Me.lbTimeLeft.Size = New System.Drawing.Size(72, 16)
        Me.lbTimeLeft.TabIndex = 25
        Me.lbTimeLeft.Text = "Time left:"
        '
        'RdShutdown
        '
        Me.RdShutdown.AutoSize = True
        Me.RdShutdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RdShutdown.Location = New System.Drawing.Point(364, 4)
        Me.RdShutdown.Name = "RdShutdown"
        Me.RdShutdown.Size = New System.Drawing.Size(72, 17)
        Me.RdShutdown.TabIndex = 34
        Me.RdShutdown.TabStop = True
        Me.RdShutdown.Text = "Turn Off"
        Me.RdShutdown.UseVisualStyleBackColor = True
        '
        'RdRestart
        '
        Me.RdRestart.AutoSize = True
        Me.RdRestart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RdRestart.Location = New System.Drawing.Point(258, 4)
        Me.RdRestart.Name = "RdRestart"
        Me.RdRestart.Size = New System.Drawing.Size(66, 17)
        Me.RdRestart.TabIndex = 33
        Me.RdRestart.TabStop = True
        Me.RdRestart.Text = "Restart"
        Me.RdRestart.UseVisualStyleBackColor = True
        '
        'RdStandby
        '
        Me.RdStandby.AutoSize = True
        Me.RdStandby.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RdStandby.Location = New System.Drawing.Point(143, 4)
        Me.RdStandby.Name = "RdStandby"
        Me.RdStandby.Size = New System.Drawing.Size(76, 17)
        Me.RdStandby.TabIndex = 32
        Me.RdStandby.TabStop = True
        Me.RdStandby.Text = "Stand By"
        Me.RdStandby.UseVisualStyleBackColor = True
        '
        'RdSwitch
        '
        Me.RdSwitch.AutoSize = True
        Me.RdSwitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RdSwitch.Location = New System.Drawing.Point(27, 4)
        Me.RdSwitch.Name = "RdSwitch"
        Me.RdSwitch.Size = New System.Drawing.Size(93, 17)
        Me.RdSwitch.TabIndex = 31
        Me.RdSwitch.TabStop = True
        Me.RdSwitch.Text = "Switch User"
        Me.RdSwitch.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.RdShutdown)
        Me.Panel1.Controls.Add(Me.RdRestart)
        Me.Panel1.Controls.Add(Me.RdStandby)
        Me.Panel1.Controls.Add(Me.RdSwitch)
        Me.Panel1.Location = New System.Drawing.Point(12, 86)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(459, 31)
        Me.Panel1.TabIndex = 35
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(65, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 16)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Count down:"
        '
        'Panel
        '
        Me.Panel.BackColor = System.Drawing.Color.Black
        Me.Panel.Controls.Add(Me.lbTimeLeft)
        Me.Panel.Controls.Add(Me.lbColon1)
        Me.Panel.Controls.Add(Me.lbColon2)
        Me.Panel.Controls.Add(Me.lbSec)
        Me.Panel.Controls.Add(Me.lbHr)
        Me.Panel.Controls.Add(Me.lbMin)
        Me.Panel.Controls.Add(Me.PictureBox6)
        Me.Panel.Location = New System.Drawing.Point(148, 145)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(188, 23)
        Me.Panel.TabIndex = 42
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Black
        Me.PictureBox6.Location = New System.Drawing.Point(-1, 160)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(196, 35)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 40
        Me.PictureBox6.TabStop = False
        '
        'lbSetting
        '
        Me.lbSetting.AutoSize = True
        Me.lbSetting.BackColor = System.Drawing.Color.Transparent
        Me.lbSetting.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbSetting.Location = New System.Drawing.Point(427, 277)
        Me.lbSetting.Name = "lbSetting"
        Me.lbSetting.Size = New System.Drawing.Size(53, 13)
        Me.lbSetting.TabIndex = 44
        Me.lbSetting.Text = "Settings"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = Global.WindowsApplication.My.Resources.Resources.Fermer_SZ_icon
        Me.PictureBox4.Location = New System.Drawing.Point(54, 32)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 24
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = Global.WindowsApplication.My.Resources.Resources.Veille_SZ_icon
        Me.PictureBox3.Location = New System.Drawing.Point(276, 32)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 23
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = Global.WindowsApplication.My.Resources.Resources.Redem_SZ_icon
        Me.PictureBox2.Location = New System.Drawing.Point(163, 32)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.WindowsApplication.My.Resources.Resources.Arreter_SZ_icon
        Me.PictureBox1.Location = New System.Drawing.Point(383, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = Global.WindowsApplication.My.Resources.Resources.frame
        Me.PictureBox8.Location = New System.Drawing.Point(137, 137)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(210, 38)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 43
        Me.PictureBox8.TabStop = False
        '
        'systemTray
        '
        Me.systemTray.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.systemTray.BalloonTipText = "Running:"
        Me.systemTray.Icon = CType(resources.GetObject("systemTray.Icon"), System.Drawing.Icon)
        Me.systemTray.Text = "iShutdown Timer"
        Me.systemTray.Visible = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(49, 277)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(230, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "hours"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(362, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 16)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "minutes"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.RadioShutdown)
        Me.Panel2.Controls.Add(Me.RadioRestart)
        Me.Panel2.Controls.Add(Me.RadioStandBy)
        Me.Panel2.Controls.Add(Me.RadioSwitch)
        Me.Panel2.Location = New System.Drawing.Point(12, 86)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(459, 31)
        Me.Panel2.TabIndex = 35
        '
        'RadioShutdown
        '
        Me.RadioShutdown.AutoSize = True
        Me.RadioShutdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RadioShutdown.ForeColor = System.Drawing.Color.White
        Me.RadioShutdown.Location = New System.Drawing.Point(364, 4)
        Me.RadioShutdown.Name = "RadioShutdown"
        Me.RadioShutdown.Size = New System.Drawing.Size(72, 17)
        Me.RadioShutdown.TabIndex = 4
        Me.RadioShutdown.TabStop = True
        Me.RadioShutdown.Text = "Turn Off"
        Me.RadioShutdown.UseVisualStyleBackColor = True
        '
        'RadioRestart
        '
        Me.RadioRestart.AutoSize = True
        Me.RadioRestart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RadioRestart.ForeColor = System.Drawing.Color.White
        Me.RadioRestart.Location = New System.Drawing.Point(143, 4)
        Me.RadioRestart.Name = "RadioRestart"
        Me.RadioRestart.Size = New System.Drawing.Size(66, 17)
        Me.RadioRestart.TabIndex = 6
        Me.RadioRestart.TabStop = True
        Me.RadioRestart.Text = "Restart"
        Me.RadioRestart.UseVisualStyleBackColor = True
        '
        'RadioStandBy
        '
        Me.RadioStandBy.AutoSize = True
        Me.RadioStandBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RadioStandBy.ForeColor = System.Drawing.Color.White
        Me.RadioStandBy.Location = New System.Drawing.Point(255, 4)
        Me.RadioStandBy.Name = "RadioStandBy"
        Me.RadioStandBy.Size = New System.Drawing.Size(76, 17)
        Me.RadioStandBy.TabIndex = 7
        Me.RadioStandBy.TabStop = True
        Me.RadioStandBy.Text = "Stand By"
        Me.RadioStandBy.UseVisualStyleBackColor = True
        '
        'RadioSwitch
        '
        Me.RadioSwitch.AutoSize = True
        Me.RadioSwitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RadioSwitch.ForeColor = System.Drawing.Color.White
        Me.RadioSwitch.Location = New System.Drawing.Point(36, 4)
        Me.RadioSwitch.Name = "RadioSwitch"
        Me.RadioSwitch.Size = New System.Drawing.Size(67, 17)
        Me.RadioSwitch.TabIndex = 5
        Me.RadioSwitch.TabStop = True
        Me.RadioSwitch.Text = "Log Off"
        Me.RadioSwitch.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(69, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 16)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Count down:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(427, 277)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Settings"
        '
        'lbCredit
        '
        Me.lbCredit.AutoSize = True
        Me.lbCredit.BackColor = System.Drawing.Color.Transparent
        Me.lbCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbCredit.ForeColor = System.Drawing.Color.White
        Me.lbCredit.Location = New System.Drawing.Point(343, 277)
        Me.lbCredit.Name = "lbCredit"
        Me.lbCredit.Size = New System.Drawing.Size(40, 13)
        Me.lbCredit.TabIndex = 8
        Me.lbCredit.Text = "About"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(381, 277)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "Donate"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.BackgroundImage = Global.WindowsApplication.My.Resources.Resources.longhorn
        Me.ClientSize = New System.Drawing.Size(492, 298)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lbCredit)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbSetting)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.currentTime)
        Me.Controls.Add(Me.PictureBox8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(500, 330)
        Me.MinimumSize = New System.Drawing.Size(500, 330)
        Me.Name = "main"
        Me.Text = "iShutdown Timer"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents currentTime As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents lbMin As System.Windows.Forms.Label
    Friend WithEvents lbHr As System.Windows.Forms.Label
    Friend WithEvents lbSec As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents lbColon2 As System.Windows.Forms.Label
    Friend WithEvents lbColon1 As System.Windows.Forms.Label
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lbTimeLeft As System.Windows.Forms.Label
    Friend WithEvents RdShutdown As System.Windows.Forms.RadioButton
    Friend WithEvents RdRestart As System.Windows.Forms.RadioButton
    Friend WithEvents RdStandby As System.Windows.Forms.RadioButton
    Friend WithEvents RdSwitch As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents lbSetting As System.Windows.Forms.Label
    Friend WithEvents systemTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioShutdown As System.Windows.Forms.RadioButton
    Friend WithEvents RadioRestart As System.Windows.Forms.RadioButton
    Friend WithEvents RadioStandBy As System.Windows.Forms.RadioButton
    Friend WithEvents RadioSwitch As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbCredit As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
