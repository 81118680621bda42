Partial Class Form4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.Settings_Close_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnColor = New System.Windows.Forms.Button()
        Me.TimeLineNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Button_Save_Jpeg_Dialog = New System.Windows.Forms.Button()
        Me.CheckBox_Savejpeg = New System.Windows.Forms.CheckBox()
        Me.Checkbox_ChartTopMost = New System.Windows.Forms.CheckBox()
        Me.Chart_Title_Textbox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblRemoteFilePath = New System.Windows.Forms.Label()
        Me.LANRadioButton = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ckbxBackup = New System.Windows.Forms.CheckBox()
        Me.IntervalNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.RemoteSaveButton = New System.Windows.Forms.Button()
        Me.lblComResult = New System.Windows.Forms.Label()
        Me.RemoteRadioButton = New System.Windows.Forms.RadioButton()
        Me.LocalRadioButton = New System.Windows.Forms.RadioButton()
        Me.ComPortCombo = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblcomPort = New System.Windows.Forms.Label()
        Me.SaveFileDialog_Graph = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.G4ckbxBaro = New System.Windows.Forms.CheckBox()
        Me.G4SensorTxtBx = New System.Windows.Forms.TextBox()
        Me.Scope_Graph4 = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Graph4AreaCkbx = New System.Windows.Forms.CheckBox()
        Me.Graph4DuskDawnCheckbox = New System.Windows.Forms.CheckBox()
        Me.Graph4TransparentCkbx = New System.Windows.Forms.CheckBox()
        Me.YaxisTitle4 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GraphTitle4 = New System.Windows.Forms.TextBox()
        Me.Graph4_Maximum = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Graph4_Minimum = New System.Windows.Forms.TextBox()
        Me.Graph4_Rain = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.MinMaxButton4 = New System.Windows.Forms.RadioButton()
        Me.YaxisAutoscale4 = New System.Windows.Forms.RadioButton()
        Me.Graph4_Dew = New System.Windows.Forms.CheckBox()
        Me.Graph4_Wind = New System.Windows.Forms.CheckBox()
        Me.Graph4_Humidity = New System.Windows.Forms.CheckBox()
        Me.Graph4_Ambient = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.YAxisTitle1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MinMaxButton1 = New System.Windows.Forms.RadioButton()
        Me.YAxisAutoscale1 = New System.Windows.Forms.RadioButton()
        Me.GraphTitle1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.G2ckbxBaro = New System.Windows.Forms.CheckBox()
        Me.G2SensorTxtBx = New System.Windows.Forms.TextBox()
        Me.Scope_Graph2 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Graph2AreaCkbx = New System.Windows.Forms.CheckBox()
        Me.Graph2DuskDawn = New System.Windows.Forms.CheckBox()
        Me.Graph2TransparentCkbx = New System.Windows.Forms.CheckBox()
        Me.Graph2_Rain = New System.Windows.Forms.CheckBox()
        Me.Graph2_Dew = New System.Windows.Forms.CheckBox()
        Me.Graph2_Wind = New System.Windows.Forms.CheckBox()
        Me.Graph2_Humidity = New System.Windows.Forms.CheckBox()
        Me.Graph2_Ambient = New System.Windows.Forms.CheckBox()
        Me.YAxisTitle2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GraphTitle2 = New System.Windows.Forms.TextBox()
        Me.Graph2_Maximum = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Graph2_Minimum = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MinMaxButton2 = New System.Windows.Forms.RadioButton()
        Me.YAxisAutoscale2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.G3ckbxBaro = New System.Windows.Forms.CheckBox()
        Me.G3SensorTxtBx = New System.Windows.Forms.TextBox()
        Me.Scope_Graph3 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Graph3AreaCkbx = New System.Windows.Forms.CheckBox()
        Me.Graph3DuskDawn = New System.Windows.Forms.CheckBox()
        Me.Graph3TransparentCkbx = New System.Windows.Forms.CheckBox()
        Me.Graph3_Rain = New System.Windows.Forms.CheckBox()
        Me.Graph3_Dew = New System.Windows.Forms.CheckBox()
        Me.Graph3_Wind = New System.Windows.Forms.CheckBox()
        Me.Graph3_Humidity = New System.Windows.Forms.CheckBox()
        Me.Graph3_Ambient = New System.Windows.Forms.CheckBox()
        Me.YaxisTitle3 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Graph3_Maximum = New System.Windows.Forms.TextBox()
        Me.Graph3_Minimum = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MinMaxButton3 = New System.Windows.Forms.RadioButton()
        Me.YaxisAutoscale3 = New System.Windows.Forms.RadioButton()
        Me.GraphTitle3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cloudClearNumericLabel = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.SaveWxButton = New System.Windows.Forms.Button()
        Me.CreateWxCheckBox = New System.Windows.Forms.CheckBox()
        Me.CloudClearNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.windLimitLabel = New System.Windows.Forms.Label()
        Me.SaveWxFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.UnsafeTempLabel = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.MinMaxButton5 = New System.Windows.Forms.RadioButton()
        Me.G5SensorTxtBx = New System.Windows.Forms.TextBox()
        Me.Scope_Graph5 = New System.Windows.Forms.CheckBox()
        Me.Graph5AreaCkbx = New System.Windows.Forms.CheckBox()
        Me.Graph5DuskDawn = New System.Windows.Forms.CheckBox()
        Me.Graph5TransparentCkbx = New System.Windows.Forms.CheckBox()
        Me.YaxisTitle5 = New System.Windows.Forms.TextBox()
        Me.GraphTitle5 = New System.Windows.Forms.TextBox()
        Me.Graph5_Maximum = New System.Windows.Forms.TextBox()
        Me.Graph5_Minimum = New System.Windows.Forms.TextBox()
        Me.Graph5_Rain = New System.Windows.Forms.CheckBox()
        Me.YaxisAutoscale5 = New System.Windows.Forms.RadioButton()
        Me.Graph5_Dew = New System.Windows.Forms.CheckBox()
        Me.Graph5_Wind = New System.Windows.Forms.CheckBox()
        Me.Graph5_Humidity = New System.Windows.Forms.CheckBox()
        Me.Graph5_Ambient = New System.Windows.Forms.CheckBox()
        Me.ckbxLightDark = New System.Windows.Forms.CheckBox()
        Me.ckbxTemperature = New System.Windows.Forms.CheckBox()
        Me.ckbxHumidity = New System.Windows.Forms.CheckBox()
        Me.ckbxWind = New System.Windows.Forms.CheckBox()
        Me.ckbxDewPoint = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownTempUnSafe = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownHumidityUnSafe = New System.Windows.Forms.NumericUpDown()
        Me.ckbxcloseError = New System.Windows.Forms.CheckBox()
        Me.WindLimitNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.CloudAutockbx = New System.Windows.Forms.CheckBox()
        Me.G1SensorTxtBx = New System.Windows.Forms.TextBox()
        Me.Graph1_SkyTemp = New System.Windows.Forms.CheckBox()
        Me.Scope_Graph1 = New System.Windows.Forms.CheckBox()
        Me.Graph1_Ambient = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.G5ckbxBaro = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TimerComRetry = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btnExternalSensor = New System.Windows.Forms.Button()
        Me.ckbxExtTemp = New System.Windows.Forms.CheckBox()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ckbxExtWind = New System.Windows.Forms.CheckBox()
        Me.Graph1DuskDawn = New System.Windows.Forms.CheckBox()
        Me.Graph1_Humidity = New System.Windows.Forms.CheckBox()
        Me.Graph1_Rain = New System.Windows.Forms.CheckBox()
        Me.Graph1_Dew = New System.Windows.Forms.CheckBox()
        Me.Graph1_Wind = New System.Windows.Forms.CheckBox()
        Me.Graph1_Maximum = New System.Windows.Forms.TextBox()
        Me.Graph1_Minimum = New System.Windows.Forms.TextBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TimeLineNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.IntervalNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.CloudClearNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownTempUnSafe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownHumidityUnSafe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindLimitNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Settings_Close_Button
        '
        Me.Settings_Close_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Settings_Close_Button.Location = New System.Drawing.Point(819, 549)
        Me.Settings_Close_Button.Name = "Settings_Close_Button"
        Me.Settings_Close_Button.Size = New System.Drawing.Size(75, 23)
        Me.Settings_Close_Button.TabIndex = 0
        Me.Settings_Close_Button.Text = "Done"
        Me.ToolTip1.SetToolTip(Me.Settings_Close_Button, "Save settings and close this window")
        Me.Settings_Close_Button.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Graph page title:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnColor)
        Me.GroupBox1.Controls.Add(Me.TimeLineNumericUpDown)
        Me.GroupBox1.Controls.Add(Me.Button_Save_Jpeg_Dialog)
        Me.GroupBox1.Controls.Add(Me.CheckBox_Savejpeg)
        Me.GroupBox1.Controls.Add(Me.Checkbox_ChartTopMost)
        Me.GroupBox1.Controls.Add(Me.Chart_Title_Textbox)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(14, 445)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 130)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Graph Settings"
        '
        'btnColor
        '
        Me.btnColor.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColor.Image = CType(resources.GetObject("btnColor.Image"), System.Drawing.Image)
        Me.btnColor.Location = New System.Drawing.Point(251, 24)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(23, 23)
        Me.btnColor.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.btnColor, "Choose title text color.")
        Me.btnColor.UseVisualStyleBackColor = True
        '
        'TimeLineNumericUpDown
        '
        Me.TimeLineNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "TimeLine", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TimeLineNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLineNumericUpDown.Location = New System.Drawing.Point(100, 53)
        Me.TimeLineNumericUpDown.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.TimeLineNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TimeLineNumericUpDown.Name = "TimeLineNumericUpDown"
        Me.TimeLineNumericUpDown.Size = New System.Drawing.Size(46, 20)
        Me.TimeLineNumericUpDown.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.TimeLineNumericUpDown, "Maximum graph time display")
        Me.TimeLineNumericUpDown.Value = My.MySettings.Default.TimeLine
        '
        'Button_Save_Jpeg_Dialog
        '
        Me.Button_Save_Jpeg_Dialog.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Save_Jpeg_Dialog.ForeColor = System.Drawing.Color.Black
        Me.Button_Save_Jpeg_Dialog.Location = New System.Drawing.Point(169, 99)
        Me.Button_Save_Jpeg_Dialog.Name = "Button_Save_Jpeg_Dialog"
        Me.Button_Save_Jpeg_Dialog.Size = New System.Drawing.Size(64, 21)
        Me.Button_Save_Jpeg_Dialog.TabIndex = 6
        Me.Button_Save_Jpeg_Dialog.Text = "Save to..."
        Me.Button_Save_Jpeg_Dialog.UseVisualStyleBackColor = True
        '
        'CheckBox_Savejpeg
        '
        Me.CheckBox_Savejpeg.AutoSize = True
        Me.CheckBox_Savejpeg.CheckState = My.MySettings.Default.SaveData
        Me.CheckBox_Savejpeg.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "SaveData", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox_Savejpeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Savejpeg.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Savejpeg.Location = New System.Drawing.Point(13, 102)
        Me.CheckBox_Savejpeg.Name = "CheckBox_Savejpeg"
        Me.CheckBox_Savejpeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox_Savejpeg.Size = New System.Drawing.Size(146, 17)
        Me.CheckBox_Savejpeg.TabIndex = 4
        Me.CheckBox_Savejpeg.Text = "Save Graph Image to File"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Savejpeg, "Save snapshot of graph on hard drive at each update interval")
        Me.CheckBox_Savejpeg.UseVisualStyleBackColor = True
        '
        'Checkbox_ChartTopMost
        '
        Me.Checkbox_ChartTopMost.AutoSize = True
        Me.Checkbox_ChartTopMost.CheckState = My.MySettings.Default.GraphOnTop
        Me.Checkbox_ChartTopMost.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "GraphOnTop", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Checkbox_ChartTopMost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Checkbox_ChartTopMost.ForeColor = System.Drawing.Color.Black
        Me.Checkbox_ChartTopMost.Location = New System.Drawing.Point(13, 80)
        Me.Checkbox_ChartTopMost.Name = "Checkbox_ChartTopMost"
        Me.Checkbox_ChartTopMost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Checkbox_ChartTopMost.Size = New System.Drawing.Size(113, 17)
        Me.Checkbox_ChartTopMost.TabIndex = 3
        Me.Checkbox_ChartTopMost.Text = "Top Most Window"
        Me.ToolTip1.SetToolTip(Me.Checkbox_ChartTopMost, "Keep graph window on top of other open windows")
        Me.Checkbox_ChartTopMost.UseVisualStyleBackColor = True
        '
        'Chart_Title_Textbox
        '
        Me.Chart_Title_Textbox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "GraphPageTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Chart_Title_Textbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart_Title_Textbox.Location = New System.Drawing.Point(100, 26)
        Me.Chart_Title_Textbox.Name = "Chart_Title_Textbox"
        Me.Chart_Title_Textbox.Size = New System.Drawing.Size(147, 20)
        Me.Chart_Title_Textbox.TabIndex = 2
        Me.Chart_Title_Textbox.Text = My.MySettings.Default.GraphPageTitle
        Me.ToolTip1.SetToolTip(Me.Chart_Title_Textbox, "Title that will appear at top of graph page")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(9, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Graph timeline:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(149, 57)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "days"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblRemoteFilePath)
        Me.GroupBox2.Controls.Add(Me.LANRadioButton)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.ckbxBackup)
        Me.GroupBox2.Controls.Add(Me.IntervalNumericUpDown)
        Me.GroupBox2.Controls.Add(Me.btnConnect)
        Me.GroupBox2.Controls.Add(Me.RemoteSaveButton)
        Me.GroupBox2.Controls.Add(Me.lblComResult)
        Me.GroupBox2.Controls.Add(Me.RemoteRadioButton)
        Me.GroupBox2.Controls.Add(Me.LocalRadioButton)
        Me.GroupBox2.Controls.Add(Me.ComPortCombo)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.lblcomPort)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(14, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(280, 145)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Program Settings"
        '
        'lblRemoteFilePath
        '
        Me.lblRemoteFilePath.AutoSize = True
        Me.lblRemoteFilePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemoteFilePath.ForeColor = System.Drawing.Color.Black
        Me.lblRemoteFilePath.Location = New System.Drawing.Point(8, 53)
        Me.lblRemoteFilePath.Name = "lblRemoteFilePath"
        Me.lblRemoteFilePath.Size = New System.Drawing.Size(91, 13)
        Me.lblRemoteFilePath.TabIndex = 26
        Me.lblRemoteFilePath.Text = "Remote File Path:"
        Me.lblRemoteFilePath.Visible = False
        '
        'LANRadioButton
        '
        Me.LANRadioButton.AutoSize = True
        Me.LANRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LANRadioButton.ForeColor = System.Drawing.Color.Black
        Me.LANRadioButton.Location = New System.Drawing.Point(145, 25)
        Me.LANRadioButton.Name = "LANRadioButton"
        Me.LANRadioButton.Size = New System.Drawing.Size(65, 17)
        Me.LANRadioButton.TabIndex = 25
        Me.LANRadioButton.TabStop = True
        Me.LANRadioButton.Text = "Ethernet"
        Me.ToolTip1.SetToolTip(Me.LANRadioButton, "DalvaZo Ethernet module is connected via Ethernet cable")
        Me.LANRadioButton.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(16, 123)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(113, 17)
        Me.CheckBox1.TabIndex = 24
        Me.CheckBox1.Text = "Top Most Window"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Keep DalvaZo GUI on top of other open windows")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ckbxBackup
        '
        Me.ckbxBackup.AutoSize = True
        Me.ckbxBackup.Checked = My.MySettings.Default.backupckbx
        Me.ckbxBackup.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "backupckbx", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxBackup.ForeColor = System.Drawing.Color.Black
        Me.ckbxBackup.Location = New System.Drawing.Point(16, 101)
        Me.ckbxBackup.Name = "ckbxBackup"
        Me.ckbxBackup.Size = New System.Drawing.Size(141, 17)
        Me.ckbxBackup.TabIndex = 23
        Me.ckbxBackup.Text = "Enable Backup DalvaZo"
        Me.ToolTip1.SetToolTip(Me.ckbxBackup, "Check this box if you have an auxiliary backup weather module installed.")
        Me.ckbxBackup.UseVisualStyleBackColor = True
        '
        'IntervalNumericUpDown
        '
        Me.IntervalNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "UpdateInterval", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.IntervalNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntervalNumericUpDown.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.IntervalNumericUpDown.Location = New System.Drawing.Point(229, 120)
        Me.IntervalNumericUpDown.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.IntervalNumericUpDown.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.IntervalNumericUpDown.Name = "IntervalNumericUpDown"
        Me.IntervalNumericUpDown.Size = New System.Drawing.Size(45, 20)
        Me.IntervalNumericUpDown.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.IntervalNumericUpDown, "Data/graph/weather file update interval")
        Me.IntervalNumericUpDown.Value = My.MySettings.Default.UpdateInterval
        Me.IntervalNumericUpDown.Visible = False
        '
        'btnConnect
        '
        Me.btnConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnect.ForeColor = System.Drawing.Color.Black
        Me.btnConnect.Location = New System.Drawing.Point(125, 50)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(64, 21)
        Me.btnConnect.TabIndex = 20
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'RemoteSaveButton
        '
        Me.RemoteSaveButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoteSaveButton.ForeColor = System.Drawing.Color.Black
        Me.RemoteSaveButton.Location = New System.Drawing.Point(102, 49)
        Me.RemoteSaveButton.Name = "RemoteSaveButton"
        Me.RemoteSaveButton.Size = New System.Drawing.Size(24, 21)
        Me.RemoteSaveButton.TabIndex = 16
        Me.RemoteSaveButton.Text = "..."
        Me.RemoteSaveButton.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RemoteSaveButton.UseVisualStyleBackColor = True
        Me.RemoteSaveButton.Visible = False
        '
        'lblComResult
        '
        Me.lblComResult.AutoSize = True
        Me.lblComResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComResult.ForeColor = System.Drawing.Color.Blue
        Me.lblComResult.Location = New System.Drawing.Point(190, 54)
        Me.lblComResult.Name = "lblComResult"
        Me.lblComResult.Size = New System.Drawing.Size(79, 13)
        Me.lblComResult.TabIndex = 19
        Me.lblComResult.Text = "Not Connected"
        '
        'RemoteRadioButton
        '
        Me.RemoteRadioButton.AutoSize = True
        Me.RemoteRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoteRadioButton.ForeColor = System.Drawing.Color.Black
        Me.RemoteRadioButton.Location = New System.Drawing.Point(213, 25)
        Me.RemoteRadioButton.Name = "RemoteRadioButton"
        Me.RemoteRadioButton.Size = New System.Drawing.Size(62, 17)
        Me.RemoteRadioButton.TabIndex = 9
        Me.RemoteRadioButton.Text = "Remote"
        Me.ToolTip1.SetToolTip(Me.RemoteRadioButton, "DalvaZo weather module is connected to a network computer running DalvaZo Remot" & _
        "e")
        Me.RemoteRadioButton.UseVisualStyleBackColor = True
        '
        'LocalRadioButton
        '
        Me.LocalRadioButton.AutoSize = True
        Me.LocalRadioButton.Checked = My.MySettings.Default.Local_Button
        Me.LocalRadioButton.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Local_Button", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.LocalRadioButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocalRadioButton.ForeColor = System.Drawing.Color.Black
        Me.LocalRadioButton.Location = New System.Drawing.Point(95, 25)
        Me.LocalRadioButton.Name = "LocalRadioButton"
        Me.LocalRadioButton.Size = New System.Drawing.Size(47, 17)
        Me.LocalRadioButton.TabIndex = 8
        Me.LocalRadioButton.TabStop = True
        Me.LocalRadioButton.Text = "USB"
        Me.ToolTip1.SetToolTip(Me.LocalRadioButton, "DalvaZo weather module is connected to this computer via USB cable (serial port " & _
        "connection)")
        Me.LocalRadioButton.UseVisualStyleBackColor = True
        '
        'ComPortCombo
        '
        Me.ComPortCombo.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ComPortComboBox", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComPortCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComPortCombo.FormattingEnabled = True
        Me.ComPortCombo.Location = New System.Drawing.Point(61, 50)
        Me.ComPortCombo.Name = "ComPortCombo"
        Me.ComPortCombo.Size = New System.Drawing.Size(62, 21)
        Me.ComPortCombo.TabIndex = 18
        Me.ComPortCombo.Text = My.MySettings.Default.ComPortComboBox
        Me.ToolTip1.SetToolTip(Me.ComPortCombo, "Com port setting")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(8, 27)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(87, 13)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "Sensor Location:"
        '
        'lblcomPort
        '
        Me.lblcomPort.AutoSize = True
        Me.lblcomPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcomPort.ForeColor = System.Drawing.Color.Black
        Me.lblcomPort.Location = New System.Drawing.Point(8, 54)
        Me.lblcomPort.Name = "lblcomPort"
        Me.lblcomPort.Size = New System.Drawing.Size(53, 13)
        Me.lblcomPort.TabIndex = 17
        Me.lblcomPort.Text = "Com Port:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.G4ckbxBaro)
        Me.GroupBox3.Controls.Add(Me.G4SensorTxtBx)
        Me.GroupBox3.Controls.Add(Me.Scope_Graph4)
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Controls.Add(Me.Graph4AreaCkbx)
        Me.GroupBox3.Controls.Add(Me.Graph4DuskDawnCheckbox)
        Me.GroupBox3.Controls.Add(Me.Graph4TransparentCkbx)
        Me.GroupBox3.Controls.Add(Me.YaxisTitle4)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.GraphTitle4)
        Me.GroupBox3.Controls.Add(Me.Graph4_Maximum)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Graph4_Minimum)
        Me.GroupBox3.Controls.Add(Me.Graph4_Rain)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.MinMaxButton4)
        Me.GroupBox3.Controls.Add(Me.YaxisAutoscale4)
        Me.GroupBox3.Controls.Add(Me.Graph4_Dew)
        Me.GroupBox3.Controls.Add(Me.Graph4_Wind)
        Me.GroupBox3.Controls.Add(Me.Graph4_Humidity)
        Me.GroupBox3.Controls.Add(Me.Graph4_Ambient)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(606, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(294, 202)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Graph 4 "
        '
        'G4ckbxBaro
        '
        Me.G4ckbxBaro.AutoSize = True
        Me.G4ckbxBaro.Checked = My.MySettings.Default.g4pressure
        Me.G4ckbxBaro.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "g4pressure", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.G4ckbxBaro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G4ckbxBaro.ForeColor = System.Drawing.Color.Black
        Me.G4ckbxBaro.Location = New System.Drawing.Point(197, 101)
        Me.G4ckbxBaro.Name = "G4ckbxBaro"
        Me.G4ckbxBaro.Size = New System.Drawing.Size(67, 17)
        Me.G4ckbxBaro.TabIndex = 46
        Me.G4ckbxBaro.Text = "Pressure"
        Me.G4ckbxBaro.UseVisualStyleBackColor = True
        '
        'G4SensorTxtBx
        '
        Me.G4SensorTxtBx.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "G4SensorText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.G4SensorTxtBx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G4SensorTxtBx.Location = New System.Drawing.Point(215, 81)
        Me.G4SensorTxtBx.Name = "G4SensorTxtBx"
        Me.G4SensorTxtBx.Size = New System.Drawing.Size(70, 20)
        Me.G4SensorTxtBx.TabIndex = 45
        Me.G4SensorTxtBx.Text = My.MySettings.Default.G4SensorText
        Me.ToolTip1.SetToolTip(Me.G4SensorTxtBx, "Enter auxiliary sensor name.")
        '
        'Scope_Graph4
        '
        Me.Scope_Graph4.AutoSize = True
        Me.Scope_Graph4.Checked = My.MySettings.Default.ScopeG4
        Me.Scope_Graph4.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ScopeG4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Scope_Graph4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scope_Graph4.ForeColor = System.Drawing.Color.Black
        Me.Scope_Graph4.Location = New System.Drawing.Point(197, 83)
        Me.Scope_Graph4.Name = "Scope_Graph4"
        Me.Scope_Graph4.Size = New System.Drawing.Size(15, 14)
        Me.Scope_Graph4.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.Scope_Graph4, "Requires optional temperature sensor")
        Me.Scope_Graph4.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(1, 73)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(292, 2)
        Me.Panel4.TabIndex = 43
        '
        'Graph4AreaCkbx
        '
        Me.Graph4AreaCkbx.AutoSize = True
        Me.Graph4AreaCkbx.Checked = My.MySettings.Default.G4Area
        Me.Graph4AreaCkbx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Graph4AreaCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G4Area", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph4AreaCkbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph4AreaCkbx.ForeColor = System.Drawing.Color.Black
        Me.Graph4AreaCkbx.Location = New System.Drawing.Point(8, 52)
        Me.Graph4AreaCkbx.Name = "Graph4AreaCkbx"
        Me.Graph4AreaCkbx.Size = New System.Drawing.Size(86, 17)
        Me.Graph4AreaCkbx.TabIndex = 38
        Me.Graph4AreaCkbx.Text = "[Area Graph]"
        Me.ToolTip1.SetToolTip(Me.Graph4AreaCkbx, "If checked, graph will be drawn as an ""Area"" type graph.")
        Me.Graph4AreaCkbx.UseVisualStyleBackColor = True
        '
        'Graph4DuskDawnCheckbox
        '
        Me.Graph4DuskDawnCheckbox.AutoSize = True
        Me.Graph4DuskDawnCheckbox.Checked = My.MySettings.Default.G4DuskDawn
        Me.Graph4DuskDawnCheckbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G4DuskDawn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph4DuskDawnCheckbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph4DuskDawnCheckbox.ForeColor = System.Drawing.Color.Black
        Me.Graph4DuskDawnCheckbox.Location = New System.Drawing.Point(105, 121)
        Me.Graph4DuskDawnCheckbox.Name = "Graph4DuskDawnCheckbox"
        Me.Graph4DuskDawnCheckbox.Size = New System.Drawing.Size(75, 17)
        Me.Graph4DuskDawnCheckbox.TabIndex = 36
        Me.Graph4DuskDawnCheckbox.Text = "Brightness"
        Me.ToolTip1.SetToolTip(Me.Graph4DuskDawnCheckbox, "Plot brightness data.")
        Me.Graph4DuskDawnCheckbox.UseVisualStyleBackColor = True
        '
        'Graph4TransparentCkbx
        '
        Me.Graph4TransparentCkbx.AutoSize = True
        Me.Graph4TransparentCkbx.Checked = My.MySettings.Default.ckbkTrans
        Me.Graph4TransparentCkbx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Graph4TransparentCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ckbkTrans", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph4TransparentCkbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph4TransparentCkbx.ForeColor = System.Drawing.Color.Black
        Me.Graph4TransparentCkbx.Location = New System.Drawing.Point(105, 52)
        Me.Graph4TransparentCkbx.Name = "Graph4TransparentCkbx"
        Me.Graph4TransparentCkbx.Size = New System.Drawing.Size(89, 17)
        Me.Graph4TransparentCkbx.TabIndex = 37
        Me.Graph4TransparentCkbx.Text = "[Transparent]"
        Me.ToolTip1.SetToolTip(Me.Graph4TransparentCkbx, "If checked, area graph color will be semi-transparent." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If un-checked, graph color will be solid.")
        Me.Graph4TransparentCkbx.UseVisualStyleBackColor = True
        '
        'YaxisTitle4
        '
        Me.YaxisTitle4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "YaxisTitle4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YaxisTitle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YaxisTitle4.Location = New System.Drawing.Point(71, 170)
        Me.YaxisTitle4.Name = "YaxisTitle4"
        Me.YaxisTitle4.Size = New System.Drawing.Size(97, 20)
        Me.YaxisTitle4.TabIndex = 31
        Me.YaxisTitle4.Text = My.MySettings.Default.YaxisTitle4
        Me.ToolTip1.SetToolTip(Me.YaxisTitle4, "Y axis scale title(s).")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(7, 173)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "Y Axis Title:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(236, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(12, 13)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "/"
        '
        'GraphTitle4
        '
        Me.GraphTitle4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph4Title", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GraphTitle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphTitle4.Location = New System.Drawing.Point(70, 27)
        Me.GraphTitle4.Name = "GraphTitle4"
        Me.GraphTitle4.Size = New System.Drawing.Size(135, 20)
        Me.GraphTitle4.TabIndex = 9
        Me.GraphTitle4.Text = My.MySettings.Default.Graph4Title
        Me.ToolTip1.SetToolTip(Me.GraphTitle4, "Graph title appears above graph")
        '
        'Graph4_Maximum
        '
        Me.Graph4_Maximum.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph4Max", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph4_Maximum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph4_Maximum.Location = New System.Drawing.Point(249, 141)
        Me.Graph4_Maximum.Name = "Graph4_Maximum"
        Me.Graph4_Maximum.Size = New System.Drawing.Size(35, 20)
        Me.Graph4_Maximum.TabIndex = 34
        Me.Graph4_Maximum.Text = My.MySettings.Default.Graph4Max
        Me.ToolTip1.SetToolTip(Me.Graph4_Maximum, "Enter maximum graph limit.")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Graph title:"
        '
        'Graph4_Minimum
        '
        Me.Graph4_Minimum.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph4Min", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph4_Minimum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph4_Minimum.Location = New System.Drawing.Point(200, 141)
        Me.Graph4_Minimum.Name = "Graph4_Minimum"
        Me.Graph4_Minimum.Size = New System.Drawing.Size(35, 20)
        Me.Graph4_Minimum.TabIndex = 33
        Me.Graph4_Minimum.Text = My.MySettings.Default.Graph4Min
        Me.ToolTip1.SetToolTip(Me.Graph4_Minimum, "Enter minimum graph limit.")
        '
        'Graph4_Rain
        '
        Me.Graph4_Rain.AutoSize = True
        Me.Graph4_Rain.Checked = True
        Me.Graph4_Rain.CheckState = My.MySettings.Default.Graph4Rain
        Me.Graph4_Rain.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph4Rain", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph4_Rain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph4_Rain.ForeColor = System.Drawing.Color.Black
        Me.Graph4_Rain.Location = New System.Drawing.Point(8, 121)
        Me.Graph4_Rain.Name = "Graph4_Rain"
        Me.Graph4_Rain.Size = New System.Drawing.Size(76, 17)
        Me.Graph4_Rain.TabIndex = 7
        Me.Graph4_Rain.Text = "Dampness"
        Me.ToolTip1.SetToolTip(Me.Graph4_Rain, "Plot dampness data.")
        Me.Graph4_Rain.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(7, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 13)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Y Axis:"
        '
        'MinMaxButton4
        '
        Me.MinMaxButton4.AutoSize = True
        Me.MinMaxButton4.Checked = True
        Me.MinMaxButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinMaxButton4.ForeColor = System.Drawing.Color.Black
        Me.MinMaxButton4.Location = New System.Drawing.Point(127, 144)
        Me.MinMaxButton4.Name = "MinMaxButton4"
        Me.MinMaxButton4.Size = New System.Drawing.Size(67, 17)
        Me.MinMaxButton4.TabIndex = 31
        Me.MinMaxButton4.TabStop = True
        Me.MinMaxButton4.Text = "Min/Max"
        Me.ToolTip1.SetToolTip(Me.MinMaxButton4, "Adjust graph y scale based on user-entered values.")
        Me.MinMaxButton4.UseVisualStyleBackColor = True
        '
        'YaxisAutoscale4
        '
        Me.YaxisAutoscale4.AutoSize = True
        Me.YaxisAutoscale4.Checked = My.MySettings.Default.YaxisAuto4
        Me.YaxisAutoscale4.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "YaxisAuto4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YaxisAutoscale4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YaxisAutoscale4.ForeColor = System.Drawing.Color.Black
        Me.YaxisAutoscale4.Location = New System.Drawing.Point(52, 144)
        Me.YaxisAutoscale4.Name = "YaxisAutoscale4"
        Me.YaxisAutoscale4.Size = New System.Drawing.Size(72, 17)
        Me.YaxisAutoscale4.TabIndex = 30
        Me.YaxisAutoscale4.Text = "Autoscale"
        Me.ToolTip1.SetToolTip(Me.YaxisAutoscale4, "Automatically adjust scale based on measured values.")
        Me.YaxisAutoscale4.UseVisualStyleBackColor = True
        '
        'Graph4_Dew
        '
        Me.Graph4_Dew.AutoSize = True
        Me.Graph4_Dew.CheckState = My.MySettings.Default.Graph4Dew
        Me.Graph4_Dew.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph4Dew", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph4_Dew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph4_Dew.ForeColor = System.Drawing.Color.Black
        Me.Graph4_Dew.Location = New System.Drawing.Point(105, 101)
        Me.Graph4_Dew.Name = "Graph4_Dew"
        Me.Graph4_Dew.Size = New System.Drawing.Size(75, 17)
        Me.Graph4_Dew.TabIndex = 5
        Me.Graph4_Dew.Text = "Dew Point"
        Me.ToolTip1.SetToolTip(Me.Graph4_Dew, "Plot dew point temperature data.")
        Me.Graph4_Dew.UseVisualStyleBackColor = True
        '
        'Graph4_Wind
        '
        Me.Graph4_Wind.AutoSize = True
        Me.Graph4_Wind.CheckState = My.MySettings.Default.Graph4Wind
        Me.Graph4_Wind.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph4Wind", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph4_Wind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph4_Wind.ForeColor = System.Drawing.Color.Black
        Me.Graph4_Wind.Location = New System.Drawing.Point(105, 81)
        Me.Graph4_Wind.Name = "Graph4_Wind"
        Me.Graph4_Wind.Size = New System.Drawing.Size(85, 17)
        Me.Graph4_Wind.TabIndex = 4
        Me.Graph4_Wind.Text = "Wind Speed"
        Me.ToolTip1.SetToolTip(Me.Graph4_Wind, "Plot wind speed data.")
        Me.Graph4_Wind.UseVisualStyleBackColor = True
        '
        'Graph4_Humidity
        '
        Me.Graph4_Humidity.AutoSize = True
        Me.Graph4_Humidity.Checked = True
        Me.Graph4_Humidity.CheckState = My.MySettings.Default.Graph4Humidity
        Me.Graph4_Humidity.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph4Humidity", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph4_Humidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph4_Humidity.ForeColor = System.Drawing.Color.Black
        Me.Graph4_Humidity.Location = New System.Drawing.Point(8, 101)
        Me.Graph4_Humidity.Name = "Graph4_Humidity"
        Me.Graph4_Humidity.Size = New System.Drawing.Size(66, 17)
        Me.Graph4_Humidity.TabIndex = 3
        Me.Graph4_Humidity.Text = "Humidity"
        Me.ToolTip1.SetToolTip(Me.Graph4_Humidity, "Plot humidity data.")
        Me.Graph4_Humidity.UseVisualStyleBackColor = True
        '
        'Graph4_Ambient
        '
        Me.Graph4_Ambient.AutoSize = True
        Me.Graph4_Ambient.CheckState = My.MySettings.Default.Graph4Ambient
        Me.Graph4_Ambient.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph4Ambient", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph4_Ambient.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph4_Ambient.ForeColor = System.Drawing.Color.Black
        Me.Graph4_Ambient.Location = New System.Drawing.Point(8, 81)
        Me.Graph4_Ambient.Name = "Graph4_Ambient"
        Me.Graph4_Ambient.Size = New System.Drawing.Size(94, 17)
        Me.Graph4_Ambient.TabIndex = 0
        Me.Graph4_Ambient.Text = "Ambient Temp"
        Me.ToolTip1.SetToolTip(Me.Graph4_Ambient, "Plot ambient temperature data.")
        Me.Graph4_Ambient.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.YAxisTitle1)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.MinMaxButton1)
        Me.GroupBox4.Controls.Add(Me.YAxisAutoscale1)
        Me.GroupBox4.Controls.Add(Me.GraphTitle1)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(303, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(294, 109)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Graph 1 (Cloud Condition)"
        '
        'YAxisTitle1
        '
        Me.YAxisTitle1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph1YaxisTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YAxisTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YAxisTitle1.Location = New System.Drawing.Point(69, 77)
        Me.YAxisTitle1.Name = "YAxisTitle1"
        Me.YAxisTitle1.Size = New System.Drawing.Size(124, 20)
        Me.YAxisTitle1.TabIndex = 16
        Me.YAxisTitle1.Text = My.MySettings.Default.Graph1YaxisTitle
        Me.ToolTip1.SetToolTip(Me.YAxisTitle1, "Y axis scale title")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Y Axis Title:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(6, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Y Axis:"
        '
        'MinMaxButton1
        '
        Me.MinMaxButton1.AutoSize = True
        Me.MinMaxButton1.Checked = True
        Me.MinMaxButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinMaxButton1.ForeColor = System.Drawing.Color.Black
        Me.MinMaxButton1.Location = New System.Drawing.Point(127, 53)
        Me.MinMaxButton1.Name = "MinMaxButton1"
        Me.MinMaxButton1.Size = New System.Drawing.Size(75, 17)
        Me.MinMaxButton1.TabIndex = 11
        Me.MinMaxButton1.TabStop = True
        Me.MinMaxButton1.Text = "Max Scale"
        Me.ToolTip1.SetToolTip(Me.MinMaxButton1, "Auto adjust graph to obtain optimum scale spread.")
        Me.MinMaxButton1.UseVisualStyleBackColor = True
        '
        'YAxisAutoscale1
        '
        Me.YAxisAutoscale1.AutoSize = True
        Me.YAxisAutoscale1.Checked = My.MySettings.Default.Graph1Auto
        Me.YAxisAutoscale1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Graph1Auto", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YAxisAutoscale1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YAxisAutoscale1.ForeColor = System.Drawing.Color.Black
        Me.YAxisAutoscale1.Location = New System.Drawing.Point(52, 53)
        Me.YAxisAutoscale1.Name = "YAxisAutoscale1"
        Me.YAxisAutoscale1.Size = New System.Drawing.Size(72, 17)
        Me.YAxisAutoscale1.TabIndex = 10
        Me.YAxisAutoscale1.Text = "Autoscale"
        Me.ToolTip1.SetToolTip(Me.YAxisAutoscale1, "Automatically adjust scale based on measured values.")
        Me.YAxisAutoscale1.UseVisualStyleBackColor = True
        '
        'GraphTitle1
        '
        Me.GraphTitle1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph1Title", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GraphTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphTitle1.Location = New System.Drawing.Point(68, 27)
        Me.GraphTitle1.Name = "GraphTitle1"
        Me.GraphTitle1.Size = New System.Drawing.Size(97, 20)
        Me.GraphTitle1.TabIndex = 9
        Me.GraphTitle1.Text = My.MySettings.Default.Graph1Title
        Me.ToolTip1.SetToolTip(Me.GraphTitle1, "Graph title appears above graph")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(9, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Graph title:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(135, 407)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(12, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "/"
        Me.Label10.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.G2ckbxBaro)
        Me.GroupBox5.Controls.Add(Me.G2SensorTxtBx)
        Me.GroupBox5.Controls.Add(Me.Scope_Graph2)
        Me.GroupBox5.Controls.Add(Me.Panel2)
        Me.GroupBox5.Controls.Add(Me.Graph2AreaCkbx)
        Me.GroupBox5.Controls.Add(Me.Graph2DuskDawn)
        Me.GroupBox5.Controls.Add(Me.Graph2TransparentCkbx)
        Me.GroupBox5.Controls.Add(Me.Graph2_Rain)
        Me.GroupBox5.Controls.Add(Me.Graph2_Dew)
        Me.GroupBox5.Controls.Add(Me.Graph2_Wind)
        Me.GroupBox5.Controls.Add(Me.Graph2_Humidity)
        Me.GroupBox5.Controls.Add(Me.Graph2_Ambient)
        Me.GroupBox5.Controls.Add(Me.YAxisTitle2)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.GraphTitle2)
        Me.GroupBox5.Controls.Add(Me.Graph2_Maximum)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Graph2_Minimum)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.MinMaxButton2)
        Me.GroupBox5.Controls.Add(Me.YAxisAutoscale2)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(303, 123)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(294, 202)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Graph 2"
        '
        'G2ckbxBaro
        '
        Me.G2ckbxBaro.AutoSize = True
        Me.G2ckbxBaro.Checked = My.MySettings.Default.g2pressure
        Me.G2ckbxBaro.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "g2pressure", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.G2ckbxBaro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G2ckbxBaro.ForeColor = System.Drawing.Color.Black
        Me.G2ckbxBaro.Location = New System.Drawing.Point(199, 101)
        Me.G2ckbxBaro.Name = "G2ckbxBaro"
        Me.G2ckbxBaro.Size = New System.Drawing.Size(67, 17)
        Me.G2ckbxBaro.TabIndex = 51
        Me.G2ckbxBaro.Text = "Pressure"
        Me.G2ckbxBaro.UseVisualStyleBackColor = True
        '
        'G2SensorTxtBx
        '
        Me.G2SensorTxtBx.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "G2SensorText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.G2SensorTxtBx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G2SensorTxtBx.Location = New System.Drawing.Point(217, 81)
        Me.G2SensorTxtBx.Name = "G2SensorTxtBx"
        Me.G2SensorTxtBx.Size = New System.Drawing.Size(70, 20)
        Me.G2SensorTxtBx.TabIndex = 50
        Me.G2SensorTxtBx.Text = My.MySettings.Default.G2SensorText
        Me.ToolTip1.SetToolTip(Me.G2SensorTxtBx, "Enter auxiliary sensor name.")
        '
        'Scope_Graph2
        '
        Me.Scope_Graph2.AutoSize = True
        Me.Scope_Graph2.Checked = My.MySettings.Default.ScopeG2
        Me.Scope_Graph2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ScopeG2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Scope_Graph2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scope_Graph2.ForeColor = System.Drawing.Color.Black
        Me.Scope_Graph2.Location = New System.Drawing.Point(199, 83)
        Me.Scope_Graph2.Name = "Scope_Graph2"
        Me.Scope_Graph2.Size = New System.Drawing.Size(15, 14)
        Me.Scope_Graph2.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.Scope_Graph2, "Requires optional temperature sensor")
        Me.Scope_Graph2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(1, 73)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(292, 2)
        Me.Panel2.TabIndex = 41
        '
        'Graph2AreaCkbx
        '
        Me.Graph2AreaCkbx.AutoSize = True
        Me.Graph2AreaCkbx.Checked = My.MySettings.Default.G2Area
        Me.Graph2AreaCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G2Area", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph2AreaCkbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph2AreaCkbx.ForeColor = System.Drawing.Color.Black
        Me.Graph2AreaCkbx.Location = New System.Drawing.Point(8, 52)
        Me.Graph2AreaCkbx.Name = "Graph2AreaCkbx"
        Me.Graph2AreaCkbx.Size = New System.Drawing.Size(86, 17)
        Me.Graph2AreaCkbx.TabIndex = 40
        Me.Graph2AreaCkbx.Text = "[Area Graph]"
        Me.ToolTip1.SetToolTip(Me.Graph2AreaCkbx, "If checked, graph will be drawn as an ""Area"" type graph." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If un-checked, graph will be drawn as a" & _
        " standard ""Line"" graph.")
        Me.Graph2AreaCkbx.UseVisualStyleBackColor = True
        '
        'Graph2DuskDawn
        '
        Me.Graph2DuskDawn.AutoSize = True
        Me.Graph2DuskDawn.Checked = My.MySettings.Default.G2DuskDawn
        Me.Graph2DuskDawn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G2DuskDawn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph2DuskDawn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph2DuskDawn.ForeColor = System.Drawing.Color.Black
        Me.Graph2DuskDawn.Location = New System.Drawing.Point(105, 121)
        Me.Graph2DuskDawn.Name = "Graph2DuskDawn"
        Me.Graph2DuskDawn.Size = New System.Drawing.Size(75, 17)
        Me.Graph2DuskDawn.TabIndex = 38
        Me.Graph2DuskDawn.Text = "Brightness"
        Me.ToolTip1.SetToolTip(Me.Graph2DuskDawn, "Plot brightness data.")
        Me.Graph2DuskDawn.UseVisualStyleBackColor = True
        '
        'Graph2TransparentCkbx
        '
        Me.Graph2TransparentCkbx.AutoSize = True
        Me.Graph2TransparentCkbx.Checked = My.MySettings.Default.G2Overlay
        Me.Graph2TransparentCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G2Overlay", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph2TransparentCkbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph2TransparentCkbx.ForeColor = System.Drawing.Color.Black
        Me.Graph2TransparentCkbx.Location = New System.Drawing.Point(105, 52)
        Me.Graph2TransparentCkbx.Name = "Graph2TransparentCkbx"
        Me.Graph2TransparentCkbx.Size = New System.Drawing.Size(89, 17)
        Me.Graph2TransparentCkbx.TabIndex = 39
        Me.Graph2TransparentCkbx.Text = "[Transparent]"
        Me.ToolTip1.SetToolTip(Me.Graph2TransparentCkbx, "If checked, area graph color will be semi-transparent." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If un-checked, area graph will be solid color.")
        Me.Graph2TransparentCkbx.UseVisualStyleBackColor = True
        '
        'Graph2_Rain
        '
        Me.Graph2_Rain.AutoSize = True
        Me.Graph2_Rain.CheckState = My.MySettings.Default.Graph2Rain
        Me.Graph2_Rain.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph2Rain", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph2_Rain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph2_Rain.ForeColor = System.Drawing.Color.Black
        Me.Graph2_Rain.Location = New System.Drawing.Point(7, 121)
        Me.Graph2_Rain.Name = "Graph2_Rain"
        Me.Graph2_Rain.Size = New System.Drawing.Size(76, 17)
        Me.Graph2_Rain.TabIndex = 37
        Me.Graph2_Rain.Text = "Dampness"
        Me.ToolTip1.SetToolTip(Me.Graph2_Rain, "Plot dampness data.")
        Me.Graph2_Rain.UseVisualStyleBackColor = True
        '
        'Graph2_Dew
        '
        Me.Graph2_Dew.AutoSize = True
        Me.Graph2_Dew.CheckState = My.MySettings.Default.Graph2Dew
        Me.Graph2_Dew.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph2Dew", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph2_Dew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph2_Dew.ForeColor = System.Drawing.Color.Black
        Me.Graph2_Dew.Location = New System.Drawing.Point(105, 101)
        Me.Graph2_Dew.Name = "Graph2_Dew"
        Me.Graph2_Dew.Size = New System.Drawing.Size(75, 17)
        Me.Graph2_Dew.TabIndex = 35
        Me.Graph2_Dew.Text = "Dew Point"
        Me.ToolTip1.SetToolTip(Me.Graph2_Dew, "Plot dew point temperature data.")
        Me.Graph2_Dew.UseVisualStyleBackColor = True
        '
        'Graph2_Wind
        '
        Me.Graph2_Wind.AutoSize = True
        Me.Graph2_Wind.CheckState = My.MySettings.Default.Graph2Wind
        Me.Graph2_Wind.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph2Wind", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph2_Wind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph2_Wind.ForeColor = System.Drawing.Color.Black
        Me.Graph2_Wind.Location = New System.Drawing.Point(105, 81)
        Me.Graph2_Wind.Name = "Graph2_Wind"
        Me.Graph2_Wind.Size = New System.Drawing.Size(85, 17)
        Me.Graph2_Wind.TabIndex = 34
        Me.Graph2_Wind.Text = "Wind Speed"
        Me.ToolTip1.SetToolTip(Me.Graph2_Wind, "Plot wind speed data.")
        Me.Graph2_Wind.UseVisualStyleBackColor = True
        '
        'Graph2_Humidity
        '
        Me.Graph2_Humidity.AutoSize = True
        Me.Graph2_Humidity.Checked = True
        Me.Graph2_Humidity.CheckState = My.MySettings.Default.Graph2Humidity
        Me.Graph2_Humidity.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph2Humidity", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph2_Humidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph2_Humidity.ForeColor = System.Drawing.Color.Black
        Me.Graph2_Humidity.Location = New System.Drawing.Point(7, 101)
        Me.Graph2_Humidity.Name = "Graph2_Humidity"
        Me.Graph2_Humidity.Size = New System.Drawing.Size(66, 17)
        Me.Graph2_Humidity.TabIndex = 33
        Me.Graph2_Humidity.Text = "Humidity"
        Me.ToolTip1.SetToolTip(Me.Graph2_Humidity, "Plot humidity data.")
        Me.Graph2_Humidity.UseVisualStyleBackColor = True
        '
        'Graph2_Ambient
        '
        Me.Graph2_Ambient.AutoSize = True
        Me.Graph2_Ambient.Checked = True
        Me.Graph2_Ambient.CheckState = My.MySettings.Default.Graph2Ambient
        Me.Graph2_Ambient.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph2Ambient", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph2_Ambient.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph2_Ambient.ForeColor = System.Drawing.Color.Black
        Me.Graph2_Ambient.Location = New System.Drawing.Point(8, 81)
        Me.Graph2_Ambient.Name = "Graph2_Ambient"
        Me.Graph2_Ambient.Size = New System.Drawing.Size(94, 17)
        Me.Graph2_Ambient.TabIndex = 30
        Me.Graph2_Ambient.Text = "Ambient Temp"
        Me.ToolTip1.SetToolTip(Me.Graph2_Ambient, "Plot ambient temperature data.")
        Me.Graph2_Ambient.UseVisualStyleBackColor = True
        '
        'YAxisTitle2
        '
        Me.YAxisTitle2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph2YaxisTitle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YAxisTitle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YAxisTitle2.Location = New System.Drawing.Point(70, 170)
        Me.YAxisTitle2.Name = "YAxisTitle2"
        Me.YAxisTitle2.Size = New System.Drawing.Size(97, 20)
        Me.YAxisTitle2.TabIndex = 27
        Me.YAxisTitle2.Text = My.MySettings.Default.Graph2YaxisTitle
        Me.ToolTip1.SetToolTip(Me.YAxisTitle2, "Y axis scale title(s).")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(236, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(12, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "/"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(7, 173)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 13)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Y Axis Title:"
        '
        'GraphTitle2
        '
        Me.GraphTitle2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph2Title", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GraphTitle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphTitle2.Location = New System.Drawing.Point(70, 27)
        Me.GraphTitle2.Name = "GraphTitle2"
        Me.GraphTitle2.Size = New System.Drawing.Size(135, 20)
        Me.GraphTitle2.TabIndex = 9
        Me.GraphTitle2.Text = My.MySettings.Default.Graph2Title
        Me.ToolTip1.SetToolTip(Me.GraphTitle2, "Graph title appears above graph")
        '
        'Graph2_Maximum
        '
        Me.Graph2_Maximum.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph2Max", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph2_Maximum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph2_Maximum.Location = New System.Drawing.Point(249, 141)
        Me.Graph2_Maximum.Name = "Graph2_Maximum"
        Me.Graph2_Maximum.Size = New System.Drawing.Size(35, 20)
        Me.Graph2_Maximum.TabIndex = 28
        Me.Graph2_Maximum.Text = My.MySettings.Default.Graph2Max
        Me.ToolTip1.SetToolTip(Me.Graph2_Maximum, "Enter maximum graph limit.")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(9, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Graph title:"
        '
        'Graph2_Minimum
        '
        Me.Graph2_Minimum.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph2Min", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph2_Minimum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph2_Minimum.Location = New System.Drawing.Point(200, 141)
        Me.Graph2_Minimum.Name = "Graph2_Minimum"
        Me.Graph2_Minimum.Size = New System.Drawing.Size(35, 20)
        Me.Graph2_Minimum.TabIndex = 27
        Me.Graph2_Minimum.Text = My.MySettings.Default.Graph2Min
        Me.ToolTip1.SetToolTip(Me.Graph2_Minimum, "Enter minimum graph limit.")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(7, 145)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Y Axis:"
        '
        'MinMaxButton2
        '
        Me.MinMaxButton2.AutoSize = True
        Me.MinMaxButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinMaxButton2.ForeColor = System.Drawing.Color.Black
        Me.MinMaxButton2.Location = New System.Drawing.Point(127, 144)
        Me.MinMaxButton2.Name = "MinMaxButton2"
        Me.MinMaxButton2.Size = New System.Drawing.Size(67, 17)
        Me.MinMaxButton2.TabIndex = 25
        Me.MinMaxButton2.TabStop = True
        Me.MinMaxButton2.Text = "Min/Max"
        Me.ToolTip1.SetToolTip(Me.MinMaxButton2, "Adjust graph y scale based on user-entered values.")
        Me.MinMaxButton2.UseVisualStyleBackColor = True
        '
        'YAxisAutoscale2
        '
        Me.YAxisAutoscale2.AutoSize = True
        Me.YAxisAutoscale2.Checked = My.MySettings.Default.Graph2Auto
        Me.YAxisAutoscale2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Graph2Auto", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YAxisAutoscale2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YAxisAutoscale2.ForeColor = System.Drawing.Color.Black
        Me.YAxisAutoscale2.Location = New System.Drawing.Point(52, 144)
        Me.YAxisAutoscale2.Name = "YAxisAutoscale2"
        Me.YAxisAutoscale2.Size = New System.Drawing.Size(72, 17)
        Me.YAxisAutoscale2.TabIndex = 24
        Me.YAxisAutoscale2.TabStop = True
        Me.YAxisAutoscale2.Text = "Autoscale"
        Me.ToolTip1.SetToolTip(Me.YAxisAutoscale2, "Automatically adjust scale based on measured values.")
        Me.YAxisAutoscale2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.G3ckbxBaro)
        Me.GroupBox6.Controls.Add(Me.G3SensorTxtBx)
        Me.GroupBox6.Controls.Add(Me.Scope_Graph3)
        Me.GroupBox6.Controls.Add(Me.Panel3)
        Me.GroupBox6.Controls.Add(Me.Graph3AreaCkbx)
        Me.GroupBox6.Controls.Add(Me.Graph3DuskDawn)
        Me.GroupBox6.Controls.Add(Me.Graph3TransparentCkbx)
        Me.GroupBox6.Controls.Add(Me.Graph3_Rain)
        Me.GroupBox6.Controls.Add(Me.Graph3_Dew)
        Me.GroupBox6.Controls.Add(Me.Graph3_Wind)
        Me.GroupBox6.Controls.Add(Me.Graph3_Humidity)
        Me.GroupBox6.Controls.Add(Me.Graph3_Ambient)
        Me.GroupBox6.Controls.Add(Me.YaxisTitle3)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Graph3_Maximum)
        Me.GroupBox6.Controls.Add(Me.Graph3_Minimum)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.MinMaxButton3)
        Me.GroupBox6.Controls.Add(Me.YaxisAutoscale3)
        Me.GroupBox6.Controls.Add(Me.GraphTitle3)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(302, 328)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(294, 200)
        Me.GroupBox6.TabIndex = 11
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Graph 3 "
        '
        'G3ckbxBaro
        '
        Me.G3ckbxBaro.AutoSize = True
        Me.G3ckbxBaro.Checked = My.MySettings.Default.g3pressure
        Me.G3ckbxBaro.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "g3pressure", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.G3ckbxBaro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G3ckbxBaro.ForeColor = System.Drawing.Color.Black
        Me.G3ckbxBaro.Location = New System.Drawing.Point(200, 101)
        Me.G3ckbxBaro.Name = "G3ckbxBaro"
        Me.G3ckbxBaro.Size = New System.Drawing.Size(67, 17)
        Me.G3ckbxBaro.TabIndex = 51
        Me.G3ckbxBaro.Text = "Pressure"
        Me.G3ckbxBaro.UseVisualStyleBackColor = True
        '
        'G3SensorTxtBx
        '
        Me.G3SensorTxtBx.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "G3SensorText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.G3SensorTxtBx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G3SensorTxtBx.Location = New System.Drawing.Point(218, 81)
        Me.G3SensorTxtBx.Name = "G3SensorTxtBx"
        Me.G3SensorTxtBx.Size = New System.Drawing.Size(70, 20)
        Me.G3SensorTxtBx.TabIndex = 50
        Me.G3SensorTxtBx.Text = My.MySettings.Default.G3SensorText
        Me.ToolTip1.SetToolTip(Me.G3SensorTxtBx, "Enter auxiliary sensor name.")
        '
        'Scope_Graph3
        '
        Me.Scope_Graph3.AutoSize = True
        Me.Scope_Graph3.Checked = My.MySettings.Default.ScopeG3
        Me.Scope_Graph3.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ScopeG3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Scope_Graph3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scope_Graph3.ForeColor = System.Drawing.Color.Black
        Me.Scope_Graph3.Location = New System.Drawing.Point(200, 83)
        Me.Scope_Graph3.Name = "Scope_Graph3"
        Me.Scope_Graph3.Size = New System.Drawing.Size(15, 14)
        Me.Scope_Graph3.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.Scope_Graph3, "Requires optional temperature sensor")
        Me.Scope_Graph3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.ForeColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(1, 73)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(292, 2)
        Me.Panel3.TabIndex = 42
        '
        'Graph3AreaCkbx
        '
        Me.Graph3AreaCkbx.AutoSize = True
        Me.Graph3AreaCkbx.Checked = My.MySettings.Default.G3Area
        Me.Graph3AreaCkbx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Graph3AreaCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G3Area", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph3AreaCkbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph3AreaCkbx.ForeColor = System.Drawing.Color.Black
        Me.Graph3AreaCkbx.Location = New System.Drawing.Point(8, 52)
        Me.Graph3AreaCkbx.Name = "Graph3AreaCkbx"
        Me.Graph3AreaCkbx.Size = New System.Drawing.Size(86, 17)
        Me.Graph3AreaCkbx.TabIndex = 36
        Me.Graph3AreaCkbx.Text = "[Area Graph]"
        Me.ToolTip1.SetToolTip(Me.Graph3AreaCkbx, "If checked, graph will be drawn as an ""Area"" type graph.")
        Me.Graph3AreaCkbx.UseVisualStyleBackColor = True
        '
        'Graph3DuskDawn
        '
        Me.Graph3DuskDawn.AutoSize = True
        Me.Graph3DuskDawn.Checked = My.MySettings.Default.G3DuskDawn
        Me.Graph3DuskDawn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G3DuskDawn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph3DuskDawn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph3DuskDawn.ForeColor = System.Drawing.Color.Black
        Me.Graph3DuskDawn.Location = New System.Drawing.Point(105, 121)
        Me.Graph3DuskDawn.Name = "Graph3DuskDawn"
        Me.Graph3DuskDawn.Size = New System.Drawing.Size(75, 17)
        Me.Graph3DuskDawn.TabIndex = 34
        Me.Graph3DuskDawn.Text = "Brightness"
        Me.ToolTip1.SetToolTip(Me.Graph3DuskDawn, "Plot brightness data.")
        Me.Graph3DuskDawn.UseVisualStyleBackColor = True
        '
        'Graph3TransparentCkbx
        '
        Me.Graph3TransparentCkbx.AutoSize = True
        Me.Graph3TransparentCkbx.Checked = My.MySettings.Default.G3Overlay
        Me.Graph3TransparentCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G3Overlay", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph3TransparentCkbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph3TransparentCkbx.ForeColor = System.Drawing.Color.Black
        Me.Graph3TransparentCkbx.Location = New System.Drawing.Point(105, 52)
        Me.Graph3TransparentCkbx.Name = "Graph3TransparentCkbx"
        Me.Graph3TransparentCkbx.Size = New System.Drawing.Size(89, 17)
        Me.Graph3TransparentCkbx.TabIndex = 35
        Me.Graph3TransparentCkbx.Text = "[Transparent]"
        Me.ToolTip1.SetToolTip(Me.Graph3TransparentCkbx, "If checked, area graph color will be semi-transparent." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If un-checked, graph color will be solid.")
        Me.Graph3TransparentCkbx.UseVisualStyleBackColor = True
        '
        'Graph3_Rain
        '
        Me.Graph3_Rain.AutoSize = True
        Me.Graph3_Rain.CheckState = My.MySettings.Default.Graph3Rain
        Me.Graph3_Rain.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph3Rain", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph3_Rain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph3_Rain.ForeColor = System.Drawing.Color.Black
        Me.Graph3_Rain.Location = New System.Drawing.Point(8, 121)
        Me.Graph3_Rain.Name = "Graph3_Rain"
        Me.Graph3_Rain.Size = New System.Drawing.Size(76, 17)
        Me.Graph3_Rain.TabIndex = 33
        Me.Graph3_Rain.Text = "Dampness"
        Me.ToolTip1.SetToolTip(Me.Graph3_Rain, "Plot dampness data.")
        Me.Graph3_Rain.UseVisualStyleBackColor = True
        '
        'Graph3_Dew
        '
        Me.Graph3_Dew.AutoSize = True
        Me.Graph3_Dew.CheckState = My.MySettings.Default.Graph3Dew
        Me.Graph3_Dew.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph3Dew", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph3_Dew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph3_Dew.ForeColor = System.Drawing.Color.Black
        Me.Graph3_Dew.Location = New System.Drawing.Point(105, 101)
        Me.Graph3_Dew.Name = "Graph3_Dew"
        Me.Graph3_Dew.Size = New System.Drawing.Size(75, 17)
        Me.Graph3_Dew.TabIndex = 31
        Me.Graph3_Dew.Text = "Dew Point"
        Me.ToolTip1.SetToolTip(Me.Graph3_Dew, "Plot dew point temperature data.")
        Me.Graph3_Dew.UseVisualStyleBackColor = True
        '
        'Graph3_Wind
        '
        Me.Graph3_Wind.AutoSize = True
        Me.Graph3_Wind.Checked = True
        Me.Graph3_Wind.CheckState = My.MySettings.Default.Graph3Wind
        Me.Graph3_Wind.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph3Wind", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph3_Wind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph3_Wind.ForeColor = System.Drawing.Color.Black
        Me.Graph3_Wind.Location = New System.Drawing.Point(105, 81)
        Me.Graph3_Wind.Name = "Graph3_Wind"
        Me.Graph3_Wind.Size = New System.Drawing.Size(85, 17)
        Me.Graph3_Wind.TabIndex = 30
        Me.Graph3_Wind.Text = "Wind Speed"
        Me.ToolTip1.SetToolTip(Me.Graph3_Wind, "Plot wind speed data.")
        Me.Graph3_Wind.UseVisualStyleBackColor = True
        '
        'Graph3_Humidity
        '
        Me.Graph3_Humidity.AutoSize = True
        Me.Graph3_Humidity.CheckState = My.MySettings.Default.Graph3Humidity
        Me.Graph3_Humidity.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph3Humidity", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph3_Humidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph3_Humidity.ForeColor = System.Drawing.Color.Black
        Me.Graph3_Humidity.Location = New System.Drawing.Point(8, 101)
        Me.Graph3_Humidity.Name = "Graph3_Humidity"
        Me.Graph3_Humidity.Size = New System.Drawing.Size(66, 17)
        Me.Graph3_Humidity.TabIndex = 29
        Me.Graph3_Humidity.Text = "Humidity"
        Me.ToolTip1.SetToolTip(Me.Graph3_Humidity, "Plot humidity data.")
        Me.Graph3_Humidity.UseVisualStyleBackColor = True
        '
        'Graph3_Ambient
        '
        Me.Graph3_Ambient.AutoSize = True
        Me.Graph3_Ambient.CheckState = My.MySettings.Default.Graph3Ambient
        Me.Graph3_Ambient.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph3Ambient", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph3_Ambient.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph3_Ambient.ForeColor = System.Drawing.Color.Black
        Me.Graph3_Ambient.Location = New System.Drawing.Point(8, 81)
        Me.Graph3_Ambient.Name = "Graph3_Ambient"
        Me.Graph3_Ambient.Size = New System.Drawing.Size(94, 17)
        Me.Graph3_Ambient.TabIndex = 26
        Me.Graph3_Ambient.Text = "Ambient Temp"
        Me.ToolTip1.SetToolTip(Me.Graph3_Ambient, "Plot ambient temperature data.")
        Me.Graph3_Ambient.UseVisualStyleBackColor = True
        '
        'YaxisTitle3
        '
        Me.YaxisTitle3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "YAxisTitle3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YaxisTitle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YaxisTitle3.Location = New System.Drawing.Point(70, 170)
        Me.YaxisTitle3.Name = "YaxisTitle3"
        Me.YaxisTitle3.Size = New System.Drawing.Size(97, 20)
        Me.YaxisTitle3.TabIndex = 25
        Me.YaxisTitle3.Text = My.MySettings.Default.YAxisTitle3
        Me.ToolTip1.SetToolTip(Me.YaxisTitle3, "Y axis scale title(s).")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(7, 173)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 13)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Y Axis Title:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(236, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "/"
        '
        'Graph3_Maximum
        '
        Me.Graph3_Maximum.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph3Max", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph3_Maximum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph3_Maximum.Location = New System.Drawing.Point(249, 141)
        Me.Graph3_Maximum.Name = "Graph3_Maximum"
        Me.Graph3_Maximum.Size = New System.Drawing.Size(35, 20)
        Me.Graph3_Maximum.TabIndex = 22
        Me.Graph3_Maximum.Text = My.MySettings.Default.Graph3Max
        Me.ToolTip1.SetToolTip(Me.Graph3_Maximum, "Enter maximum graph limit.")
        '
        'Graph3_Minimum
        '
        Me.Graph3_Minimum.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph3Min", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph3_Minimum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph3_Minimum.Location = New System.Drawing.Point(200, 141)
        Me.Graph3_Minimum.Name = "Graph3_Minimum"
        Me.Graph3_Minimum.Size = New System.Drawing.Size(35, 20)
        Me.Graph3_Minimum.TabIndex = 21
        Me.Graph3_Minimum.Text = My.MySettings.Default.Graph3Min
        Me.ToolTip1.SetToolTip(Me.Graph3_Minimum, "Enter minimum graph limit.")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(7, 145)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Y Axis:"
        '
        'MinMaxButton3
        '
        Me.MinMaxButton3.AutoSize = True
        Me.MinMaxButton3.Checked = True
        Me.MinMaxButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinMaxButton3.ForeColor = System.Drawing.Color.Black
        Me.MinMaxButton3.Location = New System.Drawing.Point(127, 144)
        Me.MinMaxButton3.Name = "MinMaxButton3"
        Me.MinMaxButton3.Size = New System.Drawing.Size(67, 17)
        Me.MinMaxButton3.TabIndex = 19
        Me.MinMaxButton3.TabStop = True
        Me.MinMaxButton3.Text = "Min/Max"
        Me.ToolTip1.SetToolTip(Me.MinMaxButton3, "Adjust graph y scale based on user-entered values.")
        Me.MinMaxButton3.UseVisualStyleBackColor = True
        '
        'YaxisAutoscale3
        '
        Me.YaxisAutoscale3.AutoSize = True
        Me.YaxisAutoscale3.Checked = My.MySettings.Default.YaxisAuto3
        Me.YaxisAutoscale3.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "YaxisAuto3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YaxisAutoscale3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YaxisAutoscale3.ForeColor = System.Drawing.Color.Black
        Me.YaxisAutoscale3.Location = New System.Drawing.Point(52, 144)
        Me.YaxisAutoscale3.Name = "YaxisAutoscale3"
        Me.YaxisAutoscale3.Size = New System.Drawing.Size(72, 17)
        Me.YaxisAutoscale3.TabIndex = 18
        Me.YaxisAutoscale3.Text = "Autoscale"
        Me.ToolTip1.SetToolTip(Me.YaxisAutoscale3, "Automatically adjust scale based on measured values.")
        Me.YaxisAutoscale3.UseVisualStyleBackColor = True
        '
        'GraphTitle3
        '
        Me.GraphTitle3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "GraphTitle3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GraphTitle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphTitle3.Location = New System.Drawing.Point(70, 27)
        Me.GraphTitle3.Name = "GraphTitle3"
        Me.GraphTitle3.Size = New System.Drawing.Size(135, 20)
        Me.GraphTitle3.TabIndex = 9
        Me.GraphTitle3.Text = My.MySettings.Default.GraphTitle3
        Me.ToolTip1.SetToolTip(Me.GraphTitle3, "Graph title appears above graph")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(9, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Graph title:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(13, 60)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(73, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "Cloudy Offset:"
        '
        'cloudClearNumericLabel
        '
        Me.cloudClearNumericLabel.AutoSize = True
        Me.cloudClearNumericLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cloudClearNumericLabel.ForeColor = System.Drawing.Color.Black
        Me.cloudClearNumericLabel.Location = New System.Drawing.Point(134, 60)
        Me.cloudClearNumericLabel.Name = "cloudClearNumericLabel"
        Me.cloudClearNumericLabel.Size = New System.Drawing.Size(61, 13)
        Me.cloudClearNumericLabel.TabIndex = 10
        Me.cloudClearNumericLabel.Text = "degrees (C)"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.SaveWxButton)
        Me.GroupBox8.Controls.Add(Me.CreateWxCheckBox)
        Me.GroupBox8.Controls.Add(Me.cloudClearNumericLabel)
        Me.GroupBox8.Controls.Add(Me.CloudClearNumericUpDown)
        Me.GroupBox8.Controls.Add(Me.Label26)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(14, 160)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(280, 91)
        Me.GroupBox8.TabIndex = 13
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Weather/Data File Settings"
        '
        'SaveWxButton
        '
        Me.SaveWxButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveWxButton.ForeColor = System.Drawing.Color.Black
        Me.SaveWxButton.Location = New System.Drawing.Point(136, 22)
        Me.SaveWxButton.Name = "SaveWxButton"
        Me.SaveWxButton.Size = New System.Drawing.Size(60, 21)
        Me.SaveWxButton.TabIndex = 15
        Me.SaveWxButton.Text = "Save to..."
        Me.SaveWxButton.UseVisualStyleBackColor = True
        '
        'CreateWxCheckBox
        '
        Me.CreateWxCheckBox.AutoSize = True
        Me.CreateWxCheckBox.CheckState = My.MySettings.Default.Create_Clarity
        Me.CreateWxCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Create_Clarity", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CreateWxCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreateWxCheckBox.ForeColor = System.Drawing.Color.Black
        Me.CreateWxCheckBox.Location = New System.Drawing.Point(16, 25)
        Me.CreateWxCheckBox.Name = "CreateWxCheckBox"
        Me.CreateWxCheckBox.Size = New System.Drawing.Size(120, 17)
        Me.CreateWxCheckBox.TabIndex = 14
        Me.CreateWxCheckBox.Text = "Create Weather File"
        Me.ToolTip1.SetToolTip(Me.CreateWxCheckBox, "Create ""Boltwood II"" one-line weather file ")
        Me.CreateWxCheckBox.UseVisualStyleBackColor = True
        '
        'CloudClearNumericUpDown
        '
        Me.CloudClearNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "Cloud_Clear", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CloudClearNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloudClearNumericUpDown.Location = New System.Drawing.Point(87, 57)
        Me.CloudClearNumericUpDown.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CloudClearNumericUpDown.Minimum = New Decimal(New Integer() {200, 0, 0, -2147483648})
        Me.CloudClearNumericUpDown.Name = "CloudClearNumericUpDown"
        Me.CloudClearNumericUpDown.Size = New System.Drawing.Size(46, 20)
        Me.CloudClearNumericUpDown.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.CloudClearNumericUpDown, resources.GetString("CloudClearNumericUpDown.ToolTip"))
        Me.CloudClearNumericUpDown.Value = My.MySettings.Default.Cloud_Clear
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(49, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 13)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Wind Limit:"
        Me.ToolTip1.SetToolTip(Me.Label29, "System will set alert if wind speed is detected above set value.")
        '
        'windLimitLabel
        '
        Me.windLimitLabel.AutoSize = True
        Me.windLimitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.windLimitLabel.ForeColor = System.Drawing.Color.Black
        Me.windLimitLabel.Location = New System.Drawing.Point(170, 32)
        Me.windLimitLabel.Name = "windLimitLabel"
        Me.windLimitLabel.Size = New System.Drawing.Size(27, 13)
        Me.windLimitLabel.TabIndex = 12
        Me.windLimitLabel.Text = "mph"
        Me.ToolTip1.SetToolTip(Me.windLimitLabel, "System will set alert if wind speed is detected above set value.")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(49, 80)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 35
        Me.Label25.Text = "Temperature:"
        Me.ToolTip1.SetToolTip(Me.Label25, "System will set alert if temperature drops below set limit.")
        '
        'UnsafeTempLabel
        '
        Me.UnsafeTempLabel.AutoSize = True
        Me.UnsafeTempLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnsafeTempLabel.ForeColor = System.Drawing.Color.Black
        Me.UnsafeTempLabel.Location = New System.Drawing.Point(170, 80)
        Me.UnsafeTempLabel.Name = "UnsafeTempLabel"
        Me.UnsafeTempLabel.Size = New System.Drawing.Size(23, 13)
        Me.UnsafeTempLabel.TabIndex = 34
        Me.UnsafeTempLabel.Text = " (C)"
        Me.ToolTip1.SetToolTip(Me.UnsafeTempLabel, "System will set alert if temperature drops below set limit.")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(49, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 13)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "Humidity:"
        Me.ToolTip1.SetToolTip(Me.Label22, "System will set an alert if humidity is above set limit.")
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(170, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(15, 13)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "%"
        Me.ToolTip1.SetToolTip(Me.Label24, "System will set an alert if humidity is abovve set limit.")
        '
        'MinMaxButton5
        '
        Me.MinMaxButton5.AutoSize = True
        Me.MinMaxButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinMaxButton5.ForeColor = System.Drawing.Color.Black
        Me.MinMaxButton5.Location = New System.Drawing.Point(127, 144)
        Me.MinMaxButton5.Name = "MinMaxButton5"
        Me.MinMaxButton5.Size = New System.Drawing.Size(67, 17)
        Me.MinMaxButton5.TabIndex = 31
        Me.MinMaxButton5.Text = "Min/Max"
        Me.ToolTip1.SetToolTip(Me.MinMaxButton5, "Adjust graph y scale based on user-entered values.")
        Me.MinMaxButton5.UseVisualStyleBackColor = True
        '
        'G5SensorTxtBx
        '
        Me.G5SensorTxtBx.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "G5SensorText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.G5SensorTxtBx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G5SensorTxtBx.Location = New System.Drawing.Point(213, 81)
        Me.G5SensorTxtBx.Name = "G5SensorTxtBx"
        Me.G5SensorTxtBx.Size = New System.Drawing.Size(70, 20)
        Me.G5SensorTxtBx.TabIndex = 45
        Me.G5SensorTxtBx.Text = My.MySettings.Default.G5SensorText
        Me.ToolTip1.SetToolTip(Me.G5SensorTxtBx, "Enter auxiliary sensor name.")
        '
        'Scope_Graph5
        '
        Me.Scope_Graph5.AutoSize = True
        Me.Scope_Graph5.Checked = My.MySettings.Default.ScopeG5
        Me.Scope_Graph5.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ScopeG5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Scope_Graph5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scope_Graph5.ForeColor = System.Drawing.Color.Black
        Me.Scope_Graph5.Location = New System.Drawing.Point(195, 83)
        Me.Scope_Graph5.Name = "Scope_Graph5"
        Me.Scope_Graph5.Size = New System.Drawing.Size(15, 14)
        Me.Scope_Graph5.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.Scope_Graph5, "Requires optional temperature sensor")
        Me.Scope_Graph5.UseVisualStyleBackColor = True
        '
        'Graph5AreaCkbx
        '
        Me.Graph5AreaCkbx.AutoSize = True
        Me.Graph5AreaCkbx.Checked = My.MySettings.Default.G5Area
        Me.Graph5AreaCkbx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Graph5AreaCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G5Area", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph5AreaCkbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph5AreaCkbx.ForeColor = System.Drawing.Color.Black
        Me.Graph5AreaCkbx.Location = New System.Drawing.Point(8, 52)
        Me.Graph5AreaCkbx.Name = "Graph5AreaCkbx"
        Me.Graph5AreaCkbx.Size = New System.Drawing.Size(86, 17)
        Me.Graph5AreaCkbx.TabIndex = 38
        Me.Graph5AreaCkbx.Text = "[Area Graph]"
        Me.ToolTip1.SetToolTip(Me.Graph5AreaCkbx, "If checked, graph will be drawn as an ""Area"" type graph.")
        Me.Graph5AreaCkbx.UseVisualStyleBackColor = True
        '
        'Graph5DuskDawn
        '
        Me.Graph5DuskDawn.AutoSize = True
        Me.Graph5DuskDawn.Checked = True
        Me.Graph5DuskDawn.CheckState = My.MySettings.Default.G5DuskDawn
        Me.Graph5DuskDawn.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "G5DuskDawn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph5DuskDawn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph5DuskDawn.ForeColor = System.Drawing.Color.Black
        Me.Graph5DuskDawn.Location = New System.Drawing.Point(105, 121)
        Me.Graph5DuskDawn.Name = "Graph5DuskDawn"
        Me.Graph5DuskDawn.Size = New System.Drawing.Size(75, 17)
        Me.Graph5DuskDawn.TabIndex = 36
        Me.Graph5DuskDawn.Text = "Brightness"
        Me.ToolTip1.SetToolTip(Me.Graph5DuskDawn, "Plot brightness data.")
        Me.Graph5DuskDawn.UseVisualStyleBackColor = True
        '
        'Graph5TransparentCkbx
        '
        Me.Graph5TransparentCkbx.AutoSize = True
        Me.Graph5TransparentCkbx.Checked = My.MySettings.Default.G5Overlay
        Me.Graph5TransparentCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G5Overlay", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph5TransparentCkbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph5TransparentCkbx.ForeColor = System.Drawing.Color.Black
        Me.Graph5TransparentCkbx.Location = New System.Drawing.Point(105, 52)
        Me.Graph5TransparentCkbx.Name = "Graph5TransparentCkbx"
        Me.Graph5TransparentCkbx.Size = New System.Drawing.Size(89, 17)
        Me.Graph5TransparentCkbx.TabIndex = 37
        Me.Graph5TransparentCkbx.Text = "[Transparent]"
        Me.ToolTip1.SetToolTip(Me.Graph5TransparentCkbx, "If checked, area graph color will be semi-transparent." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If un-checked, graph color will be solid.")
        Me.Graph5TransparentCkbx.UseVisualStyleBackColor = True
        '
        'YaxisTitle5
        '
        Me.YaxisTitle5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "YaxisTitle5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YaxisTitle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YaxisTitle5.Location = New System.Drawing.Point(71, 170)
        Me.YaxisTitle5.Name = "YaxisTitle5"
        Me.YaxisTitle5.Size = New System.Drawing.Size(97, 20)
        Me.YaxisTitle5.TabIndex = 31
        Me.YaxisTitle5.Text = My.MySettings.Default.YaxisTitle5
        Me.ToolTip1.SetToolTip(Me.YaxisTitle5, "Y axis scale title(s).")
        '
        'GraphTitle5
        '
        Me.GraphTitle5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "gTitle5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.GraphTitle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphTitle5.Location = New System.Drawing.Point(70, 27)
        Me.GraphTitle5.Name = "GraphTitle5"
        Me.GraphTitle5.Size = New System.Drawing.Size(135, 20)
        Me.GraphTitle5.TabIndex = 9
        Me.GraphTitle5.Text = My.MySettings.Default.gTitle5
        Me.ToolTip1.SetToolTip(Me.GraphTitle5, "Graph title appears above graph")
        '
        'Graph5_Maximum
        '
        Me.Graph5_Maximum.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph5Max", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph5_Maximum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph5_Maximum.Location = New System.Drawing.Point(249, 141)
        Me.Graph5_Maximum.Name = "Graph5_Maximum"
        Me.Graph5_Maximum.Size = New System.Drawing.Size(35, 20)
        Me.Graph5_Maximum.TabIndex = 34
        Me.Graph5_Maximum.Text = My.MySettings.Default.Graph5Max
        Me.ToolTip1.SetToolTip(Me.Graph5_Maximum, "Enter maximum graph limit.")
        '
        'Graph5_Minimum
        '
        Me.Graph5_Minimum.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph5Min", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph5_Minimum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph5_Minimum.Location = New System.Drawing.Point(200, 141)
        Me.Graph5_Minimum.Name = "Graph5_Minimum"
        Me.Graph5_Minimum.Size = New System.Drawing.Size(35, 20)
        Me.Graph5_Minimum.TabIndex = 33
        Me.Graph5_Minimum.Text = My.MySettings.Default.Graph5Min
        Me.ToolTip1.SetToolTip(Me.Graph5_Minimum, "Enter minimum graph limit.")
        '
        'Graph5_Rain
        '
        Me.Graph5_Rain.AutoSize = True
        Me.Graph5_Rain.CheckState = My.MySettings.Default.Graph5Rain
        Me.Graph5_Rain.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph5Rain", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph5_Rain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph5_Rain.ForeColor = System.Drawing.Color.Black
        Me.Graph5_Rain.Location = New System.Drawing.Point(9, 121)
        Me.Graph5_Rain.Name = "Graph5_Rain"
        Me.Graph5_Rain.Size = New System.Drawing.Size(76, 17)
        Me.Graph5_Rain.TabIndex = 7
        Me.Graph5_Rain.Text = "Dampness"
        Me.ToolTip1.SetToolTip(Me.Graph5_Rain, "Plot dampness data.")
        Me.Graph5_Rain.UseVisualStyleBackColor = True
        '
        'YaxisAutoscale5
        '
        Me.YaxisAutoscale5.AutoSize = True
        Me.YaxisAutoscale5.Checked = My.MySettings.Default.YaxisAuto5
        Me.YaxisAutoscale5.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "YaxisAuto5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YaxisAutoscale5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YaxisAutoscale5.ForeColor = System.Drawing.Color.Black
        Me.YaxisAutoscale5.Location = New System.Drawing.Point(52, 144)
        Me.YaxisAutoscale5.Name = "YaxisAutoscale5"
        Me.YaxisAutoscale5.Size = New System.Drawing.Size(72, 17)
        Me.YaxisAutoscale5.TabIndex = 30
        Me.YaxisAutoscale5.TabStop = True
        Me.YaxisAutoscale5.Text = "Autoscale"
        Me.ToolTip1.SetToolTip(Me.YaxisAutoscale5, "Automatically adjust scale based on measured values.")
        Me.YaxisAutoscale5.UseVisualStyleBackColor = True
        '
        'Graph5_Dew
        '
        Me.Graph5_Dew.AutoSize = True
        Me.Graph5_Dew.CheckState = My.MySettings.Default.Graph5Dew
        Me.Graph5_Dew.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph5Dew", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph5_Dew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph5_Dew.ForeColor = System.Drawing.Color.Black
        Me.Graph5_Dew.Location = New System.Drawing.Point(105, 101)
        Me.Graph5_Dew.Name = "Graph5_Dew"
        Me.Graph5_Dew.Size = New System.Drawing.Size(75, 17)
        Me.Graph5_Dew.TabIndex = 5
        Me.Graph5_Dew.Text = "Dew Point"
        Me.ToolTip1.SetToolTip(Me.Graph5_Dew, "Plot dew point temperature data.")
        Me.Graph5_Dew.UseVisualStyleBackColor = True
        '
        'Graph5_Wind
        '
        Me.Graph5_Wind.AutoSize = True
        Me.Graph5_Wind.CheckState = My.MySettings.Default.Graph5Wind
        Me.Graph5_Wind.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph5Wind", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph5_Wind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph5_Wind.ForeColor = System.Drawing.Color.Black
        Me.Graph5_Wind.Location = New System.Drawing.Point(105, 81)
        Me.Graph5_Wind.Name = "Graph5_Wind"
        Me.Graph5_Wind.Size = New System.Drawing.Size(85, 17)
        Me.Graph5_Wind.TabIndex = 4
        Me.Graph5_Wind.Text = "Wind Speed"
        Me.ToolTip1.SetToolTip(Me.Graph5_Wind, "Plot wind speed data.")
        Me.Graph5_Wind.UseVisualStyleBackColor = True
        '
        'Graph5_Humidity
        '
        Me.Graph5_Humidity.AutoSize = True
        Me.Graph5_Humidity.CheckState = My.MySettings.Default.Graph5Humidity
        Me.Graph5_Humidity.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph5Humidity", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph5_Humidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph5_Humidity.ForeColor = System.Drawing.Color.Black
        Me.Graph5_Humidity.Location = New System.Drawing.Point(9, 101)
        Me.Graph5_Humidity.Name = "Graph5_Humidity"
        Me.Graph5_Humidity.Size = New System.Drawing.Size(66, 17)
        Me.Graph5_Humidity.TabIndex = 3
        Me.Graph5_Humidity.Text = "Humidity"
        Me.ToolTip1.SetToolTip(Me.Graph5_Humidity, "Plot humidity data.")
        Me.Graph5_Humidity.UseVisualStyleBackColor = True
        '
        'Graph5_Ambient
        '
        Me.Graph5_Ambient.AutoSize = True
        Me.Graph5_Ambient.CheckState = My.MySettings.Default.Graph5Ambient
        Me.Graph5_Ambient.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph5Ambient", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph5_Ambient.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph5_Ambient.ForeColor = System.Drawing.Color.Black
        Me.Graph5_Ambient.Location = New System.Drawing.Point(8, 81)
        Me.Graph5_Ambient.Name = "Graph5_Ambient"
        Me.Graph5_Ambient.Size = New System.Drawing.Size(94, 17)
        Me.Graph5_Ambient.TabIndex = 0
        Me.Graph5_Ambient.Text = "Ambient Temp"
        Me.ToolTip1.SetToolTip(Me.Graph5_Ambient, "Plot ambient temperature data.")
        Me.Graph5_Ambient.UseVisualStyleBackColor = True
        '
        'ckbxLightDark
        '
        Me.ckbxLightDark.Checked = My.MySettings.Default.ckbxDark
        Me.ckbxLightDark.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbxLightDark.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ckbxDark", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxLightDark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxLightDark.ForeColor = System.Drawing.Color.Black
        Me.ckbxLightDark.Location = New System.Drawing.Point(16, 129)
        Me.ckbxLightDark.Name = "ckbxLightDark"
        Me.ckbxLightDark.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ckbxLightDark.Size = New System.Drawing.Size(83, 17)
        Me.ckbxLightDark.TabIndex = 40
        Me.ckbxLightDark.Text = "Daylight"
        Me.ckbxLightDark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.ckbxLightDark, "System will set an alert if daylight is detected.")
        Me.ckbxLightDark.UseVisualStyleBackColor = True
        '
        'ckbxTemperature
        '
        Me.ckbxTemperature.AutoSize = True
        Me.ckbxTemperature.Checked = My.MySettings.Default.temperatureckbx
        Me.ckbxTemperature.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "temperatureckbx", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxTemperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxTemperature.Location = New System.Drawing.Point(16, 80)
        Me.ckbxTemperature.Name = "ckbxTemperature"
        Me.ckbxTemperature.Size = New System.Drawing.Size(15, 14)
        Me.ckbxTemperature.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.ckbxTemperature, "System will set alert if temperature drops below set limit.")
        Me.ckbxTemperature.UseVisualStyleBackColor = True
        '
        'ckbxHumidity
        '
        Me.ckbxHumidity.AutoSize = True
        Me.ckbxHumidity.Checked = My.MySettings.Default.humidityckbx
        Me.ckbxHumidity.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "humidityckbx", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxHumidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxHumidity.Location = New System.Drawing.Point(16, 56)
        Me.ckbxHumidity.Name = "ckbxHumidity"
        Me.ckbxHumidity.Size = New System.Drawing.Size(15, 14)
        Me.ckbxHumidity.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.ckbxHumidity, "System will set an alert if humidity is abovve set limit.")
        Me.ckbxHumidity.UseVisualStyleBackColor = True
        '
        'ckbxWind
        '
        Me.ckbxWind.AutoSize = True
        Me.ckbxWind.Checked = My.MySettings.Default.windckbx
        Me.ckbxWind.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbxWind.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "windckbx", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxWind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxWind.Location = New System.Drawing.Point(16, 31)
        Me.ckbxWind.Name = "ckbxWind"
        Me.ckbxWind.Size = New System.Drawing.Size(15, 14)
        Me.ckbxWind.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.ckbxWind, "System will set alert if wind speed is detected above set value.")
        Me.ckbxWind.UseVisualStyleBackColor = True
        '
        'ckbxDewPoint
        '
        Me.ckbxDewPoint.Checked = My.MySettings.Default.DewPointUnsafe
        Me.ckbxDewPoint.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DewPointUnsafe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxDewPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxDewPoint.ForeColor = System.Drawing.Color.Black
        Me.ckbxDewPoint.Location = New System.Drawing.Point(16, 103)
        Me.ckbxDewPoint.Name = "ckbxDewPoint"
        Me.ckbxDewPoint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ckbxDewPoint.Size = New System.Drawing.Size(94, 17)
        Me.ckbxDewPoint.TabIndex = 36
        Me.ckbxDewPoint.Text = "Dew Point"
        Me.ckbxDewPoint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.ckbxDewPoint, "System will issue alert if temperature falls to within 3 degrees Celsuis of curre" & _
        "nt dew point.")
        Me.ckbxDewPoint.UseVisualStyleBackColor = True
        '
        'NumericUpDownTempUnSafe
        '
        Me.NumericUpDownTempUnSafe.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "TempUnsafe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumericUpDownTempUnSafe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownTempUnSafe.Location = New System.Drawing.Point(120, 77)
        Me.NumericUpDownTempUnSafe.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.NumericUpDownTempUnSafe.Name = "NumericUpDownTempUnSafe"
        Me.NumericUpDownTempUnSafe.Size = New System.Drawing.Size(46, 20)
        Me.NumericUpDownTempUnSafe.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.NumericUpDownTempUnSafe, "System will set alert if temperature drops below set limit.")
        Me.NumericUpDownTempUnSafe.Value = My.MySettings.Default.TempUnsafe
        '
        'NumericUpDownHumidityUnSafe
        '
        Me.NumericUpDownHumidityUnSafe.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "HumidityUnsafe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumericUpDownHumidityUnSafe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownHumidityUnSafe.Location = New System.Drawing.Point(120, 53)
        Me.NumericUpDownHumidityUnSafe.Maximum = New Decimal(New Integer() {105, 0, 0, 0})
        Me.NumericUpDownHumidityUnSafe.Name = "NumericUpDownHumidityUnSafe"
        Me.NumericUpDownHumidityUnSafe.Size = New System.Drawing.Size(46, 20)
        Me.NumericUpDownHumidityUnSafe.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.NumericUpDownHumidityUnSafe, "System will set an alert if humidity is abovve set limit.")
        Me.NumericUpDownHumidityUnSafe.Value = My.MySettings.Default.HumidityUnsafe
        '
        'ckbxcloseError
        '
        Me.ckbxcloseError.Checked = My.MySettings.Default.ckbxerror
        Me.ckbxcloseError.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbxcloseError.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ckbxerror", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxcloseError.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxcloseError.ForeColor = System.Drawing.Color.Black
        Me.ckbxcloseError.Location = New System.Drawing.Point(16, 155)
        Me.ckbxcloseError.Name = "ckbxcloseError"
        Me.ckbxcloseError.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ckbxcloseError.Size = New System.Drawing.Size(126, 17)
        Me.ckbxcloseError.TabIndex = 29
        Me.ckbxcloseError.Text = "Error/malfunction"
        Me.ckbxcloseError.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.ckbxcloseError, "System will issue a close roof request upon data error or hardware malfunction." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ckbxcloseError.UseVisualStyleBackColor = True
        '
        'WindLimitNumericUpDown
        '
        Me.WindLimitNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "Wind_Limit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.WindLimitNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindLimitNumericUpDown.Location = New System.Drawing.Point(120, 29)
        Me.WindLimitNumericUpDown.Name = "WindLimitNumericUpDown"
        Me.WindLimitNumericUpDown.Size = New System.Drawing.Size(46, 20)
        Me.WindLimitNumericUpDown.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.WindLimitNumericUpDown, "System will set alert if wind speed is detected above set value.")
        Me.WindLimitNumericUpDown.Value = My.MySettings.Default.Wind_Limit
        '
        'CloudAutockbx
        '
        Me.CloudAutockbx.AutoSize = True
        Me.CloudAutockbx.Checked = My.MySettings.Default.CloudAuto
        Me.CloudAutockbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CloudAuto", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CloudAutockbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloudAutockbx.ForeColor = System.Drawing.Color.Black
        Me.CloudAutockbx.Location = New System.Drawing.Point(18, 423)
        Me.CloudAutockbx.Name = "CloudAutockbx"
        Me.CloudAutockbx.Size = New System.Drawing.Size(48, 17)
        Me.CloudAutockbx.TabIndex = 28
        Me.CloudAutockbx.Text = "Auto"
        Me.ToolTip1.SetToolTip(Me.CloudAutockbx, "Automatically adjust Cloud/Clear threshold based on ambient temperature." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fine tune the adjustment with the IR" & _
        " temperture sensor setting on the calibration page if needed.")
        Me.CloudAutockbx.UseVisualStyleBackColor = True
        Me.CloudAutockbx.Visible = False
        '
        'G1SensorTxtBx
        '
        Me.G1SensorTxtBx.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "G1SensorText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.G1SensorTxtBx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G1SensorTxtBx.Location = New System.Drawing.Point(212, 404)
        Me.G1SensorTxtBx.Name = "G1SensorTxtBx"
        Me.G1SensorTxtBx.Size = New System.Drawing.Size(70, 20)
        Me.G1SensorTxtBx.TabIndex = 46
        Me.G1SensorTxtBx.Text = My.MySettings.Default.G1SensorText
        Me.ToolTip1.SetToolTip(Me.G1SensorTxtBx, "Enter auxiliary sensor name.")
        Me.G1SensorTxtBx.Visible = False
        '
        'Graph1_SkyTemp
        '
        Me.Graph1_SkyTemp.AutoSize = True
        Me.Graph1_SkyTemp.Checked = True
        Me.Graph1_SkyTemp.CheckState = My.MySettings.Default.Graph1Sky
        Me.Graph1_SkyTemp.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph1Sky", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph1_SkyTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph1_SkyTemp.ForeColor = System.Drawing.Color.Black
        Me.Graph1_SkyTemp.Location = New System.Drawing.Point(18, 363)
        Me.Graph1_SkyTemp.Name = "Graph1_SkyTemp"
        Me.Graph1_SkyTemp.Size = New System.Drawing.Size(78, 17)
        Me.Graph1_SkyTemp.TabIndex = 20
        Me.Graph1_SkyTemp.Text = "SkyTemp"
        Me.ToolTip1.SetToolTip(Me.Graph1_SkyTemp, "If Ambient Temp and Sky Temp are checked, calculated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cloud chart is displayed.")
        Me.Graph1_SkyTemp.UseVisualStyleBackColor = True
        Me.Graph1_SkyTemp.Visible = False
        '
        'Scope_Graph1
        '
        Me.Scope_Graph1.AutoSize = True
        Me.Scope_Graph1.Checked = My.MySettings.Default.G1Scope
        Me.Scope_Graph1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G1Scope", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Scope_Graph1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Scope_Graph1.ForeColor = System.Drawing.Color.Black
        Me.Scope_Graph1.Location = New System.Drawing.Point(195, 406)
        Me.Scope_Graph1.Name = "Scope_Graph1"
        Me.Scope_Graph1.Size = New System.Drawing.Size(15, 14)
        Me.Scope_Graph1.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.Scope_Graph1, "Requires optional Phidget sensor")
        Me.Scope_Graph1.UseVisualStyleBackColor = True
        Me.Scope_Graph1.Visible = False
        '
        'Graph1_Ambient
        '
        Me.Graph1_Ambient.AutoSize = True
        Me.Graph1_Ambient.Checked = True
        Me.Graph1_Ambient.CheckState = My.MySettings.Default.Graph1Ambient
        Me.Graph1_Ambient.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph1Ambient", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph1_Ambient.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph1_Ambient.ForeColor = System.Drawing.Color.Black
        Me.Graph1_Ambient.Location = New System.Drawing.Point(18, 343)
        Me.Graph1_Ambient.Name = "Graph1_Ambient"
        Me.Graph1_Ambient.Size = New System.Drawing.Size(106, 17)
        Me.Graph1_Ambient.TabIndex = 18
        Me.Graph1_Ambient.Text = "Ambient Temp"
        Me.ToolTip1.SetToolTip(Me.Graph1_Ambient, "If Ambient Temp and Sky Temp are checked, calculated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cloud chart is displayed.")
        Me.Graph1_Ambient.UseVisualStyleBackColor = True
        Me.Graph1_Ambient.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.ckbxLightDark)
        Me.GroupBox7.Controls.Add(Me.ckbxTemperature)
        Me.GroupBox7.Controls.Add(Me.ckbxHumidity)
        Me.GroupBox7.Controls.Add(Me.ckbxWind)
        Me.GroupBox7.Controls.Add(Me.ckbxDewPoint)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownTempUnSafe)
        Me.GroupBox7.Controls.Add(Me.UnsafeTempLabel)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.NumericUpDownHumidityUnSafe)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.ckbxcloseError)
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.WindLimitNumericUpDown)
        Me.GroupBox7.Controls.Add(Me.windLimitLabel)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(14, 256)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(280, 184)
        Me.GroupBox7.TabIndex = 47
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Safe/Unsafe Limits"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.G5ckbxBaro)
        Me.GroupBox9.Controls.Add(Me.G5SensorTxtBx)
        Me.GroupBox9.Controls.Add(Me.Scope_Graph5)
        Me.GroupBox9.Controls.Add(Me.Panel1)
        Me.GroupBox9.Controls.Add(Me.Graph5AreaCkbx)
        Me.GroupBox9.Controls.Add(Me.Graph5DuskDawn)
        Me.GroupBox9.Controls.Add(Me.Graph5TransparentCkbx)
        Me.GroupBox9.Controls.Add(Me.YaxisTitle5)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Controls.Add(Me.Label28)
        Me.GroupBox9.Controls.Add(Me.GraphTitle5)
        Me.GroupBox9.Controls.Add(Me.Graph5_Maximum)
        Me.GroupBox9.Controls.Add(Me.Label31)
        Me.GroupBox9.Controls.Add(Me.Graph5_Minimum)
        Me.GroupBox9.Controls.Add(Me.Graph5_Rain)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.Controls.Add(Me.MinMaxButton5)
        Me.GroupBox9.Controls.Add(Me.YaxisAutoscale5)
        Me.GroupBox9.Controls.Add(Me.Graph5_Dew)
        Me.GroupBox9.Controls.Add(Me.Graph5_Wind)
        Me.GroupBox9.Controls.Add(Me.Graph5_Humidity)
        Me.GroupBox9.Controls.Add(Me.Graph5_Ambient)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(607, 218)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(294, 200)
        Me.GroupBox9.TabIndex = 48
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Graph 5 "
        '
        'G5ckbxBaro
        '
        Me.G5ckbxBaro.AutoSize = True
        Me.G5ckbxBaro.Checked = My.MySettings.Default.g5pressure
        Me.G5ckbxBaro.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "g5pressure", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.G5ckbxBaro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G5ckbxBaro.ForeColor = System.Drawing.Color.Black
        Me.G5ckbxBaro.Location = New System.Drawing.Point(195, 101)
        Me.G5ckbxBaro.Name = "G5ckbxBaro"
        Me.G5ckbxBaro.Size = New System.Drawing.Size(67, 17)
        Me.G5ckbxBaro.TabIndex = 46
        Me.G5ckbxBaro.Text = "Pressure"
        Me.G5ckbxBaro.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(1, 73)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(292, 2)
        Me.Panel1.TabIndex = 43
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(7, 173)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(62, 13)
        Me.Label27.TabIndex = 30
        Me.Label27.Text = "Y Axis Title:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(236, 144)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(12, 13)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "/"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(9, 30)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(58, 13)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "Graph title:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(7, 145)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(39, 13)
        Me.Label32.TabIndex = 32
        Me.Label32.Text = "Y Axis:"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.btnExternalSensor)
        Me.GroupBox10.Controls.Add(Me.ckbxExtTemp)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(607, 423)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(294, 105)
        Me.GroupBox10.TabIndex = 49
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "External Sensors"
        '
        'btnExternalSensor
        '
        Me.btnExternalSensor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExternalSensor.ForeColor = System.Drawing.Color.Black
        Me.btnExternalSensor.Location = New System.Drawing.Point(182, 19)
        Me.btnExternalSensor.Name = "btnExternalSensor"
        Me.btnExternalSensor.Size = New System.Drawing.Size(27, 23)
        Me.btnExternalSensor.TabIndex = 2
        Me.btnExternalSensor.Text = ">>"
        Me.btnExternalSensor.UseVisualStyleBackColor = True
        Me.btnExternalSensor.Visible = False
        '
        'ckbxExtTemp
        '
        Me.ckbxExtTemp.AutoSize = True
        Me.ckbxExtTemp.Checked = My.MySettings.Default.extTemp
        Me.ckbxExtTemp.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "extTemp", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxExtTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxExtTemp.ForeColor = System.Drawing.Color.Black
        Me.ckbxExtTemp.Location = New System.Drawing.Point(9, 24)
        Me.ckbxExtTemp.Name = "ckbxExtTemp"
        Me.ckbxExtTemp.Size = New System.Drawing.Size(169, 17)
        Me.ckbxExtTemp.TabIndex = 1
        Me.ckbxExtTemp.Text = "Enable External Temp. Sensor"
        Me.ckbxExtTemp.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(426, 659)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 50
        '
        'ckbxExtWind
        '
        Me.ckbxExtWind.AutoSize = True
        Me.ckbxExtWind.Checked = My.MySettings.Default.extWind
        Me.ckbxExtWind.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "extWind", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxExtWind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxExtWind.ForeColor = System.Drawing.Color.Black
        Me.ckbxExtWind.Location = New System.Drawing.Point(615, 534)
        Me.ckbxExtWind.Name = "ckbxExtWind"
        Me.ckbxExtWind.Size = New System.Drawing.Size(162, 17)
        Me.ckbxExtWind.TabIndex = 0
        Me.ckbxExtWind.Text = "Enable External Anemometer"
        Me.ckbxExtWind.UseVisualStyleBackColor = True
        Me.ckbxExtWind.Visible = False
        '
        'Graph1DuskDawn
        '
        Me.Graph1DuskDawn.AutoSize = True
        Me.Graph1DuskDawn.Checked = My.MySettings.Default.G1DuskDawn
        Me.Graph1DuskDawn.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "G1DuskDawn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph1DuskDawn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph1DuskDawn.ForeColor = System.Drawing.Color.Black
        Me.Graph1DuskDawn.Location = New System.Drawing.Point(18, 403)
        Me.Graph1DuskDawn.Name = "Graph1DuskDawn"
        Me.Graph1DuskDawn.Size = New System.Drawing.Size(75, 17)
        Me.Graph1DuskDawn.TabIndex = 27
        Me.Graph1DuskDawn.Text = "Brightness"
        Me.Graph1DuskDawn.UseVisualStyleBackColor = True
        Me.Graph1DuskDawn.Visible = False
        '
        'Graph1_Humidity
        '
        Me.Graph1_Humidity.AutoSize = True
        Me.Graph1_Humidity.CheckState = My.MySettings.Default.Graph1Humidity
        Me.Graph1_Humidity.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph1Humidity", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph1_Humidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph1_Humidity.ForeColor = System.Drawing.Color.Black
        Me.Graph1_Humidity.Location = New System.Drawing.Point(18, 383)
        Me.Graph1_Humidity.Name = "Graph1_Humidity"
        Me.Graph1_Humidity.Size = New System.Drawing.Size(66, 17)
        Me.Graph1_Humidity.TabIndex = 21
        Me.Graph1_Humidity.Text = "Humidity"
        Me.Graph1_Humidity.UseVisualStyleBackColor = True
        Me.Graph1_Humidity.Visible = False
        '
        'Graph1_Rain
        '
        Me.Graph1_Rain.AutoSize = True
        Me.Graph1_Rain.CheckState = My.MySettings.Default.Graoh1Rain
        Me.Graph1_Rain.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graoh1Rain", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph1_Rain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph1_Rain.ForeColor = System.Drawing.Color.Black
        Me.Graph1_Rain.Location = New System.Drawing.Point(195, 386)
        Me.Graph1_Rain.Name = "Graph1_Rain"
        Me.Graph1_Rain.Size = New System.Drawing.Size(76, 17)
        Me.Graph1_Rain.TabIndex = 25
        Me.Graph1_Rain.Text = "Dampness"
        Me.Graph1_Rain.UseVisualStyleBackColor = True
        Me.Graph1_Rain.Visible = False
        '
        'Graph1_Dew
        '
        Me.Graph1_Dew.AutoSize = True
        Me.Graph1_Dew.CheckState = My.MySettings.Default.Graph1Dew
        Me.Graph1_Dew.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph1Dew", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph1_Dew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph1_Dew.ForeColor = System.Drawing.Color.Black
        Me.Graph1_Dew.Location = New System.Drawing.Point(195, 366)
        Me.Graph1_Dew.Name = "Graph1_Dew"
        Me.Graph1_Dew.Size = New System.Drawing.Size(75, 17)
        Me.Graph1_Dew.TabIndex = 23
        Me.Graph1_Dew.Text = "Dew Point"
        Me.Graph1_Dew.UseVisualStyleBackColor = True
        Me.Graph1_Dew.Visible = False
        '
        'Graph1_Wind
        '
        Me.Graph1_Wind.AutoSize = True
        Me.Graph1_Wind.CheckState = My.MySettings.Default.Graph1Wind
        Me.Graph1_Wind.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", My.MySettings.Default, "Graph1Wind", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph1_Wind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph1_Wind.ForeColor = System.Drawing.Color.Black
        Me.Graph1_Wind.Location = New System.Drawing.Point(195, 346)
        Me.Graph1_Wind.Name = "Graph1_Wind"
        Me.Graph1_Wind.Size = New System.Drawing.Size(85, 17)
        Me.Graph1_Wind.TabIndex = 22
        Me.Graph1_Wind.Text = "Wind Speed"
        Me.Graph1_Wind.UseVisualStyleBackColor = True
        Me.Graph1_Wind.Visible = False
        '
        'Graph1_Maximum
        '
        Me.Graph1_Maximum.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph1Max", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph1_Maximum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph1_Maximum.Location = New System.Drawing.Point(148, 404)
        Me.Graph1_Maximum.Name = "Graph1_Maximum"
        Me.Graph1_Maximum.Size = New System.Drawing.Size(35, 20)
        Me.Graph1_Maximum.TabIndex = 14
        Me.Graph1_Maximum.Text = My.MySettings.Default.Graph1Max
        Me.Graph1_Maximum.Visible = False
        '
        'Graph1_Minimum
        '
        Me.Graph1_Minimum.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Graph1Min", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Graph1_Minimum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Graph1_Minimum.Location = New System.Drawing.Point(99, 404)
        Me.Graph1_Minimum.Name = "Graph1_Minimum"
        Me.Graph1_Minimum.Size = New System.Drawing.Size(35, 20)
        Me.Graph1_Minimum.TabIndex = 13
        Me.Graph1_Minimum.Text = My.MySettings.Default.Graph1Min
        Me.Graph1_Minimum.Visible = False
        '
        'ColorDialog1
        '
        Me.ColorDialog1.Color = My.MySettings.Default.tColor
        '
        'Form4
        '
        Me.AcceptButton = Me.Settings_Close_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1023, 603)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.ckbxExtWind)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.CloudAutockbx)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Settings_Close_Button)
        Me.Controls.Add(Me.Graph1DuskDawn)
        Me.Controls.Add(Me.Graph1_Humidity)
        Me.Controls.Add(Me.G1SensorTxtBx)
        Me.Controls.Add(Me.Graph1_SkyTemp)
        Me.Controls.Add(Me.Scope_Graph1)
        Me.Controls.Add(Me.Graph1_Ambient)
        Me.Controls.Add(Me.Graph1_Rain)
        Me.Controls.Add(Me.Graph1_Dew)
        Me.Controls.Add(Me.Graph1_Wind)
        Me.Controls.Add(Me.Graph1_Maximum)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Graph1_Minimum)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form4"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TimeLineNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.IntervalNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.CloudClearNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownTempUnSafe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownHumidityUnSafe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindLimitNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
