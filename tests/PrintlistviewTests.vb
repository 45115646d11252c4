Imports System.Drawing.Printing
Imports System.Reflection

Public Class PrintlistviewTests

    ''' <summary>
    ''' Reads a private instance field by name. It is used to reach PrintListView's document, its
    ''' row counter and its column widths.
    ''' </summary>
    Private Shared Function Feld(ByVal Ziel As Object, ByVal Name As String) As Object
        Return Ziel.GetType().GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Ziel)
    End Function

    ''' <summary>
    ''' Futtertierbestand lists Futter.txt coloured by stock; "Druck ohne Vorschau" prints it over
    ''' several pages with columns as wide as their widest text, and again from the first page.
    ''' The pages are taken by a preview controller instead of the printer.
    ''' </summary>
    <Fact>
    Public Sub Futtertierbestand_druckt_alle_Zeilen_ueber_mehrere_Seiten()
        Programmordner.Leeren()
        Dim Zeilen As New List(Of String)
        ' Builds 120 rows, Maus1 to Maus120, each with Menge i and Meldebestand 60. Row 100 gets a
        ' long name so that column 0 must print wider than it shows on screen.
        For i As Integer = 1 To 120
            Zeilen.Add("Maus" & i & " Euro 0,90 Menge " & i & " Meldebestand 60")
        Next
        Zeilen(100) = "Ratte adult, gefroren, aus eigener Zucht Euro 2 Menge 5 Meldebestand 10"
        File.WriteAllText(Path.Combine(Programmordner.Ordner, "Futter.txt"), String.Join(vbCrLf, Zeilen) & vbCrLf, Text.Encoding.Default)
        WinApp.ModulS.Drucker = "PDF"
        Dim f As New WinApp.F_Bestand
        f.Show()
        Assert.Equal(120, f.LV_Food.Items.Count)
        Assert.Equal({"Maus1", "1", "60"}, f.LV_Food.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(u) u.Text))
        ' Row 0 has Menge 1, below 60, and is orange. Row 59 has exactly 60 and is white. Row 60
        ' has 61, above 60, and is light green.
        Assert.Equal({Color.Orange, Color.White, Color.LightGreen}, {f.LV_Food.Items(0).BackColor, f.LV_Food.Items(59).BackColor, f.LV_Food.Items(60).BackColor})

        Dim Druck As Object = Feld(f, "PrintListView")
        Dim Vorschau As New PreviewPrintController
        ' The preview controller keeps each printed page as an image instead of sending it to a
        ' printer.
        CType(Feld(Druck, "_Dokument"), PrintDocument).PrintController = Vorschau
        Dim Seiten As New List(Of Integer)
        For Durchgang As Integer = 1 To 2
            Programmordner.Aufrufen(f, "Btn_DruckOV_Click", Nothing, EventArgs.Empty)
            Seiten.Add(Vorschau.GetPreviewPageInfo().Length)
            ' Both runs end with the row counter at 120 and print the same number of pages, so the
            ' second print starts again from the first row.
            Assert.Equal(120, CInt(Feld(Druck, "Zeile")))
        Next
        Assert.True(Seiten(0) > 1)
        Assert.Equal(Seiten(0), Seiten(1))

        Dim Breiten() As Single = Feld(Druck, "Breiten")
        Using g As Graphics = Graphics.FromImage(Vorschau.GetPreviewPageInfo()(0).Image)
            g.PageUnit = GraphicsUnit.Point
            For Each Eintrag As ListViewItem In f.LV_Food.Items
                For s As Integer = 0 To 2
                    ' Every printed width must hold the text as measured in points on the page's
                    ' graphics.
                    Assert.True(Breiten(s) >= g.MeasureString(Eintrag.SubItems(s).Text, f.LV_Food.Font).Width)
                Next
            Next
        End Using
        Assert.True(Breiten(0) > f.LV_Food.Columns(0).Width)
        ' "Druck mit Vorschau": the preview's print button reaches the printer.
        Assert.Equal(1, Programmordner.Aus_der_Vorschau_gedruckt(Sub() f.Btn_Druck.PerformClick()))
        ' Drucker is a module field and is reset so later tests do not inherit it.
        WinApp.ModulS.Drucker = Nothing
        f.Dispose()
    End Sub

End Class
