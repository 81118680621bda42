''' <summary>
''' Shows an about box: the load handler fills labels from values shared on Form1, the link handler
''' opens a website in the default browser and reports failures in a message box, Done hides the
''' form, and the other button clears a flag on Form1.
''' </summary>
Public Class Form9
    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "DalvaZo version " & Form1.softwareVersion

        ' When Form1 has no firmware version yet, this label keeps its designer text.
        If Form1.firmwareVersion <> "" Then
            lbl_Firmwareversion.Text = "Firmware version " & Form1.firmwareVersion
        End If

        lbl_copyright.Text = Chr(&HA9) & " Northstar Instruments, Inc. 2018"

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://northstarinstruments.example")
        Catch ex As System.ComponentModel.Win32Exception
            ' A Win32Exception with any other error code is swallowed without a message.
            If ex.ErrorCode = -2147467259 Then
                MessageBox.Show(ex.Message)

            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' Hiding rather than closing keeps this form instance for reuse.
        Me.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.windCalSet = False
    End Sub
End Class
