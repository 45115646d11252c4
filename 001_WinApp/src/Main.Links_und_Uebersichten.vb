' Handles secondary features of the main form: a link image, a typewriter-style info ticker,
' dialogs opened from menus, the pedigree (.stb) file, duplicating an animal file and a printed
' stock list. The ticker path runs BGW1 (which calls NewstickerK24), then starts Tmr_Werbung when
' the worker completes, and each tick grows two labels by one character. The pedigree path writes
' a fixed-order .stb file if none exists. Stamm_Laden then parses it by line index into shared G
' fields before the Stammbaum dialog opens. Printing fills the shared nodes list, and
' P_Bestand_PrintPage walks it page by page using Zeiger as the resume index.
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Links"

    Private Sub PB_Werbung2_Click(sender As Object, e As EventArgs) Handles PB_Werbung2.Click
        Try
            ' Any exception from CallUrl is swallowed, so a click never raises an error to the
            ' user.
            CallUrl("http://www.snake-breeder.example")
        Catch
        End Try
    End Sub

#End Region

#Region "Info"
    ''' <summary>
    ''' Character positions kept between timer ticks: a indexes the next character of L2 for
    ''' Lbl_Werbung2, and b indexes L1 for Label_Werbung.
    ''' </summary>
    Dim a As Integer
    Dim b As Integer
    ''' <summary>
    ''' Each tick rebuilds both three-line texts and appends one more character of each to its
    ''' label, giving a typing effect; for example, with b = 0 the first tick appends L1's first
    ''' character and b becomes 1.
    ''' </summary>
    Private Sub Tmr_Werbung_Tick(sender As Object, e As EventArgs) Handles Tmr_Werbung.Tick

        Dim L1 As String
        Dim L2 As String

        L1 = WT_K24_1 & vbNewLine & WT_K24_2 & vbNewLine & WT_K24_3
        L2 = WT_KN_1 & vbNewLine & WT_KN_2 & vbNewLine & WT_KN_3

        Try
            ' Label text turns white only when the shared colour O_Farbe2 is exactly 0,0,0, and
            ' black otherwise; if reading those values throws, the previous colours stay.
            If O_Farbe2_R = 0 And O_Farbe2_G = 0 And O_Farbe2_B = 0 Then
                Label_Werbung.ForeColor = Color.White
                Lbl_Werbung2.ForeColor = Color.White
            Else
                Label_Werbung.ForeColor = Color.Black
                Lbl_Werbung2.ForeColor = Color.Black
            End If
        Catch
        End Try

        ' When the shared Changed flag is set, b restarts at 0 and the flag is cleared, so
        ' Label_Werbung types again from L1's first character.
        If Changed Then
            b = 0
            Changed = False
        End If

        If Changed Then
            a = 0
            Changed = False
        End If

        ' Once the counter passes the end condition, the timer stops and the label is set to the
        ' full text at once.
        If b - 1 = L1.Length Then
            b = 0
            Tmr_Werbung.Stop()
            Label_Werbung.Text = L1
        End If

        If a - 1 = L2.Length Then
            a = 0
            Tmr_Werbung.Stop()
            Lbl_Werbung2.Text = L2
        End If

        ' Substring throws when b is at or past L1's end; the catch leaves b unchanged, so the
        ' label simply stops growing.
        Try
            Label_Werbung.Text = Label_Werbung.Text & L1.Substring(b, 1)
            b = b + 1
        Catch
        End Try

        Try
            Lbl_Werbung2.Text = Lbl_Werbung2.Text & L2.Substring(a, 1)
            a = a + 1
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the worker thread; swallowing exceptions here means RunWorkerCompleted still fires
    ''' and the ticker still starts.
    ''' </summary>
    Private Sub BGW1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW1.DoWork
        Try
            NewstickerK24()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Raised after DoWork finishes, so the ticker only begins once NewstickerK24 has run.
    ''' </summary>
    Private Sub BGW1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW1.RunWorkerCompleted
        Tmr_Werbung.Enabled = True
        Tmr_Werbung.Start()
    End Sub


