' Part of the main form that records feedings and loads an animal's record when it is chosen in
' LV_Namen. The selection handler reads the animal's text file into the shared Text1 array, fills
' the detail controls from fixed line positions, and then calls the list fillers, LV_Gelege0 among
' them, which read from Text1. Adding a feeding appends a row to LV_Zeiten and may subtract the
' count from the feed stock in Futter.txt through Bestand_Minus. Bestand_Minus writes the result
' to Futtern.txt. Saveall then either saves at once or marks changes as pending. Counter and
' SaveSchalter are shared with other handlers, and the selection handler resets both.
Partial Public Class Main
    Inherits Form

    Private Sub Btn_ZUeber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ZUeber.Click

        ' Demo mode allows at most five rows; a sixth add is refused and the input fields are
        ' reset.
        If Demo = 1 Then
            If LV_Zeiten.Items.Count >= 5 Then
                MsgBox("In der Demoversion sind maximal 5 Einträge möglich!", 64, "Demoversion")
                CB_Arten.Text = ""
                TB_TagF.Text = ""
                TB_Anzahl.Text = "1"
                TB_Gewicht.Text = ""
                Exit Sub
            End If
        End If

        If CB_Arten.Text <> "" Then
            Dim DatumOK As Boolean
            ' Only the input mask is passed here; the date text itself is stored later exactly as
            ' typed.
            DatumOK = CheckInputMask(TB_TagF.Text, "##.##.####")
            If DatumOK = False Then 'FalscheEingabe
                MsgBox("Bitte überprüfen Sie das eingegebene Datum!" & vbNewLine & "Datumsformat tt.MM.jjjj verwenden!", 16)
                Exit Sub
            End If

            ' The offer to reset a non-normal status comes before the row is added, so an answer
            ' of No still records the feeding.
            If TB_Status.Text <> "Normal" Then
                If MsgBox("Der Status des Tieres ist" & vbNewLine & "<" & TB_Status.Text & ">" & vbNewLine & "Soll der Status wieder auf <NORMAL> gesetzt werden?", MsgBoxStyle.YesNo, "Statusänderung...") = MsgBoxResult.Yes Then
                    TB_Status.Text = "Normal"
                    TB_Grund.Text = "Normal"
                    TB_Status.BackColor = Color.White
                End If
            End If

            Dim ausgabe As ListViewItem
            With LV_Zeiten.Items
                ' Column order is fixed: kind, date, count and weight. The sum below reads column
                ' 2, and the sorter reads column 1.
                ausgabe = .Add(CB_Arten.Text)
                ausgabe.SubItems.Add(TB_TagF.Text)
                ausgabe.SubItems.Add(TB_Anzahl.Text)
                ausgabe.SubItems.Add(TB_Gewicht.Text)
            End With
            'Lagerbestand angepasst?
            If O_Futterbestaende = True Then
                Try
                    Call Bestand_Minus()
                Catch ex As Exception 'Fehler bei Lagerbestandsangepassung
                End Try
            End If

            'Datenuebergabe
            CB_Arten.Text = ""
            CB_Arten.Text = Nothing
            TB_TagF.Text = ""
            TB_Gewicht.Text = ""
            TB_Anzahl.Text = "1"

            ' SaveSchalter marks unsaved data for this animal; the selection handler sets it back
            ' to 0.
            SaveSchalter = 1
            Call Saveall()
            Try
                ' Re-sorts the feedings on column 1, the date column, so the new row moves into
                ' date order.
                LV_Zeiten.ListViewItemSorter = New lvsorter(Of DateTime)(1)
            Catch
            End Try
        Else
            MsgBox("Sie müssen ein Futtertier auswählen", 64)
            Exit Sub
        End If

        ' Sums the count column into TB_FA_Z, for example counts 1, 2 and 3 give 6. Text that
        ' cannot convert throws, and the box keeps its old value.
        Dim x As Integer
        Try
            x = 0
            For i = 0 To LV_Zeiten.Items.Count - 1
                x += LV_Zeiten.Items(i).SubItems(2).Text
            Next
            TB_FA_Z.Text = x
        Catch
        End Try

        Try
            ' The list and its buttons stay locked until a save runs; autosave unlocks only the
            ' list and the add button, not Btn_ZAendern.
            LV_Zeiten.Enabled = False
            Btn_ZUeber.Enabled = False
            Btn_ZAendern.Enabled = False
        Catch
        End Try

        If O_Autosave = True Then
            Call Btn_Saveall_Click(Nothing, Nothing)
            LV_Zeiten.Enabled = True
            Btn_ZUeber.Enabled = True
        End If
    End Sub


    'FUTTERMENGE IN FUTTERLISTE ANPASSEN
    Sub Bestand_Minus()
        'Inventurliste einlesen, pruefen ob Futtertier in Lagerliste // aktuellen Bestand uebernehmen
        'Lagermenge gleich Null?
        'Meldebestand uebergangen? Sonderabfrage
        Dim counter As Integer = 0 'Mitzählen bis zur letzten Zeile
        ' Subtracts TB_Anzahl from the stock line of the selected feed kind. Every line of
        ' Futter.txt is read and each one is written, changed or unchanged, to Futtern.txt.
        ' Schalter records that the user refused to go below zero, and the whole edit is then
        ' cancelled after the file is closed.
        Dim Zeile As Integer = 0
        Dim Schalter As Integer = 0
        Dim Anzahl As Integer
        Dim EUROPOS As Integer
        Dim MengenPOS As Integer
        Dim MelPOS As String
        Dim Kopf As String
        Dim KopfM As String
        Dim Durchlauf As Integer
        Dim Bestand As Integer
        Dim MeldeB As Integer
        Dim MeldeWert As Integer

        ' Futter.txt is read from AppPath, while Futtern.txt below is opened by a bare name and so
        ' resolves against the current working directory.
        Sreader = New System.IO.StreamReader(AppPath & "\Futter.txt", System.Text.Encoding.Default)
        strContents = Sreader.ReadToEnd()
        Sreader.Close()
        Text2 = Split(strContents, vbNewLine)


        ' CreateNew throws if Futtern.txt already exists in the working directory. The caller's
        ' empty Catch then skips the whole stock update, while the feeding row stays added.
        Dim fs As New System.IO.FileStream("Futtern.txt", IO.FileMode.CreateNew)
        Dim sw As New System.IO.StreamWriter(fs, System.Text.Encoding.Default)
        Try

        Try
            ' Zeile is the number of pieces from Split; a trailing newline leaves an empty last
            ' piece.
            Zeile = Text2.Length
        Catch
        End Try

        ' Text2.Length never changes, so the loop ends only through the check below, and the last
        ' piece of the split is never processed or written.
        Do While Text2.Length = Zeile
            If counter = Zeile - 1 Then
                Exit Do
            End If

            Kopf = "Euro"
            ' LastIndexOf returns 0-based positions, or -1 when the word is missing. Mid below is
            ' 1-based, which explains the +6 and +13 offsets.
            EUROPOS = Text2(counter).LastIndexOf(Kopf)
            KopfM = "Menge"
            MelPOS = "Meldebestand"
            MengenPOS = Text2(counter).LastIndexOf(KopfM)
            Durchlauf = Text2(counter).LastIndexOf(MelPOS)
            Bestand = 999
            MeldeB = 999

            Try
                Bestand = MengenPOS - EUROPOS
            Catch
                Bestand = 999
            End Try

            Try
                MeldeB = Durchlauf - MengenPOS
            Catch
                MeldeB = 999
            End Try

            Dim LagerBeS As Integer = 0

            ' The feed name is the trimmed text before "Euro". Only the line whose name equals the
            ' selected feed is changed; every other line, one without "Euro" too, is copied
            ' through.
            If EUROPOS > 0 AndAlso CB_Arten.Text = Trim(Mid(Text2(counter), 1, EUROPOS - 1)) Then

                ' For a line such as "Maus Euro 0,50 Menge 20 Meldebestand 5", "Meldebestand"
                ' starts at index 24, so Mid from 37 gives " 5" and MeldeWert becomes 5.
                Try
                    MeldeWert = Trim(Mid(Text2(counter), Durchlauf + 13, 999))
                Catch
                    MeldeWert = 0
                End Try

                ' For the same line, MengenPOS is 15 and MeldeB is 9, so Mid(line, 21, 3) gives "
                ' 20" and the stock is 20. Without "Meldebestand" the length turns negative, Mid
                ' throws, and the stock counts as 0.
                Try
                    LagerBeS = Trim(Mid(Text2(counter), MengenPOS + 6, MeldeB - 6))
                Catch
                    LagerBeS = 0
                End Try

                ' A stock of 0 is reported and the line is written back unchanged; no subtraction
                ' happens.
                If LagerBeS = 0 Then
                    MsgBox("Ihr Lagerbestand für das Futtertier - " & CB_Arten.Text & " -" & vbNewLine & "ist 0 - die Lagerbestände wurden nicht angepasst!", 16, "Lagerbestände überprüfen...")

                    sw.WriteLine(Trim(Mid(Text2(counter), 1, 999)))
                    'Futtertier nicht vorhanden/nicht zugeordnet
                ElseIf LagerBeS = 999 Then
                    ' A parsed stock of exactly 999 also leaves the line unchanged.
                    sw.WriteLine(Trim(Mid(Text2(counter), 1, 999)))
                Else
                    'ZielBestand ermitteln
                    Try
                        ' If neither conversion of TB_Anzahl succeeds, the exception reaches the
                        ' outer Catch. That Catch deletes Futtern.txt and rethrows to the caller.
                        Anzahl = LagerBeS - CInt(TB_Anzahl.Text)
                    Catch
                        Anzahl = LagerBeS - TB_Anzahl.Text
                    End Try

                    ' Going below zero lets the user choose: Yes clamps the stock to 0. No keeps
                    ' the old stock and sets Schalter, so the whole edit is cancelled below.
                    If Anzahl < 0 Then
                        MsgBox("Ihre Bestandsliste weist nur noch einen Bestand von " & LagerBeS & " auf!", 16, "Bestand unterschritten....")

                        If MsgBox("Wollen Sie trotzdem die Daten übernehmen?" & vbNewLine & "Der Bestand wird dann auf 0 gesetzt.", MsgBoxStyle.YesNo, "Bestand anpassen...") = MsgBoxResult.Yes Then
                            Anzahl = 0
                        Else
                            MsgBox("Der Vorgang wurde abgebrochen!", 64, "Bestand anpassen...")
                            Anzahl = LagerBeS
                            Schalter = 1
                        End If
                    End If

                    Try
                        ' Only the exact text "Menge <old>" is replaced, so with 20 and a count of
                        ' 3 the line gets "Menge 17" and the rest of the line stays the same. The
                        ' Catch falls back to replacing the bare number.
                        Text2(counter) = Text2(counter).Replace("Menge " & LagerBeS, "Menge " & Anzahl)
                    Catch

                        Text2(counter) = Text2(counter).Replace(LagerBeS, Anzahl)
                    End Try

                    sw.WriteLine(Trim(Mid(Text2(counter), 1, 999)))

                    'Meldebestand erreicht?
                    If Anzahl <= MeldeWert Then
                        MsgBox("Ihr Meldebestand: " & MeldeWert & vbNewLine & "Ihr aktueller Bestand: " & Anzahl & vbNewLine & "für das Futtertier - " & CB_Arten.Text & "- wurde erreicht!", 16, "Meldebestand erreicht...")
                    End If
                    're. Abfrage Meldebestand & Anzahl
                End If

            Else
                sw.WriteLine(Trim(Mid(Text2(counter), 1, 999)))
            End If

            counter = counter + 1
        Loop
        sw.Flush()
        Catch
            ' A rewrite that fails partway is dropped, so the save finds no Futtern.txt to swap
            ' in for Futter.txt.
            sw.Close()
            System.IO.File.Delete("Futtern.txt")
            Throw
        Finally
        sw.Close()
        End Try

        'ProvisorischerAbbruch, falls Anzahl < 0
        If Schalter = 1 Then
            ' The cancel runs only after the writer has been closed in Finally.
            Call Btn_CancelALL_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Autosave saves at once through the menu handler. Otherwise the changes are marked as
    ''' pending: the change counter goes up, save and cancel are shown, and LV_Namen is locked so no
    ''' other animal can be chosen until one of them is used.
    ''' </summary>
    Public Sub Saveall()
        If O_Autosave = True Then
            Call DatenSpeichernToolStripMenuItem_Click(Nothing, Nothing)
        Else
            Lbl_Changes.Visible = True
            Btn_Saveall.Visible = True
            Btn_Saveall.BackColor = Color.Green
            LV_Namen.Enabled = False
            Btn_CancelALL.Visible = True
            Btn_CancelALL.BackColor = Color.IndianRed
            Counter = Counter + 1
            TS_Changes.Text = "Änderungen: " & Counter & " |"

            Try
                Call MenuOff()
            Catch
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Clears every field and list first, so a failed load leaves an empty form and not a mix of
    ''' two animals.
    ''' </summary>
    Private Sub LV_Namen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_Namen.SelectedIndexChanged
        'Detailanzeige ausblenden
        Pnl_Gelege.Visible = False

        Call Aktivieren()

        'Kopfdaten
        SaveSchalter = 0
        Counter = 0
        LV_Zeiten.Items.Clear()
        LV_Haut.Items.Clear()
        LV_Gewicht.Items.Clear()
        LV_Gelege.Items.Clear()
        Dim FileName As String
        FileName = ""
        TB_dob.Text = ""
        CB_01.Text = ""
        CB_10.Text = ""
        CB_Gender.Text = Nothing
        CB_Gender.Text = ""
        CB_Zeichnung.Text = Nothing
        CB_Zeichnung.Text = ""
        CB_Gattung.Text = Nothing
        CB_Gattung.Text = ""
        CB_Terra.Text = Nothing
        CB_Terra.Text = ""
        CB_Arten.Text = Nothing
        TB_Verkaufan.Text = ""
        TB_verkauftam.Text = ""
        TB_Verkauftfuer.Text = ""
        TB_Gekauftam.Text = ""
        TB_Gekauftfuer.Text = ""
        TB_GekauftVon.Text = ""
        ' The old picture is disposed after it is detached; Image.FromFile keeps its file locked
        ' until the image is disposed.
        Dim AltesBild As Image = PB_Snake.Image
        PB_Snake.Image = Nothing
        If AltesBild IsNot Nothing Then AltesBild.Dispose()
        CB_Arten.Text = ""
        TB_TagF.Text = ""
        TB_Gewicht.Text = ""
        TB_K_D.Text = ""
        TB_K_G.Text = ""
        TB_HautDat.Text = ""
        TB_HautBem.Text = ""
        TB_Geschlupft.Text = ""
        TB_GeschlupftZ.Text = ""
        TB_Gelegt.Text = ""
        TB_GelegtZ.Text = ""
        ' The feeding interval starts at 7 and is put back to 7 below if the file leaves it empty.
        CB_IntFutter.Text = 7
        TB_Status.Text = Nothing

        Try
            Bildpfad = Nothing
        Catch
        End Try

        Try

            ' With several items selected, the last one names the file.
            For ItemWert = 0 To LV_Namen.SelectedItems.Count - 1
                FileName = LV_Namen.SelectedItems(ItemWert).Text
            Next

            'Allgemeine Daten einlesen
            Sreader = New System.IO.StreamReader(AppPath & "\" & FileName, System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Text1 = Split(strContents, vbNewLine)
            TB_dob.Text = Trim(Mid(Text1(1), InStr(1, Text1(1), " "), 999))

            CB_Gender.Text = Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999))
            CB_Zeichnung.Text = Trim(Mid(Text1(3), InStr(1, Text1(3), " "), 999))
            CB_10.Text = Trim(Mid(Text1(4), InStr(1, Text1(4), " "), 999))
            CB_01.Text = Trim(Mid(Text1(5), InStr(1, Text1(5), " "), 999))
            TB_Gekauftam.Text = Trim(Mid(Text1(6), InStr(1, Text1(6), " "), 999))
            TB_verkauftam.Text = Trim(Mid(Text1(7), InStr(1, Text1(7), " "), 999))
            TB_Verkauftfuer.Text = Trim(Mid(Text1(8), InStr(1, Text1(8), " "), 999))
            TB_Verkaufan.Text = Trim(Mid(Text1(9), InStr(1, Text1(9), " "), 999))
            TB_Gekauftfuer.Text = Trim(Mid(Text1(10), InStr(1, Text1(10), " "), 999))
            TB_GekauftVon.Text = Trim(Mid(Text1(11), InStr(1, Text1(11), " "), 999))
            CB_IntFutter.Text = Trim(Mid(Text1(12), InStr(1, Text1(12), " "), 999))
            TB_Grund.Text = Trim(Mid(Text1(15), InStr(1, Text1(15), " "), 999))
            TB_Status.Text = Trim(Mid(Text1(15), InStr(1, Text1(15), " "), 999))
            CB_Terra.Text = Trim(Mid(Text1(16), InStr(1, Text1(16), " "), 999))
            Try
                ' The picture path is kept in Bildpfad only when the image loads. A path longer
                ' than two characters that fails to load is reported, and shorter text is ignored
                ' without a message.
                PB_Snake.Image = Image.FromFile(Trim(Mid(Text1(17), InStr(1, Text1(17), " "), 999)))
                PB_Snake.SizeMode = PictureBoxSizeMode.StretchImage
                Bildpfad = Trim(Mid(Text1(17), InStr(1, Text1(17), " "), 999))
            Catch
                If Mid(Text1(17), InStr(1, Text1(17), " "), 999).Length > 2 Then

                    MsgBox("Das hinterlegte Bild " & Mid(Text1(17), InStr(1, Text1(17), " "), 999) & vbNewLine & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                    PB_Snake.Image = Nothing
                Else
                    PB_Snake.Image = Nothing
                End If
            End Try
            Try
                CB_Gattung.Text = Trim(Mid(Text1(18), InStr(1, Text1(18), " "), 999))
            Catch
            End Try

            ' These fillers read the Text1 just loaded, so they must run after the split above.
            Call LV_Futter()
            Call LV_Haeutung()
            Call LV_KGewicht()
            Call LV_Gelege0()

        Catch
            TB_Status.BackColor = Color.White
            TB_FA_Z.Text = ""
            Btn_DetailOff_Click(Nothing, Nothing)
            Btn_Detail.Enabled = False
            Btn_DetailOff.Enabled = False
        End Try

        For ItemWert = 0 To LV_Namen.SelectedIndices.Count - 1
            ' The form's Name ends up as the text of the last selected item.
            Me.Name = LV_Namen.SelectedIndices(ItemWert)
            Me.Name = LV_Namen.SelectedItems(ItemWert).Text
        Next

        Dim x As Integer
        Try
            x = 0
            For i = 0 To LV_Zeiten.Items.Count - 1
                ' Same count total as after adding a feeding, here for the freshly loaded list.
                x = x + LV_Zeiten.Items(i).SubItems(2).Text
            Next
            TB_FA_Z.Text = x
        Catch
        End Try

        Try
            If CB_IntFutter.Text = "" Then
                CB_IntFutter.Text = "7"
            End If
        Catch
        End Try

        Try
            LV_Zeiten.ListViewItemSorter = New lvsorter(Of DateTime)(1)
            LV_Haut.ListViewItemSorter = New lvsorter(Of DateTime)(0)
            LV_Gewicht.ListViewItemSorter = New lvsorter(Of DateTime)(1)
            LV_Gelege.ListViewItemSorter = New lvsorter(Of DateTime)(0)
        Catch
        End Try

        Try
            ' The clutch panel and its buttons are shown only when the gender text is exactly
            ' "0.1". If the check throws, they are shown.
            If Trim(CB_Gender.Text) <> "0.1" Then
                Pnl_Gelege.Visible = False
                LV_Gelege.Visible = False
                Btn_Gaendern.Visible = False
                Btn_GUeber.Visible = False
            Else
                Pnl_Gelege.Visible = True
                LV_Gelege.Visible = True
                Btn_Gaendern.Visible = True
                Btn_GUeber.Visible = True
            End If
        Catch
            Pnl_Gelege.Visible = True
            LV_Gelege.Visible = True
            Btn_Gaendern.Visible = True
            Btn_GUeber.Visible = True
        End Try

        Try
            ' Any status other than "Normal" is highlighted yellow; an empty status is then set
            ' back to white.
            If TB_Status.Text = "Normal" Then
                TB_Status.BackColor = Color.White
            Else
                TB_Status.BackColor = Color.Yellow
            End If
        Catch
        End Try

        Try
            If TB_Status.Text = "" Then
                TB_Status.BackColor = Color.White
            End If
        Catch
        End Try

        Try
            TB_Anzahl.Text = "1"
        Catch
        End Try

        Try
            Call Btn_DetailOff_Click(Nothing, Nothing)
        Catch
        End Try

        Try
            Dim collener As ListView.SelectedIndexCollection 'Keine Merkmal gewählt
            collener = LV_Namen.SelectedIndices
            ' With no selection the detail controls are disabled again.
            If collener.Count = 0 Then Call Deaktivieren()
        Catch
            Call Deaktivieren()
        End Try
    End Sub


    'LV GeleegeLV bei 0.1 filllen
    Sub LV_Gelege0()
        ' Fills LV_Gelege from Text1, starting at index 1. It looks for lines beginning "GZ000_0",
        ' then "GZ000_1" and so on, so the records must appear in that order. Each match takes
        ' four lines, the match and the next three, as one row. For a match at index 20, indices
        ' 20 to 23 become the columns and the scan resumes at 24.
        Dim UV_KommtO_1 As Integer = 0

        Dim ItmX As Integer = 1
        Dim x As Object
        Dim ausgabe As ListView.ListViewItemCollection
        x = Text1.Length

        ' x holds the starting length and Text1 is not changed here, so the loop ends only through
        ' the length check.
        Do While Text1.Length = x
            ausgabe = LV_Gelege.Items
            If Text1.Length <= ItmX Then Exit Do

            If Text1(ItmX).StartsWith("GZ000_" & UV_KommtO_1) = True Then
                SubItem = ausgabe.Add(Trim(Mid(Text1(ItmX), InStr(1, Text1(ItmX), " "), 999)))
                ' A match within the last three lines makes these reads go past the end, and the
                ' error goes to the caller's Catch.
                SubItem.SubItems.Add(Trim(Mid(Text1(ItmX + 1), InStr(1, Text1(ItmX + 1), " "), 999)))
                SubItem.SubItems.Add(Trim(Mid(Text1(ItmX + 2), InStr(1, Text1(ItmX + 2), " "), 999)))
                SubItem.SubItems.Add(Trim(Mid(Text1(ItmX + 3), InStr(1, Text1(ItmX + 3), " "), 999)))
                UV_KommtO_1 = UV_KommtO_1 + 1
                ItmX = ItmX + 3
            End If
            ItmX = ItmX + 1
            ausgabe = Nothing
        Loop

        ItmX = 1
        UV_KommtO_1 = 0
    End Sub

End Class
