' The external temperature sensor job (Form15 USB probe, Form16 Ethernet probe) against the
' probe stand-in on /dev/ttyUSB8 and 127.0.0.1:18086.
<Collection("Devices")>
Public Class ExternalSensorTests
    Implements IDisposable
    ''' <summary>
    ''' The fixture is shared by every test in the "Devices" collection, so its readings files and
    ''' device processes outlive each test and must be reset before use.
    ''' </summary>
    Private ReadOnly dev As Devices

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test and passes in the collection's
    ''' fixture. Rewriting both readings files here undoes a "respond=no" or a changed temperature
    ''' that an earlier test left in probe.txt.
    ''' </summary>
    Public Sub New(d As Devices)
        dev = d
        dev.SetModule()
        dev.SetProbe()
    End Sub

    ''' <summary>Customize: external sensor ticked, no Scope graph, Celsius; Form15 open with USB or Ethernet ticked.</summary>
    Private Shared Sub UseProbe(usb As Boolean)
        Ui.MainForm()
        Ui.Run(Sub()
                   Ui.Forms.Form4.ckbxExtTemp.Checked = True
                   Ui.Forms.Form4.Scope_Graph2.Checked = False : Ui.Forms.Form4.Scope_Graph3.Checked = False
                   Ui.Forms.Form4.Scope_Graph4.Checked = False : Ui.Forms.Form4.Scope_Graph5.Checked = False
                   ' Fahrenheit is cleared before Celsius is set, so each test starts in Celsius
                   ' ("12.5°C"). The Fahrenheit case switches the unit later, inside its own test.
                   Ui.Forms.Form11.RbtnFahrenheit.Checked = False : Ui.Forms.Form11.RbtnCelsius.Checked = True
                   Ui.Forms.Form15.Visible = True
                   ' USB and Ethernet are ticked so that exactly one is on: True picks the serial
                   ' probe, False the LAN probe.
                   Ui.Forms.Form15.ckbxUSB.Checked = usb
                   Ui.Forms.Form15.CkbxEnet.Checked = Not usb
               End Sub)
    End Sub

    ''' <summary>
    ''' Runs after each test. It turns the external sensor off, puts the unit back to Celsius and
    ''' hides Form15 and Form16, so tests that run later start from the same setup.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub()
                   Ui.Forms.Form4.ckbxExtTemp.Checked = False
                   Ui.Forms.Form11.RbtnFahrenheit.Checked = False : Ui.Forms.Form11.RbtnCelsius.Checked = True
                   Ui.Forms.Form15.Visible = False : Ui.Forms.Form16.Visible = False
               End Sub)
    End Sub

    <Fact>
    Public Sub UsbDetectFindsProbeAndPassShowsItInCAndF()
        ' Connect leaves Timer_Main stopped, so a pass happens only when the test calls Get_Data.
        Dim main = dev.Connect()
        UseProbe(True)
        Ui.Run(Sub()
                   ' Detect is expected to find the probe on /dev/ttyUSB8 and store that port in
                   ' My.Settings.TempProbePortName, which later passes use.
                   Ui.Forms.Form15.btnUSB.PerformClick()
                   Assert.Equal("Sensor found on /dev/ttyUSB8", Ui.Forms.Form15.lblPort.Text)
                   Assert.Equal("/dev/ttyUSB8", DalvaZo.My.Settings.TempProbePortName)
                   main.Get_Data()
                   Assert.Equal("Ext. Sensor", Ui.Forms.Form3.SensorLabel.Text)
                   Assert.Equal("12.5°C", Ui.Forms.Form3.ScopeTemp.Text)
                   ' Worked number: 12.5 °C × 9/5 + 32 = 54.5 °F. The Fahrenheit text puts a space
                   ' before the F, while the Celsius text does not.
                   Ui.Forms.Form11.RbtnCelsius.Checked = False : Ui.Forms.Form11.RbtnFahrenheit.Checked = True
                   main.Get_Data()
                   Assert.Equal("54.5° F", Ui.Forms.Form3.ScopeTemp.Text)
               End Sub)
    End Sub

    ' A probe unplugged after its last reading: Detect finds nothing and says so; the next pass
    ' marks the probe Not Connected.
    <Fact>
    Public Sub UsbProbeThatStopsAnsweringIsNotFoundAndNotConnected()
        Dim main = dev.Connect()
        UseProbe(True)
        Ui.Run(Sub()
                   ' The port is set directly rather than through Detect. One pass then confirms
                   ' Com_connected before the probe is silenced.
                   DalvaZo.My.Settings.TempProbePortName = "/dev/ttyUSB8"
                   main.Get_Data()
                   Assert.True(Ui.Forms.Form15.Com_connected)
               End Sub)
        dev.SetProbe("respond=no")
        ' The failed Detect is expected to raise exactly one dialog, which Ui.Answer reports as
        ' {"DalvaZo"}.
        Assert.Equal({"DalvaZo"}, Ui.Answer(Sub() Ui.Forms.Form15.btnUSB.PerformClick()))
        Ui.Run(Sub()
                   Assert.Equal("", Ui.Forms.Form15.lblPort.Text)
                   ' A failed Detect clears the label but keeps the saved port. Only the next pass
                   ' marks the probe Not Connected and sets Com_connected to False.
                   Assert.Equal("/dev/ttyUSB8", DalvaZo.My.Settings.TempProbePortName)
                   main.Get_Data()
                   Assert.Equal("Not Connected", Ui.Forms.Form15.lblPort.Text)
                   Assert.False(Ui.Forms.Form15.Com_connected)
               End Sub)
    End Sub

    ' Find IP asks the serial ports with request#, fills the boxes and fetches the temperature
    ' over the LAN; each pass shows the last reading and asks for the next one.
    <Fact>
    Public Sub EthernetFindIPFillsBoxesAndPassShowsTemperature()
        Dim main = dev.Connect()
        UseProbe(False)
        Ui.Run(Sub()
                   ' extTemp is a Shared field, so it is zeroed to stop a reading left by another
                   ' test from passing the temperature check.
                   DalvaZo.Form16.extTemp = 0
                   Ui.Forms.Form15.btnEnetTemp.PerformClick()
                   Ui.Forms.Form16.btnFindIP.PerformClick()
                   ' Each of the four boxes holds one octet. Joined with dots they give the
                   ' address that Find IP read from the probe's "ip" line.
                   Assert.Equal("127.0.0.1", String.Join(".", Ui.Forms.Form16.tBoxIP1.Text, Ui.Forms.Form16.tBoxIP2.Text, Ui.Forms.Form16.tBoxIP3.Text, Ui.Forms.Form16.tBoxIP4.Text))
                   Assert.Equal("18086", Ui.Forms.Form16.tBoxLanPort.Text)
                   Assert.Equal("MAC ID: 02:00:00:00:00:08", Ui.Forms.Form16.lblMAC.Text)
                   Assert.Equal("Connected", Ui.Forms.Form15.lblEnet.Text)
               End Sub)
        ' Find IP starts Form16's background fetch. The wait (up to 10 s) lets that fetch finish
        ' with 12.5 before the probe's temperature changes.
        Devices.Until(Function() Not Ui.Forms.Form16.BackgroundWorker1.IsBusy)
        dev.SetProbe("temperature=-3.25")
        Ui.Run(Sub()
                   Ui.Forms.Form16.btnSave.PerformClick()
                   Assert.Equal("127.0.0.1:18086", DalvaZo.My.Settings.IPaddressE & ":" & DalvaZo.My.Settings.LanPortE)
                   main.Get_Data()
                   ' This pass still shows 12.5, the reading fetched earlier. It starts a new
                   ' fetch, so -3.25 appears only on the pass after that fetch completes.
                   Assert.Equal("12.5°C", Ui.Forms.Form3.ScopeTemp.Text)
               End Sub)
        Devices.Until(Function() Not Ui.Forms.Form16.BackgroundWorker1.IsBusy)
        Ui.Run(Sub() main.Get_Data())
        Assert.Equal("-3.25°C", Ui.Run(Function() Ui.Forms.Form3.ScopeTemp.Text))
    End Sub

    ' An Ethernet probe that stops answering shows Error on the next LAN pass; Find IP with no
    ' probe on any port says it failed.
    <Fact>
    Public Sub EthernetProbeThatStopsAnsweringShowsErrorAndIsNotFound()
        Dim main = Ui.MainForm()
        UseProbe(False)
        dev.SetProbe("respond=no")
        ' One LAN pass runs the module and probe reads in background workers. The helper waits
        ' until both are idle so that each assertion sees the finished pass.
        Dim lanPass = Sub()
                          Ui.Run(Sub() main.Get_Data())
                          Devices.Until(Function() Not main.BackgroundWorker1.IsBusy AndAlso Not Ui.Forms.Form16.BackgroundWorker1.IsBusy)
                      End Sub
        Ui.Run(Sub()
                   Ui.Forms.Form4.ckbxBackup.Checked = False
                   Ui.Forms.Form4.LANRadioButton.Checked = True
                   DalvaZo.Form1.IP_Address = "127.0.0.1"
                   Ui.Forms.Form13.tboxPort.Text = "18080"
                   Ui.Forms.Form16.tBoxIP1.Text = "127" : Ui.Forms.Form16.tBoxIP2.Text = "0"
                   Ui.Forms.Form16.tBoxIP3.Text = "0" : Ui.Forms.Form16.tBoxIP4.Text = "1"
                   Ui.Forms.Form16.tBoxLanPort.Text = "18086"
                   Ui.Forms.Form16.IP_Address = "127.0.0.1"
               End Sub)
        lanPass()
        Assert.False(Ui.Run(Function() Ui.Forms.Form16.connected))
        ' The first pass already leaves Form16 not connected, but ScopeTemp shows "Error" only
        ' after a second pass.
        lanPass()
        Assert.Equal("Error", Ui.Run(Function() Ui.Forms.Form3.ScopeTemp.Text))
        Ui.Run(Sub() Ui.Forms.Form16.ack = Nothing) ' no probe found yet in this run
        Assert.Equal({"DalvaZo"}, Ui.Answer(Sub()
                                                Ui.Forms.Form16.Visible = True
                                                Ui.Forms.Form16.btnFindIP.PerformClick()
                                            End Sub))
        ' With no probe answering, Find IP reports that it failed and sets Form15's Ethernet label
        ' back to Not Connected.
        Ui.Run(Sub()
                   Assert.Equal("Unable to acquire IP address", Ui.Forms.Form16.lblIP.Text)
                   Assert.Equal("Not Connected", Ui.Forms.Form15.lblEnet.Text)
               End Sub)
    End Sub
End Class
