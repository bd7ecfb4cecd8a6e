' Draws a printable sight tape onto a print page, through two PrintPage handlers that differ only
' in where the spine and its numbers sit. The wide tape sets the spine 3 mm beside the text centre
' line and prints numbers past the tick tips. The narrow tape puts the spine on that centre line
' and prints the main numbers on the far side of it. Both read the same form controls and either
' SettingmmM or SettingmmY, chosen by the Metres menu item, and measure every mark from the
' setting at the turn-over index, so that mark meets the red stub. Each handler draws a unit title
' and text lines, then a spine with ticks of three lengths, numbers, optional short-setting
' numbers and optional slope marks, and ends the job after one page.
Imports System.Drawing.Drawing2D

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' PrintPage handler for the wide tape. Nothing is drawn unless cmbSightGap has text; after
    ''' that, txtSightTurnOver, cmbLabelSide, the unit menu item and the two check boxes steer the
    ''' layout. strSightTapeLine must hold at least SightTapeTextLines entries, the setting tables
    ''' must reach index 100, and the slope tables must cover rows 1 to 3 and columns 1 to 6, or the
    ''' indexing throws.
    ''' </summary>
    Private Sub Print_SightTape(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' The two copies are taken while SightTapeFormat1 holds only NoClip, so each format gets
        ' its own alignment below: centred for the title and text lines, far-aligned so text ends
        ' at the given x, and near-aligned so text starts there.
        Dim SightTapeFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim SightTapeFormat2 As New StringFormat(SightTapeFormat1)
        Dim SightTapeFormat3 As New StringFormat(SightTapeFormat1)

        SightTapeFormat1.Alignment = StringAlignment.Center
        SightTapeFormat2.Alignment = StringAlignment.Far
        SightTapeFormat3.Alignment = StringAlignment.Near
        ' Pen widths are in page units, so 0.7 hundredths of an inch is about 0.18 mm.
        Dim PenRed As New Pen(Color.Red, 0.7)
        Dim PenBlack As New Pen(Color.Black, 0.7)
        Dim Print_Page As Graphics = e.Graphics

        Dim SightLineBlack As Single
        Dim SightLineRed As Single
        Dim SlopeSightLineRedY As Single
        Dim SlopeSightLineBlackY As Single
        Dim SightLineY As Single
        Dim SlopeSightLineRedX As Single
        Dim SlopeSightLineBlackX As Single
        Dim SightLine10 As Single
        Dim SightLine15 As Single
        Dim SightLine5 As Single
        Dim SightLineSpacing As Single

        Dim PageUnitsPermm As Single
        Dim LeftMarginPW As Single
        Dim LeftMarginSL As Single
        Dim HorizontalMiddle As Single
        Dim TopMarginSL As Single
        Dim SightTapeSpacing As Single
        Dim SightTapeHorizontalTextFontSize As Single
        Dim SightTapeHorizontalFirstLine As Single
        Dim MiddleWordOffset As Single
        Dim SightLineBottom As Single
        Dim ShortTapeTHLineBottom As Single

        Dim i As Integer
        Dim ii As Integer
        Dim x As Integer
        Dim y As Integer
        Dim yy As Integer

        Dim yx As Integer

        Dim yyxx As Integer
        Dim yyyy As Integer

        Dim yyyyx As Integer
        Dim yyyyxx As Integer

        Dim xy As Integer

        ' cmbSightGap is only tested for blank here and its value is not used further in this
        ' method. With it blank the page stays empty, but the pens and formats are still released
        ' and the job still ends.
        If Not cmbSightGap.Text = "" Then

            ' 3.937008 is 100 / 25.4, the number of hundredths of an inch in a millimetre. Print
            ' page graphics draw in hundredths of an inch by default, so every millimetre figure
            ' below is multiplied by it.
            PageUnitsPermm = 3.937008
            ' txtSightTurnOver must hold a whole number that is a valid index into SettingmmM.
            ' Convert.ToInt16 throws on blank, non-numeric or out-of-range text. The setting at
            ' that index, in the table of the chosen unit, is the reference every mark is measured
            ' from, so the turn-over mark meets the red stub in yards as in metres.
            SightTapeSpacing = If(MetresToolStripMenuItem.Checked, SettingmmM, SettingmmY)(Convert.ToInt16(txtSightTurnOver.Text))
            ' LeftMarginDiff and TopMarginDiff are millimetre offsets added to the fixed layout.
            ' The title and text block are centred on LeftMarginPW, which is 15 mm plus that
            ' offset from the drawing origin.
            LeftMarginPW = (LeftMarginDiff + 15) * PageUnitsPermm
            LeftMarginSL = LeftMarginPW - (5 * PageUnitsPermm)
            TopMarginSL = (TopMarginDiff + 0) * PageUnitsPermm
            ' The text block takes 2 mm per line, the same pitch the text lines are drawn at
            ' below.
            ShortTapeTHLineBottom = SightTapeTextLines * 2 * PageUnitsPermm
            SightTapeHorizontalTextFontSize = 2 * PageUnitsPermm
            SightTapeHorizontalFirstLine = 3 * PageUnitsPermm
            ' The tape starts 3 mm under the text block. With three text lines and TopMarginDiff
            ' 0, this is (6 + 0 + 3) mm, about 35.43 units. It is the y of the red stub and of the
            ' turn-over setting.
            SightLineBottom = ShortTapeTHLineBottom + TopMarginSL + (3 * PageUnitsPermm)
            ' DrawString puts the top of the text at the given y, so this lifts the title, the
            ' text lines and every number 1.5 mm to sit closer to the point or tick they belong
            ' to.
            MiddleWordOffset = -1.5 * PageUnitsPermm

            If cmbLabelSide.Text = "Right" Then

                ' The spine sits 3 mm left of LeftMarginPW, so the 3 mm ticks end, and the main
                ' numbers begin, on the centre line of the title. Ticks and numbers grow rightward
                ' from the spine.
                HorizontalMiddle = LeftMarginPW - (3 * PageUnitsPermm)
                SightLine10 = HorizontalMiddle + (3 * PageUnitsPermm)
                SightLine15 = HorizontalMiddle + (2 * PageUnitsPermm)
                SightLine5 = HorizontalMiddle + (1 * PageUnitsPermm)
                SightLineRed = HorizontalMiddle + (3 * PageUnitsPermm)
                SightLineBlack = HorizontalMiddle + (1 * PageUnitsPermm)
                ' The slope ticks run from 2 mm to 4 mm beside the spine, with their connecting line
                ' at 3 mm.
                SlopeSightLineRedX = HorizontalMiddle + (2 * PageUnitsPermm)
                SlopeSightLineBlackX = HorizontalMiddle + (4 * PageUnitsPermm)
                SightLineSpacing = HorizontalMiddle + (3 * PageUnitsPermm)


            ElseIf cmbLabelSide.Text = "Left" Then

                ' Mirror of the Right case. The spine is 3 mm right of the centre line and every
                ' offset is subtracted, so ticks and numbers grow leftward. If cmbLabelSide holds
                ' neither word, every x position here stays at zero and the number loops draw
                ' nothing.
                HorizontalMiddle = LeftMarginPW + (3 * PageUnitsPermm)
                SightLine10 = HorizontalMiddle - (3 * PageUnitsPermm)
                SightLine15 = HorizontalMiddle - (2 * PageUnitsPermm)
                SightLine5 = HorizontalMiddle - (1 * PageUnitsPermm)
                SightLineRed = HorizontalMiddle - (3 * PageUnitsPermm)
                SightLineBlack = HorizontalMiddle - (1 * PageUnitsPermm)
                SlopeSightLineRedX = HorizontalMiddle - (4 * PageUnitsPermm)
                SlopeSightLineBlackX = HorizontalMiddle - (2 * PageUnitsPermm)
                SightLineSpacing = HorizontalMiddle - (3 * PageUnitsPermm)

            End If

            ' The menu item picks the table for the whole page. SightTapeSpacing was taken from
            ' the same choice, so the reference and the marks always come from one table.
            If MetresToolStripMenuItem.Checked = True Then


                Print_Page.DrawString("Metres", (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, LeftMarginPW, TopMarginSL + MiddleWordOffset, SightTapeFormat1)
                For i = 0 To (SightTapeTextLines - 1)
                    Print_Page.DrawString(strSightTapeLine(i), (New Font("Arial", 5, FontStyle.Regular)), Brushes.Black, LeftMarginPW, TopMarginSL + MiddleWordOffset + SightTapeHorizontalFirstLine + (i * SightTapeHorizontalTextFontSize), SightTapeFormat1)
                Next
                ' The spine runs from the turn-over reference at SightLineBottom to the position
                ' of setting 100, however far that lies from the reference.
                Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineBottom, HorizontalMiddle, ((SightTapeSpacing - SettingmmM(100)) * PageUnitsPermm) + SightLineBottom)
                ' A red stub, as long as the longest ticks, marks the turn-over setting itself.
                Print_Page.DrawLine(PenRed, HorizontalMiddle, SightLineBottom, SightLine10, SightLineBottom)

                ''''''''''''''''''Normal Line'''''''''''''''''''

                For ii = 10 To 100 Step 10

                    ' A mark's y is its setting's distance from the reference in mm, scaled to
                    ' page units and added to SightLineBottom. With a 50 mm reference and a 42 mm
                    ' setting, y is 8 × 3.937008 ≈ 31.5 units below the red stub. Settings larger
                    ' than the reference come out above it, since y grows down the page.
                    SightLineY = ((SightTapeSpacing - SettingmmM(ii)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine10, SightLineY)

                Next

                ''''''''''''''''''Ten Line'''''''''''''''''''

                For ii = 15 To 95 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmM(ii)) * PageUnitsPermm) + SightLineBottom
                    ' Indices 15 to 95 get 2 mm ticks, one between each pair of 3 mm ticks.
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine15, SightLineY)

                Next

                ''''''''''''''''''Five Line'''''''''''''''''''

                For ii = Convert.ToInt16(txtSightTurnOver.Text) To 99

                    ' Every index from the turn-over to 99 gets a 1 mm tick. These start at the
                    ' spine like the longer ticks, so at the tens and fifteens they lie inside
                    ' ticks already drawn and the longer length still shows. A turn-over above 99
                    ' draws none, and indices below the turn-over get no 1 mm tick.
                    SightLineY = ((SightTapeSpacing - SettingmmM(ii)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine5, SightLineY)

                Next

                ' The numbers 1 to 10, as ii / 10, go at every tenth setting. The Right case
                ' anchors them at the tip of the 3 mm tick, near-aligned so they read outward; the
                ' Left case far-aligns them so they end at the tip.
                For ii = 10 To 100 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmM(ii)) * PageUnitsPermm) + SightLineBottom + MiddleWordOffset

                    If cmbLabelSide.Text = "Right" Then

                        Print_Page.DrawString(CStr(ii / 10), (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, SightLineRed, SightLineY, SightTapeFormat3)

                    ElseIf cmbLabelSide.Text = "Left" Then

                        Print_Page.DrawString(CStr(ii / 10), (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, SightLineRed, SightLineY, SightTapeFormat2)

                    End If

                Next

                ''''''''''''''''Short Settings number''''''''''''''

                If cbxShortSettings.Checked = True Then
                    ' When cbxShortSettings is checked, settings 2 to 9 are numbered with their
                    ' own index in a smaller font, 1 mm from the spine, using the same alignment
                    ' rule as the main numbers.
                    For ii = 2 To 9

                        SightLineY = ((SightTapeSpacing - SettingmmM(ii)) * PageUnitsPermm) + SightLineBottom + MiddleWordOffset

                        If cmbLabelSide.Text = "Right" Then

                            Print_Page.DrawString(CStr(ii), (New Font("Arial", 6, FontStyle.Regular)), Brushes.Black, SightLineBlack, SightLineY, SightTapeFormat3)

                        ElseIf cmbLabelSide.Text = "Left" Then

                            Print_Page.DrawString(CStr(ii), (New Font("Arial", 6, FontStyle.Regular)), Brushes.Black, SightLineBlack, SightLineY, SightTapeFormat2)

                        End If

                    Next
                End If

            Else

                ' The same drawing as the metres branch, reading SettingmmY. The reference was
                ' also taken from SettingmmY, so the turn-over mark still lands on the red stub.
                Print_Page.DrawString("Yards", (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, LeftMarginPW, TopMarginSL + MiddleWordOffset, SightTapeFormat1)
                For i = 0 To (SightTapeTextLines - 1)
                    Print_Page.DrawString(strSightTapeLine(i), (New Font("Arial", 5, FontStyle.Regular)), Brushes.Black, LeftMarginPW, TopMarginSL + MiddleWordOffset + SightTapeHorizontalFirstLine + (i * SightTapeHorizontalTextFontSize), SightTapeFormat1)
                Next

                ' The spine ends at the yards position of setting 100.
                Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineBottom, HorizontalMiddle, ((SightTapeSpacing - SettingmmY(100)) * PageUnitsPermm) + SightLineBottom)
                Print_Page.DrawLine(PenRed, HorizontalMiddle, SightLineBottom, SightLine10, SightLineBottom)

                ''''''''''''''''''Normal Line'''''''''''''''''''

                For yy = 10 To 100 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmY(yy)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine10, SightLineY)

                Next

                ''''''''''''''''''Ten Line'''''''''''''''''''

                For yyxx = 15 To 95 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmY(yyxx)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine15, SightLineY)

                Next

                ''''''''''''''''''Five Line'''''''''''''''''''

                For yyyy = Convert.ToInt16(txtSightTurnOver.Text) To 99

                    SightLineY = ((SightTapeSpacing - SettingmmY(yyyy)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine5, SightLineY)

                Next

                For yyyyx = 10 To 100 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmY(yyyyx)) * PageUnitsPermm) + SightLineBottom + MiddleWordOffset

                    If cmbLabelSide.Text = "Right" Then

                        Print_Page.DrawString(CStr(yyyyx / 10), (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, SightLineRed, SightLineY, SightTapeFormat3)

                    ElseIf cmbLabelSide.Text = "Left" Then

                        Print_Page.DrawString(CStr(yyyyx / 10), (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, SightLineRed, SightLineY, SightTapeFormat2)

                    End If

                Next

                ''''''''''''''''Short Settings number''''''''''''''

                If cbxShortSettings.Checked = True Then
                    For yyyyxx = 2 To 9

                        SightLineY = ((SightTapeSpacing - SettingmmY(yyyyxx)) * PageUnitsPermm) + SightLineBottom + MiddleWordOffset

                        If cmbLabelSide.Text = "Right" Then

                            Print_Page.DrawString(CStr(yyyyxx), (New Font("Arial", 6, FontStyle.Regular)), Brushes.Black, SightLineBlack, SightLineY, SightTapeFormat3)

                        ElseIf cmbLabelSide.Text = "Left" Then

                            Print_Page.DrawString(CStr(yyyyxx), (New Font("Arial", 6, FontStyle.Regular)), Brushes.Black, SightLineBlack, SightLineY, SightTapeFormat2)

                        End If

                    Next
                End If

            End If

            ' Slope marks are an overlay drawn after the main scale, using the same reference and
            ' SightLineBottom, so they shift with the turn-over like every other mark.
            If cbxSlopesettings.Checked = True Then

                If MetresToolStripMenuItem.Checked = True Then

                    For x = 10 To 60 Step 10
                        For y = -30 To -10 Step 10

                            ' x runs from 10 to 60 and y from -30 to -10, so x / 10 gives columns
                            ' 1 to 6 and y / 10 + 4 gives rows 1 to 3. For example, x = 20 and y =
                            ' -20 read SettingSlopemmM(2, 2).
                            SlopeSightLineBlackY = ((SightTapeSpacing - SettingSlopemmM((y / 10) + 4, x / 10)) * PageUnitsPermm) + SightLineBottom
                            Print_Page.DrawLine(PenBlack, SlopeSightLineRedX, SlopeSightLineBlackY, SlopeSightLineBlackX, SlopeSightLineBlackY)

                        Next

                        ' Row 1 is the row also read for y = -30. SlopeSightLineBlackY still holds
                        ' the row 3 (y = -10) mark from the last inner pass. So this vertical line
                        ' joins the outermost slope marks for each distance, and it depends on
                        ' running after the inner loop ends.
                        SlopeSightLineRedY = ((SightTapeSpacing - SettingSlopemmM(1, x / 10)) * PageUnitsPermm) + SightLineBottom
                        Print_Page.DrawLine(PenBlack, SightLineSpacing, SlopeSightLineBlackY, SightLineSpacing, SlopeSightLineRedY)

                    Next

                Else

                    For xy = 10 To 60 Step 10
                        For yx = -30 To -10 Step 10

                            ' The same column and row mapping as the metres branch, reading
                            ' SettingSlopemmY.
                            SlopeSightLineBlackY = ((SightTapeSpacing - SettingSlopemmY((yx / 10) + 4, xy / 10)) * PageUnitsPermm) + SightLineBottom
                            Print_Page.DrawLine(PenBlack, SlopeSightLineRedX, SlopeSightLineBlackY, SlopeSightLineBlackX, SlopeSightLineBlackY)

                        Next

                        ' As in the metres branch, the vertical line joins the row 3 mark left by
                        ' the inner loop to the row 1 mark, here taken from SettingSlopemmY.
                        SlopeSightLineRedY = ((SightTapeSpacing - SettingSlopemmY(1, xy / 10)) * PageUnitsPermm) + SightLineBottom
                        Print_Page.DrawLine(PenBlack, SightLineSpacing, SlopeSightLineBlackY, SightLineSpacing, SlopeSightLineRedY)

                    Next

                End If

            End If

        End If

        ' The pens and formats are created on each call, so they are released here on both the
        ' drawn path and the blank path.
        PenRed.Dispose() : PenBlack.Dispose()
        SightTapeFormat1.Dispose() : SightTapeFormat2.Dispose() : SightTapeFormat3.Dispose()
        ' False tells the print document that this is the last page, so each job prints a single
        ' tape.
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' PrintPage handler for the narrow tape. Its inputs, preconditions, vertical layout and
    ''' drawing order match Print_SightTape; only the spine position, SightLineRed and the alignment
    ''' of the main numbers differ.
    ''' </summary>
    Private Sub Print_NarrowSightTape(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim SightTapeFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim SightTapeFormat2 As New StringFormat(SightTapeFormat1)
        Dim SightTapeFormat3 As New StringFormat(SightTapeFormat1)

        SightTapeFormat1.Alignment = StringAlignment.Center
        SightTapeFormat2.Alignment = StringAlignment.Far
        SightTapeFormat3.Alignment = StringAlignment.Near
        Dim PenRed As New Pen(Color.Red, 0.7)
        Dim PenBlack As New Pen(Color.Black, 0.7)
        Dim Print_Page As Graphics = e.Graphics

        Dim SightLineBlack As Single
        Dim SightLineRed As Single
        Dim SlopeSightLineRedY As Single
        Dim SlopeSightLineBlackY As Single
        Dim SightLineY As Single
        Dim SlopeSightLineRedX As Single
        Dim SlopeSightLineBlackX As Single
        Dim SightLine10 As Single
        Dim SightLine15 As Single
        Dim SightLine5 As Single
        Dim SightLineSpacing As Single

        Dim PageUnitsPermm As Single
        Dim LeftMarginPW As Single
        Dim LeftMarginSL As Single
        Dim HorizontalMiddle As Single
        Dim TopMarginSL As Single
        Dim SightTapeSpacing As Single
        Dim SightTapeHorizontalTextFontSize As Single
        Dim SightTapeHorizontalFirstLine As Single
        Dim MiddleWordOffset As Single
        Dim SightLineBottom As Single
        Dim ShortTapeTHLineBottom As Single

        Dim i As Integer
        Dim ii As Integer
        Dim x As Integer
        Dim y As Integer
        Dim yy As Integer

        Dim yx As Integer

        Dim yyxx As Integer
        Dim yyyy As Integer

        Dim yyyyx As Integer
        Dim yyyyxx As Integer

        Dim xy As Integer

        If Not cmbSightGap.Text = "" Then

            PageUnitsPermm = 3.937008
            ' Same precondition and reference as the wide tape: txtSightTurnOver must parse and
            ' index the chosen unit's table.
            SightTapeSpacing = If(MetresToolStripMenuItem.Checked, SettingmmM, SettingmmY)(Convert.ToInt16(txtSightTurnOver.Text))
            LeftMarginPW = (LeftMarginDiff + 15) * PageUnitsPermm
            LeftMarginSL = LeftMarginPW - (5 * PageUnitsPermm)
            TopMarginSL = (TopMarginDiff + 0) * PageUnitsPermm
            ShortTapeTHLineBottom = SightTapeTextLines * 2 * PageUnitsPermm
            SightTapeHorizontalTextFontSize = 2 * PageUnitsPermm
            SightTapeHorizontalFirstLine = 3 * PageUnitsPermm
            ' The vertical layout is identical to the wide tape, so both tapes put the red stub at
            ' the same height for the same text lines.
            SightLineBottom = ShortTapeTHLineBottom + TopMarginSL + (3 * PageUnitsPermm)
            MiddleWordOffset = -1.5 * PageUnitsPermm

            If cmbLabelSide.Text = "Right" Then

                ' The spine lies on LeftMarginPW itself, under the title centre. SightLineRed is
                ' the spine, so the main numbers are anchored there rather than at the tick tips.
                ' The tick and slope offsets match the wide tape's Right case.
                HorizontalMiddle = LeftMarginPW - (0 * PageUnitsPermm)
                SightLine10 = HorizontalMiddle + (3 * PageUnitsPermm)
                SightLine15 = HorizontalMiddle + (2 * PageUnitsPermm)
                SightLine5 = HorizontalMiddle + (1 * PageUnitsPermm)
                SightLineRed = HorizontalMiddle
                SightLineBlack = HorizontalMiddle + (1 * PageUnitsPermm)
                SlopeSightLineRedX = HorizontalMiddle + (2 * PageUnitsPermm)
                SlopeSightLineBlackX = HorizontalMiddle + (4 * PageUnitsPermm)
                SightLineSpacing = HorizontalMiddle + (3 * PageUnitsPermm)


            ElseIf cmbLabelSide.Text = "Left" Then

                ' Mirror of the Right case: the ticks and slope marks grow leftward from a spine
                ' on the centre line.
                HorizontalMiddle = LeftMarginPW + (0 * PageUnitsPermm)
                SightLine10 = HorizontalMiddle - (3 * PageUnitsPermm)
                SightLine15 = HorizontalMiddle - (2 * PageUnitsPermm)
                SightLine5 = HorizontalMiddle - (1 * PageUnitsPermm)
                SightLineRed = HorizontalMiddle
                SightLineBlack = HorizontalMiddle - (1 * PageUnitsPermm)
                SlopeSightLineRedX = HorizontalMiddle - (4 * PageUnitsPermm)
                SlopeSightLineBlackX = HorizontalMiddle - (2 * PageUnitsPermm)
                SightLineSpacing = HorizontalMiddle - (3 * PageUnitsPermm)

            End If

            If MetresToolStripMenuItem.Checked = True Then


                Print_Page.DrawString("Metres", (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, LeftMarginPW, TopMarginSL + MiddleWordOffset, SightTapeFormat1)

                For i = 0 To (SightTapeTextLines - 1)
                    Print_Page.DrawString(strSightTapeLine(i), (New Font("Arial", 5, FontStyle.Regular)), Brushes.Black, LeftMarginPW, TopMarginSL + MiddleWordOffset + SightTapeHorizontalFirstLine + (i * SightTapeHorizontalTextFontSize), SightTapeFormat1)
                Next
                ' The spine runs from the red stub to setting 100, now on the title's centre line.
                Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineBottom, HorizontalMiddle, ((SightTapeSpacing - SettingmmM(100)) * PageUnitsPermm) + SightLineBottom)
                Print_Page.DrawLine(PenRed, HorizontalMiddle, SightLineBottom, SightLine10, SightLineBottom)

                ''''''''''''''''''Normal Line'''''''''''''''''''

                For ii = 10 To 100 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmM(ii)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine10, SightLineY)

                Next

                ''''''''''''''''''Ten Line'''''''''''''''''''

                For ii = 15 To 95 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmM(ii)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine15, SightLineY)

                Next

                ''''''''''''''''''Five Line'''''''''''''''''''

                For ii = Convert.ToInt16(txtSightTurnOver.Text) To 99

                    SightLineY = ((SightTapeSpacing - SettingmmM(ii)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine5, SightLineY)

                Next

                For ii = 10 To 100 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmM(ii)) * PageUnitsPermm) + SightLineBottom + MiddleWordOffset

                    If cmbLabelSide.Text = "Right" Then

                        ' The alignment is swapped from the wide tape. With labels set to Right,
                        ' the numbers are far-aligned and end at the spine, so they lie on the
                        ' opposite side from the ticks, which grow to the right. The Left case
                        ' mirrors this.
                        Print_Page.DrawString(CStr(ii / 10), (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, SightLineRed, SightLineY, SightTapeFormat2)

                    ElseIf cmbLabelSide.Text = "Left" Then

                        Print_Page.DrawString(CStr(ii / 10), (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, SightLineRed, SightLineY, SightTapeFormat3)

                    End If


                Next

                '''''''''''''''Short Settings numbers'''''''''''

                If cbxShortSettings.Checked = True Then
                    For ii = 2 To 9

                        SightLineY = ((SightTapeSpacing - SettingmmM(ii)) * PageUnitsPermm) + SightLineBottom + MiddleWordOffset

                        If cmbLabelSide.Text = "Right" Then

                            ' The short-setting numbers keep the wide tape's alignment and sit 1
                            ' mm out on the tick side. In the narrow tape, that puts them on the
                            ' opposite side of the spine from the main numbers.
                            Print_Page.DrawString(CStr(ii), (New Font("Arial", 6, FontStyle.Regular)), Brushes.Black, SightLineBlack, SightLineY, SightTapeFormat3)

                        ElseIf cmbLabelSide.Text = "Left" Then

                            Print_Page.DrawString(CStr(ii), (New Font("Arial", 6, FontStyle.Regular)), Brushes.Black, SightLineBlack, SightLineY, SightTapeFormat2)

                        End If

                    Next
                End If

            Else

                Print_Page.DrawString("Yards", (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, LeftMarginPW, TopMarginSL + MiddleWordOffset, SightTapeFormat1)

                For i = 0 To (SightTapeTextLines - 1)
                    Print_Page.DrawString(strSightTapeLine(i), (New Font("Arial", 5, FontStyle.Regular)), Brushes.Black, LeftMarginPW, TopMarginSL + MiddleWordOffset + SightTapeHorizontalFirstLine + (i * SightTapeHorizontalTextFontSize), SightTapeFormat1)

                Next

                ' The yards spine, again from the red stub to setting 100.
                Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineBottom, HorizontalMiddle, ((SightTapeSpacing - SettingmmY(100)) * PageUnitsPermm) + SightLineBottom)
                Print_Page.DrawLine(PenRed, HorizontalMiddle, SightLineBottom, SightLine10, SightLineBottom)

                ''''''''''''''''''Normal Line'''''''''''''''''''

                For yy = 10 To 100 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmY(yy)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine10, SightLineY)

                Next

                ''''''''''''''''''Ten Line'''''''''''''''''''

                For yyxx = 15 To 95 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmY(yyxx)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine15, SightLineY)

                Next

                ''''''''''''''''''Five Line'''''''''''''''''''

                For yyyy = Convert.ToInt16(txtSightTurnOver.Text) To 99

                    SightLineY = ((SightTapeSpacing - SettingmmY(yyyy)) * PageUnitsPermm) + SightLineBottom
                    Print_Page.DrawLine(PenBlack, HorizontalMiddle, SightLineY, SightLine5, SightLineY)

                Next

                For yyyyx = 10 To 100 Step 10

                    SightLineY = ((SightTapeSpacing - SettingmmY(yyyyx)) * PageUnitsPermm) + SightLineBottom + MiddleWordOffset

                    If cmbLabelSide.Text = "Right" Then

                        ' Same swapped alignment as the metres branch, so the yards numbers also
                        ' sit across the spine from the ticks.
                        Print_Page.DrawString(CStr(yyyyx / 10), (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, SightLineRed, SightLineY, SightTapeFormat2)

                    ElseIf cmbLabelSide.Text = "Left" Then

                        Print_Page.DrawString(CStr(yyyyx / 10), (New Font("Arial", 8, FontStyle.Regular)), Brushes.Black, SightLineRed, SightLineY, SightTapeFormat3)

                    End If


                Next

                '''''''''''''''Short Settings numbers'''''''''''

                If cbxShortSettings.Checked = True Then
                    For yyyyxx = 2 To 9

                        SightLineY = ((SightTapeSpacing - SettingmmY(yyyyxx)) * PageUnitsPermm) + SightLineBottom + MiddleWordOffset

                        If cmbLabelSide.Text = "Right" Then

                            Print_Page.DrawString(CStr(yyyyxx), (New Font("Arial", 6, FontStyle.Regular)), Brushes.Black, SightLineBlack, SightLineY, SightTapeFormat3)

                        ElseIf cmbLabelSide.Text = "Left" Then

                            Print_Page.DrawString(CStr(yyyyxx), (New Font("Arial", 6, FontStyle.Regular)), Brushes.Black, SightLineBlack, SightLineY, SightTapeFormat2)

                        End If


                    Next
                End If

            End If

            If cbxSlopesettings.Checked = True Then

                If MetresToolStripMenuItem.Checked = True Then

                    For x = 10 To 60 Step 10
                        For y = -30 To -10 Step 10

                            ' The same row and column mapping as the wide tape. The marks keep the
                            ' same offsets relative to the spine, so they move with it onto the
                            ' centre line.
                            SlopeSightLineBlackY = ((SightTapeSpacing - SettingSlopemmM((y / 10) + 4, x / 10)) * PageUnitsPermm) + SightLineBottom
                            Print_Page.DrawLine(PenBlack, SlopeSightLineRedX, SlopeSightLineBlackY, SlopeSightLineBlackX, SlopeSightLineBlackY)

                        Next

                        ' Relies on SlopeSightLineBlackY still holding the row 3 mark from the
                        ' last inner pass.
                        SlopeSightLineRedY = ((SightTapeSpacing - SettingSlopemmM(1, x / 10)) * PageUnitsPermm) + SightLineBottom
                        Print_Page.DrawLine(PenBlack, SightLineSpacing, SlopeSightLineBlackY, SightLineSpacing, SlopeSightLineRedY)

                    Next

                Else

                    For xy = 10 To 60 Step 10
                        For yx = -30 To -10 Step 10

                            ' The yards slope marks, with the same mapping, reading
                            ' SettingSlopemmY.
                            SlopeSightLineBlackY = ((SightTapeSpacing - SettingSlopemmY((yx / 10) + 4, xy / 10)) * PageUnitsPermm) + SightLineBottom
                            Print_Page.DrawLine(PenBlack, SlopeSightLineRedX, SlopeSightLineBlackY, SlopeSightLineBlackX, SlopeSightLineBlackY)

                        Next

                        SlopeSightLineRedY = ((SightTapeSpacing - SettingSlopemmY(1, xy / 10)) * PageUnitsPermm) + SightLineBottom
                        Print_Page.DrawLine(PenBlack, SightLineSpacing, SlopeSightLineBlackY, SightLineSpacing, SlopeSightLineRedY)

                    Next

                End If

            End If

        End If

        ' Released on both paths, as in the wide tape handler.
        PenRed.Dispose() : PenBlack.Dispose()
        SightTapeFormat1.Dispose() : SightTapeFormat2.Dispose() : SightTapeFormat3.Dispose()
        ' Ends the job after this single page.
        e.HasMorePages = False

    End Sub


End Class
