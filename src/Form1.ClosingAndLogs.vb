' Handles the main form's shutdown and its text logs under the user's Documents folder. Closing
' stops the timers, copies the IP address and ambient counter into the settings, and releases the
' serial ports and background workers. Errors anywhere on the form are reported by setting the
' shared ErrorMessage and SubRoutineName fields and then calling WriteErrorLog, which appends a
' timestamped line to a size-capped log. WriteWeatherFileLog appends the latest reading to a
' rolling, renumbered weather file. In the last seconds before midnight it also archives that file
' for the day and lets OldestWFile prune archives older than a year. Menu items open the weather
' log in Notepad or the archive folder in Explorer.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The timers are stopped first so that no further ticks fire while the ports and
            ' workers are being released below.
            Timer_Main.Stop()
            Timer_Clock.Stop()

            My.Settings.ipAddress = IP_Address
            My.Settings.ambientCounter = ambientAdjustCounter

            If myport.IsOpen = True Then
                myport.Close()
            End If

            ' CancelAsync only requests a stop, and the worker has to check CancellationPending
            ' itself. This handler does not wait for the worker to finish, and a worker that does
            ' not support cancellation throws here, which lands in the catch.
            If BackgroundWorker1.IsBusy = True Then 'SerialPort Background worker.
                BackgroundWorker1.CancelAsync()
            End If

            If Form5.BackgroundWorker1.IsBusy = True Then
                Form5.BackgroundWorker1.CancelAsync()
            End If

            If Form15.myPort.IsOpen = True Then
                Form15.myPort.Close()
            End If

        Catch ex As Exception
            ' Error reporting relies on these two shared fields being set before WriteErrorLog
            ' reads them. An exception also skips every cleanup step after the one that failed.
            ErrorMessage = ex.Message
            SubRoutineName = "FormClosing"
            WriteErrorLog()
        End Try

    End Sub


    Public Sub WriteErrorLog()
        Try

            Dim datenow As Date = Date.Now
            Dim timestring As String = datenow.ToString("h:mm:ss tt")
            Dim errorFile As String


            errorFile = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\dalvazo_log.txt"
            Dim linesCount As Integer



            If My.Computer.FileSystem.FileExists(errorFile) Then

                linesCount = IO.File.ReadAllLines(errorFile).Count

                ' Once the log holds more than 150 lines, only the first line is dropped before
                ' appending. A 151-line file therefore goes to 150 lines and then back to 151, so
                ' the log stays at the cap instead of growing.
                If linesCount > 150 Then


                    Dim lines As List(Of String) = File.ReadAllLines(errorFile).ToList
                    lines.RemoveRange(0, 1)
                    File.WriteAllLines(errorFile, lines.ToArray)

                End If
            End If

            ' Each line holds the date as month-day-year, the 12-hour time, the message and the
            ' subroutine name. Any failure while logging is swallowed, so reporting an error
            ' cannot raise a new one.
            My.Computer.FileSystem.WriteAllText(errorFile, datenow.ToString("MM-dd-yyyy") & " " & timestring & ":  " & ErrorMessage & " " & SubRoutineName & vbNewLine, True)

        Catch ex As Exception

        End Try
    End Sub


    Private Sub WeatherFileLogItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeatherFileLogItem.Click
        Try
            If Not My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\weatherdatafiles.txt") Then
                MessageBox.Show("No data yet.", "DalvaZo")
                Exit Sub
            End If

            Dim myProcess As New Process()
            myProcess.StartInfo.FileName = "notepad.exe"
            ' Path.Combine returns its second argument unchanged when that argument is rooted.
            ' Notepad therefore receives the Documents path, and StartupPath has no effect.
            myProcess.StartInfo.Arguments = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\weatherdatafiles.txt")
            myProcess.Start()

        Catch ex As Exception

            ' Any failure to launch Notepad is reported as a missing file.
            MessageBox.Show("File not found", "DalvaZo")


        End Try
    End Sub

    Private Sub WeatherArchiveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeatherArchiveItem.Click


        Try
            If Not My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weatherdata Files") Then
                MessageBox.Show("   Weather Data Files folder does not exist.", "DalvaZo")
                Exit Sub
            End If

            Dim myProcess As New Process()
            myProcess.StartInfo.FileName = "explorer.exe"
            ' As above, the rooted Documents path wins over StartupPath, and any launch failure is
            ' reported as a missing folder.
            myProcess.StartInfo.Arguments = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weatherdata Files")
            myProcess.Start()

        Catch ex As Exception
            MessageBox.Show("Folder not found", "DalvaZo")

        End Try
    End Sub

    Public Sub WriteWeatherFileLog()

        Try


            Dim directory As String
            Dim archiveDate As String
            Dim data_line As String
            Dim linesCount As Integer
            Dim lines As List(Of String)

            Dim editline As String

            Dim loopindex As Integer

            Dim timeSpan As TimeSpan

            Dim datenow As Date = Date.Now
            Dim timestring As String = datenow.ToString("h:mm:ss")

            Dim weatherFile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\weatherdatafiles.txt"

            ' Only the first line of the file named by weatherFileCopy is taken as the new
            ' reading.
            Dim sr As New StreamReader(weatherFileCopy)

            data_line = sr.ReadLine()
            sr.Close()


            ' The counter runs from 1 to 4320 and then wraps, because the increment that reaches
            ' 4321 is reset to 0.
            wcount = wcount + 1

            If wcount = 4321 Then wcount = 0


            My.Computer.FileSystem.WriteAllText(weatherFile, wcount & ")  " & data_line & "   " & vbNewLine, True)

            linesCount = IO.File.ReadAllLines(weatherFile).Count
            lines = File.ReadAllLines(weatherFile).ToList

            ' In every line containing ")", the text before the first ")" is replaced by the
            ' line's zero-based index. Str puts a leading space before non-negative numbers, so
            ' "17)  data" on the fourth line becomes " 3)  data". This keeps the numbering
            ' continuous after lines are dropped from the top.
            For loopindex = 0 To linesCount - 1
                If lines(loopindex).Contains(")") Then
                    editline = lines(loopindex).Remove(0, lines(loopindex).IndexOf(")"))
                    editline = editline.Insert(0, Str(loopindex))
                    lines(loopindex) = editline
                    editline = ""
                End If
            Next

            ' With 4320 or more lines, the first line is dropped after renumbering. The file
            ' written back therefore starts at " 1)" until the next call renumbers it.
            If linesCount >= 4320 Then
                lines.RemoveRange(0, 1)
            End If

            File.WriteAllLines(weatherFile, lines.ToArray)


            If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weatherdata Files") = False Then
                My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weatherdata Files")
            End If

            directory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weatherdata Files"

            archiveDate = datenow.ToString("MM-dd-yyyy")

            timeSpan = DateTime.Now.TimeOfDay

            ' Archiving happens only when the time of day is strictly between 11:59:40 PM and
            ' 11:59:59 PM. It therefore depends on this method being called at least once in that
            ' 19-second window.
            If timeSpan > DateTime.Parse("11:59:40 PM").TimeOfDay And timeSpan < DateTime.Parse("11:59:59 PM").TimeOfDay Then



                If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\weatherdatafiles.txt") Then
                    ' Archives are named by day, so later calls in the same window leave that
                    ' day's copy untouched. OldestWFile still runs on each of those calls.
                    If My.Computer.FileSystem.FileExists(directory & "\" & archiveDate & ".txt") Then
                        'If file exists, do nothing 
                    Else

                        My.Computer.FileSystem.CopyFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\weatherdatafiles.txt", directory & "\" & archiveDate & ".txt")

                    End If
                End If

                OldestWFile()

            End If


        Catch ex As Exception
            SubRoutineName = "WriteWeatherLog"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try


    End Sub


    'Code to delete the older weather logs that are more than 365 days old.
    Public Sub OldestWFile()

        ' The directory to examine
        Dim di As New IO.DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weatherdata Files")

        ' A list of the files
        Dim fiArr As IO.FileInfo() = di.GetFiles("*.txt")

        ' Start with the first file and look for the oldest file
        Dim fiOldest As IO.FileInfo = fiArr(0)
        ' The oldest file is chosen by last write time, not by the date in its name. With no .txt
        ' files, fiArr(0) throws, and when the call comes from WriteWeatherFileLog that exception
        ' is logged by its catch.
        For Each fi As IO.FileInfo In fiArr
            If fi.LastWriteTime < fiOldest.LastWriteTime Then fiOldest = fi
        Next
        Dim oldestDate As Date = fiOldest.LastWriteTime

        ' The last examined file
        Dim fiNewest As IO.FileInfo = fiArr(fiArr.Length - 1)
        Dim newestDate As Date = fiNewest.LastWriteTime

        ' Each call deletes at most one file, the oldest, and only once its last write is more
        ' than 365 days before now.
        If Now > oldestDate.AddDays(365) Then
            My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Gallavex\DalvaZo\Weatherdata Files\" & fiOldest.ToString())
        End If
    End Sub

    Private Sub CkbxShowGraph_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkbxShowGraph.CheckedChanged
        If CkbxShowGraph.Checked = True Then
            ' Checking the box shows the graph form and calls its ResizeForm. Unchecking only
            ' hides it, so the same Form3 instance keeps its state.
            Form3.Visible = True
            Form3.ResizeForm()
        Else
            Form3.Visible = False
        End If
    End Sub

End Class
