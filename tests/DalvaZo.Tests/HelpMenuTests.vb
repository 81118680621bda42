Public Class HelpMenuTests
    ' Help > About: software and firmware versions, raw sensor values, and the Ethernet data,
    ' which reads N/A unless the LAN module is chosen.
    <Fact>
    Public Sub AboutShowsVersionsRawValuesAndEthernetData()
        RemotePass.Defaults()
        RemotePass.Run(RemotePass.Base, 1)
        Dim about = Function() Ui.Run(Function()
                                          Ui.Forms.Form1.AboutToolStripMenuItem1.PerformClick()
                                          Dim f = Ui.Forms.Form9
                                          Assert.True(f.Visible)
                                          f.btnDone.PerformClick()
                                          Return String.Join("|", f.lblMAC.Text, f.lblLANPort.Text, f.lblCOM.Text, f.lblIP.Text)
                                      End Function)
        Assert.Equal("N/A|N/A|N/A|N/A", about())
        Ui.Run(Sub()
                   Dim f = Ui.Forms.Form9
                   Assert.Equal("DalvaZo version 1.340", f.lblVersion.Text)
                   Assert.Equal("Firmware version 1.9", f.lbl_Firmwareversion.Text)
                   Assert.Equal({"4° C", "-11° C", "50%", "1013.2  hPa"}, {f.lblAmb.Text, f.lblIR.Text, f.lblHum.Text, f.lblBaro.Text})
                   Assert.False(f.Visible)
                   Ui.Forms.Form4.LANRadioButton.Checked = True
               End Sub)
        Dim alt = Ui.Run(Function() Ui.Forms.Form13.altIP)
        Dim s = DalvaZo.My.Settings
        For Each altIP In {False, True}
            Ui.Run(Sub() Ui.Forms.Form13.altIP = altIP)
            Dim mac = If(altIP, "N/A", s.macId), com = If(altIP, "N/A", s.mycomport)
            Assert.Equal(String.Join("|", mac, Ui.Run(Function() Ui.Forms.Form13.tboxPort.Text), com, DalvaZo.Form1.IP_Address), about())
        Next
        Ui.Run(Sub() Ui.Forms.Form13.altIP = alt)
        RemotePass.Run(RemotePass.Base, 0)
    End Sub

    ' Help > Contents hands its URL to the desktop's browser (the xdg-open stand-in, which logs it).
    <Fact>
    Public Sub HelpContentsOpensInTheBrowser()
        IO.File.Delete(IO.Path.Combine(Station.Home, "hostprograms.log"))
        Dim main = Ui.MainForm()
        Dim boxes = Ui.Answer(Sub() main.ContentsToolStripMenuItem1.PerformClick())
        Dim text = Station.Shown("xdg-open: ")
        Assert.Empty(boxes)
        Assert.Equal("xdg-open: http://support.example/help/Introduction.html" & vbLf, text)
    End Sub

    ' Help > Check for Updates against an update folder (the ClickOnce stand-in's publish location):
    ' the installed (the program's) version is up to date; a newer one asks in Form14 and installs
    ' once its OK is clicked, a mandatory one installs after its message; published files that
    ' can't be copied bring up Form10.
    <Fact>
    Public Sub CheckForUpdatesComparesWithThePublishedVersion()
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(Station.Home, "updates")).FullName
        Dim check = Function(published As String, minimum As String)
                        IO.File.WriteAllLines(IO.Path.Combine(folder, "version.txt"), {published, minimum})
                        Ui.Run(Sub() Ui.Forms.Form10.Visible = False)
                        Dim boxes = Ui.Answer(Sub() Ui.Forms.Form1.UpdateMenuItem.PerformClick(), "OK")
                        Return String.Join("|", boxes) & "|" & Ui.Run(Function() Ui.Forms.Form10.Visible)
                    End Function
        Ui.MainForm()
        Environment.SetEnvironmentVariable("CLICKONCE_UPDATE_FOLDER", folder)
        Try
            Assert.Equal("DalvaZo|False", check(GetType(DalvaZo.Form1).Assembly.GetName().Version.ToString(), "0.1"))
            Assert.Equal("DalvaZo|True", check("999.0", "0.1"))
            Assert.Equal("Update Available|True", check("999.0", "999.0"))
        Finally
            Environment.SetEnvironmentVariable("CLICKONCE_UPDATE_FOLDER", Nothing)
            Ui.Run(Sub()
                       Ui.Forms.Form10.Visible = False
                       Ui.Forms.Form14.Visible = False
                   End Sub)
        End Try
    End Sub
End Class
