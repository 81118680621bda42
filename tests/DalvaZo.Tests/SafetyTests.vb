''' <summary>
''' Checks how one remote pass turns readings into Form1's seven ratings and Form3's Safe/Unsafe
''' verdict. Each case starts from Station.Ready's default thresholds, ticks the unsafe checks named
''' by the letters in ticks, and sets the wind limit. It then writes and reads the file once and
''' collects the labels in a fixed order. Timers are stopped before comparing, so a failing case
''' leaves none running.
''' </summary>
Public Class SafetyTests
    ''' <summary>
    ''' One remote pass per case; ticks names the unsafe checks ticked on Customize (Humidity,
    ''' Temperature, Dew point, Light, Wind). The result lists Form1's seven ratings, then Form3's
    ''' Safe/Unsafe and its cause.
    ''' </summary>
    <Theory>
    <InlineData("Data 15.2 -10.5 995 120 55 500 1", "WL", 20, "Clear|Calm|Dry|Dry|Warm|Dry|Dark|Safe|")>
    <InlineData("Data 15.2 0 995 120 55 500 1", "WL", 20, "Light Clouds|Calm|Dry|Dry|Warm|Dry|Dark|Safe|")>
    <InlineData("Data 15.2 10 995 120 55 500 1", "WL", 20, "Very Cloudy|Calm|Dry|Dry|Warm|Dry|Dark|Unsafe|Cloudy")>
    <InlineData("Data 15.2 -10.5 995 120 55 600 1", "WL", 50, "Clear|Windy|Dry|Dry|Warm|Dry|Dark|Safe|")>
    <InlineData("Data 15.2 -10.5 995 120 55 600 1", "WL", 20, "Clear|Very Windy|Dry|Dry|Warm|Dry|Dark|Unsafe|Windy")>
    <InlineData("Data 15.2 -10.5 980 120 55 500 1", "WL", 20, "Clear|Calm|Damp|Dry|Warm|Dry|Dark|Safe|")>
    <InlineData("Data 15.2 -10.5 900 120 55 500 1", "WL", 20, "Clear|Calm|Rain|Dry|Warm|Dry|Dark|Unsafe|Moisture")>
    <InlineData("Data 15.2 -10.5 995 120 95 500 1", "WL", 20, "Clear|Calm|Dry|Very Humid|Warm|Dew|Dark|Safe|")>
    <InlineData("Data 15.2 -10.5 995 120 95 500 1", "HWL", 20, "Clear|Calm|Dry|Very Humid|Warm|Dew|Dark|Unsafe|Humidity")>
    <InlineData("Data 1 -30 995 120 55 500 1", "TWL", 20, "Clear|Calm|Dry|Dry|Cold|Dry|Dark|Safe|")>
    <InlineData("Data -2 -30 995 120 55 500 1", "TWL", 20, "Clear|Calm|Dry|Dry|Very Cold|Dry|Dark|Unsafe|Temperature")>
    <InlineData("Data 14.6 -10.5 995 120 100 500 1", "DWL", 20, "Clear|Calm|Dry|Very Humid|Warm|Dew|Dark|Unsafe|Dew")>
    <InlineData("Data 15.2 -10.5 995 300 55 500 1", "WL", 20, "Clear|Calm|Dry|Dry|Warm|Dry|Dim|Safe|")>
    <InlineData("Data 15.2 -10.5 995 600 55 500 1", "WL", 20, "Clear|Calm|Dry|Dry|Warm|Dry|Daylight|Unsafe|Daylight")>
    <InlineData("Data 15.2 -10.5 995 600 55 500 1", "W", 20, "Clear|Calm|Dry|Dry|Warm|Dry|Daylight|Safe|")>
    Public Sub RatingsAndSafeFollowLimitsAndThresholds(values As String, ticks As String, windLimit As Integer, expected As String)
        Dim f = Station.Ready()
        Ui.Run(Sub()
                   With Ui.Forms.Form4
                       ' Each letter ticks one check, and a missing letter clears it: with "WL" a
                       ' 95 % humidity rates Very Humid and Dew yet Form3 stays Safe, while "HWL"
                       ' makes the same reading Unsafe for Humidity.
                       .ckbxHumidity.Checked = ticks.Contains("H") : .ckbxTemperature.Checked = ticks.Contains("T")
                       .ckbxDewPoint.Checked = ticks.Contains("D") : .ckbxLightDark.Checked = ticks.Contains("L")
                       .ckbxWind.Checked = ticks.Contains("W") : .WindLimitNumericUpDown.Value = windLimit
                   End With
               End Sub)
        ' The cases give seven fields, up to power. Firmware, external sensor and barometer are
        ' appended so the file is full length, since a file cut short after the power line fails
        ' the pass.
        Station.Pass(f, values & " 1.9 0 29.92")
        ' The join order matches the expected strings: cloud, wind, rain, humidity, ambient, dew
        ' and day, then Form3's verdict and its cause, which is empty when Safe.
        Dim result = Ui.Run(Function() String.Join("|", f.CloudyLabel.Text, f.lblWindy.Text, f.RainLabel.Text, f.lblHumidity.Text,
                                                   f.lblAmbient.Text, f.lblDew.Text, f.DayLabel.Text, Ui.Forms.Form3.GraphSafeLabel.Text, Ui.Forms.Form3.lblAlertCause.Text))
        Station.Done(f)
        Assert.Equal(expected, result)
    End Sub
End Class
