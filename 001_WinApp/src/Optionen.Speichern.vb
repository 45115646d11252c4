' Saves the options form and paints its background. Btn_Speichern_Click checks the banner size
' first, then copies every control into shared O_ fields, applies the demo overrides and writes
' each value to config.ini with INISetValue. It then writes the delivery text to abgabe.txt,
' reports success and closes the form. The shared fields (O_*, Drucker, Drucker2, Logo, Stempel,
' Watermark, Demo) are the state this form shares with the rest of the program. OnPaint draws a
' vertical gradient between the two O_Farbe colours.
Imports System.Drawing
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms

Partial Public Class Optionen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If the outer Try fails, the handler ends before the success message and the form stays open.
    ''' Any INI keys written before the failure stay written.
    ''' </summary>
    Private Sub Btn_Speichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Speichern.Click
        Dim AbgPfad As String
        Dim SW As StreamWriter
        Dim FS As FileStream
        Dim Git_Extra As Integer
        Try
            ' Empty or non-numeric text makes CInt throw, so the save stops before anything is
            ' stored. CInt also rounds decimals: "2.6" becomes 3.
            O_Breite = CInt(TB_Breite.Text)
            O_Hoehe = CInt(TB_Hoehe.Text)
        Catch
            MsgBox("Fehler beim Speichern der Daten!", MsgBoxStyle.Critical, "Stammdaten speichern...")
            Exit Sub
        End Try
        ' An oversized value is capped and the save stops without writing anything. For example,
        ' entering 20 resets the box to 17, and the user must click Save again to store it.
        ' Negative values pass both checks.
        If O_Breite <> 0 Then
            If O_Breite > 17 Then
                MsgBox("Die maximale Breite für das Banner ist 17 cm!", MsgBoxStyle.Information, "Bannergröße...")
                TB_Breite.Text = "17"
                O_Breite = 17
                Exit Sub
            End If
        End If
        If O_Hoehe <> 0 Then
            If O_Hoehe > 3 Then
                MsgBox("Die maximale Höhe für das Banner ist 3 cm!", MsgBoxStyle.Information, "Bannergröße...")
                TB_Hoehe.Text = "3"
                O_Hoehe = 3
                Exit Sub
            End If
        End If

        Try
            O_Firma = TB_Firma.Text
            O_Name1 = TB_Name1.Text
            O_StrNr = TB_StrNr.Text
            O_PLZOrt = TB_PLZORt.Text
            O_Telefon = TB_Tel.Text
            O_Mail = TB_eMail.Text
            O_Homepage = TB_Homepage.Text
            O_Banner = CB_Banner.Checked
            O_Futter = CB_Futter.Checked
            O_Logo = Logo
            O_Stempel = Stempel
            O_Watermark = Watermark
            O_Farbig = CB_Farbig.Checked
            O_Farbig01 = CB_Farbig01.Text
            O_Farbig10 = CB_Farbig10.Text
            O_Farbig001 = CB_Farbig001.Text
            O_BPath = RTB_Backup.Text
            O_Autosave = CB_Autosave.Checked
            O_Gattung = TB_Gatt.Text
            O_GI = CB_GI.Checked
            ' A non-numeric margin throws here. The outer Catch then shows the error before any
            ' INI write, although the O_ fields above have already been overwritten in memory.
            O_RandL = CInt(TB_RL.Text)
            O_Futterbestaende = CB_Futterbestand.Checked
            Drucker = CB_Drucker.Text
            Drucker2 = CB_Drucker2.Text
            O_AutostartWindows = RB_Aktiv.Checked
            O_Update = CB_UpdateS.Checked
            O_Waehrung = TB_Waehrung.Text
            O_News = CB_News.Checked
            ' The nested Try means a failure reading this checkbox keeps the previous O_StatNormal
            ' instead of cancelling the whole save.
            Try
                O_StatNormal = CB_StatNormal.Checked
            Catch
                ''nichts
            End Try
            ' The old value is kept so the restart notice appears only when the setting actually
            ' changes, not on every save.
            Git_Extra = O_Gewicht
            O_Gewicht = CB_Gewichtausblenden.Checked
            If Git_Extra <> O_Gewicht Then
                MsgBox("Das Aus-/Einblenden des Gewichtes ist erst nach einem Programmneustart aktiviert!", MsgBoxStyle.Information, "Info...")
            End If

            ' This has to run after the controls are read and before the INI writes, so that demo
            ' mode overrides the user's choices. Autostart is off, as autosave is.
            If Demo = 1 Then
                O_AutostartWindows = False
                O_Autosave = False
                O_Gattung = "Gattung"
            End If

            ' The path is relative to the current working directory, not AppPathV, which
            ' abgabe.txt uses. The mix of "config.ini" and "Config.ini" still names the same file
            ' on Windows' case-insensitive file system.
            INISetValue(".\config.ini", "Stammdaten", "Firma", O_Firma)
            INISetValue(".\config.ini", "Stammdaten", "Name", O_Name1)
            INISetValue(".\config.ini", "Stammdaten", "StrNr", O_StrNr)
            INISetValue(".\config.ini", "Stammdaten", "PLZOrt", O_PLZOrt)
            INISetValue(".\config.ini", "Stammdaten", "Telefon", O_Telefon)
            INISetValue(".\config.ini", "Stammdaten", "e-Mail", O_Mail)
            INISetValue(".\config.ini", "Stammdaten", "Homepage", O_Homepage)
            INISetValue(".\config.ini", "Stammdaten", "Logo", O_Logo)
            INISetValue(".\config.ini", "Stammdaten", "Stempel", O_Stempel)
            INISetValue(".\config.ini", "Stammdaten", "WasserZ", O_Watermark)
            ' CStr on a Boolean writes the text "True" or "False", so whatever reads these keys
            ' must parse that form.
            INISetValue(".\config.ini", "Stammdaten", "Banner", CStr(O_Banner))
            INISetValue(".\config.ini", "Stammdaten", "Autostart_FI", CStr(O_Futter))
            INISetValue(".\config.ini", "Stammdaten", "Breite", CStr(O_Breite))
            INISetValue(".\config.ini", "Stammdaten", "Höhe", CStr(O_Hoehe))
            INISetValue(".\config.ini", "Stammdaten", "Autosave", CStr(O_Autosave))
            INISetValue(".\config.ini", "Drucker", "Datenblatt", Drucker)
            INISetValue(".\config.ini", "Drucker", "Namensschilder", Drucker2)
            INISetValue(".\config.ini", "Stammdaten", "Autostart_Windows", CStr(O_AutostartWindows))
            INISetValue(".\config.ini", "Stammdaten", "Futterbestand", CStr(O_Futterbestaende))
            INISetValue(".\config.ini", "Stammdaten", "RL", CStr(O_RandL))
            INISetValue(".\Config.ini", "Stammdaten", "Gewichtausblenden", CStr(O_Gewicht))
            INISetValue(".\Config.ini", "Stammdaten", "Waehrung", O_Waehrung)
            INISetValue(".\Config.ini", "Stammdaten", "Update", CStr(O_Update))
            INISetValue(".\Config.ini", "Stammdaten", "Status_Normal", CStr(O_StatNormal))
            INISetValue(".\config.ini", "News", "Laden", CStr(O_News))
            INISetValue(".\config.ini", "Backup", "Pfad", O_BPath)
            INISetValue(".\config.ini", "Design", "Farbe", CStr(O_Farbig))
            INISetValue(".\config.ini", "Design", "Farbe01", O_Farbig01)
            INISetValue(".\config.ini", "Design", "Farbe10", O_Farbig10)
            INISetValue(".\config.ini", "Design", "Farbe001", O_Farbig001)
            INISetValue(".\config.ini", "Gattung", "Text", O_Gattung)
            INISetValue(".\Config.ini", "Gattung", "GI", CStr(O_GI))
            ' This has its own Try, so a failed write of abgabe.txt shows its own message and
            ' still falls through to the success message below.
            Try
                AbgPfad = AppPathV & "\" & "abgabe.txt"
                ' FileMode.Create replaces any existing file, so the old text is overwritten
                ' completely. Encoding.Default writes in the system's ANSI code page.
                FS = New FileStream(AbgPfad, FileMode.Create)
                SW = New StreamWriter(FS, System.Text.Encoding.Default)
                SW.WriteLine(RTB_Abgabe.Text)
                SW.Close()
            Catch
                MsgBox("Abgabetext konnte nicht gespeichert werden!", MsgBoxStyle.Critical, "Abgabebedingungen speichern...")
            End Try

        Catch
            MsgBox("Fehler beim Speichern der Daten!", MsgBoxStyle.Critical, "Stammdaten speichern...")
            Exit Sub
        End Try
        ' Reached only when the outer Try completes, including the case where only the abgabe text
        ' failed.
        MsgBox("Daten wurden erfolgreich gespeichert!", MsgBoxStyle.Information, "Daten speichern...")

        ' Closing follows the message, so the user sees the confirmation before the form
        ' disappears.
        Me.Close()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim GradBrush As LinearGradientBrush
        ' Me.Width and Me.Height are the outer form size, so the rectangle covers at least the
        ' whole client area.
        Dim Rect As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        ' Color.FromArgb throws if any stored colour component lies outside 0 to 255.
        GradBrush = New LinearGradientBrush(Rect, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(GradBrush, Rect)
        ' The brush is created on every paint and disposed right away, so no GDI+ brush builds up
        ' across repaints.
        GradBrush.Dispose()
    End Sub
End Class
