''' <summary>
''' Keeps a list of feed items, each with a price, quantity and reorder level, stored one per line
''' in Futter.txt in the executable's folder. On load every line is parsed into a four-column
''' ListView row. The add, change and delete handlers then edit those rows through the text boxes.
''' Saving writes each row back in the form "name Euro price Menge quantity Meldebestand level",
''' which the loader parses, and then sorts the lines of Futter.txt in the AppPathV folder.
''' Saveschalter is 1 after an edit and 0 after a save, and it drives both the Save button and the
''' exit prompt.
''' </summary>
Public Class Feed
    Public AppPath As String
    ''' <summary>
    ''' Lines of Futter.txt after splitting on vbNewLine, one element per line.
    ''' </summary>
    Public Text2() As String = Nothing
    Public Sreader As System.IO.StreamReader
    Public strContents As String
    ''' <summary>
    ''' Row index of the last selected ListView item, which the change handler writes back into.
    ''' </summary>
    Public LVTierZeile As Integer
    Public objDateiMacher As System.IO.StreamWriter
    Public objDateiLeser As System.IO.StreamReader
    ''' <summary>
    ''' 1 while there are unsaved edits, 0 after a save; read by the exit and delete handlers.
    ''' </summary>
    Public Saveschalter As Integer = 0

    'hintergrund Farbverlauf
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Paints the whole client area with a vertical gradient, from the O_Farbe1 RGB colour at
        ' the top to the O_Farbe2 colour at the bottom; the brush is disposed once the fill is
        ' done.
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim g As New System.Drawing.Drawing2D.LinearGradientBrush(r, _
                Color.FromArgb( _
                        O_Farbe1_R, _
                        O_Farbe1_G, _
                        O_Farbe1_B), _
                Color.FromArgb( _
                        O_Farbe2_R, _
                        O_Farbe2_G, _
                        O_Farbe2_B), _
                        System.Drawing.Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(g, r)
        g.Dispose()
    End Sub

    Private Sub Feed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nummer As String
        Dim tier As ListViewItem

        If Demo = 1 Then
            MsgBox("Dies ist eine Demoversion....", MsgBoxStyle.Information, "Demoversion....")
        End If

        Try
            ' Any exception reading Config.ini, section Stammdaten, key Waehrung, falls back to
            ' the euro sign.
            O_Waehrung = INIGetValue(".\Config.ini", "Stammdaten", "Waehrung")
        Catch
            O_Waehrung = "€"
        End Try

        Try
            Lbl_Euro.Text = O_Waehrung
        Catch
            Lbl_Euro.Text = "€"
        End Try

        nummer = ""
        ' Futter.txt is looked up in the folder of the running assembly rather than the working
        ' directory.
        AppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Try
            Sreader = New System.IO.StreamReader(AppPath & "\Futter.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Text2 = Split(strContents, vbNewLine)
            Dim x As Integer = 0
            Dim Y As Integer = 0
            ' Text2.Length never changes inside the loop, so the loop condition stays true and the
            ' loop ends only through one of the Exit Try statements.
            Dim anzahl As Object = Text2.Length
            Do While Text2.Length = anzahl
                With LV_Food.Items
                    If Text2.Length > Y Then
                        Dim schalter, schalter2, schalter3 As Integer
                        Dim vergleich1 As String = "Euro"
                        Dim vergleich2 As String = "Menge"
                        Dim vergleich3 As String = "Meldebestand"
                        ' 0-based positions of the three keywords, or -1 when absent; LastIndexOf
                        ' means a name that itself contains a keyword is cut at the last one.
                        schalter = Text2(x).LastIndexOf(vergleich1)
                        schalter2 = Text2(x).LastIndexOf(vergleich2)
                        schalter3 = Text2(x).LastIndexOf(vergleich3)
                        Dim erg1 As Integer = 999
                        Dim erg2 As Integer = 999
                        Try
                            erg1 = (schalter2 - schalter)
                        Catch
                            erg1 = 999
                        End Try
                        Try
                            erg2 = (schalter3 - schalter2)
                        Catch
                            erg2 = 999
                        End Try
                        ' A line of 0 or 1 characters ends parsing, so an empty line, such as the
                        ' final element after a trailing newline, stops the load and any lines
                        ' after it are skipped.
                        If Mid(Text2(x), 1, 999).Length > 1 Then
                            ' A line without "Euro" becomes a name with price "0,00" and quantity
                            ' and reorder level "0".
                            If schalter = "-1" Then
                                tier = .Add(Mid(Text2(x), 1, 999))
                                tier.SubItems.Add("0,00")
                                tier.SubItems.Add("0")
                                tier.SubItems.Add("0")
                            Else
                                ' Mid is 1-based, so with "Euro" at index 4 in "Heu Euro 2,50
                                ' Menge 10 Meldebestand 5", Mid(s, 1, 3) gives the name "Heu".
                                tier = .Add(Mid(Text2(x), 1, (schalter - 1)))

                                If schalter2 = "-1" Then
                                    tier.SubItems.Add(Trim(Mid(Text2(x), schalter + 6, 999)))
                                Else
                                    ' The price starts at 1-based position schalter+6, just past
                                    ' "Euro ", and runs erg1-6 characters; in the example Menge is
                                    ' at 14, so Mid(s, 10, 4) gives "2,50".
                                    tier.SubItems.Add(Trim(Mid(Text2(x), schalter + 6, erg1 - 6)))
                                End If
                                Try
                                    If schalter2 = "-1" Then
                                        tier.SubItems.Add("0")
                                    Else
                                        ' In the example Meldebestand is at 23, so Mid(s, 20, 3)
                                        ' gives " 10", trimmed to "10"; a failing Mid call adds
                                        ' "0" instead.
                                        tier.SubItems.Add(Trim(Mid(Text2(x), schalter2 + 6, erg2 - 6)))
                                    End If
                                Catch
                                    tier.SubItems.Add("0")
                                End Try
                                Try
                                    If schalter3 = "-1" Then
                                        tier.SubItems.Add("0")
                                    Else
                                        ' 13 skips "Meldebestand" and lands on the following
                                        ' space, so Mid(s, 36, 999) gives " 5", trimmed to "5".
                                        tier.SubItems.Add(Trim(Mid(Text2(x), schalter3 + 13, 999)))
                                    End If
                                Catch
                                    tier.SubItems.Add("0")
                                End Try
                            End If
                            x = x + 1
                            Y = Y + 1
                        Else
                            Exit Try
                        End If
                    Else
                        Exit Try
                    End If
                End With
            Loop
        Catch
            ' Any exception in the Try, not only a missing file, ends up here, and rows parsed
            ' before it stay in the list.
            MsgBox("Datei Futter.txt konnte nicht im Programmverzeichnis gefunden werden.", MsgBoxStyle.Critical)
        End Try
        ' Add stays disabled until the New button prepares empty fields.
        Btn_TUeber.Enabled = False
    End Sub

    Private Sub Btn_TUeber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_TUeber.Click
        If Demo = 1 Then
            ' In demo mode a fourth row is refused and the name box is cleared.
            If LV_Food.Items.Count >= 3 Then
                MsgBox("In der Demoversion sind maximal 3 Einträge möglich!", MsgBoxStyle.Information, "Demoversion")
                TB_Tier.Text = ""
                Exit Sub
            End If
        End If
        With LV_Food.Items
            Dim tier As ListViewItem
            tier = .Add(TB_Tier.Text)
            tier.SubItems.Add(TB_Preis.Text)
            tier.SubItems.Add(TB_Menge.Text)
            tier.SubItems.Add(TB_Meldebestand.Text)
        End With
        TB_Tier.Text = ""
        TB_Preis.Text = ""
        TB_Menge.Text = ""
        TB_Meldebestand.Text = ""
        ' Marks the list as unsaved; nothing is written to disk until Save is clicked.
        Saveschalter = 1
        Btn_Save.Enabled = True
    End Sub

    Private Sub Btn_TAendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_TAendern.Click
        ' With an invalid LVTierZeile each failing assignment is skipped, but the form is still
        ' reset and marked unsaved.
        On Error Resume Next
        LV_Food.Items(LVTierZeile).SubItems(0).Text = TB_Tier.Text
        LV_Food.Items(LVTierZeile).SubItems(1).Text = TB_Preis.Text
        LV_Food.Items(LVTierZeile).SubItems(2).Text = TB_Menge.Text
        LV_Food.Items(LVTierZeile).SubItems(3).Text = TB_Meldebestand.Text
        Btn_TUeber.Enabled = True
        Btn_TAendern.Enabled = False
        TB_Tier.Text = ""
        TB_Menge.Text = ""
        TB_Preis.Text = ""
        TB_Meldebestand.Text = ""
        Saveschalter = 1
        Btn_Save.Enabled = True
    End Sub

    Private Sub LV_Food_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_Food.SelectedIndexChanged
        On Error Resume Next
        Dim Art As ListView.SelectedIndexCollection
        Art = LV_Food.SelectedIndices
        Dim rck As Integer
        ' When several rows are selected, the last selected index wins; with no selection
        ' LVTierZeile keeps its previous value.
        For rck = 0 To Art.Count - 1
            LVTierZeile = Art(rck)
        Next
        ' The boxes are filled from the focused item, and if it is Nothing these lines are skipped
        ' by On Error Resume Next.
        TB_Tier.Text = LV_Food.FocusedItem.SubItems(0).Text
        TB_Preis.Text = LV_Food.FocusedItem.SubItems(1).Text
        TB_Menge.Text = LV_Food.FocusedItem.SubItems(2).Text
        TB_Meldebestand.Text = LV_Food.FocusedItem.SubItems(3).Text
        Btn_TAendern.Enabled = True
        Btn_TUeber.Enabled = False
        TB_Tier.Enabled = True
        TB_Preis.Enabled = True
        ' Quantity and reorder level are editable only when O_Futterbestaende is set; otherwise
        ' the boxes keep their previous enabled state.
        If O_Futterbestaende = True Then
            TB_Menge.Enabled = True
            TB_Meldebestand.Enabled = True
        End If
    End Sub


    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        ' FileMode.Create makes the file if it is missing and empties it otherwise.
        Dim myStream As New System.IO.FileStream(AppPath & "\Futter.txt", IO.FileMode.Create)
        Dim sw As New IO.StreamWriter(myStream, System.Text.Encoding.Default)

        Dim x As Integer = 0
        Dim tier As ListViewItem


        Try
            For Each tier In LV_Food.Items()
                ' Writes the same keyword layout that Feed_Load parses, so a name containing
                ' "Euro", "Menge" or "Meldebestand" would be split differently when read back.
                sw.WriteLine(Trim(tier.SubItems(0).Text) & " Euro " & Trim(tier.SubItems(1).Text) & " Menge " & Trim(tier.SubItems(2).Text) & " Meldebestand " & Trim(tier.SubItems(3).Text))
                x = x + 1
            Next
        Finally
            ' The writer is closed before sortieren reopens the file; otherwise the file would
            ' still be open when it is read again.
            sw.Close()
        End Try
        Btn_TUeber.Enabled = False
        Saveschalter = 0
        Btn_Save.Enabled = False
        Try
            ' Errors while sorting are ignored, so a save counts as done even if the sort fails.
            sortieren()
        Catch
        End Try
        TB_Tier.Enabled = False
        TB_Preis.Enabled = False
    End Sub

    ''' <summary>
    ''' Sorts by whole line through a ListBox, so rows order by their leading name text, then
    ''' rewrites the file with encoding Default.
    ''' </summary>
    Sub sortieren()
        Dim xy As Int16
        ListBox1.Items.Clear()
        Dim sr As New System.IO.StreamReader(AppPathV & "\Futter.txt", System.Text.Encoding.Default)
        While sr.Peek >= 0
            Dim schleife As String = sr.ReadLine()
            ListBox1.Items.Add(schleife)
        End While
        sr.Close()
        ListBox1.Sorted = True
        Dim sw As New System.IO.StreamWriter(AppPathV & "\Futter.txt", False, System.Text.Encoding.Default)
        ' Int16 limits the loop to 32767 lines; beyond that CShort overflows.
        For xy = 0 To CShort(ListBox1.Items.Count - 1)
            sw.WriteLine(ListBox1.Items.Item(xy))
        Next xy
        sw.Close()
    End Sub

    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        Try
            ' Only the first selected row is removed, and with nothing selected the exception is
            ' swallowed.
            LV_Food.Items.Remove(LV_Food.SelectedItems(0))
        Catch
        End Try
        TB_Tier.Text = ""
        Btn_TAendern.Enabled = False
        Btn_Save.Enabled = True
        Try
            ' Deleting saves at once; a thrown save keeps Saveschalter at 1 so the list stays
            ' flagged unsaved.
            Btn_Save_Click(Nothing, Nothing)
        Catch
            Saveschalter = 1
            MsgBox("Datei Futter.txt konnte nicht gespeichert werden.", MsgBoxStyle.Critical)
        End Try
        ' After a successful save Saveschalter is 0 and the button is disabled, and after a failed
        ' one it stays enabled.
        Btn_Save.Enabled = (Saveschalter = 1)
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        ' Unsaved edits need a Yes before closing; No leaves the form open.
        If Saveschalter = 1 Then
            If MsgBox("Sie haben Ihre Änderungen noch nicht gespeichert, trotzdem beenden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            Else
                Exit Sub
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_New.Click
        Btn_TUeber.Enabled = True
        Btn_TAendern.Enabled = False
        TB_Tier.Enabled = True
        TB_Preis.Enabled = True
        If O_Futterbestaende = True Then
            TB_Menge.Enabled = True
            TB_Meldebestand.Enabled = True
        Else
            TB_Menge.Enabled = False
            TB_Meldebestand.Enabled = False
        End If
        TB_Tier.Text = ""
        ' Same defaults the loader uses for a line without "Euro".
        TB_Preis.Text = "0,00"
        TB_Menge.Text = "0"
        TB_Meldebestand.Text = "0"
        TB_Tier.Focus()
    End Sub


    Private Sub TB_Preis_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Preis.KeyPress

        Select Case e.KeyChar
            ' Digits, comma as decimal separator and backspace pass, while every other typed key
            ' is discarded.
            Case "0" To "9", ",", vbBack
                'gültige Eingabe
            Case Else
                'alle anderen Eingaben werden unterdrückt
                e.Handled = True
        End Select

    End Sub

    Private Sub TB_Menge_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Menge.KeyPress

        Select Case e.KeyChar
            ' Quantity takes whole numbers only, so the comma is refused here.
            Case "0" To "9", vbBack
                'gültige Eingabe
            Case Else
                'alle anderen Eingaben werden unterdrückt
                e.Handled = True
        End Select

    End Sub

    Private Sub TB_Meldebestand_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Meldebestand.KeyPress

        ' Same whole-number filter as the quantity box.
        Select Case e.KeyChar
            Case "0" To "9", vbBack
                'gültige Eingabe
            Case Else
                'alle anderen Eingaben werden unterdrückt
                e.Handled = True
        End Select

    End Sub

End Class
