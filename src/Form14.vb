''' <summary>
''' Asks whether to install an available update. OKbtnClicked is read by
''' InstallUpdateSyncWithInfo.
''' </summary>
Public Class Form14
    Public OKbtnClicked As Boolean

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        OKbtnClicked = True
        Me.Visible = False
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Visible = False
    End Sub
End Class
