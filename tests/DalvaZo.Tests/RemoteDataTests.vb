Imports System.IO

''' <summary>
''' The remote data file another station writes, and what a pass on it needs: Customize > Remote
''' with the file's path, a weather data file, Celsius/mph/inHg, no alert pending.
''' </summary>
Friend Module Station
    Public ReadOnly Home As String = Environment.GetEnvironmentVariable("HOME")
    Public ReadOnly RemoteFile As String = Path.Combine(Home, "station", "remotedata.txt")
    Public ReadOnly WeatherFile As String = Path.Combine(Home, "wx", "weatherdata.txt")
    Public ReadOnly Docs As String = Path.Combine(Home, "Gallavex", "DalvaZo")
    ''' <summary>Header, ambient, sky, dampness, darkness, humidity, wind, power, firmware,
    ''' external sensor, barometer: a clear, calm, dry, dark night.</summary>
    Public Const Fair As String = "Data 15.2 -10.5 995 120 55 500 1 1.9 12.5 29.92"

    ''' <summary>Writes the file one value a line, last written the given minutes ago.</summary>
    Public Sub Write(values As String, Optional age As Integer = 0)
        Directory.CreateDirectory(Path.GetDirectoryName(RemoteFile))
        File.WriteAllText(RemoteFile, values.Replace(" ", vbCrLf) & vbCrLf)
        File.SetLastWriteTime(RemoteFile, Now.AddMinutes(-age))
    End Sub

    Public Function Ready() As DalvaZo.Form1
        Write(Fair)
        Directory.CreateDirectory(Path.GetDirectoryName(WeatherFile))
        Dim f = Ui.MainForm()
        Ui.Run(Sub()
                   f.RemoteLogFilePath = RemoteFile
                   DalvaZo.Form1.WeatherFileName = WeatherFile
                   With Ui.Forms
                       .Form11.RbtnCelsius.Checked = True : .Form11.rbtnMph.Checked = True : .Form11.rbtnInHg.Checked = True
                       .Form4.CreateWxCheckBox.Checked = True : .Form4.ckbxBackup.Checked = False
                       Limits()
                       .Form4.RemoteRadioButton.Checked = True
                       .Form7.Timer_Shutdown.Enabled = False : .Form7.Visible = False : .Form2.Visible = False
                   End With
                   f.loopIteration = 1 : f.autoZeroAdjust = 0 : f.windCondition = 1 : f.headerLine = "" : f.humidityBoolean = False
                   f.hdwAlert = 0 : f.cancelAlert = False : f.powerCount = 0 : f.FileTimeError = False
                   f.currentLoopIteration = 0 : f.remoteRetryCounter = 0 : f.remoteErrorCounter = 0
                   f.Timer_Main.Enabled = False
               End Sub)
        Return f
    End Function

    ''' <summary>The unsafe limits and sensor thresholds the settings start with.</summary>
    Public Sub Limits()
        With Ui.Forms
            .Form4.WindLimitNumericUpDown.Value = 20 : .Form4.CloudClearNumericUpDown.Value = -17
            .Form4.NumericUpDownTempUnSafe.Value = 0 : .Form4.NumericUpDownHumidityUnSafe.Value = 90
            For Each n In {.Form8.WindSpeedCalNumericUpDown, .Form8.TempCalNumUpDn, .Form8.HumidityCalUpDn, .Form8.skyTempUpDown, .Form8.NumUpDnBaroCal}
                n.Value = 0
            Next
            .Form8.DryNumericUpDown.Value = 990 : .Form8.RainNumericUpDown.Value = 970 : .Form8.VeryCloudyOffsetUpDn.Value = 4.4D
            .Form8.NumUpDnDay.Value = 500 : .Form8.NumUpDnDark.Value = 250
        End With
    End Sub

    ''' <summary>One pass as Timer_Main's tick runs it, on the file as it is or as rewritten.</summary>
    Public Sub Pass(f As DalvaZo.Form1, Optional values As String = Nothing, Optional age As Integer = 0)
        If values IsNot Nothing Then Write(values, age)
        Ui.Run(Sub()
                   f.Get_Data()
                   f.Timer_Main.Enabled = False
               End Sub)
    End Sub

    ''' <summary>Stops the timers a test started and hides the alert.</summary>
    Public Sub Done(f As DalvaZo.Form1)
        Ui.Run(Sub()
                   f.Timer_Main.Enabled = False : f.TimerRemoteRetry.Enabled = False
                   Ui.Forms.Form7.Timer_Shutdown.Enabled = False : Ui.Forms.Form7.Visible = False
               End Sub)
    End Sub

    ''' <summary>Form1's Safe/Unsafe and Form3's cause.</summary>
    Public Function Rating(f As DalvaZo.Form1) As String
        Return Ui.Run(Function() f.Label_Alert.Text & "|" & Ui.Forms.Form3.lblAlertCause.Text)
    End Function

    ''' <summary>What the host program stand-ins logged to ~/hostprograms.log, once it holds every
    ''' expected text or 5 s have passed.</summary>
    Public Function Shown(ParamArray expected As String()) As String
        Dim log = Path.Combine(Home, "hostprograms.log"), text = ""
        For i = 1 To 50
            Threading.Thread.Sleep(100)
            If File.Exists(log) Then text = File.ReadAllText(log)
            If expected.All(Function(s) text.Contains(s)) Then Exit For
        Next
        Return text
    End Function

    ''' <summary>The weather data file's field at a column, up to the next blank.</summary>
    Public Function Field(line As String, column As Integer) As String
        Return line.Substring(column).Split(" "c)(0)
    End Function
