' Defines the designer half of the main window. InitializeComponent builds a top-docked caption
' label titled "File Duplicate Finder" and seven fixed-size buttons in two rows. It then sets a
' 494 by 140 client area centred on screen, with layout suspended until all properties are set.
' The Friend WithEvents fields name the controls that the other partial parts of MainForm use. The
' Win32 constants and the two User32 imports let the class send non-client mouse messages to its
' own window, and the timers, stopwatch and background worker hold state shared across the partial
' parts.
Imports System.ComponentModel
Imports System.Management
Imports System.Runtime.InteropServices
Imports Dropbox.Api
Imports BrightIdeasSoftware
Imports CustomControls
Imports Controls.MediaPreview
Imports LabelControls

Namespace FileDuplicateFinder
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Public Class MainForm
        Inherits System.Windows.Forms.Form

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Me.lblSpace1 = New LabelControls.CaptionLabel()
            Me.btnSettings = New System.Windows.Forms.Button()
            Me.btnActivate = New System.Windows.Forms.Button()
            Me.btnCloud = New System.Windows.Forms.Button()
            Me.btnSearch = New System.Windows.Forms.Button()
            Me.btnMark = New System.Windows.Forms.Button()
            Me.btnMusic = New System.Windows.Forms.Button()
            Me.btnMove = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'lblSpace1
            '
            Me.lblSpace1.Dock = System.Windows.Forms.DockStyle.Top
            Me.lblSpace1.Location = New System.Drawing.Point(0, 0)
            Me.lblSpace1.Name = "lblSpace1"
            Me.lblSpace1.Size = New System.Drawing.Size(494, 40)
            Me.lblSpace1.TabIndex = 0
            Me.lblSpace1.Title = "File Duplicate Finder"
            '
            'btnSettings
            '
            Me.btnSettings.Location = New System.Drawing.Point(12, 56)
            Me.btnSettings.Name = "btnSettings"
            Me.btnSettings.Size = New System.Drawing.Size(110, 30)
            Me.btnSettings.TabIndex = 1
            Me.btnSettings.Text = "Settings"
            Me.btnSettings.UseVisualStyleBackColor = True
            '
            'btnActivate
            '
            Me.btnActivate.Location = New System.Drawing.Point(132, 56)
            Me.btnActivate.Name = "btnActivate"
            Me.btnActivate.Size = New System.Drawing.Size(110, 30)
            Me.btnActivate.TabIndex = 2
            Me.btnActivate.Text = "Activate"
            Me.btnActivate.UseVisualStyleBackColor = True
            '
            'btnCloud
            '
            Me.btnCloud.Location = New System.Drawing.Point(252, 56)
            Me.btnCloud.Name = "btnCloud"
            Me.btnCloud.Size = New System.Drawing.Size(110, 30)
            Me.btnCloud.TabIndex = 3
            Me.btnCloud.Text = "Cloud"
            Me.btnCloud.UseVisualStyleBackColor = True
            '
            'btnSearch
            '
            Me.btnSearch.Location = New System.Drawing.Point(372, 56)
            Me.btnSearch.Name = "btnSearch"
            Me.btnSearch.Size = New System.Drawing.Size(110, 30)
            Me.btnSearch.TabIndex = 4
            Me.btnSearch.Text = "Search"
            Me.btnSearch.UseVisualStyleBackColor = True
            '
            'btnMark
            '
            Me.btnMark.Location = New System.Drawing.Point(12, 96)
            Me.btnMark.Name = "btnMark"
            Me.btnMark.Size = New System.Drawing.Size(110, 30)
            Me.btnMark.TabIndex = 5
            Me.btnMark.Text = "Mark"
            Me.btnMark.UseVisualStyleBackColor = True
            '
            'btnMusic
            '
            Me.btnMusic.Location = New System.Drawing.Point(132, 96)
            Me.btnMusic.Name = "btnMusic"
            Me.btnMusic.Size = New System.Drawing.Size(110, 30)
            Me.btnMusic.TabIndex = 6
            Me.btnMusic.Text = "Set Mood"
            Me.btnMusic.UseVisualStyleBackColor = True
            '
            'btnMove
            '
            Me.btnMove.Location = New System.Drawing.Point(252, 96)
            Me.btnMove.Name = "btnMove"
            Me.btnMove.Size = New System.Drawing.Size(110, 30)
            Me.btnMove.TabIndex = 7
            Me.btnMove.Text = "Move"
            Me.btnMove.UseVisualStyleBackColor = True
            '
            'MainForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(494, 140)
            Me.Controls.Add(Me.btnSettings)
            Me.Controls.Add(Me.btnActivate)
            Me.Controls.Add(Me.btnCloud)
            Me.Controls.Add(Me.btnSearch)
            Me.Controls.Add(Me.btnMark)
            Me.Controls.Add(Me.btnMusic)
            Me.Controls.Add(Me.btnMove)
            Me.Controls.Add(Me.lblSpace1)
            Me.Name = "MainForm"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "File Duplicate Finder"
            Me.ResumeLayout(False)

        End Sub

        ''' <summary>
        ''' Friend WithEvents fields can be reached anywhere in the assembly, and any partial part
        ''' of MainForm can handle their events with Handles clauses. Assigning a new control to one
        ''' detaches the handlers from the old control and attaches them to the new one. A field
        ''' holds Nothing until it is assigned, and InitializeComponent assigns only lblSpace1 and
        ''' the seven buttons.
        ''' </summary>
        Friend WithEvents btnTab1 As Panel
        Friend WithEvents btnTab2 As Panel
        Friend WithEvents btnlbl1 As Label
        Friend WithEvents btnlbl2 As Label
        Friend WithEvents pnlSep As Panel
        Friend WithEvents ToolTip2 As ToolTip
        Friend WithEvents lblTitle As Label
        ''' <summary>
        ''' btnSettings starts the 110 by 30 button grid. Columns sit at x = 12, 132, 252 and 372, a
        ''' step of 120 (the width plus a 10 pixel gap), and rows at y = 56 and 96, a step of 40.
        ''' The last column ends at 372 + 110 = 482, leaving the same 12 pixel margin inside the 494
        ''' pixel width, and the second row ends at 126, within the 140 pixel height.
        ''' </summary>
        Friend WithEvents btnSettings As Button
        Friend WithEvents btnX As Button
        Friend WithEvents btnMin As Button
        Friend WithEvents btnMax As Button
        Friend WithEvents OlvGrp As BrightIdeasSoftware.OLVColumn
        Friend WithEvents mTabPage3 As TabPage
        Friend WithEvents Panel6 As Panel
        Friend WithEvents lblTip As Label
        Friend WithEvents picWizard As PictureBox
        Friend WithEvents tblStats As TableLayoutPanel
        Friend WithEvents btnS5 As Panel
        Friend WithEvents lblScan2 As Label
        Friend WithEvents clblScan2 As Label
        Friend WithEvents lblDuplicates2 As Label
        Friend WithEvents btnS4 As Panel
        Friend WithEvents clblDuplicates2 As Label
        Friend WithEvents clblSpace2 As Label
        Friend WithEvents btnLetMe As Button
        Friend WithEvents btnOldest As Button
        Friend WithEvents btnNewest As Button
        Friend WithEvents mTabPage1 As TabPage
        Friend WithEvents SplitContainer1 As SplitContainer
        Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
        Friend WithEvents btnSearchFolder As Button
        Friend WithEvents ctlTabless As TablessControl
        Friend WithEvents tabSearch As TabPage
        Friend WithEvents tabFilter As TabPage
        Friend WithEvents pnlFilter2 As Panel
        Friend WithEvents lblF7 As Label
        Friend WithEvents lblF5 As Label
        Friend WithEvents lblF6 As Label
        Friend WithEvents lblF4 As Label
        Friend WithEvents txtSize2 As TextBox
        Friend WithEvents txtSize1 As TextBox
        Friend WithEvents pnlFilter1 As Panel
        Friend WithEvents lblF3 As Label
        Friend WithEvents btnExclude As Button
        Friend WithEvents btnInclude As Button
        Friend WithEvents lblF2 As Label
        Friend WithEvents lblF1 As Label
        Friend WithEvents txtExMask As TextBox
        Friend WithEvents txtMask As TextBox
        Friend WithEvents tabExclude As TabPage
        Friend WithEvents tabProtect As TabPage
        ''' <summary>
        ''' FastDataListView is the ObjectListView control that shows a bound data source in virtual
        ''' mode, building rows only as they are displayed.
        ''' </summary>
        Friend WithEvents lstProtect As BrightIdeasSoftware.FastDataListView
        Friend WithEvents OlvPPath As BrightIdeasSoftware.OLVColumn
        Friend WithEvents OlvPDelete As BrightIdeasSoftware.OLVColumn
        Friend WithEvents btnFilter As Button
        Friend WithEvents btnExcludeFolder As Button
        Friend WithEvents btnProtectFolder As Button
        Friend WithEvents pnlSearch As Panel
        Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
        Friend WithEvents lbl1 As Label
        Friend WithEvents btnFiles As Button
        Friend WithEvents btnCompare As Button
        Friend WithEvents btnFolders As Button
        Friend WithEvents lbl3 As Label
        Friend WithEvents lbl2 As Label
        Friend WithEvents btnCloud As Button
        Friend WithEvents lbl5 As Label
        Friend WithEvents btnUnique As Button
        ''' <summary>
        ''' Its caption reads Set Mood. It is the only created button whose text differs from its
        ''' field name.
        ''' </summary>
        Friend WithEvents btnMusic As Button
        Friend WithEvents lbl6 As Label
        Friend WithEvents lbl4 As Label
        Friend WithEvents MainTabCtl As TablessControl
        Friend WithEvents hfs As BrightIdeasSoftware.HeaderFormatStyle
        Friend WithEvents mTabPage4 As TabPage
        Friend WithEvents tblr2 As TableLayoutPanel
        Friend WithEvents btnF6 As Button
        Friend WithEvents btnF1 As Button
        Friend WithEvents btnF2 As Button
        Friend WithEvents btnF3 As Button
        Friend WithEvents btnPreview As Button
        Friend WithEvents btnF5 As Button
        Friend WithEvents btnF4 As Button
        Friend WithEvents btnMark As Button
        Friend WithEvents btnDelete As Button
        Friend WithEvents btnMove As Button
        Friend WithEvents btnSave As Button
        Friend WithEvents btnCopy As Button
        Friend WithEvents btnS9 As Panel
        Friend WithEvents picStats As PictureBox
        Friend WithEvents btnS8 As Panel
        Friend WithEvents btnS6 As Panel
        Friend WithEvents clblScan3 As Label
        Friend WithEvents clblDuplicates3 As Label
        Friend WithEvents lblSpace3 As Label
        Friend WithEvents lblDuplicates3 As Label
        Friend WithEvents lblScan3 As Label
        Friend WithEvents tblr1 As TableLayoutPanel
        Friend WithEvents btnS7 As Panel
        Friend WithEvents splitResult As SplitContainer
        ''' <summary>
        ''' FastObjectListView holds a list of model objects and draws them in virtual mode, so a
        ''' large result set does not create one ListViewItem per row up front.
        ''' </summary>
        Friend WithEvents lstResult As BrightIdeasSoftware.FastObjectListView
        Friend WithEvents OlvName As BrightIdeasSoftware.OLVColumn
        Friend WithEvents OlvSize As BrightIdeasSoftware.OLVColumn
        Friend WithEvents OlvDateTime As BrightIdeasSoftware.OLVColumn
        Friend WithEvents OlvInFolder As BrightIdeasSoftware.OLVColumn
        Friend WithEvents ctxMark As ContextMenuStrip
        Friend WithEvents btnUnselect As ToolStripMenuItem
        Friend WithEvents btnReverse As ToolStripMenuItem
        Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
        Friend WithEvents btnSelAllUnique As ToolStripMenuItem
        Friend WithEvents btnNewer As ToolStripMenuItem
        Friend WithEvents btnOlder As ToolStripMenuItem
        Friend WithEvents mSep1 As ToolStripSeparator
        Friend WithEvents btnTextPattern As ToolStripMenuItem
        Friend WithEvents btnLongFiles As ToolStripMenuItem
        Friend WithEvents btnShortFiles As ToolStripMenuItem
        Friend WithEvents mSep2 As ToolStripSeparator
        Friend WithEvents btnCopyOf As ToolStripMenuItem
        Friend WithEvents btnExt As ToolStripMenuItem
        Friend WithEvents mSep3 As ToolStripSeparator
        Friend WithEvents btnThisDrive As ToolStripMenuItem
        Friend WithEvents btnThisFolder As ToolStripMenuItem
        Friend WithEvents btnThisFolder2 As ToolStripMenuItem
        Friend WithEvents mSep4 As ToolStripSeparator
        Friend WithEvents btnLocation As ToolStripMenuItem
        Friend WithEvents btnLongFolder As ToolStripMenuItem
        Friend WithEvents btnShortFolder As ToolStripMenuItem
        Friend WithEvents tblr4 As Panel
        Friend WithEvents btnGroup As PictureBox
        Friend WithEvents btnDetail As PictureBox
        Friend WithEvents btnThumb As PictureBox
        Friend WithEvents lblSel As Label
        Friend WithEvents Panel1 As Panel
        Friend WithEvents tblPathBtns As TableLayoutPanel
        Friend WithEvents btnOpen As Button
        Friend WithEvents btnPastePath As Button
        Friend WithEvents btnAddFolder As Button
        Friend WithEvents ctxResult As ContextMenuStrip
        Friend WithEvents btnSaveResult As ToolStripMenuItem
        Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
        Friend WithEvents btnExport1 As ToolStripMenuItem
        Friend WithEvents btnExport2 As ToolStripMenuItem
        Friend WithEvents btnExport3 As ToolStripMenuItem
        Friend WithEvents MainTbl As TableLayoutPanel
        Friend WithEvents mTabPage2 As TabPage
        Friend WithEvents pnlSearch2 As TableLayoutPanel
        Friend WithEvents btnS2 As Panel
        Friend WithEvents lblProcessed As Label
        Friend WithEvents clblScan1 As Label
        Friend WithEvents lblDuplicates1 As Label
        Friend WithEvents btnS1 As Panel
        Friend WithEvents clblDuplicates1 As Label
        Friend WithEvents clblSpace1 As Label
        Friend WithEvents lblTime As Label
        Friend WithEvents btnStop As Button
        Friend WithEvents SearchPic As PictureBox
        Friend WithEvents lblStatus1 As Label
        Friend WithEvents lblStatus2 As Label
        Friend WithEvents btnS3 As Panel
        Friend WithEvents pnlSearch1 As Panel
        Friend WithEvents clblSpace3 As Label
        Friend WithEvents lstExclude As BrightIdeasSoftware.FastDataListView
        Friend WithEvents OlvExPath As BrightIdeasSoftware.OLVColumn
        Friend WithEvents OlvExDelete As BrightIdeasSoftware.OLVColumn
        Friend WithEvents btnRefresh As PictureBox
        Friend WithEvents ctxAction As ContextMenuStrip
        Friend WithEvents mMark As ToolStripMenuItem
        Friend WithEvents mMarkSel3 As ToolStripMenuItem
        Friend WithEvents mSep11 As ToolStripSeparator
        Friend WithEvents mMarkSel4 As ToolStripMenuItem
        Friend WithEvents mMarkSel1 As ToolStripMenuItem
        Friend WithEvents mMarkSel2 As ToolStripMenuItem
        Friend WithEvents mUnMark As ToolStripMenuItem
        Friend WithEvents mMarkSel As ToolStripMenuItem
        Friend WithEvents mUnMarkSel As ToolStripMenuItem
        Friend WithEvents mASep1 As ToolStripSeparator
        Friend WithEvents mDeleteFiles As ToolStripMenuItem
        Friend WithEvents mCopyFiles As ToolStripMenuItem
        Friend WithEvents mMoveFiles As ToolStripMenuItem
        Friend WithEvents mRename As ToolStripMenuItem
        Friend WithEvents mASep2 As ToolStripSeparator
        Friend WithEvents mOpenFile As ToolStripMenuItem
        Friend WithEvents mOpenFolder As ToolStripMenuItem
        Friend WithEvents mASep4 As ToolStripSeparator
        Friend WithEvents mCopyFilePath As ToolStripMenuItem
        Friend WithEvents mCopyFolderPath As ToolStripMenuItem
        Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
        Friend WithEvents mFileProperties As ToolStripMenuItem
        Friend WithEvents lblFilters As Label
        Friend WithEvents tmrLicense As Timer
        Friend WithEvents lnkSuggest As LinkLabel
        Friend WithEvents btnSearch As Button
        Friend WithEvents chkUpdateTmr As Timer
        Friend WithEvents btnFriend3 As Button
        Friend WithEvents MyExplorer1 As FileExplorerControl
        Friend WithEvents sPanel As Panel
        Friend WithEvents ctxTheme As ContextMenuStrip
        Friend WithEvents xColor2 As ToolStripMenuItem
        Friend WithEvents xColor3 As ToolStripMenuItem
        Friend WithEvents xColor4 As ToolStripMenuItem
        Friend WithEvents xColor1 As ToolStripMenuItem
        Friend WithEvents xColor5 As ToolStripMenuItem
        Friend WithEvents btnTheme As Button
        Friend WithEvents xColor6 As ToolStripMenuItem
        Friend WithEvents lblSearchCompleted As Label
        Friend WithEvents lblSpace2 As CaptionLabel
        ''' <summary>
        ''' lblSpace1 is docked to the top, so its width follows the client area while its 40 pixel
        ''' height stays fixed, and the buttons start 16 pixels below it. With AutoScaleMode set to
        ''' Font and design dimensions of 6 by 13, a runtime font measuring 7 by 15 would scale
        ''' positions and sizes by 7/6 across and 15/13 down.
        ''' </summary>
        Friend WithEvents lblSpace1 As CaptionLabel
        Friend WithEvents chkSortGrp As ColorModeButton
        Friend WithEvents xColor7 As ToolStripMenuItem
        Friend WithEvents lstPath As BrightIdeasSoftware.FastDataListView
        Friend WithEvents OlvPath As BrightIdeasSoftware.OLVColumn
        Friend WithEvents OlvDelete As BrightIdeasSoftware.OLVColumn
        Friend WithEvents btnClearAll As Button
        Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
        Friend WithEvents btnActivate As Button
        Friend WithEvents btnSaveProfile As Button
        Friend WithEvents S11 As Panel
        Friend WithEvents ctxOpen As ContextMenuStrip
        Friend WithEvents btnOpenResult As ToolStripMenuItem
        Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
        Friend WithEvents btnOpenProfile As ToolStripMenuItem
        Friend WithEvents Preview1 As MediaPreviewControl
        Friend WithEvents btnLongLength As ToolStripMenuItem
        Friend WithEvents btnHighBitrate As ToolStripMenuItem
        Friend WithEvents msep99 As ToolStripSeparator

        ''' <summary>
        ''' 0xA1 is the Win32 WM_NCLBUTTONDOWN message, a left-button press in the non-client area.
        ''' Its wParam is a hit-test code telling Windows which part of the frame was pressed.
        ''' </summary>
        Private Const WM_NCLBUTTONDOWN As Integer = &HA1
        ''' <summary>
        ''' HT_CAPTION is the title-bar hit-test code 2. Sent with WM_NCLBUTTONDOWN, it makes a
        ''' press act like one on the caption, so Windows moves the window with the mouse. HTCAPTION
        ''' below holds the same value.
        ''' </summary>
        Private Const HT_CAPTION As Integer = &H2
        ''' <summary>
        ''' 0x20000 is the Win32 WS_MINIMIZEBOX style bit. ORed into a window's style, for example
        ''' through CreateParams, it gives the window minimize behaviour even without a standard
        ''' frame.
        ''' </summary>
        Private Const WS_MINIMIZEBOX As Integer = &H20000

        ''' <summary>
        ''' These are the Win32 WM_NCHITTEST result codes: 10, 11, 12 and 15 for the left, right,
        ''' top and bottom edges, 13, 14, 16 and 17 for the corners, and 18 for a border that does
        ''' not resize. For example, reporting 17 (HTBOTTOMRIGHT) for a point lets a drag there
        ''' resize width and height together.
        ''' </summary>
        Private Const HTBORDER = 18
        Private Const HTBOTTOM = 15
        Private Const HTBOTTOMLEFT = 16
        Private Const HTBOTTOMRIGHT = 17
        Private Const HTCAPTION = 2
        Private Const HTLEFT = 10
        Private Const HTRIGHT = 11
        Private Const HTTOP = 12
        Private Const HTTOPLEFT = 13
        Private Const HTTOPRIGHT = 14
        Private Const BorderWidth = 6

        Private _resizeDir As ResizeDirection
        ''' <summary>
        ''' Rectangle is a structure, so this field stores a copy of the bounds, and later moves or
        ''' resizes of the form do not change it until it is assigned again.
        ''' </summary>
        Private WindowBounds As Rectangle

        Private imgbtnFiles As Image
        Private imgbtnFolders As Image
        Private imgbtnCompare As Image
        Private imgbtnCloud As Image
        Private imgbtnMusic As Image
        Private imgbtnUnique As Image

        ''' <summary>
        ''' vTimer is WithEvents so its Tick can be handled by a Handles clause. The Stopwatch
        ''' raises no events and is an ordinary field that measures elapsed time once started.
        ''' </summary>
        Friend WithEvents vTimer As Timer
        Private vTime As Stopwatch
        Friend WithEvents DoColorTimer As Timer
        ''' <summary>
        ''' BackgroundWorker runs DoWork on a thread-pool thread. ProgressChanged and
        ''' RunWorkerCompleted are raised through the synchronization context of the thread that
        ''' called RunWorkerAsync, which is the UI thread when it is called from the form, so
        ''' control updates belong in those handlers. Calling RunWorkerAsync while the worker is
        ''' busy throws InvalidOperationException.
        ''' </summary>
        Friend WithEvents bw As BackgroundWorker

        ''' <summary>
        ''' These columns are Private and not WithEvents, so no Handles clause can name them; any
        ''' event wiring needs AddHandler.
        ''' </summary>
        Private OlvTitle As BrightIdeasSoftware.OLVColumn
        Private OlvArtist As BrightIdeasSoftware.OLVColumn
        Private OlvAlbum As BrightIdeasSoftware.OLVColumn
        Private OlvDuration As BrightIdeasSoftware.OLVColumn
        Private OlvBitrate As BrightIdeasSoftware.OLVColumn
        Private OlvGenre As BrightIdeasSoftware.OLVColumn
        Private OlvFiles As BrightIdeasSoftware.OLVColumn
        Private OlvFolders As BrightIdeasSoftware.OLVColumn

        ''' <summary>
        ''' "User32" resolves to user32.dll. The four arguments are the window handle, the message,
        ''' wParam and lParam in that order, and the return value is the message's result.
        ''' </summary>
        <DllImport("User32")> Private Shared Function SendMessage(
            ByVal p0 As IntPtr, ByVal p1 As Integer,
            ByVal p2 As Integer, ByVal p3 As Integer) As Integer
        End Function

        ''' <summary>
        ''' ReleaseCapture frees the mouse capture held by a window in this thread and returns True
        ''' on success. In the usual pairing, it is called before SendMessage(Handle,
        ''' WM_NCLBUTTONDOWN, HT_CAPTION, 0). Releasing first matters because otherwise the control
        ''' that captured the press keeps receiving the mouse moves instead of Windows' move loop.
        ''' </summary>
        <DllImport("User32")> Private Shared Function ReleaseCapture() As Boolean
        End Function

    End Class
End Namespace
