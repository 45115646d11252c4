Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

''' <summary>
''' Prints a one-page sales form for an animal chosen from the *.csx files, then appends the sale to
''' Verkauf.csv. PrintPage gets its data only through fields: Load fills the seller data, and the
''' print click fills the K_ fields and, through Tier_Lesen, Angaben.
''' </summary>
Public Class Verkauf
    ''' <summary>
    ''' Holds the lines of the chosen .csx, counted from 0, as read by Feld; it is Nothing until
    ''' Tier_Lesen has run.
    ''' </summary>
    Public Text1() As String = Nothing
    ''' <summary>
    ''' Bezeichnung und Wert je Zeile der Tierangaben, aus der .csx des gewählten Tieres.
    ''' </summary>
    Public Angaben As New List(Of String())

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim brush As New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(brush, New Rectangle(0, 0, Me.Width, Me.Height))
        brush.Dispose()

    End Sub

    Private Sub Verkauf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Nur die Tiere (*.csx) aus dem Programmordner werden angeboten.
        Try
            ' Only bare file names go into the list, so Tier_Lesen rebuilds the path from
            ' AppPathV. Subfolders are not searched, and a listing error leaves the list partial.
            For Each strFileName As String In My.Computer.FileSystem.GetFiles(AppPathV)
                Dim Datei2 As String = Path.GetFileName(strFileName)
                If Datei2 Like "*.csx" Then CB_Tier.Items.Add(Datei2)
            Next
        Catch
        End Try

        DTP_Datum.Value = Date.Today

        'Stammdaten des Verkäufers
        Try
            ' All ten reads share one Try, so the first one that throws leaves itself and every
            ' later field here at its earlier value.
            O_Firma = INIGetValue(".\Config.ini", "Stammdaten", "Firma")
            O_Name1 = INIGetValue(".\Config.ini", "Stammdaten", "Name")
            O_StrNr = INIGetValue(".\Config.ini", "Stammdaten", "StrNr")
            O_PLZOrt = INIGetValue(".\Config.ini", "Stammdaten", "PLZOrt")
            O_Telefon = INIGetValue(".\Config.ini", "Stammdaten", "Telefon")
            O_Mail = INIGetValue(".\Config.ini", "Stammdaten", "e-Mail")
            O_Homepage = INIGetValue(".\Config.ini", "Stammdaten", "Homepage")
            O_Logo = INIGetValue(".\Config.ini", "Stammdaten", "Logo")
            O_Stempel = INIGetValue(".\Config.ini", "Stammdaten", "Stempel")
            O_Watermark = INIGetValue(".\Config.ini", "Stammdaten", "WasserZ")
        Catch
        End Try
        Try
            ' This read has its own Try, so a failing margin falls back to 0 without touching the
            ' other fields.
            O_RandL = INIGetValue(".\Config.ini", "Stammdaten", "RL")
        Catch
            O_RandL = 0
        End Try
        Try
            O_Waehrung = INIGetValue(".\Config.ini", "Stammdaten", "Waehrung")
        Catch
            O_Waehrung = "€"
        End Try
        'Abgabebedingungen aus Optionen
        Try
            ' The file is read in the system's default code page, like the .csx files and
            ' Verkauf.csv; without it the conditions block prints empty.
            O_AbgabeT = File.ReadAllText(AppPathV & "\abgabe.txt", System.Text.Encoding.Default)
        Catch
            O_AbgabeT = ""
        End Try

    End Sub

    ''' <summary>
    ''' Liest die .csx des Tieres K_Korni: Zeile 1 Geburtsdatum, 2 Geschlecht, 3 Zeichnung,
    ''' 4 und 5 die Elterntiere, 18 die Gattung. ZBez ist die Bezeichnung für Preis.
    ''' </summary>
    Private Sub Tier_Lesen()

        Dim Sreader As New StreamReader(AppPathV & "\" & K_Korni, System.Text.Encoding.Default)
        Text1 = Split(Sreader.ReadToEnd, vbNewLine)
        Sreader.Close()

        ' Angaben is cleared first, so a second print in the same form does not stack the previous
        ' animal's rows.
        Angaben.Clear()
        Angaben.Add({"Name:", Replace(K_Korni, ".csx", "")})
        Angaben.Add({"Gattung:", Feld(18)})
        Angaben.Add({"Geschlecht:", Feld(2)})
        Angaben.Add({"Zeichnung:", Feld(3)})
        Angaben.Add({"Geburtsdatum:", Feld(1)})
        Angaben.Add({"Elterntier 1.0:", Replace(Feld(4), ".csx", "")})
        Angaben.Add({"Elterntier 0.1:", Replace(Feld(5), ".csx", "")})

        ' Joins the file name, then Gattung, Geschlecht and Zeichnung, then "geb." and the birth
        ' date, all comma separated.
        ZBez = Angaben(0)(1) & ", " & Feld(18) & ", " & Feld(2) & ", " & Feld(3) & ", geb. " & Feld(1)

    End Sub

    ''' <summary>
    ''' Returns the text after the first space of line Nr, trimmed. For 'E0X10 Vater.csx', InStr
    ''' gives 6, Mid from 6 gives ' Vater.csx', and Trim leaves 'Vater.csx'.
    ''' </summary>
    Private Function Feld(ByVal Nr As Integer) As String
        Try
            Return Trim(Mid(Text1(Nr), InStr(1, Text1(Nr), " "), 999))
        Catch
            Return ""
        End Try
    End Function

    Private Sub Btn_Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Drucken.Click

        If CB_Tier.Text = "" Then
            MsgBox("Bitte wählen Sie ein Tier aus!", MsgBoxStyle.Information, "Verkaufsformular...")
            Exit Sub
        End If
        If Drucker = "" Then
            MsgBox("Sie haben noch keinen Drucker in den Stammdaten hinterlegt!", MsgBoxStyle.Critical, "Drucken...")
            Exit Sub
        End If

        ' These values are copied into the shared K_ fields that PrintPage and Verkauf_Speichern
        ' read. K_Datum is the picker's displayed text, so the form and the CSV show the control's
        ' date format.
        K_Korni = CB_Tier.Text
        K_Name = TB_Kaeufer.Text
        K_Datum = DTP_Datum.Text
        If CB_Abgabe.Checked = True Then Verkaufstext = 1 Else Verkaufstext = 0
        Try
            ' Must run before printing, because it refills Angaben and ZBez for this animal.
            Tier_Lesen()
        Catch
            MsgBox("Die Datei " & K_Korni & " konnte nicht gelesen werden!", MsgBoxStyle.Critical, "Verkaufsformular...")
            Exit Sub
        End Try

        ' Preis lässt K_Preis und VerkaufAus bei leerem Preis unverändert, daher beide vorher
        ' zurücksetzen: ein leerer Preis druckt ein leeres Preisfeld, Abbruch druckt nichts.
        K_Preis = ""
        VerkaufAus = 0
        Dim P As New Preis
        P.ShowDialog()
        If VerkaufAus = 1 Then Exit Sub

        P_Verkauf.PrinterSettings.PrinterName = Drucker
        If CB_Vorschau.Checked = True Then
            Try
                PPD_Verkauf.Width = Screen.PrimaryScreen.Bounds.Width
                PPD_Verkauf.Height = Screen.PrimaryScreen.Bounds.Height
                PPD_Verkauf.PrintPreviewControl.Zoom = 1
            Catch
            End Try
            PPD_Verkauf.ShowDialog()
        Else
            Drucken(P_Verkauf)
        End If

        ' Runs after the preview closes or Drucken returns, so the sale is logged whichever path
        ' was taken.
        Verkauf_Speichern()

    End Sub

    ''' <summary>
    ''' Hängt den Verkauf als eine Zeile Datum;Tier;Käufer;Preis;Währung an Verkauf.csv an.
    ''' </summary>
    Private Sub Verkauf_Speichern()
        Try
            ' Fields are joined unquoted with semicolons; for example, Anna.csx sold for 150 in €
            ' gives '<date>;Anna;<buyer>;150;€'.
            File.AppendAllText(AppPathV & "\Verkauf.csv", K_Datum & ";" & Replace(K_Korni, ".csx", "") & ";" & K_Name & ";" & K_Preis & ";" & O_Waehrung & vbNewLine, System.Text.Encoding.Default)
        Catch
            MsgBox("Der Verkauf konnte nicht in Verkauf.csv eingetragen werden!", MsgBoxStyle.Critical, "Verkauf speichern...")
        End Try
    End Sub

    ''' <summary>
    ''' Coordinates are in hundredths of an inch, GDI+'s default for printer pages; labels start at
    ''' X = 80, with values 160 to their right.
    ''' </summary>
    Private Sub P_Verkauf_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles P_Verkauf.PrintPage
        Dim aPage As Graphics = e.Graphics
        Dim myPen As Pen = New Pen(Drawing.Color.Black, 1)
        Dim myFont As Font = New Font("Arial", 8)
        Dim mySmallFont As Font = New Font("Arial", 10)
        Dim mySmallFontB As Font = New Font("Arial", 10, FontStyle.Bold)
        Dim myLargeFont As Font = New Font("Arial", 16, FontStyle.Bold)
        Dim Bild As Image
        Dim Faktor As Double
        Dim X As Integer = 80
        Dim Y As Integer

        'Wasserzeichen in der Seitenmitte, hinter dem Text
        Try
            Bild = Image.FromFile(O_Watermark)
            ' Scales the image to fit 500 by 500 keeping its aspect ratio: a 1000 x 500 image gets
            ' Faktor 0.5 and is drawn 500 x 250 at (163, 459), centred on (413, 584).
            Faktor = Math.Min(500 / Bild.Width, 500 / Bild.Height)
            aPage.DrawImage(Bild, CInt(413 - Bild.Width * Faktor / 2), CInt(584 - Bild.Height * Faktor / 2), CInt(Bild.Width * Faktor), CInt(Bild.Height * Faktor))
        Catch
        End Try
        If Demo = 1 Then
            aPage.DrawString("DEMOVERSION", New Font("Arial", 60, FontStyle.Bold), Brushes.LightGray, 90, 520)
        End If

        'Logo, um O_RandL mm nach rechts versetzt (1 mm = 100 / 25,4 Hundertstel Zoll)
        Try
            Bild = Image.FromFile(O_Logo)
            ' Fits the logo into 400 x 100; O_RandL = 10 moves it CInt(39.37) = 39 units right, to
            ' x = 119.
            Faktor = Math.Min(400 / Bild.Width, 100 / Bild.Height)
            aPage.DrawImage(Bild, X + CInt(O_RandL * 100 / 25.4), 40, CInt(Bild.Width * Faktor), CInt(Bild.Height * Faktor))
        Catch
        End Try

        'Verkäufer
        Y = 40
        ' Prints seven rows 14 apart from y = 40, so the last lands at 124; an empty value still
        ' takes its row.
        For Each Zeile As String In {O_Firma, O_Name1, O_StrNr, O_PLZOrt, O_Telefon, O_Mail, O_Homepage}
            aPage.DrawString(Zeile, myFont, Brushes.Black, 560, Y)
            Y = Y + 14
        Next

        aPage.DrawString("Verkaufsformular", myLargeFont, Brushes.Black, X, 180)

        'Tier mit Elterntieren
        Y = 240
        aPage.DrawString("Tier", mySmallFontB, Brushes.Black, X, Y)
        ' The seven rows in Angaben take Y from 240 to 380, so the Verkauf heading below lands at
        ' 420.
        For Each Angabe As String() In Angaben
            Y = Y + 20
            aPage.DrawString(Angabe(0), mySmallFont, Brushes.Black, X, Y)
            aPage.DrawString(Angabe(1), mySmallFont, Brushes.Black, X + 160, Y)
        Next

        'Käufer, Datum und Preis
        Y = Y + 40
        aPage.DrawString("Verkauf", mySmallFontB, Brushes.Black, X, Y)
        Y = Y + 20
        aPage.DrawString("Käufer:", mySmallFont, Brushes.Black, X, Y)
        aPage.DrawString(K_Name, mySmallFont, Brushes.Black, X + 160, Y)
        Y = Y + 20
        aPage.DrawString("Verkaufsdatum:", mySmallFont, Brushes.Black, X, Y)
        aPage.DrawString(K_Datum, mySmallFont, Brushes.Black, X + 160, Y)
        Y = Y + 20
        aPage.DrawString("Preis:", mySmallFont, Brushes.Black, X, Y)
        aPage.DrawString(K_Preis & " " & O_Waehrung, mySmallFont, Brushes.Black, X + 160, Y)

        If Verkaufstext = 1 Then
            Y = Y + 40
            aPage.DrawString("Abgabebedingungen", mySmallFontB, Brushes.Black, X, Y)
            ' The conditions wrap inside a box 667 wide from Y + 20 down to y = 920, above the
            ' stamp and signature lines; longer text is cut off.
            aPage.DrawString(O_AbgabeT, myFont, Brushes.Black, New RectangleF(X, Y + 20, 667, 900 - Y))
        End If

        'Unterschriften, der Stempel über der Zeile des Verkäufers
        Try
            Bild = Image.FromFile(O_Stempel)
            ' Fits the stamp into 250 x 90 with its bottom edge at y = 1030, just above the
            ' seller's line at 1035.
            Faktor = Math.Min(250 / Bild.Width, 90 / Bild.Height)
            aPage.DrawImage(Bild, X, 1030 - CInt(Bild.Height * Faktor), CInt(Bild.Width * Faktor), CInt(Bild.Height * Faktor))
        Catch
        End Try
        aPage.DrawLine(myPen, X, 1035, X + 280, 1035)
        ' Both lines are 280 wide; the buyer's ends at X + 667, the same right edge as the
        ' conditions box.
        aPage.DrawLine(myPen, X + 387, 1035, X + 667, 1035)
        aPage.DrawString("Datum, Unterschrift Verkäufer", myFont, Brushes.Black, X, 1040)
        aPage.DrawString("Datum, Unterschrift Käufer", myFont, Brushes.Black, X + 387, 1040)

        e.HasMorePages = False
    End Sub

    Private Sub Btn_Schliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Schliessen.Click
        Me.Close()
    End Sub

End Class
