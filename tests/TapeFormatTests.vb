''' <summary>
''' Checks that tape options redraw the tape picture. The info lines appear only inside the band
''' that InfoArea gives and follow the bow's data, while the label side, slope marks and short marks
''' each change the pixels on their own.
''' </summary>
Public Class TapeFormatTests
    ' Left of the tape's spine and 7 to 15.5 mm from the top (at the screen's 96 dpi), the tape
    ' picture holds nothing but the info lines.
    Private Function InfoArea(form As frmMain) As Rectangle
        ' At 96 dpi, rows 27 to 58 are 7.1 to 15.3 mm from the top, and half the width minus 20
        ' pixels keeps the band left of the spine.
        Return New Rectangle(0, 27, form.pbxSightTape.Width \ 2 - 20, 31)
    End Function

    <Fact>
    Public Sub AddInfoPutsLinesFromTheInputsOnTheTape()
        Using form As frmMain = Ui.Start()
            form.CompoundToolStripMenuItem1.PerformClick()
            Dim plain As Bitmap = Ui.Snap(form.pbxSightTape)
            ' With the option off, the band has no ink at all, so any ink found later comes from
            ' the info lines.
            Assert.Equal(0, Ui.Inked(Ui.Snap(form.pbxSightTape, InfoArea(form))))
            form.cbxAddInfoToTape.Checked = True
            Dim compound As Bitmap = Ui.Snap(form.pbxSightTape, InfoArea(form))
            Assert.True(Ui.Inked(compound) > 50)

            ' Still ticked, the lines follow the recurve's inputs and results.
            form.RecurveToolStripMenuItem1.PerformClick()
            Dim recurve As Bitmap = Ui.Snap(form.pbxSightTape, InfoArea(form))
            Assert.True(Ui.Inked(recurve) > 50)
            ' The recurve inputs give different lines from the compound ones.
            Assert.NotEqual(Ui.Pixels(compound), Ui.Pixels(recurve))
            form.CompoundToolStripMenuItem1.PerformClick()
            form.cbxAddInfoToTape.Checked = False
            ' Unticking after going back to compound restores the first picture pixel for pixel,
            ' so the info leaves nothing behind.
            Assert.Equal(Ui.Pixels(plain), Ui.Pixels(Ui.Snap(form.pbxSightTape)))
        End Using
    End Sub

    <Fact>
    Public Sub LabelSideSlopeMarksAndShortMarksEachChangeTheTape()
        Using form As frmMain = Ui.Start()
            form.CompoundToolStripMenuItem1.PerformClick()
            Dim before As Integer() = Ui.Pixels(Ui.Snap(form.pbxSightTape))
            ' The changes build on each other: each picture is compared with the one after the
            ' previous change, so every option must alter the tape by itself.
            For Each change As Action In {Sub() form.cmbLabelSide.Text = "Left",
                                          Sub() form.cbxSlopesettings.Checked = True,
                                          Sub() form.cbxShortSettings.Checked = True}
                change()
                Dim after As Integer() = Ui.Pixels(Ui.Snap(form.pbxSightTape))
                Assert.NotEqual(before, after)
                before = after
            Next
        End Using
    End Sub
End Class
