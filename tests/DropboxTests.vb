Imports System.Net.Http
Imports DropboxAuth

Public Class DropboxTests

    <Fact>
    Public Async Function AuthorizeAsyncReturnsTheTokenOfTheSecondRequest() As Task
        Dim signIn = AuthorizeAsync()
        Using http As New HttpClient()
            Dim page = Await http.GetStringAsync("http://localhost:3017/authorize")
            Assert.Contains("continue", page)
            Await http.GetStringAsync("http://localhost:3017/authorize?access_token=abc&uid=1&account_id=x")
        End Using
        Assert.Equal("abc", Await signIn)
    End Function

End Class
