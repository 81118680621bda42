Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

' The graph window jobs: Form3's charts filled each pass, Customize's graph options, reset graphs,
' the saved graph image and showing/hiding the graph window.
Public Class GraphTests
    ''' <summary>
    ''' Graph images and the remote data file are placed in the user's Documents folder. Each test
    ''' deletes its image first, so a file from an earlier run cannot satisfy the checks.
    ''' </summary>
    Private Shared ReadOnly Docs As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

    <Fact>
    Public Sub PassesFromTheRemoteFileGraphTickedSeriesAndSaveTheImage()
        Dim main = Ui.MainForm()
        Dim image = Path.Combine(Docs, "passgraph.png")
        File.Delete(image)
        Ui.Run(Sub()
                   Dim f3 = Ui.Forms.Form3, f4 = Ui.Forms.Form4
                   Prepare(main)
                   f4.Graph2_Wind.Checked = False
                   f4.CheckBox_Savejpeg.Checked = True
                   DalvaZo.Form1.Jpeg_Filename = image
                   UseRemoteFile(main)
                   main.Get_Data()
                   main.Get_Data()
                   ' Timer_Main is stopped so that only the passes the test runs add points.
                   ' Savejpeg is then unticked so that later passes do not rewrite the image.
                   main.Timer_Main.Enabled = False
                   f4.CheckBox_Savejpeg.Checked = False
                   Dim ambient = f3.Chart2.Series(0).Points
                   Assert.NotEmpty(ambient)
                   ' Both passes read the same file, so the second pass averages two equal
                   ' readings, and its point still equals Ambient_Temperature.
                   Assert.Equal(main.Ambient_Temperature, ambient(ambient.Count - 1).YValues(0))
                   ' Series(4) gets no points because its Customize box, Graph2_Wind, was unticked
                   ' above.
                   Assert.Empty(f3.Chart2.Series(4).Points)
                   Using saved = Drawing.Image.FromFile(image)
                       ' The saved image matches Form3's size, so it captures the whole graph
                       ' window, not a single chart.
                       Assert.Equal(f3.Size, saved.Size)
                   End Using
                   main.CkbxShowGraph.Checked = False
                   Assert.False(f3.Visible)
                   main.CkbxShowGraph.Checked = True
                   Assert.True(f3.Visible)
               End Sub)
    End Sub

    ' AddData is what each pass runs (GraphInitialize > addDataThreadLoop): Graph, then AddNewPoint.
    <Theory>
    <InlineData(5, 20.0, 10.0, 1000.0, 500.0, 15.0, 50.0)>   ' mean of this and the previous reading
    <InlineData(5, 21.25, 21.25, 250.0, 250.0, 21.25, 100.0)> ' rain over 100 % is held at 100
    <InlineData(2, 20.26, 0.0, 2000.0, 500.0, 20.3, 0.0)>    ' first passes: no mean; rain under 1 % is 0
    Public Sub PassAddsAveragedPointsToTickedSeriesOnly(loops As Integer, ambient As Double, prevAmbient As Double,
                                                        damp As Double, prevDamp As Double, graphAmbient As Double, rain As Double)
        Dim main = Ui.MainForm()
        Ui.Run(Sub()
                   Dim f3 = Ui.Forms.Form3, f4 = Ui.Forms.Form4
                   Prepare(main)
                   f4.Graph2_Rain.Checked = True
                   f4.Graph2_Humidity.Checked = False
                   ' loopIteration decides whether the point is averaged. At 5 it is the mean with
                   ' the previous pass ((20 + 10) / 2 = 15). At 2 the reading is used alone,
                   ' rounded to one place (20.26 gives 20.3).
                   main.loopIteration = loops
                   main.Ambient_Temperature = ambient
                   f3.prevAmbient = prevAmbient
                   main.dampnessReading = damp
                   f3.prevRainValue = prevDamp
                   f3.AddData()
                   Assert.Equal(graphAmbient, f3.Chart2.Series(0).Points.Single().YValues(0))
                   ' Series(7) is the rain series ticked above. Series(3) stays empty because
                   ' humidity was unticked.
                   Assert.Equal(rain, f3.Chart2.Series(7).Points.Single().YValues(0))
                   Assert.Empty(f3.Chart2.Series(3).Points)
                   ' AddData keeps the current ambient reading as prevAmbient for the next pass's
                   ' mean.
                   Assert.Equal(ambient, f3.prevAmbient)
               End Sub)
    End Sub

    <Fact>
    Public Sub PointsOlderThanTheTimeLineDropOffAndTheXAxisSpansIt()
        Dim main = Ui.MainForm()
        Ui.Run(Sub()
                   Dim f3 = Ui.Forms.Form3
                   Prepare(main)
                   ' A point four days old. With timeLine set to 3 by Prepare, AddData drops it,
                   ' so only the new point remains. The X axis then runs from three days ago to 20
                   ' seconds ahead.
                   f3.Chart2.Series(0).Points.AddXY(Now.AddDays(-4), 1.0)
                   main.startTime_for_graphs = Now.AddDays(-4)
                   main.loopIteration = 5
                   f3.AddData()
                   ' startTime_for_graphs goes back to Now once AddData has run, so the four-day
                   ' start does not reach later tests.
                   main.startTime_for_graphs = Now
                   Assert.True(f3.Chart2.Series(0).Points.Single().XValue > Now.AddMinutes(-1).ToOADate())
                   Assert.Equal(Now.AddDays(-3).ToOADate(), f3.Chart2.ChartAreas(0).AxisX.Minimum, 2)
                   Assert.Equal(Now.AddSeconds(20).ToOADate(), f3.Chart2.ChartAreas(0).AxisX.Maximum, 3)
                   Assert.Equal("M/dd/yyyy", DalvaZo.Form1.LabelFormat)
               End Sub)
    End Sub

    ' Chart1 (Max Scale): from the ambient peak down to the lowest sky reading, or to ambient minus
    ' the clear offset when lower, padded by 3.
    <Theory>
    <InlineData(5, False, 12.0, -20.0, 10.0, -17, -23.0, 15.0)>
    <InlineData(5, False, 12.0, -20.0, 0.0, -25, -28.0, 15.0)>
    <InlineData(5, False, 5.0, 8.0, 30.0, -17, -4.0, 11.0)>   ' floor above the peak: rebuilt from the peak
    <InlineData(3, False, 12.0, -20.0, 10.0, -17, -3.0, 103.0)> ' until the fourth pass: 0 to 100
    <InlineData(5, True, 12.0, -20.0, 10.0, -17, Double.NaN, Double.NaN)>
    Public Sub Chart1YAxisFollowsTheSkyUnlessAutoscaled(loops As Integer, autoscale As Boolean, peak As Double, floor As Double,
                                                       ambient As Double, clear As Integer, min As Double, max As Double)
        Dim main = Ui.MainForm()
        Ui.Run(Sub()
                   Dim f3 = Ui.Forms.Form3, f4 = Ui.Forms.Form4
                   f3.Clear_Chart1()
                   ' The axis is preset to 1..2 so that each row shows what Graph wrote. With
                   ' Autoscale ticked both bounds become NaN, which the chart control treats as
                   ' automatic.
                   f3.Chart1.ChartAreas(0).AxisY.Minimum = 1
                   f3.Chart1.ChartAreas(0).AxisY.Maximum = 2
                   f3.Chart1.Series(0).Points.AddXY(Now, peak)
                   f3.Chart1.Series(2).Points.AddXY(Now, floor)
                   If autoscale Then f4.YAxisAutoscale1.Checked = True Else f4.MinMaxButton1.Checked = True
                   main.loopIteration = loops
                   main.Ambient_Temperature = ambient
                   ' First row: 10 + (-17) = -7 is above the sky's -20, so the floor is -20 - 3 =
                   ' -23 and the peak gives 12 + 3 = 15. Second row: 0 + (-25) = -25 is lower,
                   ' giving -28. Before the fourth pass the fixed 0..100 range is padded to
                   ' -3..103.
                   f4.CloudClearNumericUpDown.Value = clear
                   f3.Graph()
                   Assert.Equal(min, f3.Chart1.ChartAreas(0).AxisY.Minimum)
                   Assert.Equal(max, f3.Chart1.ChartAreas(0).AxisY.Maximum)
               End Sub)
    End Sub

    <Fact>
    Public Sub CustomizeDoneAppliesGraphOptionsTitleColourAndTopMost()
        Dim main = Ui.MainForm()
        Dim f3 = Ui.Run(Function() Ui.Forms.Form3), f4 = Ui.Run(Function() Ui.Forms.Form4)
        Ui.Run(Sub()
                   Prepare(main)
                   UseRemoteFile(main)
                   main.CustomizeToolStripMenuItem.PerformClick()
                   f4.Chart_Title_Textbox.Text = "North dome"
                   f4.GraphTitle3.Text = "Gusts"
                   f4.MinMaxButton3.Checked = True
                   f4.Graph3_Minimum.Text = "5"
                   f4.Graph3_Maximum.Text = "40"
                   f4.Graph3AreaCkbx.Checked = False
                   f4.Checkbox_ChartTopMost.Checked = True
                   f4.ColorDialog1.Color = Color.Red
               End Sub)
        ' btnColor opens ColorDialog1. Answering OK keeps the preset Red as the chosen colour.
        Assert.NotEmpty(Ui.Answer(Sub() f4.btnColor.PerformClick(), "OK"))
        Ui.Run(Sub()
                   ' Closing Customize applies the options to Form3 and saves the colour in
                   ' My.Settings.tColor. Timer_Main is stopped so that no timed pass runs during
                   ' the checks.
                   f4.Settings_Close_Button.PerformClick()
                   main.Timer_Main.Enabled = False
                   Assert.Equal("North dome", f3.Chart_Title.Text)
                   Assert.Equal(Color.Red.ToArgb(), f3.Chart_Title.ForeColor.ToArgb())
                   Assert.Equal(Color.Red.ToArgb(), DalvaZo.My.Settings.tColor.ToArgb())
                   Assert.Equal("Gusts", f3.Chart3.Titles(0).Text)
                   Assert.Equal(5.0, f3.Chart3.ChartAreas(0).AxisY.Minimum)
                   Assert.Equal(40.0, f3.Chart3.ChartAreas(0).AxisY.Maximum)
                   ' Unticking Graph3AreaCkbx makes Chart3's series 4 a FastLine instead of an
                   ' area chart.
                   Assert.Equal(SeriesChartType.FastLine, f3.Chart3.Series(4).ChartType)
                   Assert.True(f3.TopMost)
                   ' TopMost is reset on both forms so that the graph window does not stay on top
                   ' for later tests.
                   f4.Checkbox_ChartTopMost.Checked = False
                   f3.TopMost = False
               End Sub)
    End Sub

    <Theory>
    <InlineData("Cancel", False)>
    <InlineData("OK", True)>
    Public Sub ResetGraphsMenuAsksThenClearsAllFiveCharts(answer As String, cleared As Boolean)
        Dim main = Ui.MainForm()
        Dim f3 = Ui.Run(Function() Ui.Forms.Form3)
        Dim charts = {f3.Chart1, f3.Chart2, f3.Chart3, f3.Chart4, f3.Chart5}
        Ui.Run(Sub()
                   For Each c In charts
                       ' One point goes into the last series of each chart. Cancel must leave
                       ' every chart holding it, and OK must empty every series of all five
                       ' charts.
                       c.Series(c.Series.Count - 1).Points.AddXY(Now, 1.0)
                   Next
               End Sub)
        Assert.NotEmpty(Ui.Answer(Sub() main.ToolStripResetGraph.PerformClick(), answer))
        Ui.Run(Sub()
                   For Each c In charts
                       Assert.Equal(cleared, c.Series.All(Function(s) s.Points.Count = 0))
                   Next
               End Sub)
    End Sub

    ' The PNG case is the first test's; a .jpg name gives a JPEG.
    <Fact>
    Public Sub SavedGraphImageIsJpegByItsExtension()
        Dim main = Ui.MainForm()
        Dim image = Path.Combine(Docs, "saved.jpg")
        File.Delete(image)
        Ui.Run(Sub()
                   DalvaZo.Form1.Jpeg_Filename = image
                   main.Copy_Chart_To_Bitmap()
               End Sub)
        ' A JPEG file starts with the byte 0xFF of its start-of-image marker. This shows that
        ' Copy_Chart_To_Bitmap chose the format from the .jpg extension.
        Assert.Equal(&HFF, CInt(File.ReadAllBytes(image)(0)))
    End Sub

    ' Cancel on the graph image's save dialog (Customize) starts the passes again, as OK does.
    <Fact>
    Public Sub CancelledImageDialogRestartsThePasses()
        Dim main = Ui.MainForm()
        Assert.NotEmpty(Ui.Answer(Sub()
                                      main.CustomizeToolStripMenuItem.PerformClick()
                                      Ui.Forms.Form4.Button_Save_Jpeg_Dialog.PerformClick()
                                  End Sub, "Cancel"))
        ' The passes restart even on Cancel. The timer is stopped and Customize hidden again so
        ' that nothing carries into other tests.
        Assert.True(Ui.Run(Function() main.Timer_Main.Enabled))
        Ui.Run(Sub()
                   main.Timer_Main.Enabled = False
                   Ui.Forms.Form4.Visible = False
               End Sub)
    End Sub

    ''' <summary>Empties Chart2 and ticks its ambient series, puts a point in Chart1's ambient and sky
    ''' series (Graph reads their range), and starts the time line now. Solar compensation is off,
    ''' so that daylight readings are not corrected by the hour and earlier passes.</summary>
    Private Shared Sub Prepare(main As DalvaZo.Form1)
        Dim f3 = Ui.Forms.Form3
        Ui.Forms.Form8.NumUpDnSol.Value = 0
        f3.Clear_Chart2()
        Ui.Forms.Form4.Graph2_Ambient.Checked = True
        f3.Chart1.Series(0).Points.AddXY(Now, 10.0)
        f3.Chart1.Series(2).Points.AddXY(Now, -10.0)
        main.startTime_for_graphs = Now
        ' timeLine is Shared; 3 gives the three-day span that the time-line test checks.
        DalvaZo.Form1.timeLine = 3
    End Sub

    ''' <summary>Writes a remote data file and picks Remote on Customize, which reads it once.</summary>
    Private Shared Sub UseRemoteFile(main As DalvaZo.Form1)
        Dim remote = Path.Combine(Docs, "graphremote.txt")
        ' One value per line, starting with "Data", which a read needs in order to count as
        ' successful. The empty last element ends the file with a line feed.
        File.WriteAllText(remote, String.Join(vbLf, "Data", "14.5", "-12", "900", "400", "60", "3", "1", "1.95", "0", "1013", ""))
        main.RemoteLogFilePath = remote
        Ui.Forms.Form4.CreateWxCheckBox.Checked = False
        Ui.Forms.Form4.RemoteRadioButton.Checked = True
    End Sub
End Class
