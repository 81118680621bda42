' WeatherModule.vb - stand-in for two hardware devices that DalvaZo talks to:
'   * the weather module (cloud/rain/light/humidity/wind sensor box, USB serial and LAN), and
'   * the external temperature probe (USB serial or Ethernet).
' There is no such hardware here, so this console program plays either device. Every value it
' reports comes from a readings file (key=value lines) that is read again for every request,
' so a tester changes what the devices report by editing that file. Nothing is hard-coded.
'
' Usage:  mono WeatherModule.exe <module|probe> <serial|http> <readings file>
'   serial  commands on standard input, replies on standard output. socat joins this to a
'           pseudo-terminal linked as /dev/ttyUSBn (see start.sh), which the program opens as
'           its serial port. Commands end at a line end or at "#".
'   http    an HttpListener on 127.0.0.1 at the file's lanport that
'           answers every request (the program POSTs a single space) with the device's reply.
'
' Serial replies (lines end with "\n", or "\r\n" with lineend=crlf; one write per reply):
'   module  "send"      Data-<firmware>, ambient, sky, dampness, darkness, humidity, wind,
'                       power, then pressure (Pa) when the firmware is 1.9 or later.
'                       With format=short: Data, ambient, sky, dampness, darkness, humidity,
'                       wind (the old firmware 1.4 format, no power, no pressure).
'           "req#"      ip, mac, lanport
'   probe   "temp#"     temperature
'           "request#"  ip, mac, lanport
'   Any other command is ignored, as a device ignores what it does not understand; the
'   program's port scans send every device the other device's commands.
' HTTP replies (no line end):
'   module  Data-<firmware> ambient sky dampness darkness humidity wind power [pressure]
'   probe   temperature
' With respond=no the device stays silent on serial and answers HTTP with 503.
' Values are passed through as written in the file, so odd values can be tried too.

Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text

