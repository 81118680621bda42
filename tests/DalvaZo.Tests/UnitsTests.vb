Imports System.IO

Public Class UnitsTests
    ' Settings > Scale Settings: Fahrenheit, km/h, hPa and 24 h show in the labels, the clock and
    ' the weather data file's scale letters, and the cloud thresholds are rescaled once per
    ' scale change.
    <Fact>
    Public Sub UnitSwitchChangesShownUnitsAndRescalesCloudThresholds()
        RemotePass.Defaults()
        Dim wx = Path.Combine(Path.GetTempPath(), "dalvazo-units-wx.txt")
        ' The thresholds as Customize and Calibrate Sensors show them (Form8 opened only when
        ' asked: it must keep a rescale made before it is first opened).
        Dim cloud = Function(open As Boolean) Ui.Run(Function()
                                                         If open Then Ui.Forms.Form1.ToolStripMenuItem2.PerformClick() : Ui.Forms.Form8.btnSave.PerformClick()
                                                         Return Ui.Forms.Form4.CloudClearNumericUpDown.Value & " " & Ui.Forms.Form8.VeryCloudyOffsetUpDn.Value
                                                     End Function)
        ' Ambient, wind, barometer, cloud threshold unit, clock, weather file letters after passes.
        Dim shown = Function()
                        RemotePass.Run(RemotePass.Base)
                        Return Ui.Run(Function()
                                          Dim main = Ui.Forms.Form1
                                          main.Timer_Clock_Tick(Nothing, EventArgs.Empty)
                                          Return String.Join("|", main.Ambient_Label.Text, main.lblWindSpd1.Text, Ui.Forms.Form3.lblMerc.Text,
                                              Ui.Forms.Form4.cloudClearNumericLabel.Text, If(main.DateTimeLabel.Text.Contains("M "), "12 h", "24 h"),
                                              File.ReadAllText(wx).Substring(23, 3))
                                      End Function)
                    End Function
        Ui.Run(Sub()
                   DalvaZo.Form1.WeatherFileName = wx
                   Ui.Forms.Form4.CreateWxCheckBox.Checked = True
                   Ui.Forms.Form1.ToolStripScale.PerformClick()
                   Ui.Forms.Form11.RbtnCelsius.PerformClick()
               End Sub)
        Assert.Equal("-17 4.4", cloud(False))
        Ui.Run(Sub()
                   With Ui.Forms.Form11
                       .RbtnFahrenheit.PerformClick()
                       .RbtnFahrenheit.PerformClick()
                       .rbtnkph.PerformClick()
                       .rbtnhPa.PerformClick()
                       .rbtn24.PerformClick()
                       .Button1.PerformClick()
                       Assert.False(.Visible)
                   End With
               End Sub)
        Assert.Equal("-31 7.9", cloud(True))
        Assert.Equal(" 39.2° F| 18 km/h|1013.2 hPa|° F|24 h|F K", shown())
        RemotePass.Defaults()
        Assert.Equal("-17 4.4", cloud(True))
        Assert.Equal(" 4° C| 11 mph|29.92"" Hg|° C|12 h|C M", shown())
    End Sub
End Class
