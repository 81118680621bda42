' Finds a temperature probe by polling each serial port for its LAN address, MAC ID and port, and
' fills four address boxes and a port box from the reply. It then reads a temperature over HTTP
' from that address. GetIP does the serial search and, on success, calls StartEnet, which builds
' uploadURI from the boxes and starts BackgroundWorker1. The worker's UploadStringEprobe posts to
' that URI and leaves the reply in shared fields, which RunWorkerCompleted turns into extTemp.
' CloseWin stores the boxes' address and port in the settings, and the key handlers keep the boxes
' to digits.
Imports System.Net
Imports System.IO.Ports

Public Class Form16
    Public ack, IP_Address, macID, lanPort, IP_AddressE As String
    Public lanPortE As String = "86"
    Public labelCount As Integer
    Public connected As Boolean
    ''' <summary>
    ''' One port object is reused for every serial port tried; it is closed and renamed before each
    ''' open.
    ''' </summary>
    Public myport As New SerialPort
    ''' <summary>
    ''' wDataE holds the last HTTP reply text; it is written on the worker thread and read in
    ''' RunWorkerCompleted on the UI thread.
    ''' </summary>
    Public Shared wDataE, enetError As String
    Public Shared uploadURI As String
    Public Shared errmsg As String
    Public Shared extTemp As Double
    ''' <summary>
    ''' Set by UploadStringEprobe after each request and read by RunWorkerCompleted to choose
    ''' between logging an error and parsing a temperature.
    ''' </summary>
    Public Shared reqError As Boolean

    Private Sub Form16_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub btnFindIP_Click(sender As Object, e As EventArgs) Handles btnFindIP.Click
        GetIP()
    End Sub
    Public Sub GetIP()
        Dim ipArray() As String
        labelCount = 0
        connected = False
        IP_Address = ""

        ' Any failure while opening, writing or reading is swallowed and the next port is tried. A
        ' port that timed out stays open until the next pass closes it at the top of the loop.
        For Each s As String In SerialPort.GetPortNames()
            Try
                lblIP.Text = "Checking port " & s
                If myport.IsOpen Then
                    myport.Close()
                End If
                myport.PortName = s
                ' A silent port costs about 0.9 s at the first ReadLine before the search moves
                ' on.
                myport.WriteTimeout = 900
                myport.ReadTimeout = 900
                myport.Open()
                myport.WriteLine("request#")
                ack = myport.ReadLine
                macID = myport.ReadLine
                ' A port line that does not come within the timeout leaves the port at "86", the
                ' same value shown in the tooltip.
                Try
                    lanPort = myport.ReadLine
                Catch ex As TimeoutException
                    lanPort = "86"
                End Try
                If ack.Contains(".") And Not (ack.Contains("192.168.1.177")) And (ack <> "") Then
                    IP_Address = ack
                    IP_Address = IP_Address.Trim
                    ' MAC text such as "00-1A-2B" is shown as "00:1A:2B".
                    macID = macID.Replace("-", ":")
                    If (lanPort <> "") Then
                        tBoxLanPort.Text = lanPort.Trim
                    End If
                    lanPort = lanPort.Trim
                    lblIP.Text = ""
                    connected = True
                    ' The accepted port is left open here and closed after the boxes are filled.
                    Exit For
                End If
            Catch ex As Exception
            End Try
        Next

        Try
            ' ack holds the reply from the last port that answered, not necessarily the accepted
            ' one, so only a detected address fills the boxes.
            If connected AndAlso ack.Trim <> String.Empty Then
                ' Empty parts are packed to the front, so "10..0.0.5" still fills the four boxes
                ' with 10, 0, 0, 5. A reply with fewer than four non-empty parts leaves the last
                ' boxes empty.
                ipArray = ack.Split(".")
                Dim count As Integer = -1
                For i = 0 To ipArray.Length - 1
                    If ipArray(i) <> "" Then
                        count += 1
                        ipArray(count) = ipArray(i)
                    End If
                Next

                ' The first ReDim drops the slots left over after packing, and the second pads or
                ' cuts to exactly four. So "10.0.0.5.7" keeps 10, 0, 0, 5.
                ReDim Preserve ipArray(count)
                ReDim Preserve ipArray(3)

                tBoxIP1.Text = ipArray(0)
                tBoxIP2.Text = ipArray(1)
                tBoxIP3.Text = ipArray(2)
                tBoxIP4.Text = ipArray(3)

            End If
            ' The address is rebuilt from the boxes rather than from ack, so it always has three
            ' dots. On failure it is cleared below.
            IP_Address = tBoxIP1.Text & "." & tBoxIP2.Text & "." & tBoxIP3.Text & "." & tBoxIP4.Text
            IP_Address = IP_Address.Trim
            If connected = False Then
                myport.Close()
                MessageBox.Show("Failed to detect IP address." & vbCrLf & "Ensure LAN cable and USB cable are connected properly and try again.", "DalvaZo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IP_Address = ""
                lblIP.Text = "Unable to acquire IP address"
                Form15.lblEnet.Text = "Not Connected"
            Else
                lblMAC.Text = "MAC ID: " & macID

                Form15.lblEnet.Text = "Connected"
                ' ErrorMessage must be set before WriteErrorLog is called, as in
                ' RunWorkerCompleted.
                Form1.ErrorMessage = "Successfully connected to temperature probe device with MAC ID: " & macID & " on LAN IP: " & IP_Address
                Form1.WriteErrorLog()
            End If
            myport.Close()
        Catch ex As Exception
        End Try
        ' This sits outside the Try, so the HTTP read still starts if a label or log update above
        ' threw after connected was set.
        If connected = True Then
            StartEnet()
        End If

    End Sub
    Public Sub StartEnet()
        IP_Address = tBoxIP1.Text & "." & tBoxIP2.Text & "." & tBoxIP3.Text & "." & tBoxIP4.Text
        IP_Address = IP_Address.Trim
        lanPort = tBoxLanPort.Text
        lanPort = lanPort.Trim
        uploadURI = "http://" & IP_Address & ":" & lanPort
        ' While a request is still running, this call starts nothing. The new uploadURI is only
        ' used by the next run.
        If Not BackgroundWorker1.IsBusy = True Then
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        UploadStringEprobe(uploadURI)
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. UploadString sends a POST with a one-space body, and the outcome
    ''' is handed back only through wDataE and reqError.
    ''' </summary>
    Public Sub UploadStringEprobe(ByVal address As String)
        Dim client As WebClient
        Try
            Dim myParameters As String = " "
            client = New WebClient()
            Using client
                client.Encoding = System.Text.Encoding.UTF8
                wDataE = client.UploadString(address, myParameters)
                reqError = False
            End Using
        Catch ex As Exception
            ' On failure wDataE keeps whatever the previous successful request left in it.
            reqError = True
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If reqError = True Then
                ' The error branch sets the error text and routine name before WriteErrorLog, so
                ' the log entry names UploadStringEprobe.
                connected = False
                Form1.SubRoutineName = "UploadStringEprobe"
                Form1.ErrorMessage = "Cannot connect to temp. probe."
                Form1.WriteErrorLog()
            Else
                ' CDbl follows the current culture, so "23.5" gives 23.5 where "." is the decimal
                ' separator. A non-numeric reply throws and is caught below, which leaves extTemp
                ' and connected unchanged.
                extTemp = CDbl(wDataE)
                connected = True
                reqError = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        CloseWin()
    End Sub
    ''' <summary>
    ''' The boxes are joined as typed. With all four empty, "..." is saved, because Trim does not
    ''' remove dots.
    ''' </summary>
    Public Sub CloseWin()
        IP_Address = tBoxIP1.Text & "." & tBoxIP2.Text & "." & tBoxIP3.Text & "." & tBoxIP4.Text
        IP_Address = IP_Address.Trim
        lanPort = tBoxLanPort.Text
        lanPort = lanPort.Trim
        My.Settings.LanPortE = lanPort
        My.Settings.IPaddressE = IP_Address
        My.Settings.Save()
        Me.Visible = False
    End Sub
    ''' <summary>
    ''' Hides without saving, but the boxes keep their edits, and a later close of the form saves
    ''' them through FormClosing.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' The close is not cancelled; the current box contents are saved to the settings first.
    ''' </summary>
    Private Sub Form16_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        CloseWin()
    End Sub

    Private Sub tBoxIP1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tBoxIP1.KeyDown
        ' A period, the keypad decimal key or Enter moves focus to the next box. Suppressing the
        ' key keeps the character out of the box and skips KeyPress.
        If ((e.KeyValue = Keys.Decimal) Or (e.KeyValue = Keys.OemPeriod) Or (e.KeyValue = Keys.Enter)) Then
            e.SuppressKeyPress = True
            tBoxIP2.Focus()
        End If
    End Sub

    Private Sub tBoxIP1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tBoxIP1.KeyUp

    End Sub

    Private Sub tBoxIP1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tBoxIP1.KeyPress
        ' Only digits and backspace reach the box; every other typed character is dropped.
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            If e.KeyChar = ChrW(Keys.Back) Then
                e.Handled = False
            End If
        End If
    End Sub
    Private Sub tBoxIP2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tBoxIP2.KeyDown
        If ((e.KeyValue = Keys.Decimal) Or (e.KeyValue = Keys.OemPeriod) Or (e.KeyValue = Keys.Enter)) Then
            e.SuppressKeyPress = True
            tBoxIP3.Focus()
        End If
    End Sub
    Private Sub tBoxIP2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tBoxIP2.KeyUp
    End Sub
    Private Sub tBoxIP2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tBoxIP2.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            If e.KeyChar = ChrW(Keys.Back) Then
                e.Handled = False
            End If
        End If
    End Sub
    Private Sub tBoxIP3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tBoxIP3.KeyDown
        If ((e.KeyValue = Keys.Decimal) Or (e.KeyValue = Keys.OemPeriod) Or (e.KeyValue = Keys.Enter)) Then
            e.SuppressKeyPress = True
            tBoxIP4.Focus()
        End If
    End Sub
    Private Sub tBoxIP3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tBoxIP3.KeyUp
    End Sub
    Private Sub tBoxIP3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tBoxIP3.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            If e.KeyChar = ChrW(Keys.Back) Then
                e.Handled = False
            End If
        End If
    End Sub
    Private Sub tBoxIP4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tBoxIP4.KeyDown
        ' The last box has no next box, so these keys are just swallowed.
        If ((e.KeyValue = Keys.Decimal) Or (e.KeyValue = Keys.OemPeriod) Or (e.KeyValue = Keys.Enter)) Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub tBoxIP4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tBoxIP4.KeyUp
    End Sub
    Private Sub tBoxIP4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tBoxIP4.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            If e.KeyChar = ChrW(Keys.Back) Then
                e.Handled = False
            End If
        End If
    End Sub
End Class
