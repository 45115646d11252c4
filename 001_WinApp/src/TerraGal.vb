' The form manages a gallery of eight slots, each with a picture box, two text boxes and a rich
' text box, and keeps them in a line-based text file in the Terra folder beside the executable,
' named after SnakeG plus ".tgx". On load the file is split into lines and slot k (k = 0..7) reads
' array indices 4k+1 to 4k+4, meaning its B (picture path), S, T and P lines, taking everything
' after the first space. Saving writes the same layout after a leading DATUM line. Picture buttons
' load a chosen file into a slot through BildSetzen and record its path, and clear buttons empty
' one slot or all slots. Saveschalter marks unsaved changes for Btn_Beenden, and a double-click
' hands the slot's path to the Bild dialog through Bildname.
Imports System.IO
Imports System.io.Directory
Imports System.io.File
Imports System.Text
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D

Public Class TerraGal

    ''' <summary>
    ''' Picked picture path for slot 1, set by Btn_Picture01, written as the B0001 line on save and
    ''' reset to "" by the clear handlers. Bild02 to Bild08 play the same role for their slots.
    ''' </summary>
    Public Bild01 As String
    Public Bild02 As String
    Public Bild03 As String
    Public Bild04 As String
    Public Bild05 As String
    Public Bild06 As String
    Public Bild07 As String
    Public Bild08 As String
    Public Bild09 As String
    Public Bild10 As String

    ''' <summary>
    ''' Btn_Speichern uses this writer only to create or truncate the target file before reopening
    ''' it for writing, and sets it back to Nothing after the save.
    ''' </summary>
    Public objDateiMacher As StreamWriter
    Public objDateiLeser As StreamReader

    ''' <summary>
    ''' Folder of the running assembly, set in TerraGal_Load. Every file path is built as AppPath
    ''' &amp; "\Terra\" &amp; name, so it must be set before Laden or a save runs.
    ''' </summary>
    Public AppPath As String
    ''' <summary>
    ''' Set to 1 after any slot change (pick, clear, delete all) and to 0 after a save. Btn_Beenden
    ''' asks for confirmation only when it is 1.
    ''' </summary>
    Public Saveschalter As Integer

    ''' <summary>
    ''' Index 0 holds the DATUM line written by the save and is never read back.
    ''' </summary>
    Public Text1() As String = Nothing
    ''' <summary>
    ''' The reader is closed right after ReadToEnd, so the file is not held open while the form is
    ''' shown.
    ''' </summary>
    Public Sreader As StreamReader
    Public strContents As String


    ''' <summary>
    ''' Fills the whole form with a vertical gradient from the O_Farbe1 colour at the top to the
    ''' O_Farbe2 colour at the bottom, built from module-level RGB components. MyBase.OnPaint is not
    ''' called, so handlers of the Paint event are not raised.
    ''' </summary>
    Protected Overloads Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Width and Height include the form border. A zero width or height would make the
        ' LinearGradientBrush constructor throw.
        Dim rec As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim b As New LinearGradientBrush(rec, _
                        Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), _
                        Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), _
                        LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(b, rec)
        ' The brush holds a GDI+ resource, so it is disposed after every paint instead of waiting
        ' for finalization.
        b.Dispose()
    End Sub


    ''' <summary>
    ''' Sets the caption, then AppPath, then calls Laden. Any exception that escapes Laden, such as
    ''' one for a missing .tgx file, is swallowed here, so the form opens with empty or partly
    ''' filled slots.
    ''' </summary>
    Private Sub TerraGal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "Bildergalerie: " & SnakeG
        AppPath = System.IO.Path.GetDirectoryName _
       (System.Reflection.Assembly.GetExecutingAssembly.Location)
        Try
            Call Laden()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills the eight slots from the file. Each value is read with Trim(Mid(line, InStr(1, line, "
    ''' "), 999)). For "S0001 Python", InStr gives 6, Mid returns " Python" and Trim yields
    ''' "Python". A line without a space makes InStr return 0, Mid then throws on start 0, and that
    ''' field keeps its previous content. A file with too few lines throws on the index and is
    ''' handled the same way. Anything beyond 998 characters after the space is cut off.
    ''' </summary>
    Sub Laden()
        Dim str As String = ""
        str = SnakeG & ".tgx"
        ' Encoding.Default matches the writer in Btn_Speichern, so non-ASCII characters survive a
        ' save and reload on the same machine.
        Sreader = New System.IO.StreamReader(AppPath & "\Terra\" & str, System.Text.Encoding.[Default])
        strContents = Sreader.ReadToEnd
        Sreader.Close()

        ' Lines are split on CR LF exactly. A file with LF-only line ends comes back as a single
        ' element, so every slot lookup fails its index and stays empty.
        Text1 = Split(strContents, vbCrLf)

        Try
            ' Slot 1 reads index 2 (S0001, first text box), index 3 (T0001, second text box) and
            ' index 4 (P0001, rich text box).
            TB1_Snake01.Text = Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999))
        Catch
        End Try

        Try
            TB2_Snake01.Text = Trim(Mid(Text1(3), InStr(1, Text1(3), " "), 999))
        Catch
        End Try

        Try
            RTB_Snake01.Text = Trim(Mid(Text1(4), InStr(1, Text1(4), " "), 999))
        Catch
        End Try

        Try
            ' Index 1 is the B0001 line holding the picture path. Image.FromFile keeps that file
            ' open for as long as the image lives.
            PB_Snake01.Image = Image.FromFile(Trim(Mid(Text1(1), InStr(1, Text1(1), " "), 999)))
            PB_Snake01.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            ' After a failed load, the text after the first space is measured with that space
            ' included. "B0001 " with nothing behind it gives length 1 and is ignored silently,
            ' while a stored path of more than two characters is reported as not found. This Mid
            ' sits outside any Try, so a line without a space or a missing index throws here,
            ' leaves Laden, and is caught by the Load handler, leaving all later slots unfilled.
            If Mid(Text1(1), InStr(1, Text1(1), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " _
                        & Mid(Text1(1), InStr(1, Text1(1), " "), 999) _
                        & vbCrLf & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake01.Image = Nothing
            Else
                PB_Snake01.Image = Nothing
            End If
        End Try

        Try
            ' Slot 2 follows the same 4-line stride: picture at index 5, then text fields at
            ' indices 6, 7 and 8.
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
            ' Index 5 is the B0002 picture line, handled exactly like slot 1's picture.
            PB_Snake02.Image = Image.FromFile(Trim(Mid(Text1(5), InStr(1, Text1(5), " "), 999)))
            PB_Snake02.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(5), InStr(1, Text1(5), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " _
                    & Mid(Text1(5), InStr(1, Text1(5), " "), 999) _
                    & vbCrLf & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake02.Image = Nothing
            Else
                PB_Snake02.Image = Nothing
            End If
        End Try


        Try
            ' Slot 3 uses indices 9 (picture) to 12.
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
            PB_Snake03.Image = Image.FromFile(Trim(Mid(Text1(9), InStr(1, Text1(9), " "), 999)))
            PB_Snake03.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(9), InStr(1, Text1(9), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " _
                       & Mid(Text1(9), InStr(1, Text1(9), " "), 999) _
                       & vbCrLf & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake03.Image = Nothing
            Else
                PB_Snake03.Image = Nothing
            End If
        End Try

        Try
            ' Slot 4 uses indices 13 (picture) to 16.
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
            PB_Snake04.Image = Image.FromFile(Trim(Mid(Text1(13), InStr(1, Text1(13), " "), 999)))
            PB_Snake04.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(13), InStr(1, Text1(13), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " _
                       & Mid(Text1(13), InStr(1, Text1(13), " "), 999) _
                       & vbCrLf & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake04.Image = Nothing
            Else
                PB_Snake04.Image = Nothing
            End If
        End Try

        Try
            ' Slot 5 uses indices 17 (picture) to 20.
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
            PB_Snake05.Image = Image.FromFile(Trim(Mid(Text1(17), InStr(1, Text1(17), " "), 999)))
            PB_Snake05.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(17), InStr(1, Text1(17), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " _
                       & Mid(Text1(17), InStr(1, Text1(17), " "), 999) _
                       & vbCrLf & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake05.Image = Nothing
            Else
                PB_Snake05.Image = Nothing
            End If
        End Try

        Try
            ' Slot 6 uses indices 21 (picture) to 24.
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
            PB_Snake06.Image = Image.FromFile(Trim(Mid(Text1(21), InStr(1, Text1(21), " "), 999)))
            PB_Snake06.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(21), InStr(1, Text1(21), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " _
                       & Mid(Text1(21), InStr(1, Text1(21), " "), 999) _
                       & vbCrLf & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake06.Image = Nothing
            Else
                PB_Snake06.Image = Nothing
            End If
        End Try

        Try
            ' Slot 7 uses indices 25 (picture) to 28.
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
            PB_Snake07.Image = Image.FromFile(Trim(Mid(Text1(25), InStr(1, Text1(25), " "), 999)))
            PB_Snake07.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(25), InStr(1, Text1(25), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " _
                       & Mid(Text1(25), InStr(1, Text1(25), " "), 999) _
                       & vbCrLf & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake07.Image = Nothing
            Else
                PB_Snake07.Image = Nothing
            End If
        End Try

        Try
            ' Slot 8 uses indices 29 (picture) to 32; index 32 is the last line a save writes.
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
            PB_Snake08.Image = Image.FromFile(Trim(Mid(Text1(29), InStr(1, Text1(29), " "), 999)))
            PB_Snake08.SizeMode = PictureBoxSizeMode.StretchImage
        Catch
            If Mid(Text1(29), InStr(1, Text1(29), " "), 999).Length > 2 Then
                MsgBox("Das hinterlegte Bild " _
                       & Mid(Text1(29), InStr(1, Text1(29), " "), 999) _
                       & vbCrLf & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                PB_Snake08.Image = Nothing
            Else
                PB_Snake08.Image = Nothing
            End If
        End Try

    End Sub


    ''' <summary>
    ''' First a StreamWriter creates or truncates SnakeG.tgx. If that fails, the name without the
    ''' extension is tried, and a failure there is not caught and ends the handler. NDatei keeps
    ''' whichever name was used. The file is then reopened with FileMode.Open and written in
    ''' Encoding.Default: one DATUM line, then B, S, T and P lines for each slot, 33 lines in all,
    ''' matching the indices Laden reads.
    ''' </summary>
    Private Sub Btn_Speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Speichern.Click

        Dim str As String
        Try
            str = SnakeG & ".tgx"
            NDatei = str

            ' Because this writer truncates the file, the later FileMode.Open stream writes into
            ' an empty file, and no bytes of a longer previous version remain.
            objDateiMacher = New StreamWriter(AppPath & "\Terra\" & NDatei)
        Catch
            str = SnakeG
            NDatei = str
            objDateiMacher = New StreamWriter(AppPath & "\Terra\" & NDatei)
        End Try

        ' Closed at once so the FileStream below can open the same file.
        objDateiMacher.Close()

        Dim fstream As New System.IO.FileStream(AppPath & "\Terra\" & NDatei, IO.FileMode.Open)
        Dim fwrite As New System.IO.StreamWriter(fstream, System.Text.Encoding.[Default])

        ' DateTime.Now is formatted with the current culture. Laden skips this line.
        fwrite.WriteLine("DATUM " & DateTime.Now)

        Try
            ' Bild01 is Nothing before any pick and "" after a clear, and both compare equal to ""
            ' in VB. In that case the path falls back to the rich text box, which Laden filled
            ' from P0001. For example, after a load Bild01 is Nothing and the box holds
            ' "C:\a.jpg", so B0001 is written with "C:\a.jpg".
            If Bild01 = "" Then
                Bild01 = RTB_Snake01.Text
            Else

            End If
        Catch
        End Try

        Try
            ' Trim(Nothing) returns "", so an unset path still writes "B0001 " with a trailing
            ' space, which Laden reads as no picture.
            fwrite.WriteLine("B0001 " & Trim(Bild01))
        Catch
        End Try

        Try
            ' Values are trimmed, so leading and trailing spaces are lost on the round-trip. A CR
            ' LF inside a value would split it into extra lines and shift every later index Laden
            ' reads.
            fwrite.WriteLine("S0001 " & Trim(TB1_Snake01.Text))
            fwrite.WriteLine("T0001 " & Trim(TB2_Snake01.Text))
        Catch
        End Try

        Try
            fwrite.WriteLine("P0001 " & Trim(RTB_Snake01.Text))
        Catch
        End Try

        Try
            ' Slots 2 to 8 repeat the same four writes with their own Bild field and controls.
            If Bild02 = "" Then
                Bild02 = RTB_Snake02.Text
            Else

            End If
        Catch
        End Try

        Try
            fwrite.WriteLine("B0002 " & Trim(Bild02))
        Catch
        End Try

        Try
            fwrite.WriteLine("S0002 " & Trim(TB1_Snake02.Text))
            fwrite.WriteLine("T0002 " & Trim(TB2_Snake02.Text))
        Catch
        End Try

        Try
            fwrite.WriteLine("P0002 " & Trim(RTB_Snake02.Text))
        Catch
        End Try

        Try
            If Bild03 = "" Then
                Bild03 = RTB_Snake03.Text
            Else

            End If
        Catch
        End Try

        Try
            fwrite.WriteLine("B0003 " & Trim(Bild03))
        Catch
        End Try

        Try
            fwrite.WriteLine("S0003 " & Trim(TB1_Snake03.Text))
            fwrite.WriteLine("T0003 " & Trim(TB2_Snake03.Text))
        Catch
        End Try

        Try
            fwrite.WriteLine("P0003 " & Trim(RTB_Snake03.Text))
        Catch
        End Try

        Try
            If Bild04 = "" Then
                Bild04 = RTB_Snake04.Text
            Else

            End If
        Catch
        End Try

        Try
            fwrite.WriteLine("B0004 " & Trim(Bild04))
        Catch
        End Try

        Try
            fwrite.WriteLine("S0004 " & Trim(TB1_Snake04.Text))
            fwrite.WriteLine("T0004 " & Trim(TB2_Snake04.Text))
        Catch
        End Try

        Try
            fwrite.WriteLine("P0004 " & Trim(RTB_Snake04.Text))
        Catch
        End Try

        Try
            If Bild05 = "" Then
                Bild05 = RTB_Snake05.Text
            Else

            End If
        Catch
        End Try

        Try
            fwrite.WriteLine("B0005 " & Trim(Bild05))
        Catch
        End Try

        Try
            fwrite.WriteLine("S0005 " & Trim(TB1_Snake05.Text))
            fwrite.WriteLine("T0005 " & Trim(TB2_Snake05.Text))
        Catch
        End Try

        Try
            fwrite.WriteLine("P0005 " & Trim(RTB_Snake05.Text))
        Catch
        End Try

        Try
            If Bild06 = "" Then
                Bild06 = RTB_Snake06.Text
            Else

            End If
        Catch
        End Try

        Try
            fwrite.WriteLine("B0006 " & Trim(Bild06))
        Catch
        End Try

        Try
            fwrite.WriteLine("S0006 " & Trim(TB1_Snake06.Text))
            fwrite.WriteLine("T0006 " & Trim(TB2_Snake06.Text))
        Catch
        End Try

        Try
            fwrite.WriteLine("P0006 " & Trim(RTB_Snake06.Text))
        Catch
        End Try

        Try
            If Bild07 = "" Then
                Bild07 = RTB_Snake07.Text
            Else

            End If
        Catch
        End Try

        Try
            fwrite.WriteLine("B0007 " & Trim(Bild07))
        Catch
        End Try

        Try
            fwrite.WriteLine("S0007 " & Trim(TB1_Snake07.Text))
            fwrite.WriteLine("T0007 " & Trim(TB2_Snake07.Text))
        Catch
        End Try

        Try
            fwrite.WriteLine("P0007 " & Trim(RTB_Snake07.Text))
        Catch
        End Try

        Try
            If Bild08 = "" Then
                Bild08 = RTB_Snake08.Text
            Else

            End If
        Catch
        End Try

        Try
            fwrite.WriteLine("B0008 " & Trim(Bild08))
        Catch
        End Try

        Try
            fwrite.WriteLine("S0008 " & Trim(TB1_Snake08.Text))
            fwrite.WriteLine("T0008 " & Trim(TB2_Snake08.Text))
        Catch
        End Try

        Try
            fwrite.WriteLine("P0008 " & Trim(RTB_Snake08.Text))
        Catch
        End Try


        ' Closing the StreamWriter flushes it and also closes the underlying FileStream.
        fwrite.Close()
        objDateiMacher = Nothing

        ' Only Bild01 is reset here; Bild02 to Bild08 keep their paths for the next save.
        Bild01 = ""

        MsgBox("Daten erfolgreich gespeichert!", MsgBoxStyle.Information, "Bilder speichern....")

        ' Clears the unsaved flag so Btn_Beenden closes without asking.
        Saveschalter = 0

    End Sub


    ' Picture 1 ----------------------------------------------------------------------
    Private Sub Btn_Picture01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture01.Click
        ' Lets the user pick an image for slot 1. All eight picture handlers share the
        ' OFD_Picture01 dialog and reset its FileName before showing it. If the chosen file is not
        ' an image, New Bitmap throws, the empty Catch skips the rest, and the slot, Bild01 and
        ' Saveschalter stay unchanged.
        Try
            Dim dateiname As String

            With OFD_Picture01
                ' Filter index 1 selects the *.jpg entry; the second entry allows any file.
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
            End With

            If OFD_Picture01.ShowDialog = Windows.Forms.DialogResult.OK Then

                dateiname = OFD_Picture01.FileName
                PB_Snake01.Refresh()
                ' New Bitmap(file) keeps the file open as long as the bitmap lives. BildSetzen
                ' disposes the previous image so that image's file is released.
                BildSetzen(PB_Snake01, New Bitmap(dateiname))
                PB_Snake01.SizeMode = PictureBoxSizeMode.StretchImage

                ' The path is stored twice: Bild01 becomes the B0001 line, and the rich text box
                ' becomes the P0001 line and the path handed to the Bild dialog on double-click.
                Bild01 = dateiname
                RTB_Snake01.Text = OFD_Picture01.FileName
                ' Marks unsaved changes for Btn_Beenden.
                Saveschalter = 1
            End If

        Catch
        End Try

    End Sub

    ' Picture 2 ------------------------------------------------------------------

    Private Sub Btn_Picture02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture02.Click

        ' Same flow and failure handling as slot 1, filling PB_Snake02, Bild02 and RTB_Snake02.
        Try
            Dim dateiname As String

            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
            End With

            If OFD_Picture01.ShowDialog = Windows.Forms.DialogResult.OK Then

                dateiname = OFD_Picture01.FileName
                PB_Snake02.Refresh()
                BildSetzen(PB_Snake02, New Bitmap(dateiname))
                PB_Snake02.SizeMode = PictureBoxSizeMode.StretchImage

                Bild02 = dateiname
                RTB_Snake02.Text = OFD_Picture01.FileName
                Saveschalter = 1
            End If

        Catch
        End Try

    End Sub

    ' Picture 3 -------------------------------------------------------------

    Private Sub Btn_Picture03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture03.Click

        ' Slot 3 version of the picture picker.
        Try
            Dim dateiname As String

            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
            End With

            If OFD_Picture01.ShowDialog = Windows.Forms.DialogResult.OK Then

                dateiname = OFD_Picture01.FileName
                PB_Snake03.Refresh()
                BildSetzen(PB_Snake03, New Bitmap(dateiname))
                PB_Snake03.SizeMode = PictureBoxSizeMode.StretchImage

                Bild03 = dateiname
                RTB_Snake03.Text = OFD_Picture01.FileName
                Saveschalter = 1
            End If

        Catch
        End Try

    End Sub

    ' Picture 4--------------------------------------------------------------------

    Private Sub Btn_Picture04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture04.Click

        ' Slot 4 version of the picture picker.
        Try
            Dim dateiname As String

            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
            End With

            If OFD_Picture01.ShowDialog = Windows.Forms.DialogResult.OK Then

                dateiname = OFD_Picture01.FileName
                PB_Snake04.Refresh()
                BildSetzen(PB_Snake04, New Bitmap(dateiname))
                PB_Snake04.SizeMode = PictureBoxSizeMode.StretchImage

                Bild04 = dateiname
                RTB_Snake04.Text = OFD_Picture01.FileName
                Saveschalter = 1
            End If

        Catch
        End Try

    End Sub

    ' Picture 5--------------------------------------------------------------------

    Private Sub Btn_Picture05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture05.Click

        ' Slot 5 version of the picture picker.
        Try
            Dim dateiname As String

            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
            End With

            If OFD_Picture01.ShowDialog = Windows.Forms.DialogResult.OK Then

                dateiname = OFD_Picture01.FileName
                PB_Snake05.Refresh()
                BildSetzen(PB_Snake05, New Bitmap(dateiname))
                PB_Snake05.SizeMode = PictureBoxSizeMode.StretchImage

                Bild05 = dateiname
                RTB_Snake05.Text = OFD_Picture01.FileName
                Saveschalter = 1
            End If

        Catch
        End Try

    End Sub

    ' Picture 6--------------------------------------------------------------------

    Private Sub Btn_Picture06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture06.Click

        ' Slot 6 version of the picture picker.
        Try
            Dim dateiname As String

            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
            End With

            If OFD_Picture01.ShowDialog = Windows.Forms.DialogResult.OK Then

                dateiname = OFD_Picture01.FileName
                PB_Snake06.Refresh()
                BildSetzen(PB_Snake06, New Bitmap(dateiname))
                PB_Snake06.SizeMode = PictureBoxSizeMode.StretchImage

                Bild06 = dateiname
                RTB_Snake06.Text = OFD_Picture01.FileName
                Saveschalter = 1
            End If

        Catch
        End Try

    End Sub

    ' Picture 7-----------------------------------------------------------------------------

    Private Sub Btn_Picture07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture07.Click

        ' Slot 7 version of the picture picker.
        Try
            Dim dateiname As String

            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
            End With

            If OFD_Picture01.ShowDialog = Windows.Forms.DialogResult.OK Then

                dateiname = OFD_Picture01.FileName
                PB_Snake07.Refresh()
                BildSetzen(PB_Snake07, New Bitmap(dateiname))
                PB_Snake07.SizeMode = PictureBoxSizeMode.StretchImage

                Bild07 = dateiname
                RTB_Snake07.Text = OFD_Picture01.FileName
                Saveschalter = 1
            End If

        Catch
        End Try

    End Sub

    ' Picture 8----------------------------------------------------------------------

    Private Sub Btn_Picture08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Picture08.Click

        ' Slot 8 version of the picture picker.
        Try
            Dim dateiname As String

            With OFD_Picture01
                .Filter = "Bild-Dateien (*.jpg)|*.jpg|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                .InitialDirectory = AppPath
                .Title = "Bilder"
                .FileName = ""
            End With

            If OFD_Picture01.ShowDialog = Windows.Forms.DialogResult.OK Then

                dateiname = OFD_Picture01.FileName
                PB_Snake08.Refresh()
                BildSetzen(PB_Snake08, New Bitmap(dateiname))
                PB_Snake08.SizeMode = PictureBoxSizeMode.StretchImage

                Bild08 = dateiname
                RTB_Snake08.Text = OFD_Picture01.FileName
                Saveschalter = 1
            End If

        Catch
        End Try

    End Sub


    ' Clear Bild -------------------------------------------------------------------------------

    ''' <summary>
    ''' Puts a picture into a slot and releases the one it held, so its file is not kept open.
    ''' </summary>
    Private Sub BildSetzen(ByVal Platz As PictureBox, ByVal Bild As Image)
        ' The old image is taken before the swap and disposed after it, so the box never holds a
        ' disposed image when it next paints. Passing Nothing just empties the box and releases
        ' the old image.
        Dim altesBild As Image = Platz.Image
        Platz.Image = Bild
        ' An empty box has nothing to dispose.
        If altesBild IsNot Nothing Then altesBild.Dispose()
    End Sub

    ''' <summary>
    ''' Acts only when slot 1's rich text box has text; an empty slot gets no prompt and no change.
    ''' </summary>
    Private Sub Btn_PB_Clear01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear01.Click
        If RTB_Snake01.Text <> "" Then

            ' Only a No answer stops the clear.
            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") =
            MsgBoxResult.No Then Exit Sub

            Try
                ' Disposes the shown image and empties the three texts and Bild01, so the next
                ' save writes empty B, S, T and P lines for this slot.
                BildSetzen(PB_Snake01, Nothing)
                TB1_Snake01.Text = ""
                TB2_Snake01.Text = ""
                RTB_Snake01.Text = ""
                Bild01 = ""
                Saveschalter = 1
            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same confirm-and-clear flow for slot 2.
    ''' </summary>
    Private Sub Btn_PB_Clear02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear02.Click
        If RTB_Snake02.Text <> "" Then

            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") =
            MsgBoxResult.No Then Exit Sub

            Try
                BildSetzen(PB_Snake02, Nothing)
                TB1_Snake02.Text = ""
                TB2_Snake02.Text = ""
                RTB_Snake02.Text = ""
                Bild02 = ""
                Saveschalter = 1
            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same confirm-and-clear flow for slot 3.
    ''' </summary>
    Private Sub Btn_PB_Clear03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear03.Click
        If RTB_Snake03.Text <> "" Then

            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") =
            MsgBoxResult.No Then Exit Sub

            Try
                BildSetzen(PB_Snake03, Nothing)
                TB1_Snake03.Text = ""
                TB2_Snake03.Text = ""
                RTB_Snake03.Text = ""
                Bild03 = ""
                Saveschalter = 1
            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same confirm-and-clear flow for slot 4.
    ''' </summary>
    Private Sub Btn_PB_Clear04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear04.Click
        If RTB_Snake04.Text <> "" Then

            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") =
            MsgBoxResult.No Then Exit Sub

            Try
                BildSetzen(PB_Snake04, Nothing)
                TB1_Snake04.Text = ""
                TB2_Snake04.Text = ""
                RTB_Snake04.Text = ""
                Bild04 = ""
                Saveschalter = 1
            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same confirm-and-clear flow for slot 5.
    ''' </summary>
    Private Sub Btn_PB_Clear05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear05.Click
        If RTB_Snake05.Text <> "" Then

            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") =
            MsgBoxResult.No Then Exit Sub

            Try
                BildSetzen(PB_Snake05, Nothing)
                TB1_Snake05.Text = ""
                TB2_Snake05.Text = ""
                RTB_Snake05.Text = ""
                Bild05 = ""
                Saveschalter = 1
            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same confirm-and-clear flow for slot 6.
    ''' </summary>
    Private Sub Btn_PB_Clear06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear06.Click
        If RTB_Snake06.Text <> "" Then

            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") =
            MsgBoxResult.No Then Exit Sub

            Try
                BildSetzen(PB_Snake06, Nothing)
                TB1_Snake06.Text = ""
                TB2_Snake06.Text = ""
                RTB_Snake06.Text = ""
                Bild06 = ""
                Saveschalter = 1
            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same confirm-and-clear flow for slot 7.
    ''' </summary>
    Private Sub Btn_PB_Clear07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear07.Click
        If RTB_Snake07.Text <> "" Then

            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") =
            MsgBoxResult.No Then Exit Sub

            Try
                BildSetzen(PB_Snake07, Nothing)
                TB1_Snake07.Text = ""
                TB2_Snake07.Text = ""
                RTB_Snake07.Text = ""
                Bild07 = ""
                Saveschalter = 1
            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same confirm-and-clear flow for slot 8.
    ''' </summary>
    Private Sub Btn_PB_Clear08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PB_Clear08.Click
        If RTB_Snake08.Text <> "" Then

            If MsgBox("Wollen Sie die Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Bilddaten löschen...") =
            MsgBoxResult.No Then Exit Sub

            Try
                BildSetzen(PB_Snake08, Nothing)
                TB1_Snake08.Text = ""
                TB2_Snake08.Text = ""
                RTB_Snake08.Text = ""
                Bild08 = ""
                Saveschalter = 1
            Catch
            End Try

        End If

    End Sub

    ' ALLE BILDER löschen --------------------------------------------------------------

    Private Sub Btn_Delete_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Delete_all.Click

        ' One confirmation clears every slot, with no check for slots that are already empty.
        If MsgBox("Wollen Sie wirklich ALLE Bilddaten wirklich entfernen?", MsgBoxStyle.YesNo, "Alle Bilddaten löschen...") =
       MsgBoxResult.No Then Exit Sub

        Try
            ' Images here are set to Nothing directly rather than through BildSetzen.
            PB_Snake01.Image = Nothing
            TB1_Snake01.Text = ""
            TB2_Snake01.Text = ""
            RTB_Snake01.Text = ""

            PB_Snake02.Image = Nothing
            TB1_Snake02.Text = ""
            TB2_Snake02.Text = ""
            RTB_Snake02.Text = ""

            PB_Snake03.Image = Nothing
            TB1_Snake03.Text = ""
            TB2_Snake03.Text = ""
            RTB_Snake03.Text = ""

            PB_Snake04.Image = Nothing
            TB1_Snake04.Text = ""
            TB2_Snake04.Text = ""
            RTB_Snake04.Text = ""

            PB_Snake05.Image = Nothing
            TB1_Snake05.Text = ""
            TB2_Snake05.Text = ""
            RTB_Snake05.Text = ""

            PB_Snake06.Image = Nothing
            TB1_Snake06.Text = ""
            TB2_Snake06.Text = ""
            RTB_Snake06.Text = ""

            PB_Snake07.Image = Nothing
            TB1_Snake07.Text = ""
            TB2_Snake07.Text = ""
            RTB_Snake07.Text = ""

            PB_Snake08.Image = Nothing
            TB1_Snake08.Text = ""
            TB2_Snake08.Text = ""
            RTB_Snake08.Text = ""

            ' With the rich text boxes also emptied, the save fallback finds "" too, so every B
            ' line is written empty.
            Bild01 = ""
            Bild02 = ""
            Bild03 = ""
            Bild04 = ""
            Bild05 = ""
            Bild06 = ""
            Bild07 = ""
            Bild08 = ""

            ' Marks the cleared gallery as unsaved.
            Saveschalter = 1
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Closes at once when nothing is unsaved. Otherwise it closes only on Yes, and No leaves the
    ''' form open.
    ''' </summary>
    Private Sub Btn_Beenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Beenden.Click
        If Saveschalter = 1 Then
            If MsgBox("Sie haben Ihre Änderungen noch nicht gespeichert, trotzdem Beenden?", MsgBoxStyle.YesNo, "Galerie beenden...") = MsgBoxResult.Yes Then
                Close()
            Else

            End If
        Else
            Close()
        End If

    End Sub
    ''' <summary>
    ''' Puts slot 1's rich-text path into the shared Bildname, shows a new Bild form modally, and
    ''' clears Bildname when it returns. Because ShowDialog blocks, Bildname holds the path only
    ''' while that dialog is open. An empty slot still opens the dialog, with an empty name.
    ''' </summary>
    Private Sub PB_Snake01_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Snake01.DoubleClick
        Try
            Bildname = RTB_Snake01.Text
        Catch
        End Try

        Dim frm As New Bild
        frm.ShowDialog()
        Bildname = ""
    End Sub


    ''' <summary>
    ''' Same as slot 1, passing RTB_Snake02's path.
    ''' </summary>
    Private Sub PB_Snake02_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Snake02.DoubleClick
        Try
            Bildname = RTB_Snake02.Text
        Catch
        End Try

        Dim frm As New Bild
        frm.ShowDialog()
        Bildname = ""
    End Sub

    ''' <summary>
    ''' Same as slot 1, passing RTB_Snake03's path.
    ''' </summary>
    Private Sub PB_Snake03_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Snake03.DoubleClick
        Try
            Bildname = RTB_Snake03.Text
        Catch
        End Try

        Dim frm As New Bild
        frm.ShowDialog()
        Bildname = ""
    End Sub

    ''' <summary>
    ''' Same as slot 1, passing RTB_Snake04's path.
    ''' </summary>
    Private Sub PB_Snake04_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Snake04.DoubleClick
        Try
            Bildname = RTB_Snake04.Text
        Catch
        End Try

        Dim frm As New Bild
        frm.ShowDialog()
        Bildname = ""
    End Sub

    ''' <summary>
    ''' Same as slot 1, passing RTB_Snake05's path.
    ''' </summary>
    Private Sub PB_Snake05_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Snake05.DoubleClick
        Try
            Bildname = RTB_Snake05.Text
        Catch
        End Try

        Dim frm As New Bild
        frm.ShowDialog()
        Bildname = ""
    End Sub

    ''' <summary>
    ''' Same as slot 1, passing RTB_Snake06's path.
    ''' </summary>
    Private Sub PB_Snake06_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Snake06.DoubleClick
        Try
            Bildname = RTB_Snake06.Text
        Catch
        End Try

        Dim frm As New Bild
        frm.ShowDialog()
        Bildname = ""
    End Sub

    ''' <summary>
    ''' Same as slot 1, passing RTB_Snake07's path.
    ''' </summary>
    Private Sub PB_Snake07_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Snake07.DoubleClick
        Try
            Bildname = RTB_Snake07.Text
        Catch
        End Try

        Dim frm As New Bild
        frm.ShowDialog()
        Bildname = ""
    End Sub

    ''' <summary>
    ''' Same as slot 1, passing RTB_Snake08's path.
    ''' </summary>
    Private Sub PB_Snake08_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PB_Snake08.DoubleClick
        Try
            Bildname = RTB_Snake08.Text
        Catch
        End Try

        Dim frm As New Bild
        frm.ShowDialog()
        Bildname = ""
    End Sub

End Class
