' Fills the options form when it loads: settings are read from ".\Config.ini" through INIGetValue
' into the O_ fields and a few others, then copied into the form's text boxes, check boxes, combo
' boxes, labels, colour swatches and picture boxes. Nearly every read and every control assignment
' has its own Try with an empty or defaulting Catch, so a key that fails or a value that will not
' convert leaves only its own field or control unchanged. The reading steps must come before the
' copying steps, because the controls take their values from the fields set earlier. The release
' text comes from abgabe.txt instead. Logo, stamp and watermark images go through BildLaden, and
' the bitmaps it returns are disposed with the form.
Imports System.Data.OleDb
Imports System
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.Color


Partial Public Class Optionen
    Inherits System.Windows.Forms.Form

    Private Sub Optionen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Panel p1
        Btn_Grundeinstellungen.FlatStyle = Windows.Forms.FlatStyle.Flat
        ' The general panel gets a fixed position and size on every load, whatever the designer
        ' set.
        Pnl_Allgemeines.Location = New Point(12, 44)
        Pnl_Allgemeines.Size = New Size(384, 368)
        ' In the demo build these controls are locked before any value is loaded; the same check
        ' near the end also locks the autostart radio buttons after their state has been set.
        If Demo = 1 Then
            MsgBox("Dies ist eine Demoversion, Sie können nicht alle Einstellungen ändern!", MsgBoxStyle.Information, "Demoversion....")
            CB_Futter.Enabled = False
            CB_Autosave.Enabled = False
            RTB_Abgabe.Enabled = False
            TB_Gatt.Enabled = False
        End If
        Dim i As Integer
        'Printerlist
        Try
        ' Both printer lists get the same entries in the same order. If enumerating the installed
        ' printers throws, a message is shown and both lists are disabled.
        For i = 0 To PrinterSettings.InstalledPrinters.Count - 1
            CB_Drucker.Items.Add(PrinterSettings.InstalledPrinters.Item(i))
            CB_Drucker2.Items.Add(PrinterSettings.InstalledPrinters.Item(i))
        Next
        Catch
            MsgBox("Sie haben keinen Drucker im System installiert!", MsgBoxStyle.Information, "Drucker einrichten")
            CB_Drucker.Enabled = False
            CB_Drucker2.Enabled = False
        End Try
        'Stammdaten auslesen
        Try
        ' These reads share one Try, so if one throws, the keys after it in this block are not
        ' read and their fields keep whatever they held before.
        O_Firma = INIGetValue(".\Config.ini", "Stammdaten", "Firma")
        O_Name1 = INIGetValue(".\Config.ini", "Stammdaten", "Name")
        O_StrNr = INIGetValue(".\Config.ini", "Stammdaten", "StrNr")
        O_PLZOrt = INIGetValue(".\Config.ini", "Stammdaten", "PLZOrt")
        O_Telefon = INIGetValue(".\Config.ini", "Stammdaten", "Telefon")
        O_Mail = INIGetValue(".\Config.ini", "Stammdaten", "e-Mail")
        O_Homepage = INIGetValue(".\Config.ini", "Stammdaten", "Homepage")
        O_Logo = INIGetValue(".\Config.ini", "Stammdaten", "Logo")
        O_Stempel = INIGetValue(".\Config.ini", "Stammdaten", "Stempel")
        O_Watermark = INIGetValue(".\Config.ini", "Stammdaten", "WasserZ")
        O_Banner = INIGetValue(".\Config.ini", "Stammdaten", "Banner")
        O_Futter = INIGetValue(".\Config.ini", "Stammdaten", "Autostart_FI")
        O_Breite = INIGetValue(".\Config.ini", "Stammdaten", "Breite")
        O_Hoehe = INIGetValue(".\Config.ini", "Stammdaten", "Höhe")
        O_Gewicht = INIGetValue(".\Config.ini", "Stammdaten", "Gewichtausblenden")
        Catch
        End Try
        Try
            O_News = INIGetValue(".\Config.ini", "News", "Laden")
        Catch
        End Try
        Try
            ' If the read throws, the left margin falls back to 0.
            O_RandL = INIGetValue(".\Config.ini", "Stammdaten", "RL")
        Catch
            O_RandL = 0
        End Try
        'backuppath
        Try
            O_BPath = INIGetValue(".\Config.ini", "Backup", "Pfad")
        Catch
            ' If the read throws, the backup path defaults to a Backup folder under AppPathV. The
            ' next block applies the same default when the read succeeds but returns an empty
            ' string.
            O_BPath = AppPathV & "\Backup"
            RTB_Backup.Text = O_BPath
        End Try
        Try
            If O_BPath = "" Then
                O_BPath = AppPathV & "\Backup"
                RTB_Backup.Text = O_BPath
            End If
        Catch
        End Try

        'GI?
        Try
            O_GI = INIGetValue(".\Config.ini", "Gattung", "GI")
        Catch

        End Try
        'Updatesuche aktiv?
        Try
            O_Update = INIGetValue(".\Config.ini", "Stammdaten", "Update")
        Catch
            ' If the read throws, the update setting falls back to -1, which is the numeric value
            ' of True in VB.
            O_Update = -1
        End Try
        'Status "normal"?
        Try
            O_StatNormal = INIGetValue(".\Config.ini", "Stammdaten", "Status_Normal")
        Catch
        End Try

        'Abgabe
        Try
        Catch
        End Try
        'Autosave
        Try
            O_Autosave = INIGetValue(".\Config.ini", "Stammdaten", "Autosave")
        Catch
            ' If the read throws, autosave defaults to on.
            O_Autosave = True
        End Try

        'HG
        Try
            O_Farbig = INIGetValue(".\Config.ini", "Design", "Farbe")
            O_Farbig01 = INIGetValue(".\Config.ini", "Design", "Farbe01")
            O_Farbig10 = INIGetValue(".\Config.ini", "Design", "Farbe10")
            O_Farbig001 = INIGetValue(".\Config.ini", "Design", "Farbe001")
        Catch
        End Try
        Try
            O_Farbe1_R = INIGetValue(".\Config.ini", "Design", "Farbe1_R")
            O_Farbe1_G = INIGetValue(".\Config.ini", "Design", "Farbe1_G")
            O_Farbe1_B = INIGetValue(".\Config.ini", "Design", "Farbe1_B")
        Catch
        End Try
        Try
            O_Farbe2_R = INIGetValue(".\Config.ini", "Design", "Farbe2_R")
            O_Farbe2_G = INIGetValue(".\Config.ini", "Design", "Farbe2_G")
            O_Farbe2_B = INIGetValue(".\Config.ini", "Design", "Farbe2_B")
        Catch
        End Try
        Try
            ' Sets the button text colour for contrast with its background: black when red is
            ' nonzero, white only when red, green and blue are all 0. If red is 0 but green or
            ' blue is not, the ForeColor is left unchanged.
            If O_Farbe2_R = 0 Then
                If O_Farbe2_G = 0 Then
                    If O_Farbe2_B = 0 Then
                        Btn_HG2.ForeColor = System.Drawing.Color.White
                    End If
                End If
            Else
                Btn_HG2.ForeColor = System.Drawing.Color.Black
            End If
        Catch

        End Try
        'P
        Try
            O_FarbeP_R = INIGetValue(".\Config.ini", "Design", "FarbeP_R")
            O_FarbeP_G = INIGetValue(".\Config.ini", "Design", "FarbeP_G")
            O_FarbeP_B = INIGetValue(".\Config.ini", "Design", "FarbeP_B")
        Catch
        End Try
        Try
            ' Applies the same contrast rule to the pairing-colour button.
            If O_FarbeP_R = 0 Then
                If O_FarbeP_G = 0 Then
                    If O_FarbeP_B = 0 Then
                        Btn_Verpaarung.ForeColor = System.Drawing.Color.White
                    End If
                End If
            Else
                Btn_Verpaarung.ForeColor = System.Drawing.Color.Black
            End If
        Catch

        End Try


        'windows autostart?
        Try
        Catch
        End Try
        Try
            O_AutostartWindows = INIGetValue(".\Config.ini", "Stammdaten", "Autostart_Windows")
        Catch
        End Try
        'Drucker auslesen
        Try
            Drucker = INIGetValue(".\Config.ini", "Drucker", "Datenblatt")
        Catch
        End Try
        Try
            Drucker2 = INIGetValue(".\Config.ini", "Drucker", "Namensschilder")
        Catch
        End Try

        'Gattung
        Try
            O_Gattung = INIGetValue(".\Config.ini", "Gattung", "Text")
        Catch
        End Try
        Try
            O_Futterbestaende = INIGetValue(".\Config.ini", "Stammdaten", "Futterbestand")
        Catch
        End Try
        Try
            O_Waehrung = INIGetValue(".\Config.ini", "Stammdaten", "Waehrung")
        Catch
            ' If the read throws, the currency falls back to the euro sign.
            O_Waehrung = "€"
        End Try

        'Bilder laden
        Try
            ' Logo is set only after the image loads. A missing file or empty path throws inside
            ' BildLaden, which skips the PictureBox settings and leaves Logo unchanged. The stamp
            ' and watermark blocks below follow the same rule.
            PB_Logo.Image = BildLaden(O_Logo)
            PB_Logo.SizeMode = Windows.Forms.PictureBoxSizeMode.StretchImage
            Logo = O_Logo
        Catch
        End Try
        Try
            PB_Stempel.Image = BildLaden(O_Stempel)
            PB_Stempel.SizeMode = Windows.Forms.PictureBoxSizeMode.StretchImage
            Stempel = O_Stempel
        Catch
        End Try
        Try
            PB_Watermark.Image = BildLaden(O_Watermark)
            PB_Watermark.SizeMode = Windows.Forms.PictureBoxSizeMode.StretchImage
            Watermark = O_Watermark
        Catch
        End Try
        'Textfelder einsetzen
        Try
            ' Each control gets its own Try, so a value that cannot be assigned (for example, one
            ' that will not convert to Boolean for a check box) leaves only that control at its
            ' designer state.
            TB_Firma.Text = O_Firma
        Catch
        End Try
        Try
            TB_Name1.Text = O_Name1
        Catch
        End Try
        Try
            TB_StrNr.Text = O_StrNr
        Catch
        End Try
        Try
            TB_PLZORt.Text = O_PLZOrt
        Catch
        End Try
        Try
            TB_Tel.Text = O_Telefon
        Catch
        End Try
        Try
            TB_eMail.Text = O_Mail
        Catch
        End Try
        Try
            CB_Banner.Checked = O_Banner
        Catch
        End Try
        Try
            CB_Futter.Checked = O_Futter
        Catch
        End Try
        Try
            TB_Homepage.Text = O_Homepage
        Catch
        End Try
        Try
            TB_Breite.Text = O_Breite
        Catch
        End Try
        Try
            TB_Hoehe.Text = O_Hoehe
        Catch
        End Try
        Try
            ' Setting Text on the printer combo box shows the stored printer name even if it is
            ' not among the listed printers.
            CB_Drucker.Text = Drucker
        Catch
        End Try
        Try
            CB_Drucker2.Text = Drucker2
        Catch
        End Try
        Try
            CB_Autosave.Checked = O_Autosave
        Catch
        End Try
        Try
            CB_GI.Checked = O_GI

        Catch

        End Try
        Try
            TB_RL.Text = O_RandL
        Catch
        End Try

        'Updatesuche
        Try
            CB_UpdateS.Checked = O_Update
        Catch
        End Try

        Try
            CB_News.Checked = O_News
        Catch
            ' If the value cannot be applied, loading news defaults to checked.
            CB_News.Checked = True
        End Try

        Try
            ' This check box is set again further down from a -1 comparison; that later result is
            ' the one that stays.
            CB_Gewichtausblenden.Checked = O_Gewicht
        Catch
            CB_Gewichtausblenden.Checked = False
        End Try

        Try
            CB_Farbig.Checked = O_Farbig
        Catch
            CB_Farbig.Checked = False
        End Try
        Try
            CB_Farbig01.Text = O_Farbig01
        Catch
            ' Each colour combo box falls back to "Schwarz" if its stored value cannot be applied.
            CB_Farbig01.Text = "Schwarz"
        End Try
        Try
            CB_Farbig10.Text = O_Farbig10
        Catch
            CB_Farbig10.Text = "Schwarz"
        End Try
        Try
            CB_Farbig001.Text = O_Farbig001
        Catch
            CB_Farbig001.Text = "Schwarz"
        End Try

        Try
        Catch
        End Try

        Try
            TB_Gatt.Text = O_Gattung
        Catch
        End Try
        Try
            ' An empty stored text shows the word "Gattung" as the default label.
            If O_Gattung = "" Then TB_Gatt.Text = "Gattung"
        Catch
        End Try
        Try
            If O_Futterbestaende = True Then
                CB_Futterbestand.Checked = True
            Else
                CB_Futterbestand.Checked = False
            End If
        Catch
        End Try
        Try
            ' Only -1 counts as checked. Any other stored value, including 1, unchecks the box.
            If O_Gewicht = -1 Then
                CB_Gewichtausblenden.Checked = True
            Else
                CB_Gewichtausblenden.Checked = False
            End If
        Catch

        End Try
        Try
            ' Exactly one radio button is set, so the pair always reflects the stored value; when
            ' the comparison throws, neither is touched.
            If O_AutostartWindows = True Then
                RB_Aktiv.Checked = True
            Else
                RB_Deaktiv.Checked = True
            End If
        Catch
        End Try
        Try
            If O_StatNormal = -1 Then
                CB_StatNormal.Checked = True
            Else
                CB_StatNormal.Checked = False
            End If
        Catch
        End Try

        Try
            ' Shows the stored components as text. For example, 255, 128 and 0 give "R: 255 G: 128
            ' B: 0".
            Lbl_Farbe1.Text = "R: " & O_Farbe1_R & " G: " & O_Farbe1_G & " B: " & O_Farbe1_B
        Catch

        End Try
        Try
            Lbl_Farbe2.Text = "R: " & O_Farbe2_R & " G: " & O_Farbe2_G & " B: " & O_Farbe2_B
        Catch

        End Try
        Try
            Lbl_Verpaarung.Text = "R: " & O_FarbeP_R & " G: " & O_FarbeP_G & " B: " & O_FarbeP_B
        Catch
        End Try

        Try
            ' Shows the final backup path, whether it was read from the file or defaulted above.
            RTB_Backup.Text = O_BPath
        Catch

        End Try

        Try
            ' The release text is read in the system ANSI code page. If reading fails, the file is
            ' created with a single space line so later reads find it. FileMode.Create also
            ' overwrites an existing file.
            RTB_Abgabe.Text = IO.File.ReadAllText(AppPathV & "\abgabe.txt", System.Text.Encoding.Default)
        Catch
            ' When reading fails, the file is recreated. Closing the StreamWriter also closes
            ' strm1, so the file is not left open.
            Dim strm1 As New FileStream(AppPathV & "\abgabe.txt", FileMode.Create)
            Dim sw1 As New StreamWriter(strm1)
            sw1.WriteLine(" ")
            sw1.Close()

        End Try
        If Demo = 1 Then
            RTB_Abgabe.Enabled = False
            RB_Aktiv.Enabled = False
            RB_Deaktiv.Enabled = False
        End If
        Try
            ' Color.FromArgb throws ArgumentException when a component is outside 0–255. Both
            ' background colours share this Try, so a bad Farbe1 value such as 300 also leaves the
            ' Farbe2 swatch and button at their designer colours.
            PB_HG1.BackColor = Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B)
            Btn_HG1.BackColor = Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B)

            PB_HG2.BackColor = Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B)
            Btn_HG2.BackColor = Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B)


        Catch
        End Try
        Try
            ' A component outside 0–255 leaves the pairing swatch and button at their designer
            ' colours.
            PB_P1.BackColor = Color.FromArgb(O_FarbeP_R, O_FarbeP_G, O_FarbeP_B)
            Btn_Verpaarung.BackColor = Color.FromArgb(O_FarbeP_R, O_FarbeP_G, O_FarbeP_B)
        Catch
        End Try
        Try
            TB_Waehrung.Text = O_Waehrung
        Catch
            ' If the currency cannot be applied, the euro sign is shown.
            TB_Waehrung.Text = "€"
        End Try
    End Sub

    ''' <summary>
    ''' Loads an image into memory so the file itself is not kept open.
    ''' </summary>
    Private Function BildLaden(ByVal pfad As String) As Image
        ' Image.FromStream needs its stream open for as long as the image lives, so the pixels are
        ' copied into a new Bitmap before both Using blocks close the stream and the temporary
        ' image. Errors from opening or decoding the file reach the caller's Try. The caller owns
        ' the returned Bitmap.
        Using fs As New FileStream(pfad, FileMode.Open, FileAccess.Read)
            Using img As Image = Image.FromStream(fs)
                Return New Bitmap(img)
            End Using
        End Using
    End Function

    Private Sub Optionen_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Releases the three bitmaps created by BildLaden when the form is disposed. A PictureBox
        ' whose load failed has no image and is skipped.
        For Each pb As Windows.Forms.PictureBox In New Windows.Forms.PictureBox() {PB_Logo, PB_Stempel, PB_Watermark}
            If pb.Image IsNot Nothing Then pb.Image.Dispose()
        Next
    End Sub

End Class
