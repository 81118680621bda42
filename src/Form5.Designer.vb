<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form5))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ServerResponseLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SelectButton = New System.Windows.Forms.Button()
        Me.Selected_TextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BackButton = New System.Windows.Forms.Button()
        Me.UploadNumericUpDn = New System.Windows.Forms.NumericUpDown()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.HostnameTextBox = New System.Windows.Forms.TextBox()
        Me.UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.ServerPathTextBox = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.TimerUploadRetry = New System.Windows.Forms.Timer(Me.components)
        Me.Error_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.UploadFinished = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TimerProgressBar = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.UploadProgressBar = New System.Windows.Forms.ProgressBar()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.WebserverResponseLabel = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.WebHostTestbtn = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer_gif = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRetry = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.UploadNumericUpDn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewFolderMenuItem, Me.ToolStripSeparator1, Me.RefreshMenuItem, Me.ToolStripSeparator3, Me.UpFolderMenuItem, Me.ToolStripSeparator2, Me.DeleteMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(145, 110)
        '
        'NewFolderMenuItem
        '
        Me.NewFolderMenuItem.Image = CType(resources.GetObject("NewFolderMenuItem.Image"), System.Drawing.Image)
        Me.NewFolderMenuItem.Name = "NewFolderMenuItem"
        Me.NewFolderMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.NewFolderMenuItem.Text = "New Folder"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(141, 6)
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Image = My.Resources.Resources._005
        Me.RefreshMenuItem.Name = "RefreshMenuItem"
        Me.RefreshMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.RefreshMenuItem.Text = "Refresh"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(141, 6)
        '
        'UpFolderMenuItem
        '
        Me.UpFolderMenuItem.Image = CType(resources.GetObject("UpFolderMenuItem.Image"), System.Drawing.Image)
        Me.UpFolderMenuItem.Name = "UpFolderMenuItem"
        Me.UpFolderMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.UpFolderMenuItem.Text = "Up One Level"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(141, 6)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = My.Resources.Resources.Cancel16a
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.DeleteMenuItem.Text = "Delete"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Upload Interval:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(151, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "seconds"
        '
        'ServerResponseLabel
        '
        Me.ServerResponseLabel.AutoSize = True
        Me.ServerResponseLabel.ForeColor = System.Drawing.Color.Blue
        Me.ServerResponseLabel.Location = New System.Drawing.Point(106, 77)
        Me.ServerResponseLabel.Name = "ServerResponseLabel"
        Me.ServerResponseLabel.Size = New System.Drawing.Size(82, 13)
        Me.ServerResponseLabel.TabIndex = 19
        Me.ServerResponseLabel.Text = " Not Connected"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Server Response:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Filename:"
        '
        'SelectButton
        '
        Me.SelectButton.AccessibleRole = System.Windows.Forms.AccessibleRole.OutlineButton
        Me.SelectButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectButton.Location = New System.Drawing.Point(260, 14)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(51, 21)
        Me.SelectButton.TabIndex = 13
        Me.SelectButton.Text = "Save"
        Me.SelectButton.UseVisualStyleBackColor = True
        '
        'Selected_TextBox
        '
        Me.Selected_TextBox.Location = New System.Drawing.Point(87, 15)
        Me.Selected_TextBox.Name = "Selected_TextBox"
        Me.Selected_TextBox.Size = New System.Drawing.Size(167, 20)
        Me.Selected_TextBox.TabIndex = 12
        Me.Selected_TextBox.Text = "weathergraph"
        Me.ToolTip1.SetToolTip(Me.Selected_TextBox, "Enter a filename (without extension) or select an existing file from the list.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(301, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(185, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Select or enter a new file name:"
        '
        'BackButton
        '
        Me.BackButton.Image = CType(resources.GetObject("BackButton.Image"), System.Drawing.Image)
        Me.BackButton.Location = New System.Drawing.Point(610, 18)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(40, 24)
        Me.BackButton.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.BackButton, "Move up one level")
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'UploadNumericUpDn
        '
        Me.UploadNumericUpDn.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "UploadInterval_", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UploadNumericUpDn.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.UploadNumericUpDn.Location = New System.Drawing.Point(100, 45)
        Me.UploadNumericUpDn.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.UploadNumericUpDn.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.UploadNumericUpDn.Name = "UploadNumericUpDn"
        Me.UploadNumericUpDn.Size = New System.Drawing.Size(48, 20)
        Me.UploadNumericUpDn.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.UploadNumericUpDn, "Adjust how often the program will upload the graph image")
        Me.UploadNumericUpDn.Value = My.MySettings.Default.UploadInterval_
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Password", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PasswordTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordTextBox.Location = New System.Drawing.Point(70, 82)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(175, 20)
        Me.PasswordTextBox.TabIndex = 83
        Me.PasswordTextBox.Text = My.MySettings.Default.Password
        Me.ToolTip1.SetToolTip(Me.PasswordTextBox, "Host assigned ftp password")
        '
        'HostnameTextBox
        '
        Me.HostnameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "HostName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.HostnameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HostnameTextBox.Location = New System.Drawing.Point(70, 28)
        Me.HostnameTextBox.Name = "HostnameTextBox"
        Me.HostnameTextBox.Size = New System.Drawing.Size(175, 20)
        Me.HostnameTextBox.TabIndex = 81
        Me.HostnameTextBox.Text = My.MySettings.Default.HostName
        Me.ToolTip1.SetToolTip(Me.HostnameTextBox, "This can be a url or an ip address (i.e. yahoo.com or 12.345.67.89)")
        '
        'UsernameTextBox
        '
        Me.UsernameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Username", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.UsernameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsernameTextBox.Location = New System.Drawing.Point(70, 55)
        Me.UsernameTextBox.Name = "UsernameTextBox"
        Me.UsernameTextBox.Size = New System.Drawing.Size(175, 20)
        Me.UsernameTextBox.TabIndex = 82
        Me.UsernameTextBox.Text = My.MySettings.Default.Username
        Me.ToolTip1.SetToolTip(Me.UsernameTextBox, "ftp user name")
        '
        'ServerPathTextBox
        '
        Me.ServerPathTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ServerPathTextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.ServerPathTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TargetPath", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ServerPathTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServerPathTextBox.ForeColor = System.Drawing.Color.Gray
        Me.ServerPathTextBox.Location = New System.Drawing.Point(73, 191)
        Me.ServerPathTextBox.Name = "ServerPathTextBox"
        Me.ServerPathTextBox.Size = New System.Drawing.Size(172, 20)
        Me.ServerPathTextBox.TabIndex = 87
        Me.ServerPathTextBox.Text = My.MySettings.Default.TargetPath
        Me.ToolTip1.SetToolTip(Me.ServerPathTextBox, "File destination on host ")
        '
        'ListView1
        '
        Me.ListView1.AutoArrange = False
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(300, 49)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowGroups = False
        Me.ListView1.Size = New System.Drawing.Size(363, 250)
        Me.ListView1.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.ListView1, "Right click for navigation menu.")
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.SmallIcon
        '
        'TimerProgressBar
        '
        Me.TimerProgressBar.Interval = 200
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel3)
        Me.GroupBox7.Controls.Add(Me.PasswordTextBox)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.Label38)
        Me.GroupBox7.Controls.Add(Me.Label39)
        Me.GroupBox7.Controls.Add(Me.UploadProgressBar)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.Label41)
        Me.GroupBox7.Controls.Add(Me.HostnameTextBox)
        Me.GroupBox7.Controls.Add(Me.UsernameTextBox)
        Me.GroupBox7.Controls.Add(Me.ServerPathTextBox)
        Me.GroupBox7.Controls.Add(Me.WebserverResponseLabel)
        Me.GroupBox7.Controls.Add(Me.Label42)
        Me.GroupBox7.Controls.Add(Me.WebHostTestbtn)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(12, 43)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(264, 257)
        Me.GroupBox7.TabIndex = 50
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Ftp Settings"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(3, 151)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(257, 2)
        Me.Panel3.TabIndex = 92
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(5, 31)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(58, 13)
        Me.Label37.TabIndex = 78
        Me.Label37.Text = "Hostname:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(5, 223)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 13)
        Me.Label38.TabIndex = 91
        Me.Label38.Text = "Upload Progress:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(5, 194)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(66, 13)
        Me.Label39.TabIndex = 89
        Me.Label39.Text = "Target Path:"
        '
        'UploadProgressBar
        '
        Me.UploadProgressBar.Location = New System.Drawing.Point(97, 226)
        Me.UploadProgressBar.Name = "UploadProgressBar"
        Me.UploadProgressBar.Size = New System.Drawing.Size(90, 10)
        Me.UploadProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.UploadProgressBar.TabIndex = 90
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(5, 58)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(58, 13)
        Me.Label40.TabIndex = 79
        Me.Label40.Text = "Username:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(5, 85)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 13)
        Me.Label41.TabIndex = 80
        Me.Label41.Text = "Password:"
        '
        'WebserverResponseLabel
        '
        Me.WebserverResponseLabel.AutoEllipsis = True
        Me.WebserverResponseLabel.AutoSize = True
        Me.WebserverResponseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebserverResponseLabel.ForeColor = System.Drawing.Color.Blue
        Me.WebserverResponseLabel.Location = New System.Drawing.Point(95, 166)
        Me.WebserverResponseLabel.Name = "WebserverResponseLabel"
        Me.WebserverResponseLabel.Size = New System.Drawing.Size(79, 13)
        Me.WebserverResponseLabel.TabIndex = 84
        Me.WebserverResponseLabel.Text = "Not Connected"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(5, 166)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(91, 13)
        Me.Label42.TabIndex = 85
        Me.Label42.Text = "Web Host Status:"
        '
        'WebHostTestbtn
        '
        Me.WebHostTestbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WebHostTestbtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WebHostTestbtn.Location = New System.Drawing.Point(97, 116)
        Me.WebHostTestbtn.Name = "WebHostTestbtn"
        Me.WebHostTestbtn.Size = New System.Drawing.Size(77, 21)
        Me.WebHostTestbtn.TabIndex = 86
        Me.WebHostTestbtn.Text = "Connect"
        Me.WebHostTestbtn.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnCancel)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Selected_TextBox)
        Me.GroupBox1.Controls.Add(Me.UploadNumericUpDn)
        Me.GroupBox1.Controls.Add(Me.ServerResponseLabel)
        Me.GroupBox1.Controls.Add(Me.SelectButton)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(300, 305)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(363, 141)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(275, 102)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 52
        Me.btnCancel.Text = "Done"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(441, 136)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(70, 68)
        Me.PictureBox1.TabIndex = 53
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'TimerRetry
        '
        Me.TimerRetry.Interval = 12000
        '
        'Form5
        '
        Me.AcceptButton = Me.SelectButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(677, 458)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BackButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ftp"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.UploadNumericUpDn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents ServerResponseLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SelectButton As System.Windows.Forms.Button
    Friend WithEvents Selected_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TimerUploadRetry As System.Windows.Forms.Timer
    Friend WithEvents Error_Timer As System.Windows.Forms.Timer
    Friend WithEvents UploadFinished As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UpFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents UploadNumericUpDn As System.Windows.Forms.NumericUpDown
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerProgressBar As System.Windows.Forms.Timer
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents UploadProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents HostnameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ServerPathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebserverResponseLabel As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents WebHostTestbtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_gif As System.Windows.Forms.Timer
    Friend WithEvents TimerRetry As System.Windows.Forms.Timer
End Class
