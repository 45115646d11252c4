' Loads the program's master lists from plain text files beside the executable into form controls,
' builds the tree of .csx data files, and handles two menu commands for opening and saving data.
' Zeich.txt, Gattung.txt and Terra.txt are each read whole, split on vbNewLine and copied line by
' line into a combo box, the tree's root list or a menu item list, stopping at the first line
' shorter than two characters. The three interactive loaders offer to create a missing file with
' default entries and end the application if the user declines. All methods share the class fields
' AppPath, Sreader, strContents, Text1 and Text2, so each call overwrites what the previous one
' left there.
Imports System.IO
Imports System.Text

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills CB_Zeichnung from Zeich.txt in the executable's directory; items are appended to the
    ''' existing list, so calling it twice lists every entry twice.
    ''' </summary>
    Public Sub Zeichnung_laden()
        Dim Dateispeicher As String
        Dim i As Integer
        Dim j As Integer
        Dim filestream As FileStream
        Dim filestreamW As StreamWriter
        Dim Eintrag As Object
        Dateispeicher = ""
        ' AppPath is recomputed from the running assembly's location on each call rather than
        ' taken from the working directory.
        AppPath = System.IO.Path.GetDirectoryName( _
                  System.Reflection.Assembly.GetExecutingAssembly().Location)
        Try
            ' Encoding.Default reads with the system's default code page, which matches how the
            ' creation branch below writes the file, so umlauts survive the round trip.
            Sreader = New StreamReader(AppPath & "\Zeich.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            ' Splitting on vbNewLine (CR+LF) means a file with bare LF line ends arrives as a
            ' single element.
            Text2 = Split(strContents, vbNewLine)
            i = 0
            j = 0
            Eintrag = Text2.Length
            ' Eintrag holds the array length and the array is not replaced inside the loop, so
            ' this condition stays true and the loop only ends through the two Exit While
            ' branches; i and j always advance together.
            While Text2.Length = Eintrag
                With CB_Zeichnung.Items
                    ' Guards the index: a three-line file with a trailing newline splits into four
                    ' elements, the last one empty, so entries 0 to 2 are added and the empty
                    ' fourth ends the loop.
                    If Text2.Length > j Then
                        ' Mid(..., 1, 999) caps each entry at 999 characters; any line of length 0
                        ' or 1 stops reading, so an empty line in the middle hides every entry
                        ' after it.
                        If Mid(Text2(i), 1, 999).Length > 1 Then
                            CB_Zeichnung.Items.Add(Mid(Text2(i), 1, 999))
                            i = i + 1
                            j = j + 1
                        Else
                            Exit While
                        End If
                    Else
                        Exit While
                    End If
                End With
            End While
        Catch
            ' Any exception from reading or filling lands here, not only a missing file, which is
            ' why the existence check below separates an unreadable file from an absent one.
            If MsgBox("Datei Zeich.txt konnte nicht im Programmverzeichnis gefunden werden." & vbNewLine & _
                      "Soll die Datei angelegt werden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The check and the file created below use AppPathV as the directory, whereas the
                ' read above used AppPath.
                If File.Exists(AppPathV & "\zeich.txt") = True Then
                    MsgBox("Bitte prüfen Sie Ihr Verzeichnis, die Datei scheint zu existieren." & vbNewLine & _
                                "Überprüfen Sie die Datei auf Fehler", MsgBoxStyle.Critical)
                Else
                    Try
                        ' FileMode.Create would overwrite an existing file; the File.Exists test
                        ' above is what keeps an existing Zeich.txt from being replaced.
                        filestream = New FileStream(AppPathV & "\zeich.txt", FileMode.Create)
                        filestreamW = New StreamWriter(filestream, System.Text.Encoding.Default)
                        ' The default entries are not added to CB_Zeichnung in this call; they
                        ' appear only when the method runs again.
                        filestreamW.WriteLine("Amelanistic")
                        filestreamW.WriteLine("Anerythristic")
                        filestreamW.WriteLine("Butter")
                        filestreamW.WriteLine("Caramel")
                        filestreamW.WriteLine("Classic/Wildfarbe")
                        filestreamW.WriteLine("Ghost")
                        filestreamW.WriteLine("Snow")
                        filestreamW.WriteLine("Wildfarbe het. Anerythristic het. Caramel")
                        ' Closing the writer flushes it and closes the underlying FileStream; an
                        ' exception before this point goes to the message below.
                        filestreamW.Close()
                    Catch
                        MsgBox("Datei <Zeich.txt> konnte nicht erstellt werden! Besitzen Sie Administratorrechte?")
                    End Try
                End If
            Else
                MsgBox("Programmstart wurde abgebrochen durch den Benutzer!", MsgBoxStyle.Information, "Stammdaten erstellen...")
                ' Application.Exit asks the message loops to close and then returns, so execution
                ' continues to the end of this sub and back to the caller.
                Application.Exit()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Builds TV_Snakes with one root node per line of Gattung.txt and one child node per .csx file
    ''' in the executable directory, coloured by the value read from that file's third line; nodes
    ''' are appended to whatever the tree already holds.
    ''' </summary>
    Public Sub Treeview_Fuellen()
        Dim Dateispeicher As String
        Dim Farbe01, Farbe10, Farbe100 As Color
        Dim Eintrag As Object
        Dim treenodes As TreeNode
        Try
            ' The INI path is relative, so it resolves against the current working directory, not
            ' AppPath; an exception leaves the three settings as they were.
            O_Farbig01 = INIGetValue(".\Config.ini", "Design", "Farbe01")
            O_Farbig10 = INIGetValue(".\Config.ini", "Design", "Farbe10")
            O_Farbig001 = INIGetValue(".\Config.ini", "Design", "Farbe001")

            ' A missing or empty key falls back to black.
            If O_Farbig01 = "" Then
                O_Farbig01 = "Schwarz"
            End If
            If O_Farbig10 = "" Then
                O_Farbig10 = "Schwarz"
            End If
            If O_Farbig001 = "" Then
                O_Farbig001 = "Schwarz"
            End If
        Catch
        End Try
        Try
            ' Maps the German colour name to a Color; a name outside these eleven leaves Farbe01
            ' at its default value Color.Empty.
            If O_Farbig01 = "Schwarz" Then
                Farbe01 = Color.Black
            End If
            If O_Farbig01 = "Blau" Then
                Farbe01 = Color.Blue
            End If
            If O_Farbig01 = "Rot" Then
                Farbe01 = Color.Red
            End If
            If O_Farbig01 = "Gelb" Then
                Farbe01 = Color.Yellow
            End If
            If O_Farbig01 = "Grün" Then
                Farbe01 = Color.Green
            End If
            If O_Farbig01 = "Rosa" Then
                Farbe01 = Color.Pink
            End If
            If O_Farbig01 = "Orange" Then
                Farbe01 = Color.Orange
            End If
            If O_Farbig01 = "Khaki" Then
                Farbe01 = Color.Khaki
            End If
            If O_Farbig01 = "Hellblau" Then
                Farbe01 = Color.Cyan
            End If
            If O_Farbig01 = "Lila" Then
                Farbe01 = Color.DarkViolet
            End If
            If O_Farbig01 = "Braun" Then
                Farbe01 = Color.Chocolate
            End If
            ' Same mapping for the colour used when the third-line value is 1.0.
            If O_Farbig10 = "Schwarz" Then
                Farbe10 = Color.Black
            End If
            If O_Farbig10 = "Blau" Then
                Farbe10 = Color.Blue
            End If
            If O_Farbig10 = "Rot" Then
                Farbe10 = Color.Red
            End If
            If O_Farbig10 = "Gelb" Then
                Farbe10 = Color.Yellow
            End If
            If O_Farbig10 = "Grün" Then
                Farbe10 = Color.Green
            End If
            If O_Farbig10 = "Rosa" Then
                Farbe10 = Color.Pink
            End If
            If O_Farbig10 = "Orange" Then
                Farbe10 = Color.Orange
            End If
            If O_Farbig10 = "Khaki" Then
                Farbe10 = Color.Khaki
            End If
            If O_Farbig10 = "Hellblau" Then
                Farbe10 = Color.Cyan
            End If
            If O_Farbig10 = "Lila" Then
                Farbe10 = Color.DarkViolet
            End If
            If O_Farbig10 = "Braun" Then
                Farbe10 = Color.Chocolate
            End If
            ' Same mapping for the value 0.0.1, stored in Farbe100 although the setting key is
            ' Farbe001.
            If O_Farbig001 = "Schwarz" Then
                Farbe100 = Color.Black
            End If
            If O_Farbig001 = "Blau" Then
                Farbe100 = Color.Blue
            End If
            If O_Farbig001 = "Rot" Then
                Farbe100 = Color.Red
            End If
            If O_Farbig001 = "Gelb" Then
                Farbe100 = Color.Yellow
            End If
            If O_Farbig001 = "Grün" Then
                Farbe100 = Color.Green
            End If
            If O_Farbig001 = "Rosa" Then
                Farbe100 = Color.Pink
            End If
            If O_Farbig001 = "Orange" Then
                Farbe100 = Color.Orange
            End If
            If O_Farbig001 = "Khaki" Then
                Farbe100 = Color.Khaki
            End If
            If O_Farbig001 = "Hellblau" Then
                Farbe100 = Color.Cyan
            End If
            If O_Farbig001 = "Lila" Then
                Farbe100 = Color.DarkViolet
            End If
            If O_Farbig001 = "Braun" Then
                Farbe100 = Color.Chocolate
            End If
        Catch

        End Try
        Dim i As Integer
        Dim j As Integer

        Dateispeicher = ""

        AppPath = System.IO.Path.GetDirectoryName( _
                   System.Reflection.Assembly.GetExecutingAssembly().Location)
        Try
            ' Gattung.txt supplies the root nodes; unlike Gattung_Laden, a missing or unreadable
            ' file is ignored here, the tree gets no roots, and then no .csx file is placed
            ' because the queue below stays empty.
            Sreader = New StreamReader(AppPath & "\Gattung.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Text2 = Split(strContents, vbNewLine)
            i = 0
            j = 0
            Eintrag = Text2.Length
            While Text2.Length = Eintrag
                With CB_Gattung.Items
                    If Text2.Length > j Then
                        If Mid(Text2(i), 1, 999).Length > 1 Then
                            ' Each accepted line becomes a top-level node; the surrounding With
                            ' CB_Gattung.Items block has no effect on what is added.
                            treenodes = TV_Snakes.Nodes.Add(Mid(Text2(i), 1, 999))
                            i = i + 1
                            j = j + 1
                        Else
                            Exit While
                        End If
                    Else
                        Exit While
                    End If
                End With
            End While
        Catch

        End Try

        Dim items As Integer

        Try
            items = 0
            ' Every file in AppPath is visited, but only names matching *.csx are opened and
            ' placed in the tree.
            For Each foundFile As String In _
             My.Computer.FileSystem.GetFiles(AppPath)
                Dim Dateiname As String = Path.GetFileName(foundFile)
                If Dateiname Like "*.csx" Then
                    Sreader = New StreamReader(AppPath & "\" & Dateiname, System.Text.Encoding.Default)
                    strContents = Sreader.ReadToEnd()
                    Sreader.Close()
                    ' Text1 is a shared field, so after this method it holds the lines of the last
                    ' .csx file read.
                    Text1 = Split(strContents, vbNewLine)
                    Try
                        ' Takes the file's nineteenth line (index 18) and keeps everything after
                        ' its first space, trimmed: "A Pantherophis obsoletus" yields
                        ' "Pantherophis obsoletus". A line without a space makes InStr return 0
                        ' and Mid throw, as does a file with fewer than 19 lines; the inner Catch
                        ' then skips that file.
                        Dim Zufallsart As String = Trim(Mid(Text1(18), InStr(1, Text1(18), " ", vbBinaryCompare), 999))
                        ' Same extraction from the third line (index 2); its text is compared as
                        ' an exact string, so "0.1", "1.0" and "0.0.1" select Farbe01, Farbe10 and
                        ' Farbe100, and anything else keeps the tree's default colour.
                        Dim SnakeGleitkommazahl As String = Trim(Mid(Text1(2), InStr(1, Text1(2), " ", vbBinaryCompare), 999))
                        ' Establish the list of root nodes and the processing queue.
                        Dim processed As New List(Of TreeNode)()
                        ' Only root nodes are ever enqueued; children are not queued, so a file
                        ' can only be placed directly below a top-level node.
                        Dim unprocessed As New Queue(Of TreeNode)()
                        ' Add all root nodes to the processing queue.
                        For Each root As TreeNode In TV_Snakes.Nodes
                            unprocessed.Enqueue(root)
                        Next root


                        Dim current As TreeNode

                        ' Process every node in the queue.
                        While unprocessed.Count > 0
                            ' Get the next node from the queue.
                            current = unprocessed.Dequeue()
                            processed.Add(current)

                            Dim gefundenerKnoten As TreeNode = Nothing

                            ' A root whose text equals the extracted name receives the file; the
                            ' comparison is exact and case-sensitive.
                            If current.Text = Zufallsart Then
                                If SnakeGleitkommazahl = "0.1" Then
                                    current.Nodes.Add(Dateiname).ForeColor = Farbe01
                                ElseIf SnakeGleitkommazahl = "1.0" Then
                                    current.Nodes.Add(Dateiname).ForeColor = Farbe10
                                ElseIf SnakeGleitkommazahl = "0.0.1" Then
                                    current.Nodes.Add(Dateiname).ForeColor = Farbe100
                                Else
                                    current.Nodes.Add(Dateiname)
                                End If
                                ' Continue For leaves the While loop and moves on to the next
                                ' file, so each file is added under at most one node, the first
                                ' matching root in tree order.
                                Continue For
                            ElseIf (current.Text = "Pantherophis guttatus" And Zufallsart = "") Then
                                If SnakeGleitkommazahl = "0.1" Then
                                    current.Nodes.Add(Dateiname).ForeColor = Farbe01
                                ElseIf SnakeGleitkommazahl = "1.0" Then
                                    current.Nodes.Add(Dateiname).ForeColor = Farbe10
                                ElseIf SnakeGleitkommazahl = "0.0.1" Then
                                    current.Nodes.Add(Dateiname).ForeColor = Farbe100
                                Else
                                    current.Nodes.Add(Dateiname)
                                End If
                                Continue For
                            ElseIf Zufallsart <> current.Text And unprocessed.Count = 0 Then
                                current.Nodes.Add(Dateiname)
                                Continue For
                            End If
                        End While

                    Catch

                    End Try
                Else

                End If
                Try
                    items = items + 1
                Catch

                End Try
            Next
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Fills the Items list of AuswahlToolStripMenuItem with the same Gattung.txt lines and
    ''' stopping rule; a missing file is silently ignored here, because only Gattung_Laden offers to
    ''' create it.
    ''' </summary>
    Public Sub Tierbestand_Gattung()
        Dim Dateispeicher As String
        Dim i As Integer
        Dim j As Integer
        Dim Eintrag As Object
        Dateispeicher = ""
        AppPath = System.IO.Path.GetDirectoryName( _
                  System.Reflection.Assembly.GetExecutingAssembly().Location)
        Try
            Sreader = New StreamReader(AppPath & "\Gattung.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Text2 = Split(strContents, vbNewLine)
            i = 0
            j = 0
            Eintrag = Text2.Length
            While Text2.Length = Eintrag
                With CB_Gattung.Items
                    If Text2.Length > j Then
                        If Mid(Text2(i), 1, 999).Length > 1 Then
                            AuswahlToolStripMenuItem.Items.Add(Mid(Text2(i), 1, 999))
                            i = i + 1
                            j = j + 1
                        Else
                            Exit While
                        End If
                    Else
                        Exit While
                    End If
                End With
            End While
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Fills CB_Gattung from Gattung.txt with the same reading rules as Zeichnung_laden, and offers
    ''' to create the file with two default entries when reading fails.
    ''' </summary>
    Public Sub Gattung_Laden()
        Dim Dateispeicher As String
        Dim i As Integer
        Dim j As Integer
        Dim filestream As FileStream
        Dim filestreamW As StreamWriter
        Dim TippFenster As Tipps
        Dim Eintrag As Object
        Dateispeicher = ""
        AppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Try
            Sreader = New StreamReader(AppPath & "\Gattung.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Text2 = Split(strContents, vbNewLine)
            i = 0
            j = 0
            Eintrag = Text2.Length
            While Text2.Length = Eintrag
                With CB_Gattung.Items
                    If Text2.Length > j Then
                        If Mid(Text2(i), 1, 999).Length > 1 Then
                            CB_Gattung.Items.Add(Mid(Text2(i), 1, 999))
                            i = i + 1
                            j = j + 1
                        Else
                            Exit While
                        End If
                    Else
                        Exit While
                    End If
                End With
            End While
        Catch
            If MsgBox("Datei Gattung.txt konnte nicht im Programmverzeichnis gefunden werden." & vbNewLine & _
                      "Soll die Datei angelegt werden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If File.Exists(AppPathV & "\Gattung.txt") = True Then
                    MsgBox("Bitte prüfen Sie Ihr Verzeichnis, die Datei scheint zu existieren." & vbNewLine & _
                                "Überprüfen Sie die Datei auf Fehler", MsgBoxStyle.Critical)
                Else
                    Try
                        filestream = New FileStream(AppPathV & "\Gattung.txt", FileMode.Create)
                        filestreamW = New StreamWriter(filestream, System.Text.Encoding.Default)
                        filestreamW.WriteLine("Pantherophis guttatus")
                        filestreamW.WriteLine("Pantherophis obsoletus")
                        filestreamW.Close()
                        ' Runs only right after Gattung.txt was created, reminding the user to set
                        ' up a printer when Drucker is empty and then showing the Tipps dialog
                        ' modally.
                        If Drucker = "" Then
                            MsgBox("Sie haben noch keinen Drucker eingerichtet, bitte unter" & vbNewLine & _
                                   "Stammdaten -> Optionen" & vbNewLine & _
                                   "einrichten!", MsgBoxStyle.Information, "Drucker")
                        End If
                        TippFenster = New Tipps()
                        TippFenster.ShowDialog()
                    Catch
                        ' This message also appears when the printer notice or the Tipps dialog
                        ' throws, since they share this Try block with the file writing.
                        MsgBox("Datei <Gattung.txt> konnte nicht erstellt werden! Besitzen Sie Administratorrechte?")
                    End Try
                End If
            Else
                MsgBox("Programmstart wurde abgebrochen durch den Benutzer!", MsgBoxStyle.Information, "Stammdaten erstellen...")
                Application.Exit()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Fills CB_Terra from Terra.txt; on failure it offers to create the file with four default
    ''' entries, which are loaded only on a later call.
    ''' </summary>
    Public Sub Terra_laden()
        Dim Dateispeicher As String
        Dim i As Integer
        Dim j As Integer
        Dim filestream As FileStream
        Dim filestreamW As StreamWriter
        Dim Eintrag As Object
        Dateispeicher = ""
        AppPath = System.IO.Path.GetDirectoryName( _
                  System.Reflection.Assembly.GetExecutingAssembly().Location)
        Try
            Sreader = New StreamReader(AppPath & "\Terra.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Text2 = Split(strContents, vbNewLine)
            i = 0
            j = 0
            Eintrag = Text2.Length
            While Text2.Length = Eintrag
                With CB_Terra.Items
                    If Text2.Length > j Then
                        If Mid(Text2(i), 1, 999).Length > 1 Then
                            CB_Terra.Items.Add(Mid(Text2(i), 1, 999))
                            i = i + 1
                            j = j + 1
                        Else
                            Exit While
                        End If
                    Else
                        Exit While
                    End If
                End With
            End While
        Catch
            If MsgBox("Datei Terra.txt konnte nicht im Programmverzeichnis gefunden werden." & vbNewLine & _
                      "Soll die Datei angelegt werden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If File.Exists(AppPathV & "\Terra.txt") = True Then
                    MsgBox("Bitte prüfen Sie Ihr Verzeichnis, die Datei scheint zu existieren." & vbNewLine & _
                                "Überprüfen Sie die Datei auf Fehler", MsgBoxStyle.Critical)
                Else
                    Try
                        filestream = New FileStream(AppPathV & "\Terra.txt", FileMode.Create)
                        filestreamW = New StreamWriter(filestream, System.Text.Encoding.Default)
                        filestreamW.WriteLine("Aufzuchtrack Nr.1 - Fach 1")
                        filestreamW.WriteLine("Aufzuchtrack Nr.1 - Fach 2")
                        filestreamW.WriteLine("Terrarium Nr.1")
                        filestreamW.WriteLine("Terrarium Nr.2")
                        filestreamW.Close()
                    Catch
                        MsgBox("Datei <Terra.txt> konnte nicht erstellt werden! Besitzen Sie Administratorrechte?")
                    End Try
                End If
            Else
                MsgBox("Programmstart wurde abgebrochen durch den Benutzer!", MsgBoxStyle.Information, "Stammdaten erstellen...")
                Application.Exit()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Configures OFD_Main for .csx files in AppPath and shows it; the dialog result is discarded
    ''' here, so this method does nothing with the chosen file itself.
    ''' </summary>
    Private Sub DatenLadenToolStripMenuItem_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles DatenLadenToolStripMenuItem.Click
        Try
            With OFD_Main
                .Filter = "CS-Dateien (*.csx)|*.csx|Alle Dateien (*.*)|*.*"
                ' FilterIndex is 1-based, so this preselects the CS-Dateien filter.
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "CSX-Daten laden"
                .ShowDialog()
            End With
        Catch
        End Try
    End Sub

    Private Sub DatenSpeichernToolStripMenuItem_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles DatenSpeichernToolStripMenuItem.Click
        Try
            ' Assigning a ListViewItemSorter makes LV_Zeiten sort its items with the new comparer
            ' before the save runs; a failure here is ignored.
            Me.LV_Zeiten.ListViewItemSorter = New lvsorter(Of Date)(1)
        Catch
        End Try
        ' The warning does not stop the save; Speichern still runs with no Gattung selected.
        If CB_Gattung.Text = "" Then
            MsgBox("Bitte zuerst eine Gattung auswählen")
        End If
        Try
            Speichern()
        Catch
            ' Err.Description holds the message of the exception Speichern threw.
            MsgBox(Err.Description)
        End Try
        ' SaveSchalter is set to 2 whether or not Speichern succeeded.
        SaveSchalter = 2
        Try
            ' FressZaehler runs after every save attempt, and its errors are suppressed.
            FressZaehler()
        Catch
        End Try
    End Sub

End Class
