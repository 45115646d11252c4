' Writes the selected snake's data from the form's controls and list views to a
' semicolon-separated file, and imports a license file after decrypting the owner name from its
' first line. The file also holds menu handlers that re-import sold snake files, print an
' inventory preview, and open the data-sheet, clone and name-tag forms. Data is handed to other
' forms through shared fields that are set before the modal dialog and cleared after it: SB_Snake
' for the data sheet, and DateinameX and DateinameX1 for cloning. Lizenzdatei must be set before
' Decrypt_License runs. After any change to the snake files, the tree is rebuilt in this order:
' Cleardata2, clearing the nodes, Treeview_Fuellen, then Deaktivieren.
Imports System.Windows.Forms
Imports System.IO
Imports System.ComponentModel

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Export der ausgewählten Schlange als CSV-Datei
    Public Sub Export_CSV()

        'Prüfung ob eine Schlange (Extension=.CSX) ausgewählt wurde
        If TV_Snakes.SelectedNode IsNot Nothing AndAlso TV_Snakes.SelectedNode.Text Like "*.csx" = True Then

        Else
            ' Reached when no node is selected or its text does not end in .csx, such as a group
            ' node; nothing is created or written then.
            MsgBox("Bitte wählen Sie zuerst eine Schlange aus!", MsgBoxStyle.Critical, "Auswahl...")
            Exit Sub
        End If

        'Exportverzeichnis anlegen, falls nicht vorhanden
        If Not Directory.Exists(AppPathV & "\Export_CSV") Then
            Try
                ' Creates the Export_CSV folder under AppPathV only once; later exports reuse it
                ' silently.
                Directory.CreateDirectory(AppPathV & "\Export_CSV")
                MsgBox("Verzeichnis wurde erfolgreich erstellt!", MsgBoxStyle.Information)
            Catch ex As Exception
                ' Any failure to create the folder ends the export before a file is opened.
                MsgBox("Konnte Verzeichnis nicht erstellen." & vbCrLf & "Haben Sie Administratorrechte?", MsgBoxStyle.Critical, "Hinweis")
                Exit Sub
            End Try
        End If

        Dim FS As FileStream = Nothing
        Try
            ' The node text has every ".csx" removed and ".csv" appended, so "Anna.csx" becomes
            ' Export_CSV\Anna.csv. FileMode.Create overwrites an earlier export of the same snake.
            FS = New FileStream(AppPathV & "\Export_CSV\" & Replace(TV_Snakes.SelectedNode.Text, ".csx", "") & ".csv", FileMode.Create)
        Catch ex As IOException
            MsgBox("Exportdatei konnte nicht geschrieben werden." & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Hinweis")
            Exit Sub
        End Try
        ' Encoding.Default makes the output bytes depend on the platform's default encoding, which
        ' matters for the umlauts and the euro sign.
        Dim SW As New StreamWriter(FS, System.Text.Encoding.Default)
        Dim Item As ListViewItem

        SW.WriteLine("Schlangenverwaltung")
        ' Today is turned into text with the current culture's date format.
        SW.WriteLine("Export-Datum " & Today)
        ' WriteLine(vbCrLf) writes the CRLF and then a line terminator, which leaves two empty
        ' lines between the blocks.
        SW.WriteLine(vbCrLf)
        SW.WriteLine("Gattung;" & CB_Gattung.Text)
        SW.WriteLine("Elterntier 0.1;" & CB_01.Text)
        SW.WriteLine("Elterntier 1.0;" & CB_10.Text)
        SW.WriteLine("Geboren am;" & TB_dob.Text)
        SW.WriteLine("Geschlecht;" & CB_Gender.Text)
        SW.WriteLine("Zeichnung;" & CB_Zeichnung.Text)
        ' The feeding interval row is left out entirely when CB_OhneFI is checked.
        If Not CB_OhneFI.Checked Then SW.WriteLine("Intervall Fütterung;" & CB_IntFutter.Text)
        SW.WriteLine("Terrarium;" & CB_Terra.Text)
        SW.WriteLine(vbCrLf)
        SW.WriteLine("Kaufdaten;")
        SW.WriteLine("Kaufdatum;" & TB_Gekauftam.Text)
        ' The euro suffix becomes part of the cell text, not a separate column.
        SW.WriteLine("Kaufpreis;" & TB_Gekauftfuer.Text & " €")
        SW.WriteLine("Kauf von;" & TB_GekauftVon.Text)
        SW.WriteLine(vbCrLf)
        SW.WriteLine("Verkaufsdaten;")
        SW.WriteLine("Verkaufsdatum;" & TB_verkauftam.Text)
        SW.WriteLine("Verkaufspreis;" & TB_Verkauftfuer.Text & " €")
        SW.WriteLine("Verkauft an;" & TB_Verkaufan.Text)
        SW.WriteLine(vbCrLf)

        'Fütterungen
        SW.WriteLine("Fütterungen")
        ' Each feeding row takes sub-items 0 to 3 of LV_Zeiten in the header's column order.
        SW.WriteLine("Futtertier;Datum;Menge;Gewicht")
        For Each Item In LV_Zeiten.Items
            ' A row with fewer than four sub-items throws while the line is still being built, so
            ' that whole row is skipped and nothing partial is written.
            Try
                SW.WriteLine(Trim(Item.SubItems(0).Text) & ";" & Trim(Item.SubItems(1).Text) & ";" & Trim(Item.SubItems(2).Text) & ";" & Trim(Item.SubItems(3).Text))
            Catch

            End Try
        Next

        'Häutungen
        SW.WriteLine(vbCrLf)
        SW.WriteLine("Häutungen und Sonstiges")
        SW.WriteLine("Datum;Bemerkung")
        For Each Item In LV_Haut.Items
            Try
                ' Only the remark column goes through CsvFeld, because it is free text that may
                ' contain ";" or a quote.
                SW.WriteLine(Trim(Item.SubItems(0).Text) & ";" & CsvFeld(Trim(Item.SubItems(1).Text)))
            Catch

            End Try
        Next

        'Gewichte
        SW.WriteLine(vbCrLf)
        SW.WriteLine("Gewichtstabelle")
        SW.WriteLine("Gewicht(g);Datum")
        For Each Item In LV_Gewicht.Items
            Try
                SW.WriteLine(Trim(Item.SubItems(0).Text) & ";" & Trim(Item.SubItems(1).Text))
            Catch

            End Try
        Next

        'Gelege nur bei Weibchen
        If CB_Gender.Text = "0.1" Then
            SW.WriteLine(vbCrLf)
            SW.WriteLine("Gelege")
            SW.WriteLine("Gelegt am;Menge;Geschlüpft am;Menge")
            For Each Item In LV_Gelege.Items
                Try
                    SW.WriteLine(Trim(Item.SubItems(0).Text) & ";" & Trim(Item.SubItems(1).Text) & ";" & Trim(Item.SubItems(2).Text) & ";" & Trim(Item.SubItems(3).Text))
                Catch

                End Try
            Next
        End If

        ' Closing the writer flushes the buffered text and also closes FS.
        SW.Close()

        ' The path shown uses Replace(".csx", ".csv"), which gives the same name that was created
        ' above for names with a single .csx ending.
        MsgBox("Export gespeichert unter:" & vbCrLf & AppPathV & "\Export_CSV\" & Replace(TV_Snakes.SelectedNode.Text, ".csx", ".csv"), MsgBoxStyle.Information, "Export CSV...")

    End Sub

    'Setzt ein Feld mit Trennzeichen oder Anführungszeichen in Anführungszeichen
    Private Function CsvFeld(ByVal Wert As String) As String
        ' Quotes a value only when it contains a separator or a quote, doubling any inner quotes.
        ' For example, sagt "hi"; ok becomes "sagt ""hi""; ok", while Haut ok is returned
        ' unchanged. Callers pass the result of Trim, which is never Nothing.
        If Wert.Contains(";") OrElse Wert.Contains("""") Then
            Return """" & Wert.Replace("""", """""") & """"
        End If
        Return Wert
    End Function

    'Liefert den Doppelklick auf eine Schlange
    Private Sub TV_Snakes_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TV_Snakes.MouseDoubleClick
        ' Exceptions are discarded, including the one raised when SelectedNode is Nothing after a
        ' double-click on empty space.
        Try
            'Prüfung ob eine Schlange angeklickt (Extension=.CSX) wurde
            If TV_Snakes.SelectedNode.Text Like "*.csx" = True Then
                ' Übergabe des Dateinamens
                SB_Snake = Me.TV_Snakes.SelectedNode.Text
                ' The data-sheet handler sets SB_Snake again from the same node and clears it when
                ' its dialog closes, so the next line only repeats that reset.
                DatenblattToolStripMenuItem_Click(Nothing, Nothing)
                SB_Snake = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Flow: the user picks a file, Decrypt_License fills Lizenzinhaber_Text from it, the user
    ''' confirms the owner, and the file is copied as key.ini into AppPath (not AppPathV).
    ''' </summary>
    Private Sub LizenzEinlesenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LizenzEinlesenToolStripMenuItem.Click

        ' The outer Try discards every error, so a file that cannot be opened or decrypted ends
        ' the handler with no message and no copy.
        Try
            With OFD_License 'Deklaration der Dateioeffnenoptionen-Komponente
                .Filter = "Key-Dateien (*.ini)|*.ini|Alle Dateien (*.*)|*.*" 'Als Dateiformat werden *.ini-Dateien vorgeschlagen
                .FilterIndex = 1
                .InitialDirectory = "c:\" 'Festlegung des Suchpfades im Dateidialog
                .Title = "Lizenz einlesen"

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Lizenzdatei = OFD_License.FileName

                    'Lizenzkey einlesen
                    Decrypt_License()

                    'Der Benutzer muss sich nach Anzeige des Lizenzinhabers für Ja oder Nein entscheiden.
                    If MsgBox("Wollen Sie wirklich die Lizenz für:" & vbCrLf & Lizenzinhaber_Text & vbCrLf & "einlesen?", MsgBoxStyle.YesNo, "Lizenzkey einlesen...") = MsgBoxResult.Yes Then
                        'Datei einlesen...
                        Try
                            ' The True argument overwrites an existing key.ini.
                            File.Copy(Lizenzdatei, Me.AppPath & "\key.ini", True) 'Vorhandene Key.ini wird überschrieben
                            MsgBox("Lizenzdatei erfolgreich kopiert!" & vbCrLf & "Bitte starten Sie das Programm neu.", MsgBoxStyle.Information, "Lizenz erfolgreich eingelesen")
                        Catch
                            MsgBox("Fehler beim Kopieren der Lizenzdatei!" & vbCrLf & "Überprüfen Sie ob das Verzeichnis bzw. die Key.ini" & vbCrLf & "schreibgeschützt sind, oder ob Sie die erforderlichen Benutzerrechte haben.", MsgBoxStyle.Critical, "Fehler...")
                            Exit Sub
                        End Try
                    End If
                End If

            End With
        Catch ex As Exception

        End Try


    End Sub

#Region "Lizenz"
    ' Hier werden verschiedene Variablen global bekannt gegeben

    ' Hier wird die Lizenzdatei entschlüsselt und zur Verfügung gestellt
    Public Sub Decrypt_License()
        ' Expects the file to start with a 16-byte IV followed by the encrypted text. The key is
        ' the MD5 hash of the UTF-8 bytes of sPwd, which gives 16 bytes and therefore a 128-bit
        ' key. Only the first decrypted line is read.
        Dim Rijn As New Security.Cryptography.RijndaelManaged
        Dim Key As Byte() = Nothing
        Dim MDK As Security.Cryptography.MD5CryptoServiceProvider
        Dim GroesseIV As Integer = 16
        'Key wird aus dem Passwort abgeleitet
        MDK = New Security.Cryptography.MD5CryptoServiceProvider
        Key = MDK.ComputeHash(System.Text.Encoding.UTF8.GetBytes(sPwd))
        MDK.Clear()
        'Datei wird geöffnet in die gelesen wird
        Dim FSOut As New FileStream( _
        Lizenzdatei, FileMode.Open)
        ' VB array bounds are inclusive, so VIa(15) has the 16 bytes that the IV read below fills.
        Dim VIa(15) As Byte
        'Auslesen der Initialisierungsstrings von der ersten
        'Position an und speichern
        FSOut.Read(VIa, 0, GroesseIV)
        'Dem Objekt die erzeugten Strings zuweisen
        Rijn.IV = VIa
        ' Both IV and key must be set before CreateDecryptor is called, because the decryptor
        ' captures them at that point.
        Rijn.Key = Key
        Dim Decrypt As New Security.Cryptography.CryptoStream( _
        FSOut, Rijn.CreateDecryptor, Security.Cryptography. _
        CryptoStreamMode.Read)
        'Übergabe an den Decrypt-Codererstellungsprogramm
        Dim DecryptwOUT As New StreamReader(Decrypt)
        'Zum Lesen wird das Objekt DecryptwOUt benötigt
        Lizenzinhaber = DecryptwOUT.ReadLine
        ' Mid is 1-based: it skips the first 17 characters and keeps at most 90 characters
        ' starting from the 18th. For example, a 20-character line yields 3 characters, and a line
        ' shorter than 18 characters yields an empty owner text.
        Lizenzinhaber_Text = Mid(Lizenzinhaber, 18, 90)

        ' Closing the reader also closes the crypto stream and the file, so the later Close calls
        ' have nothing left to release.
        DecryptwOUT.Close()
        'Beenden der Lesevorgänge
        Decrypt.Close()
        'Freigeben der Streams
        FSOut.Close()
        'Datei wird geschlossen und der Lesevorgang beendet
        Rijn.Clear()
    End Sub

#End Region

    Private Sub CSVExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSVExportToolStripMenuItem.Click
        'CSV Export
        Export_CSV()
    End Sub

    ''' <summary>
    ''' Moves a chosen .csx file from the Verkauf folder back into the AppPathV root and then
    ''' rebuilds the tree.
    ''' </summary>
    Private Sub VerkaufteSchlangenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerkaufteSchlangenToolStripMenuItem.Click

        Dim FNAHE As String = ""
        Dim FNUHE As String = ""

        With OFD_Verkauf 'Deklaration der Dateioeffnenoptionen-Komponente
            .Filter = "CSX-Dateien (*.csx)|*.csx" 'Als Dateiformat werden nur *.csx-Dateien zugelassen
            .FilterIndex = 1
            .InitialDirectory = AppPathV & "\Verkauf" 'Festlegung des Suchpfades im Dateidialog
            .Title = "Re-Import von verkauften Schlangen!"

            If .ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            FNAHE = .FileName
            ' The file name without its folder, whichever separator the dialog returns.
            FNUHE = Path.GetFileName(.FileName)
            ' Only the bare file name is compared, so a snake with the same name already in the
            ' root stops the import before anything is moved.
            If File.Exists(AppPathV & "\" & FNUHE) = True Then
                MsgBox("Es existiert bereits eine Datei mit dem Namen" & vbCrLf & FNAHE & vbCrLf & "Der Vorgang wird abgebrochen", MsgBoxStyle.Critical, "Datei bereits vorhanden....")
                Exit Sub
            End If
            ' The file is moved rather than copied, so it no longer exists in the Verkauf folder
            ' afterwards.
            File.Move(.FileName, AppPathV & "\" & FNUHE)

            ' Aktuellen Treeview entfernen (Minimum 2.0 erforderlich!)
            Try
                ' Each rebuild step has its own Try, so a failure in one step still lets the next
                ' steps run.
                Cleardata2()
                TV_Snakes.Nodes.Clear()

            Catch

            End Try
            ' Treeview neu aufbauen
            Try
                Treeview_Fuellen()
            Catch

            End Try
            'Treeview anpassen
            Try
                Deaktivieren()
            Catch

            End Try
        End With

    End Sub

    Private Sub AuswahlToolStripMenuItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuswahlToolStripMenuItem.SelectedIndexChanged

        'Zwischenspeicher für AppPath
        Dim AppPathT As String = AppPathV

        Try
            ' Cleared first so that repeated selections do not add the same names twice. It is
            ' then filled with the child texts of the top-level node whose text matches the
            ' selection.
            nodes.Clear()
            For Each n As TreeNode In TV_Snakes.Nodes
                If n.Text = AuswahlToolStripMenuItem.Text Then
                    For Each xnode As TreeNode In n.Nodes
                        nodes.Add(xnode.Text)
                    Next
                End If
            Next

            'Drucker setzen
            If Drucker = "" Then Drucker = Drucker2
            P_Bestand.PrinterSettings.PrinterName = Drucker

            'Auflösung des aktuellen Bildschirms
            Try
                ' The preview is sized to the whole primary screen, and a zoom of 1.0 shows the
                ' page at 100 percent.
                PPD_Bestand.Width = Screen.PrimaryScreen.Bounds.Width
                PPD_Bestand.Height = Screen.PrimaryScreen.Bounds.Height
                PPD_Bestand.PrintPreviewControl.Zoom = 1.0
            Catch
            End Try

            ' The preview document is prepared before the modal dialog opens.
            Vorschau_Drucken(PPD_Bestand)
            PPD_Bestand.ShowDialog()
        Catch
            'Keine Tiere im Bestand vorhanden...

        End Try

    End Sub

    Private Sub DatenblattToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatenblattToolStripMenuItem.Click

        ' Checks for Nothing first, so the Like test never runs on a missing node.
        If Me.TV_Snakes.SelectedNode Is Nothing OrElse Not (Me.TV_Snakes.SelectedNode.Text Like "*.csx") Then
            MsgBox("Bitte wählen Sie zuerst eine Schlange aus!", MsgBoxStyle.Critical, "Auswahl...")
            Exit Sub
        End If

        ' Übergabe des Dateinamens
        SB_Snake = Me.TV_Snakes.SelectedNode.Text

        Dim frm As New Steckbrief()
        ' SB_Snake stays set while the modal Steckbrief form is open; ShowDialog returns only
        ' after the form closes, and then the field is reset.
        frm.ShowDialog()

        SB_Snake = ""

    End Sub

    Private Sub DuplizierenFortlaufenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DuplizierenFortlaufenToolStripMenuItem.Click

        Try

            'Dateiname bestimmen
            DateinameX = Me.TV_Snakes.SelectedNode.Text
            Try
                ' The .gal name is derived from the same node text, so "Anna.csx" gives
                ' "Anna.gal".
                DateinameX1 = Replace(Me.TV_Snakes.SelectedNode.Text, ".csx", ".gal")
            Catch
                DateinameX1 = ""
            End Try


            ' Both names are already stored even when this test fails and the handler exits.
            If DateinameX Like "*.csx" = True Then

            Else
                Exit Sub
            End If
        Catch

            Exit Sub

        End Try


        Dim frm As New Klonen()
        ' After the modal Klonen form closes, the tree is rebuilt and the gender colouring is
        ' applied again.
        frm.ShowDialog()

        ' Aktuellen Treeview entfernen (Minimum 2.0 erforderlich!)
        Try
            Cleardata2()
            TV_Snakes.Nodes.Clear()

        Catch

        End Try
        ' Treeview neu aufbauen
        Try
            Treeview_Fuellen()
        Catch

        End Try

        'Treeview anpassen
        Try
            Deaktivieren()
        Catch

        End Try

        'Treeview anpassen
        Try
            Geschlechter_Farbig()
        Catch

        End Try

    End Sub

    Private Sub MC_Haut_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Haut.DateChanged

    End Sub

    Private Sub BGW_Update_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGW_Update.DoWork

        'Suche nach Updates beim Start
        Try
            ' DoWork runs on a thread-pool thread, and any error from Update_Programm is discarded
            ' there.
            Update_Programm()
        Catch

        End Try

    End Sub

    Private Sub Btn_Steckbrief_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Steckbrief.Click
        ' Shares the data-sheet path, including its check for a selected .csx node.
        DatenblattToolStripMenuItem_Click(Nothing, Nothing)

    End Sub

    Private Sub VerkaufsNamensschildMesseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerkaufsNamensschildMesseToolStripMenuItem.Click

        Dim frm As New NamenSMesse()
        frm.ShowDialog()

    End Sub

    'Sortierung einer ListView-Spalte nach Datentyp
    Private Class lvsorter(Of T As IComparable)
        Implements IComparer

        ''' <summary>
        ''' Index of the sub-item whose text is compared.
        ''' </summary>
        Private column As Integer
        Private tc As TypeConverter

        Public Sub New(ByVal column As Integer)
            Me.column = column
            ' The converter for T, such as Integer or Date, turns the cell text into a value, so
            ' that "9" sorts before "12" for Integer although it would sort after it as text.
            tc = TypeDescriptor.GetConverter(GetType(T))
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim valueX As T
            Dim valueY As T
            Dim itemX As ListViewItem = CType(x, ListViewItem)
            Dim itemY As ListViewItem = CType(y, ListViewItem)
            Try
                ' When the text cannot be converted, the value stays at its default, such as 0 for
                ' Integer, and the row sorts as if it held that value.
                valueX = CType(tc.ConvertFromString(itemX.SubItems(column).Text), T)
            Catch
            End Try
            Try
                valueY = CType(tc.ConvertFromString(itemY.SubItems(column).Text), T)
            Catch
            End Try
            ' The direction is read from the owning ListView's Sorting property, and negating the
            ' result reverses the ascending order.
            If itemX.ListView.Sorting = SortOrder.Ascending Then
                Return valueX.CompareTo(valueY)
            Else
                Return -valueX.CompareTo(valueY)
            End If
        End Function
    End Class

End Class
