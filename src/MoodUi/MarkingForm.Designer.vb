Namespace MoodUi
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MarkingForm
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnUnmark = New System.Windows.Forms.Button()
        Me.btnMark = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.chk1 = New CustomControls.ColorModeButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.btnX = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(256, 32)
        Me.Panel1.TabIndex = 0
        '
        'txt1
        '
        Me.txt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.txt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt1.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txt1.ForeColor = System.Drawing.Color.Silver
        Me.txt1.Location = New System.Drawing.Point(83, 76)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(90, 17)
        Me.txt1.TabIndex = 117
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.ForeColor = System.Drawing.Color.LightGray
        Me.btnOK.Location = New System.Drawing.Point(179, 133)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(46, 24)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnUnmark
        '
        Me.btnUnmark.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.btnUnmark.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUnmark.FlatAppearance.BorderSize = 0
        Me.btnUnmark.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUnmark.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular)
        Me.btnUnmark.ForeColor = System.Drawing.Color.LightGray
        Me.btnUnmark.Location = New System.Drawing.Point(92, 259)
        Me.btnUnmark.Name = "btnUnmark"
        Me.btnUnmark.Size = New System.Drawing.Size(73, 24)
        Me.btnUnmark.TabIndex = 15
        Me.btnUnmark.Text = "Unmark"
        Me.btnUnmark.UseVisualStyleBackColor = True
        '
        'btnMark
        '
        Me.btnMark.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.btnMark.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMark.FlatAppearance.BorderSize = 0
        Me.btnMark.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMark.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular)
        Me.btnMark.ForeColor = System.Drawing.Color.LightGray
        Me.btnMark.Location = New System.Drawing.Point(90, 229)
        Me.btnMark.Name = "btnMark"
        Me.btnMark.Size = New System.Drawing.Size(75, 24)
        Me.btnMark.TabIndex = 10
        Me.btnMark.Text = "Mark"
        Me.btnMark.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Monotype Corsiva", 11.0!, System.Drawing.FontStyle.Italic)
        Me.lblTitle.ForeColor = System.Drawing.Color.Gray
        Me.lblTitle.Location = New System.Drawing.Point(13, 39)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(231, 23)
        Me.lblTitle.TabIndex = 110
        Me.lblTitle.Text = "Set Mood"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk1
        '
        Me.chk1.BorderColor = System.Drawing.Color.Gray
        Me.chk1.CheckBoxColor = System.Drawing.Color.Silver
        Me.chk1.Checked = True
        Me.chk1.CheckSignColor = System.Drawing.Color.Silver
        Me.chk1.CheckSignWeight = 1.5!
        Me.chk1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chk1.Location = New System.Drawing.Point(31, 79)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(42, 15)
        Me.chk1.TabIndex = 109
        '
        'RadioButton2
        '
        Me.RadioButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.RadioButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton2.FlatAppearance.BorderSize = 0
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButton2.ForeColor = System.Drawing.Color.LightGray
        Me.RadioButton2.Location = New System.Drawing.Point(160, 193)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(64, 24)
        Me.RadioButton2.TabIndex = 37
        Me.RadioButton2.Text = "Falling"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton1.Checked = True
        Me.RadioButton1.FlatAppearance.BorderSize = 0
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular)
        Me.RadioButton1.ForeColor = System.Drawing.Color.LightGray
        Me.RadioButton1.Location = New System.Drawing.Point(30, 193)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(130, 24)
        Me.RadioButton1.TabIndex = 36
        Me.RadioButton1.Text = "Rising"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'btnX
        '
        Me.btnX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnX.FlatAppearance.BorderSize = 0
        Me.btnX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnX.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnX.ForeColor = System.Drawing.Color.Gray
        Me.btnX.Location = New System.Drawing.Point(227, 5)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(21, 18)
        Me.btnX.TabIndex = 0
        Me.btnX.Text = "X"
        Me.btnX.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(256, 351)
        Me.Controls.Add(Me.txt1)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.chk1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnUnmark)
        Me.Controls.Add(Me.btnMark)
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnUnmark As System.Windows.Forms.Button
    Friend WithEvents btnMark As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnX As System.Windows.Forms.Button
    Friend WithEvents chk1 As CustomControls.ColorModeButton
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
End Namespace
