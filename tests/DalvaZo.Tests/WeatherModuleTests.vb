' The Local (USB serial), LAN and Ethernet-settings jobs against the weather module stand-in.
<Collection("Devices")>
Public Class WeatherModuleTests
    Private ReadOnly dev As Devices

    Public Sub New(d As Devices)
        dev = d
        dev.SetModule()
        Ui.MainForm()
        Ui.Run(Sub() Ui.Forms.Form4.ckbxExtTemp.Checked = False)
    End Sub

    ' The handshake reads only up to the first "a" of the first reply, so each pass reads the
    ' reply the module sent during the pass before it.
    <Fact>
    Public Sub LocalConnectShowsReadingsOneReplyLate()
        Dim main = dev.Connect()
        Ui.Run(Sub()
                   Assert.Equal("Connected", Ui.Forms.Form4.lblComResult.Text)
                   Assert.Equal("Connected", main.lblError.Text)
                   Assert.Equal(" 20 %", main.lblBrightness.Text)
                   Assert.Equal(" 25 %", main.lblMoisture.Text)
                   Assert.Equal("18.4° C", Ui.Forms.Form9.lblAmb.Text)
                   Assert.Equal("1.9", Ui.Forms.Form3.lblFirmware.Text)
                   Assert.Equal("1013.2  hPa", Ui.Forms.Form9.lblBaro.Text)
               End Sub)
        dev.SetModule("ambient=5")
        Ui.Run(Sub() main.Get_Data())
        Assert.Equal("18.4° C", Ui.Run(Function() Ui.Forms.Form9.lblAmb.Text))
        Ui.Run(Sub() main.Get_Data())
        Assert.Equal("5° C", Ui.Run(Function() Ui.Forms.Form9.lblAmb.Text))
    End Sub

    ' The header decides the lines read: from firmware 1.9 (first three characters) a barometer
    ' line, before it none, and the short header "Data" has no power line (power 1, firmware 1.4).
    ' Each case reads the reply it asked for on its second pass, and the next case stays in step.
    <Fact>
    Public Sub SerialHeaderDecidesFirmwarePowerAndBarometer()
        Dim main = dev.Connect()
        For Each c In {(New String() {"firmware=1.95g", "pressure=98000"}, "1.95g", "18.4° C", 1),
                       (New String() {"firmware=1.8", "ambient=7", "power=0"}, "1.8", "7° C", 0),
                       (New String() {"format=short", "ambient=6", "power=0"}, "1.4", "6° C", 1)}
            dev.SetModule(c.Item1)
            Ui.Run(Sub() main.Get_Data())
            Ui.Run(Sub()
                       main.Get_Data()
                       Assert.Equal(c.Item2, Ui.Forms.Form3.lblFirmware.Text)
                       Assert.Equal(c.Item3, Ui.Forms.Form9.lblAmb.Text)
                       Assert.Equal(c.Item4, main.powerCheck)
                       Assert.Equal("980  hPa", Ui.Forms.Form9.lblBaro.Text)
                   End Sub)
        Next
    End Sub

    ' A module that stops answering: the pass retries twice, then resets the port, which
    ' reconnects 1.5 s later once the module answers again.
    <Fact>
    Public Sub SerialReadFailureRetriesThenResetsPort()
        Dim main = dev.Connect()
        Ui.Run(Sub() main.Get_Data())
        Ui.Run(Sub() main.Get_Data())
        dev.SetModule("respond=no")
        Ui.Run(Sub() main.Get_Data())
        Ui.Run(Sub()
                   main.Get_Data()
                   Assert.Equal(3, main.retryCount)
                   Assert.Equal("Resetting port...", main.lblError.Text)
                   Assert.False(main.myport.IsOpen)
               End Sub)
        dev.SetModule()
        Devices.Until(Function() main.myport.IsOpen)
        Ui.Run(Sub()
                   main.Timer_Main.Enabled = False
                   Assert.Equal("Connected", Ui.Forms.Form4.lblComResult.Text)
                   Assert.Equal(0, main.retryCount)
               End Sub)
    End Sub

    ' A module that does not answer the handshake: Connect fails and leaves the port closed for
    ' its retry; closing Program Settings with a port that can't be opened still restarts the passes.
    <Fact>
    Public Sub FailedConnectClosesThePortAndClosingSettingsKeepsPolling()
        Dim main = dev.Connect()
        dev.SetModule("respond=no")
        Ui.Run(Sub()
                   Ui.Forms.Form4.ConnectToModule()
                   Ui.Forms.Form4.TimerComRetry.Enabled = False
               End Sub)
        Assert.Equal(0, Devices.OpenCount("/dev/ttyUSB7"))
        Ui.Run(Sub()
                   main.CustomizeToolStripMenuItem.PerformClick()
                   Ui.Forms.Form4.ComPortCombo.Text = "/dev/ttyDalvaZoNone"
                   Ui.Forms.Form4.Settings_Close_Button.PerformClick()
                   Assert.True(main.Timer_Main.Enabled)
                   main.Timer_Main.Enabled = False
               End Sub)
    End Sub

    ' Customize > LAN with the address typed in Ethernet settings: a pass POSTs to the module and
    ' parses its reply; a module that stops answering gives the network error after the retries.
    <Fact>
    Public Sub LanPassParsesReplyAndReportsNetworkError()
        Dim main = Ui.MainForm()
        Dim pass = Sub()
                       Ui.Run(Sub() main.Get_Data())
                       Devices.Until(Function() Not main.BackgroundWorker1.IsBusy)
                   End Sub
        dev.SetModule("ambient=3.5")
        Ui.Run(Sub()
                   DalvaZo.Form1.WeatherFileName = IO.Path.Combine(dev.Folder, "wx.txt")
                   Ui.Forms.Form4.ckbxBackup.Checked = False
                   Ui.Forms.Form4.LANRadioButton.Checked = True
                   Ui.Forms.Form13.Show()
                   Ui.Forms.Form13.ip1.Text = "127" : Ui.Forms.Form13.ip2.Text = "0" : Ui.Forms.Form13.ip3.Text = "0" : Ui.Forms.Form13.ip4.Text = "1"
                   Ui.Forms.Form13.tboxPort.Text = "18080"
                   Ui.Forms.Form13.btnOK.PerformClick()
                   Assert.Equal("127.0.0.1", DalvaZo.My.Settings.ipAddress)
               End Sub)
        pass()
        Ui.Run(Sub()
                   Assert.Equal("Ethernet Connected", main.lblError.Text)
                   Assert.Equal("3.5° C", Ui.Forms.Form9.lblAmb.Text)
                   Assert.Equal("1013.2  hPa", Ui.Forms.Form9.lblBaro.Text)
               End Sub)
        dev.SetModule("respond=no")
        For i = 1 To 4
            pass()
            If Ui.Run(Function() main.lblError.Text) <> "Ethernet Connected" Then Exit For
            Ui.Pump(1100) ' the retry timer's request
        Next
        Assert.Equal("Unable to complete network request", Ui.Run(Function() main.lblError.Text))
        dev.SetModule()
        pass()
        Assert.Equal("Ethernet Connected", Ui.Run(Function() main.lblError.Text))
        Assert.Equal(0, DalvaZo.Form1.errCount)
    End Sub

    ' The retry of a request the module does not answer runs off the UI thread: the window goes on.
    <Fact>
    Public Sub LanRetryDoesNotHoldTheWindow()
        Dim main = Ui.MainForm()
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        Dim watch As Stopwatch
        Try
            Ui.Run(Sub()
                       DalvaZo.Form1.WeatherFileName = IO.Path.Combine(dev.Folder, "wx.txt")
                       DalvaZo.Form1.IP_Address = "127.0.0.1"
                       DalvaZo.Form1.wanPort = ":" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port
                   End Sub)
            watch = Stopwatch.StartNew()
            Ui.Run(Sub() GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                       .Invoke(main.TimerEthernetRetry, {EventArgs.Empty}))
            watch.Stop()
            Assert.True(Ui.Run(Function() main.BackgroundWorker1.IsBusy))
        Finally
            silent.Stop()
        End Try
        Devices.Until(Function() Not main.BackgroundWorker1.IsBusy)
        Ui.Run(Sub() main.TimerEthernetRetry.Enabled = False)
        Assert.InRange(watch.ElapsedMilliseconds, 0, 2000)
    End Sub

    ' Ethernet settings, Get IP: the module found on a serial port (its lines ending in CR LF) gives
    ' address, MAC and LAN port, and the address is saved; the first request goes to that port; OK
    ' saves the address.
    <Fact>
    Public Sub GetIPFillsBoxesAsksTheModuleAndSaves()
        Dim main = Ui.MainForm()
        dev.SetModule("lineend=crlf")
        Ui.Run(Sub()
                   Ui.Forms.Form13.Show()
                   Ui.Forms.Form13.ip1.Text = "" : Ui.Forms.Form13.ip4.Text = ""
                   Ui.Forms.Form13.tboxPort.Text = "80"
                   DalvaZo.Form1.wanPort = ":80"
                   main.wData = ""
                   Ui.Forms.Form13.btnGetIP.PerformClick()
                   Assert.Equal("127.0.0.1", String.Join(".", Ui.Forms.Form13.ip1.Text, Ui.Forms.Form13.ip2.Text, Ui.Forms.Form13.ip3.Text, Ui.Forms.Form13.ip4.Text))
                   Assert.Equal("18080", Ui.Forms.Form13.tboxPort.Text)
                   Assert.Equal("MAC ID: 02:00:00:00:00:07", Ui.Forms.Form13.lblMAC.Text)
                   Assert.Equal("02:00:00:00:00:07", DalvaZo.My.Settings.macId)
                   Assert.Equal("127.0.0.1", DalvaZo.My.Settings.ipAddress)
               End Sub)
        Devices.Until(Function() Not main.BackgroundWorker1.IsBusy)
        Ui.Run(Sub()
                   Assert.StartsWith("Data-1.9 ", main.wData)
                   DalvaZo.My.Settings.ipAddress = ""
                   Ui.Forms.Form13.btnOK.PerformClick()
                   Assert.Equal("127.0.0.1", DalvaZo.My.Settings.ipAddress)
                   Assert.False(Ui.Forms.Form13.Visible)
               End Sub)
    End Sub

    ' A reply that is no address: Get IP says it found nothing and leaves the boxes as they were.
    <Fact>
    Public Sub GetIPWithoutAnAddressSaysItFailed()
        Ui.MainForm()
        dev.SetModule("ip=none")
        Dim boxes = Ui.Answer(Sub()
                                  Ui.Forms.Form13.Show()
                                  Ui.Forms.Form13.ip1.Text = "127"
                                  Ui.Forms.Form13.btnGetIP.PerformClick()
                              End Sub)
        Assert.Equal({"DalvaZo"}, boxes)
        Assert.Equal("Unable to acquire IP address|127", Ui.Run(Function() Ui.Forms.Form13.lblIP.Text & "|" & Ui.Forms.Form13.ip1.Text))
        Ui.Run(Sub() Ui.Forms.Form13.Visible = False)
    End Sub
End Class
