''' <summary>
''' Drives the options form through its own controls. Values set on every tab must be saved and
''' shown again by a fresh Optionen, a file that is not an image must not replace the logo, and in
''' demo mode the autostart is stored as off. Each test empties the program folder and sets Demo
''' itself. A timer from Programmordner closes the message boxes and answers the file dialogs raised
''' during a click, and is stopped once the click returns.
''' </summary>
Public Class OptionenTests

    ''' <summary>
    ''' Stammdaten > Optionen: values entered on every tab are saved to Config.ini and abgabe.txt,
    ''' and a new Optionen (as at the next start) shows them again. The save's closing message
    ''' box is closed by a timer.
    ''' </summary>
    <Fact>
    Public Sub Optionen_speichern_und_wieder_lesen()
        Programmordner.Leeren()
        WinApp.ModulS.Demo = 0
        Dim o As New WinApp.Optionen
        o.Show()
        o.TB_Firma.Text = "Kornnatterzucht Nord"
        o.TB_eMail.Text = "info@zucht.example"
        o.TB_Waehrung.Text = "CHF"
        o.TB_Gatt.Text = "Pantherophis"
        o.CB_Drucker.Text = "PDF"
        o.CB_Drucker2.Text = "PDF"
        o.CB_Futterbestand.Checked = True
        o.CB_Autosave.Checked = False
        o.CB_UpdateS.Checked = False
        o.CB_News.Checked = False
        o.RTB_Backup.Text = "/tmp/Sicherung"
        o.RTB_Abgabe.Text = "Abgabe nur an Halter über 18."
        Dim Schliesser As Timer = Programmordner.Meldungen_schliessen()
        o.Btn_Speichern.PerformClick()
        Schliesser.Stop()
        ' Saving also closes and disposes the form.
        Assert.True(o.IsDisposed)
        ' The relative ".\Config.ini" works because Leeren made the program folder the working
        ' directory.
        Assert.Equal("PDF", WinApp.ModulS.INIGetValue(".\Config.ini", "Drucker", "Namensschilder"))
        Assert.Equal("0", WinApp.ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Update"))
        ' Reading with Encoding.Default keeps "ü" intact, and TrimEnd drops any trailing line end.
        Assert.Equal("Abgabe nur an Halter über 18.", File.ReadAllText("abgabe.txt", Text.Encoding.Default).TrimEnd())

        Dim n As New WinApp.Optionen
        n.Show()
        Assert.Equal({"Kornnatterzucht Nord", "info@zucht.example", "CHF", "Pantherophis", "PDF", "PDF", "/tmp/Sicherung"},
                     {n.TB_Firma.Text, n.TB_eMail.Text, n.TB_Waehrung.Text, n.TB_Gatt.Text, n.CB_Drucker.Text, n.CB_Drucker2.Text, n.RTB_Backup.Text})
        Assert.Equal({True, False, False, False}, {n.CB_Futterbestand.Checked, n.CB_Autosave.Checked, n.CB_UpdateS.Checked, n.CB_News.Checked})
        ' StartsWith allows for anything the box appends after the loaded text.
        Assert.StartsWith("Abgabe nur an Halter über 18.", n.RTB_Abgabe.Text)
        n.Close()
    End Sub

    <Fact>
    Public Sub Eine_Datei_die_kein_Bild_ist_wird_als_Logo_nicht_uebernommen()
        Programmordner.Leeren()
        WinApp.ModulS.Demo = 0
        File.WriteAllText(Path.Combine(Programmordner.Ordner, "Notiz.txt"), "kein Bild")
        Dim o As New WinApp.Optionen
        o.Show()
        Dim Vorher As String = o.Logo
        Dim Schliesser As Timer = Programmordner.Meldungen_schliessen(Path.Combine(Programmordner.Ordner, "Notiz.txt"))
        ' The timer enters Notiz.txt into the file dialog and accepts it.
        Programmordner.Aufrufen(o, "Btn_logo_Click", Nothing, EventArgs.Empty)
        Schliesser.Stop()
        Assert.Equal(Vorher, o.Logo)
        o.Close()
    End Sub

    <Fact>
    Public Sub Demoversion_speichert_den_Autostart_als_aus()
        Programmordner.Leeren()
        WinApp.ModulS.Demo = 1
        Dim Schliesser As Timer = Programmordner.Meldungen_schliessen()
        Dim o As New WinApp.Optionen
        o.Show()
        o.RB_Deaktiv.Checked = True
        o.Btn_Speichern.PerformClick()
        Schliesser.Stop()
        ' Demo is reset before the assertion, so a failure here does not leave demo mode on.
        WinApp.ModulS.Demo = 0
        Assert.Equal("False", WinApp.ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Autostart_Windows"))
    End Sub

End Class
