Public Class Form7

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.TopMost = True
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        Form1.hdwAlert = 0
        Me.Visible = False
        ' The Enabled check must come before the disable below, so cancelAlert is set only when a
        ' countdown was pending.
        If Timer_Shutdown.Enabled = True Then               'Form1 timer running - cancel it and reset flag
            Form1.cancelAlert = True
        End If
        Timer_Shutdown.Enabled = False

    End Sub

    ''' <summary>
    ''' Disables itself, so one enabling gives at most one alert.
    ''' </summary>
    Private Sub Timer_Shutdown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Shutdown.Tick
        '
        'Has taken too long for the user to cancel, so issue alert.
        '
        ButtonOK.Visible = True
        Me.Visible = True
        MessageLabel.Text = vbCrLf & "DalvaZo has requested roof closure due to a hardware or software malfunction."
        Form1.lblError.Text = "Failure alert message sent"
        Form1.hdwAlert = 1
        ' With the LAN option selected, the alert also counts as a network error.
        If Form4.LANRadioButton.Checked = True Then
            Form1.hdwAlert = 1
            Form1.enetError = True
        End If
        Timer_Shutdown.Enabled = False
        Form1.cancelAlert = False            'Don't let Form1 timer over-ride this
    End Sub
End Class
