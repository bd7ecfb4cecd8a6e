Imports System.Collections.Generic
Imports System.IO

''' <summary>
''' Drives saving, loading and table export through the main form's menus, with real file dialogs
''' answered by Ui.Answering and Ui.ChooseFile, and checks the message boxes each action raises.
''' Every test writes to a fresh temporary path from NewPath and deletes it before the form is
''' disposed. The save and load test switches to other sample data between the two steps, so
''' matching values afterwards can only have come from the file. The refusal test checks that a
''' rejected load leaves the inputs untouched and that an impossible save path still produces a
''' message.
''' </summary>
Public Class FileTests
    Private Function NewPath() As String
        ' A GUID in "N" format gives 32 hex digits with no dashes, so each call names a new file
        ' in the temp folder and a file left by an earlier run is never picked up.
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
    End Function

    <Fact>
    Public Sub SavedSettingsLoadBackIntoAChangedForm()
        Using form As frmMain = Ui.Start()
            ' The compound sample data fills the inputs and computes results, so a sight gap is
            ' shown and saving is allowed.
            form.CompoundToolStripMenuItem1.PerformClick()
            form.YardsToolStripMenuItem.PerformClick()
            ' This snapshot is taken after the switch to yards, so the file must bring back the
            ' yard settings and not the metre ones.
            Dim saved As String() = {form.cmbArrowLengthmm.Text, form.cmbSightGap.Text, form.txtArrowSpeedm.Text, form.txtSetting70.Text, form.txtmmdiv70.Text}
            Dim file As String = NewPath()
            ' Exactly one message is expected: the save dialog is answered by typing the path and
            ' pressing Save, and then only the confirmation box opens.
            Assert.Equal({"The data has been written to a file"},
                         Ui.Answering(Sub() form.SaveToolStripMenuItem.PerformClick(), Sub(dialog) Ui.ChooseFile(dialog, file)))

            ' The recurve sample data overwrites these same fields with different values, for
            ' example an arrow length of 700 instead of 710.
            form.RecurveToolStripMenuItem1.PerformClick()
            ' Pointing the open dialog at the temp folder makes its file list include the file
            ' that was just saved.
            form.OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(file)
            Dim listed As New List(Of String)
            Dim messages = Ui.Answering(
                Sub() form.LoadToolStripMenuItem.PerformClick(),
                Sub(dialog)
                    ' The names in the dialog's list are recorded before the path is typed, which
                    ' shows the file can be found by browsing and not only by typing its name.
                    listed.AddRange(Ui.Find(Of ListView)(dialog).Items.Cast(Of ListViewItem).Select(Function(entry) entry.Text))
                    Ui.ChooseFile(dialog, file)
                End Sub)
            Assert.Contains(Path.GetFileName(file), listed)
            Assert.Equal(1, messages.Count)
            Assert.StartsWith("That is a sight setting file, created: ", messages(0))
            Assert.Equal(saved, {form.cmbArrowLengthmm.Text, form.cmbSightGap.Text, form.txtArrowSpeedm.Text, form.txtSetting70.Text, form.txtmmdiv70.Text})
            ' The load also restores the unit and the bow type: the yard label, the peep-sight
            ' label and the compound sight diameter of 40 come back even though recurve data was
            ' loaded.
            Assert.Equal({"y", "Peep-sight", "40"}, {form.lblSetting70Unit.Text, form.lblPeepSight.Text, form.cmbSightDiam.Text})
            IO.File.Delete(file)
        End Using
    End Sub

    <Fact>
    Public Sub LoadRefusesOtherFilesAndSaveNeedsASightGap()
        Using form As frmMain = Ui.Start()
            ' A fresh form shows no sight tape, so the save is refused with a message before any
            ' file dialog opens.
            Assert.Equal({"Sight setting data can only be saved if a sight gap is shown"},
                         Ui.Answering(Sub() form.SaveToolStripMenuItem.PerformClick()))
            Dim file As String = NewPath()
            ' A plain text file without the sight-setting content, which the load must reject.
            IO.File.WriteAllText(file, "Shopping list" & vbCrLf & "arrows" & vbCrLf)
            Assert.Equal({"That file does not have sight settings"},
                         Ui.Answering(Sub() form.LoadToolStripMenuItem.PerformClick(), Sub(dialog) Ui.ChooseFile(dialog, file)))
            ' The default 700 is still shown, which proves the rejected file changed nothing.
            Assert.Equal("700", form.cmbArrowLengthmm.Text)

            ' A file cannot be made inside another file: the save says why instead of nothing.
            form.CompoundToolStripMenuItem1.PerformClick()
            ' The path treats an existing file as a folder, so the write cannot succeed, and the
            ' test expects a message rather than silence.
            Dim messages = Ui.Answering(Sub() form.SaveToolStripMenuItem.PerformClick(), Sub(dialog) Ui.ChooseFile(dialog, Path.Combine(file, "settings.txt")))
            Assert.Equal(1, messages.Count)
            ' Only the file name is checked, so the rest of the error wording can change without
            ' breaking the test.
            Assert.Contains("settings.txt", messages(0))
            IO.File.Delete(file)
        End Using
    End Sub

    <Fact>
    Public Sub TableToFileWritesBothTablesWithTheSettingsShown()
        Using form As frmMain = Ui.Start()
            ' A fresh form has no threads per inch and no settings, so the export is refused
            ' before any dialog opens.
            Assert.Equal({"A sight setting table can only be saved if a threads per inch has been selected and settings entered for two distances"},
                         Ui.Answering(Sub() form.TableToFileToolStripMenuItem.PerformClick()))
            form.CompoundToolStripMenuItem1.PerformClick()
            Dim file As String = NewPath()
            Assert.Equal({"The data has been written to a file"},
                         Ui.Answering(Sub() form.TableToFileToolStripMenuItem.PerformClick(), Sub(dialog) Ui.ChooseFile(dialog, file)))
            Dim lines As String() = IO.File.ReadAllLines(file)
            ' Each of the two tables has one row for 70, so exactly two lines start with "70" and
            ' a tab.
            Dim seventy = lines.Where(Function(line) line.StartsWith("70" & vbTab)).ToArray()
            Assert.Equal(2, seventy.Length)
            ' The first table's row holds the distance followed by the shown setting; the second
            ' table's row ends with the distance and its mm per division.
            Assert.StartsWith("70" & vbTab & form.txtSetting70.Text & vbTab, seventy(0))
            Assert.EndsWith(vbTab & "70" & vbTab & form.txtmmdiv70.Text, seventy(0))
            ' Only lines that start with a digit and contain a tab count as rows, so headings and
            ' blank lines are left out; the expected total is given as the sum of two table
            ' lengths.
            Assert.Equal(20 + 99, lines.Count(Function(line) line <> "" AndAlso Char.IsDigit(line(0)) AndAlso line.Contains(vbTab)))
            IO.File.Delete(file)
        End Using
    End Sub
End Class
