<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form13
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form13))
        Me.btnGetIP = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblIP = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblCOM = New System.Windows.Forms.Label()
        Me.lblPORT = New System.Windows.Forms.Label()
        Me.lblMAC = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tboxPort = New System.Windows.Forms.TextBox()
        Me.ip4 = New System.Windows.Forms.TextBox()
        Me.ip3 = New System.Windows.Forms.TextBox()
        Me.ip2 = New System.Windows.Forms.TextBox()
        Me.ip1 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnGetIP
        '
        Me.btnGetIP.Location = New System.Drawing.Point(180, 21)
        Me.btnGetIP.Name = "btnGetIP"
        Me.btnGetIP.Size = New System.Drawing.Size(75, 23)
        Me.btnGetIP.TabIndex = 0
        Me.btnGetIP.Text = "Find IP"
        Me.btnGetIP.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblCOM)
        Me.GroupBox1.Controls.Add(Me.lblIP)
        Me.GroupBox1.Controls.Add(Me.lblPORT)
        Me.GroupBox1.Controls.Add(Me.btnGetIP)
        Me.GroupBox1.Controls.Add(Me.lblMAC)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(434, 65)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'lblIP
        '
        Me.lblIP.AutoSize = True
        Me.lblIP.Location = New System.Drawing.Point(278, 26)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.Size = New System.Drawing.Size(0, 13)
        Me.lblIP.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tboxPort)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.ip4)
        Me.GroupBox2.Controls.Add(Me.ip3)
        Me.GroupBox2.Controls.Add(Me.ip2)
        Me.GroupBox2.Controls.Add(Me.ip1)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 100)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(434, 66)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'lblCOM
        '
        Me.lblCOM.AutoSize = True
        Me.lblCOM.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOM.Location = New System.Drawing.Point(279, 45)
        Me.lblCOM.Name = "lblCOM"
        Me.lblCOM.Size = New System.Drawing.Size(48, 12)
        Me.lblCOM.TabIndex = 21
        Me.lblCOM.Text = "Com Port:"
        Me.lblCOM.Visible = False
        '
        'lblPORT
        '
        Me.lblPORT.AutoSize = True
        Me.lblPORT.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPORT.Location = New System.Drawing.Point(279, 29)
        Me.lblPORT.Name = "lblPORT"
        Me.lblPORT.Size = New System.Drawing.Size(46, 12)
        Me.lblPORT.TabIndex = 20
        Me.lblPORT.Text = "LAN Port:"
        Me.lblPORT.Visible = False
        '
        'lblMAC
        '
        Me.lblMAC.AutoSize = True
        Me.lblMAC.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMAC.Location = New System.Drawing.Point(279, 13)
        Me.lblMAC.Name = "lblMAC"
        Me.lblMAC.Size = New System.Drawing.Size(41, 12)
        Me.lblMAC.TabIndex = 19
        Me.lblMAC.Text = "MAC ID:"
        Me.lblMAC.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(27, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 14)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "IP Address:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(235, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(187, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(139, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(187, 243)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(9, 4)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(434, 88)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Location = New System.Drawing.Point(0, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(450, 97)
        Me.Panel1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(297, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 14)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Port:"
        '
        'tboxPort
        '
        Me.tboxPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "port_", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tboxPort.Location = New System.Drawing.Point(336, 24)
        Me.tboxPort.Name = "tboxPort"
        Me.tboxPort.Size = New System.Drawing.Size(67, 20)
        Me.tboxPort.TabIndex = 20
        Me.tboxPort.Text = My.MySettings.Default.port_
        Me.ToolTip1.SetToolTip(Me.tboxPort, "Normally, this will be port 80. If a different port number has been assigned to y" & _
        "our unit, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter it here.")
        '
        'ip4
        '
        Me.ip4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "i4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ip4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ip4.Location = New System.Drawing.Point(246, 24)
        Me.ip4.Name = "ip4"
        Me.ip4.Size = New System.Drawing.Size(34, 20)
        Me.ip4.TabIndex = 14
        Me.ip4.Text = My.MySettings.Default.i4
        Me.ip4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ip3
        '
        Me.ip3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "i3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ip3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ip3.Location = New System.Drawing.Point(198, 24)
        Me.ip3.Name = "ip3"
        Me.ip3.Size = New System.Drawing.Size(34, 20)
        Me.ip3.TabIndex = 13
        Me.ip3.Text = My.MySettings.Default.i3
        Me.ip3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ip2
        '
        Me.ip2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "i2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ip2.Location = New System.Drawing.Point(150, 24)
        Me.ip2.Name = "ip2"
        Me.ip2.Size = New System.Drawing.Size(34, 20)
        Me.ip2.TabIndex = 12
        Me.ip2.Text = My.MySettings.Default.i2
        Me.ip2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ip1
        '
        Me.ip1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "i1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ip1.Location = New System.Drawing.Point(102, 24)
        Me.ip1.Name = "ip1"
        Me.ip1.Size = New System.Drawing.Size(34, 20)
        Me.ip1.TabIndex = 11
        Me.ip1.Text = My.MySettings.Default.i1
        Me.ip1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Form13
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form13"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ethernet Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnGetIP As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ip4 As System.Windows.Forms.TextBox
    Friend WithEvents ip3 As System.Windows.Forms.TextBox
    Friend WithEvents ip2 As System.Windows.Forms.TextBox
    Friend WithEvents ip1 As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents lblCOM As System.Windows.Forms.Label
    Friend WithEvents lblPORT As System.Windows.Forms.Label
    Friend WithEvents lblMAC As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tboxPort As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
