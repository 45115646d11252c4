Imports System.Reflection

''' <summary>
''' The forms take the program folder from the executing assembly, as the programs do: here it
''' is the test output folder. Each test starts there on an empty data set, with the start's
''' Windows line ends.
''' </summary>
Module Programmordner

    Public ReadOnly Ordner As String = Path.GetDirectoryName(GetType(WinApp.Main).Assembly.Location)

    Public Sub Leeren()
        WinApp.My.MyApplication.WindowsZeilenende()
        Directory.SetCurrentDirectory(Ordner)
        For Each Datei As String In Directory.GetFiles(Ordner)
            Select Case Path.GetExtension(Datei).ToLower()
                Case ".dll", ".exe", ".pdb", ".config", ".ico", ".json"
                Case Else
                    File.Delete(Datei)
            End Select
        Next
        For Each Unterordner As String In Directory.GetDirectories(Ordner)
            If Directory.GetFiles(Unterordner, "*.dll", SearchOption.AllDirectories).Length = 0 Then Directory.Delete(Unterordner, True)
        Next
        WinApp.ModulS.AppPathV = Ordner
    End Sub

    ''' <summary>Calls a form's private handler as its event would.</summary>
    Public Function Aufrufen(ByVal Ziel As Object, ByVal Name As String, ParamArray Argumente() As Object) As Object
        Return Ziel.GetType().GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Ziel, Argumente)
    End Function

End Module
