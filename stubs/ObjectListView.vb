' Stand-in for ObjectListView (BrightIdeasSoftware), which no registry serves here: a plain ListView
' and ColumnHeader with only the members that the project's designers set.
Imports System.ComponentModel

Namespace BrightIdeasSoftware

    Public Class OLVColumn
        Inherits ColumnHeader

        Public Property AspectName As String
        Public Property ShowTextInHeader As Boolean = True
    End Class

    Public Class ObjectListView
        Inherits ListView
        Implements ISupportInitialize

        Public ReadOnly Property AllColumns As List(Of OLVColumn) = New List(Of OLVColumn)
        ''' <summary>
        ''' These properties are only stored; unlike ObjectListView, nothing here paints alternate
        ''' rows, highlights or groups by them.
        ''' </summary>
        Public Property AlternateRowBackColor As Color
        Public Property AlwaysGroupByColumn As OLVColumn
        Public Property AlwaysGroupBySortOrder As SortOrder
        Public Property CellEditUseWholeCell As Boolean
        Public Property HighlightBackgroundColor As Color
        Public Property IncludeColumnHeadersInCopy As Boolean
        Public Property IncludeHiddenColumnsInDataTransfer As Boolean
        Public Property SortGroupItemsByPrimaryColumn As Boolean
        Public Property UseAlternatingBackColors As Boolean
        Public Property UseExplorerTheme As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class

    Public Class FastObjectListView
        Inherits ObjectListView
    End Class

    Public Class FastDataListView
        Inherits ObjectListView
    End Class

    Public Class HeaderFormatStyle
        Inherits Component
    End Class

End Namespace
