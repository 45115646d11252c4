''' <summary>
''' Checks that KNVStart.Starter reads the .csx files that Main writes. Each test saves animals
''' through Main's own Speichern with O_Autosave on, disposes Main, then opens the Starter and
''' checks its list, its colours, its sorting and the reminder fields Schalter, Schlange and
''' SchlangeD. O_Autosave is a shared module flag, so every test switches it off again.
''' </summary>
Public Class StarterTests

    ''' <summary>Saves one animal through Main's own Speichern, with one feeding in its list.</summary>
    Private Shared Sub Tier_speichern(ByVal f As WinApp.Main, ByVal Name As String, ByVal Gefuettert As Date, ByVal Intervall As Integer, ByVal Grund As String)
        ' Adding the leaf under the first top-level node and selecting it gives Speichern the file
        ' name it writes to.
        f.TV_Snakes.SelectedNode = f.TV_Snakes.Nodes(0).Nodes.Add(Name & ".csx")
        f.LV_Zeiten.Items.Clear()
        f.LV_Zeiten.Items.Add(New ListViewItem(New String() {"Babymaus", Gefuettert.ToString("dd.MM.yyyy"), "1", ""}))
        ' The Integer is converted implicitly to the combo's text.
        f.CB_IntFutter.Text = Intervall
        f.TB_Grund.Text = Grund
        f.Speichern()
    End Sub

    <Fact>
    Public Sub Starter_listet_Tage_und_Farben_aus_den_csx_Dateien_von_WinApp()
        Programmordner.Leeren()
        WinApp.ModulS.O_Autosave = True
        Dim f As WinApp.Main = Programmordner.Hauptfenster()
        ' Days left equal last feeding plus interval minus today: Cleo 0+7 = 7, Bea −7+7 = 0, Amy
        ' −10+7 = −3.
        Tier_speichern(f, "Cleo", Date.Today, 7, "")
        Tier_speichern(f, "Amy", Date.Today.AddDays(-10), 7, "")
        Tier_speichern(f, "Bea", Date.Today.AddDays(-7), 7, "")
        f.Dispose()
        WinApp.ModulS.O_Autosave = False

        Dim s As New KNVStart.Starter
        s.Show()
        Dim Zeilen = s.LV_Interval.Items.Cast(Of ListViewItem)()
        Assert.Equal({"Amy", "Bea", "Cleo"}, Zeilen.Select(Function(z) z.Text))
        Assert.Equal({"-3", "0", "7"}, Zeilen.Select(Function(z) z.SubItems(4).Text))
        ' Negative days are red, zero days yellow and positive days green; the rows are sorted by
        ' days in ascending order.
        Assert.Equal({Color.IndianRed, Color.Yellow, Color.LightGreen}, Zeilen.Select(Function(z) z.BackColor))
        ' Column 3 is the next feeding date: today −10 + 7 = today −3.
        Assert.Equal(Date.Today.AddDays(-3).ToString("dd.MM.yyyy"), s.LV_Interval.Items(0).SubItems(3).Text)
        ' Amy was saved with an empty reason, and the Starter shows it as "Normal".
        Assert.Equal("Normal", s.LV_Interval.Items(0).SubItems(5).Text)
        ' The overdue animal remarked "Normal" is the one the balloon and its repeats name.
        Assert.Equal(1, s.Schalter)
        Assert.Equal("Amy", s.Schlange)
        Assert.Equal(-3, s.SchlangeD)

        ' A second click on the day column reverses the order; a selected row fills the boxes.
        Programmordner.Aufrufen(s, "LV_Interval_ColumnClick", s.LV_Interval, New ColumnClickEventArgs(4))
        Assert.Equal({"Cleo", "Bea", "Amy"}, s.LV_Interval.Items.Cast(Of ListViewItem)().Select(Function(z) z.Text))
        s.LV_Interval.Items(1).Focused = True
        s.LV_Interval.Items(1).Selected = True
        Assert.Equal({"Bea", "0", Date.Today.ToString("dd.MM.yyyy")}, {s.TB_Natter.Text, s.TB_Tage.Text, s.TB_NF.Text})
        s.NFI1.Visible = False
        s.Dispose()
    End Sub

    <Fact>
    Public Sub Erinnerung_nennt_das_ueberfaellige_Tier_mit_Bemerkung_Normal_auch_hinter_einem_anderen()
        Programmordner.Leeren()
        WinApp.ModulS.O_Autosave = True
        Dim f As WinApp.Main = Programmordner.Hauptfenster()
        ' Amy is further overdue (−20 + 7 = −13) but marked Krank, so the reminder must pass over
        ' her to Bea at −3, whose empty reason counts as Normal.
        Tier_speichern(f, "Amy", Date.Today.AddDays(-20), 7, "Krank")
        Tier_speichern(f, "Bea", Date.Today.AddDays(-10), 7, "")
        f.Dispose()
        WinApp.ModulS.O_Autosave = False

        Dim s As New KNVStart.Starter
        s.Show()
        Assert.Equal({"Amy", "Bea"}, s.LV_Interval.Items.Cast(Of ListViewItem)().Select(Function(z) z.Text))
        Assert.Equal(1, s.Schalter)
        Assert.Equal("Bea", s.Schlange)
        s.NFI1.Visible = False
        s.Dispose()
    End Sub

    <Fact>
    Public Sub Beenden_nimmt_das_Symbol_im_Infobereich_ab_solange_die_Schleife_laeuft()
        Programmordner.Leeren()
        WinApp.ModulS.O_Autosave = True
        Dim f As WinApp.Main = Programmordner.Hauptfenster()
        Tier_speichern(f, "Amy", Date.Today.AddDays(-10), 7, "")
        f.Dispose()
        WinApp.ModulS.O_Autosave = False

        Dim s As New KNVStart.Starter
        Dim Abgebaut As Boolean = False
        ' Application.Run drives a real message loop; once the form is shown, the exit button ends
        ' it, and the Disposed handler records that the tray icon was disposed.
        AddHandler s.NFI1.Disposed, Sub() Abgebaut = True
        AddHandler s.Shown, Sub() s.Btn_ExitA.PerformClick()
        Application.Run(s)
        ' The icon is taken down before Run returns, so the program then ends without an exception.
        Assert.True(Abgebaut)
    End Sub

End Class
