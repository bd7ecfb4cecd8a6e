Imports System.Drawing.Printing

Public Class PrintTests
    ''' <summary>
    ''' Clicks a Print menu item, presses OK in the print dialog and in page setup, and returns
    ''' the page that the print preview shows.
    ''' </summary>
    Private Function PrintedPage(item As ToolStripMenuItem) As Bitmap
        Dim page As Bitmap = Nothing
        Dim messages = Ui.Answering(
            Sub() item.PerformClick(),
            Sub(dialog)
                If TypeOf dialog Is PrintPreviewDialog Then
                    Dim document As PrintDocument = DirectCast(dialog, PrintPreviewDialog).Document
                    Dim preview As New PreviewPrintController()
                    document.PrintController = preview
                    document.Print()
                    page = DirectCast(preview.GetPreviewPageInfo()(0).Image, Bitmap)
                    dialog.Close()
                Else
                    Ui.Find(Of Button)(dialog, "OK").PerformClick()
                End If
            End Sub)
        Assert.Empty(messages)
        Return page
    End Function

    <Theory>
    <InlineData("SightTapeToolStripMenuItem")>
    <InlineData("NarrowSightTapeToolStripMenuItem")>
    <InlineData("GaugingTapeToolStripMenuItem")>
    <InlineData("TableToPrinterToolStripMenuItem")>
    <InlineData("LongTableToPrinterToolStripMenuItem")>
    <InlineData("KeyTagSettingsToolStripMenuItem")>
    <InlineData("GaugingDiagramsToolStripMenuItem")>
    Public Sub PrintPreviewShowsThePageOfTheCurrentResults(itemName As String)
        Using form As frmMain = Ui.Start()
            Dim item = DirectCast(form.PrintToolStripMenuItem.DropDownItems(itemName), ToolStripMenuItem)
            form.CompoundToolStripMenuItem1.PerformClick()
            Dim compound As Bitmap = PrintedPage(item)
            Assert.True(Ui.Inked(compound) > 500)
            form.RecurveToolStripMenuItem1.PerformClick()
            Assert.NotEqual(Ui.Pixels(compound), Ui.Pixels(PrintedPage(item)))
        End Using
    End Sub

    <Fact>
    Public Sub PrintingWithoutTheDataItNeedsIsRefused()
        Using form As frmMain = Ui.Start()
            Assert.Equal({"It is necessary to enter data before trying to print a sight tape. Printing is possible when a sight tape is shown on the screen."},
                         Ui.Answering(Sub() form.SightTapeToolStripMenuItem.PerformClick()))
            form.cmbSightGap.Text = "31.1"
            Assert.Equal({"A sight setting table can only be printed if a threads per inch has been selected and settings entered for two distances"},
                         Ui.Answering(Sub() form.TableToPrinterToolStripMenuItem.PerformClick()))
        End Using
    End Sub
End Class
