Imports System.IO

''' <summary>
''' Checks what starting the program does. The first test confirms that the graph window shows with
''' the version in its title and that the Documents program folder exists. The second confirms that
''' Form1_Load gets through a three-part stored LAN address without an error box.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartMakesTheProgramFolderAndShowsGraphWindow()
        Dim docs = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Ui.MainForm()
        Ui.Run(Sub()
                   Assert.Equal("  v1.340", Ui.Forms.Form3.Text)
                   Assert.True(Ui.Forms.Form3.Visible)
               End Sub)
        Assert.True(Directory.Exists(Path.Combine(docs, "Gallavex", "DalvaZo")))
    End Sub

    ' A stored module address of fewer than four parts (LAN chosen) leaves the last Ethernet box
    ' empty, and the rest of the start runs: no error box, the passes are timed.
    <Fact>
    Public Sub StartWithAShortStoredAddressSetsUpThePasses()
        Dim main = Station.Ready()
        Dim s = DalvaZo.My.Settings
        ' The three settings are kept so they can be put back afterwards; left as set, later tests
        ' would start with LAN chosen.
        Dim saved = (s.LANBtn, s.Local_Button, s.ipAddress)
        Ui.Run(Sub()
                   s.LANBtn = True : s.Local_Button = False : s.ipAddress = "127.0.1"
                   DalvaZo.Form1.WeatherFileName = Station.WeatherFile
                   Ui.Forms.Form13.tboxPort.Text = "9"
                   Ui.Forms.Form5.UsernameTextBox.Text = ""
               End Sub)
        ' Form1_Load is private, so reflection reruns it on the existing form, which MainForm
        ' creates once per run. Answer closes any box it shows, so the UI thread never blocks.
        Dim load = GetType(DalvaZo.Form1).GetMethod("Form1_Load", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim boxes = Ui.Answer(Sub() load.Invoke(main, {main, EventArgs.Empty}))
        Dim started = Ui.Run(Function() main.Timer_Main.Enabled)
        Ui.MainForm()
        Ui.Run(Sub()
                   main.TimerEthernetRetry.Enabled = False
                   s.LANBtn = saved.Item1 : s.Local_Button = saved.Item2 : s.ipAddress = saved.Item3
                   Ui.Forms.Form4.LANRadioButton.Checked = False
                   ' Split by dots, "127.0.1" fills three boxes and leaves the fourth empty.
                   Assert.Equal("127|0|1|", String.Join("|", Ui.Forms.Form13.ip1.Text, Ui.Forms.Form13.ip2.Text, Ui.Forms.Form13.ip3.Text, Ui.Forms.Form13.ip4.Text))
               End Sub)
        Assert.Empty(boxes)
        Assert.True(started)
    End Sub
End Class
