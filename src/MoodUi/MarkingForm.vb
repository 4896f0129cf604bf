Namespace MoodUi
Public Class MarkingForm
    Private Declare Function SendMessage Lib "User32" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function ReleaseCapture Lib "User32" Alias "ReleaseCapture" () As Boolean
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HT_CAPTION As Integer = &H2
    Const WS_MINIMIZEBOX As Integer = &H20000

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' ORs the minimize-box bit into the style from the base class and keeps all other
            ' style bits.
            cp.Style = cp.Style Or WS_MINIMIZEBOX
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Releasing mouse capture and then sending a non-client left-button-down on the caption lets
    ''' Windows run its own window-move loop, so dragging the panel, the form or the title label
    ''' moves the window.
    ''' </summary>
    Private Sub Form_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown, MyBase.MouseDown, lblTitle.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
    End Sub
    Private Sub btnUnmark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnmark.Click
        ' Puts the color form back to its transparent, second-option state before the selected
        ' tracks get status 0.
        FormSetColor.RadioButton2.Checked = True
        FormSetColor.lblColor.ForeColor = Color.Transparent

        FileDuplicateFinder.MainForm.mark_selected_tracks_status(0)
        Me.Close()
    End Sub
    Private Sub btnMark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMark.Click
        FormSetColor.ShowDialog(Me)
        ' If the color dialog closes with the color still transparent, this form's RadioButton2 is
        ' selected.
        If FormSetColor.lblColor.ForeColor = Color.Transparent Then RadioButton2.Checked = True
    End Sub
    ''' <summary>
    ''' Adds a text column with the given header to DataGridView1 and returns it typed as Object, so
    ''' callers must cast it.
    ''' </summary>
    Private Function CreateColumn(ByVal headerText As String) As Object
        Dim column As New DataGridViewTextBoxColumn
        column.HeaderText = headerText
        DataGridView1.Columns.Add(column)
        Return column
    End Function
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If chk1.Checked = True Then
            FPropFromChanged = Trim(txt1.Text)

            ' Any dots in the upper-bound text become commas.
            FPropToChanged = SetFormMedia2.lblUpperBound.Text.Replace(".", ",")
        End If


        Forms_GCD_b4_Minimize = False
        Me.Close()
    End Sub
End Class
End Namespace
