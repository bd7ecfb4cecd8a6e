' Switches the form between metre and yard units and draws two previews: a sight tape with
' distance ticks, an arrow and the sight ring, and a gauging view of target rings seen through the
' sight. The unit menu handlers set DistMult and the unit labels, refresh the settings text and
' invalidate the tape. Its Paint handler then reads the SettingmmM or SettingmmY table, chosen by
' which menu item is checked. Both paint handlers turn millimetres into pixels from the form's DPI
' and parse their numbers from the combo and text boxes on every paint. PreparePrintDocument
' builds a print job whose single page handler is chosen by mode flags.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks only the metre item so the two menu items act as a pair, sets DistMult to 1 and
    ''' relabels the ten setting and eight slope unit labels with "m". The paint handler reads
    ''' MetresToolStripMenuItem.Checked, so this check state alone selects the metre tables at the
    ''' next redraw.
    ''' </summary>
    Private Sub MetresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetresToolStripMenuItem.Click
        MetresToolStripMenuItem.Checked = True
        YardsToolStripMenuItem.Checked = False
        DistMult = 1.0F

        lblSetting10Unit.Text = "m"
        lblSetting20Unit.Text = "m"
        lblSetting30Unit.Text = "m"
        lblSetting40Unit.Text = "m"
        lblSetting50Unit.Text = "m"
        lblSetting60Unit.Text = "m"
        lblSetting70Unit.Text = "m"
        lblSetting80Unit.Text = "m"
        lblSetting90Unit.Text = "m"
        lblSetting100Unit.Text = "m"

        lblSlope10Unit.Text = "m"
        lblSlope20Unit.Text = "m"
        lblSlope30Unit.Text = "m"
        lblSlope40Unit.Text = "m"
        lblSlope50Unit.Text = "m"
        lblSlope60Unit.Text = "m"
        lblSlope70Unit.Text = "m"
        lblSlope80Unit.Text = "m"

        cbxShortSettings.Text = "Show 2-9 m settings"

        ' The settings and mm-per-division displays refresh only once both short and long settings
        ' are chosen. The colon puts Displaymmperdivision inside the same single-line If, so it is
        ' skipped too when either box is empty.
        If cmbShortSetting.Text <> "" And cmbLongSetting.Text <> "" Then DisplaySettings() : Displaymmperdivision()
        ' Invalidate queues a repaint, so pbxSightTape_Paint redraws the tape with the unit just
        ' chosen.
        pbxSightTape.Invalidate()

    End Sub

    ''' <summary>
    ''' Yard counterpart of the metre handler: DistMult becomes YardsToMetres and every unit label
    ''' shows "y". The other steps match, so either unit leaves the form in the same state.
    ''' </summary>
    Private Sub YardsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YardsToolStripMenuItem.Click
        MetresToolStripMenuItem.Checked = False
        YardsToolStripMenuItem.Checked = True
        DistMult = YardsToMetres

        lblSetting10Unit.Text = "y"
        lblSetting20Unit.Text = "y"
        lblSetting30Unit.Text = "y"
        lblSetting40Unit.Text = "y"
        lblSetting50Unit.Text = "y"
        lblSetting60Unit.Text = "y"
        lblSetting70Unit.Text = "y"
        lblSetting80Unit.Text = "y"
        lblSetting90Unit.Text = "y"
        lblSetting100Unit.Text = "y"

        lblSlope10Unit.Text = "y"
        lblSlope20Unit.Text = "y"
        lblSlope30Unit.Text = "y"
        lblSlope40Unit.Text = "y"
        lblSlope50Unit.Text = "y"
        lblSlope60Unit.Text = "y"
        lblSlope70Unit.Text = "y"
        lblSlope80Unit.Text = "y"

        cbxShortSettings.Text = "Show 2-9 y settings"

        If cmbShortSetting.Text <> "" And cmbLongSetting.Text <> "" Then DisplaySettings() : Displaymmperdivision()
        pbxSightTape.Invalidate()

    End Sub

    ''' <summary>
    ''' Every vertical position uses the same formula: (SightTurnOver - table value) in mm, times
    ''' pixels per mm, plus the header height. The turnover distance therefore sits on the top line,
    ''' and a larger table value is drawn higher up.
    ''' </summary>
    Private Sub pbxSightTape_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pbxSightTape.Paint

        Dim StringFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim StringFormat2 As New StringFormat(StringFormat1)
        Dim StringFormat3 As New StringFormat(StringFormat1)
        StringFormat1.Alignment = StringAlignment.Center
        StringFormat2.Alignment = StringAlignment.Far
        StringFormat3.Alignment = StringAlignment.Near

        Dim RedPen As New Pen(Color.Red, 1)
        Dim BlackPen As New Pen(Color.Black, 1)

        Dim g As Graphics
        g = e.Graphics

        ' Nothing is drawn until a sight gap has been chosen, and the header lines are refreshed
        ' only after this check.
        If cmbSightGap.Text = "" Then Exit Sub
        ' SetSightTapeInfoLines fills strSightTapeLine, which the header loops below draw, so it
        ' must run before them.
        SetSightTapeInfoLines()

        Dim MidTickx As Single
        Dim Titley As Single
        Dim LongTickx As Single
        Dim ShortTickx As Single
        Dim Labelx As Single
        Dim xGauging As Single
        Dim SightDiamx As Single
        Dim ArrowDiamx As Single
        Dim ArrowLeftx1 As Single
        Dim ArrowMidx2 As Single
        Dim ArrowRightx3 As Single
        Dim SlopeLinex As Single
        Dim Clearancey As Single

        Dim ySettings As Single
        Dim VaneTipy As Single
        Dim VaneLength As Single
        Dim VaneAngle As Single
        Dim ArrowCentrey As Single

        Dim GraphX As Graphics
        Dim PixelsPermmX As Single
        Dim PixelsPermmY As Single

        GraphX = CreateGraphics()
        ' At 96 DPI this gives 96 / 25.4 ≈ 3.78 pixels per mm, the scale used for every mm offset
        ' below.
        PixelsPermmX = GraphX.DpiX / 25.4    'DpiX is dots per inch; an inch is 25.4 mm
        PixelsPermmY = GraphX.DpiY / 25.4
        GraphX.Dispose()

        Dim SightTurnOver As Single
        ' Convert.ToInt16 throws on an empty or non-numeric entry, and the value must be a valid
        ' SettingmmM index. Yard marks are measured from the yard setting there, so that mark lands
        ' on the top tick as the metre one does.
        SightTurnOver = If(MetresToolStripMenuItem.Checked, SettingmmM, SettingmmY)(Convert.ToInt16(txtSightTurnOver.Text))

        Dim TopLevelDistancey As Single
        TopLevelDistancey = 10 * PixelsPermmY

        Dim MiddleWordOffset As Single
        MiddleWordOffset = -2 * PixelsPermmY

        Titley = 5 * PixelsPermmY

        Dim TextLinesHeight As Single
        TextLinesHeight = SightTapeTextLines * 2 * PixelsPermmY

        Dim SpaceBetweenLines As Single
        SpaceBetweenLines = 2 * PixelsPermmY

        Dim FirstLineOffset As Single
        ' The first header line starts 3.5 mm below the title.
        FirstLineOffset = 3.5 * PixelsPermmY

        ' The tape's top line sits below the title and header lines plus a 3 mm gap. With 4 header
        ' lines this is 8 + 5 + 3 = 16 mm, about 60.5 px at 96 DPI. This value replaces the 10 mm
        ' set earlier.
        TopLevelDistancey = TextLinesHeight + Titley + 3 * PixelsPermmY

        Dim px As Single
        px = pbxSightTape.Width / 2

        ' The layout mirrors on the chosen label side. xGauging moves 4 mm from the centre toward
        ' the opposite side, and the ticks, labels and slope marks are placed at mm offsets from
        ' it. For "Right", ticks extend to the right: long 5 mm, mid 3 mm, short 1 mm. Any other
        ' text leaves all these x positions at zero.
        If cmbLabelSide.Text = "Right" Then
            xGauging = px - 4 * PixelsPermmX     'so tape is centred with gauger card
            LongTickx = xGauging + 5 * PixelsPermmX
            MidTickx = xGauging + 3 * PixelsPermmX
            ShortTickx = xGauging + 1 * PixelsPermmX
            Labelx = xGauging + 6 * PixelsPermmX
            ArrowLeftx1 = xGauging + 2 * PixelsPermmX
            ArrowMidx2 = xGauging + 4 * PixelsPermmX
            ArrowRightx3 = xGauging + 6 * PixelsPermmX
            SlopeLinex = xGauging + 5 * PixelsPermmX
        ElseIf cmbLabelSide.Text = "Left" Then
            xGauging = px + 4 * PixelsPermmX     'so tape is centred with gauger card
            LongTickx = xGauging - 5 * PixelsPermmX
            MidTickx = xGauging - 3 * PixelsPermmX
            ShortTickx = xGauging - 1 * PixelsPermmX
            Labelx = xGauging - 12 * PixelsPermmX
            ArrowLeftx1 = xGauging - 3 * PixelsPermmX
            ArrowMidx2 = xGauging - 4 * PixelsPermmX
            ArrowRightx3 = xGauging - 6 * PixelsPermmX
            SlopeLinex = xGauging - 5 * PixelsPermmX
        End If

        If MetresToolStripMenuItem.Checked = True Then   'metres

            ' Title and header lines are centred on px. Each 5 pt header line is 2 mm below the
            ' previous one, and the first is 3.5 mm below the title.
            g.DrawString("Metres", New Font("Arial", 10), Brushes.Black, px, Titley + MiddleWordOffset, StringFormat1)
            For n As Integer = 0 To SightTapeTextLines - 1
                g.DrawString(strSightTapeLine(n), New Font("Arial", 5), Brushes.Black, px, Titley + MiddleWordOffset + FirstLineOffset + n * SpaceBetweenLines, StringFormat1)
            Next

            'top line marking zero reading
            g.DrawLine(RedPen, xGauging, TopLevelDistancey, xGauging, (SightTurnOver - SettingmmM(100)) * PixelsPermmY + TopLevelDistancey)
            ' The vertical line runs from the turnover level down to the 100 mark, so its length
            ' is the table difference between turnover and 100, in mm.
            g.DrawLine(RedPen, xGauging, TopLevelDistancey, LongTickx, TopLevelDistancey)

            'long marks from 0 to 100 m
            Dim n10min As Integer
            For n10min = 10 To 100 Step 10
                ySettings = (SightTurnOver - SettingmmM(n10min)) * PixelsPermmY + TopLevelDistancey
                g.DrawLine(RedPen, xGauging, ySettings, LongTickx, ySettings)
            Next

            'short marks between 0 to 100 m 
            Dim n5min As Integer
            ' Mid-length ticks at 15, 25 … 95 sit between the labelled tens.
            For n5min = 15 To 95 Step 10
                ySettings = (SightTurnOver - SettingmmM(n5min)) * PixelsPermmY + TopLevelDistancey
                g.DrawLine(RedPen, xGauging, ySettings, MidTickx, ySettings)
            Next

            'near the end do 1m and 1y markers
            Dim n1me As Integer
            ' One-unit ticks start at the turnover index itself and run to 99, so a turnover of
            ' 100 or more draws none. The text box is parsed again here, with the same need for a
            ' number.
            For n1me = Convert.ToInt16(txtSightTurnOver.Text) To 99
                ySettings = (SightTurnOver - SettingmmM(n1me)) * PixelsPermmY + TopLevelDistancey
                g.DrawLine(RedPen, xGauging, ySettings, ShortTickx, ySettings)
            Next

            'labels every 10 m
            Dim n10me As Integer
            For n10me = 10 To 100 Step 10
                ' MiddleWordOffset lifts the top of each label 2 mm above its tick, so the text
                ' straddles the tick instead of hanging below it.
                ySettings = (SightTurnOver - SettingmmM(n10me)) * PixelsPermmY + TopLevelDistancey + MiddleWordOffset
                g.DrawString(CStr(n10me), New Font("Arial", 10), Brushes.Black, Labelx, ySettings)
            Next

            'short settings marks 2 to 9 m
            If cbxShortSettings.Checked = True Then
                Dim n1me2 As Integer
                ' The small 2-9 labels go at ArrowLeftx1, nearer the tape line than the tens
                ' labels, and have no ticks of their own.
                For n1me2 = 2 To 9
                    ySettings = (SightTurnOver - SettingmmM(n1me2)) * PixelsPermmY + TopLevelDistancey + MiddleWordOffset
                    g.DrawString(CStr(n1me2), New Font("Arial", 6), Brushes.Black, ArrowLeftx1, ySettings)
                Next
            End If

        Else 'yds

            ' The yard branch repeats the metre branch step for step but reads SettingmmY, so a
            ' layout change must be made in both branches.
            g.DrawString("Yards", New Font("Arial", 10), Brushes.Black, px, Titley + MiddleWordOffset, StringFormat1)
            For n As Integer = 0 To SightTapeTextLines - 1
                g.DrawString(strSightTapeLine(n), New Font("Arial", 5), Brushes.Black, px, Titley + MiddleWordOffset + FirstLineOffset + n * SpaceBetweenLines, StringFormat1)
            Next

            'top line marking zero reading
            g.DrawLine(RedPen, xGauging, TopLevelDistancey, xGauging, (SightTurnOver - SettingmmY(100)) * PixelsPermmY + TopLevelDistancey)
            g.DrawLine(RedPen, xGauging, TopLevelDistancey, LongTickx, TopLevelDistancey)

            'long marks from 0 to 100 y
            Dim n10min As Integer
            For n10min = 10 To 100 Step 10
                ySettings = (SightTurnOver - SettingmmY(n10min)) * PixelsPermmY + TopLevelDistancey
                g.DrawLine(RedPen, xGauging, ySettings, LongTickx, ySettings)
            Next

            'short marks between 0 to 100 y 
            Dim n5min As Integer
            For n5min = 15 To 95 Step 10
                ySettings = (SightTurnOver - SettingmmY(n5min)) * PixelsPermmY + TopLevelDistancey
                g.DrawLine(RedPen, xGauging, ySettings, MidTickx, ySettings)
            Next

            'near the end do 1m and 1y markers
            Dim n1me As Integer
            For n1me = Convert.ToInt16(txtSightTurnOver.Text) To 99
                ySettings = (SightTurnOver - SettingmmY(n1me)) * PixelsPermmY + TopLevelDistancey
                g.DrawLine(RedPen, xGauging, ySettings, ShortTickx, ySettings)
            Next

            'labels every 10 y
            Dim n10me As Integer
            For n10me = 10 To 100 Step 10
                ySettings = (SightTurnOver - SettingmmY(n10me)) * PixelsPermmY + TopLevelDistancey + MiddleWordOffset
                g.DrawString(CStr(n10me), New Font("Arial", 10), Brushes.Black, Labelx, ySettings)
            Next

            'short settings marks 2 to 9 y
            If cbxShortSettings.Checked = True Then
                Dim n1me2 As Integer
                For n1me2 = 2 To 9
                    ySettings = (SightTurnOver - SettingmmY(n1me2)) * PixelsPermmY + TopLevelDistancey + MiddleWordOffset
                    g.DrawString(CStr(n1me2), New Font("Arial", 6), Brushes.Black, ArrowLeftx1, ySettings)
                Next
            End If

        End If

        ' Convert.ToSingle throws on an empty or non-numeric arrow diameter. The value is scaled
        ' with the horizontal DPI.
        ArrowDiamx = Convert.ToSingle(cmbArrowDiametermm.Text) * PixelsPermmX
        VaneLength = 10 * PixelsPermmY

        ' Compound puts the first vane at 0°, straight up; any other bow type turns the set 30°
        ' clockwise.
        If CompoundToolStripMenuItem.Checked = True Then VaneAngle = 0 Else VaneAngle = 30

        ' The arrow centre sits SightTurnOver mm below the top line, which is where a table value
        ' of zero would land in the tick formula.
        ArrowCentrey = SightTurnOver * PixelsPermmY + TopLevelDistancey

        ' The arrow is a circle of its own diameter centred on px, not on xGauging, with a
        ' vertical line through its middle.
        g.DrawEllipse(RedPen, px - ArrowDiamx / 2, ArrowCentrey - ArrowDiamx / 2, ArrowDiamx, ArrowDiamx)
        g.DrawLine(RedPen, px, ArrowCentrey - ArrowDiamx / 2, px, ArrowCentrey + ArrowDiamx / 2)

        'now do three lines for arrow
        'left side first
        Dim Xcoordinate As Single
        Dim Ycoordinate As Single
        Dim Xcoordinateoffset As Single
        Dim Ycoordinateoffset As Single

        ' Vane angles run clockwise from straight up: sin moves x right, and subtracting cos moves
        ' up because screen y grows downward. Each vane runs from the shaft's edge outward by
        ' VaneLength (10 mm). For a 7 mm arrow at 0°, the vane spans 3.5 to 13.5 mm above the
        ' centre.
        Xcoordinate = px + Math.Sin(VaneAngle * Pi / 180) * ArrowDiamx / 2
        Ycoordinate = ArrowCentrey - Math.Cos(VaneAngle * Pi / 180) * ArrowDiamx / 2
        Xcoordinateoffset = px + Math.Sin(VaneAngle * Pi / 180) * (ArrowDiamx / 2 + VaneLength)
        Ycoordinateoffset = ArrowCentrey - Math.Cos(VaneAngle * Pi / 180) * (ArrowDiamx / 2 + VaneLength)
        g.DrawLine(RedPen, Xcoordinate, Ycoordinate, Xcoordinateoffset, Ycoordinateoffset)

        'next do the right side
        Xcoordinate = px + Math.Sin((VaneAngle + 120) * Pi / 180) * ArrowDiamx / 2
        Ycoordinate = ArrowCentrey - Math.Cos((VaneAngle + 120) * Pi / 180) * ArrowDiamx / 2
        Xcoordinateoffset = px + Math.Sin((VaneAngle + 120) * Pi / 180) * (ArrowDiamx / 2 + VaneLength)
        Ycoordinateoffset = ArrowCentrey - Math.Cos((VaneAngle + 120) * Pi / 180) * (ArrowDiamx / 2 + VaneLength)
        g.DrawLine(RedPen, Xcoordinate, Ycoordinate, Xcoordinateoffset, Ycoordinateoffset)

        'top third last
        Xcoordinate = px + Math.Sin((VaneAngle + 240) * Pi / 180) * ArrowDiamx / 2
        Ycoordinate = ArrowCentrey - Math.Cos((VaneAngle + 240) * Pi / 180) * ArrowDiamx / 2
        Xcoordinateoffset = px + Math.Sin((VaneAngle + 240) * Pi / 180) * (ArrowDiamx / 2 + VaneLength)
        Ycoordinateoffset = ArrowCentrey - Math.Cos((VaneAngle + 240) * Pi / 180) * (ArrowDiamx / 2 + VaneLength)
        g.DrawLine(RedPen, Xcoordinate, Ycoordinate, Xcoordinateoffset, Ycoordinateoffset)

        'sight diameter
        Clearancey = 10 * PixelsPermmX
        ' The sight diameter must be numeric. The same value sizes the ring in the gauging view.
        SightDiamx = Convert.ToSingle(cmbSightDiam.Text) * PixelsPermmX
        ' Same point as the outer end of the first vane line. The sight ring is drawn with its
        ' bottom 10 mm above it, and the centre dot is a 2 mm disc at the ring's centre.
        VaneTipy = ArrowCentrey - Math.Cos(VaneAngle * Pi / 180) * (ArrowDiamx / 2 + VaneLength)
        g.DrawEllipse(RedPen, px - SightDiamx / 2, VaneTipy - SightDiamx - Clearancey, SightDiamx, SightDiamx)

        'centre dot
        g.FillEllipse(Brushes.Red, px - 1 * PixelsPermmX, VaneTipy - SightDiamx / 2 - Clearancey - 1 * PixelsPermmX, 2 * PixelsPermmX, 2 * PixelsPermmX)

        'writing on side
        g.DrawString("Arrow", New Font("Arial", 10), Brushes.Black, px + 4 * PixelsPermmX, SightTurnOver * PixelsPermmY + TopLevelDistancey + MiddleWordOffset)
        g.DrawString("10 mm clearance", New Font("Arial", 10), Brushes.Black, px, SightTurnOver * PixelsPermmY + TopLevelDistancey - 18 * PixelsPermmY + MiddleWordOffset, StringFormat1)

        Dim SlopeAngle As Integer
        Dim yAngle As Integer

        ' For each column 1-6 (SlopeAngle 10-60), yAngle -30, -20 and -10 map through /10 + 4 to
        ' rows 1, 2 and 3. For example, 40 and -20 read SettingSlopemmM(2, 4). After the inner
        ' loop, Ycoordinate still holds the row 3 tick, so the vertical line joins row 3 to row 1.
        ' Reordering the inner loop would change which ticks the bracket joins.
        If cbxSlopesettings.Checked = True Then
            'slope settings

            If MetresToolStripMenuItem.Checked = True Then
                'do metres
                For SlopeAngle = 10 To 60 Step 10
                    For yAngle = -30 To -10 Step 10
                        Ycoordinate = (SightTurnOver - SettingSlopemmM(yAngle / 10 + 4, SlopeAngle / 10)) * PixelsPermmY + TopLevelDistancey
                        g.DrawLine(BlackPen, ArrowMidx2, Ycoordinate, ArrowRightx3, Ycoordinate)
                    Next
                    Ycoordinateoffset = (SightTurnOver - SettingSlopemmM(1, SlopeAngle / 10)) * PixelsPermmY + TopLevelDistancey
                    g.DrawLine(BlackPen, SlopeLinex, Ycoordinate, SlopeLinex, Ycoordinateoffset)
                Next
            Else
                'do yards
                For SlopeAngle = 10 To 60 Step 10
                    For yAngle = -30 To -10 Step 10
                        Ycoordinate = (SightTurnOver - SettingSlopemmY(yAngle / 10 + 4, SlopeAngle / 10)) * PixelsPermmY + TopLevelDistancey
                        g.DrawLine(BlackPen, ArrowMidx2, Ycoordinate, ArrowRightx3, Ycoordinate)
                    Next
                    Ycoordinateoffset = (SightTurnOver - SettingSlopemmY(1, SlopeAngle / 10)) * PixelsPermmY + TopLevelDistancey
                    g.DrawLine(BlackPen, SlopeLinex, Ycoordinate, SlopeLinex, Ycoordinateoffset)
                Next
            End If
        End If

        ' The pens are created per paint and released here at the end of drawing.
        RedPen.Dispose()
        BlackPen.Dispose()

    End Sub

    ''' <summary>
    ''' Draws five concentric target rings scaled to the sight. It then paints everything outside
    ''' the sight circle white, outlines the sight in red and marks its centre.
    ''' </summary>
    Private Sub pbxGauging_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pbxGauging.Paint

        Dim StringFormat1 As New StringFormat(StringFormatFlags.NoClip)
        Dim StringFormat2 As New StringFormat(StringFormat1)
        Dim StringFormat3 As New StringFormat(StringFormat1)
        StringFormat1.Alignment = StringAlignment.Center
        StringFormat2.Alignment = StringAlignment.Far
        StringFormat3.Alignment = StringAlignment.Near

        Dim RedPen As New Pen(Color.Red, 1)
        Dim BlackPen As New Pen(Color.Black, 1)

        Dim g As Graphics
        g = e.Graphics

        Dim GraphX As Graphics
        Dim PixelsPermmX As Single
        Dim PixelsPermmY As Single

        GraphX = CreateGraphics()
        PixelsPermmX = GraphX.DpiX / 25.4    'DpiX is dots per inch; an inch is 25.4 mm
        PixelsPermmY = GraphX.DpiY / 25.4
        GraphX.Dispose()

        Dim SightDiam As Single
        ' Each Convert.ToSingle here throws on an empty or non-numeric entry, so all four combos
        ' need numbers before this view can paint.
        SightDiam = Convert.ToSingle(cmbSightDiam.Text) * PixelsPermmX

        Dim GaugingDistance As Single
        GaugingDistance = Convert.ToSingle(cmbGauging.Text)

        Dim FaceSize As Single
        FaceSize = Convert.ToSingle(cmbFaceSize.Text)

        Dim RingsVisible As Single
        RingsVisible = Convert.ToSingle(cmbRingsvisible.Text)

        'do outer ring first
        Dim x As Single
        Dim y As Single

        Dim py As Single
        py = pbxGauging.Height / 2

        Dim GaugeFactorRing As Single

        GaugeFactorRing = 1
        ' The full face diameter in pixels is SightDiam × 10 / RingsVisible; a 20 px sight with 4
        ' rings visible gives a 50 px face. Each ring is the factor times that diameter. x and y
        ' are set so every ring shares a centre: half the face width across and py down. With 10
        ' rings visible, the face equals the sight circle and shares its centre.
        x = SightDiam * 10 / RingsVisible * (0.5 - GaugeFactorRing / 2)
        y = py - GaugeFactorRing * (SightDiam * 10 / RingsVisible) / 2
        g.DrawEllipse(BlackPen, x, y, SightDiam * 10 / RingsVisible, SightDiam * 10 / RingsVisible)

        GaugeFactorRing = 0.8
        x = SightDiam * 10 / RingsVisible * (0.5 - GaugeFactorRing / 2)
        y = py - GaugeFactorRing * (SightDiam * 10 / RingsVisible) / 2
        g.DrawEllipse(BlackPen, x, y, GaugeFactorRing * SightDiam * 10 / RingsVisible, GaugeFactorRing * SightDiam * 10 / RingsVisible)

        GaugeFactorRing = 0.6
        x = SightDiam * 10 / RingsVisible * (0.5 - GaugeFactorRing / 2)
        y = py - GaugeFactorRing * (SightDiam * 10 / RingsVisible) / 2
        g.DrawEllipse(BlackPen, x, y, GaugeFactorRing * SightDiam * 10 / RingsVisible, GaugeFactorRing * SightDiam * 10 / RingsVisible)

        GaugeFactorRing = 0.4
        x = SightDiam * 10 / RingsVisible * (0.5 - GaugeFactorRing / 2)
        y = py - GaugeFactorRing * (SightDiam * 10 / RingsVisible) / 2
        g.DrawEllipse(BlackPen, x, y, GaugeFactorRing * SightDiam * 10 / RingsVisible, GaugeFactorRing * SightDiam * 10 / RingsVisible)

        GaugeFactorRing = 0.2
        x = SightDiam * 10 / RingsVisible * (0.5 - GaugeFactorRing / 2)
        y = py - GaugeFactorRing * (SightDiam * 10 / RingsVisible) / 2
        ' The smallest ring is filled gold first and then outlined, so its black edge shows over
        ' the fill.
        g.FillEllipse(Brushes.Gold, x, y, GaugeFactorRing * SightDiam * 10 / RingsVisible, GaugeFactorRing * SightDiam * 10 / RingsVisible)

        GaugeFactorRing = 0.2
        x = SightDiam * 10 / RingsVisible * (0.5 - GaugeFactorRing / 2)
        y = py - GaugeFactorRing * (SightDiam * 10 / RingsVisible) / 2
        g.DrawEllipse(BlackPen, x, y, GaugeFactorRing * SightDiam * 10 / RingsVisible, GaugeFactorRing * SightDiam * 10 / RingsVisible)

        'do red ring next
        y = py - SightDiam / 2
        x = 0

        Dim gfxPath As System.Drawing.Drawing2D.GraphicsPath
        Dim gfxRegion As Region

        ' The white mask is the whole picture box minus the sight circle, so only ring parts
        ' inside the sight stay visible. It must be painted after the rings. The path and region
        ' are disposed once filled.
        Dim clip As Rectangle = New Rectangle(0, 0, pbxGauging.Width, pbxGauging.Height)

        gfxRegion = New Region(clip)
        gfxPath = New System.Drawing.Drawing2D.GraphicsPath()
        gfxPath.AddEllipse(x, y, SightDiam, SightDiam)
        gfxRegion.Exclude(gfxPath)

        g.FillRegion(System.Drawing.Brushes.White, gfxRegion)

        gfxPath.Dispose()
        gfxRegion.Dispose()

        ' The red outline of the sight is drawn at x = 0. The 2 mm red dot follows at its centre
        ' (SightDiam / 2, py).
        g.DrawEllipse(RedPen, 0, y, SightDiam, SightDiam)

        'do dark red circle now
        g.FillEllipse(Brushes.Red, SightDiam / 2 - 1 * PixelsPermmX, py - 1 * PixelsPermmX, 2 * PixelsPermmX, 2 * PixelsPermmX)

        RedPen.Dispose()
        BlackPen.Dispose()

    End Sub

    ''' <summary>
    ''' Returns a new PrintDocument with one PrintPage handler, chosen by the first true mode flag
    ''' in the order listed, so an earlier flag wins when several are set. With no flag set, no
    ''' handler is attached and no page content is drawn. strSightTapeLine is refreshed up front,
    ''' before any page handler can run.
    ''' </summary>
    Private Function PreparePrintDocument() As System.Drawing.Printing.PrintDocument

        Dim printDocument1 As New System.Drawing.Printing.PrintDocument()
        SetSightTapeInfoLines()

        If SightTapeFlag = True Then
            AddHandler printDocument1.PrintPage, AddressOf Print_SightTape
        ElseIf SightSettingFlag = True Then
            AddHandler printDocument1.PrintPage, AddressOf Print_SightSettingsToPrinter
        ElseIf GaugingSightTapeFlag = True Then
            AddHandler printDocument1.PrintPage, AddressOf Print_GaugingSettingsToPrinter
        ElseIf LongSightSettingFlag = True Then
            AddHandler printDocument1.PrintPage, AddressOf Print_1Metre1YardIncrementsToPrinter
        ElseIf KeyTagSightSettingFlag = True Then
            AddHandler printDocument1.PrintPage, AddressOf Print_KeyTagSettingsToPrinter
        ElseIf GaugingPicturesFlag = True Then
            AddHandler printDocument1.PrintPage, AddressOf Print_GaugingDiagramsToPrinter
        ElseIf NarrowSightTapeFlag Then
            AddHandler printDocument1.PrintPage, AddressOf Print_NarrowSightTape
        End If

        Return printDocument1
    End Function

End Class