Module Program

    Private ReadOnly TextEncoding As Encoding = New UTF8Encoding(False)

    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: WeatherModule.exe <module|probe> <serial|http> <readings file>")
            Return 2
        End If
        Dim device As String = args(0).ToLowerInvariant()
        Dim side As String = args(1).ToLowerInvariant()
        Dim readingsPath As String = Path.GetFullPath(args(2))
        If device <> "module" AndAlso device <> "probe" Then
            Console.Error.WriteLine("device must be module or probe, not " & args(0))
            Return 2
        End If
        Select Case side
            Case "serial"
                RunSerial(device, readingsPath)
                Return 0
            Case "http"
                Dim portText As String = Value(ReadReadings(readingsPath), "lanport")
                Dim port As Integer
                If Not Integer.TryParse(portText, NumberStyles.Integer, CultureInfo.InvariantCulture, port) Then
                    Console.Error.WriteLine("no usable port (lanport in " & readingsPath & "): '" & portText & "'")
                    Return 2
                End If
                Return RunHttp(device, readingsPath, port)
            Case Else
                Console.Error.WriteLine("side must be serial or http, not " & args(1))
                Return 2
        End Select
    End Function

    ' ---- readings file -------------------------------------------------------------------

    ''' <summary>key=value lines; blank lines and lines starting with # are skipped. Keys are
    ''' case-insensitive. A missing file gives no values.</summary>
    Function ReadReadings(path As String) As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Try
            For Each raw As String In File.ReadAllLines(path)
                Dim line As String = raw.Trim()
                If line = "" OrElse line.StartsWith("#") Then Continue For
                Dim eq As Integer = line.IndexOf("="c)
                If eq <= 0 Then Continue For
                values(line.Substring(0, eq).Trim()) = line.Substring(eq + 1).Trim()
            Next
        Catch ex As IOException
            Console.Error.WriteLine("cannot read " & path & ": " & ex.Message)
        End Try
        Return values
    End Function

    Function Value(values As Dictionary(Of String, String), key As String) As String
        Dim v As String = Nothing
        If values.TryGetValue(key, v) Then Return v
        Console.Error.WriteLine("readings file has no '" & key & "'; sending an empty value")
        Return ""
    End Function

    ''' <summary>An optional key: its value, or defaultValue (quietly) when it is absent.</summary>
    Function OptionalValue(values As Dictionary(Of String, String), key As String, defaultValue As String) As String
        Dim v As String = Nothing
        If values.TryGetValue(key, v) Then Return v
        Return defaultValue
    End Function

    Function Flag(values As Dictionary(Of String, String), key As String, defaultValue As Boolean) As Boolean
        Dim v As String = Nothing
        If Not values.TryGetValue(key, v) Then Return defaultValue
        Select Case v.ToLowerInvariant()
            Case "no", "false", "0", "off" : Return False
            Case "yes", "true", "1", "on" : Return True
            Case Else : Return defaultValue
        End Select
    End Function

    ''' <summary>The module has a barometer from firmware 1.9 on: the leading number of the
    ''' firmware text ("1.9", "1.95g") compared with 1.9.</summary>
    Function HasBarometer(firmware As String) As Boolean
        Dim n As Integer = 0
        While n < firmware.Length AndAlso (Char.IsDigit(firmware(n)) OrElse firmware(n) = "."c)
            n += 1
        End While
        Dim version As Double
        Return Double.TryParse(firmware.Substring(0, n), NumberStyles.Float, CultureInfo.InvariantCulture, version) _
            AndAlso version >= 1.9
    End Function

    ' ---- the devices' answers ------------------------------------------------------------

    ''' <summary>Lines of the serial reply to a command, or Nothing when the device ignores it.</summary>
    Function SerialReply(device As String, command As String, r As Dictionary(Of String, String)) As List(Of String)
        If device = "module" AndAlso command = "send" Then
            Dim lines As New List(Of String)
            Dim shortFormat As Boolean = String.Equals(OptionalValue(r, "format", "extended"), "short", StringComparison.OrdinalIgnoreCase)
            Dim firmware As String = Value(r, "firmware")
            lines.Add(If(shortFormat, "Data", "Data-" & firmware))
            For Each key As String In {"ambient", "sky", "dampness", "darkness", "humidity", "wind"}
                lines.Add(Value(r, key))
            Next
            If Not shortFormat Then
                lines.Add(Value(r, "power"))
                If HasBarometer(firmware) Then lines.Add(Value(r, "pressure"))
            End If
            Return lines
        End If
        If (device = "module" AndAlso command = "req#") OrElse (device = "probe" AndAlso command = "request#") Then
            Return New List(Of String) From {Value(r, "ip"), Value(r, "mac"), Value(r, "lanport")}
        End If
        If device = "probe" AndAlso command = "temp#" Then
            Return New List(Of String) From {Value(r, "temperature")}
        End If
        Return Nothing
    End Function

    Function HttpReply(device As String, r As Dictionary(Of String, String)) As String
        If device = "probe" Then Return Value(r, "temperature")
        Dim firmware As String = Value(r, "firmware")
        Dim fields As New List(Of String) From {"Data-" & firmware}
        For Each key As String In {"ambient", "sky", "dampness", "darkness", "humidity", "wind", "power"}
            fields.Add(Value(r, key))
        Next
        If HasBarometer(firmware) Then fields.Add(Value(r, "pressure"))
        Return String.Join(" ", fields)
    End Function

    ' ---- serial side ---------------------------------------------------------------------

    Sub RunSerial(device As String, readingsPath As String)
        Dim input As Stream = Console.OpenStandardInput()
        Dim output As Stream = Console.OpenStandardOutput()
        Dim buffer(255) As Byte
        Dim command As New StringBuilder()
        Console.Error.WriteLine(device & " serial side ready, readings from " & readingsPath)
        Do
            Dim count As Integer = input.Read(buffer, 0, buffer.Length)
            If count <= 0 Then Exit Do ' socat closed our standard input: stop
            For i As Integer = 0 To count - 1
                Dim c As Char = ChrW(buffer(i))
                If c = ControlChars.Lf OrElse c = ControlChars.Cr OrElse c = "#"c Then
                    If c = "#"c Then command.Append(c)
                    Dim text As String = command.ToString().Trim()
                    command.Clear()
                    If text <> "" Then Answer(device, text, readingsPath, output)
                Else
                    command.Append(c)
                End If
            Next
        Loop
    End Sub

    Sub Answer(device As String, command As String, readingsPath As String, output As Stream)
        Try
            Dim r As Dictionary(Of String, String) = ReadReadings(readingsPath)
            If Not Flag(r, "respond", True) Then
                Console.Error.WriteLine("respond=no: no answer to " & command)
                Return
            End If
            Dim lines As List(Of String) = SerialReply(device, command, r)
            If lines Is Nothing Then
                Console.Error.WriteLine("ignored: " & command)
                Return
            End If
            Dim lineEnd As String = If(String.Equals(OptionalValue(r, "lineend", "lf"), "crlf", StringComparison.OrdinalIgnoreCase), vbCrLf, vbLf)
            Dim bytes As Byte() = TextEncoding.GetBytes(String.Join(lineEnd, lines) & lineEnd)
            ' One write per reply.
            output.Write(bytes, 0, bytes.Length)
            output.Flush()
            Console.Error.WriteLine(command & " -> " & String.Join(" | ", lines))
        Catch ex As Exception
            Console.Error.WriteLine("error answering " & command & ": " & ex.Message)
        End Try
    End Sub

    ' ---- LAN side ------------------------------------------------------------------------

    Function RunHttp(device As String, readingsPath As String, port As Integer) As Integer
        Dim prefix As String = "http://127.0.0.1:" & port.ToString(CultureInfo.InvariantCulture) & "/"
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        Try
            listener.Start()
        Catch ex As Exception
            Console.Error.WriteLine("cannot listen on " & prefix & ": " & ex.Message)
            Return 1
        End Try
        Console.Out.WriteLine(device & " listening on " & prefix & ", readings from " & readingsPath)
        Console.Out.Flush()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Using body As New StreamReader(context.Request.InputStream)
                    body.ReadToEnd()
                End Using
                Dim r As Dictionary(Of String, String) = ReadReadings(readingsPath)
                Dim text As String
                If Flag(r, "respond", True) Then
                    text = HttpReply(device, r)
                    context.Response.StatusCode = 200
                Else
                    text = "device not answering (respond=no)"
                    context.Response.StatusCode = 503
                End If
                Dim bytes As Byte() = TextEncoding.GetBytes(text)
                context.Response.ContentType = "text/plain"
                context.Response.ContentLength64 = bytes.Length
                context.Response.OutputStream.Write(bytes, 0, bytes.Length)
                Console.Out.WriteLine(context.Request.HttpMethod & " -> " & context.Response.StatusCode.ToString(CultureInfo.InvariantCulture) & " " & text)
                Console.Out.Flush()
            Catch ex As Exception
                Console.Error.WriteLine("error answering request: " & ex.Message)
            Finally
                context.Response.Close()
            End Try
        Loop
    End Function

End Module
