<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form16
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form16))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.btnFindIP = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblIP = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tBoxLanPort = New System.Windows.Forms.TextBox()
        Me.lblMAC = New System.Windows.Forms.Label()
        Me.tBoxIP4 = New System.Windows.Forms.TextBox()
        Me.tBoxIP3 = New System.Windows.Forms.TextBox()
        Me.tBoxIP2 = New System.Windows.Forms.TextBox()
        Me.tBoxIP1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(436, 101)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Location = New System.Drawing.Point(6, 10)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(424, 86)
        Me.TextBox5.TabIndex = 8
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = resources.GetString("TextBox5.Text")
        '
        'btnFindIP
        '
        Me.btnFindIP.Location = New System.Drawing.Point(189, 116)
        Me.btnFindIP.Name = "btnFindIP"
        Me.btnFindIP.Size = New System.Drawing.Size(75, 23)
        Me.btnFindIP.TabIndex = 7
        Me.btnFindIP.Text = "Find IP"
        Me.btnFindIP.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(86, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 14)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "LAN Port:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(86, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 14)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "IP Address:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(294, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 13)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(246, 175)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(198, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblIP
        '
        Me.lblIP.Location = New System.Drawing.Point(132, 144)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.Size = New System.Drawing.Size(184, 18)
        Me.lblIP.TabIndex = 39
        Me.lblIP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(283, 240)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(94, 240)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Set"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'BackgroundWorker1
        '
        '
        'tBoxLanPort
        '
        Me.tBoxLanPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "LPort_E", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tBoxLanPort.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tBoxLanPort.Location = New System.Drawing.Point(161, 202)
        Me.tBoxLanPort.Name = "tBoxLanPort"
        Me.tBoxLanPort.Size = New System.Drawing.Size(45, 20)
        Me.tBoxLanPort.TabIndex = 4
        Me.tBoxLanPort.Text = My.MySettings.Default.LPort_E
        Me.ToolTip1.SetToolTip(Me.tBoxLanPort, "Default port is Port 86.")
        '
        'lblMAC
        '
        Me.lblMAC.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MacID_E", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblMAC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMAC.Location = New System.Drawing.Point(209, 205)
        Me.lblMAC.Name = "lblMAC"
        Me.lblMAC.Size = New System.Drawing.Size(200, 14)
        Me.lblMAC.TabIndex = 42
        Me.lblMAC.Text = My.MySettings.Default.MacID_E
        '
        'tBoxIP4
        '
        Me.tBoxIP4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "IP_E4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tBoxIP4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tBoxIP4.Location = New System.Drawing.Point(305, 169)
        Me.tBoxIP4.Name = "tBoxIP4"
        Me.tBoxIP4.Size = New System.Drawing.Size(34, 20)
        Me.tBoxIP4.TabIndex = 3
        Me.tBoxIP4.Text = My.MySettings.Default.IP_E4
        Me.tBoxIP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tBoxIP3
        '
        Me.tBoxIP3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "IP_E3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tBoxIP3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tBoxIP3.Location = New System.Drawing.Point(257, 169)
        Me.tBoxIP3.Name = "tBoxIP3"
        Me.tBoxIP3.Size = New System.Drawing.Size(34, 20)
        Me.tBoxIP3.TabIndex = 2
        Me.tBoxIP3.Text = My.MySettings.Default.IP_E3
        Me.tBoxIP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tBoxIP2
        '
        Me.tBoxIP2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "IP_E2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tBoxIP2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tBoxIP2.Location = New System.Drawing.Point(209, 169)
        Me.tBoxIP2.Name = "tBoxIP2"
        Me.tBoxIP2.Size = New System.Drawing.Size(34, 20)
        Me.tBoxIP2.TabIndex = 1
        Me.tBoxIP2.Text = My.MySettings.Default.IP_E2
        Me.tBoxIP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tBoxIP1
        '
        Me.tBoxIP1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "IP_E1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tBoxIP1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tBoxIP1.Location = New System.Drawing.Point(161, 169)
        Me.tBoxIP1.Name = "tBoxIP1"
        Me.tBoxIP1.Size = New System.Drawing.Size(34, 20)
        Me.tBoxIP1.TabIndex = 0
        Me.tBoxIP1.Text = My.MySettings.Default.IP_E1
        Me.tBoxIP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Form16
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 278)
        Me.Controls.Add(Me.lblMAC)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblIP)
        Me.Controls.Add(Me.tBoxLanPort)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tBoxIP4)
        Me.Controls.Add(Me.tBoxIP3)
        Me.Controls.Add(Me.tBoxIP2)
        Me.Controls.Add(Me.tBoxIP1)
        Me.Controls.Add(Me.btnFindIP)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form16"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ethernet Settings (Temp. Probe)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents btnFindIP As System.Windows.Forms.Button
    Friend WithEvents tBoxLanPort As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tBoxIP4 As System.Windows.Forms.TextBox
    Friend WithEvents tBoxIP3 As System.Windows.Forms.TextBox
    Friend WithEvents tBoxIP2 As System.Windows.Forms.TextBox
    Friend WithEvents tBoxIP1 As System.Windows.Forms.TextBox
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblMAC As System.Windows.Forms.Label
End Class
