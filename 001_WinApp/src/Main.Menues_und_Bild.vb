' Builds the main form's menu commands, the snake-picture handling and the feed-cost panel. A new
' snake file is created, the animal list and combo boxes are refilled from the *.csx files in
' AppPath, and the form is saved at once. Deleting removes the .csx and the matching .gal file,
' drops the entry from anzahl.txt and reloads the tree. The cost panel takes the unique feed names
' from LV_Zeiten, adds up their amounts, fills in prices from Futter.txt and then runs
' Btn_CalculateD_Click. SaveSchalter is shared state: 1 means unsaved changes, and BeendeProgramm
' reads it before exiting.
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates an empty snake file and resets the whole form for it. Any exception in the outer Try
    ''' ends with Deaktivieren and SaveSchalter = 2, so exiting the program then asks no question.
    ''' </summary>
    Private Sub NeueKornnatterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeueKornnatterToolStripMenuItem.Click
        Try
            With SFD_New
                .Filter = "CSX-Dateien (*.csx)|*.csx|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Neue Schlange..."
                If .ShowDialog() = DialogResult.OK Then
                    ' The first writer only creates or truncates the chosen file and is closed
                    ' straight away. The file stays empty until Saveall runs at the end of this
                    ' method.
                    objDateiMacher = New IO.StreamWriter(SFD_New.FileName.ToString)
                    ' NPfad is built from the folder set as InitialDirectory (AppPath) plus a
                    ' backslash, not from the folder picked in the dialog.
                    NPfad = SFD_New.InitialDirectory & "\"
                    ' NDatei is the file name without its folder. For "C:\A\x.csx" this gives
                    ' "x.csx", also when the file was saved outside AppPath.
                    NDatei = Path.GetFileName(SFD_New.FileName.ToString())
                    objDateiMacher.Close()

                    Dim neuedatei As New System.IO.FileStream(SFD_New.FileName.ToString, FileMode.Open)

                    ' Writes nothing. Closing the StreamWriter also closes the FileStream it
                    ' wraps, which releases the handle on the new file.
                    Dim Writer As New StreamWriter(neuedatei, System.Text.Encoding.Default)
                    Writer.Close()
                    objDateiMacher = Nothing
                    NeueSchlange = 1
                Else
                    ' Cancelling the dialog leaves every field and flag unchanged.
                    Return
                End If
            End With

            CB_01.Items.Clear()
            CB_10.Items.Clear()
            TB_dob.Text = ""
            CB_01.Text = ""
            CB_10.Text = ""
            ' Each combo box is set to Nothing first and then to its value, so its Text is really
            ' reassigned even if it already held that value.
            CB_Gender.Text = Nothing
            CB_Gender.Text = "0.0.1"
            CB_Gattung.Text = Nothing
            CB_Gattung.Text = ""
            CB_Zeichnung.Text = Nothing
            CB_Zeichnung.Text = ""
            CB_Terra.Text = Nothing
            CB_Terra.Text = ""
            CB_Arten.Text = Nothing
            TB_Verkaufan.Text = ""
            TB_verkauftam.Text = ""
            TB_Verkauftfuer.Text = ""
            TB_Gekauftam.Text = ""
            TB_Gekauftfuer.Text = ""
            TB_GekauftVon.Text = ""
            PB_Snake.Image = Nothing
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
            CB_IntFutter.Text = 7
            LV_Zeiten.Items.Clear()
            LV_Haut.Items.Clear()
            LV_Gewicht.Items.Clear()
            LV_Gelege.Items.Clear()

            ' Counter counts the .csx files listed before the new file. CounterT gets that count
            ' when the new file's name comes up, which is its index in CB_01 and CB_10. For a.csx,
            ' b.csx, x.csx in that order and NDatei = "x.csx", CounterT = 2. CounterT is left
            ' unchanged if the file was saved outside AppPath.
            Counter = 0
            Try
                For Each fileName As String In My.Computer.FileSystem.GetFiles(AppPath)
                    Dim filenameX As String = Path.GetFileName(fileName)
                    If filenameX Like "*.csx" Then
                        CB_10.Items.Add(filenameX)
                        CB_01.Items.Add(filenameX)
                        Try
                            If filenameX = NDatei Then
                                CounterT = Counter
                            Else
                                Counter += 1
                            End If

                        Catch
                        End Try
                    Else
                        'nix     
                    End If
                Next
            Catch
                MsgBox("Fehler beim auslesen des Programmverzeichnisses!", MsgBoxStyle.Critical)
            End Try

            ' The node is added by hand to the existing tree rather than rebuilding it.
            ' SaveSchalter = 1 marks the new animal as unsaved.
            TV_Snakes.Nodes.Add(NDatei)
            SaveSchalter = 1

            Aktivieren()
            Try
                TB_Status.Text = "Normal"
                ' Picks the last entry in the gender list as the default.
                CB_Gender.SelectedIndex = CB_Gender.Items.Count - 1
                CB_Gender.Refresh()
                TB_Status.Refresh()
            Catch
            End Try

            Try
                TV_Snakes.Focus()

                ' Selects the tree node whose text equals the new file name. If several nodes have
                ' that name, the last one stays selected.
                For i As Integer = 0 To TV_Snakes.Nodes.Count - 1
                    If TV_Snakes.Nodes(i).Text = NDatei Then
                        TV_Snakes.Select()
                        Try
                            TV_Snakes.SelectedNode = TV_Snakes.Nodes(i)
                        Catch
                        End Try
                    Else
                        'NIX
                    End If
                Next

            Catch
            End Try
            Try

            Catch
            End Try


            ' In demo mode the New menu item is disabled as soon as LV_Namen holds at least one
            ' entry.
            If Demo = 1 Then
                Try
                    If LV_Namen.Items.Count < 1 Then
                        'nix
                    Else
                        NeueKornnatterToolStripMenuItem.Enabled = False
                    End If

                Catch
                End Try
            End If
            Try
                CB_Gattung.SelectedIndex = 0
            Catch
            End Try

            Saveall()

        Catch
            Deaktivieren()
            SaveSchalter = 2
        End Try
        Me.Refresh()
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        BeendeProgramm()
    End Sub
    ''' <summary>
    ''' SaveSchalter 0 and 2 exit at once. Value 1 exits only if the user confirms leaving without
    ''' saving. Any other value does nothing.
    ''' </summary>
    Sub BeendeProgramm()
        If SaveSchalter = 0 Then
            Application.Exit()
        ElseIf SaveSchalter = 1 Then
            If MsgBox("Sie haben Ihre Änderungen noch nicht gespeichert, trotzdem Beenden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Application.Exit()
            End If

        ElseIf SaveSchalter = 2 Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Feed is shown modally, so the feed list is reloaded from Futter_laden only after that dialog
    ''' closes and picks up its changes.
    ''' </summary>
    Private Sub FuttertiereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuttertiereToolStripMenuItem.Click
        Dim a As New Feed
        a.ShowDialog()
        Try
            CB_Arten.Items.Clear()
            Futter_laden()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the feed menu: the pattern list is cleared and reloaded after the modal
    ''' Zeichnung dialog closes.
    ''' </summary>
    Private Sub ZeichnungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeichnungenToolStripMenuItem.Click
        Dim a As New Zeichnung
        a.ShowDialog()

        Try
            CB_Zeichnung.Items.Clear()
            Zeichnung_laden()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the selected animal. If no node is selected, reading SelectedNode.Text raises and
    ''' the method leaves quietly. Only node texts ending in .csx go on.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem2.Click
        Dim Datei1 As String = Nothing
        Dim TempName As String

        Try
            TempName = TV_Snakes.SelectedNode.Text

            Try
                ' Derives the picture-gallery file name by replacing every ".csx" with ".gal", for
                ' example "x.csx" becomes "x.gal".
                Datei1 = Replace(TV_Snakes.SelectedNode.Text, ".csx", ".gal", 1, -1)
            Catch
            End Try

            If TempName Like "*.csx" Then
                'nix
            Else
                Exit Sub
            End If


        Catch
            Exit Sub
        End Try

        If MsgBox("Wollen Sie wirklich das Tier mit der Bezeichnung " & TempName & " aus Ihrem Bestand löschen?", MsgBoxStyle.YesNo, "Tier löschen....") = MsgBoxResult.Yes Then
            IO.File.Delete(AppPath & "\" & TempName)
            Try
                ' Deleting the .gal file is wrapped separately, so a failure there does not stop
                ' the rest of the cleanup.
                IO.File.Delete(AppPath & "\" & Datei1)
            Catch
            End Try

            Try
                ' anzahl.txt in AppPathV holds one line per animal. Empty lines are skipped.
                Dim Fliste As New List(Of String)(IO.File.ReadAllLines(AppPathV & "\anzahl.txt"))

                For x As Integer = 0 To Fliste.Count - 1

                    Dim cName As String = ""
                    Dim gName As String = ""


                    If Fliste(x).ToString = "" Then

                    Else
                        ' cName is the text before the first space, and gName is the text up to
                        ' and including the last ".csx". For the line "x.csx 3", cName is "x.csx".
                        ' A non-empty line with no space makes Mid get a negative length. The
                        ' resulting exception ends the whole scan through the outer Catch.
                        cName = Mid(Fliste(x), 1, InStr(Fliste(x), " ") - 1)

                        gName = Mid(Fliste(x), 1, Fliste(x).LastIndexOf(".csx") + 4)

                        Try
                            If cName = TempName Then
                                ' Only the first matching line is removed, and the file is
                                ' rewritten at once. Exit For is needed because RemoveAt shifts
                                ' the later lines down while the loop bound stays fixed.
                                Fliste.RemoveAt(x)
                                IO.File.WriteAllLines(AppPathV & "\anzahl.txt", Fliste.ToArray)
                                Exit For
                            End If
                        Catch
                        End Try

                        Try
                            If gName = TempName Then
                                Fliste.RemoveAt(x)
                                IO.File.WriteAllLines(AppPathV & "\anzahl.txt", Fliste.ToArray)
                                Exit For
                            End If
                        Catch
                        End Try
                    End If


                Next

            Catch
            End Try


            Try
                ' The tree is cleared and refilled by Treeview_Fuellen from the files that remain,
                ' so the deleted animal disappears.
                TV_Snakes.Nodes.Clear()
                Cleardata2()
            Catch
            End Try

            Try
                Treeview_Fuellen()
            Catch
            End Try

            MsgBox("Datei: " & AppPath & "\" & TempName & " wurde gelöscht!", MsgBoxStyle.Information, "Info")
        Else
            'NIX
        End If

        Try
            ' Runs whether the user confirmed or declined the delete.
            Deaktivieren()
        Catch
        End Try

    End Sub

    Private Sub ÜberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜberToolStripMenuItem.Click
        Dim a As New About
        a.ShowDialog()

    End Sub

    ''' <summary>
    ''' Lets the user pick a JPEG as the snake's picture and then saves the data right away.
    ''' </summary>
    Private Sub Btn_Picture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture.Click
        Dim BName As String = ""

        PBBild = ""

        Try

            With OFD_Picture
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                If .ShowDialog() = DialogResult.OK Then
                    BName = OFD_Picture.FileName
                    ' Prüfung Größe
                    Try
                        ' The size check runs only when O_ImagePixel is -1. Y is a bit sum: 1
                        ' means the width is under 800, 2 means the height is under 600, and 3
                        ' means both. A 640x480 image gives Y = 3. If the user declines, the
                        ' method returns before the picture is set and before saving, and the
                        ' Using block still disposes the image.
                        If O_ImagePixel = -1 Then
                            Dim Y As Integer = 0
                            ' The Using block releases the file handle after the size is measured,
                            ' so the file is not locked by this check.
                            Using EB As Image = Image.FromFile(BName)

                                If EB.Width < 800 Then Y += 1
                                If EB.Height < 600 Then Y += 2
                                If Y = 1 Then
                                    If MsgBox("Die Bilddatei hat eine kleinere Auflösung als 800 Pixel in der Breite" & vbNewLine & "Trotzdem verwenden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    Else
                                        BName = ""
                                        Exit Sub
                                    End If
                                ElseIf Y = 2 Then
                                    If MsgBox("Die Bilddatei hat eine kleinere Auflösung als 600 Pixel in der Höhe" & vbNewLine & "Trotzdem verwenden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    Else
                                        BName = ""
                                        Exit Sub
                                    End If
                                ElseIf Y = 3 Then
                                    If MsgBox("Die Bilddatei hat eine kleinere Auflösung als 800x600 Pixel" & vbNewLine & "Trotzdem verwenden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    Else
                                        BName = ""
                                        Exit Sub

                                    End If

                                End If
                            End Using
                        End If
                    Catch
                    End Try

                    Try
                        PBBild = OFD_Picture.FileName

                    Catch
                    End Try
                    Try
                        TB_Bildpfad.Text = OFD_Picture.FileName
                    Catch
                    End Try
                    PB_Snake.Refresh()
                    ' Loads the picture from BName. Stretching fills the picture box whatever the
                    ' image's aspect ratio.
                    PB_Snake.Image = New Bitmap(BName)
                    PB_Snake.SizeMode = PictureBoxSizeMode.StretchImage
                    BildS = BName
                    Bildpfad = BName
                Else
                    ' Cancelling the dialog clears the picture and both path fields. The save
                    ' below then stores the animal without a picture.
                    PB_Snake.Image = Nothing
                    PBBild = ""
                    Bildpfad = ""
                    TB_Bildpfad.Text = ""
                End If
            End With
            ' Called for both OK and Cancel. A declined size warning returns earlier and skips it.
            DatenSpeichernToolStripMenuItem_Click(Nothing, Nothing)

        Catch
            MsgBox(Err.Description)
        End Try


    End Sub


    ''' <summary>
    ''' Reads the picture path from the selected snake file and opens it in a Bild form.
    ''' </summary>
    Private Sub PB_Snake_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Snake.DoubleClick
        Dim selectedSnake As String

        Try
            selectedSnake = TV_Snakes.SelectedNode.Text
            Sreader = New IO.StreamReader(AppPath & "\" & selectedSnake, System.Text.Encoding.Default)

            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Text1 = Split(strContents, vbNewLine)

            ' The 18th line (index 17) holds a label, a space and then the path. For "Bild
            ' C:\x.jpg", InStr gives 5 and Mid from there gives " C:\x.jpg", which Trim turns into
            ' "C:\x.jpg". If there is no selection, too few lines or no space, the Catch leaves
            ' Bildpfad as it was.
            Bildpfad = Trim(Mid(Text1(17), InStr(1, Text1(17), " "), 999))
            Sreader.Close()
        Catch
        End Try


        Try
            ' Bild is shown only after Bildname is set.
            Bildname = Bildpfad

        Catch
        End Try

        Dim abc1 As New Bild()
        abc1.ShowDialog()
    End Sub

    Private Sub TimerBeta_Tick(sender As Object, e As EventArgs) Handles TimerBeta.Tick
        ' Flips both controls on every tick, so they blink in step.
        TS_VersionStat.Visible = Not TS_VersionStat.Visible
        Lbl_Beta.Visible = Not Lbl_Beta.Visible

    End Sub


    Private Sub DruckerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckerToolStripMenuItem.Click

        ' The printer name is read and written to config.ini whatever the dialog returns, so
        ' cancelling stores the current printer setting.
        PD_Datenblatt.ShowDialog()

        Drucker = PD_Datenblatt.PrinterSettings.PrinterName
        INISetValue(".\config.ini", "Drucker", "Datenblatt", Drucker)
    End Sub

    Private Sub TabelleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelleToolStripMenuItem.Click
        Dim abc1 As New Datenblatt()
        abc1.ShowDialog()
    End Sub

    Private Sub HilfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem.Click

        MsgBox("Hier eine kleine Starthilfe" & vbNewLine & _
            "Datei -> Neue Kornnatter - geben Sie hier einfach die Bezeichnung für Ihre Kornnatter ein." & vbNewLine & _
            "Erfassen Sie dann die Daten wie z.B. Kaufdatum, Geb.-Datum, Fütterungen, Häutungen, usw." & vbNewLine & _
            "Wenn Sie alle Daten erfasst haben können Sie die Kornnatterdaten speichern unter dem Menüpunkt" & vbNewLine & _
            "Datei -> Kornnatter speichern..." & vbNewLine & _
            "Über Datei -> Kornnatter speichern unter... können Sie die aktuelle Kornnatter unter einem anderen Namen speichern, um z.B. verkaufte Tiere mit einem Kürzel versehen werden." & vbNewLine & _
            "Die Stammdaten wie Futter & Zeichnugen können über den Menüpunkt -> Stammdaten gepflegt werden", MsgBoxStyle.Information, "Starthilfe")


    End Sub


    ''' <summary>
    ''' Builds the feed-cost table. Row names come from LV_Zeiten column 0, and the amounts are
    ''' summed from column 2.
    ''' </summary>
    Private Sub Btn_Detail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Detail.Click
        Pnl_Kosten.Visible = True
        LV_DetailF.Items.Clear()
        LV_DetailFT.Items.Clear()
        TB_SummeD.Text = ""

        Dim Var As Integer
        Dim NewRow As ListViewItem

        ' Futter kopieren
        Dim ListeFutter As New List(Of String)

        Try
            Dim a As Integer = 0
            Dim b As Integer = 0
            ' The first row is added before the loop and again inside it. RemoveDoubleItems
            ' removes that duplicate. An empty LV_Zeiten makes Items(0) raise, which leaves the
            ' list empty.
            ListeFutter.Add(Trim(LV_Zeiten.Items(a).SubItems(0).Text))
            For i As Integer = 0 To LV_Zeiten.Items.Count - 1

                ListeFutter.Add(Trim(LV_Zeiten.Items(i).SubItems(0).Text))
            Next

        Catch
        End Try

        ' Sorting first makes LV_DetailF come out in alphabetical order. RemoveDoubleItems fills
        ' LV_DetailF as a side effect, and its return value is not used.
        ListeFutter.Sort()
        ' Liste bereinigt wiedergeben
        RemoveDoubleItems(ListeFutter)

        Dim U1 As Integer = 0
        Dim U2 As Integer = 0

        For U2 = 0 To LV_DetailF.Items.Count - 1


            Var = 0

            For U1 = 0 To LV_Zeiten.Items.Count - 1
                If Trim(LV_Zeiten.Items(U1).SubItems(0).Text) = Trim(LV_DetailF.Items(U2).SubItems(0).Text) Then
                    ' Column 2 text is converted implicitly to Integer and summed per feed name.
                    ' Rows with amounts "1" and "2" for "Maus" give 3.
                    Var = Var + LV_Zeiten.Items(U1).SubItems(2).Text
                End If
            Next

            NewRow = LV_DetailFT.Items.Add(LV_DetailF.Items(U2).SubItems(0).Text)
            NewRow.SubItems.Add(Var)
            ' "0,00" is the default price for feeds that have no entry in Futter.txt.
            NewRow.SubItems.Add("0,00")
        Next

        ' Futterpreise auslesen aus Datei
        Try

            Dim DatenFutter As String = "Euro"
            Dim Futterpreis As String = "Menge"

            Dim DatenLoeffel As Integer
            Dim DatenMenge As Integer
            Dim mtext As String
            Dim startpos As Integer
            Dim endpos As Integer

            Dim FileNameEnde As String

            Dim Futterpreisende As String
            Dim Futterpreisleng As Integer

            DatenLoeffel = 0
            DatenMenge = 0

            ' Each line in Futter.txt has the form name, "Euro", price, "Menge". For "Maus Euro
            ' 1,50 Menge 10", startpos is 5 and endpos is 15. The name is Mid(1,5) trimmed to
            ' "Maus". The price is Mid from 1-based position 11 with length 4, which is "1,50",
            ' skipping "Euro" and one space. A line without "Euro" gives startpos -1, so Mid
            ' raises and reading stops through the outer Catch.
            Dim DateiTemp As New StreamReader(AppPath & "\Futter.txt", System.Text.Encoding.Default)
            While DateiTemp.Peek >= 0
                mtext = DateiTemp.ReadLine()

                startpos = mtext.LastIndexOf(DatenFutter)

                Try
                    endpos = mtext.LastIndexOf(Futterpreis)

                Catch
                    endpos = 999
                End Try


                FileNameEnde = Trim(Mid(mtext, 1, startpos))
                Try
                    Futterpreisleng = endpos - startpos
                Catch
                    Futterpreisleng = 100
                End Try
                Try
                    Futterpreisende = Trim(Mid(mtext, (startpos + 6), (Futterpreisleng - 6)))
                Catch
                    Futterpreisende = Trim(Mid(mtext, (startpos + 6), 999))
                End Try

                For i As Integer = 0 To LV_DetailFT.Items.Count - 1
                    ' The price goes to every table row whose name matches, replacing "0,00".
                    If Trim(LV_DetailFT.Items(i).SubItems(0).Text) = FileNameEnde Then
                        LV_DetailFT.Items(i).SubItems(2).Text = Futterpreisende
                    End If
                Next

            End While
        Catch

        End Try

        ' Btn_Detail stays disabled until the panel is closed, so the table is not rebuilt over
        ' itself.
        Btn_Detail.Enabled = False
        Btn_DetailOff.Enabled = True

        Try

            Btn_CalculateD_Click(Nothing, Nothing)
        Catch
            MsgBox("Kann Berechnung nicht ausführen, Fehler in der Verarbeitung!", MsgBoxStyle.Critical, "Gesamtsumme berechnen...")
        End Try
    End Sub

    ''' <summary>
    ''' Removes duplicates while keeping the first occurrence of each item in input order. Matching
    ''' is case-sensitive through the dictionary's default comparer. Each unique item is also
    ''' appended to LV_DetailF, and nothing is cleared first, so callers must clear that list
    ''' beforehand.
    ''' </summary>
    Public Function RemoveDoubleItems(ByVal Liste As List(Of String)) As List(Of String)

        Dim test As New Dictionary(Of String, String)
        Dim ergebnis As New List(Of String)
        Dim Zeile As ListViewItem

        For Each item As String In Liste
            If Not test.ContainsKey(item) Then
                test.Add(item, String.Empty)
                ergebnis.Add(item)
            End If
        Next
        ' Einsetzen in Listview

        For i As Integer = 0 To ergebnis.Count - 1
            Try
                With LV_DetailF.Items
                    Zeile = .Add(ergebnis(i))
                End With
            Catch
            End Try
        Next
        Return ergebnis
    End Function


    ''' <summary>
    ''' Hides the cost panel and swaps the two buttons, so the table can be rebuilt later.
    ''' </summary>
    Private Sub Btn_DetailOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DetailOff.Click
        Pnl_Kosten.Visible = False
        Btn_DetailOff.Enabled = False
        Btn_Detail.Enabled = True

    End Sub


    ''' <summary>
    ''' LVDetailZeile ends up as the last selected index. The text boxes, however, are filled from
    ''' FocusedItem. On Error Resume Next skips any step that fails, for example when there is no
    ''' focused item.
    ''' </summary>
    Private Sub LV_DetailFT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_DetailFT.SelectedIndexChanged
        On Error Resume Next
        Dim var As Integer
        Dim Zeile2 As ListView.SelectedIndexCollection
        Zeile2 = LV_DetailFT.SelectedIndices


        For var = 0 To Zeile2.Count - 1
            LVDetailZeile = Zeile2(var)
        Next
        TB_PreisD.Text = LV_DetailFT.FocusedItem.SubItems(2).Text
        TB_FutterD.Text = LV_DetailFT.FocusedItem.SubItems(0).Text
        TB_AnzahlD.Text = LV_DetailFT.FocusedItem.SubItems(1).Text

    End Sub

    ''' <summary>
    ''' Writes the three text boxes back into row LVDetailZeile, the row that the selection handler
    ''' recorded. Errors such as an out-of-range index are skipped. Only the price box is cleared
    ''' afterwards.
    ''' </summary>
    Private Sub Btn_DUeber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DUeber.Click
        On Error Resume Next
        LV_DetailFT.Items(LVDetailZeile).SubItems(0).Text = TB_FutterD.Text
        LV_DetailFT.Items(LVDetailZeile).SubItems(1).Text = TB_AnzahlD.Text
        LV_DetailFT.Items(LVDetailZeile).SubItems(2).Text = TB_PreisD.Text
        Btn_DUeber.Enabled = True
        TB_PreisD.Text = ""


    End Sub

End Class
