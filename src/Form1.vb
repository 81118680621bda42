' Keeps the state of a Windows Forms window in public fields, such as current and previous
' readings, counters, flags, file names and a serial port, which other members of the partial
' class read and write between calls. The constructor runs field initializers and then
' InitializeComponent. Fields marked Shared hold one value for the whole type, while the rest
' belong to each window. Dispose releases the component container before the base form cleans up.
Imports System
Imports System.IO.Directory
Imports System.IO.Ports
Imports System.Diagnostics
Imports Microsoft.VisualBasic


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Constructor"
    ''' <summary>
    ''' Field initializers in this class, such as the new SerialPort and windCalTime = Now, run
    ''' before this body, so they already hold their values when InitializeComponent runs. Setup
    ''' that needs the controls belongs after that call.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Properties"
    ''' <summary>
    ''' Fields with no initializer start at the type default, so code that reads one before its
    ''' first assignment gets that value rather than an error. That default is 0 for Double and
    ''' Integer, False for Boolean, Nothing for String and Bitmap, and DateTime.MinValue for
    ''' DateTime.
    ''' </summary>
    Public Ambient_Temperature As Double
    Public Sky_Temperature As Double
    Public old_dewPoint As Double
    Public old_Ambient_Temperature As Double
    Public old_Sky_Temperature As Double
    Public humidity As Double
    Public wind_speed As Double
    Public dewPoint As Double
    Public rainFall As Double
    Public RemoteLogFilePath As String
    Public dampness As Integer
    Public loopIteration As Integer
    ''' <summary>
    ''' Shared, so all Form1 instances see one value and creating another form does not reset it,
    ''' unlike the per-instance startTime_for_graphs and wxStartTime.
    ''' </summary>
    Public Shared startTime As DateTime
    Public startTime_for_graphs As DateTime
    Public wxStartTime As DateTime
    Public Darkness As Integer
    Public ClearCloudyTemperatureThreshold As Double
    Public elapsedSeconds As Integer
    Public CloudClear As Integer
    Public windCondition As Integer
    Public connected As Boolean
    Public headerLine As String
    Public errorCount As Integer
    Public Shared LabelFormat As String
    Public dampnessReading As Double
    Public windspeedReading As Double
    Public darknessReading As Double
    Public ErrorMessage As String
    Public Shared Jpeg_Filename As String
    Public Shared WeatherFileName As String
    Public WxFlag As Boolean
    ''' <summary>
    ''' Each form instance gets its own new, unopened SerialPort at construction; nothing here sets
    ''' its port name or opens it.
    ''' </summary>
    Public myport As SerialPort = New SerialPort()
    Public windSpeedVolts As Double
    Public ZeroWind_ADunits As Double
    Public zerowindvolts As Double
    Public TMP_Therm_ADunits As Double
    Public windSpeedZeroAdjust As Double
    Public differential As Double
    Public wxTime As String
    Public remoteConnected As Boolean
    Public WxTimeDouble As Double
    Public previousWindSpeed As Double
    Public tempOffset As Double
    Public CloudClearFactor As Integer
    Public LightCloudOffset As Double
    Public CloudClearValue As Integer
    Public scaleToggle As Boolean
    Public hdwAlert As Integer
    Public currentLoopIteration As Integer
    Public writeErrorCounter As Integer
    Public screenshot As Bitmap
    Public bitmapcopy As Bitmap
    Public FileTimeError As Boolean
    Public SubRoutineName As String
    Public DrawingBusy As Boolean
    Public weatherScale As String
    Public powerCheck As Integer
    Public powerCount As Integer
    Public retryCount As Integer
    Public previousHumidity As Double
    Public previousAmbient As Double
    Public previousSkyTemp As Double
    Public firmwareVersion As String
    Public softwareVersion As String
    Public remoteRetryCounter As Integer
    Public spikeCounter As Integer
    Public runGraph As Boolean
    Public skyTemp1 As Double
    Public skyTemp2 As Double
    Public skyTemp3 As Double
    Public skyCount As Integer
    Public scopeTemp As Double
    Public ScopeConnected As Boolean
    Public tempString As String
    Public DampPercent As Integer
    Public cloudAlertCounter As Integer
    Public windAlertCounter As Integer
    Public wErrorCount As Integer
    Public Shared weatherFileCopy As String
    Public Shared timeLine As Integer
    Public extendedData As Boolean
    Public windScale As String
    Public localError As Boolean
    Public remoteError As Boolean
    Public writeError As Boolean
    Public powerError As Boolean
    Public cancelAlert As Boolean
    Public prevRemoteFileTime As DateTime
    Public ambientAdjustCounter As Integer
    Public sunset As DateTime
    Public prevBrightness As Integer
    Public sunsetCounter As Integer
    Public solaroffset As Double
    Public STime As DateTime
    Public UpToggle As Integer
    Public DnToggle As Integer
    Public sunrise As DateTime
    Public sunriseCounter As Integer
    Public rawAmbient As Double
    Public AlertStatus As Integer
    Public wxAlert As Integer
    Public adjustedAmbient As Double
    ''' <summary>
    ''' Starts True, unlike the other Boolean fields, which default to False.
    ''' </summary>
    Public wxsafe As Boolean = True
    Public baro As Double
    Public fwv As String
    Public baroCount As Integer
    Public baroStart As Double
    Public baroStart2 As Double
    Public threeHourBaro As Double
    Public baroHourZero As Double
    Public baroHourOne As Double
    Public baroHourTwo As Double
    Public baroHourThree As Double
    Public baroTimerStarted As Boolean
    Public baroHourCounter As Integer
    Public baroCounterCheck As Integer
    Public firstCycle As Boolean
    Public baroTimerCount As Integer
    Public readScopetemp As Boolean
    Public roofCloseRequest As Integer
    ''' <summary>
    ''' Starts as a three-character string rather than Nothing, so string operations on it before
    ''' its first update do not fail on a null reference.
    ''' </summary>
    Public extendedClarity As String = "000"
    Public humidityBoolean As Boolean
    Public temperatureBoolean As Boolean
    Public dewPointBoolean As Boolean
    Public daylightBoolean As Boolean
    Public enetError As Boolean
    Public windCalSet As Boolean
    Public wcount As Integer
    Public remoteErrorCounter As Integer
    Public voltageMin As Double = 0.45
    Public sensorVoltage As Double
    Public ZWV As Double
    Public autoZeroAdjust As Double
    Public zeroWindOffset As Double
    Public ambientAtCalibration As Double
    Public wData As String
    Public responseText As String
    Public Shared errCount As Integer
    Public Shared reqError As Boolean
    Public wxCopyCounter As Integer
    Public calCount As Integer
    ''' <summary>
    ''' Now is evaluated once, as the instance is constructed, not each time the field is read, so
    ''' it holds the creation time until reassigned.
    ''' </summary>
    Public windCalTime As Date = Now
    Public windVoltsBase As Double = 0.45
    Public Shared IP_Address As String
    Public Shared wanPort As String
    Public Shared uploadData As String
    Public newAnemometerType As Boolean
#End Region

    'Form overrides dispose to clean up the component list.
    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the container
        ' throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True),
            ' not during finalization, and the Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso (components IsNot Nothing) Then
                components.Dispose()
            End If
        Finally
            ' Passes the same flag so the base Form can release its own handle and controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
