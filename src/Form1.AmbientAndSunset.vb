' Works out a solar-heating correction for the ambient and sky temperatures, and shows the
' external sensor temperature. AdjustAmbient drives the correction: it takes the current ambient
' reading and calls CalcSunset to learn or load today's sunrise and sunset. It then moves
' ambientAdjustCounter up by day or down by night, and AdjustAmbientTemperature subtracts that
' fraction of solaroffset. The counters, solaroffset, sunrise and sunset are shared fields kept
' between calls, and sunrise and sunset are also saved in My.Settings. GetScopeTemp separately
' fetches the external temperature over Ethernet or USB and shows it on Form3. Failures are logged
' through SubRoutineName, ErrorMessage and WriteErrorLog rather than thrown.
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Both the Ethernet and the USB branch run in one call if both boxes are checked, and each
    ''' branch shows Form16.extTemp, including after the USB fetch.
    ''' </summary>
    Public Sub GetScopeTemp()
        Try

            If Form4.ckbxExtTemp.Checked And Form15.CkbxEnet.Checked Then

                ' A connection is attempted only when an IP address has been entered, but
                ' connected is checked whether or not StartEnet ran.
                If Form16.IP_Address <> "" Then
                    Form16.StartEnet()
                End If
                If Form16.connected Then

                    readScopetemp = True

                    ' The reading is shown only when graphs 2 to 5 are all unchecked, so the label
                    ' is left alone while any of them is selected.
                    If Form4.Scope_Graph2.Checked = False And Form4.Scope_Graph3.Checked = False _
                    And Form4.Scope_Graph4.Checked = False And Form4.Scope_Graph5.Checked = False Then
                        Form3.SensorLabel.Text = "Ext. Sensor"
                        Dim temperaturedisplay As String = ""
                        If Form11.RbtnCelsius.Checked = True Then
                            temperaturedisplay = Form16.extTemp & Chr(176) & "C"
                        Else
                            ' Fahrenheit is C times 1.8 plus 32, rounded to one place, so 21.5 C
                            ' gives 70.7 F; the Celsius text is not rounded.
                            temperaturedisplay = Math.Round((Form16.extTemp * 1.8) + 32, 1) & Chr(176) & " F"
                        End If
                        Form3.ScopeTemp.Text = temperaturedisplay
                    End If


                End If
            End If

            If Form4.ckbxExtTemp.Checked And Form15.ckbxUSB.Checked Then
                Form15.GetUSBtemp()
                If Form4.Scope_Graph2.Checked = False And Form4.Scope_Graph3.Checked = False _
                And Form4.Scope_Graph4.Checked = False And Form4.Scope_Graph5.Checked = False Then
                    Form3.SensorLabel.Text = "Ext. Sensor"
                    Dim temperaturedisplay As String = ""
                    If Form11.RbtnCelsius.Checked = True Then
                        temperaturedisplay = Form16.extTemp & Chr(176) & "C"
                    Else
                        temperaturedisplay = Math.Round((Form16.extTemp * 1.8) + 32, 1) & Chr(176) & " F"
                    End If
                    Form3.ScopeTemp.Text = temperaturedisplay
                End If
            End If

        Catch ex As Exception
            ' Logs the full exception text, where the other methods here log only ex.Message.
            SubRoutineName = "GetScopeTemp"
            ErrorMessage = ex.ToString()
            WriteErrorLog()
        End Try

    End Sub

    ''' <summary>
    ''' Ambient_Temperature must hold a fresh raw reading on entry, because it is copied to
    ''' rawAmbient and then reduced by AdjustAmbientTemperature.
    ''' </summary>
    Sub AdjustAmbient()
        Try

            Dim num As Integer
            ' num is how many minutes before sunset the daytime window closes and night handling
            ' begins; a stop offset of 0 gives 61, so with sunset at 18:30 daytime counting ends
            ' at 17:29.
            num = Form8.NumUpDnStopOffset.Value + 61

            rawAmbient = Ambient_Temperature

            If Form11.RbtnFahrenheit.Checked = True Then
                Form8.lblMeasuredValue.Text = Math.Round((rawAmbient * 1.8) + 32, 1) & Chr(176) & " F"
            Else
                Form8.lblMeasuredValue.Text = rawAmbient & Chr(176) & " C"
            End If
            Form8.lblSunset.Text = "sunsetCounter=" & sunsetCounter & vbCrLf & "sunriseCounter= " & sunriseCounter & vbCrLf & _
                    "ambientAdjustCounter= " & ambientAdjustCounter

            ' A solar percentage of zero skips CalcSunset and AdjustAmbientTemperature, so the
            ' temperatures pass through uncorrected.
            If Form8.NumUpDnSol.Value = 0 Then
                Exit Sub
                'dont do ambient adjustment
            End If

            CalcSunset()

            ' Math.Round uses banker's rounding: a reading of 236 gives 29.5, which rounds to 30,
            ' so nothing resets. A reading of 228 gives 28.5, which rounds to 28 and clears all
            ' three counters. Because CalcSunset runs first, a sunsetCounter it raised at a
            ' rounded 25 to 29 is cleared here straight away.
            If Math.Round((darknessReading / 8)) < 30 Then
                sunsetCounter = 0
                sunriseCounter = 0
                ambientAdjustCounter = 0
                Exit Sub
            End If

            If Form11.RbtnFahrenheit.Checked = True Then
                ' The offset is a percentage of the raw ambient. At 10% and 20 C it is 2.0. The
                ' readings it corrects are still Celsius here (LabelScaleChange converts them
                ' later), so it stays in Celsius in either unit.
                solaroffset = Form8.NumUpDnSol.Value * 0.01 * rawAmbient
            Else
                solaroffset = Form8.NumUpDnSol.Value * 0.01 * rawAmbient
            End If



            ' Daytime runs from sunrise plus the start offset to sunset minus num, comparing the
            ' current time text with the stored Date values through VB's implicit conversion.
            If Now.ToLongTimeString > sunrise.AddMinutes(Form8.NumUpDnStartOffset.Value) And Now.ToLongTimeString < sunset.AddMinutes(-num) Then

                ''''''''''''''''''''''''''''''''''  daytime compensation start  ''''''''''''''''''''''''''''''''''''''''''

                If CloudClear = 1 Then   'clear
                    ' The counter rises by one per call up to 360, and only while adjustedAmbient
                    ' is still above the fully offset value; at 360 the whole solaroffset is
                    ' applied.
                    If ambientAdjustCounter < 360 And adjustedAmbient > rawAmbient - solaroffset Then
                        ambientAdjustCounter = ambientAdjustCounter + 1
                    End If
                End If

                If CloudClear = 2 Then   'partly cloudy
                    If ambientAdjustCounter < 360 And adjustedAmbient > rawAmbient - solaroffset Then
                        ambientAdjustCounter = ambientAdjustCounter + 1
                    End If
                End If

                If CloudClear = 3 Then   'very cloudy
                    ' With the very cloudy box checked, very cloudy days count up like clear ones;
                    ' otherwise the counter drops by one per call while adjustedAmbient is below
                    ' raw.
                    If Form8.ckbxveryCloudyOffset.Checked Then
                        If ambientAdjustCounter < 360 And adjustedAmbient > rawAmbient - solaroffset Then
                            ambientAdjustCounter = ambientAdjustCounter + 1
                        End If
                    Else

                        If adjustedAmbient < rawAmbient Then
                            'offset->0 
                            ambientAdjustCounter = ambientAdjustCounter - 1 '<-- if very cloudy, too cold measurements for object temperature give false values.
                            '    ^--- this formula requires object temperataure be equal to or greater than ambient.  So it must "revert" to mirror ambient in daytime
                            '        when detecting very cloudy weather.
                        End If
                    End If
                End If
            End If
            ''''''''''''''''''''''''  daytime adjustments  ''''''''''''''''''''''''''''''''''''

            ''''''''''''''''''''''''''  night time adjustments ''''''''''''''''''''''''''''''''
            If Now.ToLongTimeString >= sunset.AddMinutes(-num) And adjustedAmbient < rawAmbient Then

                ' From sunset minus num onward, the counter falls by one per call while
                ' adjustedAmbient is below raw, undoing the daytime correction step by step.
                ambientAdjustCounter = ambientAdjustCounter - 1

            End If


            ' This runs on every call that gets this far, even when the counter did not change, so
            ' the current fraction is subtracted from each new raw reading.
            AdjustAmbientTemperature()

        Catch ex As Exception
            ErrorMessage = ex.Message
            SubRoutineName = "AdjustAmbient"
            WriteErrorLog()
        End Try
    End Sub

    ''' <summary>
    ''' Subtracts solaroffset scaled by ambientAdjustCounter over 360 from both ambient and sky; an
    ''' offset of 2.0 with the counter at 90 takes 0.5 off each.
    ''' </summary>
    Sub AdjustAmbientTemperature()
        Dim fulloffsetmultiplier As Integer = 360
        Ambient_Temperature = Ambient_Temperature - (solaroffset / fulloffsetmultiplier * ambientAdjustCounter)
        Sky_Temperature = Sky_Temperature - (solaroffset / fulloffsetmultiplier * ambientAdjustCounter)

    End Sub

    ''' <summary>
    ''' Learns sunrise and sunset from the darkness reading and keeps them in My.Settings across
    ''' restarts. The 24-hour and 12-hour branches parse the same clock times and differ only in how
    ''' the time strings are written.
    ''' </summary>
    Public Sub CalcSunset()
        Try

            Dim twentyFourHour As Boolean
            If Form11.rbtn24.Checked = True Then
                twentyFourHour = True
            Else
                twentyFourHour = False
            End If
            Dim timeOfDay As TimeSpan = Date.Now.TimeOfDay


            If twentyFourHour = True Then
                ' Each call between 05:30 and 08:00 with a rounded reading above 30 counts once.
                ' On exactly the fourth count, sunrise is set seven minutes back and saved, and it
                ' is not moved again until the counter is reset.
                If timeOfDay > Date.Parse("05:30:00").TimeOfDay And timeOfDay < Date.Parse("08:00:00").TimeOfDay _
                    And Math.Round((darknessReading / 8)) > 30 Then

                    'logic for daytime sunrise calculation 
                    sunriseCounter = sunriseCounter + 1
                    If sunriseCounter = 4 Then
                        sunrise = Now.AddMinutes(-7)
                        My.Settings.sunrise_ = sunrise
                    End If
                End If
                ' A stored time of midnight counts as never learned, and the default of 07:00 is
                ' used.
                If My.Settings.sunrise_.ToString("HH:mm:ss") = "00:00:00" Then
                    sunrise = Now.ToShortDateString & " 07:00:00"
                    My.Settings.sunrise_ = sunrise
                Else
                    ' Only the time of day is taken from the stored value, so a sunrise learned on
                    ' an earlier day still applies today.
                    sunrise = My.Settings.sunrise_.ToLongTimeString
                End If
                ' Sunset is counted only for a rounded reading of 25 to 34 between 16:00 and
                ' 22:00, and on the fourth count it is set five minutes ahead.
                If Math.Round((darknessReading / 8)) < 35 And Math.Round((darknessReading / 8)) >= 25 Then
                    'logic for daytime sunset calcaluation 
                    If timeOfDay > Date.Parse("16:00:00").TimeOfDay And timeOfDay < Date.Parse("22:00:00").TimeOfDay Then

                        sunsetCounter = sunsetCounter + 1
                        If sunsetCounter = 4 Then
                            sunset = Now.AddMinutes(5)
                            My.Settings.sunset_ = sunset

                        End If
                    End If
                End If

                ' Like sunrise, a stored midnight means no sunset has been learned, and 18:30 is
                ' used.
                If My.Settings.sunset_.ToString("HH:mm:ss") = "00:00:00" Then
                    sunset = Now.ToShortDateString & " 18:30:00"
                    My.Settings.sunset_ = sunset
                Else
                    sunset = My.Settings.sunset_.ToLongTimeString
                End If

            Else    '12 hour format
                ' Same rules as the 24-hour branch, with the times written in AM/PM form.
                If timeOfDay > Date.Parse("5:30:00 AM").TimeOfDay And timeOfDay < Date.Parse("8:00:00 AM").TimeOfDay _
                    And Math.Round((darknessReading / 8)) > 30 Then

                    'logic for daytime sunrise calculation 
                    sunriseCounter = sunriseCounter + 1
                    If sunriseCounter = 4 Then
                        sunrise = Now.AddMinutes(-7)
                        My.Settings.sunrise_ = sunrise
                    End If
                End If
                If My.Settings.sunrise_.ToString("HH:mm:ss") = "00:00:00" Then
                    sunrise = Now.ToShortDateString & " 7:00:00 AM"
                    My.Settings.sunrise_ = sunrise
                Else
                    sunrise = My.Settings.sunrise_.ToLongTimeString
                End If
                If Math.Round((darknessReading / 8)) < 35 And Math.Round((darknessReading / 8)) >= 25 Then
                    'logic for daytime sunset calcaluation 
                    If timeOfDay > Date.Parse("4:00:00 PM").TimeOfDay And timeOfDay < Date.Parse("10:00:00 PM").TimeOfDay Then

                        sunsetCounter = sunsetCounter + 1
                        If sunsetCounter = 4 Then
                            sunset = Now.AddMinutes(5)
                            My.Settings.sunset_ = sunset

                        End If
                    End If
                End If
                If My.Settings.sunset_.ToString("HH:mm:ss") = "00:00:00" Then
                    sunset = Now.ToShortDateString & " 6:30:00 PM"
                    My.Settings.sunset_ = sunset
                Else
                    sunset = My.Settings.sunset_.ToLongTimeString
                End If
            End If
        Catch ex As Exception
            ErrorMessage = ex.Message
            SubRoutineName = "CalcSunset"
            WriteErrorLog()
        End Try
    End Sub

End Class
