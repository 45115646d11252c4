' Event handlers for the options form: six tab buttons choose which settings panel is shown, and
' checkboxes, colour pickers and a folder browser copy the user's choices into O_ fields. For
' colours the values are also written to the Design section of config.ini through INISetValue.
' Each colour handler runs in the same order: show the dialog, copy its colour into three R/G/B
' fields, save only on OK, then paint a label, a preview box and the button with the result. Two
' shared routines turn autostart on or off by adding or deleting a value named Schlangenverwaltung
' under the current user's Run registry key, pointing at starter.exe in the startup folder.
Partial Public Class Optionen
    Inherits System.Windows.Forms.Form

    '--- Deklaration ---


    '--- FORMULARTEIL ---

    Private Sub Btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the current character count in TB_Count and enforces the 1650-character cap; the Long
    ''' count is written into the text box and then read back and converted to Double for the
    ''' comparison, so the check relies on TB_Count holding only that number.
    ''' </summary>
    Private Sub RTB_Abgabe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTB_Abgabe.TextChanged
        Dim Count As Long
        Dim Count1 As Long

        Count = CLng(RTB_Abgabe.Text.Length)
        Count1 = CLng(RTB_Abgabe.Text.Length)

        Me.TB_Count.Text = Count1

        ' With 1700 characters TB_Count reads 1700, the message appears and Remove(1650) keeps the
        ' characters at indices 0 to 1649; the re-raised event then shows 1650, which is not
        ' greater than the limit.
        If CDbl(Me.TB_Count.Text) > CDbl(1650) Then
            MsgBox("Bitte nur maximal 1650 Zeichen verwenden.")
            ' Setting Text raises TextChanged again, so an overlong paste is cut back to 1650
            ' characters in a single pass and the following pass finds the text within the limit.
            RTB_Abgabe.Text = RTB_Abgabe.Text.Remove(1650)
        End If
    End Sub

    ''' <summary>
    ''' The picture box and the Logo field are reset together; clearing only the box would leave
    ''' Logo holding the old image.
    ''' </summary>
    Private Sub Btn_LeerLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LeerLogo.Click
        PB_Logo.Image = Nothing
        Logo = Nothing
    End Sub

    ''' <summary>
    ''' Same pairing as for the logo: the stamp preview and the Stempel field are cleared together.
    ''' </summary>
    Private Sub Btn_LeerStempel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LeerStempel.Click
        PB_Stempel.Image = Nothing
        Stempel = Nothing
    End Sub

    ''' <summary>
    ''' Clears the watermark preview and the Watermark field together, matching the logo and stamp
    ''' buttons.
    ''' </summary>
    Private Sub Btn_LeerWasserzeichen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LeerWasserzeichen.Click
        PB_Watermark.Image = Nothing
        Watermark = Nothing
    End Sub

    ''' <summary>
    ''' Banner mode widens the logo box to 280x50 and shows the banner panel and the TB_RL field.
    ''' Leaving it shrinks the box back to 115x98 and writes "0" into TB_Breite and TB_Hoehe, since
    ''' CInt(0) becomes the text "0" on assignment.
    ''' </summary>
    Private Sub CB_Banner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Banner.CheckedChanged
        If CB_Banner.Checked = True Then
            Pnl_BannerD.Visible = True
            PB_Logo.Size = New System.Drawing.Size(280, 50)
            LbL_RL.Visible = True
            TB_RL.Visible = True
        Else
            Pnl_BannerD.Visible = False
            LbL_RL.Visible = False
            TB_RL.Visible = False
            PB_Logo.Size = New System.Drawing.Size(115, 98)
            TB_Breite.Text = CInt(0)
            TB_Hoehe.Text = CInt(0)
        End If

    End Sub


    ''' <summary>
    ''' Opens the Run key for writing before asking the user. On Yes it stores the path of
    ''' starter.exe in the application's startup folder under the value name Schlangenverwaltung; on
    ''' No the registry is left unchanged, but the key is still closed at the end.
    ''' </summary>
    Shared Sub AddToAutorun()
        Dim Pfad As String
        Dim strPath As String
        Dim strEXE As String

        strPath = Application.StartupPath
        strEXE = Application.ExecutablePath

        Pfad = strPath & "\starter.exe"

        Dim key As Microsoft.Win32.RegistryKey
        key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", _
                                                              True)

        ' If OpenSubKey returned Nothing, the SetValue call inside Try throws, so the user sees
        ' the error message with Err.Description rather than an unhandled exception.
        If MsgBox("Wollen Sie das das Starter-Programm mit Windows gestartet wird?", MsgBoxStyle.YesNo, "Autostart Schlangenverwaltung....") = MsgBoxResult.Yes Then
            Try
                key.SetValue("Schlangenverwaltung", Pfad)
                MsgBox("Autostart-Eintrag erfolgreich in der Windows-Registrierung gesetzt!", MsgBoxStyle.Information)
            Catch
                MsgBox("Parameter konnte nicht gesetzt werden!" & vbNewLine & Err.Description, _
                       MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Registryeditor")
            End Try
        End If
        ' Releases the registry handle whichever answer was given; the Nothing check covers a key
        ' that could not be opened.
        If key IsNot Nothing Then key.Close()
    End Sub

    'Funktion zum Löschen eines Eintrags
    Shared Sub RemoveAutorun()
        Dim Pfad As String
        Dim strPath As String
        Dim strEXE As String

        strPath = Application.StartupPath
        strEXE = Application.ExecutablePath

        Pfad = strPath & "\starter.exe"

        Dim key As Microsoft.Win32.RegistryKey
        key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", _
                                                              True)

        ' DeleteValue is called with throwOnMissingValue set to False, so removing an entry that
        ' does not exist still shows the success message; only other failures, such as a key that
        ' could not be opened, reach the Catch.
        Try
            key.DeleteValue("Schlangenverwaltung", False)
            MsgBox("Autostart-Eintrag aus der Windows-Registrierung entfernt!", MsgBoxStyle.Information)
        Catch
            MsgBox("Fehler beim entfernen des Eintrags aus der Registry!" & vbNewLine & Err.Description, _
                   MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Registryeditor")
        End Try
        If key IsNot Nothing Then key.Close()
    End Sub


    ''' <summary>
    ''' Click fires on every click of the radio button, including one that is already selected, so
    ''' the user is asked again each time.
    ''' </summary>
    Private Sub RB_Aktiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Aktiv.Click
        AddToAutorun()
    End Sub

    ''' <summary>
    ''' Removal runs straight away, with no confirmation prompt, unlike adding the entry.
    ''' </summary>
    Private Sub RB_Deaktiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Deaktiv.Click
        RemoveAutorun()
    End Sub


    Private Sub CB_Background_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The dialog's colour is copied into the O_Hintergrund fields whichever button closed it, and
    ''' only an OK result writes them to config.ini; unlike the other colour buttons, a cancel does
    ''' not reload the stored values.
    ''' </summary>
    Private Sub Btn_ColorBackRGB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ColorBackRGB.Click
        Dim x As Integer
        x = CInt(ColorDialog.ShowDialog)

        O_HintergrundR = ColorDialog.Color.R
        O_HintergrundG = ColorDialog.Color.G
        O_HintergrundB = ColorDialog.Color.B

        If x = DialogResult.OK Then
            INISetValue(".\config.ini", "Design", "HintergrundR", CStr(O_HintergrundR))
            INISetValue(".\config.ini", "Design", "HintergrundG", CStr(O_HintergrundG))
            INISetValue(".\config.ini", "Design", "HintergrundB", CStr(O_HintergrundB))
        End If

    End Sub


    ''' <summary>
    ''' Checking the box shows the colour panel and puts "Schwarz" into each of the three combo
    ''' boxes whose stored O_Farbig value is empty; a box with a stored value keeps its text.
    ''' Unchecking only hides the panel and clears O_Farbig, so the three values are kept.
    ''' </summary>
    Private Sub CB_Farbig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Farbig.CheckedChanged
        Select Case CB_Farbig.Checked
            Case True
                Pnl_Farbig.Visible = True
                O_Farbig = True

                Try
                    If O_Farbig01 = "" Then CB_Farbig01.Text = "Schwarz"
                    If O_Farbig10 = "" Then CB_Farbig10.Text = "Schwarz"
                    If O_Farbig001 = "" Then CB_Farbig001.Text = "Schwarz"
                Catch
                End Try
            Case False
                O_Farbig = False
                Pnl_Farbig.Visible = False
        End Select

    End Sub

    ''' <summary>
    ''' O_Autosave follows the checkbox on every change; nothing is saved to config.ini here.
    ''' </summary>
    Private Sub CB_Autosave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Autosave.CheckedChanged
        If CB_Autosave.Checked = True Then
            O_Autosave = True
        Else
            O_Autosave = False
        End If
    End Sub

    ''' <summary>
    ''' CInt turns the DialogResult into its integer so it can be compared with DialogResult.OK. The
    ''' dialog colour goes into O_Farbe1_R/G/B first. On OK it is saved; otherwise the three values
    ''' are read back from the ini file, so a cancel restores the stored colour. If CInt cannot
    ''' convert what INIGetValue returns, they fall back to white (255, 255, 255).
    ''' </summary>
    Private Sub Btn_HG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_HG1.Click
        Dim x As Integer
        x = CInt(CD_H1.ShowDialog)

        O_Farbe1_R = CD_H1.Color.R
        O_Farbe1_G = CD_H1.Color.G
        O_Farbe1_B = CD_H1.Color.B

        If x = DialogResult.OK Then
            INISetValue(".\config.ini", "Design", "Farbe1_R", CStr(O_Farbe1_R))
            INISetValue(".\config.ini", "Design", "Farbe1_G", CStr(O_Farbe1_G))
            INISetValue(".\config.ini", "Design", "Farbe1_B", CStr(O_Farbe1_B))
        Else
            Try
                O_Farbe1_R = CInt(INIGetValue(".\Config.ini", "Design", "Farbe1_R"))        ' Farbe 1 wird eingelesen
                O_Farbe1_G = CInt(INIGetValue(".\Config.ini", "Design", "Farbe1_G"))
                O_Farbe1_B = CInt(INIGetValue(".\Config.ini", "Design", "Farbe1_B"))
            Catch
                O_Farbe1_R = 255
                O_Farbe1_G = 255
                O_Farbe1_B = 255
            End Try
        End If
        ' The label is set before Color.FromArgb, so a stored component outside 0 to 255 still
        ' appears in the text, while the exception it raises, swallowed by the empty Catch, leaves
        ' the preview and button colours unchanged.
        Try
            Lbl_Farbe1.Text = "R: " & O_Farbe1_R & " G: " & O_Farbe1_G & " B: " & O_Farbe1_B
            PB_HG1.BackColor = Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B)
            Btn_HG1.BackColor = Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B)

        Catch
        End Try
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Follows the first colour button for colour 2, but if the stored values cannot be converted
    ''' the fallback is black (0, 0, 0).
    ''' </summary>
    Private Sub Btn_HG2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_HG2.Click
        Dim x As Integer

        x = CInt(CD_H2.ShowDialog())
        O_Farbe2_R = CD_H2.Color.R
        O_Farbe2_G = CD_H2.Color.G
        O_Farbe2_B = CD_H2.Color.B

        If x = DialogResult.OK Then
            INISetValue(".\config.ini", "Design", "Farbe2_R", CStr(O_Farbe2_R))
            INISetValue(".\config.ini", "Design", "Farbe2_G", CStr(O_Farbe2_G))
            INISetValue(".\config.ini", "Design", "Farbe2_B", CStr(O_Farbe2_B))
        Else
            Try
                O_Farbe2_R = CInt(INIGetValue(".\Config.ini", "Design", "Farbe2_R"))        ' Farbe 2 wird eingelesen
                O_Farbe2_G = CInt(INIGetValue(".\Config.ini", "Design", "Farbe2_G"))
                O_Farbe2_B = CInt(INIGetValue(".\Config.ini", "Design", "Farbe2_B"))
            Catch
                O_Farbe2_R = 0
                O_Farbe2_G = 0
                O_Farbe2_B = 0
            End Try
        End If
        Try
            Lbl_Farbe2.Text = "R: " & O_Farbe2_R & " G: " & O_Farbe2_G & " B: " & O_Farbe2_B
            PB_HG2.BackColor = Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B)
            Btn_HG2.BackColor = Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B)
        Catch
        End Try

        ' Chooses the button's text colour so it stays readable. Pure black (0, 0, 0) switches the
        ' text to white, and any nonzero red switches it to black. With red 0 but green or blue
        ' nonzero, e.g. (0, 128, 255), neither branch runs and the previous text colour stays.
        Try
            If O_Farbe2_R = 0 Then
                If O_Farbe2_G = 0 Then
                    If O_Farbe2_B = 0 Then
                        Btn_HG2.ForeColor = Color.White
                    End If
                End If
            Else
                Btn_HG2.ForeColor = Color.Black
            End If
        Catch
        End Try

        Me.Refresh()
    End Sub

    Private Sub RB_Aktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Aktiv.CheckedChanged

    End Sub

    ''' <summary>
    ''' Same sequence for the pairing colour, with white as the fallback when the ini values cannot
    ''' be converted; the text-colour rule below matches the one for colour 2.
    ''' </summary>
    Private Sub Btn_Verpaarung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Verpaarung.Click
        Dim x As Integer
        x = CInt(Color_Paarung.ShowDialog)

        O_FarbeP_R = Color_Paarung.Color.R
        O_FarbeP_G = Color_Paarung.Color.G
        O_FarbeP_B = Color_Paarung.Color.B

        If x = DialogResult.OK Then
            INISetValue(".\config.ini", "Design", "FarbeP_R", CStr(O_FarbeP_R))
            INISetValue(".\config.ini", "Design", "FarbeP_G", CStr(O_FarbeP_G))
            INISetValue(".\config.ini", "Design", "FarbeP_B", CStr(O_FarbeP_B))
        Else
            Try
                O_FarbeP_R = CInt(INIGetValue(".\Config.ini", "Design", "FarbeP_R"))        ' Farbe der Verpaarung wird eingelesen
                O_FarbeP_G = CInt(INIGetValue(".\Config.ini", "Design", "FarbeP_G"))
                O_FarbeP_B = CInt(INIGetValue(".\Config.ini", "Design", "FarbeP_B"))
            Catch
                O_FarbeP_R = 255
                O_FarbeP_G = 255
                O_FarbeP_B = 255
            End Try
        End If


        Try
            Lbl_Verpaarung.Text = "R: " & O_FarbeP_R & " G: " & O_FarbeP_G & " B: " & O_FarbeP_B
            PB_P1.BackColor = Color.FromArgb(O_FarbeP_R, O_FarbeP_G, O_FarbeP_B)
            Btn_Verpaarung.BackColor = Color.FromArgb(O_FarbeP_R, O_FarbeP_G, O_FarbeP_B)
        Catch
        End Try
        Try
            If O_FarbeP_R = 0 Then
                If O_FarbeP_G = 0 Then
                    If O_FarbeP_B = 0 Then
                        Btn_Verpaarung.ForeColor = Color.White
                    End If
                End If
            Else
                Btn_Verpaarung.ForeColor = Color.Black
            End If
        Catch
        End Try

        Me.Refresh()
    End Sub


    ''' <summary>
    ''' O_GI follows the checkbox directly; unlike the colour buttons, nothing is written to
    ''' config.ini.
    ''' </summary>
    Private Sub CB_GI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_GI.CheckedChanged
        If CB_GI.Checked = True Then
            O_GI = True
        Else
            O_GI = False
        End If
    End Sub

    ''' <summary>
    ''' The browser starts in the folder of the running assembly and hides the new-folder button, so
    ''' an existing folder must be picked. The stored path is that folder plus "\Backup", e.g.
    ''' D:\Daten becomes D:\Daten\Backup. Cancelling leaves RTB_Backup and O_BPath unchanged.
    ''' </summary>
    Private Sub Btn_Backup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Backup.Click
        With FBD_Backup
            .SelectedPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            .ShowNewFolderButton = False
            .Description = "Bitte wählen Sie das Hauptverzeichnis in dem" & vbNewLine & "das Backup-Verzeichnis angelegt werden soll!"
            If .ShowDialog = DialogResult.OK Then
                RTB_Backup.Text = FBD_Backup.SelectedPath & "\Backup"
                O_BPath = RTB_Backup.Text
            End If
        End With
    End Sub

    ''' <summary>
    ''' All six tab handlers follow one pattern: the clicked button turns Flat to mark the active
    ''' tab, the other five go back to Standard, and exactly one of the six panels is made visible.
    ''' A new page needs its button and panel added to every handler, or the existing handlers would
    ''' leave it visible beside another page.
    ''' </summary>
    Private Sub Btn_Logos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Logos.Click
        Btn_Grundeinstellungen.FlatStyle = FlatStyle.Standard
        Btn_Logos.FlatStyle = FlatStyle.Flat
        Btn_Farben.FlatStyle = FlatStyle.Standard
        Btn_Optionen.FlatStyle = FlatStyle.Standard
        Btn_Abgabebedingungen.FlatStyle = FlatStyle.Standard
        Btn_Individuelles.FlatStyle = FlatStyle.Standard

        Pnl_Allgemeines.Visible = False
        Pnl_Abgabebedingungen.Visible = False
        Pnl_Layout.Visible = False
        Pnl_Logos.Visible = True
        Pnl_Optionen.Visible = False
        Pnl_Sonderanpassungen.Visible = False

        ' Every page is moved to (12, 44) so they all occupy the same spot; this one is 687 by
        ' 203, the same as the colour page.
        Pnl_Logos.Location = New System.Drawing.Point(12, 44)
        Pnl_Logos.Size = New System.Drawing.Size(687, 203)
    End Sub

    Private Sub Btn_Farben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Farben.Click
        Btn_Grundeinstellungen.FlatStyle = FlatStyle.Standard
        Btn_Logos.FlatStyle = FlatStyle.Standard
        Btn_Farben.FlatStyle = FlatStyle.Flat
        Btn_Optionen.FlatStyle = FlatStyle.Standard
        Btn_Abgabebedingungen.FlatStyle = FlatStyle.Standard
        Btn_Individuelles.FlatStyle = FlatStyle.Standard

        Pnl_Allgemeines.Visible = False
        Pnl_Abgabebedingungen.Visible = False
        Pnl_Layout.Visible = True
        Pnl_Logos.Visible = False
        Pnl_Optionen.Visible = False
        Pnl_Sonderanpassungen.Visible = False

        Pnl_Layout.Location = New System.Drawing.Point(12, 44)
        Pnl_Layout.Size = New System.Drawing.Size(687, 203)
    End Sub

    Private Sub Btn_Grundeinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Grundeinstellungen.Click
        Btn_Grundeinstellungen.FlatStyle = FlatStyle.Flat
        Btn_Logos.FlatStyle = FlatStyle.Standard
        Btn_Farben.FlatStyle = FlatStyle.Standard
        Btn_Optionen.FlatStyle = FlatStyle.Standard
        Btn_Abgabebedingungen.FlatStyle = FlatStyle.Standard
        Btn_Individuelles.FlatStyle = FlatStyle.Standard

        Pnl_Allgemeines.Visible = True
        Pnl_Abgabebedingungen.Visible = False
        Pnl_Layout.Visible = False
        Pnl_Logos.Visible = False
        Pnl_Optionen.Visible = False
        Pnl_Sonderanpassungen.Visible = False

        ' The general page is the only one with a different shape, 384 by 368, narrower and taller
        ' than the 687-wide pages.
        Pnl_Allgemeines.Location = New System.Drawing.Point(12, 44)
        Pnl_Allgemeines.Size = New System.Drawing.Size(384, 368)
    End Sub

    Private Sub Btn_Optionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Optionen.Click
        Btn_Grundeinstellungen.FlatStyle = FlatStyle.Standard
        Btn_Logos.FlatStyle = FlatStyle.Standard
        Btn_Farben.FlatStyle = FlatStyle.Standard
        Btn_Optionen.FlatStyle = FlatStyle.Flat
        Btn_Abgabebedingungen.FlatStyle = FlatStyle.Standard
        Btn_Individuelles.FlatStyle = FlatStyle.Standard

        Pnl_Allgemeines.Visible = False
        Pnl_Abgabebedingungen.Visible = False
        Pnl_Layout.Visible = False
        Pnl_Logos.Visible = False
        Pnl_Optionen.Visible = True
        Pnl_Sonderanpassungen.Visible = False

        Pnl_Optionen.Location = New System.Drawing.Point(12, 44)
        ' The options page is the shortest, at 182 high.
        Pnl_Optionen.Size = New System.Drawing.Size(687, 182)
    End Sub

    Private Sub Btn_Abgabebedingungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Abgabebedingungen.Click
        Btn_Grundeinstellungen.FlatStyle = FlatStyle.Standard
        Btn_Logos.FlatStyle = FlatStyle.Standard
        Btn_Farben.FlatStyle = FlatStyle.Standard
        Btn_Optionen.FlatStyle = FlatStyle.Standard
        Btn_Abgabebedingungen.FlatStyle = FlatStyle.Flat
        Btn_Individuelles.FlatStyle = FlatStyle.Standard

        Pnl_Allgemeines.Visible = False
        Pnl_Abgabebedingungen.Visible = True
        Pnl_Layout.Visible = False
        Pnl_Logos.Visible = False
        Pnl_Optionen.Visible = False
        Pnl_Sonderanpassungen.Visible = False

        Pnl_Abgabebedingungen.Location = New System.Drawing.Point(12, 44)
        ' Shares the 687 by 190 size with the individual-adjustments page.
        Pnl_Abgabebedingungen.Size = New System.Drawing.Size(687, 190)
    End Sub

    Private Sub Btn_Individuelles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Individuelles.Click
        Btn_Grundeinstellungen.FlatStyle = FlatStyle.Standard
        Btn_Logos.FlatStyle = FlatStyle.Standard
        Btn_Farben.FlatStyle = FlatStyle.Standard
        Btn_Optionen.FlatStyle = FlatStyle.Standard
        Btn_Abgabebedingungen.FlatStyle = FlatStyle.Standard
        Btn_Individuelles.FlatStyle = FlatStyle.Flat

        Pnl_Allgemeines.Visible = False
        Pnl_Abgabebedingungen.Visible = False
        Pnl_Layout.Visible = False
        Pnl_Logos.Visible = False
        Pnl_Optionen.Visible = False
        Pnl_Sonderanpassungen.Visible = True

        Pnl_Sonderanpassungen.Location = New System.Drawing.Point(12, 44)
        Pnl_Sonderanpassungen.Size = New System.Drawing.Size(687, 190)
    End Sub

End Class
