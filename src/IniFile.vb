''' <summary>
''' Reads values from an INI file: [section] headers followed by key=value lines.
''' </summary>
Public Class IniFile
    Private ReadOnly Lines() As String = {}

    ''' <summary>
    ''' Reads the file once; a missing file has no values.
    ''' </summary>
    Public Sub New(ByVal path As String)
        If IO.File.Exists(path) Then Lines = IO.File.ReadAllLines(path)
    End Sub

    ''' <summary>
    ''' Returns the value of key in [section], or the default when the file, the section or the key
    ''' is missing. Names are compared without regard to case.
    ''' </summary>
    Public Function ReadValue(ByVal section As String, ByVal key As String, ByVal [default] As String) As String
        Dim InSection As Boolean = False
        For Each line As String In Lines
            line = line.Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                InSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
            ElseIf InSection AndAlso line.Contains("=") Then
                Dim pair() As String = line.Split(New Char() {"="c}, 2)
                If String.Equals(pair(0).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return pair(1).Trim()
            End If
        Next
        Return [default]
    End Function
End Class
