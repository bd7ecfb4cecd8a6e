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
                    ' A PreviewPrintController makes Print render each page to an image in memory,
                    ' and nothing is sent to a printer.
                    Dim preview As New PreviewPrintController()
                    document.PrintController = preview
                    document.Print()
                    ' Only the first page is returned, because each report checked here is judged
                    ' by its first page.
                    page = DirectCast(preview.GetPreviewPageInfo()(0).Image, Bitmap)
                    ' Closing the preview ends its modal loop, which lets item.PerformClick
                    ' return.
                    dialog.Close()
                Else
                    ' The print dialog and page setup are the other modal forms that open, and
                    ' each one is confirmed with its OK button.
                    Ui.Find(Of Button)(dialog, "OK").PerformClick()
                End If
            End Sub)
        ' Any message box here would mean printing was refused, so an empty list shows that the
        ' page really printed.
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
            ' DropDownItems looks the item up by its Name, so every InlineData value must match a
            ' control name in the Print menu.
            Dim item = DirectCast(form.PrintToolStripMenuItem.DropDownItems(itemName), ToolStripMenuItem)
            form.CompoundToolStripMenuItem1.PerformClick()
            Dim compound As Bitmap = PrintedPage(item)
            ' More than 500 non-white pixels shows that the page has content and is not blank.
            Assert.True(Ui.Inked(compound) > 500)
            form.RecurveToolStripMenuItem1.PerformClick()
            ' Loading the recurve sample data must change the printed page, so the page reflects
            ' the current results.
            Assert.NotEqual(Ui.Pixels(compound), Ui.Pixels(PrintedPage(item)))
        End Using
    End Sub

    <Fact>
    Public Sub GaugingScaleTicksEveryRangeInsideTheTwentyCentimetreBand()
        Using form As frmMain = Ui.Start()
            form.RecurveToolStripMenuItem1.PerformClick()
            form.cmbGauging.Text = "50"
            Dim page As Bitmap = PrintedPage(form.GaugingTapeToolStripMenuItem)
            ' The spine is the longest upright line and starts at the top line.
            Dim spine, top, longest As Integer
            For x As Integer = 0 To page.Width - 1
                ' run counts dark pixels going down a column and resets at each white one, so the
                ' longest run on the page marks the spine.
                Dim run As Integer = 0
                For y As Integer = 0 To page.Height - 1
                    If Ui.Dark(page, x, y) Then run += 1 Else run = 0
                    ' top is where that run began: a run of 3 that ends at y = 12 started at 12 -
                    ' 3 + 1 = 10.
                    If run > longest Then longest = run : spine = x : top = y - run + 1
                Next
            Next
            ' The 20 cm bracket runs about 1 mm left of the spine from the top line down to 15 m.
            Dim bottom As Integer = top
            ' Three columns are checked, 3 to 5 pixels left of the spine, so a bracket drawn one
            ' pixel off still counts; bottom takes the furthest point reached by any of them.
            For x As Integer = spine - 5 To spine - 3
                Dim y As Integer = top
                While Ui.Dark(page, x, y + 1) : y += 1 : End While
                bottom = Math.Max(bottom, y)
            Next
            ' With G = 50 the band holds 13.75 and 15 m: the 15 m tick reaches past the bracket.
            Assert.True(bottom - top > 5)
            ' Column spine - 2 lies between the bracket and the spine, so a dark pixel there at
            ' the bracket's foot shows that the 15 m tick crosses that gap.
            Assert.True(Ui.Dark(page, spine - 2, bottom))
        End Using
    End Sub

    <Fact>
    Public Sub PrintingWithoutTheDataItNeedsIsRefused()
        Using form As frmMain = Ui.Start()
            ' A fresh form has no tape on screen, so the tape print is refused before any dialog
            ' opens.
            Assert.Equal({"It is necessary to enter data before trying to print a sight tape. Printing is possible when a sight tape is shown on the screen."},
                         Ui.Answering(Sub() form.SightTapeToolStripMenuItem.PerformClick()))
            ' A sight gap alone allows a tape, but the table still needs a threads per inch and
            ' two settings, so the table print is refused.
            form.cmbSightGap.Text = "31.1"
            Assert.Equal({"A sight setting table can only be printed if a threads per inch has been selected and settings entered for two distances"},
                         Ui.Answering(Sub() form.TableToPrinterToolStripMenuItem.PerformClick()))
        End Using
    End Sub
End Class
