Imports System.IO

Public Class LogTests
    ''' <summary>
    ''' A pass adds a block to Weather Logs/daily.txt once its last entry is over 10 minutes old and
    ''' copies it beside the weather data file; the File menu's four log items start notepad.exe or
    ''' explorer.exe (stand-ins in stubs/hostprograms, which append what they show to
    ''' ~/hostprograms.log) on those files and folders.
    ''' </summary>
    <Fact>
    Public Sub DailyLogIsWrittenAndTheLogMenuItemsOpenTheLogs()
        Dim f = Station.Ready()
        Dim daily = Path.Combine(Station.Docs, "Weather Logs", "daily.txt")
        If File.Exists(daily) Then File.SetLastWriteTime(daily, Now.AddMinutes(-11))
        Station.Pass(f, Station.Fair)
        Dim block = File.ReadAllText(daily).Split({"_______________________"}, StringSplitOptions.None)
        Assert.Contains("Ambient Temp.:" & vbTab & "15.2° C" & vbCrLf & "Sky Temperature:" & vbTab & "-10.5° C" & vbCrLf, block(block.Length - 2))
        Assert.Contains("Sky Condition:" & vbTab & "Clear" & vbCrLf & "Dampness:" & vbTab & "Dry" & vbCrLf & "Brightness:" & vbTab & "15%" & vbCrLf & "Barometer:" & vbTab & "29.92 in Hg", block(block.Length - 2))
        Assert.Equal(File.ReadAllText(daily), File.ReadAllText(Path.Combine(Path.GetDirectoryName(Station.WeatherFile), "daily.txt")))
        Station.Pass(f, Station.Fair) ' within 10 minutes: nothing added
        Assert.Equal(block.Length, File.ReadAllText(daily).Split({"_______________________"}, StringSplitOptions.None).Length)

        File.Delete(Path.Combine(Station.Home, "hostprograms.log"))
        Ui.Run(Sub()
                   f.WeatherLogMenuItem.PerformClick() : f.WeatherLogsMenuItem.PerformClick()
                   f.WeatherFileLogItem.PerformClick() : f.WeatherArchiveItem.PerformClick()
               End Sub)
        Dim expected = {"notepad.exe: " & daily, "Ambient Temp.:", "explorer.exe: " & Path.GetDirectoryName(daily), "daily.txt",
                        "notepad.exe: " & Path.Combine(Station.Docs, "weatherdatafiles.txt"), ")  " & File.ReadAllText(Station.WeatherFile),
                        "explorer.exe: " & Path.Combine(Station.Docs, "Weatherdata Files")}
        Dim text = Station.Shown(expected)
        Station.Done(f)
        Assert.All(expected, Sub(s) Assert.Contains(s, text))
    End Sub
End Class
