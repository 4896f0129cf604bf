Namespace App.Settings
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SettingsForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal s As Boolean)
        MyBase.Dispose(s)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnX = New System.Windows.Forms.Button()
        Me.OptionsPanel = New System.Windows.Forms.Panel()
        Me.lnkDeactivate = New System.Windows.Forms.LinkLabel()
        Me.txtSysID = New System.Windows.Forms.TextBox()
        Me.CheckLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkUpdate = New CustomControls.ColorModeButton()
        Me.chkWelcome = New CustomControls.ColorModeButton()
        Me.chkShellContext = New CustomControls.ColorModeButton()
        Me.chkAutoPlay = New CustomControls.ColorModeButton()
        Me.chkTips = New CustomControls.ColorModeButton()
        Me.ActivationPanel = New System.Windows.Forms.Panel()
        Me.lnkRestore = New System.Windows.Forms.LinkLabel()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.TablessControl1 = New TablessControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ButtonLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.chkSHA256 = New CustomControls.ColorModeButton()
        Me.chkContent = New CustomControls.ColorModeButton()
        Me.chkFileDate = New CustomControls.ColorModeButton()
        Me.chkFileSize = New CustomControls.ColorModeButton()
        Me.chkExt = New CustomControls.ColorModeButton()
        Me.chkName = New CustomControls.ColorModeButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ContactLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.chkMusicContent = New CustomControls.ColorModeButton()
        Me.chkTitle = New CustomControls.ColorModeButton()
        Me.chkArtist = New CustomControls.ColorModeButton()
        Me.chkDuration = New CustomControls.ColorModeButton()
        Me.chkAlbum = New CustomControls.ColorModeButton()
        Me.chkFDate = New CustomControls.ColorModeButton()
        Me.chkFSize = New CustomControls.ColorModeButton()
        Me.chkFName = New CustomControls.ColorModeButton()
        Me.chkSubFolders = New CustomControls.ColorModeButton()
        Me.chkHidden = New CustomControls.ColorModeButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbLanguage = New System.Windows.Forms.ComboBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.llblWebsite = New System.Windows.Forms.LinkLabel()
        Me.llblFacebook = New System.Windows.Forms.LinkLabel()
        Me.llblTWitter = New System.Windows.Forms.LinkLabel()
        Me.lnkCopyright = New System.Windows.Forms.LinkLabel()
        Me.lnkReportBug = New System.Windows.Forms.LinkLabel()
        Me.lblLicense = New System.Windows.Forms.LinkLabel()
        Me.lnkLicense = New System.Windows.Forms.LinkLabel()
        Me.Panel1.SuspendLayout()
        Me.OptionsPanel.SuspendLayout()
        Me.CheckLayout.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnX)
        Me.Panel1.Controls.Add(Me.OptionsPanel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.TablessControl1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'FolderBrowser
        '
        Me.FolderBrowser.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btnX
        '
        Me.btnX.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnX, "btnX")
        Me.btnX.Image = Global.My.Resources.Resources.close_btn_h
        Me.btnX.Name = "btnX"
        Me.btnX.TabStop = False
        Me.btnX.UseVisualStyleBackColor = True
        '
        'OptionsPanel
        '
        Me.OptionsPanel.Controls.Add(Me.lnkDeactivate)
        Me.OptionsPanel.Controls.Add(Me.txtSysID)
        Me.OptionsPanel.Controls.Add(Me.CheckLayout)
        Me.OptionsPanel.Controls.Add(Me.ActivationPanel)
        Me.OptionsPanel.Controls.Add(Me.Label9)
        Me.OptionsPanel.Controls.Add(Me.lblVersion)
        resources.ApplyResources(Me.OptionsPanel, "s2")
        Me.OptionsPanel.Name = "OptionsPanel"
        '
        'lnkDeactivate
        '
        resources.ApplyResources(Me.lnkDeactivate, "lnkDeactivate")
        Me.lnkDeactivate.Name = "lnkDeactivate"
        Me.lnkDeactivate.TabStop = True
        '
        'txtSysID
        '
        resources.ApplyResources(Me.txtSysID, "txtSysID")
        Me.txtSysID.Name = "txtSysID"
        Me.txtSysID.ReadOnly = True
        '
        'CheckLayout
        '
        resources.ApplyResources(Me.CheckLayout, "t2")
        Me.CheckLayout.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.CheckLayout.Controls.Add(Me.Label2, 1, 0)
        Me.CheckLayout.Controls.Add(Me.chkUpdate, 1, 4)
        Me.CheckLayout.Controls.Add(Me.chkWelcome, 1, 3)
        Me.CheckLayout.Controls.Add(Me.chkShellContext, 1, 2)
        Me.CheckLayout.Controls.Add(Me.chkAutoPlay, 1, 1)
        Me.CheckLayout.Controls.Add(Me.chkTips, 1, 5)
        Me.CheckLayout.Name = "CheckLayout"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        '
        'chkUpdate
        '
        resources.ApplyResources(Me.chkUpdate, "chkUpdate")
        Me.chkUpdate.BackColor = System.Drawing.Color.Transparent
        Me.chkUpdate.ForeColor = System.Drawing.Color.Transparent
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.UseVisualStyleBackColor = False
        Me.chkUpdate.Value = True
        '
        'chkWelcome
        '
        resources.ApplyResources(Me.chkWelcome, "chkWelcome")
        Me.chkWelcome.BackColor = System.Drawing.Color.Transparent
        Me.chkWelcome.ForeColor = System.Drawing.Color.Transparent
        Me.chkWelcome.Name = "chkWelcome"
        Me.chkWelcome.UseVisualStyleBackColor = False
        Me.chkWelcome.Value = True
        '
        'chkShellContext
        '
        resources.ApplyResources(Me.chkShellContext, "chkShellContext")
        Me.chkShellContext.BackColor = System.Drawing.Color.Transparent
        Me.chkShellContext.ForeColor = System.Drawing.Color.Transparent
        Me.chkShellContext.Name = "chkShellContext"
        Me.chkShellContext.UseVisualStyleBackColor = False
        Me.chkShellContext.Value = True
        '
        'chkAutoPlay
        '
        resources.ApplyResources(Me.chkAutoPlay, "chkAutoPlay")
        Me.chkAutoPlay.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoPlay.ForeColor = System.Drawing.Color.Transparent
        Me.chkAutoPlay.Name = "chkAutoPlay"
        Me.chkAutoPlay.UseVisualStyleBackColor = False
        Me.chkAutoPlay.Value = True
        '
        'chkTips
        '
        resources.ApplyResources(Me.chkTips, "chkTips")
        Me.chkTips.BackColor = System.Drawing.Color.Transparent
        Me.chkTips.ForeColor = System.Drawing.Color.Transparent
        Me.chkTips.Name = "chkTips"
        Me.chkTips.UseVisualStyleBackColor = False
        Me.chkTips.Value = True
        '
        'ActivationPanel
        '
        Me.ActivationPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.ActivationPanel.Controls.Add(Me.lnkRestore)
        Me.ActivationPanel.Controls.Add(Me.lblProduct)
        Me.ActivationPanel.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.ActivationPanel, "t4")
        Me.ActivationPanel.Name = "ActivationPanel"
        '
        'lnkRestore
        '
        resources.ApplyResources(Me.lnkRestore, "lnkRestore")
        Me.lnkRestore.Name = "lnkRestore"
        Me.lnkRestore.TabStop = True
        '
        'lblProduct
        '
        resources.ApplyResources(Me.lblProduct, "lblProduct")
        Me.lblProduct.ForeColor = System.Drawing.Color.Transparent
        Me.lblProduct.Name = "lblProduct"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Transparent
        Me.Label9.Name = "Label9"
        Me.Label9.UseMnemonic = False
        '
        'lblVersion
        '
        Me.lblVersion.CausesValidation = False
        resources.ApplyResources(Me.lblVersion, "lblVersion")
        Me.lblVersion.ForeColor = System.Drawing.Color.Transparent
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.UseMnemonic = False
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TablessControl1
        '
        Me.TablessControl1.Controls.Add(Me.TabPage1)
        Me.TablessControl1.Controls.Add(Me.TabPage2)
        Me.TablessControl1.Controls.Add(Me.TabPage3)
        resources.ApplyResources(Me.TablessControl1, "TablessControl1")
        Me.TablessControl1.Name = "TablessControl1"
        Me.TablessControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ButtonLayout)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ButtonLayout
        '
        resources.ApplyResources(Me.ButtonLayout, "t1")
        Me.ButtonLayout.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.ButtonLayout.Controls.Add(Me.chkSHA256, 1, 5)
        Me.ButtonLayout.Controls.Add(Me.chkContent, 1, 0)
        Me.ButtonLayout.Controls.Add(Me.chkFileDate, 1, 1)
        Me.ButtonLayout.Controls.Add(Me.chkFileSize, 1, 2)
        Me.ButtonLayout.Controls.Add(Me.chkExt, 1, 3)
        Me.ButtonLayout.Controls.Add(Me.chkName, 1, 4)
        Me.ButtonLayout.Controls.Add(Me.Label4, 0, 0)
        Me.ButtonLayout.Name = "ButtonLayout"
        '
        'chkSHA256
        '
        resources.ApplyResources(Me.chkSHA256, "chkSHA256")
        Me.chkSHA256.BackColor = System.Drawing.Color.Transparent
        Me.chkSHA256.ForeColor = System.Drawing.Color.Transparent
        Me.chkSHA256.Name = "chkSHA256"
        Me.chkSHA256.UseVisualStyleBackColor = False
        Me.chkSHA256.Value = False
        '
        'chkContent
        '
        resources.ApplyResources(Me.chkContent, "chkContent")
        Me.chkContent.BackColor = System.Drawing.Color.Transparent
        Me.chkContent.ForeColor = System.Drawing.Color.Transparent
        Me.chkContent.Name = "chkContent"
        Me.chkContent.UseVisualStyleBackColor = False
        Me.chkContent.Value = True
        '
        'chkFileDate
        '
        resources.ApplyResources(Me.chkFileDate, "chkFileDate")
        Me.chkFileDate.BackColor = System.Drawing.Color.Transparent
        Me.chkFileDate.ForeColor = System.Drawing.Color.Transparent
        Me.chkFileDate.Name = "chkFileDate"
        Me.chkFileDate.UseVisualStyleBackColor = False
        Me.chkFileDate.Value = True
        '
        'chkFileSize
        '
        resources.ApplyResources(Me.chkFileSize, "chkFileSize")
        Me.chkFileSize.BackColor = System.Drawing.Color.Transparent
        Me.chkFileSize.ForeColor = System.Drawing.Color.Transparent
        Me.chkFileSize.Name = "chkFileSize"
        Me.chkFileSize.UseVisualStyleBackColor = False
        Me.chkFileSize.Value = True
        '
        'chkExt
        '
        resources.ApplyResources(Me.chkExt, "chkExt")
        Me.chkExt.BackColor = System.Drawing.Color.Transparent
        Me.chkExt.ForeColor = System.Drawing.Color.Transparent
        Me.chkExt.Name = "chkExt"
        Me.chkExt.UseVisualStyleBackColor = False
        Me.chkExt.Value = True
        '
        'chkName
        '
        resources.ApplyResources(Me.chkName, "chkName")
        Me.chkName.BackColor = System.Drawing.Color.Transparent
        Me.chkName.ForeColor = System.Drawing.Color.Transparent
        Me.chkName.Name = "chkName"
        Me.chkName.UseVisualStyleBackColor = False
        Me.chkName.Value = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(39, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ContactLayout)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ContactLayout
        '
        resources.ApplyResources(Me.ContactLayout, "t3")
        Me.ContactLayout.BackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(74, Byte), Integer))
        Me.ContactLayout.Controls.Add(Me.chkMusicContent, 1, 0)
        Me.ContactLayout.Controls.Add(Me.chkTitle, 1, 1)
        Me.ContactLayout.Controls.Add(Me.chkArtist, 1, 2)
        Me.ContactLayout.Controls.Add(Me.chkDuration, 1, 3)
        Me.ContactLayout.Controls.Add(Me.chkAlbum, 1, 4)
        Me.ContactLayout.Controls.Add(Me.chkFDate, 1, 5)
        Me.ContactLayout.Controls.Add(Me.chkFSize, 1, 6)
        Me.ContactLayout.Controls.Add(Me.chkFName, 1, 7)
        Me.ContactLayout.Name = "ContactLayout"
        '
        'chkMusicContent
        '
        resources.ApplyResources(Me.chkMusicContent, "chkMusicContent")
        Me.chkMusicContent.BackColor = System.Drawing.Color.Transparent
        Me.chkMusicContent.ForeColor = System.Drawing.Color.Transparent
        Me.chkMusicContent.Name = "chkMusicContent"
        Me.chkMusicContent.UseVisualStyleBackColor = False
        Me.chkMusicContent.Value = True
        '
        'chkTitle
        '
        resources.ApplyResources(Me.chkTitle, "chkTitle")
        Me.chkTitle.BackColor = System.Drawing.Color.Transparent
        Me.chkTitle.ForeColor = System.Drawing.Color.Transparent
        Me.chkTitle.Name = "chkTitle"
        Me.chkTitle.UseVisualStyleBackColor = False
        Me.chkTitle.Value = True
        '
        'chkArtist
        '
        resources.ApplyResources(Me.chkArtist, "chkArtist")
        Me.chkArtist.BackColor = System.Drawing.Color.Transparent
        Me.chkArtist.ForeColor = System.Drawing.Color.Transparent
        Me.chkArtist.Name = "chkArtist"
        Me.chkArtist.UseVisualStyleBackColor = False
        Me.chkArtist.Value = True
        '
        'chkDuration
        '
        resources.ApplyResources(Me.chkDuration, "chkDuration")
        Me.chkDuration.BackColor = System.Drawing.Color.Transparent
        Me.chkDuration.ForeColor = System.Drawing.Color.Transparent
        Me.chkDuration.Name = "chkDuration"
        Me.chkDuration.UseVisualStyleBackColor = False
        Me.chkDuration.Value = True
        '
        'chkAlbum
        '
        resources.ApplyResources(Me.chkAlbum, "chkAlbum")
        Me.chkAlbum.BackColor = System.Drawing.Color.Transparent
        Me.chkAlbum.ForeColor = System.Drawing.Color.Transparent
        Me.chkAlbum.Name = "chkAlbum"
        Me.chkAlbum.UseVisualStyleBackColor = False
        Me.chkAlbum.Value = True
        '
        'chkFDate
        '
        resources.ApplyResources(Me.chkFDate, "chkFDate")
        Me.chkFDate.BackColor = System.Drawing.Color.Transparent
        Me.chkFDate.ForeColor = System.Drawing.Color.Transparent
        Me.chkFDate.Name = "chkFDate"
        Me.chkFDate.UseVisualStyleBackColor = False
        Me.chkFDate.Value = True
        '
        'chkFSize
        '
        resources.ApplyResources(Me.chkFSize, "chkFSize")
        Me.chkFSize.BackColor = System.Drawing.Color.Transparent
        Me.chkFSize.ForeColor = System.Drawing.Color.Transparent
        Me.chkFSize.Name = "chkFSize"
        Me.chkFSize.UseVisualStyleBackColor = False
        Me.chkFSize.Value = True
        '
        'chkFName
        '
        resources.ApplyResources(Me.chkFName, "chkFName")
        Me.chkFName.BackColor = System.Drawing.Color.Transparent
        Me.chkFName.ForeColor = System.Drawing.Color.Transparent
        Me.chkFName.Name = "chkFName"
        Me.chkFName.UseVisualStyleBackColor = False
        Me.chkFName.Value = True
        '
        'chkSubFolders
        '
        resources.ApplyResources(Me.chkSubFolders, "chkSubFolders")
        Me.chkSubFolders.BackColor = System.Drawing.Color.Transparent
        Me.chkSubFolders.ForeColor = System.Drawing.Color.Transparent
        Me.chkSubFolders.Name = "chkSubFolders"
        Me.chkSubFolders.UseVisualStyleBackColor = False
        Me.chkSubFolders.Value = True
        '
        'chkHidden
        '
        resources.ApplyResources(Me.chkHidden, "chkHidden")
        Me.chkHidden.BackColor = System.Drawing.Color.Transparent
        Me.chkHidden.ForeColor = System.Drawing.Color.Transparent
        Me.chkHidden.Name = "chkHidden"
        Me.chkHidden.UseVisualStyleBackColor = False
        Me.chkHidden.Value = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.cmbLanguage)
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Controls.Add(Me.llblWebsite)
        Me.TabPage3.Controls.Add(Me.llblFacebook)
        Me.TabPage3.Controls.Add(Me.llblTWitter)
        Me.TabPage3.Controls.Add(Me.lnkCopyright)
        Me.TabPage3.Controls.Add(Me.lnkReportBug)
        Me.TabPage3.Controls.Add(Me.lblLicense)
        Me.TabPage3.Controls.Add(Me.lnkLicense)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Name = "Label5"
        '
        'cmbLanguage
        '
        Me.cmbLanguage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        resources.ApplyResources(Me.cmbLanguage, "cmbLanguage")
        Me.cmbLanguage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbLanguage.FormattingEnabled = True
        Me.cmbLanguage.Name = "cmbLanguage"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Image = Global.My.Resources.Resources.globe
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'llblWebsite
        '
        Me.llblWebsite.AutoSize = True
        Me.llblWebsite.Location = New System.Drawing.Point(40, 76)
        Me.llblWebsite.Name = "llblWebsite"
        Me.llblWebsite.TabStop = True
        Me.llblWebsite.Text = "Website"
        '
        'llblFacebook
        '
        Me.llblFacebook.AutoSize = True
        Me.llblFacebook.Location = New System.Drawing.Point(40, 96)
        Me.llblFacebook.Name = "llblFacebook"
        Me.llblFacebook.TabStop = True
        Me.llblFacebook.Text = "Facebook"
        '
        'llblTWitter
        '
        Me.llblTWitter.AutoSize = True
        Me.llblTWitter.Location = New System.Drawing.Point(40, 116)
        Me.llblTWitter.Name = "llblTWitter"
        Me.llblTWitter.TabStop = True
        Me.llblTWitter.Text = "Twitter"
        '
        'lnkCopyright
        '
        Me.lnkCopyright.AutoSize = True
        Me.lnkCopyright.Location = New System.Drawing.Point(40, 136)
        Me.lnkCopyright.Name = "lnkCopyright"
        Me.lnkCopyright.TabStop = True
        Me.lnkCopyright.Text = "Copyright"
        '
        'lnkReportBug
        '
        Me.lnkReportBug.AutoSize = True
        Me.lnkReportBug.Location = New System.Drawing.Point(40, 156)
        Me.lnkReportBug.Name = "lnkReportBug"
        Me.lnkReportBug.TabStop = True
        Me.lnkReportBug.Text = "Report a bug"
        '
        'lblLicense
        '
        Me.lblLicense.AutoSize = True
        Me.lblLicense.Location = New System.Drawing.Point(40, 176)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.TabStop = True
        Me.lblLicense.Text = "Unlock"
        '
        'lnkLicense
        '
        Me.lnkLicense.AutoSize = True
        Me.lnkLicense.Location = New System.Drawing.Point(40, 196)
        Me.lnkLicense.Name = "lnkLicense"
        Me.lnkLicense.TabStop = True
        Me.lnkLicense.Text = "Licence"
        '
        'SettingsForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnX
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Name = "SettingsForm"
        Me.TransparencyKey = System.Drawing.Color.Red
        Me.Panel1.ResumeLayout(False)
        Me.OptionsPanel.ResumeLayout(False)
        Me.OptionsPanel.PerformLayout()
        Me.CheckLayout.ResumeLayout(False)
        Me.CheckLayout.PerformLayout()
        Me.ActivationPanel.ResumeLayout(False)
        Me.ActivationPanel.PerformLayout()
        Me.TablessControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ButtonLayout.ResumeLayout(False)
        Me.ButtonLayout.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ContactLayout.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TablessControl1 As TablessControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cmbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents OptionsPanel As Panel
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents lnkDeactivate As LinkLabel
    Friend WithEvents ActivationPanel As Panel
    Friend WithEvents txtSysID As TextBox
    Friend WithEvents lblProduct As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents btnOK As Button
    Friend WithEvents lnkRestore As LinkLabel
    Friend WithEvents btn1 As Button
    Friend WithEvents btn2 As Button
    Friend WithEvents btn3 As Button
    Friend WithEvents lblTitle As Label
    Friend WithEvents ButtonLayout As TableLayoutPanel
    Friend WithEvents CheckLayout As TableLayoutPanel
    Friend WithEvents ContactLayout As TableLayoutPanel
    Friend WithEvents FolderBrowser As FolderBrowserDialog
    Friend WithEvents ContentPanel As Panel
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents btnDropbox As Button
    Friend WithEvents btnGoogle As Button
    Friend WithEvents btnX As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents chkSHA256 As CustomControls.ColorModeButton
    Friend WithEvents chkContent As CustomControls.ColorModeButton
    Friend WithEvents chkFileDate As CustomControls.ColorModeButton
    Friend WithEvents chkFileSize As CustomControls.ColorModeButton
    Friend WithEvents chkExt As CustomControls.ColorModeButton
    Friend WithEvents chkName As CustomControls.ColorModeButton
    Friend WithEvents chkMusicContent As CustomControls.ColorModeButton
    Friend WithEvents chkTitle As CustomControls.ColorModeButton
    Friend WithEvents chkArtist As CustomControls.ColorModeButton
    Friend WithEvents chkDuration As CustomControls.ColorModeButton
    Friend WithEvents chkAlbum As CustomControls.ColorModeButton
    Friend WithEvents chkFDate As CustomControls.ColorModeButton
    Friend WithEvents chkFSize As CustomControls.ColorModeButton
    Friend WithEvents chkFName As CustomControls.ColorModeButton
    Friend WithEvents chkSubFolders As CustomControls.ColorModeButton
    Friend WithEvents chkHidden As CustomControls.ColorModeButton
    Friend WithEvents chkWelcome As CustomControls.ColorModeButton
    Friend WithEvents chkTips As CustomControls.ColorModeButton
    Friend WithEvents chkUpdate As CustomControls.ColorModeButton
    Friend WithEvents chkShellContext As CustomControls.ColorModeButton
    Friend WithEvents chkAutoPlay As CustomControls.ColorModeButton
    Friend WithEvents llblWebsite As LinkLabel
    Friend WithEvents llblFacebook As LinkLabel
    Friend WithEvents llblTWitter As LinkLabel
    Friend WithEvents lnkCopyright As LinkLabel
    Friend WithEvents lnkReportBug As LinkLabel
    Friend WithEvents lblLicense As LinkLabel
    Friend WithEvents lnkLicense As LinkLabel


End Class
End Namespace
