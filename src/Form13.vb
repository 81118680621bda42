' Finds a device's LAN address over the serial ports, or lets the user type it into four boxes.
' GetIP opens each port in turn, sends "req#" and reads up to three lines: an address, a MAC ID
' and a LAN port. The first reply that passes the address check is saved to settings and shown
' here and on Form9. It also starts Form1's background worker, and the scan stops there.
' Form1.IP_Address is the shared result: GetIP clears it first, and the OK button overwrites it
' from the boxes.
Imports System.IO.Ports
Imports System.Deployment.Application



Public Class Form13
    Public labelCount As Integer
    ''' <summary>
    ''' Set only when a reply is accepted; after the scan it chooses between the failure message and
    ''' the success log entry.
    ''' </summary>
    Public connected As Boolean
    ''' <summary>
    ''' Set true on load and on any key pressed in the fourth box, and false once a device is
    ''' detected.
    ''' </summary>
    Public altIP As Boolean
    ''' <summary>
    ''' One SerialPort object is reused for every port tried, so it must be closed before PortName
    ''' is changed.
    ''' </summary>
    Public myport As New SerialPort
    Public ack As String
    Public macID As String
    Public lanPort As String



    Private Sub Form13_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        altIP = True
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If ip1.Text <> "" Then Form1.IP_Address = ip1.Text & "." & ip2.Text & "." & ip3.Text & "." & ip4.Text
        My.Settings.ipAddress = Form1.IP_Address
        My.Settings.Save()
        ' Hidden rather than closed, so the instance and its public fields remain for later use.
        Me.Visible = False
    End Sub

    Private Sub btnGetIP_Click(sender As Object, e As EventArgs) Handles btnGetIP.Click
        lblPORT.Visible = False
        lblCOM.Visible = False
        lblMAC.Visible = False
        Me.GetIP()
    End Sub

    Public Sub GetIP()


        labelCount = 0

        connected = False

        ' Cleared first so a scan that finds nothing leaves no address from an earlier run.
        Form1.IP_Address = ""
        lblIP.Visible = True
        Dim ports As String() = SerialPort.GetPortNames()
        For Each port As String In ports
            Try

                lblIP.Text = "Checking port " & port
                If myport.IsOpen = True Then myport.Close()
                myport.PortName = port
                ' With 700 ms timeouts a silent port fails fast. A timeout on the first two reads
                ' throws to the outer Catch, and the loop moves on to the next port.
                myport.WriteTimeout = 700
                myport.ReadTimeout = 700
                myport.Open()
                myport.WriteLine("req#")
                ack = myport.ReadLine()
                macID = myport.ReadLine()
                ' A third line that does not come within the timeout leaves the LAN port at "80".
                Try
                    lanPort = myport.ReadLine
                Catch ex As TimeoutException
                    lanPort = "80"
                End Try

                If (ack.Contains(".") = True) And (ack.Contains("192.168.1.177") = False) And (ack <> "") Then
                    Form1.IP_Address = ack
                    Form1.IP_Address = Form1.IP_Address.Trim
                    My.Settings.mycomport = myport.PortName
                    My.Settings.ipAddress = Form1.IP_Address
                    My.Settings.Save()
                    lblCOM.Visible = True
                    lblMAC.Visible = True
                    lblPORT.Visible = True
                    ' "AA-BB-CC" becomes "AA:BB:CC". It is stored in settings only if a colon
                    ' results.
                    macID = macID.Trim.Replace("-", ":")
                    lblMAC.Text = "MAC ID: " & macID
                    If macID.Contains(":") Then My.Settings.macId = macID

                    lblPORT.Text = "LAN Port: " & lanPort
                    lblCOM.Text = "Com Port: " & port
                    If lanPort <> "" Then tboxPort.Text = lanPort.Trim

                    Form9.lblMAC.Text = macID
                    Form9.lblLANPort.Text = lanPort
                    Form9.lblCOM.Text = port
                    Form9.lblIP.Text = Form1.IP_Address

                    lblIP.Visible = False
                    altIP = False
                    connected = True


                    ' Built from the box, so a LAN port of "80" gives ":80".
                    Form1.wanPort = ":" & tboxPort.Text
                    ' RunWorkerAsync is called only while the worker is idle, because calling it
                    ' on a busy worker throws.
                    If Form1.BackgroundWorker1.IsBusy = False Then Form1.BackgroundWorker1.RunWorkerAsync()
                    ' Stops at the first accepted port. That port stays open until the Close after
                    ' the address split.
                    Exit For
                End If



            Catch ex As Exception

            End Try
        Next

        Try

            ' Only a detected address fills the boxes, not a rejected or earlier reply.
            If connected AndAlso ack.Trim <> String.Empty Then
                ' Empty parts are packed to the front, the array is cut to the kept count and then
                ' made four, one per box; "10..0.5" gives 10, 0, 5 and an empty fourth box.
                Dim ipArray() As String = Form1.IP_Address.Split(".")
                Dim count As Integer = -1

                For i = 0 To ipArray.Length - 1
                    If ipArray(i) <> "" Then
                        count += 1
                        ipArray(count) = ipArray(i)
                    End If
                Next

                ' The first ReDim keeps only the packed parts. The second pads or cuts the array
                ' to exactly four, so ip1 to ip4 always have an element.
                ReDim Preserve ipArray(count)
                ReDim Preserve ipArray(3)

                ip1.Text = ipArray(0)
                ip2.Text = ipArray(1)
                ip3.Text = ipArray(2)
                ip4.Text = ipArray(3)
            End If

            ' On failure the port is closed, the user is told, and the shared address stays empty.
            If connected = False Then
                myport.Close()
                MessageBox.Show("Failed to detect IP address." & vbNewLine & "Ensure LAN cable and USB cable are connected properly and try again.", "DalvaZo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Form1.IP_Address = ""
                lblIP.Text = "Unable to acquire IP address"
            Else
                ' Success is recorded through Form1's log routine, with the MAC ID and address in
                ' the message.
                Form1.ErrorMessage = "Successfully connected to device with MAC ID: " & macID & " on LAN IP: " & Form1.IP_Address
                Form1.WriteErrorLog()
            End If

            myport.Close()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub ip1_KeyDown(sender As Object, e As KeyEventArgs) Handles ip1.KeyDown
        ' A period or Enter is suppressed so it is never typed, and focus jumps to the next box.
        If e.KeyValue = Keys.Decimal Or e.KeyValue = Keys.OemPeriod Or e.KeyValue = Keys.Enter Then
            e.SuppressKeyPress = True
            ip2.Focus()

        End If

    End Sub


    Private Sub ip1_KeyUp(sender As Object, e As KeyEventArgs) Handles ip1.KeyUp

    End Sub

    Private Sub ip1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ip1.KeyPress
        ' Only digits and backspace reach the box; every other character is swallowed.
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            If e.KeyChar = ControlChars.Back Then e.Handled = False

        End If

    End Sub


    Private Sub ip2_KeyDown(sender As Object, e As KeyEventArgs) Handles ip2.KeyDown
        If e.KeyValue = Keys.Decimal Or e.KeyValue = Keys.OemPeriod Or e.KeyValue = Keys.Enter Then
            e.SuppressKeyPress = True
            ip3.Focus()

        End If

    End Sub

    Private Sub ip2_KeyUp(sender As Object, e As KeyEventArgs) Handles ip2.KeyUp

    End Sub

    Private Sub ip2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ip2.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            If e.KeyChar = ControlChars.Back Then e.Handled = False

        End If

    End Sub


    Private Sub ip3_KeyDown(sender As Object, e As KeyEventArgs) Handles ip3.KeyDown
        If e.KeyValue = Keys.Decimal Or e.KeyValue = Keys.OemPeriod Or e.KeyValue = Keys.Enter Then
            e.SuppressKeyPress = True
            ip4.Focus()

        End If

    End Sub

    Private Sub ip3_KeyUp(sender As Object, e As KeyEventArgs) Handles ip3.KeyUp

    End Sub

    Private Sub ip3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ip3.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            If e.KeyChar = ControlChars.Back Then e.Handled = False

        End If

    End Sub

    Private Sub ip4_KeyDown(sender As Object, e As KeyEventArgs) Handles ip4.KeyDown
        ' Any key in the last box sets altIP true again, as the form's load does.
        altIP = True
        If e.KeyValue = Keys.Decimal Or e.KeyValue = Keys.OemPeriod Or e.KeyValue = Keys.Enter Then
            e.SuppressKeyPress = True
            btnOK.Focus()

        End If

    End Sub

    Private Sub ip4_KeyUp(sender As Object, e As KeyEventArgs) Handles ip4.KeyUp

    End Sub

    Private Sub ip4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ip4.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            If e.KeyChar = ControlChars.Back Then e.Handled = False
        End If
        ' Editing the last box hides the MAC, COM and LAN port labels from the last detection.
        lblCOM.Visible = False
        lblMAC.Visible = False
        lblPORT.Visible = False
    End Sub



End Class
