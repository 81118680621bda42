Public Class Form6
    Public NewFolderName As String

    Private Sub SaveFolderNameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFolderNameButton.Click
        '
        'User clicked Save
        'Save the name in string variable NewFolderName
        'Tell Form5 to create the new folder
        'Make self invisible
        '
        If Me.Newfoldernametextbox.Text <> "" Then
            ' An empty box leaves NewFolderName unchanged, Nothing on first use, yet
            ' CreateNewFolder still runs.
            NewFolderName = Me.Newfoldernametextbox.Text
        End If
        Form5.CreateNewFolder()
        ' Hidden, not closed, so NewFolderName stays readable.
        Me.Visible = False
    End Sub
    Private Sub Cancelfoldernamebutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancelfoldernamebutton.Click
        '
        'User clicked cancel so make self invisible
        '
        Me.Visible = False
    End Sub
End Class
