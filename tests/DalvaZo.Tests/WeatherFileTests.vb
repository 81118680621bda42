Imports System.IO

Public Class WeatherFileTests
    ''' <summary>
    ''' A pass writes the one-line file with each field at its column, copies it to
    ''' weatherfilecopy.txt and appends it, numbered, to weatherdatafiles.txt (the F and K scale
    ''' letters are UnitsTests'), with decimal points also where the locale writes a decimal comma.
    ''' </summary>
    <Theory>
    <InlineData("en-US")>
    <InlineData("de-DE")>
    Public Sub PassWritesTheOneLineFileItsCopyAndLog(culture As String)
        Dim f = Station.Ready()
        File.Delete(Station.WeatherFile)
        Station.Write(Station.Fair)
        Ui.Run(Sub()
                   Dim before = Threading.Thread.CurrentThread.CurrentCulture
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(culture)
                   Try
                       f.Get_Data()
                   Finally
                       Threading.Thread.CurrentThread.CurrentCulture = before
                   End Try
               End Sub)
        Station.Done(f)
        Dim line = File.ReadAllText(Station.WeatherFile)
        Dim columns = {23, 25, 27, 34, 40, 48, 55, 59, 66, 70, 72}
        Assert.Equal("C M -10.5 15.2 15 5 55 5.9 000 0 0", String.Join(" ", columns.Select(Function(c) Station.Field(line, c))))
        Assert.Equal(Now.ToString("yyyy-MM-dd HH:mm"), line.Substring(0, 16))
        Assert.Matches("^\d{5} 0\d{5}\.\d{5}$", line.Substring(74, 18))
        Assert.Equal("1 1 1 1 0 0", line.Substring(93))
        Assert.Equal(line, File.ReadAllText(Path.Combine(Station.Docs, "weatherfilecopy.txt")))
        Dim log = File.ReadAllLines(Path.Combine(Station.Docs, "weatherdatafiles.txt"))
        Assert.Equal(" " & (log.Length - 1) & ")  " & line & "   ", log.Last())
    End Sub
End Class
