''' <summary>
''' Lists the *.csx record files of the application folder in CBL_Druck and prints one label card
''' for each checked file, up to eight per page in two columns. The print and preview buttons reset
''' the class-level counter Anz and hand P_NamenS to either a preview dialog or Drucken;
''' P_NamenS_PrintPage then runs once per page. Each time it runs, it rebuilds TableD from the
''' checked items, splits each file into lines and draws values taken from fixed line indexes, with
''' the form's check boxes choosing which rows appear. Anz carries the position from page to page
''' and decides HasMorePages, so it must be zero before a job starts. The check-box handlers keep
''' CB_Futter and CB_FutterF exclusive and strip the optional rows when CB_Braplast3 is checked.
''' Geschlechter_Farbig maps three configured colour names from ModulS to list colours keyed on a
''' record's third line.
''' </summary>
Public Class NamenS
    Public objDateiMacher As System.IO.StreamWriter
    Public objDateiLeser As System.IO.StreamReader
    ''' <summary>
    ''' Lines of the record file read most recently, split on vbNewLine; both Geschlechter_Farbig
    ''' and PrintPage overwrite it for every file they read.
    ''' </summary>
    Public Text1() As String = Nothing
    Public Sreader As System.IO.StreamReader
    Public strContents As String
    Public Dateiname As String
    ''' <summary>
    ''' Rebuilt at the start of every PrintPage call with one row per checked item (ID, file name),
    ''' so labels are addressed by position in check order.
    ''' </summary>
    Dim TableD As System.Data.DataTable
    ''' <summary>
    ''' 1-based index of the last label drawn; it survives between PrintPage calls, so page 2
    ''' continues at label 9, and it is set back to 0 when the job ends or a button starts a new
    ''' one.
    ''' </summary>
    Dim Anz As Integer

    ''' <summary>
    ''' Fills the whole form with a vertical gradient from ModulS colour 1 at the top to colour 2 at
    ''' the bottom, using the current size so a resize repaints the full area.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim rec As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim br As New System.Drawing.Drawing2D.LinearGradientBrush(rec, _
            Color.FromArgb(ModulS.O_Farbe1_R, ModulS.O_Farbe1_G, ModulS.O_Farbe1_B), _
            Color.FromArgb(ModulS.O_Farbe2_R, ModulS.O_Farbe2_G, ModulS.O_Farbe2_B), _
            System.Drawing.Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(br, rec)
        ' The brush wraps a GDI+ handle, so it is released at once rather than on every repaint
        ' being left to the finalizer.
        br.Dispose()
    End Sub

    Private Sub NamenS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only the top level of AppPathV is scanned; if the folder is missing or unreadable
            ' the exception is swallowed and the list simply stays empty.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(AppPathV)
                ' Only the bare file name is listed, because PrintPage rebuilds the full path from
                ' AppPathV and then strips the ".csx" suffix for the label title.
                Dim s As String = System.IO.Path.GetFileName(foundFile)
                If s Like "*.csx" Then
                    CBL_Druck.Items.Add(s)
                Else
                    ' Do nothing
                End If
            Next

        Catch
            ' Do nothing
        End Try
        ModulS.FileX = Nothing
        Try
            O_Gattung = INIGetValue(".\Config.ini", "Gattung", "Text")
        Catch
            O_Gattung = "Gattung"
        End Try

        ' Both buttons stay disabled until CBL_Druck_SelectedIndexChanged sees at least one
        ' checked item.
        Btn_Druck.Enabled = False
        Btn_Preview.Enabled = False

    End Sub

    ''' <summary>
    ''' Turns the three colour names held in ModulS into Color values and then colours list entries
    ''' by the gender code on line index 2 of a record file; any exception ends the whole method
    ''' silently.
    ''' </summary>
    Public Sub Geschlechter_Farbig()
        ' A name that matches none of the eleven German colour words leaves its variable at the
        ' default Color value, which is Color.Empty.
        Dim Farbige, FarbigeWEibchen, FarbigesZuchtset As System.Drawing.Color
        Try

            ' Each If is tested on its own, but the names are distinct, so at most one of the
            ' eleven matches per setting.
            If ModulS.O_Farbig01 = "Schwarz" Then
                Farbige = System.Drawing.Color.Black
            End If
            If ModulS.O_Farbig01 = "Blau" Then
                Farbige = System.Drawing.Color.Blue
            End If
            If ModulS.O_Farbig01 = "Rot" Then
                Farbige = System.Drawing.Color.Red
            End If
            If ModulS.O_Farbig01 = "Gelb" Then
                Farbige = System.Drawing.Color.Yellow
            End If
            If ModulS.O_Farbig01 = "Grün" Then
                Farbige = System.Drawing.Color.Green
            End If
            If ModulS.O_Farbig01 = "Rosa" Then
                Farbige = System.Drawing.Color.Pink
            End If
            If ModulS.O_Farbig01 = "Orange" Then
                Farbige = System.Drawing.Color.Orange
            End If
            If ModulS.O_Farbig01 = "Khaki" Then
                Farbige = System.Drawing.Color.Khaki
            End If
            If ModulS.O_Farbig01 = "Hellblau" Then
                Farbige = System.Drawing.Color.Cyan
            End If
            If ModulS.O_Farbig01 = "Lila" Then
                Farbige = System.Drawing.Color.DarkViolet
            End If
            If ModulS.O_Farbig01 = "Braun" Then
                Farbige = System.Drawing.Color.Chocolate
            End If
            ' Same mapping as above, applied to the second setting.
            If ModulS.O_Farbig10 = "Schwarz" Then
                FarbigeWEibchen = System.Drawing.Color.Black
            End If
            If ModulS.O_Farbig10 = "Blau" Then
                FarbigeWEibchen = System.Drawing.Color.Blue
            End If
            If ModulS.O_Farbig10 = "Rot" Then
                FarbigeWEibchen = System.Drawing.Color.Red
            End If
            If ModulS.O_Farbig10 = "Gelb" Then
                FarbigeWEibchen = System.Drawing.Color.Yellow
            End If
            If ModulS.O_Farbig10 = "Grün" Then
                FarbigeWEibchen = System.Drawing.Color.Green
            End If
            If ModulS.O_Farbig10 = "Rosa" Then
                FarbigeWEibchen = System.Drawing.Color.Pink
            End If
            If ModulS.O_Farbig10 = "Orange" Then
                FarbigeWEibchen = System.Drawing.Color.Orange
            End If
            If ModulS.O_Farbig10 = "Khaki" Then
                FarbigeWEibchen = System.Drawing.Color.Khaki
            End If
            If ModulS.O_Farbig10 = "Hellblau" Then
                FarbigeWEibchen = System.Drawing.Color.Cyan
            End If
            If ModulS.O_Farbig10 = "Lila" Then
                FarbigeWEibchen = System.Drawing.Color.DarkViolet
            End If
            If ModulS.O_Farbig10 = "Braun" Then
                FarbigeWEibchen = System.Drawing.Color.Chocolate
            End If
            ' Same mapping again, applied to the third setting.
            If ModulS.O_Farbig001 = "Schwarz" Then
                FarbigesZuchtset = System.Drawing.Color.Black
            End If
            If ModulS.O_Farbig001 = "Blau" Then
                FarbigesZuchtset = System.Drawing.Color.Blue
            End If
            If ModulS.O_Farbig001 = "Rot" Then
                FarbigesZuchtset = System.Drawing.Color.Red
            End If
            If ModulS.O_Farbig001 = "Gelb" Then
                FarbigesZuchtset = System.Drawing.Color.Yellow
            End If
            If ModulS.O_Farbig001 = "Grün" Then
                FarbigesZuchtset = System.Drawing.Color.Green
            End If
            If ModulS.O_Farbig001 = "Rosa" Then
                FarbigesZuchtset = System.Drawing.Color.Pink
            End If
            If ModulS.O_Farbig001 = "Orange" Then
                FarbigesZuchtset = System.Drawing.Color.Orange
            End If
            If ModulS.O_Farbig001 = "Khaki" Then
                FarbigesZuchtset = System.Drawing.Color.Khaki
            End If
            If ModulS.O_Farbig001 = "Hellblau" Then
                FarbigesZuchtset = System.Drawing.Color.Cyan
            End If
            If ModulS.O_Farbig001 = "Lila" Then
                FarbigesZuchtset = System.Drawing.Color.DarkViolet
            End If
            If ModulS.O_Farbig001 = "Braun" Then
                FarbigesZuchtset = System.Drawing.Color.Chocolate
            End If


            ' Runs once per list entry; each pass reads the file at AppPathV & "\" & ModulS.FileX
            ' and re-splits it into Text1.
            For i As Integer = 0 To Me.CBL_Druck.Items.Count - 1
                Sreader = New System.IO.StreamReader((ModulS.AppPathV & "\" & ModulS.FileX), System.Text.Encoding.Default)
                strContents = Sreader.ReadToEnd
                Sreader.Close()
                ' vbNewLine is CR LF, so a file with bare LF line ends yields one element and
                ' Text1(2) throws, which the outer Catch swallows.
                Text1 = Split(strContents, vbNewLine)
                ' InStr gives the 1-based position of the first space and Mid keeps the text from
                ' there, space included; for "Key 1.0" that is position 4, " 1.0", and Trim gives
                ' "1.0". A line with no space makes InStr return 0 and Mid throw.
                If Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "0.1" Then
                    CBL_Druck.Items.Item(i).ForeColor = Farbige
                ElseIf Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "1.0" Then
                    CBL_Druck.Items.Item(i).ForeColor = FarbigeWEibchen
                ElseIf Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "0.0.1" Then
                    CBL_Druck.Items.Item(i).ForeColor = FarbigesZuchtset
                End If
            Next

        Catch
            ' Do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Draws up to eight labels for one page, continuing at Anz, and sets HasMorePages; every field
    ''' row is 18 units below the previous one and each row is wrapped in its own Try so a short or
    ''' malformed file still yields the row's caption.
    ''' </summary>
    Private Sub P_NamenS_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles P_NamenS.PrintPage
        Dim y, x As Integer
        Dim w As Integer
        Dim FutterNr As Integer
        Dim Spalte As Integer
        Dim Elterntier0 As String
        Dim Elterntier1 As String
        ' All fonts, pens and brushes are created per page and released in the Finally at the end,
        ' which also runs on the early Exit Sub.
        Dim Font1 As New System.Drawing.Font("Arial", 5)
        Dim FontFett1 As New System.Drawing.Font("Arial", 5, FontStyle.Bold)
        Dim Font2 As New System.Drawing.Font("Arial", 6)
        Dim FontFett2 As New System.Drawing.Font("Arial", 6, FontStyle.Bold)
        Dim FontFettUnter2 As New System.Drawing.Font("Arial", 6, FontStyle.Underline)
        Dim Font3 As New System.Drawing.Font("Arial", 7)
        Dim FontFett3 As New System.Drawing.Font("Arial", 7, FontStyle.Bold)
        Dim Font4 As New System.Drawing.Font("Arial", 10)
        Dim FontFett4 As New System.Drawing.Font("Arial", 10, FontStyle.Bold)
        Dim Font5 As New System.Drawing.Font("Arial", 12, FontStyle.Bold)
        Dim FontFett6 As New System.Drawing.Font("Arial", 24, FontStyle.Bold)
        Dim g As Graphics
        Dim pn As New System.Drawing.Pen(Color.Black, 1)
        Dim bbg As New System.Drawing.SolidBrush(Color.LightGreen)
        Dim bby As New System.Drawing.SolidBrush(Color.LightYellow)
        Dim bb As New System.Drawing.SolidBrush(Color.LightBlue)
        Dim bbr As New System.Drawing.SolidBrush(Color.Red)
        Dim bw As New System.Drawing.SolidBrush(Color.White)
        g = e.Graphics
        Try

        Dim StartX, StartY As Integer
        Elterntier0 = ""
        Elterntier1 = ""
        ' StartX/StartY is the top-left corner of the current label's text area; 100/70 is the
        ' first column of the first row.
        StartX = 100
        StartY = 70
        y = 70
        Dim Pfad As String = ModulS.AppPathV
        TableD = New System.Data.DataTable
        TableD.Columns.Add("ID", Type.GetType("System.Int32"))
        TableD.Columns.Add("Text", Type.GetType("System.String"))
        Dim i As Integer
        ' i starts at 0 because VB initialises locals, so ID runs 0, 1, 2… in the order of
        ' CheckedItems.
        For Each s As Object In CBL_Druck.CheckedItems
            Dim Row1 As System.Data.DataRow = TableD.NewRow
            Row1(0) = i
            Row1(1) = s.ToString
            TableD.Rows.Add(Row1)
            i += 1
        Next

        ' At most eight labels per page: four rows of two columns.
        For w = 1 To 8
            ' Anz is incremented before use, so it is 1-based. With 10 checked files, page 1 draws
            ' 1–8 and sets HasMorePages; page 2 draws 9 and 10, then Anz reaches 11, is reset to 0
            ' and the Sub exits with HasMorePages left False.
            Anz = Anz + 1
            If Anz > CBL_Druck.CheckedItems.Count Then
                Anz = 0
                Exit Sub
            End If

            ' Anz - 1 converts the 1-based counter to the 0-based row index.
            Dim Datei As String = TableD.Rows(Anz - 1).Item(1)

            ' Record files are read in the ANSI code page they are written in. A missing or
            ' unreadable file throws out of PrintPage, since this read has no Try.
            Sreader = New System.IO.StreamReader((Pfad & "\" & Datei), System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd
            Sreader.Close()
            Try
                ' For "Tier.csx", InStr finds ".csx" at 5 and Mid takes 4 characters, giving
                ' "Tier". If the suffix is absent InStr returns 0, Mid is asked for length -1 and
                ' throws, so the Catch keeps the full name.
                Dateiname = Trim(Mid(Datei, 1, InStr(Datei, ".csx") - 1))
            Catch
                Dateiname = Datei
            End Try
            Dim h As SizeF = g.MeasureString(Dateiname, FontFett3)
            Dim H1 As String
            H1 = h.Width
            H1 = (240 - H1) / 2

            Text1 = Split(strContents, vbNewLine)
            ' Spalte counts labels in the current row: 1 after the left label, 2 after the right
            ' one, which triggers the move to the next row below.
            Spalte = Spalte + 1
            ' CB_Braplast3 selects the short 250×170 card that has no feeding or free-text rows;
            ' otherwise the card is 250×250. The box begins 17 units above StartY to leave room
            ' for the header line.
            If CB_Braplast3.Checked = True Then
                If CB_ColorB.Text = "Gelb" Then
                    g.FillRectangle(bby, StartX - 2, StartY - 17, 250, 170)
                ElseIf CB_ColorB.Text = "Grün" Then
                    g.FillRectangle(bbg, StartX - 2, StartY - 17, 250, 170)
                ElseIf CB_ColorB.Text = "Rot" Then
                    g.FillRectangle(bbr, StartX - 2, StartY - 17, 250, 170)
                ElseIf CB_ColorB.Text = "Blau" Then
                    g.FillRectangle(bb, StartX - 2, StartY - 17, 250, 170)
                ElseIf CB_ColorB.Text = "Weiss" Then
                    g.FillRectangle(bw, StartX - 2, StartY - 17, 250, 170)
                End If

                ' The border is drawn even when CB_ColorB holds none of the five names and no fill
                ' was painted.
                g.DrawRectangle(pn, StartX - 2, StartY - 17, 250, 170)
            Else
                If CB_ColorB.Text = "Gelb" Then
                    g.FillRectangle(bby, StartX - 2, StartY - 17, 250, 250)
                ElseIf CB_ColorB.Text = "Grün" Then
                    g.FillRectangle(bbg, StartX - 2, StartY - 17, 250, 250)
                ElseIf CB_ColorB.Text = "Rot" Then
                    g.FillRectangle(bbr, StartX - 2, StartY - 17, 250, 250)
                ElseIf CB_ColorB.Text = "Blau" Then
                    g.FillRectangle(bb, StartX - 2, StartY - 17, 250, 250)
                ElseIf CB_ColorB.Text = "Weiss" Then
                    g.FillRectangle(bw, StartX - 2, StartY - 17, 250, 250)
                End If

                g.DrawRectangle(pn, StartX - 2, StartY - 17, 250, 250)
            End If
            If ModulS.Demo = 1 Then
                g.DrawString("Demoversion", FontFett6, Brushes.Black, StartX + 10, StartY + 30)
                g.DrawString("Demoversion", FontFett6, Brushes.Black, StartX + 10, StartY + 130)
                g.DrawString("http://www.shop.example", Font3, Brushes.Black, StartX + 60, StartY + 180)
            End If
            ' The rule under the header is drawn in both branches; only the header text depends on
            ' CB_Gattung.
            If CB_Gattung.Checked = True Then
                g.DrawLine(pn, StartX - 2, StartY - 2, StartX + 248, StartY - 2)
                Try
                    ' Index 18 is the 19th line; a shorter file or a line with no space throws,
                    ' and the Catch prints the prefix alone.
                    g.DrawString(O_Gattung & ": " & Mid(Text1(18), InStr(1, Text1(18), " "), 999), FontFett3, Brushes.Black, New PointF(StartX, (StartY - 15)))
                Catch
                    g.DrawString(O_Gattung & ": ", FontFett3, Brushes.Black, New PointF(StartX, (StartY - 15)))
                End Try
            Else
                g.DrawLine(pn, StartX - 2, StartY - 2, StartX + 248, StartY - 2)

            End If
            'Bezeichnung
            Try
                ' Longer names get smaller fonts so they fit the 250-unit width: over 60
                ' characters 5 pt, over 50 characters 6 pt, otherwise 7 pt.
                If CB_Bezeichnung.Checked = True Then
                    If Dateiname.Length > 60 Then
                        g.DrawString(Dateiname, FontFett1, Brushes.Black, New PointF(StartX, (StartY + 220)))
                    ElseIf Dateiname.Length > 50 Then
                        g.DrawString(Dateiname, FontFett2, Brushes.Black, New PointF(StartX, (StartY + 220)))
                    Else
                        g.DrawString(Dateiname, FontFett3, Brushes.Black, New PointF(StartX, (StartY + 220)))
                    End If
                End If

            Catch

            End Try

            Try
                If CB_Geboren.Checked = True Then
                    ' The value keeps the leading space from Mid, which separates it from the
                    ' caption.
                    g.DrawString("Geburtsdatum: " & Mid(Text1(1), InStr(1, Text1(1), " "), 999), Font3, Brushes.Black, New PointF(StartX, StartY))
                    g.DrawLine(pn, StartX - 2, StartY + 15, StartX + 248, StartY + 15)
                Else
                    ' An unchecked field still prints its caption with an empty value, so the card
                    ' keeps the same row grid.
                    g.DrawString("Geburtsdatum: ", Font3, Brushes.Black, New PointF(StartX, StartY))
                    g.DrawLine(pn, StartX - 2, StartY + 15, StartX + 248, StartY + 15)
                End If
            Catch
                g.DrawString("Geburtsdatum: ", Font3, Brushes.Black, New PointF(StartX, StartY))
                g.DrawLine(pn, StartX - 2, StartY + 15, StartX + 248, StartY + 15)
            End Try

            Try
                If CB_Gender.Checked = True Then
                    g.DrawString("Geschlecht: " & Mid(Text1(2), InStr(1, Text1(2), " "), 999), Font3, Brushes.Black, New PointF(StartX, (StartY + 18)))
                    g.DrawLine(pn, StartX - 2, StartY + 32, StartX + 248, StartY + 32)
                Else
                    g.DrawString("Geschlecht: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 18)))
                    g.DrawLine(pn, StartX - 2, StartY + 32, StartX + 248, StartY + 32)
                End If
            Catch
                g.DrawString("Geschlecht: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 18)))
                g.DrawLine(pn, StartX - 2, StartY + 32, StartX + 248, StartY + 32)
            End Try

            Try
                If CB_Zeichnung.Checked = True Then
                    ' Values longer than 40 characters drop from 7 pt to 6 pt.
                    If Mid(Text1(3), InStr(1, Text1(3), " "), 999).Length > 40 Then
                        g.DrawString("Zeichnung: " & Mid(Text1(3), InStr(1, Text1(3), " "), 999), Font2, Brushes.Black, New PointF(StartX, (StartY + 36)))
                        g.DrawLine(pn, StartX - 2, StartY + 50, StartX + 248, StartY + 50)
                    Else
                        g.DrawString("Zeichnung: " & Mid(Text1(3), InStr(1, Text1(3), " "), 999), Font3, Brushes.Black, New PointF(StartX, (StartY + 36)))
                        g.DrawLine(pn, StartX - 2, StartY + 50, StartX + 248, StartY + 50)
                    End If

                Else
                    g.DrawString("Zeichnung: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 36)))
                    g.DrawLine(pn, StartX - 2, StartY + 50, StartX + 248, StartY + 50)
                End If
            Catch
                g.DrawString("Zeichnung: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 36)))
                g.DrawLine(pn, StartX - 2, StartY + 50, StartX + 248, StartY + 50)
            End Try

            Try
                If CB_Eltern.Checked = True Then
                    Try
                        Elterntier1 = Mid(Text1(5), InStr(1, Text1(5), " "), 999)
                        Elterntier0 = Mid(Text1(4), InStr(1, Text1(4), " "), 999)
                        ' A parent stored as a file name loses its suffix: " Tier.csx" has ".csx"
                        ' at 6, Mid keeps 5 characters " Tier", and Trim gives "Tier".
                        If Elterntier1 Like "*.csx" Then
                            Elterntier1 = Trim(Mid(Elterntier1, 1, InStr(Elterntier1, ".csx") - 1))
                        End If
                        If Elterntier0 Like "*.csx" Then
                            Elterntier0 = Trim(Mid(Elterntier0, 1, InStr(Elterntier0, ".csx") - 1))
                        End If
                        ' Above 50 characters the text is cut to 59 and set in 5 pt; 41–50
                        ' characters use 6 pt, shorter ones 7 pt.
                        If Elterntier0.Length > 50 Then
                            Try
                                Elterntier0 = Mid(Elterntier0, 1, 59)
                            Catch

                            End Try
                            g.DrawString("Elterntier 1.0: " & Elterntier0, Font1, Brushes.Black, New PointF(StartX, (StartY + 54)))
                        ElseIf Elterntier0.Length > 40 Then
                            g.DrawString("Elterntier 1.0: " & Elterntier0, Font2, Brushes.Black, New PointF(StartX, (StartY + 54)))
                        Else
                            g.DrawString("Elterntier 1.0: " & Elterntier0, Font3, Brushes.Black, New PointF(StartX, (StartY + 54)))
                        End If
                        If Elterntier1.Length > 50 Then
                            Try
                                Elterntier1 = Mid(Elterntier1, 1, 59)
                            Catch

                            End Try
                            g.DrawString("Elterntier 0.1: " & Elterntier1, Font1, Brushes.Black, New PointF(StartX, (StartY + 72)))
                        ElseIf Elterntier1.Length > 40 Then
                            g.DrawString("Elterntier 0.1: " & Elterntier1, Font2, Brushes.Black, New PointF(StartX, (StartY + 72)))
                        Else
                            g.DrawString("Elterntier 0.1: " & Elterntier1, Font3, Brushes.Black, New PointF(StartX, (StartY + 72)))
                        End If
                        ' One rule separates the two parent rows; the rule below them is drawn by
                        ' the Häutung block at +86.
                        g.DrawLine(pn, StartX - 2, StartY + 68, StartX + 248, StartY + 68)
                    Catch
                        ' If the trimming above throws, both parents are printed raw in 7 pt,
                        ' suffix included; a further failure drops to the outer Catch with empty
                        ' captions.
                        g.DrawString("Elterntier 1.0: " & Mid(Text1(4), InStr(1, Text1(4), " "), 999), Font3, Brushes.Black, New PointF(StartX, (StartY + 54)))
                        g.DrawString("Elterntier 0.1: " & Mid(Text1(5), InStr(1, Text1(5), " "), 999), Font3, Brushes.Black, New PointF(StartX, (StartY + 72)))
                        g.DrawLine(pn, StartX - 2, StartY + 68, StartX + 248, StartY + 68)
                    End Try
                Else
                    g.DrawLine(pn, StartX - 2, StartY + 68, StartX + 248, StartY + 68)
                End If
            Catch
                g.DrawString("Elterntier 1.0: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 54)))
                g.DrawString("Elterntier 0.1: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 72)))
                g.DrawLine(pn, StartX - 2, StartY + 68, StartX + 248, StartY + 68)
            End Try


            Try
                ' Only a caption is printed here, leaving space to be filled in by hand; the +86
                ' rule is drawn in every case.
                If CB_Haeutung.Checked = True Then
                    g.DrawString("gehäutet am: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 90)))
                    g.DrawLine(pn, StartX - 2, StartY + 86, StartX + 248, StartY + 86)
                Else
                    g.DrawLine(pn, StartX - 2, StartY + 86, StartX + 248, StartY + 86)
                End If

            Catch
                g.DrawLine(pn, StartX - 2, StartY + 86, StartX + 248, StartY + 86)
            End Try

            Try
                If CB_Futter.Checked = True Then
                    ' FutterNr counts rows 1–4 at +108, +126, +144 and +162. After the loop it
                    ' holds the spin-box value plus one, and the free-text block below uses that
                    ' value to shift StartY.
                    For FutterNr = 1 To System.Convert.ToInt32(NUD_Futter.Value)
                        '########  Start FütterungsLoop  ###################
                        If FutterNr = 1 Then
                            Dim Gefuett3, Gefuett3a As String
                            Try
                                Gefuett3 = Mid(Text1(22), InStr(1, Text1(22), " "), 999)
                            Catch
                                Gefuett3 = ""
                            End Try
                            Try
                                Gefuett3a = Mid(Text1(21), InStr(1, Text1(21), " "), 999)
                            Catch
                                Gefuett3a = ""
                            End Try
                            If CB_Futtertiere.Checked = True Then
                                g.DrawString("gefüttert am: " & Gefuett3 & " - " & Gefuett3a, Font3, Brushes.Black, New PointF(StartX, (StartY + 108)))
                            Else
                                g.DrawString("gefüttert am: " & Gefuett3, Font3, Brushes.Black, New PointF(StartX, (StartY + 108)))
                            End If


                            g.DrawLine(pn, StartX - 2, StartY + 104, StartX + 248, StartY + 104)
                            g.DrawLine(pn, StartX - 2, StartY + 122, StartX + 248, StartY + 122)
                        ElseIf FutterNr = 2 Then
                            Dim Gefuett5, Gefuett5a As String
                            Try
                                Gefuett5 = Mid(Text1(26), InStr(1, Text1(26), " "), 999)
                            Catch
                                Gefuett5 = ""
                            End Try
                            Try
                                Gefuett5a = Mid(Text1(25), InStr(1, Text1(25), " "), 999)
                            Catch
                                Gefuett5a = ""
                            End Try
                            If CB_Futtertiere.Checked = True Then
                                g.DrawString("gefüttert am: " & Gefuett5 & " - " & Gefuett5a, Font3, Brushes.Black, New PointF(StartX, (StartY + 126)))
                            Else
                                g.DrawString("gefüttert am: " & Gefuett5, Font3, Brushes.Black, New PointF(StartX, (StartY + 126)))
                            End If


                            g.DrawLine(pn, StartX - 2, StartY + 122, StartX + 248, StartY + 122)
                            g.DrawLine(pn, StartX - 2, StartY + 140, StartX + 248, StartY + 140)
                        ElseIf FutterNr = 3 Then
                            Dim Gefuett6, Gefuett6a As String
                            Try
                                Gefuett6 = Mid(Text1(30), InStr(1, Text1(30), " "), 999)
                            Catch
                                Gefuett6 = ""
                            End Try
                            Try
                                Gefuett6a = Mid(Text1(29), InStr(1, Text1(29), " "), 999)
                            Catch
                                Gefuett6a = ""
                            End Try

                            If CB_Futtertiere.Checked = True Then
                                g.DrawString("gefüttert am: " & Gefuett6 & " - " & Gefuett6a, Font3, Brushes.Black, New PointF(StartX, (StartY + 144)))
                            Else
                                g.DrawString("gefüttert am: " & Gefuett6, Font3, Brushes.Black, New PointF(StartX, (StartY + 144)))
                            End If

                            g.DrawLine(pn, StartX - 2, StartY + 140, StartX + 248, StartY + 140)
                            g.DrawLine(pn, StartX - 2, StartY + 158, StartX + 248, StartY + 158)
                        ElseIf FutterNr = 4 Then
                            Dim Gefuett3, Gefuett3a As String
                            Try
                                Gefuett3 = Mid(Text1(22), InStr(1, Text1(22), " "), 999)
                            Catch
                                Gefuett3 = ""
                            End Try
                            Try
                                Gefuett3a = Mid(Text1(21), InStr(1, Text1(21), " "), 999)
                            Catch
                                Gefuett3a = ""
                            End Try

                            If CB_Futtertiere.Checked = True Then
                                g.DrawString("gefüttert am: " & Gefuett3 & " - " & Gefuett3a, Font3, Brushes.Black, New PointF(StartX, (StartY + 162)))
                            Else
                                g.DrawString("gefüttert am: " & Gefuett3, Font3, Brushes.Black, New PointF(StartX, (StartY + 162)))
                            End If

                            g.DrawLine(pn, StartX - 2, StartY + 158, StartX + 248, StartY + 158)
                            g.DrawLine(pn, StartX - 2, StartY + 194, StartX + 248, StartY + 176)
                        End If
                        '########  ENDE FütterungsLoop  ###################
                    Next

                ElseIf CB_FutterF.Checked = True Then
                    ' CB_FutterF prints the same row grid with empty captions only.
                    For FutterNr = 1 To System.Convert.ToInt32(NUD_FutterF.Value)
                        '########  Start FütterungsLoop  ###################
                        If FutterNr = 1 Then

                            g.DrawString("gefüttert am: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 108)))

                            g.DrawLine(pn, StartX - 2, StartY + 104, StartX + 248, StartY + 104)
                            g.DrawLine(pn, StartX - 2, StartY + 122, StartX + 248, StartY + 122)
                        ElseIf FutterNr = 2 Then

                            g.DrawString("gefüttert am: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 126)))

                            g.DrawLine(pn, StartX - 2, StartY + 122, StartX + 248, StartY + 122)
                            g.DrawLine(pn, StartX - 2, StartY + 140, StartX + 248, StartY + 140)
                        ElseIf FutterNr = 3 Then

                            g.DrawString("gefüttert am: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 144)))


                            g.DrawLine(pn, StartX - 2, StartY + 140, StartX + 248, StartY + 140)
                            g.DrawLine(pn, StartX - 2, StartY + 158, StartX + 248, StartY + 158)
                        ElseIf FutterNr = 4 Then

                            g.DrawString("gefüttert am: ", Font3, Brushes.Black, New PointF(StartX, (StartY + 162)))


                            g.DrawLine(pn, StartX - 2, StartY + 158, StartX + 248, StartY + 158)
                            g.DrawLine(pn, StartX - 2, StartY + 194, StartX + 248, StartY + 194)

                        End If
                        '########  ENDE FütterungsLoop  ###################
                    Next

                End If
            Catch
                ' Do nothing
            End Try

            Try

                ' The +54 together with the corrections below moves the free-text rows up under
                ' the last feeding row. With one feeding row, FutterNr ends at 2: StartY becomes
                ' S+54-36 = S+18, so free text 1 lands at S+126, just below the feeding row at
                ' S+108.
                StartY = StartY + 54
                If CB_Futter.Checked = False And CB_FutterF.Checked = True Then
                    If FutterNr = 1 Then
                        StartY = StartY - 54
                    ElseIf FutterNr = 2 Then
                        StartY = StartY - 36
                    ElseIf FutterNr = 3 Then
                        StartY = StartY - 18
                    ElseIf FutterNr = 4 Then
                    End If
                    If CB_Frei1.Checked = True Then
                        g.DrawString(TB_Freitext1.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 108)))

                        g.DrawLine(pn, StartX - 2, StartY + 104, StartX + 248, StartY + 104)
                        g.DrawLine(pn, StartX - 2, StartY + 122, StartX + 248, StartY + 122)
                    End If
                    If CB_Frei2.Checked = True Then
                        g.DrawString(TB_Freitext2.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 126)))

                        g.DrawLine(pn, StartX - 2, StartY + 122, StartX + 248, StartY + 122)
                        g.DrawLine(pn, StartX - 2, StartY + 140, StartX + 248, StartY + 140)
                    End If
                    If CB_Frei3.Checked = True Then
                        g.DrawString(TB_Freitext3.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 144)))

                        g.DrawLine(pn, StartX - 2, StartY + 140, StartX + 248, StartY + 140)
                        g.DrawLine(pn, StartX - 2, StartY + 158, StartX + 248, StartY + 158)
                    End If
                    ' This restores StartY to S+54 whenever FutterNr is 1 to 4: with FutterNr 2,
                    ' S+18 + 72 - 36 = S+54. With FutterNr 5 (four feeding rows) it gives S+36.
                    StartY = StartY + 72 - 18 * FutterNr

                ElseIf CB_FutterF.Checked = False And CB_Futter.Checked = True Then
                    If FutterNr = 1 Then
                        StartY = StartY - 54
                    ElseIf FutterNr = 2 Then
                        StartY = StartY - 36
                    ElseIf FutterNr = 3 Then
                        StartY = StartY - 18
                    ElseIf FutterNr = 4 Then
                    End If
                    If CB_Frei1.Checked = True Then
                        g.DrawString(TB_Freitext1.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 108)))

                        g.DrawLine(pn, StartX - 2, StartY + 104, StartX + 248, StartY + 104)
                        g.DrawLine(pn, StartX - 2, StartY + 122, StartX + 248, StartY + 122)
                    End If
                    If CB_Frei2.Checked = True Then
                        g.DrawString(TB_Freitext2.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 126)))

                        g.DrawLine(pn, StartX - 2, StartY + 122, StartX + 248, StartY + 122)
                        g.DrawLine(pn, StartX - 2, StartY + 140, StartX + 248, StartY + 140)
                    End If
                    If CB_Frei3.Checked = True Then
                        g.DrawString(TB_Freitext3.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 144)))

                        g.DrawLine(pn, StartX - 2, StartY + 140, StartX + 248, StartY + 140)
                        g.DrawLine(pn, StartX - 2, StartY + 158, StartX + 248, StartY + 158)
                    End If
                    StartY = StartY + 72 - 18 * FutterNr
                ElseIf CB_FutterF.Checked = False And CB_Futter.Checked = False Then
                    If CB_Frei1.Checked = True Then
                        g.DrawString(TB_Freitext1.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 108)))

                        g.DrawLine(pn, StartX - 2, StartY + 104, StartX + 248, StartY + 104)
                        g.DrawLine(pn, StartX - 2, StartY + 122, StartX + 248, StartY + 122)
                    End If
                    If CB_Frei2.Checked = True Then
                        g.DrawString(TB_Freitext2.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 126)))

                        g.DrawLine(pn, StartX - 2, StartY + 122, StartX + 248, StartY + 122)
                        g.DrawLine(pn, StartX - 2, StartY + 140, StartX + 248, StartY + 140)
                    End If
                    If CB_Frei3.Checked = True Then
                        g.DrawString(TB_Freitext3.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 144)))

                        g.DrawLine(pn, StartX - 2, StartY + 140, StartX + 248, StartY + 140)
                        g.DrawLine(pn, StartX - 2, StartY + 158, StartX + 248, StartY + 158)
                    End If
                    StartY = StartY - 0
                Else
                    If FutterNr = 1 Then
                        y = 126 + StartY
                    ElseIf FutterNr = 2 Then
                        y = 144 + StartY
                    ElseIf FutterNr = 3 Then
                        y = 162 + StartY
                    ElseIf FutterNr = 4 Then
                        y = 180 + StartY
                    ElseIf FutterNr = 5 Then
                        y = 198 + StartY
                    ElseIf FutterNr = 0 Then
                    End If
                    StartY = StartY + 54
                    g.DrawLine(pn, StartX - 2, StartY - 3, StartX + 248, StartY - 3)

                    If CB_Frei1.Checked = True Then
                        g.DrawString(TB_Freitext1.Text, Font3, Brushes.Black, New PointF(StartX, (StartY)))
                        g.DrawLine(pn, StartX - 2, StartY + 14, StartX + 248, StartY + 14)
                    End If
                    If CB_Frei2.Checked = True Then
                        g.DrawString(TB_Freitext2.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 18)))

                        g.DrawLine(pn, StartX - 2, StartY + 32, StartX + 248, StartY + 32)
                    End If
                    If CB_Frei3.Checked = True Then
                        g.DrawString(TB_Freitext3.Text, Font3, Brushes.Black, New PointF(StartX, (StartY + 36)))

                        g.DrawLine(pn, StartX - 2, StartY + 50, StartX + 248, StartY + 50)
                    End If
                End If

            Catch
                ' Do nothing
            End Try

            Dim FF As System.Drawing.Rectangle = e.PageBounds
            ' PageBounds is in hundredths of an inch; for a width of 827, 827/2 + 10 = 423.5, and
            ' the implicit conversion to Integer rounds half to even, giving 424.
            StartX = FF.Width / 2 + 10
            ' After the right-hand label the next row starts at the left margin: 220 below the row
            ' start plus 54 for the tall card (rows at 70, 344, 618, 892), or 160 plus 54 for the
            ' short card (70, 284, 498, 712).
            If Spalte >= 2 Then
                If CB_Braplast3.Checked = False Then
                    StartY = StartY + 220
                    StartX = 100
                    x = x + 1
                    Spalte = 0
                Else
                    StartY = StartY + 160 + 0
                    StartX = 100
                    x = x + 1
                    Spalte = 0
                End If

            ElseIf Spalte = 1 And StartY = 178 Then
                StartY = StartY - 108

            ElseIf Spalte = 1 And StartY = 446 Then
                StartY = StartY - 108

            ElseIf Spalte = 1 And StartY = 714 Then
                StartY = StartY - 108
            ElseIf Spalte = 1 And StartY = 982 Then
                StartY = StartY - 108
            ElseIf Spalte = 1 And StartY > 100 Then
                StartY = StartY - 54
            End If

        Next
        '##Bringing the printed document into an appropriate form...
        If Anz < CBL_Druck.CheckedItems.Count Then
            ' Exactly as many labels as checked files fill the last page without tripping the
            ' early exit, so this test decides whether another page follows.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Resetting here lets the next job start with the first checked file.
            ' Btn_Preview_Click also resets Anz before showing the preview.
            Anz = 0
        End If
        Finally
            Font1.Dispose() : FontFett1.Dispose() : Font2.Dispose() : FontFett2.Dispose()
            FontFettUnter2.Dispose() : Font3.Dispose() : FontFett3.Dispose() : Font4.Dispose()
            FontFett4.Dispose() : Font5.Dispose() : FontFett6.Dispose() : pn.Dispose()
            bbg.Dispose() : bby.Dispose() : bb.Dispose() : bbr.Dispose() : bw.Dispose()
        End Try

    End Sub

    Private Sub Btn_Druck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Druck.Click
        Dim Pfad2 As String = ModulS.AppPathV
        ' An empty job printer falls back to the default printer held in ModulS.Drucker.
        If ModulS.Drucker2 = "" Then
            ModulS.Drucker2 = ModulS.Drucker
        End If
        Try
            ' Starting the job at Anz = 0 makes the first page begin with the first checked file.
            Anz = 0
        Catch
            ' Do Nothing
        End Try

        P_NamenS.PrinterSettings.PrinterName = ModulS.Drucker2
        If CB_Preview.Checked = True Then
            ' In VB, comparing a String with Nothing using = is also True for "", so an empty
            ' printer name shows the message.
            If ModulS.Drucker2 = Nothing Then
                MsgBox("Sie haben noch keinen Drucker in den Stammdaten hinterlegt!", MsgBoxStyle.Critical, "Drucken...")
            Else
                Try
                    PP_NamenS.Width = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
                    PP_NamenS.Height = Windows.Forms.Screen.PrimaryScreen.Bounds.Height
                    ' Sizing failures are ignored; the dialog still opens at its current size.
                    PP_NamenS.PrintPreviewControl.Zoom = 1
                Catch

                End Try
                PP_NamenS.ShowDialog()
            End If

        Else
            Drucken(P_NamenS)
        End If

    End Sub

    ''' <summary>
    ''' The buttons follow whether anything is checked, so PrintPage is never started with an empty
    ''' TableD from here.
    ''' </summary>
    Private Sub CBL_Druck_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBL_Druck.SelectedIndexChanged
        If CBL_Druck.CheckedItems.Count > 0 Then
            Btn_Druck.Enabled = True
            Btn_Preview.Enabled = True
        Else
            Btn_Druck.Enabled = False
            Btn_Preview.Enabled = False
        End If
        If CBL_Druck.CheckedItems.Count > 8 Then

        End If


    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Typing text ticks the matching free-text box and clearing it unticks the box, so only
    ''' non-empty text lines reach the label; the other two handlers do the same for their boxes.
    ''' </summary>
    Private Sub TB_Freitext1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Freitext1.TextChanged
        If TB_Freitext1.Text <> "" Then
            CB_Frei1.Checked = True
        Else
            CB_Frei1.Checked = False
        End If
    End Sub

    Private Sub TB_Freitext2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Freitext2.TextChanged
        If TB_Freitext2.Text <> "" Then
            CB_Frei2.Checked = True
        Else
            CB_Frei2.Checked = False
        End If
    End Sub

    Private Sub TB_Freitext3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Freitext3.TextChanged
        If TB_Freitext3.Text <> "" Then
            CB_Frei3.Checked = True
        Else
            CB_Frei3.Checked = False
        End If
    End Sub



    ''' <summary>
    ''' Checking either feeding mode clears and disables the other, which keeps PrintPage out of its
    ''' branch for both boxes checked.
    ''' </summary>
    Private Sub CB_Futter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Futter.CheckedChanged
        If CB_Futter.Checked = True Then
            CB_FutterF.Checked = False
            CB_FutterF.Enabled = False
        Else
            CB_FutterF.Enabled = True
        End If
    End Sub

    Private Sub CB_FutterF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_FutterF.CheckedChanged
        If CB_FutterF.Checked = True Then
            CB_Futter.Checked = False
            CB_Futter.Enabled = False
        Else
            CB_Futter.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles CB_Braplast3. The Checked changes come first because they fire the feeding handlers,
    ''' which re-enable the partner box; the Enabled = False lines after them leave all optional
    ''' boxes disabled, matching the short card that has no room for these rows.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Braplast3.CheckedChanged
        If CB_Braplast3.Checked = True Then
            CB_Futter.Checked = False
            CB_FutterF.Checked = False
            CB_Frei1.Checked = False
            CB_Frei2.Checked = False
            CB_Frei3.Checked = False
            CB_Futtertiere.Checked = False
            CB_Haeutung.Checked = False

            CB_Frei1.Enabled = False
            CB_Frei2.Enabled = False
            CB_Frei3.Enabled = False
            CB_Futter.Enabled = False
            CB_FutterF.Enabled = False
            CB_Futtertiere.Enabled = False
            CB_Haeutung.Enabled = False

        Else
            ' Checking CB_Futter here fires its handler, which clears and disables CB_FutterF; the
            ' Enabled lines below then re-enable it, so both end enabled with feeding rows and
            ' Häutung on by default.
            CB_Futter.Checked = True
            CB_FutterF.Checked = False
            CB_Frei1.Checked = False
            CB_Frei2.Checked = False
            CB_Frei2.Checked = False
            CB_Futtertiere.Checked = False
            CB_Haeutung.Checked = True

            CB_Frei1.Enabled = True
            CB_Frei2.Enabled = True
            CB_Frei3.Enabled = True
            CB_Futter.Enabled = True
            CB_FutterF.Enabled = True
            CB_Futtertiere.Enabled = True
            CB_Haeutung.Enabled = True
        End If
    End Sub

    Private Sub Btn_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Preview.Click
        If ModulS.Drucker2 = Nothing Then
            MsgBox("Sie haben noch keinen Drucker in den Stammdaten hinterlegt!", MsgBoxStyle.Critical, "Drucken...")
        Else
            With (PP_NamenS)
                ' The preview renders by calling P_NamenS_PrintPage for each page, so the same Anz
                ' counter drives it.
                .Document = P_NamenS
                ' Hiding the first item of the dialog's tool bar removes the print button, so the
                ' preview cannot send the job. Windows has a ToolStrip there, Mono a ToolBar.
                For Each Leiste As Control In .Controls
                    If TypeOf Leiste Is ToolStrip Then CType(Leiste, ToolStrip).Items(0).Visible = False
                    If TypeOf Leiste Is ToolBar Then CType(Leiste, ToolBar).Buttons(0).Visible = False
                Next
                .Width = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
                .Height = Windows.Forms.Screen.PrimaryScreen.Bounds.Height
                .WindowState = Windows.Forms.FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                ' Reset just before ShowDialog so the preview starts at the first checked file
                ' even if an earlier job stopped partway.
                Anz = 0
                .ShowDialog()
            End With
        End If
    End Sub
End Class
