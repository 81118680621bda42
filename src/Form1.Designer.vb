Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer_Main = New System.Windows.Forms.Timer(Me.components)
        Me.DateTimeLabel = New System.Windows.Forms.Label
        Me.Ambient_Label = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutTimeYouClickedThisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IntervalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.SkyLabel = New System.Windows.Forms.Label
        Me.lblWindSpd1 = New System.Windows.Forms.Label
        Me.lblHumdity1 = New System.Windows.Forms.Label
        Me.lblDew1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer_Error = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.Timer_Clock = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog_remoteLog = New System.Windows.Forms.OpenFileDialog
        Me.rain_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.lblError = New System.Windows.Forms.Label
        Me.Timer_WriteError = New System.Windows.Forms.Timer(Me.components)
        Me.UploadTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRemoteRetry = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker
        Me.Label_Alert = New System.Windows.Forms.Label
        Me.CloudyLabel = New System.Windows.Forms.Label
        Me.RainLabel = New System.Windows.Forms.Label
        Me.DayLabel = New System.Windows.Forms.Label
        Me.lblWindy = New System.Windows.Forms.Label
        Me.PBarAmbient = New System.Windows.Forms.Label
        Me.PbarSky = New System.Windows.Forms.Label
        Me.PbarDew = New System.Windows.Forms.Label
        Me.PbarWind = New System.Windows.Forms.Label
        Me.PbarHumidity = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PbarMoisture = New System.Windows.Forms.Label
        Me.PbarBrightness = New System.Windows.Forms.Label
        Me.lblMoisture = New System.Windows.Forms.Label
        Me.lblBrightness = New System.Windows.Forms.Label
        Me.FileToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.WeatherLogMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.WeatherLogsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.WeatherFileLogItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.WeatherArchiveItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.EthernetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripScale = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripResetGraph = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.UpdateMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.lblHumidity = New System.Windows.Forms.Label
        Me.lblDew = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CkbxShowGraph = New System.Windows.Forms.CheckBox
        Me.Timer_Reset = New System.Windows.Forms.Timer(Me.components)
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.lblAmbient = New System.Windows.Forms.Label
        Me.TimerAmbient = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBaro = New System.Windows.Forms.Timer(Me.components)
        Me.TimerHourlyBaroCheck = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.TimerTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.TimerWxCopyRetry = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEthernetRetry = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer_Main
        '
        '
        'DateTimeLabel
        '
        Me.DateTimeLabel.BackColor = System.Drawing.SystemColors.Control
        Me.DateTimeLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimeLabel.ForeColor = System.Drawing.Color.Black
        Me.DateTimeLabel.Location = New System.Drawing.Point(223, 5)
        Me.DateTimeLabel.Name = "DateTimeLabel"
        Me.DateTimeLabel.Size = New System.Drawing.Size(175, 15)
        Me.DateTimeLabel.TabIndex = 2
        Me.DateTimeLabel.Text = "Time of Day"
        Me.DateTimeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Ambient_Label
        '
        Me.Ambient_Label.AutoSize = True
        Me.Ambient_Label.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ambient_Label.Location = New System.Drawing.Point(216, 10)
        Me.Ambient_Label.Name = "Ambient_Label"
        Me.Ambient_Label.Size = New System.Drawing.Size(28, 16)
        Me.Ambient_Label.TabIndex = 4
        Me.Ambient_Label.Text = "----"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Ambient:"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "&File"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(214, 6)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(214, 6)
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(125, 22)
        Me.ToolStripMenuItem3.Text = "Settings..."
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.toolStripSeparator6, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Image = CType(resources.GetObject("ContentsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ContentsToolStripMenuItem.Text = "Instructions"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        Me.toolStripSeparator6.Size = New System.Drawing.Size(133, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutTimeYouClickedThisToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'AboutTimeYouClickedThisToolStripMenuItem
        '
        Me.AboutTimeYouClickedThisToolStripMenuItem.Name = "AboutTimeYouClickedThisToolStripMenuItem"
        Me.AboutTimeYouClickedThisToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.AboutTimeYouClickedThisToolStripMenuItem.Text = " Temperature Sender ver. 27"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'IntervalToolStripMenuItem
        '
        Me.IntervalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox1})
        Me.IntervalToolStripMenuItem.Name = "IntervalToolStripMenuItem"
        Me.IntervalToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.IntervalToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.IntervalToolStripMenuItem.Text = "&Interval"
        Me.IntervalToolStripMenuItem.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.AutoSize = False
        Me.ToolStripComboBox1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripComboBox1.DropDownWidth = 40
        Me.ToolStripComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "10", "20", "30", "60"})
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(40, 23)
        Me.ToolStripComboBox1.Text = "10"
        Me.ToolStripComboBox1.ToolTipText = "Update interval (in seconds)"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Sky Temp:"
        '
        'SkyLabel
        '
        Me.SkyLabel.AutoSize = True
        Me.SkyLabel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SkyLabel.Location = New System.Drawing.Point(216, 30)
        Me.SkyLabel.Name = "SkyLabel"
        Me.SkyLabel.Size = New System.Drawing.Size(28, 16)
        Me.SkyLabel.TabIndex = 9
        Me.SkyLabel.Text = "----"
        '
        'lblWindSpd1
        '
        Me.lblWindSpd1.AutoSize = True
        Me.lblWindSpd1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpd1.Location = New System.Drawing.Point(216, 70)
        Me.lblWindSpd1.Name = "lblWindSpd1"
        Me.lblWindSpd1.Size = New System.Drawing.Size(28, 16)
        Me.lblWindSpd1.TabIndex = 17
        Me.lblWindSpd1.Text = "----"
        '
        'lblHumdity1
        '
        Me.lblHumdity1.AutoSize = True
        Me.lblHumdity1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHumdity1.Location = New System.Drawing.Point(216, 90)
        Me.lblHumdity1.Name = "lblHumdity1"
        Me.lblHumdity1.Size = New System.Drawing.Size(28, 16)
        Me.lblHumdity1.TabIndex = 16
        Me.lblHumdity1.Text = "----"
        '
        'lblDew1
        '
        Me.lblDew1.AutoSize = True
        Me.lblDew1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDew1.Location = New System.Drawing.Point(216, 50)
        Me.lblDew1.Name = "lblDew1"
        Me.lblDew1.Size = New System.Drawing.Size(28, 16)
        Me.lblDew1.TabIndex = 15
        Me.lblDew1.Text = "----"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Wind Speed:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Humidity:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Dew Point:"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(388, 22)
        Me.ToolStripMenuItem1.Text = "Help! I'm trapped in a computer program and can't get out!"
        '
        'Timer_Error
        '
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(159, 6)
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'Timer_Clock
        '
        '
        'OpenFileDialog_remoteLog
        '
        Me.OpenFileDialog_remoteLog.FileName = "OpenFileDialog3"
        '
        'rain_Timer
        '
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(201, 6)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(201, 6)
        '
        'lblError
        '
        Me.lblError.AutoSize = True
        Me.lblError.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblError.Location = New System.Drawing.Point(13, 198)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(79, 13)
        Me.lblError.TabIndex = 20
        Me.lblError.Text = "Not Connected"
        '
        'Timer_WriteError
        '
        '
        'UploadTimer
        '
        '
        'TimerRemoteRetry
        '
        '
        'BackgroundWorker2
        '
        '
        'Label_Alert
        '
        Me.Label_Alert.BackColor = System.Drawing.Color.LimeGreen
        Me.Label_Alert.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Alert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Alert.ForeColor = System.Drawing.Color.Black
        Me.Label_Alert.Location = New System.Drawing.Point(312, 196)
        Me.Label_Alert.Name = "Label_Alert"
        Me.Label_Alert.Size = New System.Drawing.Size(80, 18)
        Me.Label_Alert.TabIndex = 0
        Me.Label_Alert.Text = "Safe"
        Me.Label_Alert.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CloudyLabel
        '
        Me.CloudyLabel.AutoSize = True
        Me.CloudyLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloudyLabel.ForeColor = System.Drawing.Color.Yellow
        Me.CloudyLabel.Location = New System.Drawing.Point(3, 31)
        Me.CloudyLabel.Name = "CloudyLabel"
        Me.CloudyLabel.Size = New System.Drawing.Size(69, 15)
        Me.CloudyLabel.TabIndex = 18
        Me.CloudyLabel.Text = "CloudClear"
        '
        'RainLabel
        '
        Me.RainLabel.AutoSize = True
        Me.RainLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RainLabel.ForeColor = System.Drawing.Color.Green
        Me.RainLabel.Location = New System.Drawing.Point(3, 111)
        Me.RainLabel.Name = "RainLabel"
        Me.RainLabel.Size = New System.Drawing.Size(51, 15)
        Me.RainLabel.TabIndex = 19
        Me.RainLabel.Text = "RainDry"
        '
        'DayLabel
        '
        Me.DayLabel.AutoSize = True
        Me.DayLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DayLabel.ForeColor = System.Drawing.Color.Green
        Me.DayLabel.Location = New System.Drawing.Point(3, 131)
        Me.DayLabel.Name = "DayLabel"
        Me.DayLabel.Size = New System.Drawing.Size(57, 15)
        Me.DayLabel.TabIndex = 20
        Me.DayLabel.Text = "DayNight"
        '
        'lblWindy
        '
        Me.lblWindy.AutoSize = True
        Me.lblWindy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindy.ForeColor = System.Drawing.Color.Green
        Me.lblWindy.Location = New System.Drawing.Point(3, 71)
        Me.lblWindy.Name = "lblWindy"
        Me.lblWindy.Size = New System.Drawing.Size(36, 15)
        Me.lblWindy.TabIndex = 21
        Me.lblWindy.Text = "Wind"
        '
        'PBarAmbient
        '
        Me.PBarAmbient.BackColor = System.Drawing.Color.LimeGreen
        Me.PBarAmbient.Location = New System.Drawing.Point(1, 0)
        Me.PBarAmbient.Name = "PBarAmbient"
        Me.PBarAmbient.Size = New System.Drawing.Size(2, 10)
        Me.PBarAmbient.TabIndex = 52
        '
        'PbarSky
        '
        Me.PbarSky.BackColor = System.Drawing.Color.LimeGreen
        Me.PbarSky.Location = New System.Drawing.Point(1, 0)
        Me.PbarSky.Name = "PbarSky"
        Me.PbarSky.Size = New System.Drawing.Size(2, 10)
        Me.PbarSky.TabIndex = 53
        '
        'PbarDew
        '
        Me.PbarDew.BackColor = System.Drawing.Color.LimeGreen
        Me.PbarDew.Location = New System.Drawing.Point(1, 0)
        Me.PbarDew.Name = "PbarDew"
        Me.PbarDew.Size = New System.Drawing.Size(2, 10)
        Me.PbarDew.TabIndex = 54
        '
        'PbarWind
        '
        Me.PbarWind.BackColor = System.Drawing.Color.LimeGreen
        Me.PbarWind.Location = New System.Drawing.Point(1, 0)
        Me.PbarWind.Name = "PbarWind"
        Me.PbarWind.Size = New System.Drawing.Size(2, 10)
        Me.PbarWind.TabIndex = 55
        '
        'PbarHumidity
        '
        Me.PbarHumidity.BackColor = System.Drawing.Color.LimeGreen
        Me.PbarHumidity.Location = New System.Drawing.Point(1, 0)
        Me.PbarHumidity.Name = "PbarHumidity"
        Me.PbarHumidity.Size = New System.Drawing.Size(2, 10)
        Me.PbarHumidity.TabIndex = 56
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 16)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Brightness:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 16)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Moisture:"
        '
        'PbarMoisture
        '
        Me.PbarMoisture.BackColor = System.Drawing.Color.LimeGreen
        Me.PbarMoisture.Location = New System.Drawing.Point(1, 0)
        Me.PbarMoisture.Name = "PbarMoisture"
        Me.PbarMoisture.Size = New System.Drawing.Size(2, 10)
        Me.PbarMoisture.TabIndex = 59
        '
        'PbarBrightness
        '
        Me.PbarBrightness.BackColor = System.Drawing.Color.LimeGreen
        Me.PbarBrightness.Location = New System.Drawing.Point(1, 0)
        Me.PbarBrightness.Name = "PbarBrightness"
        Me.PbarBrightness.Size = New System.Drawing.Size(2, 10)
        Me.PbarBrightness.TabIndex = 60
        '
        'lblMoisture
        '
        Me.lblMoisture.AutoSize = True
        Me.lblMoisture.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMoisture.Location = New System.Drawing.Point(216, 110)
        Me.lblMoisture.Name = "lblMoisture"
        Me.lblMoisture.Size = New System.Drawing.Size(28, 16)
        Me.lblMoisture.TabIndex = 61
        Me.lblMoisture.Text = "----"
        '
        'lblBrightness
        '
        Me.lblBrightness.AutoSize = True
        Me.lblBrightness.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrightness.Location = New System.Drawing.Point(216, 130)
        Me.lblBrightness.Name = "lblBrightness"
        Me.lblBrightness.Size = New System.Drawing.Size(28, 16)
        Me.lblBrightness.TabIndex = 62
        Me.lblBrightness.Text = "----"
        '
        'FileToolStripMenuItem2
        '
        Me.FileToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WeatherLogMenuItem, Me.ToolStripSeparator9, Me.WeatherLogsMenuItem, Me.ToolStripSeparator14, Me.WeatherFileLogItem, Me.ToolStripSeparator7, Me.WeatherArchiveItem, Me.ToolStripSeparator15, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem2.Name = "FileToolStripMenuItem2"
        Me.FileToolStripMenuItem2.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem2.Text = "&File"
        '
        'WeatherLogMenuItem
        '
        Me.WeatherLogMenuItem.Image = CType(resources.GetObject("WeatherLogMenuItem.Image"), System.Drawing.Image)
        Me.WeatherLogMenuItem.Name = "WeatherLogMenuItem"
        Me.WeatherLogMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.WeatherLogMenuItem.Text = "&Daily Weather Log"
        Me.WeatherLogMenuItem.ToolTipText = "Open weather log"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(190, 6)
        '
        'WeatherLogsMenuItem
        '
        Me.WeatherLogsMenuItem.Image = CType(resources.GetObject("WeatherLogsMenuItem.Image"), System.Drawing.Image)
        Me.WeatherLogsMenuItem.Name = "WeatherLogsMenuItem"
        Me.WeatherLogsMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.WeatherLogsMenuItem.Text = "&Weather Log Archives"
        Me.WeatherLogsMenuItem.ToolTipText = "Open weather log folder"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(190, 6)
        '
        'WeatherFileLogItem
        '
        Me.WeatherFileLogItem.Image = CType(resources.GetObject("WeatherFileLogItem.Image"), System.Drawing.Image)
        Me.WeatherFileLogItem.Name = "WeatherFileLogItem"
        Me.WeatherFileLogItem.Size = New System.Drawing.Size(193, 22)
        Me.WeatherFileLogItem.Text = "W&eather Data Files"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(190, 6)
        '
        'WeatherArchiveItem
        '
        Me.WeatherArchiveItem.Image = CType(resources.GetObject("WeatherArchiveItem.Image"), System.Drawing.Image)
        Me.WeatherArchiveItem.Name = "WeatherArchiveItem"
        Me.WeatherArchiveItem.Size = New System.Drawing.Size(193, 22)
        Me.WeatherArchiveItem.Text = "We&ather Data Archives"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(190, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Image = CType(resources.GetObject("ExitToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.ExitToolStripMenuItem1.Text = "E&xit"
        Me.ExitToolStripMenuItem1.ToolTipText = "Exit program"
        '
        'ToolsToolStripMenuItem1
        '
        Me.ToolsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomizeToolStripMenuItem, Me.ToolStripSeparator10, Me.ToolStripMenuItem4, Me.ToolStripSeparator12, Me.EthernetToolStripMenuItem, Me.ToolStripSeparator16, Me.ToolStripScale, Me.ToolStripSeparator2, Me.ToolStripMenuItem2, Me.ToolStripSeparator13, Me.ToolStripResetGraph})
        Me.ToolsToolStripMenuItem1.Name = "ToolsToolStripMenuItem1"
        Me.ToolsToolStripMenuItem1.Size = New System.Drawing.Size(61, 20)
        Me.ToolsToolStripMenuItem1.Text = "&Settings"
        '
        'CustomizeToolStripMenuItem
        '
        Me.CustomizeToolStripMenuItem.Image = CType(resources.GetObject("CustomizeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CustomizeToolStripMenuItem.Name = "CustomizeToolStripMenuItem"
        Me.CustomizeToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.CustomizeToolStripMenuItem.Text = "&Program Settings"
        Me.CustomizeToolStripMenuItem.ToolTipText = "Open program settings dialog"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(162, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem4.Text = "&Ftp Settings"
        Me.ToolStripMenuItem4.ToolTipText = "Open ftp settings dialog"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(162, 6)
        '
        'EthernetToolStripMenuItem
        '
        Me.EthernetToolStripMenuItem.Image = CType(resources.GetObject("EthernetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EthernetToolStripMenuItem.Name = "EthernetToolStripMenuItem"
        Me.EthernetToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.EthernetToolStripMenuItem.Text = "&Ethernet Settings"
        Me.EthernetToolStripMenuItem.ToolTipText = "Open Ethernet Settings dialog"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(162, 6)
        '
        'ToolStripScale
        '
        Me.ToolStripScale.Image = CType(resources.GetObject("ToolStripScale.Image"), System.Drawing.Image)
        Me.ToolStripScale.Name = "ToolStripScale"
        Me.ToolStripScale.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripScale.Text = "&Scale Settings"
        Me.ToolStripScale.ToolTipText = "Open scale settings dialog"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(162, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = My.Resources.Resources._018
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem2.Text = "&Calibrate Sensors"
        Me.ToolStripMenuItem2.ToolTipText = "Open calibration settings dialog"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(162, 6)
        '
        'ToolStripResetGraph
        '
        Me.ToolStripResetGraph.Image = CType(resources.GetObject("ToolStripResetGraph.Image"), System.Drawing.Image)
        Me.ToolStripResetGraph.Name = "ToolStripResetGraph"
        Me.ToolStripResetGraph.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripResetGraph.Text = "&Reset Graphs"
        Me.ToolStripResetGraph.ToolTipText = "Click to reset all graphs"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem1, Me.toolStripSeparator11, Me.UpdateMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem1})
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem2.Text = "&Help"
        '
        'ContentsToolStripMenuItem1
        '
        Me.ContentsToolStripMenuItem1.Image = CType(resources.GetObject("ContentsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ContentsToolStripMenuItem1.Name = "ContentsToolStripMenuItem1"
        Me.ContentsToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.ContentsToolStripMenuItem1.Text = "&Contents"
        Me.ContentsToolStripMenuItem1.ToolTipText = "Open user's manual (web)"
        '
        'toolStripSeparator11
        '
        Me.toolStripSeparator11.Name = "toolStripSeparator11"
        Me.toolStripSeparator11.Size = New System.Drawing.Size(177, 6)
        '
        'UpdateMenuItem
        '
        Me.UpdateMenuItem.Image = CType(resources.GetObject("UpdateMenuItem.Image"), System.Drawing.Image)
        Me.UpdateMenuItem.Name = "UpdateMenuItem"
        Me.UpdateMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UpdateMenuItem.Text = "Check for &Updates..."
        Me.UpdateMenuItem.ToolTipText = "Check for online program updates"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(177, 6)
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Image = CType(resources.GetObject("AboutToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.AboutToolStripMenuItem1.Text = "&About..."
        Me.AboutToolStripMenuItem1.ToolTipText = "Hardware and software info"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem2, Me.ToolsToolStripMenuItem1, Me.HelpToolStripMenuItem2})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(405, 24)
        Me.MenuStrip1.TabIndex = 17
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'lblHumidity
        '
        Me.lblHumidity.AutoSize = True
        Me.lblHumidity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHumidity.ForeColor = System.Drawing.Color.Green
        Me.lblHumidity.Location = New System.Drawing.Point(3, 91)
        Me.lblHumidity.Name = "lblHumidity"
        Me.lblHumidity.Size = New System.Drawing.Size(43, 15)
        Me.lblHumidity.TabIndex = 23
        Me.lblHumidity.Text = "Humid"
        '
        'lblDew
        '
        Me.lblDew.AutoSize = True
        Me.lblDew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDew.ForeColor = System.Drawing.Color.Green
        Me.lblDew.Location = New System.Drawing.Point(3, 51)
        Me.lblDew.Name = "lblDew"
        Me.lblDew.Size = New System.Drawing.Size(32, 15)
        Me.lblDew.TabIndex = 22
        Me.lblDew.Text = "Dew"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Silver
        Me.Panel7.Controls.Add(Me.PbarBrightness)
        Me.Panel7.Location = New System.Drawing.Point(105, 134)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(100, 10)
        Me.Panel7.TabIndex = 66
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Controls.Add(Me.PbarMoisture)
        Me.Panel6.Location = New System.Drawing.Point(105, 114)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(100, 10)
        Me.Panel6.TabIndex = 66
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Controls.Add(Me.PbarHumidity)
        Me.Panel5.Location = New System.Drawing.Point(105, 94)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(100, 10)
        Me.Panel5.TabIndex = 66
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Controls.Add(Me.PbarWind)
        Me.Panel4.Location = New System.Drawing.Point(105, 74)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(100, 10)
        Me.Panel4.TabIndex = 66
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Controls.Add(Me.PbarDew)
        Me.Panel3.Location = New System.Drawing.Point(105, 54)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(100, 10)
        Me.Panel3.TabIndex = 65
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.PbarSky)
        Me.Panel2.Location = New System.Drawing.Point(105, 34)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(100, 10)
        Me.Panel2.TabIndex = 64
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.PBarAmbient)
        Me.Panel1.Location = New System.Drawing.Point(105, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 10)
        Me.Panel1.TabIndex = 63
        '
        'CkbxShowGraph
        '
        Me.CkbxShowGraph.AutoSize = True
        Me.CkbxShowGraph.Checked = True
        Me.CkbxShowGraph.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkbxShowGraph.Location = New System.Drawing.Point(218, 197)
        Me.CkbxShowGraph.Name = "CkbxShowGraph"
        Me.CkbxShowGraph.Size = New System.Drawing.Size(85, 17)
        Me.CkbxShowGraph.TabIndex = 65
        Me.CkbxShowGraph.Text = "Show Graph"
        Me.CkbxShowGraph.UseVisualStyleBackColor = True
        '
        'Timer_Reset
        '
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Controls.Add(Me.lblWindSpd1)
        Me.Panel8.Controls.Add(Me.Panel5)
        Me.Panel8.Controls.Add(Me.lblHumdity1)
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Controls.Add(Me.lblDew1)
        Me.Panel8.Controls.Add(Me.Panel3)
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Controls.Add(Me.Panel1)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.lblBrightness)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.SkyLabel)
        Me.Panel8.Controls.Add(Me.Ambient_Label)
        Me.Panel8.Controls.Add(Me.lblMoisture)
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Location = New System.Drawing.Point(9, 31)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(294, 159)
        Me.Panel8.TabIndex = 66
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.lblAmbient)
        Me.Panel9.Controls.Add(Me.lblHumidity)
        Me.Panel9.Controls.Add(Me.RainLabel)
        Me.Panel9.Controls.Add(Me.lblDew)
        Me.Panel9.Controls.Add(Me.DayLabel)
        Me.Panel9.Controls.Add(Me.lblWindy)
        Me.Panel9.Controls.Add(Me.CloudyLabel)
        Me.Panel9.Location = New System.Drawing.Point(309, 31)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(87, 159)
        Me.Panel9.TabIndex = 67
        '
        'lblAmbient
        '
        Me.lblAmbient.AutoSize = True
        Me.lblAmbient.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbient.ForeColor = System.Drawing.Color.Green
        Me.lblAmbient.Location = New System.Drawing.Point(3, 11)
        Me.lblAmbient.Name = "lblAmbient"
        Me.lblAmbient.Size = New System.Drawing.Size(38, 15)
        Me.lblAmbient.TabIndex = 24
        Me.lblAmbient.Text = "Temp"
        '
        'TimerAmbient
        '
        '
        'TimerBaro
        '
        '
        'TimerHourlyBaroCheck
        '
        '
        'BackgroundWorker1
        '
        '
        'TimerTimeout
        '
        '
        'TimerWxCopyRetry
        '
        '
        'TimerEthernetRetry
        '
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(405, 222)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.CkbxShowGraph)
        Me.Controls.Add(Me.Label_Alert)
        Me.Controls.Add(Me.DateTimeLabel)
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DalvaZo"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
