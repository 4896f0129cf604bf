Imports System.Net.Http
Imports System.Threading
Imports DropboxAuth

Public Class DropboxTests

    ''' <summary>
    ''' Signs in as a browser would: it loads the sign-in address that the program prints, then loads
    ''' callback(address) through "continue".
    ''' </summary>
    Private Shared Async Function SignInAsync(callback As Func(Of String, String)) As Task(Of String)
        Dim output As New StringWriter()
        Dim console = System.Console.Out
        ' Console output is caught only while AuthorizeAsync starts, so the sign-in address must
        ' be printed before its first await yields; Finally puts the console back even when the
        ' call throws.
        System.Console.SetOut(output)
        Dim signIn As Task(Of String)
        Try
            signIn = AuthorizeAsync()
        Finally
            System.Console.SetOut(console)
        End Try
        Dim address = output.ToString().Trim()
        Using http As New HttpClient()
            Assert.Contains("continue", Await http.GetStringAsync(address))
            ' The sign-in task, not this request, gives the result, so what comes back is what
            ' AuthorizeAsync made of the callback.
            Dim tokenRequest = http.GetAsync(callback(address))
            Return Await signIn
        End Using
    End Function

    <Fact>
    Public Async Function SignInReadsTheTokenAndDeleteRemovesTheFile() As Task
        Dim root = NewFolder()
        File.WriteAllText(Path.Combine(root, "old.txt"), "x")
        Environment.SetEnvironmentVariable("DROPBOX_ROOT", root)

        Assert.NotEmpty(Await SignInAsync(Function(address) address))
        ' Through the stub client this deletes old.txt under root on disk; the stub describes the
        ' entry before deleting it, so Metadata.Name can still be read.
        Dim result = Await DeleteFileAsync("/old.txt")

        Assert.Equal("old.txt", result.Metadata.Name)
        Assert.False(File.Exists(Path.Combine(root, "old.txt")))
    End Function

    <Theory>
    <InlineData("?error=not_approved")>
    <InlineData("?access_token=abc&uid=1&account_id=x")>
    Public Async Function RefusedOrForeignCallbackGivesNothing(callback As String) As Task
        ' Neither callback carries a state, which the stub's redirect always ends with, and the
        ' first holds an error instead of a token.
        Assert.Null(Await SignInAsync(Function(address) "http://localhost:3017/authorize" & callback))
    End Function

    <Fact>
    Public Async Function FailedSignInFreesThePortForTheNext() As Task
        ' "?access_token" has no "=", so the stub's parser drops that pair and throws
        ' ArgumentException for want of a token; the second sign-in then shows the first freed its
        ' port.
        Await Assert.ThrowsAsync(Of ArgumentException)(Function() SignInAsync(Function(address) "http://localhost:3017/authorize?access_token"))
        Assert.NotEmpty(Await SignInAsync(Function(address) address))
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
        ' New Byte(1023) holds 1024 bytes; dropping vbCr lets the line ends match on any platform.
        Assert.Equal("D  Old/" & vbLf & "F    1024 big.bin" & vbLf, output.ToString().Replace(vbCr, ""))
    End Function

End Class
