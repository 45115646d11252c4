Imports System.Drawing
Imports System.Text
Imports WinApp

''' <summary>
''' The animal records of the main window: each job through Main's own handlers, with autosave on
''' (Speichern shows its message only without autosave) and the record read back by a new Main.
''' </summary>
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' Every file the tests write or read lives in Ordner, the test output folder;
    ''' Programmordner.Leeren also makes it the working directory.
    ''' </summary>
    Private ReadOnly Ordner As String = Programmordner.Ordner

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this runs before every test. It empties the
    ''' data folder and resets the module-level state that an earlier test may have changed: Demo
    ''' goes to 0, Intervallgrund is cleared, autosave is switched on and feed stock tracking off.
    ''' </summary>
    Public Sub New()
        Programmordner.Leeren()
        Demo = 0
        Intervallgrund = ""
        O_Autosave = True
        O_Futterbestaende = False
    End Sub

    ''' <summary>
    ''' Runs after each test and switches autosave and stock tracking off again, so these shared
    ''' module flags do not carry over into other test classes that never reset them.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        O_Autosave = False
        O_Futterbestaende = False
    End Sub

    ''' <summary>A record as Speichern writes it: 21 fixed lines, then the list entries.</summary>
    Private Sub Tier(ByVal Name As String, ByVal Geschlecht As String, ByVal Bild As String, ParamArray Eintraege() As String)
        ' Gender and picture always go in as the Z0102 and BILD lines, and Programmordner.Tier
        ' swaps them for its default lines with the same keys. For example, Tier("Luna.csx",
        ' "0.1", "") writes a female record with an empty BILD line and no list entries.
        Programmordner.Tier(Name, {"Z0102 " & Geschlecht, "BILD " & Bild}.Concat(Eintraege).ToArray())
    End Sub

    ''' <summary>Main as after the start, with the animal selected in the tree.</summary>
    Private Function Oeffnen(ByVal Name As String) As Main
        ' Hauptfenster has already run the loaders and filled the tree, so the form only needs to
        ' be shown and the animal selected.
        Dim f As Main = Programmordner.Hauptfenster()
        ' Shown without its Load handler: Hauptfenster has already done what Main_Load does behind
        ' the licence check.
        RemoveHandler f.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), f, "Main_Load"), EventHandler)
        f.Show()
        ' The tree has two levels: genus nodes, each holding animal nodes. Setting SelectedNode
        ' stands in for the user's click, and the assertions on the form's fields depend on it.
        ' With Name "" no node matches and nothing is selected.
        For Each Gattung As TreeNode In f.TV_Snakes.Nodes
            For Each Knoten As TreeNode In Gattung.Nodes
                If Knoten.Text = Name Then f.TV_Snakes.SelectedNode = Knoten
            Next
        Next
        ' Processes the window messages queued by Show and the selection before the test reads any
        ' control.
        Application.DoEvents()
        Return f
    End Function

    Private Sub Klick(ByVal f As Main, ByVal Handler As String)
        ' The form itself is passed as sender, followed by empty event arguments.
        Programmordner.Aufrufen(f, Handler, f, EventArgs.Empty)
    End Sub

    Private Sub Waehlen(ByVal Liste As ListView, ByVal Zeile As Integer)
        ' Both flags are set, so the row counts as chosen whether a handler reads the focused item
        ' or the selected items. DoEvents then lets the selection events run.
        Liste.Items(Zeile).Focused = True
        Liste.Items(Zeile).Selected = True
        Application.DoEvents()
    End Sub

    Private Function Datei(ByVal Name As String) As String
        ' Reads with Encoding.Default, the same encoding Programmordner writes with, so text such
        ' as "trüb" compares equal.
        Return File.ReadAllText(Path.Combine(Ordner, Name), Encoding.Default)
    End Function

    <Fact>
    Public Sub Baum_zeigt_Tiere_unter_ihrer_Gattung_farbig_und_die_Auswahl_den_ganzen_Datensatz()
        ' The Design colour Farbe01=Rot is what the Color.Red assertion on the tree node checks.
        File.WriteAllText(Path.Combine(Ordner, "Config.ini"), "[Design]" & vbCrLf & "Farbe01=Rot" & vbCrLf)
        Using b As New Bitmap(8, 8)
            b.Save(Path.Combine(Ordner, "Kaa.png"), Imaging.ImageFormat.Png)
        End Using
        ' Gives exactly one feeding, shedding, weight and clutch entry, all with index _0, hence
        ' the count of 1 in each list. The clutch's hatch lines GZ200/GZA200 stay empty.
        Tier("Kaa.csx", "0.1", Path.Combine(Ordner, "Kaa.png"), "FZ000_0 Maus", "FZA000_0 01.02.2020", "FZT000_0 2", "FZG000_0 20",
             "HZ000_0 03.02.2020", "HZB000_0 gut", "KZ000_0 120", "KZD000_0 04.02.2020", "GZ000_0 05.02.2020", "GZA000_0 12", "GZ200_0 ", "GZA200_0 ")
        ' The pairing file holds date;partner, and the label shows the partner's file name.
        File.WriteAllText(Path.Combine(Ordner, "Kaa.vp"), "06.02.2020;Bruno.csx" & vbCrLf)
        Dim f As Main = Oeffnen("Kaa.csx")
        Assert.Equal("Pantherophis guttatus", f.TV_Snakes.SelectedNode.Parent.Text)
        Assert.Equal(Color.Red, f.TV_Snakes.SelectedNode.ForeColor)
        ' 01.05.2019, Snow and Pantherophis guttatus come from Programmordner.Tier's default lines
        ' Z0101, Z0103 and GATT1.
        Assert.Equal("01.05.2019", f.TB_dob.Text)
        Assert.Equal("Snow", f.CB_Zeichnung.Text)
        Assert.Equal({1, 1, 1, 1}, {f.LV_Zeiten.Items.Count, f.LV_Haut.Items.Count, f.LV_Gewicht.Items.Count, f.LV_Gelege.Items.Count})
        ' 2 is the FZT count of the only feeding.
        Assert.Equal("2", f.TB_FA_Z.Text)
        Assert.NotNull(f.PB_Snake.Image)
        Assert.Equal("Bruno.csx", f.Lbl_Verpaarungmit.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Datei_Speichern_liest_nach_dem_Neustart_zurueck()
        Tier("Kaa.csx", "1.0", "")
        Dim f As Main = Oeffnen("Kaa.csx")
        f.TB_dob.Text = "02.02.2022"
        Klick(f, "DatenSpeichernToolStripMenuItem_Click")
        f.Dispose()
        ' A new Main reads the record from disk, so the date can only come back if the save wrote
        ' it.
        f = Oeffnen("Kaa.csx")
        Assert.Equal("02.02.2022", f.TB_dob.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Felder_speichern_automatisch_und_zaehlen_in_anzahl_txt()
        Tier("Kaa.csx", "1.0", "")
        Dim f As Main = Oeffnen("Kaa.csx")
        f.CB_Zeichnung.Text = "Amelanistic"
        ' Setting Text does not raise SelectionChangeCommitted, so the handler is called directly.
        ' With autosave on, this call writes the record.
        Klick(f, "CB_Zeichnung_SelectionChangeCommitted")
        f.Dispose()
        f = Oeffnen("Kaa.csx")
        Assert.Equal("Amelanistic", f.CB_Zeichnung.Text)
        ' The gender was never touched; it must survive the automatic save unchanged.
        Assert.Equal("1.0", f.CB_Gender.Text)
        Assert.Contains("Kaa.csx 0 ?Pantherophis guttatus", File.ReadAllLines(Path.Combine(Ordner, "anzahl.txt")))
        ' The capitalised name can only be told apart from anzahl.txt on a case-sensitive file
        ' system.
        Assert.False(File.Exists(Path.Combine(Ordner, "Anzahl.txt")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Verwerfen_laedt_den_gespeicherten_Stand_wieder()
        ' With autosave off the change stays pending, which is why the cancel button must be
        ' visible. Cancelling restores Snow, both on screen and in the file.
        O_Autosave = False
        Tier("Kaa.csx", "1.0", "")
        Dim f As Main = Oeffnen("Kaa.csx")
        f.CB_Zeichnung.Text = "Amelanistic"
        Klick(f, "CB_Zeichnung_SelectionChangeCommitted")
        Assert.True(f.Btn_CancelALL.Visible)
        Klick(f, "Btn_CancelALL_Click")
        Assert.Equal("Snow", f.CB_Zeichnung.Text)
        Assert.Contains("Z0103 Snow", Datei("Kaa.csx"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Fuetterungen_hinzufuegen_aendern_loeschen_und_Bestand_mindern()
        ' With stock tracking on, adding 3 mice lowers Menge in Futter.txt from 10 to 7.
        O_Futterbestaende = True
        File.WriteAllText(Path.Combine(Ordner, "Futter.txt"), "Maus Euro 0,90 Menge 10 Meldebestand 2" & vbCrLf, Encoding.Default)
        Tier("Kaa.csx", "1.0", "")
        Dim f As Main = Oeffnen("Kaa.csx")
        f.CB_Arten.Text = "Maus"
        f.TB_TagF.Text = "01.03.2020"
        f.TB_Anzahl.Text = "3"
        Klick(f, "Btn_ZUeber_Click")
        Assert.Contains("Maus Euro 0,90 Menge 7 Meldebestand 2", Datei("Futter.txt"))
        Assert.False(File.Exists(Path.Combine(Ordner, "Futtern.txt")))
        Assert.Equal("3", f.TB_FA_Z.Text)
        Waehlen(f.LV_Zeiten, 0)
        f.TB_Anzahl.Text = "4"
        Klick(f, "Btn_ZAendern_Click")
        Assert.Contains("FZT000_0 4", Datei("Kaa.csx"))
        Waehlen(f.LV_Zeiten, 0)
        Klick(f, "LöschenToolStripMenuItem_Click")
        Assert.DoesNotContain("FZ000_0", Datei("Kaa.csx"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Bestand_mindern_behaelt_eine_Zeile_ohne_Euro_in_der_Futterliste()
        O_Futterbestaende = True
        ' The first line has no "Euro" and must stay as it is. TB_Anzahl is left unset, and the
        ' stock drops by one, from 10 to 9. Comparing the whole file also checks line order and
        ' the final CRLF.
        File.WriteAllText(Path.Combine(Ordner, "Futter.txt"), "Futterliste" & vbCrLf & "Maus Euro 0,90 Menge 10 Meldebestand 2" & vbCrLf, Encoding.Default)
        Tier("Kaa.csx", "1.0", "")
        Dim f As Main = Oeffnen("Kaa.csx")
        f.CB_Arten.Text = "Maus"
        f.TB_TagF.Text = "01.03.2020"
        Klick(f, "Btn_ZUeber_Click")
        Assert.Equal("Futterliste" & vbCrLf & "Maus Euro 0,90 Menge 9 Meldebestand 2" & vbCrLf, Datei("Futter.txt"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Haeutungen_mit_Bemerkungsvorschlag()
        Tier("Kaa.csx", "1.0", "")
        Dim f As Main = Oeffnen("Kaa.csx")
        f.TB_HautDat.Text = "01.03.2020"
        f.TB_HautBem.Text = "trüb"
        Klick(f, "Btn_HUeber_Click")
        Assert.Contains("HZB000_0 trüb", Datei("Kaa.csx"))
        ' A new shedding remark is also added to the suggestions in Bemerk.txt.
        Assert.Contains("trüb", File.ReadAllLines(Path.Combine(Ordner, "Bemerk.txt")))
        Waehlen(f.LV_Haut, 0)
        f.TB_HautBem.Text = "gut"
        Klick(f, "Btn_HAendern_Click")
        Assert.Contains("HZB000_0 gut", Datei("Kaa.csx"))
        f.TB_HautBem.Text = "ganz"
        ' Enter adds the typed text to the autocomplete list; Delete then removes it from
        ' Bemerk.txt again.
        Programmordner.Aufrufen(f, "TB_HautBem_KeyDown", f.TB_HautBem, New KeyEventArgs(Keys.Enter))
        Assert.Contains("ganz", f.TB_HautBem.AutoCompleteCustomSource.Cast(Of String))
        Programmordner.Aufrufen(f, "TB_HautBem_KeyDown", f.TB_HautBem, New KeyEventArgs(Keys.Delete))
        Assert.DoesNotContain("ganz", File.ReadAllLines(Path.Combine(Ordner, "Bemerk.txt")))
        Waehlen(f.LV_Haut, 0)
        Klick(f, "LöschenToolStripMenuItem1_Click")
        Assert.DoesNotContain("HZ000_0", Datei("Kaa.csx"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Gewichte_hinzufuegen_aendern_loeschen()
        Tier("Kaa.csx", "1.0", "")
        Dim f As Main = Oeffnen("Kaa.csx")
        f.TB_K_G.Text = "120"
        f.TB_K_D.Text = "01.03.2020"
        Klick(f, "Btn_Kueber_Click")
        Assert.Contains("KZ000_0 120", Datei("Kaa.csx"))
        Waehlen(f.LV_Gewicht, 0)
        f.TB_K_G.Text = "130"
        Klick(f, "Btn_Kaendern_Click")
        Assert.Contains("KZ000_0 130", Datei("Kaa.csx"))
        Waehlen(f.LV_Gewicht, 0)
        Klick(f, "LöschenToolStripMenuItem3_Click")
        Assert.DoesNotContain("KZ000_0", Datei("Kaa.csx"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Gelege_eines_Weibchens_hinzufuegen_aendern_loeschen()
        ' Gender 0.1 makes the clutch list visible.
        Tier("Luna.csx", "0.1", "")
        Dim f As Main = Oeffnen("Luna.csx")
        Assert.True(f.LV_Gelege.Visible)
        f.TB_Gelegt.Text = "01.03.2020"
        f.TB_GelegtZ.Text = "12"
        Klick(f, "Btn_GUeber_Click")
        Assert.Contains("GZA000_0 12", Datei("Luna.csx"))
        Waehlen(f.LV_Gelege, 0)
        f.TB_Geschlupft.Text = "01.05.2020"
        f.TB_GeschlupftZ.Text = "10"
        ' Changing a clutch with a hatch date and count fills the GZA200_0 line with 10.
        Klick(f, "Btn_Gaendern_Click")
        Assert.Contains("GZA200_0 10", Datei("Luna.csx"))
        Waehlen(f.LV_Gelege, 0)
        Klick(f, "LöschenToolStripMenuItem4_Click")
        Assert.DoesNotContain("GZ000_0", Datei("Luna.csx"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Gelege_Dialog_traegt_einen_Schlupf_ein()
        ' The Gelege dialog takes its input from module fields. The prefilled hatch count of 8 is
        ' the 12 eggs minus SchlupfG 4. After OK, GelegeI reads 0 and SchlupfD/SchlupfA hold the
        ' entered values.
        GelegeD = "01.03.2020" : GelegeA = "12" : SchlupfD = "" : SchlupfA = "" : SchlupfG = 4 : GelegeI = 1
        Dim g As New Gelege
        g.Show()
        Assert.Equal("8", g.TB_SchlupfA.Text)
        g.TB_SchlupfD.Text = "01.05.2020"
        g.TB_SchlupfA.Text = "5"
        Programmordner.Aufrufen(g, "Btn_GelegeOK_Click", g, EventArgs.Empty)
        Assert.Equal({"0", "01.05.2020", "5"}, {CStr(GelegeI), SchlupfD, SchlupfA})
    End Sub

    <Fact>
    Public Sub Bild_entfernen_bleibt_nach_dem_Speichern_und_Bild_zeigt_es_gross()
        Using b As New Bitmap(8, 8)
            b.Save(Path.Combine(Ordner, "Kaa.png"), Imaging.ImageFormat.Png)
        End Using
        Tier("Kaa.csx", "1.0", Path.Combine(Ordner, "Kaa.png"))
        Dim f As Main = Oeffnen("Kaa.csx")
        ' The Bild form shows whatever Bildname names, here the picture Main has loaded.
        Bildname = Bildpfad
        Dim b2 As New Bild
        b2.Show()
        Assert.NotNull(b2.PB_Detail.Image)
        b2.Close()
        Klick(f, "Btn_PB_Clear_Click")
        f.Dispose()
        f = Oeffnen("Kaa.csx")
        Assert.Null(f.PB_Snake.Image)
        ' The BILD line must be saved empty, so the reopened form shows no image.
        Assert.Contains("BILD " & vbCrLf, Datei("Kaa.csx"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Bild_waehlen_speichert_es_und_X_entfernt_es_gleich_danach()
        Using b As New Bitmap(8, 8)
            b.Save(Path.Combine(Ordner, "Kaa.png"), Imaging.ImageFormat.Png)
        End Using
        Tier("Kaa.csx", "1.0", "")
        Dim f As Main = Oeffnen("Kaa.csx")
        ' Der Dateidialog wird wie von Hand beantwortet: Dateiname eintragen, Öffnen.
        Dim Waehler As Timer = Programmordner.Meldungen_schliessen(Path.Combine(Ordner, "Kaa.png"))
        Klick(f, "Btn_Picture_Click")
        Waehler.Stop()
        Assert.Contains("BILD " & Path.Combine(Ordner, "Kaa.png") & vbCrLf, Datei("Kaa.csx"))
        Klick(f, "Btn_PB_Clear_Click")
        Assert.Null(f.PB_Snake.Image)
        Assert.Contains("BILD " & vbCrLf, Datei("Kaa.csx"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Verkauft_laesst_die_Liste_wie_sie_ist_wenn_die_Datei_nicht_verschoben_werden_kann()
        ' VKAM carries a sale date, and anzahl.txt lists the animal with count 3.
        Tier("Kaa.csx", "1.0", "", "VKAM 01.03.2020")
        File.WriteAllText(Path.Combine(Ordner, "anzahl.txt"), "Kaa.csx 3 ?Pantherophis guttatus" & vbCrLf)
        Dim f As Main = Oeffnen("Kaa.csx")
        ' The record is read relative to the working directory, where it is not.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Dim Meldungen As New List(Of String)
        ' Records each message box's title, then presses Yes if there is such a button and
        ' otherwise closes the box.
        Dim Antworter As New Timer With {.Interval = 200}
        AddHandler Antworter.Tick, Sub()
                                       For Each Fenster As Form In Application.OpenForms.OfType(Of Form)().ToList()
                                           If Fenster.GetType().Name <> "MessageBoxForm" Then Continue For
                                           Meldungen.Add(Fenster.Text)
                                           Dim Ja As Button = Programmordner.Alle(Fenster).OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Yes")
                                           If Ja IsNot Nothing Then Ja.PerformClick() Else Fenster.Close()
                                       Next
                                   End Sub
        Antworter.Start()
        Klick(f, "VerkauftToolStripMenuItem_Click")
        Directory.SetCurrentDirectory(Ordner)
        Assert.DoesNotContain("Vorgang erfolgreich", Meldungen)
        ' The failed move must leave anzahl.txt exactly as before.
        Assert.Equal("Kaa.csx 3 ?Pantherophis guttatus" & vbCrLf, Datei("anzahl.txt"))
        ' From the program folder the same sale goes through.
        Klick(f, "VerkauftToolStripMenuItem_Click")
        Antworter.Stop()
        Assert.Contains("Vorgang erfolgreich", Meldungen)
        ' The second attempt moves the record into Verkauf and removes its line, leaving
        ' anzahl.txt empty.
        Assert.True(File.Exists(Path.Combine(Ordner, "Verkauf", "Kaa.csx")))
        Assert.Equal("", Datei("anzahl.txt"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Neues_Tier_aus_einem_anderen_Ordner_heisst_im_Baum_wie_seine_Datei()
        Dim Anderswo As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "Anderswo")).FullName
        ' Clears any file left by an earlier run so the save dialog creates it anew.
        File.Delete(Path.Combine(Anderswo, "Abu.csx"))
        ' An empty name selects no animal.
        Dim f As Main = Oeffnen("")
        Dim Waehler As Timer = Programmordner.Meldungen_schliessen(Path.Combine(Anderswo, "Abu.csx"))
        Klick(f, "NeueKornnatterToolStripMenuItem_Click")
        Waehler.Stop()
        ' The node shows the bare file name, not the full path from the dialog.
        Assert.Equal("Abu.csx", f.TV_Snakes.SelectedNode.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Futterkosten_Ein_Uebernehmen_und_Berechnen()
        File.WriteAllText(Path.Combine(Ordner, "Futter.txt"), "Maus Euro 0,90 Menge 10 Meldebestand 2" & vbCrLf, Encoding.Default)
        ' Two feedings of 2 and 1 mice at 0,90 each sum to 3 × 0,90 = 2,7.
        Tier("Kaa.csx", "1.0", "", "FZ000_0 Maus", "FZA000_0 01.02.2020", "FZT000_0 2", "FZG000_0 ", "FZ000_1 Maus", "FZA000_1 08.02.2020", "FZT000_1 1", "FZG000_1 ")
        Dim f As Main = Oeffnen("Kaa.csx")
        Klick(f, "Btn_Detail_Click")
        Assert.True(f.Pnl_Kosten.Visible)
        Assert.Equal("2,7 " & O_Waehrung, f.TB_SummeD.Text)
        Waehlen(f.LV_DetailFT, 0)
        f.TB_PreisD.Text = "1,50"
        ' A change to the animal that is not saved yet stays marked.
        f.SaveSchalter = 1
        Klick(f, "Btn_DUeber_Click")
        Assert.Equal(1, f.SaveSchalter)
        Klick(f, "Btn_CalculateD_Click")
        ' After the new price, 3 × 1,50 = 4,5.
        Assert.Equal("4,5 " & O_Waehrung, f.TB_SummeD.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Pluszeichen_bleiben_beim_Laden_und_Speichern_erhalten()
        Tier("Kaa.csx", "1.0", "", "HZ000_0 03.02.2020", "HZB000_0 Maus+Ratte")
        Dim f As Main = Oeffnen("Kaa.csx")
        ' The "+" must survive both reading and writing.
        Assert.Equal("Maus+Ratte", f.LV_Haut.Items(0).SubItems(1).Text)
        Klick(f, "DatenSpeichernToolStripMenuItem_Click")
        Assert.Contains("HZB000_0 Maus+Ratte", Datei("Kaa.csx"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Fuetterung_aendern_nach_dem_Sortieren_trifft_die_gewaehlte_Zeile()
        Tier("Kaa.csx", "1.0", "", "FZ000_0 Maus", "FZA000_0 01.02.2020", "FZT000_0 1", "FZG000_0 ", "FZ000_1 Babymaus", "FZA000_1 01.03.2020", "FZT000_1 2", "FZG000_1 ")
        Dim f As Main = Oeffnen("Kaa.csx")
        Dim Babymaus As ListViewItem = f.LV_Zeiten.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Babymaus")
        ' Loops column clicks until the sort has moved the chosen row. The change must then hit
        ' Babymaus and not whatever row now sits at its old index. Sorting the texts keeps the
        ' assertion independent of the final row order.
        Dim Gewaehlt As Integer = Babymaus.Index
        Waehlen(f.LV_Zeiten, Gewaehlt)
        While Babymaus.Index = Gewaehlt
            Programmordner.Aufrufen(f, "LV_Zeiten_ColumnClick", f.LV_Zeiten, New ColumnClickEventArgs(1))
        End While
        f.TB_Anzahl.Text = "5"
        Klick(f, "Btn_ZAendern_Click")
        Assert.Equal({"Babymaus 5", "Maus 1"}, f.LV_Zeiten.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(2).Text).OrderBy(Function(t) t))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Spaltenklick_sortiert_nach_Datum_auf_und_ab()
        ' Sorted by date ascending, the order is 01.12.2019 (90), 15.01.2020 (100), 02.02.2020
        ' (120). Sorting the text instead would give 90, 120, 100, so the column must compare
        ' dates. A second click reverses the order.
        Tier("Kaa.csx", "1.0", "", "KZ000_0 90", "KZD000_0 01.12.2019", "KZ000_1 120", "KZD000_1 02.02.2020", "KZ000_2 100", "KZD000_2 15.01.2020")
        Dim f As Main = Oeffnen("Kaa.csx")
        Programmordner.Aufrufen(f, "LV_Gewicht_ColumnClick", f.LV_Gewicht, New ColumnClickEventArgs(1))
        Assert.Equal({"90", "100", "120"}, f.LV_Gewicht.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Programmordner.Aufrufen(f, "LV_Gewicht_ColumnClick", f.LV_Gewicht, New ColumnClickEventArgs(1))
        Assert.Equal({"120", "100", "90"}, f.LV_Gewicht.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Umbenennen_Dialog_gibt_den_neuen_Namen_mit_Endung()
        ' The dialog takes the old name from DateinameX and adds its extension to the new name
        ' "Abu". NeuerName 1 marks that a name was given.
        DateinameX = "Kaa.csx" : KlonenX = 0 : NeuerName = 0
        Dim u As New umbenennen
        u.Show()
        u.TB_Neu.Text = "Abu"
        Programmordner.Aufrufen(u, "Btn_OK_Click", u, EventArgs.Empty)
        Assert.Equal({"Abu.csx", "1"}, {DateinameY, CStr(NeuerName)})
    End Sub

End Class
