Imports System.IO

Namespace Configuration

    Public Class SettingsStore
        Dim xSettingsDB As Hashtable
        Dim FileLoc As String

        Public Sub New()
        End Sub

        Public Sub Load(s As String)
            FileLoc = s
            xSettingsDB = New Hashtable
            If File.Exists(FileLoc) = False Then
                File.AppendAllText(FileLoc, "")
            End If
            ' Lines split on CRLF; each non-blank line is key==value, and text after a second ==
            ' is dropped.
            Dim str = File.ReadAllText(FileLoc).Split(New String() {vbNewLine}, StringSplitOptions.None)
            For Each _ln In str
                If _ln.Trim.Length > 0 Then
                    Dim wm = _ln.Split(New String() {"=="}, StringSplitOptions.None)
                    ' A line without == or a repeated key is skipped; the first occurrence wins.
                    Try
                        xSettingsDB.Add(wm(0), wm(1))
                    Catch ex As Exception

                    End Try
                End If
            Next
        End Sub

        Public Sub Save(s As String)
            Dim ns = [Get](s)
            If ns <> "" Then
                Clear()
            End If

        End Sub

        Public Sub Clear()
            Dim nStr = ""
            For Each kk As DictionaryEntry In xSettingsDB
                nStr &= kk.Key & "==" & kk.Value & vbNewLine
            Next
            File.WriteAllText(FileLoc, nStr)
        End Sub

        Public Sub Remove(s As String)
            If xSettingsDB.Contains(s) Then
                Call xSettingsDB.Remove(s)
                Clear()
            End If
        End Sub

        Public Function [Get](s As String, Optional ByVal [as] As String = "") As String
            If xSettingsDB.Contains(s) Then
                Return xSettingsDB.Item(s)
            Else
                ' A missing key is stored with the default in memory only.
                Call [Set](s, [as])
                Return [as]
            End If
        End Function

        ''' <summary>
        ''' Adds only; an existing key throws ArgumentException.
        ''' </summary>
        Public Sub [Set](s As String, [as] As String)
            xSettingsDB.Add(s, [as])
        End Sub

    End Class

End Namespace
