Imports System.IO

''' <summary>
''' An ini file of [section] headers and "key = value" lines, kept in the order they were loaded.
''' Keys and values are trimmed; a value is all that follows the first "=". Save writes "key=value",
''' which the send to the unit turns into "key = value".
''' </summary>
Public Class IniFile
    Private ReadOnly sections As New List(Of IniSection)

    Private Class IniSection
        Public ReadOnly Name As String
        ' Key to value, in the order the keys were added.
        Friend ReadOnly Values As New Collections.Specialized.OrderedDictionary()

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>
    ''' Reads the file; without append, what was loaded before is replaced. Lines that are
    ''' neither a header nor hold an "=" are skipped.
    ''' </summary>
    Public Sub Load(path As String, append As Boolean)
        If Not append Then
            sections.Clear()
        End If
        Dim sectionName As String = Nothing
        For Each line In File.ReadAllLines(path)
            line = line.Trim()
            If line.StartsWith("[") And line.EndsWith("]") Then
                sectionName = line.Substring(1, line.Length - 2).Trim()
                FindOrAdd(sectionName)
            ElseIf sectionName IsNot Nothing And line.Contains("=") Then
                Dim pair = line.Split(New Char() {"="c}, 2)
                SetKeyValue(sectionName, pair(0), pair(1))
            End If
        Next
    End Sub

    Private Function GetSection(name As String) As IniSection
        Return sections.Find(Function(s) s.Name = name)
    End Function

    ''' <summary>
    ''' The key's value, or "" where the section or the key is absent.
    ''' </summary>
    Public Function GetKeyValue(section As String, key As String) As String
        Dim found = GetSection(section)
        If found Is Nothing OrElse Not found.Values.Contains(key) Then
            Return ""
        End If
        Return found.Values(key)
    End Function

    ''' <summary>
    ''' Sets the value, adding the section or the key at the end where absent.
    ''' </summary>
    Public Sub SetKeyValue(section As String, key As String, value As String)
        FindOrAdd(section).Values(key.Trim()) = value.Trim()
    End Sub

    Private Function FindOrAdd(name As String) As IniSection
        Dim found = GetSection(name)
        If found Is Nothing Then
            found = New IniSection(name)
            sections.Add(found)
        End If
        Return found
    End Function

    Public Sub Save(path As String)
        Dim lines As New List(Of String)
        For Each section In sections
            lines.Add("[" + section.Name + "]")
            For Each key As String In section.Values.Keys
                lines.Add(key + "=" + section.Values(key))
            Next
            lines.Add("")
        Next
        File.WriteAllLines(path, lines)
    End Sub
End Class
