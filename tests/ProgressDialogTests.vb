Imports System.ComponentModel
Imports System.Reflection
Imports FixTextDialogs

Public Class ProgressDialogTests

    ''' <summary>
    ''' Creates a new temp folder with subfolders s1 to sN, each holding one file. For example, 3
    ''' gives s1\f1.txt, s2\f2.txt and s3\f3.txt.
    ''' </summary>
    Private Shared Function FolderWithSubFolders(count As Integer) As String
        Dim folder = NewFolder()
        For i = 1 To count
            Directory.CreateDirectory(Path.Combine(folder, "s" & i))
            File.WriteAllText(Path.Combine(folder, "s" & i, "f" & i & ".txt"), "x")
        Next
        Return folder
    End Function

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub OkMovesTheFilesUpAndRemovesSubFoldersOnlyWithOpt1(removeSubFolders As Boolean)
        Dim folder = FolderWithSubFolders(3)
        Using dlg As New ProgressDialog
            dlg.Show()
            ' BackgroundWorker raises its progress and completion events through the current
            ' SynchronizationContext. A PumpContext lets PumpUntil run them on this thread.
            Threading.SynchronizationContext.SetSynchronizationContext(New PumpContext())
            Try
                dlg.txt_Fix.Text = folder
                dlg.Opt1.Checked = removeSubFolders
                dlg.btnOK.PerformClick()
                ' "100%" marks a finished run. If it is not reached, PumpUntil gives up after 20
                ' seconds and the assertion below fails.
                PumpUntil(Function() dlg.lblPercent.Text = "100%")
            Finally
                Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
            End Try
            Assert.Equal("100%", dlg.lblPercent.Text)
        End Using
        ' In both cases all three files end up directly in the folder. The names are sorted
        ' because GetFiles promises no order.
        Assert.Equal({"f1.txt", "f2.txt", "f3.txt"}, Directory.GetFiles(folder).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n).ToArray())
        ' Opt1 decides whether the emptied subfolders are deleted: none remain when it is checked,
        ' and all 3 remain when it is not.
        Assert.Equal(If(removeSubFolders, 0, 3), Directory.GetDirectories(folder).Length)
    End Sub

    <Fact>
    Public Sub AFolderThatIsNotThereIsReportedAsAnError()
        Dim caption As String = Nothing
        Using dlg As New ProgressDialog
            dlg.Show()
            Threading.SynchronizationContext.SetSynchronizationContext(New PumpContext())
            Try
                ' Lies under a fresh folder and is never created.
                dlg.txt_Fix.Text = Path.Combine(NewFolder(), "gone")
                dlg.btnOK.PerformClick()
                ' Hidden so that WhenOpened, which takes the first visible Form, finds the error
                ' box and not the dialog itself.
                dlg.Hide()
                ' The action is the pumping itself, running posts and messages until the handler
                ' has read the box's caption.
                WhenOpened(Of Form)(Sub() PumpUntil(Function() caption IsNot Nothing),
                                    Sub(box)
                                        caption = box.Text
                                        box.Close()
                                    End Sub)
            Finally
                Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
            End Try
            Assert.Equal("Error", caption)
            Assert.NotEqual("100%", dlg.lblPercent.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the dialog's DoWork with a worker that is not started, so that progress is reported at once.
    ''' </summary>
    Private Shared Function RunWork(folder As String, onProgress As Action(Of BackgroundWorker, Integer)) As List(Of Integer)
        Dim reported As New List(Of Integer)
        Using dlg As New ProgressDialog
            Dim worker As New BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}
            AddHandler worker.ProgressChanged, Sub(s, e)
                                                   reported.Add(e.ProgressPercentage)
                                                   ' Runs inside ReportProgress, so a CancelAsync here
                                                   ' takes effect before DoWork goes on to the next
                                                   ' item.
                                                   onProgress(worker, e.ProgressPercentage)
                                               End Sub
            ' bwWorker_DoWork is private, so it is invoked by reflection with the unstarted worker
            ' as sender and an argument array of the folder and False.
            GetType(ProgressDialog).GetMethod("bwWorker_DoWork", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(dlg, {worker, New DoWorkEventArgs({folder, False})})
        End Using
        Return reported
    End Function

    <Fact>
    Public Sub ProgressIsReportedBeforeEachItemCounts()
        ' With four subfolders the percentage steps by 100 / 4 = 25 and is reported before each
        ' item, so the last report is 75.
        Assert.Equal({0, 25, 50, 75}, RunWork(FolderWithSubFolders(4), Sub(w, p) Return).ToArray())
    End Sub

    <Fact>
    Public Sub CancelStopsTheWorkBetweenItems()
        Dim folder = FolderWithSubFolders(3)
        ' Cancelling at the first report still lets that item finish: one file is moved up, and
        ' the other two subfolders keep their file.
        Assert.Equal({0}, RunWork(folder, Sub(w, p) w.CancelAsync()).ToArray())
        Assert.Single(Directory.GetFiles(folder))
        Assert.Equal(2, Directory.GetDirectories(folder).Count(Function(d) Directory.GetFiles(d).Length = 1))
    End Sub

End Class
