Namespace LabelControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CaptionLabel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblSpace2 = New System.Windows.Forms.Label()
        Me.MegabyteLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblSpace2
        '
        Me.lblSpace2.BackColor = System.Drawing.Color.Transparent
        Me.lblSpace2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSpace2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblSpace2.Location = New System.Drawing.Point(0, 0)
        Me.lblSpace2.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSpace2.Name = "lblSpace2"
        Me.lblSpace2.Size = New System.Drawing.Size(8, 37)
        Me.lblSpace2.TabIndex = 11
        Me.lblSpace2.Text = " "
        '
        'MegabyteLabel
        '
        Me.MegabyteLabel.AutoEllipsis = True
        Me.MegabyteLabel.BackColor = System.Drawing.Color.Transparent
        Me.MegabyteLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.MegabyteLabel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.MegabyteLabel.Location = New System.Drawing.Point(8, 0)
        Me.MegabyteLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.MegabyteLabel.Name = "MegabyteLabel"
        Me.MegabyteLabel.Padding = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.MegabyteLabel.Size = New System.Drawing.Size(551, 37)
        Me.MegabyteLabel.TabIndex = 12
        Me.MegabyteLabel.Text = "Label1"
        '
        'CaptionLabel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MegabyteLabel)
        Me.Controls.Add(Me.lblSpace2)
        Me.Name = "CaptionLabel"
        Me.Size = New System.Drawing.Size(559, 37)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSpace2 As Label
    Friend WithEvents MegabyteLabel As Label
End Class
End Namespace
