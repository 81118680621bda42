Imports System.IO
Imports System.Net.Sockets

' Web host (Form5, Form6) and the upload, against Debian's FTP server (python3-pyftpdlib) started
' for each test on port 21 of 127.0.0.2 with a fresh folder, so that a server start.sh runs on
' 127.0.0.1 does not stand in the way.
Public Class WebHostTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts its own FTP server process on port 21 and waits until that port accepts a
    ''' connection. The shared Connect helper then points the web host dialog at the server and
    ''' presses Connect, and Settle pumps the UI until the listing timers finish. The tests check
    ''' the list through Listing (name and icon index) and check the server folder on disk. They
    ''' cover browsing, folder creation, deleting, uploading on the main form's upload timer, and
    ''' error labels. Dispose disconnects the dialog and stops its retry timer before killing the
    ''' server, because the forms are shared between tests.
    ''' </summary>
    Private Const Host As String = "127.0.0.2"
    Private ReadOnly root As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "webhost" & Guid.NewGuid().ToString("N"))).FullName
    ''' <summary>
    ''' root &amp; "local" has no path separator, so this folder sits beside root rather than inside
    ''' it; the graph and weather files never show up in the server listing.
    ''' </summary>
    Private ReadOnly local As String = Directory.CreateDirectory(root & "local").FullName
    Private ReadOnly server As Process

    Public Sub New()
        ' -d makes root the FTP home of user dalvazo with password secret, and -w allows writes,
        ' which the new folder, delete and upload tests need.
        server = Process.Start(New ProcessStartInfo("/usr/bin/python3", $"-m pyftpdlib -i {Host} -p 21 -u dalvazo -P secret -d {root} -w") With {.UseShellExecute = False, .RedirectStandardError = True})
        ' Reading stderr asynchronously drains the redirected pipe, so the server cannot block on
        ' a full buffer.
        server.BeginErrorReadLine()
        ' Polls up to 50 times with 100 ms sleeps, about 5 s; if the server never listens the loop
        ' ends quietly and the test fails later at Connect.
        For i = 1 To 50
            Try
                Using New TcpClient(Host, 21)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The UI cleanup runs while the server still exists, and the retry timer is stopped first
        ' so it cannot reconnect after the kill.
        Ui.Run(Sub()
                   Dim f = Ui.Forms.Form5
                   f.TimerRetry.Enabled = False
                   If f.WebHostTestbtn.Text = "Disconnect" Then f.WebHostTestbtn.PerformClick()
                   ' Connect turned this option on, and the option belongs to a form shared with
                   ' other test classes, so it is reset here.
                   Ui.Forms.Form4.CheckBox_Savejpeg.Checked = False
               End Sub)
        If Not server.HasExited Then server.Kill()
        ' Waiting for exit lets the server release root before the folder is deleted.
        server.WaitForExit()
        Directory.Delete(root, True)
        Directory.Delete(local, True)
    End Sub

    ''' <summary>Opens the dialog from its menu item and clicks Connect; waits for the listing.</summary>
    Private Function Connect(password As String) As DalvaZo.Form5
        Dim main = Ui.MainForm()
        Dim f = Ui.Run(Function()
                           DalvaZo.Form1.Jpeg_Filename = Path.Combine(local, "graph.png")
                           DalvaZo.Form1.WeatherFileName = Path.Combine(local, "wx.txt")
                           File.WriteAllText(DalvaZo.Form1.WeatherFileName, "weather line")
                           DalvaZo.Form1.weatherFileCopy = DalvaZo.Form1.WeatherFileName
                           Ui.Forms.Form4.CheckBox_Savejpeg.Checked = True
                           main.ToolStripMenuItem4.PerformClick()
                           Dim w = Ui.Forms.Form5
                           ' A dialog left connected by an earlier test shows Disconnect, so it is
                           ' clicked once to make the click below a fresh connect.
                           If w.WebHostTestbtn.Text = "Disconnect" Then w.WebHostTestbtn.PerformClick()
                           w.HostnameTextBox.Text = Host
                           w.UsernameTextBox.Text = "dalvazo"
                           w.PasswordTextBox.Text = password
                           w.WebHostTestbtn.PerformClick()
                           Return w
                       End Function)
        Settle(f)
        Return f
    End Function

    ''' <summary>Lets the listing timers (Timer_gif, then GetDirectory) run until it lists or fails.</summary>
    Private Sub Settle(f As DalvaZo.Form5)
        ' Waits at most 40 × 250 ms = 10 s; the retry timer may stay on after a refused login, so
        ' the "Not Connected" label also ends the wait.
        For i = 1 To 40
            Ui.Pump(250)
            If Ui.Run(Function() Not f.Timer_gif.Enabled And (Not f.TimerRetry.Enabled Or f.ServerResponseLabel.Text = "Not Connected")) Then Exit For
        Next
    End Sub

    Private Function Listing(f As DalvaZo.Form5) As String
        ' Item text is trimmed because the list may pad names; each entry reads name:imageIndex,
        ' e.g. "www:0".
        Return Ui.Run(Function() String.Join("|", f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text.TrimEnd() & ":" & i.ImageIndex)))
    End Function

    ''' <summary>Selects the named item and clicks it, as a mouse click on the list does.</summary>
    Private Sub Pick(f As DalvaZo.Form5, name As String)
        For Each item As ListViewItem In f.ListView1.Items
            ' Every other item is deselected, so exactly one selected item reaches the click
            ' handler, which receives no mouse arguments.
            item.Selected = item.Text.TrimEnd() = name
        Next
        f.listview1_MouseClick(f.ListView1, Nothing)
    End Sub

    <Fact>
    Public Sub ConnectListsFoldersFirstWithIconsByType()
        For Each name In {"b.txt", "a.png", "p.htm", "c.zip", "x.TXT", "m.mp4", "run.exe"}
            File.WriteAllText(Path.Combine(root, name), name)
        Next
        Directory.CreateDirectory(Path.Combine(root, "zdir"))
        Directory.CreateDirectory(Path.Combine(root, "adir"))
        Dim f = Connect("secret")
        ' Folders come first, then files, each sorted by name. Icon indexes follow the extension
        ' case-sensitively: .txt gets 1 but .TXT gets 3.
        Assert.Equal("adir:0|zdir:0|a.png:2|b.txt:1|c.zip:6|m.mp4:4|p.htm:5|run.exe:7|x.TXT:3", Listing(f))
        Ui.Run(Sub()
                   Assert.Equal("Connected", f.WebserverResponseLabel.Text)
                   Assert.Equal("Disconnect", f.WebHostTestbtn.Text)
                   Assert.Equal("ftp://" & Host, f.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewFolderInOpenedFolderIsMadeOnServerThenBackGoesUp()
        Directory.CreateDirectory(Path.Combine(root, "www"))
        File.WriteAllText(Path.Combine(root, "www", "old.jpg"), "x")
        Dim f = Connect("secret")
        Ui.Run(Sub()
                   Pick(f, "www")
                   f.OpenFolder()
               End Sub)
        Settle(f)
        Assert.Equal("old.jpg:2", Listing(f))
        Ui.Run(Sub()
                   f.NewFolderMenuItem.PerformClick()
                   Ui.Forms.Form6.Newfoldernametextbox.Text = "images"
                   Ui.Forms.Form6.SaveFolderNameButton.PerformClick()
               End Sub)
        Settle(f)
        Assert.True(Directory.Exists(Path.Combine(root, "www", "images")))
        Assert.Equal("images:0|old.jpg:2", Listing(f))
        Assert.Equal("ftp://" & Host & "/www", Ui.Run(Function() f.Text))
        Ui.Run(Sub() f.BackButton.PerformClick())
        Settle(f)
        Assert.Equal("www:0", Listing(f))
    End Sub

    <Fact>
    Public Sub DeleteAsksThenRemovesSelectedFile()
        File.WriteAllText(Path.Combine(root, "gone.txt"), "x")
        File.WriteAllText(Path.Combine(root, "kept.txt"), "x")
        Dim f = Connect("secret")
        Ui.Run(Sub() Pick(f, "gone.txt"))
        ' Length counts the prompts answered with OK; exactly one confirmation comes before the
        ' file is removed.
        Dim asked = Ui.Answer(Sub() f.DeleteMenuItem.PerformClick(), "OK").Length
        Settle(f)
        Assert.Equal(1, asked)
        Assert.False(File.Exists(Path.Combine(root, "gone.txt")))
        Assert.Equal("kept.txt:1", Listing(f))
    End Sub

    <Fact>
    Public Sub SelectedTargetGetsGraphAndWeatherFileOnUploadTimer()
        File.WriteAllText(Path.Combine(root, "sky.png"), "old")
        Dim f = Connect("secret")
        Dim main = Ui.MainForm()
        Ui.Run(Sub()
                   Pick(f, "sky.png")
                   f.SelectButton.PerformClick()
                   Assert.Equal("ftp://" & Host & "/sky.png", f.ServerPathTextBox.Text)
                   Assert.Equal(f.ServerPathTextBox.Text, DalvaZo.My.Settings.TargetPath)
                   ' 10 in the dialog gives a 10000 ms upload interval, which is checked and then
                   ' cut to 200 ms so an upload happens inside the wait below.
                   f.UploadNumericUpDn.Value = 10
                   main.Main()
                   Assert.True(main.UploadTimer.Enabled)
                   Assert.Equal(10000, main.UploadTimer.Interval)
                   main.UploadTimer.Interval = 200
               End Sub)
        Dim weather = Path.Combine(root, Path.GetFileName(DalvaZo.Form1.WeatherFileName))
        ' Waits up to 10 s for the weather file to reach the server and the dialog's worker to go
        ' idle, so both uploads have finished before comparing.
        For i = 1 To 40
            Ui.Pump(250)
            If File.Exists(weather) AndAlso Not Ui.Run(Function() f.BackgroundWorker1.IsBusy) Then Exit For
        Next
        Ui.Run(Sub() main.UploadTimer.Enabled = False)
        ' The graph overwrites the selected sky.png, whose old content was "old", and the weather
        ' copy lands in root under its own file name.
        Assert.Equal(File.ReadAllBytes(DalvaZo.Form1.Jpeg_Filename), File.ReadAllBytes(Path.Combine(root, "sky.png")))
        Assert.Equal(File.ReadAllBytes(DalvaZo.Form1.weatherFileCopy), File.ReadAllBytes(weather))
    End Sub

    ' A typed target name without an extension, with no graph image named yet, takes png.
    <Fact>
    Public Sub SelectedNameWithoutExtensionTakesPng()
        Dim f = Connect("secret")
        Ui.Run(Sub()
                   ' With no graph file name there is no extension to borrow, so the typed "sky"
                   ' becomes sky.png.
                   DalvaZo.Form1.Jpeg_Filename = ""
                   f.Selected_TextBox.Text = "sky"
                   f.SelectButton.PerformClick()
                   Assert.Equal("ftp://" & Host & "/sky.png", f.ServerPathTextBox.Text)
               End Sub)
    End Sub

    ' An upload that fails (here the graph image is missing) is reported, not taken for success.
    <Fact>
    Public Sub FailedUploadShowsNetworkError()
        Dim f = Connect("secret")
        Ui.Run(Sub()
                   ' The target is set directly and the worker is started by hand, bypassing the
                   ' upload timer.
                   DalvaZo.Form5.TargetPath = "ftp://" & Host & "/sky.png"
                   DalvaZo.Form1.Jpeg_Filename = Path.Combine(local, "missing.png")
                   f.BackgroundWorker1.RunWorkerAsync()
               End Sub)
        Devices.Until(Function() Not f.BackgroundWorker1.IsBusy)
        ' The short pump lets the worker's completion run on the UI thread before the labels are
        ' read.
        Ui.Pump(200)
        Ui.Run(Sub()
                   Assert.Equal("Network Error|Network Error", Ui.Forms.Form1.lblError.Text & "|" & f.ServerResponseLabel.Text)
                   Assert.Contains("missing.png", f.WebserverResponseLabel.Text)
               End Sub)
    End Sub

    ' New folder and Delete with the server gone get no reply: the error's message is shown.
    <Fact>
    Public Sub NewFolderAndDeleteWithoutServerReplyShowTheError()
        File.WriteAllText(Path.Combine(root, "gone.txt"), "x")
        Dim f = Connect("secret")
        Ui.Run(Sub() Pick(f, "gone.txt"))
        ' The server dies after the listing, so both actions below reach a closed port instead of
        ' a server reply.
        server.Kill()
        server.WaitForExit()
        Dim shown = Ui.Run(Function()
                               f.NewFolderMenuItem.PerformClick()
                               Ui.Forms.Form6.Newfoldernametextbox.Text = "images"
                               Ui.Forms.Form6.SaveFolderNameButton.PerformClick()
                               Return f.ServerResponseLabel.Text
                           End Function)
        Assert.Equal(1, Ui.Answer(Sub() f.DeleteMenuItem.PerformClick(), "OK").Length)
        Dim deleting = Ui.Run(Function() f.ServerResponseLabel.Text)
        Assert.Equal("Unable to connect to the remote server|Unable to connect to the remote server", shown & "|" & deleting)
    End Sub

    <Fact>
    Public Sub WrongPasswordLeavesNotConnected()
        ' A refused login leaves the button on Connect and the list empty.
        Dim f = Connect("wrong")
        Ui.Run(Sub()
                   Assert.Equal("Not Connected", f.WebserverResponseLabel.Text)
                   Assert.Equal("Not Connected", f.ServerResponseLabel.Text)
                   Assert.Equal("Connect", f.WebHostTestbtn.Text)
                   Assert.Equal(0, f.ListView1.Items.Count)
               End Sub)
    End Sub
End Class
