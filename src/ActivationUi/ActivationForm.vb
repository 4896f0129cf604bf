Namespace ActivationUi
Public Class ActivationForm

    ''' <summary>
    ''' Hands the fixed address to Process.Start, so whichever program the system has registered for
    ''' that kind of address opens it.
    ''' </summary>
    Private Sub lnkSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSave.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendor.example/PCProtection2017/downloads/SysInfo_Expired.txt")
    End Sub

    ''' <summary>
    ''' Opens the default mail client with a prefilled subject and body; nothing from the form is
    ''' attached or inserted into the message.
    ''' </summary>
    Private Sub lnkSend_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSend.LinkClicked
        System.Diagnostics.Process.Start("mailto:support@vendor.example?subject=Re-Activate&body= Hi,Please find system information and send the code(s)")
    End Sub

    ''' <summary>
    ''' The popup is placed just below the clicked link. The three-second sleep runs on the UI
    ''' thread, so this form takes no input until the popup is hidden.
    ''' </summary>
    Private Sub lnkCopy_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCopy.LinkClicked

        Dim greenicon As System.Drawing.Icon
        ' The relative path resolves against the process's current directory.
        greenicon = New Drawing.Icon("Resources\Yes.ico")

        frmToolTipIcon.lblToolTip.Text = "Copied to ClipBoard"
        frmToolTipIcon.Show(CType(sender, Control).PointToScreen(New Point(0, CType(sender, Control).Height)))
        frmToolTipIcon.PictureBox1.Image = greenicon.ToBitmap
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(txtOffline.Text)
        Threading.Thread.Sleep(3000)
        frmToolTipIcon.Hide()


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
End Namespace
