Imports App.Settings
Imports Configuration
Imports DuplicateFinder

Public Class SettingsTests

    ''' <summary>
    ''' Reads a file into a new store, so a test can check what was actually written rather than
    ''' what stayed in memory.
    ''' </summary>
    Private Shared Function LoadStore(file As String) As SettingsStore
        Dim store As New SettingsStore
        store.Load(file)
        Return store
    End Function

    <Fact>
    Public Sub OkSavesTheOptionsThatANewDialogShows()
        Dim file = UseNewSettingsFile()
        Using dlg As New SettingsForm
            dlg.Show()
            ' The layout container must be Label2's parent.
            Assert.Same(dlg.CheckLayout, dlg.Label2.Parent)
            Assert.False(dlg.chkSHA256.Checked)
            dlg.chkSHA256.Checked = True
            dlg.chkName.Checked = False
            dlg.btnOK.PerformClick()
        End Using

        ' Swaps in a store read back from disk, so the second dialog shows what OK wrote and not
        ' what remained in memory.
        Setting = LoadStore(file)
        Using dlg As New SettingsForm
            dlg.Show()
            Assert.True(dlg.chkSHA256.Checked)
            Assert.False(dlg.chkName.Checked)
        End Using
        ' Saved lines take the form key==value, each ended by CRLF.
        Assert.Contains("chkSHA256==True" & vbCrLf, IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub XClosesWithoutSaving()
        Dim file = UseNewSettingsFile()
        Dim result = DialogResult.None
        Using dlg As New SettingsForm
            WhenOpened(Of SettingsForm)(Sub() result = dlg.ShowDialog(),
                                        Sub(f)
                                            f.chkSHA256.Checked = True
                                            f.btnX.PerformClick()
                                        End Sub)
        End Using
        Assert.Equal(DialogResult.Cancel, result)
        ' Checking a box and then closing with X must leave the new file empty.
        Assert.Equal("", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub LoadReadsKeyValueLinesAsTheCommentsSay()
        Dim file = Path.Combine(NewFolder(), "s.ini")
        ' The data holds a repeated key, a value with a second "==", a blank line, a line without
        ' "==", and a line broken only by LF.
        IO.File.WriteAllText(file, "a==1" & vbCrLf & "b==2==3" & vbCrLf & "a==9" & vbCrLf & vbCrLf & "plain" & vbCrLf & "c==x" & vbLf & "d==y")
        Dim store = LoadStore(file)
        ' The first "a" wins over the later a==9.
        Assert.Equal("1", store.Get("a"))
        ' Only the text up to the second "==" is kept.
        Assert.Equal("2", store.Get("b"))
        ' A line without "==" is no key, so the default comes back.
        Assert.Equal("def", store.Get("plain", "def"))
        ' Lines split only at CRLF, so the bare LF and the next line stay in c's value.
        Assert.Equal("x" & vbLf & "d", store.Get("c"))
    End Sub

    <Fact>
    Public Sub MissingKeysSetSaveAndRemoveKeepTheirRules()
        Dim file = Path.Combine(NewFolder(), "s.ini")
        ' Loading a missing file creates it empty.
        Dim store = LoadStore(file)
        Assert.True(IO.File.Exists(file))

        ' A missing key's default is kept in memory only, and wins over a later default.
        Assert.Equal("d1", store.Get("k", "d1"))
        Assert.Equal("d1", store.Get("k", "d2"))
        Assert.Equal("", IO.File.ReadAllText(file))

        store.Set("a", "1")
        ' Set refuses a key that already has a value.
        Assert.Throws(Of ArgumentException)(Sub() store.Set("a", "2"))
        store.Save("a")
        Dim lines = IO.File.ReadAllText(file).Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        ' Saving one key writes the whole store, including the remembered default k==d1. The lines
        ' are sorted because the order is not fixed.
        Assert.Equal({"a==1", "k==d1"}, lines.OrderBy(Function(l) l).ToArray())

        ' Save writes nothing for a key without a value.
        store.Remove("a")
        store.Set("e", "")
        IO.File.WriteAllText(file, "")
        store.Save("e")
        ' Even k's entry is not written, since the key saved has an empty value.
        Assert.Equal("", IO.File.ReadAllText(file))

        store.Remove("k")
        ' Remove rewrites the file with the keys left, and an empty value is written as "e==".
        Assert.Equal("e==" & vbCrLf, IO.File.ReadAllText(file))
        ' An empty stored value still counts as present, so the default "1" is not used.
        Assert.Equal("", LoadStore(file).Get("e", "1"))
    End Sub

End Class
