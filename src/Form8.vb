''' <summary>
''' A settings form. Its numeric controls turn bold when they hold one particular value and regular
''' at any other value. Two pairs of controls, dry/rain and day/dark, are kept a minimum distance
''' apart: the control being edited is pushed back to the limit, and a label shows both values. Save
''' stores My.Settings and hides the form. The calibration routine works from wind voltage fields on
''' Form1 and stores the resulting adjustment in settings.
''' </summary>
Public Class Form8
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Persist first, then hide rather than close, so this form instance and its control values
        ' stay available when it is shown again.
        My.Settings.Save()
        Me.Visible = False
    End Sub

    Private Sub DryNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DryNumericUpDown.ValueChanged
        If DryNumericUpDown.Value = 990 Then
            DryNumericUpDown.Font = New Font(DryNumericUpDown.Font, Drawing.FontStyle.Bold)
        Else
            DryNumericUpDown.Font = New Font(DryNumericUpDown.Font, Drawing.FontStyle.Regular)
        End If
        'Avoid dry setting being less than rain setting
        If DryNumericUpDown.Value <= RainNumericUpDown.Value + 10 Then
            DryNumericUpDown.Value = RainNumericUpDown.Value + 10
        End If
        ' The label reads dry first, then rain, e.g. "990 - 970". Both handlers rewrite it, so it
        ' tracks whichever control changed.
        DampLabel.Text = DryNumericUpDown.Value & " - " & RainNumericUpDown.Value
    End Sub

    Private Sub RainNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RainNumericUpDown.ValueChanged
        If RainNumericUpDown.Value = 970 Then
            RainNumericUpDown.Font = New Font(RainNumericUpDown.Font, Drawing.FontStyle.Bold)
        Else
            RainNumericUpDown.Font = New Font(RainNumericUpDown.Font, Drawing.FontStyle.Regular)
        End If
        'Avoid rain setting being greater than dry setting
        If RainNumericUpDown.Value >= DryNumericUpDown.Value - 10 Then
            RainNumericUpDown.Value = DryNumericUpDown.Value - 10
        End If
        DampLabel.Text = DryNumericUpDown.Value & " - " & RainNumericUpDown.Value
    End Sub

    Private Sub WindSpeedCalNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindSpeedCalNumericUpDown.ValueChanged
        ' Same bold/regular pattern with the test inverted: bold only at zero.
        If Not WindSpeedCalNumericUpDown.Value = 0 Then
            WindSpeedCalNumericUpDown.Font = New Font(WindSpeedCalNumericUpDown.Font, Drawing.FontStyle.Regular)
        Else
            WindSpeedCalNumericUpDown.Font = New Font(WindSpeedCalNumericUpDown.Font, Drawing.FontStyle.Bold)
        End If
    End Sub

    Private Sub TempCalNumUpDn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TempCalNumUpDn.ValueChanged
        If TempCalNumUpDn.Value = 0 Then
            TempCalNumUpDn.Font = New Font(TempCalNumUpDn.Font, Drawing.FontStyle.Bold)
        Else
            TempCalNumUpDn.Font = New Font(TempCalNumUpDn.Font, Drawing.FontStyle.Regular)
        End If
    End Sub

    Private Sub HumidityCalUpDn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HumidityCalUpDn.ValueChanged
        If HumidityCalUpDn.Value = 0 Then
            HumidityCalUpDn.Font = New Font(HumidityCalUpDn.Font, Drawing.FontStyle.Bold)
        Else
            HumidityCalUpDn.Font = New Font(HumidityCalUpDn.Font, Drawing.FontStyle.Regular)
        End If
    End Sub

    Private Sub skyTempUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skyTempUpDown.ValueChanged
        If skyTempUpDown.Value = 0 Then
            skyTempUpDown.Font = New Font(skyTempUpDown.Font, Drawing.FontStyle.Bold)
        Else
            skyTempUpDown.Font = New Font(skyTempUpDown.Font, Drawing.FontStyle.Regular)
        End If
    End Sub

    Private Sub NumUpDnDay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumUpDnDay.ValueChanged
        If NumUpDnDay.Value = 500 Then
            NumUpDnDay.Font = New Font(NumUpDnDay.Font, Drawing.FontStyle.Bold)
        Else
            NumUpDnDay.Font = New Font(NumUpDnDay.Font, Drawing.FontStyle.Regular)
        End If
        'Avoid day setting being less than dark setting
        If NumUpDnDay.Value <= NumUpDnDark.Value + 100 Then
            NumUpDnDay.Value = NumUpDnDark.Value + 100
        End If
        ' The label reads day first, then dark, e.g. "500 - 250".
        lblDay.Text = NumUpDnDay.Value & " - " & NumUpDnDark.Value
    End Sub

    Private Sub NumUpDnDark_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumUpDnDark.ValueChanged
        If NumUpDnDark.Value = 250 Then
            NumUpDnDark.Font = New Font(NumUpDnDay.Font, Drawing.FontStyle.Bold)
        Else
            NumUpDnDark.Font = New Font(NumUpDnDark.Font, Drawing.FontStyle.Regular)
        End If
        'Avoid dark setting being greater than day setting
        If NumUpDnDark.Value >= NumUpDnDay.Value - 100 Then
            NumUpDnDark.Value = NumUpDnDay.Value - 100
        End If
        lblDay.Text = NumUpDnDay.Value & " - " & NumUpDnDark.Value
    End Sub

    Private Sub VeryCloudyOffsetUpDn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VeryCloudyOffsetUpDn.ValueChanged
        ' Two different values count here, so the control turns bold at either one.
        If Convert.ToDouble(VeryCloudyOffsetUpDn.Value) = 8 Or Convert.ToDouble(VeryCloudyOffsetUpDn.Value) = 4.4 Then
            VeryCloudyOffsetUpDn.Font = New Font(VeryCloudyOffsetUpDn.Font, Drawing.FontStyle.Bold)
        Else
            VeryCloudyOffsetUpDn.Font = New Font(VeryCloudyOffsetUpDn.Font, Drawing.FontStyle.Regular)
        End If

    End Sub

    Private Sub NumUpDnSol_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumUpDnSol.ValueChanged
        If Convert.ToDouble(NumUpDnSol.Value) = 10 Then
            NumUpDnSol.Font = New Font(NumUpDnSol.Font, Drawing.FontStyle.Bold)
        Else
            NumUpDnSol.Font = New Font(NumUpDnSol.Font, Drawing.FontStyle.Regular)
        End If
    End Sub

    Private Sub NumUpDnStartOffset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumUpDnStartOffset.ValueChanged
        If Convert.ToDouble(NumUpDnStartOffset.Value) = 60 Then
            NumUpDnStartOffset.Font = New Font(NumUpDnStartOffset.Font, Drawing.FontStyle.Bold)
        Else
            NumUpDnStartOffset.Font = New Font(NumUpDnStartOffset.Font, Drawing.FontStyle.Regular)
        End If
    End Sub

    Private Sub NumUpDnStopOffset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumUpDnStopOffset.ValueChanged
        ' Any exception while restyling is swallowed, leaving the previous font in place.
        Try
            If Convert.ToDouble(NumUpDnStopOffset.Value) = 60 Then
                NumUpDnStopOffset.Font = New Font(NumUpDnStopOffset.Font, Drawing.FontStyle.Bold)
            Else
                NumUpDnStopOffset.Font = New Font(NumUpDnStopOffset.Font, Drawing.FontStyle.Regular)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lblTrigger_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTrigger.MouseEnter
        Dim testUnits As String
        If Form11.RbtnFahrenheit.Checked = True Then
            testUnits = "F"
        Else
            testUnits = "C"
        End If

        ' Shown only while the pointer is over lblTrigger; MouseLeave hides it again.
        lblSunset.Visible = True
    End Sub
    Public Sub ShowSunset()
        ' Reads Form1.sunrise and Form1.sunset, so those must be set before calling. The text is
        ' written to lblSunrise as two lines in the current culture's long time format.
        lblSunrise.Text = "Est. Sunrise= " & Form1.sunrise.ToLongTimeString & vbCrLf & "Est. Sunset= " & Form1.sunset.ToLongTimeString
    End Sub
    Private Sub lblTrigger_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTrigger.MouseLeave
        lblSunset.Visible = False
    End Sub

    Private Sub btnCalibrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalibrate.Click
        ' The work lives in the public CalibrateZero so it can also be called from outside this
        ' form.
        CalibrateZero()
    End Sub
    Public Sub CalibrateZero()
        ' Any failure in the steps below is swallowed. Fields already assigned keep their new
        ' values, and the setting is not saved.
        Try
            Form1.windCalTime = Now
            ' Order matters: this adjustment feeds the next line, which in turn feeds the offset.
            ' For example, ZWV 0.5 and windSpeedVolts 0.48 give an adjustment of 0.02.
            Form1.autoZeroAdjust = Math.Round(Form1.ZWV - Form1.windSpeedVolts, 3)
            ' Converts the A/D count to volts at 5/1024 V per unit, then subtracts the adjustment.
            ' Continuing the example, 100 units is about 0.48828 V, minus 0.02 gives 0.46828.
            Form1.zerowindvolts = (Form1.ZeroWind_ADunits * (5.0 / 1024.0)) - Form1.autoZeroAdjust
            ' Continuing the example, 0.48 - 0.46828 = 0.01172, which rounds to 0.012.
            Form1.zeroWindOffset = Math.Round(Form1.windSpeedVolts - Form1.zerowindvolts, 3)
            ' Only the adjustment is persisted; zerowindvolts and zeroWindOffset exist only in
            ' Form1's memory.
            My.Settings.autoZero = Form1.autoZeroAdjust
            My.Settings.Save()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Form8_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tooltips stay up for 7000 ms, i.e. seven seconds.
        ToolTip1.AutoPopDelay = 7000
    End Sub
End Class
