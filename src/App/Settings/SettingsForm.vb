' Runs a settings dialog whose check-style buttons are loaded from and saved to the Setting store,
' lets the user drag the window by a panel, and opens outside links in the shell. Load and OK both
' walk the same Options array, so each control's Name is the storage key in both directions.
Imports System.Runtime.InteropServices
Imports DuplicateFinder
Namespace App.Settings
Partial Public Class SettingsForm
    Inherits Form

    Private Const WM_NCLBUTTONDOWN As Integer = 161
    Private Const HT_CAPTION As Integer = 2
    ''' <summary>
    ''' Or-ed into the window style inside CreateParams so the window is created with the minimize
    ''' style bit.
    ''' </summary>
    Private Const WS_MINIMIZEBOX As Integer = 131072

    <DllImport("User32")> Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer : End Function
    <DllImport("User32")> Private Shared Function ReleaseCapture() As Boolean : End Function
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Starts from the base parameters and only adds one bit, so every other style flag the
            ' form already requests survives.
            Dim cs = MyBase.CreateParams
            cs.Style = cs.Style Or WS_MINIMIZEBOX
            Return cs
        End Get
    End Property
    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel1.MouseDown
        ' Mouse capture is released first so Windows can run its own move loop; while the panel
        ' still holds the capture, the drag would not start.
        ReleaseCapture()
        ' Sending a non-client button-down with HT_CAPTION makes Windows treat the press as a
        ' title-bar press and move the form with the mouse.
        SendMessage(Me.Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
    End Sub
    Private Sub llblWebsite_Click(ByVal sender As Object, ByVal e As EventArgs) Handles llblWebsite.Click
        ' Process.Start hands the link to the shell's default handler; the empty Catch swallows
        ' any failure, such as no handler being registered, so a click never raises.
        Try
            Process.Start("http://www.vendor.example")
        Catch : End Try
    End Sub
    Private Sub llblFacebook_Click(ByVal sender As Object, ByVal e As EventArgs) Handles llblFacebook.Click
        Try
            Process.Start("https://www.facebook.com/vendorapp")
        Catch : End Try
    End Sub
    Private Sub llblTWitter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles llblTWitter.Click
        Try
            Process.Start("https://twitter.com/vendordev")
        Catch : End Try
    End Sub
    Private Sub lblLicense_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblLicense.Click
        Try
            Process.Start("http://df8.vendor.example/unlock/")
        Catch : End Try
    End Sub
    Private Sub lnkCopyright_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lnkCopyright.Click
        Try
            Process.Start("http://www.vendor.example/?page_id=417")
        Catch : End Try

    End Sub
    Private Sub lnkReportBug_Click(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkReportBug.LinkClicked
        Try
            ' The running assembly's dotted version string is appended to the already
            ' percent-encoded body, so each report carries the build number.
            Process.Start("mailto:developer@vendor.example?cc=developer.alt@vendor.example&subject=Bug/Issue%20Report&body='Bug or Issue description here'%20The%20version%20of%20DF8%20that%20I%20use%20is%20" & My.Application.Info.Version.ToString)
        Catch : End Try

    End Sub
    Private Sub btnX_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnX.Click
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' Each option is stored under its control's name and the settings file is written.
        For Each chk In Options()
            Setting.Remove(chk.Name)
            Setting.Set(chk.Name, chk.Checked)
            Setting.Save(chk.Name)
        Next
    End Sub
    Private Sub SettingsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        For Each chk In Options()
            ' The control's designer state is passed as the second argument, and the result goes
            ' through CBool, so a stored value that cannot convert to Boolean throws here.
            chk.Checked = CBool(Setting.Get(chk.Name, chk.Checked))
        Next
    End Sub
    ''' <summary>
    ''' Adding or removing a control here changes both what is loaded and what is saved.
    ''' </summary>
    Private Function Options() As CustomControls.ColorModeButton()
        Return {chkSHA256, chkContent, chkFileDate, chkFileSize, chkExt, chkName, chkMusicContent, chkTitle, chkArtist, chkDuration, chkAlbum,
                chkFDate, chkFSize, chkFName, chkSubFolders, chkHidden, chkWelcome, chkTips, chkUpdate, chkShellContext, chkAutoPlay}
    End Function
    Private Sub lnkLicense_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lnkLicense.Click
        Try : Process.Start("http://df8.vendor.example/unlock/") : Catch : End Try
    End Sub
    Private Sub Panel2_MouseDown(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    Private Async Sub lnkDeactivate_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)

    End Sub
End Class
End Namespace
