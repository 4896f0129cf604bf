Namespace ActivationUi
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActivationForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActivationForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lnkSave = New System.Windows.Forms.LinkLabel()
        Me.lnkCopy = New System.Windows.Forms.LinkLabel()
        Me.txtOffline = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lnkSend = New System.Windows.Forms.LinkLabel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(55, 161)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Go to www.vendor.example/pcprotection/downloads.php  for latest      Upgrade "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkSave
        '
        Me.lnkSave.BackColor = System.Drawing.Color.Transparent
        Me.lnkSave.LinkColor = System.Drawing.Color.Turquoise
        Me.lnkSave.Location = New System.Drawing.Point(61, 236)
        Me.lnkSave.Name = "lnkSave"
        Me.lnkSave.Size = New System.Drawing.Size(325, 19)
        Me.lnkSave.TabIndex = 6
        Me.lnkSave.TabStop = True
        Me.lnkSave.Text = "Save System Information"
        Me.lnkSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lnkSave.VisitedLinkColor = System.Drawing.Color.SteelBlue
        '
        'lnkCopy
        '
        Me.lnkCopy.BackColor = System.Drawing.Color.Transparent
        Me.lnkCopy.LinkColor = System.Drawing.Color.Turquoise
        Me.lnkCopy.Location = New System.Drawing.Point(57, 546)
        Me.lnkCopy.Name = "lnkCopy"
        Me.lnkCopy.Size = New System.Drawing.Size(325, 19)
        Me.lnkCopy.TabIndex = 9
        Me.lnkCopy.TabStop = True
        Me.lnkCopy.Text = "Copy System Information to Clipboard"
        Me.lnkCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtOffline
        '
        Me.txtOffline.Location = New System.Drawing.Point(57, 316)
        Me.txtOffline.Multiline = True
        Me.txtOffline.Name = "txtOffline"
        Me.txtOffline.ReadOnly = True
        Me.txtOffline.Size = New System.Drawing.Size(325, 211)
        Me.txtOffline.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.IndianRed
        Me.Button1.Location = New System.Drawing.Point(516, 676)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Continue"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(584, 171)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lnkSave)
        Me.Panel1.Controls.Add(Me.lnkCopy)
        Me.Panel1.Controls.Add(Me.lnkSend)
        Me.Panel1.Controls.Add(Me.txtOffline)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 170)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(610, 726)
        Me.Panel1.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(55, 218)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(325, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "for Re-Activation : "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkSend
        '
        Me.lnkSend.BackColor = System.Drawing.Color.Transparent
        Me.lnkSend.LinkColor = System.Drawing.Color.Turquoise
        Me.lnkSend.Location = New System.Drawing.Point(61, 570)
        Me.lnkSend.Name = "lnkSend"
        Me.lnkSend.Size = New System.Drawing.Size(325, 19)
        Me.lnkSend.TabIndex = 10
        Me.lnkSend.TabStop = True
        Me.lnkSend.Text = "Send EMail to re-activate the software"
        Me.lnkSend.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmGraceExpired
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 890)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGraceExpired"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmGraceNotice"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents lnkSave As LinkLabel
    Friend WithEvents lnkCopy As LinkLabel
    Friend WithEvents txtOffline As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents lnkSend As LinkLabel
End Class
End Namespace
