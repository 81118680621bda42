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
        Dim shown = IO.Path.Combine(Station.Home, "hostprograms.log")
        IO.File.Delete(shown)
        Dim main = Ui.MainForm()
        Dim boxes = Ui.Answer(Sub() main.ContentsToolStripMenuItem1.PerformClick())
        Dim text = ""
        For i = 1 To 50
            Threading.Thread.Sleep(100)
            If IO.File.Exists(shown) Then text = IO.File.ReadAllText(shown)
            If text <> "" Then Exit For
        Next
        Assert.Empty(boxes)
        Assert.Equal("xdg-open: http://support.example/help/Introduction.html" & vbLf, text)
    End Sub

    ' Help > Check for Updates: the program is not network-deployed, so nothing is shown and no
    ' error is logged (Mono's own System.Deployment made this a TypeLoadException).
    <Fact>
    Public Sub CheckForUpdatesTakesItsNotDeployedPath()
        Ui.MainForm()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Form1
                   main.SubRoutineName = ""
                   main.UpdateMenuItem.PerformClick()
                   Assert.Equal("", main.SubRoutineName)
                   Assert.False(Ui.Forms.Form10.Visible)
               End Sub)
    End Sub
End Class
