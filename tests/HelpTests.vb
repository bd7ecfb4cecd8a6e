Public Class HelpTests
    <Fact>
    Public Sub AboutShowsWhatTheProgramIs()
        Using form As frmMain = Ui.Start()
            Dim messages = Ui.Answering(Sub() form.AboutToolStripMenuItem.PerformClick())
            Assert.Equal({form.Text}, messages)
            Assert.Contains("7.0", messages(0))
        End Using
    End Sub

    <Fact>
    Public Sub HelpButtonsAndMenuShowTheirMessagesAndHoverOpensAMenu()
        Using form As frmMain = Ui.Start()
            Dim messages = Ui.Answering(
                Sub()
                    form.btnThreadsPerInch.PerformClick()
                    form.HelpToolStripMenuItem.PerformClick()
                End Sub)
            Assert.Equal(2, messages.Count)
            Assert.StartsWith("Select the threads per inch", messages(0))
            Assert.StartsWith("The small buttons with question marks", messages(1))

            ' Mono's menu strip raises no MouseHover for its items from the pointer, so the test
            ' raises the File item's hover as Windows does when the pointer rests on it.
            Dim file As ToolStripMenuItem = form.FileToolStripMenuItem
            GetType(ToolStripItem).GetMethod("OnMouseHover", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(file, {EventArgs.Empty})
            Assert.True(file.DropDown.Visible)
            file.HideDropDown()
        End Using
    End Sub
End Class
