' Handles edits to the main form's animal record and the actions around it. Most change events set
' SaveSchalter to 1 and call Saveall at once. Several text boxes first compare their text with a
' T_ value, and save only when the two differ. Cancel clears the pending state and selects the
' current list item and tree node again. The sale action moves the selected .csx record and its
' .gal companion into a Verkauf folder, removes its line from anzahl.txt, and rebuilds the tree.
' Calendar pop-ups fill date boxes and move focus on; other menu items open modal dialogs, some of
' which are followed by reloading lists.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading.Thread
Imports System.Net.Mime.MediaTypeNames
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Main
    Inherits Form

    ''' <summary>
    ''' Discards pending edits: SaveSchalter goes to 0, the save and cancel controls are hidden, and
    ''' LV_Namen is enabled again. The current list item and tree node are then selected again, so
    ''' that their selection change is raised once more. Every step has its own Try, so a failure in
    ''' one step does not stop the later ones.
    ''' </summary>
    Private Sub Btn_CancelALL_Click(sender As Object, e As EventArgs) Handles Btn_CancelALL.Click
        SaveSchalter = 0
        Btn_Saveall.Visible = False
        Btn_CancelALL.Visible = False
        Lbl_Changes.Visible = False
        LV_Namen.Enabled = True

        Dim I As Integer
        Dim N As String
        Try
            ' AK ends up as the index of the last selected item. With no selection the loop does
            ' not run, and AK keeps whatever value it held before.
            For I = 0 To LV_Namen.SelectedItems.Count - 1
                AK = LV_Namen.SelectedItems(I).Index
            Next

        Catch
        End Try

        Try
            ' Selecting a different item first and then AK makes the selection change twice, even
            ' when AK was already selected. For example, AK = 3 selects item 0 and then item 3.
            ' When AK is below 1, item 1 is the intermediate choice instead. An index out of range
            ' throws, and the rest of this block is skipped.
            If AK >= 1 Then
                LV_Namen.Items(0).Selected = True
                LV_Namen.Select()
                LV_Namen.Items(AK).Selected = True
            ElseIf AK < 1 Then
                LV_Namen.Items(1).Selected = True
                LV_Namen.Select()
                LV_Namen.Items(AK).Selected = True
            End If
        Catch
        End Try

        Try
            ' The node is found again by its text after SelectedNode has been set to Nothing,
            ' which forces a fresh selection. With no selected node, reading Text throws and this
            ' block is skipped.
            N = TV_Snakes.SelectedNode.Text
            TV_Snakes.SelectedNode = Nothing
            TV_Snakes.SelectedNode = GetNode(N, TV_Snakes.Nodes)
            TV_Snakes.Select()
        Catch
        End Try
        Try
            ' The change counter shown in TS_Changes restarts at 0.
            Counter = 0
            TS_Changes.Text = "Änderungen: " + CStr(Counter) + " |"
        Catch
        End Try


        ' When O_Futterbestaende is set, cancelling deletes Futtern.txt from AppPath. Any error
        ' from the delete is ignored.
        If O_Futterbestaende = True Then
            Try
                File.Delete(AppPath + "\Futtern.txt")
            Catch
            End Try
        End If


        Try
            MenuOn()
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Depth-first search: each node's own text is checked before its children, and siblings are
    ''' checked in order. The first match wins, so with duplicate texts the topmost one is returned.
    ''' Nothing comes back when no node matches. Example: root A has child B; searching for "B"
    ''' recurses into A.Nodes, returns B, and the loop exits.
    ''' </summary>
    Private Function GetNode(ByVal nodeText As String, ByVal parentCollection As TreeNodeCollection) As TreeNode
        Dim resultNode As TreeNode = Nothing
        For Each node As TreeNode In parentCollection
            'For the moment, Get the Topmost node
            If node.Text = nodeText Then
                resultNode = node
            ElseIf node.GetNodeCount(False) > 0 Then
                ' If the subtree has no match, resultNode stays Nothing and the search moves on to
                ' the next sibling.
                resultNode = GetNode(nodeText, node.Nodes)
            End If
            'If resultNode has been set, exit the for..each loop
            If Not resultNode Is Nothing Then Exit For
        Next
        Return resultNode
    End Function
    ''' <summary>
    ''' The clutch panel, its list and its two buttons are shown only when the gender text is
    ''' exactly "0.1". Any other text, such as "1.0" or an empty string, hides them. If an exception
    ''' occurs, all four are shown.
    ''' </summary>
    Private Sub CB_Gender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Gender.SelectedIndexChanged
        Try
            If CB_Gender.Text = "0.1" Then
                Pnl_Gelege.Visible = True
                LV_Gelege.Visible = True
                Btn_Gaendern.Visible = True
                Btn_GUeber.Visible = True
            Else
                Pnl_Gelege.Visible = False
                LV_Gelege.Visible = False
                Btn_Gaendern.Visible = False
                Btn_GUeber.Visible = False
            End If
        Catch
            Pnl_Gelege.Visible = True
            LV_Gelege.Visible = True
            Btn_Gaendern.Visible = True
            Btn_GUeber.Visible = True
        End Try

    End Sub
    ''' <summary>
    ''' A committed gender change is saved at once. Then the three colour names are read from the
    ''' Design section of Config.ini, and each empty one defaults to "Schwarz" before
    ''' Geschlechter_Farbig2 runs. That last call sits outside any Try, so errors from it are not
    ''' caught here.
    ''' </summary>
    Private Sub CB_Gender_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CB_Gender.SelectionChangeCommitted
        Try
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
        Try
            O_Farbig01 = INIGetValue(".\Config.ini", "Design", "Farbe01")
            O_Farbig10 = INIGetValue(".\Config.ini", "Design", "Farbe10")
            O_Farbig001 = INIGetValue(".\Config.ini", "Design", "Farbe001")
            If O_Farbig01 = "" Then
                O_Farbig01 = "Schwarz"
            End If
            If O_Farbig10 = "" Then
                O_Farbig10 = "Schwarz"
            End If
            If O_Farbig001 = "" Then
                O_Farbig001 = "Schwarz"
            End If
        Catch
        End Try
        Geschlechter_Farbig2()
    End Sub

    Private Sub CB_Zeichnung_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CB_Zeichnung.SelectionChangeCommitted
        Try
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Leaving the box saves as well, so one change can be saved both on commit and again on leave.
    ''' </summary>
    Private Sub CB_IntFutter_Leave(sender As Object, e As EventArgs) Handles CB_IntFutter.Leave
        Try
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
    End Sub
    Private Sub CB_IntFutter_SelectedValueChanged(sender As Object, e As EventArgs) Handles CB_IntFutter.SelectedValueChanged
    End Sub
    Private Sub CB_IntFutter_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CB_IntFutter.SelectionChangeCommitted
        Try
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
    End Sub



    ''' <summary>
    ''' A combo left with empty text is not saved on leave. A committed selection is saved
    ''' regardless.
    ''' </summary>
    Private Sub CB_01_Leave(sender As Object, e As EventArgs) Handles CB_01.Leave
        If CB_01.Text = "" Then
            Exit Sub
        End If
        Try
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
    End Sub

    Private Sub CB_01_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CB_01.SelectionChangeCommitted
        Try
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
    End Sub
    Private Sub CB_10_Leave(sender As Object, e As EventArgs) Handles CB_10.Leave
        If CB_10.Text = "" Then
            Exit Sub
        End If
        Try
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
    End Sub

    Private Sub CB_10_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CB_10.SelectionChangeCommitted
        Try
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Saves only when the text differs from T_DOB, then moves focus to CB_Gender.
    ''' </summary>
    Private Sub TB_dob_Leave(sender As Object, e As EventArgs) Handles TB_dob.Leave
        Try
            If TB_dob.Text = T_DOB Then
                Exit Sub
            End If
            SaveSchalter = 1
            Saveall()
            ' Clearing the snapshot after a save means that the next Leave compares against an
            ' empty string. Any non-empty text would then save again, until T_DOB is set anew.
            T_DOB = ""
            CB_Gender.Focus()
        Catch
        End Try
    End Sub

    Private Sub TB_Gekauftam_Leave(sender As Object, e As EventArgs) Handles TB_Gekauftam.Leave
        Try
            If TB_Gekauftam.Text = T_Kaufam Then
                Exit Sub
            End If
            SaveSchalter = 1
            Saveall()
            T_Kaufam = ""
            ' Focus moves through the purchase fields in order: date, then price, then seller,
            ' then Btn_VK_Ein.
            TB_Gekauftfuer.Focus()
        Catch
        End Try
    End Sub

    Private Sub TB_Gekauftfuer_Leave(sender As Object, e As EventArgs) Handles TB_Gekauftfuer.Leave
        Try
            If TB_Gekauftfuer.Text = T_KaufPreis Then
                Exit Sub
            End If
            SaveSchalter = 1
            Saveall()
            T_KaufPreis = ""
            TB_GekauftVon.Focus()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Takes a snapshot of the text on entry, so that Leave can tell whether the text was changed.
    ''' </summary>
    Private Sub TB_GekauftVon_Enter(sender As Object, e As EventArgs) Handles TB_GekauftVon.Enter
        Try
            T_KaufVon = TB_GekauftVon.Text
        Catch
            T_KaufVon = ""
        End Try
    End Sub

    Private Sub TB_GekauftVon_Leave(sender As Object, e As EventArgs) Handles TB_GekauftVon.Leave
        Try
            If TB_GekauftVon.Text = T_KaufVon Then
                Exit Sub
            End If
            SaveSchalter = 1
            Saveall()
            T_KaufVon = ""
            Btn_VK_Ein.Focus()
        Catch
        End Try
    End Sub

    Private Sub TB_verkauftam_Leave(sender As Object, e As EventArgs) Handles TB_verkauftam.Leave
        Try
            If TB_verkauftam.Text = T_VKaufAm Then
                Exit Sub
            End If
            SaveSchalter = 1
            Saveall()
            T_VKaufAm = ""
            ' Focus moves through the sale fields in order: date, then price, then buyer, then
            ' CB_Arten.
            TB_Verkauftfuer.Focus()
        Catch
        End Try
    End Sub

    Private Sub TB_Verkauftfuer_Leave(sender As Object, e As EventArgs) Handles TB_Verkauftfuer.Leave
        Try
            If TB_Verkauftfuer.Text = T_VKaufPreis Then
                Exit Sub
            End If
            SaveSchalter = 1
            Saveall()
            T_VKaufPreis = ""
            TB_Verkaufan.Focus()
        Catch
        End Try
    End Sub

    Private Sub TB_Verkaufan_Enter(sender As Object, e As EventArgs) Handles TB_Verkaufan.Enter
        Try
            T_VKaufAn = TB_Verkaufan.Text
        Catch
            T_VKaufAn = ""
        End Try
    End Sub

    Private Sub TB_Verkaufan_Leave(sender As Object, e As EventArgs) Handles TB_Verkaufan.Leave
        Try
            If TB_Verkaufan.Text = T_VKaufAn Then
                Exit Sub
            End If
            SaveSchalter = 1
            Saveall()
            T_VKaufAn = ""
            CB_Arten.Focus()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the feeding calendar; a second click hides it again.
    ''' </summary>
    Private Sub Btn_Kalender_Futter_Click(sender As Object, e As EventArgs) Handles Btn_Kalender_Futter.Click
        If MC_Futter.Visible = False Then
            MC_Futter.Visible = True
            Exit Sub
        End If
        MC_Futter.Visible = False
    End Sub

    Private Sub Btn_Kalender_Haut_Click(sender As Object, e As EventArgs) Handles Btn_Kalender_Haut.Click
        If MC_Haut.Visible = False Then
            MC_Haut.Visible = True
            Exit Sub
        End If
        MC_Haut.Visible = False
    End Sub

    ''' <summary>
    ''' The date is written in the current culture's short date format. The calendar closes and
    ''' focus moves on to the quantity box.
    ''' </summary>
    Private Sub MC_Futter_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC_Futter.DateSelected
        TB_TagF.Text = e.Start.ToShortDateString
        MC_Futter.Visible = False
        TB_Anzahl.Focus()
    End Sub

    Private Sub MC_Haut_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC_Haut.DateSelected
        TB_HautDat.Text = e.Start.ToShortDateString
        MC_Haut.Visible = False
        TB_HautBem.Focus()
    End Sub

    ''' <summary>
    ''' With no row selected, SelectedItems(0) throws and nothing is removed. The input fields are
    ''' still cleared and the record is still saved.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles LöschenToolStripMenuItem3.Click
        Try
            LV_Gewicht.Items.Remove(LV_Gewicht.SelectedItems(0))
        Catch
        End Try
        TB_K_D.Text = ""
        TB_K_G.Text = ""
        SaveSchalter = 1
        Saveall()
    End Sub

    ''' <summary>
    ''' Same pattern as the weight list: the clutch fields are cleared and a save follows whether or
    ''' not a row was removed.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles LöschenToolStripMenuItem4.Click
        Try

            LV_Gelege.Items.Remove(LV_Gelege.SelectedItems(0))
        Catch
        End Try
        TB_Gelegt.Text = ""
        TB_GelegtZ.Text = ""
        TB_Geschlupft.Text = ""
        TB_GeschlupftZ.Text = ""
        SaveSchalter = 1
        Saveall()
    End Sub

    ''' <summary>
    ''' With no picture path there is nothing to clear and nothing is saved. Otherwise the image,
    ''' the path and its text box are all cleared and the record is saved.
    ''' </summary>
    Private Sub Btn_PB_Clear_Click(sender As Object, e As EventArgs) Handles Btn_PB_Clear.Click
        If Bildpfad = "" Then
            Exit Sub
        End If
        Try
            PB_Snake.Image = Nothing
            Bildpfad = ""
            TB_Bildpfad.Text = ""
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Only a node whose text ends in .csx can be sold. M is the companion name, formed by
    ''' replacing ".csx" with ".gal". Without a selected node the handler leaves silently.
    ''' </summary>
    Private Sub VerkauftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerkauftToolStripMenuItem.Click
        Dim N As String = ""
        Dim M As String = ""

        Try

            N = TV_Snakes.SelectedNode.Text

            Try
                M = Replace(TV_Snakes.SelectedNode.Text, ".csx", ".gal")
            Catch
                M = ""
            End Try
            If N Like "*.csx" Then

            Else
                Exit Sub
            End If

        Catch
            Exit Sub
        End Try


        ' Any failure from here to the end of the moves, other than that of the record's own move,
        ' is swallowed, and execution continues with anzahl.txt.
        Try

            ' Style 4 is a Yes/No prompt. The message names AppPathV, while the folder that is
            ' checked and created lies under My.Application.Info.DirectoryPath.
            If MsgBox("Wollen Sie die ausgewählte Tier" & vbNewLine & N &
                      vbNewLine & "in das Verzeichnis " & vbNewLine &
            AppPathV & "\Verkauf\ " & "verschieben?", 4, "Verkauft....") = vbYes Then
                ' A failure to create the folder is reported, but processing continues. The later
                ' check and move then decide the outcome.
                If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Verkauf") = False Then
                    Try
                        System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Verkauf")
                        MsgBox("Verzeichnis wurde erfolgreich erstellt!", vbInformation)
                    Catch ex As Exception
                        MsgBox("Konnte Verzeichnis nicht erstellen." & vbNewLine &
                               "Haben Sie Administratorrechte?", vbCritical, "Hinweis")
                    End Try


                End If
                Dim exists As Boolean = System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Verkauf")
                If exists = True Then
                End If
                ' If no sale date is set, Yes fills in today's date, calls Speichern and sets
                ' SaveSchalter to 2. No calls the Btn_VK_Ein handler, puts focus on the date box,
                ' and ends without moving any file.
                If TB_verkauftam.Text = "" Then
                    If MsgBox("Sie haben kein Verkaufsdatum eingetragen!" & vbNewLine &
                              "Soll das aktuelle Tagesdatum verwendet werden?", 4, "Verkaufsdatum...") = vbYes Then
                        ' Today's date has a midnight time, so VB's Date-to-String conversion
                        ' gives the date part only.
                        TB_verkauftam.Text = Date.Today
                        Speichern()
                        SaveSchalter = 2
                    Else
                        Try
                            Btn_VK_Ein_Click(Nothing, Nothing)
                        Catch
                        End Try

                        TB_verkauftam.Focus()
                        Exit Sub
                    End If


                End If

                ' An existing file of the same name in Verkauf aborts the sale before anything is
                ' moved.
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Verkauf\" & N) Then
                    MsgBox("Datei" & vbNewLine & N & vbNewLine & "bereits vorhanden!" &
                           vbNewLine & "Vorgang wurde abgebrochen!", vbInformation, "Datei bereits vorhanden")
                    Exit Sub
                End If
                ' CreateDirectory does nothing when the folder already exists, so calling it again
                ' before each move is harmless.
                System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Verkauf")
                ' N is the bare node text, so the move reads it relative to the current directory,
                ' while the target is under the application directory. If the record cannot be
                ' moved, the sale ends here and the stock list stays as it is.
                Try
                    System.IO.File.Move(N, My.Application.Info.DirectoryPath & "\Verkauf\" & N)
                Catch ex As Exception
                    MsgBox("Datei" & vbNewLine & N & vbNewLine & "konnte nicht verschoben werden!" &
                           vbNewLine & ex.Message & vbNewLine & "Vorgang wurde abgebrochen!", vbCritical, "Verkauft....")
                    Exit Sub
                End Try


                ' The .gal companion is moved only when no file of that name is already in
                ' Verkauf. If M cannot be moved, for example because it does not exist, the outer
                ' Catch swallows the error and the stock list update below still runs.
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Verkauf\" & M) Then
                Else
                    System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Verkauf")
                    System.IO.File.Move(M, My.Application.Info.DirectoryPath & "\Verkauf\" & M)
                End If
            Else
                MsgBox("Vorgang abbgebrochen", vbCritical, "Abbruch")
                Exit Sub
            End If
        Catch
        End Try

        Try
            ' Reads anzahl.txt from AppPathV. Each non-empty line is matched against N in two
            ' ways: by the text before its first space (ATier), and by the text up to and
            ' including its last ".csx" (AAisch). For "My Snake.csx 2", ATier is "My" and AAisch
            ' is "My Snake.csx". The first line that matches is removed, the file is rewritten at
            ' once, and the loop stops, so at most one line goes.
            Dim Verkauf As List(Of String) = New List(Of String)(System.IO.File.ReadAllLines((AppPathV & "\anzahl.txt")))
            Dim X As Integer
            Dim ATier As String
            Dim AAisch As String
            For X = 0 To Verkauf.Count - 1
                ATier = ""
                AAisch = ""
                If Not Verkauf(X).ToString = "" Then
                    ' A non-empty line without a space gives Mid a length of -1, which Mid
                    ' rejects. That throw is outside the inner Try blocks, so the outer Catch
                    ' shows its message and no later lines are checked.
                    ATier = Mid(Verkauf(X), 1, InStr(Verkauf(X), " ") - 1)
                    AAisch = Mid(Verkauf(X), 1, Verkauf(X).LastIndexOf(".csx") + 4)
                    Try
                        If ATier = N Then
                            Verkauf.RemoveAt(X)
                            File.WriteAllLines(AppPathV & "\anzahl.txt", Verkauf.ToArray)
                            Exit For
                        End If
                    Catch
                    End Try
                    Try
                        If AAisch = N Then
                            Verkauf.RemoveAt(X)
                            File.WriteAllLines(AppPathV & "\anzahl.txt", Verkauf.ToArray)
                            Exit For
                        End If
                    Catch
                    End Try
                Else
                    ' Empty lines are skipped without being checked.
                    Continue For
                End If
            Next

        Catch
            MsgBox("Konnte das ausgewählte Tier nicht aus der Datei Anzahl.txt löschen!", vbInformation, "Anzahl.txt")
        End Try

        Try
            ' The record data is cleared and the tree is emptied before Treeview_Fuellen fills it
            ' again.
            Cleardata2()
            TV_Snakes.Nodes.Clear()
        Catch
        End Try

        Try
            Treeview_Fuellen()
        Catch
        End Try

        ' This line is reached on every path past the confirmation and the record's move,
        ' including when the .gal move or the list update failed.
        MsgBox("Vorgang durchgeführt!", vbInformation, "Vorgang erfolgreich")

    End Sub

    ''' <summary>
    ''' After the modal Terra dialog closes, CB_Terra is emptied and refilled by Terra_laden.
    ''' </summary>
    Private Sub TerrariumRackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TerrariumRackToolStripMenuItem.Click
        Dim Terra As Terra = New Terra
        Terra.ShowDialog()
        Try
            CB_Terra.Items.Clear()
            Terra_laden()
        Catch
        End Try

    End Sub

    Private Sub CB_Terra_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CB_Terra.SelectionChangeCommitted
        Try
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
    End Sub

    Private Sub StammdatenToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles StammdatenToolStripMenuItem1.Click
        Dim Info As Info_Datei = New Info_Datei
        Info.ShowDialog()
    End Sub

    Private Sub SnakemanagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SnakemanagerToolStripMenuItem.Click
        Dim Imp As Import = New Import
        Imp.ShowDialog()

        ' Lists are rebuilt only when ImportSchalter is 1 after the dialog closes. The flag is
        ' reset to 0 afterwards, so a later close does not rebuild again unless the flag is set
        ' anew.
        If ImportSchalter = 1 Then
            Try

                LV_Namen.Items.Clear()
                CB_01.Items.Clear()
                CB_10.Items.Clear()

                ' Every .csx file name in AppPath is added to all three controls, in the order
                ' GetFiles returns them. Any file system error leaves the lists partly filled and
                ' shows an error message.
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(AppPath)
                    Dim filename As String = IO.Path.GetFileName(foundFile)
                    If filename Like "*.csx" Then
                        LV_Namen.Items.Add(filename)
                        CB_10.Items.Add(filename)
                        CB_01.Items.Add(filename)
                    End If
                Next
            Catch
                MsgBox("Fehler beim auslesen des Programmverzeichnisses!", MsgBoxStyle.Critical)
            End Try
            ImportSchalter = 0
        End If
    End Sub

    Private Sub TB_dob_TextChanged(sender As Object, e As EventArgs) Handles TB_dob.TextChanged
    End Sub

    Private Sub TB_Gekauftfuer_TextChanged(sender As Object, e As EventArgs) Handles TB_Gekauftfuer.TextChanged
    End Sub

    Private Sub UnterstützenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnterstützenToolStripMenuItem.Click
        Dim Spende As Spende = New Spende
        Spende.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opening the laid-date calendar hides the hatched-date one. The hatched button does not hide
    ''' the laid calendar in turn.
    ''' </summary>
    Private Sub Btn_Gelegt_Am_Click(sender As Object, e As EventArgs) Handles Btn_Gelegt_Am.Click
        If MC_Gelegt_Am.Visible = False Then
            MC_Gelegt_Am.Visible = True
            MC_Geschluepft_Am.Visible = False
            Exit Sub
        End If
        MC_Gelegt_Am.Visible = False

    End Sub

    Private Sub Btn_Geschluepft_Am_Click(sender As Object, e As EventArgs) Handles Btn_Geschluepft_Am.Click
        If MC_Geschluepft_Am.Visible = False Then
            MC_Geschluepft_Am.Visible = True
            Exit Sub
        End If
        MC_Geschluepft_Am.Visible = False
    End Sub

    ''' <summary>
    ''' The chosen date goes to the laid box, and focus moves on to its time box.
    ''' </summary>
    Private Sub MC_Gelegt_Am_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC_Gelegt_Am.DateSelected
        TB_Gelegt.Text = e.Start.ToShortDateString
        MC_Gelegt_Am.Visible = False
        TB_GelegtZ.Focus()
    End Sub

    ''' <summary>
    ''' The chosen date goes to the hatched box, and focus moves on to its time box.
    ''' </summary>
    Private Sub MC_Geschluepft_Am_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC_Geschluepft_Am.DateSelected
        TB_Geschlupft.Text = e.Start.ToShortDateString
        MC_Geschluepft_Am.Visible = False
        TB_GeschlupftZ.Focus()
    End Sub

    Private Sub PB_Snake_Click(sender As Object, e As EventArgs) Handles PB_Snake.Click

    End Sub

    Private Sub StromkostenrechnerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StromkostenrechnerToolStripMenuItem.Click
        Dim S As TSR = New TSR
        S.ShowDialog()
    End Sub

End Class
