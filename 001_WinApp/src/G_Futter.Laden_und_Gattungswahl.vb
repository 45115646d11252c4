' Loads settings and master data when the form opens, paints a vertical gradient background, and
' fills a name list with the animal files of the selected genus, coloring each entry by the code
' it holds. On load, values come from Config.ini and four loaders run in turn. GattungsAuswahl
' scans AppPathV for .csx files and keeps those whose 19th line (index 18) names the genus shown
' in CB_Gattungen. It then reads the color settings and calls Geschlechter_Farbig, which rereads
' each listed file from AppPath to set its text color. The form-wide Sreader, strContents and
' Text1 carry each file's text between these steps.
Imports System.IO
Partial Public Class G_Futter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the mask one position at a time: '#' needs a numeric character, '&amp;' accepts
    ''' anything, and any other mask character must match literally. Inputs of different length
    ''' return False, and so does an empty input with an empty mask, because the loop never runs.
    ''' Example: "12-3" against "##-#" gives True, while "1a-3" fails at position 2.
    ''' </summary>
    Public Function CheckInputMask(ByVal sInput As String, ByVal sMask As String) As Boolean
        Dim d As Integer
        CheckInputMask = False
        If Len(sInput) = Len(sMask) Then
            For d = 1 To Len(sMask)
                Select Case Mid$(sMask, d, 1)
                    Case "#"
                        CheckInputMask = IsNumeric(Mid$(sInput, d, 1))
                    Case "&"
                        CheckInputMask = True
                    Case Else
                        CheckInputMask = Mid$(sInput, d, 1) = Mid$(sMask, d, 1)
                End Select

                ' Stopping at the first mismatch keeps a later match from overwriting the False.
                If Not CheckInputMask Then Exit For
            Next
        End If
    End Function

    ''' <summary>
    ''' Fills the whole client area with the first configured color at the top, blending into the
    ''' second at the bottom.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim rec As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim br As New Drawing2D.LinearGradientBrush(rec, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(br, rec)
        br.Dispose()
    End Sub

    ''' <summary>
    ''' Each step has its own Try, so a missing setting leaves the earlier value in place and the
    ''' remaining steps still run.
    ''' </summary>
    Private Sub G_Futter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            O_Gattung = INIGetValue(".\Config.ini", "Gattung", "Text")
        Catch
        End Try

        Try
            Lbl_Gattungen.Text = O_Gattung
        Catch
            Lbl_Gattungen.Text = "Gattung"
        End Try
        Try
            O_Futterbestaende = INIGetValue(".\Config.ini", "Stammdaten", "Futterbestand")
        Catch
        End Try
        Try
            TB_TagF.Text = Date.Today
        Catch
        End Try
        Try
            ' Me.Close does not leave this handler, so the loaders that follow still run after a
            ' failure and can show their own messages.
            Call Zeichnung_laden()
        Catch
            MsgBox("Kann Datei <Zeich.txt> nicht laden!", MsgBoxStyle.Critical, "Stammdaten laden...")
            Me.Close()
        End Try
        Try
            Call Futter_laden()
        Catch
            MsgBox("Kann Datei <Futter.txt> nicht laden!", MsgBoxStyle.Critical, "Stammdaten laden...")
            Me.Close()
        End Try
        Try
            Call Terra_laden()
        Catch
            MsgBox("Kann Datei <Terra.txt> nicht laden!", MsgBoxStyle.Critical, "Stammdaten laden...")
            Me.Close()
        End Try
        Try
            Call Gattung_Laden()
        Catch
            MsgBox("Kann Datei <Gattung.txt> nicht laden!", MsgBoxStyle.Critical, "Stammdaten laden...")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The three lists are cleared first so that repeated calls do not add duplicate entries.
    ''' </summary>
    Public Sub GattungsAuswahl()
        LV_Namen.Items.Clear()
        CB_10.Items.Clear()
        CB_01.Items.Clear()
        Try
            ' An error while listing the folder ends the scan silently and keeps the entries
            ' already added.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(AppPathV)
                Dim myFileInfo = System.IO.Path.GetFileName(foundFile)
                If myFileInfo Like "*.csx" Then
                    ' The animal files are read in the system ANSI code page they are written in.
                    Try
                        Sreader = New StreamReader(AppPathV & "\" & myFileInfo, System.Text.Encoding.Default)
                        strContents = Sreader.ReadToEnd()
                        Sreader.Close()
                    Catch
                        ' A file that cannot be read is skipped, and the scan moves on to the next
                        ' one.
                        Continue For
                    End Try
                    Text1 = Split(strContents, vbNewLine)
                    Try
                        ' If that line has no space, InStr returns 0 and Mid throws. The Catch
                        ' then empties CB_Gattung.
                        CB_Gattung.Text = Trim(Mid(Text1(18), InStr(1, Text1(18), " "), 999))
                    Catch
                        CB_Gattung.Text = ""
                    End Try
                    ' CB_Gattung serves as scratch space for the parsed genus. Mid starts at the
                    ' space itself, so Trim is needed. For "X Python", InStr gives 2, Mid returns
                    ' " Python", and Trim gives "Python". The file is listed only if this exactly
                    ' equals CB_Gattungen.Text.
                    If CB_Gattung.Text = CB_Gattungen.Text Then
                        LV_Namen.Items.Add(myFileInfo)
                        CB_10.Items.Add(myFileInfo)
                        CB_01.Items.Add(myFileInfo)
                    End If
                Else
                    ' keine Datei mit passender Endung
                End If
            Next
        Catch
        End Try
        Try
            ' Missing color settings fall back to "Schwarz" (black).
            O_Farbig01 = INIGetValue(".\Config.ini", "Design", "Farbe01")
            O_Farbig10 = INIGetValue(".\Config.ini", "Design", "Farbe10")
            O_Farbig001 = INIGetValue(".\Config.ini", "Design", "Farbe001")
            If O_Farbig01 = "" Then O_Farbig01 = "Schwarz"
            If O_Farbig10 = "" Then O_Farbig10 = "Schwarz"
            If O_Farbig001 = "" Then O_Farbig001 = "Schwarz"
        Catch
        End Try
        Try
            Geschlechter_Farbig()
        Catch
        End Try
        Try
            Btn_Alle.Enabled = True
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Maps each configured color name to a Color. An unrecognized name leaves the default, empty
    ''' Color. Each listed file is then read from AppPath, and the value after the first space on
    ''' its third line (index 2) picks the color: "0.1" uses f01, "1.0" uses f10, "0.0.1" uses f001.
    ''' Any other value leaves the item unchanged.
    ''' </summary>
    Public Sub Geschlechter_Farbig()
        Dim f01, f10, f001 As System.Drawing.Color
        Try
            If O_Farbig01 = "Schwarz" Then f01 = System.Drawing.Color.Black
            If O_Farbig01 = "Blau" Then f01 = System.Drawing.Color.Blue
            If O_Farbig01 = "Rot" Then f01 = System.Drawing.Color.Red
            If O_Farbig01 = "Gelb" Then f01 = System.Drawing.Color.Yellow
            If O_Farbig01 = "Grün" Then f01 = System.Drawing.Color.Green
            If O_Farbig01 = "Rosa" Then f01 = System.Drawing.Color.Pink
            If O_Farbig01 = "Orange" Then f01 = System.Drawing.Color.Orange
            If O_Farbig01 = "Khaki" Then f01 = System.Drawing.Color.Khaki
            If O_Farbig01 = "Hellblau" Then f01 = System.Drawing.Color.Cyan
            If O_Farbig01 = "Lila" Then f01 = System.Drawing.Color.DarkViolet
            If O_Farbig01 = "Braun" Then f01 = System.Drawing.Color.Chocolate
            If O_Farbig10 = "Schwarz" Then f10 = System.Drawing.Color.Black
            If O_Farbig10 = "Blau" Then f10 = System.Drawing.Color.Blue
            If O_Farbig10 = "Rot" Then f10 = System.Drawing.Color.Red
            If O_Farbig10 = "Gelb" Then f10 = System.Drawing.Color.Yellow
            If O_Farbig10 = "Grün" Then f10 = System.Drawing.Color.Green
            If O_Farbig10 = "Rosa" Then f10 = System.Drawing.Color.Pink
            If O_Farbig10 = "Orange" Then f10 = System.Drawing.Color.Orange
            If O_Farbig10 = "Khaki" Then f10 = System.Drawing.Color.Khaki
            If O_Farbig10 = "Hellblau" Then f10 = System.Drawing.Color.Cyan
            If O_Farbig10 = "Lila" Then f10 = System.Drawing.Color.DarkViolet
            If O_Farbig10 = "Braun" Then f10 = System.Drawing.Color.Chocolate
            If O_Farbig001 = "Schwarz" Then f001 = System.Drawing.Color.Black
            If O_Farbig001 = "Blau" Then f001 = System.Drawing.Color.Blue
            If O_Farbig001 = "Rot" Then f001 = System.Drawing.Color.Red
            If O_Farbig001 = "Gelb" Then f001 = System.Drawing.Color.Yellow
            If O_Farbig001 = "Grün" Then f001 = System.Drawing.Color.Green
            If O_Farbig001 = "Rosa" Then f001 = System.Drawing.Color.Pink
            If O_Farbig001 = "Orange" Then f001 = System.Drawing.Color.Orange
            If O_Farbig001 = "Khaki" Then f001 = System.Drawing.Color.Khaki
            If O_Farbig001 = "Hellblau" Then f001 = System.Drawing.Color.Cyan
            If O_Farbig001 = "Lila" Then f001 = System.Drawing.Color.DarkViolet
            If O_Farbig001 = "Braun" Then f001 = System.Drawing.Color.Chocolate
            Dim i As Integer
            ' One exception, such as a short file or a missing space, ends the loop, and the
            ' remaining items keep their current color.
            For i = 0 To LV_Namen.Items.Count - 1
                Sreader = New StreamReader(AppPath & "\" & LV_Namen.Items.Item(i).Text, System.Text.Encoding.Default)
                strContents = Sreader.ReadToEnd()
                Sreader.Close()
                Text1 = Split(strContents, vbNewLine)
                If Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "0.1" Then
                    LV_Namen.Items.Item(i).ForeColor = f01
                ElseIf Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "1.0" Then
                    LV_Namen.Items.Item(i).ForeColor = f10
                ElseIf Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "0.0.1" Then
                    LV_Namen.Items.Item(i).ForeColor = f001
                End If
            Next
        Catch
        End Try
    End Sub
End Class
