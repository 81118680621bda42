<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form11))
        Me.Button1 = New System.Windows.Forms.Button
        Me.RbtnCelsius = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtn24 = New System.Windows.Forms.RadioButton
        Me.rbtn12 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RbtnFahrenheit = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbtnkph = New System.Windows.Forms.RadioButton
        Me.rbtnMph = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbtnhPa = New System.Windows.Forms.RadioButton
        Me.rbtnInHg = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(260, 187)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Done"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RbtnCelsius
        '
        Me.RbtnCelsius.AutoSize = True
        Me.RbtnCelsius.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnCelsius.ForeColor = System.Drawing.Color.Black
        Me.RbtnCelsius.Location = New System.Drawing.Point(22, 46)
        Me.RbtnCelsius.Name = "RbtnCelsius"
        Me.RbtnCelsius.Size = New System.Drawing.Size(58, 17)
        Me.RbtnCelsius.TabIndex = 28
        Me.RbtnCelsius.Text = "Celsius"
        Me.RbtnCelsius.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtn24)
        Me.GroupBox1.Controls.Add(Me.rbtn12)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 79)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Time"
        '
        'rbtn24
        '
        Me.rbtn24.AutoSize = True
        Me.rbtn24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn24.ForeColor = System.Drawing.Color.Black
        Me.rbtn24.Location = New System.Drawing.Point(22, 46)
        Me.rbtn24.Name = "rbtn24"
        Me.rbtn24.Size = New System.Drawing.Size(61, 17)
        Me.rbtn24.TabIndex = 3
        Me.rbtn24.Text = "24 hour"
        Me.rbtn24.UseVisualStyleBackColor = True
        '
        'rbtn12
        '
        Me.rbtn12.AutoSize = True
        Me.rbtn12.Checked = My.MySettings.Default.rbtn12hr
        Me.rbtn12.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "rbtn12hr", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbtn12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn12.ForeColor = System.Drawing.Color.Black
        Me.rbtn12.Location = New System.Drawing.Point(22, 23)
        Me.rbtn12.Name = "rbtn12"
        Me.rbtn12.Size = New System.Drawing.Size(61, 17)
        Me.rbtn12.TabIndex = 2
        Me.rbtn12.TabStop = True
        Me.rbtn12.Text = "12 hour"
        Me.rbtn12.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RbtnCelsius)
        Me.GroupBox2.Controls.Add(Me.RbtnFahrenheit)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(178, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 79)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Temperature"
        '
        'RbtnFahrenheit
        '
        Me.RbtnFahrenheit.AutoSize = True
        Me.RbtnFahrenheit.Checked = My.MySettings.Default.rbtnF
        Me.RbtnFahrenheit.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "rbtnF", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RbtnFahrenheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtnFahrenheit.ForeColor = System.Drawing.Color.Black
        Me.RbtnFahrenheit.Location = New System.Drawing.Point(22, 23)
        Me.RbtnFahrenheit.Name = "RbtnFahrenheit"
        Me.RbtnFahrenheit.Size = New System.Drawing.Size(75, 17)
        Me.RbtnFahrenheit.TabIndex = 29
        Me.RbtnFahrenheit.TabStop = True
        Me.RbtnFahrenheit.Text = "Fahrenheit"
        Me.RbtnFahrenheit.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbtnkph)
        Me.GroupBox3.Controls.Add(Me.rbtnMph)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(14, 97)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(158, 79)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Wind Speed"
        '
        'rbtnkph
        '
        Me.rbtnkph.AutoSize = True
        Me.rbtnkph.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnkph.ForeColor = System.Drawing.Color.Black
        Me.rbtnkph.Location = New System.Drawing.Point(20, 46)
        Me.rbtnkph.Name = "rbtnkph"
        Me.rbtnkph.Size = New System.Drawing.Size(50, 17)
        Me.rbtnkph.TabIndex = 1
        Me.rbtnkph.Text = "km/h"
        Me.rbtnkph.UseVisualStyleBackColor = True
        '
        'rbtnMph
        '
        Me.rbtnMph.AutoSize = True
        Me.rbtnMph.Checked = My.MySettings.Default.rbtnmph_
        Me.rbtnMph.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "rbtnmph_", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbtnMph.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnMph.ForeColor = System.Drawing.Color.Black
        Me.rbtnMph.Location = New System.Drawing.Point(20, 23)
        Me.rbtnMph.Name = "rbtnMph"
        Me.rbtnMph.Size = New System.Drawing.Size(45, 17)
        Me.rbtnMph.TabIndex = 0
        Me.rbtnMph.TabStop = True
        Me.rbtnMph.Text = "mph"
        Me.rbtnMph.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbtnhPa)
        Me.GroupBox4.Controls.Add(Me.rbtnInHg)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(178, 97)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(159, 79)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Barometric Pressure"
        '
        'rbtnhPa
        '
        Me.rbtnhPa.AutoSize = True
        Me.rbtnhPa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnhPa.ForeColor = System.Drawing.Color.Black
        Me.rbtnhPa.Location = New System.Drawing.Point(13, 46)
        Me.rbtnhPa.Name = "rbtnhPa"
        Me.rbtnhPa.Size = New System.Drawing.Size(44, 17)
        Me.rbtnhPa.TabIndex = 1
        Me.rbtnhPa.Text = "hPa"
        Me.rbtnhPa.UseVisualStyleBackColor = True
        '
        'rbtnInHg
        '
        Me.rbtnInHg.AutoSize = True
        Me.rbtnInHg.Checked = My.MySettings.Default.inhg
        Me.rbtnInHg.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "inhg", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbtnInHg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnInHg.ForeColor = System.Drawing.Color.Black
        Me.rbtnInHg.Location = New System.Drawing.Point(13, 23)
        Me.rbtnInHg.Name = "rbtnInHg"
        Me.rbtnInHg.Size = New System.Drawing.Size(50, 17)
        Me.rbtnInHg.TabIndex = 0
        Me.rbtnInHg.TabStop = True
        Me.rbtnInHg.Text = "in Hg"
        Me.rbtnInHg.UseVisualStyleBackColor = True
        '
        'Form11
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(347, 219)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form11"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scale Settings"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RbtnFahrenheit As System.Windows.Forms.RadioButton
    Friend WithEvents RbtnCelsius As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn24 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn12 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnkph As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnMph As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnhPa As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnInHg As System.Windows.Forms.RadioButton
End Class
