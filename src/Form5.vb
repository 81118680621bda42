' Browses an FTP server and uploads an image and a weather file to it. Connecting copies the host
' and credentials from the text boxes into Shared fields. Listing is deferred: Get_Directory_List
' arms Timer_gif to run GetDirectory, and arms TimerRetry to warn if GetDirectory never reaches
' its success path. The window title holds the URL of the folder last listed, and navigation,
' deletion and target selection build their FTP paths from it, while folder_counter steers how
' Drill_Down extends the path. Choosing a file sets TargetPath, which BackgroundWorker1 reads on
' its own thread to upload the image and, into the same folder, the weather file.
Imports System.Net
Imports System.IO

Public Class Form5
#Region " Class Variables "
    ''' <summary>
    ''' Shared, so BackgroundWorker1_DoWork reads the same values from the worker thread; they are
    ''' refreshed from the text boxes on load and in Test_WebHost.
    ''' </summary>
    Public Shared Hostname, Username, Password As String
    Public CurrentFolderUrl, TempText As String
    Public SelectedString As String
    ''' <summary>
    ''' Cycles 0, 1, 2, 0 on each OpenFolder call and picks which branch of Drill_Down builds the
    ''' next URL; Back, UpOneLevel and the second Drill_Down branch reset it to 0.
    ''' </summary>
    Public folder_counter As Integer
    Public HostConnected As Boolean
    Public Selected_Text As String
    Public folder_name As String
    ''' <summary>
    ''' When True, SelectButton creates a folder named by Selected_TextBox instead of choosing an
    ''' upload target; it is cleared as soon as it is read.
    ''' </summary>
    Public NewFtpFolder As Boolean
    Public NewFolderName As String
    Public Shared TargetPath As String
    ''' <summary>
    ''' Left empty by a successful upload; any other value is the message of the exception that
    ''' stopped the upload.
    ''' </summary>
    Public Shared ErrorMessage As String
    Public MessageSwitch As Boolean
    Public UploadComplete As Boolean
    Public UploadFileName As String
    ''' <summary>
    ''' Connected state, mirrored in the text of WebHostTestbtn and stored in My.Settings so the
    ''' next load knows whether to connect.
    ''' </summary>
    Public btnToggle As Boolean
    Public SavedFolderOpened As Boolean
    Public ext As String
    ''' <summary>
    ''' Keeps the connection warnings to one message box; this class sets it to True but never back
    ''' to False.
    ''' </summary>
    Public errorMessageDisplayed As Boolean
