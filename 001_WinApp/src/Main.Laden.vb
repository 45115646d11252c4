' Runs once when the main form loads and prepares the whole window. Settings come from Config.ini,
' each read in its own Try so a missing or unconvertible key either falls back to a default or
' leaves the field as it was. Next it may show a splash dialog, fits scrolling and size to the
' screen resolution, records the starting size and position, and warns about old or never-made
' backups. Decrypt must succeed, and a "Demoversion" status text switches the form to demo limits;
' then .csx files are listed, master data is loaded, sorted and reloaded, and the news and update
' workers are started according to their flags.
Imports System.IO
Imports System.Reflection

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These four strings are built from character-code arrays through AscToString, before any
        ' setting is read.
        sFTPU = AscToString(New Object() {102, 116, 112, 117, 115, 101, 114})
        sFTPP = AscToString(New Object() {80, 65, 83, 83, 87, 79, 82, 68})
        SFTP = AscToString(New Object() {102, 116, 112, 58, 47, 47, 102, 116, 112, 46, 101, 120, 97, 109, 112, 108, 101})
        sPwd = AscToString(New Object() {67, 72, 65, 78, 71, 69, 77, 69})

        ' Farben einlesen
        Try
            ' If CInt fails on any of the three keys (empty or not a number), the Catch resets all
            ' three channels, so a bad Farbe1_G also discards an R value that was read correctly.
            O_Farbe1_R = CInt(INIGetValue(".\Config.ini", "Design", "Farbe1_R"))
            O_Farbe1_G = CInt(INIGetValue(".\Config.ini", "Design", "Farbe1_G"))
            O_Farbe1_B = CInt(INIGetValue(".\Config.ini", "Design", "Farbe1_B"))
        Catch
            O_Farbe1_R = 255
            O_Farbe1_G = 255
            O_Farbe1_B = 255
        End Try


        Try
            O_Farbe2_R = CInt(INIGetValue(".\Config.ini", "Design", "Farbe2_R"))
            O_Farbe2_G = CInt(INIGetValue(".\Config.ini", "Design", "Farbe2_G"))
            O_Farbe2_B = CInt(INIGetValue(".\Config.ini", "Design", "Farbe2_B"))
        Catch
            O_Farbe2_R = 0
            O_Farbe2_G = 0
            O_Farbe2_B = 0
        End Try


        Try
            O_FarbeP_R = CInt(INIGetValue(".\Config.ini", "Design", "FarbeP_R"))
            O_FarbeP_G = CInt(INIGetValue(".\Config.ini", "Design", "FarbeP_G"))
            O_FarbeP_B = CInt(INIGetValue(".\Config.ini", "Design", "FarbeP_B"))
        Catch
            O_FarbeP_R = 0
            O_FarbeP_G = 0
            O_FarbeP_B = 0
        End Try

        Try
            ' Color.FromArgb throws for channel values outside 0 to 255, so FarbeP_R = 300 stops
            ' at the first label and none of the three labels is recoloured.
            Lbl_verpaarung.ForeColor = Color.FromArgb(O_FarbeP_R, O_FarbeP_G, O_FarbeP_B)
            Lbl_Verpaarungmit.ForeColor = Color.FromArgb(O_FarbeP_R, O_FarbeP_G, O_FarbeP_B)
            Lbl_Verpaarungam.ForeColor = Color.FromArgb(O_FarbeP_R, O_FarbeP_G, O_FarbeP_B)

        Catch
        End Try


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''Splash'''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Try
            ' A file named splash.aus next to the executable suppresses the splash; ShowDialog is
            ' modal, so loading pauses until the splash closes, and if the check itself throws,
            ' the splash is shown anyway.
            Dim splashexistiert As Boolean = File.Exists(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + "\splash.aus")
            If splashexistiert = True Then

            Else
                Dim Splish As New Splashscreen
                Splish.ShowDialog()

            End If
        Catch
            Dim Splish As New Splashscreen
            Splish.ShowDialog()
        End Try

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''Form Scrolbar'''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Try


            ' Screens up to 1280x1024 that are larger than 1024x768 in at least one dimension get
            ' scrolling and a sizable border at the current size; for example 1280x800 lands here
            ' because 1280 is over 1024, while 1024x768 falls to the inner branch and larger
            ' screens change nothing.
            If My.Computer.Screen.Bounds.Width <= 1280 And My.Computer.Screen.Bounds.Height <= 1024 And Not (My.Computer.Screen.Bounds.Width <= 1024 And My.Computer.Screen.Bounds.Height <= 768) Then
                Me.AutoScroll = True
                ControlBox = True
                FormBorderStyle = FormBorderStyle.Sizable

            Else
                If My.Computer.Screen.Bounds.Width <= 1024 And My.Computer.Screen.Bounds.Height <= 768 Then
                    Me.AutoScroll = True
                    ControlBox = True
                    FormBorderStyle = FormBorderStyle.Sizable
                    ' Only the smallest screen band also forces the window down to 800x600.
                    Size = New Point(800, 600)
                End If
            End If
        Catch
        End Try
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''alte Größe'''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Try
            ' Width and height are captured after the resolution adjustment, so on a 1024x768
            ' screen they hold the 800x600 set above.
            FormbreiteS = Me.Width
        Catch
            FormbreiteS = 1024
        End Try
        Try
            FormhöheS = Me.Height
        Catch
            FormhöheS = 768
        End Try

        Try 'Neu
            StartX = Location.X
            StartY = Location.Y
        Catch
        End Try

        Try 'Neu 

        Catch
        End Try


        Try 'Neu 
            ' When the read throws, -1 is used, and -1 is the value that starts the news worker at
            ' the end of loading.
            O_News = INIGetValue(".\Config.ini", "News", "Laden")

        Catch
            O_News = -1
        End Try

        'Backuppfad


        Try
            ' An empty or unreadable backup path falls back to a backup folder under AppPathV.
            O_BPath = INIGetValue(".\Config.ini", "Backup", "Pfad")
        Catch
            O_BPath = AppPathV & "\backup"
        End Try

        Try
            If O_BPath = "" Then
                O_BPath = AppPathV & "\backup"
            End If
        Catch
        End Try

        'Autostart


        Try 'Neu 
            ' No default is set here; demo mode later forces it to False, and True opens the
            ' feeding intervals view at the end of loading.
            O_Futter = INIGetValue(".\Config.ini", "Stammdaten", "Autostart_FI")

        Catch

        End Try
        Try
            Drucker = INIGetValue(".\Config.ini", "Drucker", "Datenblatt")

        Catch

        End Try
        Try
            Drucker2 = INIGetValue(".\Config.ini", "Drucker", "Namensschilder")

        Catch

        End Try


        Try
            ' A value of "0" triggers the one-time backup hint further down, which then writes "1"
            ' so the hint appears only once.
            Backup = INIGetValue(".\Config.ini", "Info", "Backup")

        Catch

        End Try


        Try 'Neu 

            ' BackupHD holds the date of the last backup and drives both the reminder and the
            ' status bar text.
            BackupHD = INIGetValue(".\Config.ini", "Info", "Backupvom")
        Catch

        End Try


        Try
            ' Autosave defaults to True, which later hides the change counter in the status bar.
            O_Autosave = INIGetValue(".\Config.ini", "Stammdaten", "Autosave")

        Catch
            O_Autosave = True

        End Try

        Try
            O_Gewicht = INIGetValue(".\Config.ini", "Stammdaten", "Gewichtausblenden")

        Catch
            O_Gewicht = 0

        End Try

        Try
            O_Gattung = INIGetValue(".\Config.ini", "Gattung", "Text")

        Catch
        End Try


        Try
            O_GI = INIGetValue(".\Config.ini", "Gattung", "GI")
        Catch
            O_GI = False
        End Try

        Try 'Neu 
            O_ImagePixel = INIGetValue(".\Config.ini", "Stammdaten", "Pixel")
        Catch
            O_ImagePixel = 0
        End Try

        Try
            Lbl_Gattung.Text = O_Gattung
        Catch
        End Try

        Try
            ' The currency sign defaults to € and is copied to the four price labels below.
            O_Waehrung = INIGetValue(".\Config.ini", "Stammdaten", "Waehrung")

        Catch
            O_Waehrung = "€"

        End Try

        Try
            ' As with the news flag, -1 (also the fallback) starts the background update check.
            O_Update = INIGetValue(".\Config.ini", "Stammdaten", "Update")

        Catch
            O_Update = -1
        End Try

        Try
            Lbl_VK3.Text = O_Waehrung
            Lbl_EK3.Text = O_Waehrung
            Lbl_PreisFT.Text = O_Waehrung
            Lbl_PreisFTS.Text = O_Waehrung


        Catch

        End Try
        Try
            GattungenToolStripMenuItem.Text = O_Gattung

        Catch
        End Try
        Try
            ' An empty genus text replaces both the label and the menu caption with the fixed word
            ' "Gattung".
            If O_Gattung = "" Then
                Lbl_Gattung.Text = "Gattung"
                GattungenToolStripMenuItem.Text = "Gattung"
            End If

        Catch

        End Try


        Try
            O_Futterbestaende = INIGetValue(".\Config.ini", "Stammdaten", "Futterbestand")

        Catch

        End Try

        Try
            ' If the comparison fails on an unconvertible value, the Catch leaves the menu item's
            ' Enabled state untouched.
            If O_Futterbestaende = False Then
                FuttertierbestandToolStripMenuItem.Enabled = False
            Else
                FuttertierbestandToolStripMenuItem.Enabled = True

            End If
        Catch
        End Try

        Try
            ' #12:00:00 AM# is the default Date value, meaning no backup date was stored, so no
            ' reminder; otherwise a backup older than one month before today, say 40 days old,
            ' shows the reminder.
            If BackupHD = #12:00:00 AM# Then

            Else
                Dim Mon As Date
                Mon = DateAdd(DateInterval.Month, -1, Date.Today)
                If BackupHD < Mon Then
                    MsgBox("Bitte sichern Sie ihre Daten, Ihre letzte Sicherung ist vom " & BackupHD & " ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Datensicherung")
                End If
            End If
        Catch

        End Try


        If Backup = "0" Then
            MsgBox("Bitte sichern Sie Regelmäßig über die Backupfunktion!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Wichtige Information!")
            INISetValue(".\config.ini", "Info", "Backup", "1")
        End If
        Deaktivieren()
        ' AppPath and AppPathV are the folder of the executable; the Futtern.txt check and the
        ' .csx scan below use it.
        AppPath = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)
        AppPathV = AppPath
        Lbl_Beta.Visible = False


        'Schlüssel löschen bei Update
        Dim dateiexistiert As Boolean = File.Exists(AppPath + "\Futtern.txt")


        If dateiexistiert = True Then
            Try
                File.Delete(AppPath + "\Futtern.txt")
            Catch
            End Try
        End If

        'Schlüsseldatei suchen

        Try
            ' Any exception from Decrypt is treated as a missing license: a critical message is
            ' shown and Application.Exit is called.
            Decrypt()

        Catch

            MsgBox("Sie besitzen keine lizensierte Version!" & vbNewLine & _
                    "Sie können kostenlos eine Lizenz unter" & vbNewLine & _
                    "http://www.reptilien-shop.example oder http://www.zucht-portal.example" & vbNewLine & _
                    "beantragen.", _
                   MsgBoxStyle.Critical, "Schlüsseldatei nicht gefunden...")
            Application.Exit()
        End Try

        ' Demo mode depends only on the status bar text containing "Demoversion"; it then
        ' overrides options read earlier, so autosave is off (counter stays visible) and the
        ' feeding view is not opened automatically.
        If TS_Register.Text Like "*Demoversion*" Then
            Demo = 1


            If Demo = 1 Then
                Lbl_Beta.Visible = True
                Lbl_Beta.Text = "Demoversion - max. 1 Tier"

            End If


            Try
                O_Futter = False
                O_Autosave = False
                O_Gattung = "Gattung"
                Lbl_Gattung.Text = O_Gattung
            Catch
            End Try

            Try
                DuplizierenFortlaufenToolStripMenuItem.Enabled = False
            Catch
            End Try


            Try
                GesamtfütterungToolStripMenuItem.Enabled = False
            Catch
            End Try
            ImportToolStripMenuItem.Enabled = False
            ZusatzToolStripMenuItem.Enabled = False
            GattungenToolStripMenuItem.Enabled = False
            MsgBox("In der Demoversion können nur ein Tier mit maximal" & vbNewLine & "5 Fütterungen gepflegt werden!" & vbNewLine & _
                    "Einige Zusatzfunktionen sind deaktiviert, wie z.B. Stromkostenrechner" & vbNewLine & "und das Importmodul." _
                    & vbNewLine & "Auf den Ausdrucken erscheint der Schriftzug DEMOVERSION!" & vbNewLine & _
                    vbNewLine & _
                   "Sie können einen gültigen Lizenzschlüssel KOSTENLOS bei uns anfordern!", _
                   MsgBoxStyle.OkOnly, "DEMOVERSION")
        End If
        TS_Backup.Text = "letztes Backup: " & BackupHD & " |"
        TS_Changes.Text = "Änderungen: " & Counter & " |"
        TS_VersionStat.Text = "Version: 1.2.6"
        TS_Website.Text = "Herausgeber: http://www.reptilien-shop.example - http://www.zucht-portal.example |"
        TS_Backup.Text = "letztes Backup: " & BackupHD & " |"
        Try
            If O_Autosave = True Then
                TS_Changes.Visible = False
            End If
        Catch

        End Try

        'Figur Dateien durchsuchen und zu Listview hinzufügen
        Try

            Dim aktuellerpfad = AppPath
            Dim sourcePath As String = aktuellerpfad 'Voreinstellung des Quellordners
            Dim files As String
            Dim N As Integer

            N = 0
            ' N counts the .csx files added so far; in demo mode the check runs at the top of each
            ' iteration before the current file is tested, so it fires on the first file examined
            ' after two .csx files have been counted.
            For Each foundFile As String In _
                My.Computer.FileSystem.GetFiles(sourcePath) 'Dateien durchsuchen
                files = Path.GetFileName(foundFile) 'Finde Dateiname

                Try 'neu hinzugefügt
                    If Demo = 1 Then
                        If N > 1 Then
                            MsgBox("Sie besitzen die Demoversion und haben mehr als eine" & vbNewLine & _
                            "CSX-Datei im Verzeichnis!" & vbNewLine & _
                            "Bitte korrigieren Sie den Bestand auf eine CSX Datei Manuell," & vbNewLine & _
                            "damit das Programm einwandfrei funktioniert!", MsgBoxStyle.Critical, "Demoversion...")
                            ÜbersichtToolStripMenuItem.Enabled = False
                            StammdatenToolStripMenuItem.Enabled = False
                            AnsichtToolStripMenuItem.Enabled = False
                            LV_Namen.Enabled = False
                            Demoversion()
                            Try
                                If LV_Namen.Items.Count >= 1 Then
                                    NeueKornnatterToolStripMenuItem.Enabled = False
                                End If
                            Catch
                            End Try
                            ' Leaving here skips everything below, including master data loading,
                            ' sorting and both background workers.
                            Exit Sub
                        End If
                    End If

                Catch 'neu hinzugefügt
                    ' An exception inside the demo check closes the form.
                    Close()

                End Try 'neu hinzugefügt

                ' Like with a leading * matches any name ending in .csx; each match is added to
                ' the list view and to both combo boxes.
                If files Like "*.csx" Then

                    LV_Namen.Items.Add(Path.GetFileName(foundFile))
                    CB_10.Items.Add(files)
                    CB_01.Items.Add(files)
                    Try
                        N = N + 1
                    Catch
                    End Try
                Else
                End If
            Next

        Catch
            MsgBox("Fehler beim auslesen des Programmverzeichnisses!", MsgBoxStyle.Critical)
        End Try

        'Anwendungsdaten laden
        '#####################################################################

        Try

            ' Each loader has its own Try so one failing file does not stop the others; the
            ' message names the file that loader is meant to read.
            Zeichnung_laden()
        Catch
            MsgBox("Kann Datei <Zeich.txt> nicht laden!", MsgBoxStyle.Critical, "Stammdaten laden...")
        End Try

        Try
            Futter_laden()
        Catch
            MsgBox("Kann Datei <Futter.txt> nicht laden!", MsgBoxStyle.Critical, "Stammdaten laden...")
        End Try

        Try
            Terra_laden()
        Catch
            MsgBox("Kann Datei <Terra.txt> nicht laden!", MsgBoxStyle.Critical, "Stammdaten laden...")
        End Try

        Try
            Gattung_Laden()
        Catch
            MsgBox("Kann Datei <Gattung.txt> nicht laden!", MsgBoxStyle.Critical, "Stammdaten laden...")
        End Try

        Try
            ' Failures in the count, stock and tree view steps are ignored silently.
            Futter_Anzahl()
        Catch
        End Try

        Try
            Tierbestand_Gattung()

        Catch

        End Try


        Try
            Treeview_Fuellen()
        Catch

        End Try


        ' Backups can only be made once at least one .csx entry is listed.
        If LV_Namen.Items.Count > 0 Then
            BackupErstellenToolStripMenuItem.Enabled = True
        End If


        If Demo = 1 Then
            Demoversion()
            Try
                ' In demo mode, creating a new animal is blocked as soon as one entry exists.
                If LV_Namen.Items.Count >= 1 Then
                    NeueKornnatterToolStripMenuItem.Enabled = False
                End If
            Catch
            End Try

        End If
        Try
            TV_Snakes.Sort()
        Catch
        End Try

        Try
            ' Sorting is switched on only after the first load, which is why the lists are cleared
            ' and reloaded below so their contents come in sorted.
            CB_Arten.Sorted = True
        Catch
        End Try


        Try
            CB_Zeichnung.Sorted = True
        Catch

        End Try


        Try
            CB_Terra.Sorted = True
        Catch
        End Try

        Try
            CB_Gattung.Sorted = True
        Catch
        End Try

        Try
            ' Empty colour names default to "Schwarz"; they must be set before Geschlechter_Farbig
            ' runs.
            O_Farbig01 = INIGetValue(".\Config.ini", "Design", "Farbe01")
            O_Farbig10 = INIGetValue(".\Config.ini", "Design", "Farbe10")
            O_Farbig001 = INIGetValue(".\Config.ini", "Design", "Farbe001")
            If O_Farbig01 = "" Then
                O_Farbig01 = "Schwarz"
            End If
            If O_Farbig10 = "" Then
                O_Farbig10 = "Schwarz"
            End If
            If O_Farbig001 = "" Then
                O_Farbig001 = "Schwarz"
            End If

        Catch
        End Try


        Try
            Geschlechter_Farbig()

        Catch

        End Try

        Try
            CB_Arten.Items.Clear()
            CB_Zeichnung.Items.Clear()
            CB_Terra.Items.Clear()
            CB_Gattung.Items.Clear()
            Zeichnung_laden()
            Futter_laden()
            Terra_laden()
            Gattung_Laden()
        Catch
        End Try


        Try

            ' The items are cleared first so the second Tierbestand_Gattung call does not add to
            ' the entries from the first call.
            AuswahlToolStripMenuItem.Items.Clear()

            AuswahlToolStripMenuItem.Text = Nothing
            AuswahlToolStripMenuItem.Text = ""

            Tierbestand_Gattung()

        Catch

        End Try

        If O_Futter = True Then
            ' The click handler is called directly with Nothing for sender and event arguments to
            ' open the feeding intervals view at startup.
            FütterungsintervalleToolStripMenuItem_Click(Nothing, Nothing)
        End If
        ' Backgroundworker News Anzeige

        Try

            If O_News = -1 Then
                ' RunWorkerAsync throws if the worker is already busy; the empty Catch swallows
                ' that.
                BGW1.RunWorkerAsync()
            End If
        Catch
        End Try

        'ausblenden des gewichts in print, eingabe usw.
        Try
            Gewichtausblenden()
        Catch

        End Try


        Try


            If O_Update = -1 Then 'Nachschauen ob Update vorhanden
                ' The check runs on the background worker, so loading finishes without waiting for
                ' it.
                BGW_Update.RunWorkerAsync()

            End If
        Catch
        End Try

        Try


        Catch
        End Try


    End Sub

End Class
