' Renames an animal's record file, keeps its companion file and its line in anzahl.txt in step,
' and resets and refills the main form's controls. A rename reads the .csx name of the selected
' TV_Snakes node and shows the umbenennen dialog. When NeuerName is 1 afterwards, it moves the
' .csx and .gal files under AppPathV to DateinameY, updates anzahl.txt, then clears the form and
' rebuilds the tree. Other handlers reopen F_Interval from TB_Status, rebuild the tree after
' CB_Gattung changes, and fill TB_K_D from a button or calendar. Shared fields such as DateinameX,
' DateinameY, NeuerName and selNode carry values between these handlers and the dialogs.
Imports System.Drawing.Bitmap
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Security
Imports System.Drawing.Printing

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Variable"

#End Region
#Region "Button Umbenennen"
    Private Sub UmbenennenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UmbenennenToolStripMenuItem.Click
        Try
            ' With no node selected this throws, and the outer Catch ends the handler before
            ' anything is renamed.
            DateinameX = TV_Snakes.SelectedNode.Text

            Try
                ' DateinameX1 names the companion file, e.g. Tom.csx gives Tom.gal; it is moved
                ' after the .csx file.
                DateinameX1 = Replace(TV_Snakes.SelectedNode.Text, ".csx", ".gal")
            Catch
                DateinameX1 = ""
            End Try
            ' Only .csx entries can be renamed; group nodes and any other text end the handler
            ' here.
            If DateinameX Like "*.csx" Then

                'Wenn eine gültige Datei ausgewählt wurde, wird das Form "Umbenennen"
                'aufgerufen...
            Else

                Exit Sub
            End If
        Catch
            Exit Sub
        End Try
        Try

        Catch
            Exit Sub
        End Try

        ' The dialog is modal, so NeuerName and DateinameY are read only after it closes.
        Dim f As New umbenennen
        f.ShowDialog()

        'Überprüfen, ob die im Form "Umbenennen" eingetragene Bezeichnung gespeichert
        'werden soll...
        If NeuerName = 1 Then

            Try
                ' An existing target name aborts before any file is moved, so nothing is
                ' overwritten; NeuerName is reset to 0 for the next rename.
                If File.Exists(AppPathV + "\" + DateinameY) = True Then
                    MsgBox("Die Bezeichnung existiert bereits!" & vbNewLine & DateinameY + vbNewLine + "Vorgang wurde abgebrochen!", MsgBoxStyle.Critical, "Umbenennen fehlgeschlagen...")
                    NeuerName = 0
                    Exit Sub
                Else

                    System.IO.File.Move(AppPathV + "\" + DateinameX, AppPathV + "\" + DateinameY)
                    ' Refresh only repaints; the selected node still shows the old name, which
                    ' FressZaehlerNN uses to find the old line in anzahl.txt.
                    TV_Snakes.Refresh()

                    NeuerName = 0
                    'die Umbennennung in die Datei für die Anzahl der Fressvorgänge an...
                    FressZaehlerNN()
                End If
            Catch ex As Exception
                ' The error is reported only while the source file still exists; otherwise the
                ' handler goes on to the .gal move and the rebuild.
                If File.Exists(AppPathV + "\" + DateinameX) = True Then
                    MsgBox("Die Datei konnte nicht umbenannt werden!" & vbNewLine & ex.Message & vbNewLine & "Vorgang wurde abgebrochen!", MsgBoxStyle.Critical, "Umbenennen fehlgeschlagen...")
                    NeuerName = 0
                    Exit Sub
                End If
            End Try
            Try
                ' Failures here are ignored, so a record without a .gal file is still renamed.
                System.IO.File.Move(AppPathV + "\" + DateinameX1, AppPathV + "\" + Replace(DateinameY, ".csx", ".gal"))
            Catch
            End Try

        End If

        'Alle geöffneten Daten vom Formular entfernt...

        Try
            ' Each of the following steps has its own Try, so a failure in one still lets the tree
            ' be refilled and Deaktivieren run.
            Cleardata2()

            TV_Snakes.Nodes.Clear()
        Catch
        End Try

        'Formular neu laden...
        Try

            Treeview_Fuellen()
        Catch

        End Try

        Try
            Deaktivieren()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Updates the renamed file's entry in anzahl.txt, whose lines read name.csx, a space, the
    ''' TB_FA_Z text, then ?group. A matching line is replaced and the whole file rewritten; when no
    ''' line matches, or the file cannot be read, a new line is appended instead.
    ''' </summary>
    Public Sub FressZaehlerNN()
        Dim x As Integer = 0
        Dim zeilen As List(Of String)
        Try
            zeilen = New List(Of String)(System.IO.File.ReadAllLines(AppPathV + "\anzahl.txt"))
            Dim a As String
            For i = 0 To zeilen.Count - 1
                a = ""

                Try
                    ' Takes the line up to and including the last .csx: for "Tom.csx 12 ?G"
                    ' LastIndexOf gives 3, so Mid reads 3+4 = 7 characters, "Tom.csx". A line
                    ' without .csx yields at most 3 characters and cannot equal a .csx name.
                    a = Mid(zeilen(i), 1, zeilen(i).LastIndexOf(".csx") + 4)
                Catch

                    a = ""
                End Try

                If TV_Snakes.SelectedNode.Text = a Then
                    Try

                        ' The parent node's text goes after the ?; a root node has no Parent, so
                        ' the Catch writes the line without that part.
                        zeilen(i) = DateinameY + " " + TB_FA_Z.Text + " ?" + TV_Snakes.SelectedNode.Parent.Text

                    Catch
                        zeilen(i) = DateinameY + " " + TB_FA_Z.Text

                    End Try

                    ' The file is rewritten inside the loop for each match, and x = 1 tells the
                    ' code below that no line needs appending.
                    System.IO.File.WriteAllLines(AppPathV + "\anzahl.txt", zeilen.ToArray)
                    x = 1
                End If


            Next

        Catch

        End Try
        If x = 1 Then
            Exit Sub
        End If

        Dim cAppTemppfad As String = AppPathV + "\anzahl.txt"
        ' OpenOrCreate plus the seek to the end appends to anzahl.txt, creating it when it does
        ' not exist.
        Dim OutStream As New FileStream(cAppTemppfad, FileMode.OpenOrCreate, FileAccess.Write)
        Dim sow As New StreamWriter(OutStream)
        sow.BaseStream.Seek(0, SeekOrigin.End)

        Try
            Try

                ' Without a parent node the group falls back to the current CB_Gattung text.
                sow.WriteLine(Trim(DateinameY) + " " + Trim(TB_FA_Z.Text) + " ?" + Trim(TV_Snakes.SelectedNode.Parent.Text))
            Catch
                sow.WriteLine(Trim(DateinameY) + " " + Trim(TB_FA_Z.Text) + " ?" + Trim(CB_Gattung.Text))
            End Try


            sow.Close()
            'und die Filehandles schließen...
            OutStream.Close()
        Catch
        End Try
    End Sub

#End Region
#Region "Tree leeren"
    ''' <summary>
    ''' Empties the record controls, sets CB_IntFutter to 7 and refills LV_Namen, CB_10 and CB_01
    ''' with the .csx file names found in AppPath. One Try covers all of it, so a failure in any
    ''' step skips the rest, including the refill.
    ''' </summary>
    Public Sub Cleardata()

        Try
            LV_Namen.Items.Clear()
            CB_01.Items.Clear()
            CB_10.Items.Clear()
            LV_Zeiten.Items.Clear()
            LV_Haut.Items.Clear()
            LV_Gewicht.Items.Clear()
            LV_Gelege.Items.Clear()
            TB_dob.Text = ""
            CB_01.Text = ""
            CB_10.Text = ""
            CB_Gender.Text = Nothing
            CB_Gender.Text = ""
            CB_Zeichnung.Text = Nothing
            CB_Zeichnung.Text = ""
            CB_Terra.Text = Nothing
            CB_Terra.Text = ""
            CB_Arten.Text = Nothing
            TB_Verkaufan.Text = ""
            TB_verkauftam.Text = ""
            TB_Verkauftfuer.Text = ""
            TB_Gekauftam.Text = ""
            TB_Gekauftfuer.Text = ""
            TB_GekauftVon.Text = ""
            PB_Snake.Image = Nothing
            TB_FA_Z.Text = ""
            TB_Status.Text = Nothing
            CB_Arten.Text = ""
            TB_TagF.Text = ""
            TB_Gewicht.Text = ""
            TB_K_D.Text = ""
            TB_K_G.Text = ""
            TB_HautDat.Text = ""
            TB_HautBem.Text = ""
            TB_Geschlupft.Text = ""
            TB_GeschlupftZ.Text = ""
            TB_Gelegt.Text = ""
            TB_GelegtZ.Text = ""
            CB_IntFutter.Text = 7
            Dim FName As String
            Dim NewName As String
            For Each FName In My.Computer.FileSystem.GetFiles(AppPath)
                NewName = Path.GetFileName(FName)
                If NewName Like "*.csx" Then
                    LV_Namen.Items.Add(NewName)
                    CB_10.Items.Add(NewName)
                    CB_01.Items.Add(NewName)
                Else
                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Like Cleardata, but also empties CB_Gattung, leaves LV_Namen as it is and refills only CB_10
    ''' and CB_01; separate Try blocks let the file list be rebuilt even when clearing fails.
    ''' </summary>
    Public Sub Cleardata2()

        Try
            CB_01.Items.Clear()
            CB_10.Items.Clear()
            LV_Zeiten.Items.Clear()
            LV_Haut.Items.Clear()
            LV_Gewicht.Items.Clear()
            LV_Gelege.Items.Clear()
            TB_dob.Text = ""
            CB_01.Text = ""
            CB_10.Text = ""
            CB_Gattung.Text = Nothing
            CB_Gattung.Text = ""
            CB_Gender.Text = Nothing
            CB_Gender.Text = ""
            CB_Zeichnung.Text = Nothing
            CB_Zeichnung.Text = ""
            CB_Terra.Text = Nothing
            CB_Terra.Text = ""
            CB_Arten.Text = Nothing
            TB_Verkaufan.Text = ""
            TB_verkauftam.Text = ""
            TB_Verkauftfuer.Text = ""
            TB_Gekauftam.Text = ""
            TB_Gekauftfuer.Text = ""
            TB_GekauftVon.Text = ""
            PB_Snake.Image = Nothing
            TB_FA_Z.Text = ""
            TB_Status.Text = Nothing
            CB_Arten.Text = ""
            TB_TagF.Text = ""
            TB_Gewicht.Text = ""
            TB_K_D.Text = ""
            TB_K_G.Text = ""
            TB_HautDat.Text = ""
            TB_HautBem.Text = ""
            TB_Geschlupft.Text = ""
            TB_GeschlupftZ.Text = ""
            TB_Gelegt.Text = ""
            TB_GelegtZ.Text = ""
            CB_IntFutter.Text = 7
        Catch
        End Try
        Try
            ' TB_Status goes back to a white background along with the other fields.
            TB_Status.BackColor = Color.White
        Catch

        End Try
        Try
            Dim FName As String
            Dim NewName As String
            For Each FName In My.Computer.FileSystem.GetFiles(AppPath)
                NewName = Path.GetFileName(FName)
                If NewName Like "*.csx" Then

                    CB_10.Items.Add(NewName)
                    CB_01.Items.Add(NewName)
                Else
                End If
            Next
        Catch
        End Try
    End Sub
#End Region
#Region "TB_Status Doppelklick"
    ''' <summary>
    ''' Opens F_Interval for the selected animal, passing its node text in TierStatus and keeping
    ''' the node in selNode so the selection can be restored afterwards.
    ''' </summary>
    Private Sub TB_Status_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TB_Status.MouseDoubleClick

        ' An animal without a group is refused before the dialog opens.
        If CB_Gattung.Text = "" Then
            MsgBox("Bitte ordnen Sie zuerst dem Tier eine Gattung zu!", MsgBoxStyle.Information, "Zuordnen...")

        Else

            Try
                TierStatus = TV_Snakes.SelectedNode.Text
            Catch

            End Try
            Try
                selNode = TV_Snakes.SelectedNode
            Catch

            End Try

            Dim cf As New F_Interval
            cf.ShowDialog()
            ' A non-empty Intervallgrund after the dialog triggers Speichern2 and then reruns the
            ' FütterungsintervalleToolStripMenuItem handler.
            If Intervallgrund <> "" Then
                Speichern2()
                FütterungsintervalleToolStripMenuItem_Click(Nothing, Nothing)

            End If
            Try
                Cleardata2()

                Deaktivieren()
                Try
                    ' Selecting the first root node first makes the later assignment of selNode a
                    ' real selection change; if selNode is Nothing, Expand throws and the Catch
                    ' skips the reselection.
                    TV_Snakes.SelectedNode = TV_Snakes.Nodes(0)
                Catch
                End Try
                selNode.Expand()

                TV_Snakes.SelectedNode = selNode
            Catch

            End Try

        End If

    End Sub
#End Region
#Region "Gattung ändern"
    ''' <summary>
    ''' Saves the record with SaveSchalter set to 1, then rebuilds TV_Snakes and selects the animal
    ''' again by its text, since the rebuild replaces every node object.
    ''' </summary>
    Private Sub CB_Gattung_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_Gattung.SelectionChangeCommitted
        Try
            SaveSchalter = 1
            Saveall()
        Catch

        End Try
        Dim b = ""
        Try
            TV_Snakes.SelectedNode = GetNode(TV_Snakes.SelectedNode.Text, TV_Snakes.Nodes)
            TV_Snakes.Select()
            b = TV_Snakes.SelectedNode.Text
        Catch

        End Try

        Try
            TV_Snakes.Nodes.Clear()
            Treeview_Fuellen()

        Catch

        End Try
        Try
            ' Only children of root nodes are searched; if several share the text, the last one
            ' found stays selected.
            For Each nn As TreeNode In TV_Snakes.Nodes

                For Each n2 As TreeNode In nn.Nodes
                    If n2.Text = b Then
                        Dim node As TreeNode = n2
                        TV_Snakes.SelectedNode = node
                    End If
                Next
            Next
        Catch

        End Try

    End Sub
#End Region
#Region "Gattung"
    ''' <summary>
    ''' After the Gattung dialog closes, CB_Gattung, AuswahlToolStripMenuItem and TV_Snakes are
    ''' reloaded, each in its own Try so one failure does not block the others.
    ''' </summary>
    Private Sub GattungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GattungenToolStripMenuItem.Click
        Dim d As New Gattung
        d.ShowDialog()
        Try
            Me.CB_Gattung.Items.Clear()
            Gattung_Laden()

        Catch
        End Try
        Try
            Me.AuswahlToolStripMenuItem.Items.Clear()
            AuswahlToolStripMenuItem.Text = Nothing
            AuswahlToolStripMenuItem.Text = ""
            Tierbestand_Gattung()
        Catch
        End Try
        Try
            TV_Snakes.Nodes.Clear()
            Treeview_Fuellen()
        Catch
        End Try
    End Sub
#End Region
#Region "Sonstiges"
    Private Sub Btn_GDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GDate.Click
        ' Today has no time part, so VB's Date-to-String conversion gives only the short date, the
        ' same form the calendar handler writes.
        TB_K_D.Text = Date.Today

    End Sub
    Private Sub Btn_Kalender_Gewicht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Kalender_Gewicht.Click
        ' The button toggles MC_Gewicht; picking a date also hides it.
        If MC_Gewicht.Visible = False Then
            MC_Gewicht.Visible = True
        Else
            MC_Gewicht.Visible = False
        End If

    End Sub
    Private Sub MC_Gewicht_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Gewicht.DateSelected
        ' e.Start is the first day of the chosen range; focus then moves on to TB_K_G.
        TB_K_D.Text = e.Start.ToShortDateString
        MC_Gewicht.Visible = False
        TB_K_G.Focus()

    End Sub

#End Region

End Class
