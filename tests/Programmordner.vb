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

    ''' <summary>
    ''' Main behind the licence check: created through the program's own classes, then loaded by
    ''' Main's own loaders as Main_Load would. Master data files the test has not written are
    ''' given the samples that Main offers to create.
    ''' </summary>
    Public Function Hauptfenster() As WinApp.Main
        Vorgeben("Zeich.txt", "Amelanistic", "Snow")
        Vorgeben("Futter.txt", "Babymaus Euro 0,15 Menge 0 Meldebestand 0", "Maus Euro 0,90 Menge 0 Meldebestand 0")
        Vorgeben("Terra.txt", "Terrarium Nr.1", "Terrarium Nr.2")
        Vorgeben("Gattung.txt", "Pantherophis guttatus", "Pantherophis obsoletus")
        Dim f As New WinApp.Main
        f.AppPath = Ordner
        WinApp.ModulS.AppPathV = Ordner
        f.Zeichnung_laden()
        f.Futter_laden()
        f.Terra_laden()
        f.Gattung_Laden()
        f.Treeview_Fuellen()
        Return f
    End Function

    Private Sub Vorgeben(ByVal Name As String, ParamArray Zeilen() As String)
        If Not File.Exists(Path.Combine(Ordner, Name)) Then File.WriteAllText(Path.Combine(Ordner, Name), String.Join(vbCrLf, Zeilen) & vbCrLf, Text.Encoding.Default)
    End Sub

    ''' <summary>Prints a document as the preview would and returns its pages.</summary>
    Public Function Seiten(ByVal Dokument As Drawing.Printing.PrintDocument) As Drawing.Printing.PreviewPageInfo()
        Dim Vorschau As New Drawing.Printing.PreviewPrintController
        Dokument.PrinterSettings.PrinterName = "PDF"
        Dokument.PrintController = Vorschau
        Dokument.Print()
        Return Vorschau.GetPreviewPageInfo()
    End Function

    ''' <summary>Calls a form's private handler as its event would.</summary>
    Public Function Aufrufen(ByVal Ziel As Object, ByVal Name As String, ParamArray Argumente() As Object) As Object
        Return Ziel.GetType().GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Ziel, Argumente)
    End Function

End Module
