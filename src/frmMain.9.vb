' Two PrintPage handlers of the form each draw one page of gauging printout. One draws a narrow
' vertical sight-tape scale with brackets, ticks, dots and labels. The other draws a grid of ring
' targets with red coverage circles. Both read the gauging distance G from cmbGauging.Text and
' skip all drawing when cmbSightGap.Text is empty. Every length is written in millimetres and
' scaled by 3.937008. The four faces are scaled by 1, 3/4, 2/4 and 1/4 of G, and the sight tape's
' distance ranges (35–55, 20–35, 15–25, 10–15) match the distances labelled under the diagram's
' 80, 60, 40 and 20 cm rows.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "VARIABLES"

    'Margins for sight tape, gauging and marking diagrams


#End Region

#Region "PRINT GAUGING SETTINGS TO PRINTER"

    ''' <summary>
    ''' Draws the sight-tape page. Every vertical position follows one rule: a value v from
    ''' SettingmmM or Gauging lands at (SightPosition - v) * PositionMultiplierY + Y1. So the
    ''' turn-over setting sits on the top rule Y1, and smaller values plot lower on the page.
    ''' </summary>
    Private Sub Print_GaugingSettingsToPrinter(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Format2 and Format3 are copied from Format1 before any alignment is set, so all three
        ' carry NoClip and differ only in the alignment assigned just below.
        Dim Format1 As New StringFormat(StringFormatFlags.NoClip)

        ' Center-align and send it to the printer
        Dim Format2 As New StringFormat(Format1)
        Dim Format3 As New StringFormat(Format1)

        Format1.Alignment = StringAlignment.Center
        Format2.Alignment = StringAlignment.Far
        Format3.Alignment = StringAlignment.Near

        ' A one-unit black pen draws every rule, bracket and tick of the tape; it is disposed with
        ' the formats at the end.
        Dim PrintPen As New Pen(Color.Black, 1)

        With e.Graphics
            ' Counter for the description lines printed under the heading.
            Dim iSightPositions As Integer
            ' With no sight gap chosen, the page is ended blank; the cleanup after End With still
            ' runs.
            If cmbSightGap.Text <> "" Then
                ' 25.4 mm make an inch, so 100 / 25.4 = 3.937008 converts millimetres to
                ' hundredths of an inch, the default unit of a printer Graphics. Every constant
                ' below is a millimetre count times this factor.
                Dim PositionMultiplierX As Single = 3.937008 '100mm = 393.7008 on page
                Dim PositionMultiplierY As Single = 3.937008
                Dim X, Y, XRight, XMinus4, XMinus3, XMinus2, XMinus1, XCentre, XEnd, XNumbers As Single
                Dim Y1, Y2, Y4, YMargin, LineSpacing, TextOffset, Pos1, Pos2, SightPosition As Single
                Dim i As Integer

                ' Convert.ToInt16 needs a whole number in txtSightTurnOver.Text; an empty box or
                ' text such as "12.5" throws. The looked-up value becomes the origin that every
                ' mark is measured from.
                SightPosition = SettingmmM(Convert.ToInt16(txtSightTurnOver.Text))

                'Getting ready to print left and top margins
                X = (LeftMarginDiff + 10) * PositionMultiplierY
                ' Top of the printout comes from the top margin difference. X sits 10 mm right of
                ' the left margin difference, and the strip is built leftward from X.
                Y = (TopMarginDiff + 0) * PositionMultiplierY
                ' Reserves 2 mm per description line; three lines reserve 6 mm.
                YMargin = (SightTapeTextLines * 2) * PositionMultiplierY
                LineSpacing = 2 * PositionMultiplierY
                TextOffset = 3 * PositionMultiplierY

                ' Y1, the top rule and plotting origin, lies below the description block plus 3
                ' mm. With TopMarginDiff 0 and three lines, Y1 = 9 mm × 3.937 ≈ 35.4 units.
                Y1 = YMargin + Y + (3 * PositionMultiplierY)
                ' Negative 1.5 mm: adding Y2 to a rule's Y lifts its label so the text sits just
                ' above the rule rather than on it.
                Y2 = -1.5 * PositionMultiplierY

                ' The strip is 4 mm wide, from XMinus4 to XEnd, ending 4 mm left of X. XCentre
                ' equals XMinus2, so marks from XCentre to XEnd fill the right half and marks from
                ' XMinus4 to XMinus2 fill the left half.
                XRight = X - (4 * PositionMultiplierX)
                ' Numbers start 0.5 mm inside the right edge and, drawn without a StringFormat,
                ' run rightward from there.
                XNumbers = XRight - (0.5 * PositionMultiplierX)
                XMinus4 = XRight - (4 * PositionMultiplierX)
                XMinus3 = XRight - (3 * PositionMultiplierX)
                XMinus2 = XRight - (2 * PositionMultiplierX)
                XCentre = XRight - (2 * PositionMultiplierX)
                XMinus1 = XRight - (1 * PositionMultiplierX)
                XEnd = XRight

                ' The heading is centred over the strip, 1.5 mm above Y.
                .DrawString("Metres", New Font("Arial", 6), Brushes.Black, XCentre, Y + Y2, Format1)

                ' Each description line sits 2 mm below the previous one, starting 3 mm under the
                ' heading; strSightTapeLine must hold at least SightTapeTextLines entries.
                For iSightPositions = 0 To SightTapeTextLines - 1
                    'Print Description of what is been printed
                    .DrawString(strSightTapeLine(iSightPositions), _
                         New Font("Arial", 5), Brushes.Black, XCentre, Y + Y2 + TextOffset + iSightPositions * LineSpacing, Format1)
                Next


                ' The centre spine runs from the origin to the 70 position, and a full-width rule
                ' marks the origin itself.
                .DrawLine(PrintPen, XCentre, Y1, XCentre, (SightPosition - SettingmmM(70)) * PositionMultiplierY + Y1)
                .DrawLine(PrintPen, XMinus4, Y1, XEnd, Y1)

                ' Stepping by 10 from 60 to 70 gives exactly two full-width rules, at 60 and 70.
                For i = 60 To 70 Step 10 'draw accross 70 and 60

                    Y4 = ((SightPosition - SettingmmM(i)) * PositionMultiplierY + Y1)
                    .DrawLine(PrintPen, XMinus4, Y4, XEnd, Y4)

                Next
                ' The same two positions get their numbers, lifted by Y2 so each number sits above
                ' its rule.
                For i = 60 To 70 Step 10 'draw accross 70 and 60 with measurements on the left
                    Y4 = ((SightPosition - SettingmmM(i)) * PositionMultiplierY + Y1 + Y2)
                    .DrawString(CStr(i), New Font("Arial", 6), Brushes.Black, XNumbers, Y4)
                Next


                ' Left bracket: short ticks at 10 and 15 joined by a vertical at XMinus3. It spans
                ' the 10–15 range kept for the Gauging first index 0 below.
                Pos1 = ((SightPosition - SettingmmM(10)) * PositionMultiplierY + Y1)
                .DrawLine(PrintPen, XMinus4, Pos1, XMinus3, Pos1)
                Pos2 = ((SightPosition - SettingmmM(15)) * PositionMultiplierY + Y1)
                .DrawLine(PrintPen, XMinus4, Pos2, XMinus3, Pos2)
                .DrawLine(PrintPen, XMinus3, Pos1, XMinus3, Pos2)


                ' Right bracket from 15 to 25, the range kept for index 1; its ticks run from the
                ' spine to XMinus1.
                Pos1 = ((SightPosition - SettingmmM(15)) * PositionMultiplierY + Y1)
                .DrawLine(PrintPen, XCentre, Pos1, XMinus1, Pos1)
                Pos2 = ((SightPosition - SettingmmM(25)) * PositionMultiplierY + Y1)
                .DrawLine(PrintPen, XCentre, Pos2, XMinus1, Pos2)
                .DrawLine(PrintPen, XMinus1, Pos1, XMinus1, Pos2)


                ' Left bracket from 20 to 35, the range kept for index 2.
                Pos1 = ((SightPosition - SettingmmM(20)) * PositionMultiplierY + Y1)
                .DrawLine(PrintPen, XMinus4, Pos1, XMinus3, Pos1)
                Pos2 = ((SightPosition - SettingmmM(35)) * PositionMultiplierY + Y1)
                .DrawLine(PrintPen, XMinus4, Pos2, XMinus3, Pos2)
                .DrawLine(PrintPen, XMinus3, Pos1, XMinus3, Pos2)

                ' Right bracket from 35 to 55, the range kept for index 3.
                Pos1 = ((SightPosition - SettingmmM(35)) * PositionMultiplierY + Y1)
                .DrawLine(PrintPen, XCentre, Pos1, XMinus1, Pos1)
                Pos2 = ((SightPosition - SettingmmM(55)) * PositionMultiplierY + Y1)
                .DrawLine(PrintPen, XCentre, Pos2, XMinus1, Pos2)
                .DrawLine(PrintPen, XMinus1, Pos1, XMinus1, Pos2)

                ' The dot is 1 mm across. Starting 0.5 mm left of XMinus1 and 0.5 mm above the
                ' position centres it on the right bracket's vertical. Second index 5 is the entry
                ' the loops below test with the factor (5 + 5) / 10 = 1, the unscaled gauging
                ' distance.
                Pos1 = XMinus1 - (0.5 * PositionMultiplierX) '-0.5 just to offset to be on the line
                Pos2 = (((SightPosition - (Gauging(3, 5, 1))) * PositionMultiplierY + Y1) - (0.5 * PositionMultiplierY))
                .FillEllipse(Brushes.Black, Pos1, Pos2, (1 * PositionMultiplierX), (1 * PositionMultiplierX))

                ' Second right-bracket dot, for first index 1.
                Pos2 = (((SightPosition - (Gauging(1, 5, 1))) * PositionMultiplierY + Y1) - (0.5 * PositionMultiplierY))
                .FillEllipse(Brushes.Black, Pos1, Pos2, (1 * PositionMultiplierX), (1 * PositionMultiplierX))


                ' Left-bracket dots for first indexes 2 and 0, centred on XMinus3 the same way.
                Pos1 = XMinus3 - (0.5 * PositionMultiplierX) '-0.5 just to offset to be on the line
                Pos2 = (((SightPosition - (Gauging(2, 5, 1))) * PositionMultiplierY + Y1) - (0.5 * PositionMultiplierY))
                .FillEllipse(Brushes.Black, Pos1, Pos2, (1 * PositionMultiplierX), (1 * PositionMultiplierX))

                Pos2 = (((SightPosition - (Gauging(0, 5, 1))) * PositionMultiplierY + Y1) - (0.5 * PositionMultiplierY))
                .FillEllipse(Brushes.Black, Pos1, Pos2, (1 * PositionMultiplierX), (1 * PositionMultiplierX))

                ' For each i, the loop tests G × (i + 5) / 10, which runs from 0.5 to 1.2 times G.
                ' It draws a right-half tick for each value within 35–55. With G = 50 the values
                ' are 25, 30 … 60, so i = 2 to 6 are drawn. Convert.ToSingle throws if
                ' cmbGauging.Text is not a number.
                For i = 0 To 7
                    If (Convert.ToSingle(cmbGauging.Text) * (i + 5) / 10 >= 35) And (Convert.ToSingle(cmbGauging.Text) * (i + 5) / 10 <= 55) Then
                        Pos1 = ((SightPosition - (Gauging(3, i, 1))) * PositionMultiplierY + Y1)
                        .DrawLine(PrintPen, XCentre, Pos1, XEnd, Pos1)
                    End If
                Next
                ' The same factors scaled by 3/4 are kept to 20–35 and drawn on the left half.
                ' With G = 50 they run 18.75, 22.5, 26.25, 30, 33.75, 37.5…, so i = 1 to 4 are
                ' drawn.
                For i = 0 To 7
                    If (Convert.ToSingle(cmbGauging.Text) * (i + 5) / 10 * 3 / 4 >= 20) And (Convert.ToSingle(cmbGauging.Text) * (i + 5) / 10 * 3 / 4 <= 35) Then
                        Pos1 = ((SightPosition - (Gauging(2, i, 1))) * PositionMultiplierY + Y1)
                        .DrawLine(PrintPen, XMinus4, Pos1, XMinus2, Pos1)
                    End If
                Next
                ' Scaled by 2/4 and kept to 15–25 on the right half. With G = 50 they run 12.5 to
                ' 30 in steps of 2.5, so i = 1 to 5 are drawn; both ends are inclusive, so 15 and
                ' 25 count.
                For i = 0 To 7
                    If (Convert.ToSingle(cmbGauging.Text) * (i + 5) / 10 * 2 / 4 >= 15) And (Convert.ToSingle(cmbGauging.Text) * (i + 5) / 10 * 2 / 4 <= 25) Then
                        Pos1 = ((SightPosition - (Gauging(1, i, 1))) * PositionMultiplierY + Y1)
                        .DrawLine(PrintPen, XCentre, Pos1, XEnd, Pos1)
                    End If
                Next
                ' Scaled by 1/4 for the 20 cm face, kept to 10–15 m. With G = 50: 6.25 … 15, so
                ' i = 3 to 7 are drawn.
                For i = 0 To 7
                    If (Convert.ToSingle(cmbGauging.Text) * (i + 5) / 10 * 1 / 4 >= 10) And (Convert.ToSingle(cmbGauging.Text) * (i + 5) / 10 * 1 / 4 <= 15) Then
                        Pos1 = ((SightPosition - (Gauging(0, i, 1))) * PositionMultiplierY + Y1)
                        .DrawLine(PrintPen, XMinus4, Pos1, XMinus2, Pos1)
                    End If
                Next

                ' Each face's gauging distance is labelled beside its index-5 position and lifted
                ' by Y2. The labels are G, 3G/4, G/2 and G/4, rounded by Format "0"; G = 40 prints
                ' 40, 30, 20 and 10.
                Y4 = ((SightPosition - (Gauging(3, 5, 1))) * PositionMultiplierY + Y1 + Y2)
                .DrawString(Format(Convert.ToSingle(cmbGauging.Text), "0"), New Font("Arial", 5), Brushes.Black, XNumbers, Y4)

                Y4 = ((SightPosition - (Gauging(2, 5, 1))) * PositionMultiplierY + Y1 + Y2)
                .DrawString(Format((Convert.ToSingle(cmbGauging.Text) * 3 / 4), "0"), New Font("Arial", 5), Brushes.Black, XNumbers, Y4)
                Y4 = ((SightPosition - (Gauging(1, 5, 1))) * PositionMultiplierY + Y1 + Y2)
                .DrawString(Format((Convert.ToSingle(cmbGauging.Text) / 2), "0"), New Font("Arial", 5), Brushes.Black, XNumbers, Y4)
                Y4 = ((SightPosition - (Gauging(0, 5, 1))) * PositionMultiplierY + Y1 + Y2)
                .DrawString(Format((Convert.ToSingle(cmbGauging.Text) / 4), "0"), New Font("Arial", 5), Brushes.Black, XNumbers, Y4)

            End If
        End With

        ' Pen and formats are released whether or not anything was drawn. HasMorePages False makes
        ' this the only page.
        PrintPen.Dispose() : Format1.Dispose() : Format2.Dispose() : Format3.Dispose()
        e.HasMorePages = False
    End Sub

#End Region

#Region "PRINT GAUGING DIAGRAMS TO PRINTER"

    ''' <summary>
    ''' Draws the ring-target page as a grid of 20 mm targets. Rows sit at 40, 80, 120 and 160 mm
    ''' and hold 5, 4, 3 and 2 targets, one per distance labelled under them. Each target then gets
    ''' a red circle whose size depends on that distance and on G.
    ''' </summary>
    Private Sub Print_GaugingDiagramsToPrinter(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' NoClip is shared as above. Here Format1 centres the distance labels under each target,
        ' and Format3 left-aligns the headings and row names.
        Dim Format1 As New StringFormat(StringFormatFlags.NoClip)

        ' Center-align and send it to the printer
        Dim Format2 As New StringFormat(Format1)
        Dim Format3 As New StringFormat(Format1)

        Format1.Alignment = StringAlignment.Center
        Format2.Alignment = StringAlignment.Far
        Format3.Alignment = StringAlignment.Near

        ' The thin black pen outlines the rings; the red pen draws the dividers and coverage
        ' circles.
        Dim PrintPen As New Pen(Color.Black, 0.5)
        Dim PrintPen2 As New Pen(Color.Red, 1)


        With e.Graphics
            If cmbSightGap.Text <> "" Then
                Dim PositionMultiplierX As Single = 3.937008 '100mm = 393.7008 on page
                Dim PositionMultiplierY As Single = 3.937008

                ' Left edge of each column, 25 mm apart, starting at 30 mm.
                Dim XLeft1, XLeft2, XLeft3, XLeft4, XLeft5 As Single 'top left of box around ring 80cm ring box
                XLeft1 = 30 * PositionMultiplierX
                XLeft2 = 55 * PositionMultiplierX
                XLeft3 = 80 * PositionMultiplierX
                XLeft4 = 105 * PositionMultiplierX
                XLeft5 = 130 * PositionMultiplierX
                ' Rows are 40 mm apart, leaving room for a 20 mm target, its labels 2 mm below,
                ' and the next row's heading 8 mm above that row.
                Dim YTop80, YTop60, YTop40, YTop20 As Single 'top left of box around ring 80cm ring box
                YTop80 = 40 * PositionMultiplierY
                YTop60 = 80 * PositionMultiplierY
                YTop40 = 120 * PositionMultiplierY
                YTop20 = 160 * PositionMultiplierY

                ' Ring diameters are fractions of the 20 mm outer circle: 16, 12, 8, 4 and 2 mm.
                Dim X80, X60, X40, X20, X10, X90 As Single 'diameters of the rings
                X80 = 20 * PositionMultiplierX ' for outer circle of 'target'
                X60 = X80 * 0.8
                X40 = X80 * 0.6
                X20 = X80 * 0.4
                X10 = X80 * 0.2
                X90 = X80 * 0.1

                ' Each offset is (20 mm − ring diameter) / 2, for example (20 − 16) / 2 = 2 mm for
                ' X60. So every ring shares the outer circle's centre.
                Dim Offset60, Offset40, Offset20, Offset10, Offset90 As Single 'offsets of the inner rings from the outer circle
                Offset60 = X80 * 0.1
                Offset40 = X80 * 0.2
                Offset20 = X80 * 0.3
                Offset10 = X80 * 0.4
                Offset90 = X80 * 0.45

                ' The two centre discs are filled before the outlines so the black rings land on
                ' top of the gold. The same eight calls repeat for every target, changing only
                ' XLeft and YTop.
                .FillEllipse(Brushes.Gold, XLeft1 + Offset10, YTop80 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft1 + Offset90, YTop80 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft1, YTop80, X80, X80)
                .DrawEllipse(PrintPen, XLeft1 + Offset60, YTop80 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft1 + Offset40, YTop80 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft1 + Offset20, YTop80 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft1 + Offset10, YTop80 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft1 + Offset90, YTop80 + Offset90, X90, X90)

                .FillEllipse(Brushes.Gold, XLeft2 + Offset10, YTop80 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft2 + Offset90, YTop80 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft2, YTop80, X80, X80)
                .DrawEllipse(PrintPen, XLeft2 + Offset60, YTop80 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft2 + Offset40, YTop80 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft2 + Offset20, YTop80 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft2 + Offset10, YTop80 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft2 + Offset90, YTop80 + Offset90, X90, X90)

                .FillEllipse(Brushes.Gold, XLeft3 + Offset10, YTop80 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft3 + Offset90, YTop80 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft3, YTop80, X80, X80)
                .DrawEllipse(PrintPen, XLeft3 + Offset60, YTop80 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft3 + Offset40, YTop80 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft3 + Offset20, YTop80 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft3 + Offset10, YTop80 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft3 + Offset90, YTop80 + Offset90, X90, X90)

                .FillEllipse(Brushes.Gold, XLeft4 + Offset10, YTop80 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft4 + Offset90, YTop80 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft4, YTop80, X80, X80)
                .DrawEllipse(PrintPen, XLeft4 + Offset60, YTop80 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft4 + Offset40, YTop80 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft4 + Offset20, YTop80 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft4 + Offset10, YTop80 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft4 + Offset90, YTop80 + Offset90, X90, X90)

                .FillEllipse(Brushes.Gold, XLeft5 + Offset10, YTop80 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft5 + Offset90, YTop80 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft5, YTop80, X80, X80)
                .DrawEllipse(PrintPen, XLeft5 + Offset60, YTop80 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft5 + Offset40, YTop80 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft5 + Offset20, YTop80 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft5 + Offset10, YTop80 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft5 + Offset90, YTop80 + Offset90, X90, X90)

                '60cm ring
                .FillEllipse(Brushes.Gold, XLeft1 + Offset10, YTop60 + Offset10, X10, X10)
                ' The 60 cm row holds four targets, one per distance labelled under it.
                .FillEllipse(Brushes.Gold, XLeft1 + Offset90, YTop60 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft1, YTop60, X80, X80)
                .DrawEllipse(PrintPen, XLeft1 + Offset60, YTop60 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft1 + Offset40, YTop60 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft1 + Offset20, YTop60 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft1 + Offset10, YTop60 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft1 + Offset90, YTop60 + Offset90, X90, X90)

                .FillEllipse(Brushes.Gold, XLeft2 + Offset10, YTop60 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft2 + Offset90, YTop60 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft2, YTop60, X80, X80)
                .DrawEllipse(PrintPen, XLeft2 + Offset60, YTop60 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft2 + Offset40, YTop60 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft2 + Offset20, YTop60 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft2 + Offset10, YTop60 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft2 + Offset90, YTop60 + Offset90, X90, X90)

                .FillEllipse(Brushes.Gold, XLeft3 + Offset10, YTop60 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft3 + Offset90, YTop60 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft3, YTop60, X80, X80)
                .DrawEllipse(PrintPen, XLeft3 + Offset60, YTop60 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft3 + Offset40, YTop60 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft3 + Offset20, YTop60 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft3 + Offset10, YTop60 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft3 + Offset90, YTop60 + Offset90, X90, X90)

                .FillEllipse(Brushes.Gold, XLeft4 + Offset10, YTop60 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft4 + Offset90, YTop60 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft4, YTop60, X80, X80)
                .DrawEllipse(PrintPen, XLeft4 + Offset60, YTop60 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft4 + Offset40, YTop60 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft4 + Offset20, YTop60 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft4 + Offset10, YTop60 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft4 + Offset90, YTop60 + Offset90, X90, X90)

                '40cm ring
                .FillEllipse(Brushes.Gold, XLeft1 + Offset10, YTop40 + Offset10, X10, X10)
                ' The 40 cm row holds three targets.
                .FillEllipse(Brushes.Gold, XLeft1 + Offset90, YTop40 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft1, YTop40, X80, X80)
                .DrawEllipse(PrintPen, XLeft1 + Offset60, YTop40 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft1 + Offset40, YTop40 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft1 + Offset20, YTop40 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft1 + Offset10, YTop40 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft1 + Offset90, YTop40 + Offset90, X90, X90)

                .FillEllipse(Brushes.Gold, XLeft2 + Offset10, YTop40 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft2 + Offset90, YTop40 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft2, YTop40, X80, X80)
                .DrawEllipse(PrintPen, XLeft2 + Offset60, YTop40 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft2 + Offset40, YTop40 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft2 + Offset20, YTop40 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft2 + Offset10, YTop40 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft2 + Offset90, YTop40 + Offset90, X90, X90)

                .FillEllipse(Brushes.Gold, XLeft3 + Offset10, YTop40 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft3 + Offset90, YTop40 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft3, YTop40, X80, X80)
                .DrawEllipse(PrintPen, XLeft3 + Offset60, YTop40 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft3 + Offset40, YTop40 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft3 + Offset20, YTop40 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft3 + Offset10, YTop40 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft3 + Offset90, YTop40 + Offset90, X90, X90)

                '20cm ring
                .FillEllipse(Brushes.Gold, XLeft1 + Offset10, YTop20 + Offset10, X10, X10)
                ' The 20 cm row holds two targets.
                .FillEllipse(Brushes.Gold, XLeft1 + Offset90, YTop20 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft1, YTop20, X80, X80)
                .DrawEllipse(PrintPen, XLeft1 + Offset60, YTop20 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft1 + Offset40, YTop20 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft1 + Offset20, YTop20 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft1 + Offset10, YTop20 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft1 + Offset90, YTop20 + Offset90, X90, X90)

                .FillEllipse(Brushes.Gold, XLeft2 + Offset10, YTop20 + Offset10, X10, X10)
                .FillEllipse(Brushes.Gold, XLeft2 + Offset90, YTop20 + Offset90, X90, X90)
                .DrawEllipse(PrintPen, XLeft2, YTop20, X80, X80)
                .DrawEllipse(PrintPen, XLeft2 + Offset60, YTop20 + Offset60, X60, X60)
                .DrawEllipse(PrintPen, XLeft2 + Offset40, YTop20 + Offset40, X40, X40)
                .DrawEllipse(PrintPen, XLeft2 + Offset20, YTop20 + Offset20, X20, X20)
                .DrawEllipse(PrintPen, XLeft2 + Offset10, YTop20 + Offset10, X10, X10)
                .DrawEllipse(PrintPen, XLeft2 + Offset90, YTop20 + Offset90, X90, X90)

                'from the cm measurement it right aligns and sets where it starts for the measurements below
                Dim X100, X130, X135, X120, X140, X125 As Single 'to loacte left of text
                ' Row names start 15 mm left of the first column. The other values are column
                ' centres (XLeft + 10 mm), which the centred Format1 uses to put each distance
                ' under its target.
                X100 = XLeft1 - (15 * PositionMultiplierX)
                X135 = XLeft1 + (X80 / 2)
                X120 = XLeft2 + (X80 / 2)
                X140 = XLeft3 + (X80 / 2)
                X125 = XLeft4 + (X80 / 2)
                X130 = XLeft5 + (X80 / 2)
                Dim Y100, Y120 As Single 'to loacte top of text
                ' Distance labels start 2 mm below the bottom of each row's targets.
                Y100 = YTop80 + X80 + (2 * PositionMultiplierY)
                Y120 = YTop60 + X80 + (2 * PositionMultiplierY)
                Dim Y140, Y160 As Single 'to loacte top of text
                Y140 = YTop40 + X80 + (2 * PositionMultiplierY)
                Y160 = YTop20 + X80 + (2 * PositionMultiplierY)


                Dim sString As String
                sString = "Accurate Sights by Sam Rowe"
                ' Title line, left-aligned 15 mm above the first row.
                .DrawString(sString, New Font("Arial", 12), Brushes.Black, XLeft1, YTop80 - (15 * PositionMultiplierY), Format3)

                ' Each heading sits 8 mm above its row and is computed from G. A face is covered
                ' at G × scale, and one ring is G / 10 × scale. With G = 40: 80 cm at 40, ring
                ' 4.0; 60 cm at 30, ring 3.0. CStr prints the covered distance unrounded, while
                ' Format "0.0" rounds the ring.
                sString = "Full 80 cm face is covered at " + cmbGauging.Text + " M" + _
                    "   One ring is " + Format((CDbl(cmbGauging.Text) / 10), "0.0") + " M"
                .DrawString(sString, New Font("Arial", 12), Brushes.Black, XLeft1, YTop80 - (8 * PositionMultiplierY), Format3)
                ' In Visual Basic "/" always divides in floating point, so 3 / 4 is 0.75 here, not
                ' 0.
                sString = "Full 60 cm face is covered at " + CStr(CDbl(cmbGauging.Text) * 3 / 4) + " M" + _
                    "   One ring is " + Format((CDbl(cmbGauging.Text) / 10 * 3 / 4), "0.0") + " M"
                .DrawString(sString, New Font("Arial", 12), Brushes.Black, XLeft1, YTop60 - (8 * PositionMultiplierY), Format3)
                sString = "Full 40 cm face is covered at " + CStr(CDbl(cmbGauging.Text) * 2 / 4) + " M" + _
                    "   One ring is " + Format((CDbl(cmbGauging.Text) / 10 * 2 / 4), "0.0") + " M"
                .DrawString(sString, New Font("Arial", 12), Brushes.Black, XLeft1, YTop40 - (8 * PositionMultiplierY), Format3)
                sString = "Full 20 cm face is covered at " + CStr(CDbl(cmbGauging.Text) * 1 / 4) + " M" + _
                    "   One ring is " + Format((CDbl(cmbGauging.Text) / 10 * 1 / 4), "0.0") + " M"
                .DrawString(sString, New Font("Arial", 12), Brushes.Black, XLeft1, YTop20 - (8 * PositionMultiplierY), Format3)

                ' Row names begin at the vertical middle of each row (YTop + 10 mm).
                .DrawString("80 cm", New Font("Arial", 12), Brushes.Black, X100, YTop80 + (X80 / 2), Format3)
                .DrawString("60 cm", New Font("Arial", 12), Brushes.Black, X100, YTop60 + (X80 / 2), Format3)
                .DrawString("40 cm", New Font("Arial", 12), Brushes.Black, X100, YTop40 + (X80 / 2), Format3)
                .DrawString("20 cm", New Font("Arial", 12), Brushes.Black, X100, YTop20 + (X80 / 2), Format3)

                ' These distances are fixed text, independent of G. Each must match the distance
                ' used for the same column's red circle below, or label and circle disagree.
                .DrawString("35 M", New Font("Arial", 12), Brushes.Black, X135, Y100, Format1)
                .DrawString("40 M", New Font("Arial", 12), Brushes.Black, X120, Y100, Format1)
                .DrawString("45 M", New Font("Arial", 12), Brushes.Black, X140, Y100, Format1)
                .DrawString("50 M", New Font("Arial", 12), Brushes.Black, X125, Y100, Format1)
                .DrawString("55 M", New Font("Arial", 12), Brushes.Black, X130, Y100, Format1)

                .DrawString("20 M", New Font("Arial", 12), Brushes.Black, X135, Y120, Format1)
                .DrawString("25 M", New Font("Arial", 12), Brushes.Black, X120, Y120, Format1)
                .DrawString("30 M", New Font("Arial", 12), Brushes.Black, X140, Y120, Format1)
                .DrawString("35 M", New Font("Arial", 12), Brushes.Black, X125, Y120, Format1)

                .DrawString("15 M", New Font("Arial", 12), Brushes.Black, X135, Y140, Format1)
                .DrawString("20 M", New Font("Arial", 12), Brushes.Black, X120, Y140, Format1)
                .DrawString("25 M", New Font("Arial", 12), Brushes.Black, X140, Y140, Format1)

                .DrawString("10 M", New Font("Arial", 12), Brushes.Black, X135, Y160, Format1)
                .DrawString("15 M", New Font("Arial", 12), Brushes.Black, X120, Y160, Format1)

                'Draws dividing line between the gradations (10 to 60)
                .DrawLine(PrintPen2, XLeft1, YTop80, XLeft1, YTop80 + X80)
                .DrawLine(PrintPen2, XLeft2, YTop80, XLeft2, YTop80 + X80)
                .DrawLine(PrintPen2, XLeft3, YTop80, XLeft3, YTop80 + X80)
                .DrawLine(PrintPen2, XLeft4, YTop80, XLeft4, YTop80 + X80)
                .DrawLine(PrintPen2, XLeft5, YTop80, XLeft5, YTop80 + X80)

                .DrawLine(PrintPen2, XLeft1, YTop60, XLeft1, YTop60 + X80)
                .DrawLine(PrintPen2, XLeft2, YTop60, XLeft2, YTop60 + X80)
                .DrawLine(PrintPen2, XLeft3, YTop60, XLeft3, YTop60 + X80)
                .DrawLine(PrintPen2, XLeft4, YTop60, XLeft4, YTop60 + X80)

                .DrawLine(PrintPen2, XLeft1, YTop40, XLeft1, YTop40 + X80)
                .DrawLine(PrintPen2, XLeft2, YTop40, XLeft2, YTop40 + X80)
                .DrawLine(PrintPen2, XLeft3, YTop40, XLeft3, YTop40 + X80)

                .DrawLine(PrintPen2, XLeft1, YTop20, XLeft1, YTop20 + X80)
                .DrawLine(PrintPen2, XLeft2, YTop20, XLeft2, YTop20 + X80)


                'PRINT 10 METRE ANGLES LINES
                'PRINT RED LINES FOR FULL COVERAGE AREA
                Dim X0 As Single 'diameter of the coverage circle
                ' Y1Half is the radius of the 1 mm red centre dot.
                Dim Y1Half, Y1Diameter As Single 'size of the centre spot
                Y1Half = 0.5 * PositionMultiplierX
                Y1Diameter = Y1Half * 2

                'Black spot to indicate centre of ring
                X0 = X80 * 35 / Convert.ToSingle(cmbGauging.Text)
                ' The circle's diameter X0 is 20 mm × d / G for the 80 cm row. Its left edge sits
                ' at XLeft and it is centred vertically on the target, so it grows rightward; the
                ' dot at XLeft + X0 / 2 marks its centre. At d = G it matches the target exactly;
                ' G = 50 and d = 35 give 14 mm.
                .DrawEllipse(PrintPen2, XLeft1, YTop80 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft1 - Y1Half + (X0 / 2), YTop80 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 40 / Convert.ToSingle(cmbGauging.Text)
                .DrawEllipse(PrintPen2, XLeft2, YTop80 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft2 - Y1Half + (X0 / 2), YTop80 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 45 / Convert.ToSingle(cmbGauging.Text)
                .DrawEllipse(PrintPen2, XLeft3, YTop80 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft3 - Y1Half + (X0 / 2), YTop80 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 50 / Convert.ToSingle(cmbGauging.Text)
                .DrawEllipse(PrintPen2, XLeft4, YTop80 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft4 - Y1Half + (X0 / 2), YTop80 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 55 / Convert.ToSingle(cmbGauging.Text)
                .DrawEllipse(PrintPen2, XLeft5, YTop80 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft5 - Y1Half + (X0 / 2), YTop80 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 20 / Convert.ToSingle(cmbGauging.Text) / (3 / 4)
                ' Smaller faces divide by their scale as well: X0 = 20 × d / (G × 3/4). With G =
                ' 40 and d = 20 this is 20 × 20 / 30 ≈ 13.3 mm; d = 30 equals 3G/4 and fills the
                ' target.
                .DrawEllipse(PrintPen2, XLeft1, YTop60 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft1 - Y1Half + (X0 / 2), YTop60 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 25 / Convert.ToSingle(cmbGauging.Text) / (3 / 4)
                .DrawEllipse(PrintPen2, XLeft2, YTop60 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft2 - Y1Half + (X0 / 2), YTop60 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 30 / Convert.ToSingle(cmbGauging.Text) / (3 / 4)
                .DrawEllipse(PrintPen2, XLeft3, YTop60 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft3 - Y1Half + (X0 / 2), YTop60 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 35 / Convert.ToSingle(cmbGauging.Text) / (3 / 4)
                .DrawEllipse(PrintPen2, XLeft4, YTop60 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft4 - Y1Half + (X0 / 2), YTop60 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 15 / Convert.ToSingle(cmbGauging.Text) / (1 / 2)
                ' Scale 1/2: with G = 40, d = 20 fills the 20 mm target, and d = 25 gives 25 mm,
                ' reaching 5 mm past the target's right edge.
                .DrawEllipse(PrintPen2, XLeft1, YTop40 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft1 - Y1Half + (X0 / 2), YTop40 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 20 / Convert.ToSingle(cmbGauging.Text) / (1 / 2)
                .DrawEllipse(PrintPen2, XLeft2, YTop40 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft2 - Y1Half + (X0 / 2), YTop40 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 25 / Convert.ToSingle(cmbGauging.Text) / (1 / 2)
                .DrawEllipse(PrintPen2, XLeft3, YTop40 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft3 - Y1Half + (X0 / 2), YTop40 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 10 / Convert.ToSingle(cmbGauging.Text) / (1 / 4)
                ' Scale 1/4: with G = 40, d = 10 fills the target and d = 15 gives a 30 mm circle,
                ' wider than the target.
                .DrawEllipse(PrintPen2, XLeft1, YTop20 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft1 - Y1Half + (X0 / 2), YTop20 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)

                X0 = X80 * 15 / Convert.ToSingle(cmbGauging.Text) / (1 / 4)
                .DrawEllipse(PrintPen2, XLeft2, YTop20 + (X80 / 2) - (X0 / 2), X0, X0)
                .FillEllipse(Brushes.Red, XLeft2 - Y1Half + (X0 / 2), YTop20 + (X80 / 2) - Y1Half, Y1Diameter, Y1Diameter)
            End If
        End With


        ' Both pens and all formats are released after drawing, and the page is the last one.
        PrintPen.Dispose() : PrintPen2.Dispose() : Format1.Dispose() : Format2.Dispose() : Format3.Dispose()
        e.HasMorePages = False

    End Sub

#End Region

End Class
