' Imports a text export that describes one animal and fills the form with it: header fields, a
' feeding table and a remarks table. It then writes the data as a keyed .csx record into the
' application directory. On load, Gattung_Laden sets AppPathV and fills the genus list from
' Gattung.txt; DateiPfad and the import dialog both depend on that path. Btn_Choice_Click reads
' the chosen file twice: once as the CRLF-split array Text1 for the tables, and once line by line
' for the header fields. It enables Btn_Save only when the remarks block ends on a line with no
' space. Btn_Save_Click checks the target path, asks before overwriting, and calls Speichern,
' which writes every line and then clears the form.
Imports System.IO
Imports System.IO.StreamReader
Imports System.IO.StreamWriter
Imports System.Text


Public Class Import
    ''' <summary>
    ''' Lines of the imported file. The two table passes in Btn_Choice_Click walk it by index rather
    ''' than by the For Each item.
    ''' </summary>
    Public Text1() As String = Nothing
    ''' <summary>
    ''' Shared by Btn_Choice_Click and Gattung_Laden; each of them opens it, reads the whole file
    ''' and closes it again.
    ''' </summary>
    Public Sreader As StreamReader
    Public strContents As String
    ''' <summary>
    ''' The row most recently added to any of the lists; each add overwrites it.
    ''' </summary>
    Public SubItem As ListViewItem
    ''' <summary>
    ''' Used in Speichern only to create or empty the target file before the real writer opens it.
    ''' </summary>
    Public objDateiMacher As StreamWriter
    Public objDateiLeser As StreamReader
    ''' <summary>
    ''' Index of the last selected LV_Haut row, set by LV_Haut_SelectedIndexChanged.
    ''' </summary>
    Public LVELISAZeile As Integer
    ''' <summary>
    ''' Index of the last selected LV_Gewicht row; Btn_Change_Click edits the row at this index.
    ''' </summary>
    Public LVELISAZeile2 As Integer
    ''' <summary>
    ''' Lines of Gattung.txt, filled by Gattung_Laden.
    ''' </summary>
    Public Text2() As String = Nothing
    '------------------------------------------------------------------
    ' Der nachfolgende Bereich kümmert sich um den Farbverlauf des
    ' Formulars
    '------------------------------------------------------------------
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Bereich zum Zeichnen festlegen
        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)
        ' Farbverlauf festlegen
        Dim drawBrush As New Drawing2D.LinearGradientBrush(rect, _
                                              (Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B)), (Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B)), Drawing2D.LinearGradientMode.Vertical)
        ' Rechteck zeichnen
        e.Graphics.FillRectangle(drawBrush, rect)
        ' A new brush is built on every repaint, so it is disposed each time to release its GDI
        ' resources.
        drawBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Resets every field first, so cancelling the dialog still leaves an empty form.
    ''' </summary>
    Private Sub Btn_Choice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Choice.Click
        Try
            LV_Zeiten.Items.Clear()
            LV_Haut.Items.Clear()
            LV_Gewicht.Items.Clear()
            CB_Gattung.Text = ""
            CB_Gattung.Text = Nothing
            TB_Geboren.Text = ""
            TB_Geschlecht.Text = ""
            TB_GeschlechtN.Text = ""
            TB_Name.Text = ""
            TB_Zeichnung.Text = ""
            ' Default feeding interval in days; Speichern adds it to the last feeding date to get
            ' NFUT.
            CB_IntFutter.Text = "7"
        Catch
        End Try
        Try
            With OFD_SM
                .Filter = "TXT-Dateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPathV
                .Title = "TXT-Daten importieren"
                ' Cancel leaves the form cleared and loads nothing.
                If .ShowDialog() <> DialogResult.OK Then Exit Sub
            End With

            ' The whole file is read in the system ANSI code page and split on CRLF only, so lines
            ' ending in a bare LF stay joined in one element.
            Sreader = New StreamReader(OFD_SM.FileName.ToString, System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Text1 = (Split(strContents, vbCrLf))
            '------------------------------------------------------------------
            ' hier werden die Stammdaten ausgelesen
            '------------------------------------------------------------------
            Dim tmpZeile As String
            Dim tmpZ As Integer = 0
            Dim tmpS As Integer = 0

            ' ReadLine splits on CR, LF or CRLF, unlike Text1. Each line is tested against all
            ' five prefixes, so a later matching line overwrites an earlier one.
            Dim objReader3 As New StreamReader(OFD_SM.FileName.ToString, System.Text.Encoding.Default)
            While objReader3.Peek >= 0
                tmpZeile = objReader3.ReadLine
                If tmpZeile.ToString Like "Name*" Then ' Anzahl der Zeichen ermitteln
                    tmpS = tmpZeile.ToString.IndexOf(":")
                    tmpZ = tmpZeile.ToString.Length
                    ' IndexOf gives a zero-based colon position and Mid is one-based, so +2 starts
                    ' right after the colon. For "Name: Kira", IndexOf is 4 and Mid from 6 gives "
                    ' Kira", which Trim turns into "Kira". A line with no colon gives -1, and the
                    ' whole line is kept.
                    TB_Name.Text = Trim(Mid(tmpZeile.ToString, tmpS + 2, 999))
                    TB_Name.Text = Replace(TB_Name.Text, vbTab, "")
                    tmpS = 0
                End If
                If tmpZeile.ToString Like "Gattung*" Then ' Anzahl der Zeichen ermitteln
                    tmpS = tmpZeile.ToString.IndexOf(":")
                    CB_Gattung.Text = Trim(Mid(tmpZeile.ToString, tmpS + 2, 999))
                    CB_Gattung.Text = Replace(CB_Gattung.Text, vbTab, "")
                    tmpS = 0
                End If
                If tmpZeile.ToString Like "Farbvar*" Then ' Anzahl der Zeichen ermitteln
                    tmpS = tmpZeile.ToString.IndexOf(":")
                    TB_Zeichnung.Text = Trim(Mid(tmpZeile.ToString, tmpS + 2, 999))
                    TB_Zeichnung.Text = Replace(TB_Zeichnung.Text, vbTab, "")
                    tmpS = 0
                End If

                If tmpZeile.ToString Like "Geschl*" Then ' Anzahl der Zeichen ermitteln
                    tmpS = tmpZeile.ToString.IndexOf(":")
                    TB_Geschlecht.Text = Trim(Mid(tmpZeile.ToString, tmpS + 2, 999))
                    TB_Geschlecht.Text = Replace(TB_Geschlecht.Text, vbTab, "")
                    tmpS = 0
                End If

                If tmpZeile.ToString Like "Schlupf*" Then ' Anzahl der Zeichen ermitteln
                    tmpS = tmpZeile.ToString.IndexOf(":")
                    TB_Geboren.Text = Trim(Mid(tmpZeile.ToString, tmpS + 2, 999))
                    TB_Geboren.Text = Replace(TB_Geboren.Text, vbTab, "")
                    tmpS = 0
                End If
            End While
            objReader3.Close()

            Try
                ' Maps the German words to breeder notation: male 1.0, female 0.1, unknown 0.0.1.
                ' Any other text leaves TB_GeschlechtN empty, as cleared above.
                If TB_Geschlecht.Text Like "weiblich" Then
                    TB_GeschlechtN.Text = "0.1"
                ElseIf TB_Geschlecht.Text Like "männlich" Then
                    TB_GeschlechtN.Text = "1.0"
                ElseIf TB_Geschlecht.Text Like "unbekannt" Then
                    TB_GeschlechtN.Text = "0.0.1"
                End If
            Catch
                TB_GeschlechtN.Text = "0.0.1"
                ' Geschlecht ist unbekannt
            End Try
            '------------------------------------------------------------------
            ' hier wird die Zeitentabelle gefüllt
            '------------------------------------------------------------------
            Dim lauf As Integer = 0
            ' Zeile is the real cursor and starts at 1, so element 0 is never checked as a section
            ' header. The For Each only caps the number of passes.
            Dim Zeile As Integer = 1
            For Each item In Text1

                If Text1.Length <= Zeile Then Exit For
                ' Each following line has the form "date text", split at the first space. For
                ' "12.03.2020 Maus", trenner is 10, value1 becomes the date "12.03.2020" after a
                ' CDate round trip in the current culture, and value2 is "Maus". The row is text
                ' first, then date, then "1". An unparsable date jumps to the outer Catch.
                If Text1(Zeile).StartsWith("Fresszeiten:") Then

                    Dim value1 As String = ""
                    Dim value2 As String = ""
                    Dim trenner As Integer = 0

                    Zeile += 1
                    ' No bound check inside this loop, so a file without a later "Bemerkungen:"
                    ' line runs past the end of Text1. That ends in the outer error message.
                    Do While Not Text1(Zeile).StartsWith("Bemerkungen:")
                        With LV_Zeiten.Items
                            trenner = Text1(Zeile).ToString.IndexOf(" ")
                            ' A line with no space, such as an empty one, ends feeding parsing
                            ' completely: Exit For leaves the outer For Each, not just this Do
                            ' loop.
                            If trenner = "-1" Then Exit For
                            value1 = CDate(Mid(Text1(Zeile).ToString, 1, trenner))
                            value2 = Mid(Text1(Zeile).ToString, trenner + 2, 999)
                            SubItem = .Add(value2)
                            SubItem.SubItems.Add(value1)
                            SubItem.SubItems.Add("1")
                            Zeile += 1
                        End With
                    Loop

                End If
                ' After the inner loop Zeile sits on the "Bemerkungen:" line, and this step moves
                ' past it.
                Zeile += 1
            Next

            ' Second scan from the top for the remarks block, which starts at the first line
            ' beginning "Bemerkungen" with or without a colon.
            lauf = 0
            Zeile = 1
            For Each item In Text1

                If Text1.Length <= Zeile Then Exit For
                '------------------------------------------------------------------
                ' hier wird die Häutungs/Sonstige - Tabelle gefüllt
                '------------------------------------------------------------------

                If Text1(Zeile).StartsWith("Bemerkungen") Then

                    Dim value1 As String = ""
                    Dim value2 As String = ""
                    Dim trenner As Integer = 0

                    Zeile += 1
                    ' Remarks rows continue until a line with no space, or until a further
                    ' "Bemerkungen:" line.
                    Do While Not Text1(Zeile).StartsWith("Bemerkungen:")
                        With LV_Haut.Items
                            trenner = Text1(Zeile).ToString.IndexOf(" ")
                            ' A line with no space is the normal end of an import. Only here does
                            ' the form enable Btn_Save, and only when a name was read. If the file
                            ' never reaches such a line, Save stays as it was.
                            If trenner = "-1" Then
                                If TB_Name.Text <> "" Then Btn_Save.Enabled = True
                                Try
                                    ' Setting ListViewItemSorter sorts each list at once: feeding
                                    ' times by their date column 1, remarks by their date column
                                    ' 0.
                                    LV_Zeiten.ListViewItemSorter = New lvsorter(Of DateTime)(1)
                                    LV_Haut.ListViewItemSorter = New lvsorter(Of DateTime)(0)
                                Catch
                                End Try
                                Exit Sub
                            End If
                            ' Remarks rows are date first, then text, the reverse of the feeding
                            ' rows.
                            value1 = CDate(Mid(Text1(Zeile).ToString, 1, trenner))
                            value2 = Mid(Text1(Zeile).ToString, trenner + 2, 999)
                            SubItem = .Add(value1)
                            SubItem.SubItems.Add(value2)
                            Zeile += 1
                        End With
                    Loop

                End If
                Zeile += 1
            Next

        Catch
            ' Any read or parse failure lands here; rows added before the failure stay in the
            ' lists.
            MsgBox("Fehler in der Datenverarbeitung", MsgBoxStyle.Critical, "Importfehler")
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' Builds AppPathV\name.csx and returns Nothing if the normalized path leaves that folder, for
    ''' example when the name is "..\x". The base keeps its trailing separator, so a sibling folder
    ''' such as "C:\AppX" cannot pass the prefix test for "C:\App\". AppPathV must already be set by
    ''' Gattung_Laden.
    ''' </summary>
    Private Function DateiPfad(ByVal name As String) As String
        Dim basis As String = Path.GetFullPath(AppPathV & "\")
        Dim voll As String = Path.GetFullPath(AppPathV & "\" & name & ".csx")
        If Not voll.StartsWith(basis, StringComparison.OrdinalIgnoreCase) Then Return Nothing
        Return voll
    End Function

    ''' <summary>
    ''' Writes one "KEY value" line per field in the ANSI code page. It then clears the form, so the
    ''' caller must not expect the data to still be shown.
    ''' </summary>
    Sub Speichern()
        Dim pfad As String = DateiPfad(TB_Name.Text)
        If pfad Is Nothing Then Exit Sub
        ' Creating and closing a StreamWriter leaves an empty file, so the FileStream opened below
        ' writes from offset 0 with nothing left over from an older, longer file.
        objDateiMacher = New System.IO.StreamWriter(pfad)
        objDateiMacher.Close()
        Dim FS As New FileStream(pfad, FileMode.Open)
        Dim objWriten As New StreamWriter(FS, System.Text.Encoding.Default)
        '----------------------------------------------------
        ' Status
        objWriten.WriteLine("Z0000" & " " & Date.Now)
        ' Geburtsdatum Nachzucht
        objWriten.WriteLine("Z0101" & " " & Trim(TB_Geboren.Text))
        ' Geschlecht - M/W
        objWriten.WriteLine("Z0102" & " " & Trim(TB_GeschlechtN.Text))
        ' Zeichnung
        objWriten.WriteLine("Z0103" & " " & Trim(TB_Zeichnung.Text))
        'Herkunft
        objWriten.WriteLine("E0X10" & " ")
        'Aufzucht
        objWriten.WriteLine("E0X01" & " ")
        'Kauf am
        objWriten.WriteLine("KAUF" & " ")
        'Verkauf an Manko
        objWriten.WriteLine("VKAM" & " ")
        'Verkauf an Euro
        objWriten.WriteLine("VKEU" & " ")
        'Verkauf and
        objWriten.WriteLine("VKAN" & " ")
        'Kauf Euro
        objWriten.WriteLine("KAEU" & " ")
        'Kaufort
        objWriten.WriteLine("KAVO" & " ")
        ' Intervall
        objWriten.WriteLine("FINT" & " " & (Trim(CB_IntFutter.Text)))
        ' letzte Fütterung
        Try
            ' Uses the date column of the first row in LV_Zeiten; an empty list raises an
            ' exception and the fixed fallback date is written instead.
            objWriten.WriteLine("LFUT" & " " & Trim(LV_Zeiten.Items(0).SubItems(1).Text))
        Catch
            objWriten.WriteLine("LFUT" & " " & "01.01.1901")
        End Try
        ' Nächste Fütterung
        Dim lastDate As Date
        Dim Intervall As Integer
        Dim nextDate As DateTime

        Try
            ' A non-numeric interval leaves Intervall at 0, and an empty list leaves lastDate at
            ' the Date default. For example, last feeding 10.03.2020 with interval 7 gives NFUT
            ' 17.03.2020.
            Intervall = CInt(CB_IntFutter.Text)

        Catch

        End Try

        Try
            lastDate = CDate(Trim(LV_Zeiten.Items(0).SubItems(1).Text))
        Catch
        End Try

        Try
            nextDate = DateAdd(DateInterval.Day, Intervall, lastDate)
        Catch
        End Try
        Try
            objWriten.WriteLine("NFUT" & " " & nextDate)
        Catch
            objWriten.WriteLine("NFUT" & " ")
        End Try

        ' Fütterung verweigert
        objWriten.WriteLine("FVER" & " " & "Normal")
        ' Letzer Freß 3
        Try
            objWriten.WriteLine("FRE3" & " ")
        Catch
            objWriten.WriteLine("FRE3" & " ")
        End Try
        ' Bild Nachzucht
        objWriten.WriteLine("BILD" & " ")
        ' Gattung
        Try
            objWriten.WriteLine("GATT1" & " " & CB_Gattung.Text)
        Catch
        End Try
        'Fintervall Nachzucht
        Try
            objWriten.WriteLine("FIAN" & " " & "0")
        Catch
        End Try
        'Letzer Freß
        objWriten.WriteLine("FREI3" & " ")
        '----------------------------------------------------
        ' Nun wird Fresszeiten eingetragen
        '
        Dim Zeile As Integer = 0
        Dim SubItem As ListViewItem
        ' Feeding rows are written only when CB_UZeiten is ticked. Row n produces FZ000_n with the
        ' text, FZA000_n with the date, FZT000_n with the "1", and an empty FZG000_n.
        If CB_UZeiten.Checked = False Then
            'nix
        Else
            For Each SubItem In LV_Zeiten.Items
                objWriten.WriteLine("FZ" & "000" & "_" & Zeile & " " & (Trim(SubItem.SubItems(0).Text)))
                objWriten.WriteLine("FZA" & "000" & "_" & Zeile & " " & (Trim(SubItem.SubItems(1).Text)))
                objWriten.WriteLine("FZT" & "000" & "_" & Zeile & " " & (Trim(SubItem.SubItems(2).Text)))
                objWriten.WriteLine("FZG" & "000" & "_" & Zeile & " ")
                Zeile = (Zeile + 1)
            Next
        End If
        '----------------------------------------------------
        ' Nun wird Häutungen/Sonstiges eingetragen
        '
        If CB_UHaut.Checked = False Then
            'nix
        Else
            ' Remarks are written only when CB_UHaut is ticked: HZ000_n holds the date and
            ' HZB000_n the text.
            Dim Zeile2 As Integer = 0
            Dim SubItem2 As ListViewItem
            For Each SubItem2 In LV_Haut.Items
                objWriten.WriteLine("HZ" & "000" & "_" & Zeile2 & " " & (Trim(SubItem2.SubItems(0).Text)))
                objWriten.WriteLine("HZB" & "000" & "_" & Zeile2 & " " & (Trim(SubItem2.SubItems(1).Text)))
                Zeile2 = (Zeile2 + 1)
            Next
        End If
        '----------------------------------------------------
        ' Nun wird Gewichtstabelle eingetragen
        '
        Dim Zeile3 As Integer = 0
        Dim SubItem3 As ListViewItem
        ' Weight rows are always written: column 0 as KZ000_n and column 1 as KZD000_n.
        For Each SubItem3 In LV_Gewicht.Items
            objWriten.WriteLine("KZ" & "000" & "_" & Zeile3 & " " & (Trim(SubItem3.SubItems(0).Text)))
            objWriten.WriteLine("KZD" & "000" & "_" & Zeile3 & " " & (Trim(SubItem3.SubItems(1).Text)))
            Zeile3 = (Zeile3 + 1)
        Next
        '---------------------------------------------------------
        'Nun wird Gelegetabelle eingetragen
        Dim Zeile4 As Integer = 0
        Dim SubItem4 As ListViewItem
        ' Each row must have at least four columns, written as GZ000_n, GZA000_n, GZ200_n and
        ' GZA200_n.
        For Each SubItem4 In LV_Gelege.Items
            objWriten.WriteLine("GZ" & "000" & "_" & Zeile4 & " " & (Trim(SubItem4.SubItems(0).Text)))
            objWriten.WriteLine("GZA" & "000" & "_" & Zeile4 & " " & (Trim(SubItem4.SubItems(1).Text)))
            objWriten.WriteLine("GZ" & "200" & "_" & Zeile4 & " " & (Trim(SubItem4.SubItems(2).Text)))
            objWriten.WriteLine("GZA" & "200" & "_" & Zeile4 & " " & (Trim(SubItem4.SubItems(3).Text)))
            Zeile4 = (Zeile4 + 1)
        Next

        ' Closing the writer flushes it and closes the underlying FileStream.
        objWriten.Close()
        objDateiMacher = Nothing
        '------------------------------------------------------------------
        ' Prüfung ob alles geklappt hat und ein Feedback gesendet werden soll
        '------------------------------------------------------------------
        If Intervallgrund <> "" Then
        Else
            ' The success box appears only when Intervallgrund is empty.
            MsgBox("Daten erfolgreich gespeichert!", MsgBoxStyle.Information, "Daten speichern...")
        End If
        ' Same reset as at the start of an import.
        Try
            LV_Zeiten.Items.Clear()
            LV_Haut.Items.Clear()
            LV_Gewicht.Items.Clear()
            CB_Gattung.Text = ""
            CB_Gattung.Text = Nothing
            TB_Geboren.Text = ""
            TB_Geschlecht.Text = ""
            TB_GeschlechtN.Text = ""
            TB_Name.Text = ""
            TB_Zeichnung.Text = ""
            CB_IntFutter.Text = "7"
        Catch
        End Try
    End Sub

    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        ' An empty name saves nothing and gives no message.
        If TB_Name.Text = "" Then Exit Sub
        Dim checkName As String

        checkName = DateiPfad(TB_Name.Text)
        If checkName Is Nothing Then
            MsgBox("Die Bezeichnung kann nicht als Dateiname im Programmverzeichnis verwendet werden.", MsgBoxStyle.Critical, "Daten speichern...")
            Exit Sub
        End If
        ' An existing file is overwritten only after the user answers Yes; No leaves Save enabled.
        If System.IO.File.Exists(checkName) = True Then
            If MsgBox("Die Datei" + vbCrLf + _
                               checkName + vbCrLf + _
                               "existiert bereits im Programmverzeichnis!" + vbCrLf + _
                               "Soll die Datei überschrieben werden?" _
                               , MsgBoxStyle.YesNo, "Kornnatter bereits vorhanden...") = MsgBoxResult.Yes Then
                Speichern()
                Btn_Save.Enabled = False
                ' ImportSchalter is set to 1 only after Speichern has run.
                ImportSchalter = 1
            End If
        Else
            Speichern()
            Btn_Save.Enabled = False
            ImportSchalter = 1
        End If
    End Sub

    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        Try
            ' With nothing selected, SelectedItems(0) throws and the click does nothing.
            LV_Zeiten.Items.Remove(LV_Zeiten.SelectedItems(0))
        Catch
        End Try
    End Sub

    Private Sub LöschenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem1.Click
        Try
            LV_Haut.Items.Remove(LV_Haut.SelectedItems(0))
        Catch
        End Try
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves the row shown in the temp boxes from remarks to weights. LV_Haut selection puts its
    ''' date into TB_Temp_Datum and its text into TB_Temp_Gewicht, so the new LV_Gewicht row holds
    ''' the text in column 0 and the date in column 1.
    ''' </summary>
    Private Sub Btn_In_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_In.Click
        With LV_Gewicht.Items
            SubItem = .Add(TB_Temp_Gewicht.Text)
            SubItem.SubItems.Add(TB_Temp_Datum.Text)
        End With
        Try
            ' Removes the LV_Haut row still selected, the source of the copied values.
            LV_Haut.Items.Remove(LV_Haut.SelectedItems(0))
        Catch
        End Try
    End Sub

    Private Sub LV_Haut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_Haut.SelectedIndexChanged
        ' Skips errors such as a Nothing FocusedItem when the selection is cleared.
        On Error Resume Next
        With LV_Haut.SelectedIndices()
            Dim x As Integer
            ' Keeps the last index of a multi-selection.
            For x = 0 To .Count - 1
                LVELISAZeile = .Item(x) '// Selektierte Zeilennummer ausfindig machen
            Next x
        End With
        TB_Temp_Datum.Text = LV_Haut.FocusedItem.SubItems(0).Text
        TB_Temp_Gewicht.Text = LV_Haut.FocusedItem.SubItems(1).Text
        ' Only the move into weights is offered while a remarks row is selected.
        Btn_In.Enabled = True
        Btn_Out.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirror of LV_Haut_SelectedIndexChanged. Column 0 goes to TB_Temp_Datum, so Btn_Out swaps the
    ''' columns back when a row returns to LV_Haut and restores the date-then-text order.
    ''' </summary>
    Private Sub LV_Gewicht_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_Gewicht.SelectedIndexChanged
        On Error Resume Next
        With LV_Gewicht.SelectedIndices()

            Dim x As Integer
            For x = 0 To .Count - 1
                LVELISAZeile2 = .Item(x) '// Selektierte Zeilennummer ausfindig machen
            Next x
        End With
        TB_Temp_Datum.Text = LV_Gewicht.FocusedItem.SubItems(0).Text
        TB_Temp_Gewicht.Text = LV_Gewicht.FocusedItem.SubItems(1).Text
        Btn_In.Enabled = False
        Btn_Out.Enabled = True
        ' Copies column 0 into TB_Gewicht_Text for editing through Btn_Change.
        TB_Gewicht_Text.Text = LV_Gewicht.FocusedItem.SubItems(0).Text
        Btn_Change.Enabled = True
    End Sub

    
    Private Sub Btn_Out_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Out.Click
        With LV_Haut.Items
            SubItem = .Add(TB_Temp_Gewicht.Text)
            SubItem.SubItems.Add(TB_Temp_Datum.Text)
        End With
        Try
            LV_Gewicht.Items.Remove(LV_Gewicht.SelectedItems(0))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Writes to the row index recorded at the last selection, not to the current selection; an
    ''' index out of range is skipped by On Error Resume Next.
    ''' </summary>
    Private Sub Btn_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Change.Click
        ' ersetzen des Textes
        On Error Resume Next
        LV_Gewicht.Items(LVELISAZeile2).SubItems(0).Text = TB_Gewicht_Text.Text
        TB_Gewicht_Text.Text = ""
        Btn_Change.Enabled = False
    End Sub

    Sub Gattung_Laden()
        ' Sets the application folder that DateiPfad, the import dialog and this method all build
        ' on, so this must run before any of them.
        AppPathV = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Try
            Sreader = New StreamReader(AppPathV & "\Gattung.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Text2 = (Split(strContents, vbCrLf))
            Dim lauf As Integer = 0
            Dim Zeile As Integer = 0
            For Each item In Text2
                With CB_Gattung.Items
                    If Text2.Length <= Zeile Then Exit For
                    ' Mid with 999 caps each entry at 999 characters. A line of one character or
                    ' fewer ends the list, so a trailing CRLF's empty last element or any blank
                    ' line stops loading there.
                    If Mid(Text2(lauf), 1, 999).Length > 1 Then
                        CB_Gattung.Items.Add(Mid(Text2(lauf), 1, 999))
                        lauf += 1
                        Zeile = (Zeile + 1)
                    Else
                        Exit For
                    End If
                    '----------------------------------------------------------------------
                End With
            Next
        Catch
            Dim Antw As Boolean
            ' Reached on any read failure, not only a missing file; declining exits the
            ' application.
            Antw = MsgBox("Datei Gattung.txt konnte nicht im Programmverzeichnis gefunden werden." & vbCrLf & _
                          "Soll die Datei angelegt werden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If Antw Then
                ' The file may exist but still fail to read, so creation is refused in that case.
                If (System.IO.File.Exists(AppPathV & "\Gattung.txt") = True) Then
                    MsgBox("Bitte prüfen Sie Ihr Verzeichnis, die Datei scheint zu existieren." & vbCrLf & _
                           "Überprüfen Sie die Datei auf Fehler", MsgBoxStyle.Critical)

                Else
                    Try
                        Dim FS As New FileStream(AppPathV & "\Gattung.txt", FileMode.Create)
                        Dim objWriten As New StreamWriter(FS, System.Text.Encoding.Default)
                        ' The two default entries are written to disk but not added to CB_Gattung
                        ' in this call.
                        objWriten.WriteLine("Pantherophis guttatus")
                        objWriten.WriteLine("Pantherophis obsoletus")
                        objWriten.Close()
                    Catch
                        MsgBox("Datei <Gattung.txt> konnte nicht erstellt werden! Besitzen Sie Administratorrechte?")
                        Exit Sub
                    End Try
                End If
            Else
                MsgBox("Programmstart wurde abgebrochen durch den Benutzer!", MsgBoxStyle.Information, "Stammdaten erstellen...")
                Application.Exit()
            End If
        End Try
    End Sub
    Private Sub Import_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Swallows anything Gattung_Laden lets escape so the form still opens.
            Gattung_Laden()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Orders ListViewItems by converting one column's text to T with the type's TypeConverter in
    ''' the current culture. Text that fails to convert keeps T's default value; for DateTime that
    ''' is DateTime.MinValue, so such rows sort as the earliest.
    ''' </summary>
    Private Class lvsorter(Of T As IComparable)
        Implements System.Collections.IComparer
        Private column As Integer
        Private tc As ComponentModel.TypeConverter
        Public Sub New(ByVal column As Integer)
            Me.column = column
            tc = ComponentModel.TypeDescriptor.GetConverter(GetType(T))
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

            Dim itemX = CType(x, ListViewItem), itemY = CType(y, ListViewItem)
            Dim valX As T
            Try
                valX = tc.ConvertFromString(itemX.SubItems(column).Text)
            Catch
            End Try
            Dim valY As T
            Try
                valY = tc.ConvertFromString(itemY.SubItems(column).Text)
            Catch
            End Try
            ' Any Sorting other than Ascending, None included, reverses the comparison.
            If itemX.ListView.Sorting = Windows.Forms.SortOrder.Ascending Then
                Return valX.CompareTo(valY)
            Else
                Return -valX.CompareTo(valY)
            End If
        End Function

    End Class

End Class
