Imports System.IO

Public Class StartTests
    <Fact>
    Public Sub StartLoadsSettingsMakesFoldersAndShowsGraphWindow()
        Dim docs = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Dim main = Ui.MainForm()
        Ui.Run(Sub()
                   Assert.True(main.Visible)
                   Assert.Equal("  v1.340", Ui.Forms.Form3.Text)
                   Assert.True(Ui.Forms.Form3.Visible)
                   Assert.Equal(DalvaZo.My.Settings.TimeLine, Ui.Forms.Form4.TimeLineNumericUpDown.Value)
                   Assert.Equal(Not DalvaZo.My.Settings.rbtnF, Ui.Forms.Form11.RbtnCelsius.Checked)
               End Sub)
        Assert.True(Directory.Exists(Path.Combine(docs, "Gallavex", "DalvaZo")))
    End Sub
End Class
