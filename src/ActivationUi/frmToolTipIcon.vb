Namespace ActivationUi
''' <summary>
''' A small borderless note with an icon, shown under the control that the user clicked.
''' </summary>
Public Class frmToolTipIcon
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblToolTip = New System.Windows.Forms.Label()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'lblToolTip
        '
        Me.lblToolTip.AutoSize = True
        Me.lblToolTip.Location = New System.Drawing.Point(24, 5)
        Me.lblToolTip.Name = "lblToolTip"
        '
        'frmToolTipIcon
        '
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.ClientSize = New System.Drawing.Size(180, 24)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblToolTip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmToolTipIcon"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
    End Sub

    Friend WithEvents lblToolTip As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Shows the note with its top left corner at location (screen coordinates).
    ''' </summary>
    Public Overloads Sub Show(ByVal location As Point)
        Me.Location = location
        MyBase.Show()
        ' Paints the note now: its caller keeps the window thread busy while the note is up.
        Application.DoEvents()
    End Sub
End Class
End Namespace
