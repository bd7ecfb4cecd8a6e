' Renders three single-page printouts of sight-setting tables, each as a PrintPage handler that
' draws text and lines straight onto the page's Graphics. All three read the form's precomputed
' setting arrays: SettingM and SettingY per distance, and SettingSlopeM and SettingSlopeY per
' slope column and distance step. None of them computes settings, so those arrays must be filled
' before printing starts, and every value is rounded to a whole number as it is drawn. Positions
' come from a millimetre factor converted to page units, with each row and column a fixed multiple
' of a row gap or column gap from a block origin. Each handler sets HasMorePages to False, so each
' print job yields exactly one page.
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Print Procedures"

    ''' <summary>
    ''' Prints four tables on one page: metres and yards settings every 5 units from 5 to 100, a
    ''' metres slope table for 10 to 60 and a yards slope table for 10 to 80, each slope row spread
    ''' across nine angle columns from -40 to +40 degrees.
    ''' </summary>
    Private Sub Print_SightSettingsToPrinter(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim drawStringFormat As New StringFormat(StringFormatFlags.NoClip)
        Dim Picture As Graphics = e.Graphics

        Dim PageUnitsPermm As Single

        ' 100 / 25.4, the number of hundredths of an inch in one millimetre, so a length in mm
        ' times this factor gives page units.
        PageUnitsPermm = 3.937008

        'Coordinates in page units (1/100 inch)
        Dim TO_M_Y As Integer = PageUnitsPermm * 10
        ' Assigning a Single to an Integer rounds it, so the metres origin above is 39 and this
        ' slope-table origin is 433. The blocks stay apart because the main table's last row,
        ' distance 100, is at 39 + 22 × 16 = 391, which is above 433.
        Dim TO_Y_Y As Integer = PageUnitsPermm * 110
        ' Yards slope origin at 591; its last row, distance 80, lands at 591 + 10 × 16 = 751.
        Dim TO_S_Y As Integer = PageUnitsPermm * 150
        Dim Row_Y As Integer
        Dim Row_SP As Integer = PageUnitsPermm * 4   'Gap between rows
        Dim Start_X, S40G_X, S40_X, S30_X, S20_X, S10_X, S0_X, S10G_X, S20G_X, S30G_X As Integer
        ' 59.06 rounds to 59, so the ten column x positions run 39, 98, 157 … 570, each one gap
        ' right of the previous.
        Dim Col_SP As Integer = PageUnitsPermm * 15  'Gap between columns

        'Start at the left-hand edge 
        Start_X = PageUnitsPermm * 10
        ' The four negative-angle columns S40..S10 come first, then S0, then the G columns for
        ' positive angles. The slope headers and the SettingSlope first index 0 to 8 follow this
        ' same left-to-right order.
        S40_X = Start_X + Col_SP
        S30_X = S40_X + Col_SP
        S20_X = S30_X + Col_SP
        S10_X = S20_X + Col_SP
        S0_X = S10_X + Col_SP
        S10G_X = S0_X + Col_SP
        S20G_X = S10G_X + Col_SP
        S30G_X = S20G_X + Col_SP
        S40G_X = S30G_X + Col_SP
        '_______________________________________________________________________________________________________________
        'This routines print the main settings table 5 metre and 5 yard increments
        'Coordinates in units of printer pixels
        Picture.DrawString("Metres", New Font("Arial", 10), Brushes.Black, Start_X, TO_M_Y, drawStringFormat)
        Picture.DrawString("Distance", New Font("Arial", 10), Brushes.Black, Start_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Setting", New Font("Arial", 10), Brushes.Black, S40_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        ' Row index is I / 5 + 2, so distance 5 lands on row 3 at 39 + 3 × 16 = 87 and distance
        ' 100 on row 22. Row 0 holds the unit title, row 1 the headers and row 2 stays empty.
        For I = 5 To 100 Step 5
            Row_Y = TO_M_Y + (I / 5 + 2) * Row_SP
            Picture.DrawString(I, New Font("Arial", 10), Brushes.Black, Start_X, Row_Y, drawStringFormat)
            ' Format "0" rounds the stored setting to a whole number; SettingM needs an element
            ' for every multiple of 5 up to 100.
            Picture.DrawString(Format$(SettingM(I), "0"), New Font("Arial", 10), Brushes.Black, S40_X, Row_Y, drawStringFormat)
        Next

        ' The yards table reuses the metres rows but sits further right. Its distances go in the
        ' third column (S20_X) and its settings in the fourth (S10_X), since S10_X lies one gap
        ' right of S20_X.
        Picture.DrawString("Yards", New Font("Arial", 10), Brushes.Black, S20_X, TO_M_Y, drawStringFormat)
        Picture.DrawString("Distance", New Font("Arial", 10), Brushes.Black, S20_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Setting", New Font("Arial", 10), Brushes.Black, S10_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        ' Draws an empty string on row 2, so nothing visible appears there.
        Picture.DrawString("", New Font("Arial", 10), Brushes.Black, S20_X, TO_M_Y + 2 * Row_SP, drawStringFormat)

        For I = 5 To 100 Step 5
            Row_Y = TO_M_Y + (I / 5 + 2) * Row_SP
            Picture.DrawString(I, New Font("Arial", 10), Brushes.Black, S20_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingY(I), "0"), New Font("Arial", 10), Brushes.Black, S10_X, Row_Y, drawStringFormat)
        Next
        '_______________________________________________________________________________________________________________

        'This routines print the slope table 10 metre and 10 yard increments
        Picture.DrawString("Metres", New Font("Arial", 10), Brushes.Black, Start_X, TO_Y_Y, drawStringFormat)
        Picture.DrawString("Distance", New Font("Arial", 10), Brushes.Black, Start_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("-40 deg", New Font("Arial", 10), Brushes.Black, S40_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("-30 deg", New Font("Arial", 10), Brushes.Black, S30_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("-20 deg", New Font("Arial", 10), Brushes.Black, S20_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("-10 deg", New Font("Arial", 10), Brushes.Black, S10_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("0 deg", New Font("Arial", 10), Brushes.Black, S0_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("+10 deg", New Font("Arial", 10), Brushes.Black, S10G_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("+20 deg", New Font("Arial", 10), Brushes.Black, S20G_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("+30 deg", New Font("Arial", 10), Brushes.Black, S30G_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("+40 deg", New Font("Arial", 10), Brushes.Black, S40G_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)

        ' Steps of 10 give second indices I / 10 = 1 to 6, while the first index 0 to 8 picks the
        ' slope column in header order from -40 to +40 degrees. For I = 30 the row is 433 + 5 × 16
        ' = 513.
        For I = 10 To 60 Step 10
            Row_Y = TO_Y_Y + (I / 10 + 2) * Row_SP
            Picture.DrawString(I, New Font("Arial", 10), Brushes.Black, Start_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeM(0, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S40_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeM(1, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S30_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeM(2, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S20_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeM(3, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S10_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeM(4, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S0_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeM(5, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S10G_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeM(6, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S20G_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeM(7, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S30G_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeM(8, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S40G_X, Row_Y, drawStringFormat)
        Next

        Picture.DrawString("Yards", New Font("Arial", 10), Brushes.Black, Start_X, TO_S_Y, drawStringFormat)
        Picture.DrawString("Distance", New Font("Arial", 10), Brushes.Black, Start_X, TO_S_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("-40 deg", New Font("Arial", 10), Brushes.Black, S40_X, TO_S_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("-30 deg", New Font("Arial", 10), Brushes.Black, S30_X, TO_S_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("-20 deg", New Font("Arial", 10), Brushes.Black, S20_X, TO_S_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("-10 deg", New Font("Arial", 10), Brushes.Black, S10_X, TO_S_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("0 deg", New Font("Arial", 10), Brushes.Black, S0_X, TO_S_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("+10 deg", New Font("Arial", 10), Brushes.Black, S10G_X, TO_S_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("+20 deg", New Font("Arial", 10), Brushes.Black, S20G_X, TO_S_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("+30 deg", New Font("Arial", 10), Brushes.Black, S30G_X, TO_S_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("+40 deg", New Font("Arial", 10), Brushes.Black, S40G_X, TO_S_Y + 1 * Row_SP, drawStringFormat)

        ' Runs two rows longer than the metres slope table, so SettingSlopeY needs second indices
        ' 1 to 8.
        For I = 10 To 80 Step 10
            Row_Y = TO_S_Y + (I / 10 + 2) * Row_SP
            Picture.DrawString(I, New Font("Arial", 10), Brushes.Black, Start_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeY(0, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S40_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeY(1, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S30_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeY(2, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S20_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeY(3, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S10_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeY(4, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S0_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeY(5, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S10G_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeY(6, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S20G_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeY(7, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S30G_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingSlopeY(8, I / 10), "0"), New Font("Arial", 10), Brushes.Black, S40G_X, Row_Y, drawStringFormat)
        Next
        ' The format is shared by every DrawString call above, so it is released only after the
        ' last one.
        drawStringFormat.Dispose()
        ' Tells the print document this was the final page.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Prints every metre and yard distance from 2 to 90, each unit as three distance/setting
    ''' column pairs. The first pair covers 2..30, the second 31..60 and the third 61..90.
    ''' </summary>
    Private Sub Print_1Metre1YardIncrementsToPrinter(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim drawStringFormat As New StringFormat(StringFormatFlags.NoClip)
        Dim Picture As Graphics = e.Graphics

        Dim PageUnitsPermm As Single

        PageUnitsPermm = 3.937008

        'Coordinates in page units (1/100 inch)
        Dim TO_M_Y As Integer = PageUnitsPermm * 10
        Dim Row_Y As Integer
        Dim Row_SP As Integer = PageUnitsPermm * 4   'Gap between rows
        Dim Start_X, M_S_X, M1_D_X, M1_S_X, M2_D_X, M2_S_X, Y_D_X, Y_S_X, Y1_D_X, Y1_S_X, Y2_D_X, Y2_S_X As Integer
        Dim Col_SP As Integer = PageUnitsPermm * 15  'Gap between columns

        'Start at the left-hand edge 
        Start_X = PageUnitsPermm * 10
        ' x positions step by one column gap: 39, 98, 157, 216, 275 and 334 for the metres pairs.
        M_S_X = Start_X + Col_SP
        M1_D_X = M_S_X + Col_SP
        M1_S_X = M1_D_X + Col_SP
        M2_D_X = M1_S_X + Col_SP
        M2_S_X = M2_D_X + Col_SP
        ' The doubled gap leaves one empty column between the metres and yards blocks, putting the
        ' yards distances at 452 and the last yards setting column at 747.
        Y_D_X = M2_S_X + 2 * Col_SP
        Y_S_X = Y_D_X + Col_SP
        Y1_D_X = Y_S_X + Col_SP
        Y1_S_X = Y1_D_X + Col_SP
        Y2_D_X = Y1_S_X + Col_SP
        Y2_S_X = Y2_D_X + Col_SP

        '_______________________________________________________________________________________________________________

        'This routines print the main settings table 1 metre and 1 yard increments
        'Coordinates in units of printer pixels
        Picture.DrawString("Metres", New Font("Arial", 10), Brushes.Black, Start_X, TO_M_Y, drawStringFormat)
        Picture.DrawString("Distance", New Font("Arial", 10), Brushes.Black, Start_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Setting", New Font("Arial", 10), Brushes.Black, M_S_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Distance", New Font("Arial", 10), Brushes.Black, M1_D_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Setting", New Font("Arial", 10), Brushes.Black, M1_S_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Distance", New Font("Arial", 10), Brushes.Black, M2_D_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Setting", New Font("Arial", 10), Brushes.Black, M2_S_X, TO_M_Y + 1 * Row_SP, drawStringFormat)

        ' Row 2 has no first-pair entry, so the second and third pairs start here with 31 and 61.
        ' The loop then fills rows 3 to 31 with 2..30, 32..60 and 62..90.
        Picture.DrawString("31", New Font("Arial", 10), Brushes.Black, M1_D_X, TO_M_Y + 2 * Row_SP, drawStringFormat)
        Picture.DrawString(Format$(SettingM(31), "0"), New Font("Arial", 10), Brushes.Black, M1_S_X, TO_M_Y + 2 * Row_SP, drawStringFormat)
        Picture.DrawString("61", New Font("Arial", 10), Brushes.Black, M2_D_X, TO_M_Y + 2 * Row_SP, drawStringFormat)
        Picture.DrawString(Format$(SettingM(61), "0"), New Font("Arial", 10), Brushes.Black, M2_S_X, TO_M_Y + 2 * Row_SP, drawStringFormat)

        For I = 2 To 30
            ' Row index I + 1 puts distance 2 on row 3 (39 + 3 × 16 = 87) and distance 30 on row
            ' 31 (39 + 31 × 16 = 535). The same row carries I + 30 and I + 60 in the other two
            ' pairs.
            Row_Y = TO_M_Y + (I + 1) * Row_SP
            Picture.DrawString(I, New Font("Arial", 10), Brushes.Black, Start_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingM(I), "0"), New Font("Arial", 10), Brushes.Black, M_S_X, Row_Y, drawStringFormat)
            Picture.DrawString(I + 30, New Font("Arial", 10), Brushes.Black, M1_D_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingM(I + 30), "0"), New Font("Arial", 10), Brushes.Black, M1_S_X, Row_Y, drawStringFormat)
            Picture.DrawString(I + 60, New Font("Arial", 10), Brushes.Black, M2_D_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingM(I + 60), "0"), New Font("Arial", 10), Brushes.Black, M2_S_X, Row_Y, drawStringFormat)
        Next

        ' Same layout as the metres block, on identical rows, drawn from SettingY at the yards x
        ' positions.
        Picture.DrawString("Yards", New Font("Arial", 10), Brushes.Black, Y_D_X, TO_M_Y, drawStringFormat)
        Picture.DrawString("Distance", New Font("Arial", 10), Brushes.Black, Y_D_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Setting", New Font("Arial", 10), Brushes.Black, Y_S_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Distance", New Font("Arial", 10), Brushes.Black, Y1_D_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Setting", New Font("Arial", 10), Brushes.Black, Y1_S_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Distance", New Font("Arial", 10), Brushes.Black, Y2_D_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("Setting", New Font("Arial", 10), Brushes.Black, Y2_S_X, TO_M_Y + 1 * Row_SP, drawStringFormat)

        Picture.DrawString("31", New Font("Arial", 10), Brushes.Black, Y1_D_X, TO_M_Y + 2 * Row_SP, drawStringFormat)
        Picture.DrawString(Format$(SettingY(31), "0"), New Font("Arial", 10), Brushes.Black, Y1_S_X, TO_M_Y + 2 * Row_SP, drawStringFormat)
        Picture.DrawString("61", New Font("Arial", 10), Brushes.Black, Y2_D_X, TO_M_Y + 2 * Row_SP, drawStringFormat)
        Picture.DrawString(Format$(SettingY(61), "0"), New Font("Arial", 10), Brushes.Black, Y2_S_X, TO_M_Y + 2 * Row_SP, drawStringFormat)
        ' SettingY must hold entries up to 90 for the third pair.
        For I = 2 To 30
            Row_Y = TO_M_Y + (I + 1) * Row_SP
            Picture.DrawString(I, New Font("Arial", 10), Brushes.Black, Y_D_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingY(I), "0"), New Font("Arial", 10), Brushes.Black, Y_S_X, Row_Y, drawStringFormat)
            Picture.DrawString(I + 30, New Font("Arial", 10), Brushes.Black, Y1_D_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingY(I + 30), "0"), New Font("Arial", 10), Brushes.Black, Y1_S_X, Row_Y, drawStringFormat)
            Picture.DrawString(I + 60, New Font("Arial", 10), Brushes.Black, Y2_D_X, Row_Y, drawStringFormat)
            Picture.DrawString(Format$(SettingY(I + 60), "0"), New Font("Arial", 10), Brushes.Black, Y2_S_X, Row_Y, drawStringFormat)
        Next
        drawStringFormat.Dispose()

        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Prints two small boxed key-tag tables, one for metres and one for yards. Each lists
    ''' distance, setting and a millimetre value, then the arrow velocity, with a horizontal divider
    ''' across the middle.
    ''' </summary>
    Private Sub Print_KeyTagSettingsToPrinter(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim drawStringFormat As New StringFormat(StringFormatFlags.NoClip)
        Dim Picture As Graphics = e.Graphics

        Dim myPen As System.Drawing.Pen = New Pen(Drawing.Color.Black, 1)

        Dim PageUnitsPermm, MidPoint As Single

        PageUnitsPermm = 3.937008

        'Coordinates in page units (1/100 inch)
        Dim TO_M_Y As Integer = PageUnitsPermm * 10
        Dim TO_Y_Y As Integer = PageUnitsPermm * 100
        ' A tighter grid than the other printouts: 11.81 rounds to 12 here, and Col_SP below
        ' rounds 23.62 to 24.
        Dim Row_SP As Integer = PageUnitsPermm * 3   'Gap between rows
        Dim Start_X, C1_X, C2_X, C3_X, End_X As Integer
        Dim Col_SP As Integer

        Col_SP = PageUnitsPermm * 6
        'Start at the left-hand edge 
        Start_X = PageUnitsPermm * 10
        ' 39 + 11.81 rounds to 51, giving columns at 51, 75 and 99 and a right edge of 99 + 24 +
        ' 3.94, which rounds to 127.
        C1_X = Start_X + 3 * PageUnitsPermm
        C2_X = C1_X + Col_SP
        C3_X = C2_X + Col_SP
        End_X = C3_X + Col_SP + 1 * PageUnitsPermm

        ' The mm column is distance × 25.4 / ThreadsPerInch / EyeSight. For example, with 32 and
        ' 0.5 the factor is 0.79375 / 0.5 = 1.5875, so distance 20 prints as 31.75 rounded to 32.
        Dim YardMetreConversion As Single = 25.4 / ThreadsPerInch
        Dim Yards_To_Print, Metres_To_Print As Single
        Yards_To_Print = YardMetreConversion / EyeSight
        ' This factor is the one above scaled by YardsToMetres. The yards table multiplies its
        ' distances by it, and the metres table uses Yards_To_Print.
        Metres_To_Print = YardMetreConversion / EyeSight * YardsToMetres
        'Metres
        Picture.DrawString("ACC Sights", New Font("Arial", 8), Brushes.Black, C1_X, TO_M_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("D", New Font("Arial", 8), Brushes.Black, C1_X, TO_M_Y + 2 * Row_SP, drawStringFormat)
        Picture.DrawString("M", New Font("Arial", 8), Brushes.Black, C2_X, TO_M_Y + 2 * Row_SP, drawStringFormat)
        Picture.DrawString("mm", New Font("Arial", 8), Brushes.Black, C3_X, TO_M_Y + 2 * Row_SP, drawStringFormat)

        Dim Row_Y_Temp As Integer

        For I = 5 To 45 Step 5
            ' Rows 3 to 11 hold distances 5 to 45 (row = I / 5 + 2).
            Row_Y_Temp = TO_M_Y + (I / 5 + 2) * Row_SP
            Picture.DrawString(I, New Font("Arial", 8), Brushes.Black, C1_X, Row_Y_Temp, drawStringFormat)
            Picture.DrawString(Format$(SettingM(I), "0"), New Font("Arial", 8), Brushes.Black, C2_X, Row_Y_Temp, drawStringFormat)
            Picture.DrawString(Format$(I * Yards_To_Print, "0"), New Font("Arial", 8), Brushes.Black, C3_X, Row_Y_Temp, drawStringFormat)
        Next
        For J = 50 To 90 Step 5
            ' J / 5 + 4 skips two rows, so 50 lands on row 14 and 90 on row 22 (39 + 22 × 12 =
            ' 303). That leaves rows 12 and 13 empty where the divider is drawn.
            Row_Y_Temp = TO_M_Y + (J / 5 + 4) * Row_SP
            Picture.DrawString(J, New Font("Arial", 8), Brushes.Black, C1_X, Row_Y_Temp, drawStringFormat)
            Picture.DrawString(Format$(SettingM(J), "0"), New Font("Arial", 8), Brushes.Black, C2_X, Row_Y_Temp, drawStringFormat)
            Picture.DrawString(Format$(J * Yards_To_Print, "0"), New Font("Arial", 8), Brushes.Black, C3_X, Row_Y_Temp, drawStringFormat)
        Next

        ' Relies on Row_Y_Temp still holding the distance-90 row after the loop, so the extra 18
        ' entry lands at 315 and the velocity at 327. The box and divider also derive from this
        ' value, so changing either loop moves them all.
        Picture.DrawString("18", New Font("Arial", 8), Brushes.Black, C1_X, Row_Y_Temp + Row_SP, drawStringFormat)
        Picture.DrawString(Format$(SettingM(18), "0"), New Font("Arial", 8), Brushes.Black, C2_X, Row_Y_Temp + Row_SP, drawStringFormat)
        Picture.DrawString(Format$(18 * Yards_To_Print, "0"), New Font("Arial", 8), Brushes.Black, C3_X, Row_Y_Temp + Row_SP, drawStringFormat)

        ' Velocity is shown to one decimal, unlike the whole-number settings.
        Picture.DrawString(Format$(ArrowVelocity, "0.0"), New Font("Arial", 8), Brushes.Black, C1_X, Row_Y_Temp + 2 * Row_SP, drawStringFormat)
        Picture.DrawString("m/s", New Font("Arial", 8), Brushes.Black, C3_X, Row_Y_Temp + 2 * Row_SP, drawStringFormat)

        ' The box runs from TO_M_Y to four rows below the 90 row (303 + 48 = 351), with sides at
        ' Start_X and End_X.
        Picture.DrawLine(myPen, Start_X, TO_M_Y, End_X, TO_M_Y)
        Picture.DrawLine(myPen, Start_X, Row_Y_Temp + 4 * Row_SP, End_X, Row_Y_Temp + 4 * Row_SP)
        Picture.DrawLine(myPen, Start_X, TO_M_Y, Start_X, Row_Y_Temp + 4 * Row_SP)
        Picture.DrawLine(myPen, End_X, TO_M_Y, End_X, Row_Y_Temp + 4 * Row_SP)
        ' Midway between 39 and 351 is 195, which is row 13, the blank gap between the 45 and 50
        ' rows.
        MidPoint = (TO_M_Y + Row_Y_Temp + 4 * Row_SP) / 2
        ' CSng keeps all four arguments Single, so the Single-coordinate DrawLine overload is used
        ' and MidPoint keeps any fraction.
        Picture.DrawLine(myPen, CSng(Start_X), MidPoint, CSng(End_X), MidPoint)
        'Yards
        Picture.DrawString("ACC Sights", New Font("Arial", 8), Brushes.Black, C1_X, TO_Y_Y + 1 * Row_SP, drawStringFormat)
        Picture.DrawString("D", New Font("Arial", 8), Brushes.Black, C1_X, TO_Y_Y + 2 * Row_SP, drawStringFormat)
        Picture.DrawString("Y", New Font("Arial", 8), Brushes.Black, C2_X, TO_Y_Y + 2 * Row_SP, drawStringFormat)
        Picture.DrawString("mm", New Font("Arial", 8), Brushes.Black, C3_X, TO_Y_Y + 2 * Row_SP, drawStringFormat)
        For I = 5 To 45 Step 5
            ' Same row formulas from origin TO_Y_Y, which rounds to 394; the mm column here uses
            ' Metres_To_Print.
            Row_Y_Temp = TO_Y_Y + (I / 5 + 2) * Row_SP
            Picture.DrawString(I, New Font("Arial", 8), Brushes.Black, C1_X, Row_Y_Temp, drawStringFormat)
            Picture.DrawString(Format$(SettingY(I), "0"), New Font("Arial", 8), Brushes.Black, C2_X, Row_Y_Temp, drawStringFormat)
            Picture.DrawString(Format$(I * Metres_To_Print, "0"), New Font("Arial", 8), Brushes.Black, C3_X, Row_Y_Temp, drawStringFormat)
        Next

        For J = 50 To 90 Step 5
            ' Distance 90 ends at 394 + 22 × 12 = 658.
            Row_Y_Temp = TO_Y_Y + (J / 5 + 4) * Row_SP
            Picture.DrawString(J, New Font("Arial", 8), Brushes.Black, C1_X, Row_Y_Temp, drawStringFormat)
            Picture.DrawString(Format$(SettingY(J), "0"), New Font("Arial", 8), Brushes.Black, C2_X, Row_Y_Temp, drawStringFormat)
            Picture.DrawString(Format$(J * Metres_To_Print, "0"), New Font("Arial", 8), Brushes.Black, C3_X, Row_Y_Temp, drawStringFormat)
        Next
        ' The extra trailing row in this table is distance 100, so SettingY must reach index 100.
        Picture.DrawString("100", New Font("Arial", 8), Brushes.Black, C1_X, Row_Y_Temp + Row_SP, drawStringFormat)
        Picture.DrawString(Format$(SettingY(100), "0"), New Font("Arial", 8), Brushes.Black, C2_X, Row_Y_Temp + Row_SP, drawStringFormat)
        Picture.DrawString(Format$(100 * Metres_To_Print, "0"), New Font("Arial", 8), Brushes.Black, C3_X, Row_Y_Temp + Row_SP, drawStringFormat)

        Picture.DrawString(Format$(ArrowVelocity, "0.0"), New Font("Arial", 8), Brushes.Black, C1_X, Row_Y_Temp + 2 * Row_SP, drawStringFormat)
        Picture.DrawString("m/s", New Font("Arial", 8), Brushes.Black, C3_X, Row_Y_Temp + 2 * Row_SP, drawStringFormat)

        Picture.DrawLine(myPen, Start_X, TO_Y_Y, End_X, TO_Y_Y)
        ' This box extends five rows below the 90 row (658 + 60 = 718), one row more than the
        ' metres box.
        Picture.DrawLine(myPen, Start_X, Row_Y_Temp + 5 * Row_SP, End_X, Row_Y_Temp + 5 * Row_SP)
        Picture.DrawLine(myPen, Start_X, TO_Y_Y, Start_X, Row_Y_Temp + 5 * Row_SP)
        Picture.DrawLine(myPen, End_X, TO_Y_Y, End_X, Row_Y_Temp + 5 * Row_SP)
        ' The midpoint still counts four rows: (394 + 706) / 2 = 550, row 13 of this table, in the
        ' gap between 45 and 50.
        MidPoint = (TO_Y_Y + Row_Y_Temp + 4 * Row_SP) / 2
        Picture.DrawLine(myPen, CSng(Start_X), MidPoint, CSng(End_X), MidPoint)
        ' Pen and format are released only after all lines and text are drawn.
        myPen.Dispose() : drawStringFormat.Dispose()
        e.HasMorePages = False
    End Sub


#End Region


End Class