#End Region
#Region " Initialize form events "
    ''' <summary>
    ''' On load, connects only if the previous session ended connected (btnToggle True), then
    ''' proposes a file name in Selected_TextBox.
    ''' </summary>
    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps the browser above the other forms.
        Me.TopMost = True
        If btnToggle = False Then
            Exit Sub
        End If

        Hostname = HostnameTextBox.Text
        Username = UsernameTextBox.Text
        Password = PasswordTextBox.Text
        CurrentFolderUrl = "ftp://" & HostnameTextBox.Text
        TargetPath = ServerPathTextBox.Text

        If TargetPath <> "Path to host" Then
            TempText = TargetPath.Substring(TargetPath.LastIndexOf("/") + 1)
            Selected_TextBox.Text = TempText
        Else
            ' Without a saved path, the local image name after the last backslash is offered, or
            ' the default name when no local image is set.
            If Form1.Jpeg_Filename <> "" Then
                Selected_TextBox.Text = Form1.Jpeg_Filename.Substring(Form1.Jpeg_Filename.LastIndexOf("\") + 1)
            Else
                Selected_TextBox.Text = "weathergraph.png"
            End If
        End If

        ' Get_Directory_List only starts timers, so HostConnected becomes True here before any
        ' listing is tried; failures show up later through GetDirectory and TimerRetry.
        Try
            Get_Directory_List()
            HostConnected = True
        Catch ex As Exception
            HostConnected = False
            ServerResponseLabel.Text = "Not Connected"
            WebserverResponseLabel.Text = "Not Connected"
        End Try

    End Sub
#End Region
#Region " Web Hosting Test "
    ''' <summary>
    ''' Toggles between connecting and disconnecting; connecting needs the save-to-image option on
    ''' Form4 ticked first, because the uploads read that local image.
    ''' </summary>
    Private Sub WebHostTestbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebHostTestbtn.Click
        If btnToggle = False Then
            If Form4.CheckBox_Savejpeg.Checked = False Then
                MessageBox.Show("Select a path and filename for the graph image and tick the ""Save Graph to jpeg"" check box before continuing.", "DalvaZo")
            Else
                WebserverResponseLabel.Text = "Connecting..."
                ' Lets the "Connecting..." text paint before Test_WebHost blocks the UI thread
                ' with network calls.
                Application.DoEvents()
                Test_WebHost()
                Get_Directory_List()
                WebHostTestbtn.Text = "Disconnect"
                btnToggle = True
                ' Test_WebHost sets HostConnected; on failure the button and flag go back to the
                ' disconnected state set two lines above.
                If HostConnected = False Then
                    WebserverResponseLabel.Text = "Check Credentials"
                    btnToggle = False
                    WebHostTestbtn.Text = "Connect"
                End If
                My.Settings.btnToggle = btnToggle
            End If
        Else
            If btnToggle = True Then
                WebHostTestbtn.Text = "Connect"
                WebserverResponseLabel.Text = "Not Connected"
                ServerResponseLabel.Text = "Not Connected"
                ' Disconnecting also stops Form1's upload timer.
                Form1.UploadTimer.Enabled = False
                btnToggle = False
                My.Settings.btnToggle = btnToggle
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the host and login by opening a root listing and reading one line; HostConnected
    ''' carries the result.
    ''' </summary>
    Public Sub Test_WebHost()
    
        Hostname = HostnameTextBox.Text
        Username = UsernameTextBox.Text
        Password = PasswordTextBox.Text
        ' A saved target path replaces whatever the path box holds.
        If My.Settings.TargetPath <> "" Then
            ServerPathTextBox.Text = My.Settings.TargetPath
        End If
        TargetPath = ServerPathTextBox.Text
        CurrentFolderUrl = "ftp://" & HostnameTextBox.Text

        Try
            ' The ping runs only when a network is available and Form1's worker is idle; otherwise
            ' the FTP request below is the only test, and its failure lands in the Catch.
            If My.Computer.Network.IsAvailable = True And Form1.BackgroundWorker1.IsBusy = False Then
                If My.Computer.Network.Ping(Hostname) = False Then
                    If errorMessageDisplayed = False Then
                        MessageBox.Show("Unable to connect to host.", "DalvaZo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                    errorMessageDisplayed = True
                    HostConnected = False
                    Exit Sub
                End If
            End If
            Dim Request As FtpWebRequest = WebRequest.Create("ftp://" & Hostname)
            Request.Credentials = New NetworkCredential(Username, Password)
            Request.Method = WebRequestMethods.Ftp.ListDirectory
            ' Reading a single line is enough to prove the login worked; the list is cleared and
            ' the full listing comes from GetDirectory later.
            Dim Response As StreamReader = New StreamReader(Request.GetResponse.GetResponseStream())
            Dim Line As String = Response.ReadLine
            ListView1.Items.Clear()
            Response.Close()
            Response = Nothing
            Request = Nothing
            HostConnected = True

        Catch ex As Exception
            HostConnected = False
            WebHostError()
            WebserverResponseLabel.Text = "Not Connected"
            ServerResponseLabel.Text = "Not Connected"
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Writes the error labels only when HostConnected is False.
    ''' </summary>
    Public Sub WebHostError()

        If HostConnected = False Then
            WebserverResponseLabel.Text = "Check settings"
            ServerResponseLabel.Text = "Not Connected"
        End If

    End Sub
#End Region
#Region " File actions "
    ''' <summary>
    ''' Defers the listing: clears the view, shows PictureBox1, arms TimerRetry as the failure
    ''' notice and starts a 600 ms one-shot Timer_gif that calls GetDirectory, so the form can
    ''' repaint before the blocking FTP call.
    ''' </summary>
    Public Sub Get_Directory_List()
        ListView1.Items.Clear()
        TimerRetry.Enabled = True
        PictureBox1.Visible = True
        Timer_gif.Interval = 600
        Timer_gif.Enabled = True
    End Sub
    Private Sub Timer_gif_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_gif.Tick
        ' Disabled first so each Get_Directory_List gives exactly one GetDirectory call.
        Timer_gif.Enabled = False
        GetDirectory()
    End Sub
    ''' <summary>
    ''' Lists CurrentFolderUrl with folders first and files after, each with an icon by extension;
    ''' on success it stops TimerRetry and sets the labels to "Connected", and otherwise TimerRetry
    ''' is left to fire.
    ''' </summary>
    Public Sub GetDirectory()
        Dim listviewitem As ListViewItem
        Try
            listviewitem = New ListViewItem
            ' The order of Add sets the icon indexes used below: 0 folder, 1 text, 2 image, 3
            ' generic, 4 movie, 5 htm, 6 zip, 7 exe or bat.
            Dim Img_list As New ImageList
            Img_list.Images.Add(My.Resources.FolderIcon)
            Img_list.Images.Add(My.Resources.Textfile)
            Img_list.Images.Add(My.Resources.pictures)
            Img_list.Images.Add(My.Resources.Generic)
            Img_list.Images.Add(My.Resources.Movie)
            Img_list.Images.Add(My.Resources._017)
            Img_list.Images.Add(My.Resources.Tonev_Windows_7_Windows_7_zip)
            Img_list.Images.Add(My.Resources.Custom_Icon_Design_Flatastic_11_Application)
            ListView1.SmallImageList = Img_list  '<< set image list to specified size listview

            Dim dlist As New List(Of ListViewItem) 'destination list
            Dim slist As New List(Of ListViewItem)

            If My.Computer.Network.IsAvailable Then
                If My.Computer.Network.Ping(Hostname) = False Then
                    If errorMessageDisplayed = False Then
                        MessageBox.Show("Unable to connect to host.", "DalvaZo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                    errorMessageDisplayed = True
                    ' Leaves TimerRetry and PictureBox1 running; since errorMessageDisplayed is
                    ' now True, TimerRetry only stops itself when it fires.
                    Exit Sub
                End If
            End If

            Dim Request As FtpWebRequest = WebRequest.Create(CurrentFolderUrl)
            Request.Credentials = New NetworkCredential(Username, Password)
            Request.Method = WebRequestMethods.Ftp.ListDirectory
            Dim Response As FtpWebResponse = CType(Request.GetResponse, FtpWebResponse)
            ' The title becomes the current folder URL, which BackButton, UpOneLevel,
            ' Delete_Files, ChangeFileExtensions and SelectButton use to build paths.
            Me.Text = CurrentFolderUrl
            Dim Response_Stream As New System.IO.StreamReader(Request.GetResponse.GetResponseStream())
            Dim Line As String = Response_Stream.ReadLine

            'Import all directory/file names into listview
            Do While Line IsNot Nothing
                ' Every entry is made exactly 70 characters: longer names keep 67 characters plus
                ' "---", shorter ones are padded with spaces. This padding is why every reader of
                ' item text calls TrimEnd.
                If Line.Length > 70 Then
                    Line = Line.Remove(67)
                    Line = Line & "---"
                Else
                    Line = Line.PadRight(70)
                End If

                'display folder item
                If Line.Contains(".") = False Then
                    ListView1.Items.Add(Line, 0) 'add new folder icon
                End If

                'display file icon
                If Line.Contains(".") Then
                    ' The extension is everything after the first dot, padding included, so
                    ' "report.txt.bak" gives "txt.bak" and matches the text icon.
                    ext = Line.Substring(Line.IndexOf(".") + 1)

                    ' The tests run in order and the first match wins: "archive.tif.zip" gets the
                    ' image icon, not the zip icon.
                    If ext.Contains("txt") Then
                        ListView1.Items.Add(Line, 1) 'add text file icon
                    ElseIf ext.Contains("jpg") Or ext.Contains("png") Or ext.Contains("bmp") Or ext.Contains("tif") Or ext.Contains("JPG") Or ext.Contains("PNG") Then
                        ListView1.Items.Add(Line, 2) 'add image file icon
                    ElseIf ext.Contains("htm") Then
                        ListView1.Items.Add(Line, 5)
                    ElseIf ext.Contains("mp4") Or ext.Contains("wmv") Or ext.Contains("avi") Or ext.Contains("swf") Then
                        ListView1.Items.Add(Line, 4) 'add movie file icon
                    ElseIf ext.Contains("zip") Then
                        ListView1.Items.Add(Line, 6)
                    ElseIf ext.Contains("exe") Or ext.Contains("bat") Then
                        ListView1.Items.Add(Line, 7)
                    Else
                        ListView1.Items.Add(Line, 3) 'add generic icon
                    End If

                End If
                Line = Response_Stream.ReadLine
            Loop

            Response_Stream.Close()
            dlist.Sort()

            ' Splits the items by icon, folders into dlist and files into slist, keeping the
            ' server's order within each group.
            For i = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).ImageIndex = 0 Then
                    dlist.Add(ListView1.Items(i)) '<<<<<<<<<<DIRECTORIES
                Else
                    slist.Add(ListView1.Items(i)) '<<<<<<<<<<FILES
                End If
            Next

            ' Clearing detaches the items from the view so they can be added again in the new
            ' order.
            ListView1.Clear()

            For i = 0 To dlist.Count - 1 '<<<<<<<<<<DIRECTORIES TOP
                ListView1.Items.Add(dlist.Item(i))
            Next

            For i = 0 To slist.Count - 1 '<<<<<<<<<<FILES BELOW
                ListView1.Items.Add(slist.Item(i))
            Next

            Response_Stream = Nothing
            Request = Nothing

            'Select path based on folder level if user selects existing folder
            Dim serverPath As String = ServerPathTextBox.Text
            Dim thirdSlashIndex, slash_counter As Integer

            For i = 0 To serverPath.Count() - 1
                If serverPath(i) = "/" Then
                    slash_counter = slash_counter + 1
                    If slash_counter = 3 Then
                        thirdSlashIndex = i
                    End If
                End If
            Next i
            If slash_counter > 3 Then
                thirdSlashIndex = thirdSlashIndex + 1
                SelectedString = ServerPathTextBox.Text.Substring(thirdSlashIndex)
                SelectedString = SelectedString.Remove(SelectedString.LastIndexOf("/"))
                ' SavedFolderOpened is never cleared in this class, so the automatic descent into the
                ' saved folder happens only once. Drill_Down acts only when folder_counter is 1 or
                ' 2. Exit Sub skips the "Connected" labels because Drill_Down starts a new
                ' listing.
                If SavedFolderOpened = False Then
                    SavedFolderOpened = True
                    folder_counter = folder_counter + 1
                    If folder_counter > 2 Then
                        folder_counter = 0
                    End If
                    Drill_Down()
                    Selected_TextBox.Text = ServerPathTextBox.Text.Substring(ServerPathTextBox.Text.LastIndexOf("/") + 1)
                    Exit Sub
                End If
            End If

            'Output successful test
            PictureBox1.Visible = False
            TimerRetry.Enabled = False
            ServerResponseLabel.Text = "Connected"
            WebserverResponseLabel.Text = "Connected"


        Catch ex As Exception
            ServerResponseLabel.Text = "Not Connected"
            WebserverResponseLabel.Text = ServerResponseLabel.Text
        End Try

    End Sub
    ''' <summary>
    ''' One-shot watchdog: fires when no listing has succeeded since Get_Directory_List armed it,
    ''' and warns only if no warning has been shown yet.
    ''' </summary>
    Private Sub TimerRetry_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerRetry.Tick
        TimerRetry.Enabled = False
        If errorMessageDisplayed = False Then
            PictureBox1.Image = Nothing
            errorMessageDisplayed = True
            ServerResponseLabel.Text = "Not Connected"
            WebserverResponseLabel.Text = "Not Connected"
            MessageBox.Show("Unable to contact server." & vbNewLine & "Check log in credentials. Host may be off-line", "DalvaZo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click

        Try
            ListView1.Items.Clear()
            If Me.Text <> ("ftp://" & Hostname) Then
                CurrentFolderUrl = Text.Remove(Me.Text.LastIndexOf("/"))
            Else
                CurrentFolderUrl = "ftp://" & Hostname
            End If
            SelectedString = ""
            Get_Directory_List()
            Selected_TextBox.Text = ""
            ' Resetting the counter makes the next OpenFolder call use the first Drill_Down
            ' branch.
            folder_counter = 0

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same step up as BackButton, but it requires a connection and leaves Selected_TextBox as it
    ''' is.
    ''' </summary>
    Public Sub UpOneLevel()

        If HostConnected = False Then
            MessageBox.Show("Not connected to host.", "DalvaZo")
            Exit Sub
        End If

        Try
            ListView1.Items.Clear()
            If Me.Text <> ("ftp://" & Hostname) Then
                CurrentFolderUrl = Me.Text.Remove(Me.Text.LastIndexOf("/"))
            Else
                CurrentFolderUrl = "ftp://" & Hostname
            End If
            SelectedString = ""
            Get_Directory_List()
            folder_counter = 0
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs on the UI thread, so the progress bar can be set directly; DoWork reports 0, 50, 75 and
    ''' 100.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        UploadProgressBar.Value = e.ProgressPercentage
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. It reads the Shared TargetPath, Username and Password and uploads
    ''' the image, then the weather file. All exceptions are caught here and their message is left
    ''' in ErrorMessage for RunWorkerCompleted, so no error reaches it through e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Progress reporting is switched on before the first ReportProgress call, which throws
            ' when reporting is off.
            BackgroundWorker1.WorkerSupportsCancellation = True
            BackgroundWorker1.WorkerReportsProgress = True
            BackgroundWorker1.ReportProgress(0)

            Dim imageRequest As FtpWebRequest = DirectCast(WebRequest.Create(TargetPath), FtpWebRequest)
            imageRequest.Credentials = New NetworkCredential(Username, Password)
            imageRequest.Method = WebRequestMethods.Ftp.UploadFile
            imageRequest.KeepAlive = False
            ' The whole local image is read into memory and written in one call, so progress only
            ' moves between the stages.
            Dim FileContents() As Byte = IO.File.ReadAllBytes(Form1.Jpeg_Filename)
            BackgroundWorker1.ReportProgress(50)
            Dim imageStream As Stream = imageRequest.GetRequestStream()
            imageStream.Write(FileContents, 0, FileContents.Length)
            imageStream.Close()
            imageStream.Dispose()

            ' Cleared only after the image upload succeeds, so a failure there still leaves its
            ' message.
            ErrorMessage = ""
            'upload weather files
            Dim weatherName As String = My.Computer.FileSystem.GetName(Form1.WeatherFileName)

            Dim targetFolder As String = TargetPath.Remove(TargetPath.LastIndexOf("/"))
            Dim WeatherTarget As String = targetFolder + "/" + weatherName
            Dim bytes() As Byte
            Dim requeststream As Stream
            BackgroundWorker1.ReportProgress(75)
            Dim rq As FtpWebRequest = DirectCast(WebRequest.Create(WeatherTarget), FtpWebRequest)
            rq.Credentials = New NetworkCredential(Username, Password)
            rq.Method = WebRequestMethods.Ftp.UploadFile
            rq.KeepAlive = False
            ' The uploaded bytes come from Form1.weatherFileCopy, while the remote name is taken
            ' from Form1.WeatherFileName.
            bytes = IO.File.ReadAllBytes(Form1.weatherFileCopy)
            requeststream = rq.GetRequestStream()
            requeststream.Write(bytes, 0, bytes.Length)
            requeststream.Close()
            requeststream.Dispose()
            BackgroundWorker1.ReportProgress(100)

        Catch ex As WebException
            ErrorMessage = ex.Message
        Catch ex As System.IO.FileNotFoundException
            ErrorMessage = ex.Message
        Catch ex As Exception
            ErrorMessage = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after DoWork; the bar is reset 800 ms later by TimerProgressBar, so
    ''' 100 percent stays visible for a moment.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        'process clean up
        TimerProgressBar.Interval = 800
        TimerProgressBar.Enabled = True
        'delay before exit

        If ErrorMessage <> "" Then
            Form1.lblError.Text = "Network Error"
            ServerResponseLabel.Text = "Network Error"
            WebserverResponseLabel.Text = ErrorMessage
        Else
        End If
    End Sub
    Private Sub TimerProgressBar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProgressBar.Tick
        TimerProgressBar.Enabled = False
        UploadProgressBar.Value = 0
    End Sub
    ''' <summary>
    ''' Only shows Form6 on top; CreateNewFolder reads the name from its text box.
    ''' </summary>
    Private Sub NewFolderMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewFolderMenuItem.Click

        Form6.Visible = True
        Form6.TopMost = True
    End Sub
    ''' <summary>
    ''' Creates a folder under CurrentFolderUrl with the name typed in Form6; an empty name does
    ''' nothing, and only WebException is caught here.
    ''' </summary>
    Public Sub CreateNewFolder()

        If HostConnected = False Then
            MessageBox.Show("Not connected to host.", "SkyEye Capture")
            Exit Sub
        End If

        Dim Response As FtpWebResponse
        Dim Request As FtpWebRequest


        NewFolderName = Form6.Newfoldernametextbox.Text
        If Form6.Newfoldernametextbox.Text <> "" Then
            Try
                Request = WebRequest.Create(CurrentFolderUrl & "/" & NewFolderName)
                Request.Credentials = New NetworkCredential(Username, Password)
                Request.Method = WebRequestMethods.Ftp.MakeDirectory

                Response = CType(Request.GetResponse, FtpWebResponse)
                CurrentFolderUrl = CurrentFolderUrl & "/" & NewFolderName
                Get_Directory_List()
                Me.Text = CurrentFolderUrl
                ' Remove(0, 3) strips the three-digit FTP reply code and keeps the server's text,
                ' for example "257 created" becomes " created".
                ServerResponseLabel.Text = (Response.StatusDescription.Remove(0, 3))

                Request = Nothing
                ' Me.Text is the new folder, so this returns the view to the folder it was
                ' created in.
                UpOneLevel()
            Catch ex As WebException
                ' Without a server reply (a timeout, an unknown host) the exception's message is
                ' shown instead of the reply.
                ServerResponseLabel.Text = If(ex.Status = WebExceptionStatus.ProtocolError, CType(ex.Response, System.Net.FtpWebResponse).StatusDescription.Remove(0, 3), ex.Message)
            End Try
        End If

    End Sub
    Private Sub UpFolderMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpFolderMenuItem.Click
        UpOneLevel()
    End Sub
    Private Sub RefreshMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshMenuItem.Click

        If HostConnected = False Then
            MessageBox.Show("Not connected to host.", "DalvaZo")
            Exit Sub
        End If
        Get_Directory_List()
    End Sub

    ''' <summary>
    ''' Checks the connection before Delete_Files, which checks it again.
    ''' </summary>
    Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
        If HostConnected = False Then
            MessageBox.Show("Not connected to host.", "DalvaZo")
            Exit Sub
        End If
        Delete_Files()
    End Sub
    ''' <summary>
    ''' Deletes the selected folder or file in the current folder after an OK/Cancel prompt, then
    ''' lists the folder again whether or not the server accepted it.
    ''' </summary>
    Public Sub Delete_Files()

        If HostConnected = False Then
            MessageBox.Show("Not conected to host.", "DalvaZo")
            Exit Sub
        End If
        ' An empty SelectedString means nothing has been clicked yet. When no item is selected,
        ' the last SelectedString is used.
        If SelectedString = "" Then
            Exit Sub
        End If
        Me.Text = CurrentFolderUrl

        For i As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).Selected = True Then
                SelectedString = ListView1.Items(i).Text.TrimEnd(" "c)
                Exit For
            End If
        Next

        ' The same dot rule as the listing decides the command: no dot removes a directory, a dot
        ' deletes a file.
        If SelectedString.Contains(".") = False Then  'Delete Folder
            Selected_Text = SelectedString
            ' A relative path such as "www/img" keeps only the part after the first slash, "img",
            ' since the request is built from the current folder.
            If Selected_Text.Contains("/") Then
                SelectedString = SelectedString.Remove(0, SelectedString.IndexOf("/") + 1)
                Selected_Text = SelectedString
            End If

            Dim msg As String = "Are you sure you want to delete the folder " & Selected_Text
            Dim title As String = "DalvaZo"
            Dim myDelete As DialogResult
            myDelete = MessageBox.Show(msg, title, MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If myDelete = System.Windows.Forms.DialogResult.OK Then
                Try
                    Dim Request As FtpWebRequest = WebRequest.Create(Me.Text & "/" & Selected_Text)
                    Request.Credentials = New NetworkCredential(Username, Password)
                    Request.Method = WebRequestMethods.Ftp.RemoveDirectory

                    Dim Response As FtpWebResponse = CType(Request.GetResponse, FtpWebResponse)
                    ServerResponseLabel.Text = (Response.StatusDescription.Remove(0, 3))
                    Request = Nothing
                Catch ex As WebException
                    ServerResponseLabel.Text = If(ex.Status = WebExceptionStatus.ProtocolError, CType(ex.Response, System.Net.FtpWebResponse).StatusDescription.Remove(0, 3), ex.Message)
                End Try
                Get_Directory_List()
            End If
        ElseIf SelectedString.Contains(".") Then 'Delete File
            If SelectedString.Contains("/") Then
                Selected_Text = SelectedString.Remove(0, SelectedString.IndexOfAny("/") + 1)
            End If
            Dim msg As String = "Are you sure you want to delete '" & SelectedString & "' ?"
            Dim title As String = "DalvaZo"
            Dim myDelete As DialogResult
            myDelete = MessageBox.Show(msg, title, MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If myDelete = System.Windows.Forms.DialogResult.OK Then
                Try
                    ' The file request uses SelectedString, the trimmed name of the selected item.
                    Dim Request As FtpWebRequest = WebRequest.Create(Me.Text & "/" & SelectedString)
                    Request.Credentials = New NetworkCredential(Username, Password)
                    Request.Method = WebRequestMethods.Ftp.DeleteFile
                    Dim Response As FtpWebResponse = CType(Request.GetResponse, FtpWebResponse)
                    ServerResponseLabel.Text = (Response.StatusDescription.Remove(0, 3))
                    Request = Nothing
                Catch ex As WebException
                    ServerResponseLabel.Text = If(ex.Status = WebExceptionStatus.ProtocolError, CType(ex.Response, System.Net.FtpWebResponse).StatusDescription.Remove(0, 3), ex.Message)
                End Try
                Get_Directory_List()
            End If
        End If
    End Sub
    Private Sub listview1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        OpenFolder()
    End Sub
    ''' <summary>
    ''' Advances folder_counter before anything else, so a double-click that is ignored still moves
    ''' the cycle.
    ''' </summary>
    Public Sub OpenFolder()

        folder_counter = folder_counter + 1
        If folder_counter > 2 Then
            folder_counter = 0
        End If

        If SelectedString = "" Then
            Exit Sub
        End If

        'Determined selected string value 
        For i As Integer = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).Selected = True Then
                SelectedString = ListView1.Items(i).Text.TrimEnd(" "c)
                Exit For
            End If
        Next
        Drill_Down()   'Drill down to folder level 
    End Sub
    ''' <summary>
    ''' Builds CurrentFolderUrl from SelectedString and folder_counter, then always requests a new
    ''' listing; a name with a dot leaves the URL unchanged.
    ''' </summary>
    Public Sub Drill_Down()

        Try

            ' Level 1 always builds from the root and records folder_name for the next level.
            If SelectedString.Contains(".") = False And folder_counter = 1 Then
                Selected_TextBox.Text = SelectedString
                folder_name = SelectedString.TrimEnd(" "c)
                CurrentFolderUrl = "ftp://" & Hostname & "/" & folder_name
                Selected_TextBox.Text = ""
            End If

            If SelectedString.Contains(".") = False And folder_counter = 2 Then
                Selected_TextBox.Text = SelectedString
                ' A name containing a slash is already a path from the root, as with the saved
                ' folder "www/img", so folder_name is dropped.
                If Selected_TextBox.Text.Contains("/") Then
                    folder_name = ""
                End If
                If folder_name = "" Then
                    CurrentFolderUrl = "ftp://" & Hostname & "/" & Selected_TextBox.Text
                Else
                    CurrentFolderUrl = "ftp://" & Hostname & "/" & folder_name & "/" & Selected_TextBox.Text
                End If
                folder_counter = 0
                Selected_TextBox.Text = ""
            End If
        Catch ex As Exception
        End Try
        ListView1.Items.Clear()
        Get_Directory_List()

    End Sub
    ''' <summary>
    ''' A single click makes the selected item the current choice and may strip its extension
    ''' through ChangeFileExtensions; exceptions are swallowed.
    ''' </summary>
    Sub listview1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseClick
        ServerResponseLabel.Text = "Connected"
        Try

            For i As Integer = 0 To ListView1.Items.Count - 1
                If ListView1.Items(i).Selected = True Then
                    SelectedString = ListView1.Items(i).Text.TrimEnd(" "c)
                    Exit For
                End If
            Next

            If SelectedString <> "" Then
                Selected_TextBox.Text = SelectedString
                ChangeFileExtensions()
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' When the clicked server image and the local image differ in type (png against jpg), the
    ''' extension is removed so SelectButton later adds the local type: local "graph.jpg" and
    ''' clicked "graph.png" give "graph". The local extension check reads the dot and three
    ''' characters, so a local name without a dot or with a shorter extension throws, and the Try in
    ''' listview1_MouseClick catches it.
    ''' </summary>
    Public Sub ChangeFileExtensions()
        If SelectedString.Contains(".png") Then
            If Form1.Jpeg_Filename.Substring(Form1.Jpeg_Filename.LastIndexOfAny("."), 4).Contains("jpg") Then
                Selected_TextBox.Text = SelectedString.Remove(SelectedString.LastIndexOf("."))
                TargetPath = Me.Text & "/" & Selected_TextBox.Text
            End If
        End If
        If SelectedString.Contains(".jpg") Then
            If Form1.Jpeg_Filename.Substring(Form1.Jpeg_Filename.LastIndexOfAny("."), 4).Contains("png") Then
                Selected_TextBox.Text = SelectedString.Remove(SelectedString.LastIndexOf("."))
                TargetPath = Me.Text & "/" & Selected_TextBox.Text
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sets the connected state without any network check, then either creates a folder (when
    ''' NewFtpFolder is set) or fixes the upload target.
    ''' </summary>
    Private Sub SelectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectButton.Click
        WebHostTestbtn.Text = "Disconnect"
        btnToggle = True
        WebserverResponseLabel.Text = "Connected"

        If NewFtpFolder = True Then
            NewFtpFolder = False
            Dim Response As FtpWebResponse
            Dim Request As FtpWebRequest
            NewFolderName = Selected_TextBox.Text
            If Selected_TextBox.Text <> "" Then
                Try
                    Request = WebRequest.Create(CurrentFolderUrl & "/" & NewFolderName)
                    Request.Credentials = New NetworkCredential(Username, Password)
                    Request.Method = WebRequestMethods.Ftp.MakeDirectory
                    Response = CType(Request.GetResponse, FtpWebResponse)
                    CurrentFolderUrl = CurrentFolderUrl & "/" & NewFolderName
                    Get_Directory_List()
                    Me.Text = CurrentFolderUrl
                    Selected_TextBox.Text = ""
                    ServerResponseLabel.Text = (Response.StatusDescription.Remove(0, 3))
                    WebserverResponseLabel.Text = ServerResponseLabel.Text
                    Request = Nothing
                Catch ex As WebException
                    WebserverResponseLabel.Text = "Network error"
                    ' Unlike CreateNewFolder, the reply code is kept in the label here.
                    ServerResponseLabel.Text = If(ex.Status = WebExceptionStatus.ProtocolError, CType(ex.Response, System.Net.FtpWebResponse).StatusDescription, ex.Message)
                End Try
            End If

        Else
            ' Fixes the upload target from the name box; a name without a dot gets the local
            ' image's type.
            SelectedString = Selected_TextBox.Text
            If Selected_TextBox.Text = "" Then
                MessageBox.Show("  Please select a filename or enter a new filename.", "DalvaZo")
                Exit Sub
            Else
                Selected_TextBox.Text = SelectedString
                If Selected_TextBox.Text.Contains(".") = False Then
                    ' No local image name (or no extension) gives png, the default image type.
                    If Path.GetExtension(Form1.Jpeg_Filename).Contains("jpg") Then
                        Selected_TextBox.Text = Selected_TextBox.Text + ".jpg"
                    Else
                        Selected_TextBox.Text = Selected_TextBox.Text + ".png"
                    End If
                End If
                TargetPath = Me.Text & "/" & Selected_TextBox.Text
                ServerPathTextBox.Text = TargetPath
            End If
        End If

    End Sub
    ''' <summary>
    ''' The path can be longer than the box, so the tooltip shows the whole text almost at once.
    ''' </summary>
    Private Sub ServerPathTextBox_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ServerPathTextBox.MouseHover
        ToolTip1.InitialDelay = 10
        ToolTip1.SetToolTip(ServerPathTextBox, ServerPathTextBox.Text)
    End Sub
    Private Sub WebserverResponseLabel_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebserverResponseLabel.MouseHover
        ToolTip1.InitialDelay = 10
        ToolTip1.SetToolTip(WebserverResponseLabel, WebserverResponseLabel.Text)
    End Sub
    ''' <summary>
    ''' Only hides the form, so its fields and connection state stay for the next time it is shown.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Visible = False
    End Sub
    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup
        ' Each tooltip closes after 2.5 seconds.
        ToolTip1.AutoPopDelay = 2500
    End Sub
    Private Sub ListView1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.MouseEnter

    End Sub
#End Region

End Class
