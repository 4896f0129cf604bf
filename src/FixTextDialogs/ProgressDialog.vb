' Runs a folder-rearranging job on a BackgroundWorker while the dialog shows its percentage. The
' start button passes the path text and the option to the worker, which calls MoveFilesUp on each
' item from GetSubFolderItems and reports progress. ProgressChanged stores the percent in a field
' that a timer copies to the label. On completion the timer stops and the label shows either the
' error or 100%.
Imports System.ComponentModel

Namespace FixTextDialogs
Public Class ProgressDialog

    Private Declare Function SendMessage Lib "User32" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function ReleaseCapture Lib "User32" Alias "ReleaseCapture" () As Boolean

    Const WM_NCLBUTTONDOWN As Integer = &HA1
    Const HT_CAPTION As Integer = &H2
    Const WS_MINIMIZEBOX As Integer = &H20000


    Private WithEvents xTimer As Timer
    Private WithEvents bwWorker As BackgroundWorker

    Dim FixStr As String
    Dim Status As String
    Dim DoCancel As Boolean
    ''' <summary>
    ''' Written by ProgressChanged and read by the timer tick, so the label changes once per tick
    ''' rather than once per report.
    ''' </summary>
    Dim Progress As Integer


    Private Sub Header_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown

        ' With capture released, sending WM_NCLBUTTONDOWN with HT_CAPTION makes Windows treat the
        ' press as a click on a title bar, so dragging the panel moves the window.
        ReleaseCapture()
        SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
    End Sub

    Private Sub Close_Click(sender As Object, e As EventArgs) Handles btnX.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Adds the minimize-box style when the window handle is created, so the system will minimize
    ''' the window, for example from its taskbar button.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.Style = cp.Style Or WS_MINIMIZEBOX
            Return cp
        End Get
    End Property

    Private Sub FirstChoice_Click(sender As Object, e As EventArgs)
        Status = 1
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    Private Sub SecondChoice_Click(sender As Object, e As EventArgs)
        Status = 2
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub StartWork_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' The folder and the option are read here, on the form's thread, and handed to the worker;
        ' the timer also runs on this thread, which has the message loop that it ticks in.
        If Not bwWorker.IsBusy Then
            bwWorker.RunWorkerAsync({Me.txt_Fix.Text, Me.Opt1.Checked})
            xTimer.Start()
        End If
    End Sub

    Private Sub CancelWork_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Only sets a request; the worker sees it at its next loop check.
        bwWorker.CancelAsync()
    End Sub

    Private Sub FinishProgress(sender As Object, e As RunWorkerCompletedEventArgs) Handles bwWorker.RunWorkerCompleted
        xTimer.Stop()
        Threading.Thread.Sleep(500)
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            lblPercent.Text = "100%"
        End If
    End Sub

    Private Sub HandleEventA(sender As Object, e As EventArgs)

    End Sub
    Private Sub HandleEventB(sender As Object, e As EventArgs)

    End Sub


    Private Sub bwWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles bwWorker.DoWork
        Try
            ' The second argument is the option's Boolean; CInt turns True into -1 and False into
            ' 0.
            Dim Obj As BackgroundWorker = CType(sender, BackgroundWorker)


            'Do task
            Dim ReArrangeSubFolder = GetSubFolderItems(e.Argument(0), CInt(e.Argument(1)))

            For i = 0 To ReArrangeSubFolder.Count - 1
                ' Checked before each item, so an item already started is always finished.
                If Obj.CancellationPending = True Then
                    Exit For
                End If
                ReArrangeSubFolder.ElementAt(i).MoveFilesUp()

                ' VB's / divides in floating point and the result is rounded to Integer: with 3
                ' items, i=1 gives 33 and i=2 gives 67. The last report is below 100, and
                ' completion sets 100%.
                Obj.ReportProgress(100 * i / ReArrangeSubFolder.Count)
            Next

        Catch ex As Exception
            ' The error goes on to FinishProgress, which reports it.
            Throw
        End Try

    End Sub


    Private Sub bwWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bwWorker.RunWorkerCompleted
        GC.Collect()
    End Sub


    Private Sub bwWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bwWorker.ProgressChanged
        Progress = e.ProgressPercentage
    End Sub

    Private Sub xTimer_Tick(sender As Object, e As EventArgs) Handles xTimer.Tick
        ' Shows the last stored value, 0 until the first report arrives.
        lblPercent.Text = Progress & "%"
    End Sub


End Class
End Namespace
