<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form8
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form8))
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DampLabel = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ResultLabel = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.MoistureLabel = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.lblWindPercent = New System.Windows.Forms.Label()
        Me.lblAdaWind = New System.Windows.Forms.Label()
        Me.btnCalibrate = New System.Windows.Forms.Button()
        Me.lblCalibrateWind = New System.Windows.Forms.Label()
        Me.lblZeroVolts = New System.Windows.Forms.Label()
        Me.WindCalLabel = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TempCalLabel = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.HumdityCalLabel = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbSkyTemp = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblLightSensorResult = New System.Windows.Forms.Label()
        Me.lblLightSensorRaw = New System.Windows.Forms.Label()
        Me.CloudyResultlbl = New System.Windows.Forms.Label()
        Me.lblSolarScale = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblVcOffsetScale = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblBaroResult = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblAdjustedValue = New System.Windows.Forms.Label()
        Me.lblMeasuredValue = New System.Windows.Forms.Label()
        Me.lblAdjusted = New System.Windows.Forms.Label()
        Me.lblMeasured = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblSunset = New System.Windows.Forms.Label()
        Me.lblTrigger = New System.Windows.Forms.Label()
        Me.lblSunrise = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NumUpDnBaroCal = New System.Windows.Forms.NumericUpDown()
        Me.ckbxveryCloudyOffset = New System.Windows.Forms.CheckBox()
        Me.NumUpDnStopOffset = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDnStartOffset = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDnSol = New System.Windows.Forms.NumericUpDown()
        Me.VeryCloudyOffsetUpDn = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDnDay = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDnDark = New System.Windows.Forms.NumericUpDown()
        Me.HumidityCalUpDn = New System.Windows.Forms.NumericUpDown()
        Me.skyTempUpDown = New System.Windows.Forms.NumericUpDown()
        Me.TempCalNumUpDn = New System.Windows.Forms.NumericUpDown()
        Me.WindSpeedCalNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DryNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.RainNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumUpDnBaroCal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDnStopOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDnStartOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDnSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VeryCloudyOffsetUpDn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDnDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDnDark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HumidityCalUpDn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.skyTempUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TempCalNumUpDn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindSpeedCalNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DryNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RainNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label24)
        Me.GroupBox10.Controls.Add(Me.DampLabel)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Controls.Add(Me.Label23)
        Me.GroupBox10.Controls.Add(Me.ResultLabel)
        Me.GroupBox10.Controls.Add(Me.Label25)
        Me.GroupBox10.Controls.Add(Me.DryNumericUpDown)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.RainNumericUpDown)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.MoistureLabel)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(11, 12)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(237, 145)
        Me.GroupBox10.TabIndex = 49
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Moisture Sensor"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(10, 71)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 13)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "Damp:"
        '
        'DampLabel
        '
        Me.DampLabel.AutoSize = True
        Me.DampLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DampLabel.ForeColor = System.Drawing.Color.Black
        Me.DampLabel.Location = New System.Drawing.Point(65, 72)
        Me.DampLabel.Name = "DampLabel"
        Me.DampLabel.Size = New System.Drawing.Size(47, 13)
        Me.DampLabel.TabIndex = 34
        Me.DampLabel.Text = "No Data"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(10, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 13)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "Calibrate Dampness:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(10, 49)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 13)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "Dry:"
        '
        'ResultLabel
        '
        Me.ResultLabel.AutoSize = True
        Me.ResultLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultLabel.Location = New System.Drawing.Point(176, 71)
        Me.ResultLabel.Name = "ResultLabel"
        Me.ResultLabel.Size = New System.Drawing.Size(45, 13)
        Me.ResultLabel.TabIndex = 33
        Me.ResultLabel.Text = "Daylight"
        Me.ToolTip1.SetToolTip(Me.ResultLabel, "Calculated result.")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(10, 93)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 13)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "Rain:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(136, 71)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 13)
        Me.Label34.TabIndex = 32
        Me.Label34.Text = "Result:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(10, 115)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 13)
        Me.Label33.TabIndex = 26
        Me.Label33.Text = "Value:"
        '
        'MoistureLabel
        '
        Me.MoistureLabel.AutoSize = True
        Me.MoistureLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MoistureLabel.ForeColor = System.Drawing.Color.Blue
        Me.MoistureLabel.Location = New System.Drawing.Point(65, 115)
        Me.MoistureLabel.Name = "MoistureLabel"
        Me.MoistureLabel.Size = New System.Drawing.Size(47, 13)
        Me.MoistureLabel.TabIndex = 27
        Me.MoistureLabel.Text = "No Data"
        Me.ToolTip1.SetToolTip(Me.MoistureLabel, "Current value measured by sensor.")
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lblWindPercent)
        Me.GroupBox9.Controls.Add(Me.lblAdaWind)
        Me.GroupBox9.Controls.Add(Me.btnCalibrate)
        Me.GroupBox9.Controls.Add(Me.lblCalibrateWind)
        Me.GroupBox9.Controls.Add(Me.lblZeroVolts)
        Me.GroupBox9.Controls.Add(Me.WindSpeedCalNumericUpDown)
        Me.GroupBox9.Controls.Add(Me.WindCalLabel)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(11, 163)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(237, 80)
        Me.GroupBox9.TabIndex = 50
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Wind Sensor"
        '
        'lblWindPercent
        '
        Me.lblWindPercent.AutoSize = True
        Me.lblWindPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindPercent.ForeColor = System.Drawing.Color.Black
        Me.lblWindPercent.Location = New System.Drawing.Point(133, 50)
        Me.lblWindPercent.Name = "lblWindPercent"
        Me.lblWindPercent.Size = New System.Drawing.Size(15, 13)
        Me.lblWindPercent.TabIndex = 60
        Me.lblWindPercent.Text = "%"
        '
        'lblAdaWind
        '
        Me.lblAdaWind.AutoSize = True
        Me.lblAdaWind.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdaWind.ForeColor = System.Drawing.Color.Blue
        Me.lblAdaWind.Location = New System.Drawing.Point(163, 49)
        Me.lblAdaWind.Name = "lblAdaWind"
        Me.lblAdaWind.Size = New System.Drawing.Size(0, 14)
        Me.lblAdaWind.TabIndex = 32
        '
        'btnCalibrate
        '
        Me.btnCalibrate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalibrate.ForeColor = System.Drawing.Color.Black
        Me.btnCalibrate.Location = New System.Drawing.Point(119, 17)
        Me.btnCalibrate.Name = "btnCalibrate"
        Me.btnCalibrate.Size = New System.Drawing.Size(48, 22)
        Me.btnCalibrate.TabIndex = 31
        Me.btnCalibrate.Text = "Zero"
        Me.ToolTip1.SetToolTip(Me.btnCalibrate, "To calibrate the zero setting, ensure that there is absolutely no wind or cover t" &
                "he wind sensor to shield it from wind." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wait one minute and then clic" &
                "k the 'Zero' button." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.btnCalibrate.UseVisualStyleBackColor = True
        '
        'lblCalibrateWind
        '
        Me.lblCalibrateWind.AutoSize = True
        Me.lblCalibrateWind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalibrateWind.ForeColor = System.Drawing.Color.Black
        Me.lblCalibrateWind.Location = New System.Drawing.Point(10, 22)
        Me.lblCalibrateWind.Name = "lblCalibrateWind"
        Me.lblCalibrateWind.Size = New System.Drawing.Size(108, 13)
        Me.lblCalibrateWind.TabIndex = 23
        Me.lblCalibrateWind.Text = "Calibrate Windspeed:"
        '
        'lblZeroVolts
        '
        Me.lblZeroVolts.AutoSize = True
        Me.lblZeroVolts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZeroVolts.ForeColor = System.Drawing.Color.Black
        Me.lblZeroVolts.Location = New System.Drawing.Point(10, 48)
        Me.lblZeroVolts.Name = "lblZeroVolts"
        Me.lblZeroVolts.Size = New System.Drawing.Size(67, 13)
        Me.lblZeroVolts.TabIndex = 24
        Me.lblZeroVolts.Text = "Wind Adjust:"
        '
        'WindCalLabel
        '
        Me.WindCalLabel.AutoSize = True
        Me.WindCalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindCalLabel.ForeColor = System.Drawing.Color.Blue
        Me.WindCalLabel.Location = New System.Drawing.Point(176, 22)
        Me.WindCalLabel.Name = "WindCalLabel"
        Me.WindCalLabel.Size = New System.Drawing.Size(47, 13)
        Me.WindCalLabel.TabIndex = 29
        Me.WindCalLabel.Text = "No Data"
        Me.ToolTip1.SetToolTip(Me.WindCalLabel, "Calculated result")
        Me.WindCalLabel.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label14)
        Me.GroupBox11.Controls.Add(Me.TempCalLabel)
        Me.GroupBox11.Controls.Add(Me.Label43)
        Me.GroupBox11.Controls.Add(Me.TempCalNumUpDn)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox11.Location = New System.Drawing.Point(254, 163)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(242, 80)
        Me.GroupBox11.TabIndex = 51
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Ambient Sensor"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(124, 37)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Result:"
        '
        'TempCalLabel
        '
        Me.TempCalLabel.AutoSize = True
        Me.TempCalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempCalLabel.ForeColor = System.Drawing.Color.Blue
        Me.TempCalLabel.Location = New System.Drawing.Point(163, 37)
        Me.TempCalLabel.Name = "TempCalLabel"
        Me.TempCalLabel.Size = New System.Drawing.Size(47, 13)
        Me.TempCalLabel.TabIndex = 32
        Me.TempCalLabel.Text = "No Data"
        Me.ToolTip1.SetToolTip(Me.TempCalLabel, "Calculated result.")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(10, 37)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(37, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Temp:"
        '
        'HumdityCalLabel
        '
        Me.HumdityCalLabel.AutoSize = True
        Me.HumdityCalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HumdityCalLabel.ForeColor = System.Drawing.Color.Blue
        Me.HumdityCalLabel.Location = New System.Drawing.Point(163, 29)
        Me.HumdityCalLabel.Name = "HumdityCalLabel"
        Me.HumdityCalLabel.Size = New System.Drawing.Size(47, 13)
        Me.HumdityCalLabel.TabIndex = 33
        Me.HumdityCalLabel.Text = "No Data"
        Me.ToolTip1.SetToolTip(Me.HumdityCalLabel, "Calculated result.")
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(10, 29)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(50, 13)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = "Humidity:"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(664, 332)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 52
        Me.btnSave.Text = "Done"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lbSkyTemp)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.skyTempUpDown)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(11, 249)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 80)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "IR Sensor"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(132, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Result:"
        '
        'lbSkyTemp
        '
        Me.lbSkyTemp.AutoSize = True
        Me.lbSkyTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSkyTemp.ForeColor = System.Drawing.Color.Blue
        Me.lbSkyTemp.Location = New System.Drawing.Point(171, 49)
        Me.lbSkyTemp.Name = "lbSkyTemp"
        Me.lbSkyTemp.Size = New System.Drawing.Size(47, 13)
        Me.lbSkyTemp.TabIndex = 19
        Me.lbSkyTemp.Text = "No Data"
        Me.ToolTip1.SetToolTip(Me.lbSkyTemp, "Calculated result.")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(10, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Temp:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Calibrate Temperature:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.HumidityCalUpDn)
        Me.GroupBox2.Controls.Add(Me.HumdityCalLabel)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(502, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(242, 62)
        Me.GroupBox2.TabIndex = 54
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Humidity Sensor"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(124, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Result:"
        '
        'lblLightSensorResult
        '
        Me.lblLightSensorResult.AutoSize = True
        Me.lblLightSensorResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLightSensorResult.ForeColor = System.Drawing.Color.Blue
        Me.lblLightSensorResult.Location = New System.Drawing.Point(180, 71)
        Me.lblLightSensorResult.Name = "lblLightSensorResult"
        Me.lblLightSensorResult.Size = New System.Drawing.Size(47, 13)
        Me.lblLightSensorResult.TabIndex = 33
        Me.lblLightSensorResult.Text = "No Data"
        Me.ToolTip1.SetToolTip(Me.lblLightSensorResult, "Calculated result.")
        '
        'lblLightSensorRaw
        '
        Me.lblLightSensorRaw.AutoSize = True
        Me.lblLightSensorRaw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLightSensorRaw.ForeColor = System.Drawing.Color.Blue
        Me.lblLightSensorRaw.Location = New System.Drawing.Point(69, 115)
        Me.lblLightSensorRaw.Name = "lblLightSensorRaw"
        Me.lblLightSensorRaw.Size = New System.Drawing.Size(47, 13)
        Me.lblLightSensorRaw.TabIndex = 27
        Me.lblLightSensorRaw.Text = "No Data"
        Me.ToolTip1.SetToolTip(Me.lblLightSensorRaw, "Current value measured by sensor.")
        '
        'CloudyResultlbl
        '
        Me.CloudyResultlbl.AutoSize = True
        Me.CloudyResultlbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloudyResultlbl.ForeColor = System.Drawing.Color.Blue
        Me.CloudyResultlbl.Location = New System.Drawing.Point(165, 28)
        Me.CloudyResultlbl.Name = "CloudyResultlbl"
        Me.CloudyResultlbl.Size = New System.Drawing.Size(47, 13)
        Me.CloudyResultlbl.TabIndex = 3
        Me.CloudyResultlbl.Text = "No Data"
        Me.ToolTip1.SetToolTip(Me.CloudyResultlbl, "Calculated result.")
        '
        'lblSolarScale
        '
        Me.lblSolarScale.AutoSize = True
        Me.lblSolarScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSolarScale.ForeColor = System.Drawing.Color.Black
        Me.lblSolarScale.Location = New System.Drawing.Point(100, 30)
        Me.lblSolarScale.Name = "lblSolarScale"
        Me.lblSolarScale.Size = New System.Drawing.Size(15, 13)
        Me.lblSolarScale.TabIndex = 4
        Me.lblSolarScale.Text = "%"
        Me.ToolTip1.SetToolTip(Me.lblSolarScale, "Maximum offset for solar heating subtraction algorithm (To adjust daytime temperat" &
                "ure reading)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This adjustment is disabled while routine is in " &
                "progress.")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(10, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Offset:"
        Me.ToolTip1.SetToolTip(Me.Label16, "Maximum offset for solar heating subtraction algorithm (To adjust daytime tempera" &
                "ture reading)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This adjustment is disabled while routine is in " &
                "progress.")
        '
        'lblVcOffsetScale
        '
        Me.lblVcOffsetScale.AutoSize = True
        Me.lblVcOffsetScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVcOffsetScale.ForeColor = System.Drawing.Color.Blue
        Me.lblVcOffsetScale.Location = New System.Drawing.Point(100, 28)
        Me.lblVcOffsetScale.Name = "lblVcOffsetScale"
        Me.lblVcOffsetScale.Size = New System.Drawing.Size(0, 13)
        Me.lblVcOffsetScale.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.lblVcOffsetScale, "Maximum offset for solar heating subtraction algorithm (To adjust daytime temperat" &
                "ure reading)")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(100, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(0, 13)
        Me.Label21.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Label21, "Maximum offset for solar heating subtraction algorithm (To adjust daytime tempera" &
                "ture reading)")
        '
        'lblBaroResult
        '
        Me.lblBaroResult.AutoSize = True
        Me.lblBaroResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaroResult.ForeColor = System.Drawing.Color.Blue
        Me.lblBaroResult.Location = New System.Drawing.Point(165, 32)
        Me.lblBaroResult.Name = "lblBaroResult"
        Me.lblBaroResult.Size = New System.Drawing.Size(47, 13)
        Me.lblBaroResult.TabIndex = 3
        Me.lblBaroResult.Text = "No Data"
        Me.ToolTip1.SetToolTip(Me.lblBaroResult, "Calculated result.")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(10, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Dim:"
        '
        'lblDay
        '
        Me.lblDay.AutoSize = True
        Me.lblDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.Black
        Me.lblDay.Location = New System.Drawing.Point(69, 72)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(47, 13)
        Me.lblDay.TabIndex = 34
        Me.lblDay.Text = "No Data"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(10, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Calibrate Brightness:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(10, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Day:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(10, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Dark:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(140, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Result:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.lblDay)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.lblLightSensorResult)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.NumUpDnDay)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.NumUpDnDark)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.lblLightSensorRaw)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(254, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(242, 145)
        Me.GroupBox3.TabIndex = 55
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Light Sensor"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(10, 115)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Value:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblVcOffsetScale)
        Me.GroupBox4.Controls.Add(Me.CloudyResultlbl)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.VeryCloudyOffsetUpDn)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(502, 76)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(243, 55)
        Me.GroupBox4.TabIndex = 56
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Cloudy/Very Cloudy Offset"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(124, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Result:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(10, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Offset:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ckbxveryCloudyOffset)
        Me.GroupBox5.Controls.Add(Me.lblAdjustedValue)
        Me.GroupBox5.Controls.Add(Me.lblMeasuredValue)
        Me.GroupBox5.Controls.Add(Me.lblAdjusted)
        Me.GroupBox5.Controls.Add(Me.lblMeasured)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.NumUpDnStopOffset)
        Me.GroupBox5.Controls.Add(Me.NumUpDnStartOffset)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.lblSolarScale)
        Me.GroupBox5.Controls.Add(Me.NumUpDnSol)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(502, 134)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(243, 132)
        Me.GroupBox5.TabIndex = 57
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Solar Offset"
        '
        'lblAdjustedValue
        '
        Me.lblAdjustedValue.AutoSize = True
        Me.lblAdjustedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdjustedValue.ForeColor = System.Drawing.Color.Blue
        Me.lblAdjustedValue.Location = New System.Drawing.Point(187, 37)
        Me.lblAdjustedValue.Name = "lblAdjustedValue"
        Me.lblAdjustedValue.Size = New System.Drawing.Size(0, 13)
        Me.lblAdjustedValue.TabIndex = 14
        '
        'lblMeasuredValue
        '
        Me.lblMeasuredValue.AutoSize = True
        Me.lblMeasuredValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeasuredValue.ForeColor = System.Drawing.Color.Blue
        Me.lblMeasuredValue.Location = New System.Drawing.Point(187, 22)
        Me.lblMeasuredValue.Name = "lblMeasuredValue"
        Me.lblMeasuredValue.Size = New System.Drawing.Size(0, 13)
        Me.lblMeasuredValue.TabIndex = 13
        '
        'lblAdjusted
        '
        Me.lblAdjusted.AutoSize = True
        Me.lblAdjusted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdjusted.ForeColor = System.Drawing.Color.Black
        Me.lblAdjusted.Location = New System.Drawing.Point(133, 36)
        Me.lblAdjusted.Name = "lblAdjusted"
        Me.lblAdjusted.Size = New System.Drawing.Size(51, 13)
        Me.lblAdjusted.TabIndex = 12
        Me.lblAdjusted.Text = "Adjusted:"
        '
        'lblMeasured
        '
        Me.lblMeasured.AutoSize = True
        Me.lblMeasured.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeasured.ForeColor = System.Drawing.Color.Black
        Me.lblMeasured.Location = New System.Drawing.Point(133, 22)
        Me.lblMeasured.Name = "lblMeasured"
        Me.lblMeasured.Size = New System.Drawing.Size(57, 13)
        Me.lblMeasured.TabIndex = 11
        Me.lblMeasured.Text = "Measured:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(106, 84)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 13)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "minutes before sunset"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(106, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(103, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "minutes after sunrise"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(10, 83)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 13)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Stop:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(10, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Start:"
        '
        'lblSunset
        '
        Me.lblSunset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSunset.ForeColor = System.Drawing.Color.Black
        Me.lblSunset.Location = New System.Drawing.Point(505, 311)
        Me.lblSunset.Name = "lblSunset"
        Me.lblSunset.Size = New System.Drawing.Size(143, 37)
        Me.lblSunset.TabIndex = 5
        Me.lblSunset.Visible = False
        '
        'lblTrigger
        '
        Me.lblTrigger.Location = New System.Drawing.Point(745, 142)
        Me.lblTrigger.Name = "lblTrigger"
        Me.lblTrigger.Size = New System.Drawing.Size(10, 33)
        Me.lblTrigger.TabIndex = 58
        '
        'lblSunrise
        '
        Me.lblSunrise.Location = New System.Drawing.Point(505, 285)
        Me.lblSunrise.Name = "lblSunrise"
        Me.lblSunrise.Size = New System.Drawing.Size(143, 26)
        Me.lblSunrise.TabIndex = 59
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.lblBaroResult)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.NumUpDnBaroCal)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(254, 249)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(242, 80)
        Me.GroupBox6.TabIndex = 57
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Barometric Sensor"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(124, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Result:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(10, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Press:"
        '
        'NumUpDnBaroCal
        '
        Me.NumUpDnBaroCal.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "barocal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnBaroCal.DecimalPlaces = 2
        Me.NumUpDnBaroCal.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumUpDnBaroCal.Location = New System.Drawing.Point(51, 28)
        Me.NumUpDnBaroCal.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumUpDnBaroCal.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.NumUpDnBaroCal.Name = "NumUpDnBaroCal"
        Me.NumUpDnBaroCal.Size = New System.Drawing.Size(57, 20)
        Me.NumUpDnBaroCal.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.NumUpDnBaroCal, "Set barometer to match a known value in your area (nearby airport or weather stati" &
                "on)")
        Me.NumUpDnBaroCal.Value = My.MySettings.Default.barocal
        '
        'ckbxveryCloudyOffset
        '
        Me.ckbxveryCloudyOffset.AutoSize = True
        Me.ckbxveryCloudyOffset.Checked = My.MySettings.Default.vCloudyIgnore
        Me.ckbxveryCloudyOffset.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "vCloudyIgnore", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxveryCloudyOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxveryCloudyOffset.ForeColor = System.Drawing.Color.Black
        Me.ckbxveryCloudyOffset.Location = New System.Drawing.Point(15, 107)
        Me.ckbxveryCloudyOffset.Name = "ckbxveryCloudyOffset"
        Me.ckbxveryCloudyOffset.Size = New System.Drawing.Size(115, 17)
        Me.ckbxveryCloudyOffset.TabIndex = 60
        Me.ckbxveryCloudyOffset.Text = "Ignore Very Cloudy"
        Me.ToolTip1.SetToolTip(Me.ckbxveryCloudyOffset, "Prevent Solar Offset function from reversing if weather is 'Very Cloudy'." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(May be necessary" &
                " in humid environment)")
        Me.ckbxveryCloudyOffset.UseVisualStyleBackColor = True
        '
        'NumUpDnStopOffset
        '
        Me.NumUpDnStopOffset.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "StopOffset", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnStopOffset.Location = New System.Drawing.Point(51, 81)
        Me.NumUpDnStopOffset.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.NumUpDnStopOffset.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumUpDnStopOffset.Name = "NumUpDnStopOffset"
        Me.NumUpDnStopOffset.Size = New System.Drawing.Size(51, 20)
        Me.NumUpDnStopOffset.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.NumUpDnStopOffset, "Number of minutes before sunset to end solar offset routine." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Incremental offset dur" &
                "ation is one hour)")
        Me.NumUpDnStopOffset.Value = My.MySettings.Default.StopOffset
        '
        'NumUpDnStartOffset
        '
        Me.NumUpDnStartOffset.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "StartOffset", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnStartOffset.Location = New System.Drawing.Point(51, 57)
        Me.NumUpDnStartOffset.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.NumUpDnStartOffset.Name = "NumUpDnStartOffset"
        Me.NumUpDnStartOffset.Size = New System.Drawing.Size(51, 20)
        Me.NumUpDnStartOffset.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.NumUpDnStartOffset, "Number of minutes afte sunset before starting solar offset routine." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Increment" &
                "al offset duration is one hour)")
        Me.NumUpDnStartOffset.Value = My.MySettings.Default.StartOffset
        '
        'NumUpDnSol
        '
        Me.NumUpDnSol.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "SolVal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnSol.DecimalPlaces = 1
        Me.NumUpDnSol.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumUpDnSol.Location = New System.Drawing.Point(51, 26)
        Me.NumUpDnSol.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumUpDnSol.Name = "NumUpDnSol"
        Me.NumUpDnSol.Size = New System.Drawing.Size(48, 20)
        Me.NumUpDnSol.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.NumUpDnSol, "Maximum offset for solar heating subtraction algorithm (To adjust daytime temperat" &
                "ure reading)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.NumUpDnSol.Value = My.MySettings.Default.SolVal
        '
        'VeryCloudyOffsetUpDn
        '
        Me.VeryCloudyOffsetUpDn.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "VCOffset", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VeryCloudyOffsetUpDn.DecimalPlaces = 1
        Me.VeryCloudyOffsetUpDn.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.VeryCloudyOffsetUpDn.Location = New System.Drawing.Point(51, 24)
        Me.VeryCloudyOffsetUpDn.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.VeryCloudyOffsetUpDn.Name = "VeryCloudyOffsetUpDn"
        Me.VeryCloudyOffsetUpDn.Size = New System.Drawing.Size(48, 20)
        Me.VeryCloudyOffsetUpDn.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.VeryCloudyOffsetUpDn, "Adjust to differentiate Light Cloud/Very cloudy condition" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default value is 4.4C or 8.0F")
        Me.VeryCloudyOffsetUpDn.Value = My.MySettings.Default.VCOffset
        '
        'NumUpDnDay
        '
        Me.NumUpDnDay.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "DayLightValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDnDay.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumUpDnDay.Location = New System.Drawing.Point(72, 46)
        Me.NumUpDnDay.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumUpDnDay.Minimum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumUpDnDay.Name = "NumUpDnDay"
        Me.NumUpDnDay.Size = New System.Drawing.Size(57, 20)
        Me.NumUpDnDay.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.NumUpDnDay, "Adjust value until result shows ""Day"" just before dusk.")
        Me.NumUpDnDay.Value = My.MySettings.Default.DayLightValue
        '
        'NumUpDnDark
        '
        Me.NumUpDnDark.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "DarknessValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnDark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDnDark.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumUpDnDark.Location = New System.Drawing.Point(72, 90)
        Me.NumUpDnDark.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumUpDnDark.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumUpDnDark.Name = "NumUpDnDark"
        Me.NumUpDnDark.Size = New System.Drawing.Size(57, 20)
        Me.NumUpDnDark.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.NumUpDnDark, "Adjust value until result shows ""Dark"" at night.")
        Me.NumUpDnDark.Value = My.MySettings.Default.DarknessValue
        '
        'HumidityCalUpDn
        '
        Me.HumidityCalUpDn.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "HumidityCal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HumidityCalUpDn.DecimalPlaces = 1
        Me.HumidityCalUpDn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HumidityCalUpDn.Location = New System.Drawing.Point(63, 26)
        Me.HumidityCalUpDn.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.HumidityCalUpDn.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.HumidityCalUpDn.Name = "HumidityCalUpDn"
        Me.HumidityCalUpDn.Size = New System.Drawing.Size(57, 20)
        Me.HumidityCalUpDn.TabIndex = 3
        Me.HumidityCalUpDn.Value = My.MySettings.Default.HumidityCal
        '
        'skyTempUpDown
        '
        Me.skyTempUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "_SkyTempCal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.skyTempUpDown.DecimalPlaces = 1
        Me.skyTempUpDown.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.skyTempUpDown.Location = New System.Drawing.Point(72, 46)
        Me.skyTempUpDown.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.skyTempUpDown.Minimum = New Decimal(New Integer() {30, 0, 0, -2147483648})
        Me.skyTempUpDown.Name = "skyTempUpDown"
        Me.skyTempUpDown.Size = New System.Drawing.Size(57, 20)
        Me.skyTempUpDown.TabIndex = 0
        Me.skyTempUpDown.Value = My.MySettings.Default._SkyTempCal
        '
        'TempCalNumUpDn
        '
        Me.TempCalNumUpDn.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "TempCal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TempCalNumUpDn.DecimalPlaces = 1
        Me.TempCalNumUpDn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempCalNumUpDn.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TempCalNumUpDn.Location = New System.Drawing.Point(63, 34)
        Me.TempCalNumUpDn.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.TempCalNumUpDn.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        Me.TempCalNumUpDn.Name = "TempCalNumUpDn"
        Me.TempCalNumUpDn.Size = New System.Drawing.Size(57, 20)
        Me.TempCalNumUpDn.TabIndex = 2
        Me.TempCalNumUpDn.Value = My.MySettings.Default.TempCal
        '
        'WindSpeedCalNumericUpDown
        '
        Me.WindSpeedCalNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "windCalVal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.WindSpeedCalNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindSpeedCalNumericUpDown.Location = New System.Drawing.Point(81, 46)
        Me.WindSpeedCalNumericUpDown.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.WindSpeedCalNumericUpDown.Minimum = New Decimal(New Integer() {150, 0, 0, -2147483648})
        Me.WindSpeedCalNumericUpDown.Name = "WindSpeedCalNumericUpDown"
        Me.WindSpeedCalNumericUpDown.Size = New System.Drawing.Size(48, 20)
        Me.WindSpeedCalNumericUpDown.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.WindSpeedCalNumericUpDown, "Adjust value to alter wind speed equation.")
        Me.WindSpeedCalNumericUpDown.Value = My.MySettings.Default.windCalVal
        '
        'DryNumericUpDown
        '
        Me.DryNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "DryNumericValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DryNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DryNumericUpDown.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.DryNumericUpDown.Location = New System.Drawing.Point(68, 46)
        Me.DryNumericUpDown.Maximum = New Decimal(New Integer() {1020, 0, 0, 0})
        Me.DryNumericUpDown.Minimum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.DryNumericUpDown.Name = "DryNumericUpDown"
        Me.DryNumericUpDown.Size = New System.Drawing.Size(57, 20)
        Me.DryNumericUpDown.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.DryNumericUpDown, "Adjust value until any moisture on rain sensor triggers damp result.")
        Me.DryNumericUpDown.Value = My.MySettings.Default.DryNumericValue
        '
        'RainNumericUpDown
        '
        Me.RainNumericUpDown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "RainNumericValue", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RainNumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RainNumericUpDown.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RainNumericUpDown.Location = New System.Drawing.Point(68, 90)
        Me.RainNumericUpDown.Maximum = New Decimal(New Integer() {990, 0, 0, 0})
        Me.RainNumericUpDown.Minimum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.RainNumericUpDown.Name = "RainNumericUpDown"
        Me.RainNumericUpDown.Size = New System.Drawing.Size(57, 20)
        Me.RainNumericUpDown.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.RainNumericUpDown, "Adjust until rainfall triggers rain result.")
        Me.RainNumericUpDown.Value = My.MySettings.Default.RainNumericValue
        '
        'Form8
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(757, 365)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.lblSunrise)
        Me.Controls.Add(Me.lblTrigger)
        Me.Controls.Add(Me.lblSunset)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form8"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Sensor Calibration"
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumUpDnBaroCal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDnStopOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDnStartOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDnSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VeryCloudyOffsetUpDn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDnDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDnDark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HumidityCalUpDn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.skyTempUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TempCalNumUpDn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindSpeedCalNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DryNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RainNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DampLabel As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DryNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents RainNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents MoistureLabel As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCalibrateWind As System.Windows.Forms.Label
    Friend WithEvents lblZeroVolts As System.Windows.Forms.Label
    Friend WithEvents WindSpeedCalNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents WindCalLabel As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents HumdityCalLabel As System.Windows.Forms.Label
    Friend WithEvents TempCalLabel As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TempCalNumUpDn As System.Windows.Forms.NumericUpDown
    Friend WithEvents HumidityCalUpDn As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbSkyTemp As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents skyTempUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblLightSensorResult As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumUpDnDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NumUpDnDark As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblLightSensorRaw As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CloudyResultlbl As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents VeryCloudyOffsetUpDn As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumUpDnSol As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSolarScale As System.Windows.Forms.Label
    Friend WithEvents lblSunset As System.Windows.Forms.Label
    Friend WithEvents lblVcOffsetScale As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumUpDnStopOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumUpDnStartOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblTrigger As System.Windows.Forms.Label
    Friend WithEvents lblAdjusted As System.Windows.Forms.Label
    Friend WithEvents lblMeasured As System.Windows.Forms.Label
    Friend WithEvents lblAdjustedValue As System.Windows.Forms.Label
    Friend WithEvents lblMeasuredValue As System.Windows.Forms.Label
    Friend WithEvents lblSunrise As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblBaroResult As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents NumUpDnBaroCal As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCalibrate As System.Windows.Forms.Button
    Friend WithEvents lblAdaWind As System.Windows.Forms.Label
    Friend WithEvents lblWindPercent As System.Windows.Forms.Label
    Friend WithEvents ckbxveryCloudyOffset As System.Windows.Forms.CheckBox
End Class
