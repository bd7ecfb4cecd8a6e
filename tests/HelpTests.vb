Public Class HelpTests
    <Fact>
    Public Sub AboutShowsWhatTheProgramIs()
        Using form As frmMain = Ui.Start()
            Dim messages = Ui.Answering(Sub() form.AboutToolStripMenuItem.PerformClick())
            Assert.Equal({form.Text}, messages)
            Assert.Contains("7.0", messages(0))
        End Using
    End Sub
End Class
