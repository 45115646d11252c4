' Loads the feed stock list from Futter.txt in the program directory into LV_Food, colours each
' row by comparing its quantity with its reorder level, and can preview or print the list. The
' Load handler parses each line into name, quantity and reorder level, then calls LV_Farbe and
' then LV_Farbe2, so colouring and removal of rows marked 999 happen only after all rows exist.
' PrintListView is bound to LV_Food during Load, and both print buttons use that binding.
Imports System.IO


Public Class F_Bestand
    Dim PrintListView As New Printlistview
    Public AppPath As String
    ''' <summary>
    ''' Lines of Futter.txt after splitting on CRLF, filled during Load.
    ''' </summary>
    Public Text2() As String = Nothing
    Public Sreader As StreamReader
    Public strContents As String
    Public LVTierZeile As Integer
    Public objDateiMacher As StreamWriter
    Public objDateiLeser As StreamReader
    Public Saveschalter As Integer = 0

    ' Funktion zur Anpassung des Hintergrundbildes
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)


        ' legt ein Rechteck fest, das unter dem Bild "schwimmt"
        Dim fillArea As New Rectangle(0, 0, Me.Width, Me.Height)

        ' Stellt einen Pinsel dar, der den Hintergrund zeichnet.
        Dim fillBrush As New Drawing2D.LinearGradientBrush(fillArea, _
            Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), _
            Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), _
            Drawing2D.LinearGradientMode.Vertical)

        ' Zeichnet den Hintergrund
        e.Graphics.FillRectangle(fillBrush, fillArea)
        ' A new brush is built on every repaint, so it is disposed here; the vertical gradient
        ' covers the whole form, with the O_Farbe1 colour at the top and O_Farbe2 at the bottom.
        fillBrush.Dispose()

    End Sub

    Private Sub F_Bestand_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Demo = 1 Then
            MsgBox("Dies ist eine Demoversion....", MsgBoxStyle.Information, "Demoversion....")
        End If
        ' Replaces the instance created by the field initializer with one bound to LV_Food, which
        ' the print buttons rely on.
        PrintListView = New Printlistview(LV_Food)
        PrintListView.AutoSizeColumn = Printlistview.SizeColumn.AutoSitze
        PrintListView.HeaderColor = Color.White
        PrintListView.AutoSizeColumn = Printlistview.SizeColumn.AutoSitze
        PrintListView.HeaderColor = Color.White
        Dim strB_Daten As String = ""

        ' Futter.txt is looked up next to the executable, not in the current working directory.
        AppPath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Try

            ' Encoding.Default is the system ANSI code page, so the file is expected in that
            ' encoding rather than UTF-8.
            Sreader = New StreamReader(AppPath & "\Futter.txt", System.Text.Encoding.Default)

            strContents = Sreader.ReadToEnd
            Sreader.Close()

            Text2 = Split(strContents, ControlChars.CrLf)

            Dim zeile4 As Integer = 0
            Dim datenzeile2 As Integer = 0
            Dim zeilenzahl As Object = Text2.Length
            Dim inpos As Integer
            Do While Text2.Length = zeilenzahl
                Dim item2 As ListViewItem
                With LV_Food.Items
                    ' Ends the loop once every split line has been read.
                    If Text2.Length > datenzeile2 Then
                        Dim A, P, Me1 As String
                        Dim ins, inp, inme As Integer
                        A = "Euro"
                        P = "Menge"
                        Me1 = "Meldebestand"
                        ' LastIndexOf gives 0-based positions of the last occurrence of each
                        ' keyword, or -1 when the keyword is missing.
                        ins = Text2(zeile4).LastIndexOf(A)
                        inp = Text2(zeile4).LastIndexOf(P)
                        inme = Text2(zeile4).LastIndexOf(Me1)
                        inpos = 999
                        Dim mgpos As Integer = 999
                        Try
                            inpos = inp - ins
                        Catch
                            inpos = 999
                        End Try
                        Try
                            mgpos = inme - inp
                        Catch
                            mgpos = 999
                        End Try
                        ' A blank or one-character line ends parsing, so a trailing CRLF stops it
                        ' cleanly and no rows after a blank line are read.
                        If Mid(Text2(zeile4), 1, 999).Length > 1 Then

                            ' With no "Euro", the whole line becomes the row and it gets no
                            ' quantity columns, so LV_Farbe later shows its error message for it.
                            If ins = "-1" Then

                                item2 = .Add(Mid(Text2(zeile4), 1, 999))

                            Else
                                ' For "Heimchen Euro 2 Menge 30 Meldebestand 10", ins is 9 and
                                ' Mid(line, 1, 8) gives "Heimchen", dropping the space before
                                ' "Euro".
                                item2 = .Add(Mid(Text2(zeile4), 1, ins - 1))

                                Try
                                    If inp = "-1" Then

                                        item2.SubItems.Add("0")
                                    Else
                                        ' Mid is 1-based, so inp+6 starts just after "Menge"; in
                                        ' the example inp is 16 and mgpos is 9, so Mid(line, 22,
                                        ' 3) is " 30", trimmed to "30".
                                        item2.SubItems.Add(Trim(Mid(Text2(zeile4), inp + 6, mgpos - 6)))
                                    End If

                                Catch
                                    ' If "Meldebestand" comes before "Menge", mgpos-6 is negative,
                                    ' Mid throws, and the quantity falls back to 0.
                                    item2.SubItems.Add("0")
                                End Try
                                Try
                                    If inme = "-1" Then

                                        item2.SubItems.Add("0")
                                    Else
                                        ' inme+13 starts just after the 12-letter keyword; in the
                                        ' example Mid(line, 38, 999) is " 10", trimmed to "10".
                                        item2.SubItems.Add(Trim(Mid(Text2(zeile4), inme + 13, 999)))
                                    End If

                                Catch
                                    item2.SubItems.Add("0")
                                End Try
                            End If

                            zeile4 += 1
                            datenzeile2 += 1

                        Else

                            Exit Do
                        End If
                    Else

                        Exit Do
                    End If
                End With
            Loop
        Catch
            ' Any failure while reading or parsing lands here, and rows added before it remain in
            ' the list.
            MsgBox("Datei futter.txt konnte nicht im Programmverzeichnis gefunden werden.", MsgBoxStyle.Critical)

        End Try

        LV_Farbe()

        LV_Farbe2()
    End Sub

    ' Färbt die Listview entsprechend
    Public Sub LV_Farbe()


        Dim lvstart As Integer = 0
        ' Walks backwards so that removing a row does not shift the rows still to be visited.
        For zeilen As Integer = LV_Food.Items.Count - 1 To lvstart Step -1

            Try
                If Val(LV_Food.Items(zeilen).SubItems(1).Text) > Val(LV_Food.Items(zeilen).SubItems(2).Text) Then

                    LV_Food.Items(zeilen).BackColor = Color.LightGreen

                ElseIf Val(LV_Food.Items(zeilen).SubItems(1).Text) = Val(LV_Food.Items(zeilen).SubItems(2).Text) Then

                    LV_Food.Items(zeilen).BackColor = Color.White
                ElseIf LV_Food.Items(zeilen).SubItems(1).Text = "999" Then

                    ' Reached only when the reorder level exceeds 999, because a quantity of 999
                    ' is otherwise caught by the first two branches.
                    LV_Food.Items(zeilen).Remove()
                ElseIf Val(LV_Food.Items(zeilen).SubItems(1).Text) < Val(LV_Food.Items(zeilen).SubItems(2).Text) Then

                    LV_Food.Items(zeilen).BackColor = Color.Orange
                End If

            Catch
                ' A row without both quantity columns makes SubItems(1) or SubItems(2) throw,
                ' which leads here.
                MsgBox("Fehler beim Auslesen der Daten von " & LV_Food.Items(zeilen).SubItems(0).Text & ".", MsgBoxStyle.Critical, "Futtertierbestand....")
            End Try

        Next
    End Sub

    ' Löscht die nicht erfassten Futtermittel aus der Liste

    Public Sub LV_Farbe2()

suche:

        Dim lvstart As Integer = 0
        ' After each removal the scan jumps back to suche and restarts at row 0, because the loop
        ' bound was fixed before the items shifted.
        For zeilen As Integer = lvstart To LV_Food.Items.Count - 1
            Try

                If LV_Food.Items(zeilen).SubItems(1).Text = "999" Then

                    LV_Food.Items(zeilen).Remove()
                    GoTo suche
                End If
            Catch

            End Try
        Next
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles Btn_Exit.Click

        Me.Close()
    End Sub

    Private Sub Btn_Druck_Click(ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles Btn_Druck.Click

        ' Both buttons refuse to print until Drucker has been set.
        If Drucker = Nothing Then

            MsgBox("Sie haben noch keinen Drucker in den Stammdaten hinterlegt!", MsgBoxStyle.Critical, "Drucken...")
            Exit Sub

        Else
            ' Opens a preview rather than printing directly, unlike Btn_DruckOV.
            PrintListView.Preview()
        End If

    End Sub

    Private Sub Btn_DruckOV_Click(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) Handles Btn_DruckOV.Click

        If Drucker = Nothing Then

            MsgBox("Sie haben noch keinen Drucker in den Stammdaten hinterlegt!", MsgBoxStyle.Critical, "Drucken...")
            Exit Sub

        Else

            PrintListView.Print()

        End If

    End Sub
End Class
