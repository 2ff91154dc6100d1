Imports System.IO

''' <summary>
''' Reads and writes one settings file made of "[Section]" lines and "key=value" lines, such as
''' loadersettings.ini and the game's soldat.ini. Section and key names match in any case.
''' </summary>
Public Class IniFile
    Dim fileName As String

    Public Sub New(ByVal path As String)
        fileName = path
    End Sub

    ''' <summary>
    ''' Gives the value of key in section, or def when the file, the section or the key is missing.
    ''' </summary>
    Public Function GetString(ByVal section As String, ByVal key As String, ByVal def As String) As String
        If Not File.Exists(fileName) Then Return def
        Dim inSection As Boolean = False
        For Each line As String In File.ReadAllLines(fileName)
            Dim name As String = SectionOf(line)
            If name IsNot Nothing Then
                inSection = String.Equals(name, section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection And String.Equals(KeyOf(line), key, StringComparison.OrdinalIgnoreCase) Then
                Return line.Substring(line.IndexOf("=") + 1).Trim()
            End If
        Next
        Return def
    End Function

    ''' <summary>
    ''' Replaces the value of key in its section, or adds the key after the section's last line, and
    ''' the section at the end of the file when it is missing. Every other line stays as it was.
    ''' </summary>
    Public Sub WriteString(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As New List(Of String)
        If File.Exists(fileName) Then lines.AddRange(File.ReadAllLines(fileName))
        Dim inSection As Boolean = False
        Dim insertAt As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim name As String = SectionOf(lines(i))
            If name IsNot Nothing Then
                inSection = String.Equals(name, section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection And String.Equals(KeyOf(lines(i)), key, StringComparison.OrdinalIgnoreCase) Then
                lines(i) = key & "=" & value
                File.WriteAllLines(fileName, lines.ToArray())
                Return
            End If
            If inSection And lines(i).Trim() <> "" Then insertAt = i + 1
        Next
        If insertAt = -1 Then
            lines.Add("[" & section & "]")
            insertAt = lines.Count
        End If
        lines.Insert(insertAt, key & "=" & value)
        File.WriteAllLines(fileName, lines.ToArray())
    End Sub

    ' The name between the brackets of a "[Section]" line, else Nothing.
    Private Function SectionOf(ByVal line As String) As String
        line = line.Trim()
        If line.StartsWith("[") And line.EndsWith("]") Then Return line.Substring(1, line.Length - 2).Trim()
        Return Nothing
    End Function

    ' The name before the "=" of a "key=value" line, else Nothing.
    Private Function KeyOf(ByVal line As String) As String
        If line.Contains("=") Then Return line.Substring(0, line.IndexOf("=")).Trim()
        Return Nothing
    End Function
End Class
