Imports System.IO

Public Class AlertTests
    Private Shared Function Alert() As String
        Return Ui.Run(Function() If(Ui.Forms.Form7.Visible, Ui.Forms.Form7.MessageLabel.Text.Split(CChar(vbCr))(0) & " " &
                                    If(Ui.Forms.Form7.Timer_Shutdown.Enabled, Ui.Forms.Form7.Timer_Shutdown.Interval, 0), ""))
    End Function

    ''' <summary>
    ''' A remote file not written for 5 minutes (once the program has run 2) shows Form7 with the
    ''' two-minute shutdown timer; when it runs out the alert flag goes into the weather data file;
    ''' OK cancels, and fresh data clears the alert.
    ''' </summary>
    <Fact>
    Public Sub StaleRemoteFileAlertsThenFlagsTheWeatherFile()
        Dim f = Station.Ready()
        Ui.Run(Sub() f.wxStartTime = Now.AddMinutes(-3))
        Station.Pass(f, Station.Fair, age:=4)
        Assert.Equal("", Alert())
        Station.Pass(f, Station.Fair, age:=6)
        Assert.Equal("Remote data is not being updated. 120000", Alert())
        Ui.Run(Sub() Ui.Forms.Form7.Timer_Shutdown.Interval = 100)
        Ui.Pump(500)
        Assert.StartsWith(vbCrLf & "DalvaZo has requested roof closure", Ui.Run(Function() Ui.Forms.Form7.MessageLabel.Text))
        Station.Pass(f)
        Dim line = File.ReadAllText(Station.WeatherFile)
        Assert.Equal("005 2 2", line.Substring(66, 7))
        Assert.Equal("0 1", line.Substring(101))
        Assert.Equal("Unsafe|Error", Station.Rating(f))
        Ui.Run(Sub() Ui.Forms.Form7.ButtonOK.PerformClick())
        Station.Pass(f)
        Assert.Equal("", Alert())
        Station.Pass(f, Station.Fair)
        Assert.Equal("0 0|Safe", File.ReadAllText(Station.WeatherFile).Substring(101) & "|" & Ui.Run(Function() f.Label_Alert.Text))
        Station.Done(f)
    End Sub

    ''' <summary>
    ''' Failures the code counts raise Form7: a header without "Data" is a failed read (4 quick
    ''' retries, then more than 3 failed passes); power 0 on three passes is a hardware alert.
    ''' </summary>
    <Theory>
    <InlineData("Station 15.2 -10.5 995 120 55 500 1 1.9 0 29.92", 6, "No remote data is being received. 120000|Safe||0")>
    <InlineData("Data 15.2 -10.5 995 120 55 500 0 1.9 0 29.92", 3, "DalvaZo has detect a power failure. 0|Unsafe|Error|1")>
    Public Sub CountedFailuresRaiseTheAlert(values As String, passes As Integer, expected As String)
        Dim f = Station.Ready()
        For i = 1 To passes
            Assert.Equal("", Alert())
            Station.Pass(f, values)
            Ui.Pump(1200) ' the quick retries run
        Next
        Assert.Equal(expected, Alert() & "|" & Station.Rating(f) & "|" & File.ReadAllText(Station.WeatherFile).Substring(103))
        Station.Done(f)
    End Sub

    ''' <summary>A weather data file that can't be written eleven times in a row raises the alert,
    ''' and it stays up.</summary>
    <Fact>
    Public Sub UnwritableWeatherFileRaisesTheAlert()
        Dim f = Station.Ready()
        Ui.Run(Sub()
                   DalvaZo.Form1.WeatherFileName = Path.Combine(Station.Home, "no such folder", "weatherdata.txt")
                   f.localError = False : f.remoteError = False : f.powerError = False : f.enetError = False
               End Sub)
        Station.Pass(f, Station.Fair)
        Assert.Equal("Unable to write weather data file. 120000", Alert())
        Station.Done(f)
    End Sub

    ''' <summary>More than 10 passes without the file force the unsafe state and the alert flag.</summary>
    <Fact>
    Public Sub MissingRemoteFileCountsUpToForcedUnsafe()
        Dim f = Station.Ready()
        Station.Pass(f, Station.Fair)
        File.Delete(Station.RemoteFile)
        For i = 1 To 10
            Station.Pass(f)
        Next
        Assert.Equal("10000 Safe", Ui.Run(Function() If(Ui.Forms.Form7.Timer_Shutdown.Enabled, Ui.Forms.Form7.Timer_Shutdown.Interval, 0) & " " & f.Label_Alert.Text))
        Station.Pass(f)
        Assert.Equal("Unsafe|Error", Station.Rating(f))
        Assert.Equal("005 2 2", File.ReadAllText(Station.WeatherFile).Substring(66, 7))
        Station.Done(f)
    End Sub

    ''' <summary>
    ''' More than 3 failed reads of the local module: with "backup" ticked and a remote file set the
    ''' program switches to the remote file and shows Form2, otherwise Form7 alerts.
    ''' </summary>
    <Theory>
    <InlineData(True, "")>
    <InlineData(False, "Unable to read data from weather module. 120000")>
    Public Sub LocalModuleFailureSwitchesToRemoteOrAlerts(backup As Boolean, expected As String)
        Dim f = Station.Ready()
        Ui.Run(Sub()
                   Ui.Forms.Form4.LocalRadioButton.Checked = True : Ui.Forms.Form4.ckbxBackup.Checked = backup
                   f.myport = New IO.Ports.SerialPort("/dev/ttyDalvaZoNone")
               End Sub)
        For i = 1 To 5
            Assert.False(Ui.Run(Function() Ui.Forms.Form2.Visible Or Ui.Forms.Form7.Visible))
            Ui.Run(Sub() f.Get_Data())
        Next
        Assert.Equal(expected, Alert())
        Assert.Equal(backup, Ui.Run(Function() Ui.Forms.Form2.Visible And Ui.Forms.Form4.RemoteRadioButton.Checked And f.lblError.Text = "Data link connected"))
        Station.Done(f)
    End Sub
End Class
