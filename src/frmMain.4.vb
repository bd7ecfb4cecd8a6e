' Sets up the sight-calculator inputs, reacts when the user changes them, and shows fixed help
' text from the question-mark buttons. On load, each combo box is filled with its allowed values
' and given a default; only then is StartUpFlag set, the gauging calculated and its picture box
' repainted. Most input handlers first blank every derived result through ClearCalculatedValues
' and then call AParameterHasChanged, so stale results are not left beside new inputs. The sight
' gap comes either from two sight settings plus the threads per inch, or from typing the gap
' directly; both paths end in the cmbSightGap handler. Tape redraws are gated on StartUpFlag, so
' nothing is repainted or prompted while the defaults are being filled.
Option Strict On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Form load and set values"
    ''' <summary>
    ''' The order matters: lists and defaults are filled first, then StartUpFlag is set, then
    ''' gauging is worked out and painted. Filling defaults sets combo Text values, which can raise
    ''' their SelectedIndexChanged handlers. Handlers that test StartUpFlag skip their prompts and
    ''' redraws until it is set here, so the defaults raise no message boxes and cause no early
    ''' repaints.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DistMult = 1.0F 'Default multiplier to cnvert from metres to yards - subsequently reset if yards selected
        SetDefaultvalues()                                              'Set the default user editable values
        StartUpFlag = True                                              'Significant only in the context of calls to draw the sight tape - during start up they show blank - they are not blank if user changes a parameter
        CalculateGauging()                                              'Calculate the default gauging settings based on usuals but allow user to change these
        pbxGauging.Invalidate()                                         'Refill the picture box with updated values

        ' Gives the arrow length box the focus, so editing starts at the first input.
        cmbArrowLengthmm.Select()
    End Sub

    ''' <summary>
    ''' Each list is filled before its Text is set, so the default text matches an item and becomes
    ''' the selection. Items are added as numbers, and their displayed text (700 shows as "700") is
    ''' what the handlers later read back with Convert.ToSingle.
    ''' </summary>
    Private Sub SetDefaultvalues()
        ' Arrow lengths run from 500 to 850 mm in 10 mm steps, which gives 36 items.
        For i = 500 To 850 Step 10
            cmbArrowLengthmm.Items.Add(i)
        Next
        cmbArrowLengthmm.Text = CStr(700)
        ' mmInch is 1/25.4, which converts mm to inches. For example, 700 mm shows as 27.6 in.
        txtArrowLengthinch.Text = Format(CDbl(cmbArrowLengthmm.Text) * mmInch, "0.0")

        For i = 4 To 12
            cmbArrowDiametermm.Items.Add(i)
        Next
        cmbArrowDiametermm.Text = CStr(5)

        For i = 250 To 500 Step 10
            cmbArrowMassGrains.Items.Add(i)
        Next
        cmbArrowMassGrains.Text = CStr(380)
        ' Grains are divided by GrainGram to give grams, shown to two decimals;
        ' cmbArrowMassGrains_SelectedIndexChanged repeats the same conversion, so change both
        ' together.
        txtArrowMassGrams.Text = Format(Convert.ToSingle(cmbArrowMassGrains.Text) / GrainGram, "0.00")

        ' This is the distance labelled peep-sight or eye-sight, from 500 to 1500 mm in 5 mm
        ' steps.
        For i = 500 To 1500 Step 5
            cmbEyeSightmm.Items.Add(i)
        Next
        cmbEyeSightmm.Text = CStr(800)

        For i = 50 To 180 Step 5
            cmbEyeArrowmm.Items.Add(i)
        Next
        cmbEyeArrowmm.Text = CStr(100)

        ' Short distances run from 10 to 20 and long ones from 50 to 90 in steps of 10; the sight
        ' gap is measured between the settings for these two distances.
        For i = 10 To 20
            cmbShortDistance.Items.Add(i)
        Next
        cmbShortDistance.Text = CStr(15)

        For i = 50 To 90 Step 10
            cmbLongDistance.Items.Add(i)
        Next
        cmbLongDistance.Text = CStr(70)

        ' The blank first item lets the user return the thread count to "not entered".
        ' cmbThreadPerInch_SelectedIndexChanged treats blank as the cue to type the sight gap
        ' directly.
        cmbThreadPerInch.Items.Add("")
        For i = 16 To 32
            cmbThreadPerInch.Items.Add(i)
        Next
        cmbThreadPerInch.Text = ""

        cmbShortSetting.Items.Add("")
        ' Settings are whole numbers from 0 to 999 in tenths of a turn (244 stands for 24.4). This
        ' is why the gap formula divides their difference by 10 before dividing by threads per
        ' inch.
        For i = 0 To 999
            cmbShortSetting.Items.Add(i)
        Next
        cmbShortSetting.Text = ""

        cmbLongSetting.Items.Add("")
        For i = 0 To 999
            cmbLongSetting.Items.Add(i)
        Next
        cmbLongSetting.Text = ""

        cmbSightGap.Items.Add("")
        ' Gap values run from 7.0 to 100.0 mm in 0.1 mm steps, added as i / 10.0, so 70 gives 7
        ' and 71 gives 7.1; the blank first item means no gap has been set yet.
        For i = 70 To 1000
            cmbSightGap.Items.Add(i / 10.0)
        Next
        cmbSightGap.Text = ""

        cmbLabelSide.Items.Add("Right")
        cmbLabelSide.Items.Add("Left")
        cmbLabelSide.Text = "Right"

        ' The Compound and Recurve menu handlers set diameters of 40 and 15, and both are on this
        ' 10 to 50 list.
        For i = 10 To 50
            cmbSightDiam.Items.Add(i)
        Next
        cmbSightDiam.Text = CStr(40)

        'Ring gauging values. Gauging distances cannot be less than the minima or more than the maxima
        For i = 40 To 60
            cmbGauging.Items.Add(i)
        Next
        cmbGauging.Text = CStr(50)

        'Face options for gauging given distances
        For i = 20 To 80 Step 20
            ' Step 20 gives four face sizes: 20, 40, 60 and 80.
            cmbFaceSize.Items.Add(i)
        Next
        cmbFaceSize.Text = CStr(80)

        ' Number of rings visible when setting up the bow to the gauging distance and face size 
        For i = 5 To 15
            cmbRingsvisible.Items.Add(i)
        Next
        cmbRingsvisible.Text = CStr(10)

        ' Counts down, so the list runs 40, 30 and so on to -40, nine items in all, with 0 as the
        ' default.
        For i = 40 To -40 Step -10
            cmbSlope.Items.Add(i)
        Next
        cmbSlope.Text = CStr(0)
    End Sub
#End Region

#Region "Changes to editable parameters - user changed some values so recalculate and update the graphics"
    ''' <summary>
    ''' The arrow length and arrow mass handlers also refresh their converted echo box between
    ''' clearing the results and calling AParameterHasChanged.
    ''' </summary>
    Private Sub cmbArrowLengthmm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbArrowLengthmm.SelectedIndexChanged
        ClearCalculatedValues()
        txtArrowLengthinch.Text = Format(Convert.ToSingle(cmbArrowLengthmm.Text) * mmInch, "0.0")
        AParameterHasChanged()
    End Sub

    Private Sub cmbArrowDiametermm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbArrowDiametermm.SelectedIndexChanged
        ClearCalculatedValues()
        AParameterHasChanged()
    End Sub

    Private Sub cmbArrowMassGrains_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbArrowMassGrains.SelectedIndexChanged
        ClearCalculatedValues()
        txtArrowMassGrams.Text = Format(Convert.ToSingle(cmbArrowMassGrains.Text) / GrainGram, "0.00")
        AParameterHasChanged()
    End Sub

    Private Sub cmbEyeSightmm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEyeSightmm.SelectedIndexChanged
        ClearCalculatedValues()
        AParameterHasChanged()
    End Sub

    Private Sub cmbEyeArrowmm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEyeArrowmm.SelectedIndexChanged
        ClearCalculatedValues()
        AParameterHasChanged()
    End Sub

    ''' <summary>
    ''' Setting cmbSightDiam.Text to a different diameter selects a list item. That raises
    ''' cmbSightDiam_SelectedIndexChanged, which after start-up redraws the tape and recalculates
    ''' gauging. Both menu items' Checked flags are set so that only one shows as ticked;
    ''' SetSightTapeInfoLines reads CompoundToolStripMenuItem.Checked to name the bow type.
    ''' </summary>
    Private Sub CompoundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompoundToolStripMenuItem.Click
        lblPeepSight.Text = "Peep-sight"
        lblPeepArrow.Text = "Peep-arrow"
        CompoundToolStripMenuItem.Checked = True
        RecurveToolStripMenuItem.Checked = False
        cmbSightDiam.Text = CStr(40)
    End Sub

    Private Sub RecurveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecurveToolStripMenuItem.Click
        lblPeepSight.Text = "Eye-sight"
        lblPeepArrow.Text = "Eye-arrow"
        RecurveToolStripMenuItem.Checked = True
        CompoundToolStripMenuItem.Checked = False
        cmbSightDiam.Text = CStr(15)
    End Sub

    ''' <summary>
    ''' This handler and the question-mark handlers that follow only show fixed help text; they
    ''' change no state.
    ''' </summary>
    Private Sub btnThreadsPerInch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThreadsPerInch.Click
        MsgBox("Select the threads per inch on the vertical axis of your sight. Typically: Shibuya 24, SureLoc 24, Toxonics 24 or 32. You can measure it by counting the number of turns to move your sight 1 inch.")
    End Sub

    Private Sub btnGeometry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeometry.Click
        MsgBox("Measure these at full draw")
    End Sub

    Private Sub btnPeepArrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeepArrow.Click
        MsgBox("Measure to the centre line of the arrow")
    End Sub

    Private Sub btnArrowSpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArrowSpeed.Click
        MsgBox("If the parameters have been entered accurately this should be close to the actual arrow velocity")
    End Sub

    Private Sub btnTurnover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTurnover.Click
        MsgBox("As the target distance gets shorter the sight moves up until the sight tuirnover distance and then moves down. It is typically about 10-15 metres.")
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        MsgBox("Enter 24.4 as 244")
    End Sub

    Private Sub btnSightGap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSightGap.Click
        MsgBox("The sight gap is very important - check it")
    End Sub

    Private Sub btnGaugingFullFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGaugingFullFace.Click
        MsgBox("Select the distance as which you can just see the whole 80 cm target face through your sight")
    End Sub

    Private Sub btnGaugingRingsVisible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGaugingRingsVisible.Click
        MsgBox("The full face is 10 ring increments (ignoring the 6 ring). Place the left edge of the sight on the left edge of the target face and count how many rings you can see through the sight.")
    End Sub

    Private Sub btnFaceSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFaceSize.Click
        MsgBox("20 cm and 40 cm faces are obvious from their layout on the target butt. You need to use other clues to distinguish between the 60 cm and 80 cm target faces - their relative size compared to the target butt is a good (but not infallable) guide.")
    End Sub

    Private Sub btnGaugedDistance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGaugedDistance.Click
        MsgBox("Remember that the distance must be between the minimum and maximum distances permitted. For example, for the red shooting pegs in the unmarked distance round an 80 cm target face can only be used between 35 and 55 metres and a 60 cm target face can only be used between 20 and 35 metres.")
    End Sub

    Private Sub btnSightDiameter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSightDiameter.Click
        MsgBox("The sight diameter is used to calculate the arrow clearance at long distances")
    End Sub

    Private Sub btnShowSlopesetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSlopesetting.Click
        MsgBox("The sight tape can include settings for downhill slopes of 10, 20 and 30 metres or yards if desired. The slope settings are above the settings for zero slope. The correction is less for uphill slopes than for downhill slopes. For each distance the lowest mark is a slope of -10 degrees, the centre mark is -20 degrees and the top mark is -30 degrees.")
    End Sub

    Private Sub btnScope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScope.Click
        MsgBox("The chart shows the view through the scope for the selected target face and calculated distance. The left edge of the scope has been aligned with the left edge of the target face.")
    End Sub

    Private Sub btnSightTape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSightTape.Click
        MsgBox("The printed sight tape will have sight marks as shown. The labelling side can be selected and is as shown. The scope is shown at the lowest position that gives 10 mm clearance above the fletches. Small marks give the settings for 10, 20 and 30 degrees downhill. Small numbers show the sight position for very short distances.")
    End Sub

    Private Sub btnPrintTape_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintTape.Click
        MsgBox("Print the sight tape using the Sight tape item in the menu bar. First select the printer. Then, if you wish, in the page setup dialog,select the paper orientation and adjust the left and top margins to change the position of the printing on the page - this can be useful if you need it to line up with a sticky label, for example. Then you will be shown a preview of the printed sight tape. If it is what you desire then click the print icon on the print preview dialog.")
    End Sub

    Private Sub btnSettingList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettingList.Click
        MsgBox("The settings are calculated when the sight threads per inch and settings for the two selected distances are entered.")
    End Sub

    Private Sub btnPrintSettingList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSettingList.Click
        MsgBox("The list of sight settings can be printed in two ways. They can be printed to a selected printer using the table to printer menu item. They can also be printed to a file using the table to file menu item - the user can then paste that data into a program such as Word or Excel, format them as desired, and print them.")
    End Sub

    Private Sub btnAccuracy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccuracy.Click
        MsgBox("These measurements are very important as they directly set the accuracy of your sight settings. Try to get them to 0.1 mm or to one click on your sight adjustment.")
    End Sub

    Private Sub btnmmPerDivision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmmPerDivision.Click
        MsgBox("Assuming there are ten divisions for each full turn of the vertical scale of the sight, this shows the number of millimeters the group moves on the target for one division movement of the sight.")
    End Sub
    Private Sub btnSlopeSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSlopeSettings.Click
        MsgBox("When shooting on sloping ground the archer needs, in almost all cases, to set the sight for a shorter distance. The correction for uphill slopes is less than the correction for downhill slopes.")
    End Sub

    Private Sub btnPrintSlopeSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSlopeSettings.Click
        MsgBox("The list of sight settings for slopes can be printed in two ways. They can be printed to a selected printer using the table to printer menu item. They can also be printed to a file using the table to file menu item - the user can then paste that data into a program such as Word or Excel, format them as desired, and print them.")
    End Sub

    Private Sub btnShowShortSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowShortSettings.Click
        MsgBox("The printed sight tape can show sight marks for 2-9 metres or yards if desired.")
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        MsgBox("The small buttons with question marks provide assistance on using the program. Just click on them.")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Shows the form's own caption.
        MsgBox(Me.Text)
    End Sub

    Private Sub btnKeyRing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyRing.Click
        MsgBox("The key tag settings print gives the distances from 5 to 90 metres and yards in a format that can be placed in a key ring tag to hang on your quiver. The printout also shows the distance the group moves in mm for one turn of the sight adjustment knob.")
    End Sub
    ''' <summary>
    ''' Acts only after start-up, so the blank default set during loading does nothing. A number is
    ''' stored in ThreadsPerInch, which both setting handlers divide by. A blank clears both
    ''' settings and the gap, so the user types the gap directly instead.
    ''' </summary>
    Private Sub cmbThreadPerInch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbThreadPerInch.SelectedIndexChanged
        If StartUpFlag Then
            AParameterHasChanged()
            ClearCalculatedValues()
            If cmbThreadPerInch.Text <> "" Then
                ThreadsPerInch = Convert.ToSingle(cmbThreadPerInch.Text)
                MsgBox("Now enter the settings for each of the two distances")
            ElseIf cmbThreadPerInch.Text = "" Then
                ' Clearing the setting boxes can raise their own handlers, which blank cmbSightGap
                ' too. The explicit blank here covers boxes that were already blank and so raise
                ' no event.
                cmbShortSetting.Text = ""
                cmbLongSetting.Text = ""
                cmbSightGap.Text = ""
                MsgBox("Now enter the sight gap")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The gap is worked out only when both settings are present. The threads-per-inch warning does
    ''' not stop the calculation below, which uses whatever ThreadsPerInch last held.
    ''' </summary>
    Private Sub cmbShortSetting_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShortSetting.SelectedIndexChanged
        ClearCalculatedValues()
        If cmbThreadPerInch.Text = "" And StartUpFlag Then
            MessageBox.Show("Enter a value for the threads per inch")
        End If
        If cmbLongSetting.Text = "" Then cmbSightGap.Text = ""
        If cmbShortSetting.Text <> "" And cmbLongSetting.Text <> "" Then
            ' For example, long 500, short 260 and 24 threads give 240 / 10 = 24 turns, then 24 /
            ' 24 = 1 inch, then 25.4 mm, stored as 0.0254 m. Math.Abs means either setting may be
            ' the larger.
            SightGap = CSng(Math.Abs(Convert.ToSingle(cmbLongSetting.Text) - Convert.ToSingle(cmbShortSetting.Text)) / 10.0F / ThreadsPerInch * 25.4 / 1000.0)  'In metres
            ' The gap is shown in millimetres to one decimal. Setting this Text can select a
            ' matching gap item, which raises cmbSightGap_SelectedIndexChanged and passes the gap
            ' on to TheSightGapHasChanged.
            cmbSightGap.Text = Format(SightGap * 1000, "0.0")
        Else
            cmbSightGap.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Mirrors cmbShortSetting_SelectedIndexChanged with the roles swapped; keep the two gap
    ''' formulas identical.
    ''' </summary>
    Private Sub cmbLongSetting_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLongSetting.SelectedIndexChanged
        ClearCalculatedValues()
        If cmbThreadPerInch.Text = "" And StartUpFlag Then
            MessageBox.Show("Enter a value for the threads per inch")
        End If
        If cmbShortSetting.Text = "" Then cmbSightGap.Text = ""
        If cmbShortSetting.Text <> "" And cmbLongSetting.Text <> "" Then
            SightGap = CSng(Math.Abs(Convert.ToSingle(cmbLongSetting.Text) - Convert.ToSingle(cmbShortSetting.Text)) / 10.0F / ThreadsPerInch * 25.4 / 1000.0)  'In metres
            cmbSightGap.Text = Format(SightGap * 1000, "0.0")
        Else
            cmbSightGap.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The old setting belonged to the old distance, so it is blanked. When it was not already
    ''' blank, that raises the short-setting handler, which also blanks the gap.
    ''' </summary>
    Private Sub cmbShortDistance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbShortDistance.SelectedIndexChanged
        ClearCalculatedValues()
        cmbShortSetting.Text = ""
        AParameterHasChanged()
    End Sub

    Private Sub cmbLongDistance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLongDistance.SelectedIndexChanged
        ClearCalculatedValues()
        cmbLongSetting.Text = ""
        AParameterHasChanged()
    End Sub

    ''' <summary>
    ''' A blank gap, such as one left by clearing the settings, skips TheSightGapHasChanged, so
    ''' nothing is recalculated from a missing value.
    ''' </summary>
    Private Sub cmbSightGap_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSightGap.SelectedIndexChanged
        ClearCalculatedValues()
        AParameterHasChanged()
        If cmbSightGap.Text <> "" Then TheSightGapHasChanged()
    End Sub
