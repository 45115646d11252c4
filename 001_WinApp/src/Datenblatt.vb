' Prints data sheets for records stored as .csx text files, one print job per checked file. The
' load handler lists the .csx files in AppPathV and sets default cutoff dates. The print button
' copies the pickers' dates into fields, reads the chosen file into Text1 line by line, and hands
' P_Datenblatt to the preview dialog or to Drucken. The PrintPage handler then reads Text1, the
' date fields and the checkbox flags. It lays out a header, tables of feedings, molts, clutches
' and body weights, and optional sale data. Zeiger is the only state kept between PrintPage calls,
' and it decides what a follow-up page starts with.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Public Class Datenblatt
    Public objDateiMacher As StreamWriter
    Public objDateiLeser As StreamReader
    ''' <summary>
    ''' Lines of the file being printed, each a key, a space, then a value. Fixed positions 1 to 11,
    ''' 17 and 18 hold the header fields, and the tables scan the remaining lines for keyed entries.
    ''' </summary>
    Public Text1() As String = Nothing
    Public Sreader As StreamReader
    Public strContents As String

    ''' <summary>
    ''' Name of the .csx file being printed. PrintPage strips the extension in place, so from the
    ''' second page on it no longer ends in ".csx".
    ''' </summary>
    Public Dateiname As String
    ''' <summary>
    ''' Entries dated before these cutoffs are left out of the matching table. They are set from the
    ''' date pickers on each print click.
    ''' </summary>
    Public DatumF As Date         'Datum Fütterungsübersicht
    Public DatumH As Date         'Datum Häutungsübersicht
    Public DatumG As Date         'Datum Gelegeübersicht
    Public DatumKG As Date        'Datum Körpergewichtübersicht
    ''' <summary>
    ''' These flags mirror the checkboxes through their CheckedChanged handlers, so PrintPage can
    ''' read them.
    ''' </summary>
    Public CBPict As Boolean      'Bilder drucken Checkbox
    Public CBVerkauf As Boolean   'Verkaufsdaten drucken Checkbox
    Public CBEltern As Boolean    'Elterntiere drucken Checkbox
    Public CBKauf As Boolean      'Kaufdaten drucken Checkbox
    ''' <summary>
    ''' Page state kept between PrintPage calls: 0 starts with header and feeding table, 1 starts
    ''' with the molt table after feedings filled a page, 2 prints header, weight table and sale
    ''' data. It is reset to 0 when the last page is done.
    ''' </summary>
    Dim Zeiger As Integer = 0

    ''' <summary>
    ''' Fills the whole form with a top-to-bottom gradient between the two configured colors; the
    ''' brush is disposed at once because every paint creates a new one.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        '' Background malen
        '' nur wo es nötig ist
        Dim Gradient As Rectangle = New Rectangle(0, 0, Width, Height)
        Dim Brush As LinearGradientBrush = New LinearGradientBrush(Gradient, Color.FromArgb( _
                O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), _
                LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(Brush, Gradient)
        Brush.Dispose()
    End Sub

    Private Sub Datenblatt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'nur für Demo Funktion druck unterdrücken
        If Demo = 1 Then Btn_Druck.Visible = False

        ' Default cutoffs are feedings three months back, molts and weights six months, and
        ' clutches two years; the user can change them before printing.
        DTP_Futter.Text = DateAdd(DateInterval.Month, -3, Today)
        DTP_Haut.Text = DateAdd(DateInterval.Month, -6, Today)
        DTP_KGewicht.Text = DateAdd(DateInterval.Month, -6, Today)
        DTP_Gelege.Text = DateAdd(DateInterval.Month, -24, Today)

        Try
            ' If AppPathV can't be listed, the exception is swallowed and the list stays empty, so
            ' the print button stays disabled.
            For Each strFileName As String In My.Computer.FileSystem.GetFiles(AppPathV)
                Dim Datei2 As String
                Datei2 = System.IO.Path.GetFileName(strFileName)
                If Datei2 Like "*.csx" Then
                    CBL_Druck.Items.Add(Datei2)
                Else
                    '... aussortieren / nicht mitnehmen
                End If
            Next
        Catch
        End Try

        ' It is enabled again only once at least one file is checked.
        Btn_Druck.Enabled = False

        '*** Währungseinheit abholen aus DB oder aus INI
        Try
            ' On any failure reading the INI value, the euro sign is used as the currency.
            O_Waehrung = INIGetValue(".\Config.ini", "Stammdaten", "Waehrung")
        Catch
            O_Waehrung = "€"
        End Try
    End Sub

    ''' <summary>
    ''' Called once per page by printing or preview. Each call draws the header again, then
    ''' continues according to Zeiger. Setting e.HasMorePages to True and leaving makes the
    ''' framework call it again for the next page. All locals, including the row counters, start
    ''' fresh on every call.
    ''' </summary>
    Private Sub P_Datenblatt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles P_Datenblatt.PrintPage
        Dim myPen As Pen = New Pen(Drawing.Color.Black, 1)
        Dim mySolidBrushG As New SolidBrush(Drawing.Color.LightGreen)
        Dim mySolidBrushY As New SolidBrush(System.Drawing.Color.LightYellow)

        Dim myFont As Font = New Font("Arial", 6)
        Dim myFontBold As Font = New Font("Arial", 6, FontStyle.Bold)
        Dim myFontUl As Font = New Font("Arial", 6, FontStyle.Underline)
        Dim mySmallFont As Font = New Font("Arial", 8)
        Dim mySmallFontB As Font = New Font("Arial", 8, FontStyle.Bold)
        Dim myMidFont As Font = New Font("Arial", 10)
        Dim myMidFontB As Font = New Font("Arial", 10, FontStyle.Bold)
        Dim myLargeFont As Font = New Font("Arial", 12, FontStyle.Bold)

        Dim mypic As Image = Nothing
        Dim aPage As Graphics = e.Graphics
        Dim MotherZ10 As Integer = 10
        Dim Geschlecht As String = "0.0"
        Dim et1 As String = ""
        Dim et2 As String = ""
        Dim count1 As Integer
        Dim Lines As Integer
        Dim X As Integer
        Dim Y As Integer
        Dim Zähler As Integer
        Dim Lauf As Integer
        Dim XU As Integer
        Dim YU As Integer
        Dim XO As Integer
        Dim YO As Integer
        Dim Quatsch As Object
        Dim Dxp As Double
        Dim sz As Integer
        Dim zz As Integer
        Dim hz As Integer
        Dim gz As Integer
        Dim kbz As Integer
        Dim gesamt As Integer

        ' The Finally below disposes pens, brushes, fonts and the image on every exit, including
        ' each Exit Sub used for a page break.
        Try
        If CBPict = True Then
            Try
                ' Text1(17) holds the image path, and Trim removes the space that Mid keeps. A
                ' missing or unreadable file leaves mypic Nothing.
                mypic = Image.FromFile(Trim(Mid(Text1(17), InStr(1, Text1(17), " "), 999)))
            Catch
                mypic = Nothing
            End Try
        Else
            mypic = Nothing
        End If

        X = 100
        Y = 80
        XU = 90
        YU = 70

        'rahmen und text schreiben
        aPage.FillRectangle(mySolidBrushY, XU, YU, 700, 80)
        aPage.DrawRectangle(myPen, XU, YU, 700, 80)
        Try
            ' Strips the extension: "Tier.csx" gives InStr 5, and Mid(…, 1, 4) gives "Tier".
            ' Without ".csx" the length would be -1, so Mid throws and the name is kept.
            Dateiname = Trim(Mid(Dateiname, 1, InStr(Dateiname, ".csx") - 1))
        Catch
        End Try

        aPage.DrawString("Bezeichnung: " & Dateiname, myMidFont, Drawing.Brushes.Black, X, Y - 30)
        Try
            ' Uses O_Gattung as the label when it is set, otherwise "Gattung".
            If O_Gattung <> "" Then aPage.DrawString(O_Gattung & ": " & Mid(Text1(18), InStr(1, Text1(18), " "), 999), myMidFont, Drawing.Brushes.Black, X + 400, Y - 30) Else aPage.DrawString("Gattung: " & Mid(Text1(18), InStr(1, Text1(18), " "), 999), myMidFont, Drawing.Brushes.Black, X + 400, Y - 30)
        Catch
            aPage.DrawString("Gattung: " & Mid(Text1(18), InStr(1, Text1(18), " "), 999), myMidFont, Drawing.Brushes.Black, X + 400, Y - 30)
        End Try

        Try
            ' Mid from the first space keeps that space, so a line "A B" yields " B". A line
            ' without a space gives InStr 0 and Mid throws; the surrounding Try swallows this and
            ' the field is left out.
            aPage.DrawString("Geburtsdatum: " & Mid(Text1(1), InStr(1, Text1(1), " "), 999), mySmallFont, Drawing.Brushes.Black, X, Y)
        Catch
        End Try
        Try
            aPage.DrawString("Geschlecht: " & Mid(Text1(2), InStr(1, Text1(2), " "), 999), mySmallFont, Drawing.Brushes.Black, X, Y + 20)
        Catch
        End Try
        Try
            ' Kept with its leading space, which is why the clutch table tests for " 0.1".
            Geschlecht = Mid(Text1(2), InStr(1, Text1(2), " "), 999)
        Catch
        End Try
        Try
            aPage.DrawString("Zeichnung: " & Mid(Text1(3), InStr(1, Text1(3), " "), 999), mySmallFont, Drawing.Brushes.Black, X, Y + 40)
        Catch
        End Try
        Try
            If CBEltern = True Then
                Try
                    ' Parent values may name other .csx files, and the extension is cut off for
                    ' printing. If that fails, the Catch prints the raw values instead.
                    et1 = Mid(Text1(5), InStr(1, Text1(5), " "), 999) 'et0.1
                    et2 = Mid(Text1(4), InStr(1, Text1(4), " "), 999) 'et1.0
                    If et1 Like "*.csx" Then et1 = Trim(Mid(et1, 1, InStr(et1, ".csx") - 1))
                    If et2 Like "*.csx" Then et2 = Trim(Mid(et2, 1, InStr(et2, ".csx") - 1))
                    aPage.DrawString("Elterntier 1.0: " & et2, mySmallFont, Drawing.Brushes.Black, X + 250, Y)
                    aPage.DrawString("Elterntier 0.1: " & et1, mySmallFont, Drawing.Brushes.Black, X + 250, Y + 20)
                Catch
                    aPage.DrawString("Elterntier 1.0: " & Mid(Text1(4), InStr(1, Text1(4), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 250, Y)
                    aPage.DrawString("Elterntier 0.1: " & Mid(Text1(5), InStr(1, Text1(5), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 250, Y + 20)
                End Try
            Else
            End If
        Catch
        End Try
        Try
            If CBKauf = True Then
                aPage.DrawString("Kaufdatum: " & Mid(Text1(6), InStr(1, Text1(6), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 500, Y)
                aPage.DrawString("Preis " & O_Waehrung & " : " & Mid(Text1(10), InStr(1, Text1(10), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 500, Y + 20)
                aPage.DrawString("Verkäufer: " & Mid(Text1(11), InStr(1, Text1(11), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 500, Y + 40)
            End If
        Catch
        End Try
        Try
            ' With no picture mypic is Nothing, so DrawImage throws and the Catch skips the
            ' picture.
            aPage.DrawImage(mypic, (550), (175), (200), (200))
        Catch
        End Try

        ' The table area starts at Y 200. sz is the index expected in the next entry key, and zz
        ' is the line being scanned.
        XU = 100
        YU = 218
        X = 100
        Y = 200
        sz = 0
        zz = 1

        ' On the page after the feeding table filled up (Zeiger 1), feedings are skipped and the
        ' page begins with molts. Zeiger 2 jumps straight to the weight section.
        If Zeiger = 1 Then
            Zähler = 0
        Else
            If Zeiger = 2 Then GoTo Gew1
            'füttervor 3 Monaten abziehen/ Übersicht Fütterungen schreiben

            aPage.DrawString("Übersicht Fütterungen", myMidFont, Drawing.Brushes.Black, X + 120, Y - 20)
            aPage.DrawString("Futtertier:", mySmallFontB, Drawing.Brushes.Black, X, Y)
            aPage.DrawString("gefüttert am:", mySmallFontB, Drawing.Brushes.Black, X + 200, Y)
            aPage.DrawString("Anzahl:", mySmallFontB, Drawing.Brushes.Black, X + 300, Y)
            aPage.DrawString("Gewicht:", mySmallFontB, Drawing.Brushes.Black, X + 400, Y)

            ' Text1 is not changed here, so the While condition stays true; the loop ends when zz
            ' reaches the end of Text1.
            Quatsch = Text1.Length
            Do While Text1.Length = Quatsch
                '    Eine Seite begrenzen
                If Text1.Length <= zz Then Exit Do
                ' A feeding entry is four lines: the key line with the feed animal, then date,
                ' count and weight. sz advances only on a match, so entries must appear numbered
                ' 0, 1, 2 and so on; after a gap, no later entry matches.
                If Text1(zz).StartsWith("FZ000_" & sz) Then
                    'Datumsvergleich
                    If CDate(Mid(Text1(zz + 1), InStr(1, Text1(zz + 1), " "), 999)) < DatumF Then
                        GoTo nextF
                    End If
                    Y = Y + 20
                    aPage.DrawString(Mid(Text1(zz), InStr(1, Text1(zz), " "), 999), mySmallFont, Drawing.Brushes.Black, X, Y)
                    aPage.DrawString(Mid(Text1(zz + 1), InStr(1, Text1(zz + 1), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 200, Y)
                    aPage.DrawString(Mid(Text1(zz + 2), InStr(1, Text1(zz + 2), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 300, Y)
                    aPage.DrawString(Mid(Text1(zz + 3), InStr(1, Text1(zz + 3), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 400, Y)

                    YU = YU + 20
                    Zähler = Zähler + 1

                    'Drucken ab 2.Seite//Seite leer//Vor dem Umbruch mit So beginnen
                    If Zähler >= 40 Then
                        e.HasMorePages = True
                        Zeiger = 1
                        Exit Sub
                    End If
nextF:
                    sz = sz + 1
                    ' Together with the increment below, zz moves four lines past the entry.
                    zz = zz + 3
                End If
                ' Lines that don't match advance one at a time.
                zz = zz + 1
            Loop
            zz = 1
            sz = 0
        End If

        Dim Lines100 As Integer
        'Übersicht Häutung
        Lines100 = 0
        ' The molt table starts below the last feeding row, since Y carries on from the loop
        ' above.
        aPage.DrawString("Übersicht Häutungen", myMidFont, Drawing.Brushes.Black, X + 120, Y + 20)
        aPage.DrawString("Gehäutet am:", mySmallFontB, Drawing.Brushes.Black, X, Y + 40)
        aPage.DrawString("Bemerkung:", mySmallFontB, Drawing.Brushes.Black, X + 100, Y + 40)


        Quatsch = Text1.Length
        Y = Y + 60
        Do While Text1.Length = Quatsch
            '    Eine Seite begrenzen
            If Text1.Length <= zz Then Exit Do
            ' A molt entry is two lines: the key line holds the date and the next line a remark,
            ' so zz advances 2 per entry.
            If Text1(zz).StartsWith("HZ000_" & sz) Then
                'Datumsvergleich
                If CDate(Mid(Text1(zz), InStr(1, Text1(zz), " "), 999)) < DatumH Then
                    GoTo nextH
                End If
                Y = Y + 20
                aPage.DrawString(Mid(Text1(zz), InStr(1, Text1(zz), " "), 999), mySmallFont, Drawing.Brushes.Black, X, Y)
                aPage.DrawString(Mid(Text1(zz + 1), InStr(1, Text1(zz + 1), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 100, Y)
                YU = YU + 20
                hz = hz + 1
nextH:
                sz = sz + 1
                zz = zz + 1
            End If

            zz = zz + 1
        Loop
        zz = 1
        sz = 0

        Try
            ' The clutch table is printed only when Geschlecht is " 0.1" (the value from Text1(2)
            ' with its leading space); otherwise gz stays 0.
            If Geschlecht Like " 0.1" Then
                Lines100 = hz * 20
                Lines = Lines100 + Lines
                YU = Lines + 318

                aPage.DrawString("Übersicht Gelege", myMidFont, Drawing.Brushes.Black, X + 120, Y + 20)
                aPage.DrawString("Gelegt am:", mySmallFontB, Drawing.Brushes.Black, X, Y + 40)
                aPage.DrawString("Anzahl:", mySmallFontB, Drawing.Brushes.Black, X + 100, Y + 40)
                aPage.DrawString("Geschlüpft am:", mySmallFontB, Drawing.Brushes.Black, X + 200, Y + 40)
                aPage.DrawString("Anzahl:", mySmallFontB, Drawing.Brushes.Black, X + 300, Y + 40)


                ' Übersicht Gelege
                Y = Y + 60
                Do While Text1.Length = Quatsch
                    '    Eine seite begrenzen
                    If Text1.Length <= zz Then Exit Do
                    ' A clutch entry is four lines: the key line with the laying date, then count,
                    ' hatch date and hatch count.
                    If Text1(zz).StartsWith("GZ000_" & sz) Then
                        'Datumsvergleich
                        If CDate(Mid(Text1(zz), InStr(1, Text1(zz), " "), 999)) < DatumG Then
                            GoTo nextG
                        End If

                        Y = Y + 20
                        aPage.DrawString(Mid(Text1(zz), InStr(1, Text1(zz), " "), 999), mySmallFont, Drawing.Brushes.Black, X, Y)
                        aPage.DrawString(Mid(Text1(zz + 1), InStr(1, Text1(zz + 1), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 100, Y)
                        aPage.DrawString(Mid(Text1(zz + 2), InStr(1, Text1(zz + 2), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 200, Y)
                        aPage.DrawString(Mid(Text1(zz + 3), InStr(1, Text1(zz + 3), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 300, Y)

                        YU = YU + 20
                        gz = gz + 1
nextG:
                        sz = sz + 1
                        zz = zz + 3
                    End If

                    zz = zz + 1
                Loop
                zz = 1
                sz = 0
            Else
            End If
        Catch
        End Try

Gew1:
        'Übersicht Körpergewicht
        '-----------------------
        Quatsch = Text1.Length

        'Wenn keine Gelege gedruckt wurden, Körpergewicht auf neuer Seite
        If Zeiger = 2 Then GoTo Gew
        ' If no clutch rows were printed (sex not " 0.1", none since DatumG, or none present), the
        ' page ends here and the weight table gets its own page through Zeiger 2.
        If gz = 0 Then
            Zeiger = 2
            e.HasMorePages = True
            Exit Sub
        End If

Gew:
        ' On the Zeiger 2 page Y is back at 200, so the weight table sits right under the header.
        If Zeiger = 2 Then
            Lines = 0
            aPage.DrawString("Übersicht Körpergewicht", myMidFont, Drawing.Brushes.Black, X + 120, Y + 20)
            aPage.DrawString("Gewicht g:", mySmallFontB, Drawing.Brushes.Black, X, Y + 40)
            aPage.DrawString("Datum:", mySmallFontB, Drawing.Brushes.Black, X + 100, Y + 40)

            Y = Y + 60
            Do While Text1.Length = Quatsch
                '    Eine Seite begrenzen
                If Text1.Length <= zz Then Exit Do
                ' A weight entry is two lines: the key line holds the weight, and the next line
                ' the date that is compared with DatumKG.
                If Text1(zz).StartsWith("KZ000_" & sz) Then
                    'Datumsvergleich
                    If CDate(Mid(Text1(zz + 1), InStr(1, Text1(zz + 1), " "), 999)) < DatumKG Then
                        GoTo nextKG1
                    End If

                    Y = Y + 20
                    aPage.DrawString(Mid(Text1(zz), InStr(1, Text1(zz), " "), 999), mySmallFont, Drawing.Brushes.Black, X, Y)
                    aPage.DrawString(Mid(Text1(zz + 1), InStr(1, Text1(zz + 1), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 100, Y)
                    YU = YU + 20
                    kbz = kbz + 1
nextKG1:
                    sz = sz + 1
                    zz = zz + 1
                End If
                zz = zz + 1
            Loop
            zz = 1
            sz = 0


        Else

            ' Otherwise the weight table follows the clutch rows on the same page.
            Lines100 = gz * 20
            Lines = Lines100 + Lines
            YU = Lines + 408

            aPage.DrawString("Übersicht Körpergewicht", myMidFont, Drawing.Brushes.Black, X + 120, Y + 20)
            aPage.DrawString("Gewicht g:", mySmallFontB, Drawing.Brushes.Black, X, Y + 40)
            aPage.DrawString("Datum:", mySmallFontB, Drawing.Brushes.Black, X + 100, Y + 40)

            Y = Y + 60

            Do While Text1.Length = Quatsch
                '    Eine Seite begrenzen
                If Text1.Length <= zz Then Exit Do
                If Text1(zz).StartsWith("KZ000_" & sz) Then
                    'Datumsvergleich
                    If CDate(Mid(Text1(zz + 1), InStr(1, Text1(zz + 1), " "), 999)) < DatumKG Then
                        GoTo nextKG
                    End If

                    Y = Y + 20
                    aPage.DrawString(Mid(Text1(zz), InStr(1, Text1(zz), " "), 999), mySmallFont, Drawing.Brushes.Black, X, Y)
                    aPage.DrawString(Mid(Text1(zz + 1), InStr(1, Text1(zz + 1), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 100, Y)
                    YU = YU + 20
                    kbz = kbz + 1

nextKG:
                    sz = sz + 1
                    zz = zz + 1
                End If
                zz = zz + 1
            Loop
            zz = 1
            sz = 0

        End If

        gesamt = Zähler + hz + gz + kbz
        ' The sale block sits at a fixed position near the page bottom, drawn only on the page
        ' where the sheet ends. Text1(7) to Text1(9) supply sale date, price and buyer.
        If CBVerkauf = True Then
            'verkaufsdaten schreiben feste position aus anderer funktion (Übersicht Verkäufe)
            aPage.FillRectangle(mySolidBrushG, 100, 1075, 700, 40)
            aPage.DrawRectangle(myPen, 100, 1075, 700, 40)
            aPage.DrawString("Verkauft am:", mySmallFontB, Drawing.Brushes.Black, X, 1080)
            aPage.DrawString("Preis " & O_Waehrung & " :", mySmallFontB, Drawing.Brushes.Black, X + 80, 1080)
            aPage.DrawString("Käufer", mySmallFontB, Drawing.Brushes.Black, X + 160, 1080)
            Try
                aPage.DrawString(Mid(Text1(7), InStr(1, Text1(7), " "), 999), mySmallFont, Drawing.Brushes.Black, X, 1100)
            Catch
            End Try
            Try
                aPage.DrawString(Mid(Text1(8), InStr(1, Text1(8), " "), 999) & " " & O_Waehrung, mySmallFont, Drawing.Brushes.Black, X + 80, 1100)
            Catch
            End Try
            Try
                aPage.DrawString(Mid(Text1(9), InStr(1, Text1(9), " "), 999), mySmallFont, Drawing.Brushes.Black, X + 160, 1100)
            Catch
            End Try
        Else
            'Verkaufsdaten weglassen
        End If
        ' Last page done: resetting Zeiger lets the next file or preview start again with the
        ' header and feeding table.
        e.HasMorePages = False
        Zeiger = 0
        Finally
            If mypic IsNot Nothing Then mypic.Dispose()
            myPen.Dispose()
            mySolidBrushG.Dispose()
            mySolidBrushY.Dispose()
            myFont.Dispose()
            myFontBold.Dispose()
            myFontUl.Dispose()
            mySmallFont.Dispose()
            mySmallFontB.Dispose()
            myMidFont.Dispose()
            myMidFontB.Dispose()
            myLargeFont.Dispose()
        End Try
    End Sub

    Private Sub Btn_Druck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Druck.Click
        Dim NewTabelle As String
        Dim DateiS As String
        Dim Datei As Object

        ' CDate parses the picker text with the current culture.
        DatumF = CDate(DTP_Futter.Text)
        DatumH = CDate(DTP_Haut.Text)
        DatumG = CDate(DTP_Gelege.Text)
        DatumKG = CDate(DTP_KGewicht.Text)
        DateiS = AppPathV

        ' Each checked file becomes its own job on the same PrintDocument, with Text1 and
        ' Dateiname replaced first.
        For Each Datei In CBL_Druck.CheckedItems
            NewTabelle = Datei.ToString
            ' The file is read in the ANSI code page, which has to match how the .csx files are
            ' written.
            Sreader = New StreamReader(DateiS & "\" & NewTabelle, System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Dateiname = NewTabelle
            ' Lines must be separated by CR LF; a file with bare line feeds becomes a single
            ' element.
            Text1 = Split(strContents, vbNewLine)
            P_Datenblatt.PrinterSettings.PrinterName = Drucker

            If CB_Preview.Checked Then
                ' Comparing a String with Nothing is also true for an empty string. Exit Sub ends
                ' the whole loop, so later checked files are not previewed.
                If Drucker = Nothing Then
                    MsgBox("Sie haben noch keinen Drucker in den Stammdaten hinterlegt!", MsgBoxStyle.Critical, "Drucken...")
                    Exit Sub
                End If
                Try
                    PPV_Datenblatt.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
                    PPV_Datenblatt.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
                    ' Any failure sizing the preview window is ignored, and the dialog still
                    ' opens.
                    PPV_Datenblatt.PrintPreviewControl.Zoom = 1  '1 = 100%
                Catch
                End Try
                PPV_Datenblatt.ShowDialog()
            Else
                ' Direct printing hands P_Datenblatt to Drucken with the printer name set above;
                ' Drucker is not tested on this path.
                Drucken(P_Datenblatt)
            End If

        Next
    End Sub

    ''' <summary>
    ''' This and the other CheckedChanged handlers copy their checkbox into the field that PrintPage
    ''' reads.
    ''' </summary>
    Private Sub CB_Picture_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Picture.CheckedChanged
        If CB_Picture.Checked = True Then CBPict = True Else CBPict = False
    End Sub

    Private Sub CBL_Druck_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBL_Druck.SelectedIndexChanged
        ' Keeps the button state in step when the selection changes, alongside the ItemCheck
        ' handler.
        If CBL_Druck.CheckedItems.Count > 0 Then Btn_Druck.Enabled = True Else Btn_Druck.Enabled = False
    End Sub

    Private Sub CBL_Druck_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles CBL_Druck.ItemCheck
        ' CheckedItems is not yet updated here, so the new state is counted from the event.
        Dim Anzahl As Integer = CBL_Druck.CheckedItems.Count
        If e.CurrentValue = CheckState.Checked Then Anzahl = Anzahl - 1
        If e.NewValue = CheckState.Checked Then Anzahl = Anzahl + 1
        Btn_Druck.Enabled = Anzahl > 0
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub

    Private Sub CB_Verkauf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Verkauf.CheckedChanged
        If CB_Verkauf.Checked = True Then CBVerkauf = True Else CBVerkauf = False
    End Sub

    Private Sub CB_Eltern_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Eltern.CheckedChanged
        If CB_Eltern.Checked = True Then CBEltern = True Else CBEltern = False
    End Sub

    Private Sub CB_Kauf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Kauf.CheckedChanged
        If CB_Kauf.Checked = True Then CBKauf = True Else CBKauf = False
    End Sub

End Class
