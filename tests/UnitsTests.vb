''' <summary>
''' Checks that switching to yards relabels every unit and converts the settings and mm per
''' division, and that switching back to metres restores the original text exactly. MmPerDivision
''' returns the ten boxes for 10 to 100 in order.
''' </summary>
Public Class UnitsTests
    Private Function MmPerDivision(form As frmMain) As TextBox()
        Return {form.txtmmdiv10, form.txtmmdiv20, form.txtmmdiv30, form.txtmmdiv40, form.txtmmdiv50,
                form.txtmmdiv60, form.txtmmdiv70, form.txtmmdiv80, form.txtmmdiv90, form.txtmmdiv100}
    End Function

    <Fact>
    Public Sub YardsRelabelAndShowYardSettingsAndMmPerDivision()
        Using form As frmMain = Ui.Start()
            form.CompoundToolStripMenuItem1.PerformClick()
            Dim metres As String() = MmPerDivision(form).Select(Function(box) box.Text).ToArray()
            Assert.Equal("561", form.txtSetting70.Text)

            form.YardsToolStripMenuItem.PerformClick()
            Assert.Equal("y", form.lblSetting10Unit.Text)
            Assert.Equal("y", form.lblSlope80Unit.Text)
            ' 70 yards is 64 m, nearer than 70 m, so the setting must fall below the metre value
            ' of 561.
            Assert.InRange(CInt(form.txtSetting70.Text), 500, 560)
            For i As Integer = 0 To 9
                ' Each value must equal the metre value times 0.9144 within 0.1: a metre value of
                ' 10.0 must become 9.04 to 9.24.
                Assert.InRange(CDbl(MmPerDivision(form)(i).Text), CDbl(metres(i)) * 0.9144 - 0.1, CDbl(metres(i)) * 0.9144 + 0.1)
            Next
            ' The 100 box is included in the change, not only the boxes that have settings.
            Assert.NotEqual(metres(9), form.txtmmdiv100.Text)

            form.MetresToolStripMenuItem.PerformClick()
            Assert.Equal("m", form.lblSetting10Unit.Text)
            Assert.Equal("561", form.txtSetting70.Text)
            ' Back in metres, the text matches exactly, so the switch recomputes from the inputs
            ' and carries no rounding error from the yard values.
            Assert.Equal(metres, MmPerDivision(form).Select(Function(box) box.Text).ToArray())
        End Using
    End Sub
End Class
