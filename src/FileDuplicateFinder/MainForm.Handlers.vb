Imports DuplicateFinder
Imports DropboxAuth

Namespace FileDuplicateFinder
    Partial Public Class MainForm

        ''' <summary>
        ''' The edges and corners that the HT constants name, for resizing a window without a border.
        ''' </summary>
        Private Enum ResizeDirection
            None = 0
            Left = HTLEFT
            Right = HTRIGHT
            Top = HTTOP
            TopLeft = HTTOPLEFT
            TopRight = HTTOPRIGHT
            Bottom = HTBOTTOM
            BottomLeft = HTBOTTOMLEFT
            BottomRight = HTBOTTOMRIGHT
        End Enum

        ''' <summary>
        ''' Gives the marked entries of FilesDB the RowState status (a RowStatus value).
        ''' </summary>
        Public Sub mark_selected_tracks_status(ByVal status As Integer)
            For Each entry In FilesDB.Where(Function(f) f.Mark)
                entry.RowState = CType(status, RowStatus)
            Next
        End Sub

        ''' <summary>
        ''' Shows a part of the program as a dialog of this window, and disposes of it once closed.
        ''' </summary>
        Private Sub ShowPart(ByVal part As Form)
            Using part
                part.ShowDialog(Me)
            End Using
        End Sub

        Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
            ShowPart(New App.Settings.SettingsForm)
        End Sub

        Private Sub btnActivate_Click(sender As Object, e As EventArgs) Handles btnActivate.Click
            Dim result As DialogResult
            Using f As New ActivationUi2.ActivationForm
                result = f.ShowDialog(Me)
            End Using
            If result = DialogResult.OK Then
                Using f As New ActivationUi.ActivationForm
                    f.txtOffline.Text = License.GetOfflineMachineId()
                    f.ShowDialog(Me)
                End Using
            ElseIf result = DialogResult.Yes Then
                ' The store is the unlock page of the settings form's licence links.
                Try : Process.Start("http://df8.vendor.example/unlock/") : Catch : End Try
            End If
        End Sub

        Private Async Sub btnCloud_Click(sender As Object, e As EventArgs) Handles btnCloud.Click
            DropboxToken = Await DropboxOAuthHelper.AuthorizeAsync()
            If DropboxToken <> "" Then
                Await DropboxOAuthHelper.ListFolderRecursiveAsync("", New Threading.SemaphoreSlim(1), DropboxToken)
            End If
        End Sub

        Private Sub btnMark_Click(sender As Object, e As EventArgs) Handles btnMark.Click
            ShowPart(New MarkingUi.MarkingForm)
        End Sub

        Private Sub btnMusic_Click(sender As Object, e As EventArgs) Handles btnMusic.Click
            ShowPart(New MoodUi.MarkingForm)
        End Sub

        Private Sub btnMove_Click(sender As Object, e As EventArgs) Handles btnMove.Click
            ShowPart(New FixTextDialogs.ProgressDialog)
        End Sub

        Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
            ShowPart(New SearchResults.SearchResultsForm)
        End Sub

    End Class
End Namespace
