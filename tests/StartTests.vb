''' <summary>
''' A fresh form shows 700 mm as 27.6 inches (700 / 25.4 is 27.56), a field distance and a drawn
''' scope picture, but no tape until results exist.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartsWithDefaultsAndScopePicture()
        Using form As frmMain = Ui.Start()
            Assert.Equal("700", form.cmbArrowLengthmm.Text)
            Assert.Equal("27.6", form.txtArrowLengthinch.Text)
            Assert.Equal("24.62", form.txtArrowMassGrams.Text)
            Assert.Equal("50.0", form.txtFieldTargetdistance.Text)
            Assert.True(Ui.Inked(Ui.Snap(form.pbxGauging)) > 100)
            Assert.False(form.pbxSightTape.Visible)
        End Using
    End Sub
End Class
