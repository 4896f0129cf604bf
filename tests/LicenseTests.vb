Imports DuplicateFinder

Public Class LicenseTests

    <Fact>
    Public Sub ValidateKeyCountsDaysAndRefusesCodesPastTheExpiryDate()
        ' A code for 1/1/2015: days since 1/1/2000, so long expired.
        Dim code = License.EncodeReleaseDate("1/1/2015")
        Dim now = DateDiff(DateInterval.Day, CDate("1/1/2010"), Date.Now) + DateDiff(DateInterval.Day, CDate("1/1/2010"), CDate("1/1/2020"))
        Assert.Equal(CInt(5479 - now), License.ValidateKey("1001", code, "1/1/2020", "1/1/2030"))
        ' An expiry date of 1/1/2000, before the code's own date, must make ValidateKey refuse the
        ' key with -1.
        Assert.Equal(-1, License.ValidateKey("1001", code, "1/1/2020", "1/1/2000"))
    End Sub

    <Fact>
    Public Sub EncodeReleaseDateAndComputeHashGiveTheDayCode()
        Dim code = License.EncodeReleaseDate("1/1/2015")
        Assert.Equal("BD370042369ABCDE", code)
        ' ComputeHash is expected to give the code without its trailing "ABCDE".
        Assert.Equal("BD370042369", License.ComputeHash(code))
        Assert.Equal("BD370036890ABCDE", License.EncodeReleaseDate("1/1/2000"))
    End Sub

    <Fact>
    Public Async Function EveryLicenceRequestIsRefusedByTheStandIn() As Task
        ' Close in Finally frees the port even when an assertion fails; each fetch passes only if
        ' it reaches this listener and returns its body unchanged.
        Dim server = LicenseServer.Start("http://localhost:8765/")
        Try
            Assert.Equal(LicenseServer.Refusal, Await License.FetchRemoteTextAsync(License.ComputeHash(License.EncodeReleaseDate("1/1/2015"))))
            Assert.Equal(LicenseServer.Refusal, Await License.FetchOnlineKeyAsync())
            Assert.Equal(LicenseServer.Refusal, Await License.FetchOfflineKeyAsync())
        Finally
            server.Close()
        End Try
    End Function

    <Fact>
    Public Sub OfflineMachineIdComesFromThisMachinesDrive()
        Dim id = License.GetOfflineMachineId()
        Assert.EndsWith("ABC", id)
        Assert.True(id.Length > 3)
        Assert.Equal(2, License.GetMachineId().Length)
    End Sub

    <Fact>
    Public Sub MessageBoxButtonsGiveOkYesAndCancel()
        ' Each pair names a button and the DialogResult it must leave; btnOK and btnActivate both
        ' give OK, the value on which btnActivate_Click in MainForm opens the offline activation
        ' form, and btnBuy gives Yes, on which it opens the store.
        For Each choice In {("btnOK", DialogResult.OK), ("btnActivate", DialogResult.OK), ("btnBuy", DialogResult.Yes), ("btnX", DialogResult.Cancel)}
            Using box As New ActivationUi2.ActivationForm
                ' Find with True searches nested controls too, so a button inside a panel is still
                ' found.
                WhenOpened(Of ActivationUi2.ActivationForm)(Sub() box.ShowDialog(), Sub(f) CType(f.Controls.Find(choice.Item1, True)(0), Button).PerformClick())
                Assert.Equal(choice.Item2, box.DialogResult)
            End Using
        Next
    End Sub

End Class
