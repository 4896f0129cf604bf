' Stand-in for Dropbox.Api, which no registry serves here. Sign-in is a plain stand-in: the authorize
' URI leads straight back to the redirect URI with a new token in its query. The client works on a
' local folder that stands for the account, named by the environment variable DROPBOX_ROOT
' (default: the folder "Dropbox" under the current folder).
Imports System.IO

Namespace Dropbox.Api

    Public Enum OAuthResponseType
        Token
    End Enum

    Public Class OAuth2Response
        Public ReadOnly Property AccessToken As String
        Public ReadOnly Property Uid As String
        Public ReadOnly Property AccountId As String
        Public ReadOnly Property State As String

        Public Sub New(accessToken As String, uid As String, accountId As String, state As String)
            Me.AccessToken = accessToken
            Me.Uid = uid
            Me.AccountId = accountId
            Me.State = state
        End Sub
    End Class

    Public Class DropboxOAuth2Helper
        Public Shared Function GetAuthorizeUri(responseType As OAuthResponseType, clientId As String, redirectUri As Uri, state As String) As Uri
            Return New Uri(redirectUri.AbsoluteUri & "?access_token=" & Guid.NewGuid().ToString("N") & "&token_type=bearer&uid=" &
                           Uri.EscapeDataString(Environment.UserName) & "&account_id=dbid%3A" & Uri.EscapeDataString(Environment.MachineName) & "&state=" & state)
        End Function

        ''' <summary>
        ''' Reads the token from the fragment, or from the query when there is no fragment.
        ''' </summary>
        Public Shared Function ParseTokenFragment(redirectedUri As Uri) As OAuth2Response
            Dim text = If(redirectedUri.Fragment <> "", redirectedUri.Fragment, redirectedUri.Query).TrimStart("#"c, "?"c)
            Dim values = text.Split("&"c).Select(Function(p) p.Split({"="c}, 2)).Where(Function(p) p.Length = 2).
                ToDictionary(Function(p) p(0), Function(p) Uri.UnescapeDataString(p(1)))
            If Not values.ContainsKey("access_token") Then Throw New ArgumentException("The URI holds no access token.")
            Return New OAuth2Response(values("access_token"), If(values.ContainsKey("uid"), values("uid"), Nothing), If(values.ContainsKey("account_id"), values("account_id"), Nothing),
                                      If(values.ContainsKey("state"), values("state"), Nothing))
        End Function
    End Class

    Public Class DropboxClient
        Implements IDisposable

        Public ReadOnly Property Files As Global.Dropbox.Api.Files.FilesUserRoutes

        ''' <summary>
        ''' The token is ignored here; the real DropboxClient sends it with each request, and the
        ''' service refuses a bad one.
        ''' </summary>
        Public Sub New(oauth2AccessToken As String)
            Files = New Global.Dropbox.Api.Files.FilesUserRoutes(If(Environment.GetEnvironmentVariable("DROPBOX_ROOT"), "Dropbox"))
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace Dropbox.Api.Files

    Public MustInherit Class Metadata
        Public Property Name As String
    End Class

    Public Class FileMetadata
        Inherits Metadata
        Public Property Size As ULong
    End Class

    Public Class FolderMetadata
        Inherits Metadata
    End Class

    Public Class ListFolderResult
        Public Property Entries As IList(Of Metadata)
    End Class

    Public Class DeleteArg
        Public ReadOnly Property Path As String

        Public Sub New(path As String)
            Me.Path = path
        End Sub
    End Class

    Public Class DeleteResult
        Public Property Metadata As Metadata
    End Class

    Public Class FilesUserRoutes
        Private ReadOnly Root As String

        Public Sub New(root As String)
            Me.Root = root
        End Sub

        Private Function LocalPath(path As String) As String
            Return IO.Path.Combine(Root, path.TrimStart("/"c))
        End Function

        Private Shared Function Describe(localPath As String) As Metadata
            If Directory.Exists(localPath) Then Return New FolderMetadata With {.Name = IO.Path.GetFileName(localPath)}
            Return New FileMetadata With {.Name = IO.Path.GetFileName(localPath), .Size = CULng(New FileInfo(localPath).Length)}
        End Function

        ''' <summary>
        ''' One result holds every entry and a missing folder throws DirectoryNotFoundException; the
        ''' real call may page through HasMore and throws ApiException.
        ''' </summary>
        Public Function ListFolderAsync(path As String) As Task(Of ListFolderResult)
            Return Task.Run(Function() New ListFolderResult With {
                .Entries = Directory.GetFileSystemEntries(LocalPath(path)).Select(AddressOf Describe).ToList()})
        End Function

        ''' <summary>
        ''' A missing path throws FileNotFoundException from FileInfo.Length, where the real call
        ''' throws ApiException.
        ''' </summary>
        Public Function DeleteV2Async(arg As DeleteArg) As Task(Of DeleteResult)
            Return Task.Run(Function()
                                Dim target = LocalPath(arg.Path)
                                Dim result As New DeleteResult With {.Metadata = Describe(target)}
                                If Directory.Exists(target) Then Directory.Delete(target, True) Else File.Delete(target)
                                Return result
                            End Function)
        End Function
    End Class

End Namespace