#End Region

#Region "Picture box - those things that update automatically when data updates"
    ''' <summary>
    ''' The label side, slope and short-setting options only change how the tape is drawn, so they
    ''' just repaint it after start-up and recalculate nothing.
    ''' </summary>
    Private Sub cmbLabelSide_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLabelSide.SelectedIndexChanged
        If StartUpFlag Then pbxSightTape.Invalidate()
    End Sub

    Private Sub cbxSlopesettings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxSlopesettings.CheckedChanged
        If StartUpFlag Then pbxSightTape.Invalidate()
    End Sub

    Private Sub cbxShortSettings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxShortSettings.CheckedChanged
        If StartUpFlag Then pbxSightTape.Invalidate()
    End Sub

    ''' <summary>
    ''' Ticked, up to five short lines of what the tape was worked out for go under the tape's
    ''' heading, on screen and on the printed tapes. Unticked, they are left off.
    ''' </summary>
    Private Sub cbxAddInfoToTape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxAddInfoToTape.CheckedChanged
        If StartUpFlag Then pbxSightTape.Invalidate()
    End Sub

    ''' <summary>
    ''' Takes the info lines from the current inputs and results; the tape's paint and every print
    ''' call it before drawing, so the lines never describe older data.
    ''' </summary>
    Private Sub SetSightTapeInfoLines()
        ' When unticked, the array strings are left as they were; only SightTapeTextLines changes,
        ' being set to 5 or 0.
        If cbxAddInfoToTape.Checked Then
            strSightTapeLine(0) = If(CompoundToolStripMenuItem.Checked, "Compound", "Recurve")
            strSightTapeLine(1) = "Arrow " & cmbArrowLengthmm.Text & " mm, " & cmbArrowMassGrains.Text & " gr"
            strSightTapeLine(2) = lblPeepSight.Text & " " & cmbEyeSightmm.Text & " mm"
            strSightTapeLine(3) = lblPeepArrow.Text & " " & cmbEyeArrowmm.Text & " mm"
            ' This line reads txtArrowSpeedm. ClearCalculatedValues blanks that box on each input
            ' change, so until the speed is worked out again this line shows no speed.
            strSightTapeLine(4) = "Gap " & cmbSightGap.Text & " mm, " & txtArrowSpeedm.Text & " m/s"
            SightTapeTextLines = 5
        Else
            SightTapeTextLines = 0
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Gauging depends on the sight diameter, so both picture boxes refresh. Before start-up this
    ''' is skipped, because Load calculates and paints the gauging itself.
    ''' </summary>
    Private Sub cmbSightDiam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSightDiam.SelectedIndexChanged
        If StartUpFlag Then
            pbxSightTape.Invalidate()
            CalculateGauging()
            pbxGauging.Invalidate()
        End If
    End Sub

