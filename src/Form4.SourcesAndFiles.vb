' Handles the settings form: choosing the data source, choosing files for the graph image and
' weather data, and connecting to a serial device. The dialog methods stop Form1.Timer_Main before
' a file dialog opens and start it again afterwards, so polling pauses while a path is chosen.
' Each chosen path is copied into a Form1 field and into My.Settings. The source radio buttons
' switch which controls are visible and close Form1.myport. The Local path then relies on
' ConnectToModule, which probes a port, swaps it into Form1.myport on success and retries through
' TimerComRetry on failure.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO
Imports System.Threading
Imports System.Media
Imports System.Deployment.Application
Imports System.IO.Ports

Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A value that rounds to -17 while Form11's Fahrenheit button is checked is replaced with
        ' -31. The bold check below treats both numbers alike.
        If Math.Round(CloudClearNumericUpDown.Value) = -17 And Form11.RbtnFahrenheit.Checked = True Then
            CloudClearNumericUpDown.Value = -31
        End If

        ' This uses the fixed pair -31 and -17. After load, the ValueChanged handler compares
        ' against MarkerNumber instead.
        If Math.Round(CloudClearNumericUpDown.Value) = -31 Or Math.Round(CloudClearNumericUpDown.Value) = -17 Then
            CloudClearNumericUpDown.Font = New Font(CloudClearNumericUpDown.Font, FontStyle.Bold)
        Else
            CloudClearNumericUpDown.Font = New Font(CloudClearNumericUpDown.Font, FontStyle.Regular)
        End If
        ' With the external sensor option on, the sensor button is shown and CheckExtSensors runs.
        ' With it off, the two Form3 labels are blanked so no stale reading stays on screen.
        If ckbxExtTemp.Checked = True Then
            btnExternalSensor.Visible = True
            CheckExtSensors()
        End If
        If ckbxExtTemp.Checked = False Then
            btnExternalSensor.Visible = False
            Form3.SensorLabel.Text = ""
            Form3.ScopeTemp.Text = ""
        End If
    End Sub

    Private Sub Settings_Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Settings_Close_Button.Click

        ' Order matters: redraw, save settings, then reconnect and restart Timer_Main. Any
        ' exception skips the remaining steps; it is logged and Timer_Main is restarted, so the
        ' passes go on and report the port's state.
        Try
            Form3.Graph()
            Form3.Chart_Title.Text = Chart_Title_Textbox.Text
            Me.Visible = False
            My.Settings.Save()
            ' Form3 stays above other windows only while the checkbox is ticked. Unticking it
            ' clears TopMost again.
            If Checkbox_ChartTopMost.Checked = True Then
                Form3.TopMost = True
            Else
                Form3.TopMost = False
            End If

            ' The port is closed whatever source is selected. It is reopened only for the Local
            ' source, using the name now in ComPortCombo.
            If Form1.myport.IsOpen Then
                Form1.myport.Close()
            End If

            If LocalRadioButton.Checked = True Then
                Form1.myport.PortName = ComPortCombo.Text
                Form1.myport.Open()
                Form1.Get_Data()
            End If
            ' The timer restarts for every source, so LAN and Remote polling resume even though no
            ' port is opened for them.
            Form1.Timer_Main.Enabled = True

        Catch ex As Exception
            Form1.SubRoutineName = "Settings_Close"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()
            Form1.Timer_Main.Enabled = True
        End Try
    End Sub

    Private Sub Button_Save_Jpeg_Dialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Save_Jpeg_Dialog.Click
        SaveJpegDialog()
    End Sub

    ''' <summary>
    ''' Timer_Main is stopped so polling does not run while the dialog is open, and started again
    ''' however the dialog closes.
    ''' </summary>
    Public Sub SaveJpegDialog()
        Form1.Timer_Main.Enabled = False

        ' FilterIndex is 1-based, so index 1 means png and index 2 means jpg.
        ' SaveFileDialog_Graph_FileOk relies on this order.
        SaveFileDialog_Graph.Filter = "png|*.png|jpg|*.jpg"

        ' The last saved name is offered again. With no saved name, the default png name is
        ' offered.
        If Not Form1.Jpeg_Filename = "" Then
            SaveFileDialog_Graph.FileName = Form1.Jpeg_Filename
        Else
            SaveFileDialog_Graph.FileName = "weathergraph.png"
        End If

        SaveFileDialog_Graph.Title = ("Choose a file name and file type to save the weather graph image.")
        SaveFileDialog_Graph.ShowDialog()
        ' The timer is restarted here even if the dialog was cancelled. FileOk, which runs first
        ' when a file is confirmed, also restarts it.
        Form1.Timer_Main.Enabled = True
    End Sub

    Private Sub SaveFileDialog_Graph_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog_Graph.FileOk

        ' The extension is cut at the last dot and then rebuilt from the chosen filter. For
        ' example, "C:\x\graph.jpg" saved with FilterIndex 1 becomes "C:\x\graph.png".
        SaveFileDialog_Graph.FileName = SaveFileDialog_Graph.FileName.Remove(SaveFileDialog_Graph.FileName.LastIndexOf("."))
        If SaveFileDialog_Graph.FilterIndex = 1 Then Form1.Jpeg_Filename = SaveFileDialog_Graph.FileName + ".png" Else Form1.Jpeg_Filename = SaveFileDialog_Graph.FileName + ".jpg"

        My.Settings.Jpeg_Filename = Form1.Jpeg_Filename

        Form1.Timer_Main.Enabled = True

    End Sub

    Private Sub CreateWxCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateWxCheckBox.Click
        ' The Save button is only offered while weather-file output is enabled.
        If CreateWxCheckBox.Checked = True Then
            SaveWxButton.Visible = True
        Else
            SaveWxButton.Visible = False
        End If

        ' Turning the option on with no file name set opens the save dialog at once, so output
        ' never starts without a path.
        If CreateWxCheckBox.Checked = True And Form1.WeatherFileName = "" Then
            MessageBox.Show("Choose a path and file name to save the weather data file.", "DalvaZo")
            WeatherFileSaveDialog()
        End If

    End Sub

    Private Sub SaveWxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveWxButton.Click
        WeatherFileSaveDialog()
    End Sub

    Public Sub WeatherFileSaveDialog()
        Form1.Timer_Main.Enabled = False
        SaveWxFileDialog.Filter = "txt files (*.txt)|*.txt"
        SaveWxFileDialog.FilterIndex = 1

        If Form1.WeatherFileName <> "" Then
            SaveWxFileDialog.FileName = Form1.WeatherFileName
        Else
            SaveWxFileDialog.FileName = "weatherdata.txt"
        End If

        SaveWxFileDialog.Title = ("Choose a path and file name to save the weather data file.")
        SaveWxFileDialog.ShowDialog()

        ' FileName is copied whether the dialog was confirmed or cancelled. On cancel it still
        ' holds the value preset above, so the stored name is the previous one or
        ' "weatherdata.txt".
        Form1.WeatherFileName = SaveWxFileDialog.FileName
        My.Settings.WeatherFileName = Form1.WeatherFileName
        ' WxFlag is cleared after every run of this dialog.
        Form1.WxFlag = False

        Form1.Timer_Main.Enabled = True
    End Sub

    Private Sub CheckBox_Savejpeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Savejpeg.Click

        If CheckBox_Savejpeg.Checked = True Then
            Button_Save_Jpeg_Dialog.Visible = True
        Else
            Button_Save_Jpeg_Dialog.Visible = False
        End If

        ' This works like the weather-file checkbox: enabling image saving with no file name
        ' forces the dialog to open.
        If CheckBox_Savejpeg.Checked = True And Form1.Jpeg_Filename = "" Then

            MessageBox.Show("Please select a filename and destination for the weathergraph image file.", "DalvaZo")
            SaveJpegDialog()
        End If

    End Sub

    Private Sub CloudClearNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloudClearNumericUpDown.ValueChanged
        ' A font change from a value that cannot be compared is reported to the user as a request
        ' for negative numbers.
        Try
            If Math.Round(CloudClearNumericUpDown.Value) = MarkerNumber Then
                CloudClearNumericUpDown.Font = New Font(CloudClearNumericUpDown.Font, FontStyle.Bold)
            Else
                CloudClearNumericUpDown.Font = New Font(CloudClearNumericUpDown.Font, FontStyle.Regular)
            End If
        Catch ex As Exception
            MessageBox.Show("Use negative numbers only", "DalvaZo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    Private Sub LocalRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalRadioButton.CheckedChanged
        ' Only Local shows the COM port picker and Connect button. It also sets the LANBtn setting
        ' to False.
        If LocalRadioButton.Checked = True Then
            btnConnect.Visible = True
            ComPortCombo.Visible = True
            RemoteSaveButton.Visible = False
            lblRemoteFilePath.Visible = False
            My.Settings.LANBtn = False
            lblComResult.Visible = True
            lblcomPort.Visible = True
        End If


    End Sub

    Private Sub LANRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LANRadioButton.CheckedChanged
        If LANRadioButton.Checked = True Then
            ' LANBtn is True only while LAN is selected. The Local and Remote handlers both reset
            ' it to False.
            My.Settings.LANBtn = True
            btnConnect.Visible = False
            RemoteSaveButton.Visible = False
            lblRemoteFilePath.Visible = False
            ComPortCombo.Visible = False
            btnConnect.Visible = False
            lblComResult.Visible = False
            lblcomPort.Visible = False
        End If

    End Sub

    Private Sub RemoteRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteRadioButton.CheckedChanged

        If RemoteRadioButton.Checked = True Then

            RemoteSaveButton.Visible = True
            ComPortCombo.Visible = False
            btnConnect.Visible = False
            lblComResult.Text = ""
            lblRemoteFilePath.Visible = True
            My.Settings.LANBtn = False
            lblComResult.Visible = False
            lblcomPort.Visible = False


        End If

        ' Choosing Remote triggers an immediate Form1.Get_Data call without waiting for the timer.
        If RemoteRadioButton.Checked = True Then
            Form1.Get_Data()
        End If

    End Sub

    Private Sub LocalRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalRadioButton.Click
        Try
            ' Any open port is closed before Local is re-selected. FindPorts then refreshes the
            ' port list. Exceptions here are swallowed without logging.
            If Form1.myport.IsOpen Then
                Form1.myport.Close()
            End If
            btnConnect.Enabled = True
            If LocalRadioButton.Checked = True Then
                Form1.FindPorts()
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub RemoteRadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteRadioButton.Click
        Try
            ' Remote needs no serial port, so an open one is released. Failures are ignored.
            If Form1.myport.IsOpen Then
                Form1.myport.Close()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub RadioButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RemoteRadioButton.Click, LocalRadioButton.Click, LANRadioButton.Click


    End Sub

    Private Sub RemoteSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteSaveButton.Click

        remotelog_File_Open_Dialog()

    End Sub

    Public Sub remotelog_File_Open_Dialog()

        Form1.Timer_Main.Enabled = False

        ' The last remote log path is offered again. With none saved, "remotedata.txt" is offered.
        If Not Form1.RemoteLogFilePath = "" Then
            Form1.OpenFileDialog_remoteLog.FileName = Form1.RemoteLogFilePath
        Else
            Form1.OpenFileDialog_remoteLog.FileName = "remotedata.txt"
        End If

        Form1.OpenFileDialog_remoteLog.Filter = "txt|*.txt|all files|*.*"
        Form1.OpenFileDialog_remoteLog.Title = "Please navigate to the ""remotedata.txt"" file location."

        Form1.OpenFileDialog_remoteLog.ShowDialog()
        ' The path is stored even when the dialog is cancelled, in which case it keeps the preset
        ' value.
        Form1.RemoteLogFilePath = Form1.OpenFileDialog_remoteLog.FileName

        My.Settings.RemoteLogFilePath = Form1.RemoteLogFilePath

        Form1.Timer_Main.Enabled = True

    End Sub


    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click

        ConnectToModule()

    End Sub

    Public Sub ConnectToModule()

        Dim port As Global.System.IO.Ports.SerialPort = Nothing
        Try
            lblComResult.Text = "Connecting"
            Thread.Sleep(400)
            Dim checking As String

            ' The probe port runs at 9600 baud with 8 data bits, no parity and one stop bit.
            port = New SerialPort(ComPortCombo.Text, 9600, Parity.None, 8, StopBits.One)

            ' The current port is closed first so that the same COM name can be opened by the
            ' probe.
            If Form1.myport.IsOpen Then
                Form1.myport.Close()
            End If

            With port
                .Close()
                .Open()
                .WriteTimeout = 500
                .ReadTimeout = 500
                .WriteLine("send")
                ' The handshake writes "send" and reads until an "a" arrives. If nothing arrives
                ' within 500 ms, ReadTo throws and control goes to the retry logic.
                checking = .ReadTo("a")

            End With

            ' Form1.myport is replaced only after a successful reply, so a failed probe never
            ' becomes the active port.
            Form1.myport = port
            Form1.Get_Data()

            'DEVICE FOUND - setup for "ready" state
            btnConnect.Enabled = False
            Form1.Timer_Main.Enabled = True

        Catch ex As Exception
            ' The port of a failed handshake is closed, so the retry can open it again.
            If port IsNot Nothing Then port.Close()
            ' Each failure schedules another attempt 600 ms later through TimerComRetry. Once
            ' comErrorRetry reaches 4, retrying stops and Connect is enabled again.
            comErrorRetry = comErrorRetry + 1
            If comErrorRetry < 4 Then
                TimerComRetry.Interval = 600
                TimerComRetry.Enabled = True
            Else
                lblComResult.Text = "Device not found"
                btnConnect.Enabled = True
            End If

        Finally
        End Try
    End Sub

    Private Sub TimerComRetry_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerComRetry.Tick
        ' The timer is switched off before retrying, so each tick produces exactly one attempt.
        ' Any further retry must be re-armed by ConnectToModule itself.
        TimerComRetry.Enabled = False
        ConnectToModule()
    End Sub

    Private Sub ComPortCombo_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ComPortCombo.DragDrop

        btnConnect.Enabled = True

    End Sub

    Private Sub ComPortCombo_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComPortCombo.DropDown
        ' Opening the port list re-enables Connect, which a successful connection had disabled.
        btnConnect.Enabled = True
    End Sub

    Private Sub WindLimitNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindLimitNumericUpDown.ValueChanged

        ' Bold marks a value of exactly 20.
        If Not WindLimitNumericUpDown.Value = 20 Then
            WindLimitNumericUpDown.Font = New Font(WindLimitNumericUpDown.Font, FontStyle.Regular)
        Else
            WindLimitNumericUpDown.Font = New Font(WindLimitNumericUpDown.Font, FontStyle.Bold)
        End If
    End Sub

    Private Sub IntervalNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntervalNumericUpDown.ValueChanged
        If Not IntervalNumericUpDown.Value = 20 Then
            IntervalNumericUpDown.Font = New Font(IntervalNumericUpDown.Font, FontStyle.Regular)
        Else
            IntervalNumericUpDown.Font = New Font(IntervalNumericUpDown.Font, FontStyle.Bold)
        End If
    End Sub

    Private Sub TimeLineNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeLineNumericUpDown.ValueChanged
        If Not TimeLineNumericUpDown.Value = 3 Then
            TimeLineNumericUpDown.Font = New Font(TimeLineNumericUpDown.Font, FontStyle.Regular)
        Else
            TimeLineNumericUpDown.Font = New Font(TimeLineNumericUpDown.Font, FontStyle.Bold)
        End If
        ' Convert.ToInt32 on a Decimal rounds to even, so 2.5 becomes 2 and 3.5 becomes 4 in
        ' Form1.timeLine.
        Form1.timeLine = Convert.ToInt32(TimeLineNumericUpDown.Value)
    End Sub

    Private Sub TimeLineNumericUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeLineNumericUpDown.Click

    End Sub

End Class
