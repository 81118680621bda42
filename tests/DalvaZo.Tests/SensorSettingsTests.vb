Imports System.IO

''' <summary>Reading passes from a remote data file (Settings > Program Settings > Remote),
''' with the units and thresholds the settings start with.</summary>
Friend Module RemotePass
    ''' <summary>File lines after the header: ambient, sky, dampness, darkness, humidity, wind,
    ''' power, firmware, external sensor, barometer (inHg).</summary>
    Public ReadOnly Base As Double() = {4, -11, 1000, 100, 50, 575, 1, 1.9, 0, 29.92}

    Public Function Find(Of T As Control)(name As String) As T
        Return CType(Ui.Forms.Form8.Controls.Find(name, True).Concat(Ui.Forms.Form1.Controls.Find(name, True)) _
            .Concat(Ui.Forms.Form3.Controls.Find(name, True)).First(), T)
    End Function

    ''' <summary>Celsius (clicked, as a person would), mph, inHg, 12 h; default limits; no wind
    ''' zero left from an earlier test.</summary>
    Public Sub Defaults()
        Dim main = Ui.MainForm()
        Ui.Run(Sub()
                   main.autoZeroAdjust = 0 : main.windCalSet = False
                   With Ui.Forms
                       .Form11.RbtnCelsius.PerformClick()
                       .Form11.rbtnMph.Checked = True
                       .Form11.rbtnInHg.Checked = True
                       .Form11.rbtn12.Checked = True
                       Station.Limits()
                   End With
               End Sub)
    End Sub

    ''' <summary>Writes the remote file with these readings and runs Get_Data the given times.</summary>
    Public Sub Run(readings As Double(), Optional passes As Integer = 4)
        Station.Write(String.Join(" ", {"Data-" & readings(7)}.Concat(readings.Select(Function(v) v.ToString(Globalization.CultureInfo.InvariantCulture)))))
        Ui.Run(Sub()
                   Ui.Forms.Form1.RemoteLogFilePath = Station.RemoteFile
                   Ui.Forms.Form4.RemoteRadioButton.Checked = True
                   For i = 1 To passes
                       Ui.Forms.Form1.Get_Data()
                   Next
                   Ui.Forms.Form1.Timer_Main.Enabled = False
               End Sub)
    End Sub

    Public Function [With](index As Integer, value As Double) As Double()
        Dim r = CType(Base.Clone(), Double())
        r(index) = value
        Return r
    End Function
End Module

Public Class SensorSettingsTests
    ' Each Form8 value, set in the window opened from Settings > Calibrate Sensors, changes the
    ' rating of the next passes; the value goes to My.Settings and Done hides the window.
    <Theory>
    <InlineData("TempCalNumUpDn", "TempCal", -2, "lblAmbient", "Warm", "Cold")>
    <InlineData("skyTempUpDown", "_SkyTempCal", 5, "CloudyLabel", "Light Clouds", "Very Cloudy")>
    <InlineData("VeryCloudyOffsetUpDn", "VCOffset", 1, "CloudyLabel", "Light Clouds", "Very Cloudy")>
    <InlineData("HumidityCalUpDn", "HumidityCal", 40, "lblHumidity", "Dry", "Very Humid")>
    <InlineData("DryNumericUpDown", "DryNumericValue", 1010, "RainLabel", "Dry", "Damp")>
    <InlineData("NumUpDnDark", "DarknessValue", 50, "DayLabel", "Dark", "Dim")>
    <InlineData("WindSpeedCalNumericUpDown", "windCalVal", 50, "lblWindy", "Calm", "Windy")>
    <InlineData("NumUpDnBaroCal", "barocal", 0.5, "lblMerc", "29.92"" Hg", "30.42"" Hg")>
    Public Sub SettingChangesTheRatingItFeeds(control As String, setting As String, value As Decimal, label As String, before As String, after As String)
        RemotePass.Defaults()
        RemotePass.Run(RemotePass.Base)
        Assert.Equal(before, Ui.Run(Function() RemotePass.Find(Of Label)(label).Text))
        Ui.Run(Sub()
                   Ui.Forms.Form1.ToolStripMenuItem2.PerformClick()
                   RemotePass.Find(Of NumericUpDown)(control).Value = value
                   Ui.Forms.Form8.btnSave.PerformClick()
                   Assert.False(Ui.Forms.Form8.Visible)
                   Assert.Equal(value, CDec(DalvaZo.My.Settings(setting)))
               End Sub)
        RemotePass.Run(RemotePass.Base)
        Assert.Equal(after, Ui.Run(Function() RemotePass.Find(Of Label)(label).Text))
        RemotePass.Defaults()
    End Sub

    ' Solar compensation: at 10 % and half the count (180 of 360) ambient and sky drop by half the
    ' offset, 1.0 for 20 C, in either unit (the readings are still Celsius here) and either clock
    ' (a stored midnight sunset is the unset one, 18:30 is taken).
    <Theory>
    <InlineData(True, False)>
    <InlineData(False, True)>
    Public Sub SolarCompensationTakesHalfTheOffsetAtHalfTheCount(twentyFourHour As Boolean, fahrenheit As Boolean)
        RemotePass.Defaults()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Form1
                   With Ui.Forms.Form11
                       .rbtn24.Checked = twentyFourHour : .rbtn12.Checked = Not twentyFourHour
                       .RbtnFahrenheit.Checked = fahrenheit : .RbtnCelsius.Checked = Not fahrenheit
                   End With
                   DalvaZo.My.Settings.sunrise_ = New Date(2000, 1, 1) : DalvaZo.My.Settings.sunset_ = New Date(2000, 1, 1)
                   Ui.Forms.Form8.NumUpDnSol.Value = 10
                   main.CloudClear = 0 : main.adjustedAmbient = 100 : main.darknessReading = 400 : main.ambientAdjustCounter = 180
                   main.Ambient_Temperature = 20 : main.Sky_Temperature = -10
                   main.AdjustAmbient()
                   Ui.Forms.Form8.NumUpDnSol.Value = 0
                   Assert.Equal({19.0, -11.0}, {Math.Round(main.Ambient_Temperature, 6), Math.Round(main.Sky_Temperature, 6)})
               End Sub)
        RemotePass.Defaults()
    End Sub

    ' Calibrate takes the present wind reading as zero wind and saves it as autoZero.
    <Fact>
    Public Sub CalibrateZeroesTheWindAndSavesIt()
        RemotePass.Defaults()
        RemotePass.Run(RemotePass.With(5, 595), 1)
        Assert.Equal("Windy", Ui.Run(Function() Ui.Forms.Form1.lblWindy.Text))
        Ui.Run(Sub()
                   Ui.Forms.Form1.ToolStripMenuItem2.PerformClick()
                   Ui.Forms.Form8.btnCalibrate.PerformClick()
                   Ui.Forms.Form8.btnSave.PerformClick()
               End Sub)
        RemotePass.Run(RemotePass.With(5, 595), 1)
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Form1
                   Assert.Equal("Calm", main.lblWindy.Text)
                   Assert.NotEqual(0, main.autoZeroAdjust)
                   Assert.Equal(main.autoZeroAdjust, DalvaZo.My.Settings.autoZero)
                   main.autoZeroAdjust = 0
                   DalvaZo.My.Settings.autoZero = 0
               End Sub)
    End Sub
End Class
