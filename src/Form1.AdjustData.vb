' Turns one pass of raw sensor readings (barometer, ambient and sky temperature, humidity,
' moisture, wind and light) into calibrated values and status labels spread over Form1 and the
' other forms. Each reading gets an offset from a Form8 calibration control, is shown in the units
' chosen on Form11, and is compared with limits from Form4 or Form8 to pick a status text, a
' colour and a numeric code such as dampness, windCondition, Darkness or CloudClear. Shared fields
' such as loopIteration, windCalSet, previousWindSpeed and the three sky samples carry state
' between calls, so results depend on how many passes have run. The pass ends by calling
' CheckSafe, saving the previous values and calling Main. An exception outside the barometer block
' is logged and skips the rest of the pass, Main included.
Partial Public Class Form1
    Inherits Form

#Region "Methods"
    Public Sub AdjustData()
        Try
            Form9.lblPwrSense.Text = powerCheck.ToString

            ' The barometer has its own Try, so a failure here is logged under "baro" and the
            ' temperature, wind and other readings still run.
            Try
                ' The barometer is only handled when fwv is 1.9 or higher. The raw baro value is
                ' in inches of mercury, and 33.8638816 is hPa per inHg: 29.92 inHg shows as 1013.2
                ' hPa.
                If fwv >= 1.9 Then
                    Form9.lblBaro.Text = Math.Round(baro * 33.8638816, 1).ToString & "  hPa"

                    If Form11.rbtnInHg.Checked = True Then
                        ' In inHg mode the calibration value is added in inHg, and the control
                        ' steps by 0.01 to match. baro keeps the calibrated value, so later steps
                        ' in this block see the corrected reading.
                        baro = baro + Convert.ToDouble(Form8.NumUpDnBaroCal.Value)
                        Form8.lblBaroResult.Text = Math.Round(baro, 2).ToString & Chr(34)
                        Form3.lblMerc.Text = Math.Round(baro, 2).ToString & Chr(34) & " Hg"

                        Form8.NumUpDnBaroCal.Increment = 0.01
                    Else
                        ' In hPa mode baro itself is replaced by the rounded hPa value, and the
                        ' calibration is then added in hPa with a step of 1. From here on baro
                        ' holds hPa, not inHg.
                        baro = Math.Round((baro * 33.8638816), 1)
                        baro = Math.Round(baro + Convert.ToDouble(Form8.NumUpDnBaroCal.Value), 1)
                        Form8.lblBaroResult.Text = baro.ToString & " hPa"
                        Form3.lblMerc.Text = baro.ToString & " hPa"
                        Form8.NumUpDnBaroCal.Increment = 1
                    End If

                    ' 60*60*1000 = 3,600,000 ms. This is set again on every pass that reaches this
                    ' block.
                    TimerHourlyBaroCheck.Interval = 60 * 60 * 1000 'set hourly timer
                    TimerHourlyBaroCheck.Enabled = True

                    ' The trend is only sampled after the first pass and while baroTimerStarted is
                    ' False. baroStart is taken only on pass 3. Every 14 counted passes, the
                    ' current value is compared with it to pick an up, down or level arrow, and
                    ' the count restarts.
                    If loopIteration > 1 And baroTimerStarted = False Then
                        baroCount = baroCount + 1
                        If loopIteration = 3 Then
                            baroStart = baro
                        End If
                        If baroCount = 14 Then
                            baroStart2 = baro
                            If baroStart2 > baroStart Then Form3.PicBoxForecast.Image = My.Resources.Resources.arrow_up_grna2
                            If baroStart2 < baroStart Then Form3.PicBoxForecast.Image = My.Resources.Resources.arrow_dn_red2
                            If baroStart = baroStart2 Then Form3.PicBoxForecast.Image = My.Resources.Resources.arrow_rt_blu2
                            baroCount = 0
                        End If
                    End If
                    Form3.lblForecast.Text = "Forecast:"
                    Form3.PicBoxForecast.Visible = True
                End If
            Catch ex As Exception

                ErrorMessage = ex.Message
                SubRoutineName = "baro"
                WriteErrorLog()
            End Try

            ' adjustedAmbient keeps the raw ambient reading, taken before the sanity limits and
            ' the calibration offset below.
            adjustedAmbient = Ambient_Temperature
            Form9.lblAmb.Text = Math.Round(Ambient_Temperature, 4).ToString & Chr(176) & " C"

            ' Readings above 100 are treated as invalid and replaced with fixed defaults: 20 for
            ' ambient and 0 for sky.
            If Ambient_Temperature > 100 Then
                Ambient_Temperature = 20
            End If
            If Sky_Temperature > 100 Then
                Sky_Temperature = 0
            End If

            '********Apply Calibration Offset before calcs*********
            Ambient_Temperature = Ambient_Temperature + Convert.ToDouble(Form8.TempCalNumUpDn.Value)
            ' The dew point uses this whole-degree copy of the calibrated ambient. The implicit
            ' conversion to Integer rounds, so 20.6 becomes 21.
            Dim wholeAmbientTemp As Integer = Ambient_Temperature
            Dim displayAmbientTemp As Double
            Dim warmThreshold As Double

            ' The Cold band above the unsafe limit is 5 wide in Fahrenheit and 3 wide in Celsius.
            ' With a limit of 0 °C: 0 or less is Very Cold, 1.5 is Cold, and 3 or more is Warm.
            If Form11.RbtnFahrenheit.Checked = True Then
                displayAmbientTemp = Math.Round((Ambient_Temperature * 1.8) + 32, 1)
                warmThreshold = Convert.ToDouble(Form4.NumericUpDownTempUnSafe.Value + 5)
            Else
                displayAmbientTemp = Math.Round(Ambient_Temperature, 1)
                warmThreshold = Convert.ToDouble(Form4.NumericUpDownTempUnSafe.Value + 3)
            End If

            If displayAmbientTemp <= Convert.ToDouble(Form4.NumericUpDownTempUnSafe.Value) Then
                lblAmbient.Text = "Very Cold"
                lblAmbient.ForeColor = Color.Red
                PBarAmbient.BackColor = Color.DeepSkyBlue
            End If
            If displayAmbientTemp > Convert.ToDouble(Form4.NumericUpDownTempUnSafe.Value) And displayAmbientTemp < warmThreshold Then
                lblAmbient.Text = "Cold"
                lblAmbient.ForeColor = Color.Yellow
                PBarAmbient.BackColor = Color.Yellow
            End If
            If displayAmbientTemp >= warmThreshold Then
                lblAmbient.Text = "Warm"
                lblAmbient.ForeColor = Color.Green
                PBarAmbient.BackColor = Color.LimeGreen
            End If

            lblAmbient.Refresh()

            SupressSpike()
            Form8.lblAdjustedValue.Text = Form8.TempCalLabel.Text

            ' Humidity is rounded to a whole percent after calibration. The labels show this value
            ' before it is clamped to 1–100. The lower clamp keeps Math.Log(humidity/100) in the
            ' dew point finite, since a value of 0 would give negative infinity.
            humidity = Math.Round(humidity + Convert.ToDouble(Form8.HumidityCalUpDn.Value))
            Form8.HumdityCalLabel.Text = humidity & "%"
            Form9.lblHum.Text = humidity & "%"
            If humidity > 100 Then
                humidity = 100
            End If
            If humidity <= 0 Then
                humidity = 1.0
            End If



            ' The bands are set at 95% of the unsafe limit. With a limit of 80: below 76 is Dry,
            ' 76 up to 80 is Humid, and 80 or more is Very Humid. humidityBoolean forces Very
            ' Humid whatever the value.
            If humidity < Convert.ToDouble(Form4.NumericUpDownHumidityUnSafe.Value) * 0.95 Then  'humidity values aren't stable at reset so pad them.
                lblHumidity.Text = "Dry"
                lblHumidity.ForeColor = Color.Green
                PbarHumidity.BackColor = Color.LimeGreen
            End If

            If humidity >= Convert.ToDouble(Form4.NumericUpDownHumidityUnSafe.Value) * 0.95 And humidity < Convert.ToDouble(Form4.NumericUpDownHumidityUnSafe.Value) Then
                lblHumidity.Text = "Humid"
                lblHumidity.ForeColor = Color.Yellow
                PbarHumidity.BackColor = Color.Yellow
            End If

            If humidity >= Convert.ToDouble(Form4.NumericUpDownHumidityUnSafe.Value) Or humidityBoolean = True Then
                lblHumidity.Text = "Very Humid"
                lblHumidity.ForeColor = Color.Red
                PbarHumidity.BackColor = Color.Red
            End If

            Form8.MoistureLabel.Text = CStr(dampnessReading)
            ' The moisture sensor volts are reading × 0.004882814, which is about 5/1024. A count
            ' of 512 shows as 2.5 v.
            Form9.lblMois.Text() = Math.Round(dampnessReading * 0.004882814, 2) & " v"
            ' A lower reading means wetter. With Dry at 900 and Rain at 500: 950 gives Dry (0),
            ' 700 gives Damp (1), and 400 gives Rain (2). dampness and rainFall always get the
            ' same code.
            If dampnessReading >= Val(Form8.DryNumericUpDown.Value) Then
                dampness = 0
                rainFall = 0
                Form3.Rain_Dry_Label.Text = "Dry"
                Form3.Rain_Dry_Label.ForeColor = Color.Green
                Form8.ResultLabel.Text = "Dry"
                RainLabel.Text = "Dry"
                RainLabel.ForeColor = Color.Green
            End If

            If dampnessReading > Val(Form8.RainNumericUpDown.Value) And dampnessReading < Val(Form8.DryNumericUpDown.Value) Then
                dampness = 1
                rainFall = 1
                Form3.Rain_Dry_Label.Text = "Damp"
                Form3.Rain_Dry_Label.ForeColor = Color.Green
                Form8.ResultLabel.Text = "Damp"
                RainLabel.Text = "Damp"
                RainLabel.ForeColor = Color.Yellow
            End If

            Form8.DampLabel.Text = Form8.DryNumericUpDown.Value & " - " & Form8.RainNumericUpDown.Value

            If dampnessReading <= Val(Form8.RainNumericUpDown.Value) Then

                dampness = 2
                rainFall = 2
                Form3.Rain_Dry_Label.Text = "Rain"
                Form3.Rain_Dry_Label.ForeColor = Color.Red
                Form8.ResultLabel.Text = "Rain"
                RainLabel.Text = "Rain"
                RainLabel.ForeColor = Color.Red

            End If

            Form3.lblRainValue.Text = "v= " & dampnessReading.ToString

            Dim d As Integer = 237
            Dim a As Integer = 17  'These are the constants for the dewpoint calculation.
            ' gamma = ln(RH/100) + a·T/(d+T) and dewPoint = d·gamma/(a−gamma). For 50% at 20 °C:
            ' gamma = −0.6931 + 340/257 = 0.6299, so dewPoint = 237 × 0.6299 / 16.370 ≈ 9.12.
            dewPoint = Math.Round(d * (Math.Log(humidity / 100) + (a * wholeAmbientTemp / (d + wholeAmbientTemp))) / (a - Math.Log(humidity / 100) - (a * wholeAmbientTemp / (d + wholeAmbientTemp))), 3)

            ' The dew point is checked against the calibrated ambient. Within 3 degrees below
            ' ambient gives a yellow Dew, and at or above ambient gives a red Dew. Ambient 20 with
            ' dew 9.12 stays Dry.
            If dewPoint + 3 < Ambient_Temperature Then
                lblDew.Text = "Dry"
                lblDew.ForeColor = Color.Green
                PbarDew.BackColor = Color.LimeGreen
            End If

            If dewPoint + 3 >= Ambient_Temperature And dewPoint < Ambient_Temperature Then
                lblDew.Text = "Dew"
                lblDew.ForeColor = Color.Yellow
                PbarDew.BackColor = Color.Yellow
            End If


            If dewPoint >= Ambient_Temperature Then
                lblDew.Text = "Dew"
                lblDew.ForeColor = Color.Red
                PbarDew.BackColor = Color.Red

            End If

            ' Firmware without "g" in its version string uses the temperature-compensated wind
            ' sensor formula below. Versions containing "g" use the linear anemometer mapping
            ' further down.
            If firmwareVersion.Contains("g") = False Then
                Form8.btnCalibrate.Visible = True
                Form8.lblCalibrateWind.Visible = True


                Form8.WindSpeedCalNumericUpDown.DecimalPlaces = 0
                Form8.WindSpeedCalNumericUpDown.Increment = 1

                Form9.lblWind.Text = windspeedReading & " mv"

                windSpeedVolts = windspeedReading * (5 / 1024)

                ' The no-wind level in A/D units is a quadratic in ambient temperature. At 20 °C
                ' it is 22.72 − 108.622 + 491.5 = 405.6 units, which is about 1.981 V.
                ' autoZeroAdjust moves that level down.
                ZeroWind_ADunits = (Ambient_Temperature ^ 2) * 0.0568 - 5.4311 * Ambient_Temperature + 491.5
                ZWV = ZeroWind_ADunits * (5 / 1024)

                zerowindvolts = (ZeroWind_ADunits * (5 / 1024)) - autoZeroAdjust
                ' The volts above zero are raised to a fractional power. Any reading below the
                ' zero level therefore gives NaN, and the NaN check further down clears it to 0.
                ' The result then goes through a quadratic correction, a 40% increase and the
                ' user's percent offset.
                wind_speed = ((windSpeedVolts - zerowindvolts) / (0.23)) ^ 2.7265
                Form8.WindCalLabel.Text = Math.Round(windSpeedVolts - zerowindvolts, 3) & " v"
                wind_speed = ((wind_speed ^ 2) * -0.0063) + (0.9515 * wind_speed)
                wind_speed = wind_speed + (wind_speed * 0.4)

                Dim offset As Double = Convert.ToDouble(Form8.WindSpeedCalNumericUpDown.Value) * 0.01
                wind_speed = wind_speed + (wind_speed * offset)


                If Double.IsNaN(wind_speed) = True Or wind_speed < 0 Then wind_speed = 0
                ' The 0.8 added here lasts only for the rest of this pass, because zerowindvolts
                ' is recomputed from the temperature on every call. windCalSet stops it repeating
                ' until the hourly reset below.
                If windCalSet = False And wind_speed < 2 And loopIteration > 4 Then

                    zerowindvolts = zerowindvolts + 0.8
                    windCalSet = True
                End If
                ' After the first four passes, a reading that falls below the zero level with a
                ' raw count between 300 and 600 sets a new auto-zero. That makes zerowindvolts
                ' equal the current volts, so the offset becomes 0. The value is saved in
                ' My.Settings.autoZero.
                If loopIteration > 4 Then
                    If windSpeedVolts < zerowindvolts Then
                        If windspeedReading > 300 Then
                            If windspeedReading < 600 Then
                                autoZeroAdjust = Math.Round((ZWV - windSpeedVolts), 3)

                                zerowindvolts = ((ZeroWind_ADunits * (5 / 1024)) - autoZeroAdjust)
                                Form8.WindCalLabel.Text = Math.Round(windSpeedVolts - zerowindvolts, 3) & " v"

                                My.Settings.autoZero = autoZeroAdjust
                                My.Settings.Save()

                            End If

                        End If
                    End If
                End If

                zeroWindOffset = Math.Round(windSpeedVolts - zerowindvolts, 3)
                Form9.Label14.Text = "Zero Wind Volts=" & zerowindvolts
                Form9.Label6.Text = "Wind Speed Volts=" & windSpeedVolts
                Form9.Label15.Text = "Wind Sensor Zero Volts=" & Math.Round(zerowindvolts / (5 / 1024), 3)
                Form9.Label16.Text = "Zero Wind Offset=" & autoZeroAdjust.ToString

                If Now >= windCalTime.AddHours(1) And windCalSet = True Then
                    windCalSet = False
                    windCalTime = Now
                End If
                ' While moisture reports damp or rain, a jump of more than 20 over the previous
                ' speed is replaced by the previous speed.
                If dampness <> 0 And wind_speed > previousWindSpeed + 20 Then
                    If previousWindSpeed < wind_speed Then
                        wind_speed = previousWindSpeed
                    End If
                End If
                ' A reading above 45 is replaced by the previous speed. If the previous speed was
                ' also above 45, it is pinned to 44. previousWindSpeed is only updated in this
                ' branch.
                If wind_speed > 45 Then
                    If previousWindSpeed <= 45 Then
                        wind_speed = previousWindSpeed
                    Else
                        wind_speed = 44
                    End If
                End If
                previousWindSpeed = wind_speed
            End If

            If firmwareVersion.Contains("g") = True Then
                Form8.btnCalibrate.Visible = False
                Form8.lblCalibrateWind.Visible = False
                Form8.WindCalLabel.Visible = False
                Form8.lblAdaWind.Visible = True
                Form8.WindSpeedCalNumericUpDown.DecimalPlaces = 0
                Form8.WindSpeedCalNumericUpDown.Increment = 1

                ' Once a raw reading under 70 is seen after pass 2, newAnemometerType latches
                ' True. Nothing in this method sets it back to False.
                If loopIteration > 2 And windspeedReading < 70 Then
                    newAnemometerType = True
                End If


                If newAnemometerType = False Then
                    Dim fullScaleVolts As Double = 2.0
                    Dim fullScaleSpeed As Double = 32.0
                    ' voltageMin follows the lowest reading inside the 0.3–0.5 V band and is used
                    ' as the zero point. Speed is linear up to 32 at 2.0 V, then × 2.2369 (m/s to
                    ' mph) and × 1.25. With voltageMin 0.4 and 1.2 V: 0.8 × 32 / 1.6 = 16 → 35.79
                    ' → 44.7 mph.
                    sensorVoltage = (windspeedReading * 0.004882814)
                    If sensorVoltage > 0.3 And sensorVoltage < 0.5 Then
                        If sensorVoltage < voltageMin Then
                            voltageMin = sensorVoltage
                        End If

                        If loopIteration > 4 And windCalSet = False Then
                            voltageMin = voltageMin + 0.01
                            windCalSet = True
                            windCalTime = Now
                        End If

                        If Now >= windCalTime.AddHours(1) Then
                            windCalSet = False
                        End If
                    End If

                    Form9.Label14.Text = "Sensor Voltage=" & sensorVoltage
                    Form9.Label6.Text = "VoltageMin=" & voltageMin
                    Form9.lblWind.Text = Math.Round(sensorVoltage, 3) & " v"
                    If windspeedReading <= voltageMin Then
                        wind_speed = 0
                    Else
                        wind_speed = (((sensorVoltage - voltageMin) * fullScaleSpeed) / (fullScaleVolts - voltageMin))
                    End If
                    wind_speed = wind_speed * 2.2369

                    If wind_speed < 0 Then
                        wind_speed = 0
                    End If
                    wind_speed = wind_speed * 1.25
                    wind_speed = wind_speed + (wind_speed * (Convert.ToDouble(Form8.WindSpeedCalNumericUpDown.Value) * 0.01))
                End If

                If newAnemometerType = True Then

                    ' For this sensor voltageMin starts at 0 on every pass and only takes the
                    ' reading when it is below 0.09 V. With a zero of 0, 1.0 V maps to 1.0 × 32.4
                    ' / 5 = 6.48, which is 14.5 mph.
                    voltageMin = 0
                    Dim fullScaleVolts As Double = 5.0
                    Dim fullScaleSpeed As Double = 32.4
                    sensorVoltage = (windspeedReading * 0.004882814)
                    If sensorVoltage > 0 And sensorVoltage < 0.09 Then
                        voltageMin = sensorVoltage
                        If loopIteration > 4 And windCalSet = False Then
                            voltageMin = voltageMin + 0.01
                            windCalSet = True
                            windCalTime = Now
                        End If

                        If Now >= windCalTime.AddHours(1) Then
                            windCalSet = False
                        End If
                    End If



                    Form9.Label14.Text = "Sensor Voltage=" & sensorVoltage
                    Form9.Label6.Text = "VoltageMin=" & voltageMin
                    Form9.lblWind.Text = Math.Round(sensorVoltage, 3) & " v"
                    If windspeedReading <= voltageMin Then
                        wind_speed = 0
                    Else
                        wind_speed = ((sensorVoltage - voltageMin) * fullScaleSpeed) / (fullScaleVolts - voltageMin)

                    End If
                    wind_speed = wind_speed * 2.2369

                    If wind_speed < 0 Then
                        wind_speed = 0
                    End If

                    wind_speed = wind_speed + (wind_speed * (Convert.ToDouble(Form8.WindSpeedCalNumericUpDown.Value) * 0.01))

                End If

            End If

            ' wind_speed is held in mph. The km/h display multiplies by 1.609, so 10 mph shows as
            ' 16.1 km/h.
            If Form11.rbtnMph.Checked = True Then
                Form3.lblWindValue.Text = "v= " & Math.Round(wind_speed, 1) & " mph"
                Form8.lblAdaWind.Text = Math.Round(wind_speed, 1) & " mph"
            Else
                Form3.lblWindValue.Text = "v= " & (Math.Round(wind_speed * 1.609, 1)) & " km/h"
                Form8.lblAdaWind.Text = (Math.Round(wind_speed * 1.609, 1)) & " km/h"
            End If

            wind_speed = Math.Round(wind_speed, 1)

            Dim displayWindspeed As Double
            If Form11.rbtnMph.Checked = True Then
                displayWindspeed = wind_speed
            Else
                displayWindspeed = Math.Round(wind_speed * 1.609, 1)
            End If

            ' Above 70% of the limit is Windy, and at or above the limit, Very Windy overrides it.
            ' Example: limit 30 gives Windy above 21 and Very Windy at 30. windCondition becomes 2 or
            ' 3 only when the wind check box is ticked, but Calm always sets it to 1.
            If displayWindspeed > Convert.ToDouble(Form4.WindLimitNumericUpDown.Value) * 0.7 Then
                If Form4.ckbxWind.Checked = True Then
                    windCondition = 2
                End If
                Form3.lblWindChart.Text = "Windy"
                Form3.lblWindChart.ForeColor = Color.DarkOrange
                lblWindy.Text = "Windy"
                lblWindy.ForeColor = Color.Yellow
            End If

            If displayWindspeed >= Convert.ToDouble(Form4.WindLimitNumericUpDown.Value) Then
                If Form4.ckbxWind.Checked = True Then
                    windCondition = 3
                End If
                Form3.lblWindChart.Text = "V. Windy"
                Form3.lblWindChart.ForeColor = Color.Red
                lblWindy.Text = "Very Windy"
                lblWindy.ForeColor = Color.Red

                ' windAlertCounter grows on each Very Windy pass. Only a Calm pass resets it, and
                ' a Windy pass leaves it as it is.
                windAlertCounter = windAlertCounter + 1
            End If

            If displayWindspeed <= Convert.ToDouble(Form4.WindLimitNumericUpDown.Value) * 0.7 Then
                windCondition = 1
                Form3.lblWindChart.Text = "Calm"
                Form3.lblWindChart.ForeColor = Color.Green
                lblWindy.Text = "Calm"
                lblWindy.ForeColor = Color.Green
                windAlertCounter = 0
            End If

            Form8.lblLightSensorRaw.Text = darknessReading.ToString
            Form9.lblLight.Text = Math.Round(darknessReading * (0.004882814), 2).ToString & " v"
            ' A higher reading means brighter. Above the Day setting is Daylight (3), above Dark
            ' up to Day is Dim (2), and at or below Dark is Dark (1).
            If darknessReading > Convert.ToDouble(Form8.NumUpDnDay.Value) Then
                Darkness = 3
                Form3.DayNightLabel.Text = "Daylight"
                Form3.DayNightLabel.ForeColor = Color.DeepSkyBlue
                DayLabel.Text = "Daylight"
                DayLabel.ForeColor = Color.Red
                Form8.lblLightSensorResult.Text = "Daylight"
            End If
            If darknessReading > Convert.ToDouble(Form8.NumUpDnDark.Value) And darknessReading <= Convert.ToDouble(Form8.NumUpDnDay.Value) Then
                Darkness = 2
                Form3.DayNightLabel.Text = "Dim"
                DayLabel.Text = "Dim"
                DayLabel.ForeColor = Color.Yellow
                Form3.DayNightLabel.ForeColor = Color.Blue
                Form8.lblLightSensorResult.Text = "Dim"
            End If
            If darknessReading <= Convert.ToDouble(Form8.NumUpDnDark.Value) Then
                Darkness = 1
                Form3.DayNightLabel.Text = "Dark"
                DayLabel.Text = "Dark"
                DayLabel.ForeColor = Color.Green
                Form3.DayNightLabel.ForeColor = Color.DarkBlue
                Form8.lblLightSensorResult.Text = "Dark"

            End If

            ' The percentage is the raw reading divided by 8, capped at 100. A reading of 400
            ' shows 50%, and 1023 (which gives 128) shows 100%.
            If Math.Round(darknessReading / 8) > 100 Then
                Form3.lblLightValue.Text = "v= 100%"
            Else
                Form3.lblLightValue.Text = "v= " & Math.Round((darknessReading / 8)) & "%"
            End If

            Form8.lblDay.Text = Form8.NumUpDnDay.Value & " - " & Form8.NumUpDnDark.Value

            ' The sky calibration control is in the display units. In Fahrenheit it is scaled by
            ' 0.555, about 5/9, so 9 °F becomes about 5 °C.
            If Form11.RbtnFahrenheit.Checked = True Then
                Sky_Temperature = Sky_Temperature + (Convert.ToDouble(Form8.skyTempUpDown.Value) * 0.555)
            Else
                Sky_Temperature = Sky_Temperature + Convert.ToDouble(Form8.skyTempUpDown.Value)
            End If

            Form9.lblIR.Text = Math.Round(Sky_Temperature, 4).ToString & Chr(176) & " C"

            ' skyCount cycles 1, 2, 3, 0, so a new sample goes into one of three slots on three
            ' passes out of every four. From pass 5 on, Sky_Temperature is replaced by the mean of
            ' the three slots.
            skyCount = skyCount + 1
            If skyCount > 3 Then
                skyCount = 0
            End If
            Select Case skyCount
                Case 1
                    skyTemp1 = Sky_Temperature
                Case 2
                    skyTemp2 = Sky_Temperature
                Case 3
                    skyTemp3 = Sky_Temperature
            End Select

            If loopIteration > 4 Then
                Sky_Temperature = (skyTemp1 + skyTemp2 + skyTemp3) / 3
            End If

            ' Both cloud thresholds are entered in display units and kept in Celsius. The
            ' Fahrenheit clear factor is rounded to a whole degree.
            If Form11.RbtnFahrenheit.Checked = True Then
                CloudClearFactor = Math.Round(Convert.ToDouble(Form4.CloudClearNumericUpDown.Value) * 0.555)
                LightCloudOffset = Math.Round(Convert.ToDouble(Form8.VeryCloudyOffsetUpDn.Value) * 0.555, 1)
            Else
                CloudClearFactor = Convert.ToInt32(Form4.CloudClearNumericUpDown.Value)
                LightCloudOffset = Convert.ToDouble(Form8.VeryCloudyOffsetUpDn.Value)
            End If

            ' With ambient 10, a clear factor of −15 and an offset of 5: sky at −5 or below is
            ' Clear (1), up to 0 is Light Clouds (2), and above 0 is Very Cloudy (3).
            ' cloudAlertCounter counts Very Cloudy passes in a row.
            If Sky_Temperature <= Ambient_Temperature + CloudClearFactor Then
                Form3.Cloudy_Label.Text = "Clear"
                Form3.Cloudy_Label.ForeColor = Color.DeepSkyBlue
                CloudyLabel.Text = "Clear"
                CloudyLabel.ForeColor = Color.Green
                Form8.CloudyResultlbl.Text = "No Clouds"
                CloudClear = 1

                cloudAlertCounter = 0
            End If
            If Sky_Temperature > Ambient_Temperature + CloudClearFactor And Sky_Temperature <= Ambient_Temperature + CloudClearFactor + LightCloudOffset Then
                Form3.Cloudy_Label.Text = "Lt. Cloud"
                Form3.Cloudy_Label.ForeColor = Color.Gray
                CloudyLabel.Text = "Light Clouds"
                CloudyLabel.ForeColor = Color.Yellow
                Form8.CloudyResultlbl.Text = "Light Clouds"

                CloudClear = 2
                cloudAlertCounter = 0
            End If

            If Sky_Temperature > Ambient_Temperature + CloudClearFactor + LightCloudOffset Then
                Form3.Cloudy_Label.Text = "V. Cloudy"
                Form3.Cloudy_Label.ForeColor = Color.DimGray
                CloudyLabel.Text = "Very Cloudy"
                CloudyLabel.ForeColor = Color.Red
                Form8.CloudyResultlbl.Text = "Very Cloudy"

                CloudClear = 3

                cloudAlertCounter = cloudAlertCounter + 1
            End If

            ' powerCheck must be 0 on three passes in a row before the alert is raised. Every
            ' later zero pass raises it again unless cancelAlert is set. Any non-zero reading
            ' clears the count and powerError.
            If powerCheck = 0 Then
                powerCount = powerCount + 1
                If powerCount > 2 And cancelAlert = False Then
                    hdwAlert = 1
                    Form7.MessageLabel.Text = "DalvaZo has detect a power failure." & vbCrLf & "Alert flag has been issued." & vbCrLf & "Click 'OK' to dismiss this message and cancel alert."
                    Form7.Visible = True
                    powerError = True
                End If
            Else
                powerCount = 0
                powerError = False
            End If

            CheckSafe()

            Form3.Label_Chart_Humidity.Text = Math.Round(humidity) & " %"
            lblHumdity1.Text = " " & Math.Round(humidity) & " %"

            If Form11.rbtnMph.Checked = True Then
                Form3.Wind_Label.Text = Math.Round(wind_speed) & " mph"
                lblWindSpd1.Text = " " & Math.Round(wind_speed) & " mph"
            Else
                Form3.Wind_Label.Text = Math.Round(wind_speed * 1.609) & " km/h"
                lblWindSpd1.Text = " " & Math.Round(wind_speed * 1.609) & " km/h"
            End If

            ' The old values are read back from label text with Val, which takes the leading
            ' number, so text such as "12.3° C" gives 12.3. This runs after CheckSafe, so it uses
            ' whatever those labels show at that point.
            old_Ambient_Temperature = Val(Ambient_Label.Text)
            old_Sky_Temperature = Val(SkyLabel.Text)
            old_dewPoint = Val(lblDew1.Text)
            previousAmbient = Ambient_Temperature
            previousHumidity = humidity
            previousSkyTemp = Sky_Temperature

            If readScopetemp = True Then Form9.lblExtSensor.Text = Form16.extTemp.ToString & Chr(176) & " C"
            If firmwareVersion <> "" Then Form9.lbl_Firmwareversion.Text = "Firmware version " & firmwareVersion
            ' Main runs only when the pass gets this far without an exception.
            Main()

        Catch ex As Exception
            ErrorMessage = ex.Message
            SubRoutineName = "AdjustData"
            WriteErrorLog()

        Finally
        End Try

    End Sub
#End Region

End Class
