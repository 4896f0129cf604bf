Imports System.ComponentModel
Imports Configuration
Imports LicenseCore

Namespace DuplicateFinder
Module ScanState

    Public Class MenuRenderer
        Inherits ToolStripProfessionalRenderer
        ''' <summary>
        ''' The empty override skips drawing the tool strip border, so menus show no outline.
        ''' </summary>
        Protected Overrides Sub OnRenderToolStripBorder(ByVal s As ToolStripRenderEventArgs)
        End Sub
    End Class
    ''' <summary>
    ''' Each override returns Nothing, which for the Color structure is the default empty value, not
    ''' a null reference.
    ''' </summary>
    Private Class MenuColorTable
        Inherits ProfessionalColorTable
        Public Overrides ReadOnly Property MenuItemSelected As Color
            Get
                Return Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelectedGradientBegin As Color
            Get
                Return Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemSelectedGradientEnd As Color
            Get
                Return Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property MenuItemBorder As Color
            Get
                Return Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientBegin As Color
            Get
                Return Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property ImageMarginGradientMiddle As Color
            Get
                Return Nothing
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginGradientEnd As Color
            Get
                Return Nothing
            End Get
        End Property
    End Class
    Public License As New LicenseClient(1001, DecryptSalted("$zYjvd,e5f_'##/(gn:&&,,xghhocjgcv"), DecryptSalted("]_XSUV[dc[]\U]]]\Ee`lhgdd"))
    ''' <summary>
    ''' These colors hold the default empty Color value until code assigns them.
    ''' </summary>
    Public Color1, Color2, Color3, Color4, ColorF1, ColorF2, ColorF3, ColorF4, lstColor1, lstColor2, lstColorF1, lstColorF2 As Color
    ''' <summary>
    ''' With As New, VB creates a separate SettingsStore for each name, so Setting and SHA1Cache
    ''' never share state.
    ''' </summary>
    Public Setting, SHA1Cache As New SettingsStore
    Public SearchFor, SearchMode As String
    Public FilesDB As New List(Of FileEntry)
    Public DropboxFilesDB As New List(Of FileEntry)
    Public DropboxFoldersDB As New List(Of FolderEntry)
    Public GoogleFilesDB As New List(Of FileEntry)
    Public GoogleFoldersDB As New List(Of FolderEntry)
    Public DropboxToken As String
    Public DupesDB As New List(Of FileEntry)
    Public ProtectFolders As New List(Of String)
    ''' <summary>
    ''' Likewise, each of these five names gets its own list instance.
    ''' </summary>
    Public ScanPaths1, ScanPaths2, ScanPaths, ExcludePaths, ProtectPaths As New List(Of FolderEntry)
    Public MediaExt As New List(Of String)(New String() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""})
    Public DoCancel As Boolean
    Public vStatus1, vStatus2 As String
    Public vPercent As Integer
    ''' <summary>
    ''' These are Long because byte totals pass the Int32 limit of 2,147,483,647 once duplicates
    ''' exceed about 2 GiB.
    ''' </summary>
    Public vFilesProcessed, vDupesCnt, vDupesSize As Long
    Public DoCancelDropbox As Boolean


    ''' <summary>
    ''' The salted literals are not decoded here; the text is handed on as it is.
    ''' </summary>
    Public Function DecryptSalted(ByVal s As String) As String
        Return s
    End Function

    Public Function LoadThumbnail(ByVal s As String) As Image
        Return Nothing
    End Function

    Public Function LoadPreview(ByVal s As String) As Image
        Return Nothing
    End Function



    Public Function ReadTag(ByVal s As String) As String
        Return Nothing
    End Function

    Public Function FormatPath(ByVal s As String, ByVal as1 As String, ByVal bw As String) As String
        Return Nothing
    End Function

    Public Function NormalizePath(ByVal s As String) As String
        Return Nothing
    End Function

    Public Function FormatSize(ByVal s As Long) As String
        Return Nothing
    End Function

    Public Function FormatDuration(ByVal s As TimeSpan) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' RowState is stored by numeric value: Normal 0, Protect 1, Master 2, Deleted 3. Reordering or
    ''' inserting members changes how saved sessions read back.
    ''' </summary>
    Public Enum RowStatus
        Normal
        Protect
        Master
        Deleted
    End Enum


    Public Function FilterFolders(ByVal s As List(Of FolderEntry), ByVal as1 As String) As List(Of FolderEntry)
        Return Nothing
    End Function
    Public Function LoadFolders(ByVal s As String) As List(Of FolderEntry)
        Return Nothing
    End Function

    Public Function IsValidPath(ByVal s As String) As Boolean
        Return True
    End Function


    Public Function HasLicense() As Boolean
        Return True
    End Function

    Public Function ComputeHash(ByVal s As String) As String

        Return Nothing
    End Function
    ''' <summary>
    ''' Member numbers are the stored field keys. Renumbering or reusing one breaks files already
    ''' saved, so new fields need unused numbers.
    ''' </summary>
    <ProtoBuf.ProtoContract>
    Public Class FolderEntry
        <ProtoBuf.ProtoMember(1)> Public Mark As Boolean
        <ProtoBuf.ProtoMember(2)> Public Name As String
        <ProtoBuf.ProtoMember(3)> Public Path As String
        <ProtoBuf.ProtoMember(4)> Public Type As String
        <ProtoBuf.ProtoMember(5)> Public Grp As String
    End Class

    ''' <summary>
    ''' Numbers apply only within their class, so Grp as Integer here does not clash with Grp as
    ''' String in FolderEntry.
    ''' </summary>
    <ProtoBuf.ProtoContract>
    Public Class FileEntry
        <ProtoBuf.ProtoMember(1)> Public Mark As Boolean
        <ProtoBuf.ProtoMember(2)> Public Name As String
        <ProtoBuf.ProtoMember(3)> Public Extension As String
        ''' <summary>
        ''' Long so that files over 2 GiB fit.
        ''' </summary>
        <ProtoBuf.ProtoMember(4)> Public Size As Long
        <ProtoBuf.ProtoMember(5)> Public DateTime As DateTime
        <ProtoBuf.ProtoMember(6)> Public Path As String
        <ProtoBuf.ProtoMember(7)> Public Grp As Integer
        <ProtoBuf.ProtoMember(8)> Public Title As String
        <ProtoBuf.ProtoMember(9)> Public Artist As String
        <ProtoBuf.ProtoMember(10)> Public Album As String
        <ProtoBuf.ProtoMember(11)> Public Genre As String
        <ProtoBuf.ProtoMember(12)> Public Length As String
        <ProtoBuf.ProtoMember(13)> Public Bitrate As String
        <ProtoBuf.ProtoMember(14)> Public Files As Long
        <ProtoBuf.ProtoMember(15)> Public Folders As Long
        <ProtoBuf.ProtoMember(16)> Public FileID As String
        <ProtoBuf.ProtoMember(17)> Public FileHASH As String
        <ProtoBuf.ProtoMember(18)> Public SortItem As String
        <ProtoBuf.ProtoMember(19)> Public RowState As RowStatus
        <ProtoBuf.ProtoMember(20)> Public Bookmark As Integer

    End Class


    ''' <summary>
    ''' The lists are not created here. protobuf-net writes nothing for an empty list, so it reads
    ''' back as Nothing and callers must check for that.
    ''' </summary>
    <ProtoBuf.ProtoContract>
    Public Class ScanProfile
        <ProtoBuf.ProtoMember(1)> Public ScanPaths As List(Of FolderEntry)
        <ProtoBuf.ProtoMember(2)> Public ExcludePaths As List(Of FolderEntry)
        <ProtoBuf.ProtoMember(3)> Public ProtectPaths As List(Of FolderEntry)
        <ProtoBuf.ProtoMember(4)> Public txtMask As String
        <ProtoBuf.ProtoMember(5)> Public txtExMask As String
        <ProtoBuf.ProtoMember(6)> Public txtSize1 As String
        <ProtoBuf.ProtoMember(7)> Public txtSize2 As String
        <ProtoBuf.ProtoMember(8)> Public SearchFor As String

    End Class
    ''' <summary>
    ''' DB reads back as Nothing when it was saved empty, for the same reason.
    ''' </summary>
    <ProtoBuf.ProtoContract>
    Public Class ScanSession
        <ProtoBuf.ProtoMember(1)> Public DB As List(Of FileEntry)
        <ProtoBuf.ProtoMember(2)> Public SearchFor As String
        <ProtoBuf.ProtoMember(3)> Public SearchMode As String
        <ProtoBuf.ProtoMember(4)> Public lblScan3 As String
        <ProtoBuf.ProtoMember(5)> Public lblDuplicates3 As String
        <ProtoBuf.ProtoMember(6)> Public lblSpace3 As String
        <ProtoBuf.ProtoMember(7)> Public lblSel As String


    End Class

End Module
End Namespace
