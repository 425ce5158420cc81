''' <summary>
''' Captions of the forms in the chosen language, read from Lang\&lt;Lang&gt;.ini beside the program.
''' </summary>
Public Class IniFile

    ''' <summary>
    ''' The name of the language file in use ("English", "Russian" or "Ukrainian"); empty before a
    ''' language is chosen.
    ''' </summary>
    Public Shared Lang As String = ""

    ''' <summary>
    ''' The value of Key in [Section] of the language file, or DefaultText when there is no
    ''' language, file, section or key.
    ''' </summary>
    Public Shared Function Trans(ByVal Section As String, ByVal Key As String, ByVal DefaultText As String) As String
        If Lang = "" Then Return DefaultText
        Dim FileName As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Lang", Lang & ".ini")
        If Not IO.File.Exists(FileName) Then Return DefaultText

        Dim InSection As Boolean = False
        For Each Line As String In IO.File.ReadAllLines(FileName, Text.Encoding.UTF8)
            Line = Line.Trim()
            If Line.StartsWith("[") And Line.EndsWith("]") Then
                InSection = String.Equals(Line.Substring(1, Line.Length - 2).Trim(), Section, StringComparison.OrdinalIgnoreCase)
            ElseIf InSection And Line.Contains("=") Then
                Dim Pos As Integer = Line.IndexOf("=")
                If String.Equals(Line.Substring(0, Pos).Trim(), Key, StringComparison.OrdinalIgnoreCase) Then
                    Return Line.Substring(Pos + 1).Trim()
                End If
            End If
        Next
        Return DefaultText
    End Function

End Class
