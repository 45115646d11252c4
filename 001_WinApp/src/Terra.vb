' Keeps a list of terrariums and racks in Terra.txt, one name per line, and for each name a detail
' file under the Terra folder holding a picture path, dated measures and dated inventory entries
' with prices. Loading fills LV_Zeich from Terra.txt, and selecting an entry reads its detail file
' into LV_Massnahme, LV_Inventar, the picture box and the price total, then enables the detail
' controls. Edits set SaveSchalter to 1. Btn_Save_Click rewrites and sorts Terra.txt, then
' rewrites the focused entry's detail file from the current lists. The detail file is positional:
' the loaders expect the name on the first line, the picture on the second, and each entry's lines
' adjacent and numbered from 0.
Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Most handlers treat LV_Zeich.FocusedItem as the current entry and pass state through the public
''' fields below.
''' </summary>
Public Class Terra
    ''' <summary>
    ''' Directory of the running assembly, set in Terra_Load; Terra.txt and detail files are read
    ''' from here, while they are created and written under AppPathV.
    ''' </summary>
    Public AppPath As String
    ''' <summary>
    ''' Lines of Terra.txt after splitting on CR LF, filled by Terra_Load.
    ''' </summary>
    Public Text2() As String = Nothing
    ''' <summary>
    ''' Reader shared by Terra_Load and LV_Zeich_SelectedIndexChanged; each opens it, reads to the
    ''' end and closes it before going on.
    ''' </summary>
    Public Sreader As StreamReader
    ''' <summary>
    ''' Whole text of the last file read through Sreader; it is split into Text2 or Text1 right
    ''' after reading.
    ''' </summary>
    Public strContents As String
    ''' <summary>
    ''' Index of the last selected LV_Zeich row; Btn_ZAendern_Click renames the row at this index.
    ''' </summary>
    Public LVZeichZeile As Integer
    Public objDateiMacher As StreamWriter
    Public objDateiLeser As StreamReader
    ''' <summary>
    ''' 1 while changes are unsaved, 0 after a save that got through; Btn_Exit_Click asks for
    ''' confirmation while it is 1.
    ''' </summary>
    Public SaveSchalter As Integer = 0
    ''' <summary>
    ''' Row index of the last measure selection, read back by Btn_MassnahmeUeber_Click.
    ''' </summary>
    Public LVMassnahmeZeile As Integer
    ''' <summary>
    ''' Row index of the last inventory selection, read back by Btn_InventarUeber_Click.
    ''' </summary>
    Public LVInventarZeile As Integer
    ''' <summary>
    ''' File chosen in the picture dialog.
    ''' </summary>
    Public PBBild As String
    ''' <summary>
    ''' Picture path written to the BILD line on save; when it is empty the save falls back to
    ''' Bildpfad.
    ''' </summary>
    Public BildS As String
    ''' <summary>
    ''' Picture path read from the BILD line of the loaded detail file.
    ''' </summary>
    Public Bildpfad As String
    ''' <summary>
    ''' Lines of the current detail file; LV_Massnahme_L and LV_Inventar_L parse them by position.
    ''' </summary>
    Public Text1() As String = Nothing
    ''' <summary>
    ''' Row most recently added by the detail loaders.
    ''' </summary>
    Public SubItem As ListViewItem

    ''' <summary>
    ''' Fills the whole form with a vertical gradient from the O_Farbe1 colour at the top to
    ''' O_Farbe2 at the bottom; a new brush is made on each paint and disposed at the end of it.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim rWhole As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim brush As New Drawing2D.LinearGradientBrush(rWhole, Color.FromArgb( _
        O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, _
        O_Farbe2_G, O_Farbe2_B), Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(brush, rWhole)
        brush.Dispose()
    End Sub
    ''' <summary>
    ''' Checks sInput against sMask position by position: '#' needs a character IsNumeric accepts,
    ''' '&amp;' takes any character, and every other mask character must appear literally. An input
    ''' of a different length fails at once, and an empty input with an empty mask returns False
    ''' because the loop never runs. Only the shape is checked: "99.99.9999" passes "##.##.####",
    ''' while "9.9.9999" has length 8 instead of 10 and fails.
    ''' </summary>
    Public Function CheckInputMask(ByVal sInput As String, ByVal sMask As String) As Boolean
        Dim i As Integer

        CheckInputMask = False 'Setzt nun anfänglich den Rückgabewert auf Falsch.

        If Len(sInput) = Len(sMask) Then 'Vergleicht die Länge des Eingabetextes mit der Maske
            For i = 1 To Len(sMask)
                Select Case Mid(sMask, i, 1)

                    Case "#"

                        CheckInputMask = IsNumeric(Mid(sInput, i, 1))

                    Case "&" 'Beispielhat zwei Platzhalter eingefügt

                        CheckInputMask = True
                    Case Else 'Dirkte Übereinstimmung der Maskenzeichen

                        CheckInputMask = (Mid(sInput, i, 1) = Mid(sMask, i, 1))
                End Select

                ' Stopping at the first failing position keeps its False; otherwise a later '&'
                ' would set the result back to True.
                If Not CheckInputMask Then Exit For
                'sobald durchfall, die Schleife beenden und Wert ist automatisch false.

            Next i
        End If
    End Function

    ''' <summary>
    ''' Shows the demo notice, makes sure Terra.txt exists, loads the currency and the list, then
    ''' leaves adding and the detail controls disabled.
    ''' </summary>
    Private Sub Terra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Demo = 1 Then MsgBox("Dies ist eine Demoversion....", MsgBoxStyle.Information, "Demoversion....")

        ' When Terra.txt is missing under AppPathV, it is created with three sample names instead
        ' of empty, so the list has entries on first start.
        If File.Exists(AppPathV & "\Terra.txt") = True Then
        Else
            ' Datei erstellen
            Dim Datei As New FileStream(AppPathV & "\Terra.txt", FileMode.Create)    ' create file
            ' filestream in die klasse streamwriter einlesen?
            Dim writer As New StreamWriter(Datei)
            ' Datenzeilen schreiben
            writer.WriteLine("Aufzuchtrack Nr.1 - Fach 1")
            writer.WriteLine("Aufzuchtrack Nr.1 - Fach 2")
            writer.WriteLine("Terrarium Nr.1")
            writer.Close()                                                           ' close the file
            ' MessageBox Meldung einblenden
            MsgBox("Datei <Terra.txt> wurde mit Beispieldaten erstellt!", MsgBoxStyle.Information)
        End If
        ' Währung laden
        Try
            ' Falls back to the euro sign when reading Config.ini throws; Berechnen appends this
            ' value to the total.
            O_Waehrung = INIGetValue(".\Config.ini", "Stammdaten", "Waehrung")
        Catch
            O_Waehrung = "€"
        End Try

        Dim strContents2 As String = ""
        ' The list is read from the assembly directory, not from AppPathV.
        AppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)

        Try
            ' Encoding.Default matches the encoding that the save and sortieren use for this file.
            Sreader = New IO.StreamReader(AppPath & "\Terra.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd
            Sreader.Close()

            'Aufteilen der Datensätze an Zeilenumbrüchen
            Text2 = Split(strContents, vbCrLf)
            'Listviews zugreifen und füllen
            Dim lvZeich As ListViewItem
            Dim i As Integer = 0
            Dim nr As Integer = 0
            ' Adds lines in order until the first one of one character or less. A trailing CR LF
            ' yields an empty last element, which ends the loop. Example: "Rack 1", "X", "Rack 2"
            ' adds only "Rack 1". Mid keeps at most 999 characters of a line.
            For Each r2 In Text2
                Dim items As ListView.ListViewItemCollection = LV_Zeich.Items
                If Text2.Length <= nr Then Exit For
                If Mid(Text2(i), 1, 999).Length > 1 Then
                    lvZeich = items.Add(Mid(Text2(i), 1, 999))
                    i += 1
                    nr += 1
                Else
                    Exit For
                End If
            Next
        Catch
            ' Any failure while reading or filling the list shows this message, not only a missing
            ' file.
            MsgBox("Datei Terra.txt konnte nicht im Programmverzeichnis gefunden werden.", MsgBoxStyle.Critical)
        End Try

        ' Adding stays off until Btn_New_Click, and the detail controls until an entry is
        ' selected.
        Btn_ZUeber.Enabled = False
        Deaktivieren()
    End Sub
    ''' <summary>
    ''' Enables the detail inputs, both lists and their buttons; Deaktivieren switches off exactly
    ''' the same controls.
    ''' </summary>
    Sub Aktivieren()
        TB_InventarDat.Enabled = True
        TB_InventarBem.Enabled = True
        TB_InventarPreis.Enabled = True
        TB_MassnahmeDat.Enabled = True
        TB_MassnahmeBem.Enabled = True

        LV_Inventar.Enabled = True
        LV_Massnahme.Enabled = True

        Btn_MassnahmeNeu.Enabled = True
        Btn_MassnahmeUeber.Enabled = True
        Btn_InventarNeu.Enabled = True
        Btn_InventarUeber.Enabled = True

        Btn_MHeute.Enabled = True
        Btn_MKal.Enabled = True
        Btn_IHeute.Enabled = True
        Btn_IKal.Enabled = True
        Btn_TGalerie.Enabled = True
    End Sub
    Sub Deaktivieren()
        TB_InventarDat.Enabled = False
        TB_InventarBem.Enabled = False
        TB_InventarPreis.Enabled = False
        TB_MassnahmeDat.Enabled = False
        TB_MassnahmeBem.Enabled = False

        LV_Inventar.Enabled = False
        LV_Massnahme.Enabled = False

        Btn_MassnahmeNeu.Enabled = False
        Btn_MassnahmeUeber.Enabled = False
        Btn_InventarNeu.Enabled = False
        Btn_InventarUeber.Enabled = False

        Btn_MHeute.Enabled = False
        Btn_MKal.Enabled = False
        Btn_IHeute.Enabled = False
        Btn_IKal.Enabled = False
        Btn_TGalerie.Enabled = False
    End Sub

    ''' <summary>
    ''' Adds the name typed in TB_Zeich as a new entry, then saves at once, so Terra.txt lists it
    ''' and its detail file is created.
    ''' </summary>
    Private Sub Btn_ZUeber_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_ZUeber.Click
        If Demo = 1 Then
            ' The demo refuses to add once the list holds four or more entries.
            If LV_Zeich.Items.Count >= 4 Then
                MsgBox("In der Demoversion sind maximal 2 Einträge möglich!", MsgBoxStyle.Information, "Demoversion")
                TB_Zeich.Text = ""
                Exit Sub
            End If
        End If

        Dim lvz As ListViewItem

        ' The loaders take a line of one character or less as the end of the list, so such a name
        ' is not added.
        If Len(Trim(TB_Zeich.Text)) < 2 Then
            MsgBox("Bitte geben Sie eine Bezeichnung mit mindestens 2 Zeichen ein!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Compares the untrimmed text with each row for equality.
        For Each lvz In LV_Zeich.Items
            If lvz.Text = TB_Zeich.Text Then
                MsgBox("Es gibt bereits ein Terrarium/Rack mit der gleichen Bezeichnung", MsgBoxStyle.Critical)
                TB_Zeich.Focus()
                Exit Sub
            End If
        Next

        Dim lvzlist As ListView.ListViewItemCollection = LV_Zeich.Items
        lvz = lvzlist.Add(TB_Zeich.Text)
        ' Focusing the new row makes Btn_Save_Click write the detail file for it, because the save
        ' works on FocusedItem.
        lvz.Focused = True
        lvzlist = Nothing
        TB_Zeich.Text = ""
        ' SaveSchalter is set before the save, which resets it only when it gets through.
        SaveSchalter = 1
        Btn_Save.Enabled = True
        Btn_Save_Click(Nothing, Nothing)
        ' The detail lists stay disabled until the new entry is selected.
        LV_Inventar.Enabled = False
        LV_Massnahme.Enabled = False
        LV_Zeich.HideSelection = True
    End Sub
    ''' <summary>
    ''' Renames the row at LVZeichZeile to the text in TB_Zeich; Ersetzen also calls it to store a
    ''' cleaned name. On Error Resume Next skips failing steps, so with no selection atext stays
    ''' empty and the rename still goes to the last stored row.
    ''' </summary>
    Private Sub Btn_ZAendern_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_ZAendern.Click
        On Error Resume Next
        ' A name of one character or less is refused, as in Btn_ZUeber_Click.
        If Len(Trim(TB_Zeich.Text)) < 2 Then
            MsgBox("Bitte geben Sie eine Bezeichnung mit mindestens 2 Zeichen ein!", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim atext As String = ""
        atext = LV_Zeich.SelectedItems(0).Text
        Dim lv As ListViewItem
        Dim lvlist As ListView.ListViewItemCollection = LV_Zeich.Items
        ' The row being renamed counts too, so the new text must differ from every current name;
        ' on a clash the old text is put back.
        For Each lv In lvlist
            If lv.Text = TB_Zeich.Text Then
                MsgBox("Es gibt bereits ein Terrarium/Rack mit der gleichen Bezeichnung", MsgBoxStyle.Critical)
                TB_Zeich.Text = atext
                TB_Zeich.Focus()
                Exit Sub
            End If
        Next
        lvlist = Nothing
        ' Only the list text changes here; a save is needed to write Terra.txt and a detail file
        ' under the new name.
        LV_Zeich.Items.Item(LVZeichZeile).SubItems(0).Text = TB_Zeich.Text
        Btn_ZUeber.Enabled = True
        Btn_ZAendern.Enabled = False
        TB_Zeich.Text = ""
        SaveSchalter = 1
        Btn_Save.Enabled = True
    End Sub
    ''' <summary>
    ''' Prepares the form for typing a new name: enables adding, clears both lists, the inputs and
    ''' the picture state, and disables the detail controls until an entry is selected.
    ''' </summary>
    Private Sub Btn_New_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_New.Click
        Btn_ZUeber.Enabled = True
        Btn_ZAendern.Enabled = False
        TB_Zeich.Enabled = True
        TB_Zeich.Text = ""
        LV_Inventar.Items.Clear()
        LV_Massnahme.Items.Clear()
        TB_InventarDat.Text = ""
        TB_InventarBem.Text = ""
        TB_InventarPreis.Text = ""
        TB_MassnahmeDat.Text = ""
        TB_MassnahmeBem.Text = ""
        PB_Terra.Image = Nothing
        BildS = ""
        Bildpfad = ""
        TB_Zeich.Focus()
        Deaktivieren()
    End Sub
    ''' <summary>
    ''' Writes the whole list to Terra.txt, sorts that file, then writes the focused row's detail
    ''' file from the current lists and picture path. Other handlers call it directly with Nothing
    ''' arguments after adding, renaming, deleting and choosing a picture.
    ''' </summary>
    Private Sub Btn_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Save.Click
        ' FileMode.Create truncates the file, so the full list is written each time, with trimmed
        ' names.
        Dim outputDatei As New FileStream(AppPathV & "\Terra.txt", FileMode.Create)
        Dim myOS As New StreamWriter(outputDatei, System.Text.Encoding.Default)
        Dim listanzahl As Integer = 0
        Dim lvz As ListViewItem
        For Each lvz In LV_Zeich.Items
            myOS.WriteLine(Trim(lvz.SubItems(0).Text))
            listanzahl += 1
        Next
        myOS.Close()
        Btn_ZUeber.Enabled = False
        Try
            ' Only the file is sorted; LV_Zeich keeps its order until the next load.
            sortieren()
        Catch
        End Try
        TB_Zeich.Enabled = False
        Dim NameCheck As String
        Try
            NameCheck = AppPathV & "\Terra\" & LV_Zeich.FocusedItem.SubItems(0).Text
        Catch
        End Try
        ' With no focused row, the NullReferenceException falls into the last, empty Catch, so
        ' only Terra.txt is written and SaveSchalter is still reset.
        Try
            If LV_Zeich.FocusedItem.SubItems(0).Text <> Nothing Then
                ' Both branches write the same content; FileMode.Create makes or overwrites the
                ' file named after the row text under Terra.
                If File.Exists(AppPathV & "\Terra\" & LV_Zeich.FocusedItem.SubItems(0).Text) = True Then

                    Dim FS As New FileStream(AppPathV & "\Terra\" & LV_Zeich.FocusedItem.SubItems(0).Text, FileMode.Create)
                    Dim SW As New StreamWriter(FS, System.Text.Encoding.Default)

                    'Daten
                    SW.WriteLine("TERRA " & Trim(LV_Zeich.FocusedItem.SubItems(0).Text))
                    Try
                        ' When no new picture was chosen, BildS is empty and the path loaded from
                        ' the detail file is written back, so selecting and saving keeps the
                        ' picture.
                        If BildS = "" Then

                            If Bildpfad = PBBild Then
                                BildS = PBBild
                            Else
                                BildS = Bildpfad
                            End If
                        End If
                    Catch
                    End Try
                    If BildS = Nothing Then
                        Try
                            BildS = Bildpfad
                        Catch
                        End Try
                    End If
                    ' The BILD line is written second in both branches, even when empty, because
                    ' the selection handler reads the picture from Text1(1).
                    SW.WriteLine("BILD " & Trim(BildS))
                    Dim lv As ListViewItem
                    Dim i As Integer = 0
                    ' Each measure writes a date line and a remark line, numbered from 0 in list
                    ' order; LV_Massnahme_L reads the remark from the line right after the date,
                    ' so each pair must stay adjacent. Example: two rows give MD000_0, MB000_0,
                    ' MD000_1, MB000_1.
                    For Each lv In LV_Massnahme.Items
                        SW.WriteLine("MD000_" & i & " " & Trim(lv.SubItems.Item(0).Text))             ' datum
                        SW.WriteLine("MB000_" & i & " " & Trim(lv.SubItems.Item(1).Text))             ' bemerkung
                        i += 1
                    Next
                    Dim lvI As ListViewItem
                    Dim j As Integer = 0
                    ' Each inventory row writes three adjacent lines (date, remark, price),
                    ' numbered from 0; LV_Inventar_L moves three lines past each match.
                    For Each lvI In LV_Inventar.Items
                        SW.WriteLine("ID000_" & j & " " & Trim(lvI.SubItems.Item(0).Text))             ' datum
                        SW.WriteLine("IB000_" & j & " " & Trim(lvI.SubItems.Item(1).Text))             ' bemerkung
                        SW.WriteLine("IP000_" & j & " " & Trim(lvI.SubItems.Item(2).Text))             ' preis
                        j += 1
                    Next
                    ' Three placeholder lines end the file; neither loader here reads them.
                    SW.WriteLine("FREI1 ")
                    SW.WriteLine("FREI2 ")
                    SW.WriteLine("FREI3 ")
                    SW.Close()            'out
                    objDateiMacher = Nothing

                Else

                    'noch nicht existent daher leer neustarten
                    Dim FS As New FileStream(AppPathV & "\Terra\" & LV_Zeich.FocusedItem.SubItems(0).Text, FileMode.Create)
                    Dim SW As New StreamWriter(FS, System.Text.Encoding.Default)

                    'Daten
                    SW.WriteLine("TERRA " & Trim(LV_Zeich.FocusedItem.SubItems(0).Text))
                    Try
                        If BildS = "" Then

                            If Bildpfad = PBBild Then
                                BildS = PBBild
                            Else
                                BildS = Bildpfad
                            End If
                        End If
                    Catch
                    End Try
                    If BildS = Nothing Then
                        Try
                            BildS = Bildpfad
                        Catch
                        End Try
                    End If
                    SW.WriteLine("BILD " & Trim(BildS))

                    Dim lv As ListViewItem
                    Dim i As Integer = 0
                    For Each lv In LV_Massnahme.Items
                        SW.WriteLine("MD000_" & i & " " & Trim(lv.SubItems.Item(0).Text))             ' datum
                        SW.WriteLine("MB000_" & i & " " & Trim(lv.SubItems.Item(1).Text))             ' bemerkung
                        i += 1
                    Next
                    Dim lvI As ListViewItem
                    Dim j As Integer = 0
                    For Each lvI In LV_Inventar.Items
                        SW.WriteLine("ID000_" & j & " " & Trim(lvI.SubItems.Item(0).Text))             ' datum
                        SW.WriteLine("IB000_" & j & " " & Trim(lvI.SubItems.Item(1).Text))             ' bemerkung
                        SW.WriteLine("IP000_" & j & " " & Trim(lvI.SubItems.Item(2).Text))             ' preis
                        j += 1
                    Next
                    SW.WriteLine("FREI1 ")
                    SW.WriteLine("FREI2 ")
                    SW.WriteLine("FREI3 ")
                    SW.Close()            'out
                    objDateiMacher = Nothing

                End If
            End If
        Catch ex As Exception When Not TypeOf ex Is NullReferenceException
            ' The detail file could not be written, so the changes stay marked as unsaved.
            MsgBox("Die Daten von " & LV_Zeich.FocusedItem.SubItems(0).Text & " konnten nicht gespeichert werden." & vbNewLine & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        Catch
        End Try
        ' Reached after a detail file is written, or when no row is focused.
        SaveSchalter = 0
    End Sub
    ''' <summary>
    ''' Sorts Terra.txt by reading every line into ListBox1, letting its Sorted property order them,
    ''' and writing them back in that order.
    ''' </summary>
    Sub sortieren()
        'sortieren geht nur über ListBox
        ListBox1.Items.Clear()                  'eine ListBox füllen

        Dim listfilereader As New StreamReader(AppPathV & "\Terra.txt", System.Text.Encoding.Default)

        'hier wird ListBox gefüllt
        While listfilereader.Peek >= 0

            Dim str As String
            str = listfilereader.ReadLine
            ListBox1.Items.Add(str)

        End While
        listfilereader.Close()

        ' Setting Sorted after filling also sorts the items already added.
        ListBox1.Sorted = True                 'listbox sortieren
        Dim i As Short

        ' Passing False for append overwrites the file.
        Dim autoschreiben As New StreamWriter(AppPathV & "\Terra.txt", False, System.Text.Encoding.Default)

        For i = 0 To ListBox1.Items.Count - 1   'daten in datei zurückschreiben
            autoschreiben.WriteLine(ListBox1.Items.Item(i))
        Next

        autoschreiben.Close()                   'skriven, lesen und listbox rein
    End Sub

    ''' <summary>
    ''' Closes the form, asking first while SaveSchalter marks unsaved changes.
    ''' </summary>
    Private Sub Btn_Exit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Exit.Click
        If SaveSchalter = 1 Then
            Dim answer As String
            answer = MsgBox("Sie haben Ihre Änderungen noch nicht gespeichert, trotzdem beenden?", MsgBoxStyle.YesNo)
            If answer = MsgBoxResult.Yes Then
                Me.Close()
            Else
                Exit Sub
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads the chosen entry: shows its name, clears the detail area, reads its detail file from
    ''' Terra, fills both lists and the picture, cleans the name, enables the detail controls and
    ''' recomputes the total. On Error Resume Next skips each failing step; an empty BILD line makes
    ''' Image.FromFile fail, and the picture then stays empty.
    ''' </summary>
    Private Sub LV_Zeich_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LV_Zeich.SelectedIndexChanged
        On Error Resume Next
        Dim SelectedIndices As ListView.SelectedIndexCollection = LV_Zeich.SelectedIndices
        Dim siCounter As Integer
        ' With several rows selected, the last selected index is kept.
        For siCounter = 0 To SelectedIndices.Count - 1
            LVZeichZeile = SelectedIndices.Item(siCounter)
        Next
        ' TB_Zeich first shows the row text, which is later replaced by the name from the detail
        ' file's first line.
        TB_Zeich.Text = LV_Zeich.FocusedItem.SubItems(0).Text
        Btn_ZAendern.Enabled = True
        Btn_ZUeber.Enabled = False
        TB_Zeich.Enabled = True
        TB_InventarDat.Text = ""
        TB_InventarBem.Text = ""
        TB_InventarPreis.Text = ""
        TB_MassnahmeDat.Text = ""
        TB_MassnahmeBem.Text = ""
        LV_Inventar.Items.Clear()
        LV_Massnahme.Items.Clear()
        PB_Terra.Image = Nothing
        BildS = ""
        Bildpfad = ""
        ' The Terra folder is created on selection if missing; saves write the detail files into
        ' it.
        If Not System.IO.Directory.Exists(AppPathV & "\Terra") Then 'Wenn das Verzeichnis noch nicht existiert:
            System.IO.Directory.CreateDirectory(AppPathV & "\Terra")
        End If
        If LV_Zeich.FocusedItem.SubItems(0).Text <> Nothing Then
            If File.Exists(AppPathV & "\Terra\" & LV_Zeich.FocusedItem.SubItems(0).Text) = True Then

                Sreader = New IO.StreamReader(AppPath & "\Terra\" & LV_Zeich.FocusedItem.SubItems(0).Text, System.Text.Encoding.Default)
                strContents = Sreader.ReadToEnd
                Sreader.Close()

                Text1 = Split(strContents, vbCrLf)

                ' The name is the rest of the first line after its first space: "TERRA Rack 2"
                ' gives InStr 6, Mid from 6 gives " Rack 2", and Trim leaves "Rack 2".
                TB_Zeich.Text = Trim(Mid(Text1(0), InStr(1, Text1(0), " "), 999))

                ' Both loaders read the shared Text1 that was just filled.
                LV_Massnahme_L()
                LV_Inventar_L()
                ' The picture path is the rest of the second line after its first space;
                ' Image.FromFile keeps the file open while the image is in use.
                PB_Terra.Image = Image.FromFile(Trim(Mid(Text1(1), InStr(1, Text1(1), " "), 999)))
                PB_Terra.SizeMode = PictureBoxSizeMode.StretchImage

                Bildpfad = Trim(Mid(Text1(1), InStr(1, Text1(1), " "), 999))
            End If
        End If

        ' Ersetzen may rename and save the entry if its name holds a slash or backslash.
        Ersetzen()
        Btn_Save.Enabled = True
        Aktivieren()
        ' Keeping the selection visible while unfocused shows which entry the detail lists belong
        ' to.
        LV_Zeich.HideSelection = False

        Berechnen()
    End Sub
    ''' <summary>
    ''' Replaces every '/' and '\' in the shown name with '-', because the name becomes a file name
    ''' under Terra, where those characters would act as path separators. It then renames the row
    ''' and saves, so "Rack 1/2" becomes "Rack 1-2". Errors are skipped.
    ''' </summary>
    Sub Ersetzen()
        On Error Resume Next
        If TB_Zeich.Text Like "*/*" Then
            TB_Zeich.Text = Replace(TB_Zeich.Text, "/", "-")
            Btn_ZAendern_Click(Nothing, Nothing)
            Btn_Save_Click(Nothing, Nothing)
        End If
        ' This check runs separately, so a name with both characters is renamed and saved twice.
        If TB_Zeich.Text Like "*\*" Then
            TB_Zeich.Text = Replace(TB_Zeich.Text, "\", "-")
            Btn_ZAendern_Click(Nothing, Nothing)
            Btn_Save_Click(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Sums the price column with CDbl, which follows the current culture, and shows the total with
    ''' O_Waehrung. Under a comma-decimal culture, prices "12,5" and "1000" give "1.012,50 €" when
    ''' O_Waehrung is "€". Any price CDbl cannot convert, such as an empty cell, ends the loop and
    ''' leaves TB_Summe unchanged.
    ''' </summary>
    Sub Berechnen()
        Dim itemcounter As Integer
        Dim Umrechnung As Double
        Dim summe As Double
        Try
            For itemcounter = 0 To LV_Inventar.Items.Count - 1
                Umrechnung = CDbl(LV_Inventar.Items.Item(itemcounter).SubItems(2).Text)
                summe = summe + Umrechnung
            Next
            TB_Summe.Text = Format(summe, "##,##0.00") & " " & O_Waehrung
        Catch
        End Try
    End Sub
    Sub LV_Massnahme_L()
        ' Listview Massnahme laden
        Dim i As Integer = 0
        Dim j As Integer = 1
        ' The For Each only bounds the number of passes; j grows by at least one each pass and is
        ' the real position, and the length check ends the scan.
        For Each k In Text1
            Dim items As ListView.ListViewItemCollection = LV_Massnahme.Items
            If Text1.Length <= j Then Exit For
            ' Numbering must run from 0 without gaps: if MD000_0 is missing, i never advances and
            ' no later measure is found.
            If Text1(j).StartsWith("MD000_" & i) Then
                SubItem = items.Add(Trim(Mid(Text1(j), InStr(1, Text1(j), " "), 999)))  ' Datum
                SubItem.SubItems.Add((Trim(Mid(Text1(j + 1), InStr(1, Text1(j + 1), " "), 999))))  ' Bemerkung
                i += 1
                j += 1
            End If
            j += 1
        Next
        j = 1
        i = 0
    End Sub
    ''' <summary>
    ''' Same scan as LV_Massnahme_L, for inventory entries: takes date, remark and price from three
    ''' adjacent lines and moves three lines on per match.
    ''' </summary>
    Sub LV_Inventar_L()
        ' Listview Inventar laden
        Dim i As Integer = 0
        Dim j As Integer = 1
        For Each k In Text1
            Dim items As ListView.ListViewItemCollection = LV_Inventar.Items
            If Text1.Length <= j Then Exit For
            If Text1(j).StartsWith("ID000_" & i) Then
                SubItem = items.Add(Trim(Mid(Text1(j), InStr(1, Text1(j), " "), 999)))  ' Datum
                SubItem.SubItems.Add((Trim(Mid(Text1(j + 1), InStr(1, Text1(j + 1), " "), 999))))  ' Bemerkung
                SubItem.SubItems.Add((Trim(Mid(Text1(j + 2), InStr(1, Text1(j + 2), " "), 999))))  ' Preis
                i += 1
                j += 2
            End If
            j += 1
        Next
        j = 1
        i = 0
    End Sub

    ''' <summary>
    ''' Removes the selected entry from the list, deletes the detail file named by TB_Zeich, then
    ''' saves so Terra.txt no longer holds it. TB_Zeich names the file because the selection handler
    ''' put the entry's name there.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        Try
            LV_Zeich.Items.Remove(LV_Zeich.SelectedItems(0))
        Catch
        End Try
        Try
            If File.Exists(AppPathV & "\Terra\" & TB_Zeich.Text) = True Then
                File.Delete(AppPathV & "\Terra\" & TB_Zeich.Text)
            End If
        Catch
        End Try
        TB_Zeich.Text = ""
        Try
            Btn_Save_Click(Nothing, Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the measure calendar; choosing a date hides it again.
    ''' </summary>
    Private Sub Btn_MKal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_MKal.Click
        If MC_Massnahme.Visible = False Then
            MC_Massnahme.Visible = True
        Else
            MC_Massnahme.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the inventory calendar; choosing a date hides it again.
    ''' </summary>
    Private Sub Btn_IKal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_IKal.Click
        If MC_Inventar.Visible = False Then
            MC_Inventar.Visible = True
        Else
            MC_Inventar.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' ToShortDateString follows the current culture; the mask check only accepts it when it has
    ''' the form dd.MM.yyyy.
    ''' </summary>
    Private Sub MC_Massnahme_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Massnahme.DateSelected
        TB_MassnahmeDat.Text = e.Start.ToShortDateString
        MC_Massnahme.Visible = False
        TB_MassnahmeBem.Focus()
    End Sub
    Private Sub MC_Inventar_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Inventar.DateSelected
        TB_InventarDat.Text = e.Start.ToShortDateString
        MC_Inventar.Visible = False
        TB_InventarBem.Focus()
    End Sub

    ''' <summary>
    ''' Adds a measure row from the date and remark boxes once the date passes the ##.##.#### mask,
    ''' then sorts the list by date.
    ''' </summary>
    Private Sub Btn_MassnahmeNeu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_MassnahmeNeu.Click
        If TB_MassnahmeDat.Text <> "" Then
            Dim isvalid As Boolean
            isvalid = CheckInputMask(TB_MassnahmeDat.Text, "##.##.####")
            If isvalid = False Then
                MsgBox("Bitte überprüfen Sie das eingegebene Datum!" & vbNewLine & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim lm As ListViewItem
            Dim lmlist As ListView.ListViewItemCollection = LV_Massnahme.Items

            lm = lmlist.Add(TB_MassnahmeDat.Text)              'Datum
            lm.SubItems.Add(TB_MassnahmeBem.Text)              'Bemerkung
            lmlist = Nothing

            TB_MassnahmeDat.Text = ""
            TB_MassnahmeBem.Text = ""
            ' sorting
            Try
                ' Assigning a sorter makes the ListView sort at once; lvsorter converts column 0
                ' to DateTime for the comparison.
                LV_Massnahme.ListViewItemSorter = New lvsorter(Of DateTime)(0)
            Catch
            End Try
        Else
            MsgBox("Bitte erfassen Sie das Datum!", MsgBoxStyle.Information)
            TB_MassnahmeDat.Focus()
        End If
        SaveSchalter = 1
    End Sub

    ''' <summary>
    ''' Copies the focused measure into the edit boxes and switches the buttons to overwrite mode.
    ''' </summary>
    Private Sub LV_Massnahme_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LV_Massnahme.SelectedIndexChanged
        On Error Resume Next
        Dim SelectedIndices As ListView.SelectedIndexCollection = LV_Massnahme.SelectedIndices
        Dim siCounter As Integer
        For siCounter = 0 To SelectedIndices.Count - 1
            LVMassnahmeZeile = SelectedIndices.Item(siCounter)
        Next
        TB_MassnahmeDat.Text = LV_Massnahme.FocusedItem.SubItems(0).Text
        TB_MassnahmeBem.Text = LV_Massnahme.FocusedItem.SubItems(1).Text
        Btn_MassnahmeUeber.Enabled = True
        Btn_MassnahmeNeu.Enabled = False
    End Sub
    ''' <summary>
    ''' Writes the edit boxes back into the row stored by the last selection; the list is not
    ''' re-sorted, so an edited date keeps its place until the next sort.
    ''' </summary>
    Private Sub Btn_MassnahmeUeber_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_MassnahmeUeber.Click
        On Error Resume Next
        LV_Massnahme.Items.Item(LVMassnahmeZeile).SubItems(0).Text = TB_MassnahmeDat.Text
        LV_Massnahme.Items.Item(LVMassnahmeZeile).SubItems(1).Text = TB_MassnahmeBem.Text
        Btn_MassnahmeNeu.Enabled = True
        Btn_MassnahmeUeber.Enabled = False
        TB_MassnahmeDat.Text = ""
        TB_MassnahmeBem.Text = ""
        Btn_Save.Enabled = True
        SaveSchalter = 1
    End Sub
    Private Sub Btn_MHeute_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_MHeute.Click
        ' Assigning the Date to Text converts it with the current culture's short date format.
        TB_MassnahmeDat.Text = Today
    End Sub

    ''' <summary>
    ''' Adds an inventory row with date, remark and price once the date passes the mask, sorts the
    ''' list by date and recomputes the total.
    ''' </summary>
    Private Sub Btn_InventarNeu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_InventarNeu.Click
        If TB_InventarDat.Text <> "" Then
            Dim isvalid As Boolean
            isvalid = CheckInputMask(TB_InventarDat.Text, "##.##.####")
            If isvalid = False Then
                MsgBox("Bitte überprüfen Sie das eingegebene Datum!" & vbNewLine & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            Dim li As ListViewItem
            Dim lilist As ListView.ListViewItemCollection = LV_Inventar.Items
            li = lilist.Add(TB_InventarDat.Text)              'Datum
            li.SubItems.Add(TB_InventarBem.Text)              'Bemerkung
            li.SubItems.Add(TB_InventarPreis.Text)            'Preis
            lilist = Nothing
            TB_InventarDat.Text = ""
            TB_InventarBem.Text = ""
            TB_InventarPreis.Text = ""
            ' sorting
            Try
                LV_Inventar.ListViewItemSorter = New lvsorter(Of DateTime)(0)
            Catch
            End Try
        Else
            MsgBox("Bitte erfassen Sie das Datum!", MsgBoxStyle.Information)
            TB_InventarDat.Focus()
        End If
        Berechnen()
        SaveSchalter = 1
    End Sub

    ''' <summary>
    ''' Pressing Enter with a date that fits the mask moves on to the remark box; other keys pass
    ''' through unchanged.
    ''' </summary>
    Private Sub TB_MassnahmeDat_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TB_MassnahmeDat.KeyPress
        If TB_MassnahmeDat.Text <> "" Then
            If e.KeyChar = ChrW(13) Then
                Dim isvalid As Boolean
                isvalid = CheckInputMask(TB_MassnahmeDat.Text, "##.##.####")
                If isvalid = False Then
                    MsgBox("Bitte überprüfen Sie das eingegebene Datum!" & vbNewLine & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                TB_MassnahmeBem.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter with a date that fits the mask moves on to the inventory remark box.
    ''' </summary>
    Private Sub TB_InventarDat_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TB_InventarDat.KeyPress
        If TB_InventarDat.Text <> "" Then
            If e.KeyChar = ChrW(13) Then
                Dim isvalid As Boolean
                isvalid = CheckInputMask(TB_InventarDat.Text, "##.##.####")
                If isvalid = False Then
                    MsgBox("Bitte überprüfen Sie das eingegebene Datum!" & vbNewLine & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                TB_InventarBem.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets only digits, comma and Backspace through, so prices are typed with a comma decimal,
    ''' which Berechnen reads through CDbl under a comma-decimal culture.
    ''' </summary>
    Private Sub TB_InventarPreis_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TB_InventarPreis.KeyPress
        Select Case e.KeyChar
            Case ",", "0" To "9", Chr(8)
            Case Else : e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Copies the focused inventory row, including its price, into the edit boxes and switches the
    ''' buttons to overwrite mode.
    ''' </summary>
    Private Sub LV_Inventar_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LV_Inventar.SelectedIndexChanged
        On Error Resume Next
        Dim SelectedIndices As ListView.SelectedIndexCollection = LV_Inventar.SelectedIndices
        Dim siCounter As Integer
        For siCounter = 0 To SelectedIndices.Count - 1
            LVInventarZeile = SelectedIndices.Item(siCounter)
        Next
        TB_InventarDat.Text = LV_Inventar.FocusedItem.SubItems(0).Text
        TB_InventarBem.Text = LV_Inventar.FocusedItem.SubItems(1).Text
        TB_InventarPreis.Text = LV_Inventar.FocusedItem.SubItems(2).Text
        Btn_InventarUeber.Enabled = True
        Btn_InventarNeu.Enabled = False
    End Sub
    ''' <summary>
    ''' Overwrites the stored inventory row, then recomputes the total because the price may have
    ''' changed.
    ''' </summary>
    Private Sub Btn_InventarUeber_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_InventarUeber.Click
        On Error Resume Next
        LV_Inventar.Items.Item(LVInventarZeile).SubItems(0).Text = TB_InventarDat.Text
        LV_Inventar.Items.Item(LVInventarZeile).SubItems(1).Text = TB_InventarBem.Text
        LV_Inventar.Items.Item(LVInventarZeile).SubItems(2).Text = TB_InventarPreis.Text
        Btn_InventarNeu.Enabled = True
        Btn_InventarUeber.Enabled = False
        TB_InventarDat.Text = ""
        TB_InventarBem.Text = ""
        TB_InventarPreis.Text = ""
        Btn_Save.Enabled = True
        Berechnen()
        SaveSchalter = 1
    End Sub
    Private Sub Btn_IHeute_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_IHeute.Click
        TB_InventarDat.Text = Today
    End Sub
    ''' <summary>
    ''' Filters typed characters for names that become file names. Each colon splits a line into
    ''' separate Case clauses with empty bodies, so all listed keys pass through. Under binary
    ''' comparison the ranges go by character code, and '/' and '\' fall outside all of them; pasted
    ''' text is not filtered, which is what Ersetzen covers.
    ''' </summary>
    Private Sub TB_Zeich_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TB_Zeich.KeyPress
        Select Case e.KeyChar
            Case "," : Case "-"
            Case "." : Case "&" : Case "#"
            Case "0" To "9" : Case Chr(8)
            Case "<" To "Z" : Case "_" To "}"
            Case Chr(32) 'Leerzeichen
            Case Else : e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Sends focus to the price box whenever the remark box loses focus, however that happens.
    ''' </summary>
    Private Sub TB_InventarBem_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TB_InventarBem.LostFocus
        TB_InventarPreis.Focus()
    End Sub

    ''' <summary>
    ''' Lets the user pick a picture. On OK it is shown and its path is kept in PBBild and BildS; on
    ''' cancel the picture and all paths are cleared. Either way the entry is saved at once, so its
    ''' BILD line is updated or emptied.
    ''' </summary>
    Private Sub Btn_Picture_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Picture.Click

        Try
            Dim strDatei As String
            ' The form's OpenFileDialog is reused and set up again on each click.
            Dim cd As OpenFileDialog = OFD_Picture

            With cd
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Terrarium-Bilder"

            End With
            If cd.ShowDialog = Windows.Forms.DialogResult.OK Then
                strDatei = OFD_Picture.FileName

                Try
                    PBBild = OFD_Picture.FileName
                Catch
                End Try
                PB_Terra.Refresh()
                ' New Bitmap reads the file; a missing or unreadable file throws and is reported
                ' through Err.Description.
                PB_Terra.Image = New System.Drawing.Bitmap(strDatei)
                PB_Terra.SizeMode = PictureBoxSizeMode.StretchImage
                BildS = strDatei
            Else
                PB_Terra.Image = Nothing
                PBBild = ""
                BildS = ""
                Bildpfad = ""
            End If
            Btn_Save_Click(Nothing, Nothing)
            cd = Nothing
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the picture after confirmation; only SaveSchalter marks the change, and the next save
    ''' writes an empty BILD line.
    ''' </summary>
    Private Sub Btn_PB_Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_PB_Clear.Click
        Try
            Dim reply As String
            reply = MsgBox("Wollen Sie das Bild wirklich löschen?", MsgBoxStyle.YesNo, "Bild löschen...")
            If reply = vbYes Then
                PB_Terra.Image = Nothing
                BildS = ""
                Bildpfad = ""
                SaveSchalter = 1
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Passes the focused entry's name to the gallery through SnakeG while the modal dialog is
    ''' open, and clears it afterwards.
    ''' </summary>
    Private Sub Btn_TGalerie_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_TGalerie.Click

        Try
            ' With no focused row this access throws, which is taken to mean nothing is selected.
            SnakeG = LV_Zeich.FocusedItem.SubItems(0).Text
        Catch
            MsgBox("Sie haben kein Terrarium ausgewählt!")
            Exit Sub
        End Try

        Dim frm As New TerraGal
        frm.ShowDialog()

        SnakeG = ""
    End Sub

    ''' <summary>
    ''' Compares two ListView rows by one column after converting its text to T with the type's
    ''' TypeConverter.
    ''' </summary>
    Private Class lvsorter(Of T As IComparable)
        Implements IComparer
        Dim column As Integer
        Dim tc As TypeConverter
        Public Sub New(column As Integer)
            Me.column = column
            ' The converter is looked up once per sorter, not once per comparison.
            Me.tc = TypeDescriptor.GetConverter(GetType(T))
        End Sub
        ''' <summary>
        ''' A text that fails to convert leaves its value at the default, which for DateTime is the
        ''' smallest value, so such rows sort first in ascending order. The result is negated for
        ''' any Sorting other than Ascending.
        ''' </summary>
        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim item1, item2 As ListViewItem
            Dim value1, value2 As T
            item1 = DirectCast(x, ListViewItem)
            item2 = DirectCast(y, ListViewItem)
            Try
                value1 = tc.ConvertFromString(item1.SubItems(column).Text)
            Catch
            End Try
            Try
                value2 = tc.ConvertFromString(item2.SubItems(column).Text)
            Catch
            End Try
            If item1.ListView.Sorting = System.Windows.Forms.SortOrder.Ascending Then
                Return value1.CompareTo(value2)
            Else
                Return -value1.CompareTo(value2)
            End If
        End Function
    End Class

End Class
