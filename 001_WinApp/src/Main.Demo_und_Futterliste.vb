' Holds startup and display helpers for the Main form: layout changes when the weight option is
' off, a beta-expiry notice, reading a license line from an encrypted key file, coloring list and
' tree entries by a gender code, demo-version restrictions, and loading food names from
' Futter.txt. The methods work on form controls and on class-level fields such as AppPath,
' AppPathV, Sreader, strContents, Text1 and Text3. Futter_laden sets AppPath to the program
' folder, and Decrypt and Geschlechter_Farbig build their file paths from AppPath.
' Geschlechter_Farbig takes each gender code from a file, while Geschlechter_Farbig2 takes it from
' CB_Gender.
Imports System
Imports System.IO
Imports System.Globalization.CultureInfo
Imports System.Text
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when O_Gewicht is -1. It hides the weight label and text box and moves and resizes
    ''' the other panels and the tree to fixed pixel positions. For any other value the layout stays
    ''' as it is.
    ''' </summary>
    Public Sub Gewichtausblenden()
        If O_Gewicht = -1 Then
            Label17.Visible = False
            TB_Gewicht.Visible = False
            ' A width of 0 hides the fourth column but keeps it, with its subitems, in the list.
            LV_Zeiten.Columns(3).Width = 0
            LV_Zeiten.Refresh()
            LV_Zeiten.Size = New System.Drawing.Size(254, 269)
            Pnl_Futtertiere.Location = New Point(473, 27)
            Btn_ZDate.Location = New Point(456, 47)
            Btn_Kalender_Futter.Location = New Point(456, 71)
            Pnl_Details.Location = New Point(473, 345)
            Pnl_Gewicht.Location = New Point(453, 383)
            Pnl_Gewicht.Size = New Point(309, 226)
            Pnl_Kosten.Location = New Point(792, 347)
            Pnl_Allgemein.Location = New Point(212, 27)
            TV_Snakes.Size = New System.Drawing.Size(206, 373)
            Pnl_letzteVerpaarung.Location = New Point(222, 534)
        End If
    End Sub

    ''' <summary>
    ''' Runs three independent checks, each in its own Try with an empty Catch, so a failing
    ''' conversion skips only that check. Each check that passes shows the same notice, and the
    ''' program keeps running afterwards.
    ''' </summary>
    Public Sub Betatest()
        Try
            ' CDate parses the literal with the current culture; if that throws, the notice is
            ' skipped.
            If Date.Today > CDate("30.03.2011") Then
                MsgBox("Die Testphase der Betaversion ist abgelaufen!" & vbCrLf & "Bitte kontaktieren Sie Uns für die aktuelle Version" & vbCrLf & "mehr Info´s unter http://www.snake-shop.example", MsgBoxStyle.Information, "Beta-Version")
            End If
        Catch
        End Try
        Try
            ' The text of TB_TagF is compared with the literal as a string, not converted to a
            ' date.
            If TB_TagF.Text > "30.03.2011" Then
                MsgBox("Die Testphase der Betaversion ist abgelaufen!" & vbCrLf & "Bitte kontaktieren Sie Uns für die aktuelle Version" & vbCrLf & "mehr Info´s unter http://www.snake-shop.example", MsgBoxStyle.Information, "Beta-Version")
            End If
        Catch
        End Try
        Try
            If TB_HautDat.Text > "30.03.2011" Then
                MsgBox("Die Testphase der Betaversion ist abgelaufen!" & vbCrLf & "Bitte kontaktieren Sie Uns für die aktuelle Version" & vbCrLf & "mehr Info´s unter http://www.snake-shop.example", MsgBoxStyle.Information, "Beta-Version")
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hashes sPwd with MD5 to get the key and reads the IV from key.ini. It decrypts the rest of
    ''' the file and shows its first line in TS_Register. A line starting with "Registriert für:"
    ''' lets the caller continue; any other line shows a message and exits the application. There is
    ''' no Try, so a missing file or a decryption error throws to the caller.
    ''' </summary>
    Public Sub Decrypt()
        Dim Wert As Integer
        Dim crStream As CryptoStream
        Dim keyFile As FileStream
        Dim binInitVect() As Byte
        Dim binKey() As Byte
        Dim md5Hasher As MD5CryptoServiceProvider
        'Die MD5-Laenge bestimmen

        Dim myRijndael As New System.Security.Cryptography.RijndaelManaged
        ' 16 bytes is the length of both the IV buffer and the MD5 hash, so the Rijndael key is
        ' 128 bits.
        Wert = 16

        'Verschluesselung vorbereiten
        md5Hasher = New MD5CryptoServiceProvider()
        binKey = md5Hasher.ComputeHash(Encoding.UTF8.GetBytes(sPwd))
        md5Hasher.Clear()
        keyFile = New FileStream(AppPath + "\key.ini", FileMode.Open)


        binInitVect = New Byte(15) {}
        ' The IV is the first 16 bytes of the file. The CryptoStream then reads on from that
        ' position, so the ciphertext is the rest of the file.
        keyFile.Read(binInitVect, 0, Wert)
        myRijndael.IV = binInitVect
        myRijndael.Key = binKey

        crStream = New CryptoStream(keyFile, myRijndael.CreateDecryptor(), CryptoStreamMode.Read)

        Dim keyReader As StreamReader = New StreamReader(crStream)

        ' If the decrypted text is empty, ReadLine returns Nothing and the label becomes just "
        ' |", which then fails the Like test below.
        TS_Register.Text = (keyReader.ReadLine) + " |"
        keyReader.Close()
        crStream.Close()
        keyFile.Close()
        myRijndael.Clear()
        ' The trailing * matches any rest of the line, including the appended " |".
        If TS_Register.Text Like "Registriert für:*" Then
            Exit Sub
        Else
            MsgBox("Sie besitzen keine lizensierte Version!" & vbCrLf & "Sie können kostenlos eine Lizenz unter http://www.snake-shop.example beantragen.", MsgBoxStyle.Critical, "Schlüsseldatei nicht gefunden...")
            ' Application.Exit closes the forms, and this Sub then returns normally to its caller.
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Maps three option strings to colors. Then it colors each LV_Namen item by the gender code
    ''' found in the file named by that item's text.
    ''' </summary>
    Public Sub Geschlechter_Farbig()
        Dim Col3 As Color
        Dim Col1 As Color
        Dim Col2 As Color

        Try
            Dim zaehler1 As Integer
            zaehler1 = 0


            ' Each option is checked against all eleven names. A value that matches none leaves
            ' that color at its default Color value.
            If O_Farbig01 = "Schwarz" Then
                Col1 = Color.Black
            End If
            If O_Farbig01 = "Blau" Then
                Col1 = Color.Blue
            End If
            If O_Farbig01 = "Rot" Then
                Col1 = Color.Red
            End If
            If O_Farbig01 = "Gelb" Then
                Col1 = Color.Yellow
            End If
            If O_Farbig01 = "Grün" Then
                Col1 = Color.Green
            End If
            If O_Farbig01 = "Rosa" Then
                Col1 = Color.Pink
            End If
            If O_Farbig01 = "Orange" Then
                Col1 = Color.Orange
            End If
            If O_Farbig01 = "Khaki" Then
                Col1 = Color.Khaki
            End If
            If O_Farbig01 = "Hellblau" Then
                Col1 = Color.Cyan
            End If
            If O_Farbig01 = "Lila" Then
                Col1 = Color.DarkViolet
            End If
            If O_Farbig01 = "Braun" Then
                Col1 = Color.Chocolate
            End If

            If O_Farbig10 = "Schwarz" Then
                Col2 = Color.Black
            End If
            If O_Farbig10 = "Blau" Then
                Col2 = Color.Blue
            End If
            If O_Farbig10 = "Rot" Then
                Col2 = Color.Red
            End If
            If O_Farbig10 = "Gelb" Then
                Col2 = Color.Yellow
            End If
            If O_Farbig10 = "Grün" Then
                Col2 = Color.Green
            End If
            If O_Farbig10 = "Rosa" Then
                Col2 = Color.Pink
            End If
            If O_Farbig10 = "Orange" Then
                Col2 = Color.Orange
            End If
            If O_Farbig10 = "Khaki" Then
                Col2 = Color.Khaki
            End If
            If O_Farbig10 = "Hellblau" Then
                Col2 = Color.Cyan
            End If
            If O_Farbig10 = "Lila" Then
                Col2 = Color.DarkViolet
            End If
            If O_Farbig10 = "Braun" Then
                Col2 = Color.Chocolate
            End If

            If O_Farbig001 = "Schwarz" Then
                Col3 = Color.Black
            End If
            If O_Farbig001 = "Blau" Then
                Col3 = Color.Blue
            End If
            If O_Farbig001 = "Rot" Then
                Col3 = Color.Red
            End If
            If O_Farbig001 = "Gelb" Then
                Col3 = Color.Yellow
            End If
            If O_Farbig001 = "Grün" Then
                Col3 = Color.Green
            End If
            If O_Farbig001 = "Rosa" Then
                Col3 = Color.Pink
            End If
            If O_Farbig001 = "Orange" Then
                Col3 = Color.Orange
            End If
            If O_Farbig001 = "Khaki" Then
                Col3 = Color.Khaki
            End If
            If O_Farbig001 = "Hellblau" Then
                Col3 = Color.Cyan
            End If
            If O_Farbig001 = "Lila" Then
                Col3 = Color.DarkViolet
            End If
            If O_Farbig001 = "Braun" Then
                Col3 = Color.Chocolate
            End If

            ' Any exception, such as a missing file or a file with fewer than three lines, jumps
            ' to the empty Catch. The loop then ends and later items stay uncolored.
            For zaehler1 = 0 To LV_Namen.Items.Count - 1

                ' Each item's text is a file name relative to AppPath, read in the ANSI code page.
                Sreader = New System.IO.StreamReader(AppPath & "\" & LV_Namen.Items.Item(zaehler1).Text, System.Text.Encoding.Default)
                strContents = Sreader.ReadToEnd()
                Sreader.Close()
                Text1 = Split(strContents, vbNewLine)
                ' The code is the trimmed text from the first space of the third line onward. For
                ' the line "Geschlecht 1.0", InStr gives 11, Mid gives " 1.0" and Trim gives
                ' "1.0", so the item gets Col2. A line with no space makes InStr return 0, Mid
                ' then throws, and the loop ends. A code other than the three leaves the item's
                ' color unchanged.
                If Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "0.1" Then
                    LV_Namen.Items.Item(zaehler1).ForeColor = Col1
                Else
                    If Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "1.0" Then
                        LV_Namen.Items.Item(zaehler1).ForeColor = Col2
                    Else
                        If Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "0.0.1" Then
                            LV_Namen.Items.Item(zaehler1).ForeColor = Col3
                        End If
                    End If
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same three colors, but takes the gender code from CB_Gender instead of from a
    ''' file. It colors the tree nodes whose text matches the selected node.
    ''' </summary>
    Public Sub Geschlechter_Farbig2()
        Dim Col3 As Color
        Dim Col1 As Color
        Dim Col2 As Color

        Try

            If O_Farbig01 = "Schwarz" Then
                Col1 = Color.Black
            End If
            If O_Farbig01 = "Blau" Then
                Col1 = Color.Blue
            End If
            If O_Farbig01 = "Rot" Then
                Col1 = Color.Red
            End If
            If O_Farbig01 = "Gelb" Then
                Col1 = Color.Yellow
            End If
            If O_Farbig01 = "Grün" Then
                Col1 = Color.Green
            End If
            If O_Farbig01 = "Rosa" Then
                Col1 = Color.Pink
            End If
            If O_Farbig01 = "Orange" Then
                Col1 = Color.Orange
            End If
            If O_Farbig01 = "Khaki" Then
                Col1 = Color.Khaki
            End If
            If O_Farbig01 = "Hellblau" Then
                Col1 = Color.Cyan
            End If
            If O_Farbig01 = "Lila" Then
                Col1 = Color.DarkViolet
            End If
            If O_Farbig01 = "Braun" Then
                Col1 = Color.Chocolate
            End If

            If O_Farbig10 = "Schwarz" Then
                Col2 = Color.Black
            End If
            If O_Farbig10 = "Blau" Then
                Col2 = Color.Blue
            End If
            If O_Farbig10 = "Rot" Then
                Col2 = Color.Red
            End If
            If O_Farbig10 = "Gelb" Then
                Col2 = Color.Yellow
            End If
            If O_Farbig10 = "Grün" Then
                Col2 = Color.Green
            End If
            If O_Farbig10 = "Rosa" Then
                Col2 = Color.Pink
            End If
            If O_Farbig10 = "Orange" Then
                Col2 = Color.Orange
            End If
            If O_Farbig10 = "Khaki" Then
                Col2 = Color.Khaki
            End If
            If O_Farbig10 = "Hellblau" Then
                Col2 = Color.Cyan
            End If
            If O_Farbig10 = "Lila" Then
                Col2 = Color.DarkViolet
            End If
            If O_Farbig10 = "Braun" Then
                Col2 = Color.Chocolate
            End If

            If O_Farbig001 = "Schwarz" Then
                Col3 = Color.Black
            End If
            If O_Farbig001 = "Blau" Then
                Col3 = Color.Blue
            End If
            If O_Farbig001 = "Rot" Then
                Col3 = Color.Red
            End If
            If O_Farbig001 = "Gelb" Then
                Col3 = Color.Yellow
            End If
            If O_Farbig001 = "Grün" Then
                Col3 = Color.Green
            End If
            If O_Farbig001 = "Rosa" Then
                Col3 = Color.Pink
            End If
            If O_Farbig001 = "Orange" Then
                Col3 = Color.Orange
            End If
            If O_Farbig001 = "Khaki" Then
                Col3 = Color.Khaki
            End If
            If O_Farbig001 = "Hellblau" Then
                Col3 = Color.Cyan
            End If
            If O_Farbig001 = "Lila" Then
                Col3 = Color.DarkViolet
            End If
            If O_Farbig001 = "Braun" Then
                Col3 = Color.Chocolate
            End If

            ' Only second-level nodes are compared, and every child with the same text as the
            ' selection is colored. With no node selected, SelectedNode is Nothing, the first
            ' comparison throws and the empty Catch ends the method.
            For Each node As TreeNode In TV_Snakes.Nodes
                For Each child As TreeNode In node.Nodes
                    If child.Text = TV_Snakes.SelectedNode.Text Then
                        If CB_Gender.Text = "0.1" Then
                            child.ForeColor = Col1
                        Else
                            If CB_Gender.Text = "1.0" Then
                                child.ForeColor = Col2
                            Else
                                If CB_Gender.Text = "0.0.1" Then
                                    child.ForeColor = Col3
                                End If
                            End If
                        End If
                    End If
                Next
            Next
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Sets demo-mode labels, disables backups and shows the beta label. The new-animal menu item
    ''' is disabled only when LV_Namen holds two or more items; with zero or one item it stays
    ''' enabled.
    ''' </summary>
    Public Sub Demoversion()
        'Testversion
        If LV_Namen.Items.Count > 1 Then
            NeueKornnatterToolStripMenuItem.Enabled = False
        End If
        TS_Website.Text = "Herausgeber: http://www.snake-shop.example - http://www.snake-breeder.example |"
        TS_VersionStat.Text = "Version: Demoversion - maximal ein Tier - einige Funktionen deaktiviert"
        BackupErstellenToolStripMenuItem.Enabled = False
        Lbl_Beta.Visible = True
    End Sub 'Demoversion
    Public Sub Futter_Anzahl()

        ' An existing anzahl.txt is left untouched.
        If File.Exists(AppPathV & "\anzahl.txt") Then
            Exit Sub
        Else
            ' The new file is created in AppPathV, not AppPath.
            Dim fs As New FileStream(AppPathV & "\anzahl.txt", FileMode.Create)
            Dim sw As New StreamWriter(fs)
            ' WriteLine("") writes only a line break, so the file holds one empty line.
            sw.WriteLine("")
            sw.Close()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets AppPath to the folder of the running assembly and reads Futter.txt from there. It adds
    ''' one name per line to CB_Arten. If anything in the Try throws, it offers to create a default
    ''' Futter.txt in AppPathV; if the user declines, the application exits.
    ''' </summary>
    Public Sub Futter_laden()
        Dim tmpStr As String = ""
        AppPath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)

        'Datei Futter.txt fehlt
        Try
            Dim indexOfFirstNewLine As Integer

            Sreader = New System.IO.StreamReader(AppPath & "\Futter.txt", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()

            Text3 = Split(strContents, vbNewLine)



            Dim zeilen As Integer = Nothing
            Dim Anzahl As Integer
            Anzahl = 0


            ' The line is chosen by zeilen, not by the For counter, and zeilen advances only when
            ' a name is added. Anzahl counts the added names, and the check below ends loading
            ' once every line is used.
            For zeilen1 As Integer = 0 To Text3.Length

                Dim verg_Futter As System.Windows.Forms.ComboBox.ObjectCollection
                verg_Futter = CB_Zeichnung.Items

                If Text3.Length <= Anzahl Then
                    Exit Sub
                End If

                Dim Futtername As String
                Futtername = ""
                Try
                    ' LastIndexOf gives a zero-based position, and Mid starts counting at one, so
                    ' Mid(line, 1, index) takes exactly the text before the last "Euro". For "Maus
                    ' XL Euro 1,30 …" the index is 8, which yields "Maus XL ".
                    indexOfFirstNewLine = Text3(zeilen).LastIndexOf("Euro")
                Catch
                End Try
                Try
                    ' If the line has no "Euro", the index is -1 and Mid throws. The Catch leaves
                    ' Futtername as "".
                    Futtername = Trim(Mid(Text3(zeilen), 1, indexOfFirstNewLine))
                Catch
                End Try
                ' The string "-1" is converted for the numeric comparison. In the first two lines
                ' a missing "Euro" does not stop loading; a line longer than two characters is
                ' then added as an empty name.
                If zeilen > 1 And indexOfFirstNewLine = "-1" Then
                    Exit Sub
                Else
                    ' A line of two characters or fewer stops loading. This includes the empty
                    ' string produced by a trailing line break.
                    If Mid(Text3(zeilen), 1, 999).Length > 2 Then
                        CB_Arten.Items.Add(Futtername)
                        zeilen = zeilen + 1
                        Anzahl = Anzahl + 1
                    Else
                        Exit Sub
                    End If

                End If

            Next
        Catch

            If MsgBox("Datei Futter.txt konnte nicht im Programmverzeichnis gefunden werden." & vbCrLf & "Soll die Datei angelegt werden?", MsgBoxStyle.YesNo) = vbYes Then

                'Überprüfung der Existenz einer Futter.txt; falls vorhanden wird nicht neu erstellt.
                If File.Exists(AppPathV & "\Futter.txt") Then
                    MsgBox("Bitte prüfen Sie Ihr Verzeichnis, die Datei scheint zu existieren." & vbCrLf & "Überprüfen Sie die Datei auf Fehler", MsgBoxStyle.Critical)
                Else
                    Try
                        Dim fs As New FileStream(AppPathV & "\Futter.txt", FileMode.Create)
                        Dim sw As New StreamWriter(fs, System.Text.Encoding.Default)
                        ' Each default line uses the format the loader parses: a name, "Euro", a
                        ' price with a decimal comma, then Menge and Meldebestand values. The new
                        ' file is not loaded in this call, so CB_Arten stays empty until
                        ' Futter_laden runs again.
                        sw.WriteLine("Babymaus Euro 0,15 Menge 0 Meldebestand 0")
                        sw.WriteLine("Speckie Euro 0,40 Menge 0 Meldebestand 0")
                        sw.WriteLine("Springer Euro 0,65 Menge 0 Meldebestand 0")
                        sw.WriteLine("Maus Euro 0,90 Menge 0 Meldebestand 0")
                        sw.WriteLine("Maus XL Euro 1,30 Menge 0 Meldebestand 0")

                        sw.Close()
                    Catch
                        MsgBox("Datei <Futter.txt> konnte nicht erstellt werden! Besitzen Sie Administratorrechte?")
                        Exit Sub
                    End Try
                End If
            Else
                MsgBox("Programmstart wurde abgebrochen durch den Benutzer!", MsgBoxStyle.Information, "Stammdaten erstellen...")
                ' After Application.Exit the Sub returns, and the forms close when control goes
                ' back to the message loop.
                Application.Exit()
            End If
        End Try
    End Sub


End Class
