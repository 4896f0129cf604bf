Namespace MoodUi
''' <summary>
''' Chooses the mark colour: lblColor shows it, and RadioButton2 (no colour) makes it Transparent.
''' </summary>
Public Class FormSetColor
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(12, 12)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton1.Text = "Colour..."
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(12, 42)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(110, 24)
        Me.RadioButton2.Text = "No colour"
        '
        'lblColor
        '
        Me.lblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblColor.Location = New System.Drawing.Point(130, 12)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(40, 30)
        Me.lblColor.Text = ChrW(&H25A0)
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(95, 76)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.Text = "OK"
        '
        'FormSetColor
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(184, 112)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormSetColor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Colour"
    End Sub

    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    ''' <summary>
    ''' Clicking opens the colour dialog even when this button is already checked; on Cancel
    ''' lblColor keeps its colour, which may still be Transparent from RadioButton2.
    ''' </summary>
    Private Sub RadioButton1_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click
        Using dlg As New ColorDialog
            If dlg.ShowDialog(Me) = DialogResult.OK Then lblColor.ForeColor = dlg.Color
        End Using
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on unchecking too, so the test keeps that case from touching the
    ''' colour.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then lblColor.ForeColor = Color.Transparent
    End Sub
End Class
End Namespace