#Region "Clear values due to parameter change"
    ''' <summary>
    ''' Blanks every derived box: the speed in two units, the settings for 10 to 100, the slope
    ''' settings for 10 to 80, and the millimetres per division for 10 to 100. The input handlers
    ''' call it first, so no old result stays beside changed inputs.
    ''' </summary>
    Private Sub ClearCalculatedValues()
        'initialise to blank to show the values have not yet been calculated

        txtArrowSpeedm.Text = ""
        txtArrowSpeedft.Text = ""

        txtSetting10.Text = ""
        txtSetting20.Text = ""
        txtSetting30.Text = ""
        txtSetting40.Text = ""
        txtSetting50.Text = ""
        txtSetting60.Text = ""
        txtSetting70.Text = ""
        txtSetting80.Text = ""
        txtSetting90.Text = ""
        txtSetting100.Text = ""

        txtSlope10.Text = ""
        txtSlope20.Text = ""
        txtSlope30.Text = ""
        txtSlope40.Text = ""
        txtSlope50.Text = ""
        txtSlope60.Text = ""
        txtSlope70.Text = ""
        txtSlope80.Text = ""

        txtmmdiv10.Text = ""
        txtmmdiv20.Text = ""
        txtmmdiv30.Text = ""
        txtmmdiv40.Text = ""
        txtmmdiv50.Text = ""
        txtmmdiv60.Text = ""
        txtmmdiv70.Text = ""
        txtmmdiv80.Text = ""
        txtmmdiv90.Text = ""
        txtmmdiv100.Text = ""
    End Sub

#End Region
End Class
