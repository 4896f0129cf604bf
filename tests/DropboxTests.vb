Imports System.Net.Http
Imports System.Threading
Imports DropboxAuth

Public Class DropboxTests

    Private Shared Async Function SignInAsync(secondRequest As String) As Task(Of String)
        Dim signIn = AuthorizeAsync()
        Using http As New HttpClient()
            Assert.Contains("continue", Await http.GetStringAsync("http://localhost:3017/authorize"))
            Dim tokenRequest = http.GetAsync("http://localhost:3017/authorize" & secondRequest)
            Return Await signIn
        End Using
    End Function

    <Fact>
    Public Async Function SignInReadsTheTokenAndDeleteRemovesTheFile() As Task
        Dim root = NewFolder()
        File.WriteAllText(Path.Combine(root, "old.txt"), "x")
        Environment.SetEnvironmentVariable("DROPBOX_ROOT", root)

        Assert.Equal("abc", Await SignInAsync("?access_token=abc&uid=1&account_id=x"))
        Dim result = Await DeleteFileAsync("/old.txt")

        Assert.Equal("old.txt", result.Metadata.Name)
        Assert.False(File.Exists(Path.Combine(root, "old.txt")))
    End Function

    <Fact>
    Public Async Function RefusedSignInGivesNothing() As Task
        Assert.Null(Await SignInAsync("?error=not_approved"))
    End Function

    <Fact>
    Public Async Function ListFolderPrintsFoldersThenFilesWithTheirSizes() As Task
        Dim root = NewFolder()
        Directory.CreateDirectory(Path.Combine(root, "Photos", "Old"))
        File.WriteAllBytes(Path.Combine(root, "Photos", "big.bin"), New Byte(1023) {})
        Environment.SetEnvironmentVariable("DROPBOX_ROOT", root)
        Dim output As New StringWriter()
        Dim console = System.Console.Out
        System.Console.SetOut(output)
        Try
            Await ListFolderRecursiveAsync("/Photos", New SemaphoreSlim(1), "token")
        Finally
            System.Console.SetOut(console)
        End Try
        Assert.Equal("D  Old/" & vbLf & "F    1024 big.bin" & vbLf, output.ToString().Replace(vbCr, ""))
    End Function

End Class
