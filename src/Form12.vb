''' <summary>
''' Hides the form on its button by clearing Visible, without closing it.
''' </summary>
Public Class Form12

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Visible = False
    End Sub
End Class
