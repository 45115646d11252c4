Imports System.Drawing.Drawing2D
Imports System.IO

Public Class Gallery
    ''' <summary>
    ''' Bild01 to Bild08 hold the file picked for slots 1 to 8 in this session. An empty value makes
    ''' the save take the path box text instead.
    ''' </summary>
    Public Bild01, Bild02, Bild03, Bild04, Bild05, Bild06, Bild07, Bild08, Bild09, Bild10 As String
    Public objDateiMacher As System.IO.StreamWriter
    Public objDateiLeser As System.IO.StreamReader
    ''' <summary>
    ''' AppPath is set once in Gallery_Load and must be set before Laden, the save or any pick
    ''' dialog runs, because all three build their paths from it.
    ''' </summary>
    Public AppPath As String
    ''' <summary>
    ''' Set to 1 when a picture is picked or cleared, and to 0 after a save. Beenden asks before
    ''' closing only when it is 1. Typing in the info fields does not set it.
    ''' </summary>
    Public Saveschalter As Integer
    ''' <summary>
    ''' These are the lines of the record file as split by Laden, with index 0 holding the DATUM
    ''' line.
    ''' </summary>
    Public Text1() As String = Nothing
    ''' <summary>
    ''' Laden keeps its reader here only while the file is read. It is closed before any field is
    ''' parsed.
    ''' </summary>
    Public Sreader As System.IO.StreamReader
    ''' <summary>
    ''' Holds the whole record text, read in one piece by Laden, before it is cut into Text1.
    ''' </summary>
    Public strContents As String

    '************************* OnPaint ******************************

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Verlaufspinsel und Rechteck erzeugen
        Dim Rechteck As New Rectangle(0, 0, Me.Width, Me.Height)
        ' Each colour value must lie in 0 to 255, or Color.FromArgb throws. MyBase.OnPaint is not
        ' called, so handlers attached to the Paint event do not run.
        Dim Verlaufspinsel As New LinearGradientBrush(Rechteck, _
        Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), _
        Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)
        ' Rechteck mit Farbverlauf füllen
        e.Graphics.FillRectangle(Verlaufspinsel, Rechteck)
        ' A new brush is built on every paint, sized to the window's size at that moment, so each
        ' one is disposed here once the fill is done.
        Verlaufspinsel.Dispose()
    End Sub

    '****************************************************************
    Private Sub Gallery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '----------laden der Schneckendaten----------
        Me.Text = "Bildergalerie: " & SnakeG
        ' This is the directory of the running assembly, not the current directory. The picture
        ' dialog also starts here.
        AppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        ' Laden must run after AppPath is set, because it builds the record path from it.
        Try
            ' Any failure in Laden, such as a missing record file, is swallowed here. The slots
            ' not yet filled stay blank, with no message.
            Call Laden()
        Catch
        End Try
    End Sub

    Sub Laden()
        Dim w As String = ""
        ' SnakeG serves both as the window title suffix set in Gallery_Load and as the record file
        ' name used here.
        w = SnakeG
        ' The record file name SnakeG is resolved against AppPath and read in the ANSI code page.
        ' The reader is closed before parsing, so the file is no longer held open by this method.
        Sreader = New System.IO.StreamReader(AppPath & "\" & w, System.Text.Encoding.Default)
        strContents = Sreader.ReadToEnd
        Sreader.Close()
        ' Splitting on CRLF matches the line ends WriteLine writes on Windows. A full record of 33
        ' lines ends with a line break, so Split returns 34 elements, the last one empty. An empty
        ' file gives a single empty element, so every index from 1 on is out of range.
        Text1 = Split(strContents, vbNewLine)
        ' Each field has its own Try, so a short or malformed line blanks only that field, and the
        ' next field is still read.
        Try
            ' InStr finds the first space after the key, Mid returns everything from that space on
            ' (at most 999 characters) and Trim drops the space again, so "S0001 Rot" gives "Rot".
            ' A line without a space makes InStr return 0 and Mid throws for start 0, so the field
            ' keeps its designer value.
            TB1_Snake01.Text = Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999))
        Catch
        End Try
        Try
            ' Index 3 is the T line of slot 1. A value saved as "T0001 " comes back empty: InStr
            ' finds the space at 6, Mid returns " " and Trim leaves "".
            TB2_Snake01.Text = Trim(Mid(Text1(3), InStr(1, Text1(3), " "), 999))
        Catch
        End Try
        Try
            ' Index 4 is the P line, the path shown in the path box. Only the first space acts as
            ' the separator, so "P0001 C:\Meine Bilder\a.jpg" keeps its inner space and yields
            ' "C:\Meine Bilder\a.jpg".
            RTB_Snake01.Text = Trim(Mid(Text1(4), InStr(1, Text1(4), " "), 999))
        Catch
        End Try
        Try
            ' The picture is loaded from the B line at index 1, not from the path box, so the
            ' image and the shown path come from two separate lines. Image.FromFile keeps the file
            ' open for as long as the image is in use.
            PB_Snake01.Image = Image.FromFile(Trim(Mid(Text1(1), InStr(1, Text1(1), " "), 999)))
            ' StretchImage is set only after a successful load. When the load fails, the catch
            ' leaves the size mode as it was.
            PB_Snake01.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            ' The Mid result still starts with the separating space, so an empty B line has length
            ' 1 and clears the picture without a message. The message only appears when at least
            ' two characters follow the space. If the file is too short to hold this line, the
            ' indexing here throws again, leaves Laden, and the remaining slots are not loaded.
            If Mid(Text1(1), InStr(1, Text1(1), " "), 999).Length > 2 Then
                ' The path in the message keeps its leading space, because the Trim used for
                ' loading is not applied here.
                MsgBox("Das hinterlegte Bild " & Mid(Text1(1), InStr(1, Text1(1), " "), 999) & vbNewLine & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                ' Either branch ends with an empty picture box. Only the message differs.
                PB_Snake01.Image = Nothing
            Else
                PB_Snake01.Image = Nothing
            End If
        End Try

        '-------------------------------------------------
        Try
            ' Slot 2 follows the same pattern four lines further on: B at 5, S at 6, T at 7 and P
            ' at 8.
            TB1_Snake02.Text = Trim(Mid(Text1(6), InStr(1, Text1(6), " "), 999))
        Catch
        End Try
        Try
            TB2_Snake02.Text = Trim(Mid(Text1(7), InStr(1, Text1(7), " "), 999))
        Catch
        End Try
        Try
            RTB_Snake02.Text = Trim(Mid(Text1(8), InStr(1, Text1(8), " "), 999))
        Catch
        End Try
        Try
            ' The slot 2 picture comes from its B line at index 5. Its info fields were read
            ' above, so a failed picture still leaves them filled.
            PB_Snake02.Image = Image.FromFile(Trim(Mid(Text1(5), InStr(1, Text1(5), " "), 999)))
            PB_Snake02.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            ' The test is the same as for slot 1. A line "B0002 " yields " " of length 1 and stays
            ' silent.
            If Mid(Text1(5), InStr(1, Text1(5), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " & Mid(Text1(5), InStr(1, Text1(5), " "), 999) & vbNewLine & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake02.Image = Nothing
            Else
                PB_Snake02.Image = Nothing
            End If
        End Try

        '-------------------------------------------------
        Try
            ' Slot 3 reads indices 9 to 12. Its text fields are set before its picture, so they
            ' are filled even when the picture fails.
            TB1_Snake03.Text = Trim(Mid(Text1(10), InStr(1, Text1(10), " "), 999))
        Catch
        End Try
        Try
            TB2_Snake03.Text = Trim(Mid(Text1(11), InStr(1, Text1(11), " "), 999))
        Catch
        End Try
        Try
            RTB_Snake03.Text = Trim(Mid(Text1(12), InStr(1, Text1(12), " "), 999))
        Catch
        End Try
        Try
            ' If Text1 has fewer than 10 elements, both this line and its catch throw at index 9.
            ' Laden then ends here, Gallery_Load swallows the exception, and slots 4 to 8 stay as
            ' they were.
            PB_Snake03.Image = Image.FromFile(Trim(Mid(Text1(9), InStr(1, Text1(9), " "), 999)))
            PB_Snake03.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(9), InStr(1, Text1(9), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " & Mid(Text1(9), InStr(1, Text1(9), " "), 999) & vbNewLine & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake03.Image = Nothing
            Else
                PB_Snake03.Image = Nothing
            End If
        End Try

        '-------------------------------------------------
        Try
            ' Slot 4 uses indices 13 to 16: S at 14, T at 15, P at 16.
            TB1_Snake04.Text = Trim(Mid(Text1(14), InStr(1, Text1(14), " "), 999))
        Catch
        End Try
        Try
            TB2_Snake04.Text = Trim(Mid(Text1(15), InStr(1, Text1(15), " "), 999))
        Catch
        End Try
        Try
            RTB_Snake04.Text = Trim(Mid(Text1(16), InStr(1, Text1(16), " "), 999))
        Catch
        End Try
        Try
            ' The B line of slot 4 sits at index 13, that is 4 × 4 − 3.
            PB_Snake04.Image = Image.FromFile(Trim(Mid(Text1(13), InStr(1, Text1(13), " "), 999)))
            PB_Snake04.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(13), InStr(1, Text1(13), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " & Mid(Text1(13), InStr(1, Text1(13), " "), 999) & vbNewLine & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake04.Image = Nothing
            Else
                PB_Snake04.Image = Nothing
            End If
        End Try

        '-------------------------------------------------
        Try
            ' Slot 5 begins at index 17 (4 × 5 − 3). Its S, T and P lines follow at 18, 19 and 20.
            TB1_Snake05.Text = Trim(Mid(Text1(18), InStr(1, Text1(18), " "), 999))
        Catch
        End Try
        Try
            TB2_Snake05.Text = Trim(Mid(Text1(19), InStr(1, Text1(19), " "), 999))
        Catch
        End Try
        Try
            RTB_Snake05.Text = Trim(Mid(Text1(20), InStr(1, Text1(20), " "), 999))
        Catch
        End Try
        Try
            ' The slot 5 picture path is read from index 17.
            PB_Snake05.Image = Image.FromFile(Trim(Mid(Text1(17), InStr(1, Text1(17), " "), 999)))
            PB_Snake05.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(17), InStr(1, Text1(17), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " & Mid(Text1(17), InStr(1, Text1(17), " "), 999) & vbNewLine & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake05.Image = Nothing
            Else
                PB_Snake05.Image = Nothing
            End If
        End Try

        '-------------------------------------------------
        Try
            ' Slot 6 covers indices 21 to 24.
            TB1_Snake06.Text = Trim(Mid(Text1(22), InStr(1, Text1(22), " "), 999))
        Catch
        End Try
        Try
            TB2_Snake06.Text = Trim(Mid(Text1(23), InStr(1, Text1(23), " "), 999))
        Catch
        End Try
        Try
            RTB_Snake06.Text = Trim(Mid(Text1(24), InStr(1, Text1(24), " "), 999))
        Catch
        End Try
        Try
            ' The slot 6 picture comes from index 21. A missing file shows the message, and Laden
            ' goes on to slot 7.
            PB_Snake06.Image = Image.FromFile(Trim(Mid(Text1(21), InStr(1, Text1(21), " "), 999)))
            PB_Snake06.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(21), InStr(1, Text1(21), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " & Mid(Text1(21), InStr(1, Text1(21), " "), 999) & vbNewLine & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake06.Image = Nothing
            Else
                PB_Snake06.Image = Nothing
            End If
        End Try

        '-------------------------------------------------
        Try
            ' Slot 7 covers indices 25 to 28.
            TB1_Snake07.Text = Trim(Mid(Text1(26), InStr(1, Text1(26), " "), 999))
        Catch
        End Try
        Try
            TB2_Snake07.Text = Trim(Mid(Text1(27), InStr(1, Text1(27), " "), 999))
        Catch
        End Try
        Try
            RTB_Snake07.Text = Trim(Mid(Text1(28), InStr(1, Text1(28), " "), 999))
        Catch
        End Try
        Try
            ' The slot 7 picture path is at index 25.
            PB_Snake07.Image = Image.FromFile(Trim(Mid(Text1(25), InStr(1, Text1(25), " "), 999)))
            PB_Snake07.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(25), InStr(1, Text1(25), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " & Mid(Text1(25), InStr(1, Text1(25), " "), 999) & vbNewLine & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake07.Image = Nothing
            Else
                PB_Snake07.Image = Nothing
            End If
        End Try

        '-------------------------------------------------
        Try
            ' Slot 8 uses the last four record lines, indices 29 to 32. Anything after index 32,
            ' such as the empty element after the final line break, is not read.
            TB1_Snake08.Text = Trim(Mid(Text1(30), InStr(1, Text1(30), " "), 999))
        Catch
        End Try
        Try
            TB2_Snake08.Text = Trim(Mid(Text1(31), InStr(1, Text1(31), " "), 999))
        Catch
        End Try
        Try
            RTB_Snake08.Text = Trim(Mid(Text1(32), InStr(1, Text1(32), " "), 999))
        Catch
        End Try
        Try
            ' The slot 8 picture comes from index 29. No slot follows, so a failure here only
            ' affects this picture.
            PB_Snake08.Image = Image.FromFile(Trim(Mid(Text1(29), InStr(1, Text1(29), " "), 999)))
            PB_Snake08.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(29), InStr(1, Text1(29), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " & Mid(Text1(29), InStr(1, Text1(29), " "), 999) & vbNewLine & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake08.Image = Nothing
            Else
                PB_Snake08.Image = Nothing
            End If
        End Try
    End Sub


    '##############################################################################
    Private Sub Btn_Speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Speichern.Click
        ' Ds is the stream the record is written through. objDs wraps it, and closing objDs also
        ' closes Ds.
        Dim Ds As FileStream
        Dim objDs As StreamWriter

        ' Opening a StreamWriter in its default overwrite mode creates or empties the file, and
        ' closing it at once leaves a zero-length file. The FileStream below then writes from the
        ' start with nothing of a longer earlier record left behind.
        Try
            ' The record is written under AppPath, where Laden reads it, whatever the current
            ' directory is.
            NDatei = AppPath & "\" & SnakeG
            ' Nothing is written through this writer, so its own encoding has no effect on the
            ' record.
            objDateiMacher = New System.IO.StreamWriter(NDatei)
        Catch
            NDatei = AppPath & "\" & SnakeG
            objDateiMacher = New System.IO.StreamWriter(NDatei)
        End Try
        ' This writer must be closed before the FileStream opens the same file. While it holds the
        ' file open for writing, opening it again with write access fails with an IOException.
        objDateiMacher.Close()

        ' FileMode.Open fails when the file does not exist, which is why the empty file is made
        ' first.
        Ds = New FileStream(NDatei, FileMode.Open)
        ' The record is written in Encoding.Default, the system's ANSI code page.
        objDs = New StreamWriter(Ds, System.Text.Encoding.Default)
        ' The date is formatted with the current culture. Laden skips index 0, so this line is
        ' never read back and its format has no effect on loading.
        objDs.WriteLine("DATUM " & System.DateTime.Now)

        '-------------------------------------------------

        Try
            ' Bild01 is Nothing until a picture is picked, and VB compares Nothing as equal to "".
            ' An unchanged slot therefore writes the text of its path box, which Laden filled from
            ' the P line.
            If Bild01 = "" Then
                Bild01 = RTB_Snake01.Text
            Else
            End If
        Catch
        End Try

        Try
            ' Each slot writes its B line first, so that Laden finds it at index 4n-3. Slot 1
            ' fills indices 1 to 4. Trim drops outer spaces here and Laden trims again, so a value
            ' survives a save and reload unchanged apart from those spaces.
            objDs.WriteLine("B0001 " & Trim(Bild01))
        Catch
        End Try
        Try
            ' S and T share one Try, so if the S write throws, the T line is not written either.
            objDs.WriteLine("S0001 " & Trim(TB1_Snake01.Text))
            objDs.WriteLine("T0001 " & Trim(TB2_Snake01.Text))
        Catch
        End Try
        Try
            ' A cleared slot still writes its P line, as "P0001 ", which reads back as an empty
            ' path box.
            objDs.WriteLine("P0001 " & Trim(RTB_Snake01.Text))
        Catch
        End Try

        '-------------------------------------------------------
        Try
            ' Slot 2 falls back the same way: with no pick in this session, the path box text that
            ' Laden took from P0002 becomes the B value.
            If Bild02 = "" Then
                Bild02 = RTB_Snake02.Text
            Else
            End If
        Catch
        End Try

        Try
            ' Slot 2's four lines land at indices 5 to 8 of the file.
            objDs.WriteLine("B0002 " & Trim(Bild02))
        Catch
        End Try
        Try
            objDs.WriteLine("S0002 " & Trim(TB1_Snake02.Text))
            objDs.WriteLine("T0002 " & Trim(TB2_Snake02.Text))
        Catch
        End Try
        Try
            objDs.WriteLine("P0002 " & Trim(RTB_Snake02.Text))
        Catch
        End Try

        '-------------------------------------------------------
        Try
            ' For slot 3 the fallback takes RTB_Snake03, whose text came from index 12 at load or
            ' from a later pick.
            If Bild03 = "" Then
                Bild03 = RTB_Snake03.Text
            Else
            End If
        Catch
        End Try

        Try
            ' Slot 3 writes indices 9 to 12, in the same B, S, T, P order Laden expects.
            objDs.WriteLine("B0003 " & Trim(Bild03))
        Catch
        End Try
        Try
            objDs.WriteLine("S0003 " & Trim(TB1_Snake03.Text))
            objDs.WriteLine("T0003 " & Trim(TB2_Snake03.Text))
        Catch
        End Try
        Try
            objDs.WriteLine("P0003 " & Trim(RTB_Snake03.Text))
        Catch
        End Try

        '---------------------------------------------------------------
        Try
            ' Slot 4 applies the same rule to Bild04 and its own path box.
            If Bild04 = "" Then
                Bild04 = RTB_Snake04.Text
            Else
            End If
        Catch
        End Try

        Try
            ' These four lines become indices 13 to 16.
            objDs.WriteLine("B0004 " & Trim(Bild04))
        Catch
        End Try
        Try
            objDs.WriteLine("S0004 " & Trim(TB1_Snake04.Text))
            objDs.WriteLine("T0004 " & Trim(TB2_Snake04.Text))
        Catch
        End Try
        Try
            objDs.WriteLine("P0004 " & Trim(RTB_Snake04.Text))
        Catch
        End Try

        '---------------------------------------------------------------
        Try
            ' Bild05 stays Nothing until slot 5 is picked or cleared, so on a first save it takes
            ' the path box value.
            If Bild05 = "" Then
                Bild05 = RTB_Snake05.Text
            Else
            End If
        Catch
        End Try

        Try
            ' Slot 5 writes indices 17 to 20.
            objDs.WriteLine("B0005 " & Trim(Bild05))
        Catch
        End Try
        Try
            objDs.WriteLine("S0005 " & Trim(TB1_Snake05.Text))
            objDs.WriteLine("T0005 " & Trim(TB2_Snake05.Text))
        Catch
        End Try
        Try
            objDs.WriteLine("P0005 " & Trim(RTB_Snake05.Text))
        Catch
        End Try

        '-----------------------------------------------------------------
        Try
            ' Slot 6 falls back to RTB_Snake06 when Bild06 is empty.
            If Bild06 = "" Then
                Bild06 = RTB_Snake06.Text
            Else
            End If
        Catch
        End Try

        Try
            ' Indices 21 to 24 belong to slot 6.
            objDs.WriteLine("B0006 " & Trim(Bild06))
        Catch
        End Try
        Try
            objDs.WriteLine("S0006 " & Trim(TB1_Snake06.Text))
            objDs.WriteLine("T0006 " & Trim(TB2_Snake06.Text))
        Catch
        End Try
        Try
            objDs.WriteLine("P0006 " & Trim(RTB_Snake06.Text))
        Catch
        End Try
        '-----------------------------------------------------------------

        Try
            ' Slot 7 repeats the fallback with Bild07.
            If Bild07 = "" Then
                Bild07 = RTB_Snake07.Text
            Else
            End If
        Catch
        End Try

        Try
            ' Slot 7 writes indices 25 to 28.
            objDs.WriteLine("B0007 " & Trim(Bild07))
        Catch
        End Try
        Try
            objDs.WriteLine("S0007 " & Trim(TB1_Snake07.Text))
            objDs.WriteLine("T0007 " & Trim(TB2_Snake07.Text))
        Catch
        End Try
        Try
            objDs.WriteLine("P0007 " & Trim(RTB_Snake07.Text))
        Catch
        End Try
        '------------------------------------------------------------------------

        Try
            ' Slot 8 is the last slot. Its fallback uses RTB_Snake08.
            If Bild08 = "" Then
                Bild08 = RTB_Snake08.Text
            Else
            End If
        Catch
        End Try

        Try
            ' Indices 29 to 32 close the record. The final WriteLine also ends the file with a
            ' line break, which gives Laden its trailing empty element.
            objDs.WriteLine("B0008 " & Trim(Bild08))
        Catch
        End Try
        Try
            objDs.WriteLine("S0008 " & Trim(TB1_Snake08.Text))
            objDs.WriteLine("T0008 " & Trim(TB2_Snake08.Text))
        Catch
        End Try
        Try
            objDs.WriteLine("P0008 " & Trim(RTB_Snake08.Text))
        Catch
        End Try
        '------------------------------------------------------------------------

        objDs.Close()
        ' The writer was already closed right after it emptied the file. Only the reference is
        ' dropped here.
        objDateiMacher = Nothing
        ' Only Bild01 is reset here. Bild02 to Bild08 keep the value given above, either a picked
        ' file or the path box text, and a later save writes that value as their B line as long as
        ' it is not empty.
        Bild01 = ""
        MsgBox("Daten erfolgreich gespeichert!", MsgBoxStyle.Information, "Bilder speichern....")
        ' After a save, Beenden closes without asking.
        Saveschalter = 0
    End Sub

    '##############################################################################
    Private Sub Btn_Picture01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture01.Click
        Try
            Dim strFileName As String
            With OFD_Picture01
                ' All eight pick buttons share OFD_Picture01, so FileName is reset each time to
                ' keep the previous slot's choice from being pre-filled.
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                ' FilterIndex counts from 1, so the JPG entry is preselected. The second entry
                ' still lets any file be chosen.
                .FilterIndex = 1
                ' The dialog starts in the program folder, the same folder as the record file.
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
                ' Cancel leaves the slot, Bild01 and Saveschalter untouched.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strFileName = OFD_Picture01.FileName
                    ' Refresh repaints the box with its current image before the new bitmap is
                    ' assigned.
                    PB_Snake01.Refresh()
                    ' New Bitmap throws for a file that is not an image. Because Bild01 and the
                    ' path box are set only after it, a failed pick leaves the slot data
                    ' unchanged. The bitmap keeps its file locked while it is shown.
                    PB_Snake01.Image = New Bitmap(strFileName)
                    PB_Snake01.SizeMode = PictureBoxSizeMode.StretchImage
                    ' Bild01 now holds the picked path, so the next save writes it as B0001
                    ' instead of falling back to the path box.
                    Bild01 = strFileName
                    ' The path box gets the same path, so after a save the B and P lines of slot 1
                    ' match.
                    RTB_Snake01.Text = OFD_Picture01.FileName
                    ' A pick counts as a change even when the same file is chosen again.
                    Saveschalter = 1
                End If
            End With
        Catch
        End Try
    End Sub

    '-----------------------------------------------------
    Private Sub Btn_Picture02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture02.Click
        Try
            Dim strFileName As String
            ' Slot 2 reuses the shared dialog. Its settings are written again here, so whatever
            ' another slot left in it has no effect.
            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strFileName = OFD_Picture01.FileName
                    PB_Snake02.Refresh()
                    ' A file that cannot be read as an image throws here and lands in the outer
                    ' catch with no message. PB_Snake02, Bild02 and RTB_Snake02 then stay as they
                    ' were.
                    PB_Snake02.Image = New Bitmap(strFileName)
                    PB_Snake02.SizeMode = PictureBoxSizeMode.StretchImage
                    Bild02 = strFileName
                    RTB_Snake02.Text = OFD_Picture01.FileName
                    Saveschalter = 1
                End If
            End With
        Catch
        End Try
    End Sub

    '-----------------------------------------------------
    Private Sub Btn_Picture03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture03.Click
        Try
            Dim strFileName As String
            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strFileName = OFD_Picture01.FileName
                    PB_Snake03.Refresh()
                    ' The picked file goes into slot 3. Bild03 and RTB_Snake03 are updated only
                    ' after the bitmap has been created.
                    PB_Snake03.Image = New Bitmap(strFileName)
                    PB_Snake03.SizeMode = PictureBoxSizeMode.StretchImage
                    Bild03 = strFileName
                    RTB_Snake03.Text = OFD_Picture01.FileName
                    Saveschalter = 1
                End If
            End With
        Catch
        End Try
    End Sub

    '-----------------------------------------------------
    Private Sub Btn_Picture04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture04.Click
        Try
            Dim strFileName As String
            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strFileName = OFD_Picture01.FileName
                    PB_Snake04.Refresh()
                    ' For slot 4, the same order holds: bitmap first, then Bild04, the path box
                    ' and the change flag.
                    PB_Snake04.Image = New Bitmap(strFileName)
                    PB_Snake04.SizeMode = PictureBoxSizeMode.StretchImage
                    Bild04 = strFileName
                    RTB_Snake04.Text = OFD_Picture01.FileName
                    Saveschalter = 1
                End If
            End With
        Catch
        End Try
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_Picture05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture05.Click
        Try
            Dim strFileName As String
            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strFileName = OFD_Picture01.FileName
                    PB_Snake05.Refresh()
                    ' Slot 5 shows the bitmap stretched to the box. The file stays locked while
                    ' the bitmap is shown.
                    PB_Snake05.Image = New Bitmap(strFileName)
                    PB_Snake05.SizeMode = PictureBoxSizeMode.StretchImage
                    Bild05 = strFileName
                    RTB_Snake05.Text = OFD_Picture01.FileName
                    Saveschalter = 1
                End If
            End With
        Catch
        End Try
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_Picture06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture06.Click
        Try
            Dim strFileName As String
            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strFileName = OFD_Picture01.FileName
                    PB_Snake06.Refresh()
                    ' Slot 6 accepts any file the dialog returns, but only an image that GDI+ can
                    ' read gets past this line.
                    PB_Snake06.Image = New Bitmap(strFileName)
                    PB_Snake06.SizeMode = PictureBoxSizeMode.StretchImage
                    Bild06 = strFileName
                    RTB_Snake06.Text = OFD_Picture01.FileName
                    Saveschalter = 1
                End If
            End With
        Catch
        End Try
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_Picture07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture07.Click
        Try
            Dim strFileName As String
            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strFileName = OFD_Picture01.FileName
                    PB_Snake07.Refresh()
                    ' For slot 7, Cancel or a failed load leaves Saveschalter unchanged.
                    PB_Snake07.Image = New Bitmap(strFileName)
                    PB_Snake07.SizeMode = PictureBoxSizeMode.StretchImage
                    Bild07 = strFileName
                    RTB_Snake07.Text = OFD_Picture01.FileName
                    Saveschalter = 1
                End If
            End With
        Catch
        End Try
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_Picture08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture08.Click
        Try
            Dim strFileName As String
            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    strFileName = OFD_Picture01.FileName
                    PB_Snake08.Refresh()
                    ' Slot 8 follows the same steps. Its path is written as B0008 on the next
                    ' save.
                    PB_Snake08.Image = New Bitmap(strFileName)
                    PB_Snake08.SizeMode = PictureBoxSizeMode.StretchImage
                    Bild08 = strFileName
                    RTB_Snake08.Text = OFD_Picture01.FileName
                    Saveschalter = 1
                End If
            End With
        Catch
        End Try
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_PB_Clear01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear01.Click
        ' The prompt appears only when the path box has text, so a slot with info text but an
        ' empty path box cannot be cleared with this button.
        If RTB_Snake01.Text <> "" Then
            ' Answering No leaves the slot and Saveschalter as they are.
            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") = MsgBoxResult.Yes Then
                Try
                    ' Only the window is cleared here. The record file keeps the old values until
                    ' Speichern is pressed.
                    PB_Snake01.Image = Nothing
                    TB1_Snake01.Text = ""
                    TB2_Snake01.Text = ""
                    RTB_Snake01.Text = ""
                    ' With Bild01 empty and the path box empty, the next save writes both B0001
                    ' and P0001 with no value, so Laden finds no picture for slot 1.
                    Bild01 = ""
                    Saveschalter = 1
                Catch
                End Try
            End If
        End If
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_PB_Clear02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear02.Click
        ' Slot 2 can be cleared only while RTB_Snake02 has text.
        If RTB_Snake02.Text <> "" Then
            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") = MsgBoxResult.Yes Then
                Try
                    PB_Snake02.Image = Nothing
                    TB1_Snake02.Text = ""
                    TB2_Snake02.Text = ""
                    RTB_Snake02.Text = ""
                    ' Emptying Bild02 makes the next save fall back to the now empty path box.
                    Bild02 = ""
                    Saveschalter = 1
                Catch
                End Try
            End If
        End If
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_PB_Clear03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear03.Click
        If RTB_Snake03.Text <> "" Then
            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") = MsgBoxResult.Yes Then
                Try
                    PB_Snake03.Image = Nothing
                    TB1_Snake03.Text = ""
                    TB2_Snake03.Text = ""
                    RTB_Snake03.Text = ""
                    ' Slot 3 is emptied the same way, and the change flag makes Beenden ask before
                    ' closing.
                    Bild03 = ""
                    Saveschalter = 1
                Catch
                End Try
            End If
        End If
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_PB_Clear04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear04.Click
        If RTB_Snake04.Text <> "" Then
            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") = MsgBoxResult.Yes Then
                Try
                    PB_Snake04.Image = Nothing
                    TB1_Snake04.Text = ""
                    TB2_Snake04.Text = ""
                    RTB_Snake04.Text = ""
                    ' After this, a save writes slot 4's four lines with empty values.
                    Bild04 = ""
                    Saveschalter = 1
                Catch
                End Try
            End If
        End If
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_PB_Clear05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear05.Click
        If RTB_Snake05.Text <> "" Then
            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") = MsgBoxResult.Yes Then
                Try
                    PB_Snake05.Image = Nothing
                    TB1_Snake05.Text = ""
                    TB2_Snake05.Text = ""
                    RTB_Snake05.Text = ""
                    ' Slot 5's stored path is dropped along with its shown picture.
                    Bild05 = ""
                    Saveschalter = 1
                Catch
                End Try
            End If
        End If
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_PB_Clear06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear06.Click
        If RTB_Snake06.Text <> "" Then
            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") = MsgBoxResult.Yes Then
                Try
                    PB_Snake06.Image = Nothing
                    TB1_Snake06.Text = ""
                    TB2_Snake06.Text = ""
                    RTB_Snake06.Text = ""
                    ' Slot 6 ends up with an empty B value for the next save.
                    Bild06 = ""
                    Saveschalter = 1
                Catch
                End Try
            End If
        End If
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_PB_Clear07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear07.Click
        If RTB_Snake07.Text <> "" Then
            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") = MsgBoxResult.Yes Then
                Try
                    PB_Snake07.Image = Nothing
                    TB1_Snake07.Text = ""
                    TB2_Snake07.Text = ""
                    RTB_Snake07.Text = ""
                    ' Bild07 is emptied so the save cannot write the old picked path.
                    Bild07 = ""
                    Saveschalter = 1
                Catch
                End Try
            End If
        End If
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_PB_Clear08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear08.Click
        If RTB_Snake08.Text <> "" Then
            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") = MsgBoxResult.Yes Then
                Try
                    PB_Snake08.Image = Nothing
                    TB1_Snake08.Text = ""
                    TB2_Snake08.Text = ""
                    RTB_Snake08.Text = ""
                    ' Clearing slot 8 follows the same steps as the other seven.
                    Bild08 = ""
                    Saveschalter = 1
                Catch
                End Try
            End If
        End If
    End Sub
    '-----------------------------------------------------
    Private Sub Btn_Delete_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Delete_all.Click
        ' All eight slots are cleared on screen only. The file changes on the next save.
        If MsgBox("Wollen Sie wirklich ALLE Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Alle Bilddaten löschen...") = MsgBoxResult.Yes Then
            ' All eight slots share one Try. If a step throws, the remaining slots and
            ' Saveschalter are left unchanged. The prompt appears even when every slot is already
            ' empty.
            Try
                '-------------------------------------------
                PB_Snake01.Image = Nothing
                TB1_Snake01.Text = ""
                TB2_Snake01.Text = ""
                RTB_Snake01.Text = ""
                Bild01 = ""
                '-------------------------------------------
                PB_Snake02.Image = Nothing
                TB1_Snake02.Text = ""
                TB2_Snake02.Text = ""
                RTB_Snake02.Text = ""
                Bild02 = ""
                '-------------------------------------------
                PB_Snake03.Image = Nothing
                TB1_Snake03.Text = ""
                TB2_Snake03.Text = ""
                RTB_Snake03.Text = ""
                Bild03 = ""
                '-------------------------------------------
                PB_Snake04.Image = Nothing
                TB1_Snake04.Text = ""
                TB2_Snake04.Text = ""
                RTB_Snake04.Text = ""
                Bild04 = ""
                '-------------------------------------------
                PB_Snake05.Image = Nothing
                TB1_Snake05.Text = ""
                TB2_Snake05.Text = ""
                RTB_Snake05.Text = ""
                Bild05 = ""
                '-------------------------------------------
                PB_Snake06.Image = Nothing
                TB1_Snake06.Text = ""
                TB2_Snake06.Text = ""
                RTB_Snake06.Text = ""
                Bild06 = ""
                '-------------------------------------------
                PB_Snake07.Image = Nothing
                TB1_Snake07.Text = ""
                TB2_Snake07.Text = ""
                RTB_Snake07.Text = ""
                Bild07 = ""
                '-------------------------------------------
                PB_Snake08.Image = Nothing
                TB1_Snake08.Text = ""
                TB2_Snake08.Text = ""
                RTB_Snake08.Text = ""
                Bild08 = ""
                ' The flag is set once, after all eight slots are empty.
                Saveschalter = 1
            Catch
            End Try
        End If
    End Sub
    '-----------------------------------------------------
    '##############################################################################
    Private Sub Btn_Beenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Beenden.Click
        ' Answering No keeps the gallery open with its unsaved edits.
        If Saveschalter = 1 Then
            ' Only the Yes answer closes the window. Saveschalter is checked against 1, so any
            ' other value closes without asking.
            If MsgBox("Sie haben Ihre Änderungen noch nicht gespeichert, trotzdem Beenden?", MsgBoxStyle.YesNo, "Galerie beenden...") = MsgBoxResult.Yes Then
                Me.Close()
            Else

            End If
        Else
            ' With no pending change, the window closes at once.
            Me.Close()
        End If
    End Sub

    ''''''''''''''''
    Private Sub PB_Snake01_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Snake01.DoubleClick
        ' Bildname is set before the detail window Bild is created and shown. ShowDialog blocks
        ' until that window closes, so Bildname is emptied only afterwards.
        Try : Bildname = RTB_Snake01.Text : Catch : End Try
        ' A new Bild window is created for each double-click, and ShowDialog makes it modal to the
        ' gallery.
        Dim new_form As New Bild
        new_form.ShowDialog()
        Bildname = ""
    End Sub
    Private Sub PB_Snake02_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Snake02.DoubleClick
        ' With an empty path box, Bildname is empty while the dialog is open.
        Try : Bildname = RTB_Snake02.Text : Catch : End Try
        Dim new_form As New Bild
        new_form.ShowDialog()
        Bildname = ""
    End Sub
    Private Sub PB_Snake03_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Snake03.DoubleClick
        Try : Bildname = RTB_Snake03.Text : Catch : End Try
        ' Slot 3 passes RTB_Snake03.Text the same way, and Bildname is emptied after the dialog
        ' closes.
        Dim new_form As New Bild
        new_form.ShowDialog()
        Bildname = ""
    End Sub
    Private Sub PB_Snake04_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Snake04.DoubleClick
        Try : Bildname = RTB_Snake04.Text : Catch : End Try
        ' Slot 4 hands over its path box text through Bildname.
        Dim new_form As New Bild
        new_form.ShowDialog()
        Bildname = ""
    End Sub
    Private Sub PB_Snake05_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Snake05.DoubleClick
        Try : Bildname = RTB_Snake05.Text : Catch : End Try
        ' Slot 5 works the same way. The gallery stays blocked until the dialog closes.
        Dim new_form As New Bild
        new_form.ShowDialog()
        Bildname = ""
    End Sub
    Private Sub PB_Snake06_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Snake06.DoubleClick
        Try : Bildname = RTB_Snake06.Text : Catch : End Try
        ' Slot 6's path reaches the dialog through Bildname.
        Dim new_form As New Bild
        new_form.ShowDialog()
        Bildname = ""
    End Sub
    Private Sub PB_Snake07_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Snake07.DoubleClick
        Try : Bildname = RTB_Snake07.Text : Catch : End Try
        ' Slot 7 opens the detail window with its own path.
        Dim new_form As New Bild
        new_form.ShowDialog()
        Bildname = ""
    End Sub
    Private Sub PB_Snake08_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Snake08.DoubleClick
        Try : Bildname = RTB_Snake08.Text : Catch : End Try
        ' Slot 8 is the last of the eight double-click handlers. Bildname is emptied after the
        ' dialog returns.
        Dim new_form As New Bild
        new_form.ShowDialog()
        Bildname = ""
    End Sub
End Class
