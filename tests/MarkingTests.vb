Imports DuplicateFinder
Imports MoodUi

Public Class MarkingTests

    <Fact>
    Public Sub MarkingDialogButtonsCloseWithTheirResults()
        ' Each tuple pairs a button name with the result ShowDialog must return. btnX is expected
        ' to act as Cancel.
        For Each choice In {("btnOK", DialogResult.OK), ("btnCancel", DialogResult.Cancel), ("btnX", DialogResult.Cancel)}
            Using dlg As New MarkingUi.MarkingForm
                Dim result = DialogResult.None
                WhenOpened(Of MarkingUi.MarkingForm)(Sub() result = dlg.ShowDialog(),
                                                      Sub(f)
                                                          f.optIgnore.Checked = True
                                                          ' The button is found by Name in the form's own
                                                          ' Controls collection, so it has to sit directly on
                                                          ' the form.
                                                          CType(f.Controls(choice.Item1), Button).PerformClick()
                                                      End Sub)
                Assert.Equal(choice.Item2, result)
                ' The option set inside the dialog must stay on the instance after it closes,
                ' whichever button closed it.
                Assert.True(dlg.optIgnore.Checked)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub SetMoodOkStoresTheBoundsOnlyWhileChk1IsChecked()
        ' The upper bound comes from this label on the default SetFormMedia2 instance. Its "3.5"
        ' is expected to be stored as "3,5", while txt1's " 1.5 " is stored trimmed as "1.5".
        Global.My.MyProject.Forms.SetFormMedia2.lblUpperBound.Text = "3.5"
        Using mood As New MarkingForm
            mood.Show()
            mood.txt1.Text = " 1.5 "
            mood.btnOK.PerformClick()
        End Using
        Assert.Equal("1.5", FPropFromChanged)
        Assert.Equal("3,5", FPropToChanged)

        ' With chk1 cleared, OK must leave both stored values from the first run untouched, so
        ' "9.9" and "7" are never written.
        Global.My.MyProject.Forms.SetFormMedia2.lblUpperBound.Text = "9.9"
        Using mood As New MarkingForm
            mood.Show()
            mood.chk1.Checked = False
            mood.txt1.Text = "7"
            mood.btnOK.PerformClick()
        End Using
        Assert.Equal("1.5", FPropFromChanged)
        Assert.Equal("3,5", FPropToChanged)
    End Sub

    <Fact>
    Public Sub SetMoodMarkWithNoColourChecksRadioButton2()
        Using mood As New MarkingForm
            mood.Show()
            ' Choosing RadioButton2 in the colour form and pressing its OK must check the mood
            ' form's own RadioButton2.
            WhenOpened(Of FormSetColor)(AddressOf mood.btnMark.PerformClick,
                                        Sub(f)
                                            f.RadioButton2.Checked = True
                                            f.btnOK.PerformClick()
                                        End Sub)
            Assert.True(mood.RadioButton2.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SetMoodUnmarkResetsTheColourAndTheMarkedEntries()
        FilesDB.Clear()
        FilesDB.Add(New FileEntry With {.Name = "a", .Mark = True, .RowState = RowStatus.Master})
        FilesDB.Add(New FileEntry With {.Name = "b", .Mark = False, .RowState = RowStatus.Protect})
        ' The shared colour label starts red so that the reset to Transparent can be seen.
        Global.My.MyProject.Forms.FormSetColor.lblColor.ForeColor = Color.Red
        Using mood As New MarkingForm
            mood.Show()
            ' Unmark must return the marked Master entry to Normal and leave the unmarked Protect
            ' entry as it is.
            mood.btnUnmark.PerformClick()
        End Using
        Assert.Equal(Color.Transparent, Global.My.MyProject.Forms.FormSetColor.lblColor.ForeColor)
        Assert.Equal(New RowStatus() {RowStatus.Normal, RowStatus.Protect}, FilesDB.Select(Function(f) f.RowState).ToArray())
    End Sub

    <Fact>
    Public Sub SearchResultsWindowShowsItsListColumns()
        Using results As New SearchResults.SearchResultsForm
            results.Show()
            Assert.Equal(View.Details, results.lstResult.View)
            Assert.Equal({"Name", "FileSize", "InFolder", "CreatedDateTime"},
                         results.lstResult.AllColumns.Take(4).Select(Function(c) c.AspectName).ToArray())
            ' Five columns are in view, one more than the four checked by aspect name.
            Assert.Equal(5, results.lstResult.Columns.Count)
        End Using
    End Sub

End Class
