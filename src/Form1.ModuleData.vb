' Collects weather readings on each pass from one of three sources chosen in Form4: a serial
' module polled with a "send" line, a remote text file, or an HTTP request to the module's network
' address made on a BackgroundWorker. All three fill the same shared fields (header, temperatures,
' readings, power, firmware, barometer) and then run FirmwareCheck, AdjustAmbient and AdjustData.
' Failures pass through retry counters and one-shot timers: serial recursion and Reset_Port,
' TimerRemoteRetry, and TimerEthernetRetry. Repeated failure either shows Form7 with a two-minute
' shutdown timer or, when backup is checked, switches to the remote file. loopIteration keeps
' errors quiet on the first passes.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Net
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Remote file read/write"
    ''' <summary>
    ''' Runs one acquisition pass. TimerRemoteRetry_Tick also calls it, and so does Get_Data itself
    ''' when a serial read fails. Each mode is tested with its own If, so the mode that is checked
    ''' decides which block does the work.
    ''' </summary>
    Public Sub Get_Data()
        ' loopIteration grows on every call, recursive retries included. The error branches below
        ' stay quiet until it passes 2, so the first passes after start can fail without messages.
        loopIteration = loopIteration + 1
        If Form4.LocalRadioButton.Checked = True Then
            ' External sensor status is refreshed before the module is polled. When the USB or
            ' network link is flagged down, the label shows Error and the flag is set back to
            ' True, so the label is written only on a pass that finds it False.
            If Form4.ckbxExtTemp.Checked Then
                If Form15.Com_connected = False And Form15.ckbxUSB.Checked = True Then
                    Form3.ScopeTemp.Text = "Error"
                    Form15.Com_connected = True
                End If
                If Form16.connected = False And Form15.CkbxEnet.Checked = True Then
                    Form3.ScopeTemp.Text = "Error"
                    Form16.connected = True
                End If
                GetScopeTemp()
            Else
                Form3.ScopeTemp.Text = ""
                Form3.SensorLabel.Text = ""
            End If
            Try
                ' A closed port, such as one closed by Reset_Port, is reopened here before the
                ' request is sent.
                If myport.IsOpen = False Then
                    myport.Open()
                End If
                ' With 500 ms timeouts, a silent module makes each ReadLine below throw, which
                ' lands in the read Catch instead of blocking the pass.
                myport.WriteTimeout = 500
                myport.ReadTimeout = 500
                ' The module answers with one value per line in a fixed order: header, ambient,
                ' sky, dampness, darkness, humidity and wind speed. A header with a dash adds a
                ' power value and, for firmware 1.9 or later, a barometer value.
                myport.WriteLine("send")
            Catch ex As Exception
                ' A write failure is only recorded, not retried. The read below still runs and
                ' normally fails as well.
                If loopIteration > 2 Then
                    lblError.Text = "Serial error, retry..."
                    ErrorMessage = ex.Message
                    SubRoutineName = "Get_Data_WriteToModule"
                End If
            End Try

            Try
                headerLine = myport.ReadLine
                ' Val returns 0 for a line with no leading number instead of throwing. So a
                ' garbled value is stored as 0, and only a timeout or a closed port reaches the
                ' Catch.
                Ambient_Temperature = Val(myport.ReadLine)
                Sky_Temperature = Val(myport.ReadLine)
                dampnessReading = Val(myport.ReadLine)
                darknessReading = Val(myport.ReadLine)
                humidity = Val(myport.ReadLine)
                windspeedReading = Val(myport.ReadLine)

                ' A dash in the header marks the extended format. The firmware string is the text
                ' after the last dash, so header "Data-1.95" gives "1.95", and fwv keeps its first
                ' three characters, "1.9".
                If headerLine.Contains("-") Then
                    extendedData = True
                    powerCheck = Val(myport.ReadLine)
                    firmwareVersion = headerLine.Substring(headerLine.LastIndexOf("-") + 1)
                    If firmwareVersion.Length > 3 Then
                        fwv = firmwareVersion.Substring(0, 3)
                    Else
                        fwv = firmwareVersion
                    End If
                    ' Val("1.9") is 1.9, so the extra line is read for 1.9 and above. The raw
                    ' value is scaled and rounded to two places: 100000 becomes 29.52998751,
                    ' stored as 29.53.
                    If Val(fwv) >= 1.9 Then
                        baro = Math.Round(Val(myport.ReadLine) * 0.0002952998751, 2)
                    End If
                Else
                    ' A header with no dash is the older format. No power or barometer lines
                    ' follow, so power is assumed to be 1 and the firmware shown is "1.4".
                    powerCheck = 1
                    firmwareVersion = "1.4"
                End If
                lblError.Text = "Connected"
                Form4.lblComResult.Text = "Connected"
                ' A good read clears both the consecutive-failure counter and the retry counter,
                ' so the thresholds below count only failures since the last success.
                currentLoopIteration = 0
                retryCount = 0
                Form3.lblFirmware.Text = firmwareVersion
                FirmwareCheck()
                AdjustAmbient()
                AdjustData()
                localError = False
            Catch ex As Exception
                ' retryCount allows two immediate retries. The first and second failures call
                ' Get_Data again, which resends "send"; the third failure falls through to the
                ' escalation below.
                If loopIteration > 2 Then
                    lblError.Text = "Serial error, retrying..."
                    retryCount = retryCount + 1
                    If retryCount < 3 Then
                        Get_Data()
                        Exit Sub
                    End If
                    ' Once the recursive retries are spent, the port is reset only if the last
                    ' header read contained "Data". retryCount is 3, 4 or 5 when a reset happens,
                    ' so at most three resets occur between successes.
                    If headerLine <> "" Then
                        If loopIteration > 2 And headerLine.Contains("Data") And retryCount < 6 Then
                            Reset_Port()
                        End If
                    End If
                    ErrorMessage = ex.Message
                    SubRoutineName = "Get_Data_ReadFromModule"
                    ' More than three escalated failures in a row lead either to the backup switch
                    ' or to the shutdown alert. An hdwAlert of 1 blocks both.
                    currentLoopIteration = currentLoopIteration + 1
                    ' With backup enabled and a remote path set, the mode flips to the remote file
                    ' and the pass ends. With no path set, only the label changes, and the alert
                    ' below is not raised because it requires backup to be off.
                    If currentLoopIteration > 3 And hdwAlert <> 1 And Form4.ckbxBackup.Checked Then
                        lblError.Text = "Error reading sensors"
                        If RemoteLogFilePath <> "" Then
                            Form4.RemoteRadioButton.Checked = True
                            Form4.LocalRadioButton.Checked = False
                            currentLoopIteration = 0
                            Form2.Visible = True
                            Exit Sub
                        End If
                    End If
                    ' The message promises two minutes, which matches the 120000 ms shutdown
                    ' timer. A set cancelAlert keeps the timer from being armed again.
                    If currentLoopIteration > 3 And hdwAlert <> 1 And cancelAlert = False And Form4.ckbxBackup.Checked = False Then
                        Form7.MessageLabel.Text = "Unable to read data from weather module." & vbCrLf & "If the problem is not corrected, system will issue shutdown" & vbCrLf & "alert in two minutes." & vbCrLf & "Click 'OK' to dismiss this message and cancel alert."
                        localError = True
                        Form7.Visible = True
                        Form7.Timer_Shutdown.Interval = 120000
                        Form7.Timer_Shutdown.Enabled = True
                        WriteErrorLog()
                    End If
                    ' Even after a failed read, the safety check, the optional chart image, the
                    ' graph and the weather file are refreshed, using values kept from earlier
                    ' passes.
                    CheckSafe()
                    If Form4.CheckBox_Savejpeg.Checked = True Then
                        Copy_Chart_To_Bitmap()
                    End If
                    GraphInitialize()
                    WriteWeatherFile()
                End If
            End Try
        End If

        '=========================================================================================
        If Form4.RemoteRadioButton.Checked Then
            ' Timer_Main is enabled again on every remote pass. It is turned off only while the
            ' user is asked for a path.
            lblError.Text = ""
            Timer_Main.Enabled = True
            ' remoteConnected tells a path that was never read apart from a file that has since
            ' disappeared. The first case prompts for a path; the second is counted below.
            If My.Computer.FileSystem.FileExists(RemoteLogFilePath) = False And remoteConnected = False Then
                Timer_Main.Enabled = False
                MessageBox.Show("Please set the path to the remote data file.", "DalvaZo")
                Form4.remotelog_File_Open_Dialog()
            End If
            If My.Computer.FileSystem.FileExists(RemoteLogFilePath) = False And remoteConnected = True Then
                ' On the tenth pass in a row without the file, a 10 s shutdown timer starts. From
                ' the eleventh pass on, hdwAlert and rainFall are set to 1 and CheckSafe,
                ' WriteWeatherFile and CopywxFile run with those values on every pass. Any pass
                ' that finds the file resets the count.
                remoteErrorCounter = remoteErrorCounter + 1
                If remoteErrorCounter = 10 Then
                    Form7.Timer_Shutdown.Interval = 10000
                    Form7.Timer_Shutdown.Enabled = True
                End If
                If remoteErrorCounter > 10 Then
                    hdwAlert = 1
                    rainFall = 1
                    CheckSafe()
                    WriteWeatherFile()
                    CopywxFile()
                End If
            Else
                remoteErrorCounter = 0
            End If
            Try
                If My.Computer.FileSystem.FileExists(RemoteLogFilePath) Then
                    ' The file follows the serial layout. Power and firmware are read only if
                    ' lines remain after wind speed; they may be followed by the external sensor
                    ' temperature and then a barometer value, which is read here without scaling.
                    Using readfile As New IO.StreamReader(RemoteLogFilePath)
                    With readfile
                        headerLine = .ReadLine()
                        Ambient_Temperature = Math.Round(Val(.ReadLine), 1)
                        Sky_Temperature = Math.Round(Val(.ReadLine), 1)
                        dampnessReading = .ReadLine
                        ' Math.Round with no digit count rounds to a whole number using
                        ' round-half-to-even, so a darkness of 2.5 becomes 2 and 3.5 becomes 4.
                        darknessReading = Math.Round(Val(.ReadLine))
                        humidity = Math.Round(Val(.ReadLine))
                        windspeedReading = Val(.ReadLine)
                        If readfile.EndOfStream = False Then
                            powerCheck = Val(.ReadLine)
                            firmwareVersion = (.ReadLine)
                        Else
                            firmwareVersion = "1.4"
                            powerCheck = 1
                        End If
                        If firmwareVersion.Length > 3 Then
                            fwv = firmwareVersion.Substring(0, 3)
                        Else
                            fwv = firmwareVersion
                        End If
                        If readfile.EndOfStream = False Then
                            scopeTemp = (Val(.ReadLine))
                            readScopetemp = True
                            ' The external reading is shown only when no scope graph option is
                            ' checked and the value is nonzero. In Fahrenheit mode the stored
                            ' scopeTemp itself is converted, so 20 becomes 20 * 1.8 + 32 = 68.
                            If Form4.Scope_Graph2.Checked = False And Form4.Scope_Graph3.Checked = False _
                            And Form4.Scope_Graph4.Checked = False Then
                                If scopeTemp <> 0 Then
                                    Form3.SensorLabel.Text = "Ext. Sensor:"
                                    If Form11.RbtnCelsius.Checked = True Then
                                        Form3.ScopeTemp.Text = Math.Round(scopeTemp, 2) & Chr(176) & " C"
                                    Else
                                        scopeTemp = Math.Round(scopeTemp * 1.8 + 32, 1)
                                        Form3.ScopeTemp.Text = Math.Round(scopeTemp, 2) & Chr(176) & " F"
                                    End If
                                End If
                            End If
                        End If
                        If Val(fwv) >= 1.9 Then
                            baro = Val(.ReadLine)
                        End If
                        .Close()
                    End With
                    End Using
                    If firmwareVersion.Length > 3 Then
                        fwv = firmwareVersion.Substring(0, 3)
                    Else
                        fwv = firmwareVersion
                    End If
                    Form3.lblFirmware.Text = firmwareVersion
                    remoteConnected = True
                    lblError.Text = "Data link connected"
                    lblError.Refresh()
                Else
                    lblError.Text = "Check remote data"
                    Form3.AddNewPoint()
                End If

                ' A header without "Data" marks the file as invalid. From the second pass a
                ' warning is shown, and from the fourth an exception is thrown so the retry logic
                ' in the Catch takes over. A valid header resets the failure counters.
                If headerLine.Contains("Data") = False And loopIteration > 1 Then
                    lblError.Text = "Check remote data"
                    Form3.AddNewPoint()
                Else
                    currentLoopIteration = 0
                    remoteRetryCounter = 0
                    remoteError = False
                End If
                If headerLine.Contains("Data") = False And loopIteration > 3 Then
                    Throw New ApplicationException("Exception Occurred ")
                End If
            Catch ex As Exception
                ' Up to four failures in a row are retried after 230 ms through TimerRemoteRetry,
                ' which calls Get_Data again. The fifth and later failures fall through, since the
                ' counter returns to 0 only on a valid header.
                remoteRetryCounter = remoteRetryCounter + 1
                If remoteRetryCounter < 5 Then
                    TimerRemoteRetry.Interval = 230
                    TimerRemoteRetry.Enabled = True
                    Exit Sub
                End If
                ' After the first passes, each further failure is logged. From the fourth in a
                ' row, Form7 is shown with the two-minute shutdown timer. The pass then ends, so
                ' the staleness check below is skipped.
                If loopIteration > 2 Then
                    ErrorMessage = ex.Message
                    SubRoutineName = "Get_Data Remote"
                    WriteErrorLog()
                    lblError.Text = "Check remote data"
                    currentLoopIteration = currentLoopIteration + 1
                    If currentLoopIteration > 3 Then
                        lblError.Text = "Check remote data"
                        If hdwAlert <> 1 And cancelAlert = False Then
                            Form7.MessageLabel.Text = "No remote data is being received." & vbCrLf & "If the problem is not corrected, system will issue shutdown" & vbCrLf & "alert in two minutes." & vbCrLf & "Click 'OK' to dismiss this message and cancel alert."
                        End If
                        remoteError = True
                        Form7.Visible = True
                        Form7.Timer_Shutdown.Interval = 120000
                        Form7.Timer_Shutdown.Enabled = True
                        CheckSafe()
                        WriteWeatherFile()
                    End If
                    Exit Sub
                End If
            End Try

            'now check to see if the file's write time is more than 5 minutes old
            If Form4.RemoteRadioButton.Checked Then
                Try
                    If My.Computer.FileSystem.FileExists(RemoteLogFilePath) Then
                        Dim info As IO.FileInfo = New IO.FileInfo(RemoteLogFilePath)
                        ' And binds tighter than Or, so this reads as two alternatives, and each
                        ' needs more than 2 minutes since wxStartTime. It fires when the file was
                        ' last written more than 5 minutes ago (for example, 6 minutes ago), or
                        ' when the write time seen on the previous pass is more than 5 minutes
                        ' later than the current one.
                        If (prevRemoteFileTime > info.LastWriteTime.AddMinutes(5)) And (Date.Now > wxStartTime.AddMinutes(2)) Or (Date.Now > info.LastWriteTime.AddMinutes(5)) And (Date.Now > wxStartTime.AddMinutes(2)) Then
                            lblError.Text = "Data is not updating"
                            SubRoutineName = "Remote data not updating; Network error?"
                            WriteErrorLog()
                            If cancelAlert = False Then
                                FileTimeError = True
                                Form7.Visible = True
                                Form7.Timer_Shutdown.Interval = 120000
                                Form7.Timer_Shutdown.Enabled = True
                                If hdwAlert <> 1 Then
                                    Form7.MessageLabel.Text = "Remote data is not being updated." & vbCrLf & "If the problem is not corrected, system will issue shutdown" & vbCrLf & "alert in two minutes." & vbCrLf & "Click 'OK' to dismiss this message and cancel alert."
                                End If

                            Else
                                FileTimeError = False
                                If loopIteration < 2 Then Exit Sub
                            End If
                        Else
                            ' A fresh file stops any pending shutdown timer and hides Form7,
                            ' whatever raised the alert.
                            Form7.Timer_Shutdown.Enabled = False
                            Form7.Visible = False
                            FileTimeError = False
                        End If
                        ' The write time is kept for the next pass's comparison. The readings are
                        ' processed only after the staleness check.
                        prevRemoteFileTime = info.LastWriteTime
                        FirmwareCheck()
                        AdjustAmbient()
                        AdjustData()
                    End If
                Catch ex As Exception
                    ErrorMessage = ex.Message
                    SubRoutineName = ("GetData")
                    WriteErrorLog()
                End Try
            End If
        End If
        Try
            If Form4.LANRadioButton.Checked = True Then
                ' An empty address, an address without a dot, or the one literal address tested
                ' here ends the pass with a prompt and sends no request.
                If IP_Address = "" Or IP_Address = "" Or IP_Address = "192.168.1.177" Or IP_Address.Contains(".") = False Then
                    MessageBox.Show("No IP address found. Please check Ethernet settings.", "DalvaZo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                BackgroundWorker1.WorkerSupportsCancellation = True
                IP_Address = IP_Address.Trim()
                wanPort = ":" + Form13.tboxPort.Text
                ' Only one request is in flight at a time. A pass that finds the worker busy
                ' starts nothing, so currentLoopIteration counts only requests that were launched.
                If BackgroundWorker1.IsBusy <> True Then
                    BackgroundWorker1.RunWorkerAsync()
                    currentLoopIteration = currentLoopIteration + 1
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Posts a single space as the body. The reply text lands in wData, which GetEthernetData
    ''' splits once the worker completes.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        uploadData = " "
        UploadString("http://" + IP_Address + wanPort)
    End Sub
    ''' <summary>
    ''' Runs on the worker thread from DoWork, for each pass and each retry. errCount counts
    ''' consecutive failures and is cleared on success.
    ''' </summary>
    Public Sub UploadString(ByVal address As String)
        Try
            Using client As WebClient = New WebClient()
                client.Encoding = System.Text.Encoding.UTF8
                wData = client.UploadString(address, uploadData)
                errCount = 0
                reqError = False
            End Using
        Catch ex As Exception
            errCount += 1
            reqError = True
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The retry timer runs the worker again, so its result is parsed here too.
        If reqError = True And errCount <= 3 Then
            TimerEthernetRetry.Interval = 1000
            TimerEthernetRetry.Enabled = True
        End If
        ' From the fourth failure in a row the error is logged on each completion.
        ' TimerEthernetRetry is no longer armed, so further requests come only from later passes.
        If reqError = True And errCount > 3 Then
            ErrorMessage = "Network error:"
            SubRoutineName = "SendUrlRequest"
            lblError.Text = "Unable to complete network request"
            SubRoutineName = "SendURLRequest"
            WriteErrorLog()
            GetEthernetData()
        Else
            If reqError = False Then
                lblError.Text = "Ethernet Connected"
                enetError = False
            End If
            GetEthernetData()
        End If
        If Form4.ckbxExtTemp.Checked Then
            If Form15.Com_connected = False And Form15.ckbxUSB.Checked = True Then
                Form3.ScopeTemp.Text = "Error"
            End If
            If Form16.connected = False And Form15.CkbxEnet.Checked = True Then
                Form3.ScopeTemp.Text = "Error"
            End If
            GetScopeTemp()
        Else
            Form3.ScopeTemp.Text = ""
            Form3.SensorLabel.Text = ""
        End If
        ' The shutdown alert needs both more than three launched requests and more than six
        ' failures in a row. With backup on, more than five failures switch the mode to the remote
        ' file instead.
        If currentLoopIteration > 3 And cancelAlert = False And Form4.ckbxBackup.Checked = False And errCount > 6 Then
            Form7.MessageLabel.Text = "Unable to read data from weather module." & vbCrLf & "If the problem is not corrected, system will issue shutdown" & vbCrLf & "alert in two minutes." & vbCrLf & "Click 'OK' to dismiss this message and cancel alert."
            enetError = True
            Form7.Visible = True
            Form7.Timer_Shutdown.Interval = 120000
            Form7.Timer_Shutdown.Enabled = True
            If Form4.ckbxExtTemp.Checked Then
                GetScopeTemp()
            End If
            WriteErrorLog()
            GetEthernetData()

        End If
        If currentLoopIteration > 3 And cancelAlert = False And errCount > 5 And Form4.ckbxBackup.Checked = True Then
            Form4.RemoteRadioButton.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' One-shot timer: it is disabled on its first tick, then starts the worker unless the worker
    ''' is still busy.
    ''' </summary>
    Private Sub TimerEthernetRetry_Tick(sender As System.Object, e As System.EventArgs) Handles TimerEthernetRetry.Tick
        TimerEthernetRetry.Enabled = False
        If BackgroundWorker1.IsBusy <> True Then BackgroundWorker1.RunWorkerAsync()
    End Sub
    Public Sub GetEthernetData()
        Try

            ' i tracks the last filled index. Empty entries from repeated spaces are squeezed out
            ' in place: "Data-1.9  21 -5" splits into four entries, one of them empty, and
            ' compacts to three. ReDim Preserve then trims the array to i + 1 elements.
            Dim i As Integer = -1
            responseText = wData
            If (responseText.Trim <> String.Empty) Then
                Dim Fields As String() = responseText.Split(New [Char]() {" "c})
                For ii As Integer = 0 To Fields.Length - 1
                    If Fields(ii) <> "" Then
                        i += 1
                        Fields(i) = Fields(ii)
                    End If
                Next
                ReDim Preserve Fields(i)
                headerLine = Fields(0)
                ' Fields(0) to Fields(7) follow the serial order. A reply with fewer fields throws
                ' here; the Catch then logs the full exception text, and the remaining fields keep
                ' their old values.
                Ambient_Temperature = Fields(1)
                Sky_Temperature = Fields(2)
                dampnessReading = Fields(3)
                darknessReading = Fields(4)
                humidity = Fields(5)
                windspeedReading = Fields(6)
                powerCheck = Fields(7)
                ' With no dash, LastIndexOf returns -1, so the whole header becomes the firmware
                ' string.
                firmwareVersion = headerLine.Substring(headerLine.LastIndexOf("-") + 1)
                If firmwareVersion.Length > 3 Then
                    fwv = firmwareVersion.Substring(0, 3)
                Else
                    fwv = firmwareVersion
                End If
                If Val(fwv) >= 1.9 Then
                    baro = Math.Round(Val(Fields(8)) * 0.0002952998751, 2)
                End If
            End If
            ' These steps run even for an empty reply, in which case they use the values from the
            ' previous reply.
            Form3.lblFirmware.Text = firmwareVersion
            FirmwareCheck()
            AdjustAmbient()
            AdjustData()
        Catch ex As Exception
            ErrorMessage = ex.ToString
            SubRoutineName = "GetData"
            WriteErrorLog()
        End Try
    End Sub
    Sub FirmwareCheck()
        Try
            Form3.lblFirmware.Text = firmwareVersion
            ' For fwv 1.9 or later, the barometer boxes on Form4's four graph settings are
            ' enabled, along with the groups on Form8 and Form11, and the forecast picture is
            ' shown. Below 1.9 these are disabled, and lblForecast and lblMerc are cleared.
            If fwv >= 1.9 Then
                Form4.G2ckbxBaro.Enabled = True
                Form4.G3ckbxBaro.Enabled = True
                Form4.G4ckbxBaro.Enabled = True
                Form4.G5ckbxBaro.Enabled = True
                Form8.GroupBox6.Enabled = True
                Form11.GroupBox4.Enabled = True
                Form3.PicBoxForecast.Visible = True
            Else
                Form3.lblForecast.Text = ""
                Form3.lblMerc.Text = ""
                Form3.PicBoxForecast.Visible = False
                Form4.G2ckbxBaro.Enabled = False
                Form4.G3ckbxBaro.Enabled = False
                Form4.G4ckbxBaro.Enabled = False
                Form4.G5ckbxBaro.Enabled = False
                Form8.GroupBox6.Enabled = False
                Form11.GroupBox4.Enabled = False
            End If
        Catch ex As Exception
            ErrorMessage = ex.Message
            SubRoutineName = "FirmwareCheck"
            WriteErrorLog()
        End Try
    End Sub
    Private Sub TimerRemoteRetry_Tick(sender As System.Object, e As System.EventArgs) Handles TimerRemoteRetry.Tick
        ' Disabling the timer first keeps it from firing again while Get_Data runs; Get_Data may
        ' arm it again.
        TimerRemoteRetry.Enabled = False
        Get_Data()
    End Sub
    Public Sub Reset_Port()
        Try
            lblError.Text = "Resetting port..."
            lblError.Refresh()
            Form4.lblComResult.Text = "Resetting port..."
            ' Buffers are discarded before closing, so partial lines are not read after
            ' reconnecting. The reconnect is left to Timer_Reset.
            myport.DiscardInBuffer()
            myport.DiscardOutBuffer()
            connected = False
            myport.Close()
        Catch ex As Exception
            SubRoutineName = "Reset Port"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try
        ' The reconnect is armed 1.5 s later even if closing the port threw.
        Timer_Reset.Interval = 1500
        Timer_Reset.Enabled = True

    End Sub
    Private Sub Timer_Reset_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_Reset.Tick
        Timer_Reset.Enabled = False
        Try
            ' "Port reset completed" is logged after the attempt whether or not ConnectToModule
            ' threw, so a failed reconnect leaves both entries in the log.
            Form4.ConnectToModule()
        Catch ex As Exception
            SubRoutineName = "Reset Port"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try
        SubRoutineName = "Reset Port"
        ErrorMessage = "Port reset completed. "
        WriteErrorLog()
    End Sub


#End Region

End Class
