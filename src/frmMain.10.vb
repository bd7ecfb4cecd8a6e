' Handles the main form's File, Print and sample-data menu commands: printing, exporting a
' settings table to text, saving and reloading the form's entries, and filling the form with two
' preset bows. Each print command sets one form-level flag, calls DocumentToPrinter and clears the
' flag, so the flag is set only while the print, page setup and preview dialogs are open.
' DocumentToPrinter builds each of its documents through PreparePrintDocument. Save writes fixed
' label/value line pairs and Load reads them back by position in the same order, so the two must
' change together. After a load or a preset, the recalculation routines run once StartUpFlag is
' set back to True.
Imports System.Drawing.Printing
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the print dialog, then page setup, then a maximised preview, and each step runs only
    ''' if the one before returned OK. The printer chosen in the first dialog is copied into the
    ''' document built for each later step. The page setup margins go into LeftMarginDiff and
    ''' TopMarginDiff before the preview document is created.
    ''' </summary>
    Private Sub DocumentToPrinter()
        'prepare a document and send it to the printer
        If cmbSightGap.Text = "" Then
            MessageBox.Show("It is necessary to enter data before trying to print a sight tape. Printing is possible when a sight tape is shown on the screen.")
        Else
            Try
                Dim dlgresult As DialogResult
                ' The print dialog comes first and its OK result gates everything after it;
                ' dlgresult is reused below for the page setup result.
                dlgresult = dlgPrint.ShowDialog
                Dim pd As System.Drawing.Printing.PrintDocument
                pd = PreparePrintDocument()
                If dlgresult = DialogResult.OK Then
                    Dim pr As PrinterSettings = dlgPrint.PrinterSettings
                    pd.PrinterSettings.PrinterName = pr.PrinterName
                    Dim ps As PageSettings
                    ' Page setup gets its own fresh document carrying the printer name from the
                    ' print dialog, so it works against that printer.
                    dlgPageSetup.Document = PreparePrintDocument()
                    dlgPageSetup.Document.PrinterSettings.PrinterName = pr.PrinterName
                    dlgresult = dlgPageSetup.ShowDialog
                    ps = dlgPageSetup.PageSettings
                    'the square in the printer has a top margin and a left margin of 13mm
                    'the square in the page seetup has a uniform margin of 12.5mm
                    'the difference in the margins is added to the drawing
                    LeftMarginDiff = ps.Margins.Left * 25.4 / 100 ' inches to mm
                    ' Margins are in hundredths of an inch, so a margin of 50 gives 50 × 25.4 /
                    ' 100 = 12.7 mm. Both values are stored even if page setup is then cancelled.
                    TopMarginDiff = ps.Margins.Top * 25.4 / 100
                    If dlgresult = DialogResult.OK Then
                        dlgPrintPreview.Document = PreparePrintDocument()
                        ' The preview document takes its page settings from page setup and its
                        ' printer from the print dialog. The preview is modal, so it has closed
                        ' before the caller lowers its flag.
                        dlgPrintPreview.Document.DefaultPageSettings = ps
                        dlgPrintPreview.Document.PrinterSettings.PrinterName = pr.PrinterName
                        dlgPrintPreview.WindowState = FormWindowState.Maximized
                        dlgPrintPreview.ShowDialog()
                    End If
                End If
            Catch p As Exception
                ' A failure in any dialog or in document preparation ends as a message box, and
                ' the method returns normally, so the caller still clears its flag.
                MessageBox.Show(p.Message)
            End Try
        End If
    End Sub

    Private Sub SightTapeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SightTapeToolStripMenuItem.Click
        ' Each print handler raises one flag around the call and lowers it when the call returns.
        SightTapeFlag = True 'there are two flags simply to determine the paper height for sight tape
        DocumentToPrinter()
        SightTapeFlag = False
    End Sub

    Private Sub NarrowSightTapeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NarrowSightTapeToolStripMenuItem.Click
        NarrowSightTapeFlag = True 'there are two flags simply to determine the paper height for sight tape
        DocumentToPrinter()
        NarrowSightTapeFlag = False
    End Sub

    Private Sub GaugingTapeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GaugingTapeToolStripMenuItem.Click
        GaugingSightTapeFlag = True
        DocumentToPrinter()
        GaugingSightTapeFlag = False
    End Sub

    Private Sub TableToPrinterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableToPrinterToolStripMenuItem.Click
        ' Tables, key tags and gauging pictures need the sight gap and both distance settings;
        ' with any one empty the user gets a message and nothing is printed.
        If cmbSightGap.Text = "" Or cmbShortSetting.Text = "" Or cmbLongSetting.Text = "" Then
            MsgBox("A sight setting table can only be printed if a threads per inch has been selected and settings entered for two distances")
        Else
            SightSettingFlag = True
            DocumentToPrinter()
            SightSettingFlag = False
        End If
    End Sub

    Private Sub KeyTagSettingsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KeyTagSettingsToolStripMenuItem.Click
        'prints a key tag for the current settings of the chart
        If cmbSightGap.Text = "" Or cmbShortSetting.Text = "" Or cmbLongSetting.Text = "" Then
            MsgBox("A sight setting table can only be printed if a threads per inch has been selected and settings entered for two distances")
        Else
            KeyTagSightSettingFlag = True
            DocumentToPrinter()
            KeyTagSightSettingFlag = False
        End If
    End Sub

    Private Sub GaugingDiagramsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GaugingDiagramsToolStripMenuItem.Click
        If cmbSightGap.Text = "" Or cmbShortSetting.Text = "" Or cmbLongSetting.Text = "" Then
            MsgBox("A set of gauging pictures can only be printed if a threads per inch has been selected and settings entered for two distances")
        Else
            GaugingPicturesFlag = True
            DocumentToPrinter()
            GaugingPicturesFlag = False
        End If
    End Sub

    Private Sub LongTableToPrinterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LongTableToPrinterToolStripMenuItem.Click
        If cmbSightGap.Text = "" Or cmbShortSetting.Text = "" Or cmbLongSetting.Text = "" Then
            MsgBox("A sight setting table can only be printed if a threads per inch has been selected and settings entered for two distances")
        Else
            LongSightSettingFlag = True
            DocumentToPrinter()
            LongSightSettingFlag = False
        End If
    End Sub

    Private Sub TableToFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableToFileToolStripMenuItem.Click
        If cmbSightGap.Text = "" Or cmbShortSetting.Text = "" Or cmbLongSetting.Text = "" Then
            MsgBox("A sight setting table can only be saved if a threads per inch has been selected and settings entered for two distances")
        Else
            'the format for the filter is: Text files (*.txt) | *.txt followed by others separated by a |
            SaveFileDialog1.Filter = "Text files (*.txt)|*.txt"
            ' The file name is checked as well as the dialog result before anything is opened.
            If SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub

            If SaveFileDialog1.FileName = "" Then Exit Sub
            Try
                ' File number 1 is used for output; the Catch closes it so a failed write does not
                ' leave it open.
                FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                PrintLine(1, "Accurate Sights: sight settings")
                PrintLine(1, Today)
                PrintLine(1, "")
                PrintLine(1, "Metres" & vbTab & vbTab & vbTab & "Yards" & vbTab & vbTab & vbTab & "mm/division")
                ' Three column pairs, separated by tabs: metres distance and setting, yards
                ' distance and setting, and distance with mm per division.
                PrintLine(1, "Dist." & vbTab & "Sight" & vbTab & vbTab & "Dist." & vbTab & "Sight" & vbTab & vbTab & "Dist." & _
                vbTab & "mm")
                Dim i As Integer
                ' First table: 20 rows at 5, 10 … 100, with metre and yard settings rounded to
                ' whole divisions.
                For i = 5 To 100 Step 5
                    ' With 24 threads per inch, 1 / 24 × 25.4 / 10 = 0.1058 mm of slide per
                    ' division. This is multiplied by the distance and DistMult, divided by
                    ' EyeSight and shown to one decimal.
                    PrintLine(1, i & vbTab & Format(SettingM(i), "0") & vbTab & vbTab & i & vbTab & Format(SettingY(i), "0") & _
                    vbTab & vbTab & i & vbTab & Format(1 / ThreadsPerInch * 25.4 / 10 * i * DistMult / EyeSight, "0.0"))
                Next
                PrintLine(1, "")
                PrintLine(1, "Metres" & vbTab & vbTab & vbTab & "Yards")
                PrintLine(1, "Dist." & vbTab & "Sight" & vbTab & vbTab & "Dist." & vbTab & "Sight")
                ' Second table: every whole distance from 2 to 100 (99 rows), settings only.
                For i = 2 To 100
                    PrintLine(1, i & vbTab & Format(SettingM(i), "0") & vbTab & vbTab & i & vbTab & Format(SettingY(i), "0"))
                Next
                FileClose(1)
                MsgBox("The data has been written to a file")
            Catch ex As Exception
                FileClose(1)
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub CompoundToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CompoundToolStripMenuItem1.Click

        'When bow settings are entered this becomes the default data for the module 
        StartUpFlag = False
        ' StartUpFlag stays False while the preset values are written into the boxes. It is set
        ' True only just before the recalculation calls at the end.
        cmbSightDiam.Text = 40
        cmbGauging.Text = 50
        ' Units are chosen by clicking the menu item, so whatever that item's handler does runs
        ' here too.
        MetresToolStripMenuItem.PerformClick()
        CompoundToolStripMenuItem.Checked = True
        RecurveToolStripMenuItem.Checked = False
        lblPeepSight.Text = "Peep-sight"
        lblPeepArrow.Text = "Peep-arrow"
        cmbArrowLengthmm.Text = 710
        cmbArrowDiametermm.Text = 5
        cmbArrowMassGrains.Text = 380
        cmbEyeSightmm.Text = 810
        cmbEyeArrowmm.Text = 105
        cmbThreadPerInch.Text = 24
        ' ThreadsPerInch is the value the calculations use, for example the mm/division column of
        ' the exported table, so it is set from the box at once.
        ThreadsPerInch = Convert.ToSingle(cmbThreadPerInch.Text)
        cmbShortSetting.Text = 266
        ' The sight gap below is built from 295, which equals the long setting minus the short
        ' setting (561 − 266).
        cmbLongSetting.Text = 561
        ' SightGap is held in metres: divisions / 10 / threads per inch gives inches, then * 25.4
        ' / 1000 gives metres. Here 295 / 10 / 24 = 1.229 in = 31.221 mm = 0.031221 m, shown as
        ' 31.2.
        SightGap = (Math.Abs(295) / 10 / 24) * 25.4 / 1000 'diviision of mm on slide is 1/10 inch
        cmbSightGap.Text = Format(SightGap * 1000, "0.0")
        StartUpFlag = True

        ' Recalculation runs after StartUpFlag is restored: the sight gap first, then gauging,
        ' then the gauging picture box is marked for repainting.
        TheSightGapHasChanged()
        CalculateGauging()
        pbxGauging.Invalidate()
    End Sub

    Private Sub RecurveToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecurveToolStripMenuItem1.Click
        StartUpFlag = False
        cmbSightDiam.Text = 15
        cmbGauging.Text = 46
        MetresToolStripMenuItem.PerformClick()
        CompoundToolStripMenuItem.Checked = False
        RecurveToolStripMenuItem.Checked = True
        ' The recurve preset uses eye-based label wording, and the compound preset switches it
        ' back to peep wording.
        lblPeepSight.Text = "Eye-sight"
        lblPeepArrow.Text = "Eye-arrow"

        cmbArrowLengthmm.Text = 700
        cmbArrowDiametermm.Text = 5
        cmbArrowMassGrains.Text = 360
        cmbEyeSightmm.Text = 880
        cmbEyeArrowmm.Text = 145
        cmbThreadPerInch.Text = 24
        ThreadsPerInch = Convert.ToSingle(cmbThreadPerInch.Text)
        cmbShortSetting.Text = 65
        cmbLongSetting.Text = 748
        ' 683 is the long setting minus the short setting (748 − 65): 683 / 10 / 24 = 2.846 in =
        ' 72.28 mm = 0.07228 m, shown as 72.3.
        SightGap = (Math.Abs(683) / 10 / 24) * 25.4 / 1000
        cmbSightGap.Text = Format(SightGap * 1000, "0.0")

        StartUpFlag = True
        TheSightGapHasChanged()
        CalculateGauging()
        pbxGauging.Invalidate()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If cmbSightGap.Text = "" Then
            MsgBox("Sight setting data can only be saved if a sight gap is shown")
            Exit Sub
        End If
        'the format for the filter is: Text files (*.txt) | *.txt followed by others separated by a |
        On Error GoTo L0

        ' From here on any error jumps to L0, which closes file 1 and shows the error text.
        SaveFileDialog1.Filter = "Text files (*.txt)|*.txt"
        If SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        If SaveFileDialog1.FileName = "" Then Exit Sub

        ' Layout: title, date, a blank line, then fifteen label/value line pairs. Load skips the
        ' labels and reads the values by position, so a line added, removed or moved here needs
        ' the same change there.
        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
        Dim CheckedFlag As Boolean
        PrintLine(1, "Accurate Sights: sight setting data")
        PrintLine(1, Today)
        PrintLine(1, "")
        ' The check states are written as True or False. Load compares the line with the text
        ' True, and any other value selects yards or recurve.
        CheckedFlag = MetresToolStripMenuItem.Checked
        PrintLine(1, "Metres") : PrintLine(1, CheckedFlag)
        CheckedFlag = CompoundToolStripMenuItem.Checked
        PrintLine(1, "Compound") : PrintLine(1, CheckedFlag)
        PrintLine(1, "Arrow length") : PrintLine(1, cmbArrowLengthmm.Text)
        PrintLine(1, "Arrow diameter") : PrintLine(1, cmbArrowDiametermm.Text)
        PrintLine(1, "Arrow mass") : PrintLine(1, cmbArrowMassGrains.Text)
        PrintLine(1, "Peep-sight") : PrintLine(1, cmbEyeSightmm.Text)
        PrintLine(1, "Peep-arrow") : PrintLine(1, cmbEyeArrowmm.Text)
        PrintLine(1, "Threads per inch") : PrintLine(1, cmbThreadPerInch.Text)
        PrintLine(1, "Short distance") : PrintLine(1, cmbShortDistance.Text)
        PrintLine(1, "Long distance") : PrintLine(1, cmbLongDistance.Text)
        PrintLine(1, "Short distance setting") : PrintLine(1, cmbShortSetting.Text)
        PrintLine(1, "Long distance setting") : PrintLine(1, cmbLongSetting.Text)
        PrintLine(1, "Sight gap") : PrintLine(1, cmbSightGap.Text)
        PrintLine(1, "Sight diameter") : PrintLine(1, cmbSightDiam.Text)
        PrintLine(1, "Full face distance") : PrintLine(1, cmbGauging.Text)
        FileClose(1)
        MsgBox("The data has been written to a file")
        ' Exit Sub keeps the success path from falling through into the error handler.
        Exit Sub
