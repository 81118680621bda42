' Lets the user pick an Ethernet or a serial (USB) temperature source and, for serial, finds the
' sensor by probing each port. The two checkboxes exclude each other and enable the matching
' button. The scan sends "temp#" to each port in turn and keeps the first one whose reply contains
' a period, saving its name to settings. GetUSBtemp later sends the same request through the
' shared myPort and stores the number in Form16.extTemp. Com_connected holds the result of the
' last scan or reading.
Imports System.IO.Ports
Public Class Form15
    ''' <summary>
    ''' Shared by the scan and GetUSBtemp, so a port the scan leaves open is reused as is.
    ''' </summary>
    Public myPort As New System.IO.Ports.SerialPort()
    Public ack As String
    Public foundPortName As String
    Public Com_connected As Boolean

    Private Sub CkbxEnet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbxEnet.Click
        ' Only checking clears the other box, so unchecking this one leaves both unchecked.
        If CkbxEnet.Checked = True Then
            ckbxUSB.Checked = False
        End If
    End Sub

    Private Sub ckbxUSB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbxUSB.Click
        If ckbxUSB.Checked = True Then
            CkbxEnet.Checked = False
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Hiding keeps the form instance, and with it myPort, alive.
        Me.Visible = False
        My.Settings.Save()
    End Sub

    Private Sub btnEnetTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnetTemp.Click
        My.Forms.Form16.tBoxIP1.Focus()
        My.Forms.Form16.Visible = True
        Me.Visible = False
    End Sub

    Private Sub btnUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUSB.Click
        Dim ports() As String = SerialPort.GetPortNames
        Com_connected = False
        For Each portName As String In ports
            Try


                lblPort.Text = "Checking port " & portName
                ' SerialPort will not accept a new PortName while open, so the previous port is
                ' closed first.
                If myPort.IsOpen = True Then
                    myPort.Close()
                End If
                myPort.PortName = portName
                myPort.WriteTimeout = 900
                myPort.ReadTimeout = 900
                myPort.Open()
                myPort.WriteLine("temp#")
                ' A missing reply times out after 900 ms and throws; the empty Catch then moves on
                ' to the next port.
                ack = myPort.ReadLine()

                'The sensor answers "temp#" with a reply containing a period.
                'This is how the sensor will identify itself as a sensor.
                If ack.Contains(".") Then
                    foundPortName = myPort.PortName
                    Com_connected = True
                    ' The matching port stays open, so GetUSBtemp skips reopening it.
                    Exit For
                End If
            Catch ex As Exception

            End Try
        Next
        lblPort.Text = ""
        If Com_connected = True Then
            lblPort.Text = "Sensor found on " & foundPortName
            My.Forms.Form1.ErrorMessage = "Successfully connected to temperature probe device on port " & foundPortName
            My.Forms.Form1.WriteErrorLog()
            My.Settings.TempProbePortName = foundPortName
            My.Settings.Save()
        Else
            ' The last port tried is closed, so the next reading opens the saved port.
            myPort.Close()
            MessageBox.Show("Unable to detect sensor. Check connections and try again.", "DalvaZo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
    Public Sub GetUSBtemp()
        Try
            ' Name and timeouts are set only on a closed port, because PortName cannot change
            ' while open.
            If myPort.IsOpen = False Then
                myPort.PortName = My.Settings.TempProbePortName
                myPort.WriteTimeout = 800
                myPort.ReadTimeout = 800
            End If

            If myPort.IsOpen = False Then
                myPort.Open()
            End If
            myPort.WriteLine("temp#")
            ' A reply such as "23.5" becomes 23.5, while text that is not a number throws into the
            ' Catch.
            Form16.extTemp = CDbl(myPort.ReadLine())
            Com_connected = True

        Catch ex As Exception
            My.Forms.Form1.SubRoutineName = "Form15.GetUSBTemp"
            My.Forms.Form1.ErrorMessage = ex.ToString
            My.Forms.Form1.WriteErrorLog()
            lblPort.Text = "Not Connected"
            ' Closing makes the next call reopen from the saved port name.
            myPort.Close()
            Com_connected = False
            Exit Sub
        End Try

    End Sub

    Private Sub CkbxEnet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbxEnet.CheckedChanged
        ' Acts only on checking, so unchecking leaves both buttons as they were.
        If CkbxEnet.Checked Then
            btnEnetTemp.Enabled = True
            btnUSB.Enabled = False
        End If
    End Sub

    Private Sub ckbxUSB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbxUSB.CheckedChanged
        If ckbxUSB.Checked Then
            btnEnetTemp.Enabled = False
            btnUSB.Enabled = True
        End If
    End Sub
End Class
