Imports System.Reflection

Public Class BarometerTests
    ''' <summary>The arrow Form3's forecast picture shows: up, down or steady. The art is one blank
    ''' placeholder, so while the test runs My.Resources hands out images tagged with their name.</summary>
    Private Shared Function Arrow() As String
        Dim name = Ui.Run(Function() CStr(Ui.Forms.Form3.PicBoxForecast.Image.Tag))
        Return If(name = "arrow_up_grna2", "up", If(name = "arrow_dn_red2", "down", If(name = "arrow_rt_blu2", "steady", name)))
    End Function

    Private Class NamedImages
        Inherits Resources.ResourceManager
        Public Overrides Function GetObject(name As String, culture As Globalization.CultureInfo) As Object
            Return New Drawing.Bitmap(1, 1) With {.Tag = name}
        End Function
    End Class

    ''' <summary>A LAN reply without a barometer field (blank, or firmware before 1.9) keeps the
    ''' last reading.</summary>
    <Fact>
    Public Sub LanReplyWithoutBarometerKeepsTheLastReading()
        Dim main = Station.Ready()
        Ui.Run(Sub()
                   For Each reply In {" ", "Data-1.8 4 -11 1000 100 50 575 1"}
                       main.wData = "Data-1.9 4 -11 1000 100 50 575 1 101325"
                       main.GetEthernetData()
                       main.wData = reply
                       main.GetEthernetData()
                       Assert.Equal(29.92, main.baro)
                   Next
               End Sub)
        Station.Done(main)
    End Sub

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
        Dim resources = GetType(DalvaZo.My.Resources.Resources).GetField("resourceMan", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim original = resources.GetValue(Nothing)
        resources.SetValue(Nothing, New NamedImages())
        Try
            ArrowFollows()
        Finally
            resources.SetValue(Nothing, original)
        End Try
    End Sub

    Private Sub ArrowFollows()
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
