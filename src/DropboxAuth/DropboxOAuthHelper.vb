Imports System.Net
Imports System.Threading
Imports Dropbox.Api
Imports Dropbox.Api.Files
Imports System.IO


Namespace DropboxAuth
''' <summary>
''' Sign-in uses the token response type, so the browser gets the access token in the URL fragment
''' and a local listener on port 3017 catches it.
''' </summary>
Module DropboxOAuthHelper
    Const ApiKey As String = "YOUR_DROPBOX_APP_KEY"
    Const LoopbackHost As String = "http://localhost:3017/"
    Private ReadOnly RedirectUri As Uri    = New Uri("http://localhost:3017/authorize")
    Private ReadOnly JSRedirectUri As Uri  = New Uri("http://localhost:3017/token")
    Dim dboxClient As DropboxClient

    Public Async Function AuthorizeAsync() As Task(Of String)
        Dim State As String = Guid.NewGuid().ToString("N")
        Dim AuthorizeUri As Uri = DropboxOAuth2Helper.GetAuthorizeUri(OAuthResponseType.Token, ApiKey, redirectUri:=RedirectUri, state:=State)
        Dim http As HttpListener = New HttpListener()
        ' The prefix must cover the host and port of both redirect URIs, or the listener never
        ' sees the callbacks.
        http.Prefixes.Add(LoopbackHost)
        http.Start()

        ' Where the browser cannot be started, the address is printed for the user to open; the
        ' listener still waits for the sign-in requests.
        Try
            System.Diagnostics.Process.Start(AuthorizeUri.AbsoluteUri)
        Catch
            Console.WriteLine(AuthorizeUri.AbsoluteUri)
        End Try
        ' This answers only the first request to the listener; the token is read from the request
        ' after it. The listener is closed however the sign-in ends, so the port is free again.
        Dim result As OAuth2Response
        Try
            Await WriteResponseAsync(http)

            result = Await ListenForTokenAsync(http)
        Finally
            http.Close()
        End Try

        ' A callback that does not bring back this sign-in's state was not asked for, and is refused.
        If result IsNot Nothing AndAlso result.State = State Then
            Console.WriteLine("Uid: {0}", result.Uid)
            Console.WriteLine("AccountId: {0}", result.AccountId)
            ' DeleteFileAsync uses this client, so it needs a successful AuthorizeAsync first.
            dboxClient = New DropboxClient(result.AccessToken)

            If dboxClient IsNot Nothing Then
                Return result.AccessToken
            End If


        Else
            ' Callers get Nothing when no token, or no token for this sign-in, came back.
            Return vbNullString
        End If


    End Function

    Private Async Function WriteResponseAsync(listener As Net.HttpListener) As Task
        Dim ctx As HttpListenerContext = Await listener.GetContextAsync().ConfigureAwait(False)
        Dim Message As String = "<p>Request processing. . .</p>" & vbCrLf & "<p>Click <a href="""">continue</a> to complete authorization.</p>"
        Dim Buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(Message)
        ctx.Response.ContentLength64 = Buffer.Length
        Using oStream As System.IO.MemoryStream = New System.IO.MemoryStream(Buffer)
            Await oStream.CopyToAsync(ctx.Response.OutputStream)
        End Using
        ctx.Response.OutputStream.Close()
    End Function

    Private Async Function ListenForTokenAsync(listener As Net.HttpListener) As Task(Of OAuth2Response)
        Dim ctx As HttpListenerContext = Await listener.GetContextAsync.ConfigureAwait(False)

        ' RawUrl holds the path and query but never the fragment, so the token is found only when
        ' it comes in the path or query.
        If ctx.Request.RawUrl.Contains("access_token") Then
            ' parse and return
            Return DropboxOAuth2Helper.ParseTokenFragment(ctx.Request.Url)
        ElseIf ctx.Request.RawUrl.Contains("not_approved") Then
            Console.WriteLine("Not Approved? Why?")
            Return Nothing
        Else
            ' redirect user to url which will be caught by this web server and parsed for the token
            Dim cburi As String = JSRedirectUri.AbsoluteUri
            Dim refreshPage As String = $"<html><head><meta http-equiv=""refresh"" content=""0;url={cburi}?""></head><body>redirecting...</body></html>"
            Dim Buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(refreshPage)
            ctx.Response.ContentLength64 = Buffer.Length
            Using oStream As System.IO.MemoryStream = New System.IO.MemoryStream(Buffer)
                Await oStream.CopyToAsync(ctx.Response.OutputStream)
            End Using
            ' This branch returns Nothing, the same as a refused sign-in.
            ctx.Response.OutputStream.Close()
        End If


    End Function


    Public Async Function RefreshAccessTokenAsync(token As String) As Task(Of String)
        Return ""
    End Function


    Public Async Function ListFolderRecursiveAsync(folderPath As String, key As SemaphoreSlim, AccessToken As String) As Task
        Using dbx = New DropboxClient(AccessToken)
            Dim list = Await dbx.Files.ListFolderAsync(folderPath)
            ' show folders then files
            For Each item In list.Entries.Where(Function(i) (TypeOf i Is FolderMetadata))
                Console.WriteLine("D  {0}/", item.Name)
            Next
            For Each item In list.Entries.Where(Function(i) (TypeOf i Is FileMetadata))
                ' The size is right-aligned to 8 characters, so 1024 prints as "F    1024 name".
                Console.WriteLine("F{0,8} {1}",
                    CType(item, FileMetadata).Size,
                    item.Name)
            Next
        End Using
    End Function

    Public Sub LogStatus(message As String)

    End Sub

    Public Function DeleteFileAsync(path As String) As Task(Of DeleteResult)
        Dim deleteArg As New DeleteArg(path)
        Return dboxClient.Files.DeleteV2Async(deleteArg)
    End Function


End Module
End Namespace
