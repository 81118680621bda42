Imports System.IO

' Runs the weather module and temperature probe stand-ins (stubs/WeatherModule/start.sh) on
' /dev/ttyUSB7 and /dev/ttyUSB8, LAN ports 18080 and 18086, for the tests of the Local, LAN,
' Ethernet-settings and external sensor jobs, with readings files written in a temporary folder.
Public Class Devices
    Implements IDisposable
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "dalvazo-devices-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Folder)
        SetModule()
        SetProbe()
        StartSh("")
    End Sub

    ''' <summary>The module's readings file: these values, then the given key=value lines (the last wins).</summary>
    Public Sub SetModule(ParamArray changes As String())
        File.WriteAllLines(Path.Combine(Folder, "module.txt"), {"firmware=1.9", "ambient=18.4", "sky=-12.6", "dampness=800",
            "darkness=160", "humidity=56", "wind=410", "power=1", "pressure=101325", "ip=127.0.0.1",
            "mac=02-00-00-00-00-07", "lanport=18080"}.Concat(changes))
    End Sub

    Public Sub SetProbe(ParamArray changes As String())
        File.WriteAllLines(Path.Combine(Folder, "probe.txt"), {"temperature=12.5", "ip=127.0.0.1", "mac=02-00-00-00-00-08", "lanport=18086"}.Concat(changes))
    End Sub

    Private Sub StartSh(arg As String)
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        End While
        Dim info As New ProcessStartInfo("sh", "stubs/WeatherModule/start.sh " & arg) With {.WorkingDirectory = root, .UseShellExecute = False}
        info.EnvironmentVariables("MODULE_READINGS") = Path.Combine(Folder, "module.txt")
        info.EnvironmentVariables("PROBE_READINGS") = Path.Combine(Folder, "probe.txt")
        info.EnvironmentVariables("STUB_RUN") = Folder
        Using p = Process.Start(info)
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New Exception("stubs/WeatherModule/start.sh " & arg & " failed")
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        StartSh("stop")
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Customize > Local, port /dev/ttyUSB7, Connect, as the user does; Timer_Main is
    ''' stopped again (tests run the passes). The weather file goes to the temporary folder.</summary>
    Public Function Connect() As DalvaZo.Form1
        Dim main = Ui.MainForm()
        Ui.Run(Sub()
                   DalvaZo.Form1.WeatherFileName = Path.Combine(Folder, "wx.txt")
                   Ui.Forms.Form4.ckbxBackup.Checked = False
                   ' Customize > Local lists the ports; pick the module's and Connect.
                   DalvaZo.My.Settings.ComPortComboBox = ""
                   Ui.Forms.Form4.ComPortCombo.Items.Clear()
                   main.CustomizeToolStripMenuItem.PerformClick()
                   Ui.Forms.Form4.LocalRadioButton.PerformClick()
                   Assert.Contains("/dev/ttyUSB7", Ui.Forms.Form4.ComPortCombo.Items.Cast(Of String)())
                   Ui.Forms.Form4.ComPortCombo.Text = "/dev/ttyUSB7"
                   Ui.Forms.Form4.btnConnect.PerformClick()
                   Ui.Forms.Form4.Visible = False
                   main.Timer_Main.Enabled = False
               End Sub)
        Return main
    End Function

    Private Declare Function readlink Lib "libc" (path As String, buffer As Byte(), size As Integer) As Integer

    ''' <summary>How many of this process's open files are the one the path (or the link it is) names.</summary>
    Public Shared Function OpenCount(path As String) As Integer
        Dim target = Resolve(path)
        Return Directory.GetFiles("/proc/self/fd").Count(Function(fd) Resolve(fd) = target)
    End Function

    Private Shared Function Resolve(link As String) As String
        Dim buffer(4095) As Byte
        Dim n = readlink(link, buffer, buffer.Length)
        Return If(n > 0, Text.Encoding.UTF8.GetString(buffer, 0, n), link)
    End Function

    ''' <summary>Waits (up to 10 s) until the condition, checked on the UI thread, holds.</summary>
    Public Shared Sub Until(condition As Func(Of Boolean))
        For i = 1 To 100
            If Ui.Run(condition) Then Return
            Ui.Pump(100)
        Next
    End Sub
End Class

<CollectionDefinition("Devices")>
Public Class DevicesCollection
    Implements ICollectionFixture(Of Devices)
End Class
