''' <summary>
''' Reads a Windows profile (ini) file. Section and key names are trimmed and compared without
''' regard to case; a missing file, section or key gives the default.
''' </summary>
Public Class IniFile

    Private myPath As String

    Public Sub New(ByVal path As String)
        myPath = path
    End Sub

    Public Function GetString(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        If Not IO.File.Exists(myPath) Then Return defaultValue
        Dim inSection As Boolean = False
        For Each line As String In IO.File.ReadAllLines(myPath)
            line = line.Trim()
            If line.StartsWith("[") And line.EndsWith("]") Then
                inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section.Trim(), StringComparison.OrdinalIgnoreCase)
            ElseIf inSection And line.Contains("=") Then
                Dim pos As Integer = line.IndexOf("=")
                If String.Equals(line.Substring(0, pos).Trim(), key.Trim(), StringComparison.OrdinalIgnoreCase) Then
                    ' As in Windows, surrounding quotes keep the spaces inside a value.
                    Return line.Substring(pos + 1).Trim().Trim(""""c)
                End If
            End If
        Next
        Return defaultValue
    End Function

    Public Function GetInteger(ByVal section As String, ByVal key As String, ByVal defaultValue As Integer) As Integer
        Dim value As String = GetString(section, key, Nothing)
        If value Is Nothing Then Return defaultValue
        Return CInt(Val(value))
    End Function

    Public Function GetBoolean(ByVal section As String, ByVal key As String, ByVal defaultValue As Boolean) As Boolean
        Dim value As String = GetString(section, key, Nothing)
        If value Is Nothing Then Return defaultValue
        Return value = "1" Or String.Equals(value, "True", StringComparison.OrdinalIgnoreCase)
    End Function

End Class