End Module

Public Class RemoteDataTests
    <Fact>
    Public Sub CustomizeRemoteReadsTheStationFile()
        Dim f = Station.Ready()
        Station.Write("Data 16.4 -8.5 995 120 60 500 1 1.9 12.5 29.80")
        Ui.Run(Sub()
                   Ui.Forms.Form4.LocalRadioButton.Checked = True
                   f.CustomizeToolStripMenuItem.PerformClick()
                   Ui.Forms.Form4.RemoteRadioButton.PerformClick()
                   Ui.Forms.Form4.Settings_Close_Button.PerformClick()
               End Sub)
        Ui.Run(Sub()
                   Assert.Equal("Data link connected", f.lblError.Text)
                   Assert.Equal(" 16.4° C|-8.5° C| 60 %| 8.1° C| 6 mph", String.Join("|", f.Ambient_Label.Text, f.SkyLabel.Text, f.lblHumdity1.Text, f.lblDew1.Text, f.lblWindSpd1.Text))
                   Assert.Equal("1.9|29.8"" Hg|12.5° C", String.Join("|", Ui.Forms.Form3.lblFirmware.Text, Ui.Forms.Form3.lblMerc.Text, Ui.Forms.Form3.ScopeTemp.Text))
                   Assert.True(f.Timer_Main.Enabled)
               End Sub)
        Station.Done(f)
    End Sub

    ''' <summary>A file cut short after the power line fails the pass, and is not left open: the
    ''' station can write it again and the next pass reads it.</summary>
    <Fact>
    Public Sub ShortRemoteFileIsNotLeftOpen()
        Dim f = Station.Ready()
        Station.Pass(f, "Data 15.2 -10.5 995 120 55 500 1")
        Station.Pass(f, Station.Fair)
        Station.Done(f)
        Assert.Equal("1.9|Data link connected", Ui.Run(Function() Ui.Forms.Form3.lblFirmware.Text & "|" & f.lblError.Text))
    End Sub

    ''' <summary>An older file ends after the wind line (firmware 1.4, no barometer). A header
    ''' without "Data" is AlertTests'.</summary>
    <Fact>
    Public Sub OlderRemoteFileEndsAfterTheWind()
        Dim f = Station.Ready()
        Station.Pass(f, "Data 15.2 -10.5 995 120 55 500")
        Station.Done(f)
        Assert.Equal("1.4||Data link connected", Ui.Run(Function() String.Join("|", Ui.Forms.Form3.lblFirmware.Text, Ui.Forms.Form3.lblMerc.Text, f.lblError.Text)))
    End Sub
End Class
