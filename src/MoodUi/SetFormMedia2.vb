Namespace MoodUi
''' <summary>
''' Holds the upper bound that "Set Mood" stores with its OK.
''' </summary>
Public Class SetFormMedia2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblUpperBound = New System.Windows.Forms.Label()
        '
        'lblUpperBound
        '
        Me.lblUpperBound.AutoSize = True
        Me.lblUpperBound.Location = New System.Drawing.Point(12, 12)
        Me.lblUpperBound.Name = "lblUpperBound"
        '
        'SetFormMedia2
        '
        Me.ClientSize = New System.Drawing.Size(184, 40)
        Me.Controls.Add(Me.lblUpperBound)
        Me.Name = "SetFormMedia2"
    End Sub

    Friend WithEvents lblUpperBound As System.Windows.Forms.Label
End Class
End Namespace
