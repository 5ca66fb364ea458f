Namespace WorkIni

    ''' <summary>
    ''' Reads and writes a plain INI settings file of [section] lines and key=value lines, in UTF-8.
    ''' Section and key names match without regard to case. Write saves the file at once and leaves
    ''' every other line as it was.
    ''' </summary>
    Public Class IniReader

        Private ReadOnly Soubor As String

        Public Sub New(ByVal soubor As String)
            Me.Soubor = soubor
        End Sub

        ''' <summary>
        ''' The value of the key in the section, or the default when the file, section or key is
        ''' missing.
        ''' </summary>
        Public Function ReadString(ByVal section As String, ByVal key As String, ByVal [default] As String) As String
            Dim radky = NactiRadky()
            Dim konec As Integer
            Dim radek = NajdiKlic(radky, NajdiSekci(radky, section), key, konec)
            If radek < 0 Then Return [default]
            Return radky(radek).Substring(radky(radek).IndexOf("="c) + 1).Trim()
        End Function

        ''' <summary>
        ''' Replaces the key's value in place, or adds the key at the end of its section, or adds the
        ''' section at the end of the file.
        ''' </summary>
        Public Sub Write(ByVal section As String, ByVal key As String, ByVal value As String)
            Dim radky = NactiRadky()
            Dim sekce = NajdiSekci(radky, section)
            Dim konec As Integer
            Dim radek = NajdiKlic(radky, sekce, key, konec)
            If sekce < 0 Then
                radky.Add("[" & section & "]")
                radky.Add(key & "=" & value)
            ElseIf radek < 0 Then
                radky.Insert(konec, key & "=" & value)
            Else
                radky(radek) = radky(radek).Substring(0, radky(radek).IndexOf("="c) + 1) & value
            End If
            ' File reads and writes UTF-8 unless told otherwise.
            IO.File.WriteAllLines(Soubor, radky)
        End Sub

        Private Function NactiRadky() As List(Of String)
            If Not IO.File.Exists(Soubor) Then Return New List(Of String)
            Return New List(Of String)(IO.File.ReadAllLines(Soubor))
        End Function

        ' The index of the section's [section] line, or -1.
        Private Function NajdiSekci(ByVal radky As List(Of String), ByVal section As String) As Integer
            For i = 0 To radky.Count - 1
                If String.Equals(radky(i).Trim(), "[" & section & "]", StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        ' The index of the key's line in the section that starts at sekce, or -1. konec is set to
        ' the index just after the section's last line.
        Private Function NajdiKlic(ByVal radky As List(Of String), ByVal sekce As Integer, ByVal key As String, ByRef konec As Integer) As Integer
            If sekce < 0 Then Return -1
            konec = sekce + 1
            Do While konec < radky.Count AndAlso Not radky(konec).TrimStart().StartsWith("[")
                Dim rovnitko = radky(konec).IndexOf("="c)
                If rovnitko > 0 AndAlso String.Equals(radky(konec).Substring(0, rovnitko).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return konec
                konec += 1
            Loop
            Return -1
        End Function

    End Class

End Namespace
