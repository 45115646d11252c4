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

    ''' <summary>
    ''' Writes an animal record as Main's Speichern does: the 21 fixed lines, each replaced by a
    ''' given line with the same key, then the other given lines (the list entries).
    ''' </summary>
    Public Sub Tier(ByVal Name As String, ParamArray Zeilen() As String)
        Dim Satz As New List(Of String) From {"Z0000 01.01.2020 10:00:00", "Z0101 01.05.2019", "Z0102 1.0", "Z0103 Snow", "E0X10 ", "E0X01 ",
            "KAUF ", "VKAM ", "VKEU ", "VKAN ", "KAEU ", "KAVO ", "FINT 7", "LFUT 01.01.1901", "NFUT ", "FVER Normal", "FRE3 Terrarium Nr.1",
            "BILD ", "GATT1 Pantherophis guttatus", "FIAN 0", "FREI3 "}
        For Each Zeile As String In Zeilen
            Dim i As Integer = Satz.FindIndex(Function(z) z.Split(" "c)(0) = Zeile.Split(" "c)(0))
            If i >= 0 Then Satz(i) = Zeile Else Satz.Add(Zeile)
        Next
        File.WriteAllText(Path.Combine(Ordner, Name), String.Join(vbCrLf, Satz) & vbCrLf, Text.Encoding.Default)
    End Sub

    ''' <summary>Prints a document as the preview would and returns its pages.</summary>
    Public Function Seiten(ByVal Dokument As Drawing.Printing.PrintDocument) As Drawing.Printing.PreviewPageInfo()
        Dim Vorschau As New Drawing.Printing.PreviewPrintController
        Dokument.PrinterSettings.PrinterName = "PDF"
        Dokument.PrintController = Vorschau
        Dokument.Print()
        Return Vorschau.GetPreviewPageInfo()
    End Function

    ''' <summary>
    ''' Opens a print preview through the program's own handler, as often as asked, and presses the
    ''' preview's print button once each time it is open. Returns how many of these prints reached
    ''' the PDF printer.
    ''' </summary>
    Public Function Aus_der_Vorschau_gedruckt(ByVal Oeffnen As Action, Optional ByVal Mal As Integer = 1) As Integer
        Dim Drucke As Integer = 0
        Dim Zaehler As Drawing.Printing.PrintEventHandler = Sub(s, e) If Not CType(s, Drawing.Printing.PrintDocument).PrintController.IsPreview Then Drucke += 1
        Dim Vorher As Integer = Directory.CreateDirectory("/root/PDF").GetFiles().Length
        Dim Druecker As New Timer With {.Interval = 300}
        AddHandler Druecker.Tick, Sub()
                                      For Each Vorschau As PrintPreviewDialog In Application.OpenForms.OfType(Of PrintPreviewDialog)().ToList()
                                          RemoveHandler Vorschau.Document.BeginPrint, Zaehler
                                          AddHandler Vorschau.Document.BeginPrint, Zaehler
                                          Dim Leiste As ToolBar = Vorschau.Controls.OfType(Of ToolBar)().First()
                                          Aufrufen(Leiste, "OnButtonClick", New ToolBarButtonClickEventArgs(Leiste.Buttons(0)))
                                          Vorschau.Close()
                                      Next
                                  End Sub
        Druecker.Start()
        For i As Integer = 1 To Mal
            Oeffnen()
        Next
        Druecker.Stop()
        Dim Ende As Date = Date.Now.AddSeconds(20)
        While Directory.GetFiles("/root/PDF").Length < Vorher + Drucke AndAlso Date.Now < Ende
            Threading.Thread.Sleep(200)
        End While
        Return Math.Min(Drucke, Directory.GetFiles("/root/PDF").Length - Vorher)
    End Function

    ''' <summary>
    ''' While the returned timer runs, each message box is closed and each file dialog is answered
    ''' as by hand: Datei typed as the file name, then the dialog's accept button.
    ''' </summary>
    Public Function Meldungen_schliessen(Optional ByVal Datei As String = Nothing) As Timer
        Dim Schliesser As New Timer With {.Interval = 200}
        AddHandler Schliesser.Tick, Sub()
                                        For Each Fenster As Form In Application.OpenForms.OfType(Of Form)().ToList()
                                            If Fenster.GetType().Name = "MessageBoxForm" Then
                                                Fenster.Close()
                                            ElseIf Datei IsNot Nothing AndAlso Fenster.GetType().Assembly IsNot GetType(WinApp.Main).Assembly AndAlso TypeOf Fenster.AcceptButton Is Button Then
                                                Alle(Fenster).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Datei
                                                CType(Fenster.AcceptButton, Button).PerformClick()
                                            End If
                                        Next
                                    End Sub
        Schliesser.Start()
        Return Schliesser
    End Function

    ''' <summary>A control and all controls inside it.</summary>
    Public Function Alle(ByVal Steuerelement As Control) As IEnumerable(Of Control)
        Return Steuerelement.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Alle(c)))
    End Function

    ''' <summary>Calls a form's private handler as its event would.</summary>
    Public Function Aufrufen(ByVal Ziel As Object, ByVal Name As String, ParamArray Argumente() As Object) As Object
        Return Ziel.GetType().GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Ziel, Argumente)
    End Function

End Module
