<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form15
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form15))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnEnetTemp = New System.Windows.Forms.Button()
        Me.btnUSB = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblPort = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblEnet = New System.Windows.Forms.Label()
        Me.CkbxEnet = New System.Windows.Forms.CheckBox()
        Me.ckbxUSB = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnEnetTemp
        '
        Me.btnEnetTemp.Enabled = False
        Me.btnEnetTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnetTemp.Location = New System.Drawing.Point(122, 25)
        Me.btnEnetTemp.Name = "btnEnetTemp"
        Me.btnEnetTemp.Size = New System.Drawing.Size(27, 23)
        Me.btnEnetTemp.TabIndex = 14
        Me.btnEnetTemp.Text = ">>"
        Me.ToolTip1.SetToolTip(Me.btnEnetTemp, "Set Ethernet temperature probe LAN settings.")
        Me.btnEnetTemp.UseVisualStyleBackColor = True
        '
        'btnUSB
        '
        Me.btnUSB.Enabled = False
        Me.btnUSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUSB.Location = New System.Drawing.Point(122, 61)
        Me.btnUSB.Name = "btnUSB"
        Me.btnUSB.Size = New System.Drawing.Size(27, 23)
        Me.btnUSB.TabIndex = 16
        Me.btnUSB.Text = ">>"
        Me.btnUSB.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(149, 129)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblPort
        '
        Me.lblPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPort.Location = New System.Drawing.Point(155, 66)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(171, 13)
        Me.lblPort.TabIndex = 17
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblEnet)
        Me.GroupBox1.Controls.Add(Me.CkbxEnet)
        Me.GroupBox1.Controls.Add(Me.btnUSB)
        Me.GroupBox1.Controls.Add(Me.lblPort)
        Me.GroupBox1.Controls.Add(Me.ckbxUSB)
        Me.GroupBox1.Controls.Add(Me.btnEnetTemp)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(351, 100)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sensor Type"
        '
        'lblEnet
        '
        Me.lblEnet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnet.Location = New System.Drawing.Point(155, 31)
        Me.lblEnet.Name = "lblEnet"
        Me.lblEnet.Size = New System.Drawing.Size(171, 13)
        Me.lblEnet.TabIndex = 18
        '
        'CkbxEnet
        '
        Me.CkbxEnet.AutoSize = True
        Me.CkbxEnet.Checked = My.MySettings.Default.cbEnet
        Me.CkbxEnet.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "cbEnet", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CkbxEnet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkbxEnet.Location = New System.Drawing.Point(19, 28)
        Me.CkbxEnet.Name = "CkbxEnet"
        Me.CkbxEnet.Size = New System.Drawing.Size(102, 17)
        Me.CkbxEnet.TabIndex = 13
        Me.CkbxEnet.Text = "Ethernet Sensor"
        Me.ToolTip1.SetToolTip(Me.CkbxEnet, "Check this box if you have a network sensor connected to the computer.")
        Me.CkbxEnet.UseVisualStyleBackColor = True
        '
        'ckbxUSB
        '
        Me.ckbxUSB.AutoSize = True
        Me.ckbxUSB.Checked = My.MySettings.Default.cbUSB
        Me.ckbxUSB.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "cbUSB", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxUSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxUSB.Location = New System.Drawing.Point(19, 64)
        Me.ckbxUSB.Name = "ckbxUSB"
        Me.ckbxUSB.Size = New System.Drawing.Size(84, 17)
        Me.ckbxUSB.TabIndex = 15
        Me.ckbxUSB.Text = "USB Sensor"
        Me.ToolTip1.SetToolTip(Me.ckbxUSB, "Check this box if you have a USB temperature probe connected.")
        Me.ckbxUSB.UseVisualStyleBackColor = True
        '
        'Form15
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 167)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form15"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "External Sensor Settings"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ckbxUSB As System.Windows.Forms.CheckBox
    Friend WithEvents btnEnetTemp As System.Windows.Forms.Button
    Friend WithEvents CkbxEnet As System.Windows.Forms.CheckBox
    Friend WithEvents btnUSB As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEnet As System.Windows.Forms.Label
End Class
