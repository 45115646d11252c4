' Handles keyboard flow and input checks for the main form's entry fields, sums a price list,
' keeps a persisted list of remark suggestions, copies animal files and data files into a dated
' backup folder, and rewrites the "FVER " lines of a file after the feeding-interval dialog.
' Return in most text boxes moves focus along a fixed chain (for example Anzahl to Gewicht, Gelegt
' to GelegtZ to Geschlupft to GeschlupftZ). The last box of a chain then calls either an add or a
' change button handler, depending on which of the two is enabled. The handlers share form-level
' state such as lst, AppPath, O_BPath, IntervallTier, Intervallgrund, TierStatus and Snakesearch.
Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each detail row contributes quantity times price, taken from sub-items 1 and 2. For example,
    ''' rows (2, 3) and (1, 4) give 6 + 4 = 10, shown as "10 " followed by O_Waehrung. Non-numeric
    ''' text throws, and the empty Catch then leaves TB_SummeD unchanged.
    ''' </summary>
    Private Sub Btn_CalculateD_Click(sender As Object, e As EventArgs) Handles Btn_CalculateD.Click
        Try
            Dim Price As Double
            Dim i As Integer
            Dim a As Double
            For i = 0 To LV_DetailFT.Items.Count - 1
                ' Multiplying two strings relies on implicit String-to-Double conversion, which
                ' follows the current culture's decimal separator.
                a = LV_DetailFT.Items(i).SubItems(1).Text * LV_DetailFT.Items(i).SubItems(2).Text
                Price = Price + a
            Next
            ' Price starts at 0, so an empty list shows "0" with the currency.
            TB_SummeD.Text = Price & " " & O_Waehrung
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The enabled state of Btn_ZUeber tells add mode from edit mode. Return commits through
    ''' whichever handler applies, but only once a species is chosen in CB_Arten.
    ''' </summary>
    Private Sub TB_Gewicht_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Gewicht.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            If CB_Arten.Text = "" Then
                Exit Sub
            End If
            If Btn_ZUeber.Enabled = True Then
                Btn_ZUeber_Click(Nothing, Nothing)
            Else
                Btn_ZAendern_Click(Nothing, Nothing)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Key code 13 is Enter and 46 is Delete. Enter adds a new remark to the suggestions, and
    ''' Delete removes the current text and clears the box. Both keys rewrite Bemerk.txt with one
    ''' line per entry and then refresh through Bemerk_Vorschlag.
    ''' </summary>
    Private Sub TB_HautBem_KeyDown(sender As Object, e As KeyEventArgs) Handles TB_HautBem.KeyDown
        If (e.KeyCode = 13) Then
            ' Duplicates are detected only through lst, so lst and AutoCompleteCustomSource must
            ' be changed together to stay in step.
            Dim bemerkung As Boolean = Not lst.Contains(TB_HautBem.Text)
            If (bemerkung) Then
                TB_HautBem.AutoCompleteCustomSource.Add(TB_HautBem.Text)
                lst.Add(TB_HautBem.Text)

                Try
                    ' WriteAllLines replaces the whole file. A failed write is ignored, so the
                    ' in-memory list can differ from the file until the next successful save.
                    File.WriteAllLines(AppPath & "\Bemerk.txt", lst.ToArray())
                Catch
                End Try
                Bemerk_Vorschlag()
            End If
        ElseIf (e.KeyCode = 46) Then
            TB_HautBem.AutoCompleteCustomSource.Remove(TB_HautBem.Text)
            lst.Remove(TB_HautBem.Text)
            TB_HautBem.Clear()
            Try
                File.WriteAllLines(AppPath & "\Bemerk.txt", lst.ToArray())
            Catch
            End Try
            Bemerk_Vorschlag()
        End If
    End Sub

    ''' <summary>
    ''' Return commits a moult entry only when a moult date is present. It first runs the remark
    ''' handler, whose exceptions are swallowed, and then the add or change handler, chosen by
    ''' whether Btn_HUeber is enabled.
    ''' </summary>
    Private Sub TB_HautBem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_HautBem.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            If TB_HautDat.Text <> "" Then
                If Btn_HUeber.Enabled = True Then
                    Try
                        TB_HautBem_KeyDown(Nothing, Nothing)
                    Catch
                    End Try

                    Btn_HUeber_Click(Nothing, Nothing)
                Else
                    Try
                        TB_HautBem_KeyDown(Nothing, Nothing)
                    Catch
                    End Try

                    Btn_HAendern_Click(Nothing, Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub TB_K_D_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_K_D.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            ' A date that does not fit the dd.MM.yyyy mask stops here with a message, so nothing
            ' is committed.
            Dim check = CheckInputMask(TB_K_D.Text, "##.##.####")
            If Not check Then
                MsgBox("Bitte überprüfen Sie das eingegebene Datum bei der Datum <Gewicht>!" & vbNewLine & _
                "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' An entry is committed only when the weight box TB_K_G is filled. Return in TB_K_G
            ' moves focus here, so the order is weight, then date, then commit.
            If TB_K_G.Text <> "" Then
                If Btn_Kueber.Enabled = True Then
                    Btn_Kueber_Click(Nothing, Nothing)
                Else
                    Btn_Kaendern_Click(Nothing, Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub TB_GeschlupftZ_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_GeschlupftZ.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            ' This is the end of the clutch chain, and it commits only when the laid date is
            ' filled.
            If TB_Gelegt.Text <> "" Then
                If Btn_GUeber.Enabled = True Then
                    Btn_GUeber_Click(Nothing, Nothing)
                Else
                    Btn_Gaendern_Click(Nothing, Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub TB_K_G_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_K_G.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            TB_K_D.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every text change moves focus to TB_TagF, including changes made from code.
    ''' </summary>
    Private Sub CB_Arten_TextChanged(sender As Object, e As EventArgs) Handles CB_Arten.TextChanged
        TB_TagF.Focus()
    End Sub

    Private Sub TB_Anzahl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Anzahl.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            TB_Gewicht.Focus()
        End If
    End Sub


    Private Sub TB_HautDat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_HautDat.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            ' Only a date that passes the mask moves focus on to the remark box.
            Dim check = CheckInputMask(TB_HautDat.Text, "##.##.####")
            If Not check Then
                MsgBox("Bitte überprüfen Sie das eingegebene Datum bei der Häutung!" & vbNewLine & _
                "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            TB_HautBem.Focus()
        End If
    End Sub

    Private Sub TB_Gelegt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Gelegt.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            ' On a failed mask check, focus stays in the box so the date can be corrected.
            Dim check = CheckInputMask(TB_Gelegt.Text, "##.##.####")
            If Not check Then
                MsgBox("Bitte überprüfen Sie das eingegebene Datum bei <Gelegt am>!" & vbNewLine & _
                "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            TB_GelegtZ.Focus()
        End If
    End Sub

    Private Sub TB_GelegtZ_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_GelegtZ.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            TB_Geschlupft.Focus()
        End If
    End Sub

    Private Sub TB_Geschlupft_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Geschlupft.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            ' The hatch date uses the same dd.MM.yyyy mask check as the laid date.
            Dim check = CheckInputMask(TB_Geschlupft.Text, "##.##.####")
            If Not check Then
                MsgBox("Bitte überprüfen Sie das eingegebene Datum bei <Geschlüpft am>!" & vbNewLine & _
                "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            TB_GeschlupftZ.Focus()
        End If
    End Sub

#Region "Textbox Check"
    Private Sub TB_PreisD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_PreisD.KeyPress
        ' Only digits, backspace and comma are inserted, and any other key is marked handled.
        ' Return is also marked handled, but the check below still sees it, so Return commits the
        ' price through Btn_DUeber when the box is not empty.
        If ((e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = vbBack OrElse e.KeyChar = ","c) Then
        Else
            e.Handled = True
        End If

        If e.KeyChar = ChrW(Keys.Return) Then
            If TB_PreisD.Text = "" Then
                Exit Sub
            End If
            Btn_DUeber_Click(Nothing, Nothing)
        End If

    End Sub
#End Region

''' <summary>
''' Encodes the bytes as Base64. For example, bytes 1, 2, 3 give "AQID".
''' </summary>
Public Function ByteArrayToString(ByRef Barr As Byte()) As String
        Return System.Convert.ToBase64String(Barr)
    End Function

    Public Function ByteArrayToTextString(ByRef Barr As Byte()) As String
        ' Decodes with the platform's default text encoding, so the result depends on the system
        ' setting.
        Dim EC As System.Text.Encoding = System.Text.Encoding.Default
        Return EC.GetString(Barr)
    End Function

    Private Sub NamensschildToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NamensschildToolStripMenuItem.Click
        Dim Nsch As New NamenS
        Nsch.ShowDialog()
    End Sub

    Private Sub DruckerNamensschilderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DruckerNamensschilderToolStripMenuItem.Click
        PD_NamenS.ShowDialog()
        ' The chosen printer is kept in Drucker2 and stored in config.ini under section Drucker,
        ' key Namensschilder. The path is relative to the current working directory.
        Drucker2 = PD_NamenS.PrinterSettings.PrinterName
        INISetValue(".\config.ini", "Drucker", "Namensschilder", Drucker2)
    End Sub

    ''' <summary>
    ''' After confirmation, each file named in LV_Namen is copied, together with its .gal and .vp
    ''' companions, into a folder named O_BPath, a hyphen and today's date. The application's data
    ''' files and the Stammbaum, Terra and Steckbriefe folders go there too. Count holds copied .csx
    ''' files, Cbak gallery files and Count2 skipped files.
    ''' </summary>
    Private Sub BackupErstellenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupErstellenToolStripMenuItem.Click
        Try
            Dim result As Boolean = MsgBox("Wollen Sie jetzt ein komplettes Backup Ihrer Tiere & Stammdaten erstellen?", MsgBoxStyle.YesNo, "Backup starten....") = MsgBoxResult.Yes
            If result Then
                ' The existence check and creation apply to O_BPath itself, while all copies below
                ' go to the dated sibling folder.
                If Not System.IO.Directory.Exists(O_BPath) Then
                    Try
                        System.IO.Directory.CreateDirectory(O_BPath)
                        MsgBox("Verzeichnis wurde erfolgreich erstellt!", MsgBoxStyle.Information)
                    Catch ex As Exception
                        MsgBox("Konnte Verzeichnis nicht erstellen." & vbNewLine & _
                               "Haben Sie Administratorrechte?", MsgBoxStyle.Critical, "Hinweis")
                    End Try
                End If
                Dim Count As Integer = 0
                Dim Count2 As Integer = 0
                Dim Cexist As Integer = 0
                Dim Count3 As Integer = 0
                Dim Cbak As Integer = 0
                Dim exist = System.IO.Directory.Exists(O_BPath)
                If exist Then
                End If

                For Each Item In LV_Namen.Items
                    Dim X1 As String = Item.text
                    ' Date.Today becomes text in the current culture's short date format. Each
                    ' item text is used both as the source path, relative to the working
                    ' directory, and as the target file name.
                    If System.IO.File.Exists(O_BPath & "-" & Date.Today & "\" & X1) Then

                        Dim User_Question As Boolean = MsgBox("Datei" & vbNewLine & X1 & vbNewLine & "bereits vorhanden!" & vbNewLine & _
                                                                  "Soll diese Datei überschrieben werden?", MsgBoxStyle.YesNo, _
                                                                  "Datei bereits vorhanden") = MsgBoxResult.Yes

                        If User_Question Then
                            ' Overwriting copies only the .csx and .gal files. The .vp file and
                            ' the shared data files are copied only in the branch for files that
                            ' are not yet backed up.
                            IO.File.Copy(X1, O_BPath & "-" & Date.Today & "\" & X1, True)
                            Try
                                ' Replace derives the companion name, for example Tier.csx to
                                ' Tier.gal. A missing companion throws, so Cbak is not increased.
                                IO.File.Copy(Replace(X1, ".csx", ".gal"), O_BPath & "-" & Date.Today & "\" & Replace(X1, ".csx", ".gal"), True)
                                Cbak = Cbak + 1
                            Catch
                            End Try
                            Count = Count + 1
                            Cexist = 1
                        Else
                            Count2 = Count2 + 1
                        End If

                    Else
                        ' CreateDirectory does nothing when the folder already exists, so
                        ' repeating it for every item is harmless.
                        System.IO.Directory.CreateDirectory(O_BPath & "-" & Date.Today)
                        ' A failed .csx copy is not caught here, so it ends the whole backup
                        ' through the outer Catch.
                        IO.File.Copy(X1, O_BPath & "-" & Date.Today & "\" & X1, True)
                        Try
                            IO.File.Copy(Replace(X1, ".csx", ".gal"), O_BPath & "-" & Date.Today & "\" & Replace(X1, ".csx", ".gal"), True)
                            Cbak = Cbak + 1
                        Catch
                        End Try
                        Try
                            IO.File.Copy(Replace(X1, ".csx", ".vp"), O_BPath & "-" & Date.Today & "\" & Replace(X1, ".csx", ".vp"), True)
                        Catch
                        End Try
                        Count = Count + 1
                        Cexist = 1
                        Try
                            ' These shared files are recopied, with overwrite, for every newly
                            ' backed-up animal file. Missing ones are skipped.
                            System.IO.File.Copy(My.Application.Info.DirectoryPath & "\Zeich.txt", O_BPath & "-" & Date.Today & "\Zeich.txt", True)
                        Catch
                        End Try
                        Try
                            System.IO.File.Copy(My.Application.Info.DirectoryPath & "\Futter.txt", O_BPath & "-" & Date.Today & "\Futter.txt", True)
                        Catch
                        End Try
                        Try
                            System.IO.File.Copy(My.Application.Info.DirectoryPath & "\Abgabe.txt", O_BPath & "-" & Date.Today & "\Abgabe.txt", True)
                        Catch
                        End Try
                        Try
                            System.IO.File.Copy(My.Application.Info.DirectoryPath & "\Verkauf.csv", O_BPath & "-" & Date.Today & "\Verkauf.csv", True)
                        Catch
                        End Try
                        Try
                            System.IO.File.Copy(My.Application.Info.DirectoryPath & "\anzahl.txt", O_BPath & "-" & Date.Today & "\anzahl.txt", True)
                        Catch
                        End Try
                        Try
                            System.IO.File.Copy(My.Application.Info.DirectoryPath & "\Config.ini", O_BPath & "-" & Date.Today & "\Config.ini", True)
                        Catch
                        End Try
                        Try
                            System.IO.File.Copy(My.Application.Info.DirectoryPath & "\Terra.txt", O_BPath & "-" & Date.Today & "\Terra.txt", True)
                        Catch
                        End Try
                        Try
                            System.IO.File.Copy(My.Application.Info.DirectoryPath & "\Gattung.txt", O_BPath & "-" & Date.Today & "\Gattung.txt", True)
                        Catch
                        End Try

                    End If
                Next
                Try
                    System.IO.Directory.CreateDirectory(O_BPath & "-" & Date.Today & "\Stammbaum")
                    ' Copies the folder with its subfolders and overwrites existing files. A
                    ' missing source folder throws and is ignored.
                    My.Computer.FileSystem.CopyDirectory(My.Application.Info.DirectoryPath & "/Stammbaum", O_BPath & "-" & Date.Today & "\Stammbaum", True)
                Catch
                End Try
                Try
                    System.IO.Directory.CreateDirectory(O_BPath & "-" & Date.Today & "\Terra")
                    My.Computer.FileSystem.CopyDirectory(My.Application.Info.DirectoryPath & "/Terra", O_BPath & "-" & Date.Today & "\Terra", True)
                Catch
                End Try
                Try
                    System.IO.Directory.CreateDirectory(O_BPath & "-" & Date.Today & "\Steckbriefe")
                    My.Computer.FileSystem.CopyDirectory(My.Application.Info.DirectoryPath & "/Steckbriefe", O_BPath & "-" & Date.Today & "\Steckbriefe", True)
                Catch
                End Try

                ' Cexist is set in both copy branches, so the backup date is saved and shown only
                ' when at least one .csx file was copied.
                If Cexist = 1 Then
                    BackupHD = Date.Today
                    INISetValue(".\config.ini", "Info", "Backupvom", BackupHD)
                    Try
                        TS_Backup.Text = "letztes Backup: " & BackupHD & " |"
                    Catch
                    End Try
                End If
                MsgBox("Es wurden " & Count & " CSX-Dateien kopiert!" & vbNewLine & "Es wurden " & Cbak & " Galeriedateien kopiert!" & vbNewLine & "Es wurden " & Count2 & " Dateien übersprungen!" & vbNewLine & "Stammdaten & Einstellungen wurden gesichert!", MsgBoxStyle.Information, "Backup erfolgreich")
            Else
                MsgBox("Backup abbgebrochen", MsgBoxStyle.Critical, "Abbruch")
            End If
        Catch ex As Exception
            ' Any exception not caught inside, such as a failed .csx copy, ends the remaining loop
            ' and shows the message.
            MsgBox("Backup abgebrochen!" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Abbruch")
        End Try
    End Sub

    Private Sub TB_Verkauftfuer_Enter(sender As Object, e As EventArgs) Handles TB_Verkauftfuer.Enter
        Try
            ' Keeps the price text as it was when the box got focus.
            T_VKaufPreis = TB_Verkauftfuer.Text

        Catch
            T_VKaufPreis = ""
        End Try
    End Sub

    Private Sub TB_Verkauftfuer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Verkauftfuer.KeyPress
        ' Same filter as TB_PreisD: digits, backspace and comma only, but Return triggers nothing
        ' here.
        If ((e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c) OrElse e.KeyChar = vbBack OrElse e.KeyChar = ","c) Then
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub FütterungsintervalleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FütterungsintervalleToolStripMenuItem.Click
        Dim inForm As New F_Interval
        ' After the modal dialog closes, a non-empty Intervallgrund is written into the animal's
        ' file. The handler then calls itself, so the dialog reopens until it closes with
        ' Intervallgrund empty. The steps below then run once per nesting level as the calls
        ' return.
        inForm.ShowDialog()

        If Intervallgrund <> "" Then
            Speichern2()
            FütterungsintervalleToolStripMenuItem_Click(Nothing, Nothing)
        End If

        Try

            ' A non-empty TierStatus clears the status fields, turns off the detail view and its
            ' buttons, and is reset, so this block runs only once.
            If TierStatus <> "" Then
                TB_Status.BackColor = Color.White
                TB_Status.Text = ""
                TB_FA_Z.Text = ""
                Btn_DetailOff_Click(Nothing, Nothing)
                Btn_Detail.Enabled = False
                Btn_DetailOff.Enabled = False
                Deaktivieren()
                TierStatus = ""
            End If

        Catch
        End Try

        If Snakesearch <> "" Then
            Try
                ' FindNode returns Nothing when nothing matches, and assigning that clears the
                ' tree selection.
                TV_Snakes.SelectedNode = FindNode(TV_Snakes.Nodes, Snakesearch)
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Depth-first search in pre-order: each node is tested before its children, and the first node
    ''' whose text starts with strText wins. For example, searching "Py" under a root "Boa" with
    ''' child "Python" tests "Boa", then descends and returns "Python". StartsWith here is
    ''' case-sensitive.
    ''' </summary>
    Private Function FindNode(ByVal tncoll As TreeNodeCollection, ByVal strText As String) As TreeNode
        ' declare variables
        Dim tn As TreeNode
        Dim tnFound As TreeNode

        For Each tn In tncoll
            If tn.Text.StartsWith(strText) Then
                ' we found the match -- stop searching
                Return tn
            End If

            ' we did not find the match -- search children of current node
            tnFound = FindNode(tn.Nodes, strText)
            If Not tnFound Is Nothing Then
                ' we found the match among the subnodes of the current node
                Return tnFound
            End If
        Next

        ' return Nothing -- the match was not found
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads IntervallTier with the default encoding and splits it on vbNewLine. Every matching
    ''' "FVER " line from index 1 on is set to "FVER " plus Intervallgrund, and the file is written
    ''' back.
    ''' </summary>
    Public Sub Speichern2()
        Try
            Sreader = New StreamReader(IntervallTier, System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            Text1 = Split(strContents, vbNewLine)
            Dim i As Integer = 0
            Dim Z As Integer = 1
            Dim Laenge As Object = Text1.Length
            ' Text1 never changes length inside the loop, so the loop ends only through the Exit
            ' Do below.
            Do While Text1.Length = Laenge
                With LV_Haut.Items
                    If Text1.Length <= Z Then Exit Do
                    ' After a match, Z moves on by two and skips the next line. Index 0 is never
                    ' examined. For example, with lines A, "FVER x", B, "FVER y", Z visits 1 and
                    ' 3, and both FVER lines are replaced.
                    If Text1(Z).StartsWith("FVER ") Then
                        Text1(Z) = "FVER " & Intervallgrund
                        i = i + 1
                        Z = Z + 1
                    End If
                    Z = Z + 1
                End With
            Loop
            Z = 1
            i = 0
            Dim j As Integer
            ' FileMode.Create truncates the existing file before it is rewritten.
            Dim filestream As New FileStream(IntervallTier, System.IO.FileMode.Create)
            Dim filestr As New StreamWriter(filestream, System.Text.Encoding.Default)
            For j = 0 To Text1.Length - 1
                ' Line breaks are written between lines but not after the last one, so joining the
                ' split lines restores the original layout.
                If j < Text1.Length - 1 Then
                    filestr.WriteLine(Text1(j))
                Else
                    filestr.Write(Text1(j))
                End If
            Next j
            filestr.Close()
        Catch
            ' On any read or write failure, a general notice is shown first, then the error text
            ' from Err.
            MsgBox("Fehler bei der Übernahme des Grundes für die Futteraussetzung!", MsgBoxStyle.Critical, "Hinweis")
            MsgBox("" & Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub


End Class
