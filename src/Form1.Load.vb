' Startup and timing for the main window, in a partial class. Form1_Load copies saved settings
' into the controls and fields of several other forms and shows then hides some of them so they
' load early. It then makes the document folders and picks one data source from the saved
' connection buttons: remote via Get_Data, a serial port via FindPorts, or the network via
' BackgroundWorker1 with Timer_Main. Timer_Clock_Tick refreshes the time labels once a second and
' counts elapsedSeconds. Timer_Main_Tick calls Get_Data every 20 seconds.
Imports System.Net
Imports System.Threading
Imports System.IO.Ports
Imports System.Deployment.Application
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Declare public variables
    '-----------------------------------------------------------------------------

    'End of Declarations
    '-----------------------------------------------------------------------------

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'this is the program load code
        'only start if we have good data from the modules
        Try

            softwareVersion = "1.340"
            ' The window caption becomes two spaces, a "v" and the version, as in "  v1.340".
            Form3.Text = "  v" + softwareVersion

            ' An empty saved value leaves Form16's current address in place rather than blanking
            ' it.
            If My.Settings.IPaddressE <> "" Then Form16.IP_Address = My.Settings.IPaddressE
            Form16.connected = True

            If My.Settings.LanPortE <> "" Then Form16.lanPort = My.Settings.LanPortE
            ' This inner Try keeps a bad saved port name from ending the whole load. SerialPort
            ' rejects an invalid name or a change while the port is open, and then Com_connected
            ' keeps its earlier value.
            Try
                If My.Settings.TempProbePortName <> "" Then
                    Form15.myPort.PortName = My.Settings.TempProbePortName
                    Form15.Com_connected = True
                End If
            Catch ex As Exception
                ' The error text and routine name are set before WriteErrorLog is called, the same
                ' order the outer handler uses.
                ErrorMessage = ex.Message
                SubRoutineName = "Form1.Load-TempProbePort"
                WriteErrorLog()
            End Try


            If My.Settings.WeatherFileName <> "" Then WeatherFileName = My.Settings.WeatherFileName

            If My.Settings.RemoteLogFilePath <> "" Then RemoteLogFilePath = My.Settings.RemoteLogFilePath

            If My.Settings.Jpeg_Filename <> "" Then Jpeg_Filename = My.Settings.Jpeg_Filename

            ''--------added vr2.617
            If My.Settings.rbtnF = True Then
                ' Setting one radio button False leaves its partner's state as it was, so each
                ' setting clears only the button that disagrees with it.
                Form11.RbtnCelsius.Checked = False
            Else
                Form11.RbtnCelsius.Checked = True
                Form11.RbtnFahrenheit.Checked = False
            End If
            ' The two flags are always opposite, both taken from the one saved setting.
            Form11.fClicked = My.Settings.rbtnF
            Form11.cClicked = Not My.Settings.rbtnF
            If My.Settings.rbtn12hr = True Then
                Form11.rbtn24.Checked = False
            Else
                Form11.rbtn24.Checked = True
                Form11.rbtn12.Checked = False
            End If
            If My.Settings.rbtnmph_ = True Then
                Form11.rbtnkph.Checked = False
            Else
                Form11.rbtnkph.Checked = True
                Form11.rbtnMph.Checked = False
            End If

            If My.Settings.inhg = True Then
                Form11.rbtnhPa.Checked = False
            Else
                Form11.rbtnInHg.Checked = False
                Form11.rbtnhPa.Checked = True
            End If
            ''IF NOT DEFAULT VALUE TAKE SAVED VALUE
            If ambientAdjustCounter <> 360 Then ambientAdjustCounter = My.Settings.ambientCounter
            ' The saved counter is taken only when the current value is not 360. The auto-zero
            ' setting is always copied.
            autoZeroAdjust = My.Settings.autoZero
            ''--------end of added vr2.617

            Form11.Visible = True
            ' Showing and then hiding Form11 makes it load now, the same step the comment further
            ' down gives for Form4.
            Form11.Visible = False

            IP_Address = My.Settings.ipAddress
            ' The weather, run and graph start times are each taken from their own call to Now.
            wxStartTime = Now
            startTime = Now
            startTime_for_graphs = Now
            ' The parent folder is made first, then the subfolder that holds the daily report
            ' file.
            If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex") = False Then My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex")
            If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo") = False Then My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo")
            'delete the daily weather report file and re-create
            If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo" & "\daily.txt") = True Then My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo" & "\daily.txt")

            ' Same show-and-hide step as for Form11, so Form4's Load runs before its radio buttons
            ' and chart options are used. Form8 too, so its bound sensor settings keep what
            ' Form4.ChangeMarker sets before the window is first opened.
            Form4.Visible = True
            Form4.Visible = False
            Form8.Visible = True
            Form8.Visible = False
            ' Ticks every 1000 ms, so the clock labels and elapsedSeconds move once a second.
            Timer_Clock.Interval = 1000
            Timer_Clock.Enabled = True

            ' An empty chart title is not copied, so it cannot clear Form4's text box.
            If Form3.Chart_Title.Text <> "" Then
                Form4.Chart_Title_Textbox.Text = Form3.Chart_Title.Text
            End If

            ' Timer_Main is only given its 20-second interval here. Of these branches, only the
            ' network one enables it.
            Timer_Main.Interval = 20000

            ' The Local setting clears the other two buttons but does not check Local itself.
            If My.Settings.Local_Button = True Then
                Form4.RemoteRadioButton.Checked = False
                Form4.LANRadioButton.Checked = False
            End If

            If My.Settings.LANBtn = False And My.Settings.Local_Button = False Then Form4.RemoteRadioButton.Checked = True

            ' This runs last, so if both the LAN and Local settings are saved as True, LAN wins.
            If My.Settings.LANBtn = True Then
                Form4.LANRadioButton.Checked = True
                Form4.RemoteRadioButton.Checked = False
                Form4.LocalRadioButton.Checked = False

            End If

            ' These three checks are separate, and each starts a different source: a single
            ' Get_Data, a port scan, or the background worker.
            If Form4.RemoteRadioButton.Checked = True Then Get_Data()

            If Form4.LocalRadioButton.Checked = True Then FindPorts()

            If Form4.LANRadioButton.Checked = True Then
                ' RunWorkerAsync throws if the worker is already running, hence the IsBusy check.
                ' The address must also be non-empty, contain a dot and not be the one fixed
                ' address.
                If BackgroundWorker1.IsBusy <> True And IP_Address <> "" And IP_Address <> "" And IP_Address <> "192.168.1.177" And IP_Address.Contains(".") Then

                    If Not IP_Address.Trim() = String.Empty Then
                        Dim ip() As String = IP_Address.Split(".")
                        Dim number As Integer = -1
                        ' Empty parts are squeezed out in place. For "10..0.5", Split gives "10",
                        ' "", "0", "5", the loop keeps 10, 0, 5, and number ends at 2.
                        For i = 0 To ip.Length - 1
                            If Not ip(i) = "" Then
                                number += 1
                                ip(number) = ip(i)
                            End If
                        Next

                        ' Shrinks the array to the number+1 parts kept, then makes it four, one per
                        ' box, so an address with fewer parts leaves the last boxes empty.
                        ReDim Preserve ip(number)
                        ReDim Preserve ip(3)
                        Form13.ip1.Text = ip(0)
                        Form13.ip2.Text = ip(1)
                        Form13.ip3.Text = ip(2)
                        Form13.ip4.Text = ip(3)


                    End If
                    ' The port box text gets a leading colon, so "8080" becomes ":8080".
                    wanPort = ":" & Form13.tboxPort.Text
                    BackgroundWorker1.RunWorkerAsync()
                    Timer_Main.Enabled = True
                End If
            End If

            If Form5.UsernameTextBox.Text <> "" And Form5.HostnameTextBox.Text <> "" Then
                Call Form5.Test_WebHost()
            End If

            'set upload timer
            UploadTimer.Interval = (Form5.UploadNumericUpDn.Value * 1000)

            ' Form3 stays above other windows only when Form4's check box asks for it.
            If Form4.Checkbox_ChartTopMost.Checked = True Then Form3.TopMost = True

            ' For each of graphs 2 to 5, the transparency box can only be used while that graph's
            ' area box is checked.
            If Form4.Graph2AreaCkbx.Checked = True Then Form4.Graph2TransparentCkbx.Enabled = True Else Form4.Graph2TransparentCkbx.Enabled = False

            If Form4.Graph3AreaCkbx.Checked = True Then Form4.Graph3TransparentCkbx.Enabled = True Else Form4.Graph3TransparentCkbx.Enabled = False
            If Form4.Graph4AreaCkbx.Checked = True Then Form4.Graph4TransparentCkbx.Enabled = True Else Form4.Graph4TransparentCkbx.Enabled = False
            If Form4.Graph5AreaCkbx.Checked = True Then Form4.Graph5TransparentCkbx.Enabled = True Else Form4.Graph5TransparentCkbx.Enabled = False

            ' With autoscale off, the matching min/max button is checked so the axis has a scaling
            ' mode.
            If Form4.YAxisAutoscale1.Checked = False Then Form4.MinMaxButton1.Checked = True

            If Form4.YAxisAutoscale2.Checked = False Then Form4.MinMaxButton2.Checked = True
            If Form4.YaxisAutoscale3.Checked = False Then Form4.MinMaxButton3.Checked = True
            If Form4.YaxisAutoscale4.Checked = False Then Form4.MinMaxButton4.Checked = True
            If Form4.YaxisAutoscale5.Checked = False Then Form4.MinMaxButton5.Checked = True

            'add to blink forecast
            Form3.lblForecast.Text = ""
            Form3.lblMerc.Text = ""
            Form3.PicBoxForecast.Visible = False
            Form4.G2ckbxBaro.Enabled = False
            Form4.G3ckbxBaro.Enabled = False
            Form4.G4ckbxBaro.Enabled = False
            Form4.G5ckbxBaro.Enabled = False

            Form8.GroupBox6.Enabled = True
            Form11.GroupBox4.Enabled = False


            timeLine = Form4.TimeLineNumericUpDown.Value


            Form5.btnToggle = My.Settings.btnToggle

            Form4.CheckExtSensors()
            Form8.WindSpeedCalNumericUpDown.DecimalPlaces = 0
            Form8.WindSpeedCalNumericUpDown.Increment = 1

            Form3.Chart_Title.ForeColor = My.Settings.tColor

        Catch ex As Exception
            ' Any exception here skips every step of the load after the failing one, is logged,
            ' and is reported to the user.
            ErrorMessage = ex.Message
            SubRoutineName = "Form1_Load"
            WriteErrorLog()
            MessageBox.Show("Error loading program")
        End Try
    End Sub

    Public Sub Timer_Clock_Tick(sender As Object, e As EventArgs) Handles Timer_Clock.Tick
        Dim date_Label As String

        Dim timeCurrent As DateTime = DateTime.Now
        ' timeString starts in 12-hour form. At 14:05:09 it is "2:05:09 PM", and in 24-hour mode
        ' it becomes "14:05:09".
        Dim timeString As String = timeCurrent.ToString("h:mm:ss tt")
        date_Label = timeCurrent.ToString("dddd, MMMM dd, yyyy ")

        If Form11.rbtn12.Checked Then
            DateTimeLabel.Text = timeCurrent.ToString("h:mm:ss tt  MM/dd/yyyy")
        Else
            timeString = timeCurrent.ToString("HH:mm:ss")
            DateTimeLabel.Text = timeCurrent.ToString("HH:mm:ss  MM/dd/yyyy")
        End If


        ' Form3 shows the time from the chosen format, then five spaces, then the long
        ' weekday-and-date text.
        Form3.Label_Date.Text = timeString & "     " & date_Label

        'add to timer to elapsed seconds
        elapsedSeconds += 1
    End Sub

    Public Sub FindPorts()


        Try
            'Test ports on connection form
            Form4.ComPortCombo.Items.Clear()

            ' The combo box was cleared first, so it lists only the ports present right now.
            Dim portNames() As String = IO.Ports.SerialPort.GetPortNames

            For i As Integer = 0 To portNames.Length - 1
                Form4.ComPortCombo.Items.Add(portNames(i))

            Next

            ' With no saved port, the routine stops before connecting. Otherwise the saved name is
            ' shown, even if that port is not in the list.
            If My.Settings.ComPortComboBox <> "" Then Form4.ComPortCombo.Text = My.Settings.ComPortComboBox Else Exit Sub

            Form4.ConnectToModule()

        Catch ex As Exception
            ' A failure anywhere in this routine, including the connect call, marks both labels
            ' "Not Connected" and shows Form12.
            lblError.Text = "Not Connected"
            Form4.lblComResult.Text = "Not Connected"
            Form12.Visible = True

        End Try
    End Sub

    Private Sub Timer_Main_Tick(sender As Object, e As EventArgs) Handles Timer_Main.Tick

        ' The interval is reset to 20000 ms on every tick before the data fetch.
        Timer_Main.Interval = 20000

        Get_Data()
    End Sub
End Class
