''' <summary>
''' Tests of the master-data dialogs for feed animals, patterns, terraria, genera, file info and
''' import. Each test starts with an emptied program folder and Main already open, then drives a
''' form through its own handlers by reflection so the form writes its files itself. A second
''' instance of the form, or a reload into Main, then checks what came back from disk. Waehlen and
''' Texte are the shared helpers that select a row and read item texts, and tests that raise message
''' boxes run a closing timer from Programmordner until they stop it.
''' </summary>
Public Class StammdatenTests

    ''' <summary>Empty program folder and Main behind the licence check.</summary>
    Private Shared Function Hauptfenster() As WinApp.Main
        ' Emptying the folder first means each test sees only the defaults present after startup
        ' plus what it writes itself, so the fixed item counts asserted below hold.
        Programmordner.Leeren()
        Return Programmordner.Hauptfenster()
    End Function

    ''' <summary>
    ''' Marks the row both focused and selected, as a user click would, so whichever of the two the
    ''' form's handlers read points to row Zeile; an index beyond the item count throws.
    ''' </summary>
    Private Shared Sub Waehlen(ByVal Liste As ListView, ByVal Zeile As Integer)
        Liste.Items(Zeile).Focused = True
        Liste.Items(Zeile).Selected = True
    End Sub

    Private Shared Function Texte(ByVal Liste As IEnumerable) As String()
        ' Serves ComboBox items (plain strings) as well as ListView items and TreeNodes: strings
        ' pass through unchanged and anything else is read late-bound through its Text property,
        ' which needs Option Strict Off.
        Return Liste.Cast(Of Object).Select(Function(o) If(TypeOf o Is String, o, o.Text)).Cast(Of String).ToArray()
    End Function

    <Fact>
    Public Sub Futtertiere_anlegen_aendern_loeschen_und_Main_folgt()
        Dim f = Hauptfenster()
        Dim a As New WinApp.Feed
        a.Show()
        Programmordner.Aufrufen(a, "Btn_New_Click", Nothing, EventArgs.Empty)
        ' Prices use a comma as the decimal separator, the same format as the "Euro 0,90" fields
        ' in Futter.txt.
        a.TB_Tier.Text = "Küken" : a.TB_Preis.Text = "0,35" : a.TB_Menge.Text = "12" : a.TB_Meldebestand.Text = "5"
        Programmordner.Aufrufen(a, "Btn_TUeber_Click", Nothing, EventArgs.Empty)
        ' After the take-over, row 1 is the entry that ends up as Maus, so the new price lands on
        ' Maus; row 0 is the entry the delete below removes.
        Waehlen(a.LV_Food, 1)
        a.TB_Preis.Text = "1,10"
        Programmordner.Aufrufen(a, "Btn_TAendern_Click", Nothing, EventArgs.Empty)
        Waehlen(a.LV_Food, 0)
        Programmordner.Aufrufen(a, "LöschenToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        a.Close()
        ' A fresh instance rereads the file, so the assertions check what was saved rather than
        ' the first form's in-memory list.
        Dim b As New WinApp.Feed
        b.Show()
        Assert.Equal({"Küken", "Maus"}, Texte(b.LV_Food.Items))
        ' The columns are name, price, quantity and reorder level, in that order.
        Assert.Equal({"Küken", "0,35", "12", "5"}, b.LV_Food.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        Assert.Equal("1,10", b.LV_Food.Items(1).SubItems(1).Text)
        b.Close()
        ' Clearing the combo first makes the assertion show exactly what Futter_laden adds,
        ' instead of appending to what Main loaded at startup.
        f.CB_Arten.Items.Clear()
        f.Futter_laden()
        Assert.Equal({"Küken", "Maus"}, Texte(f.CB_Arten.Items))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Futtertier_ohne_Preis_geht_beim_Speichern_nicht_verloren()
        Dim f = Hauptfenster()
        ' The first line holds only a name without Euro, Menge or Meldebestand fields; the
        ' assertion expects the save to fill them with zeros rather than drop the line, and to
        ' keep the complete second line unchanged.
        File.WriteAllText(Path.Combine(Programmordner.Ordner, "Futter.txt"), "Grille" & vbCrLf & "Maus Euro 0,90 Menge 3 Meldebestand 1" & vbCrLf, Text.Encoding.Default)
        Dim a As New WinApp.Feed
        a.Show()
        Programmordner.Aufrufen(a, "Btn_Save_Click", Nothing, EventArgs.Empty)
        a.Close()
        Assert.Equal({"Grille Euro 0,00 Menge 0 Meldebestand 0", "Maus Euro 0,90 Menge 3 Meldebestand 1"}, File.ReadAllLines(Path.Combine(Programmordner.Ordner, "Futter.txt"), Text.Encoding.Default))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Zeichnungen_anlegen_umbenennen_loeschen_ueber_das_Kontextmenue_der_Liste()
        Dim f = Hauptfenster()
        Dim a As New WinApp.Zeichnung
        a.Show()
        ' The delete below is the click of a context-menu item, so the menu must be attached to
        ' the list.
        Assert.Same(a.CMS_Zeichung, a.LV_Zeich.ContextMenuStrip)
        Programmordner.Aufrufen(a, "Btn_New_Click", Nothing, EventArgs.Empty)
        a.TB_Zeich.Text = "Weiß"
        Programmordner.Aufrufen(a, "Btn_ZUeber_Click", Nothing, EventArgs.Empty)
        Waehlen(a.LV_Zeich, 1)
        a.TB_Zeich.Text = "Anery"
        Programmordner.Aufrufen(a, "Btn_ZAendern_Click", Nothing, EventArgs.Empty)
        Waehlen(a.LV_Zeich, 0)
        Programmordner.Aufrufen(a, "LöschenToolStripMenuItem1_Click", Nothing, EventArgs.Empty)
        a.Close()
        Dim b As New WinApp.Zeichnung
        b.Show()
        ' Starting from the two defaults Amelanistic and Snow that the next test finds untouched,
        ' Weiß is added, row 1 (Snow) is renamed to Anery and row 0 (Amelanistic) is deleted,
        ' which leaves Anery and Weiß.
        Assert.Equal({"Anery", "Weiß"}, Texte(b.LV_Zeich.Items))
        b.Close()
        f.CB_Zeichnung.Items.Clear()
        f.Zeichnung_laden()
        Assert.Equal({"Anery", "Weiß"}, Texte(f.CB_Zeichnung.Items))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Zeichnung_und_Terrarium_mit_zu_kurzem_Namen_werden_nicht_angelegt_und_Loeschen_sperrt_Aendern()
        Dim f = Hauptfenster()
        ' The timer closes the message boxes that the rejected names raise, so the modal calls
        ' return; it is stopped at the end so it cannot close later windows.
        Dim Schliesser As Timer = Programmordner.Meldungen_schliessen()
        Dim a As New WinApp.Zeichnung
        a.Show()
        Programmordner.Aufrufen(a, "Btn_New_Click", Nothing, EventArgs.Empty)
        a.TB_Zeich.Text = ""
        Programmordner.Aufrufen(a, "Btn_ZUeber_Click", Nothing, EventArgs.Empty)
        Programmordner.Aufrufen(a, "Btn_Save_Click", Nothing, EventArgs.Empty)
        Waehlen(a.LV_Zeich, 0)
        Programmordner.Aufrufen(a, "LöschenToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        ' After the delete-menu handler runs, the change button must be disabled.
        Assert.False(a.Btn_ZAendern.Enabled)
        a.Close()
        Dim b As New WinApp.Zeichnung
        b.Show()
        ' The empty name added nothing, so both defaults are still there.
        Assert.Equal({"Amelanistic", "Snow"}, Texte(b.LV_Zeich.Items))
        b.Close()
        Dim t As New WinApp.Terra
        t.Show()
        Programmordner.Aufrufen(t, "Btn_New_Click", Nothing, EventArgs.Empty)
        ' A one-character name is refused like the empty one, so only the two default terraria
        ' remain.
        t.TB_Zeich.Text = "R"
        Programmordner.Aufrufen(t, "Btn_ZUeber_Click", Nothing, EventArgs.Empty)
        t.Close()
        Dim u As New WinApp.Terra
        u.Show()
        Assert.Equal({"Terrarium Nr.1", "Terrarium Nr.2"}, Texte(u.LV_Zeich.Items))
        u.Close()
        Schliesser.Stop()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Gattungen_anlegen_umbenennen_loeschen_und_der_Baum_folgt()
        Dim f = Hauptfenster()
        Dim a As New WinApp.Gattung
        a.Show()
        Programmordner.Aufrufen(a, "Btn_New_Click", Nothing, EventArgs.Empty)
        a.TB_Zeich.Text = "Morelia spilota"
        Programmordner.Aufrufen(a, "Btn_ZUeber_Click", Nothing, EventArgs.Empty)
        ' Row 0 after the take-over is not the new genus, since Morelia spilota survives the
        ' delete.
        Waehlen(a.LV_Zeich, 0)
        Programmordner.Aufrufen(a, "LöschenToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        a.Close()
        Dim b As New WinApp.Gattung
        b.Show()
        Assert.Equal({"Morelia spilota", "Pantherophis obsoletus"}, Texte(b.LV_Zeich.Items))
        b.Close()
        ' Main's top-level tree nodes are built from the genus list, so after a refill they must
        ' equal the two names the dialog kept.
        f.TV_Snakes.Nodes.Clear()
        f.Treeview_Fuellen()
        Assert.Equal({"Morelia spilota", "Pantherophis obsoletus"}, Texte(f.TV_Snakes.Nodes))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Terrarium_Massnahmen_Inventar_Bild_bleiben_beim_eigenen_Eintrag_und_die_Galerie_zeigt_ihre_Bilder()
        Dim f = Hauptfenster()
        Dim Bild As String = Path.Combine(Programmordner.Ordner, "Terra A.png")
        ' A tiny bitmap gives the terrarium a real image file to load.
        Using p As New Bitmap(4, 4) : p.Save(Bild) : End Using
        Dim a As New WinApp.Terra
        a.Show()
        Waehlen(a.LV_Zeich, 0)
        ' The test expects False for a date without leading zeros against this mask, so all dates
        ' typed below use two-digit day and month.
        Assert.False(a.CheckInputMask("1.2.2024", "##.##.####"))
        a.TB_MassnahmeDat.Text = "01.02.2024" : a.TB_MassnahmeBem.Text = "Heizmatte neu"
        Programmordner.Aufrufen(a, "Btn_MassnahmeNeu_Click", Nothing, EventArgs.Empty)
        ' Two inventory prices, 24,90 + 39,50 = 64,40, the sum the reopened form shows in
        ' TB_Summe.
        For Each Preis In {"24,90", "39,50"}
            a.TB_InventarDat.Text = "10.01.2024" : a.TB_InventarBem.Text = "Teil" : a.TB_InventarPreis.Text = Preis
            Programmordner.Aufrufen(a, "Btn_InventarNeu_Click", Nothing, EventArgs.Empty)
        Next
        ' Sets the picture path directly, without the file dialog, before saving row 0.
        a.BildS = Bild
        Programmordner.Aufrufen(a, "Btn_Save_Click", Nothing, EventArgs.Empty)
        Waehlen(a.LV_Zeich, 1)
        ' Moving to row 1 must clear the picture box, since the image belongs only to the first
        ' terrarium.
        Assert.Null(a.PB_Terra.Image)
        a.TB_MassnahmeDat.Text = "03.02.2024" : a.TB_MassnahmeBem.Text = "Reinigung"
        Programmordner.Aufrufen(a, "Btn_MassnahmeNeu_Click", Nothing, EventArgs.Empty)
        Programmordner.Aufrufen(a, "Btn_Save_Click", Nothing, EventArgs.Empty)
        Programmordner.Aufrufen(a, "Btn_New_Click", Nothing, EventArgs.Empty)
        a.TB_Zeich.Text = "Rack"
        Programmordner.Aufrufen(a, "Btn_ZUeber_Click", Nothing, EventArgs.Empty)
        a.Close()
        Dim b As New WinApp.Terra
        b.Show()
        ' In the reopened list, row 1 carries the first terrarium's data: one measure, the 64,40
        ' inventory sum and the saved picture; Trim allows padding in the sum box.
        Waehlen(b.LV_Zeich, 1)
        Assert.Equal(1, b.LV_Massnahme.Items.Count)
        Assert.Equal("64,40", Trim(b.TB_Summe.Text))
        Assert.NotNull(b.PB_Terra.Image)
        b.Close()
        ' The second terrarium's file has its name, an empty picture line, its single measure
        ' under index 000_0 and three empty free fields; the first terrarium's heating-mat measure
        ' must not appear here.
        Assert.Equal({"TERRA Terrarium Nr.2", "BILD ", "MD000_0 03.02.2024", "MB000_0 Reinigung", "FREI1 ", "FREI2 ", "FREI3 "}, File.ReadAllLines(Path.Combine(Programmordner.Ordner, "Terra", "Terrarium Nr.2")))
        ' The new Rack record also starts with an empty picture line at index 1.
        Assert.Equal("BILD ", File.ReadAllLines(Path.Combine(Programmordner.Ordner, "Terra", "Rack"))(1))
        Dim Schliesser As Timer = Programmordner.Meldungen_schliessen()
        Dim c As New WinApp.Terra
        c.Show()
        c.TB_Zeich.Text = "Regal 1/2"
        Programmordner.Aufrufen(c, "Btn_ZUeber_Click", Nothing, EventArgs.Empty)
        ' With a slash in the name the take-over shows a message, which Schliesser closes, and the
        ' test expects SaveSchalter to be 1 afterwards.
        Assert.Equal(1, c.SaveSchalter)
        c.Close()
        Schliesser.Stop()
        ' The gallery file sits next to the terrarium record with the .tgx suffix: a DATUM header,
        ' then the lines B, S, T and P for slot 0001; the assertions check that slot 1's picture
        ' loads and that its S text reaches TB1_Snake01.
        File.WriteAllText(Path.Combine(Programmordner.Ordner, "Terra", "Terrarium Nr.1.tgx"), "DATUM 01.01.2024" & vbCrLf & "B0001 " & Bild & vbCrLf & "S0001 Vorne" & vbCrLf & "T0001 Juni" & vbCrLf & "P0001 " & Bild & vbCrLf, Text.Encoding.Default)
        ' TerraGal takes the terrarium to show from the module-level SnakeG; it is reset
        ' afterwards because ModulS values persist across tests.
        WinApp.ModulS.SnakeG = "Terrarium Nr.1"
        Dim g As New WinApp.TerraGal
        g.Show()
        Assert.NotNull(g.PB_Snake01.Image)
        Assert.Equal("Vorne", g.TB1_Snake01.Text)
        g.Close()
        WinApp.ModulS.SnakeG = ""
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Info_zeigt_Groesse_der_Stammdaten_und_der_Config_ini()
        Dim f = Hauptfenster()
        ' The program's first start creates the file under this name (Main.Laden.vb, backup reminder).
        WinApp.ModulS.INISetValue(".\config.ini", "Info", "Backup", "1")
        Dim a As New WinApp.Info_Datei
        a.Show()
        Programmordner.Aufrufen(a, "Btn_Futtertiere_Click", Nothing, EventArgs.Empty)
        ' The label shows the byte length followed by " Bytes".
        Assert.Equal(New FileInfo(Path.Combine(Programmordner.Ordner, "Futter.txt")).Length & " Bytes", a.Lbl_Filesize.Text)
        Programmordner.Aufrufen(a, "Btn_Konfig_Click", Nothing, EventArgs.Empty)
        Assert.Equal("config.ini", a.Lbl_Dateiname.Text)
        Assert.Equal(New FileInfo(Path.Combine(Programmordner.Ordner, "config.ini")).Length & " Bytes", a.Lbl_Filesize.Text)
        a.Close()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Import_speichert_das_Tier_als_csx_und_es_steht_im_Baum()
        Dim f = Hauptfenster()
        Dim a As New WinApp.Import
        a.Show()
        a.TB_Name.Text = "Kornnatter 1" : a.CB_Gattung.Text = "Pantherophis guttatus" : a.TB_Zeichnung.Text = "Snow"
        a.TB_GeschlechtN.Text = "0.1" : a.TB_Geboren.Text = "01.06.2023"
        a.LV_Zeiten.Items.Add("Babymaus").SubItems.AddRange({"05.01.2024", "1"})
        ' Intervallgrund is set only around the save and cleared again, since ModulS state is
        ' shared by all tests.
        WinApp.ModulS.Intervallgrund = "Import"
        Programmordner.Aufrufen(a, "Btn_Save_Click", Nothing, EventArgs.Empty)
        WinApp.ModulS.Intervallgrund = ""
        a.Close()
        Dim Zeilen = File.ReadAllLines(Path.Combine(Programmordner.Ordner, "Kornnatter 1.csx"))
        ' Z0101 holds the birth date, LFUT the feeding date from the list, and NFUT that date plus
        ' 7 days (day 5 becomes day 12); the first feeding row is stored under index 000_0.
        Assert.Contains("Z0101 01.06.2023", Zeilen)
        Assert.Contains("LFUT 05.01.2024", Zeilen)
        Assert.Contains("NFUT 12.01.2024", Zeilen)
        Assert.Contains("FZA000_0 05.01.2024", Zeilen)
        f.TV_Snakes.Nodes.Clear()
        f.Treeview_Fuellen()
        ' The imported animal is the only leaf under the first top-level node, shown by its file
        ' name.
        Assert.Equal({"Kornnatter 1.csx"}, Texte(f.TV_Snakes.Nodes(0).Nodes))
        f.Dispose()
    End Sub

End Class
