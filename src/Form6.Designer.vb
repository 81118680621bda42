<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6))
        Me.Cancelfoldernamebutton = New System.Windows.Forms.Button()
        Me.SaveFolderNameButton = New System.Windows.Forms.Button()
        Me.Newfoldernametextbox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cancelfoldernamebutton
        '
        Me.Cancelfoldernamebutton.Location = New System.Drawing.Point(198, 13)
        Me.Cancelfoldernamebutton.Name = "Cancelfoldernamebutton"
        Me.Cancelfoldernamebutton.Size = New System.Drawing.Size(75, 23)
        Me.Cancelfoldernamebutton.TabIndex = 7
        Me.Cancelfoldernamebutton.Text = "Cancel"
        Me.Cancelfoldernamebutton.UseVisualStyleBackColor = True
        '
        'SaveFolderNameButton
        '
        Me.SaveFolderNameButton.Location = New System.Drawing.Point(63, 13)
        Me.SaveFolderNameButton.Name = "SaveFolderNameButton"
        Me.SaveFolderNameButton.Size = New System.Drawing.Size(75, 23)
        Me.SaveFolderNameButton.TabIndex = 6
        Me.SaveFolderNameButton.Text = "Save"
        Me.SaveFolderNameButton.UseVisualStyleBackColor = True
        '
        'Newfoldernametextbox
        '
        Me.Newfoldernametextbox.Location = New System.Drawing.Point(160, 28)
        Me.Newfoldernametextbox.Name = "Newfoldernametextbox"
        Me.Newfoldernametextbox.Size = New System.Drawing.Size(133, 20)
        Me.Newfoldernametextbox.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(38, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Enter new folder name:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.Cancelfoldernamebutton)
        Me.Panel1.Controls.Add(Me.SaveFolderNameButton)
        Me.Panel1.Location = New System.Drawing.Point(1, 82)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(329, 50)
        Me.Panel1.TabIndex = 8
        '
        'Form6
        '
        Me.AcceptButton = Me.SaveFolderNameButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(331, 129)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Newfoldernametextbox)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Folder"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cancelfoldernamebutton As System.Windows.Forms.Button
    Friend WithEvents SaveFolderNameButton As System.Windows.Forms.Button
    Friend WithEvents Newfoldernametextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
