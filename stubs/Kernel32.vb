' Stand-in for the Windows profile API (Kernel32 GetPrivateProfileString and
' WritePrivateProfileString), which Mono does not have. It keeps the Windows rules:
' [Section] and key=value lines, section, key and file names without regard to case.
Imports System.IO
Imports System.Text

Module Kernel32

    ''' <summary>
    ''' Copies the value of the key, or the default when the file, the section or the key is
    ''' missing, into the caller's buffer and returns its length.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Int32, ByVal lpFileName As String) As Int32

        Dim Wert As String = If(lpDefault, "")
        Dim Zeilen As List(Of String) = ProfilLesen(DateiFinden(lpFileName))
        Dim Zeile As Integer = SchluesselSuchen(Zeilen, lpApplicationName, lpKeyName, Nothing)
        If Zeile >= 0 Then Wert = Zeilen(Zeile).Substring(Zeilen(Zeile).IndexOf("=") + 1).Trim()
        If Wert.Length > nSize - 1 Then Wert = Wert.Substring(0, Math.Max(nSize - 1, 0))
        lpReturnedString = Wert & lpReturnedString.Substring(Math.Min(Wert.Length, lpReturnedString.Length))
        Return Wert.Length

    End Function

    ''' <summary>
    ''' Writes key=value into the section, creating the file, the section and the key as needed,
    ''' and replaces an existing value in place.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32

        lpFileName = DateiFinden(lpFileName)
        Dim Zeilen As List(Of String) = ProfilLesen(lpFileName)
        Dim Ende As Integer
        Dim Zeile As Integer = SchluesselSuchen(Zeilen, lpAppName, lpKeyName, Ende)
        Dim Neu As String = lpKeyName & "=" & lpString
        If Zeile >= 0 Then
            Zeilen(Zeile) = Neu
        ElseIf Ende >= 0 Then
            Zeilen.Insert(Ende, Neu)
        Else
            Zeilen.Add("[" & lpAppName & "]")
            Zeilen.Add(Neu)
        End If
        File.WriteAllText(lpFileName, String.Join(vbCrLf, Zeilen) & vbCrLf, Encoding.Default)
        Return 1

    End Function

    ''' <summary>
    ''' .\config.ini finds an existing Config.ini, as on Windows.
    ''' </summary>
    Private Function DateiFinden(ByVal Datei As String) As String
        Datei = Path.GetFullPath(Datei.Replace("\", "/"))
        If Directory.Exists(Path.GetDirectoryName(Datei)) Then
            For Each Vorhanden As String In Directory.GetFiles(Path.GetDirectoryName(Datei))
                If String.Equals(Vorhanden, Datei, StringComparison.OrdinalIgnoreCase) Then Return Vorhanden
            Next
        End If
        Return Datei
    End Function

    Private Function ProfilLesen(ByVal Datei As String) As List(Of String)
        Dim Zeilen As New List(Of String)
        If File.Exists(Datei) Then Zeilen.AddRange(File.ReadAllText(Datei, Encoding.Default).Replace(vbCr, "").Split(vbLf))
        ' Trailing empty lines are not part of the last section.
        While Zeilen.Count > 0 AndAlso Zeilen(Zeilen.Count - 1).Trim() = ""
            Zeilen.RemoveAt(Zeilen.Count - 1)
        End While
        Return Zeilen
    End Function

    ''' <summary>
    ''' Returns the line of the key in the section, or -1. Ende is the index after the section's
    ''' last key, or -1 when the section is missing.
    ''' </summary>
    Private Function SchluesselSuchen(ByVal Zeilen As List(Of String), ByVal Sektion As String, ByVal Schluessel As String, ByRef Ende As Integer) As Integer
        Dim InSektion As Boolean = False
        Ende = -1
        For i As Integer = 0 To Zeilen.Count - 1
            Dim Z As String = Zeilen(i).Trim()
            If Z.StartsWith("[") AndAlso Z.EndsWith("]") Then
                If InSektion Then Exit For
                InSektion = String.Equals(Z.Substring(1, Z.Length - 2).Trim(), Sektion, StringComparison.OrdinalIgnoreCase)
                If InSektion Then Ende = i + 1
            ElseIf InSektion Then
                If Z <> "" Then Ende = i + 1
                Dim p As Integer = Z.IndexOf("=")
                If p > 0 AndAlso String.Equals(Z.Substring(0, p).Trim(), Schluessel, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function

End Module
