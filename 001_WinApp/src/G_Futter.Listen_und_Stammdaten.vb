' Fills the form's list views and combo boxes from text data and records feedings, with an
' optional stock deduction in Futter.txt. Four list builders walk the shared line array Text1 for
' records keyed by a running prefix. Four loaders read files beside the executable into combo
' boxes. The loaders share AppPath, Sreader, strContents and the arrays Text2 and Text3, and each
' one overwrites them. Bestand_Minus needs AppPath set by a loader and matches names exactly as
' Futter_laden put them into CB_Arten. While the Durchlauf flag is 1, later clicks skip the
' deduction.
Imports System.ComponentModel

Partial Public Class G_Futter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds LV_Gelege from Text1 starting at index 1, so Text1(0) is never read. A record is a
    ''' line starting with GZ000_ plus the next expected counter, followed by three lines; each of
    ''' the four gives the text after its first space, trimmed. Counters must run 0, 1, 2 without
    ''' gaps: once a number is missing, no later record matches and the scan just runs to the end.
    ''' </summary>
    Sub LV_Gelege0()
        Dim MiZaehler As Integer = 0, I As Integer = 1, VBA As Object
        'Liste "LV_Gelege" neu aufbauen ...
        '----------------------------------
        VBA = Text1.Length
        ' VBA keeps Text1's length at entry, so this condition stays true unless Text1 is replaced
        ' during the scan; the bound check inside is the actual exit.
        Do While Text1.Length = VBA
            With Me.LV_Gelege.Items
                If Text1.Length <= I Then Exit Do
                ' StartsWith also accepts longer numbers, so a line GZ000_10 would match too while
                ' the counter is 1.
                If Text1(I).StartsWith("GZ000_" & MiZaehler) Then
                    ' InStr gives the 1-based position of the first space and Mid starts at that
                    ' space, so "GZ000_0 Gelege A" yields " Gelege A", trimmed to "Gelege A". A
                    ' line without a space gives position 0, which Mid rejects with an exception,
                    ' and a key line among the last three reads past the array.
                    Me.SubItem = .Add(Trim(Mid(Text1(I), InStr(1, Text1(I), " "), 999)))
                    Me.SubItem.SubItems.Add(Trim((Mid(Text1(I + 1), InStr(1, Text1(I + 1), " "), 999))))
                    Me.SubItem.SubItems.Add(Trim((Mid(Text1(I + 2), InStr(1, Text1(I + 2), " "), 999))))
                    Me.SubItem.SubItems.Add(Trim((Mid(Text1(I + 3), InStr(1, Text1(I + 3), " "), 999))))
                    MiZaehler += 1 : I += +3
                End If
                I += 1
            End With
        Loop
        I = 1 : MiZaehler = 0
    End Sub

    ''' <summary>
    ''' Same scheme as LV_Gelege0 for LV_Gewicht with the prefix KZ000_, but a record is two lines:
    ''' the key line and one value line.
    ''' </summary>
    Sub LV_KGewicht()
        Dim MiZaehler As Integer = 0, I As Integer = 1, VBA As Object
        'Liste "LV_Gewicht" neu aufbauen
        '-----------------------------------
        VBA = Text1.Length
        Do While Text1.Length = VBA
            With Me.LV_Gewicht.Items
                If Text1.Length <= I Then Exit Do
                If Text1(I).StartsWith("KZ000_" & MiZaehler) Then
                    Me.SubItem = .Add(Trim(Mid(Text1(I), InStr(1, Text1(I), " "), 999)))
                    Me.SubItem.SubItems.Add(Trim((Mid(Text1(I + 1), InStr(1, Text1(I + 1), " "), 999))))
                    ' Skips the one value line; with the increment below, a record consumes two
                    ' lines.
                    MiZaehler += 1 : I += +1
                End If
                I += 1
            End With
        Loop
        I = 1 : MiZaehler = 0
    End Sub

    ''' <summary>
    ''' Same four-line scheme as LV_Gelege0, filling LV_Zeiten from FZ000_ records; Btn_ZUeber_Click
    ''' later sums column 2 and sorts by column 1 over all rows, these included.
    ''' </summary>
    Sub LV_Futter()
        Dim MiZaehler As Integer = 0, I As Integer = 1, VBA As Object
        'Liste "LV_Zeiten" neu aufbauen ...
        '----------------------------------
        VBA = Text1.Length
        Do While Text1.Length = VBA
            With Me.LV_Zeiten.Items
                If Text1.Length <= I Then Exit Do
                If Text1(I).StartsWith("FZ000_" & MiZaehler) Then
                    Me.SubItem = .Add(Trim(Mid(Text1(I), InStr(1, Text1(I), " "), 999)))
                    Me.SubItem.SubItems.Add(Trim((Mid(Text1(I + 1), InStr(1, Text1(I + 1), " "), 999))))
                    Me.SubItem.SubItems.Add(Trim((Mid(Text1(I + 2), InStr(1, Text1(I + 2), " "), 999))))
                    Me.SubItem.SubItems.Add(Trim((Mid(Text1(I + 3), InStr(1, Text1(I + 3), " "), 999))))
                    MiZaehler += 1 : I += +3
                End If
                I += 1
            End With
        Loop
        I = 1 : MiZaehler = 0
    End Sub

    ''' <summary>
    ''' Two-line scheme as in LV_KGewicht, filling LV_Haut from HZ000_ records.
    ''' </summary>
    Sub LV_Haeutung()
        Dim MiZaehler As Integer = 0, I As Integer = 1, VBA As Object
        'Liste "LV_Haut" neu aufbauen
        '-----------------------------------
        VBA = Text1.Length
        Do While Text1.Length = VBA
            With Me.LV_Haut.Items
                If Text1.Length <= I Then Exit Do
                If Text1(I).StartsWith("HZ000_" & MiZaehler) Then
                    Me.SubItem = .Add(Trim(Mid(Text1(I), InStr(1, Text1(I), " "), 999)))
                    Me.SubItem.SubItems.Add(Trim((Mid(Text1(I + 1), InStr(1, Text1(I + 1), " "), 999))))
                    MiZaehler += 1 : I += +1
                End If
                I += 1
            End With
        Loop
        I = 1 : MiZaehler = 0
    End Sub

    ''' <summary>
    ''' Fills CB_Arten with the part of each Futter.txt line before its last "Euro", trimmed. Lines
    ''' are read in order until one of at most two characters or, from index 2 on, one without
    ''' "Euro". Any exception, such as a missing file, shows a message and closes the form.
    ''' </summary>
    Sub Futter_laden()
        Dim Lempty As Integer

        Me.AppPath = System.IO.Path.GetDirectoryName _
        (System.Reflection.Assembly.GetExecutingAssembly.Location)
        '-----------------------------------------------------------
        Try
            ' Bestand_Minus reads and rewrites the same file with Encoding.Default, so the rewrite
            ' keeps this encoding.
            Sreader = New System.IO.StreamReader(AppPath & "\Futter.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd() : Sreader.Close()

            ' Splitting on vbNewLine leaves an empty last element when the file ends with a line
            ' break; the length test below ends the scan there.
            Me.Text3 = Split(strContents, vbNewLine)
            Dim mTaster As Integer = 0
            Dim mZaehler As Integer = 0
            Dim VBA As Object = Me.Text3.Length

            Do While Me.Text3.Length = VBA
                Dim strText As String
                With CB_Zeichnung.Items
                    If Me.Text3.Length <= mZaehler Then Exit Do
                    strText = ""
                    ' LastIndexOf gives a 0-based index, which equals the number of characters
                    ' before "Euro", so Mid(line, 1, Lempty) takes exactly the text before it. For
                    ' "Heimchen Euro 2 Menge 40 Meldebestand 10", Lempty is 9 and the name is
                    ' "Heimchen".
                    Try : Lempty = Text3(mTaster).LastIndexOf("Euro") : Catch : End Try
                    ' Without "Euro" the length is -1, Mid throws and strText stays empty; indexes
                    ' 0 and 1 are exempt from the stop below, so such a line there adds an empty
                    ' entry.
                    Try : strText = Trim(Mid(Text3(mTaster), 1, Lempty)) : Catch : End Try
                    If mTaster > 1 And Lempty = "-1" Then Exit Do
                    If Mid(Text3(mTaster), 1, 999).Length > 2 Then
                        CB_Arten.Items.Add(strText)
                        mTaster += 1 : mZaehler += 1
                    Else
                        Exit Do
                    End If
                End With
            Loop

        Catch
            MsgBox("Die Datei: Futter.txt konnte nicht geladen werden!" & vbNewLine & "Programm wird abgebrochen!", MsgBoxStyle.Critical, "Stammdaten - Futter - laden....")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds each line of Zeich.txt, cut to 999 characters, to CB_Zeichnung until the first line of
    ''' at most one character, which includes the empty piece after a final line break. Load errors
    ''' show a message and close the form.
    ''' </summary>
    Sub Zeichnung_laden()
        Me.AppPath = System.IO.Path.GetDirectoryName _
        (System.Reflection.Assembly.GetExecutingAssembly.Location)
        '-----------------------------------------------------------
        Try
            Sreader = New System.IO.StreamReader(AppPath & "\Zeich.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd() : Sreader.Close()

            Me.Text2 = Split(strContents, vbNewLine)
            Dim mTaster As Integer = 0, mZaehler As Integer = 0
            Dim VBA As Object = Me.Text2.Length

            Do While Me.Text2.Length = VBA
                With CB_Zeichnung.Items
                    If Me.Text2.Length <= mZaehler Then Exit Do
                    If Mid(Text2(mTaster), 1, 999).Length > 1 Then
                        CB_Zeichnung.Items.Add(Mid(Text2(mTaster), 1, 999))
                        mTaster += 1 : mZaehler += 1
                    Else
                        Exit Do
                    End If
                End With
            Loop

        Catch
            MsgBox("Die Datei: Zeich.txt konnte nicht geladen werden!" & vbNewLine & "Programm wird abgebrochen!", MsgBoxStyle.Critical, "Stammdaten - Zeichnungen - laden....")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads Gattung.txt like Zeichnung_laden but adds each line to both CB_Gattung and
    ''' CB_Gattungen, leaving out lines whose upper-cased text matches TERRARI* with Like, such as
    ''' "Terrarium".
    ''' </summary>
    Sub Gattung_Laden()
        Me.AppPath = System.IO.Path.GetDirectoryName _
        (System.Reflection.Assembly.GetExecutingAssembly.Location)
        '-----------------------------------------------------------
        Try
            Sreader = New System.IO.StreamReader(AppPath & "\Gattung.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd() : Sreader.Close()
            Dim strDump As Boolean

            Me.Text2 = Split(strContents, vbNewLine)
            Dim mTaster As Integer = 0, mZaehler As Integer = 0
            Dim VBA As Object = Me.Text2.Length

            Do While Me.Text2.Length = VBA
                With CB_Gattung.Items
                    If Me.Text2.Length <= mZaehler Then Exit Do
                    If Mid(Text2(mTaster), 1, 999).Length > 1 Then
                        ' The comparison is on upper case, so any capitalisation of the prefix is
                        ' left out; a skipped line still advances both counters and does not end
                        ' the scan.
                        strDump = (UCase(Mid(Text2(mTaster), 1, 999)) Like "TERRARI*")
                        If strDump = True Then
                            mTaster += 1 : mZaehler += 1
                        Else
                            CB_Gattung.Items.Add(Mid(Text2(mTaster), 1, 999))
                            CB_Gattungen.Items.Add(Mid(Text2(mTaster), 1, 999))
                            mTaster += 1 : mZaehler += 1
                        End If
                    Else
                        Exit Do
                    End If
                End With
            Loop

        Catch
            MsgBox("Die Datei: Gattung.txt konnte nicht geladen werden!" & vbNewLine & "Programm wird abgebrochen!", MsgBoxStyle.Critical, "Stammdaten - Gattungen - laden....")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme as Zeichnung_laden, reading Terra.txt into CB_Terra.
    ''' </summary>
    Sub Terra_laden()
        Me.AppPath = System.IO.Path.GetDirectoryName _
        (System.Reflection.Assembly.GetExecutingAssembly.Location)
        '-----------------------------------------------------------
        Try
            Sreader = New System.IO.StreamReader(AppPath & "\Terra.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd() : Sreader.Close()

            Me.Text2 = Split(strContents, vbNewLine)
            Dim mTaster As Integer = 0, mZaehler As Integer = 0
            Dim VBA As Object = Me.Text2.Length

            Do While Me.Text2.Length = VBA
                With CB_Terra.Items
                    If Me.Text2.Length <= mZaehler Then Exit Do
                    If Mid(Text2(mTaster), 1, 999).Length > 1 Then
                        CB_Terra.Items.Add(Mid(Text2(mTaster), 1, 999))
                        mTaster += 1 : mZaehler += 1
                    Else
                        Exit Do
                    End If
                End With
            Loop

        Catch
            MsgBox("Die Datei: Terra.txt konnte nicht geladen werden!" & vbNewLine & "Programm wird abgebrochen!", MsgBoxStyle.Critical, "Stammdaten - Terrarium - laden....")
            Me.Close()
        End Try
    End Sub

    Private Sub Btn_Kalender_Futter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Kalender_Futter.Click
        ' Toggles the calendar; a date picked there reaches TB_TagF through
        ' MC_Futter_DateSelected.
        If MC_Futter.Visible = False Then MC_Futter.Visible = True Else MC_Futter.Visible = False
    End Sub

    Private Sub MC_Futter_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Futter.DateSelected
        ' ToShortDateString follows the current culture, while Btn_ZUeber_Click checks TB_TagF
        ' against the mask ##.##.####.
        Me.TB_TagF.Text = e.Start.ToShortDateString
        MC_Futter.Visible = False
        CB_Arten.Focus()
    End Sub

    ''' <summary>
    ''' Records one feeding: checks the date, appends species, date, count and weight to LV_Zeiten,
    ''' optionally deducts stock and swaps in FutterN.txt, offers to reset a status other than
    ''' Normal, re-sorts, and totals column 2 into TB_FA_Z.
    ''' </summary>
    Private Sub Btn_ZUeber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ZUeber.Click
        Dim Gueltig As Boolean
        If CB_Arten.Text <> "" Then
            'Eingabedaten überprüfen....
            '===========================
            Gueltig = CheckInputMask(TB_TagF.Text, "##.##.####")
            If Gueltig = False Then
                MsgBox("Bitte überprüfen Sie das eingegebene Datum!" & vbNewLine & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            'Listview mit Futterarten laden
            '------------------------------
            With LV_Zeiten.Items
                Dim SubA As ListViewItem : SubA = .Add(Me.CB_Arten.Text)
                SubA.SubItems.Add(Me.TB_TagF.Text)
                SubA.SubItems.Add(Me.TB_Anzahl.Text)
                SubA.SubItems.Add(Me.TB_Gewicht.Text)
            End With

            '===========================================
            If O_Futterbestaende = True Then
                Try
                    ' Bestand_Minus sets Durchlauf to 1 once it has handled the species line, so
                    ' while it stays 1 no further deduction runs; the swap below still runs
                    ' whenever a FutterN.txt exists.
                    If Durchlauf = 1 Then
                        'nix
                    Else
                        ' Any exception from Bestand_Minus is swallowed here, including CreateNew
                        ' failing because FutterN.txt already exists.
                        Call Bestand_Minus()
                    End If
                Catch : End Try
                Try
                    ' Swaps the rewritten file in. File.Copy overwrites Futter.txt, so a copy that
                    ' fails leaves it as it was. FutterN.txt is deleted last so the next CreateNew
                    ' in Bestand_Minus can succeed.
                    Dim KustFile As Boolean = System.IO.File.Exists(AppPath & "\FutterN.txt")
                    If KustFile = True Then
                        System.IO.File.Copy(AppPath & "\FutterN.txt", AppPath & "\Futter.txt", True)
                        System.IO.File.Delete(AppPath & "\FutterN.txt")
                    End If
                Catch : End Try
            End If
            '===========================================
            If Me.TB_Status.Text <> "Normal" Then
                ' Yes sets both status boxes to Normal; No leaves them, and the feeding row is
                ' kept either way.
                If MsgBox("Der Status des Tieres" & vbNewLine & Me.Schlange & vbNewLine & " ist Aktuell <" & Me.TB_Status.Text & ">" & vbNewLine & "Soll der Status wieder auf <NORMAL> gesetzt werden?", MsgBoxStyle.YesNo, "Statusänderung...") = MsgBoxResult.Yes Then
                    TB_Status.Text = "Normal"
                    TB_Grund.Text = "Normal"
                End If
            End If
            '===========================================
            Try
                ' Assigning ListViewItemSorter makes the ListView sort at once, here with a
                ' comparer for column 1, the date subitem, typed as DateTime.
                LV_Zeiten.ListViewItemSorter = New lvsorter(Of DateTime)(1)
            Catch : End Try

        Else
            MsgBox("Sie müssen ein Futtertier auswählen", MsgBoxStyle.Information)
        End If
        ' Runs whether or not a row was added, so the total is also refreshed after the "choose a
        ' feeder" message.
        Try
            Dim Gesamt As Integer : Gesamt = 0
            For MiZaehler As Integer = 0 To LV_Zeiten.Items.Count - 1
                ' Column 2, the count, is converted to Integer implicitly; rows with counts 2 and
                ' 3 give 5. One count that does not convert throws, and the catch leaves TB_FA_Z
                ' as it was.
                Gesamt += LV_Zeiten.Items(MiZaehler).SubItems(2).Text
            Next
            TB_FA_Z.Text = Gesamt
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Copies Futter.txt line by line into FutterN.txt, trimmed and cut to 999 characters. It
    ''' lowers the Menge of the first line whose name equals CB_Arten.Text by the number of checked
    ''' animals in LV_Namen. The caller copies the result over Futter.txt and deletes it.
    ''' </summary>
    Sub Bestand_Minus()
        Dim MiZaehler As Integer = 0, MiZaehler2 As Integer = 0, IgCheck As Integer = 0
        'Datei "Futter.txt" einlesen....
        '========================================================================
        Sreader = New System.IO.StreamReader(AppPath & "\Futter.txt", System.Text.Encoding.Default)
        strContents = Sreader.ReadToEnd()
        Sreader.Close()
        Me.Text2 = Split(strContents, vbNewLine)
        Dim fileReader As System.IO.FileStream
        ' CreateNew raises an IOException when FutterN.txt already exists, so a leftover file
        ' blocks every deduction until it is removed.
        fileReader = New System.IO.FileStream _
        (AppPath & "\FutterN.txt", System.IO.FileMode.CreateNew)
        Dim strStreamW As New System.IO.StreamWriter _
        (fileReader, System.Text.Encoding.Default)
        Try
            MiZaehler2 = Text2.Length   'Anzahl der Datensätze ermitteln
        Catch : End Try
        '========================================================================

        ' A rewrite that fails partway is closed and dropped, so the caller finds no FutterN.txt
        ' to swap in and the next CreateNew can succeed.
        Try
        ' The loop stops one element short of the split array, so the last piece is never written;
        ' with a file ending in a line break that piece is the empty one after it, and WriteLine
        ' restores the break.
        Do While Text2.Length = MiZaehler2
            If MiZaehler = MiZaehler2 - 1 Then Exit Do
            '====================================================================
            'Einträge in der Datei <Futter.txt> auf Menge und Meldebestand checken
            '====================================================================
            Dim strMenge As String = "Euro", IpEuro As Integer = Text2(MiZaehler).LastIndexOf(strMenge)
            Dim sMengeK, sMeldeK As String, iMengePos As Integer, iMeldePos As Integer, MengeS As Integer
            ' Positions are 0-based LastIndexOf results; for "Heimchen Euro 2 Menge 40
            ' Meldebestand 10", IpEuro is 9, iMengePos 16 and iMeldePos 25, so imengeinh is 9.
            sMengeK = "Menge" : sMeldeK = "Meldebestand" : iMengePos = Text2(MiZaehler).LastIndexOf(sMengeK) : iMeldePos = Text2(MiZaehler).LastIndexOf(sMeldeK)
            Dim ieuroPos As Integer = 999, imengeinh As Integer = 999
            Try : ieuroPos = iMengePos - IpEuro : Catch : ieuroPos = 999 : End Try           'Position Euro P_E
            Try : imengeinh = iMeldePos - iMengePos : Catch : imengeinh = 999 : End Try     'Position M_P
            Dim irestbe As Integer = 0

            ' The name is everything before the last "Euro" minus one character, then trimmed. A
            ' line therefore needs a space before "Euro" to match the name Futter_laden put into
            ' CB_Arten. A line without "Euro", such as a header or blank line, is copied unchanged.
            If IpEuro > 0 AndAlso CB_Arten.Text = Trim(Mid(Text2(MiZaehler), 1, (IpEuro - 1))) Then
                ' Once Durchlauf is 1, a later line with the same name is copied unchanged, so
                ' only the first match is adjusted.
                If Durchlauf = 1 Then
                    strStreamW.WriteLine(Trim(Mid(Text2(MiZaehler), 1, 999)))
                Else
                    'MeldeBest. >>>>
                    Dim Meldebest As Integer
                    Try
                        ' "Meldebestand" has 12 characters, so the 1-based start iMeldePos + 13 is
                        ' the character after it; the example gives " 10", trimmed and converted
                        ' to 10. Text that does not convert gives 0.
                        Meldebest = Trim(Mid(Text2(MiZaehler), iMeldePos + 13, 999))
                    Catch
                        Meldebest = 0
                    End Try
                    'Bestand >>>>
                    Try : MengeS = Trim(Mid(Text2(MiZaehler), iMengePos + 6, imengeinh - 6))
                    Catch : MengeS = 0
                    End Try
                    'Beide Zahlen überprüfen ....
                    '-----------------------------
                    If MengeS = 0 Then
                        'MengeS dein  Denker, Oh äh das geht ja nun gar net...
                        MsgBox("Ihr Lagerbestand für das Futtertier - " & CB_Arten.Text & " -" & vbNewLine & "ist 0 - die Lagerbestände wurden nicht angepasst!", MsgBoxStyle.Critical, "Lagerbestände überprüfen...")
                        ' MengeS is read from iMengePos + 6, just after "Menge", for imengeinh - 6
                        ' characters, " 40" in the example, and is also 0 when that text does not
                        ' convert; the line is written unchanged.
                        strStreamW.WriteLine(Trim(Mid(Text2(MiZaehler), 1, 999)))
                        Durchlauf = 1
                    ElseIf MengeS < Me.LV_Namen.CheckedItems.Count Then
                        'MengeS dein  Denker, Oh äh das geht ja nun noch weniger...
                        MsgBox("Ihr Lagerbestand für das Futtertier - " & CB_Arten.Text & " -" & vbNewLine & "ist kleiner als die zu fütternde Menge!" & vbNewLine & "Die Bestände werden auf 0 gesetzt", MsgBoxStyle.Critical, "Lagerbestände überprüfen...")
                        ' Fewer units than checked animals: the quantity is set to 0 instead of
                        ' going negative.
                        Durchlauf = 1
                        Dim Tester As Integer = 0
                        Text2(MiZaehler) = Text2(MiZaehler).Replace("Menge " & MengeS, "Menge " & Tester)
                        strStreamW.WriteLine(Trim(Mid(Text2(MiZaehler), 1, 999)))
                    ElseIf MengeS = 999 Then
                        'Nix
                        strStreamW.WriteLine(Trim(Mid(Text2(MiZaehler), 1, 999)))
                        ' A stored quantity of exactly 999 is written unchanged, unless more than
                        ' 999 animals are checked, in which case the branch above sets it to 0.
                        Durchlauf = 1
                    Else
                        Try
                            ' One unit per checked animal in LV_Namen, independent of TB_Anzahl;
                            ' with 40 in stock and 3 checked, irestbe is 37.
                            irestbe = MengeS - Me.LV_Namen.CheckedItems.Count
                        Catch
                            irestbe = MengeS - Me.LV_Namen.CheckedItems.Count
                        End Try
                        If irestbe < 0 Then
                            MsgBox("Ihre Bestandsliste weist nur noch einen Bestand von " & MengeS & " auf!", MsgBoxStyle.Critical, "Bestand unterschritten....")
                            If MsgBox("Wollen Sie trotzdem die Daten übernehmen?" & vbNewLine & "Der Bestand wird dann auf 0 gesetzt.", MsgBoxStyle.YesNo, "Bestand anpassen...") = MsgBoxResult.Yes Then
                                irestbe = 0
                            Else
                                MsgBox("Der Vorgang wurde abgebrochen!", MsgBoxStyle.Information, "Bestand anpassen...")
                                irestbe = MengeS
                                IgCheck = 1
                            End If
                        End If
                        '===========================================================================================
                        Try
                            ' Turns "Menge 40" into "Menge 37" in the example; Replace only finds
                            ' the text when exactly one space separates "Menge" from the number,
                            ' otherwise the line stays as it was.
                            Text2(MiZaehler) = Text2(MiZaehler).Replace("Menge " & MengeS, "Menge " & irestbe)
                        Catch
                            Text2(MiZaehler) = Text2(MiZaehler).Replace(MengeS, irestbe)
                        End Try
                        ' Marks the deduction as done, which stops Btn_ZUeber_Click from calling
                        ' this routine again while Durchlauf stays 1.
                        Durchlauf = 1
                        '===========================================================================================
                        strStreamW.WriteLine(Trim(Mid(Text2(MiZaehler), 1, 999)))
                        '===========================================================================================
                        'Check auf Meldebest.
                        If irestbe <= Meldebest Then
                            ' Warns when the new stock is at or below the reorder level; the line
                            ' is already written, so the warning changes nothing.
                            MsgBox("Ihr Meldebestand: " & Meldebest & vbNewLine & "Ihr aktueller Bestand: " & irestbe & vbNewLine & "für das Futtertier - " & CB_Arten.Text & "- wurde erreicht!", MsgBoxStyle.Critical, "Meldebestand erreicht...")
                        End If
                        '===========================================================================================
                    End If
                End If
            Else
                ' Lines of other species and lines without "Euro" are copied through.
                strStreamW.WriteLine(Trim(Mid(Text2(MiZaehler), 1, 999)))
            End If
            MiZaehler += 1
        Loop
        Catch
            ' The writer is closed before the delete because its FileStream would otherwise keep
            ' FutterN.txt open; Throw hands the exception on to the caller's catch.
            strStreamW.Close()
            System.IO.File.Delete(AppPath & "\FutterN.txt")
            Throw
        End Try
        '========================================================================
        strStreamW.Flush() : strStreamW.Close()
        '========================================================================

        'Beendigung der Routine ....
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        'Beende die Anwendung damit...
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires on each keystroke, so typing 12 shows the note only at 12, not at 1; text that does
    ''' not convert, such as an empty box, is ignored.
    ''' </summary>
    Private Sub TB_Anzahl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Anzahl.TextChanged
        Try
            If CInt(TB_Anzahl.Text) > 1 Then MsgBox("Achtung!" & vbNewLine & "Es werden bei allen ausgewählten Tieren die Menge" & vbNewLine & "zu den Fütterungen addiert!", MsgBoxStyle.Information, "Info...")
        Catch : End Try
    End Sub

    Private Sub CB_Gattungen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Gattungen.SelectedIndexChanged
        Call GattungsAuswahl()
    End Sub

    ''' <summary>
    ''' Inverts every animal's check mark instead of checking all, so a second press restores the
    ''' previous selection; the checked count drives the deduction in Bestand_Minus.
    ''' </summary>
    Private Sub Btn_Alle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Alle.Click
        Try
            For Each ListItem As ListViewItem In LV_Namen.Items
                If ListItem.Checked = True Then ListItem.Checked = False Else ListItem.Checked = True
            Next
        Catch : End Try
    End Sub

    Partial Private Class lvsorter(Of T As IComparable)
        Implements IComparer
        ''' <summary>
        ''' Index of the subitem to compare; Btn_ZUeber_Click passes 1.
        ''' </summary>
        Private column As Integer
        ''' <summary>
        ''' Converter for T from TypeDescriptor, able to turn subitem text into a T such as
        ''' DateTime.
        ''' </summary>
        Private tc As TypeConverter
        Public Sub New(ByVal column As Integer)
            Me.column = column
            tc = TypeDescriptor.GetConverter(GetType(T))
        End Sub
    End Class
End Class
