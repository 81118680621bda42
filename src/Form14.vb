''' <summary>
''' Asks whether to install an available update; shown modally, and OKbtnClicked is read by
''' InstallUpdateSyncWithInfo once it closes.
''' </summary>
Public Class Form14
    Public OKbtnClicked As Boolean

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        OKbtnClicked = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
