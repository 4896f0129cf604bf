' A dialog with the same drag-anywhere and minimize-box behaviour as the activation form. It
' carries an integer and a string in public fields that callers can reach directly.
Imports System.ComponentModel

Namespace MarkingUi
Public Class MarkingForm
    Public GrpNo As Integer
    Public returnVal As String
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim x As CreateParams = MyBase.CreateParams
            ' Same style OR as the activation form: existing bits are kept and the minimize box is
            ' added.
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
        ReleaseCapture()
        ' This runs after capture is released, and HT_CAPTION makes the press act like a title-bar
        ' drag, so the window follows the mouse.
        SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

    End Sub

    Private Sub btnX_Click(sender As Object, e As EventArgs) Handles btnX.Click

    End Sub

    Private Sub optUnMark_CheckedChanged(sender As Object, e As EventArgs) Handles optUnMark.CheckedChanged

    End Sub
End Class
End Namespace
