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

        Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
            Using f As New App.Settings.SettingsForm
                f.ShowDialog(Me)
            End Using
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
                Process.Start("http://df8.vendor.example/unlock/")
            End If
        End Sub

        Private Async Sub btnCloud_Click(sender As Object, e As EventArgs) Handles btnCloud.Click
            DropboxToken = Await DropboxOAuthHelper.AuthorizeAsync()
            If DropboxToken <> "" Then
                Await DropboxOAuthHelper.ListFolderRecursiveAsync("", New Threading.SemaphoreSlim(1), DropboxToken)
            End If
        End Sub

        Private Sub btnMark_Click(sender As Object, e As EventArgs) Handles btnMark.Click
            Using f As New MarkingUi.MarkingForm
                f.ShowDialog(Me)
            End Using
        End Sub

        Private Sub btnMusic_Click(sender As Object, e As EventArgs) Handles btnMusic.Click
            Using f As New z1wQNbrwT4E4nylFPl.MarkingForm
                f.ShowDialog(Me)
            End Using
        End Sub

        Private Sub btnMove_Click(sender As Object, e As EventArgs) Handles btnMove.Click
            Using f As New FixTextDialogs.ProgressDialog
                f.ShowDialog(Me)
            End Using
        End Sub

        Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
            Using f As New SearchResults.SearchResultsForm
                f.ShowDialog(Me)
            End Using
        End Sub

    End Class
End Namespace
