<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series17 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series18 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series19 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series20 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series21 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series22 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series23 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series24 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series25 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series26 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series27 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series28 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series29 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series30 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series31 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series32 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series33 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series34 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series35 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series36 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series37 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series38 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series39 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series40 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series41 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series42 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series43 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series44 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series45 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series46 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series47 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series48 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series49 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series50 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series51 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series52 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title5 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.Label_Date = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label_Chart_Ambient = New System.Windows.Forms.Label()
        Me.Label_Chart_Humidity = New System.Windows.Forms.Label()
        Me.LabelSky = New System.Windows.Forms.Label()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Wind_Label = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Dew_Label = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Rain_Dry_Label = New System.Windows.Forms.Label()
        Me.Cloudy_Label = New System.Windows.Forms.Label()
        Me.GraphSafeLabel = New System.Windows.Forms.Label()
        Me.DayNightLabel = New System.Windows.Forms.Label()
        Me.LblCloudDelta = New System.Windows.Forms.Label()
        Me.lblRainValue = New System.Windows.Forms.Label()
        Me.lblLightValue = New System.Windows.Forms.Label()
        Me.lblAlertCause = New System.Windows.Forms.Label()
        Me.lblWindValue = New System.Windows.Forms.Label()
        Me.lblWindChart = New System.Windows.Forms.Label()
        Me.SensorLabel = New System.Windows.Forms.Label()
        Me.ScopeTemp = New System.Windows.Forms.Label()
        Me.lblFirmware = New System.Windows.Forms.Label()
        Me.lblForecast = New System.Windows.Forms.Label()
        Me.PicBoxForecast = New System.Windows.Forms.PictureBox()
        Me.lblMerc = New System.Windows.Forms.Label()
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Chart_Title = New System.Windows.Forms.Label()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxForecast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_Date
        '
        Me.Label_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Date.Location = New System.Drawing.Point(319, 90)
        Me.Label_Date.Name = "Label_Date"
        Me.Label_Date.Size = New System.Drawing.Size(366, 16)
        Me.Label_Date.TabIndex = 7
        Me.Label_Date.Text = "Sunday, February 23, 2014"
        Me.Label_Date.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(794, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Ambient Temperature:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(794, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Humidity:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(794, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Sky Temperature:"
        '
        'Label_Chart_Ambient
        '
        Me.Label_Chart_Ambient.AutoSize = True
        Me.Label_Chart_Ambient.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Chart_Ambient.Location = New System.Drawing.Point(937, 5)
        Me.Label_Chart_Ambient.Name = "Label_Chart_Ambient"
        Me.Label_Chart_Ambient.Size = New System.Drawing.Size(15, 16)
        Me.Label_Chart_Ambient.TabIndex = 11
        Me.Label_Chart_Ambient.Text = "0"
        '
        'Label_Chart_Humidity
        '
        Me.Label_Chart_Humidity.AutoSize = True
        Me.Label_Chart_Humidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Chart_Humidity.Location = New System.Drawing.Point(937, 73)
        Me.Label_Chart_Humidity.Name = "Label_Chart_Humidity"
        Me.Label_Chart_Humidity.Size = New System.Drawing.Size(15, 16)
        Me.Label_Chart_Humidity.TabIndex = 12
        Me.Label_Chart_Humidity.Text = "0"
        '
        'LabelSky
        '
        Me.LabelSky.AutoSize = True
        Me.LabelSky.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSky.Location = New System.Drawing.Point(937, 22)
        Me.LabelSky.Name = "LabelSky"
        Me.LabelSky.Size = New System.Drawing.Size(15, 16)
        Me.LabelSky.TabIndex = 13
        Me.LabelSky.Text = "0"
        '
        'Chart4
        '
        Me.Chart4.BackColor = System.Drawing.Color.LightGray
        Me.Chart4.BorderlineColor = System.Drawing.Color.DimGray
        Me.Chart4.BorderlineWidth = 5
        ChartArea1.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.MinorTickMark.Enabled = True
        ChartArea1.AxisY.IsStartedFromZero = False
        ChartArea1.AxisY.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.BackColor = System.Drawing.Color.Honeydew
        ChartArea1.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea1.BorderColor = System.Drawing.Color.DimGray
        ChartArea1.InnerPlotPosition.Auto = False
        ChartArea1.InnerPlotPosition.Height = 82.9!
        ChartArea1.InnerPlotPosition.Width = 94.02!
        ChartArea1.InnerPlotPosition.X = 5.9!
        ChartArea1.InnerPlotPosition.Y = 8.5!
        ChartArea1.Name = "ChartArea1"
        ChartArea1.Position.Auto = False
        ChartArea1.Position.Height = 90.0!
        ChartArea1.Position.Width = 87.0!
        ChartArea1.Position.X = 2.0!
        ChartArea1.Position.Y = 3.0!
        Me.Chart4.ChartAreas.Add(ChartArea1)
        Legend1.BackColor = System.Drawing.Color.Honeydew
        Legend1.DockedToChartArea = "ChartArea1"
        Legend1.IsDockedInsideChartArea = False
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend1.Name = "Legend1"
        Legend1.Position.Auto = False
        Legend1.Position.Height = 75.0!
        Legend1.Position.Width = 10.0!
        Legend1.Position.X = 89.5!
        Legend1.Position.Y = 10.5!
        Legend1.TitleForeColor = System.Drawing.Color.Blue
        Legend1.TitleSeparator = System.Windows.Forms.DataVisualization.Charting.LegendSeparatorStyle.GradientLine
        Me.Chart4.Legends.Add(Legend1)
        Me.Chart4.Location = New System.Drawing.Point(0, 519)
        Me.Chart4.Name = "Chart4"
        Series1.BackSecondaryColor = System.Drawing.Color.Silver
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series1.Color = System.Drawing.Color.Blue
        Series1.IsVisibleInLegend = False
        Series1.Legend = "Legend1"
        Series1.Name = "Ambient"
        Series1.YValuesPerPoint = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series2.Color = System.Drawing.Color.Peru
        Series2.IsVisibleInLegend = False
        Series2.IsXValueIndexed = True
        Series2.Legend = "Legend1"
        Series2.Name = "Scope"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series3.Color = System.Drawing.Color.SkyBlue
        Series3.IsVisibleInLegend = False
        Series3.IsXValueIndexed = True
        Series3.Legend = "Legend1"
        Series3.Name = "Sky"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series4.Color = System.Drawing.Color.ForestGreen
        Series4.IsVisibleInLegend = False
        Series4.Legend = "Legend1"
        Series4.LegendText = "Humidity"
        Series4.Name = "Humidity"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series5.Color = System.Drawing.Color.Firebrick
        Series5.IsVisibleInLegend = False
        Series5.Legend = "Legend1"
        Series5.LegendText = "Wind Speed"
        Series5.Name = "Wind Speed"
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series6.Color = System.Drawing.Color.DarkViolet
        Series6.IsVisibleInLegend = False
        Series6.Legend = "Legend1"
        Series6.Name = "Dew Point"
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series7.Color = System.Drawing.Color.Aqua
        Series7.IsVisibleInLegend = False
        Series7.Legend = "Legend1"
        Series7.Name = "Barometer"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series8.Color = System.Drawing.Color.DarkCyan
        Series8.IsVisibleInLegend = False
        Series8.Legend = "Legend1"
        Series8.Name = "Dampness"
        Series9.BackSecondaryColor = System.Drawing.Color.Transparent
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series9.Color = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(52, Byte), Integer))
        Series9.IsVisibleInLegend = False
        Series9.Legend = "Legend1"
        Series9.Name = "Brightness"
        Series10.ChartArea = "ChartArea1"
        Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series10.Legend = "Legend1"
        Series10.Name = "Pressure"
        Me.Chart4.Series.Add(Series1)
        Me.Chart4.Series.Add(Series2)
        Me.Chart4.Series.Add(Series3)
        Me.Chart4.Series.Add(Series4)
        Me.Chart4.Series.Add(Series5)
        Me.Chart4.Series.Add(Series6)
        Me.Chart4.Series.Add(Series7)
        Me.Chart4.Series.Add(Series8)
        Me.Chart4.Series.Add(Series9)
        Me.Chart4.Series.Add(Series10)
        Me.Chart4.Size = New System.Drawing.Size(1004, 134)
        Me.Chart4.TabIndex = 15
        Me.Chart4.Text = "Chart4"
        Title1.DockedToChartArea = "ChartArea1"
        Title1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.ForeColor = System.Drawing.Color.Gray
        Title1.Name = "Title1"
        Title1.Text = "Custom Graph"
        Title1.Visible = False
        Me.Chart4.Titles.Add(Title1)
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.LightGray
        Me.Chart1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Chart1.BackImageAlignment = System.Windows.Forms.DataVisualization.Charting.ChartImageAlignmentStyle.Bottom
        Me.Chart1.BorderlineColor = System.Drawing.Color.DimGray
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea2.AxisX.MaximumAutoSize = 30.0!
        ChartArea2.AxisX.MinorTickMark.Enabled = True
        ChartArea2.AxisY.IsStartedFromZero = False
        ChartArea2.AxisY.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea2.AxisY.Title = "Y Axis"
        ChartArea2.BackColor = System.Drawing.Color.Honeydew
        ChartArea2.BackSecondaryColor = System.Drawing.Color.MintCream
        ChartArea2.BorderColor = System.Drawing.Color.DimGray
        ChartArea2.InnerPlotPosition.Auto = False
        ChartArea2.InnerPlotPosition.Height = 82.9!
        ChartArea2.InnerPlotPosition.Width = 94.02!
        ChartArea2.InnerPlotPosition.X = 5.9!
        ChartArea2.InnerPlotPosition.Y = 8.5!
        ChartArea2.Name = "ChartArea1"
        ChartArea2.Position.Auto = False
        ChartArea2.Position.Height = 90.0!
        ChartArea2.Position.Width = 87.0!
        ChartArea2.Position.X = 2.0!
        ChartArea2.Position.Y = 3.0!
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Legend2.BackColor = System.Drawing.Color.Honeydew
        Legend2.IsDockedInsideChartArea = False
        Legend2.IsEquallySpacedItems = True
        Legend2.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend2.Name = "Legend1"
        Legend2.Position.Auto = False
        Legend2.Position.Height = 75.0!
        Legend2.Position.Width = 10.0!
        Legend2.Position.X = 89.5!
        Legend2.Position.Y = 10.5!
        Legend2.TitleForeColor = System.Drawing.Color.Blue
        Legend2.TitleSeparator = System.Windows.Forms.DataVisualization.Charting.LegendSeparatorStyle.GradientLine
        Me.Chart1.Legends.Add(Legend2)
        Me.Chart1.Location = New System.Drawing.Point(0, 111)
        Me.Chart1.Name = "Chart1"
        Series11.BackSecondaryColor = System.Drawing.Color.Silver
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series11.Color = System.Drawing.Color.Blue
        Series11.IsVisibleInLegend = False
        Series11.Legend = "Legend1"
        Series11.Name = "Ambient Temp"
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series12.Color = System.Drawing.Color.Peru
        Series12.IsVisibleInLegend = False
        Series12.IsXValueIndexed = True
        Series12.Legend = "Legend1"
        Series12.Name = "Scope"
        Series13.ChartArea = "ChartArea1"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series13.Color = System.Drawing.Color.DeepSkyBlue
        Series13.IsVisibleInLegend = False
        Series13.IsXValueIndexed = True
        Series13.Legend = "Legend1"
        Series13.Name = "Sky Temp"
        Series14.ChartArea = "ChartArea1"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series14.Color = System.Drawing.Color.ForestGreen
        Series14.IsVisibleInLegend = False
        Series14.Legend = "Legend1"
        Series14.LegendText = "Humidity"
        Series14.Name = "Humidity"
        Series15.ChartArea = "ChartArea1"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series15.Color = System.Drawing.Color.Firebrick
        Series15.IsVisibleInLegend = False
        Series15.Legend = "Legend1"
        Series15.LegendText = "Wind Speed"
        Series15.Name = "Wind Speed"
        Series16.ChartArea = "ChartArea1"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series16.Color = System.Drawing.Color.DarkViolet
        Series16.IsVisibleInLegend = False
        Series16.Legend = "Legend1"
        Series16.Name = "Dew Point"
        Series17.ChartArea = "ChartArea1"
        Series17.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series17.Color = System.Drawing.Color.Aqua
        Series17.IsVisibleInLegend = False
        Series17.Legend = "Legend1"
        Series17.Name = "Barometer"
        Series18.ChartArea = "ChartArea1"
        Series18.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series18.Color = System.Drawing.Color.DarkCyan
        Series18.IsVisibleInLegend = False
        Series18.Legend = "Legend1"
        Series18.Name = "Dampness"
        Series19.ChartArea = "ChartArea1"
        Series19.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Range
        Series19.Color = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(102, Byte), Integer))
        Series19.IsVisibleInLegend = False
        Series19.Legend = "Legend1"
        Series19.Name = "Very Cloudy"
        Series19.YValuesPerPoint = 2
        Series20.ChartArea = "ChartArea1"
        Series20.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series20.Color = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(52, Byte), Integer))
        Series20.Legend = "Legend1"
        Series20.Name = "Brightness"
        Series21.ChartArea = "ChartArea1"
        Series21.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Range
        Series21.Color = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(102, Byte), Integer))
        Series21.LabelForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(150, Byte), Integer))
        Series21.Legend = "Legend1"
        Series21.Name = "Light Cloud"
        Series21.YValuesPerPoint = 2
        Series22.ChartArea = "ChartArea1"
        Series22.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Range
        Series22.Color = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Series22.IsVisibleInLegend = False
        Series22.Legend = "Legend1"
        Series22.Name = "Clear"
        Series22.YValuesPerPoint = 2
        Me.Chart1.Series.Add(Series11)
        Me.Chart1.Series.Add(Series12)
        Me.Chart1.Series.Add(Series13)
        Me.Chart1.Series.Add(Series14)
        Me.Chart1.Series.Add(Series15)
        Me.Chart1.Series.Add(Series16)
        Me.Chart1.Series.Add(Series17)
        Me.Chart1.Series.Add(Series18)
        Me.Chart1.Series.Add(Series19)
        Me.Chart1.Series.Add(Series20)
        Me.Chart1.Series.Add(Series21)
        Me.Chart1.Series.Add(Series22)
        Me.Chart1.Size = New System.Drawing.Size(1004, 134)
        Me.Chart1.TabIndex = 16
        Me.Chart1.Text = "Chart1"
        Title2.DockedToChartArea = "ChartArea1"
        Title2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.ForeColor = System.Drawing.Color.Gray
        Title2.Name = "Title1"
        Title2.Position.Auto = False
        Title2.Position.Height = 11.85694!
        Title2.Position.Width = 76.053!
        Title2.Position.X = 8.996!
        Title2.Position.Y = 9.056!
        Title2.Text = "Custom Graph"
        Title2.Visible = False
        Me.Chart1.Titles.Add(Title2)
        '
        'Chart2
        '
        Me.Chart2.BackColor = System.Drawing.Color.LightGray
        Me.Chart2.BorderlineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.LabelAutoFitStyle = CType((((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.StaggeredLabels) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea3.AxisX.MinorTickMark.Enabled = True
        ChartArea3.AxisY.IsStartedFromZero = False
        ChartArea3.AxisY.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea3.BackColor = System.Drawing.Color.Honeydew
        ChartArea3.BorderColor = System.Drawing.Color.DimGray
        ChartArea3.InnerPlotPosition.Auto = False
        ChartArea3.InnerPlotPosition.Height = 82.9!
        ChartArea3.InnerPlotPosition.Width = 94.02!
        ChartArea3.InnerPlotPosition.X = 5.9!
        ChartArea3.InnerPlotPosition.Y = 8.5!
        ChartArea3.Name = "ChartArea1"
        ChartArea3.Position.Auto = False
        ChartArea3.Position.Height = 90.0!
        ChartArea3.Position.Width = 87.0!
        ChartArea3.Position.X = 2.0!
        ChartArea3.Position.Y = 3.0!
        Me.Chart2.ChartAreas.Add(ChartArea3)
        Legend3.BackColor = System.Drawing.Color.Honeydew
        Legend3.DockedToChartArea = "ChartArea1"
        Legend3.IsDockedInsideChartArea = False
        Legend3.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend3.Name = "Legend1"
        Legend3.Position.Auto = False
        Legend3.Position.Height = 75.0!
        Legend3.Position.Width = 10.0!
        Legend3.Position.X = 89.5!
        Legend3.Position.Y = 10.5!
        Legend3.TitleForeColor = System.Drawing.Color.Blue
        Legend3.TitleSeparator = System.Windows.Forms.DataVisualization.Charting.LegendSeparatorStyle.GradientLine
        Me.Chart2.Legends.Add(Legend3)
        Me.Chart2.Location = New System.Drawing.Point(0, 247)
        Me.Chart2.Name = "Chart2"
        Series23.BackSecondaryColor = System.Drawing.Color.Silver
        Series23.ChartArea = "ChartArea1"
        Series23.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series23.Color = System.Drawing.Color.Blue
        Series23.IsVisibleInLegend = False
        Series23.Legend = "Legend1"
        Series23.Name = "Ambient"
        Series24.ChartArea = "ChartArea1"
        Series24.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series24.Color = System.Drawing.Color.Peru
        Series24.IsVisibleInLegend = False
        Series24.IsXValueIndexed = True
        Series24.Legend = "Legend1"
        Series24.Name = "Scope"
        Series25.ChartArea = "ChartArea1"
        Series25.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series25.Color = System.Drawing.Color.SkyBlue
        Series25.IsVisibleInLegend = False
        Series25.IsXValueIndexed = True
        Series25.Legend = "Legend1"
        Series25.Name = "Sky"
        Series26.ChartArea = "ChartArea1"
        Series26.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series26.Color = System.Drawing.Color.ForestGreen
        Series26.IsVisibleInLegend = False
        Series26.Legend = "Legend1"
        Series26.LegendText = "Humidity"
        Series26.Name = "Humidity"
        Series27.ChartArea = "ChartArea1"
        Series27.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series27.Color = System.Drawing.Color.Firebrick
        Series27.IsVisibleInLegend = False
        Series27.Legend = "Legend1"
        Series27.LegendText = "Wind Speed"
        Series27.Name = "Wind Speed"
        Series28.ChartArea = "ChartArea1"
        Series28.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series28.Color = System.Drawing.Color.DarkViolet
        Series28.IsVisibleInLegend = False
        Series28.Legend = "Legend1"
        Series28.Name = "Dew Point"
        Series29.ChartArea = "ChartArea1"
        Series29.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series29.Color = System.Drawing.Color.Aqua
        Series29.IsVisibleInLegend = False
        Series29.Legend = "Legend1"
        Series29.Name = "Barometer"
        Series30.ChartArea = "ChartArea1"
        Series30.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series30.Color = System.Drawing.Color.DarkCyan
        Series30.IsVisibleInLegend = False
        Series30.Legend = "Legend1"
        Series30.Name = "Dampness"
        Series31.ChartArea = "ChartArea1"
        Series31.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series31.Color = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(52, Byte), Integer))
        Series31.Legend = "Legend1"
        Series31.Name = "Brightness"
        Series32.ChartArea = "ChartArea1"
        Series32.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series32.Legend = "Legend1"
        Series32.Name = "Pressure"
        Me.Chart2.Series.Add(Series23)
        Me.Chart2.Series.Add(Series24)
        Me.Chart2.Series.Add(Series25)
        Me.Chart2.Series.Add(Series26)
        Me.Chart2.Series.Add(Series27)
        Me.Chart2.Series.Add(Series28)
        Me.Chart2.Series.Add(Series29)
        Me.Chart2.Series.Add(Series30)
        Me.Chart2.Series.Add(Series31)
        Me.Chart2.Series.Add(Series32)
        Me.Chart2.Size = New System.Drawing.Size(1004, 134)
        Me.Chart2.TabIndex = 17
        Me.Chart2.Text = "Chart2"
        Title3.DockedToChartArea = "ChartArea1"
        Title3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title3.ForeColor = System.Drawing.Color.Gray
        Title3.Name = "Title1"
        Title3.Text = "Custom Graph"
        Title3.Visible = False
        Me.Chart2.Titles.Add(Title3)
        '
        'Chart3
        '
        Me.Chart3.BackColor = System.Drawing.Color.LightGray
        Me.Chart3.BorderlineColor = System.Drawing.Color.DimGray
        Me.Chart3.BorderlineWidth = 5
        ChartArea4.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea4.AxisX.IsLabelAutoFit = False
        ChartArea4.AxisX.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea4.AxisX.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea4.AxisX.MinorTickMark.Enabled = True
        ChartArea4.AxisY.IsStartedFromZero = False
        ChartArea4.AxisY.LabelAutoFitStyle = CType(((System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.IncreaseFont Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont) _
                    Or System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap), System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles)
        ChartArea4.AxisY.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea4.BackColor = System.Drawing.Color.Honeydew
        ChartArea4.BorderColor = System.Drawing.Color.DimGray
        ChartArea4.InnerPlotPosition.Auto = False
        ChartArea4.InnerPlotPosition.Height = 82.9!
        ChartArea4.InnerPlotPosition.Width = 94.02!
        ChartArea4.InnerPlotPosition.X = 5.9!
        ChartArea4.InnerPlotPosition.Y = 8.5!
        ChartArea4.Name = "ChartArea1"
        ChartArea4.Position.Auto = False
        ChartArea4.Position.Height = 90.0!
        ChartArea4.Position.Width = 87.0!
        ChartArea4.Position.X = 2.0!
        ChartArea4.Position.Y = 3.0!
        Me.Chart3.ChartAreas.Add(ChartArea4)
        Legend4.BackColor = System.Drawing.Color.Honeydew
        Legend4.DockedToChartArea = "ChartArea1"
        Legend4.IsDockedInsideChartArea = False
        Legend4.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend4.Name = "Legend1"
        Legend4.Position.Auto = False
        Legend4.Position.Height = 75.0!
        Legend4.Position.Width = 10.0!
        Legend4.Position.X = 89.5!
        Legend4.Position.Y = 10.5!
        Legend4.TitleForeColor = System.Drawing.Color.Blue
        Legend4.TitleSeparator = System.Windows.Forms.DataVisualization.Charting.LegendSeparatorStyle.GradientLine
        Me.Chart3.Legends.Add(Legend4)
        Me.Chart3.Location = New System.Drawing.Point(0, 383)
        Me.Chart3.Name = "Chart3"
        Series33.BackSecondaryColor = System.Drawing.Color.Silver
        Series33.ChartArea = "ChartArea1"
        Series33.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series33.Color = System.Drawing.Color.Blue
        Series33.IsVisibleInLegend = False
        Series33.Legend = "Legend1"
        Series33.Name = "Ambient"
        Series34.ChartArea = "ChartArea1"
        Series34.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series34.Color = System.Drawing.Color.Peru
        Series34.IsVisibleInLegend = False
        Series34.IsXValueIndexed = True
        Series34.Legend = "Legend1"
        Series34.Name = "Scope"
        Series35.ChartArea = "ChartArea1"
        Series35.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series35.Color = System.Drawing.Color.SkyBlue
        Series35.IsVisibleInLegend = False
        Series35.IsXValueIndexed = True
        Series35.Legend = "Legend1"
        Series35.Name = "Sky"
        Series36.ChartArea = "ChartArea1"
        Series36.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series36.Color = System.Drawing.Color.ForestGreen
        Series36.IsVisibleInLegend = False
        Series36.Legend = "Legend1"
        Series36.LegendText = "Humidity"
        Series36.Name = "Humidity"
        Series37.ChartArea = "ChartArea1"
        Series37.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series37.Color = System.Drawing.Color.Firebrick
        Series37.IsVisibleInLegend = False
        Series37.Legend = "Legend1"
        Series37.LegendText = "Wind Speed"
        Series37.Name = "Wind Speed"
        Series38.ChartArea = "ChartArea1"
        Series38.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series38.Color = System.Drawing.Color.DarkViolet
        Series38.IsVisibleInLegend = False
        Series38.Legend = "Legend1"
        Series38.Name = "Dew Point"
        Series39.ChartArea = "ChartArea1"
        Series39.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series39.Color = System.Drawing.Color.Aqua
        Series39.IsVisibleInLegend = False
        Series39.Legend = "Legend1"
        Series39.Name = "Barometer"
        Series40.ChartArea = "ChartArea1"
        Series40.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series40.Color = System.Drawing.Color.DarkCyan
        Series40.IsVisibleInLegend = False
        Series40.Legend = "Legend1"
        Series40.Name = "Dampness"
        Series41.ChartArea = "ChartArea1"
        Series41.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series41.Color = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(52, Byte), Integer))
        Series41.Legend = "Legend1"
        Series41.Name = "Brightness"
        Series42.ChartArea = "ChartArea1"
        Series42.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series42.Legend = "Legend1"
        Series42.Name = "Pressure"
        Me.Chart3.Series.Add(Series33)
        Me.Chart3.Series.Add(Series34)
        Me.Chart3.Series.Add(Series35)
        Me.Chart3.Series.Add(Series36)
        Me.Chart3.Series.Add(Series37)
        Me.Chart3.Series.Add(Series38)
        Me.Chart3.Series.Add(Series39)
        Me.Chart3.Series.Add(Series40)
        Me.Chart3.Series.Add(Series41)
        Me.Chart3.Series.Add(Series42)
        Me.Chart3.Size = New System.Drawing.Size(1004, 134)
        Me.Chart3.TabIndex = 18
        Me.Chart3.Text = "Chart3"
        Title4.DockedToChartArea = "ChartArea1"
        Title4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title4.ForeColor = System.Drawing.Color.Gray
        Title4.Name = "Title1"
        Title4.Text = "Custom Graph"
        Title4.Visible = False
        Me.Chart3.Titles.Add(Title4)
        '
        'Wind_Label
        '
        Me.Wind_Label.AutoSize = True
        Me.Wind_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wind_Label.Location = New System.Drawing.Point(937, 56)
        Me.Wind_Label.Name = "Wind_Label"
        Me.Wind_Label.Size = New System.Drawing.Size(15, 16)
        Me.Wind_Label.TabIndex = 22
        Me.Wind_Label.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(794, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Wind Speed:"
        '
        'Dew_Label
        '
        Me.Dew_Label.AutoSize = True
        Me.Dew_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dew_Label.Location = New System.Drawing.Point(937, 39)
        Me.Dew_Label.Name = "Dew_Label"
        Me.Dew_Label.Size = New System.Drawing.Size(15, 16)
        Me.Dew_Label.TabIndex = 24
        Me.Dew_Label.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(794, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 16)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Dew Point:"
        '
        'Rain_Dry_Label
        '
        Me.Rain_Dry_Label.AutoSize = True
        Me.Rain_Dry_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rain_Dry_Label.Location = New System.Drawing.Point(123, 22)
        Me.Rain_Dry_Label.Name = "Rain_Dry_Label"
        Me.Rain_Dry_Label.Size = New System.Drawing.Size(58, 16)
        Me.Rain_Dry_Label.TabIndex = 1
        Me.Rain_Dry_Label.Text = "No Data"
        '
        'Cloudy_Label
        '
        Me.Cloudy_Label.AutoSize = True
        Me.Cloudy_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cloudy_Label.Location = New System.Drawing.Point(123, 5)
        Me.Cloudy_Label.Name = "Cloudy_Label"
        Me.Cloudy_Label.Size = New System.Drawing.Size(66, 16)
        Me.Cloudy_Label.TabIndex = 2
        Me.Cloudy_Label.Text = "Lt. Clouds"
        '
        'GraphSafeLabel
        '
        Me.GraphSafeLabel.AutoSize = True
        Me.GraphSafeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GraphSafeLabel.Location = New System.Drawing.Point(123, 73)
        Me.GraphSafeLabel.Name = "GraphSafeLabel"
        Me.GraphSafeLabel.Size = New System.Drawing.Size(58, 16)
        Me.GraphSafeLabel.TabIndex = 36
        Me.GraphSafeLabel.Text = "No Data"
        '
        'DayNightLabel
        '
        Me.DayNightLabel.AutoSize = True
        Me.DayNightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DayNightLabel.Location = New System.Drawing.Point(123, 39)
        Me.DayNightLabel.Name = "DayNightLabel"
        Me.DayNightLabel.Size = New System.Drawing.Size(58, 16)
        Me.DayNightLabel.TabIndex = 35
        Me.DayNightLabel.Text = "No Data"
        '
        'LblCloudDelta
        '
        Me.LblCloudDelta.AutoSize = True
        Me.LblCloudDelta.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCloudDelta.ForeColor = System.Drawing.Color.DimGray
        Me.LblCloudDelta.Location = New System.Drawing.Point(191, 7)
        Me.LblCloudDelta.Name = "LblCloudDelta"
        Me.LblCloudDelta.Size = New System.Drawing.Size(46, 13)
        Me.LblCloudDelta.TabIndex = 33
        Me.LblCloudDelta.Text = "No Data"
        '
        'lblRainValue
        '
        Me.lblRainValue.AutoSize = True
        Me.lblRainValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRainValue.ForeColor = System.Drawing.Color.DimGray
        Me.lblRainValue.Location = New System.Drawing.Point(191, 24)
        Me.lblRainValue.Name = "lblRainValue"
        Me.lblRainValue.Size = New System.Drawing.Size(46, 13)
        Me.lblRainValue.TabIndex = 34
        Me.lblRainValue.Text = "No Data"
        '
        'lblLightValue
        '
        Me.lblLightValue.AutoSize = True
        Me.lblLightValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLightValue.ForeColor = System.Drawing.Color.DimGray
        Me.lblLightValue.Location = New System.Drawing.Point(191, 41)
        Me.lblLightValue.Name = "lblLightValue"
        Me.lblLightValue.Size = New System.Drawing.Size(46, 13)
        Me.lblLightValue.TabIndex = 37
        Me.lblLightValue.Text = "No Data"
        '
        'lblAlertCause
        '
        Me.lblAlertCause.AutoSize = True
        Me.lblAlertCause.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlertCause.ForeColor = System.Drawing.Color.DimGray
        Me.lblAlertCause.Location = New System.Drawing.Point(191, 75)
        Me.lblAlertCause.Name = "lblAlertCause"
        Me.lblAlertCause.Size = New System.Drawing.Size(46, 13)
        Me.lblAlertCause.TabIndex = 38
        Me.lblAlertCause.Text = "No Data"
        '
        'lblWindValue
        '
        Me.lblWindValue.AutoSize = True
        Me.lblWindValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindValue.ForeColor = System.Drawing.Color.DimGray
        Me.lblWindValue.Location = New System.Drawing.Point(191, 58)
        Me.lblWindValue.Name = "lblWindValue"
        Me.lblWindValue.Size = New System.Drawing.Size(46, 13)
        Me.lblWindValue.TabIndex = 40
        Me.lblWindValue.Text = "No Data"
        '
        'lblWindChart
        '
        Me.lblWindChart.AutoSize = True
        Me.lblWindChart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindChart.Location = New System.Drawing.Point(123, 56)
        Me.lblWindChart.Name = "lblWindChart"
        Me.lblWindChart.Size = New System.Drawing.Size(58, 16)
        Me.lblWindChart.TabIndex = 39
        Me.lblWindChart.Text = "No Data"
        '
        'SensorLabel
        '
        Me.SensorLabel.AutoSize = True
        Me.SensorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SensorLabel.Location = New System.Drawing.Point(794, 90)
        Me.SensorLabel.Name = "SensorLabel"
        Me.SensorLabel.Size = New System.Drawing.Size(0, 16)
        Me.SensorLabel.TabIndex = 40
        '
        'ScopeTemp
        '
        Me.ScopeTemp.AutoSize = True
        Me.ScopeTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScopeTemp.Location = New System.Drawing.Point(937, 90)
        Me.ScopeTemp.Name = "ScopeTemp"
        Me.ScopeTemp.Size = New System.Drawing.Size(0, 16)
        Me.ScopeTemp.TabIndex = 41
        '
        'lblFirmware
        '
        Me.lblFirmware.BackColor = System.Drawing.Color.Transparent
        Me.lblFirmware.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirmware.ForeColor = System.Drawing.Color.DimGray
        Me.lblFirmware.Location = New System.Drawing.Point(3, 93)
        Me.lblFirmware.Name = "lblFirmware"
        Me.lblFirmware.Size = New System.Drawing.Size(37, 13)
        Me.lblFirmware.TabIndex = 45
        Me.lblFirmware.Text = "1.8"
        '
        'lblForecast
        '
        Me.lblForecast.AutoSize = True
        Me.lblForecast.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForecast.ForeColor = System.Drawing.Color.DimGray
        Me.lblForecast.Location = New System.Drawing.Point(123, 89)
        Me.lblForecast.Name = "lblForecast"
        Me.lblForecast.Size = New System.Drawing.Size(67, 17)
        Me.lblForecast.TabIndex = 46
        Me.lblForecast.Text = "Forecast:"
        '
        'PicBoxForecast
        '
        Me.PicBoxForecast.Image = My.Resources.Resources.loading3
        Me.PicBoxForecast.Location = New System.Drawing.Point(253, 91)
        Me.PicBoxForecast.Name = "PicBoxForecast"
        Me.PicBoxForecast.Size = New System.Drawing.Size(14, 14)
        Me.PicBoxForecast.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBoxForecast.TabIndex = 47
        Me.PicBoxForecast.TabStop = False
        '
        'lblMerc
        '
        Me.lblMerc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMerc.ForeColor = System.Drawing.Color.DimGray
        Me.lblMerc.Location = New System.Drawing.Point(191, 92)
        Me.lblMerc.Name = "lblMerc"
        Me.lblMerc.Size = New System.Drawing.Size(56, 13)
        Me.lblMerc.TabIndex = 48
        Me.lblMerc.Text = "29.92"" Hg"
        '
        'Chart5
        '
        Me.Chart5.BackColor = System.Drawing.Color.LightGray
        Me.Chart5.BorderlineColor = System.Drawing.Color.DimGray
        Me.Chart5.BorderlineWidth = 5
        ChartArea5.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea5.AxisX.IsLabelAutoFit = False
        ChartArea5.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea5.AxisX.MinorTickMark.Enabled = True
        ChartArea5.AxisY.IsStartedFromZero = False
        ChartArea5.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea5.BackColor = System.Drawing.Color.Honeydew
        ChartArea5.BackImageWrapMode = System.Windows.Forms.DataVisualization.Charting.ChartImageWrapMode.Unscaled
        ChartArea5.BorderColor = System.Drawing.Color.DimGray
        ChartArea5.InnerPlotPosition.Auto = False
        ChartArea5.InnerPlotPosition.Height = 82.9!
        ChartArea5.InnerPlotPosition.Width = 94.02!
        ChartArea5.InnerPlotPosition.X = 5.9!
        ChartArea5.InnerPlotPosition.Y = 8.5!
        ChartArea5.Name = "ChartArea1"
        ChartArea5.Position.Auto = False
        ChartArea5.Position.Height = 90.0!
        ChartArea5.Position.Width = 87.0!
        ChartArea5.Position.X = 2.0!
        ChartArea5.Position.Y = 3.0!
        Me.Chart5.ChartAreas.Add(ChartArea5)
        Legend5.BackColor = System.Drawing.Color.Honeydew
        Legend5.DockedToChartArea = "ChartArea1"
        Legend5.IsDockedInsideChartArea = False
        Legend5.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Column
        Legend5.Name = "Legend1"
        Legend5.Position.Auto = False
        Legend5.Position.Height = 75.0!
        Legend5.Position.Width = 10.0!
        Legend5.Position.X = 89.5!
        Legend5.Position.Y = 10.5!
        Legend5.TitleForeColor = System.Drawing.Color.Blue
        Legend5.TitleSeparator = System.Windows.Forms.DataVisualization.Charting.LegendSeparatorStyle.GradientLine
        Me.Chart5.Legends.Add(Legend5)
        Me.Chart5.Location = New System.Drawing.Point(0, 655)
        Me.Chart5.Name = "Chart5"
        Series43.BackSecondaryColor = System.Drawing.Color.Silver
        Series43.ChartArea = "ChartArea1"
        Series43.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series43.Color = System.Drawing.Color.Blue
        Series43.IsVisibleInLegend = False
        Series43.Legend = "Legend1"
        Series43.Name = "Ambient"
        Series43.YValuesPerPoint = 2
        Series44.ChartArea = "ChartArea1"
        Series44.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series44.Color = System.Drawing.Color.Peru
        Series44.IsVisibleInLegend = False
        Series44.IsXValueIndexed = True
        Series44.Legend = "Legend1"
        Series44.Name = "Scope"
        Series45.ChartArea = "ChartArea1"
        Series45.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series45.Color = System.Drawing.Color.SkyBlue
        Series45.IsVisibleInLegend = False
        Series45.IsXValueIndexed = True
        Series45.Legend = "Legend1"
        Series45.Name = "Sky"
        Series46.ChartArea = "ChartArea1"
        Series46.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series46.Color = System.Drawing.Color.ForestGreen
        Series46.IsVisibleInLegend = False
        Series46.Legend = "Legend1"
        Series46.LegendText = "Humidity"
        Series46.Name = "Humidity"
        Series47.ChartArea = "ChartArea1"
        Series47.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series47.Color = System.Drawing.Color.Firebrick
        Series47.IsVisibleInLegend = False
        Series47.Legend = "Legend1"
        Series47.LegendText = "Wind Speed"
        Series47.Name = "Wind Speed"
        Series48.ChartArea = "ChartArea1"
        Series48.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series48.Color = System.Drawing.Color.DarkViolet
        Series48.IsVisibleInLegend = False
        Series48.Legend = "Legend1"
        Series48.Name = "Dew Point"
        Series49.ChartArea = "ChartArea1"
        Series49.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series49.Color = System.Drawing.Color.Aqua
        Series49.IsVisibleInLegend = False
        Series49.Legend = "Legend1"
        Series49.Name = "Barometer"
        Series50.ChartArea = "ChartArea1"
        Series50.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series50.Color = System.Drawing.Color.DarkCyan
        Series50.IsVisibleInLegend = False
        Series50.Legend = "Legend1"
        Series50.Name = "Dampness"
        Series51.BackSecondaryColor = System.Drawing.Color.Transparent
        Series51.ChartArea = "ChartArea1"
        Series51.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series51.Color = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(52, Byte), Integer))
        Series51.IsVisibleInLegend = False
        Series51.Legend = "Legend1"
        Series51.Name = "Brightness"
        Series52.ChartArea = "ChartArea1"
        Series52.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
        Series52.Legend = "Legend1"
        Series52.Name = "Pressure"
        Me.Chart5.Series.Add(Series43)
        Me.Chart5.Series.Add(Series44)
        Me.Chart5.Series.Add(Series45)
        Me.Chart5.Series.Add(Series46)
        Me.Chart5.Series.Add(Series47)
        Me.Chart5.Series.Add(Series48)
        Me.Chart5.Series.Add(Series49)
        Me.Chart5.Series.Add(Series50)
        Me.Chart5.Series.Add(Series51)
        Me.Chart5.Series.Add(Series52)
        Me.Chart5.Size = New System.Drawing.Size(1004, 134)
        Me.Chart5.TabIndex = 49
        Me.Chart5.Text = "Chart5"
        Title5.DockedToChartArea = "ChartArea1"
        Title5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title5.ForeColor = System.Drawing.Color.Gray
        Title5.Name = "Title1"
        Title5.Text = "Custom Graph"
        Title5.Visible = False
        Me.Chart5.Titles.Add(Title5)
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(116, 87)
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'Chart_Title
        '
        Me.Chart_Title.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "GraphPageTitleText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Chart_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chart_Title.Location = New System.Drawing.Point(298, 31)
        Me.Chart_Title.Name = "Chart_Title"
        Me.Chart_Title.Size = New System.Drawing.Size(409, 41)
        Me.Chart_Title.TabIndex = 5
        Me.Chart_Title.Text = My.MySettings.Default.GraphPageTitleText
        Me.Chart_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ClientSize = New System.Drawing.Size(1004, 792)
        Me.ControlBox = False
        Me.Controls.Add(Me.Chart5)
        Me.Controls.Add(Me.lblMerc)
        Me.Controls.Add(Me.PicBoxForecast)
        Me.Controls.Add(Me.lblForecast)
        Me.Controls.Add(Me.lblFirmware)
        Me.Controls.Add(Me.lblWindValue)
        Me.Controls.Add(Me.lblWindChart)
        Me.Controls.Add(Me.ScopeTemp)
        Me.Controls.Add(Me.lblRainValue)
        Me.Controls.Add(Me.SensorLabel)
        Me.Controls.Add(Me.Rain_Dry_Label)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblAlertCause)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GraphSafeLabel)
        Me.Controls.Add(Me.LblCloudDelta)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Cloudy_Label)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblLightValue)
        Me.Controls.Add(Me.Wind_Label)
        Me.Controls.Add(Me.DayNightLabel)
        Me.Controls.Add(Me.Dew_Label)
        Me.Controls.Add(Me.Label_Date)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelSky)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label_Chart_Humidity)
        Me.Controls.Add(Me.Label_Chart_Ambient)
        Me.Controls.Add(Me.Chart_Title)
        Me.Controls.Add(Me.Chart4)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(50, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = " v1.326"
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxForecast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Chart_Title As System.Windows.Forms.Label
    Friend WithEvents Label_Date As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_Chart_Ambient As System.Windows.Forms.Label
    Friend WithEvents Label_Chart_Humidity As System.Windows.Forms.Label
    Friend WithEvents LabelSky As System.Windows.Forms.Label
    Friend WithEvents Chart4 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Wind_Label As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Dew_Label As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Cloudy_Label As System.Windows.Forms.Label
    Friend WithEvents Rain_Dry_Label As System.Windows.Forms.Label
    Friend WithEvents DayNightLabel As System.Windows.Forms.Label
    Friend WithEvents GraphSafeLabel As System.Windows.Forms.Label
    Friend WithEvents LblCloudDelta As System.Windows.Forms.Label
    Friend WithEvents lblRainValue As System.Windows.Forms.Label
    Friend WithEvents lblLightValue As System.Windows.Forms.Label
    Friend WithEvents lblAlertCause As System.Windows.Forms.Label
    Friend WithEvents lblWindValue As System.Windows.Forms.Label
    Friend WithEvents lblWindChart As System.Windows.Forms.Label
    Friend WithEvents SensorLabel As System.Windows.Forms.Label
    Friend WithEvents ScopeTemp As System.Windows.Forms.Label
    Friend WithEvents lblFirmware As System.Windows.Forms.Label
    Friend WithEvents lblForecast As System.Windows.Forms.Label
    Friend WithEvents PicBoxForecast As System.Windows.Forms.PictureBox
    Friend WithEvents lblMerc As System.Windows.Forms.Label
    Friend WithEvents Chart5 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
