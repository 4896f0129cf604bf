Imports System.Reflection
Imports CustomControls
Imports LabelControls

Public Class ControlsTests

    ''' <summary>
    ''' DrawToBitmap renders the button without the screen, and integer halves pick the centre
    ''' pixel, (30, 11) for a 60 by 22 button.
    ''' </summary>
    Private Shared Function CentrePixel(button As ColorModeButton) As Color
        Using bmp As New Bitmap(button.Width, button.Height)
            button.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
            Return bmp.GetPixel(button.Width \ 2, button.Height \ 2)
        End Using
    End Function

    <Fact>
    Public Sub ColorModeButtonTogglesOnClickAndPaintsItsState()
        Using form As New Form, button As New ColorModeButton With {.Size = New Size(60, 22), .BackColor = Color.White}
            form.Controls.Add(button)
            form.Show()
            Dim unchecked = CentrePixel(button)
            ' Against a white BackColor, a non-white centre shows that the unchecked state paints
            ' its own colour.
            Assert.NotEqual(Color.White.ToArgb(), unchecked.ToArgb())

            ' OnMouseUp is protected, so it is reached through reflection; the press at (5, 5)
            ' lies inside the button, and one mouse-up alone is expected to set Value.
            GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(button, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            Assert.True(button.Value)
            Assert.NotEqual(unchecked.ToArgb(), CentrePixel(button).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub CaptionLabelShowsWhicheverOfTitleAndCaptionWasSetLast()
        Using form As New Form, label As New CaptionLabel
            label.Caption = "caption"
            label.Title = "title"
            Assert.Equal("title", label.Caption)
            label.Caption = "caption"
            Assert.Equal("caption", label.Caption)

            ' Load and SubtitleFont put the title back.
            form.Controls.Add(label)
            form.Show()
            Assert.Equal("title", label.Caption)
            label.Caption = "caption"
            label.SubtitleFont = New Font(FontFamily.GenericSansSerif, 12)
            Assert.Equal("title", label.Caption)
        End Using
    End Sub

    <Fact>
    Public Sub TablessControlShowsItsPagesWithoutTabs()
        ' A plain TabControl of the same size gives the baseline: with the TablessControl's tab
        ' strip one pixel high, its page area starts higher.
        Using form As New Form, tabless As New TablessControl With {.Size = New Size(200, 200)}, tabs As New TabControl With {.Size = New Size(200, 200)}
            tabless.TabPages.Add("one")
            tabs.TabPages.Add("one")
            form.Controls.AddRange({tabless, tabs})
            form.Show()
            Assert.True(tabless.DisplayRectangle.Top < tabs.DisplayRectangle.Top)
        End Using
    End Sub

    <Fact>
    Public Sub PressingABorderlessDialogToDragItRaisesNoError()
        UseNewSettingsFile()
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        Dim onMouseDown = GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using settings As New App.Settings.SettingsForm, box As New ActivationUi2.ActivationForm, mood As New MoodUi.MarkingForm,
              marking As New MarkingUi.MarkingForm, progress As New FixTextDialogs.ProgressDialog
            ' For the settings form and the progress dialog the press goes to Panel1, for the
            ' others to the form itself; FindForm gives the form in each case, so it is shown and
            ' has a handle before the press. The test passes when no press throws.
            For Each pressed As Control In {settings.Panel1, box, mood, marking, progress.Panel1}
                pressed.FindForm().Show()
                onMouseDown.Invoke(pressed, {press})
            Next
        End Using
    End Sub

End Class
