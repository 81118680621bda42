''' <summary>
''' A small dialog whose OK button hides it and whose two links open a download page and an
''' update-details page through the system's default web handler.
''' </summary>
Public Class Form10

    Private Sub Button_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Ok.Click
        ' Hiding rather than closing keeps the same instance available for the next time it is
        ' shown.
        Me.Visible = False
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Process.Start with a web address passes it to the system's default handler, normally
            ' the browser.
            System.Diagnostics.Process.Start("http://dalvazo-updates.example/DalvaZo/DalvaZo/DalvaZo.zip")
        Catch w As System.ComponentModel.Win32Exception

            ' Only this one error code is shown to the user. Any other Win32Exception is ignored,
            ' and every other exception's message is shown.
            If w.ErrorCode = -2147467259 Then
                MessageBox.Show(w.Message)
            End If
        Catch other As System.Exception
            MessageBox.Show(other.Message)
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://dalvazo-updates.example/dalvazoupdatedetails.html#331")
        Catch w As System.ComponentModel.Win32Exception

            ' Uses the same error handling as the first link.
            If w.ErrorCode = -2147467259 Then
                MessageBox.Show(w.Message)
            End If
        Catch other As System.Exception
            MessageBox.Show(other.Message)
        End Try
    End Sub
End Class
