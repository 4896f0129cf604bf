Namespace SearchResults
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SearchResultsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.lstResult = New BrightIdeasSoftware.FastObjectListView()
        Me.OlvName = CType(New BrightIdeasSoftware.OLVColumn(), BrightIdeasSoftware.OLVColumn)
        Me.OlvSize = CType(New BrightIdeasSoftware.OLVColumn(), BrightIdeasSoftware.OLVColumn)
        Me.OlvInFolder = CType(New BrightIdeasSoftware.OLVColumn(), BrightIdeasSoftware.OLVColumn)
        Me.OlvDateTime = CType(New BrightIdeasSoftware.OLVColumn(), BrightIdeasSoftware.OLVColumn)
        Me.GroupColumn = CType(New BrightIdeasSoftware.OLVColumn(), BrightIdeasSoftware.OLVColumn)
        CType(Me.lstResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstResult
        '
        Me.lstResult.AllColumns.Add(Me.OlvName)
        Me.lstResult.AllColumns.Add(Me.OlvSize)
        Me.lstResult.AllColumns.Add(Me.OlvInFolder)
        Me.lstResult.AllColumns.Add(Me.OlvDateTime)
        Me.lstResult.AllColumns.Add(Me.GroupColumn)
        Me.lstResult.AllowColumnReorder = True
        Me.lstResult.AlternateRowBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lstResult.AlwaysGroupByColumn = Me.GroupColumn
        Me.lstResult.AlwaysGroupBySortOrder = System.Windows.Forms.SortOrder.Descending
        Me.lstResult.AutoArrange = False
        Me.lstResult.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstResult.CellEditUseWholeCell = False
        Me.lstResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.OlvName, Me.OlvSize, Me.OlvInFolder, Me.OlvDateTime, Me.GroupColumn})
        Me.lstResult.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lstResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstResult.FullRowSelect = True
        Me.lstResult.GridLines = True
        Me.lstResult.HideSelection = False
        Me.lstResult.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lstResult.IncludeColumnHeadersInCopy = True
        Me.lstResult.IncludeHiddenColumnsInDataTransfer = True
        Me.lstResult.Location = New System.Drawing.Point(0, 0)
        Me.lstResult.Margin = New System.Windows.Forms.Padding(0)
        Me.lstResult.Name = "lstResult"
        Me.lstResult.ShowGroups = False
        Me.lstResult.ShowItemToolTips = True
        Me.lstResult.Size = New System.Drawing.Size(573, 457)
        Me.lstResult.SortGroupItemsByPrimaryColumn = False
        Me.lstResult.TabIndex = 0
        Me.lstResult.UseAlternatingBackColors = True
        Me.lstResult.UseCompatibleStateImageBehavior = False
        Me.lstResult.UseExplorerTheme = True
        Me.lstResult.View = System.Windows.Forms.View.Details
        '
        'OlvName
        '
        Me.OlvName.AspectName = "Name"
        Me.OlvName.Text = ""
        Me.OlvName.Width = 200
        '
        'OlvSize
        '
        Me.OlvSize.AspectName = "FileSize"
        Me.OlvSize.Text = "Size"
        Me.OlvSize.Width = 70
        '
        'OlvInFolder
        '
        Me.OlvInFolder.AspectName = "InFolder"
        Me.OlvInFolder.Text = "Folder"
        Me.OlvInFolder.Width = 130
        '
        'OlvDateTime
        '
        Me.OlvDateTime.AspectName = "CreatedDateTime"
        Me.OlvDateTime.Text = "Date Added"
        Me.OlvDateTime.Width = 110
        '
        'GroupColumn
        '
        Me.GroupColumn.ShowTextInHeader = False
        Me.GroupColumn.Width = 10
        '
        'SearchResultsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(573, 457)
        Me.Controls.Add(Me.lstResult)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SearchResultsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "With"
        Me.TopMost = True
        CType(Me.lstResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstResult As BrightIdeasSoftware.FastObjectListView
    Friend WithEvents OlvName As BrightIdeasSoftware.OLVColumn
    Friend WithEvents OlvSize As BrightIdeasSoftware.OLVColumn
    Friend WithEvents OlvInFolder As BrightIdeasSoftware.OLVColumn
    Friend WithEvents OlvDateTime As BrightIdeasSoftware.OLVColumn
    Friend WithEvents GroupColumn As BrightIdeasSoftware.OLVColumn
End Class
End Namespace
