' The form lists the .csx files found in the directory AppPathV, colours each entry by the sex
' value read from the file's third line, and prints the checked entries as labelled cards in a
' grid of six rows by two columns per page. Load fills the list and reads Config.ini settings
' before calling Geschlechter_Farbig, which colours the entries already in the list. The two
' colour buttons set A_Farbe1 and A_Farbe2, which PrintPage uses as the top and bottom of each
' card's gradient. Btn_Druck_Click starts a print job, and every PrintPage call continues from the
' class field Anz, which counts the cards drawn so far and is reset to zero when the job ends.
' Each card's values come from fixed line indices of its file, taking the text that follows the
' first space on each line.
Imports System.Drawing.Printing
Imports System.IO
Public Class Aufzuchtboxen
    Public objDateiMacher As StreamWriter
    Public objDateiLeser As StreamReader

    ''' <summary>
    ''' Holds the lines, split at CRLF, of the file read most recently. Geschlechter_Farbig and
    ''' PrintPage share it, and each new file read overwrites it.
    ''' </summary>
    Public Text1() As String = Nothing
    Public Sreader As StreamReader
    Public strContents As String

    Public Dateiname As String
    Public AppPath As String

    ''' <summary>
    ''' ROT1/GELB1/BLAU1 and ROT2/GELB2/BLAU2 are assigned only when a colour dialog returns OK
    ''' (result 1).
    ''' </summary>
    Public ROT1 As String
    Public GELB1 As String
    Public BLAU1 As String

    Public ROT2 As String
    Public GELB2 As String
    Public BLAU2 As String

    ''' <summary>
    ''' Colour components are stored as strings. Numeric values convert to these strings implicitly
    ''' on assignment and convert back when passed to Color.FromArgb.
    ''' </summary>
    Public A_Farbe1_R As String
    Public A_Farbe1_G As String
    Public A_Farbe1_B As String

    Public A_Farbe2_R As String
    Public A_Farbe2_G As String
    Public A_Farbe2_B As String

    ''' <summary>
    ''' Keeps its value across PrintPage calls, so each page resumes at the next checked item. It is
    ''' 0 before the first page of a job.
    ''' </summary>
    Dim Anz As Integer
    Dim CI As Integer
    ''' <summary>
    ''' Rebuilt at the start of every PrintPage call from the current checked items.
    ''' </summary>
    Dim TableD As Data.DataTable

    ''' <summary>
    ''' Fills the whole client area on every paint with a vertical gradient from O_Farbe1 to
    ''' O_Farbe2, then disposes the brush at once.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim b As New System.Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), System.Drawing.Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(b, r)
        b.Dispose()

    End Sub

    Private Sub Aufzuchtboxen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        AppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)

        ' Both gradient colours start as white. The label, picture box and button show the same
        ' value, so the on-screen swatch matches the default card colour.
        A_Farbe1_R = 255
        A_Farbe1_G = 255
        A_Farbe1_B = 255
        Lbl_Farbe1.Text = "R: " & 255 & " G: " & 255 & " B: " & 255
        PB_HG1.BackColor = Color.FromArgb(255, 255, 255)
        Btn_HG1.BackColor = Color.FromArgb(255, 255, 255)

        A_Farbe2_R = 255
        A_Farbe2_G = 255
        A_Farbe2_B = 255
        Lbl_Farbe2.Text = "R: " & 255 & " G: " & 255 & " B: " & 255
        PB_HG2.BackColor = Color.FromArgb(255, 255, 255)
        Btn_HG2.BackColor = Color.FromArgb(255, 255, 255)

        Try
            ' Only names matching *.csx are added, as bare file names. Later reads rebuild each
            ' path as AppPathV & "\" & name. If enumeration fails, the list stays empty and no
            ' error is shown.
            For Each i As String In My.Computer.FileSystem.GetFiles(AppPathV)
                Dim temp As String = System.IO.Path.GetFileName(i)
                If temp Like "*.csx" Then
                    LV_Namen.Items.Add(temp)
                Else

                End If
            Next i
        Catch
        End Try

        FileX = Nothing


        Try
            ' "Gattung" is the fallback when INIGetValue throws. The value is printed as the
            ' caption of each card's genus header.
            O_Gattung = INIGetValue(".\Config.ini", "Gattung", "Text")
        Catch
            O_Gattung = "Gattung"
        End Try


        Try

            ' Empty values default to "Schwarz". If a read throws, the remaining fields keep
            ' whatever value they held before.
            O_Farbig01 = INIGetValue(".\Config.ini", "Design", "Farbe01")
            O_Farbig10 = INIGetValue(".\Config.ini", "Design", "Farbe10")
            O_Farbig001 = INIGetValue(".\Config.ini", "Design", "Farbe001")

            If O_Farbig01 = "" Then O_Farbig01 = "Schwarz"
            If O_Farbig10 = "" Then O_Farbig10 = "Schwarz"
            If O_Farbig001 = "" Then O_Farbig001 = "Schwarz"

        Catch

        End Try

        Try

            ' Must run after the list is filled, because it colours the items that already exist.
            Geschlechter_Farbig()


        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Maps each of the three configured colour names to a Color. A name missing from the table
    ''' leaves that Color at its default, Color.Empty. It then reads every listed file and takes
    ''' line index 2 after its first space, trimmed. For example, "Geschlecht: 0.1" has its space at
    ''' position 12, Mid gives " 0.1", and Trim gives "0.1". The value "0.1" selects Farbe1, "1.0"
    ''' selects Farbe2 and "0.0.1" selects Farbe3; any other value keeps the default fore colour.
    ''' </summary>
    Sub Geschlechter_Farbig()
        Dim Farbe1_F_S_N As Color

        Dim Farbe2_F_0_1 As Color
        Dim Farbe3_F_0_0_1 As Color

        Try

            If O_Farbig01 = "Schwarz" Then Farbe1_F_S_N = Color.Black
            If O_Farbig01 = "Blau" Then Farbe1_F_S_N = Color.Blue
            If O_Farbig01 = "Rot" Then Farbe1_F_S_N = Color.Red
            If O_Farbig01 = "Gelb" Then Farbe1_F_S_N = Color.Yellow
            If O_Farbig01 = "Grün" Then Farbe1_F_S_N = Color.Green
            If O_Farbig01 = "Rosa" Then Farbe1_F_S_N = Color.Pink
            If O_Farbig01 = "Orange" Then Farbe1_F_S_N = Color.Orange
            If O_Farbig01 = "Khaki" Then Farbe1_F_S_N = Color.Khaki
            If O_Farbig01 = "Hellblau" Then Farbe1_F_S_N = Color.Cyan
            If O_Farbig01 = "Lila" Then Farbe1_F_S_N = Color.DarkViolet
            If O_Farbig01 = "Braun" Then Farbe1_F_S_N = Color.Chocolate


            If O_Farbig10 = "Schwarz" Then Farbe2_F_0_1 = Color.Black
            If O_Farbig10 = "Blau" Then Farbe2_F_0_1 = Color.Blue
            If O_Farbig10 = "Rot" Then Farbe2_F_0_1 = Color.Red
            If O_Farbig10 = "Gelb" Then Farbe2_F_0_1 = Color.Yellow
            If O_Farbig10 = "Grün" Then Farbe2_F_0_1 = Color.Green
            If O_Farbig10 = "Rosa" Then Farbe2_F_0_1 = Color.Pink
            If O_Farbig10 = "Orange" Then Farbe2_F_0_1 = Color.Orange
            If O_Farbig10 = "Khaki" Then Farbe2_F_0_1 = Color.Khaki
            If O_Farbig10 = "Hellblau" Then Farbe2_F_0_1 = Color.Cyan
            If O_Farbig10 = "Lila" Then Farbe2_F_0_1 = Color.DarkViolet
            If O_Farbig10 = "Braun" Then Farbe2_F_0_1 = Color.Chocolate

            If O_Farbig001 = "Schwarz" Then Farbe3_F_0_0_1 = Color.Black
            If O_Farbig001 = "Blau" Then Farbe3_F_0_0_1 = Color.Blue
            If O_Farbig001 = "Rot" Then Farbe3_F_0_0_1 = Color.Red
            If O_Farbig001 = "Gelb" Then Farbe3_F_0_0_1 = Color.Yellow
            If O_Farbig001 = "Grün" Then Farbe3_F_0_0_1 = Color.Green
            If O_Farbig001 = "Rosa" Then Farbe3_F_0_0_1 = Color.Pink
            If O_Farbig001 = "Orange" Then Farbe3_F_0_0_1 = Color.Orange
            If O_Farbig001 = "Khaki" Then Farbe3_F_0_0_1 = Color.Khaki
            If O_Farbig001 = "Hellblau" Then Farbe3_F_0_0_1 = Color.Cyan
            If O_Farbig001 = "Lila" Then Farbe3_F_0_0_1 = Color.DarkViolet
            If O_Farbig001 = "Braun" Then Farbe3_F_0_0_1 = Color.Chocolate


            For i = 0 To LV_Namen.Items.Count - 1
                ' Each file is read whole with Encoding.Default and then split at CRLF.
                Sreader = New StreamReader(AppPathV & "\" & LV_Namen.Items(i).Text, System.Text.Encoding.Default)
                strContents = Sreader.ReadToEnd
                Sreader.Close()
                Text1 = Split(strContents, vbCrLf)

                If Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "0.1" Then
                    LV_Namen.Items(i).ForeColor = Farbe1_F_S_N
                ElseIf Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "1.0" Then
                    LV_Namen.Items(i).ForeColor = Farbe2_F_0_1
                ElseIf Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "0.0.1" Then
                    LV_Namen.Items(i).ForeColor = Farbe3_F_0_0_1
                End If
            Next i
        Catch
        End Try

    End Sub


    Private Sub Btn_HG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_HG1.Click
        ' ShowDialog's result is compared with 1, the value of DialogResult.OK.
        Dim Erg As Integer = CD_H1.ShowDialog
        ' The components are copied from the dialog's current Color even when it was cancelled;
        ' only the ROT1/GELB1/BLAU1 copy depends on OK.
        A_Farbe1_R = CD_H1.Color.R
        A_Farbe1_G = CD_H1.Color.G
        A_Farbe1_B = CD_H1.Color.B

        If Erg = 1 Then
            ROT1 = A_Farbe1_R
            GELB1 = A_Farbe1_G
            BLAU1 = A_Farbe1_B
        End If
        Try
            Lbl_Farbe1.Text = "R: " & A_Farbe1_R & " G: " & A_Farbe1_G & " B: " & A_Farbe1_B
            PB_HG1.BackColor = Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B)
            Btn_HG1.BackColor = Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B)

        Catch
        End Try
        ' Repaints at once so the new swatch shows immediately.
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Same as Btn_HG1_Click, but for the second colour, which is the bottom end of the card
    ''' gradient.
    ''' </summary>
    Private Sub Btn_HG2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_HG2.Click
        Dim Erg As Integer = CD_H2.ShowDialog
        A_Farbe2_R = CD_H2.Color.R
        A_Farbe2_G = CD_H2.Color.G
        A_Farbe2_B = CD_H2.Color.B

        If Erg = 1 Then
            ROT2 = A_Farbe2_R
            GELB2 = A_Farbe2_G
            BLAU2 = A_Farbe2_B
        End If
        Try
            Lbl_Farbe2.Text = "R: " & A_Farbe2_R & " G: " & A_Farbe2_G & " B: " & A_Farbe2_B
            PB_HG2.BackColor = Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B)
            Btn_HG2.BackColor = Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B)
        Catch
        End Try
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Each call draws up to twelve cards, each 300 by 170 units. The columns start at x = 60 and x
    ''' = 460, and the rows at y = 30 plus 185 for each row. For example, the seventh card on a page
    ''' (Y = 4, X = 1) sits at x 60, y 585. The Text1 indices used are 1 for Geburtsdatum, 2 for
    ''' Geschlecht, 3 for Zeichnung, 4 and 5 for the parents, and 18 for the genus.
    ''' </summary>
    Private Sub Aufzucht_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Aufzucht.PrintPage

        Dim Btxt_Font As New Font("Arial", 6)
        Dim Btxt_Font_BOLD As New Font("Arial", 6, FontStyle.Bold)
        Dim Btxt_Font_UNDER As New Font("Arial", 6, FontStyle.Underline)
        Dim txt_Font As New Font("Arial", 7)
        Dim txt_Font_BOLD As New Font("Arial", 7, FontStyle.Bold)
        Dim Gr_txt_Font As New Font("Arial", 10)
        Dim Gr_txt_Font_BOLD As New Font("Arial", 10, FontStyle.Bold)
        Dim txt_Font_11_BOLD As New Font("Arial", 12, FontStyle.Bold)
        Dim txt_Font_24_BOLD As New Font("Arial", 24, FontStyle.Bold)
        Dim Outline As New Pen(Color.Black, 1)
        Dim your_color As New Color
        Dim your_color2 As New Color
        Dim g As Graphics



        g = e.Graphics

        Dim RC As New Integer
        Dim SELFSIZE As New SizeF

        your_color = Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B)
        your_color2 = Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B)

        Dim XX As String = AppPathV
        Dim Elterntier_1 As String = ""
        Dim Elterntier_2 As String = ""

        Dim A_X As String
        Dim B_X As Integer = 60
        Dim Z_Y As Integer = 30


        ' Rows follow the order of CheckedItems with 0-based IDs. Card number Anz reads row Anz -
        ' 1.
        TableD = New Data.DataTable
        TableD.Columns.Add("ID", Type.GetType("System.Int32"))
        TableD.Columns.Add("Text", Type.GetType("System.String"))

        Dim i As Object
        For Each i In LV_Namen.CheckedItems
            Dim row As DataRow
            row = TableD.NewRow()
            row(0) = RC
            row(1) = i.Text
            TableD.Rows.Add(row)
            RC += 1
        Next i

        For Y = 1 To 6
            For X = 1 To 2


                ' Anz is incremented before the check. Once it passes the number of checked items,
                ' the job is finished: Anz resets to 0, resources are freed, and the method exits
                ' with HasMorePages left at its default of False. With 13 checked items, page 1
                ' ends with Anz 12 (< 13, so another page). Page 2 draws item 13, then Anz 14 ends
                ' the job. With no checked items, a blank page results.
                Anz += 1
                If Anz > LV_Namen.CheckedItems.Count Then
                    Anz = 0
                    Freigeben(Btxt_Font, Btxt_Font_BOLD, Btxt_Font_UNDER, txt_Font, txt_Font_BOLD, Gr_txt_Font, Gr_txt_Font_BOLD, txt_Font_11_BOLD, txt_Font_24_BOLD, Outline)
                    Exit Sub
                End If

                Dim Temp As String = TableD.Rows.Item(Anz - 1).Item(1)
                Sreader = New StreamReader(XX & "\" & Temp, System.Text.Encoding.Default)

                strContents = Sreader.ReadToEnd
                Sreader.Close()


                Try
                    ' Strips ".csx" and trims. If the name has no ".csx", InStr returns 0, Mid
                    ' gets length -1 and throws, and the full name is used instead.
                    Dateiname = Trim(Mid(Temp, 1, InStr(Temp, ".csx") - 1))
                Catch
                    Dateiname = Temp
                End Try

                SELFSIZE = g.MeasureString(Dateiname, txt_Font_BOLD)
                A_X = SELFSIZE.Width
                A_X = (240 - A_X) / 2

                Text1 = Split(strContents, vbCrLf)


                ' Rect_I includes the 20-unit genus header. Rect_II starts 20 units lower and is
                ' 150 high, and is used when the header is switched off.
                Dim Rect_I As New Rectangle(B_X, Z_Y, 300, 170)
                Dim Rect_II As New Rectangle(B_X, Z_Y + 20, 300, 150)


                ' The brush always spans Rect_I, so a Rect_II fill shows only the lower part of
                ' the gradient.
                Dim G_Rect As New System.Drawing.Drawing2D.LinearGradientBrush(Rect_I, Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B), Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B), System.Drawing.Drawing2D.LinearGradientMode.Vertical)
                If CB_Gattung.Checked = True Then
                    g.DrawRectangle(Outline, B_X, Z_Y, 300, 170)
                    e.Graphics.FillRectangle(G_Rect, Rect_I)
                Else
                    g.DrawRectangle(Outline, B_X, Z_Y + 20, 300, 150)
                    e.Graphics.FillRectangle(G_Rect, Rect_II)
                End If
                G_Rect.Dispose()

                Try

                    If CB_Gattung.Checked = True Then
                        g.DrawLine(Outline, B_X + 2, Z_Y + 22, B_X + 296, Z_Y + 22)
                        ' Line index 18 supplies the genus value. The separator at Z_Y + 22
                        ' divides the header from the fields.
                        g.DrawString(O_Gattung & ": " & Mid(Text1(18), InStr(1, Text1(18), " "), 999), txt_Font_BOLD, Brushes.Black, B_X, Z_Y + 10)


                    Else

                    End If

                Catch

                End Try

                Try
                    If CB_Bezeichnung.Checked = True Then

                        SELFSIZE = g.MeasureString(Mid(Text1(18), InStr(1, Text1(18), " "), 999), txt_Font_BOLD)
                        A_X = SELFSIZE.Width
                        ' The label text is the file name without its extension, placed at the
                        ' card's bottom edge (Z_Y + 158).
                        g.DrawString("Bezeichnung: " & Dateiname, txt_Font_BOLD, Brushes.Black, B_X, Z_Y + 158)
                    End If
                Catch
                    g.DrawString("Bezeichnung: ", txt_Font_BOLD, Brushes.Black, B_X, Z_Y + 158)
                End Try

                Try
                    ' Field rows are stacked 15 units apart starting at Z_Y + 25, each with a
                    ' separator 12 units below its text. When a box is unchecked or reading fails,
                    ' only the label is printed and the line is still drawn, so the space can be
                    ' filled in by hand.
                    If CB_Geboren.Checked = True Then
                        g.DrawString("Geburtsdatum: " & Mid(Text1(1), InStr(1, Text1(1), " "), 999), txt_Font, Brushes.Black, B_X, Z_Y + 25)
                        g.DrawLine(Outline, B_X + 2, Z_Y + 37, B_X + 296, Z_Y + 37)
                    Else
                        g.DrawString("Geburtsdatum: ", txt_Font, Brushes.Black, B_X, Z_Y + 25)
                        g.DrawLine(Outline, B_X + 2, Z_Y + 37, B_X + 296, Z_Y + 37)
                    End If
                Catch
                    g.DrawString("Geburtsdatum: ", txt_Font, Brushes.Black, B_X, Z_Y + 25)
                    g.DrawLine(Outline, B_X + 2, Z_Y + 37, B_X + 296, Z_Y + 37)

                End Try

                Try
                    If CB_Gender.Checked = True Then
                        g.DrawString("Geschlecht: " & Mid(Text1(2), InStr(1, Text1(2), " "), 999), txt_Font, Brushes.Black, B_X, Z_Y + 40)
                        g.DrawLine(Outline, B_X + 2, Z_Y + 52, B_X + 296, Z_Y + 52)
                    Else
                        g.DrawString("Geschlecht: ", txt_Font, Brushes.Black, B_X, Z_Y + 40)
                        g.DrawLine(Outline, B_X + 2, Z_Y + 52, B_X + 296, Z_Y + 52)

                    End If
                Catch
                    g.DrawString("Geschlecht: ", txt_Font, Brushes.Black, B_X, Z_Y + 40)
                    g.DrawLine(Outline, B_X + 2, Z_Y + 52, B_X + 296, Z_Y + 52)

                End Try

                Try
                    If CB_Zeichnung.Checked = True Then

                        ' Values longer than 40 characters, counting the leading space Mid keeps,
                        ' switch to the 6-point font so they fit the card width.
                        If Mid(Text1(3), InStr(1, Text1(3), " "), 999).Length > 40 Then
                            g.DrawString("Zeichnung: " & Mid(Text1(3), InStr(1, Text1(3), " "), 999), Btxt_Font, Brushes.Black, B_X, Z_Y + 55)
                            g.DrawLine(Outline, B_X + 2, Z_Y + 67, B_X + 296, Z_Y + 67)
                        Else
                            g.DrawString("Zeichnung: " & Mid(Text1(3), InStr(1, Text1(3), " "), 999), txt_Font, Brushes.Black, B_X, Z_Y + 55)
                            g.DrawLine(Outline, B_X + 2, Z_Y + 67, B_X + 296, Z_Y + 67)
                        End If

                    Else
                        g.DrawString("Zeichnung: ", txt_Font, Brushes.Black, B_X, Z_Y + 55)
                        g.DrawLine(Outline, B_X + 2, Z_Y + 67, B_X + 296, Z_Y + 67)

                    End If

                Catch
                    g.DrawString("Zeichnung: ", txt_Font, Brushes.Black, B_X, Z_Y + 55)
                    g.DrawLine(Outline, B_X + 2, Z_Y + 67, B_X + 296, Z_Y + 67)

                End Try

                Try
                    If CB_Eltern.Checked = True Then
                        Try

                            ' Index 5 is printed as the 0.1 parent and index 4 as the 1.0 parent.
                            ' A value ending in .csx loses its extension: " Anna.csx" has ".csx"
                            ' at 6, Mid(1, 5) gives " Anna", and Trim gives "Anna".
                            Elterntier_1 = Mid(Text1(5), InStr(1, Text1(5), " "), 999)
                            Elterntier_2 = Mid(Text1(4), InStr(1, Text1(4), " "), 999)

                            If Elterntier_1 Like "*.csx" Then Elterntier_1 = Trim(Mid(Elterntier_1, 1, InStr(Elterntier_1, ".csx") - 1))
                            If Elterntier_2 Like "*.csx" Then Elterntier_2 = Trim(Mid(Elterntier_2, 1, InStr(Elterntier_2, ".csx") - 1))

                            g.DrawString("Elterntier 1.0: " & Elterntier_2, txt_Font, Brushes.Black, B_X, Z_Y + 70)
                            g.DrawString("Elterntier 0.1: " & Elterntier_1, txt_Font, Brushes.Black, B_X, Z_Y + 85)
                            g.DrawLine(Outline, B_X + 2, Z_Y + 97, B_X + 296, Z_Y + 97)
                        Catch
                            ' If trimming throws, the raw values are printed instead. If that
                            ' throws too, the outer Catch prints blank labels.
                            g.DrawString("Elterntier 1.0: " & Mid(Text1(4), InStr(1, Text1(4), " "), 999), txt_Font, Brushes.Black, B_X, Z_Y + 70)
                            g.DrawString("Elterntier 0.1: " & Mid(Text1(5), InStr(1, Text1(5), " "), 999), txt_Font, Brushes.Black, B_X, Z_Y + 85)
                            g.DrawLine(Outline, B_X + 2, Z_Y + 97, B_X + 296, Z_Y + 97)

                        End Try
                    Else
                        g.DrawString("Elterntier 1.0: ", txt_Font, Brushes.Black, B_X, Z_Y + 70)
                        g.DrawString("Elterntier 0.1: ", txt_Font, Brushes.Black, B_X, Z_Y + 85)
                        g.DrawLine(Outline, B_X + 2, Z_Y + 97, B_X + 296, Z_Y + 97)

                    End If
                Catch
                    g.DrawString("Elterntier 1.0: ", txt_Font, Brushes.Black, B_X, Z_Y + 70)
                    g.DrawString("Elterntier 0.1: ", txt_Font, Brushes.Black, B_X, Z_Y + 85)
                    g.DrawLine(Outline, B_X + 2, Z_Y + 97, B_X + 296, Z_Y + 97)

                End Try

                Try
                    If CB_Haeutung.Checked = True Then
                        ' Only a blank label is printed; the separator line is drawn in every
                        ' branch.
                        g.DrawString("gehäutet am: ", txt_Font, Brushes.Black, B_X, Z_Y + 100)
                        g.DrawLine(Outline, B_X + 2, Z_Y + 112, B_X + 296, Z_Y + 112)
                    Else
                        g.DrawLine(Outline, B_X + 2, Z_Y + 112, B_X + 296, Z_Y + 112)

                    End If
                Catch
                    g.DrawLine(Outline, B_X + 2, Z_Y + 112, B_X + 296, Z_Y + 112)

                End Try

                Try
                    If CB_FutterF.Checked = True Then
                        Dim h As Integer = 1
                        ' Only the counts 1 to 4 draw rows, at Z_Y + 115, 130, 145 and 160. A
                        ' value of 0 draws none, and values above 4 add nothing.
                        Dim u As Integer = Convert.ToInt32(NUD_FutterF.Value)

                        For h = 1 To u
                            If h = 1 Then
                                g.DrawString("gefüttert am: ", txt_Font, Brushes.Black, B_X, Z_Y + 115)
                                g.DrawLine(Outline, B_X + 2, Z_Y + 127, B_X + 296, Z_Y + 127)
                            ElseIf h = 2 Then
                                g.DrawString("gefüttert am: ", txt_Font, Brushes.Black, B_X, Z_Y + 130)
                                g.DrawLine(Outline, B_X + 2, Z_Y + 142, B_X + 296, Z_Y + 142)
                            ElseIf h = 3 Then
                                g.DrawString("gefüttert am: ", txt_Font, Brushes.Black, B_X, Z_Y + 145)
                                g.DrawLine(Outline, B_X + 2, Z_Y + 157, B_X + 296, Z_Y + 157)
                            ElseIf h = 4 Then
                                g.DrawString("gefüttert am: ", txt_Font, Brushes.Black, B_X, Z_Y + 160)
                                g.DrawLine(Outline, B_X + 2, Z_Y + 172, B_X + 296, Z_Y + 172)
                            End If
                        Next
                    End If
                Catch
                End Try

                ' Moves to the second column, 400 units to the right.
                B_X = B_X + 400

            Next X

            ' Returns to the left column and moves down one row of 185 units.
            B_X = 60
            Z_Y = Z_Y + 185
        Next Y

        ' Because Anz counts the cards drawn so far, Anz < count means more pages follow. When
        ' exactly all items have been drawn, the job ends here and Anz resets to 0.
        If Anz < LV_Namen.CheckedItems.Count Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            Anz = 0
        End If
        ' The fonts and pen made in this call are disposed on both exit paths.
        Freigeben(Btxt_Font, Btxt_Font_BOLD, Btxt_Font_UNDER, txt_Font, txt_Font_BOLD, Gr_txt_Font, Gr_txt_Font_BOLD, txt_Font_11_BOLD, txt_Font_24_BOLD, Outline)


    End Sub

    ''' <summary>
    ''' TopMost is switched off so the preview and print dialogs can appear above the form, and it
    ''' is restored at the end.
    ''' </summary>
    Private Sub Btn_Druck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Druck.Click
        TopMost = False
        Dim Temp As String = AppPathV

        ' Drucker2 falls back to Drucker and is set as the printer before any check. The
        ' empty-printer message appears only in the preview branch.
        If Drucker2 = "" Then Drucker2 = Drucker
        Aufzucht.PrinterSettings.PrinterName = Drucker2

        If CB_Preview.Checked = True Then
            If Drucker2 = vbNullString Then
                MsgBox("Sie haben noch keinen Drucker in den Stammdaten hinterlegt!", MsgBoxStyle.Critical, "Drucken...")
                TopMost = True
                Exit Sub
            End If
            Try
                ' The preview window takes the primary screen's size, and zoom 1 shows the page at
                ' 100%.
                PP_Aufzucht.Width = Screen.PrimaryScreen.Bounds.Width
                PP_Aufzucht.Height = Screen.PrimaryScreen.Bounds.Height
                PP_Aufzucht.PrintPreviewControl.Zoom = 1
            Catch
            End Try

            PP_Aufzucht.ShowDialog()
        Else
            Drucken(Aufzucht)
        End If
        TopMost = True

    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Inverts each item's check state instead of checking every item. For example, with three
    ''' items and one checked, two are checked afterwards.
    ''' </summary>
    Private Sub Btn_Alle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Alle.Click

        Try
            For Each i As Windows.Forms.ListViewItem In LV_Namen.Items
                If i.Checked = True Then
                    i.Checked = False
                Else
                    i.Checked = True
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub


    Private Sub PP_Aufzucht_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles PP_Aufzucht.Load

    End Sub

    ''' <summary>
    ''' Disposes each argument in the order passed. Both call sites pass only objects created in
    ''' PrintPage.
    ''' </summary>
    Private Sub Freigeben(ByVal ParamArray Objekte() As IDisposable)
        For Each o As IDisposable In Objekte
            o.Dispose()
        Next
    End Sub
End Class
