' Keeps five stacked time-series charts of weather readings up to date by restyling them from the
' settings on Form4 and Form11 and appending one time-stamped point to each enabled series.
' Form3_Load creates the worker thread object and binds AddDataDelegate to AddData.
' initializethread starts that thread and also runs addDataThreadLoop, which marshals AddData onto
' the charts' thread through Chart1.Invoke. AddData calls Graph before AddNewPoint because Graph
' sets graphBaro and Form1.tempOffset, which AddNewPoint then reads. The prev* fields carry raw
' readings from one AddNewPoint call to the next for averaging, and the Clear_ChartN methods empty
' one chart's series.
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' All plotting state lives in Public fields. Sensor readings, loop counters and timing come from
''' Form1's members rather than from parameters, and every chart option is read from Form4, Form8,
''' Form11 and Form16 controls at the moment it is used.
''' </summary>
Public Class Form3

    ''' <summary>
    ''' Created in Form3_Load and started only in initializethread. A .NET Thread can be started
    ''' once, so initializethread must run at most once per Form3 instance or Start will throw.
    ''' </summary>
    Private addDataRunner As Thread

    ' Allow other threads to post events to update the form
    Public Delegate Sub AddDataDelegate()
    ''' <summary>
    ''' Bound to AddData in Form3_Load. addDataThreadLoop passes it to Chart1.Invoke so that AddData
    ''' runs on the thread that created the charts, whichever thread makes the call.
    ''' </summary>
    Public addDataDel As AddDataDelegate

    ''' <summary>
    ''' The last plotted ambient value. Once Form1.loopIteration passes 2 it is the average of the
    ''' current and previous readings; before that it is the rounded current reading. The other
    ''' graph* fields and rainGraph follow the same rule.
    ''' </summary>
    Public graphAmbient As Double
    Public graphHumidity As Double
    Public graphSkytemp As Double
    ''' <summary>
    ''' Rain percentage derived from Form1.dampnessReading as (1000 / reading - 1) * 100, averaged
    ''' when that applies, then clamped to the range 0 to 100.
    ''' </summary>
    Public rainGraph As Double
    ''' <summary>
    ''' Form1.darknessReading divided by 8, averaged when that applies, then clamped to the range 0
    ''' to 100.
    ''' </summary>
    Public LightValue As Double
    Public graphDew As Double
    ''' <summary>
    ''' The prev* fields hold raw readings, not rounded or converted ones. They are written only at
    ''' the very end of a successful AddNewPoint call and start at 0, so averaging waits until
    ''' loopIteration passes 2.
    ''' </summary>
    Public prevAmbient As Double
    Public prevHumidity As Double
    Public prevSkytemp As Double
    Public prevLightValue As Double
    Public prevRainValue As Double
    Public prevDew As Double
    ''' <summary>
    ''' Holds the raw Form1.baro reading, while graphBaro has already been rounded in Graph. The
    ''' barometer average therefore combines one rounded value and one unrounded value.
    ''' </summary>
    Public prevBaro As Double
    ''' <summary>
    ''' The scope temperature plotted on Series(1) of Chart2 to Chart5. It is in Fahrenheit when
    ''' that unit is selected on Form11, otherwise it is Form16.extTemp unchanged.
    ''' </summary>
    Public graphScope As Double
    ''' <summary>
    ''' Shared, so one copy serves every Form3 instance. Each Graph call overwrites G1Sensor to
    ''' G5Sensor from Form4's text boxes. G2Sensor to G5Sensor rename Series(1) of Chart2 to Chart5
    ''' when scope plotting is on for that chart.
    ''' </summary>
    Public Shared G1Sensor As String
    Public Shared G2Sensor As String
    Public Shared G3Sensor As String
    Public Shared G4Sensor As String
    Public Shared G5Sensor As String
    ''' <summary>
    ''' The Y-axis bounds Chart1 uses when autoscale is off. Each Graph call resets them to 100 and
    ''' 0, then recomputes them from the plotted data once enough iterations have passed.
    ''' </summary>
    Public MaxSky As Double
    Public MinSky As Double
    Public MinSkyG As Double
    Public skyCount As Integer
    ''' <summary>
    ''' Set by Graph from Form1.baro with rounding that depends on the unit, then averaged in
    ''' AddNewPoint. This is why Graph must run before AddNewPoint within each update.
    ''' </summary>
    Public graphBaro As Double
    ''' <summary>
    ''' Wind speed as plotted: Form1.wind_speed unchanged when mph is selected, otherwise the km/h
    ''' conversion computed in AddNewPoint.
    ''' </summary>
    Public graphWind As Double

    ''' <summary>
    ''' Graph reads this flag. While it is True, Chart3's wind series is given a hover tooltip.
    ''' </summary>
    Public myMouseDown As Boolean
    Public mPt As Point

    ''' <summary>
    ''' Only prepares the update machinery. The thread is created but not started, so nothing is
    ''' plotted until initializethread or AddData is called. The title is copied from Form4 once, at
    ''' load.
    ''' </summary>
    Public Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Chart_Title.Text = Form4.Chart_Title_Textbox.Text
        ' The compact layout is applied before any data arrives, so the later chart sizing and
        ' axis work happens at the final size.
        ResizeForm()
        ' The thread's entry point is addDataThreadLoop. That method makes one Invoke call and
        ' returns, so the thread performs a single update and then ends.
        addDataRunner = New Thread(New ThreadStart(AddressOf addDataThreadLoop))
        addDataDel = New AddDataDelegate(AddressOf AddData)

    End Sub

    ''' <summary>
    ''' Compacts the layout only on primary screens 800 pixels tall or less; taller screens keep the
    ''' designer sizes. Each chart becomes 115 pixels high, and Chart2 to Chart5 are placed 117
    ''' pixels apart (115 plus a 2-pixel gap) at Y = 228, 345, 462 and 579. Chart1 keeps its
    ''' designer location.
    ''' </summary>
    Public Sub ResizeForm()

        If Screen.PrimaryScreen.Bounds.Height <= 800 Then
            Chart1.Height = 115
            Chart2.Height = 115
            Chart3.Height = 115
            Chart4.Height = 115
            Chart5.Height = 115
            Chart2.Location = New Point(0, 228)
            Chart3.Location = New Point(0, 345)
            Chart4.Location = New Point(0, 462)
            Chart5.Location = New Point(0, 579)
            ' 728 pixels of form height fits the stacked charts: the last chart's top at 579 plus
            ' 115 reaches 694, which leaves room for the form's border and caption.
            Me.Height = 728
            Me.Width = 1010
            ' ResizeRedraw makes later resizes repaint the whole form, and Refresh redraws it
            ' immediately with the new layout.
            Me.ResizeRedraw = True
            Me.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Requires Form3_Load to have run first, because addDataRunner is created there. The thread is
    ''' marked as background so it does not keep the process alive. After it starts,
    ''' addDataThreadLoop is also called on the current thread, so AddData is requested once from
    ''' each thread, and both requests execute on the charts' thread through Invoke.
    ''' </summary>
    Public Sub initializethread()
        addDataRunner.IsBackground = True
        addDataRunner.Start()
        addDataThreadLoop()
    End Sub


    ''' <summary>
    ''' Restyles all five charts from the current settings without adding any points. It reads units
    ''' and time format from Form11 and computes Chart1's Y range from its data. For each of Chart2
    ''' to Chart5 it applies the chart type, Y range, titles, and per-series colour and legend
    ''' visibility from Form4. The series indices match those AddNewPoint writes to: 0 ambient, 1
    ''' scope sensor, 3 humidity, 4 wind, 5 dew, 7 rain, 8 dusk/dawn light, 9 barometer.
    ''' </summary>
    Public Sub Graph()
        Try

            Dim DegreeUnit As String
            Dim UserWantsF As Boolean
            ' Each Form11 choice is read again on every call, so a change of units takes effect at
            ' the next update. Points already plotted keep the values they were added with.
            If Form11.RbtnFahrenheit.Checked = True Then
                UserWantsF = True
            Else
                UserWantsF = False
            End If

            Dim UserWantsmph As Boolean
            Dim UserWindUnit As String
            If Form11.rbtnMph.Checked = True Then
                UserWantsmph = True
            Else
                UserWantsmph = False
            End If
            If UserWantsmph = True Then
                UserWindUnit = "mph"
            Else
                UserWindUnit = "km/h"
            End If

            ' #VALX{...} is a chart keyword that prints the point's X value, a time, in 12-hour or
            ' 24-hour style. In this method it is used only for the Chart3 wind tooltip.
            Dim UserTimeFormat As String
            If Form11.rbtn12.Checked = True Then
                UserTimeFormat = "#VALX{h:mm tt}"
            Else
                UserTimeFormat = "#VALX{HH:mm}"
            End If

            ' inHg keeps 5 decimals, and any other unit rounds to a whole number; for example,
            ' 1013.6 becomes 1014. Math.Round uses banker's rounding by default, so 1012.5 becomes
            ' 1012.
            If Form11.rbtnInHg.Checked = True Then
                graphBaro = Math.Round(Form1.baro, 5)
            Else
                graphBaro = Math.Round(Form1.baro)
            End If



            '******** GRAPH 1 CHART AREA RULES ********************************************************
            MaxSky = 100
            MinSky = 0
            ' The default range of 0 to 100 holds until loopIteration exceeds 3. After that, the
            ' top comes from Series(0) and the bottom from Series(2), the series AddNewPoint fills
            ' with ambient and sky temperatures.
            If Form1.loopIteration > 3 Then
                ' Takes the text form of the highest point, keeps what follows the last '=', and
                ' strips '}'. For example, text ending in 'Y=21.5}' yields 21.5. Val reads only a
                ' leading number, so text without one yields 0.
                Dim MaxString As String = Chart1.Series(0).Points.FindMaxByValue().ToString
                MaxString = MaxString.Substring(MaxString.LastIndexOf("=") + 1)
                MaxString = MaxString.Replace("}", "")
                MaxSky = Val(MaxString)
                Dim MinString As String = Chart1.Series(2).Points.FindMinByValue().ToString
                MinString = MinString.Substring(MinString.LastIndexOf("=") + 1)
                MinString = MinString.Replace("}", "")
                MinSky = Val(MinString)
                ' Lowers the bottom to ambient minus the clear-sky offset so that this threshold
                ' stays in view. For example, ambient 10, offset 25 and a sky minimum of -12 give
                ' MinSky = -15.
                If Form1.Ambient_Temperature - Math.Abs(Form4.CloudClearNumericUpDown.Value) < MinSky Then MinSky = Form1.Ambient_Temperature - Math.Abs(Form4.CloudClearNumericUpDown.Value)
                ' If the bottom ends up above the top, the top is raised to the bottom's value and
                ' the bottom becomes 6 below the old top. For example, a maximum of 10 and a
                ' minimum of 11 become a range of 4 to 11, before the 3-unit margin is added.
                If MinSky > MaxSky Then
                    MaxSky = MinSky
                    MinSky = Val(MaxString) - 6
                End If
            End If

            G1Sensor = Form4.G1SensorTxtBx.Text
            G2Sensor = Form4.G2SensorTxtBx.Text
            G3Sensor = Form4.G3SensorTxtBx.Text
            G4Sensor = Form4.G4SensorTxtBx.Text
            G5Sensor = Form4.G5SensorTxtBx.Text

            ' Setting both ends to NaN returns Chart1's Y range to the control's automatic
            ' scaling. Otherwise a 3-unit margin is added on each side, so -15 to 21.5 becomes -18
            ' to 24.5.
            With Chart1.ChartAreas(0) 'Number represents the chart area to adjust.
                'And adjust the Y and X Axis as you see fit!
                If (Form4.YAxisAutoscale1.Checked = True) Then
                    .AxisY.Minimum = Double.NaN
                    .AxisY.Maximum = Double.NaN
                Else
                    .AxisY.Minimum = MinSky - 3
                    .AxisY.Maximum = MaxSky + 3

                End If
                ' FixedCount keeps a constant number of X-axis intervals as the time span grows,
                ' with the interval unit chosen automatically from the dates.
                .AxisX.IntervalType = DateTimeIntervalType.Auto
                .AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount
            End With

            'Add the titles and legend to the graph and position!
            Chart1.Titles(0).Text = Form4.GraphTitle1.Text
            ' Legend title and chart title share the same Form4 text, so one edit there changes
            ' both.
            Chart1.Legends(0).Title = Form4.GraphTitle1.Text
            Chart1.ChartAreas(0).AxisY.Title = Form4.YAxisTitle1.Text
            ' Asks the chart control to ignore non-critical errors while drawing instead of
            ' raising them.
            Chart1.SuppressExceptions = True
            ' Set here and read by AddNewPoint to place Chart1's cloud bands. Math.Abs makes a
            ' negative setting act the same as the positive one.
            Form1.tempOffset = Math.Abs(Form4.CloudClearNumericUpDown.Value)
            With Chart1.Series(0)
                ' With IsXValueIndexed False, points sit at their real timestamps, so irregular
                ' update times appear as uneven spacing rather than equal steps.
                .IsXValueIndexed = False
                .YValueType = DataVisualization.Charting.ChartValueType.Int32
                .BorderWidth = 2
                .XValueType = ChartValueType.DateTime
                .IsVisibleInLegend = True
                If UserWantsF = True Then
                    DegreeUnit = "F"
                Else
                    DegreeUnit = "C"
                End If
            End With
            With Chart1.Series(8)
                ' A Range series takes two Y values per point and fills the space between them.
                ' AddNewPoint supplies ambient as the top of this band.
                .ChartType = DataVisualization.Charting.SeriesChartType.Range
                .IsXValueIndexed = False
                .YValueType = DataVisualization.Charting.ChartValueType.Int32
                .BorderWidth = 2
                .XValueType = ChartValueType.DateTime
                .IsVisibleInLegend = True
                If UserWantsF = True Then
                    DegreeUnit = "F"
                Else
                    DegreeUnit = "C"
                End If
            End With
            With Chart1.Series(2)
                .IsXValueIndexed = False
                .YValueType = DataVisualization.Charting.ChartValueType.Int32
                .BorderWidth = 2
                .XValueType = ChartValueType.DateTime
                .IsVisibleInLegend = True
                If UserWantsF = True Then
                    DegreeUnit = "F"
                Else
                    DegreeUnit = "C"
                End If
            End With
            ' Series(10) also receives two Y values per point in AddNewPoint and forms the band
            ' below Series(8).
            With Chart1.Series(10)
                .IsXValueIndexed = False
                .YValueType = DataVisualization.Charting.ChartValueType.Int32
                .BorderWidth = 2
                ' Alpha 120 out of 255 keeps this band partly see-through over the series behind
                ' it.
                .Color = Color.FromArgb(120, 150, 140, 150)
                .XValueType = ChartValueType.DateTime
                .IsVisibleInLegend = True
                If UserWantsF = True Then
                    DegreeUnit = "F"
                Else
                    DegreeUnit = "C"
                End If

            End With
            ' These series are kept out of Chart1's legend. Series 1, 6 and 11 are not touched, so
            ' their designer legend settings remain.
            Chart1.Series(3).IsVisibleInLegend = False
            Chart1.Series(4).IsVisibleInLegend = False
            Chart1.Series(5).IsVisibleInLegend = False
            Chart1.Series(7).IsVisibleInLegend = False
            Chart1.Series(9).IsVisibleInLegend = False


            '******** GRAPH 2 CHART AREA RULES ********************************************************
            For i As Integer = 0 To 8
                If Form4.Graph2AreaCkbx.Checked = True Then
                    Chart2.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Area
                Else
                    Chart2.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                End If
            Next
            With Chart2.ChartAreas(0) 'Number represents the chart area to adjust.
                'And adjust the Y and X Axis as you see fit!
                If (Form4.YAxisAutoscale2.Checked = True) Then
                    .AxisY.Minimum = Double.NaN
                    .AxisY.Maximum = Double.NaN
                Else
                    ' Val turns the bound text into a number, and text that does not start with a
                    ' number gives 0.
                    .AxisY.Minimum = Val(Form4.Graph2_Minimum.Text)
                    .AxisY.Maximum = Val(Form4.Graph2_Maximum.Text)
                End If
                .AxisX.IntervalType = DateTimeIntervalType.Auto
                .AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount

            End With

            'Add the titles and legend to the graph and position!
            Chart2.Titles(0).Text = Form4.GraphTitle2.Text
            Chart2.Legends(0).Title = Form4.GraphTitle2.Text
            Chart2.ChartAreas(0).AxisY.Title = Form4.YAxisTitle2.Text
            Chart2.SuppressExceptions = True
            ' Each optional series below follows one pattern. If its Form4 box is checked, it gets
            ' colour, line width and a legend entry. If not, it only leaves the legend: its
            ' existing points stay on screen until trimmed or cleared, and AddNewPoint stops
            ' adding to it.
            If Form4.Graph2_Ambient.Checked = True Then
                With Chart2.Series(0) ' This array number represents which series to adjust ( up to 12 )
                    .IsXValueIndexed = False
                    If Form4.Graph2TransparentCkbx.Checked = True Then
                        ' Alpha 180 out of 255 lets overlapping area fills show through when the
                        ' transparent option is on; otherwise the colour is fully opaque.
                        .Color = Color.FromArgb(180, Color.Blue)
                    Else
                        .Color = Color.Blue
                    End If
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart2.Series(0).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Scope_Graph2.Checked = True Then
                SensorLabel.Text = G2Sensor + ":"
                With Chart2.Series(1) ' This array number represents which series to adjust ( up to 12 )
                    ' Renaming changes the legend text. Series are reached by index throughout
                    ' this file, so the new name does not affect lookups.
                    .Name = G2Sensor
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart2.Series(1).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph2_Humidity.Checked = True Then
                With Chart2.Series(3) ' This array number represents which series to adjust ( up to 12 )
                    .IsXValueIndexed = False
                    If Form4.Graph2TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.ForestGreen)
                    Else
                        .Color = Color.ForestGreen
                    End If
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                End With
            Else
                Chart2.Series(3).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph2_Wind.Checked = True Then
                With Chart2.Series(4) ' This array number represents which series to adjust ( up to 12 )
                    .IsXValueIndexed = False
                    If Form4.Graph2TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.Firebrick)
                    Else
                        .Color = Color.Firebrick
                    End If
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True

                End With
            Else
                Chart2.Series(4).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph2_Dew.Checked = True Then
                With Chart2.Series(5)
                    .IsXValueIndexed = False
                    If Form4.Graph2TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.DarkViolet)
                    Else
                        .Color = Color.DarkViolet
                    End If
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart2.Series(5).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph2_Rain.Checked = True Then
                With Chart2.Series(7) ' This array number represents which series to adjust ( up to 12 )
                    .IsXValueIndexed = False
                    If Form4.Graph2TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.DarkCyan)
                    Else
                        .Color = Color.DarkCyan
                    End If
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                End With
            Else
                Chart2.Series(7).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph2DuskDawn.Checked = True Then
                With Chart2.Series(8)
                    .IsXValueIndexed = False
                    If Form4.Graph2TransparentCkbx.Checked = True Then
                        ' The four-argument FromArgb gives the custom yellow an alpha of 180,
                        ' matching the other transparent fills; the three-argument form is fully
                        ' opaque.
                        .Color = Color.FromArgb(180, 235, 203, 52)
                    Else
                        .Color = Color.FromArgb(235, 203, 52)
                    End If
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart2.Series(8).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.G2ckbxBaro.Checked = True Then
                With Chart2.Series(9)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph2TransparentCkbx.Checked = True Then
                        .Color = Color.RoyalBlue
                    Else
                        .Color = Color.RoyalBlue
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                End With
                ' For hPa, auto-fitted Y-axis labels are capped at font size 8. Nothing here
                ' resets the cap when another pressure unit is chosen later.
                If Form11.rbtnhPa.Checked = True Then
                    Chart2.ChartAreas(0).AxisY.LabelAutoFitMaxFontSize = 8
                End If
            Else
                Chart2.Series(9).IsVisibleInLegend = False
            End If

            '******** GRAPH 3 CHART AREA RULES ********************************************************
            For i As Integer = 0 To 8
                If Form4.Graph3AreaCkbx.Checked = True Then
                    Chart3.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Area
                Else
                    Chart3.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                End If

            Next
            With Chart3.ChartAreas(0)
                ' Same choice as Chart2, between automatic scaling and the manual bounds in
                ' Graph3_Minimum and Graph3_Maximum.
                If Form4.YaxisAutoscale3.Checked = True Then
                    .AxisY.Minimum = Double.NaN
                    .AxisY.Maximum = Double.NaN
                Else
                    .AxisY.Minimum = Val(Form4.Graph3_Minimum.Text)
                    .AxisY.Maximum = Val(Form4.Graph3_Maximum.Text)
                End If
                .AxisX.IntervalType = DateTimeIntervalType.Auto
                .AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount

            End With
            'Add the titles and legend to the graph and position!
            Chart3.Titles(0).Text = Form4.GraphTitle3.Text
            Chart3.Legends(0).Title = Form4.GraphTitle3.Text
            Chart3.ChartAreas(0).AxisY.Title = Form4.YaxisTitle3.Text
            Chart3.SuppressExceptions = True
            If Form4.Graph3_Ambient.Checked = True Then
                With Chart3.Series(0) ' This array number represents which series to adjust ( up to 12 )
                    .IsXValueIndexed = False
                    If Form4.Graph3TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.Blue)
                    Else
                        .Color = Color.Blue
                    End If
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True

                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If

                End With
            Else
                Chart3.Series(0).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Scope_Graph3.Checked = True Then
                ' Overwrites any label text set for Chart2 on this call.
                SensorLabel.Text = G3Sensor + ":"
                With Chart3.Series(1) ' This array number represents which series to adjust ( up to 12 )
                    .Name = G3Sensor
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True

                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If

                End With
            Else
                Chart3.Series(1).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph3_Humidity.Checked = True Then
                With Chart3.Series(3)
                    .IsXValueIndexed = False
                    If Form4.Graph3TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.ForestGreen)
                    Else
                        .Color = Color.ForestGreen
                    End If
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                End With
            Else
                Chart3.Series(3).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph3_Wind.Checked = True Then
                With Chart3.Series(4)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph3TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.Firebrick)
                    Else
                        .Color = Color.Firebrick
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    ' The tooltip is assigned only while myMouseDown is True and is not cleared
                    ' here, so once set it stays. It shows the point's time in the chosen format,
                    ' a carriage return, then the wind value and unit, for example 3:15 PM then 12
                    ' mph.
                    If myMouseDown = True Then
                        .ToolTip = UserTimeFormat + ControlChars.Cr + "#VALY " + UserWindUnit
                    End If

                End With
            Else
                Chart3.Series(4).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph3_Dew.Checked = True Then
                With Chart3.Series(5)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph3TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.DarkViolet)
                    Else
                        .Color = Color.DarkViolet
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart3.Series(5).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph3_Rain.Checked = True Then
                With Chart3.Series(7)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph3TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.DarkCyan)
                    Else
                        .Color = Color.DarkCyan
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart3.Series(7).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph3DuskDawn.Checked = True Then
                With Chart3.Series(8)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph3TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, 235, 203, 52)

                    Else
                        .Color = Color.FromArgb(235, 203, 52)

                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                End With
            Else
                Chart3.Series(8).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.G3ckbxBaro.Checked = True Then
                With Chart3.Series(9)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph3TransparentCkbx.Checked = True Then
                        .Color = Color.RoyalBlue
                    Else
                        .Color = Color.RoyalBlue
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                End With
                ' Same hPa label cap as Chart2, applied to Chart3's Y axis.
                If Form11.rbtnhPa.Checked = True Then
                    Chart3.ChartAreas(0).AxisY.LabelAutoFitMaxFontSize = 8
                End If
            Else
                Chart3.Series(9).IsVisibleInLegend = False
            End If

            '******** GRAPH 4 CHART AREA RULES ********************************************************
            For i As Integer = 0 To 8
                If Form4.Graph4AreaCkbx.Checked = True Then
                    Chart4.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Area
                Else
                    Chart4.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                End If
            Next
            With Chart4.ChartAreas(0)
                If Form4.YaxisAutoscale4.Checked = True Then
                    .AxisY.Minimum = Double.NaN
                    .AxisY.Maximum = Double.NaN
                Else
                    .AxisY.Minimum = Val(Form4.Graph4_Minimum.Text)
                    .AxisY.Maximum = Val(Form4.Graph4_Maximum.Text)
                End If
                .AxisX.IntervalType = DateTimeIntervalType.Auto
                .AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount

            End With
            'Add the titles and legend to the graph and position!
            Chart4.Titles(0).Text = Form4.GraphTitle4.Text
            Chart4.Legends(0).Title = Form4.GraphTitle4.Text
            Chart4.ChartAreas(0).AxisY.Title = Form4.YaxisTitle4.Text
            Chart4.SuppressExceptions = True
            If Form4.Graph4_Ambient.Checked = True Then
                With Chart4.Series(0) ' This array number represents which series to adjust ( up to 12 )
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph4TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.Blue)
                    Else
                        .Color = Color.Blue
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart4.Series(0).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Scope_Graph4.Checked = True Then
                ' Overwrites the label set for Chart2 or Chart3 on this call.
                SensorLabel.Text = G4Sensor + ":"
                With Chart4.Series(1) ' This array number represents which series to adjust ( up to 12 )
                    .Name = G4Sensor
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart4.Series(1).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph4_Humidity.Checked = True Then
                With Chart4.Series(3)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph4TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.ForestGreen)
                    Else
                        .Color = Color.ForestGreen
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart4.Series(3).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph4_Wind.Checked = True Then
                With Chart4.Series(4)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph4TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.Firebrick)
                    Else
                        .Color = Color.Firebrick
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart4.Series(4).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph4_Dew.Checked = True Then
                With Chart4.Series(5)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph4TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.DarkViolet)
                    Else
                        .Color = Color.DarkViolet
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart4.Series(5).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph4_Rain.Checked = True Then
                With Chart4.Series(7)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph4TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.DarkCyan)
                    Else
                        .Color = Color.DarkCyan
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                End With
            Else
                Chart4.Series(7).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph4DuskDawnCheckbox.Checked = True Then
                With Chart4.Series(8)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph4TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, 235, 203, 52)
                    Else
                        .Color = Color.FromArgb(235, 203, 52)
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True

                End With
            Else
                Chart4.Series(8).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.G4ckbxBaro.Checked = True Then
                With Chart4.Series(9)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph4TransparentCkbx.Checked = True Then
                        .Color = Color.RoyalBlue
                    Else
                        .Color = Color.RoyalBlue
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True

                End With
                ' Same hPa label cap, applied to Chart4.
                If Form11.rbtnhPa.Checked = True Then
                    Chart4.ChartAreas(0).AxisY.LabelAutoFitMaxFontSize = 8
                End If
            Else
                Chart4.Series(9).IsVisibleInLegend = False
            End If

            '******** GRAPH 5 CHART AREA RULES ********************************************************
            For i As Integer = 0 To 8
                If Form4.Graph5AreaCkbx.Checked = True Then
                    Chart5.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Area
                Else
                    Chart5.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.FastLine
                End If
            Next
            With Chart5.ChartAreas(0)
                If Form4.YaxisAutoscale5.Checked = True Then
                    .AxisY.Minimum = Double.NaN
                    .AxisY.Maximum = Double.NaN
                Else
                    .AxisY.Minimum = Val(Form4.Graph5_Minimum.Text)
                    .AxisY.Maximum = Val(Form4.Graph5_Maximum.Text)
                End If
                .AxisX.IntervalType = DateTimeIntervalType.Auto
                .AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.FixedCount

            End With
            'Add the titles and legend to the graph and position!
            Chart5.Titles(0).Text = Form4.GraphTitle5.Text
            Chart5.Legends(0).Title = Form4.GraphTitle5.Text
            Chart5.ChartAreas(0).AxisY.Title = Form4.YaxisTitle5.Text
            Chart5.SuppressExceptions = True
            If Form4.Graph5_Ambient.Checked = True Then
                With Chart5.Series(0) ' This array number represents which series to adjust ( up to 12 )
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph5TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.Blue)
                    Else
                        .Color = Color.Blue
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart5.Series(0).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Scope_Graph5.Checked = True Then
                ' Chart5 comes last, so whenever its scope box is checked the label shows G5Sensor
                ' regardless of the other charts.
                SensorLabel.Text = G5Sensor + ":"
                With Chart5.Series(1) ' This array number represents which series to adjust ( up to 12 )
                    .Name = G5Sensor
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart5.Series(1).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph5_Humidity.Checked = True Then
                With Chart5.Series(3)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph5TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.ForestGreen)
                    Else
                        .Color = Color.ForestGreen
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart5.Series(3).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph5_Wind.Checked = True Then
                With Chart5.Series(4)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph5TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.Firebrick)
                    Else
                        .Color = Color.Firebrick
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If
                End With
            Else
                Chart5.Series(4).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph5_Dew.Checked = True Then
                With Chart5.Series(5)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph5TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.DarkViolet)
                    Else
                        .Color = Color.DarkViolet
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                    If UserWantsF = True Then
                        DegreeUnit = "F"
                    Else
                        DegreeUnit = "C"
                    End If

                End With
            Else
                Chart5.Series(5).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph5_Rain.Checked = True Then
                With Chart5.Series(7)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph5TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, Color.DarkCyan)
                    Else
                        .Color = Color.DarkCyan
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                End With
            Else
                Chart5.Series(7).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.Graph5DuskDawn.Checked = True Then
                With Chart5.Series(8)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph5TransparentCkbx.Checked = True Then
                        .Color = Color.FromArgb(180, 235, 203, 52)
                    Else
                        .Color = Color.FromArgb(235, 203, 52)
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True
                End With
            Else
                Chart5.Series(8).IsVisibleInLegend = False
            End If
            '***************************************
            If Form4.G5ckbxBaro.Checked = True Then
                With Chart5.Series(9)
                    .IsXValueIndexed = False
                    .YValueType = DataVisualization.Charting.ChartValueType.Int32
                    If Form4.Graph5TransparentCkbx.Checked = True Then
                        .Color = Color.RoyalBlue
                    Else
                        .Color = Color.RoyalBlue
                    End If
                    .BorderWidth = 2
                    .XValueType = ChartValueType.DateTime
                    .IsVisibleInLegend = True

                End With
                ' Same hPa label cap, applied to Chart5.
                If Form11.rbtnhPa.Checked = True Then
                    Chart5.ChartAreas(0).AxisY.LabelAutoFitMaxFontSize = 8
                End If
            Else
                Chart5.Series(9).IsVisibleInLegend = False
            End If

        Catch ex As Exception
            ' The routine name and message are stored on Form1 before WriteErrorLog runs. Settings
            ' applied before the failure stay in effect, and those after it are skipped for this
            ' call.
            Form1.SubRoutineName = "Graph"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()
        End Try

    End Sub

    ''' <summary>
    ''' Runs AddData once. Invoke blocks until AddData has finished on the thread that created
    ''' Chart1. When the caller is already that thread, AddData runs directly.
    ''' </summary>
    Public Sub addDataThreadLoop()
        Chart1.Invoke(addDataDel) 'AddData
    End Sub

    ''' <summary>
    ''' The order matters. Graph sets graphBaro and Form1.tempOffset, which AddNewPoint reads, and
    ''' it settles each series' styling before new points are drawn.
    ''' </summary>
    Public Sub AddData()
        Graph()
        AddNewPoint()

    End Sub

    ''' <summary>
    ''' Uses one timestamp for every point in an update so that all series line up. Plotted values
    ''' are derived from Form1 readings and appended. Once the time window is full, the oldest point
    ''' of each series is trimmed. Finally the X axes are rescaled and the raw readings are stored
    ''' for the next average.
    ''' </summary>
    Public Sub AddNewPoint()
        Dim timeStamp As DateTime = DateTime.Now
        Dim DataInterval As Double
        Dim Chart1SeriesIndex As Integer
        Dim Chart2SeriesIndex As Integer
        Dim Chart3SeriesIndex As Integer
        Dim Chart4SeriesIndex As Integer
        Dim Chart5SeriesIndex As Integer


        Try

            ' The scope temperature is converted and displayed only when at least one chart plots
            ' it; otherwise graphScope keeps its last value. Fahrenheit is computed as extTemp *
            ' 1.8 + 32, so 20 gives 68.0. Chr(176) is the degree sign.
            If Form4.Scope_Graph2.Checked = True Or Form4.Scope_Graph3.Checked = True Or Form4.Scope_Graph4.Checked = True Or Form4.Scope_Graph5.Checked = True Then
                If Form11.RbtnFahrenheit.Checked = True Then
                    graphScope = Math.Round(Form16.extTemp * 1.8 + 32, 1)
                    ScopeTemp.Text = Math.Round(graphScope, 2) & Chr(176) & " F"
                Else
                    ' Celsius plots the raw value, and only the label text is rounded to 1
                    ' decimal.
                    graphScope = Form16.extTemp
                    ScopeTemp.Text = Math.Round(graphScope, 1) & Chr(176) & " C"
                End If
            End If

            'Take the average of new value + previous value to chart
            If Form1.loopIteration > 2 Then
                ' Averaging starts after iteration 2 because the prev fields start at 0 and are
                ' filled only at the end of each call. For example, ambient 20 with a previous
                ' reading of 18 plots as 19.
                graphAmbient = Math.Round((Form1.Ambient_Temperature + prevAmbient) / 2, 2)
                graphSkytemp = Math.Round((Form1.Sky_Temperature + prevSkytemp) / 2, 2)
                graphHumidity = Math.Round((Form1.humidity + prevHumidity) / 2, 2)
                ' Dew point keeps 3 decimals, one more than the other averaged temperatures.
                graphDew = Math.Round((Form1.dewPoint + prevDew) / 2, 3)
                ' Each rain reading maps through (1000 / reading - 1) * 100 before averaging.
                ' Readings of 800 and 500 map to 25 and 100, so 62.5 is plotted.
                rainGraph = Math.Round(((1000 / (Form1.dampnessReading) - 1) * 100 + (1000 / (prevRainValue) - 1) * 100) / 2, 2)
                ' Both darkness readings are divided by 8 before averaging. Readings of 400 and
                ' 320 give 50 and 40, so 45 is plotted.
                LightValue = Math.Round(((Form1.darknessReading / 8) + prevLightValue / 8) / 2, 2)
                ' graphBaro here is the value Graph just rounded from Form1.baro, averaged with
                ' the previous raw reading and then rounded to 5 decimals.
                graphBaro = Math.Round((graphBaro + prevBaro) / 2, 5)
            Else
                ' Early iterations plot single readings, rounded to 1 decimal for temperatures and
                ' humidity and 2 decimals for dew point.
                graphAmbient = Math.Round(Form1.Ambient_Temperature, 1)
                graphSkytemp = Math.Round(Form1.Sky_Temperature, 1)
                graphHumidity = Math.Round(Form1.humidity, 1)
                graphDew = Math.Round(Form1.dewPoint, 2)
                ' Same rain mapping without averaging, rounded to a whole number, so a reading of
                ' 1000 gives 0.
                rainGraph = Math.Round(((1000 / (Form1.dampnessReading) - 1) * 100))
                LightValue = Math.Round(Form1.darknessReading / 8)
                ' Rounds Graph's value again to 4 decimals; a whole-number hPa value passes
                ' through unchanged.
                graphBaro = Math.Round(graphBaro, 4)
            End If

            ' Clamps both values to 0 to 100. Rain below 1 becomes 0, so a reading of 2000, which
            ' maps to -50, plots as 0. Light reaches 100 at a darkness reading of 800.
            If rainGraph < 1 Then rainGraph = 0
            If rainGraph >= 100 Then rainGraph = 100
            If LightValue <= 0 Then LightValue = 0
            If LightValue >= 100 Then LightValue = 100


            ' ****** CHART 1 ADD POINTS **********************************************
            'Add the data...
            Chart1.Series(0).Points.AddXY(timeStamp, graphAmbient)
            ' Series 0 and 2 hold ambient and sky temperature. Later Graph calls read their
            ' extremes to size Chart1's Y axis.
            Chart1.Series(2).Points.AddXY(timeStamp, graphSkytemp)
            ' Three stacked bands lie below ambient, with T as tempOffset and V as the very-cloudy
            ' offset. Series 8 spans ambient down to ambient - T + V, Series 10 spans from there
            ' to ambient - T, and Series 11 spans from ambient - T to the axis minimum. For
            ' example, ambient 15, T 20 and V 5 give 15 to 0, 0 to -5, and -5 downward.
            Chart1.Series(8).Points.AddXY(timeStamp, graphAmbient, graphAmbient - Form1.tempOffset + CDbl(Form8.VeryCloudyOffsetUpDn.Value))
            Chart1.Series(10).Points.AddXY(timeStamp, graphAmbient - Form1.tempOffset + CDbl(Form8.VeryCloudyOffsetUpDn.Value), graphAmbient - Form1.tempOffset)
            Chart1.Series(11).Points.AddXY(timeStamp, graphAmbient - Form1.tempOffset, Chart1.ChartAreas(0).AxisY.Minimum)

            '****** CHART 2 ADD POINTS **********************************************
            If Form11.rbtnMph.Checked = True Then
                graphWind = Form1.wind_speed
            Else
                graphWind = Math.Round((Form1.wind_speed * 1.609), 1)
            End If
            ' Points go only to series whose Form4 box is checked. These are the same indices
            ' Graph styles, so a disabled series stops growing.
            If Form4.Graph2_Ambient.Checked = True Then
                Chart2.Series(0).Points.AddXY(timeStamp, graphAmbient)
            End If
            ' Gets the graphScope value computed at the top of this call; it is only set when at
            ' least one chart has scope on.
            If Form4.Scope_Graph2.Checked = True Then
                Chart2.Series(1).Points.AddXY(timeStamp, graphScope)
            End If
            If Form4.Graph2_Humidity.Checked = True Then
                Chart2.Series(3).Points.AddXY(timeStamp, graphHumidity)
            End If
            If Form4.Graph2_Wind.Checked = True Then
                Chart2.Series(4).Points.AddXY(timeStamp, graphWind)
            End If
            If Form4.Graph2_Dew.Checked = True Then
                Chart2.Series(5).Points.AddXY(timeStamp, graphDew)
            End If
            If Form4.Graph2_Rain.Checked = True Then
                Chart2.Series(7).Points.AddXY(timeStamp, rainGraph)
            End If
            If Form4.Graph2DuskDawn.Checked = True Then
                Chart2.Series(8).Points.AddXY(timeStamp, LightValue)
            End If
            If Form4.G2ckbxBaro.Checked = True Then
                Chart2.Series(9).Points.AddXY(timeStamp, graphBaro)
            End If

            '****** CHART 3 ADD POINTS **********************************************
            If Form4.Graph3_Ambient.Checked = True Then
                ' Chart3 mirrors Chart2, reading the Graph3 checkboxes.
                Chart3.Series(0).Points.AddXY(timeStamp, graphAmbient)
            End If
            If Form4.Scope_Graph3.Checked = True Then
                Chart3.Series(1).Points.AddXY(timeStamp, graphScope)
            End If
            If Form4.Graph3_Humidity.Checked = True Then
                Chart3.Series(3).Points.AddXY(timeStamp, graphHumidity)
            End If
            If Form4.Graph3_Wind.Checked = True Then
                Chart3.Series(4).Points.AddXY(timeStamp, graphWind)
            End If
            If Form4.Graph3_Dew.Checked = True Then
                Chart3.Series(5).Points.AddXY(timeStamp, graphDew)
            End If
            If Form4.Graph3_Rain.Checked = True Then
                Chart3.Series(7).Points.AddXY(timeStamp, rainGraph)
            End If
            If Form4.Graph3DuskDawn.Checked = True Then
                Chart3.Series(8).Points.AddXY(timeStamp, LightValue)
            End If
            If Form4.G3ckbxBaro.Checked = True Then
                Chart3.Series(9).Points.AddXY(timeStamp, graphBaro)
            End If

            '****** CHART 4 ADD POINTS **********************************************
            If Form4.Graph4_Ambient.Checked = True Then
                ' Chart4 mirrors Chart2, reading the Graph4 checkboxes, including
                ' Graph4DuskDawnCheckbox for light.
                Chart4.Series(0).Points.AddXY(timeStamp, graphAmbient)
            End If
            If Form4.Scope_Graph4.Checked = True Then
                Chart4.Series(1).Points.AddXY(timeStamp, graphScope)
            End If
            If Form4.Graph4_Humidity.Checked = True Then
                Chart4.Series(3).Points.AddXY(timeStamp, graphHumidity)
            End If
            If Form4.Graph4_Wind.Checked = True Then
                Chart4.Series(4).Points.AddXY(timeStamp, graphWind)
            End If
            If Form4.Graph4_Dew.Checked = True Then
                Chart4.Series(5).Points.AddXY(timeStamp, graphDew)
            End If
            If Form4.Graph4_Rain.Checked = True Then
                Chart4.Series(7).Points.AddXY(timeStamp, rainGraph)
            End If
            If Form4.Graph4DuskDawnCheckbox.Checked = True Then
                Chart4.Series(8).Points.AddXY(timeStamp, LightValue)
            End If
            If Form4.G4ckbxBaro.Checked = True Then
                Chart4.Series(9).Points.AddXY(timeStamp, graphBaro)
            End If

            '****** CHART 5 ADD POINTS **********************************************
            If Form4.Graph5_Ambient.Checked = True Then
                ' Chart5 mirrors Chart2, reading the Graph5 checkboxes.
                Chart5.Series(0).Points.AddXY(timeStamp, graphAmbient)
            End If
            If Form4.Scope_Graph5.Checked = True Then
                Chart5.Series(1).Points.AddXY(timeStamp, graphScope)
            End If
            If Form4.Graph5_Humidity.Checked = True Then
                Chart5.Series(3).Points.AddXY(timeStamp, graphHumidity)
            End If
            If Form4.Graph5_Wind.Checked = True Then
                Chart5.Series(4).Points.AddXY(timeStamp, graphWind)
            End If
            If Form4.Graph5_Dew.Checked = True Then
                Chart5.Series(5).Points.AddXY(timeStamp, graphDew)
            End If
            If Form4.Graph5_Rain.Checked = True Then
                Chart5.Series(7).Points.AddXY(timeStamp, rainGraph)
            End If
            If Form4.Graph5DuskDawn.Checked = True Then
                Chart5.Series(8).Points.AddXY(timeStamp, LightValue)
            End If
            If Form4.G5ckbxBaro.Checked = True Then
                Chart5.Series(9).Points.AddXY(timeStamp, graphBaro)
            End If

            'Determine what time labels to display on the graph
            If DateDiff(DateInterval.Minute, Form1.startTime_for_graphs, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) <= 1440 Or Form1.timeLine = 1 Then
                ' Shows time-of-day labels while the run spans at most 1440 minutes (one day) or
                ' the window is one day long. Longer runs switch to month/day/year labels.
                If Form11.rbtn12.Checked = True Then
                    Form1.LabelFormat = "h:mm tt"
                Else
                    Form1.LabelFormat = "HH:mm"
                End If
            Else
                Form1.LabelFormat = "M/dd/yyyy"
            End If

            'Determine when to start removing 1st point on graph
            If Form1.loopIteration > 2 And DateDiff(DateInterval.Day, Form1.startTime_for_graphs, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) >= Form1.timeLine Then

                'Remove first point of the series
                For Chart1SeriesIndex = 0 To 11
                    ' Once the window is full, each call drops one point from the front of every
                    ' series. Because each call adds one point per enabled series, those series
                    ' keep a steady length. The Count check skips empty series, where RemoveAt(0)
                    ' would throw.
                    If Chart1.Series(Chart1SeriesIndex).Points.Count > 0 Then Chart1.Series(Chart1SeriesIndex).Points.RemoveAt(0)
                Next Chart1SeriesIndex
                ' Chart2 to Chart5 hold series 0 to 9, while Chart1 holds 0 to 11.
                For Chart2SeriesIndex = 0 To 9
                    If Chart2.Series(Chart2SeriesIndex).Points.Count > 0 Then Chart2.Series(Chart2SeriesIndex).Points.RemoveAt(0)
                Next Chart2SeriesIndex
                For Chart3SeriesIndex = 0 To 9
                    If Chart3.Series(Chart3SeriesIndex).Points.Count > 0 Then Chart3.Series(Chart3SeriesIndex).Points.RemoveAt(0)
                Next Chart3SeriesIndex
                For Chart4SeriesIndex = 0 To 9
                    If Chart4.Series(Chart4SeriesIndex).Points.Count > 0 Then Chart4.Series(Chart4SeriesIndex).Points.RemoveAt(0)
                Next Chart4SeriesIndex
                For Chart5SeriesIndex = 0 To 9
                    If Chart5.Series(Chart5SeriesIndex).Points.Count > 0 Then Chart5.Series(Chart5SeriesIndex).Points.RemoveAt(0)
                Next Chart5SeriesIndex

                ' The left edge becomes now minus timeLine days, so the X axis slides forward with
                ' each update. Until trimming starts, it keeps whatever Form1 last set.
                Form1.startTime = timeStamp.AddDays(-Form1.timeLine)

            End If

            ' The right edge sits 20 seconds past the newest point, leaving a small gap after the
            ' last sample.
            DataInterval = 20
            'Adjust X Axes scales for all graphs (1 through 5)
            Chart1.ChartAreas(0).AxisX.Minimum = Form1.startTime.ToOADate
            Chart1.ChartAreas(0).AxisX.LabelStyle.Format = Form1.LabelFormat
            Chart1.ChartAreas(0).AxisX.Maximum = timeStamp.AddSeconds(DataInterval).ToOADate
            Chart2.ChartAreas(0).AxisX.Minimum = Form1.startTime.ToOADate
            Chart2.ChartAreas(0).AxisX.LabelStyle.Format = Form1.LabelFormat
            Chart2.ChartAreas(0).AxisX.Maximum = timeStamp.AddSeconds(DataInterval).ToOADate
            Chart3.ChartAreas(0).AxisX.LabelStyle.Format = Form1.LabelFormat
            Chart3.ChartAreas(0).AxisX.Minimum = Form1.startTime.ToOADate
            Chart3.ChartAreas(0).AxisX.Maximum = timeStamp.AddSeconds(DataInterval).ToOADate
            Chart4.ChartAreas(0).AxisX.Minimum = Form1.startTime.ToOADate
            Chart4.ChartAreas(0).AxisX.LabelStyle.Format = Form1.LabelFormat
            Chart4.ChartAreas(0).AxisX.Maximum = timeStamp.AddSeconds(DataInterval).ToOADate
            Chart5.ChartAreas(0).AxisX.Minimum = Form1.startTime.ToOADate
            Chart5.ChartAreas(0).AxisX.LabelStyle.Format = Form1.LabelFormat
            Chart5.ChartAreas(0).AxisX.Maximum = timeStamp.AddSeconds(DataInterval).ToOADate


            'Rescale X axis for all graphs
            Chart1.ChartAreas(0).RecalculateAxesScale()
            ' Recalculating applies the new bounds and label formats immediately. Invalidate then
            ' schedules a repaint of each chart.
            Chart2.ChartAreas(0).RecalculateAxesScale()
            Chart3.ChartAreas(0).RecalculateAxesScale()
            Chart4.ChartAreas(0).RecalculateAxesScale()
            Chart5.ChartAreas(0).RecalculateAxesScale()
            Chart1.Invalidate()
            Chart2.Invalidate()
            Chart3.Invalidate()
            Chart4.Invalidate()
            Chart5.Invalidate()


            ' Raw readings are stored only after every point is added. If the call fails earlier,
            ' the older values stay in place for the next average.
            prevRainValue = Form1.dampnessReading
            prevLightValue = Form1.darknessReading
            prevAmbient = Form1.Ambient_Temperature
            prevSkytemp = Form1.Sky_Temperature
            prevHumidity = Form1.humidity
            prevDew = Form1.dewPoint
            ' Stores raw Form1.baro, not graphBaro, so the next average starts from the unrounded
            ' reading.
            prevBaro = Form1.baro

        Catch ex As Exception
            ' Logged under its own routine name. Points already added in this call remain, and the
            ' axis updates are skipped until the next call.
            Form1.SubRoutineName = "Add New Point"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()
        End Try

    End Sub

    ''' <summary>
    ''' Empties series 0 to 11 of Chart1. Axis bounds, styling and Form1's timing fields are left as
    ''' they are, so the next AddNewPoint starts new series inside the current window.
    ''' </summary>
    Public Sub Clear_Chart1()
        For i = 0 To 11
            Chart1.Series(i).Points.Clear()
        Next
    End Sub

    ''' <summary>
    ''' Empties series 0 to 9, the same range AddNewPoint trims on Chart2.
    ''' </summary>
    Public Sub Clear_Chart2()
        For i = 0 To 9
            Chart2.Series(i).Points.Clear()
        Next
    End Sub

    ''' <summary>
    ''' Empties series 0 to 9 of Chart3, leaving its styling and axes unchanged.
    ''' </summary>
    Public Sub Clear_Chart3()
        For i = 0 To 9
            Chart3.Series(i).Points.Clear()
        Next
    End Sub
    ''' <summary>
    ''' Empties series 0 to 9 of Chart4, leaving its styling and axes unchanged.
    ''' </summary>
    Public Sub Clear_Chart4()
        For i = 0 To 9
            Chart4.Series(i).Points.Clear()
        Next
    End Sub
    ''' <summary>
    ''' Empties series 0 to 9 of Chart5, leaving its styling and axes unchanged.
    ''' </summary>
    Public Sub Clear_Chart5()
        For i = 0 To 9
            Chart5.Series(i).Points.Clear()
        Next
    End Sub

End Class
