Imports System.Drawing.Printing

Public Class VerkaufTests

    ''' <summary>
    ''' Writes a test animal through Programmordner.Tier, with each value prefixed by its field tag,
    ''' while the timestamp and the last three entries are fixed.
    ''' </summary>
    Private Shared Sub Tier(ByVal Name As String, ByVal Geburt As String, ByVal Geschlecht As String, ByVal Zeichnung As String, ByVal Vater As String, ByVal Mutter As String, ByVal Gattung As String)
        Programmordner.Tier(Name, "Z0000 01.06.2024 10:00:00", "Z0101 " & Geburt, "Z0102 " & Geschlecht, "Z0103 " & Zeichnung,
            "E0X10 " & Vater, "E0X01 " & Mutter, "NFUT 08.01.1901", "FRE3 ", "GATT1 " & Gattung)
    End Sub

    <Fact>
    Public Sub Verkaufsformular_zeigt_das_Tier_und_seine_Eltern_aus_der_csx()
        Programmordner.Leeren()
        Tier("Kaa.csx", "01.05.2023", "1.0", "Amelanistic", "Rocky.csx", "Luna.csx", "Pantherophis guttatus")
        File.WriteAllText(Path.Combine(Programmordner.Ordner, "Kaa.vp"), "")
        Dim f As New WinApp.Verkauf
        f.Show()
        Assert.Equal({"Kaa.csx"}, f.CB_Tier.Items.Cast(Of String)().ToArray())
        WinApp.ModulS.K_Korni = "Kaa.csx"
        ' Tier_Lesen reads the animal named in K_Korni, so K_Korni must be set first, and it is
        ' called through Programmordner.Aufrufen.
        Programmordner.Aufrufen(f, "Tier_Lesen")
        ' The description joins the name without .csx, the species, sex, pattern and birth date.
        Assert.Equal("Kaa, Pantherophis guttatus, 1.0, Amelanistic, geb. 01.05.2023", WinApp.ModulS.ZBez)
        Assert.Equal({"Elterntier 1.0:", "Rocky"}, f.Angaben(5))
        Assert.Equal({"Elterntier 0.1:", "Luna"}, f.Angaben(6))
        ' Die Seite wird ohne Logo, Stempel und Wasserzeichen gezeichnet.
        f.P_Verkauf.PrinterSettings.PrinterName = "PDF"
        Dim Vorschau As New PreviewPrintController
        f.P_Verkauf.PrintController = Vorschau
        ' The preview controller collects the pages in memory, so no real printer is needed, and
        ' exactly one page is expected.
        f.P_Verkauf.Print()
        Assert.Equal(1, Vorschau.GetPreviewPageInfo().Length)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Jeder_Verkauf_wird_als_Zeile_an_Verkauf_csv_angehaengt()
        Programmordner.Leeren()
        Dim f As New WinApp.Verkauf
        WinApp.ModulS.O_Waehrung = "EUR"
        WinApp.ModulS.K_Korni = "Kaa.csx" : WinApp.ModulS.K_Name = "Erika Muster" : WinApp.ModulS.K_Datum = "02.06.2024" : WinApp.ModulS.K_Preis = "80,50"
        Programmordner.Aufrufen(f, "Verkauf_Speichern")
        ' The buyer and date carry over from the first sale, and an empty price leaves an empty
        ' field between semicolons.
        WinApp.ModulS.K_Korni = "Nagini.csx" : WinApp.ModulS.K_Preis = ""
        Programmordner.Aufrufen(f, "Verkauf_Speichern")
        ' Leeren ran first, so the file holds just these two appended rows in call order, with
        ' .csx dropped from each name.
        Assert.Equal({"02.06.2024;Kaa;Erika Muster;80,50;EUR", "02.06.2024;Nagini;Erika Muster;;EUR"}, File.ReadAllLines(Path.Combine(Programmordner.Ordner, "Verkauf.csv")))
        f.Dispose()
    End Sub

End Class
