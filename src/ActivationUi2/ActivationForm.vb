' A dialog that the user can drag by pressing the mouse anywhere on its surface. It reports which
' button was pressed through DialogResult: OK for the OK and activate buttons, Yes for buy, and
' Cancel for the close button.
Namespace ActivationUi2
Public Class ActivationForm

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim x As CreateParams = MyBase.CreateParams
            ' OR-ing keeps all existing style bits and only adds the minimize box.
            x.Style = x.Style Or WS_MINIMIZEBOX
            Return x
        End Get
    End Property

    Const WM_NCLBUTTONDOWN As Integer = 161
    Const HT_CAPTION As Integer = 2
    Const WS_MINIMIZEBOX As Integer = &H20000

    Private Declare Auto Function SendMessage Lib "user32.dll" (ByVal hwnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Auto Function ReleaseCapture Lib "user32.dll" () As Boolean

    Private Sub frmMsgBox_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        ' Mouse capture is released first so the caption click sent below can start the system's
        ' window move.
        ReleaseCapture()
        ' HT_CAPTION makes Windows treat this press as a title-bar click, so dragging moves the
        ' window.
        SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnBuy_Click(sender As Object, e As EventArgs) Handles btnBuy.Click
        ' Yes keeps the buy choice distinct from the OK result of the other buttons.
        Me.DialogResult = DialogResult.Yes
    End Sub
    Private Sub btnX_Click(sender As Object, e As EventArgs) Handles btnX.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub chkUpdate_CheckedChanged(sender As Object, e As EventArgs)
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub btnActivate_Click(sender As Object, e As EventArgs) Handles btnActivate.Click
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
