Imports System.IO

Public Class StartTests
    <Fact>
    Public Sub StartMakesTheProgramFolderAndShowsGraphWindow()
        Dim docs = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Ui.MainForm()
        Ui.Run(Sub()
                   Assert.Equal("  v1.340", Ui.Forms.Form3.Text)
                   Assert.True(Ui.Forms.Form3.Visible)
               End Sub)
        Assert.True(Directory.Exists(Path.Combine(docs, "Gallavex", "DalvaZo")))
    End Sub
End Class
