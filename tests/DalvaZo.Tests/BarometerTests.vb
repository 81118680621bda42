Imports System.Reflection

Public Class BarometerTests
    ''' <summary>The arrow Form3's forecast picture shows: up (green), down (red), steady (blue).</summary>
    Private Shared Function Arrow() As String
        Dim c = Ui.Run(Function() CType(Ui.Forms.Form3.PicBoxForecast.Image, Drawing.Bitmap).GetPixel(8, 8))
        Return If(c.G > 100, "up", If(c.R > 100, "down", If(c.B > 100, "steady", c.ToString())))
    End Function

    ''' <summary>A pass with this barometer reading, then an hourly tick of TimerHourlyBaroCheck.</summary>
    Private Shared Sub HourlyTick(baro As Double)
        RemotePass.Run(RemotePass.With(9, baro), 1)
        Ui.Run(Sub() GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance) _
                   .Invoke(Ui.Forms.Form1.TimerHourlyBaroCheck, {EventArgs.Empty}))
    End Sub

    ' Firmware 1.9: every 14 passes the reading is compared with the one taken at the third pass;
    ' once the hourly timer has ticked three times, each tick compares with the reading three
    ' ticks before, and the 14-pass comparison stops.
    <Fact>
    Public Sub ArrowFollowsRisingAndFallingPressure()
        RemotePass.Defaults()
        RemotePass.Run(RemotePass.Base, 3)
        Dim start = Ui.Run(Function() Ui.Forms.Form1.baroStart)
        For Each c In {(1.0, "up"), (-1.0, "down"), (0.0, "steady")}
            RemotePass.Run(RemotePass.With(9, start + c.Item1), 14)
            Assert.Equal(c.Item2, Arrow())
        Next
        Assert.True(Ui.Run(Function() Ui.Forms.Form3.PicBoxForecast.Visible And Ui.Forms.Form3.lblForecast.Text = "Forecast:"))
        For Each b In {29.0, 29.1, 29.2, 29.5}
            HourlyTick(b)
        Next
        Assert.Equal("up", Arrow())
        HourlyTick(28.0)
        Assert.Equal("down", Arrow())
        HourlyTick(29.2)
        Assert.Equal("steady", Arrow())
        RemotePass.Run(RemotePass.With(9, 35), 14)
        Assert.Equal("steady", Arrow())
    End Sub
End Class
