' Rewrites the .csx file of each checked animal and updates that animal's line in anzahl.txt. The
' click handler validates the input and asks for confirmation, then works through each checked
' animal. For each one it reads the file, calls Leeren, fills the form controls from fixed line
' positions and calls the other form methods. It then truncates the file and writes it back from
' the controls and the four list views. Form-level fields (SchlangeCSX, GattungFZ, Bildpfad,
' BildS) carry state from the read step to the write step and on to FressZaehler.
Imports System.IO
Imports System.Threading

Partial Public Class G_Futter
    Inherits Form

    ''' <summary>
    ''' The checks run in this order: genus, at least one checked animal, feed animal, amount. Each
    ''' failure shows a message and returns before any file is opened.
    ''' </summary>
    Private Sub Btn_Fuetterung_Click(ByVal sender As System.Object, _
              ByVal e As System.EventArgs) Handles Btn_Fuetterung.Click

        If CB_Gattungen.Text = "" Then
            Call MsgBox("Bitte wählen Sie zuerst die Gattung aus!", MsgBoxStyle.Information, "Gattungen auswählen")
            Exit Sub
        End If


        If LV_Namen.CheckedItems.Count = 0 Then
            Call MsgBox("Bitte wählen Sie zuerst mind. 1 Tier aus!", MsgBoxStyle.Critical, "Keine Auswahl getroffen...")
            Exit Sub
        End If

        If CB_Arten.Text = "" Then
            Call MsgBox("Bitte wählen Sie das Futtertier aus!", MsgBoxStyle.Critical, "Futtertier-Auswahl...")
            Exit Sub
        End If


        If TB_Anzahl.Text = "" Then
            Call MsgBox("Bitte tragen Sie die Menge ein!", MsgBoxStyle.Critical, "Keine Menge erfasst...")
            Exit Sub
        End If

        ' If the user answers No, nothing is read or written, but the reset block after End If
        ' still runs.
        If MsgBox("Wollen Sie jetzt die Fütterungen mit folgenden Daten eintragen?" & vbCrLf & "Ausgewählte Tiere: " & LV_Namen.CheckedItems.Count & vbCrLf & "Futtertier: " & CB_Arten.Text & vbCrLf & "Menge: " & TB_Anzahl.Text & vbCrLf & "Datum: " & TB_TagF.Text, MsgBoxStyle.YesNo, "Fütterungen...") = MsgBoxResult.Yes Then


            For Each NamenItem In LV_Namen.CheckedItems
                Dim customerName As String = NamenItem.Text


                Try
                    ' FressZaehler uses SchlangeCSX, the full file name, to find the matching line
                    ' in anzahl.txt. Schlange is the same name with ".csx" removed.
                    SchlangeCSX = customerName
                    Schlange = Replace(customerName, ".csx", "")
                Catch ex As Exception

                End Try

                ' The file is read whole and split on CRLF. Reading and writing both use the
                ' system default code page, so characters round-trip. The read must finish before
                ' the FileMode.Create below truncates the file.
                Sreader = New StreamReader(AppPathV + "\" + customerName, System.Text.Encoding.Default)
                strContents = Sreader.ReadToEnd
                Sreader.Close()
                Dateiname = customerName

                Text1 = Split(strContents, vbCrLf)

                ' Clears the previous animal's lists and fields so its values do not carry into
                ' this file.
                Call Leeren()

                ' Each line has the form "KEY value". InStr gives the 1-based position of the
                ' first space, Mid takes up to 999 characters from there, and Trim drops the
                ' space. For example "Z0101 abc" gives a space at 6, then " abc", then "abc".
                ' These lines are outside any Try, so each must contain a space and the file must
                ' have at least 17 lines, or the handler stops with an exception. Index 0, the
                ' timestamp, is never read.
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
                ' TB_Grund and TB_Status both read index 15 (FVER). Indexes 13 and 14 (LFUT, NFUT)
                ' are not read back, because they are recomputed when writing.
                TB_Grund.Text = Trim(Mid(Text1(15), InStr(1, Text1(15), " "), 999))
                TB_Status.Text = Trim(Mid(Text1(15), InStr(1, Text1(15), " "), 999))
                CB_Terra.Text = Trim(Mid(Text1(16), InStr(1, Text1(16), " "), 999))

                Try
                    Bildpfad = Trim(Mid(Text1(17), InStr(1, Text1(17), " "), 999))
                    PB_Snake.Image = Image.FromFile(Bildpfad)
                    PB_Snake.SizeMode = PictureBoxSizeMode.StretchImage
                Catch
                    ' If the image cannot be loaded, Bildpfad keeps the untrimmed text and the
                    ' picture is cleared in both branches.
                    Bildpfad = Mid(Text1(17), InStr(1, Text1(17), " "), 999)
                    If Mid(Text1(17), InStr(1, Text1(17), " "), 999).Length > 2 Then
                        PB_Snake.Image = Nothing
                    Else
                        PB_Snake.Image = Nothing
                    End If

                End Try

                Try
                    CB_Gattung.Text = Trim(Mid(Text1(18), InStr(1, Text1(18), " "), 999))
                Catch
                End Try

                Try
                    GattungFZ = CB_Gattung.Text
                Catch

                End Try

                Try
                    ' Index 19 holds CInt of a Boolean, which is -1 for True and 0 for False, so
                    ' "-1" reads back as checked. A missing or non-numeric value falls back to
                    ' unchecked.
                    CB_OhneFI.Checked = CInt(Trim(Mid(Text1(19), InStr(1, Text1(19), " "), 999)))
                Catch
                    CB_OhneFI.Checked = False
                End Try

                Try
                    If CB_OhneFI.Checked = True Then
                        CB_IntFutter.Enabled = False
                    Else
                        CB_IntFutter.Enabled = True
                    End If
                Catch
                End Try

                ' The rows written back below are whatever the four list views hold after these
                ' calls and Btn_ZUeber_Click.
                Call LV_Futter()
                Call LV_Haeutung()
                Call LV_KGewicht()
                Call LV_Gelege0()
                Try
                    ' Leeren already set 7, but the loaded FINT line may have been empty.
                    If CB_IntFutter.Text = "" Then CB_IntFutter.Text = "7"
                Catch
                End Try


                Try
                    ' Skins and clutches sort by column 0 and weights by column 1, all compared as
                    ' dates.
                    LV_Haut.ListViewItemSorter = New lvsorter(Of DateTime)(0)
                    LV_Gewicht.ListViewItemSorter = New lvsorter(Of DateTime)(1)
                    LV_Gelege.ListViewItemSorter = New lvsorter(Of DateTime)(0)
                Catch

                End Try


                Call Btn_ZUeber_Click(Nothing, Nothing)
                Call FressZaehler()

                ' From here the file is rebuilt from scratch. Each header line must stay at the
                ' index the read step uses: Z0101 at 1 through FINT at 12, FVER 15, FRE3 16, BILD
                ' 17, GATT1 18, FIAN 19.
                Dim fs As New FileStream(AppPathV + "\" + customerName, FileMode.Create)

                Dim sw As New System.IO.StreamWriter(fs, System.Text.Encoding.Default)

                sw.WriteLine("Z0000 " & DateTime.Now)
                sw.WriteLine("Z0101 " + Trim(TB_dob.Text))
                sw.WriteLine("Z0102 " + Trim(CB_Gender.Text))
                sw.WriteLine("Z0103 " + Trim(CB_Zeichnung.Text))
                sw.WriteLine("E0X10 " + Trim(CB_10.Text))
                sw.WriteLine("E0X01 " + Trim(CB_01.Text))
                sw.WriteLine("KAUF " + Trim(TB_Gekauftam.Text))
                sw.WriteLine("VKAM " + Trim(TB_verkauftam.Text))
                sw.WriteLine("VKEU " + Trim(TB_Verkauftfuer.Text))
                sw.WriteLine("VKAN " + Trim(TB_Verkaufan.Text))
                sw.WriteLine("KAEU " + Trim(TB_Gekauftfuer.Text))
                sw.WriteLine("KAVO " + Trim(TB_GekauftVon.Text))
                sw.WriteLine("FINT " + Trim(CB_IntFutter.Text))

                Dim Itv As Integer

                Try
                    ' LFUT is column 1 of the first LV_Zeiten row. If the list is empty, the Catch
                    ' writes a fixed placeholder date.
                    sw.WriteLine("LFUT " + Trim(LV_Zeiten.Items(0).SubItems(1).Text))
                Catch ex As Exception
                    sw.WriteLine("LFUT 01.01.1901")
                End Try

                Try
                    ' NFUT is the LFUT date plus FINT days; for example, FINT 7 gives a date seven
                    ' days after the last feeding. If the interval is not numeric, Itv stays 0 and
                    ' NFUT equals LFUT.
                    Itv = CB_IntFutter.Text
                Catch

                End Try


                Dim t3 As DateTime

                Try
                    t3 = CDate(Trim(LV_Zeiten.Items(0).SubItems(1).Text))
                Catch
                End Try

                Dim res5 As DateTime


                Try
                    res5 = DateAdd(DateInterval.Day, Itv, t3)
                Catch

                End Try

                Try
                    sw.WriteLine("NFUT " & res5)
                Catch
                    sw.WriteLine("NFUT ")
                End Try


                If TB_Grund.Text <> "" Then
                    sw.WriteLine("FVER " + TB_Grund.Text)
                Else
                    sw.WriteLine("FVER Normal")
                End If

                Try
                    sw.WriteLine("FRE3 " + CB_Terra.Text)
                Catch
                    sw.WriteLine("FRE3 ")
                End Try


                Try
                    ' BildS holds a new picture path. When it is empty, the path loaded from the
                    ' file is written back. BildS is cleared after every file, so a non-empty
                    ' value only reaches the first checked animal.
                    If BildS = "" Then
                        BildS = Bildpfad
                    Else

                    End If
                Catch

                End Try

                sw.WriteLine("BILD " + Trim(BildS))

                Try
                    sw.WriteLine("GATT1 " + CB_Gattung.Text)
                Catch
                End Try

                Try
                    ' Written as -1 or 0, matching the read step at index 19.
                    sw.WriteLine("FIAN " & CInt(CB_OhneFI.Checked))
                Catch

                End Try

                sw.WriteLine("FREI3 ")

                Dim Durchlauf As Integer = 0

                ' Rows are sorted as dates on column 1 before writing, so the _0, _1, ... suffixes
                ' follow that order.
                LV_Zeiten.ListViewItemSorter = New lvsorter(Of DateTime)(1)

                Me.Cursor = Cursors.WaitCursor

                Thread.Sleep(200)


                ' Each row becomes four keyed lines with a running suffix. Row 0 gives FZ000_0,
                ' FZA000_0, FZT000_0 and FZG000_0, row 1 gives the _1 lines, and so on.
                For Each item As ListViewItem In LV_Zeiten.Items

                    sw.WriteLine("FZ000_" + Durchlauf.ToString + " " + Trim(item.SubItems(0).Text))
                    sw.WriteLine("FZA000_" + Durchlauf.ToString + " " + Trim(item.SubItems(1).Text))
                    sw.WriteLine("FZT000_" + Durchlauf.ToString + " " + Trim(item.SubItems(2).Text))
                    sw.WriteLine("FZG000_" + Durchlauf.ToString + " " + Trim(item.SubItems(3).Text))



                    Durchlauf += 1

                Next

                LV_Zeiten.ListViewItemSorter = New lvsorter(Of DateTime)(1)

                ' The counter is reset so that every section starts at _0.
                Durchlauf = 0

                ' Skin rows write two lines each, taken from columns 0 and 1.
                For Each item As ListViewItem In LV_Haut.Items

                    sw.WriteLine("HZ000_" + Durchlauf.ToString + " " + Trim(item.SubItems(0).Text))
                    sw.WriteLine("HZB000_" + Durchlauf.ToString + " " + Trim(item.SubItems(1).Text))


                    Durchlauf += 1

                Next

                Durchlauf = 0

                ' Weight rows write two lines each, in the same column order as on screen.
                For Each item As ListViewItem In LV_Gewicht.Items

                    sw.WriteLine("KZ000_" + Durchlauf.ToString + " " + Trim(item.SubItems(0).Text))
                    sw.WriteLine("KZD000_" + Durchlauf.ToString + " " + Trim(item.SubItems(1).Text))


                    Durchlauf += 1

                Next

                Durchlauf = 0

                ' Clutch rows write four lines each, from columns 0 to 3.
                For Each item As ListViewItem In LV_Gelege.Items

                    sw.WriteLine("GZ000_" + Durchlauf.ToString + " " + Trim(item.SubItems(0).Text))
                    sw.WriteLine("GZA000_" + Durchlauf.ToString + " " + Trim(item.SubItems(1).Text))

                    sw.WriteLine("GZ200_" + Durchlauf.ToString + " " + Trim(item.SubItems(2).Text))
                    sw.WriteLine("GZA200_" + Durchlauf.ToString + " " + Trim(item.SubItems(3).Text))


                    Durchlauf += 1

                Next
                ' Closing the writer flushes the data and releases this animal's file before the
                ' next one is opened.
                sw.Close()
                BildS = ""
            Next
            Durchlauf = 0

            ' The cursor is restored only after every checked animal has been written.
            Me.Cursor = Cursors.Default

            Call MsgBox("Daten wurden erfolgreich gespeichert!", MsgBoxStyle.Information, "Speichern...")
        End If
        ' Runs after both Yes and No. It unchecks every animal, clears the feed animal and resets
        ' the amount to 1.
        Try
            For Each item As ListViewItem In LV_Namen.Items
                item.Checked = False
            Next

            CB_Arten.Text = Nothing
            CB_Arten.Text = ""


            TB_Anzahl.Text = "1"

            TB_Gewicht.Text = ""
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Searches anzahl.txt for a line whose name up to ".csx" equals SchlangeCSX and replaces it
    ''' with "name count ?genus". If no line matches, it appends a new one. A failed read is
    ''' swallowed and leaves Amfang at 0, which also leads to the append.
    ''' </summary>
    Sub FressZaehler()
        Dim Amfang As Integer = 0
        Try
            Dim Lines As New List(Of String)(File.ReadAllLines(AppPathV + "\anzahl.txt"))

            Dim CsxName As String = ""


            For i As Integer = 0 To Lines.Count - 1

                Try
                    ' LastIndexOf is 0-based and returns -1 when ".csx" is absent. For "abc.csx 12
                    ' ?x" it returns 3, so Mid takes 7 characters and gives "abc.csx". A line
                    ' without ".csx" yields only its first three characters.
                    CsxName = Mid(Lines(i), 1, Lines(i).LastIndexOf(".csx") + 4)
                Catch
                    CsxName = ""
                End Try

                If SchlangeCSX = CsxName Then
                    Try
                        ' The whole file is rewritten on every matching line, not once after the
                        ' loop.
                        Lines(i) = CsxName + " " + TB_FA_Z.Text + " ?" + GattungFZ

                    Catch ex As Exception
                        Lines(i) = CsxName + " " + TB_FA_Z.Text
                    End Try

                    File.WriteAllLines(AppPathV + "\anzahl.txt", Lines.ToArray)
                    Amfang = 1
                End If
            Next

        Catch

        End Try


        If Amfang = 1 Then ' wenn Amfang gleich 1
            Exit Sub
        End If


        Dim AnzahlDatei As String
        AnzahlDatei = AppPathV + "\anzahl.txt"

        ' OpenOrCreate creates the file if it does not exist. The Seek to the end makes the write
        ' an append instead of overwriting the start.
        Dim fs As New FileStream(AnzahlDatei, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
        Dim sr As New StreamWriter(fs)
        sr.BaseStream.Seek(0, SeekOrigin.End)

        Try
            Try
                ' If GattungFZ cannot be used, the Catch falls back to the genus combo box on the
                ' form.
                sr.WriteLine(Trim(SchlangeCSX) + " " + Trim(TB_FA_Z.Text + " ?" + Trim(GattungFZ)))
            Catch
                sr.WriteLine(Trim(SchlangeCSX) + " " + Trim(TB_FA_Z.Text + " ?" + Trim(CB_Gattung.Text)))
            End Try

            sr.Close()
            fs.Close()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Clears every list view and field that the read step fills. The image and Bildpfad are reset
    ''' too, so an animal without a picture line shows none.
    ''' </summary>
    Sub Leeren()

        LV_Zeiten.Items.Clear()
        LV_Haut.Items.Clear()
        LV_Gewicht.Items.Clear()
        LV_Gelege.Items.Clear()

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
        TB_Verkaufan.Text = ""
        TB_verkauftam.Text = ""
        TB_Verkauftfuer.Text = ""
        TB_Gekauftam.Text = ""
        TB_Gekauftfuer.Text = ""
        TB_GekauftVon.Text = ""
        PB_Snake.Image = Nothing
        TB_K_D.Text = ""
        TB_K_G.Text = ""
        TB_HautDat.Text = ""
        TB_HautBem.Text = ""
        TB_Geschlupft.Text = ""
        TB_GeschlupftZ.Text = ""
        TB_Gelegt.Text = ""
        TB_GelegtZ.Text = ""
        ' The integer 7 becomes the text "7", the same default feeding interval that the click
        ' handler applies.
        CB_IntFutter.Text = 7
        TB_Status.Text = Nothing
        Try
            Bildpfad = Nothing
        Catch

        End Try
    End Sub


End Class
