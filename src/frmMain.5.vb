' Works out an archery sight from a measured sight gap by simulating arrow flights with drag and
' solving for speed, launch angles and sight marks. TheSightGapHasChanged drives the work in
' order: CalculateVelocity repeatedly calls CalculateDrag, GetSightGap and Trajectory until the
' computed gap matches the entered one. GetSettings then fills the millimetre mark tables for
' metres, yards and slopes, and CalculateSettingValues maps them onto the user's scale for
' display. CalculateGauging reads the same metre table. All results pass through form-level
' fields: Trajectory reports only through DispVertical, and the search loops read it after each
' call.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears every result and hides the sight tape, so figures from the old inputs stay hidden
    ''' until TheSightGapHasChanged runs again.
    ''' </summary>
    Private Sub AParameterHasChanged()
        ClearCalculatedValues()

        txtArrowSpeedm.Text = ""
        txtArrowSpeedft.Text = ""
        txtSightTurnOver.Text = ""

        pbxSightTape.Visible = False
    End Sub

    ''' <summary>
    ''' The order of calls matters. CalculateVelocity sets ArrowVelocity, Drag, ArrowMass, EyeSight
    ''' and EyeArrow, and GetSettings reads all of them. CalculateSettingValues and CalculateGauging
    ''' both read the SettingmmM table that GetSettings fills. Nothing runs while StartUpFlag is
    ''' False.
    ''' </summary>
    Private Sub TheSightGapHasChanged()
        If StartUpFlag = True Then
            Cursor.Current = Cursors.WaitCursor
            CalculateVelocity()
            GetSettings()
            ' The scale conversion needs both reference settings, so with either one blank only
            ' the millimetre tables are computed.
            If (cmbShortSetting.Text <> "") And (cmbLongSetting.Text <> "") Then CalculateSettingValues()
            pbxSightTape.Visible = True
            ' Runs after GetSettings, because its second table layer interpolates within the
            ' freshly filled SettingmmM.
            CalculateGauging()
            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Gauging choices change only the gauging tables, so there is no need to rerun the trajectory
    ''' work. Invalidating the picture box makes it repaint from the new Gauging values.
    ''' </summary>
    Private Sub cmbGauging_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGauging.SelectedIndexChanged
        If StartUpFlag = True Then
            CalculateGauging()
            pbxGauging.Invalidate()
        End If
    End Sub


    Private Sub cmbFaceSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFaceSize.SelectedIndexChanged
        If StartUpFlag = True Then
            CalculateGauging()
            pbxGauging.Invalidate()
        End If
    End Sub

    Private Sub cmbRingsvisible_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRingsvisible.SelectedIndexChanged
        If StartUpFlag = True Then
            CalculateGauging()
            pbxGauging.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Turns the three gauging choices into one displayed distance. It then builds Gauging as a
    ''' 4×8×2 array: layer 0 holds distances for four face spans and eight ring counts, and layer 1
    ''' holds the sight mark in mm at each of those distances. Layer 1 is filled only when a sight
    ''' gap has been entered.
    ''' </summary>
    Private Sub CalculateGauging()
        'if targetdistance is 50m at 50m target distance the face size is 80 ft long, at 20 metres the size is 
        'x20 metres. The amount of face that can be seen is face size times height of the archer (6ft)/ size of face (80ft)
        'each ring is 18 inches /(size of face/6) 
        Dim IntGauging As Single, CalcGauging As Integer
        Dim GaugingMultiplier As Single
        Dim HeightMultiplier As Single
        Dim NumberOfRings As Single
        Dim TargetDistOnTarget As Single

        IntGauging = Convert.ToSingle(cmbGauging.Text) ' distance of gauging
        HeightMultiplier = Convert.ToSingle(cmbFaceSize.Text)
        NumberOfRings = Convert.ToSingle(cmbRingsvisible.Text)

        ' Example: a gauging distance of 50, a face size of 80 and 10 rings give 50×80/80×10/10 =
        ' 50.0.
        TargetDistOnTarget = ((IntGauging * HeightMultiplier) / 80) * NumberOfRings / 10
        txtFieldTargetdistance.Text = Format(TargetDistOnTarget, "0.0")

        'find the scale of the gauge for each span, 
        For j = 20 To 80 Step 20
            ' j = 20, 40, 60 and 80 map to first index 0 to 3, and k = 5 to 12 maps to second
            ' index 0 to 7. With a gauging distance of 50, j = 40 and k = 6 give 50×40/80×6/10 =
            ' 15.
            For k = 5 To 12
                'develop an array of distances with scale from the bottom of the target
                Gauging(j / 20 - 1, k - 5, 0) = ((IntGauging * j) / 80) * k / 10

            Next k

        Next j
        If cmbSightGap.Text <> "" Then
            'now convert the distances to settings remembering that the tape slopes
            For l = 0 To 3
                For m = 0 To 7

                    ' Linear interpolation between whole-metre marks. For 22.5 m, CalcGauging is
                    ' 22 and the fraction is 0.5, so the result is mm(22) + 0.5×(mm(23) − mm(22)).
                    ' The next whole metre must still lie inside the SettingmmM table.
                    CalcGauging = Math.Truncate(Gauging(l, m, 0))
                    GaugingMultiplier = Gauging(l, m, 0) - CalcGauging
                    Gauging(l, m, 1) = SettingmmM(CalcGauging) + (GaugingMultiplier * (SettingmmM(CalcGauging + 1) - SettingmmM(CalcGauging)))


                Next m

            Next l
        End If


    End Sub
    ''' <summary>
    ''' Converts the shaft length, diameter and mass to metres and kilograms. It takes a
    ''' skin-friction coefficient from a Reynolds number at the current ArrowVelocity and stores the
    ''' resulting force in Drag for Trajectory.
    ''' </summary>
    Private Sub CalculateDrag()
        'Calculates Drag based upon velocity, arrow diamter and length 
        Dim Length, Diameter, DragCoefficient, DragForce, SurfaceArea, AirDensity, Coefficient As Single
        Dim ReynoldNo As Single


        AirDensity = 1.204 'assumes 20°
        Length = Convert.ToSingle(cmbArrowLengthmm.Text) / 1000
        ' This overwrites the ArrowMass that CalculateVelocity just set from the grams box, so the
        ' grain value is the one Trajectory uses.
        ArrowMass = Convert.ToSingle(cmbArrowMassGrains.Text) / GrainGram / 1000
        Diameter = Convert.ToSingle(cmbArrowDiametermm.Text) / 1000
        ' SurfaceArea is the shaft's π·D·L. DragForce below is 0.5·ρ·v²·surface·coefficient, in
        ' newtons once units are metres and kilograms.
        SurfaceArea = PI * Diameter * Length
        ' Example: at 60 m/s with a 0.7 m shaft, Re = 42 / 0.0000152 ≈ 2.76 million.
        ReynoldNo = (ArrowVelocity * Length) / 0.0000152 'kinematic viscosity of air
        Coefficient = (0.0016 * Length / Diameter) / (ReynoldNo ^ 0.4)
        DragCoefficient = (0.0576 / (ReynoldNo ^ 0.2)) + Coefficient
        DragForce = 0.5 * AirDensity * ArrowVelocity ^ 2 * SurfaceArea * DragCoefficient
        ' Drag is evaluated once, at launch speed, and Trajectory applies this same force for the
        ' whole flight.
        Drag = DragForce * 10 / 7 'correction factor
    End Sub
    ''' <summary>
    ''' Solves for the arrow speed whose simulated gap between the short and long distances equals
    ''' the measured gap. A faster arrow gives a smaller gap, so the code raises the speed while the
    ''' computed gap is too large and lowers it while the gap is too small. The step size halves
    ''' between passes.
    ''' </summary>
    Private Sub CalculateVelocity()
        Dim Iterations As Integer
        Dim VelocityChange, GapTolerance As Single

        If cmbSightGap.Text <> "" Then

            EyeSight = Convert.ToSingle(cmbEyeSightmm.Text) / 1000
            EyeArrow = Convert.ToSingle(cmbEyeArrowmm.Text) / 1000
            ShortDist = Convert.ToSingle(cmbShortDistance.Text)
            LongDist = Convert.ToSingle(cmbLongDistance.Text)
            ArrowMass = Convert.ToSingle(txtArrowMassGrams.Text) / 1000
            SightGap = Convert.ToSingle(cmbSightGap.Text)
            ' Seeding the gap at 200 forces the first loop to run at least once, so the first
            ' speed simulated is 40 m/s, not 30.
            CalcSightGap = 200

            ArrowVelocity = 30
            VelocityChange = 10
            GapTolerance = 0.1
            Iterations = 0

            ' Coarse upward scan in 10 m/s steps. It stops at the first speed whose gap is at or
            ' below the measured one, which leaves the answer within the last 10 m/s step.
            Do While CalcSightGap > SightGap

                ArrowVelocity = ArrowVelocity + VelocityChange
                CalculateDrag()
                GetSightGap()

            Loop

            ' Each half-pass halves the step and walks back across the measured gap.
            ' GapTolerance is 0.1 mm, as the gaps are in mm. Iterations
            ' counts halvings, so at most 11 passes run even if the gap never settles.
            Do While (Math.Abs(CalcSightGap - SightGap) > GapTolerance) And (Iterations <= 20)
                VelocityChange = VelocityChange / 2
                Iterations = Iterations + 1
                Do While CalcSightGap < SightGap

                    ArrowVelocity = ArrowVelocity - VelocityChange
                    CalculateDrag()
                    GetSightGap()

                Loop
                VelocityChange = VelocityChange / 2
                Iterations = Iterations + 1
                Do While CalcSightGap > SightGap

                    ArrowVelocity = ArrowVelocity + VelocityChange
                    CalculateDrag()
                    GetSightGap()

                Loop

            Loop
            txtArrowSpeedm.Text = Format(ArrowVelocity, "0.0")
            ' Metres to feet via mm and inches: 60 m/s gives 60000/25.4/12 ≈ 196.9 ft/s.
            txtArrowSpeedft.Text = Format(ArrowVelocity * 1000 / 25.4 / 12, "0.0")


        End If
        ' This sits outside the If, so the tape is redrawn even when no sight gap is entered.
        pbxSightTape.Invalidate()

    End Sub
    ''' <summary>
    ''' Finds the launch elevation, in degrees, that puts the arrow on the line of sight at
    ''' ShortDist and then at LongDist. The two angles become CalcSightGap in mm. Each search uses
    ''' the current ArrowVelocity, Drag and ArrowMass.
    ''' </summary>
    Private Sub GetSightGap()
        Dim Accuracy As Single
        Dim Jump As Single

        Accuracy = 0.001
        Jump = 1
        DispVertical = 0
        ElevationShort = 0
        ' DispVertical is reset to 0 so the loop always runs. Raising the angle 1° at a time stops
        ' at the first angle whose arrow lands above the aim line.
        Do While DispVertical <= 0
            ElevationShort = ElevationShort + Jump
            Trajectory(ShortDist, ArrowVelocity, (ElevationShort * PI / 180), 0, Drag, ArrowMass)
        Loop

        ' Each pass halves the step and lowers the angle while the arrow is high, then halves it
        ' again and raises the angle while low. Example: from 3°, the angle drops by 0.5° to 2.5°,
        ' then rises by 0.25° steps. The search ends within 1 mm here and within 5 mm for the long
        ' distance.
        Do While Math.Abs(DispVertical) > Accuracy
            Jump = Jump / 2
            Do While DispVertical > 0
                ElevationShort = ElevationShort - Jump
                Trajectory(ShortDist, ArrowVelocity, (ElevationShort * PI / 180), 0, Drag, ArrowMass)

            Loop
            Jump = Jump / 2
            Do While DispVertical < 0
                ElevationShort = ElevationShort + Jump
                Trajectory(ShortDist, ArrowVelocity, (ElevationShort * PI / 180), 0, Drag, ArrowMass)

            Loop
        Loop
        'this is called again with the longer distance
        Accuracy = 0.005
        Jump = 1
        DispVertical = 0
        ElevationLong = 0
        Do While DispVertical <= 0
            ElevationLong = ElevationLong + Jump
            Trajectory(LongDist, ArrowVelocity, (ElevationLong * PI / 180), 0, Drag, ArrowMass)
        Loop

        Do While Math.Abs(DispVertical) > Accuracy
            Jump = Jump / 2
            Do While DispVertical > 0
                ElevationLong = ElevationLong - Jump
                Trajectory(LongDist, ArrowVelocity, (ElevationLong * PI / 180), 0, Drag, ArrowMass)

            Loop
            Jump = Jump / 2
            Do While DispVertical < 0
                ElevationLong = ElevationLong + Jump
                Trajectory(LongDist, ArrowVelocity, (ElevationLong * PI / 180), 0, Drag, ArrowMass)

            Loop
        Loop
        ' This equals the sight mark at ShortDist minus the mark at LongDist, using GetSettings'
        ' formula EyeArrow×(D−EyeSight)/D − EyeSight×tan(angle). Expanding that difference gives
        ' this expression, so gaps and marks share one geometry.
        CalcSightGap = ((EyeSight * (Math.Tan(ElevationLong * PI / 180) - Math.Tan(ElevationShort * PI / 180)) - EyeArrow * EyeSight * (LongDist - ShortDist) / ShortDist / LongDist)) * 1000

    End Sub
    ''' <summary>
    ''' Steps the flight in 2 ms intervals, with the horizontal axis along the slope. It uses
    ''' constant-acceleration updates for position and simple updates for velocity, and recomputes
    ''' the drag direction from the new heading each step. The only output is DispVertical, the
    ''' height in metres at TargetDistance relative to the launch line. Parameters are typed Object,
    ''' so the arithmetic is late bound.
    ''' </summary>
    Private Sub Trajectory(ByVal TargetDistance As Object, ByVal InitialVelocity As Object, _
        ByVal LaunchAngle As Object, ByVal Slope As Object, _
          ByVal Drag As Object, ByVal ArrowMass As Object)

        Dim TimeStep As Single
        Dim I As Integer
        Dim TotalHorizDistance(2000) As Single
        Dim TotalVertDistance(2000) As Single, VertAngle(2000) As Single, VelTotal(2000) As Single
        Dim VelHorizontal(2000) As Single, VelVertical(2000) As Single, AccHorizontalSlope(2000) As Single, AccVerticalSlope(2000) As Single

        TimeStep = 2.0E-03
        TotalHorizDistance(0) = 0
        TotalVertDistance(0) = 0
        VelTotal(0) = InitialVelocity
        VertAngle(0) = LaunchAngle
        VelHorizontal(0) = VelTotal(0) * Math.Cos(VertAngle(0))
        VelVertical(0) = VelTotal(0) * Math.Sin(VertAngle(0))
        ' Gravity is split by the slope. With Slope 0 the whole 9.8 acts on the vertical component
        ' and none on the horizontal one, which is compared with TargetDistance.
        AccHorizontalSlope(0) = -Drag * Math.Cos(VertAngle(0)) / ArrowMass - 9.8 * Math.Sin(Slope)
        AccVerticalSlope(0) = -Drag * Math.Sin(VertAngle(0)) / ArrowMass - 9.8 * Math.Cos(Slope)
        I = 0
        ' Each step is TimeStep = 2 ms of flight. The arrays hold 2001 entries, so the target must
        ' be reached within 2000 steps, which is 4 s of flight.
        Do While TotalHorizDistance(I) < TargetDistance
            I = I + 1
            TotalHorizDistance(I) = TotalHorizDistance(I - 1) + VelHorizontal(I - 1) * TimeStep + 0.5 * AccHorizontalSlope(I - 1) * TimeStep ^ 2
            TotalVertDistance(I) = TotalVertDistance(I - 1) + VelVertical(I - 1) * TimeStep + 0.5 * AccVerticalSlope(I - 1) * TimeStep ^ 2
            VelHorizontal(I) = VelHorizontal(I - 1) + AccHorizontalSlope(I - 1) * TimeStep
            VelVertical(I) = VelVertical(I - 1) + AccVerticalSlope(I - 1) * TimeStep
            ' Atan of the velocity ratio gives the heading, which is valid only while the
            ' horizontal velocity stays positive.
            VertAngle(I) = Math.Atan(VelVertical(I) / VelHorizontal(I))
            AccHorizontalSlope(I) = -Drag * Math.Cos(VertAngle(I)) / ArrowMass - 9.8 * Math.Sin(Slope)
            AccVerticalSlope(I) = -Drag * Math.Sin(VertAngle(I)) / ArrowMass - 9.8 * Math.Cos(Slope)

        Loop
        ' The last step overshoots the target, so the height is projected back along the current
        ' heading. Example: with a 0.05 m overshoot while descending at −0.02 rad, 0.05×(−0.02) =
        ' −0.001 is subtracted, which raises the result by 1 mm.
        DispVertical = TotalVertDistance(I) - (TotalHorizDistance(I) - TargetDistance) * Math.Tan(VertAngle(I))
    End Sub
    ''' <summary>
    ''' Repeats the launch-angle search for every whole metre and yard from 1 to 100, and for nine
    ''' slopes at 10 to 80 units. Each angle is stored as a sight mark in mm. The index is the
    ''' distance, or the slope row and the distance divided by 10.
    ''' </summary>
    Private Sub GetSettings()
        'needs arrow speed, sight gap in metres, drag, arrow mass
        Dim Accuracy As Single
        Dim Jump As Single
        Dim LaunchAngle, SlopeAngle, TargetDistance As Single
        Dim TempSetting As Single
        Dim TempTarget As Single
        Dim l As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        'now get the settings at metres
        Accuracy = 0.001
        ' LaunchAngle is not reset inside this loop, so each distance starts its upward scan 1°
        ' above the previous distance's solution.
        LaunchAngle = 0
        For l = 1 To 100

            TargetDistance = l
            Jump = 1
            DispVertical = 0
            Do While DispVertical <= 0
                LaunchAngle = LaunchAngle + Jump
                Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), 0, Drag, ArrowMass)
            Loop

            Do While Math.Abs(DispVertical) > Accuracy
                Jump = Jump / 2
                Do While DispVertical > 0
                    LaunchAngle = LaunchAngle - Jump
                    Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), 0, Drag, ArrowMass)

                Loop
                Jump = Jump / 2
                Do While DispVertical < 0
                    LaunchAngle = LaunchAngle + Jump
                    Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), 0, Drag, ArrowMass)

                Loop
            Loop
            ' This is the mm mark formula that CalcSightGap also relies on. Steeper launch angles
            ' give smaller values.
            SettingmmM(l) = (EyeArrow * (TargetDistance - EyeSight) / TargetDistance - EyeSight * Math.Tan(LaunchAngle * PI / 180)) * 1000
        Next l
        TempSetting = 0
        ' Takes the largest mark between 5 and 25 m as the turnover distance. Ties keep the nearer
        ' distance, because the comparison is strictly greater.
        For i = 5 To 25
            If SettingmmM(i) > TempSetting Then
                'the highest setting is the point at which the sight turns over to the other side.
                TempSetting = SettingmmM(i)
                TempTarget = i
            End If

        Next i
        txtSightTurnOver.Text = Format(TempTarget, "0")

        'now for the settings for the slope in metres.
        For j = 0 To 8
            ' Rows 0 to 8 give slopes of −40° to +40° in 10° steps. Row 4 is level.
            SlopeAngle = (j - 4) * 10
            For k = 10 To 80 Step 10

                TargetDistance = k
                Jump = 1
                DispVertical = 0
                LaunchAngle = 0
                Do While DispVertical <= 0
                    LaunchAngle = LaunchAngle + Jump
                    Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), (SlopeAngle * PI / 180), Drag, ArrowMass)

                Loop

                Do While Math.Abs(DispVertical) > Accuracy
                    Jump = Jump / 2
                    Do While DispVertical > 0
                        LaunchAngle = LaunchAngle - Jump
                        Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), (SlopeAngle * PI / 180), Drag, ArrowMass)

                    Loop
                    Jump = Jump / 2
                    Do While DispVertical < 0
                        LaunchAngle = LaunchAngle + Jump
                        Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), (SlopeAngle * PI / 180), Drag, ArrowMass)

                    Loop

                Loop
                ' k/10 maps 10 to 80 onto columns 1 to 8.
                SettingSlopemmM(j, k / 10) = (EyeArrow * (TargetDistance - EyeSight) / TargetDistance - EyeSight * Math.Tan(LaunchAngle * PI / 180)) * 1000
            Next k

        Next j

        'run the same for settings for yards
        Accuracy = 0.001
        For l = 1 To 100

            ' Yards are converted to metres for the simulation, so SettingmmY(l) is the mark for l
            ' yards.
            TargetDistance = l * YardsToMetres
            Jump = 1
            DispVertical = 0
            LaunchAngle = 0
            Do While DispVertical <= 0
                LaunchAngle = LaunchAngle + Jump
                Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), 0, Drag, ArrowMass)

            Loop
            Do While Math.Abs(DispVertical) > Accuracy
                Jump = Jump / 2
                Do While DispVertical > 0
                    LaunchAngle = LaunchAngle - Jump
                    Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), 0, Drag, ArrowMass)

                Loop
                Jump = Jump / 2
                Do While DispVertical < 0
                    LaunchAngle = LaunchAngle + Jump
                    Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), 0, Drag, ArrowMass)

                Loop

            Loop
            SettingmmY(l) = (EyeArrow * (TargetDistance - EyeSight) / TargetDistance - EyeSight * Math.Tan(LaunchAngle * PI / 180)) * 1000
        Next l

        For j = 0 To 8
            SlopeAngle = (j - 4) * 10
            For k = 10 To 80 Step 10

                TargetDistance = k * YardsToMetres
                Jump = 1
                DispVertical = 0
                LaunchAngle = 0
                Do While DispVertical <= 0
                    LaunchAngle = LaunchAngle + Jump
                    Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), (SlopeAngle * PI / 180), Drag, ArrowMass)

                Loop

                Do While Math.Abs(DispVertical) > Accuracy
                    Jump = Jump / 2
                    Do While DispVertical > 0
                        LaunchAngle = LaunchAngle - Jump
                        Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), (SlopeAngle * PI / 180), Drag, ArrowMass)

                    Loop
                    Jump = Jump / 2
                    Do While DispVertical < 0
                        LaunchAngle = LaunchAngle + Jump
                        Trajectory(TargetDistance, ArrowVelocity, (LaunchAngle * PI / 180), (SlopeAngle * PI / 180), Drag, ArrowMass)

                    Loop

                Loop
                SettingSlopemmY(j, k / 10) = (EyeArrow * (TargetDistance - EyeSight) / TargetDistance - EyeSight * Math.Tan(LaunchAngle * PI / 180)) * 1000
            Next k

        Next j
    End Sub
    ''' <summary>
    ''' Maps mm marks onto the user's scale with one straight line through two known points: the
    ''' entered settings at ShortDist and LongDist. The same factor and offset are applied to every
    ''' metre, yard and slope table.
    ''' </summary>
    Private Sub CalculateSettingValues()
        Dim ShortDistanceSetting As Integer
        Dim LongdistanceSetting As Integer
        Dim ValueFactor As Single
        Dim ValueAdd As Single
        Dim i As Integer
        Dim j As Integer
        Dim x As Integer
        Dim y As Integer
        LongdistanceSetting = Convert.ToInt16(cmbLongSetting.Text)
        ShortDistanceSetting = Convert.ToInt16(cmbShortSetting.Text)
        'First I need to convert the mm calculated settings into actual settings, factor should always be negative
        ValueFactor = ((LongdistanceSetting - ShortDistanceSetting) / (SettingmmM(LongDist) - SettingmmM(ShortDist)))
        ' Example: short setting 50 where mm = 10, and long setting 150 where mm = −30. Then the
        ' factor = 100/(−40) = −2.5 and ValueAdd = 50 + 25 = 75, so mm = −30 maps to 150.
        ' SettingmmM is indexed by whole metres, so ShortDist and LongDist pick metre entries.
        ValueAdd = ShortDistanceSetting - (ValueFactor * SettingmmM(ShortDist))
        For i = 1 To 100 Step 1
            SettingM(i) = (ValueFactor * SettingmmM(i)) + ValueAdd
        Next i
        For j = 1 To 100 Step 1
            SettingY(j) = (ValueFactor * SettingmmY(j)) + ValueAdd
        Next j
        For x = 0 To 8 Step 1
            For y = 10 To 80 Step 10
                SettingSlopeM(x, y / 10) = (ValueFactor * SettingSlopemmM(x, y / 10)) + ValueAdd
            Next y

        Next x
        For x = 0 To 8 Step 1
            For y = 10 To 80 Step 10
                SettingSlopeY(x, y / 10) = (ValueFactor * SettingSlopemmY(x, y / 10)) + ValueAdd
            Next y

        Next x
        DisplaySettings()
        Displaymmperdivision()

    End Sub

    ''' <summary>
    ''' Shows ten distance marks and eight slope marks from the metre or yard tables, depending on
    ''' the units menu. The "000" format rounds to whole numbers and pads them to three digits.
    ''' </summary>
    Private Sub DisplaySettings()
        If MetresToolStripMenuItem.Checked Then
            txtSetting10.Text = Format(SettingM(10), "000")
            txtSetting20.Text = Format(SettingM(20), "000")
            txtSetting30.Text = Format(SettingM(30), "000")
            txtSetting40.Text = Format(SettingM(40), "000")
            txtSetting50.Text = Format(SettingM(50), "000")
            txtSetting60.Text = Format(SettingM(60), "000")
            txtSetting70.Text = Format(SettingM(70), "000")
            txtSetting80.Text = Format(SettingM(80), "000")
            txtSetting90.Text = Format(SettingM(90), "000")
            txtSetting100.Text = Format(SettingM(100), "000")
            ' The slope text is turned into a row: −20 gives −20/10 + 4 = 2, the row that
            ' GetSettings filled with SlopeAngle (2−4)×10 = −20.
            txtSlope10.Text = Format(SettingSlopeM(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 1), "000")
            txtSlope20.Text = Format(SettingSlopeM(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 2), "000")
            txtSlope30.Text = Format(SettingSlopeM(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 3), "000")
            txtSlope40.Text = Format(SettingSlopeM(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 4), "000")
            txtSlope50.Text = Format(SettingSlopeM(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 5), "000")
            txtSlope60.Text = Format(SettingSlopeM(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 6), "000")
            txtSlope70.Text = Format(SettingSlopeM(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 7), "000")
            txtSlope80.Text = Format(SettingSlopeM(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 8), "000")
        Else
            txtSetting10.Text = Format(SettingY(10), "000")
            txtSetting20.Text = Format(SettingY(20), "000")
            txtSetting30.Text = Format(SettingY(30), "000")
            txtSetting40.Text = Format(SettingY(40), "000")
            txtSetting50.Text = Format(SettingY(50), "000")
            txtSetting60.Text = Format(SettingY(60), "000")
            txtSetting70.Text = Format(SettingY(70), "000")
            txtSetting80.Text = Format(SettingY(80), "000")
            txtSetting90.Text = Format(SettingY(90), "000")
            txtSetting100.Text = Format(SettingY(100), "000")
            txtSlope10.Text = Format(SettingSlopeY(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 1), "000")
            txtSlope20.Text = Format(SettingSlopeY(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 2), "000")
            txtSlope30.Text = Format(SettingSlopeY(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 3), "000")
            txtSlope40.Text = Format(SettingSlopeY(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 4), "000")
            txtSlope50.Text = Format(SettingSlopeY(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 5), "000")
            txtSlope60.Text = Format(SettingSlopeY(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 6), "000")
            txtSlope70.Text = Format(SettingSlopeY(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 7), "000")
            txtSlope80.Text = Format(SettingSlopeY(Convert.ToSingle(cmbSlope.Text) / 10 + 4, 8), "000")
        End If
    End Sub

    ''' <summary>
    ''' Takes one thread pitch in mm (25.4/ThreadsPerInch), divides it by 10, scales it by the
    ''' distance and DistMult, and divides by EyeSight. By similar triangles, this projects the
    ''' sight movement out to each target distance.
    ''' </summary>
    Private Sub Displaymmperdivision()
        txtmmdiv10.Text = Format(1 / ThreadsPerInch * 25.4 / 10 * 10 * DistMult / EyeSight, "0.0")
        txtmmdiv20.Text = Format(1 / ThreadsPerInch * 25.4 / 10 * 20 * DistMult / EyeSight, "0.0")
        txtmmdiv30.Text = Format(1 / ThreadsPerInch * 25.4 / 10 * 30 * DistMult / EyeSight, "0.0")
        txtmmdiv40.Text = Format(1 / ThreadsPerInch * 25.4 / 10 * 40 * DistMult / EyeSight, "0.0")
        txtmmdiv50.Text = Format(1 / ThreadsPerInch * 25.4 / 10 * 50 * DistMult / EyeSight, "0.0")
        txtmmdiv60.Text = Format(1 / ThreadsPerInch * 25.4 / 10 * 60 * DistMult / EyeSight, "0.0")
        txtmmdiv70.Text = Format(1 / ThreadsPerInch * 25.4 / 10 * 70 * DistMult / EyeSight, "0.0")
        txtmmdiv80.Text = Format(1 / ThreadsPerInch * 25.4 / 10 * 80 * DistMult / EyeSight, "0.0")
        txtmmdiv90.Text = Format(1 / ThreadsPerInch * 25.4 / 10 * 90 * DistMult / EyeSight, "0.0")
        txtmmdiv100.Text = Format(1 / ThreadsPerInch * 25.4 / 10 * 100 * DistMult / EyeSight, "0.0")
    End Sub

    ''' <summary>
    ''' Slope tables for all nine slopes already exist, so a new slope needs only a redisplay and no
    ''' new simulation.
    ''' </summary>
    Private Sub cmbSlope_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSlope.SelectedIndexChanged

        If (cmbShortSetting.Text <> "") And (cmbLongSetting.Text <> "") Then DisplaySettings()

    End Sub

End Class
