' Builds a one-line weather data file with fixed columns from the current readings and alert
' flags, and writes it. Failed writes are retried, and when the retries run out a timed shutdown
' alert is raised on Form7. The same partial class copies that file to a second location, appends
' a block of readings to a daily log at most every ten minutes, renames that log just before
' midnight and deletes logs older than a year. The other handlers answer menu commands: they show
' other forms, start Notepad or Explorer, clear the charts, close the serial ports, check for a
' network-deployed update and start a background upload. State is shared through class fields such
' as the alert flags, writeErrorCounter and elapsedSeconds, and through controls on other forms.
Imports System
Imports System.IO
Imports System.Text
Imports System.Math
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Windows.Forms.Timer
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Imaging
Imports System.Net.Sockets
Imports Imaging = System.Drawing.Imaging
Imports System.Threading
Imports System.Security.Permissions
Imports System.Deployment.Application

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'SkyWatcher weather station data


    'THIS SUB WRITES UPDATED WEATHER DATA TO THE TXT FILE***********************************************************************
    Public Sub WriteWeatherFile() 'called from Timer_Main and retries from Wxretry
        ' Nothing is written until loopIteration reaches 2, so no file is produced before at least
        ' two iterations have been counted.
        If loopIteration < 2 Then
            Exit Sub
        End If

        ' A weather alert raises both the alert status and the roof-close request. Without one,
        ' both start cleared, and the hardware check below can raise only the alert status again.
        If wxAlert = 1 Then
            AlertStatus = 1
            roofCloseRequest = 1
        Else
            AlertStatus = 0
            roofCloseRequest = 0
        End If

        ' A hardware alert counts only when Form4's close-on-error box is ticked. It sets the
        ' alert status and forces rainFall and dampness to 2 so those columns report the
        ' condition, but it leaves roofCloseRequest as the weather check set it.
        If hdwAlert = 1 And Form4.ckbxcloseError.Checked Then
            AlertStatus = 1
            dampness = 2
            rainFall = 2
        End If

        If hdwAlert = 0 And wxAlert = 0 Then
            AlertStatus = 0
            roofCloseRequest = 0
        End If


        'DECLARE VARIABLES FOR THE WEATHER DATA FILE*********************************************************************
        '************************************************************************************************************************
        Dim formatElapsedSeconds As String = elapsedSeconds.ToString("00000")
        Dim wxDate As String = Date.Now.ToString("yyyy-MM-dd HH:mm:ss.00") 'date format for weather file is "0000-00-00 00:00:00.00"

        'ONLY WRITE TO FILE IF THE WEATHER FILENAME IS NOT BLANK*********************************************************************
        '**********************************************************************************************************************
        If WeatherFileName = "" Then
            ' With no target file the main timer is stopped so it no longer drives this sub, and
            ' the user is sent to Form4's save dialog. Nothing is written and ErrorCheck is
            ' skipped on this pass.
            Timer_Main.Enabled = False
            MessageBox.Show("Please select a location to save the one-line weather data file", "DalvaZo")
            Form4.WeatherFileSaveDialog()

        Else
            ' Cleared before each attempt so that a successful write lets ErrorCheck at the end
            ' drop the alert; only the final failed retry sets it back to True.
            writeError = False

            'PREPARE DATA FOR WEATHER FILE*************************************************************************
            '**********************************************************************************************************************
            Try
                WxTimeDouble = DateAndTime.Now.ToOADate 'Format it as an Ascom file time
                ' The OLE Automation date is rounded to five decimals and formatted with the
                ' invariant culture, so the decimal separator is a period whatever the regional
                ' settings are.
                wxTime = Math.Round(WxTimeDouble, 5).ToString(Globalization.CultureInfo.InvariantCulture)

                ' The padding brings the value to eleven characters with five decimals. For
                ' example 12345.5 formats as "12345.5" (length 7), gains "0000" and becomes
                ' "12345.50000", while a whole "12345" (length 5) gains ".00000". Each branch
                ' reaches length 11, so no later check fires after one has matched.
                If wxTime.Length = 10 Then
                    wxTime = wxTime & "0"
                End If
                If wxTime.Length = 9 Then
                    wxTime = wxTime & "00"
                End If
                If wxTime.Length = 8 Then
                    wxTime = wxTime & "000"
                End If
                If wxTime.Length = 7 Then
                    wxTime = wxTime & "0000"
                End If
                If wxTime.Length = 5 Then
                    wxTime = wxTime & ".00000"
                End If
            Catch ex As Exception
                ' A failure here is only logged; wxTime keeps whatever it held before and the
                ' write below still runs.
                ErrorMessage = ex.Message
                SubRoutineName = "WxTimeDouble"
                WriteErrorLog()

            End Try

            'WRITE ONE-LINE WEATHER DATA TO THE WEATHER FILE ******************************************************
            '**********************************************************************************************************************
            Try
                ' Each value is inserted at a fixed column into a blank buffer. Insert does not
                ' overwrite, so a value starts at its stated column only when everything before it
                ' ended earlier, and the surplus spaces are trimmed at the end. For example the
                ' 22-character timestamp fills columns 0 to 21, column 22 stays blank and
                ' weatherScale starts at 23.
                Dim weatherString As String = "                                                                                                        "
                weatherString = weatherString.Insert(0, wxDate)
                weatherString = weatherString.Insert(23, weatherScale)
                weatherString = weatherString.Insert(25, windScale)
                ' Temperatures and dew point are rounded to one decimal with the invariant culture
                ' so they always use a period; the whole-number fields use the current culture's
                ' ToString.
                weatherString = weatherString.Insert(27, Math.Round(Sky_Temperature, 1).ToString(Globalization.CultureInfo.InvariantCulture))
                weatherString = weatherString.Insert(34, Math.Round(Ambient_Temperature, 1).ToString(Globalization.CultureInfo.InvariantCulture))
                weatherString = weatherString.Insert(40, Math.Round((Ambient_Temperature)).ToString)

                ' Wind is kept as stored when the scale is "M" and otherwise multiplied by 1.609
                ' before rounding, matching the mph and km/h labels used in the daily log; for
                ' example 10 becomes 16.
                If windScale = "M" Then
                    weatherString = weatherString.Insert(48, Math.Round((wind_speed)).ToString)
                Else
                    weatherString = weatherString.Insert(48, Math.Round((wind_speed) * 1.609).ToString)
                End If
                weatherString = weatherString.Insert(55, Math.Round(humidity).ToString)
                weatherString = weatherString.Insert(59, Math.Round(dewPoint, 1).ToString(Globalization.CultureInfo.InvariantCulture))
                weatherString = weatherString.Insert(66, extendedClarity)
                weatherString = weatherString.Insert(70, rainFall.ToString)
                weatherString = weatherString.Insert(72, dampness.ToString)
                weatherString = weatherString.Insert(74, formatElapsedSeconds)
                ' The leading zero makes a twelve-character time field that ends at column 91,
                ' leaving one blank before the flag at column 93.
                weatherString = weatherString.Insert(80, "0" + wxTime)
                weatherString = weatherString.Insert(93, CloudClear.ToString)
                weatherString = weatherString.Insert(95, windCondition.ToString)
                ' This column holds rainFall plus one, so a rainFall of 2 forced by a hardware
                ' alert is written here as 3.
                weatherString = weatherString.Insert(97, (rainFall + 1).ToString)
                weatherString = weatherString.Insert(99, Darkness.ToString)
                weatherString = weatherString.Insert(101, roofCloseRequest.ToString) 'add roof close flag 
                weatherString = weatherString.Insert(103, AlertStatus.ToString) 'add alert status flag 
                ' Trim removes the unused padding, so the file holds a single line with no line
                ' break.
                weatherString = weatherString.Trim

                ' Append is False, so each successful write replaces the whole file rather than
                ' adding to it.
                Dim oTextFile As New System.IO.StreamWriter(WeatherFileName, False)
                With oTextFile
                    .Write(weatherString)

                    .Close()
                    .Dispose()
                End With

                ' A completed write restarts the seconds count written at column 74 and clears the
                ' retry counter, which also makes any later Wxretry call do nothing.
                elapsedSeconds = 0
                writeErrorCounter = 0

            Catch ex As Exception

                ' Failures are retried by recursion: this call sleeps 220 ms and calls Wxretry,
                ' which calls this sub again while the counter is non-zero. Counting the first
                ' attempt, up to eleven writes are tried before the else branch gives up, which
                ' blocks the calling thread for at least about 2.2 s. Each nested call also runs
                ' ErrorCheck as it returns.
                writeErrorCounter += 1

                If writeErrorCounter <= 10 Then
                    Threading.Thread.Sleep(220) ' attempts to write data file again
                    Wxretry() 'retry subroutine

                Else
                    ' After the last retry the counter is reset so the next timer call starts a
                    ' fresh series. writeError stays True so ErrorCheck leaves any alert in place.
                    writeErrorCounter = 0
                    writeError = True
                    ErrorMessage = ex.Message
                    SubRoutineName = "WriteWeatherFile"
                    WriteErrorLog()
                    lblError.Text = "Error writing weather data file"

                    ' The two-minute alert is skipped while a hardware alert is already set or the
                    ' user has cancelled it. ErrorCheck still runs after Exit Try, and writeError
                    ' keeps it from clearing the alert until a write succeeds.
                    If hdwAlert <> 1 And Not cancelAlert Then
                        'issue shutdown alert after 2 minutes

                        Form7.MessageLabel.Text = "Unable to write weather data file." & vbNewLine &
                         "System will issue shutdown alert message in two minutes." & vbNewLine &
                         "Click 'OK' to dismiss this message and cancel the alert."
                        Form7.Visible = True
                        ' 120000 ms is the two-minute delay promised in the message text.
                        Form7.Timer_Shutdown.Interval = 120000
                        Form7.Timer_Shutdown.Enabled = True

                        Exit Try
                    End If

                End If

            End Try

            ' Runs after both a success and a handled failure; writeError decides whether the
            ' alert may be cleared.
            ErrorCheck() 'check for errors
        End If
    End Sub

    'CLEAR ERRORS***************************************************************************************
    '********************************************************************************************************************
    Public Sub ErrorCheck() 'called from Writeweatherfile
        ' All error flags must be False and the remote error count below 10 before anything is
        ' reset. Then the shutdown timer is stopped, the hardware alert and the user's
        ' cancellation are cleared and Form7 is hidden. If any flag is still set nothing changes,
        ' so an armed shutdown keeps counting down.
        If remoteError = False And localError = False And writeError = False And powerError = False And FileTimeError = False And enetError = False And remoteErrorCounter < 10 Then
            Form7.Timer_Shutdown.Enabled = False
            hdwAlert = 0
            Form7.Visible = False
            cancelAlert = False
        End If
    End Sub

    'CALLED FROM DRAWCHART AND WRITEWEATHERFILE IF THERE ARE ANY WRITE ERRORS*************************************************
    '***************************************************************************************************************
    Public Sub Wxretry()
        ' The guard makes this a no-op unless a write has just failed, so calls from elsewhere
        ' cannot start an extra write. From WriteWeatherFile the counter is at least 1, so the
        ' next attempt always follows.
        If writeErrorCounter = 0 Then
            Exit Sub
        End If

        WriteWeatherFile() ' retries to write weather data file

    End Sub

    'COPY WEATHER FILE TO COPY FILE (for web site upload)*********************************************************************
    '*****************************************************************************************************************
    Public Sub CopywxFile()
        Try
            ' The copy always goes to one fixed file under the user's Documents folder and
            ' overwrites the earlier copy.
            weatherFileCopy = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\gallavex\DalvaZo\weatherfilecopy.txt"
            My.Computer.FileSystem.CopyFile(WeatherFileName, weatherFileCopy, True)
            ' The copy log is written and the failure count reset only when the copy succeeds.
            WriteWeatherFileLog()
            wxCopyCounter = 0

        Catch ex As Exception
            ' A failed copy is retried by a one-shot timer 400 ms later instead of waiting here.
            ' The first and second failures schedule a retry, and the third logs the error and
            ' resets the count, so one series makes at most three attempts.
            wxCopyCounter += 1

            If wxCopyCounter < 3 Then 'retry file copy if something failed         

                TimerWxCopyRetry.Interval = 400
                TimerWxCopyRetry.Enabled = True

            End If

            If wxCopyCounter >= 3 Then
                ErrorMessage = ex.Message
                SubRoutineName = "CopyWeatherFile"
                WriteErrorLog()

                wxCopyCounter = 0
            End If
        End Try
    End Sub
    Private Sub TimerWxCopyRetry_Tick(sender As Object, e As EventArgs) Handles TimerWxCopyRetry.Tick
        ' The timer is stopped before copying so it fires once per scheduled retry; CopywxFile
        ' enables it again if the copy fails again.
        TimerWxCopyRetry.Enabled = False
        CopywxFile()

    End Sub

    'INITIALIZE GRAPH FORM***********************************************************************************
    'This section tests to see if there is statistical data in Form3. If not it copies data to memory
    'and the graph refreshes.
    '****************************************************************************************************
    Public Sub GraphInitialize()
        'UPDATE GRAPH WHEN APPLICATION FIRST RUNS AND AT 3AM******************************************************
        '***********************************************************************************************************
        If runGraph = False Then
            ' runGraph makes the chart setup and its thread start happen once; later calls only
            ' add data.
            Form3.Graph()
            Form3.initializethread()
            runGraph = True

        End If

        'UPDATE GRAPH DATA ONLY IF THE DATA IS NOT CLEARED OR INITIALIZED****************************************
        '************************************************************************************************************
        If loopIteration >= 2 And Form3.Cloudy_Label.Text <> "No Data" Then
            ' Points are added only after the same two-iteration threshold used for the weather
            ' file, and only while Form3's cloud label is not "No Data", so a cleared or
            ' uninitialised chart is not fed.
            Form3.addDataThreadLoop()
        End If

    End Sub

    'SHOW CUSTOMIZE MENU QUICKVIEW PANEL (CHECKBOXES)*****************************************************************
    '****************************************************************************************************
    Private Sub CustomizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustomizeToolStripMenuItem.Click
        Form4.Visible = True
    End Sub

    'MENU STRIP REFERENCE SAFETY MANUAL QUICKVIEW PANEL***********************************************************
    '****************************************************************************************************
    Private Sub ContentsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ContentsToolStripMenuItem1.Click
        Try
            ' Opens the help page with the shell's default handler.
            Process.Start("http://support.example/help/Introduction.html")
        Catch ex As Win32Exception
            ' A Win32Exception is shown only when its ErrorCode equals this value; any other
            ' Win32Exception is caught and dropped silently. Other exception types always show
            ' their message.
            If ex.ErrorCode = -2147467259 Then
                MessageBox.Show(ex.Message)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'CLEAR GRAPH DATA****************************************************************************************
    '****************************************************************************************************
    Private Sub ToolStripResetGraph_Click(sender As Object, e As EventArgs) Handles ToolStripResetGraph.Click
        Dim reset_Response As DialogResult = MessageBox.Show("Are you sure you want to reset all graphs?",
            "DalvaZo", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If reset_Response = Windows.Forms.DialogResult.OK Then
            ' All five charts are cleared only after the user confirms with OK.
            Form3.Clear_Chart1()
            Form3.Clear_Chart2()
            Form3.Clear_Chart3()
            Form3.Clear_Chart4()
            Form3.Clear_Chart5()
            ' Both start times are reset together so the graph time base and startTime count from
            ' the moment of the reset.
            startTime_for_graphs = DateAndTime.Now

            startTime = DateAndTime.Now
        End If
    End Sub


    'SHOW NOTEPAD DAILY WEATHER LOG**********************************************************************
    '*************************************************************************************************
    Private Sub WeatherLogMenuItem_Click(sender As Object, e As EventArgs) Handles WeatherLogMenuItem.Click


        Try

            ' Only the current daily.txt is opened here; dated logs from the midnight rename are
            ' reached through the folder view.
            If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs\daily.txt") = False Then
                MessageBox.Show("   Insufficient data to create file.", "DalvaZo")
                Exit Sub
            End If

            Dim oProcess As New Process
            oProcess.StartInfo.FileName = "notepad.exe"
            ' Path.Combine returns its second argument unchanged when that argument is an absolute
            ' path, so the startup folder has no effect and Notepad receives the Documents path.
            oProcess.StartInfo.Arguments = Path.Combine(Application.StartupPath, My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs\daily.txt")
            oProcess.Start()

        Catch ex As Exception
            MessageBox.Show("File not found", "DalvaZo")
        End Try


    End Sub
    'SHOW WEATHER LOG FOLDER USING WINDOWS EXPLORER*****************************************************
    '**************************************************************************************************
    Private Sub WeatherLogsMenuItem_Click(sender As Object, e As EventArgs) Handles WeatherLogsMenuItem.Click

        Try

            If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs") = False Then
                MessageBox.Show("   Weather Logs folder does not exist.", "DalvaZo")
                Exit Sub
            End If

            Dim oProcess As New Process
            oProcess.StartInfo.FileName = "explorer.exe"
            ' As in the log viewer, the Documents path is absolute, so Path.Combine ignores the
            ' startup folder.
            oProcess.StartInfo.Arguments = Path.Combine(Application.StartupPath, My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs")
            oProcess.Start()

        Catch ex As Exception

            MessageBox.Show("Folder not found", "DalvaZo")

        End Try

    End Sub

    'OPEN SUNSET SCREEN NO ARGUMENTS************************************************************************************
    '*****************************************************************************************************
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' ShowSunset runs before the form is made visible, so the form appears with its content
        ' already set.
        Call Form8.ShowSunset()
        Form8.Visible = True
    End Sub

    'ABOUT MENU****************************************************************************************************
    '****************************************************************************************************
    Private Sub AboutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem1.Click
        ' altIP chooses which connection details are filled in; in the alternate branch the LAN
        ' port label keeps whatever it held before.
        If Form13.altIP = False Then
            Form9.lblMAC.Text = My.Settings.macId
            Form9.lblLANPort.Text = Form13.tboxPort.Text
            Form9.lblCOM.Text = My.Settings.mycomport
            Form9.lblIP.Text = IP_Address

        Else
            Form9.lblMAC.Text = "N/A" 'do not display mac ID if WUNDERGROUND is selected.
            Form9.lblCOM.Text = "N/A"
            Form9.lblIP.Text = IP_Address
        End If
        ' This check runs last, so when the LAN option is not selected it replaces all four labels
        ' with "N/A" whatever the branch above wrote.
        If Form4.LANRadioButton.Checked = False Then

            Form9.lblMAC.Text = "N/A" 'do not display mac ID if LAN is not selected
            Form9.lblLANPort.Text = "N/A"
            Form9.lblCOM.Text = "N/A"
            Form9.lblIP.Text = "N/A"
        End If

        Form9.Visible = True
    End Sub

    'QUICK REFERENCE SAFETY DIRECTIONS***************************************************************************
    '************************************************************************************************************
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        Form5.Visible = True
    End Sub


    'SHOW SCALE FORM*********************************************************************************************
    '**************************************************************************************************************
    Private Sub ToolStripScale_Click(sender As Object, e As EventArgs) Handles ToolStripScale.Click
        Form11.Visible = True
    End Sub

    'SHOW ETHERNET setting FORM*********************************************************************************
    '************************************************************************************************************
    Private Sub EthernetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EthernetToolStripMenuItem.Click
        Form13.Visible = True

    End Sub

    'EXIT MENU***********************************************************************************************************
    '**********************************************************************************************************************
    Private Sub ExitToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem1.Click

        Dim exit_Response As DialogResult = MessageBox.Show("Are you sure you want to exit DalvaZo?",
           "DalvaZo", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If exit_Response = Windows.Forms.DialogResult.OK Then
            ' Each port is closed in its own Try, so a failure on the first is logged and does not
            ' stop the second from closing or the application from exiting.
            Try
                myport.Close()

            Catch ex As Exception
                ErrorMessage = ex.Message
                SubRoutineName = "ExitToolStripMenu1"
                WriteErrorLog()

            End Try
            Try
                Form15.myPort.Close()

            Catch ex As Exception
                ErrorMessage = ex.Message
                SubRoutineName = "ExitToolStripMenu1"
                WriteErrorLog()

            End Try

            Application.Exit()
        End If

    End Sub

    Private Sub CheckBox_Graph_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    'RUN GET DATA AGAIN WHEN ERROR TIMER IS CALLED************************************
    '**************************************************************************************************
    Private Sub Timer_Error_Tick(sender As Object, e As EventArgs) Handles Timer_Error.Tick
        ' The timer is disabled first so it acts as a one-shot delay before Get_Data runs again.
        Timer_Error.Enabled = False
        Get_Data()

    End Sub

    ''' <summary>
    ''' Walks the codec list and returns the first entry whose FormatID equals the requested
    ''' format's Guid, or Nothing when none matches, so callers must check the result before using
    ''' it.
    ''' </summary>
    Public Function GetEncoder(ByVal format As ImageFormat) As ImageCodecInfo 'set jpg encoding

        Dim codecs As ImageCodecInfo() = ImageCodecInfo.GetImageDecoders()

        Dim codec As ImageCodecInfo
        For Each codec In codecs
            If codec.FormatID = format.Guid Then
                Return codec
            End If
        Next codec

        Return Nothing

    End Function

    Public Sub WriteDailyLog() 'subroutine to create and/or add data to a weather log file

        Try
            Dim filepath As String
            Dim logfilename As String
            Dim dailyLogFile As String
            Dim datRun As DateTime = DateTime.Now

            ' The folder is created on demand, so the write below can create daily.txt on a first
            ' run.
            If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs") = False Then
                My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs")

            End If

            filepath = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs"

            dailyLogFile = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs" & "\daily.txt"

            ' When daily.txt does not exist yet, FileInfo reports a far-past LastWriteTime, so the
            ' first block is written at once.
            Dim info As New IO.FileInfo(dailyLogFile)

            ' Blocks are appended at most once every ten minutes. With the last write at 10:00, a
            ' call at 10:05 writes nothing and a call at 10:11 appends a block. The midnight
            ' rename check further down still runs on every call.
            If Date.Now > info.LastWriteTime.AddMinutes(10) Then

                Dim headingValueTime As String = "                                  "
                ' With the 12-hour option the text comes from the current culture's default
                ' date-time format; otherwise the date string is joined with a 24-hour time taken
                ' from datRun.
                If Form11.rbtn12.Checked = True Then
                    headingValueTime = "Time: " & Date.Now 'only use if needed for 12hr format
                Else
                    'convert 24 date time to standard date and time
                    headingValueTime = "Time: " & DateAndTime.DateString & " " & datRun.ToString("HH:mm:ss")
                End If

                Dim headingValueAmb_Temp As String = "                                  "
                ' Temperatures, dew point, sky, dampness and brightness come from the label text
                ' already on screen, while wind, humidity and barometer come from the fields.
                headingValueAmb_Temp = "Ambient Temp.:" & vbTab & Form3.Label_Chart_Ambient.Text

                Dim headingValueSky_Temp As String = "                                  "
                headingValueSky_Temp = "Sky Temperature:" & vbTab & Form3.LabelSky.Text

                Dim headingValueDew_Point As String = "                                  "
                headingValueDew_Point = "Dew Point: " & vbTab & Form3.Dew_Label.Text

                Dim headingValueWind As String = "                                  "
                headingValueWind = "Wind Speed:"
                If windScale = "M" Then
                    headingValueWind = "Wind Speed:" & vbTab & Math.Round(wind_speed) & " mph"
                Else
                    headingValueWind = "Wind Speed:" & vbTab & Math.Round(wind_speed * 1.609) & " km/h"
                End If

                Dim headingValueHumid As String = "                                  "
                headingValueHumid = "Humidity:" & vbTab & vbTab & humidity & "%"

                Dim headingValueSky_Condition As String = "                                  "
                headingValueSky_Condition = "Sky Condition:" & vbTab & CloudyLabel.Text

                Dim headingValueDampness As String = "                                  "
                headingValueDampness = "Dampness:" & vbTab & RainLabel.Text

                Dim headingValueBrightness As String = "                                "
                headingValueBrightness = "Brightness:" & vbTab & lblBrightness.Text.Replace(" ", "")

                Dim headingValueBaro As String = "                                "
                ' Val reads the leading number of the firmware version string, so "1.8" leaves the
                ' barometer out and "2.0" includes it, in inches of mercury or hectopascals as
                ' chosen on Form11.
                If Val(fwv) >= 1.9 Then
                    If Form11.rbtnInHg.Checked = True Then
                        headingValueBaro = "Barometer:" & vbTab & Math.Round(baro, 2).ToString & " in Hg"
                    Else
                        headingValueBaro = "Barometer:" & vbTab & Math.Round(baro).ToString & " hPa"
                    End If
                End If

                Dim value As String
                'If firmware earlier than 1.9 exclude barometer from daily log script
                If Val(fwv) >= 1.9 Then
                    value = headingValueTime & vbNewLine & vbNewLine & headingValueAmb_Temp & vbNewLine & headingValueSky_Temp _
                             & vbNewLine & headingValueDew_Point & vbNewLine & headingValueWind & vbNewLine & headingValueHumid _
                             & vbNewLine & headingValueSky_Condition & vbNewLine & headingValueDampness & vbNewLine & headingValueBrightness _
                             & vbNewLine & headingValueBaro & vbNewLine & "_______________________" & vbNewLine & vbNewLine


                Else
                    value = headingValueTime & vbNewLine & vbNewLine & headingValueAmb_Temp & vbNewLine & headingValueSky_Temp _
                           & vbNewLine & headingValueDew_Point & vbNewLine & headingValueWind & vbNewLine & headingValueHumid _
                           & vbNewLine & headingValueSky_Condition & vbNewLine & headingValueDampness & vbNewLine & headingValueBrightness _
                           & vbNewLine & "_______________________" & vbNewLine & vbNewLine

                End If

                ' With append set to True the block is added to the end of the file, which is
                ' created if needed.
                My.Computer.FileSystem.WriteAllText(dailyLogFile, value, True)

                Dim destination As String
                ' A copy of the log is placed in the weather file's folder, replacing the previous
                ' copy there.
                destination = My.Computer.FileSystem.GetParentPath(WeatherFileName)
                My.Computer.FileSystem.CopyFile(dailyLogFile, destination & "\daily.txt", True)

            End If

            ' The dated name uses the current day, taken from datRun at the start of the call.
            logfilename = datRun.ToString("MM-dd-yyyy")

            'Change filename to previous day's date at 11:59:30 pm
            Dim nowTime As TimeSpan = DateTime.Now.TimeOfDay
            ' During the 29 seconds before midnight, daily.txt is renamed to its dated name unless
            ' that name already exists, so the next block starts a new daily.txt. Oldestfile runs
            ' on every call inside the window, even when no rename happens.
            If (nowTime > DateTime.Parse("11:59:30 PM").TimeOfDay And nowTime < DateTime.Parse("11:59:59 PM").TimeOfDay) Then
                If My.Computer.FileSystem.FileExists(dailyLogFile) = True Then

                    If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs\" & logfilename & ".txt") = False Then
                        My.Computer.FileSystem.RenameFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs\daily.txt", logfilename & ".txt")
                    End If
                End If
                Call Oldestfile()

            End If

        Catch ex As Exception
            ' A failure in any of the folder, write, copy or rename steps is logged, and the rest
            ' of the sub is skipped.
            ErrorMessage = ex.Message
            SubRoutineName = "WriteDailyLog"
            WriteErrorLog()

        End Try

    End Sub

    Public Sub Oldestfile() 'delete oldest weather log txt file if it is older than a year

        Dim di As New IO.DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs")
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.txt")
        Dim fi1 As IO.FileInfo
        Dim fi2 As IO.FileInfo
        Dim date1 As DateTime
        Dim date2 As DateTime

        ' An empty folder throws here. GetFiles gives no sort order, so every file is checked.
        ' daily.txt also matches *.txt.
        fi2 = aryFi(aryFi.Length - 1)
        date2 = fi2.LastWriteTime
        For Each fi1 In aryFi
            date1 = fi1.LastWriteTime

            ' A file is deleted once its last write is more than 365 days old; for example a log
            ' last written 366 days ago is removed on the next pass.
            If (Date.Now > date1.AddDays(365) = True) Then

                My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weather Logs\" & fi1.ToString)
            End If
        Next
    End Sub

    Private Sub Log_Label_MouseMove(sender As Object, e As MouseEventArgs)
        Cursor.Current = Cursors.Hand
    End Sub
    Private Sub UpdateMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateMenuItem.Click
        InstallUpdateSyncWithInfo()
    End Sub

    Private Sub InstallUpdateSyncWithInfo()
        Dim info As UpdateCheckInfo = Nothing
        Try
            ' When the application is not network deployed, nothing happens and no message is
            ' shown.
            If (ApplicationDeployment.IsNetworkDeployed) Then
                Dim ad As ApplicationDeployment = ApplicationDeployment.CurrentDeployment
                Try
                    ' A download failure or an application that is not installed shows a message
                    ' and returns before any update is attempted.
                    info = ad.CheckForDetailedUpdate()
                Catch dde As DeploymentDownloadException
                    ' The new version of the application cannot be downloaded at this time.
                    MessageBox.Show("The new version of the application cannot be downloaded at this time. " & vbLf & vbLf & "Please check your network connection, or try again later. Error: " & dde.Message)

                    Return
                Catch ioe As InvalidOperationException
                    ' This will be thrown if the application is not installed
                    ' For the immediate update check.
                    MessageBox.Show("This application cannot be updated. It is likely not a ClickOnce application. Error: " & ioe.Message)

                    Return
                End Try

                If (info.UpdateAvailable) Then
                    Dim doUpdate As Boolean = False

                    ' An optional update is installed only if the user confirms in Form14. The
                    ' flag is reset after reading so the next check starts from False.
                    If Not info.IsUpdateRequired Then
                        ' Shown modally, so OKbtnClicked holds the user's answer.
                        Form14.ShowDialog()
                        If Form14.OKbtnClicked = True Then
                            Form14.OKbtnClicked = False
                            doUpdate = True
                        End If

                    Else
                        ' A required update is announced and then installed without asking.
                        MessageBox.Show("This application has detected a mandatory update from your current " &
                        "version to version " & info.MinimumRequiredVersion.ToString & ". The application will now install the update and restart.", "Update Available",
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                        doUpdate = True
                    End If

                    If doUpdate Then
                        Try
                            ' After a successful update the application restarts; a download
                            ' failure is logged and Form10 is shown instead.
                            ad.Update()
                            MessageBox.Show("The application has been upgraded, and will now restart.")
                            Application.Restart()
                        Catch dde As DeploymentDownloadException
                            ErrorMessage = dde.Message
                            SubRoutineName = "InstallUpdateSyncWithInfo"
                            WriteErrorLog()
                            Form10.Visible = True
                            Return
                        End Try
                    End If
                End If
                ' Reached only with info set, because the earlier failure paths return; it tells
                ' the user when no update exists.
                If (Not info.UpdateAvailable) Then
                    MessageBox.Show("Installed version is up to date.", "DalvaZo")

                End If
            End If

        Catch ex As Exception
            ' Any other failure in the update process is logged and Form10 is shown.
            ErrorMessage = ex.Message
            SubRoutineName = "InstallUpdateSyncWithInfo"
            WriteErrorLog()
            Form10.Visible = True
        End Try
    End Sub


    Private Sub UploadTimer_Tick(sender As Object, e As EventArgs) Handles UploadTimer.Tick
        ' The upload worker starts only when Form5's test button reads "Disconnect", JPEG saving
        ' is ticked on Form4, no drawing is in progress and the worker is idle. The busy check
        ' keeps RunWorkerAsync from being called on a running worker, which would throw.
        If Form5.WebHostTestbtn.Text = "Disconnect" And Form4.CheckBox_Savejpeg.Checked And DrawingBusy = False And Form5.BackgroundWorker1.IsBusy <> True Then

            Form5.BackgroundWorker1.RunWorkerAsync()
        Else

            ' Otherwise the tick sleeps 100 ms on the timer's thread and does nothing more until
            ' the next tick.
            System.Threading.Thread.Sleep(100)

        End If

    End Sub
End Class
