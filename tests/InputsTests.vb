''' <summary>
''' Checks that editing arrow, bow-type and field-gauging inputs updates the derived boxes and
''' pictures at once, without pressing Go. Pictures are compared as whole pixel arrays made by
''' Ui.Snap and Ui.Pixels.
''' </summary>
Public Class InputsTests
    <Fact>
    Public Sub ArrowInputsUpdateTheirFiguresAndClearOldResults()
        Using form As frmMain = Ui.Start()
            form.CompoundToolStripMenuItem1.PerformClick()
            Assert.NotEqual("", form.txtArrowSpeedm.Text)
            form.cmbArrowLengthmm.Text = "750"
            ' 750 mm divided by 25.4 is 29.53 inches, shown to one decimal as 29.5.
            Assert.Equal("29.5", form.txtArrowLengthinch.Text)
            ' Changing an input clears the speed, setting and mm-per-division results and hides
            ' the tape, so no result from the old length stays on screen.
            Assert.Equal({"", "", ""}, {form.txtArrowSpeedm.Text, form.txtSetting70.Text, form.txtmmdiv70.Text})
            Assert.False(form.pbxSightTape.Visible)
            form.cmbArrowMassGrains.Text = "400"
            ' 400 grains times 0.0648 g per grain is 25.92 g.
            Assert.Equal("25.92", form.txtArrowMassGrams.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BowTypeSetsLabelsSightDiameterAndVanes()
        Using form As frmMain = Ui.Start()
            form.CompoundToolStripMenuItem1.PerformClick()
            Dim compound As Integer() = Ui.Pixels(Ui.Snap(form.pbxSightTape))
            form.RecurveToolStripMenuItem.PerformClick()
            Assert.Equal({"Eye-sight", "Eye-arrow", "15"}, {form.lblPeepSight.Text, form.lblPeepArrow.Text, form.cmbSightDiam.Text})
            Assert.False(form.CompoundToolStripMenuItem.Checked)
            ' The sight diameter is set to the compound value of 40, yet the tape still differs
            ' from the compound one, so the bow type itself changes the drawing.
            form.cmbSightDiam.Text = "40"
            Assert.NotEqual(compound, Ui.Pixels(Ui.Snap(form.pbxSightTape)))
            form.CompoundToolStripMenuItem.PerformClick()
            Assert.Equal({"Peep-sight", "Peep-arrow", "40"}, {form.lblPeepSight.Text, form.lblPeepArrow.Text, form.cmbSightDiam.Text})
            Assert.False(form.RecurveToolStripMenuItem.Checked)
            ' Switching back gives the same pixels as before, so going to recurve and back leaves
            ' no trace.
            Assert.Equal(compound, Ui.Pixels(Ui.Snap(form.pbxSightTape)))
        End Using
    End Sub

    <Fact>
    Public Sub FieldGaugingGivesTargetDistanceAndScopePicture()
        Using form As frmMain = Ui.Start()
            Dim tenRings As Integer() = Ui.Pixels(Ui.Snap(form.pbxGauging))
            form.cmbRingsvisible.Text = "5"
            ' Halving the visible rings from the starting view halves the default 50.0 to 25.0;
            ' the face size of 40 then halves it again to 12.5.
            Assert.Equal("25.0", form.txtFieldTargetdistance.Text)
            Assert.NotEqual(tenRings, Ui.Pixels(Ui.Snap(form.pbxGauging)))
            form.cmbFaceSize.Text = "40"
            Assert.Equal("12.5", form.txtFieldTargetdistance.Text)
        End Using
    End Sub
End Class
