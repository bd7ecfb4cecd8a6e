''' <summary>
''' Covers the two ways the form computes a tape: from two known settings with a threads per inch,
''' or from a measured sight gap followed by Go. It also covers the slope list and the two
''' sample-data items. Flat and Slope return the eight boxes for 10 to 80 in the same order, so
''' their arrays can be compared element by element.
''' </summary>
Public Class SightTests
    Private Function Flat(form As frmMain) As String()
        Return {form.txtSetting10.Text, form.txtSetting20.Text, form.txtSetting30.Text, form.txtSetting40.Text,
                form.txtSetting50.Text, form.txtSetting60.Text, form.txtSetting70.Text, form.txtSetting80.Text}
    End Function

    Private Function Slope(form As frmMain) As String()
        Return {form.txtSlope10.Text, form.txtSlope20.Text, form.txtSlope30.Text, form.txtSlope40.Text,
                form.txtSlope50.Text, form.txtSlope60.Text, form.txtSlope70.Text, form.txtSlope80.Text}
    End Function

    <Fact>
    Public Sub TwoKnownSettingsGiveGapSpeedTurnOverTapeAndLists()
        Using form As frmMain = Ui.Start()
            Dim messages = Ui.Answering(
                Sub()
                    ' The form prompts as the inputs arrive: the short setting on its own asks for
                    ' the threads per inch, and once that is given it asks for the two settings,
                    ' so the two messages come in this order.
                    form.cmbShortSetting.Text = "266"
                    form.cmbThreadPerInch.Text = "24"
                    form.cmbLongSetting.Text = "561"
                End Sub)
            Assert.Equal({"Enter a value for the threads per inch", "Now enter the settings for each of the two distances"}, messages)
            Assert.Equal("31.2", form.cmbSightGap.Text)
            Dim metresPerSecond As Double = CDbl(form.txtArrowSpeedm.Text)
            ' ft/s should equal m/s times 3.2808, and the 0.3 margin covers the rounding of both
            ' shown values.
            Assert.InRange(CDbl(form.txtArrowSpeedft.Text), metresPerSecond * 3.2808 - 0.3, metresPerSecond * 3.2808 + 0.3)
            ' Only a plausible range is checked here, not an exact turn-over value.
            Assert.InRange(CInt(form.txtSightTurnOver.Text), 5, 25)
            ' The long setting entered as 561 shows up unchanged in the 70 box.
            Assert.Equal("561", form.txtSetting70.Text)
            Assert.NotEqual("", form.txtmmdiv100.Text)
            Assert.True(form.pbxSightTape.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub MeasuredSightGapAndGoGiveSpeedAndTurnOverButNoSettings()
        Using form As frmMain = Ui.Start()
            form.cmbSightGap.Text = "31.1"
            form.cmbArrowDiametermm.Text = "6"
            ' Changing inputs does not compute anything until Go is pressed.
            Assert.Equal("", form.txtArrowSpeedm.Text)
            form.btnGo.PerformClick()
            Assert.NotEqual("", form.txtArrowSpeedm.Text)
            Assert.NotEqual("", form.txtSightTurnOver.Text)
            Assert.True(form.pbxSightTape.Visible)
            ' Without a threads per inch the form can find the speed and the turn-over, but it
            ' cannot give the settings.
            Assert.Equal("", form.txtSetting70.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SlopeListFollowsTheSlopeAndMatchesFlatGroundAtZero()
        Using form As frmMain = Ui.Start()
            form.CompoundToolStripMenuItem1.PerformClick()
            Dim level As String() = Slope(form)
            ' On level ground the slope list must equal the flat list box for box.
            Assert.Equal(Flat(form), level)
            form.cmbSlope.Text = "-30"
            Assert.NotEqual(level, Slope(form))
            form.cmbSlope.Text = "0"
            ' Going back to 0 after -30 restores exactly the level values, so the slope list is
            ' computed fresh each time and does not drift.
            Assert.Equal(level, Slope(form))
        End Using
    End Sub

    <Fact>
    Public Sub SampleDataFillsTheInputsAndCalculates()
        Using form As frmMain = Ui.Start()
            form.CompoundToolStripMenuItem1.PerformClick()
            ' 380 grains is 24.62 g (380 times 0.0648 is 24.62), and these values include the
            ' sight gap and the 70 setting that the sample produces.
            Assert.Equal({"710", "380", "24.62", "Peep-sight", "31.2", "561"},
                         {form.cmbArrowLengthmm.Text, form.cmbArrowMassGrains.Text, form.txtArrowMassGrams.Text, form.lblPeepSight.Text, form.cmbSightGap.Text, form.txtSetting70.Text})
            Assert.NotEqual("", form.txtArrowSpeedm.Text)
            form.RecurveToolStripMenuItem1.PerformClick()
            ' 360 grains times 0.0648 is 23.33 g; the recurve sample replaces every value the
            ' compound sample filled in.
            Assert.Equal({"700", "360", "23.33", "Eye-sight", "72.3", "748"},
                         {form.cmbArrowLengthmm.Text, form.cmbArrowMassGrains.Text, form.txtArrowMassGrams.Text, form.lblPeepSight.Text, form.cmbSightGap.Text, form.txtSetting70.Text})
            Assert.NotEqual("", form.txtArrowSpeedm.Text)
        End Using
    End Sub
End Class
