' Handles the main form's look, its close confirmation, which controls and menus are enabled, two
' FTP-fed newsticker texts, the program update check and the switch of menu captions to English.
' The routines communicate through shared form state: SaveSchalter controls the close prompt, Demo
' changes what MenuOn enables, and the newsticker routines write the WT_ fields through the shared
' Sreader and strContents. NewstickerK24 and NewstickerKN both assign WT_KN_1 to WT_KN_3, so
' whichever of them runs last decides those three texts. Deaktivieren and Aktivieren are a matched
' pair that switch the same set of editing controls.
#Region "Imports"
Imports System.Net
Imports System.Math
Imports System.Text
Imports System.Reflection
Imports System.IO
Imports System.Drawing.Drawing2D
#End Region

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Register's Hintergrunddesign"
    ''' <summary>
    ''' Fills the whole form with a top-to-bottom gradient running from the color built from the
    ''' O_Farbe1 RGB components to the one built from O_Farbe2.
    ''' </summary>
    Protected Overloads Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim c As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        Dim br As LinearGradientBrush = New LinearGradientBrush(c, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(br, c)
        ' Disposing the brush on every paint releases its GDI+ resources right away instead of
        ' leaving one brush per repaint for the finalizer.
        br.Dispose()
    End Sub
#End Region

    ''' <summary>
    ''' Appends Chr of each argument in order, so AscToString(72, 105) returns "Hi". With no
    ''' arguments, UBound of the empty array is -1, the loop never runs and the result is "".
    ''' </summary>
    Function AscToString(ByVal ParamArray nAsc()) As String
        Dim i As Integer
        AscToString = ""
        For i = 0 To UBound(nAsc)
            AscToString = AscToString & Chr(nAsc(i))
        Next
    End Function

#Region "Prüfen ob gespeichert werden muss vor beenden"
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' SaveSchalter is 0 when nothing needs saving, 1 when there are unsaved changes, and 2
        ' once leaving has been confirmed. Closing the main form ends the program.
        If SaveSchalter = 1 Then
            ' The default button is No (Button2), so pressing Enter keeps the form open. Any
            ' answer other than Yes cancels the close.
            If MessageBox.Show(Me, "Sie haben Ihre Änderungen noch nicht gespeichert, trotzdem Beenden?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
            Else
                ' Once SaveSchalter is no longer 1, a repeated FormClosing for the same exit
                ' passes through this handler without asking again.
                SaveSchalter = 2
            End If
        End If
    End Sub
#End Region

#Region "SubMenüpunkte deaktivieren"
    ''' <summary>
    ''' Locks every data-entry field, list, date and transfer button and save menu item of the
    ''' current snake record. Aktivieren unlocks the same controls, so a control added to one list
    ''' must also be added to the other.
    ''' </summary>
    Sub Deaktivieren()
        TB_Gekauftam.Enabled = False
        TB_Gekauftfuer.Enabled = False
        TB_GekauftVon.Enabled = False
        CB_01.Enabled = False
        CB_10.Enabled = False
        TB_dob.Enabled = False
        CB_IntFutter.Enabled = False
        CB_Gender.Enabled = False
        CB_Zeichnung.Enabled = False
        TB_verkauftam.Enabled = False
        TB_Verkauftfuer.Enabled = False
        TB_Verkaufan.Enabled = False
        TB_K_G.Enabled = False
        TB_K_D.Enabled = False
        CB_Arten.Enabled = False
        TB_TagF.Enabled = False
        TB_Anzahl.Enabled = False
        TB_Gewicht.Enabled = False
        TB_HautDat.Enabled = False
        TB_HautBem.Enabled = False
        TB_Gelegt.Enabled = False
        TB_GelegtZ.Enabled = False
        TB_Geschlupft.Enabled = False
        TB_GeschlupftZ.Enabled = False
        Btn_Picture.Enabled = False
        Btn_Kueber.Enabled = False
        Btn_ZUeber.Enabled = False
        Btn_HUeber.Enabled = False
        Btn_GUeber.Enabled = False
        Btn_HDate.Enabled = False
        Btn_ZDate.Enabled = False
        Btn_GDate.Enabled = False
        DatenSpeichernToolStripMenuItem.Enabled = False
        DatenSpeichernUnterToolStripMenuItem.Enabled = False
        LV_Gewicht.Enabled = False
        LV_Gelege.Enabled = False
        LV_Haut.Enabled = False
        LV_Zeiten.Enabled = False
        Btn_Detail.Enabled = False
        Btn_DUeber.Enabled = False
        ' This is the one item this routine enables rather than disables, so backups stay possible
        ' while no record can be edited. Aktivieren leaves it unchanged.
        BackupErstellenToolStripMenuItem.Enabled = True
        Btn_VK_Ein.Enabled = False
        Btn_EK_Ein.Enabled = False
        Btn_Kalender_Futter.Enabled = False
        Btn_Kalender_Haut.Enabled = False
        Btn_Kalender_Gewicht.Enabled = False
        Btn_PB_Clear.Enabled = False
        CB_Terra.Enabled = False
        CB_Gattung.Enabled = False
        TB_Status.Enabled = False
        CB_OhneFI.Enabled = False
        Btn_Galerie.Enabled = False
        Btn_Stammbaum.Enabled = False
        DatenblattToolStripMenuItem.Enabled = False
        Btn_Steckbrief.Enabled = False
    End Sub
#End Region

#Region "SubMenüpunkte aktivieren"
    Sub Aktivieren()
        TB_Gekauftam.Enabled = True
        TB_Gekauftfuer.Enabled = True
        TB_GekauftVon.Enabled = True
        CB_01.Enabled = True
        CB_10.Enabled = True
        TB_dob.Enabled = True
        CB_IntFutter.Enabled = True
        CB_Gender.Enabled = True
        CB_Zeichnung.Enabled = True
        TB_verkauftam.Enabled = True
        TB_Verkauftfuer.Enabled = True
        TB_Verkaufan.Enabled = True
        TB_K_G.Enabled = True
        TB_K_D.Enabled = True
        CB_Arten.Enabled = True
        TB_TagF.Enabled = True
        TB_Anzahl.Enabled = True
        TB_Gewicht.Enabled = True
        TB_HautDat.Enabled = True
        TB_HautBem.Enabled = True
        TB_Gelegt.Enabled = True
        TB_GelegtZ.Enabled = True
        TB_Geschlupft.Enabled = True
        TB_GeschlupftZ.Enabled = True
        Btn_Picture.Enabled = True
        Btn_Kueber.Enabled = True
        Btn_ZUeber.Enabled = True
        Btn_HUeber.Enabled = True
        Btn_GUeber.Enabled = True
        Btn_HDate.Enabled = True
        Btn_ZDate.Enabled = True
        Btn_GDate.Enabled = True
        DatenSpeichernToolStripMenuItem.Enabled = True
        DatenSpeichernUnterToolStripMenuItem.Enabled = True
        LV_Gewicht.Enabled = True
        LV_Gelege.Enabled = True
        LV_Haut.Enabled = True
        LV_Zeiten.Enabled = True
        Btn_Detail.Enabled = True
        Btn_DUeber.Enabled = True
        Btn_VK_Ein.Enabled = True
        Btn_EK_Ein.Enabled = True
        Btn_Kalender_Futter.Enabled = True
        Btn_Kalender_Haut.Enabled = True
        Btn_Kalender_Gewicht.Enabled = True
        Btn_PB_Clear.Enabled = True
        CB_Terra.Enabled = True
        CB_Gattung.Enabled = True
        TB_Status.Enabled = True
        CB_OhneFI.Enabled = True
        Btn_Galerie.Enabled = True
        Btn_Stammbaum.Enabled = True
        DatenblattToolStripMenuItem.Enabled = True
        Btn_Steckbrief.Enabled = True
    End Sub
#End Region

#Region "Menü Optionen deaktivieren"
    ''' <summary>
    ''' Locks the four top-level menus. MenuOn turns the same four back on.
    ''' </summary>
    Sub MenuOff()
        StammdatenToolStripMenuItem.Enabled = False
        ÜbersichtToolStripMenuItem.Enabled = False
        AnsichtToolStripMenuItem.Enabled = False
        ImportToolStripMenuItem.Enabled = False
    End Sub
#End Region

#Region "Menü Optionen aktivieren"
    Sub MenuOn()
        StammdatenToolStripMenuItem.Enabled = True
        ÜbersichtToolStripMenuItem.Enabled = True
        AnsichtToolStripMenuItem.Enabled = True
        ImportToolStripMenuItem.Enabled = True

        'Demo
        If Demo = 1 Then
            ImportToolStripMenuItem.Enabled = False
            ZusatzToolStripMenuItem.Enabled = False
            GattungenToolStripMenuItem.Enabled = False
        End If
    End Sub
#End Region

#Region "Newsticker-Inhalte aus .txt file aktualisieren"
    ''' <summary>
    ''' Downloads the remote file RF_K24 under the FTP base address SFTP, using the stored
    ''' credentials, into the local file LF_K24, then parses it. Only the parsing is inside Try, so
    ''' a connection or login failure raises an exception to the caller.
    ''' </summary>
    Sub NewstickerK24()
        Dim TH_ftpResponse As FtpWebResponse
        Dim TH_ftpStream As Stream

        Dim strFTP As String = SFTP

        Dim ftpRequest As FtpWebRequest = DirectCast(WebRequest.Create(strFTP & RF_K24), FtpWebRequest)
        ftpRequest.Credentials = New NetworkCredential(sFTPU, sFTPP)
        ' With KeepAlive off, the control connection closes after this single transfer instead of
        ' staying open for reuse.
        ftpRequest.KeepAlive = False
        ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
        TH_ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

        Using TH_ftpResponse
            TH_ftpStream = TH_ftpResponse.GetResponseStream()
            Using TH_ftpStream
                ' FileMode.Create overwrites the previous local copy, so the parse below always
                ' reads the latest download.
                Using TH_fileStream As New FileStream(LF_K24, FileMode.Create)
                    ' Copies in 2048-byte chunks until Read returns 0, which marks the end of the
                    ' FTP data stream. Only the bytes actually read are written each pass.
                    Dim TH_ftpBuffer As Byte() = New Byte(2047) {}
                    Dim TH_ftpReadBytes As Integer = 0
                    TH_ftpReadBytes = TH_ftpStream.Read(TH_ftpBuffer, 0, TH_ftpBuffer.Length)
                    Do While TH_ftpReadBytes > 0
                        TH_fileStream.Write(TH_ftpBuffer, 0, TH_ftpReadBytes)
                        TH_ftpReadBytes = TH_ftpStream.Read(TH_ftpBuffer, 0, TH_ftpBuffer.Length)
                    Loop
                    TH_ftpStream.Close()
                    TH_fileStream.Flush()
                    TH_fileStream.Close()
                End Using
                TH_ftpStream.Close()
            End Using
            TH_ftpResponse.Close()
        End Using

        Try
            ' The whole file is decoded as UTF-7 and split on "|". Six fields are expected:
            ' "a|b|c|d|e|f" gives WT_K24_1 to WT_K24_3 = "a","b","c" and WT_KN_1 to WT_KN_3 =
            ' "d","e","f". With fewer fields, the index error jumps to the empty Catch, so the
            ' fields before the missing one are updated and the rest keep their old values.
            Sreader = New System.IO.StreamReader(LF_K24, System.Text.Encoding.UTF7)
            strContents = Sreader.ReadToEnd
            Sreader.Close()
            TextK24 = Split(strContents, "|", , )
            ' Mid from position 1 with length 999 keeps at most 999 characters of the field, and
            ' Trim then removes the surrounding spaces.
            WT_K24_1 = Trim(Mid(TextK24(0), 1, 999))
            WT_K24_2 = Trim(Mid(TextK24(1), 1, 999))
            WT_K24_3 = Trim(Mid(TextK24(2), 1, 999))
            WT_KN_1 = Trim(Mid(TextK24(3), 1, 999))
            WT_KN_2 = Trim(Mid(TextK24(4), 1, 999))
            WT_KN_3 = Trim(Mid(TextK24(5), 1, 999))
        Catch
        End Try
    End Sub
#End Region

#Region "Programmupdate's überprüfen"
    ''' <summary>
    ''' Fetches a version file into the folder of the executing assembly. If the download fails, the
    ''' routine returns silently.
    ''' </summary>
    Sub Update_Programm()
        Dim wcClient As New WebClient
        Try
            wcClient.DownloadFile("http://www.snake-updates.example/update/version.txt", Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location) & "\version.txt")
        Catch
            Exit Sub
        End Try
        Try
            ' The file is read back from AppPath, so this finds the new download only when AppPath
            ' names the same folder as the executing assembly.
            Sreader = New System.IO.StreamReader(AppPath & "\version.txt", System.Text.Encoding.UTF7)
            strContents = Sreader.ReadToEnd
            Sreader.Close()

            ' The server version is the first five characters of the file, trimmed. The local
            ' version is the five characters of the status label starting at position 10: for a
            ' label text of nine characters followed by "2.0.1", VersionP is "2.0.1".
            VersionU = Trim(Mid(strContents, 1, 5))
            VersionP = Mid(TS_VersionStat.Text, 10, 5)

            ' When those five characters read "Demov", the check ends here and the update dialog
            ' never appears.
            If VersionP = "Demov" Then
                Exit Sub
            End If

            ' The comparison is plain string inequality, so any difference, not only a newer
            ' server version, opens the Update form modally.
            If Not VersionP = VersionU Then
                Dim U_Form As New Update
                U_Form.ShowDialog()
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "KN-Newsticker-Inhalte aus .txt file aktualisieren"
    ''' <summary>
    ''' Uses the same FTP download and parse as NewstickerK24, but fetches RF_KN into LF_KN and
    ''' keeps only the first three fields. These are written to WT_KN_1 to WT_KN_3 and overwrite
    ''' whatever NewstickerK24 stored there. As in NewstickerK24, download failures are not caught
    ''' here.
    ''' </summary>
    Sub NewstickerKN()
        Dim TH_ftpResponse As FtpWebResponse
        Dim TH_ftpStream As Stream

        Dim strFTP As String = SFTP
        Dim strUser As String = sFTPU
        Dim strPass As String = sFTPP

        Dim strDWS As String = strFTP & RF_KN
        ' Debug.WriteLine is compiled only into DEBUG builds, so the full remote path appears only
        ' there.
        Debug.WriteLine(strDWS)
        Dim ftpRequest As FtpWebRequest = DirectCast(WebRequest.Create(strDWS), FtpWebRequest)
        ftpRequest.Credentials = New NetworkCredential(sFTPU, sFTPP)
        ftpRequest.KeepAlive = False
        ftpRequest.Method = WebRequestMethods.Ftp.DownloadFile
        TH_ftpResponse = DirectCast(ftpRequest.GetResponse(), FtpWebResponse)

        Using TH_ftpResponse
            TH_ftpStream = TH_ftpResponse.GetResponseStream()
            Using TH_ftpStream
                Using TH_fileStream As New FileStream(LF_KN, FileMode.Create)
                    Dim TH_ftpBuffer As Byte() = New Byte(2047) {}
                    Dim TH_ftpReadBytes As Integer = 0
                    TH_ftpReadBytes = TH_ftpStream.Read(TH_ftpBuffer, 0, TH_ftpBuffer.Length)
                    Do While TH_ftpReadBytes > 0
                        TH_fileStream.Write(TH_ftpBuffer, 0, TH_ftpReadBytes)
                        TH_ftpReadBytes = TH_ftpStream.Read(TH_ftpBuffer, 0, TH_ftpBuffer.Length)
                    Loop
                    TH_ftpStream.Close()
                    TH_fileStream.Flush()
                    TH_fileStream.Close()
                End Using
                TH_ftpStream.Close()
            End Using
            TH_ftpResponse.Close()
        End Using

        Try
            Sreader = New System.IO.StreamReader(LF_KN, System.Text.Encoding.UTF7)
            strContents = Sreader.ReadToEnd
            Sreader.Close()
            ' "x|y|z" sets WT_KN_1 to WT_KN_3 to "x","y","z". If there are fewer than three
            ' fields, the empty Catch leaves the unassigned ones unchanged.
            TextKN = Split(strContents, "|", , )
            WT_KN_1 = Trim(Mid(TextKN(0), 1, 999))
            WT_KN_2 = Trim(Mid(TextKN(1), 1, 999))
            WT_KN_3 = Trim(Mid(TextKN(2), 1, 999))
        Catch
        End Try
    End Sub
#End Region

#Region "Englisch"
    ''' <summary>
    ''' Overwrites only the captions listed here with English text. Other controls keep their
    ''' captions, and nothing in this file switches the menus back to German.
    ''' </summary>
    Sub Englisch()
        'Beschriftungen ändern
        DateiToolStripMenuItem.Text = "File"
        StammdatenToolStripMenuItem.Text = "Settings"
        ÜbersichtToolStripMenuItem.Text = "Survey"
        TerrarienToolStripMenuItem.Text = "Terrarium"
        GesamtfütterungToolStripMenuItem.Text = "Total feeding"
        DruckerToolStripMenuItem.Text = "Printing"
        DatenblattToolStripMenuItem.Text = "Profile"
        ZusatzToolStripMenuItem.Text = "Addon"
        NeueKornnatterToolStripMenuItem.Text = "New snake"
        DatenSpeichernToolStripMenuItem.Text = "Save snake"
        DatenSpeichernUnterToolStripMenuItem.Text = "Save snake as..."
        BackupErstellenToolStripMenuItem.Text = "Backup data"
        BeendenToolStripMenuItem.Text = "Exit"
        FuttertiereToolStripMenuItem.Text = "Feeding stuff"
        ZeichnungenToolStripMenuItem.Text = "Color Morphs"
        GattungenToolStripMenuItem.Text = "Species"
        OptionenToolStripMenuItem.Text = "Options"
        FütterungsintervalleToolStripMenuItem.Text = "Feeding intervals"
        FToolStripMenuItem.Text = "Feeding counter"
        FuttertierbestandToolStripMenuItem.Text = "Feeding stuff stock"
        EinkaufVerkaufToolStripMenuItem.Text = "Purchase / Sale"
        AufzuchtboxenToolStripMenuItem.Text = "Growkit labels"
        TabelleToolStripMenuItem.Text = "Data table"
        NamensschildToolStripMenuItem.Text = "Sale sign / Nameplate"
        VerkaufsformularToolStripMenuItem.Text = "Sale form"
        TierbestandToolStripMenuItem.Text = "Animal stock"
        SnakemanagerToolStripMenuItem.Text = "TXT-Files (Beta)"
        CSVExportToolStripMenuItem.Text = "CSV-File Export"
        VerkaufteSchlangenToolStripMenuItem.Text = "Re-Import sold snakes"
        StromkostenrechnerToolStripMenuItem.Text = "Electricity costs calculator"
        SpielToolStripMenuItem.Text = "Game..."
        ÜberToolStripMenuItem.Text = "About..."
        DanksagungenToolStripMenuItem.Text = "Acknowledgements"
        UnterstützenToolStripMenuItem.Text = "Support us"
        SysteminformationToolStripMenuItem.Text = "System informations"
        StammdatenToolStripMenuItem1.Text = "Settings"
        HilfeToolStripMenuItem.Text = "Assistence"
        ToolStripMenuItem2.Text = "Tips!"
        LizenzEinlesenToolStripMenuItem.Text = "License"
    End Sub
#End Region
End Class
