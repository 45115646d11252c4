' Writes the entry selected in TV_Snakes to a text file of key-value lines, and keeps one line per
' .csx name in anzahl.txt under AppPathV. Speichern overwrites the file named by the selected
' node, while the save-as handler asks for a target through SFD_Main, writes the same keys with a
' few differences, then calls FressZaehler. Both writers read the same form controls and share the
' fields BildS, Bildpfad and objDateiMacher. FressZaehler either rewrites the anzahl.txt lines
' whose name equals the selected node text or appends a new line.
Imports System.IO
Imports System.Text
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each anzahl.txt line holds a name ending in .csx, a space, the TB_FA_Z text, then " ?" and a
    ''' group name. Every line whose name exactly equals the selected node text is replaced, and the
    ''' method then returns; with no match, or when reading fails (for example on the first run
    ''' without the file), one new line is appended instead.
    ''' </summary>
    Public Sub FressZaehler()
        Dim gefunden As Integer = 0
        Try
            Dim zeilen As New List(Of String)(File.ReadAllLines(AppPathV & "\anzahl.txt"))
            For n As Integer = 0 To zeilen.Count - 1
                Dim dateiName As String = ""
                Try
                    ' Cuts the line just after the last ".csx": for "Boa.csx 12 ?Boidae", ".csx"
                    ' is at index 3, so Mid takes 3+4 = 7 characters, "Boa.csx". A line without
                    ' ".csx" gives index -1 and yields at most its first 3 characters.
                    dateiName = Mid(zeilen(n), 1, zeilen(n).LastIndexOf(".csx") + 4)
                Catch
                    dateiName = ""
                End Try
                If TV_Snakes.SelectedNode.Text = dateiName Then
                    Try
                        ' A top-level node has no Parent, so this throws and the Catch writes the
                        ' line without the " ?group" part.
                        zeilen(n) = dateiName & " " & TB_FA_Z.Text & " ?" & TV_Snakes.SelectedNode.Parent.Text
                    Catch
                        zeilen(n) = dateiName & " " & TB_FA_Z.Text
                    End Try
                    ' The whole file is written back inside the loop, once for each matching line.
                    File.WriteAllLines(AppPathV & "\anzahl.txt", zeilen.ToArray())
                    gefunden = 1
                End If
            Next
        Catch
        End Try
        ' Any exception in the block above, including a missing anzahl.txt, leaves gefunden at 0
        ' and falls through to appending.
        If gefunden = 1 Then Exit Sub

        Dim pfad As String = AppPathV & "\anzahl.txt"
        ' OpenOrCreate together with the seek to the end appends without truncating and creates
        ' the file on first use.
        Dim aFS As New FileStream(pfad, FileMode.OpenOrCreate, FileAccess.Write)
        Dim aSW As New StreamWriter(aFS)
        aSW.BaseStream.Seek(0, SeekOrigin.End)
        Try
            Try
                ' Trim wraps the count, marker and group as one string; if the node has no parent,
                ' the Catch takes the group from CB_Gattung instead.
                aSW.WriteLine(Trim(TV_Snakes.SelectedNode.Text) & " " & Trim(TB_FA_Z.Text & " ?" & Trim(TV_Snakes.SelectedNode.Parent.Text)))
            Catch
                aSW.WriteLine(Trim(TV_Snakes.SelectedNode.Text) & " " & Trim(TB_FA_Z.Text & " ?" & Trim(CB_Gattung.Text)))
            End Try
        Catch
        Finally
            ' Closing the writer flushes the new line before the stream is closed.
            aSW.Close()
            aFS.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the file whose path is the selected node text with the current form contents; a
    ''' node must be selected. The Catch repeats the same three steps, so a second failure
    ''' propagates to the caller. No confirmation appears when Intervallgrund is non-empty or
    ''' O_Autosave is on.
    ''' </summary>
    Public Sub Speichern()
        Dim d_let As Date
        Dim d_neu As Date
        Dim i_fuetert As Integer
        Dim dateiName As String
        Try
            dateiName = TV_Snakes.SelectedNode.Text
            NDatei = dateiName
            ' Creating a StreamWriter on the path creates or truncates the file; it is closed at
            ' once so the FileStream below can reopen it with FileMode.Open.
            objDateiMacher = New StreamWriter(NDatei)
        Catch
            dateiName = TV_Snakes.SelectedNode.Text
            NDatei = dateiName
            objDateiMacher = New StreamWriter(NDatei)
        End Try
        objDateiMacher.Close()

        Dim aFS = New FileStream(NDatei, FileMode.Open)
        Dim aSW = New StreamWriter(aFS, System.Text.Encoding.Default)
        ' Any exception from here on still closes aSW in Finally, so the file keeps only the lines
        ' written so far, and the exception reaches the caller.
        Try

        ' Each line is a key, one space, then the value; Z0000 holds the save time in the current
        ' culture's format.
        aSW.WriteLine("Z0000 " & Date.Now)
        aSW.WriteLine("Z0101 " & Trim(TB_dob.Text))
        aSW.WriteLine("Z0102 " & Trim(CB_Gender.Text))
        aSW.WriteLine("Z0103 " & Trim(CB_Zeichnung.Text))
        aSW.WriteLine("E0X10 " & Trim(CB_10.Text))
        aSW.WriteLine("E0X01 " & Trim(CB_01.Text))
        aSW.WriteLine("KAUF " & Trim(TB_Gekauftam.Text))
        aSW.WriteLine("VKAM " & Trim(TB_verkauftam.Text))
        aSW.WriteLine("VKEU " & Trim(TB_Verkauftfuer.Text))
        aSW.WriteLine("VKAN " & Trim(TB_Verkaufan.Text))
        aSW.WriteLine("KAEU " & Trim(TB_Gekauftfuer.Text))
        aSW.WriteLine("KAVO " & Trim(TB_GekauftVon.Text))
        aSW.WriteLine("FINT " & Trim(CB_IntFutter.Text))
        Try
            ' LFUT takes column 1 of the first LV_Zeiten row; with no rows the index throws and a
            ' fixed early date is written.
            aSW.WriteLine("LFUT " & Trim(LV_Zeiten.Items(0).SubItems(1).Text))
        Catch
            aSW.WriteLine("LFUT 01.01.1901")
        End Try
        Try
            i_fuetert = CInt(CB_IntFutter.Text)
        Catch
        End Try
        Try
            d_let = CDate(Trim(LV_Zeiten.Items(0).SubItems(1).Text))
        Catch
        End Try
        Try
            ' NFUT is LFUT plus FINT days, e.g. a first-row date with FINT 14 gives the day two
            ' weeks later. A failed CInt leaves i_fuetert at 0 and a failed CDate leaves d_let at
            ' Date's default, so a date is still written.
            d_neu = DateAdd(DateInterval.Day, i_fuetert, d_let)
        Catch
        End Try
        Try
            aSW.WriteLine("NFUT " & d_neu)
        Catch
            aSW.WriteLine("NFUT ")
        End Try

        ' An empty reason is stored as "Normal" here; the save-as handler writes it unchanged.
        If TB_Grund.Text <> "" Then
            aSW.WriteLine("FVER " & TB_Grund.Text)
        Else
            aSW.WriteLine("FVER Normal")
        End If

        Try
            aSW.WriteLine("FRE3 " & CB_Terra.Text)
        Catch
            aSW.WriteLine("FRE3 ")
        End Try

        ' The picture path ends up in this order of priority: non-empty TB_Bildpfad text, then a
        ' BildS already set, otherwise Bildpfad.
        Try
            If BildS = "" Then
                If Bildpfad = PBBild Then
                    BildS = PBBild
                Else
                    BildS = Bildpfad
                End If
            End If
        Catch
            MsgBox("Fehler 1 beim Speichern")
            MsgBox(Err.Description)
        End Try
        ' In VB, = treats Nothing and "" as equal, so this repeats the Bildpfad fallback whenever
        ' BildS is still empty.
        If BildS = Nothing Then
            Try
                BildS = Bildpfad
            Catch
                MsgBox("Fehler 2 beim Speichern")
                MsgBox(Err.Description)
            End Try
        End If
        Try
            If TB_Bildpfad.Text <> "" Then BildS = TB_Bildpfad.Text
        Catch
            BildS = Bildpfad
            MsgBox("Fehler 3 beim Speichern")
            MsgBox(Err.Description)
        End Try
        aSW.WriteLine("BILD " & Trim(BildS))

        Try
            aSW.WriteLine("GATT1 " & CB_Gattung.Text)
        Catch

        End Try

        Try
            ' CInt of a Boolean gives -1 for True and 0 for False, so FIAN is -1 or 0.
            aSW.WriteLine("FIAN " & CInt(CB_OhneFI.Checked))
        Catch

        End Try

        ' FREI3 is written with an empty value, between the fixed keys and the row lines.
        aSW.WriteLine("FREI3 ")

        ' Row keys carry the row index after the underscore, e.g. the second LV_Zeiten row yields
        ' FZ000_1, FZA000_1, FZT000_1 and FZG000_1. Rows need four subitems here and in LV_Gelege,
        ' and two in LV_Haut and LV_Gewicht, or the access throws.
        Dim cn As Integer = 0
        For Each itm As ListViewItem In LV_Zeiten.Items
            aSW.WriteLine("FZ000_" & cn & " " & Trim(itm.SubItems(0).Text))
            aSW.WriteLine("FZA000_" & cn & " " & Trim(itm.SubItems(1).Text))
            aSW.WriteLine("FZT000_" & cn & " " & Trim(itm.SubItems(2).Text))
            aSW.WriteLine("FZG000_" & cn & " " & Trim(itm.SubItems(3).Text))
            cn += 1
        Next
        Dim ch As Integer = 0
        For Each itm As ListViewItem In LV_Haut.Items
            aSW.WriteLine("HZ000_" & ch & " " & Trim(itm.SubItems(0).Text))
            aSW.WriteLine("HZB000_" & ch & " " & Trim(itm.SubItems(1).Text))
            ch += 1
        Next
        Dim ck As Integer = 0
        For Each itm As ListViewItem In LV_Gewicht.Items
            aSW.WriteLine("KZ000_" & ck & " " & Trim(itm.SubItems(0).Text))
            aSW.WriteLine("KZD000_" & ck & " " & Trim(itm.SubItems(1).Text))
            ck += 1
        Next
        Dim cg As Integer = 0
        For Each itm As ListViewItem In LV_Gelege.Items
            aSW.WriteLine("GZ000_" & cg & " " & Trim(itm.SubItems(0).Text))
            aSW.WriteLine("GZA000_" & cg & " " & Trim(itm.SubItems(1).Text))
            aSW.WriteLine("GZ200_" & cg & " " & Trim(itm.SubItems(2).Text))
            aSW.WriteLine("GZA200_" & cg & " " & Trim(itm.SubItems(3).Text))
            cg += 1
        Next

        Finally
            aSW.Close()
        End Try
        objDateiMacher = Nothing
        ' Clearing BildS makes the next save resolve the picture path afresh.
        BildS = ""
        If Intervallgrund <> "" Then Exit Sub
        If O_Autosave = False Then
            MsgBox("Daten erfolgreich gespeichert!", MsgBoxStyle.Information, "Daten speichern...")
        End If
    End Sub

    ''' <summary>
    ''' Writes the same key layout as Speichern to a file chosen in SFD_Main, then sets SaveSchalter
    ''' to 2, confirms, updates anzahl.txt through FressZaehler and calls Deaktivieren and
    ''' Cleardata2. Cancelling returns before any of that, and an exception inside the dialog block
    ''' shows its message and also returns.
    ''' </summary>
    Private Sub DatenSpeichernUnterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatenSpeichernUnterToolStripMenuItem.Click
        Try
            ' Setting ListViewItemSorter sorts LV_Zeiten by column 1, which decides the row read
            ' as item 0 for LFUT and NFUT below.
            LV_Zeiten.ListViewItemSorter = New lvsorter(Of DateTime)(1)
        Catch
        End Try
        Try
            With SFD_Main
                .Filter = "CSX-Dateien (*.csx)|*.csx|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                ' The dialog starts in AppPath, while anzahl.txt is kept under AppPathV.
                .InitialDirectory = AppPath
                .Title = "CSX-Daten speichern"

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                    'Die Daten sollen gespeichert werden

                    objDateiMacher = New StreamWriter(SFD_Main.FileName.ToString)
                    objDateiMacher.Close()

                    Dim aFS = New FileStream(SFD_Main.FileName.ToString, FileMode.Open)
                    Dim aSW = New StreamWriter(aFS, System.Text.Encoding.Default)
                    Try

                    aSW.WriteLine("Z0000 " & Date.Now)

                    aSW.WriteLine("Z0101 " & Trim(TB_dob.Text))
                    aSW.WriteLine("Z0102 " & Trim(CB_Gender.Text))
                    aSW.WriteLine("Z0103 " & Trim(CB_Zeichnung.Text))
                    aSW.WriteLine("E0X10 " & Trim(CB_10.Text))
                    aSW.WriteLine("E0X01 " & Trim(CB_01.Text))
                    aSW.WriteLine("KAUF " & Trim(TB_Gekauftam.Text))
                    aSW.WriteLine("VKAM " & Trim(TB_verkauftam.Text))
                    aSW.WriteLine("VKEU " & Trim(TB_Verkauftfuer.Text))
                    aSW.WriteLine("VKAN " & Trim(TB_Verkaufan.Text))
                    aSW.WriteLine("KAEU " & Trim(TB_Gekauftfuer.Text))
                    aSW.WriteLine("KAVO " & Trim(TB_GekauftVon.Text))

                    aSW.WriteLine("FINT " & Trim(CB_IntFutter.Text))
                    Try
                        aSW.WriteLine("LFUT " & Trim(LV_Zeiten.Items(0).SubItems(1).Text))
                    Catch
                        aSW.WriteLine("LFUT " & "01.01.1901")
                    End Try

                    Dim i_fuetert As Integer
                    Try
                        i_fuetert = CInt(CB_IntFutter.Text)
                    Catch
                    End Try
                    Dim d_let As Date
                    Try
                        d_let = CDate(Trim(LV_Zeiten.Items(0).SubItems(1).Text))
                    Catch
                    End Try
                    Dim d_neu As Date
                    Try
                        d_neu = DateAdd(DateInterval.Day, i_fuetert, d_let)
                    Catch
                    End Try

                    Try
                        aSW.WriteLine("NFUT " & d_neu)
                    Catch
                        aSW.WriteLine("NFUT ")
                    End Try

                    ' FVER is written as typed, so an empty reason gives an empty value.
                    aSW.WriteLine("FVER " & TB_Grund.Text)

                    Try
                        aSW.WriteLine("FRE3 " & CB_Terra.Text)
                    Catch ex As Exception
                        aSW.WriteLine("FRE3 ")
                    End Try
                    Try
                        ' BILD always takes Bildpfad here, ignoring TB_Bildpfad; BildS is not
                        ' cleared afterwards, so a later Speichern sees it as already set.
                        BildS = Bildpfad
                    Catch

                    End Try
                    aSW.WriteLine("BILD " & Trim(BildS))

                    Try
                        aSW.WriteLine("GATT1 " & CB_Gattung.Text)
                    Catch

                    End Try

                    Try
                        aSW.WriteLine("FIAN " & CInt(CB_OhneFI.Checked))
                    Catch

                    End Try

                    aSW.WriteLine("FREI3 ")

                    Dim cn As Integer = 0
                    For Each itm As ListViewItem In LV_Zeiten.Items
                        aSW.WriteLine("FZ000_" & cn & " " & Trim(itm.SubItems(0).Text))
                        aSW.WriteLine("FZA000_" & cn & " " & Trim(itm.SubItems(1).Text))
                        aSW.WriteLine("FZT000_" & cn & " " & Trim(itm.SubItems(2).Text))
                        aSW.WriteLine("FZG000_" & cn & " " & Trim(itm.SubItems(3).Text))
                        cn += 1
                    Next
                    Dim ch As Integer = 0
                    For Each itm As ListViewItem In LV_Haut.Items
                        aSW.WriteLine("HZ000_" & ch & " " & Trim(itm.SubItems(0).Text))
                        aSW.WriteLine("HZB000_" & ch & " " & Trim(itm.SubItems(1).Text))
                        ch += 1
                    Next
                    Dim ck As Integer = 0
                    For Each itm As ListViewItem In LV_Gewicht.Items
                        aSW.WriteLine("KZ000_" & ck & " " & Trim(itm.SubItems(0).Text))
                        aSW.WriteLine("KZD000_" & ck & " " & Trim(itm.SubItems(1).Text))
                        ck += 1
                    Next

                    Dim cg As Integer = 0
                    For Each itm As ListViewItem In LV_Gelege.Items
                        aSW.WriteLine("GZ000_" & cg & " " & Trim(itm.SubItems(0).Text))
                        aSW.WriteLine("GZA000_" & cg & " " & Trim(itm.SubItems(1).Text))
                        aSW.WriteLine("GZ200_" & cg & " " & Trim(itm.SubItems(2).Text))
                        aSW.WriteLine("GZA200_" & cg & " " & Trim(itm.SubItems(3).Text))
                        cg += 1
                    Next

                    Finally
                        aSW.Close()
                    End Try
                    objDateiMacher = Nothing
                Else
                    Exit Sub
                End If
            End With
        Catch
            MsgBox(Err.Description)
            Exit Sub
        End Try
        SaveSchalter = 2
        MsgBox("Daten erfolgreich gespeichert!", MsgBoxStyle.Information, "Daten speichern unter...")
        Try
            ' FressZaehler keys on the selected node text, not on the chosen file name, and runs
            ' before Cleardata2.
            FressZaehler()
        Catch

        End Try

        Try
            Deaktivieren()
            Cleardata2()
        Catch

        End Try

    End Sub
End Class
