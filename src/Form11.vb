''' <summary>
''' Hides itself on its button, and calls Form4.ChangeMarker when the selected temperature unit
''' switches, using the flags to ignore repeat clicks on the unit already marked.
''' </summary>
Public Class Form11

    Public fClicked As Boolean
    Public cClicked As Boolean

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Visible = False
    End Sub

    Private Sub RbtnCelsius_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnFahrenheit.Click, RbtnCelsius.Click

        ' Both flags start False, so the first selection of either unit also triggers
        ' ChangeMarker.
        If RbtnCelsius.Checked = True And cClicked = False Then
            Form4.ChangeMarker()
            cClicked = True
            fClicked = False

        End If

        If RbtnFahrenheit.Checked = True And fClicked = False Then
            Form4.ChangeMarker()
            fClicked = True
            cClicked = False

        End If

    End Sub

End Class
