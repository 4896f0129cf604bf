' Keeps string settings in a Hashtable that mirrors a text file holding one "key==value" pair per
' line. Load must run first, because it records the file path and creates the table that every
' other member uses. Get, Set and Remove change only the table. Clear rewrites the whole file from
' the table, and Save and Remove reach the file through it.
Imports System.IO

Namespace Configuration

    Public Class SettingsStore
        Dim xSettingsDB As Hashtable
        Dim FileLoc As String

        Public Sub New()
        End Sub

        Public Sub Load(fileName As String)
            FileLoc = fileName
            xSettingsDB = New Hashtable
            ' A missing file is created empty, so the read below always finds a file and yields no
            ' entries.
            If File.Exists(FileLoc) = False Then
                File.AppendAllText(FileLoc, "")
            End If
            Dim lines = File.ReadAllText(FileLoc).Split(New String() {vbNewLine}, StringSplitOptions.None)
            For Each line In lines
                If line.Trim.Length > 0 Then
                    ' For "a==b==c", pair(1) is "b" and the text after the second "==" is lost.
                    Dim pair = line.Split(New String() {"=="}, StringSplitOptions.None)
                    ' A repeated key keeps its first value, and a line without "==" has no
                    ' pair(1); both throw and are skipped.
                    Try
                        xSettingsDB.Add(pair(0), pair(1))
                    Catch ex As Exception

                    End Try
                End If
            Next
        End Sub

        Public Sub Save(key As String)
            Dim value = [Get](key)
            ' The key must hold a non-empty value for anything to be written. A key that was
            ' missing gets "" stored by Get, so no write happens.
            If value <> "" Then
                Clear()
            End If

        End Sub

        Public Sub Clear()
            Dim text = ""
            For Each entry As DictionaryEntry In xSettingsDB
                text &= entry.Key & "==" & entry.Value & vbNewLine
            Next
            File.WriteAllText(FileLoc, text)
        End Sub

        Public Sub Remove(key As String)
            If xSettingsDB.Contains(key) Then
                Call xSettingsDB.Remove(key)
                Clear()
            End If
        End Sub

        Public Function [Get](key As String, Optional ByVal defaultValue As String = "") As String
            If xSettingsDB.Contains(key) Then
                Return xSettingsDB.Item(key)
            Else
                ' A missing key is inserted with its default, so later calls find it.
                Call [Set](key, defaultValue)
                Return defaultValue
            End If
        End Function

        Public Sub [Set](key As String, value As String)
            ' Hashtable.Add throws ArgumentException for an existing key, so Set only inserts new
            ' keys.
            xSettingsDB.Add(key, value)
        End Sub

    End Class

End Namespace
