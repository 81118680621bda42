' Works out the weather-safety state, the pressure trend arrow and the readout bars and labels for
' the station, and saves a picture of the chart form. Main drives one display pass: colorChange
' runs LabelScaleChange, which converts units, fills labels and calls PopulateBars. Main then
' writes the data files, optionally takes a snapshot through Copy_Chart_To_Bitmap and
' SaveChartToHD, and arms the upload timer. The barometer timer fills a four-slot pressure history
' that CheckBaro compares against, while CheckSafe turns Form4's thresholds and the condition
' codes into the alert label, the shared safe flags and a cause text. All methods share class
' fields and reach other forms through their default instances.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub TimerHourlyBaroCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerHourlyBaroCheck.Tick

        ' baroTimerCount only grows and gates CheckBaro, while baroHourCounter cycles 1 to 4 and
        ' picks which history slot receives the current reading.
        baroTimerCount += 1
        baroHourCounter += 1

        'baro timer counter would start at one
        If baroHourCounter = 1 Then
            baroHourZero = baro
        End If
        If baroHourCounter = 2 Then
            baroHourOne = baro
        End If
        If baroHourCounter = 3 Then
            baroHourTwo = baro
        End If

        ' The fourth slot resets the cycle, so the next tick writes baroHourZero again.
        If baroHourCounter = 4 Then
            baroHourThree = baro
            baroHourCounter = 0
        End If

        ' From the third tick on, every tick compares pressure, but only after this tick's slot
        ' has been written.
        If baroTimerCount >= 3 Then
            baroTimerStarted = True
            CheckBaro()
        End If

    End Sub

    Public Sub CheckBaro()
        ' This counter cycles 1 to 4 like baroHourCounter but starts two ticks later, so each
        ' comparison uses the slot written three ticks earlier. For example, tick 5 writes
        ' baroHourZero and compares with baroHourOne from tick 2. The pairing holds only while
        ' this runs once per tick from the third tick on.
        baroCounterCheck += 1
        firstCycle = True
        Dim baroSecondDelay As Double
        If baroCounterCheck = 1 Then
            baroSecondDelay = baroHourThree
        End If
        If baroCounterCheck = 2 Then
            baroSecondDelay = baroHourZero
        End If
        If baroCounterCheck = 3 Then
            baroSecondDelay = baroHourOne
        End If
        If baroCounterCheck = 4 Then
            baroSecondDelay = baroHourTwo
            baroCounterCheck = 0
        End If

        ' The three comparisons cover every case, so the arrow is always replaced: up when
        ' pressure rose, down when it fell, right when it is unchanged.
        If baro > baroSecondDelay Then
            Form3.PicBoxForecast.Image = My.Resources.arrow_up_grna2
        End If
        If baro < baroSecondDelay Then
            Form3.PicBoxForecast.Image = My.Resources.arrow_dn_red2
        End If
        If baro = baroSecondDelay Then
            Form3.PicBoxForecast.Image = My.Resources.arrow_rt_blu2
        End If

    End Sub

    Public Sub CheckSafe()

        Try

            ' Cut-off temperatures are entered in the selected scale, so the reading is converted
            ' to Fahrenheit before the comparison when that scale is chosen.
            Dim displayTemperature As Double
            If Form11.RbtnFahrenheit.Checked = True Then
                displayTemperature = CtoF(Ambient_Temperature)
            Else
                displayTemperature = Ambient_Temperature
            End If


            Dim cutOffHumidity As Integer = Convert.ToInt32(Form4.NumericUpDownHumidityUnSafe.Value)
            Dim cutOffTemp As Integer = Convert.ToInt32(Form4.NumericUpDownTempUnSafe.Value)

            If humidity > cutOffHumidity And Form4.ckbxHumidity.Checked = True Then
                humidityBoolean = True
            Else
                humidityBoolean = False
            End If

            If displayTemperature <= cutOffTemp And Form4.ckbxTemperature.Checked = True Then
                temperatureBoolean = True
            Else
                temperatureBoolean = False
            End If

            ' Ambient and dew point are compared in whatever units they currently share, because
            ' LabelScaleChange converts both together.
            If Ambient_Temperature <= dewPoint And Form4.ckbxDewPoint.Checked = True Then
                dewPointBoolean = True
            Else
                dewPointBoolean = False
            End If

            If Darkness = 3 And Form4.ckbxLightDark.Checked = True Then
                daylightBoolean = True
            Else
                daylightBoolean = False
            End If

            ' Any of the three moisture-type triggers forces dampness and rainFall to 2. This
            ' method never lowers them, so they stay at 2 until other code resets them.
            If humidityBoolean = True Then
                dampness = 2
                rainFall = 2
            End If

            If temperatureBoolean = True Then
                dampness = 2
                rainFall = 2
            End If

            If dewPointBoolean = True Then
                dampness = 2
                rainFall = 2
            End If

            ' Any single condition makes the weather unsafe; wxAlert and wxsafe record only the
            ' weather result.
            If CloudClear = 3 Or windCondition = 3 Or dampness = 2 Or humidityBoolean = True Or temperatureBoolean = True Or dewPointBoolean = True Or daylightBoolean = True Then
                Label_Alert.BackColor = Color.Red
                Label_Alert.Text = "Unsafe"
                wxAlert = 1
                wxsafe = False


            Else
                Label_Alert.BackColor = Color.LimeGreen
                Label_Alert.Text = "Safe"
                wxAlert = 0
                wxsafe = True


            End If

            ' A hardware alert overrides the label to Unsafe without changing wxAlert or wxsafe.
            If hdwAlert = 1 Then
                Label_Alert.BackColor = Color.Red
                Label_Alert.Text = "Unsafe"
            ElseIf wxsafe = True Then
                Label_Alert.BackColor = Color.LimeGreen
                Label_Alert.Text = "Safe"
            End If

            'sends backcolor and Text of Form1.Label_Alert to Form3 labels
            Form3.GraphSafeLabel.ForeColor = Label_Alert.BackColor
            Form3.GraphSafeLabel.Text = Label_Alert.Text


            ' Each later line overwrites the cause, so the priority runs from Error, then
            ' Humidity, Temperature, Cloudy, Windy, Daylight and Dew, down to Moisture.
            If dampness = 2 Then Form3.lblAlertCause.Text = "Moisture"
            If dewPointBoolean = True Then Form3.lblAlertCause.Text = "Dew"

            If daylightBoolean = True Then Form3.lblAlertCause.Text = "Daylight"
            If windCondition = 3 Then Form3.lblAlertCause.Text = "Windy"
            If CloudClear = 3 Then Form3.lblAlertCause.Text = "Cloudy"
            If temperatureBoolean = True Then Form3.lblAlertCause.Text = "Temperature"
            If humidityBoolean = True Then Form3.lblAlertCause.Text = "Humidity"
            If hdwAlert = 1 Then Form3.lblAlertCause.Text = "Error"
            ' The cause is cleared only when no trigger is active. Otherwise the highest-priority
            ' cause set above stays.
            If CloudClear <> 3 And windCondition <> 3 And dampness <> 2 And hdwAlert <> 1 And daylightBoolean <> True And temperatureBoolean <> True And humidityBoolean <> True And dewPointBoolean <> True Then Form3.lblAlertCause.Text = ""

            'Extended Clarity
            If temperatureBoolean = True Then extendedClarity = "001"
            ' As with the cause text, later assignments win, so hdwAlert takes precedence over
            ' daylight, dew, humidity and then temperature.
            If humidityBoolean = True Then extendedClarity = "002"
            If dewPointBoolean = True Then extendedClarity = "003"
            If daylightBoolean = True Then extendedClarity = "004"
            If hdwAlert = 1 Then extendedClarity = "005"
            ' If hdwAlert holds a value other than 0 or 1 and no flag is set, none of these lines
            ' match and the previous code stays.
            If temperatureBoolean = False And humidityBoolean = False And dewPointBoolean = False And daylightBoolean = False And hdwAlert = 0 Then extendedClarity = "000"

        Catch ex As Exception

            ' The shared error fields are filled before WriteErrorLog is called.
            ErrorMessage = ex.Message
            SubRoutineName = "CheckSafe"
            WriteErrorLog()
        End Try

    End Sub

    Public Sub Main()

        ' colorChange must run first, because it converts the readings and refreshes labels and
        ' bars before the files and snapshot use them.
        colorChange()
        WriteDataFiles()

        If Form4.CheckBox_Savejpeg.Checked = True Then Copy_Chart_To_Bitmap()

        If Form5.btnToggle = True Then Form5.WebHostTestbtn.Text = "Disconnect"
        ' The upload timer is armed only while connected, while snapshots are being saved and once
        ' the server path has been changed from its prompt text.
        If Form5.WebHostTestbtn.Text = "Disconnect" And Form4.CheckBox_Savejpeg.Checked = True And Form5.ServerPathTextBox.Text <> "Path to host" Then
            ' The numeric value is in seconds and Interval takes milliseconds, so 30 becomes
            ' 30000.
            UploadTimer.Interval = Form5.UploadNumericUpDn.Value * 1000
            UploadTimer.Enabled = True
        End If
        GraphInitialize()
    End Sub

    Public Sub WriteDataFiles()

        ' The weather file is written and then copied only when enabled, but the daily log is
        ' written on every pass.
        If Form4.CreateWxCheckBox.Checked = True Then
            WriteWeatherFile()
            CopywxFile()
        End If

        WriteDailyLog()

    End Sub


    Public Sub SupressSpike()

        ' Filtering starts only after two iterations, so a previous value exists to compare
        ' against.
        If loopIteration > 2 Then

            ' An ambient jump of more than 20 from the previous value is replaced only while
            ' spikeCounter is 0. This check does not advance the counter itself.
            If Ambient_Temperature > previousAmbient + 20 Or Ambient_Temperature < previousAmbient - 20 Then 'filters temperature spikes of over 20 degrees
                If spikeCounter = 0 Then Ambient_Temperature = previousAmbient
                If spikeCounter >= 2 Then spikeCounter = 0
            End If

            ' A sky jump of more than 30 is replaced on first sight and accepted on the next one.
            ' For example, with a previous value of 10, a reading of 50 becomes 10 and the counter
            ' goes to 1. A second 50 is kept and the counter goes to 2, which resets it to 0.
            If Sky_Temperature > previousSkyTemp + 30 Or Sky_Temperature < previousSkyTemp - 30 Then 'filters temperature spikes of over 30 degrees
                If spikeCounter = 0 Then Sky_Temperature = previousSkyTemp
                spikeCounter += 1
                If spikeCounter >= 2 Then spikeCounter = 0
            End If


        End If

    End Sub
    Public Function CtoF(ByVal tempC As Double) As Double
        ' Rounds to one decimal, so 21.3 C gives 70.34, which is shown as 70.3.
        CtoF = Math.Round(tempC * 1.8 + 32, 1)
    End Function
    Public Sub LabelScaleChange() 'changes celcius to farenheit and sets the temperature and wind scale labels
        ' In Fahrenheit mode the shared readings are converted in place, so later code sees
        ' Fahrenheit values in Ambient_Temperature, Sky_Temperature and dewPoint.
        If Form11.RbtnFahrenheit.Checked = True Then
            Ambient_Temperature = CtoF(Ambient_Temperature)
            Sky_Temperature = CtoF(Sky_Temperature)
            dewPoint = CtoF(dewPoint)
            weatherScale = "F"
            SkyLabel.Text = Sky_Temperature & Chr(176) & " F"
            Form3.LabelSky.Text = Sky_Temperature & Chr(176) & " F"
            Form3.LblCloudDelta.Text = "∆= " & Math.Round(Form4.CloudClearNumericUpDown.Value) & Chr(176) & "F"
            Ambient_Label.Text = Ambient_Temperature & Chr(176) & " F"
            Form3.Label_Chart_Ambient.Text = Ambient_Temperature & Chr(176) & " F"
            lblDew1.Text = " " & Math.Round(dewPoint, 2) & Chr(176) & " F"
            Form3.Dew_Label.Text = dewPoint & Chr(176) & " F"
            Form4.cloudClearNumericLabel.Text = Chr(176) & " F"
            Form8.TempCalLabel.Text = Ambient_Temperature & Chr(176) & " F"
            Form8.lbSkyTemp.Text = Sky_Temperature & Chr(176) & " F"
            Form8.lblVcOffsetScale.Text = Chr(176) & " F"
            Form4.UnsafeTempLabel.Text = Chr(176) & " F"
            ' Non-negative values get a leading space so their digits line up with negative
            ' values, which start with a minus sign.
            If Ambient_Label.Text.Contains("-") = False Then
                Ambient_Label.Text = " " & Ambient_Label.Text
            End If
            If SkyLabel.Text.Contains("-") = False Then
                SkyLabel.Text = " " & SkyLabel.Text
            End If

            Form4.MarkerNumber = 0 - 31
        End If

        ' The Celsius labels are rounded to one decimal. If neither radio button is checked, no
        ' temperature label is updated.
        If Form11.RbtnCelsius.Checked = True Then
            weatherScale = "C"
            Ambient_Label.Text = Math.Round(Ambient_Temperature, 1) & Chr(176) & " C"
            Form3.Label_Chart_Ambient.Text = Math.Round(Ambient_Temperature, 1) & Chr(176) & " C"
            SkyLabel.Text = Math.Round(Sky_Temperature, 1) & Chr(176) & " C"
            Form3.LabelSky.Text = Math.Round(Sky_Temperature, 1) & Chr(176) & " C"
            Form3.LblCloudDelta.Text = "∆= " & Math.Round(Form4.CloudClearNumericUpDown.Value) & Chr(176) & "C"
            Form8.lblVcOffsetScale.Text = Chr(176) & " C"
            'KeepF/CLabels alignment with label_alert
            If Ambient_Label.Text.Contains("-") = False Then
                Ambient_Label.Text = " " & Ambient_Label.Text
            End If
            If SkyLabel.Text.Contains("-") = False Then
                SkyLabel.Text = " " & SkyLabel.Text
            End If
            lblDew1.Text = " " & Math.Round(dewPoint, 1) & Chr(176) & " C"
            Form3.Dew_Label.Text = Math.Round(dewPoint, 1) & Chr(176) & " C"
            Form4.cloudClearNumericLabel.Text = Chr(176) & " C"
            'SettingsTemperataure labels
            Form8.TempCalLabel.Text = Ambient_Label.Text
            Form8.lbSkyTemp.Text = SkyLabel.Text

            Form4.MarkerNumber = 0 - 17
            Form4.UnsafeTempLabel.Text = Chr(176) & " C"

        End If

        ' Any choice other than mph falls back to km/h.
        If Form11.rbtnMph.Checked = True Then
            windScale = "M"
            Form4.windLimitLabel.Text = "mph"
        Else
            windScale = "K"
            Form4.windLimitLabel.Text = "km/h"
        End If

        ' The bars are redrawn last, so they use the values converted above.
        PopulateBars()

    End Sub
    Public Sub PopulateBars()

        Try

            ' Example: 70 F gives 88 * 0.71 = 62.48, so width 62. Celsius values are taken in
            ' Fahrenheit first, and anything above about 122.8 F fills the bar.
            PBarAmbient.Width = ((If(Form11.RbtnCelsius.Checked, CtoF(Ambient_Temperature), Ambient_Temperature) + 18) * 0.71) 'Fills up bar at 0 to 100 scale.. which is -18 to 120 farenheit
            If PBarAmbient.Width > 100 Then PBarAmbient.Width = 100
            If PBarAmbient.Width < 1 Then PBarAmbient.Width = 1

            PbarSky.Width = ((If(Form11.RbtnCelsius.Checked, CtoF(Sky_Temperature), Sky_Temperature) + 18) * 0.71) 'Fills up bar at 0 to 100 scale.. which is -18 to 120 farenheit
            If PbarSky.Width > 100 Then PbarSky.Width = 100
            If PbarSky.Width < 1 Then PbarSky.Width = 1
            ' 1 is LimeGreen

            If CloudClear = 1 Then PbarSky.BackColor = Color.LimeGreen

            ' 2 is DarkGray
            If CloudClear = 2 Then PbarSky.BackColor = Color.DarkGray
            ' 3 is Gray
            If CloudClear = 3 Then PbarSky.BackColor = Color.Gray

            PbarDew.Width = ((If(Form11.RbtnCelsius.Checked, CtoF(dewPoint), dewPoint) + 18) * 0.71) 'Fills up bar at 0 to 100 scale
            If PbarDew.Width > 100 Then PbarDew.Width = 100
            If PbarDew.Width < 1 Then PbarDew.Width = 1

            Dim displayWindspeed As Double
            If Form11.rbtnMph.Checked = True Then
                displayWindspeed = wind_speed
            Else
                ' Converts mph to km/h so displayWindspeed is in the unit of the user's limit. The bar
                ' width below still uses raw wind_speed, so 50 fills it.
                displayWindspeed = Math.Round(wind_speed * 1.609, 1)
            End If

            PbarWind.Width = wind_speed * 2
            ' The checks run yellow, then red, then green, and together cover every case. With a
            ' limit of 20 mph, 14 gives green, 15 gives yellow and 25 gives red.
            If displayWindspeed > CDbl(Form4.WindLimitNumericUpDown.Value) * 0.7 Then PbarWind.BackColor = Color.Yellow 'changes the progress bar to yeloow if greater than 70 percent wind
            If displayWindspeed > CDbl(Form4.WindLimitNumericUpDown.Value) Then PbarWind.BackColor = Color.Red 'changes the progress bar to red if greater than 100% of userset wind speed
            If displayWindspeed <= CDbl(Form4.WindLimitNumericUpDown.Value) * 0.7 Then PbarWind.BackColor = Color.LimeGreen 'changes the progress bar to limegreen if 70 percent wind or less

            If PbarWind.Width > 100 Then PbarWind.Width = 100
            If PbarWind.Width < 1 Then PbarWind.Width = 1

            ' Example: a reading of 800 gives (1000/800 - 1) * 100 = 25 %, and 500 gives 100 %. A
            ' reading of 0 is taken as 1, which shows as 100 %.
            DampPercent = Math.Round((1000 / Math.Max(dampnessReading, 1) - 1) * 100)
            PbarMoisture.Width = DampPercent
            lblMoisture.Text = " " & DampPercent & " %"
            ' The label is clamped to 0–100 % separately from the bar width, which is clamped to
            ' 1–100.
            If DampPercent < 1 Then lblMoisture.Text = " 0 %"
            If DampPercent > 100 Then lblMoisture.Text = " 100 %"
            If PbarMoisture.Width > 100 Then PbarMoisture.Width = 100
            If PbarMoisture.Width < 1 Then PbarMoisture.Width = 1

            ' rainFall 0 shows green, 1 shows yellow and 2 shows red. Other values leave the
            ' colour unchanged.
            If rainFall + 1 = 2 Then PbarMoisture.BackColor = Color.Yellow
            If rainFall + 1 = 3 Then PbarMoisture.BackColor = Color.Red
            If rainFall + 1 = 1 Then PbarMoisture.BackColor = Color.LimeGreen
            ' A reading divided by 8 gives a percentage, so 400 gives 50 % and anything above 800
            ' or so is capped at 100 %.
            If Math.Round(darknessReading / 8) > 100 Then
                PbarBrightness.Width = 100
                lblBrightness.Text = " 100 %"
            Else
                PbarBrightness.Width = Math.Round(darknessReading / 8)
                lblBrightness.Text = " " & Math.Round(darknessReading / 8) & " %"
            End If
            If PbarBrightness.Width < 1 Then PbarBrightness.Width = 1
            PbarHumidity.Width = Math.Round(humidity)
            If PbarHumidity.Width > 100 Then PbarHumidity.Width = 100
            ' If an exception occurs, the catch block ends the pass silently and any bars not yet
            ' reached keep their previous size.
            If PbarHumidity.Width < 1 Then PbarHumidity.Width = 1

        Catch ex As Exception

        End Try
    End Sub
    Public Sub colorChange()
        LabelScaleChange()

        ' Val reads the leading number of the refreshed label, skipping the padding space and
        ' stopping at the degree sign. That value is compared with the stored previous reading:
        ' red means it rose, blue that it fell, black that it is unchanged.
        If Val(Ambient_Label.Text) > old_Ambient_Temperature Then Ambient_Label.ForeColor = Color.Red
        If Val(Ambient_Label.Text) < old_Ambient_Temperature Then Ambient_Label.ForeColor = Color.Blue
        If Val(Ambient_Label.Text) = old_Ambient_Temperature Then Ambient_Label.ForeColor = Color.Black

        If Val(SkyLabel.Text) > old_Sky_Temperature Then SkyLabel.ForeColor = Color.Red
        If Val(SkyLabel.Text) < old_Sky_Temperature Then SkyLabel.ForeColor = Color.Blue
        If Val(SkyLabel.Text) = old_Sky_Temperature Then SkyLabel.ForeColor = Color.Black

        If Val(lblDew1.Text) > old_dewPoint Then lblDew1.ForeColor = Color.Red
        If Val(lblDew1.Text) < old_dewPoint Then lblDew1.ForeColor = Color.Blue
        If Val(lblDew1.Text) = old_dewPoint Then lblDew1.ForeColor = Color.Black

    End Sub

    Public Sub Copy_Chart_To_Bitmap()
        Try
            Try
                ' DrawingBusy is raised for the duration of the capture and save.
                DrawingBusy = True
                screenshot = New Bitmap(Form3.Width, Form3.Height, Imaging.PixelFormat.Format32bppArgb)
                ' Form3 is rendered at its current size into a 32-bit ARGB bitmap.
                Form3.DrawToBitmap(screenshot, New Rectangle(0, 0, screenshot.Width, screenshot.Height))
                ' The capture is copied into bitmapcopy, the field that SaveChartToHD reads, so it
                ' must be set before that call and is disposed only after it.
                bitmapcopy = New Bitmap(screenshot.Width, screenshot.Height, screenshot.PixelFormat)
                Using g As Graphics = Graphics.FromImage(bitmapcopy)
                    g.DrawImage(screenshot, New Point(0, 0))
                    g.Dispose()
                End Using
                screenshot.Dispose()
                SaveChartToHD()
                bitmapcopy.Dispose()
                DrawingBusy = False
            Catch ex As Exception
                ErrorMessage = ex.Message
                SubRoutineName = "CopyChartToBitmap"
                WriteErrorLog()
            End Try
        Finally
            ' Collection runs whether the capture succeeded or failed.
            GC.Collect()
        End Try
    End Sub
    Public Sub SaveChartToHD()
        Try
            'dispose of bitmap when finished using to release memory!
            If Jpeg_Filename <> "" Then
                ' A .jpg or .jpeg name, in either case, saves JPEG; any other saves PNG.
                If {".jpg", ".jpeg"}.Contains(IO.Path.GetExtension(Jpeg_Filename).ToLower()) Then
                    bitmapcopy.Save(Form1.Jpeg_Filename, Imaging.ImageFormat.Jpeg)
                Else
                    bitmapcopy.Save(Form1.Jpeg_Filename, Imaging.ImageFormat.Png)
                End If
            End If
        Catch ex As Exception
            ' A failed save is logged under this routine's name and does not reach
            ' Copy_Chart_To_Bitmap's handler.
            ErrorMessage = ex.Message
            SubRoutineName = "SaveChartToHD"
            WriteErrorLog()
        End Try
    End Sub

End Class