L0:
        FileClose(1)
        MessageBox.Show(Err.Description)
    End Sub

    Private Sub LoadToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        Dim v As String
        ' Clearing FileName first means a cancelled dialog leaves it empty and nothing is opened.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Text files (*.txt)|*.txt"
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            Try
                FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
                v = LineInput(1)
                If v = "Accurate Sights: sight setting data" Then
                    ' The message reads the second line, the save date, as it displays it.
                    MsgBox("That is a sight setting file, created: " & LineInput(1))
                    ' Skips the blank line and the Metres label; the value line follows.
                    v = LineInput(1)
                    v = LineInput(1)
                    v = LineInput(1)
                    If v = "True" Then
                        ' Units and bow type are set by clicking menu items, before StartUpFlag is
                        ' lowered.
                        MetresToolStripMenuItem.PerformClick()
                    Else
                        YardsToolStripMenuItem.PerformClick()
                    End If
                    v = LineInput(1)
                    v = LineInput(1)
                    If v = "True" Then
                        CompoundToolStripMenuItem.PerformClick()
                    Else
                        RecurveToolStripMenuItem.PerformClick()
                    End If

                    StartUpFlag = False
                    ' From here each field is a pair of lines: the first read drops the label and
                    ' the second takes the value, in the order Save wrote them.
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbArrowLengthmm.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbArrowDiametermm.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbArrowMassGrains.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbEyeSightmm.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbEyeArrowmm.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    ' A non-numeric value throws here and goes to the Catch. By then the earlier
                    ' fields are already replaced; the Catch sets StartUpFlag True again.
                    ThreadsPerInch = Convert.ToSingle(v)
                    cmbThreadPerInch.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbShortDistance.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbLongDistance.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbShortSetting.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbLongSetting.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbSightGap.Text = v
                    v = LineInput(1)
                    v = LineInput(1)
                    cmbSightDiam.Text = v
                    ' Reads the Full face distance label; its value is the last line used.
                    v = LineInput(1)

                    v = LineInput(1)
                    cmbGauging.Text = v

                    StartUpFlag = True
                Else
                    MsgBox("That file does not have sight settings")
                End If
                ' These resets and recalculations run whether or not the header matched.
                SightTapeTextLines = 0
                cbxAddInfoToTape.Checked = False
                ClearCalculatedValues()
                AParameterHasChanged()
                ' The sight gap routine is skipped when the gap box is empty.
                If cmbSightGap.Text <> "" Then TheSightGapHasChanged()
            Catch p As Exception
                ' Reading past the end of a short file also lands here, and on this path the
                ' resets and recalculations above are skipped.
                StartUpFlag = True
                MessageBox.Show(p.Message)
            Finally
                ' File 1 is closed on every path, including a header mismatch and a failed read.
                FileClose(1)
            End Try
        End If
    End Sub

    Private Sub btnGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGo.Click
        'trap the error if the sight gap has not been calculated
        If cmbSightGap.Text <> "" Then TheSightGapHasChanged()
    End Sub

    Private Sub LongTableToPrinterToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LongTableToPrinterToolStripMenuItem.Click

    End Sub

    '=============================================================
    'short programs made to deal with the menus
    '=============================================================
    'short program to show associated drop down when mouse rolls arial enables selection of miniscule menu items
    Private Sub FileToolStripMenuItem_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.MouseHover
        FileToolStripMenuItem.ShowDropDown()
    End Sub
    Private Sub UnitsToolStripMenuItem_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitsToolStripMenuItem.MouseHover
        UnitsToolStripMenuItem.ShowDropDown()
    End Sub
    Private Sub BowTypeToolStripMenuItem_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BowTypeToolStripMenuItem.MouseHover
        BowTypeToolStripMenuItem.ShowDropDown()
    End Sub
    Private Sub PrintToolStripMenuItem_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.MouseHover
        PrintToolStripMenuItem.ShowDropDown()
    End Sub
    Private Sub SampleDataToolStripMenuItem_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles SampleDataToolStripMenuItem.MouseHover
        SampleDataToolStripMenuItem.ShowDropDown()
    End Sub

End Class
