Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>Overviews and the per-animal dialogs, driven through the forms' own handlers.</summary>
Public Class UebersichtenTests

    ''' <summary>
    ''' Most animals share this genus, and a second genus appears where a test checks filtering by
    ''' genus.
    ''' </summary>
    Private Const Gattung As String = "Pantherophis guttatus"

    ''' <summary>Writes an animal record in the line order Main's save writes, with one feeding.</summary>
    Private Shared Sub Tier(ByVal Name As String, ByVal Geschlecht As String, ByVal Gatt As String, ByVal LetzteFuetterung As Date,
                            Optional ByVal Grund As String = "Normal", Optional ByVal Kauf As String = "", Optional ByVal Preis As String = "",
                            Optional ByVal Ordner As String = "")
        ' With Ordner empty this targets the program folder itself, which already exists, so only
        ' a subfolder name creates anything new.
        Directory.CreateDirectory(Path.Combine(Programmordner.Ordner, Ordner))
        ' The sale fields VKAM and VKEU get the purchase date and price only when a subfolder is
        ' given, and each record carries exactly one feeding row under index 000_0.
        Programmordner.Tier(Path.Combine(Ordner, Name & ".csx"), "Z0000 " & Date.Now, "Z0101 01.01.2020", "Z0102 " & Geschlecht,
            "KAUF " & Kauf, "VKAM " & If(Ordner = "", "", Kauf), "VKEU " & If(Ordner = "", "", Preis), "KAEU " & Preis,
            "LFUT " & LetzteFuetterung.ToString("dd.MM.yyyy"), "FVER " & Grund, "GATT1 " & Gatt,
            "FZ000_0 Maus", "FZA000_0 " & LetzteFuetterung.ToString("dd.MM.yyyy"), "FZT000_0 2", "FZG000_0 ")
    End Sub

    <Fact>
    Public Sub Fuetterungsintervalle_listen_sortieren_uebernehmen_und_drucken()
        Programmordner.Leeren()
        Tier("Alpha", "1.0", Gattung, Date.Today.AddDays(-10))
        Tier("Beta", "0.1", Gattung, Date.Today)
        Tier("Gamma", "0.1", Gattung, Date.Today.AddDays(-7), "Tierarzt")
        Dim m As WinApp.Main = Programmordner.Hauptfenster()
        Dim f As New WinApp.F_Interval
        f.Show()
        ' With an interval of 7 days: Alpha −10+7 = −3, Gamma −7+7 = 0, Beta 0+7 = 7, listed in
        ' ascending order of days.
        Assert.Equal({"Alpha", "Gamma", "Beta"}, f.LV_Interval.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("-3", f.LV_Interval.Items(0).SubItems(4).Text)
        Assert.Equal(Color.IndianRed, f.LV_Interval.Items(0).SubItems(4).BackColor)
        Assert.Equal(Color.Yellow, f.LV_Interval.Items(1).SubItems(5).BackColor)
        ' Three animals fit on a single printed page.
        Assert.Single(Programmordner.Seiten(f.P_FListe))
        ' Drucken opens the preview; its print button prints once per click, also when opened again.
        WinApp.ModulS.Drucker = "PDF"
        ' The helper runs the action twice and counts the prints, so 2 means each opened preview
        ' printed exactly once; Drucker is reset because ModulS values persist.
        Assert.Equal(2, Programmordner.Aus_der_Vorschau_gedruckt(Sub() f.Button1.PerformClick(), 2))
        WinApp.ModulS.Drucker = Nothing
        f.LV_Interval.Items(0).Focused = True
        f.LV_Interval.Items(0).Selected = True
        f.CB_Grund.Text = "Winterruhe"
        ' The new remark for Alpha goes into Main's data; Speichern2 writes it to the file at
        ' index 15, and the unchanged line count shows that the line was replaced, not appended.
        Programmordner.Aufrufen(f, "Btn_IUeber_Click", Nothing, EventArgs.Empty)
        Dim Zeilen As Integer = File.ReadAllLines(Path.Combine(Programmordner.Ordner, "Alpha.csx")).Length
        m.Speichern2()
        Assert.Equal("FVER Winterruhe", File.ReadAllLines(Path.Combine(Programmordner.Ordner, "Alpha.csx"))(15))
        Assert.Equal(Zeilen, File.ReadAllLines(Path.Combine(Programmordner.Ordner, "Alpha.csx")).Length)
        WinApp.ModulS.Intervallgrund = ""
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Futterzaehler_markiert_die_meisten_Fuetterungen_gold()
        Programmordner.Leeren()
        File.WriteAllLines(Path.Combine(Programmordner.Ordner, "anzahl.txt"), {"Alpha.csx 12 ?" & Gattung, "Beta.csx 5 ?" & Gattung, "Gamma.csx 12 ?" & Gattung})
        Dim f As New WinApp.Fressen
        f.Show()
        Assert.Equal("29", f.TB_Gesamt.Text)
        Assert.Equal({Color.Gold, Color.Gold, Color.Silver}, f.LV_Fressen.Items.Cast(Of ListViewItem).Select(Function(i) i.BackColor))
        Assert.Equal("Beta", f.LV_Fressen.Items(2).Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Einkauf_Verkauf_filtert_den_Zeitraum_und_summiert()
        Programmordner.Leeren()
        Tier("Alpha", "1.0", Gattung, Date.Today, , Date.Today.AddMonths(-2).ToString("dd.MM.yyyy"), "100")
        Tier("Beta", "0.1", Gattung, Date.Today, , Date.Today.AddYears(-2).ToString("dd.MM.yyyy"), "70")
        Tier("Gamma", "0.1", Gattung, Date.Today, , Date.Today.AddMonths(-1).ToString("dd.MM.yyyy"), "49,50", "Verkauf")
        Dim f As New WinApp.EKVK
        f.Show()
        ' Beta, bought two years ago, falls outside the default period: 100 + 49,50 = 149,50
        ' purchases, while Gamma, sold from the Verkauf subfolder, gives 49,50 in sales.
        Assert.Equal(2, f.LV_EK.Items.Count)
        Assert.StartsWith("149,5", f.TB_Summe_EK.Text)
        Assert.StartsWith("49,5", f.TB_Summe_VK.Text)
        f.MTB_DatumVon.Text = Date.Today.AddYears(-3).ToString("dd.MM.yyyy")
        Programmordner.Aufrufen(f, "Btn_Filter_Click", Nothing, EventArgs.Empty)
        ' Widening the start to three years back adds Beta: 149,50 + 70 = 219,50.
        Assert.StartsWith("219,5", f.TB_Summe_EK.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Gesamtfuetterung_waehlt_die_Gattung_und_bucht_Bestand_und_Zaehler()
        Programmordner.Leeren()
        File.WriteAllText(Path.Combine(Programmordner.Ordner, "Futter.txt"), "Maus Euro 0,90 Menge 10 Meldebestand 2" & vbCrLf, Text.Encoding.Default)
        ' With the stock setting on, a feeding books the feed out of Futter.txt.
        WinApp.ModulS.INISetValue(".\Config.ini", "Stammdaten", "Futterbestand", "True")
        Tier("Alpha", "1.0", Gattung, Date.Today.AddDays(-7))
        Tier("Beta", "0.1", Gattung, Date.Today.AddDays(-7))
        Tier("Gamma", "0.1", "Pantherophis obsoletus", Date.Today.AddDays(-7))
        Dim m As WinApp.Main = Programmordner.Hauptfenster()
        Dim f As New WinApp.G_Futter
        f.Show()
        f.CB_Gattungen.Text = Gattung
        f.GattungsAuswahl()
        ' Gamma belongs to the other genus, so only Alpha and Beta are listed.
        Assert.Equal(2, f.LV_Namen.Items.Count)
        Programmordner.Aufrufen(f, "Btn_Alle_Click", Nothing, EventArgs.Empty)
        f.SchlangeCSX = "Alpha.csx"
        f.GattungFZ = Gattung
        f.TB_Status.Text = "Normal"
        f.CB_Arten.Text = "Maus"
        Programmordner.Aufrufen(f, "Btn_ZUeber_Click", Nothing, EventArgs.Empty)
        f.FressZaehler()
        ' Both checked animals get one mouse each: 10 − 2 = 8.
        Assert.Contains("Menge 8", File.ReadAllText(Path.Combine(Programmordner.Ordner, "Futter.txt")))
        ' The counter for Alpha starts its line with a count of 1.
        Assert.Equal({"Alpha.csx 1 ?" & Gattung}, File.ReadAllLines(Path.Combine(Programmordner.Ordner, "anzahl.txt")))
        f.Dispose()
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Gesamtfuetterung_behaelt_eine_Zeile_ohne_Euro_in_der_Futterliste()
        Programmordner.Leeren()
        File.WriteAllText(Path.Combine(Programmordner.Ordner, "Futter.txt"), "Futterliste" & vbCrLf & "Maus Euro 0,90 Menge 10 Meldebestand 2" & vbCrLf, Text.Encoding.Default)
        WinApp.ModulS.INISetValue(".\Config.ini", "Stammdaten", "Futterbestand", "True")
        Tier("Alpha", "1.0", Gattung, Date.Today.AddDays(-7))
        Dim m As WinApp.Main = Programmordner.Hauptfenster()
        Dim f As New WinApp.G_Futter
        f.Show()
        f.CB_Gattungen.Text = Gattung
        f.GattungsAuswahl()
        f.LV_Namen.Items(0).Checked = True
        f.SchlangeCSX = "Alpha.csx"
        f.TB_Status.Text = "Normal"
        f.CB_Arten.Text = "Maus"
        Programmordner.Aufrufen(f, "Btn_ZUeber_Click", Nothing, EventArgs.Empty)
        ' The heading line without "Euro" stays first and unchanged, and one checked animal lowers
        ' the stock from 10 to 9.
        Assert.Equal({"Futterliste", "Maus Euro 0,90 Menge 9 Meldebestand 2"}, File.ReadAllLines(Path.Combine(Programmordner.Ordner, "Futter.txt")))
        f.Dispose()
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Tierbestand_druckt_17_Tiere_je_Seite()
        Programmordner.Leeren()
        For i As Integer = 1 To 18
            Tier("Tier" & i, "1.0", Gattung, Date.Today)
        Next
        Dim m As WinApp.Main = Programmordner.Hauptfenster()
        ' The print routine reads the private field nodes, so it is filled by reflection with the
        ' leaf names from the tree.
        Dim Liste As List(Of String) = GetType(WinApp.Main).GetField("nodes", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(m)
        Liste.Clear()
        For Each n As TreeNode In m.TV_Snakes.Nodes
            For Each blatt As TreeNode In n.Nodes
                Liste.Add(blatt.Text)
            Next
        Next
        ' 18 animals at 17 per page give 2 pages.
        Assert.Equal(2, Programmordner.Seiten(m.P_Bestand).Length)
        ' Drucken > Tierbestand, then one genus: each preview's print button reaches the printer.
        WinApp.ModulS.Drucker = "PDF"
        Assert.Equal(1, Programmordner.Aus_der_Vorschau_gedruckt(Sub() m.TierbestandToolStripMenuItem.PerformClick()))
        m.AuswahlToolStripMenuItem.Text = Gattung
        ' Picking a genus in the selection box opens that genus's preview directly.
        Assert.Equal(1, Programmordner.Aus_der_Vorschau_gedruckt(Sub() Programmordner.Aufrufen(m, "AuswahlToolStripMenuItem_SelectedIndexChanged", Nothing, EventArgs.Empty)))
        WinApp.ModulS.Drucker = Nothing
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Galerie_laedt_Bilder_und_Texte_aus_der_gal_Datei()
        Programmordner.Leeren()
        Dim Bild As String = Path.Combine(Programmordner.Ordner, "rot.png")
        Using b As New Bitmap(8, 8)
            b.Save(Bild, Imaging.ImageFormat.Png)
        End Using
        ' Only slot 1 is written, so the second picture box stays empty.
        File.WriteAllLines(Path.Combine(Programmordner.Ordner, "Alpha.gal"), {"DATUM " & Date.Now, "B0001 " & Bild, "S0001 Schlupf", "T0001 2020", "P0001 " & Bild})
        WinApp.ModulS.SnakeG = "Alpha.gal"
        Dim f As New WinApp.Gallery
        f.Show()
        Assert.NotNull(f.PB_Snake01.Image)
        Assert.Equal("Schlupf", f.TB1_Snake01.Text)
        Assert.Null(f.PB_Snake02.Image)
        ' Saved from another working directory, the record is found again.
        f.TB1_Snake01.Text = "Erste Mahlzeit"
        ' The save runs from the temp folder as its working directory; the directory is switched
        ' back because other tests use relative paths such as ".\config.ini".
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Dim Schliesser As Timer = Programmordner.Meldungen_schliessen()
        Programmordner.Aufrufen(f, "Btn_Speichern_Click", Nothing, EventArgs.Empty)
        Schliesser.Stop()
        Directory.SetCurrentDirectory(Programmordner.Ordner)
        f.Dispose()
        Dim g As New WinApp.Gallery
        g.Show()
        Assert.Equal("Erste Mahlzeit", g.TB1_Snake01.Text)
        g.Dispose()
    End Sub

    <Fact>
    Public Sub Verpaarung_speichert_und_Main_zeigt_die_letzte()
        Programmordner.Leeren()
        Tier("Weib", "0.1", Gattung, Date.Today)
        Tier("Mann1", "1.0", Gattung, Date.Today)
        Tier("Mann2", "1.0", Gattung, Date.Today)
        Tier("Fremd", "1.0", "Pantherophis obsoletus", Date.Today)
        WinApp.ModulS.Verpaarung = "Weib.csx"
        WinApp.ModulS.VerpaarungG = Gattung
        Dim f As New WinApp.Verpaart
        f.Show()
        ' Only males of the female's genus are offered, so Fremd (other genus) and Weib herself
        ' are excluded.
        Assert.Equal(2, f.CB_Male.Items.Count)
        For Each Paarung As String() In {New String() {"01.03.2024", "Mann1.csx"}, New String() {"01.04.2024", "Mann2.csx"}}
            f.TB_TagP.Text = Paarung(0)
            f.CB_Male.Text = Paarung(1)
            Programmordner.Aufrufen(f, "Btn_Save_Click", Nothing, EventArgs.Empty)
        Next
        Programmordner.Aufrufen(f, "Btn_SaveAll_Click", Nothing, EventArgs.Empty)
        Dim m As WinApp.Main = Programmordner.Hauptfenster()
        m.TV_Snakes.SelectedNode = m.TV_Snakes.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Weib.csx")
        m.Verpaarung_Laden()
        ' Two matings were saved, and Main shows the later one.
        Assert.Equal("Mann2.csx", m.Lbl_Verpaarungmit.Text)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Stammbaum_zeigt_die_Generationen_und_druckt_eine_Seite()
        Programmordner.Leeren()
        Tier("Alpha", "1.0", Gattung, Date.Today)
        WinApp.ModulS.G1 = "Alpha.csx"
        WinApp.ModulS.G201 = "Mutter.csx"
        WinApp.ModulS.G30101 = "Oma.csx"
        Dim f As New WinApp.Stammbaum
        f.Show()
        Assert.Equal("Mutter.csx", f.CB_201.Text)
        Assert.True(f.CB_30101.Enabled)
        ' The deepest generation's list also offers existing animals such as Alpha.csx.
        Assert.Contains("Alpha.csx", f.CB_4010101.Items.Cast(Of String))
        Assert.Single(Programmordner.Seiten(f.P_Stammbaum))
        ' The preview's print button prints on the printer (Mono's own does not).
        WinApp.ModulS.Drucker = "PDF"
        Assert.Equal(1, Programmordner.Aus_der_Vorschau_gedruckt(Sub() f.Btn_Print.PerformClick()))
        WinApp.ModulS.Drucker = Nothing
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Steckbrief_wird_beim_Schliessen_gespeichert_und_wieder_geladen()
        Programmordner.Leeren()
        WinApp.ModulS.SB_Snake = "Alpha.csx"
        Dim f As New WinApp.Steckbrief
        f.Show()
        f.RTB_Steckbrief.Text = "Frisst gut"
        Programmordner.Aufrufen(f, "Btn_Close_Click", Nothing, EventArgs.Empty)
        ' The brief is stored as RTF under Steckbriefe, named after the animal.
        Assert.StartsWith("{\rtf", File.ReadAllText(Path.Combine(Programmordner.Ordner, "Steckbriefe", "Alpha.rtf")))
        Dim g As New WinApp.Steckbrief
        g.Show()
        Assert.Equal("Frisst gut", g.RTB_Steckbrief.Text.Trim())
        ' Cancelling the colour dialog leaves the text's colour as it was.
        g.RTB_Steckbrief.SelectAll()
        g.RTB_Steckbrief.SelectionColor = Color.Blue
        ' Every 200 ms the timer closes all open forms except g, which cancels the modal colour
        ' dialog so that Btn_Color_Click returns.
        Dim Abbrecher As New Timer With {.Interval = 200}
        AddHandler Abbrecher.Tick, Sub()
                                       For Each Fenster As Form In Application.OpenForms.OfType(Of Form)().ToList()
                                           If Fenster IsNot g Then Fenster.Close()
                                       Next
                                   End Sub
        Abbrecher.Start()
        Programmordner.Aufrufen(g, "Btn_Color_Click", Nothing, EventArgs.Empty)
        Abbrecher.Stop()
        Assert.Equal(Color.Blue.ToArgb(), g.RTB_Steckbrief.SelectionColor.ToArgb())
        g.Dispose()
    End Sub

End Class
