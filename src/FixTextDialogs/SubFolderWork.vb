Imports System.IO

Namespace FixTextDialogs
Module SubFolderWork

    ''' <summary>
    ''' One work item per sub folder of Folder. A non-zero Flag removes each sub folder once it is empty.
    ''' </summary>
    Public Function GetSubFolderItems(ByVal Folder As String, ByVal Flag As Integer) As List(Of SubFolderItem)
        Return Directory.GetDirectories(Folder).Select(Function(d) New SubFolderItem(Folder, d, Flag <> 0)).ToList()
    End Function

End Module

Public Class SubFolderItem
    Private ReadOnly Folder As String
    Private ReadOnly SubFolder As String
    Private ReadOnly RemoveSubFolder As Boolean

    Public Sub New(ByVal Folder As String, ByVal SubFolder As String, ByVal RemoveSubFolder As Boolean)
        Me.Folder = Folder
        Me.SubFolder = SubFolder
        Me.RemoveSubFolder = RemoveSubFolder
    End Sub

    ''' <summary>
    ''' Moves the sub folder's files up into the folder, then removes the sub folder when asked and empty.
    ''' </summary>
    Public Sub MoveFilesUp()
        For Each f In Directory.GetFiles(SubFolder)
            File.Move(f, Path.Combine(Folder, Path.GetFileName(f)))
        Next
        If RemoveSubFolder AndAlso Not Directory.EnumerateFileSystemEntries(SubFolder).Any() Then
            Directory.Delete(SubFolder)
        End If
    End Sub
End Class
End Namespace
