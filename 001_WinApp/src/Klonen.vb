' Creates a batch of consecutively numbered .csx record files in the program directory, one per
' animal, from a name prefix, a start number and a count. Loading the form fills the prefix from
' DateinameX, offers the existing .csx files in CB_10 and CB_01, and fills the Zeichnung and
' Gattung lists from Zeich.txt and Gattung.txt. Btn_OK_Click confirms the range and advances the
' number inside TB_Start itself. It skips or stops on names that already exist, writes the same
' keyed lines into each new file, and then closes the form.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Text

Public Class Klonen
    ''' <summary>
    ''' Text2, Sreader and strContents are shared by both list loaders, and each call overwrites
    ''' what the other left.
    ''' </summary>
    Public Text2() As String = Nothing
    Public AppPath As String
    Public Sreader As StreamReader
    Public strContents As String
    Public objDateiMacher As StreamWriter
    Public objDateiLeser As StreamReader
    Public NZahl As String
    ''' <summary>
    ''' VK1 and VK2 hold "0" or an empty string and are used only to build the preview name in the
    ''' confirmation message.
    ''' </summary>
    Public VK1 As String = ""
    Public VK2 As String = ""

    ''' <summary>
    ''' Paints the form as a vertical gradient from the first colour to the second. The rectangle
    ''' uses the outer form size, and the brush made on each paint is disposed right after use.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim FormRect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim myBrush As New LinearGradientBrush(FormRect, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)
        g.FillRectangle(myBrush, FormRect)
        myBrush.Dispose()
    End Sub
    Private Sub Klonen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every file this form reads or writes lives in the directory of the running executable.
        AppPath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Dim iLen = ""
        Try
            ' If DateinameX is Nothing, this throws and iLen stays an empty string, so the
            ' subtraction below fails and lands in its Catch.
            iLen = DateinameX.Length
        Catch ex As Exception
        End Try
        Try
            ' Drops the last four characters, so "Tier_01.csx" gives "Tier_01". A shorter name
            ' also throws, and the prefix is cleared for the user to type.
            TB_Bezeichnung.Text = Mid(DateinameX, 1, iLen - 4)
        Catch ex As Exception
            TB_Bezeichnung.Text = ""
            TB_Bezeichnung.Focus()
        End Try


        Try
            ' Both CB_10 and CB_01 get the same file names, which are later written as the E0X10
            ' and E0X01 lines.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(AppPath)
                Dim name As String = Path.GetFileName(foundFile)
                If name Like "*.csx" Then
                    CB_10.Items.Add(name)
                    CB_01.Items.Add(name)
                Else
                End If
            Next
        Catch
            MsgBox("Fehler beim auslesen des Programmverzeichnisses!", MsgBoxStyle.Critical)
            Me.Close()
        End Try
        Try
            ' Each loader shows its own error message, so these empty Catch blocks only keep one
            ' failure from stopping the other.
            Call Zeichnung_laden()
        Catch
        End Try
        Try
            Call Gattung_Laden()
        Catch
        End Try
    End Sub

    Public Sub Zeichnung_laden()
        Dim i_start As String = ""
        AppPath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Try
            ' The file is read in the ANSI code page. Lines are added until the first line of one
            ' character or less, so a blank line ends the list.
            Sreader = New StreamReader(AppPath + "\Zeich.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd
            Sreader.Close()
            ' The split is on CR LF, so a file with bare LF line ends gives a single element
            ' holding the whole text.
            Text2 = Split(strContents, vbNewLine)
            Dim iX0 As Integer = 0
            Dim iX1 As Integer = 0
            Dim iLaenge As Object = Text2.Length
            ' The While test never changes, so the loop ends only through the two Exit Do
            ' statements. A file ending in a line break ends with an empty element, which stops
            ' the loop.
            Do While Text2.Length = iLaenge
                With CB_Zeichnung.Items
                    If Text2.Length <= iX1 Then Exit Do
                    If Mid(Text2(iX0), 1, 999).Length > 1 Then

                        ' A length of 999 keeps at most the first 999 characters of a line. Items
                        ' are appended without clearing the list, so a second call adds every
                        ' entry again.
                        CB_Zeichnung.Items.Add(Mid(Text2(iX0), 1, 999))
                        iX0 = iX0 + 1
                        iX1 = iX1 + 1
                    Else
                        Exit Do
                    End If
                End With
            Loop
        Catch
            MsgBox("Fehler beim Auslesen der Zeichnungen...", MsgBoxStyle.Critical, "Zeichnungen laden...")
        End Try
    End Sub
    Public Sub Gattung_Laden()
        Dim i_start As String = ""
        AppPath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Try
            ' Read and split exactly as Zeich.txt is in Zeichnung_laden, with the same stop at the
            ' first line of one character or less.
            Sreader = New StreamReader(AppPath + "\Gattung.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd
            Sreader.Close()
            Text2 = Split(strContents, vbNewLine)
            Dim iX0 As Integer = 0
            Dim iX1 As Integer = 0
            Dim iLaenge As Object = Text2.Length
            Do While Text2.Length = iLaenge
                With CB_Gattung.Items
                    If Text2.Length <= iX1 Then Exit Do
                    If Mid(Text2(iX0), 1, 999).Length > 1 Then

                        CB_Gattung.Items.Add(Mid(Text2(iX0), 1, 999))
                        iX0 = iX0 + 1
                        iX1 = iX1 + 1
                    Else
                        Exit Do
                    End If
                End With
            Loop
        Catch
            MsgBox("Fehler beim Auslesen der Gattungen...", MsgBoxStyle.Critical, "Gattungen laden...")
        End Try
    End Sub

    Private Sub Btn_Kalender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Kalender.Click
        If MC_Datum.Visible = False Then
            MC_Datum.Visible = True
        Else
            MC_Datum.Visible = False
        End If
    End Sub

    Private Sub MC_Datum_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Datum.DateSelected
        ' The short date uses the current culture, and this text becomes the Z0101 line of each
        ' file.
        TB_GebDatum.Text = e.Start.ToShortDateString
        MC_Datum.Visible = False
        CB_Geschlecht.Focus()
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        ' With "001", VK1 and VK2 both become "0". With "01", only VK1 does. With "7", both stay
        ' empty.
        If TB_Start.Text Like "0*" Then
            VK1 = 0
        Else
            VK1 = ""
        End If
        If TB_Start.Text Like "00*" Then
            VK2 = 0
        Else
            VK2 = ""
        End If
        If TB_Start.Text = "" Then
            MsgBox("Bitte geben Sie die Startnummer ein!", MsgBoxStyle.Information, "Startnummer...")
            TB_Start.Focus()
            Exit Sub
        End If
        Dim AnlegBefehlX As Integer = 0
        Dim StartNX As Integer = 0
        Dim AngelegtX As Integer = 0
        ' CInt runs only after the empty check, on text that TB_Start_KeyPress has limited to
        ' digits, backspace and space.
        StartNX = CInt(TB_Start.Text)
        ' The second preview name is prefix, VK1, VK2 and start plus one: "001" shows ...002, "01"
        ' shows ...02 and "7" shows ...8. Answering No leaves without writing anything.
        If MsgBox("Wollen Sie wirklich " & NuD_Anzahl.Value & " Tiere mit der Bezeichnung" & Chr(13) & Chr(10) & TB_Bezeichnung.Text & TB_Start.Text & Chr(13) & Chr(10) & TB_Bezeichnung.Text & VK1 & VK2 & CDbl(TB_Start.Text) + 1 & Chr(13) & Chr(10) & "usw." & Chr(13) & Chr(10) & "anlegen?", vbYesNo, "Daten anlegen...") = MsgBoxResult.Yes Then

        Else
            Exit Sub
        End If
        ' The prefix is checked only after the confirmation, so an empty prefix is refused even
        ' after the user answered Yes.
        If TB_Bezeichnung.Text = "" Then
            MsgBox("Bitte geben Sie die zu vergebene Bezeichnung ein!", MsgBoxStyle.Critical, "Daten erfassen...")
            TB_Bezeichnung.Focus()
            Exit Sub

        End If

        ' Runs NuD_Anzahl.Value times. With a count of 0, no file is made and the form simply
        ' closes.
        For AnlegBefehlX = 0 To CInt(NuD_Anzahl.Value - 1)

            ' The first pass uses the number exactly as typed. Every later pass advances it first.
            If AnlegBefehlX = 0 Then

            Else

                StartNX = StartNX + 1
                ' The next name keeps the width of the current number, padded with leading zeros.
                ' With "001", 1 + 1 gives "002" and 9 + 1 gives "010". With "01", this gives "02".
                ' TB_Start keeps the current number, so each pass builds on the one before.
                TB_Start.Text = (CDbl(TB_Start.Text) + 1).ToString().PadLeft(TB_Start.Text.Length, "0"c)
            End If
            ' An existing file is never overwritten. Yes skips this number, which is already used
            ' up because TB_Start advanced first. No reports how many files were made and leaves
            ' the form open.
            If File.Exists(AppPath & "\" & TB_Bezeichnung.Text & TB_Start.Text & ".csx") Then
                If MsgBox("Die Bezeichnung existiert bereits!" & Chr(13) & Chr(10) & TB_Bezeichnung.Text & TB_Start.Text & ".csx" & Chr(13) & Chr(10) & "Soll mit dem nächsten Tier weiter gemacht werden?", MsgBoxStyle.YesNo, "Duplizieren fehlgeschlagen...") = MsgBoxResult.Yes Then
                    Continue For
                Else
                    MsgBox("Es wurden bereits :" & AngelegtX & " Tiere angelegt!", MsgBoxStyle.Information)
                    Exit Sub
                End If

            End If

            Try
                ' The StreamWriter creates the empty file, and closing it at once matters because
                ' the FileStream below opens with FileMode.Open, which needs the file to exist. A
                ' failure here stops the batch, and the files already written stay.
                objDateiMacher = New StreamWriter(AppPath & "\" & TB_Bezeichnung.Text & TB_Start.Text & ".csx")
            Catch
                MsgBox("Fehler beim Anlegen der Datei!" & Chr(13) & Chr(10) & TB_Bezeichnung.Text & TB_Start.Text & ".csx", MsgBoxStyle.Critical, "Daten anlegen...")
                Exit Sub
            End Try
            objDateiMacher.Close()
            Dim objDateiStream As New FileStream(AppPath & "\" & TB_Bezeichnung.Text & TB_Start.Text & ".csx", FileMode.Open)
            ' The ANSI code page matches the encoding the loaders read with.
            Dim StreamX As New StreamWriter(objDateiStream, System.Text.Encoding.Default)
            ' Each line is a key, a space and a value. Z0000 stamps the creation time in the
            ' current culture's format, and the keys after E0X01 get fixed starting values.
            StreamX.WriteLine("Z0000 " & DateTime.Now)
            StreamX.WriteLine("Z0101 " & Trim(TB_GebDatum.Text))
            StreamX.WriteLine("Z0102 " & Trim(CB_Geschlecht.Text))
            StreamX.WriteLine("Z0103 " & Trim(CB_Zeichnung.Text))
            StreamX.WriteLine("E0X10 " & Trim(CB_10.Text))
            StreamX.WriteLine("E0X01 " & Trim(CB_01.Text))
            StreamX.WriteLine("KAUF ")
            StreamX.WriteLine("VKAM ")
            StreamX.WriteLine("VKEU ")
            StreamX.WriteLine("VKAN ")
            StreamX.WriteLine("KAEU ")
            StreamX.WriteLine("KAVO ")
            StreamX.WriteLine("FINT 7")
            Try
                StreamX.WriteLine("LFUT 01.01.1901")
            Catch
            End Try
            Try
                StreamX.WriteLine("NFUT ")
            Catch
            End Try
            Try
                StreamX.WriteLine("FVER Normal")
            Catch
            End Try
            Try
                StreamX.WriteLine("FRE3 ")
            Catch
            End Try
            StreamX.WriteLine("BILD ")
            Try
                StreamX.WriteLine("GATT1 " & CB_Gattung.Text)
            Catch
            End Try
            Try
                StreamX.WriteLine("FIAN 0")
            Catch
            End Try

            StreamX.WriteLine("FREI3 ")


            StreamX.Close()
            ' Counts only files actually written, for the message shown when the user stops at a
            ' duplicate.
            AngelegtX = AngelegtX + 1
            objDateiMacher = Nothing
        Next
        Me.Close()
    End Sub

    Private Sub TB_Start_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Start.KeyPress
        ' Only codes 48 to 57 (digits), 8 (backspace) and 32 (space) reach the text box. Every
        ' other key is swallowed by setting Handled.
        Select Case Asc(e.KeyChar)
            Case 48 To 57, 8, 32
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Btn_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Help.Click
        ' The example here, a start of 001 and a count of 12, yields names ending 001 to 012
        ' through the zero padding in Btn_OK_Click.
        MsgBox("Diese Funktion dient der Anlegung von Jungtieren mit " & Chr(13) & Chr(10) & _
               "fortlaufenden Nummern. Sie können hier eine Bezeichnung vergeben wie " & Chr(13) & Chr(10) & _
               "z.B. 1201_Anerythristic_ als Startnummer die 001 oder 01 verwenden. " & Chr(13) & Chr(10) & _
               "Dann geben Sie die Anzahl der Tiere ein die aus diesem Schlupf entstanden sind " & Chr(13) & Chr(10) & _
               "z.B. 12. Dann einfach noch die Elterntiere / Geburtsdatum / Zeichnung etc. " & Chr(13) & Chr(10) & _
               "auswählen und die ->Erstellen<- Schaltfläche auswählen. Nun werden automatisch" & _
               Chr(13) & Chr(10) & "die Tiere 1201_Anerythristic_001 - 1201_Anerythristic_002 - usw. angelegt." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Nach diesem Vorgang könnnen dann die Geschlechter und Geburtsdaten angepasst werden.", MsgBoxStyle.OkOnly, "Info...")
    End Sub
End Class
