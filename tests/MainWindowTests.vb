Imports System.Net.Http
Imports System.Reflection
Imports DuplicateFinder
Imports FileDuplicateFinder

Public Class MainWindowTests

    <Fact>
    Public Sub StartCreatesTheMainWindowAndLoadsTheSettings()
        ' Looks up the VB application class by name and creates it with its non-public constructor
        ' (the True argument), so the start-up path can run without Application.Run taking over
        ' the test's thread.
        Dim app = GetType(MainForm).Assembly.GetType("My.MyApplication")
        Dim instance = Activator.CreateInstance(app, True)
        ' OnCreateMainForm and the MainForm property are both non-public instance members, so each
        ' is reached through reflection with the same binding flags.
        app.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(instance, Nothing)

        Assert.IsType(Of MainForm)(app.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(instance))
        ' The call alone must leave a Settings.ini beside the program's assembly.
        Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(app.Assembly.Location), "Settings.ini")))
    End Sub

    <Fact>
    Public Sub EachButtonOpensItsPart()
        ' Replaces the shared Setting store with one loaded from an empty file in a new folder, so
        ' options saved by another test cannot change what this form shows.
        UseNewSettingsFile()
        Using main As New MainForm
            main.Show()
            Assert.Equal("File Duplicate Finder", main.lblSpace1.Caption)
            ' WhenOpened's timer ticks only while the click pumps messages. A form is found only
            ' if the button shows it in a message loop, as ShowDialog does. Otherwise Nothing
            ' comes back and the assertion fails. With no handler given, each found form is
            ' closed.
            Assert.NotNull(WhenOpened(Of App.Settings.SettingsForm)(AddressOf main.btnSettings.PerformClick))
            Assert.NotNull(WhenOpened(Of MarkingUi.MarkingForm)(AddressOf main.btnMark.PerformClick))
            Assert.NotNull(WhenOpened(Of MoodUi.MarkingForm)(AddressOf main.btnMusic.PerformClick))
            Assert.NotNull(WhenOpened(Of FixTextDialogs.ProgressDialog)(AddressOf main.btnMove.PerformClick))
            Assert.NotNull(WhenOpened(Of SearchResults.SearchResultsForm)(AddressOf main.btnSearch.PerformClick))

            ' Activate License in the message box leads to the re-activation form with the machine ID.
            Dim machineId As String = Nothing
            ' The calls are nested. The inner one clicks the main form's btnActivate and presses
            ' btnActivate on the ActivationUi2 box that opens. The outer one catches the
            ' ActivationUi form that follows, reads its offline text and closes it.
            WhenOpened(Of ActivationUi.ActivationForm)(
                Sub() WhenOpened(Of ActivationUi2.ActivationForm)(AddressOf main.btnActivate.PerformClick, Sub(box) box.btnActivate.PerformClick()),
                Sub(f)
                    machineId = f.txtOffline.Text
                    f.Close()
                End Sub)
            Assert.Equal(License.GetOfflineMachineId(), machineId)
            ' Checked as well as the equality, so two empty ids cannot pass.
            Assert.NotEmpty(machineId)
        End Using
    End Sub

    <Fact>
    Public Sub CloudSignsInAndListsTheRoot()
        Dim root = NewFolder()
        File.WriteAllBytes(Path.Combine(root, "a.bin"), New Byte(1023) {})
        ' DROPBOX_ROOT names the folder the listing is expected to show. Its single file is 1024
        ' bytes, so the listing line reads "F    1024 a.bin".
        Environment.SetEnvironmentVariable("DROPBOX_ROOT", root)
        Dim output As New StringWriter()
        Dim console = System.Console.Out
        ' Console output goes to a StringWriter because the click writes the address to request
        ' there and later the listing. The original writer is put back in Finally.
        System.Console.SetOut(output)
        Try
            Using main As New MainForm
                main.Show()
                ' Continuations and events posted by the click land in this queue, and PumpUntil
                ' drains them on this thread as the form's own thread would.
                Threading.SynchronizationContext.SetSynchronizationContext(New PumpContext())
                main.btnCloud.PerformClick()
                ' Read right after the click, when the output should hold only the address to
                ' request.
                Dim address = output.ToString().Trim()
                ' The requests run on a pool thread so this thread stays free to pump the form's
                ' posts while they wait for replies. The task itself is never awaited.
                Dim browser = Task.Run(Async Function()
                                           Using http As New HttpClient()
                                               Await http.GetStringAsync(address)
                                               Await http.GetAsync(address)
                                           End Using
                                       End Function)
                PumpUntil(Function() output.ToString().Contains("a.bin"))
            End Using
        Finally
            ' Cleared in Finally so later code on this thread does not post into a queue that
            ' nothing drains.
            Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
            System.Console.SetOut(console)
        End Try
        ' The trailing "&" requires the token to be followed by more query text, not to end the
        ' output.
        Assert.Contains("access_token=" & DropboxToken & "&", output.ToString())
        Assert.Contains("F    1024 a.bin", output.ToString())
    End Sub

    <Fact>
    Public Sub MarkSelectedTracksStatusSetsTheMarkedEntriesOnly()
        ' FilesDB is shared, so it is cleared to keep other tests' entries out of the status
        ' array.
        FilesDB.Clear()
        FilesDB.Add(New FileEntry With {.Name = "a", .Mark = True})
        FilesDB.Add(New FileEntry With {.Name = "b", .Mark = False})
        Using main As New MainForm
            main.mark_selected_tracks_status(RowStatus.Deleted)
        End Using
        ' Only the marked entry changes. "b" was given no RowState and must still read Normal.
        Assert.Equal(New RowStatus() {RowStatus.Deleted, RowStatus.Normal}, FilesDB.Select(Function(f) f.RowState).ToArray())
    End Sub

End Class
