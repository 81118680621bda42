' Form4 holds the graph and sensor settings and writes its choices into other forms through their
' default instances (Form1, Form3, Form8, Form11, Form15). ChangeMarker converts the clear-sky
' threshold and the very-cloudy offset between Fahrenheit and Celsius, following the unit radio
' button on Form11. It bolds the threshold box when the converted value equals that unit's marker.
' The remaining handlers switch graphs 2–5 between area and line titles, clear Form3's five charts
' and restart Form1's timers, show stored file paths as tooltips, set the chart title colour, and
' turn the external-sensor controls on or off.
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Sub ChangeMarker()

        Try

            ' Form1.CloudClearValue gets the threshold before any conversion, so it holds the
            ' value in the unit that was active until now.
            Form1.CloudClearValue = CloudClearNumericUpDown.Value

            ' The two tests are complementary and neither block changes the radio button, so
            ' exactly one conversion runs. Each call multiplies again, so the method must run once
            ' per change of unit.
            If Form11.RbtnFahrenheit.Checked = True Then
                ' Multiplies by 1.8 and keeps one decimal, so an offset of 10 becomes 18.0.
                Form8.VeryCloudyOffsetUpDn.Value = Math.Round(Form8.VeryCloudyOffsetUpDn.Value * 1.8, 1)
                ' Math.Round on a Decimal rounds to whole degrees, with midpoints going to the
                ' even number. For example, -17 °C × 1.8 = -30.6, which rounds to -31 and matches
                ' the Fahrenheit marker.
                CloudClearNumericUpDown.Value = Math.Round(CloudClearNumericUpDown.Value * 1.8)
                MarkerNumber = -31
                If (Math.Round(CloudClearNumericUpDown.Value) = -31) Then
                    CloudClearNumericUpDown.Font = New Font(CloudClearNumericUpDown.Font, FontStyle.Bold)
                Else
                    CloudClearNumericUpDown.Font = New Font(CloudClearNumericUpDown.Font, FontStyle.Regular)
                End If

            End If

            If Form11.RbtnFahrenheit.Checked = False Then
                ' Multiplies by 0.555 and keeps one decimal, so 18.0 becomes 10.0.
                Form8.VeryCloudyOffsetUpDn.Value = Math.Round(Form8.VeryCloudyOffsetUpDn.Value * 0.555, 1)
                ' The reverse case: -31 × 0.555 = -17.205, which rounds to -17, the Celsius
                ' marker. That value is then shown in bold.
                CloudClearNumericUpDown.Value = Math.Round(CloudClearNumericUpDown.Value * 0.555)
                MarkerNumber = -17
                If (Math.Round(CloudClearNumericUpDown.Value) = -17) Then
                    CloudClearNumericUpDown.Font = New Font(CloudClearNumericUpDown.Font, FontStyle.Bold)
                Else
                    CloudClearNumericUpDown.Font = New Font(CloudClearNumericUpDown.Font, FontStyle.Regular)
                End If
            End If

        Catch ex As Exception
            ' Both fields must be filled before WriteErrorLog is called, because the log entry is
            ' built from them.
            Form1.SubRoutineName = "Change Marker"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()
        End Try
    End Sub

    ''' <summary>
    ''' Only an area graph offers the transparency option, so that checkbox is enabled only while
    ''' area mode is on. The group boxes don't follow the graph numbers: GroupBox5, 6, 3 and 9
    ''' belong to graphs 2, 3, 4 and 5.
    ''' </summary>
    Private Sub Graph2AreaCkbx_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Graph2AreaCkbx.CheckedChanged
        If sender.checked Then
            GroupBox5.Text = "Graph 2 (Area Graph)"
            Graph2TransparentCkbx.Enabled = True
        Else
            GroupBox5.Text = "Graph 2 (Line Graph)"

            Graph2TransparentCkbx.Enabled = False

        End If
    End Sub

    Private Sub Graph3AreaCkbx_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Graph3AreaCkbx.CheckedChanged
        If sender.checked Then
            GroupBox6.Text = "Graph 3 (Area Graph)"
            Graph3TransparentCkbx.Enabled = True
        Else
            GroupBox6.Text = "Graph 3 (Line Graph)"

            Graph3TransparentCkbx.Enabled = False

        End If
    End Sub

    Private Sub Graph4AreaCkbx_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Graph4AreaCkbx.CheckedChanged
        If sender.checked Then
            GroupBox3.Text = "Graph 4 (Area Graph)"
            Graph4TransparentCkbx.Enabled = True
        Else
            GroupBox3.Text = "Graph 4 (Line Graph)"

            Graph4TransparentCkbx.Enabled = False

        End If
    End Sub

    Private Sub Graph5AreaCkbx_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Graph5AreaCkbx.CheckedChanged
        If sender.checked Then
            GroupBox9.Text = "Graph 5 (Area Graph)"
            Graph5TransparentCkbx.Enabled = True
        Else
            GroupBox9.Text = "Graph 5 (Line Graph)"

            Graph5TransparentCkbx.Enabled = False

        End If
    End Sub


    Private Sub Graph1_Ambient_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Graph1_Ambient.CheckedChanged

    End Sub

    Private Sub Graph1_SkyTemp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Graph1_SkyTemp.CheckedChanged

    End Sub

    ''' <summary>
    ''' All five charts on Form3 are emptied, and then both start times reset to Now, so elapsed
    ''' time on the graphs counts from the clear.
    ''' </summary>
    Private Sub btnClear_Charts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Form3.Clear_Chart1()
        Form3.Clear_Chart2()
        Form3.Clear_Chart3()
        Form3.Clear_Chart4()
        Form3.Clear_Chart5()
        Form1.startTime_for_graphs = Now
        Form1.startTime = Now

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        If sender.Checked Then
            ' While the box is ticked, this settings window stays above other windows.
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

    End Sub

    Private Sub RemoteSaveButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoteSaveButton.MouseHover
        Try
            ' When a remote log path has been chosen, the tooltip shows it; otherwise it shows a
            ' generic label. The two handlers below follow the same pattern for the weather file
            ' and the graph image.
            If Form1.RemoteLogFilePath <> "" Then
                ToolTip1.Show(Form1.RemoteLogFilePath, RemoteSaveButton)
            Else
                ToolTip1.Show("Remote file path", RemoteSaveButton)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SaveWxButton_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveWxButton.MouseHover
        Try
            If Form1.WeatherFileName <> "" Then
                ToolTip1.Show(Form1.WeatherFileName, SaveWxButton)
            Else
                ToolTip1.Show("Path to weatherfile", SaveWxButton)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button_Save_Jpeg_Dialog_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Save_Jpeg_Dialog.MouseHover
        Try
            If Form1.Jpeg_Filename <> "" Then
                ToolTip1.Show(Form1.Jpeg_Filename, Button_Save_Jpeg_Dialog)
            Else
                ToolTip1.Show("Path to graph image file", Button_Save_Jpeg_Dialog)

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnColor_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnColor.MouseEnter
        ' The cursor is set on the whole form, so it stays a hand only until MouseLeave puts back
        ' the default.
        Me.Cursor = Cursors.Hand

    End Sub

    Private Sub btnColor_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnColor.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The chosen colour goes on the chart title and is also saved in My.Settings.tColor; Cancel
    ''' leaves both as they are.
    ''' </summary>
    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Form3.Chart_Title.ForeColor = ColorDialog1.Color
            My.Settings.tColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Only the controls for graphs 2–5 follow the external-sensor checkbox; graph 1's controls are
    ''' never changed here. Turning the option off also blanks Form3's scope temperature readout.
    ''' </summary>
    Sub CheckExtSensors()
        If ckbxExtTemp.Checked Then
            Scope_Graph2.Enabled = True : G2SensorTxtBx.Enabled = True
            Scope_Graph3.Enabled = True : G3SensorTxtBx.Enabled = True
            Scope_Graph4.Enabled = True : G4SensorTxtBx.Enabled = True
            Scope_Graph5.Enabled = True : G5SensorTxtBx.Enabled = True
        Else
            Scope_Graph2.Enabled = False : G2SensorTxtBx.Enabled = False
            Scope_Graph3.Enabled = False : G3SensorTxtBx.Enabled = False
            Scope_Graph4.Enabled = False : G4SensorTxtBx.Enabled = False
            Scope_Graph5.Enabled = False : G5SensorTxtBx.Enabled = False
            Form3.ScopeTemp.Text = ""
        End If
    End Sub

    Private Sub ckbxExtTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbxExtTemp.Click

        ' Both cases call CheckExtSensors. The unchecked case also hides the button and blanks
        ' Form3's labels.
        If (ckbxExtTemp.Checked = True) Then
            ' By the time Click is raised, the CheckBox has already toggled Checked, so these
            ' tests see the new state.
            btnExternalSensor.Visible = True
            CheckExtSensors()
        End If

        If (ckbxExtTemp.Checked = False) Then
            btnExternalSensor.Visible = False
            CheckExtSensors()
            Form3.SensorLabel.Text = ""
            Form3.ScopeTemp.Text = ""
        End If
    End Sub

    Private Sub btnExternalSensor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExternalSensor.Click
        ' Form15's default instance is made visible; it is not shown as a modal dialog, so this
        ' form stays usable.
        Form15.Visible = True
    End Sub


End Class