#End Region

#Region "Schnittstelle EKVK"
    Private Sub EinkaufVerkaufToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EinkaufVerkaufToolStripMenuItem.Click
        ' Opened modally; this handler continues only after the dialog closes.
        Dim A As New EKVK
        A.ShowDialog()
    End Sub
#End Region

#Region "Stammbaum"

    Private Sub Btn_Stammbaum_Click(sender As Object, e As EventArgs) Handles Btn_Stammbaum.Click

        ' Makes sure the Stammbaum folder exists under the application directory; a failure here
        ' is ignored and would surface later when the file is opened.
        If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Stammbaum") = False Then
            Try
                System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Stammbaum")
            Catch
            End Try
        End If

        ' GZ is cleared first, so it holds an empty string if reading the combo box fails.
        GZ = ""
        Try
            GZ = CB_Zeichnung.Text
        Catch
        End Try

        ' The pedigree file is named after the selected node, with .csx replaced by .stb, so
        ' "Anna.csx" becomes "Anna.stb". With no node selected, SelectedNode is Nothing and this
        ' line throws outside any Try.
        Dim NEUDAT As String = Replace(TV_Snakes.SelectedNode.Text, ".csx", ".stb")
        'Anlegen
        If System.IO.File.Exists(AppPathV & "/Stammbaum/" & NEUDAT) = False Then
            ' Datei anlegen --------------------------------------

            Dim TP_File As New IO.FileStream(AppPathV & "/Stammbaum/" & NEUDAT, IO.FileMode.OpenOrCreate)

            ' Written with Encoding.Default, the same encoding Stamm_Laden reads with, so
            ' non-ASCII names survive the round trip.
            Dim TP_FileWriter As New IO.StreamWriter(TP_File, System.Text.Encoding.Default)

            ' Line order is the file format: Stamm_Laden reads by index, with 1 = 1G, 2–3 =
            ' parents, 4–7 = grandparents, 8–13 = their Z entries, 14–29 = fourth generation and
            ' its Z entries, and 30 = gender. Reordering these lines shifts every value.
            TP_FileWriter.WriteLine("Datum " & Date.Now)
            TP_FileWriter.WriteLine("1G " & Trim(TV_Snakes.SelectedNode.Text))
            TP_FileWriter.WriteLine("2G01 " & Trim(CB_01.Text))
            TP_FileWriter.WriteLine("2G10 " & Trim(CB_10.Text))
            TP_FileWriter.WriteLine("3G0101 unbekannt")
            TP_FileWriter.WriteLine("3G0110 unbekannt")
            TP_FileWriter.WriteLine("3G1001 unbekannt")
            TP_FileWriter.WriteLine("3G1010 unbekannt")

            TP_FileWriter.WriteLine("2G01Z -")
            TP_FileWriter.WriteLine("2G10Z -")
            TP_FileWriter.WriteLine("3G0101Z -")
            TP_FileWriter.WriteLine("3G0110Z -")
            TP_FileWriter.WriteLine("3G1001Z -")
            TP_FileWriter.WriteLine("3G1010Z -")

            ' Each generation extends the key by a two-digit step (01 or 10), so 4G010101 follows
            ' 3G0101, and eight fourth-generation entries follow.
            TP_FileWriter.WriteLine("4G010101 unbekannt")
            TP_FileWriter.WriteLine("4G010110 unbekannt")
            TP_FileWriter.WriteLine("4G011001 unbekannt")
            TP_FileWriter.WriteLine("4G011010 unbekannt")
            TP_FileWriter.WriteLine("4G100101 unbekannt")
            TP_FileWriter.WriteLine("4G100110 unbekannt")
            TP_FileWriter.WriteLine("4G101001 unbekannt")
            TP_FileWriter.WriteLine("4G101010 unbekannt")

            TP_FileWriter.WriteLine("4G010101Z -")
            TP_FileWriter.WriteLine("4G010110Z -")
            TP_FileWriter.WriteLine("4G011001Z -")
            TP_FileWriter.WriteLine("4G011010Z -")
            TP_FileWriter.WriteLine("4G100101Z -")
            TP_FileWriter.WriteLine("4G100110Z -")
            TP_FileWriter.WriteLine("4G101001Z -")
            TP_FileWriter.WriteLine("4G101010Z -")

            ' Index 30, read back as GENDER.
            TP_FileWriter.WriteLine("Geschlecht " & CB_Gender.Text)


            ' The FREI lines are written, but Stamm_Laden reads nothing past index 30.
            TP_FileWriter.WriteLine("FREI1 ")
            TP_FileWriter.WriteLine("FREI2 ")
            TP_FileWriter.WriteLine("FREI3 ")
            TP_FileWriter.WriteLine("FREI4 ")
            TP_FileWriter.WriteLine("FREI5 ")
            TP_FileWriter.WriteLine("FREI6 ")
            TP_FileWriter.WriteLine("FREI7 ")
            TP_FileWriter.WriteLine("FREI8 ")
            TP_FileWriter.WriteLine("FREI9 ")
            TP_FileWriter.WriteLine("FREI0 ")

            ' Closing the writer flushes it and closes the underlying FileStream, which must
            ' happen before Stamm_Laden reopens the same file.
            TP_FileWriter.Close()

            ' Both branches end in Stamm_Laden, so a new file is parsed exactly like an existing
            ' one.
            Stamm_Laden()
        Else
            Stamm_Laden()
        End If
    End Sub

    ''' <summary>
    ''' Reads the whole .stb file, splits it at vbNewLine into TextS and fills the shared G fields.
    ''' The Stammbaum dialog opens afterwards even if reading or parsing failed, with any fields not
    ''' yet reached keeping their earlier values.
    ''' </summary>
    Sub Stamm_Laden()
        Try
            Dim Dateiname As String = Replace(TV_Snakes.SelectedNode.Text, ".csx", ".stb")
            Sreader = New System.IO.StreamReader(AppPath & "\Stammbaum\" & Dateiname, System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()

            Me.TextS = Split(strContents, vbNewLine) 'Split the string at each line end

            ' Each value is the text after the first space: for "2G01 Kaa", InStr gives 5, Mid
            ' returns " Kaa" and Trim yields "Kaa". A line without a space makes InStr return 0,
            ' and Mid then throws, which ends parsing in the Catch.
            G1 = Trim(Mid(TextS(1), InStr(1, TextS(1), " "), 999))
            G201 = Trim(Mid(TextS(2), InStr(1, TextS(2), " "), 999))
            ' The parent combo boxes take precedence over the stored parent names.
            If G201 <> CB_01.Text Then G201 = CB_01.Text
            G210 = Trim(Mid(TextS(3), InStr(1, TextS(3), " "), 999))
            If G210 <> CB_10.Text Then G210 = CB_10.Text
            G30101 = Trim(Mid(TextS(4), InStr(1, TextS(4), " "), 999))
            G30110 = Trim(Mid(TextS(5), InStr(1, TextS(5), " "), 999))
            G31001 = Trim(Mid(TextS(6), InStr(1, TextS(6), " "), 999))
            G31010 = Trim(Mid(TextS(7), InStr(1, TextS(7), " "), 999))

            G201Z = Trim(Mid(TextS(8), InStr(1, TextS(8), " "), 999))
            G210Z = Trim(Mid(TextS(9), InStr(1, TextS(9), " "), 999))
            G30101Z = Trim(Mid(TextS(10), InStr(1, TextS(10), " "), 999))
            G30110Z = Trim(Mid(TextS(11), InStr(1, TextS(11), " "), 999))
            G31001Z = Trim(Mid(TextS(12), InStr(1, TextS(12), " "), 999))
            G31010Z = Trim(Mid(TextS(13), InStr(1, TextS(13), " "), 999))

            G4010101 = Trim(Mid(TextS(14), InStr(1, TextS(14), " "), 999))
            G4010110 = Trim(Mid(TextS(15), InStr(1, TextS(15), " "), 999))
            G4011001 = Trim(Mid(TextS(16), InStr(1, TextS(16), " "), 999))
            G4011010 = Trim(Mid(TextS(17), InStr(1, TextS(17), " "), 999))
            G4100101 = Trim(Mid(TextS(18), InStr(1, TextS(18), " "), 999))
            G4100110 = Trim(Mid(TextS(19), InStr(1, TextS(19), " "), 999))
            G4101001 = Trim(Mid(TextS(20), InStr(1, TextS(20), " "), 999))
            G4101010 = Trim(Mid(TextS(21), InStr(1, TextS(21), " "), 999))

            G4010101Z = Trim(Mid(TextS(22), InStr(1, TextS(22), " "), 999))
            G4010110Z = Trim(Mid(TextS(23), InStr(1, TextS(23), " "), 999))
            G4011001Z = Trim(Mid(TextS(24), InStr(1, TextS(24), " "), 999))
            G4011010Z = Trim(Mid(TextS(25), InStr(1, TextS(25), " "), 999))
            G4100101Z = Trim(Mid(TextS(26), InStr(1, TextS(26), " "), 999))
            G4100110Z = Trim(Mid(TextS(27), InStr(1, TextS(27), " "), 999))
            G4101001Z = Trim(Mid(TextS(28), InStr(1, TextS(28), " "), 999))
            G4101010Z = Trim(Mid(TextS(29), InStr(1, TextS(29), " "), 999))

            GENDER = Trim(Mid(TextS(30), InStr(1, TextS(30), " "), 999))
            ' The gender combo box likewise overrides the stored gender.
            If GENDER <> CB_Gender.Text Then GENDER = CB_Gender.Text

        Catch
        End Try

        ' Shown in every case, whether or not the Try above completed.
        Dim S As New Stammbaum
        S.ShowDialog()
    End Sub
#End Region

#Region "Tipps"
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim T As New Tipps
        T.ShowDialog()
    End Sub
#End Region

#Region "Duplizieren"
    Private Sub DuplizierenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DuplizierenToolStripMenuItem.Click
        Try
            ' DateinameX is the source animal file; DateinameX1 is its .gal counterpart name.
            DateinameX = TV_Snakes.SelectedNode.Text

            Try
                DateinameX1 = Replace(TV_Snakes.SelectedNode.Text, ".csx", ".gal")
            Catch
                DateinameX1 = ""
            End Try

            ' Only .csx leaves continue; other nodes, or a missing selection that throws, end the
            ' handler before the dialog appears.
            If DateinameX Like "*.csx" Then
            Else
                Exit Sub
            End If
        Catch
            Exit Sub
        End Try

        ' KlonenX = 1 is set before umbenennen opens; the copy below happens only if, after the
        ' dialog, NeuerName is 1 and KlonenX is 2, with DateinameY holding the new name.
        KlonenX = 1
        Dim f As New umbenennen
        f.ShowDialog()
        If NeuerName = 1 Then
            If KlonenX = 2 Then
                Try
                    ' An existing target aborts with a message and resets both flags, so File.Copy
                    ' is never asked to overwrite.
                    If System.IO.File.Exists(AppPathV & "\" & DateinameY) = True Then
                        MsgBox("Die Bezeichnung existiert bereits!" & vbNewLine & DateinameY & vbNewLine & "Vorgang wurde abgebrochen!", MsgBoxStyle.Critical, "Duplizieren fehlgeschlagen...")
                        NeuerName = 0
                        KlonenX = 0
                        Exit Sub
                    Else
                        System.IO.File.Copy(AppPathV & "\" & DateinameX, AppPathV & "\" & DateinameY)
                        TV_Snakes.Refresh()
                        NeuerName = 0
                        KlonenX = 0
                    End If
                Catch
                End Try
            End If
        End If


        ' The tree is cleared and rebuilt after the dialog whatever its outcome; each step has its
        ' own Try so one failure does not skip the rest.
        Try
            Cleardata2()
            TV_Snakes.Nodes.Clear()
        Catch
        End Try

        Try
            Treeview_Fuellen()
        Catch
        End Try

        Try
            Deaktivieren()
        Catch
        End Try

        Try
            Geschlechter_Farbig()
        Catch
        End Try

    End Sub

#End Region

#Region "Tierbestand Drucken"
    Private Sub TierbestandToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TierbestandToolStripMenuItem.Click

        ' Printing requires a printer set in the master data; without one the handler ends here.
        If Drucker = "" Then
            MsgBox("Sie haben noch keinen Drucker in den Stammdaten eingerichtet!", MsgBoxStyle.Critical, "Druck abgebrochen")
            Exit Sub
        End If

        Dim strPath As String
        strPath = AppPathV
        ' Collects the text of every second-level node (children of each root) into the shared
        ' nodes list, which P_Bestand_PrintPage reads by index.
        nodes.Clear()
        For Each baum As TreeNode In TV_Snakes.Nodes
            For Each blatt As TreeNode In baum.Nodes
                nodes.Add(blatt.Text)
            Next blatt
        Next baum

        If Drucker = "" Then Drucker = Drucker2
        P_Bestand.PrinterSettings.PrinterName = Drucker     'Set the printer

        Try
            PPD_Bestand.Width = Screen.PrimaryScreen.Bounds.Width 'Set the Width of the Print Preview Dialog
            PPD_Bestand.Height = Screen.PrimaryScreen.Bounds.Height 'Set the Height of the Print Preview Dialog
            PPD_Bestand.PrintPreviewControl.Zoom = 1
        Catch
        End Try

        Vorschau_Drucken(PPD_Bestand)
        ' Showing the preview triggers P_Bestand_PrintPage once per page.
        PPD_Bestand.ShowDialog()
    End Sub

    ''' <summary>
    ''' Called once per page. Zeiger holds the index of the first node for the page, so setting
    ''' HasMorePages with Zeiger saved lets the next call resume where this page stopped.
    ''' </summary>
    Private Sub P_Bestand_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles P_Bestand.PrintPage
        Dim LeftMargin As Integer
        Dim TopMargin As Integer
        Dim Font8 As New Font("Arial", 6)
        Dim Font8b As New Font("Arial", 6, FontStyle.Bold)
        Dim Font8u As New Font("Arial", 6, FontStyle.Underline)
        Dim Font10 As New Font("Arial", 8)
        Dim Font10b As New Font("Arial", 8, FontStyle.Bold)
        Dim Font12 As New Font("Arial", 10)
        Dim Font12b As New Font("Arial", 10, FontStyle.Bold)
        Dim Font12bu As New Font("Arial", 12, FontStyle.Bold)

        'Lines
        Dim redPen As New Pen(Color.Black, 1)
        Dim g As Graphics
        g = e.Graphics

        Dim i As Integer = Zeiger 'Line counter

        g.DrawString("Bestandsliste", Font10, Brushes.Gray, LeftMargin + 360, TopMargin + 20)
        g.DrawString(Date.Today, Font10, Brushes.Gray, LeftMargin + 720, TopMargin + 20)

        LeftMargin = 50
        TopMargin = 50

        g.DrawString("Bezeichnung ", Font10b, Brushes.Black, LeftMargin, TopMargin)
        g.DrawString("Geboren am ", Font10b, Brushes.Black, LeftMargin + 140, TopMargin)
        g.DrawString("Geschlecht ", Font10b, Brushes.Black, LeftMargin + 230, TopMargin)
        g.DrawString("Zeichnung ", Font10b, Brushes.Black, LeftMargin + 310, TopMargin)
        g.DrawString("Terrarium ", Font10b, Brushes.Black, LeftMargin + 450, TopMargin)
        g.DrawString("Bild ", Font10b, Brushes.Black, LeftMargin + 630, TopMargin)

        g.DrawLine(redPen, LeftMargin, TopMargin + 20, LeftMargin + 720, TopMargin + 20)

        TopMargin = TopMargin + 40

        ' Rows start at TopMargin 90 and each .csx entry takes 60 units, so rows at 90 through
        ' 1050 fit (17 per page) and the next one triggers a new page; non-.csx entries use no
        ' space.
        For i = Zeiger To nodes.Count - 1
            If TopMargin > 1060 Then ' Page is full
                e.HasMorePages = True
                Zeiger = i
                Exit Sub ' WHEN TOP MARGIN IS GREATER THAN 1060 EXIT SUB AND PRINT
            Else
                Dim D As String = nodes.Item(i).ToString
                ' Drucken Vorbereitung
                If D Like "*.csx" Then
                    ' Each animal's .csx file is read in full and split into lines, and fields are
                    ' picked by line index.
                    Sreader = New System.IO.StreamReader(AppPath & "\" & D, System.Text.Encoding.Default)
                    strContents = Sreader.ReadToEnd()
                    Sreader.Close()

                    Me.TextB = Split(strContents, vbNewLine) 'Split the string at each line end

                    g.DrawString(Replace(D, ".csx", ""), Font10, Brushes.Black, LeftMargin, TopMargin + 18)

                    g.DrawString(Trim(Mid(TextB(18), InStr(1, TextB(18), " "), 999)), Font10, Brushes.Gray, LeftMargin, TopMargin)
                    g.DrawString(Trim(Mid(TextB(1), InStr(1, TextB(1), " "), 999)), Font10, Brushes.Black, LeftMargin + 140, TopMargin + 36)
                    g.DrawString(Trim(Mid(TextB(2), InStr(1, TextB(2), " "), 999)), Font10, Brushes.Black, LeftMargin + 230, TopMargin + 36)
                    g.DrawString(Trim(Mid(TextB(3), InStr(1, TextB(3), " "), 999)), Font10, Brushes.Black, LeftMargin + 310, TopMargin)
                    g.DrawString(Trim(Mid(TextB(16), InStr(1, TextB(16), " "), 999)), Font10, Brushes.Black, LeftMargin + 450, TopMargin + 18)


                    'Image
                    Dim img As Image
                    Try
                        img = Image.FromFile(Trim(Mid(TextB(17), InStr(1, TextB(17), " "), 999)))
                        g.DrawImage(img, 680, TopMargin, 60, 60)
                    Catch
                    End Try

                    g.DrawLine(redPen, LeftMargin, TopMargin + 60, LeftMargin + 720, TopMargin + 60)

                    TopMargin = TopMargin + 60

                End If
            End If
        Next
        ' Reached only after the last node, so the next print job starts from the first entry.
        Zeiger = 0
    End Sub
#End Region

#Region "Kompletter Futterplan"
    Private Sub GesamtfütterungToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GesamtfütterungToolStripMenuItem.Click
        ' After the feeding plan dialog closes, the tree is reloaded in the same order as after
        ' duplicating.
        Dim x As New G_Futter
        x.ShowDialog()

        Try
            Cleardata2()
            TV_Snakes.Nodes.Clear()
        Catch
        End Try

        Try
            Treeview_Fuellen()
        Catch
        End Try

        Try
            Deaktivieren()
        Catch
        End Try
    End Sub

#End Region

End Class
