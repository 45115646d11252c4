Imports System
Imports System.IO
Imports System.Text
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
''' <summary>
''' Edits the ancestry of one animal. The parents are fixed by the G fields it receives, and
''' grandparents and great-grandparents are picked from the .csx files. Morphs come from Zeich.txt.
''' Speichern writes a .stb file, and Drucken previews a landscape chart.
''' </summary>
Public Class Stammbaum
    Inherits System.Windows.Forms.Form
    Public AppPath As String
    Public Text2() As String = Nothing
    Public Sreader As StreamReader
    Public strContents As String

    Public VBanner As Boolean    'öffentliche Variable für die Zuweisung Banner aus Config.ini
    Public VBreite As Integer    'öffentliche Variable für die Breite des Banners
    Public VHoehe As Integer    'öffentliche Variable für die Höhe des Banners

    Public DBanner As Boolean     'öffentliche Variable dafür ob der Banner gedruckt werden soll

    Public Banner As String     'Variable für den Bildpfad aus der Config.ini
    Public VFirma As String     'Variable für den Firmennamen aus der Config.ini
    Public VName As String     'Variable für den Namen aus der Config.ini
    Public VStrNr As String     'Variable für Straße und Nummer aus der Config.ini
    Public VPLZOrt As String     'Variable für Postleitzahl und Ort aus der Config.ini
    Public VTelefon As String     'Variable für die Telefonnummer aus der Config.ini
    Public VMail As String     'Variable für die e-Mail-Adresse aus der Config.ini
    Public VHomepage As String     'Variable für die Homepageadresse aus der Config.ini
    ''' <summary>
    ''' The colour parts are held as strings and converted back to Integer at every Color.FromArgb
    ''' call. They must stay numeric text from 0 to 255, or the conversion or FromArgb throws.
    ''' </summary>
    Public A_Farbe1_R As String     'R-Wert der ersten Hintergrundfarbe
    Public A_Farbe1_G As String     'G-Wert der ersten Hintergrundfarbe
    Public A_Farbe1_B As String     'B-Wert der ersten Hintergrundfarbe
    Public A_Farbe2_R As String     'R-Wert der zweiten Hintergrundfarbe
    Public A_Farbe2_G As String     'G-Wert der zweiten Hintergrundfarbe
    Public A_Farbe2_B As String     'B-Wert der zweiten Hintergrundfarbe

    Public ROT1 As String
    Public GELB1 As String
    Public BLAU1 As String
    Public ROT2 As String
    Public GELB2 As String
    Public BLAU2 As String
    ''' <summary>
    ''' The gradient runs top to bottom from the first to the second colour over the full outer size
    ''' of the form. There is no Try here, so every colour part must lie within 0 to 255.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)           'Hier wird das Zeichnen eines Farbverlaufes abgearbeitet. Unter Verwendung des LinearGradientBrush wird ein Farbverlauf erzeugt, der das Anzeigeareal des Forms ausfüllt.
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim Farbeinstellung As New LinearGradientBrush(r, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(Farbeinstellung, r)
    End Sub

    Private Sub Stammbaum_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Vorschau_Drucken(PPD_Stammbaum)
        Try
            ' Only the second colour is tested, because it is the lower end of the vertical
            ' gradient in OnPaint, where these controls sit. Pure black (0, 0, 0) switches their
            ' text to white; any other value, or a failure reading it, gives black.
            If ModulS.O_Farbe2_R = 0 And ModulS.O_Farbe2_G = 0 And ModulS.O_Farbe2_B = 0 Then     'Farben werden für Fonts und Label gesetzt um die Lesbarkeit auf den jeweiligen Hintergrundfarben zu gewährleisten
                CB_Anschrift.ForeColor = Color.White
                CB_Banner.ForeColor = Color.White        'Schriftfarbe für die CheckBoxen wird auf Weiß gesetzt
                CB_eMail.ForeColor = Color.White
                CB_WWW.ForeColor = Color.White
                Lbl_Farbe1.ForeColor = Color.White       'Lbl für die Farbanzeige des Hintergundes
                Lbl_Farbe2.ForeColor = Color.White
            Else
                CB_Anschrift.ForeColor = Color.Black
                CB_Banner.ForeColor = Color.Black        'Schriftfarbe für die CheckBoxen wird auf Schwarz gesetzt
                CB_eMail.ForeColor = Color.Black
                CB_WWW.ForeColor = Color.Black
                Lbl_Farbe1.ForeColor = Color.Black
                Lbl_Farbe2.ForeColor = Color.Black
            End If
        Catch
            CB_Anschrift.ForeColor = Color.Black
            CB_Banner.ForeColor = Color.Black
            CB_eMail.ForeColor = Color.Black
            CB_WWW.ForeColor = Color.Black
            Lbl_Farbe1.ForeColor = Color.Black
            Lbl_Farbe2.ForeColor = Color.Black
        End Try
        Try                     'Try-Catschanweisung zum Anzeigen der Hintergrundfarben
            ' There are two separate colour sets. The O_Farbe values paint the form background,
            ' while these A_Farbe values fill the printed boxes. These are reset to white, shown
            ' as "R: 255 G: 255 B: 255", every time the form loads.
            A_Farbe1_R = 255
            A_Farbe1_G = 255
            A_Farbe1_B = 255


            Try     'Ausgabe der Zahlenwerte der ersten Hintergrundfarbe im Form
                Lbl_Farbe1.Text = "R: " & A_Farbe1_R & " G: " & A_Farbe1_G & " B: " & A_Farbe1_B
                Me.PB_HG1.BackColor = Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B)
                Me.Btn_HG1.BackColor = Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B)
            Catch
            End Try
        Catch
        End Try
       
        Try     'Try-Catschanweisung zum Anzeigen der Hintergrundfarben
            A_Farbe2_R = 255
            A_Farbe2_G = 255
            A_Farbe2_B = 255


            Try     'Ausgabe der Zahlenwerte der zweiten Hintergrundfarbe im Form
                Lbl_Farbe2.Text = "R: " & A_Farbe2_R & " G: " & A_Farbe2_G & " B: " & A_Farbe2_B
                Me.PB_HG2.BackColor = Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B)
                Me.Btn_HG2.BackColor = Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B)
            Catch
            End Try
        Catch
        End Try

        Try     'Auslesen der Adressdaten aus der Config.ini

            ' ".\Config.ini" resolves against the current working directory, which need not be
            ' AppPathV. Any failure leaves the O_ fields as they were before.
            O_Firma = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Firma")     'Einlesen des Firmennamens
            O_Name1 = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Name")       'Einlesen des Namens
            O_StrNr = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "StrNr")         'Einlesen der Straße und Nummer
            O_PLZOrt = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "PLZOrt")        'Einlesen der Postleitzahl und des Ortes
            O_Telefon = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Telefon")     'Einlesen der Telefonnummer
            O_Mail = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "e-Mail")       'Einlesen der e-Mail-Adresse
            O_Homepage = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Homepage")        'Einlesen der Homepageadresse
        Catch
        End Try

        Try
            VFirma = O_Firma        'Zuweisung des Firmennamens in der Variablen VFirma für den PrintDocument
        Catch
        End Try
        Try
            VName = O_Name1         'Zuweisung des Namens in der Variablen VName für den PrintDocument
        Catch
        End Try
        Try
            VStrNr = O_StrNr        'Zuweisung der Straße und Nummer in der Variablen VStrNr für den PrintDocument
        Catch
        End Try
        Try
            VPLZOrt = O_PLZOrt        'Zuweisung der Postleitzahl und des Ortes in der Variablen VPLZOrt für den PrintDocument
        Catch
        End Try
        Try
            VTelefon = O_Telefon        'Zuweisung der Telefonnummer in der Variablen VTelefon für den PrintDocument
        Catch
        End Try
        Try
            VMail = O_Mail        'Zuweisung der e-Mail-Adresse in der Variablen VMail für den PrintDocument
        Catch
        End Try
        Try
            VHomepage = O_Homepage        'Zuweisung der Homepageadresse in der Variablen VHomepage für den PrintDocument
        Catch
        End Try

        Try     'Try-Catschanweisung zum Einlesen des in der Config.ini hinterlegten Bannerbildes und der dazugehörigen Einstellungen für Breite, Höhe und Anzeigeaktivierung
            O_Logo = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Logo")      'Einlesen des Banners
            O_Banner = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Banner")     'Einlesen ob der Banner angezeigt wird


            O_Breite = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Breite")       'Einlesen der Breite des Banners
            O_Hoehe = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Höhe")         'Einlesen der Höhe des Banners
        Catch
        End Try

        Try
            ' All three conversions share one Try. If the first one throws, VBreite and VHoehe are
            ' skipped and stay 0 on a freshly created form.
            VBanner = O_Banner      'Zuweisung der Config. in die Variable VBanner für den PrintDocument Online Banner
            VBreite = O_Breite
            VHoehe = O_Hoehe
        Catch
        End Try

        Try
            Banner = O_Logo      'Zuweisung des Bannerpfades

        Catch
        End Try

        Try
        Lbl_GZ.Text = GZ
        Catch
                Lbl_GZ.Text = "keine Zeichnung eingetragen"
        End Try

        Lbl_G1.Text = G1                             'übernehmen der Zuweisungen des Generators

        ' Each box hangs below the box whose name drops its last two digits and lowers the leading
        ' digit by one. For example, 4011001 hangs below 30110, and 30110 below 201. The enable
        ' groups in Load and the connector lines in PrintPage follow that same pairing.
        CB_201.Text = G201
        CB_210.Text = G210
        CB_30101.Text = G30101
        CB_30110.Text = G30110
        CB_31001.Text = G31001                       'übernehmen der Zuweisungen des Generators
        CB_31010.Text = G31010

        CB_201Z.Text = G201Z
        CB_210Z.Text = G210Z
        CB_30101Z.Text = G30101Z
        CB_30110Z.Text = G30110Z
        CB_31001Z.Text = G31001Z
        CB_31010Z.Text = G31010Z

        CB_4010101.Text = G4010101
        CB_4010110.Text = G4010110
        CB_4011001.Text = G4011001
        CB_4011010.Text = G4011010
        CB_4010101Z.Text = G4010101Z
        CB_4010110Z.Text = G4010110Z
        CB_4011001Z.Text = G4011001Z
        CB_4011010Z.Text = G4011010Z
        CB_4100101.Text = G4100101
        CB_4100110.Text = G4100110
        CB_4101001.Text = G4101001
        CB_4101010.Text = G4101010

        CB_4100101Z.Text = G4100101Z
        CB_4100110Z.Text = G4100110Z
        CB_4101001Z.Text = G4101001Z
        CB_4101010Z.Text = G4101010Z

        Try
            Lbl_Gender.Text = GENDER

        Catch
            Lbl_Gender.Text = "nicht erfasst"
        End Try

        ' With no 0.1 parent, every box on that side of the tree is locked, since nothing can hang
        ' below it. CB_201 itself is disabled in the designer and never enabled here, so its text
        ' comes only from G201. The 1.0 side below follows the same rule with CB_210.
        If CB_201.Text = "" Then
            CB_201Z.Enabled = False
            CB_30101.Enabled = False
            CB_30110.Enabled = False
            CB_30101Z.Enabled = False
            CB_30110Z.Enabled = False
            CB_4010101.Enabled = False
            CB_4010110.Enabled = False
            CB_4011001.Enabled = False
            CB_4011010.Enabled = False
            CB_4010101Z.Enabled = False
            CB_4010110Z.Enabled = False
            CB_4011001Z.Enabled = False
            CB_4011010Z.Enabled = False
        Else
            CB_201Z.Enabled = True
            CB_30101.Enabled = True
            CB_30110.Enabled = True
            CB_30101Z.Enabled = True
            CB_30110Z.Enabled = True
            CB_4010101.Enabled = True
            CB_4010110.Enabled = True
            CB_4011001.Enabled = True
            CB_4011010.Enabled = True
            CB_4010101Z.Enabled = True
            CB_4010110Z.Enabled = True
            CB_4011001Z.Enabled = True
            CB_4011010Z.Enabled = True
        End If

        If CB_210.Text = "" Then
            CB_210Z.Enabled = False
            CB_31001.Enabled = False
            CB_31010.Enabled = False
            CB_31001Z.Enabled = False
            CB_31010Z.Enabled = False
            CB_4100101.Enabled = False
            CB_4100110.Enabled = False
            CB_4101001.Enabled = False
            CB_4101010.Enabled = False
            CB_4100101Z.Enabled = False
            CB_4100110Z.Enabled = False
            CB_4101001Z.Enabled = False
            CB_4101010Z.Enabled = False
        Else
            CB_210Z.Enabled = True
            CB_31001.Enabled = True
            CB_31010.Enabled = True
            CB_31001Z.Enabled = True
            CB_31010Z.Enabled = True

            CB_4100101.Enabled = True
            CB_4100110.Enabled = True
            CB_4101001.Enabled = True
            CB_4101010.Enabled = True

            CB_4100101Z.Enabled = True
            CB_4100110Z.Enabled = True
            CB_4101001Z.Enabled = True
            CB_4101010Z.Enabled = True
        End If

        Try
            ' If the file is missing or cannot be read, the Catch leaves the morph
            ' boxes empty and loading still goes on to Bezeichnung_Laden.
            Me.Sreader = New StreamReader(ModulS.AppPathV & "\Zeich.txt", System.Text.Encoding.Default)   'einlesen der Dateinamen aus Zeich.txt um später die Werte in den später anzulegenden Stammbaumdateien korrekt zuzuordnen
            Me.strContents = Sreader.ReadToEnd()
            Me.Sreader.Close()
            ' Only CR+LF separates entries; a file with bare LF line ends arrives as one single
            ' element.
            Me.Text2 = Split(strContents, vbCrLf)                                               'Splitten der Werte aus Zeich.txt in einzelne Bestandteile
            Dim o As Integer = 0
            Dim k As Integer = 0
            Dim Anzahl As Object = Me.Text2.Length
            ' The loop test never changes, because Text2 is not reassigned inside the loop. It
            ' ends only through the two Exit Do branches: at the end of the array, or at the first
            ' line of one character or less. With the lines Albino, Pastel, "" and Spider, only
            ' Albino and Pastel are added. A trailing CRLF also yields a final empty element,
            ' which ends the loop the same way.
            Do While Me.Text2.Length = Anzahl
                With CB_201Z.Items
                    If (Me.Text2.Length <= k) Then
                        Exit Do
                    Else
                        ' Mid(..., 1, 999) keeps at most the first 999 characters of a line. Lines
                        ' of one character end the reading rather than being skipped.
                        If (Mid(Text2(o), 1, 999).Length > 1) Then                                      'hinzufügen der Inhalte aus Zeich.txt in die Combox 201Z
                            CB_201Z.Items.Add(Mid(Text2(o), 1, 999))
                            CB_210Z.Items.Add(Mid(Text2(o), 1, 999))
                            CB_30101Z.Items.Add(Mid(Text2(o), 1, 999))                                  'hinzufügen der Inhalte aus Zeich.txt in die Combox 30101Z
                            CB_30110Z.Items.Add(Mid(Text2(o), 1, 999))
                            CB_31001Z.Items.Add(Mid(Text2(o), 1, 999))                                  'hinzufügen der Inhalte aus Zeich.txt in die Combox 31001Z
                            CB_31010Z.Items.Add(Mid(Text2(o), 1, 999))                                  'hinzufügen der Inhalte aus Zeich.txt in die Combox 31010Z
                            CB_4010101Z.Items.Add(Mid(Text2(o), 1, 999))
                            CB_4010110Z.Items.Add(Mid(Text2(o), 1, 999))
                            CB_4011001Z.Items.Add(Mid(Text2(o), 1, 999))
                            CB_4011010Z.Items.Add(Mid(Text2(o), 1, 999))
                            CB_4100101Z.Items.Add(Mid(Text2(o), 1, 999))
                            CB_4100110Z.Items.Add(Mid(Text2(o), 1, 999))
                            CB_4101001Z.Items.Add(Mid(Text2(o), 1, 999))
                            CB_4101010Z.Items.Add(Mid(Text2(o), 1, 999))
                            o += 1
                            k += 1
                        Else
                            Exit Do
                        End If
                    End If
                End With
            Loop
        Catch
        End Try
        Me.Bezeichnung_Laden()
    End Sub

    ''' <summary>
    ''' Lists every .csx file in AppPathV into the twelve grandparent and great-grandparent boxes,
    ''' with the extension kept. The parent boxes are left out. Items are never cleared, so each
    ''' call appends the files again. A missing folder leaves the lists empty.
    ''' </summary>
    Public Sub Bezeichnung_Laden()
        Try
            Dim deintrag As String
            Dim dateiname As String
            ' GetFiles searches only the top level of the folder.
            For Each deintrag In My.Computer.FileSystem.GetFiles(ModulS.AppPathV)
                dateiname = System.IO.Path.GetFileName(deintrag)        'Zuweisung der Dateinamen
                If dateiname Like "*.csx" Then

                    CB_30101.Items.Add(dateiname)
                    CB_30110.Items.Add(dateiname)
                    CB_31001.Items.Add(dateiname)           'Zuweisung der Dateinamen zu den jeweiligen Comboboxen
                    CB_31010.Items.Add(dateiname)

                    CB_4010101.Items.Add(dateiname)
                    CB_4010110.Items.Add(dateiname)
                    CB_4011001.Items.Add(dateiname)
                    CB_4011010.Items.Add(dateiname)

                    CB_4100101.Items.Add(dateiname)
                    CB_4100110.Items.Add(dateiname)
                    CB_4101001.Items.Add(dateiname)
                    CB_4101010.Items.Add(dateiname)

                Else

                End If
            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Writes the current box contents to the .stb file named after G1. Afterwards the user chooses
    ''' whether to close the form or keep editing.
    ''' </summary>
    Private Sub Btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        Dim Dateiname As String
        ' Replace changes every ".csx" in the name, so Tiger.csx becomes Tiger.stb.
        Dateiname = Replace(G1, ".csx", ".stb")
        ' The Stammbaum subfolder must already exist, because nothing here creates it.
        Dim objStream As New FileStream(ModulS.AppPathV & "/Stammbaum/" & Dateiname, FileMode.Create)       'Einrichten des Stream
        ' Encoding.Default is the system ANSI code page, and characters outside it are written as
        ' '?'.
        Dim objWriter As New StreamWriter(objStream, Encoding.Default)                                      'Daten in der Datei abspeichern
        ' The date is written in the default string form of the current culture.
        objWriter.WriteLine("Datum " & DateTime.Now)                                                        'Hinzufügen des Zeitpunktes der Speicherung
        objWriter.WriteLine("1G " & G1)                                                                    'Hinzufügen der Zuweisung des Dateinamens der Schlange/Zeichnung
        ' Each record is a key, one space, and then the box text. Empty boxes still write their
        ' key, so every file holds the same keys in the same order.
        objWriter.WriteLine("2G01 " & CB_201.Text)                                                          'Zuweisungen der Eltern
        objWriter.WriteLine("2G10 " & CB_210.Text)
        objWriter.WriteLine("3G0101 " & CB_30101.Text)                                                      'Zuweisungen der Großeltern
        objWriter.WriteLine("3G0110 " & CB_30110.Text)
        objWriter.WriteLine("3G1001 " & CB_31001.Text)                                                      'Zuweisungen der Großeltern
        objWriter.WriteLine("3G1010 " & CB_31010.Text)
        objWriter.WriteLine("2G01Z " & CB_201Z.Text)                                                        'Hinzufügen zu den Dateinamen der Eltern
        objWriter.WriteLine("2G10Z " & CB_210Z.Text)
        objWriter.WriteLine("3G0101Z " & CB_30101Z.Text)                                                    'Hinzufügen zu den Dateinamen der Großeltern
        objWriter.WriteLine("3G0110Z " & CB_30110Z.Text)
        objWriter.WriteLine("3G1001Z " & CB_31001Z.Text)                                                    'Hinzufügen zu den Dateinamen der Großeltern
        objWriter.WriteLine("3G1010Z " & CB_31010Z.Text)


        objWriter.WriteLine("4G010101 " & CB_4010101.Text)
        objWriter.WriteLine("4G010110 " & CB_4010110.Text)
        objWriter.WriteLine("4G011001 " & CB_4011001.Text)
        objWriter.WriteLine("4G011010 " & CB_4011010.Text)

        objWriter.WriteLine("4G100101 " & CB_4100101.Text)
        objWriter.WriteLine("4G100110 " & CB_4100110.Text)
        objWriter.WriteLine("4G101001 " & CB_4101001.Text)
        objWriter.WriteLine("4G101010 " & CB_4101010.Text)


        objWriter.WriteLine("4G010101Z " & CB_4010101Z.Text)
        objWriter.WriteLine("4G010110Z " & CB_4010110Z.Text)
        objWriter.WriteLine("4G011001Z " & CB_4011001Z.Text)
        objWriter.WriteLine("4G011010Z " & CB_4011010Z.Text)

        objWriter.WriteLine("4G100101Z " & CB_4100101Z.Text)
        objWriter.WriteLine("4G100110Z " & CB_4100110Z.Text)
        objWriter.WriteLine("4G101001Z " & CB_4101001Z.Text)
        objWriter.WriteLine("4G101010Z " & CB_4101010Z.Text)

        objWriter.WriteLine("Geschlecht " & Lbl_Gender.Text) 'Hinzufügen des Geschlechtes der Zeichnung

       


        objWriter.WriteLine("FREI1 ") 'Platz für weitere Parameter z. B. wenn weitere Generationen zulässig sind - nicht mit Inhalt!
        objWriter.WriteLine("FREI2 ") 'Platz für weitere Parameter z. B. wenn weitere Generationen zulässig sind - nicht mit Inhalt!
        objWriter.WriteLine("FREI3 ") 'Platz für weitere Parameter z. B. wenn weitere Generationen zulässig sind - nicht mit Inhalt!
        objWriter.WriteLine("FREI4 ") 'Platz für weitere Parameter z. B. wenn weitere Generationen zulässig sind - nicht mit Inhalt!
        objWriter.WriteLine("FREI5 ") 'Platz für weitere Parameter z. B. wenn weitere Generationen zulässig sind - nicht mit Inhalt!
        objWriter.WriteLine("FREI6 ") 'Platz für weitere Parameter z. B. wenn weitere Generationen zulässig sind - nicht mit Inhalt!
        objWriter.WriteLine("FREI7 ") 'Platz für weitere Parameter z. B. wenn weitere Generationen zulässig sind - nicht mit Inhalt!
        objWriter.WriteLine("FREI8 ") 'Platz für weitere Parameter z. B. wenn weitere Generationen zulässig sind - nicht mit Inhalt!
        objWriter.WriteLine("FREI9 ") 'Platz für weitere Parameter z. B. wenn weitere Generationen zulässig sind - nicht mit Inhalt!
        objWriter.WriteLine("FREI0 ") 'Platz für weitere Parameter z. B. wenn weitere Generationen zulässig sind - nicht mit Inhalt!

        objWriter.Close()                                           'Datei schließen
        If MsgBox("Daten wurden erfolgreich gespeichert!" & vbCrLf & "Beenden?", MsgBoxStyle.YesNo, "Speichern...") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()       'Schließen des Formulars
    End Sub

    Private Sub Btn_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Print.Click
        Dim dd As Boolean
        ' The fallback printer is written back to ModulS, so it stays set for later prints.
        If ModulS.Drucker = "" Then
            ModulS.Drucker = ModulS.Drucker2
        End If

        ' PrintPage reads DBanner rather than the check box, so the box state is captured here for
        ' each print.
        dd = CB_Banner.Checked
        If dd = True Then
            DBanner = True
        Else
            DBanner = False
        End If

        Me.P_Stammbaum.PrinterSettings.PrinterName = ModulS.Drucker                     'Drucker der verwendet werden soll
        ' PrintPage places text up to x 1016 and y 770 in hundredths of an inch. That fits a
        ' landscape sheet but runs past the width of a portrait one.
        Me.P_Stammbaum.DefaultPageSettings.Landscape = True
        Try
            ' The preview window takes the full primary screen size, and Zoom 1 shows the page at
            ' 100 percent.
            Me.PPD_Stammbaum.Width = Screen.PrimaryScreen.Bounds.Width                 'Formgröße wird der Auflösung des Bildschirms angepasst um eine korrekte Darstellung der Vorschau zu gewährleisten
            Me.PPD_Stammbaum.Height = Screen.PrimaryScreen.Bounds.Height
            Me.PPD_Stammbaum.PrintPreviewControl.Zoom = 1


        Catch
        End Try
        Me.PPD_Stammbaum.ShowDialog()                                                  'Aufruf des PrintPreview mit hinterlegter PrintDocumentedition
    End Sub

    Private Sub P_Stammbaum_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles P_Stammbaum.PrintPage
        Dim Bezeich As String   'Bezeichnungsvariable
        Dim Font As New System.Drawing.Font("Arial", 8)                                   'Fonteinstellung für den Ausdruck
        Dim FontReg As New System.Drawing.Font("Arial", 8, FontStyle.Bold)                'Fonteinstellung für den Ausdruck 
        Dim FontReg1 As New System.Drawing.Font("Courier New", 8, FontStyle.Bold)         'Fonteinstellung für den Ausdruck
        Dim FontRegWERT1 As New System.Drawing.Font("Arial", 10)                          'Fonteinstellung für den Ausdruck
        Dim FontRegWERT As New System.Drawing.Font("Arial", 10, FontStyle.Bold)           'Fonteinstellung für den Ausdruck
        Dim g As Graphics = e.Graphics                      'Eigenschaften des Graphics Element eines Druckvorganges werden übernommen
        Dim pi As New Pen(System.Drawing.Color.Black, 1)    'Eigenschaften des Druckstiftes wird übernommen
        Dim myImage As Image = Nothing
        Dim Farbe1 As New Color
        Dim Farbe2 As New Color
        Dim Weisse As New Color
        Farbe1 = (Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B))
        Farbe2 = (Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B))
        Weisse = (Color.FromArgb(255, 255, 255))

        ' Date.Today converts to text without a time part, since its time is midnight.
        g.DrawString(Date.Today, FontReg, Brushes.Black, -5 + 35, -5 + 35) 'Ausgabe von Text in das Druckdokument
        g.DrawString("Stammbaum", FontReg, Brushes.Black, -5 + 35, -5 + 53) 'Ausgabe von Text in das Druckdokument
        g.DrawString("(Eltern)", FontReg, Brushes.Gray, -5 + 275, -5 + 749) 'Ausgabe von Text in das Druckdokument
        g.DrawString("(Großeltern)", FontReg, Brushes.Gray, -5 + 575, -5 + 749) 'Ausgabe von Text in das Druckdokument
        g.DrawString("(Urgroßeltern)", FontReg, Brushes.Gray, -5 + 875, -5 + 749)
        ' The address block sits at x 30, with one line every 18 units from y 620 to 728. Firma
        ' and Telefon are left out when empty but keep their slot, so the lines below never move
        ' up. E-mail and web print independently of the address check box.
        Dim yDif As Integer = 50
        Dim xDif As Integer = 30

        If CB_Anschrift.Checked = True Then
            If VFirma <> "" Then
                g.DrawString("Firma            : " & VFirma, FontReg, Brushes.Black, xDif, yDif + 570)
            End If
            g.DrawString("Name            : " & VName, FontReg, Brushes.Black, xDif, yDif + 588)
            g.DrawString("Straße & Nr. : " & VStrNr, FontReg, Brushes.Black, xDif, yDif + 606)
            g.DrawString("PLZ / Ort       : " & VPLZOrt, FontReg, Brushes.Black, xDif, yDif + 624)
            If VTelefon <> "" Then
                g.DrawString("Telefon         : " & VTelefon, FontReg, Brushes.Black, xDif, yDif + 642)
            End If
        End If
        If CB_eMail.Checked = True Then
            g.DrawString("e-Mail            : " & VMail, FontReg, Brushes.Black, xDif, yDif + 660)
        End If
        If CB_WWW.Checked = True Then
            g.DrawString("Web               : " & VHomepage, FontReg, Brushes.Black, xDif, yDif + 678)
        End If

        Dim brush1 As SolidBrush = New SolidBrush(Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B))         'Erstellung des SolidBrush zur Ausgabe der Hintergrundfarbe der Schlange
        Dim brush2 As SolidBrush = New SolidBrush(Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B))         'Erstellung des SolidBrush zur Ausgabe der Hintergrundfarbe der Schlange
        Dim brush3 As SolidBrush = New SolidBrush(Color.FromArgb(255, 255, 255))         'Erstellung des SolidBrush zur Ausgabe der Hintergrundfarbe der Schlange
       



        ' The chart is drawn from the G fields taken over on opening, not from the combo boxes.
        ' Choices made in this form are written by Speichern but are not what this page prints.
        Bezeich = Replace(G1, ".csx", "")
        ' The text must match exactly. 0.1 fills the animal's box with the first colour and 1.0
        ' with the second. "0.0.1" or an empty label fills it with white. Any other text, such as
        ' "nicht erfasst", leaves the box unfilled but still framed.
        If Lbl_Gender.Text = "0.1" Then

            e.Graphics.FillRectangle(brush1, 36, 366, 220, 60)
        ElseIf Lbl_Gender.Text = "1.0" Then
            e.Graphics.FillRectangle(brush2, 36, 366, 220, 60)
        ElseIf Lbl_Gender.Text = "0.0.1" Then
            e.Graphics.FillRectangle(brush3, 36, 366, 220, 60)

        ElseIf Lbl_Gender.Text = "" Then
            e.Graphics.FillRectangle(brush3, 36, 366, 220, 60)
        End If

        ' From top to bottom, the box shows gender at y 370, drawing at 388 and name at 406.
        g.DrawString(Bezeich, FontReg, Brushes.Black, 40, 406)

        g.DrawString(GZ, Font, Brushes.Black, 40, 388)           'Ausgabe der Zeichnung

        g.DrawString(Lbl_Gender.Text, FontReg, Brushes.Black, 40, 370)           'Ausgabe des Geschlechts

        g.DrawRectangle(pi, 36, 366, 220, 60)

        ' Boxes are 220 by 60 units, and the columns start at x 196, 496 and 796, which is 300
        ' apart. Every 0.1 box uses brush1 (button "Farbe 0.1") and every 1.0 box uses brush2. The
        ' ".csx" is stripped only from names, not from the morph lines.
        e.Graphics.FillRectangle(brush1, 196, 176, 220, 60)
        g.DrawString("0.1", FontReg, Brushes.Black, 200, 180)
        g.DrawString(Replace(G201, ".csx", ""), FontReg, Brushes.Black, 200, 198)       
        g.DrawRectangle(pi, 196, 176, 220, 60)
        g.DrawString(G201Z, Font, Brushes.Black, 200, 216)

        e.Graphics.FillRectangle(brush2, 196, 536, 220, 60)
        g.DrawString("1.0", FontReg, Brushes.Black, 200, 540)
        g.DrawString(Replace(G210, ".csx", ""), FontReg, Brushes.Black, 200, 558)
        g.DrawRectangle(pi, 196, 536, 220, 60)
        g.DrawString(G210Z, Font, Brushes.Black, 200, 576)

        e.Graphics.FillRectangle(brush1, 496, 240, 220, 60)
        g.DrawString("0.1", FontReg, Brushes.Black, 500, 244)
        g.DrawString(Replace(G30101, ".csx", ""), FontReg, Brushes.Black, 500, 262)
        g.DrawRectangle(pi, 496, 240, 220, 60)
        g.DrawString(G30101Z, Font, Brushes.Black, 500, 280)

        e.Graphics.FillRectangle(brush2, 496, 110, 220, 60)
        g.DrawString("1.0", FontReg, Brushes.Black, 500, 114)
        g.DrawString(Replace(G30110, ".csx", ""), FontReg, Brushes.Black, 500, 132)
        g.DrawRectangle(pi, 496, 110, 220, 60)
        g.DrawString(G30110Z, Font, Brushes.Black, 500, 150)

        e.Graphics.FillRectangle(brush1, 496, 482, 220, 60)
        g.DrawString("0.1", FontReg, Brushes.Black, 500, 486)
        g.DrawString(Replace(G31001, ".csx", ""), FontReg, Brushes.Black, 500, 504)
        g.DrawRectangle(pi, 496, 482, 220, 60)
        g.DrawString(G31001Z, Font, Brushes.Black, 500, 522)

        e.Graphics.FillRectangle(brush2, 496, 600, 220, 60)
        g.DrawString("1.0", FontReg, Brushes.Black, 500, 604)
        g.DrawString(Replace(G31010, ".csx", ""), FontReg, Brushes.Black, 500, 622)
        g.DrawRectangle(pi, 496, 600, 220, 60)
        g.DrawString(G31010Z, Font, Brushes.Black, 500, 640)

   
        e.Graphics.FillRectangle(brush1, 796, 240, 220, 60)
        g.DrawString("0.1", FontReg, Brushes.Black, 800, 244)
        g.DrawString(Replace(G4010101, ".csx", ""), FontReg, Brushes.Black, 800, 264)
        g.DrawRectangle(pi, 796, 240, 220, 60)
        g.DrawString(G4010101Z, Font, Brushes.Black, 800, 282)

        e.Graphics.FillRectangle(brush2, 796, 310, 220, 60)
        g.DrawString("1.0", FontReg, Brushes.Black, 800, 314)
        g.DrawString(Replace(G4010110, ".csx", ""), FontReg, Brushes.Black, 800, 332)
        g.DrawRectangle(pi, 796, 310, 220, 60)
        g.DrawString(G4010110Z, Font, Brushes.Black, 800, 350)

        e.Graphics.FillRectangle(brush1, 796, 42, 220, 60)
        g.DrawString("0.1", FontReg, Brushes.Black, 800, 46)
        g.DrawString(Replace(G4011001, ".csx", ""), FontReg, Brushes.Black, 800, 64)
        g.DrawRectangle(pi, 796, 42, 220, 60)
        g.DrawString(G4011001Z, Font, Brushes.Black, 800, 82)

        e.Graphics.FillRectangle(brush2, 796, 110, 220, 60)
        g.DrawString("1.0", FontReg, Brushes.Black, 800, 114)
        g.DrawString(Replace(G4011010, ".csx", ""), FontReg, Brushes.Black, 800, 132)
        g.DrawRectangle(pi, 796, 110, 220, 60)
        g.DrawString(G4011010Z, Font, Brushes.Black, 800, 150)

        e.Graphics.FillRectangle(brush1, 796, 480, 220, 60)
        g.DrawString("0.1", FontReg, Brushes.Black, 800, 484)
        g.DrawString(Replace(G4100101, ".csx", ""), FontReg, Brushes.Black, 800, 502)
        g.DrawRectangle(pi, 796, 480, 220, 60)
        g.DrawString(G4100101Z, Font, Brushes.Black, 800, 522)

        e.Graphics.FillRectangle(brush2, 796, 412, 220, 60)
        g.DrawString("1.0", FontReg, Brushes.Black, 800, 416)
        g.DrawString(Replace(G4100110, ".csx", ""), FontReg, Brushes.Black, 800, 434)
        g.DrawRectangle(pi, 796, 412, 220, 60)
        g.DrawString(G4100110Z, Font, Brushes.Black, 800, 452)

        e.Graphics.FillRectangle(brush1, 796, 668, 220, 60)
        g.DrawString("0.1", FontReg, Brushes.Black, 800, 672)
        g.DrawString(Replace(G4101001, ".csx", ""), FontReg, Brushes.Black, 800, 690)
        g.DrawRectangle(pi, 796, 668, 220, 60)
        g.DrawString(G4101001Z, Font, Brushes.Black, 800, 708)

        e.Graphics.FillRectangle(brush2, 796, 600, 220, 60)
        g.DrawString("1.0", FontReg, Brushes.Black, 800, 604)
        g.DrawString(Replace(G4101010, ".csx", ""), FontReg, Brushes.Black, 800, 622)
        g.DrawRectangle(pi, 796, 600, 220, 60)
        g.DrawString(G4101010Z, Font, Brushes.Black, 800, 640)

        ' Each line runs from a child's right edge, for example x 416 = 196 + 220, to one unit
        ' before the next column. All ends are literal, so moving a box means moving its two lines
        ' as well.
        g.DrawLine(pi, 130, 366, 195, 198)                     'Eltern
        g.DrawLine(pi, 130, 426, 195, 565)
        g.DrawLine(pi, 416, 572, 495, 515)                     'Großeltern
        g.DrawLine(pi, 416, 572, 495, 645)
        g.DrawLine(pi, 416, 202, 495, 145)
        g.DrawLine(pi, 416, 202, 495, 275)
        g.DrawLine(pi, 716, 140, 795, 70)
        g.DrawLine(pi, 716, 140, 795, 140)
        g.DrawLine(pi, 716, 270, 795, 340)
        g.DrawLine(pi, 716, 270, 795, 270)

        g.DrawLine(pi, 716, 510, 795, 440)
        g.DrawLine(pi, 716, 510, 795, 510)
        g.DrawLine(pi, 716, 630, 795, 700)
        g.DrawLine(pi, 716, 630, 795, 630)

        ' No logo is printed unless the check box was ticked. When Banner is set in Config.ini,
        ' the configured width and height are scaled to the page. Otherwise the logo is drawn at a
        ' fixed 180 by 180, 32 units higher. The path comes from O_Logo, and an unreadable file
        ' prints the chart without a logo.
        If DBanner = True Then
            If VBanner = True Then
                Try
                    myImage = Image.FromFile(O_Logo)
                    Dim Dimms As System.Drawing.RectangleF = Me.P_Stammbaum.DefaultPageSettings.PrintableArea
                    Dim PW As Integer = CInt(Dimms.Width)
                    ' The banner is scaled in steps of one thirtieth of the printable width. The
                    ' division yields a Double that is rounded on assignment: a width of 1069
                    ' gives 35.63, stored as 36, so a configured Breite of 5 draws 180 units wide.
                    PW = PW / 30
                    Dim Breite As Integer = VBreite * PW
                    Dim Hoehe As Integer = VHoehe * PW
                    g.DrawImage(myImage, -5 + 285, -5 + 357, Breite, Hoehe)
                Catch
                    myImage = Nothing
                End Try
            Else
                Try
                    myImage = Image.FromFile(O_Logo)
                    g.DrawImage(myImage, -5 + 285, -5 + 325, 180, 180)
                Catch
                    myImage = Nothing
                End Try
            End If
        End If

        g.DrawString("Dieses Dokument wurde mit dem Programm Schlangenverwaltung erstellt - Sie erhalten dieses Programm kostenlos unter http://www.schlangensoftware.example oder http://www.reptilienprogramm.example", Font, Brushes.Gray, 70, 770)
        If myImage IsNot Nothing Then myImage.Dispose()
        Font.Dispose()
        FontReg.Dispose()
        FontReg1.Dispose()
        FontRegWERT1.Dispose()
        FontRegWERT.Dispose()
        pi.Dispose()
        brush1.Dispose()
        brush2.Dispose()
        brush3.Dispose()
    End Sub

    Private Sub Btn_HG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_HG1.Click
        Dim oFrm As Integer = CD_H1.ShowDialog()                                        'Farbauswahl anzeigen
        If oFrm <> DialogResult.OK Then Exit Sub
        A_Farbe1_R = CD_H1.Color.R
        A_Farbe1_G = CD_H1.Color.G
        A_Farbe1_B = CD_H1.Color.B
        If oFrm = DialogResult.OK Then
            ROT1 = A_Farbe1_R
            GELB1 = A_Farbe1_G
            BLAU1 = A_Farbe1_B
        End If
        Try     'Ausgabe der Zahlenwerte der gewählten Farbe im Form
            Lbl_Farbe1.Text = "R: " & A_Farbe1_R & " G: " & A_Farbe1_G & " B: " & A_Farbe1_B
            Me.PB_HG1.BackColor = Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B)
            Me.Btn_HG1.BackColor = Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B)
        Catch
        End Try
    End Sub

    Private Sub Btn_HG2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_HG2.Click
        Dim oFrm As Integer = CD_H2.ShowDialog()                                        'Farbauswahl anzeigen
        If oFrm <> DialogResult.OK Then Exit Sub
        A_Farbe2_R = CD_H2.Color.R
        A_Farbe2_G = CD_H2.Color.G
        A_Farbe2_B = CD_H2.Color.B
        If oFrm = DialogResult.OK Then
            ROT2 = A_Farbe2_R
            GELB2 = A_Farbe2_G
            BLAU2 = A_Farbe2_B
        End If

        Try     'Ausgabe der Zahlenwerte der gewählten Farbe im Form
            Lbl_Farbe2.Text = "R: " & A_Farbe2_R & " G: " & A_Farbe2_G & " B: " & A_Farbe2_B
            Me.PB_HG2.BackColor = Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B)
            Me.Btn_HG2.BackColor = Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B)
        Catch
        End Try
    End Sub
End Class
