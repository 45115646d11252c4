' Loads the animal record chosen in the tree view from a line-based text file beside the
' executable into the form, then refreshes the dependent lists, the feeding total, the sort order,
' the gender-specific clutch controls, the pairing label and the remark suggestions. Each record
' line holds a label, a space and a value, and values are read from fixed line positions.
' Form-level fields such as SaveSchalter, Text1, Sreader, strContents and AppPath are shared with
' the save and cancel routines, so the order of reads matters. Several handlers open modal dialogs
' and pass data to them through shared variables set before ShowDialog.
Imports System.IO
Imports System.Diagnostics
Imports System.Text

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub TV_Snakes_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TV_Snakes.AfterSelect

        ' The unsaved-change prompt appears only while SaveSchalter is 1 and NeueSchlange is 0.
        ' AfterSelect has already moved the tree selection, so declining leaves the new node
        ' highlighted while the fields still show the previous animal.
        If SaveSchalter = 1 And NeueSchlange = 0 Then
            Dim Antwort As Boolean
            Antwort = MsgBox("Sie haben Ihre Änderungen noch nicht, sollen die Änderungen verworfen werden?", MsgBoxStyle.YesNo, "Änderungen verwerfen...") = MsgBoxResult.Yes
            If Antwort = True Then
                ' The cancel handler is called with Nothing for sender and e, so it must not rely
                ' on either argument.
                Btn_CancelALL_Click(Nothing, Nothing)
                SaveSchalter = 0
            Else
                Exit Sub
            End If
        End If
        ' The resets below clear the previous animal's data first, so a failed load leaves an
        ' empty form rather than stale values.
        Pnl_Gelege.Visible = False
        Aktivieren()
        SaveSchalter = 0
        Counter = 0
        LV_Zeiten.Items.Clear()
        LV_Haut.Items.Clear()
        LV_Gewicht.Items.Clear()
        LV_Gelege.Items.Clear()
        Dim pfad As String = ""

        TB_dob.Text = ""
        CB_01.Text = ""
        CB_10.Text = ""

        CB_Gender.Text = Nothing
        CB_Gender.Text = ""

        CB_Zeichnung.Text = Nothing
        CB_Zeichnung.Text = ""

        CB_Gattung.Text = Nothing
        CB_Gattung.Text = ""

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

        ' The default feeding interval is 7; the Integer is converted implicitly to text. It is
        ' applied again further down if the record leaves the field empty.
        CB_IntFutter.Text = 7
        TB_Status.Text = Nothing
        TB_Bildpfad.Text = ""
        Try
            Bildpfad = Nothing
        Catch
        End Try

        Try
            ' The node text is used directly as a file name under AppPath. A missing selection or
            ' an unreadable file throws, and control jumps to the outer Catch.
            pfad = TV_Snakes.SelectedNode.Text

            Sreader = New System.IO.StreamReader(AppPath & "\" & pfad, System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd
            Sreader.Close()
            ' The contents are split on CR LF. A file with LF-only line ends yields a single
            ' element, so reading Text1(1) throws and the outer Catch handles it.
            Text1 = Split(strContents, vbNewLine)

            ' Each value starts at the first space (InStr is 1-based), runs for up to 999
            ' characters, and is then trimmed. Example: for "Gewicht 350", InStr gives 8, Mid
            ' gives " 350", and Trim gives "350". A line without a space makes InStr return 0, and
            ' Mid with start 0 throws. Text1(0) is never read.
            TB_dob.Text = Trim(Mid(Text1(1), InStr(1, Text1(1), " "), 999))
            CB_Gender.Text = Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999))
            CB_Zeichnung.Text = Trim(Mid(Text1(3), InStr(1, Text1(3), " "), 999))
            CB_10.Text = Trim(Mid(Text1(4), InStr(1, Text1(4), " "), 999))
            CB_01.Text = Trim(Mid(Text1(5), InStr(1, Text1(5), " "), 999))
            TB_Gekauftam.Text = Trim(Mid(Text1(6), InStr(1, Text1(6), " "), 999))
            TB_verkauftam.Text = Trim(Mid(Text1(7), InStr(1, Text1(7), " "), 999))
            TB_Verkauftfuer.Text = Trim(Mid(Text1(8), InStr(1, Text1(8), " "), 999))
            TB_Verkaufan.Text = Trim(Mid(Text1(9), InStr(1, Text1(9), " "), 999))
            TB_Gekauftfuer.Text = Trim(Mid(Text1(10), InStr(1, Text1(10), " "), 999))
            TB_GekauftVon.Text = Trim(Mid(Text1(11), InStr(1, Text1(11), " "), 999))
            CB_IntFutter.Text = Trim(Mid(Text1(12), InStr(1, Text1(12), " "), 999))
            TB_Grund.Text = Trim(Mid(Text1(15), InStr(1, Text1(15), " "), 999))
            TB_Status.Text = Trim(Mid(Text1(15), InStr(1, Text1(15), " "), 999))
            CB_Terra.Text = Trim(Mid(Text1(16), InStr(1, Text1(16), " "), 999))
            ' The picture is loaded in its own Try, so a missing image file does not abort the
            ' rest of the record.
            Try
                PB_Snake.Image = Image.FromFile(Trim(Mid(Text1(17), InStr(1, Text1(17), " "), 999)))
                PB_Snake.SizeMode = PictureBoxSizeMode.StretchImage
                Bildpfad = Trim(Mid(Text1(17), InStr(1, Text1(17), " "), 999))
            Catch
                ' The warning uses the untrimmed remainder, including the leading space, and
                ' appears only when it is longer than 2 characters. An empty or very short picture
                ' entry therefore clears the picture silently.
                If Mid(Text1(17), InStr(1, Text1(17), " "), 999).Length > 2 Then
                    MsgBox("Das hinterlegte Bild " & Mid(Text1(17), InStr(1, Text1(17), " "), 999) & vbNewLine & "konnte nicht gefunden werden!", MsgBoxStyle.Critical)
                    PB_Snake.Image = Nothing
                Else
                    PB_Snake.Image = Nothing
                End If
            End Try
            ' The picture is loaded once more from the text box value, and the image it replaces
            ' is disposed. Image.FromFile keeps the file open until its image is disposed.
            Try
                TB_Bildpfad.Text = Trim(Mid(Text1(17), InStr(1, Text1(17), " "), 999))
                If Not TB_Bildpfad.Text = "" Then
                    Dim altesBild As Image = PB_Snake.Image
                    PB_Snake.Image = Image.FromFile(TB_Bildpfad.Text)
                    If altesBild IsNot Nothing Then altesBild.Dispose()
                End If
            Catch
            End Try

            Try
                CB_Gattung.Text = Trim(Mid(Text1(18), InStr(1, Text1(18), " "), 999))
            Catch
            End Try
            Try
                ' CInt of the flag line converts to Boolean: 0 gives False and any other number
                ' gives True. Non-numeric text or a missing line ends in the Catch, which sets
                ' False.
                CB_OhneFI.Checked = CInt(Trim(Mid(Text1(19), InStr(1, Text1(19), " "), 999)))
            Catch
                CB_OhneFI.Checked = False
            End Try
            Try
                ' This matches CB_OhneFI_CheckedChanged so the interval box is right even if
                ' setting Checked raised no change event.
                If CB_OhneFI.Checked = True Then
                    CB_IntFutter.Enabled = False
                Else
                    CB_IntFutter.Enabled = True
                End If
            Catch

            End Try

            ' The four lists are filled only after the record parsed. Their failures also land in
            ' the outer Catch.
            LV_Futter()
            LV_Haeutung()
            LV_KGewicht()
            LV_Gelege0()

        Catch
            ' This Catch is reached when there is no selection, the file is unreadable, or the
            ' record is too short or malformed. Fields filled before the failure keep their
            ' values.
            TB_Status.BackColor = Color.White
            TB_FA_Z.Text = ""
            Btn_DetailOff_Click(Nothing, Nothing)
            Btn_Detail.Enabled = False
            Btn_DetailOff.Enabled = False

        End Try

        Try
            ' The loop sums column 2 of LV_Zeiten, converting each cell implicitly to Integer.
            ' Example: cells 2, 3 and 1 give 6. A non-numeric cell ends the loop in the Catch and
            ' leaves TB_FA_Z unchanged.
            Dim Zaehler As Integer = 0
            Dim Z As Integer = 0
            For Zaehler = 0 To LV_Zeiten.Items.Count - 1
                Z = Z + LV_Zeiten.Items(Zaehler).SubItems(2).Text
            Next
            TB_FA_Z.Text = Z
        Catch
        End Try

        Try
            If CB_IntFutter.Text = "" Then
                CB_IntFutter.Text = "7"
            End If
        Catch

        End Try

        Try
            ' Assigning ListViewItemSorter makes each list sort itself with the given comparer.
            ' The constructor argument is the column index used.
            LV_Zeiten.ListViewItemSorter = New lvsorter(Of DateTime)(1)
            LV_Haut.ListViewItemSorter = New lvsorter(Of DateTime)(0)
            LV_Gewicht.ListViewItemSorter = New lvsorter(Of DateTime)(1)
            LV_Gelege.ListViewItemSorter = New lvsorter(Of DateTime)(0)
        Catch
        End Try

        Try
            ' The clutch and pairing controls are shown only when the trimmed gender is exactly
            ' "0.1"; any other value hides them. An exception here shows them.
            If Not Trim(CB_Gender.Text) = "0.1" Then
                Pnl_Gelege.Visible = False
                LV_Gelege.Visible = False
                Btn_Gaendern.Visible = False
                Btn_GUeber.Visible = False
                Btn_verpaart.Visible = False
                Lbl_verpaarung.Visible = False
                Lbl_Verpaarungmit.Visible = False
                Lbl_Verpaarungam.Visible = False
            Else
                Pnl_Gelege.Visible = True
                LV_Gelege.Visible = True
                Btn_Gaendern.Visible = True
                Btn_GUeber.Visible = True
                Btn_verpaart.Visible = True
                Lbl_verpaarung.Visible = True
                Lbl_Verpaarungmit.Visible = True
                Lbl_Verpaarungam.Visible = True
            End If
        Catch
            Pnl_Gelege.Visible = True
            LV_Gelege.Visible = True
            Btn_Gaendern.Visible = True
            Btn_GUeber.Visible = True
            Btn_verpaart.Visible = True
            Lbl_verpaarung.Visible = True
            Lbl_Verpaarungmit.Visible = True
            Lbl_Verpaarungam.Visible = True
        End Try
        Try
            ' "Normal" gives white and anything else gives yellow. The next block then turns an
            ' empty status white again, so the two blocks must stay in this order.
            If TB_Status.Text = "Normal" Then
                TB_Status.BackColor = Color.White
            Else
                TB_Status.BackColor = Color.Yellow
            End If
        Catch
        End Try

        Try
            If TB_Status.Text = "" Then
                TB_Status.BackColor = Color.White
            End If
        Catch

        End Try
        Try
            TB_Anzahl.Text = "1"
        Catch
        End Try
        Try
            Btn_DetailOff_Click(Nothing, Nothing)
        Catch

        End Try
        Try

            ' Only node names matching "*.csx" count as editable records. Any other node disables
            ' the form and exits before the pairing and suggestion data load.
            If TV_Snakes.SelectedNode.Text Like "*.csx" Then
                Btn_Saveall.Visible = False
                Btn_CancelALL.Visible = False
                Lbl_Changes.Visible = False
            Else
                Deaktivieren()

                Btn_Saveall.Visible = False
                Btn_CancelALL.Visible = False
                Lbl_Changes.Visible = False
                Exit Sub
            End If
        Catch

            Deaktivieren()
        End Try
        Try
            ' The pairing load runs last because it overwrites the shared Sreader, strContents and
            ' Text1 used to parse the record above.
            Verpaarung_Laden()
        Catch

        End Try
        Bemerk_Vorschlag()

    End Sub
    ''' <summary>
    ''' Fills the autocomplete list of TB_HautBem from Bemerk.txt in AppPath. Empty lines are
    ''' skipped, stray CR characters are removed, and the entries are sorted. MySource is cleared
    ''' before reading, so a missing file leaves the suggestions empty, and repeated calls do not
    ''' add duplicates.
    ''' </summary>
    Sub Bemerk_Vorschlag()
        Try

            MySource.Clear()
            words = File.ReadAllLines(AppPath & "\Bemerk.txt")
            lst.Clear()
            For Each Z As String In words
                If Z = vbNullString Then Continue For
                ' ReadAllLines already splits on line ends; the Replace only removes a leftover CR
                ' inside a line.
                lst.Add(Replace(Z, vbCr, ""))
            Next
            lst.Sort()
            MySource.AddRange(lst.ToArray)
            TB_HautBem.AutoCompleteCustomSource = MySource
            TB_HautBem.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            TB_HautBem.AutoCompleteSource = AutoCompleteSource.CustomSource

        Catch

        End Try


    End Sub


    ''' <summary>
    ''' Reads the pairing file from AppPathV; its name is the node name with ".csx" replaced by
    ''' ".vp". Only the first line is used, and both branches of the loop exit on the first pass.
    ''' Text before the last semicolon fills Lbl_Verpaarungam, and text after it fills
    ''' Lbl_Verpaarungmit.
    ''' </summary>
    Sub Verpaarung_Laden()
        Dim VPFile As String = ""
        Lbl_Verpaarungmit.Text = ""
        Lbl_Verpaarungam.Text = ""
        ' AppPath is recomputed as the folder of the running assembly, which the record read in
        ' TV_Snakes_AfterSelect uses. The pairing file itself is found through AppPathV.
        AppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Try

            Sreader = New System.IO.StreamReader(AppPathV & "\" & Replace(TV_Snakes.SelectedNode.Text, ".csx", ".vp"), System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd
            Sreader.Close()
            Text1 = Split(strContents, vbNewLine)
            Dim counter As Integer = 0
            For counter = 0 To Text1.Length
                ' LastIndexOf is 0-based while Mid is 1-based. For "X;Partner", Tr is 1, so Mid(s,
                ' 1, 1) gives "X" and Mid(s, 3) gives "Partner". Without a semicolon Tr is -1, Mid
                ' throws, and both labels stay empty.
                Dim Tr As Integer = Text1(counter).LastIndexOf(";")
                If Text1.Length <= counter Then Exit Sub
                If Mid(Text1(counter), 1, 999).Length > 1 Then
                    Lbl_Verpaarungam.Text = Trim(Mid(Text1(counter), 1, Tr)).ToString & "  mit:"
                    Lbl_Verpaarungmit.Text = Trim(Mid(Text1(counter), Tr + 2, 999))
                    ' Partner text longer than 52 characters is cut to its first 40 characters
                    ' plus "...".
                    If Lbl_Verpaarungmit.Text.Length > 52 Then Lbl_Verpaarungmit.Text = Mid(Lbl_Verpaarungmit.Text, 1, 40) & "..."
                    Exit Sub

                Else
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The feeding interval can be edited only while the "without feeding" box is unchecked.
    ''' </summary>
    Private Sub CB_OhneFI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_OhneFI.CheckedChanged
        If CB_OhneFI.Checked Then
            CB_IntFutter.Enabled = False
        Else
            CB_IntFutter.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' A click marks the record as changed and saves it at once; errors from Saveall are swallowed.
    ''' </summary>
    Private Sub CB_OhneFI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_OhneFI.Click
        Try
            SaveSchalter = 1
            Saveall()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the dialog modally; control returns here only after it closes.
    ''' </summary>
    Private Sub DanksagungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DanksagungenToolStripMenuItem.Click
        Dim myF As Danksagung
        myF = New Danksagung
        myF.ShowDialog()
    End Sub

    Private Sub FuttertierbestandToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuttertierbestandToolStripMenuItem.Click

        Dim myF As F_Bestand
        myF = New F_Bestand
        myF.ShowDialog()



    End Sub

    Private Sub TB_Status_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Status.TextChanged

    End Sub

    ''' <summary>
    ''' The gallery file name is derived from the node name by replacing ".csx" with ".gal" and
    ''' passed through SnakeG. Without a selection, SelectedNode is Nothing and the message is shown
    ''' instead. SnakeG is cleared once the modal dialog closes.
    ''' </summary>
    Private Sub Btn_Galerie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Galerie.Click

        Try
            SnakeG = Replace(TV_Snakes.SelectedNode.Text, ".csx", ".gal")
        Catch
            MsgBox("Sie haben kein Tier ausgewählt!")
            Exit Sub
        End Try
        Dim myF As Gallery
        myF = New Gallery
        myF.ShowDialog()
        SnakeG = ""

    End Sub

    Private Sub SpielToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpielToolStripMenuItem.Click
        Dim myF As frmSnake
        myF = New frmSnake
        myF.ShowDialog()

    End Sub


    Private Sub ZeileMarkierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeileMarkierenToolStripMenuItem.Click
        Dim Ein As ListView.SelectedListViewItemCollection
        Dim Item As ListViewItem
        Item = LV_Haut.SelectedItems(0)
        Item = Nothing
    End Sub

    ''' <summary>
    ''' Passes the node name, the pattern and the genus to the Verpaart dialog through shared
    ''' variables. The dialog opens only when a genus is set, and all three variables are reset
    ''' after it closes.
    ''' </summary>
    Private Sub Btn_verpaart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_verpaart.Click

        Try
            Verpaarung = TV_Snakes.SelectedNode.Text
        Catch
        End Try
        Try
            VerpaarungZ = CB_Zeichnung.Text
        Catch
        End Try
        Try
            Verpaarung = TV_Snakes.SelectedNode.Text
        Catch
        End Try
        Try
            If CB_Gattung.Text = "" Then
                MsgBox("Bitte wählen Sie eine Gattung aus um die Verpaarung aufzurufen...", MsgBoxStyle.Information, "Fehlende Eingaben....")
                Exit Sub
            Else
                VerpaarungG = CB_Gattung.Text
            End If
        Catch
        End Try

        Dim myF As Verpaart
        myF = New Verpaart
        myF.ShowDialog()
        Verpaarung = ""
        VerpaarungZ = ""
        VerpaarungG = ""

    End Sub

    Private Sub MC_Futter_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Futter.DateChanged

    End Sub

    ''' <summary>
    ''' Prepares entry of a new feeding row: the change button is disabled, the add button is
    ''' enabled, and the inputs are reset.
    ''' </summary>
    Private Sub NeuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem.Click
        Btn_ZUeber.Enabled = True
        Btn_ZAendern.Enabled = False
        CB_Arten.Text = Nothing
        TB_TagF.Text = ""
        TB_Anzahl.Text = "1"
        TB_Gewicht.Text = ""
        CB_Arten.Focus()


    End Sub

    ''' <summary>
    ''' Prepares entry of a new shedding row in the same way as the feeding menu.
    ''' </summary>
    Private Sub NeuToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem1.Click
        Btn_HAendern.Enabled = False
        Btn_HUeber.Enabled = True
        TB_HautDat.Text = ""
        TB_HautBem.Text = ""
        TB_HautDat.Focus()

    End Sub

    ''' <summary>
    ''' Prepares entry of a new weight row in the same way.
    ''' </summary>
    Private Sub NeuToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem2.Click
        Btn_Kaendern.Enabled = False
        Btn_Kueber.Enabled = True
        TB_K_D.Text = ""
        TB_K_G.Text = ""
        TB_K_D.Focus()


    End Sub

    ''' <summary>
    ''' Prepares entry of a new clutch row: the change button is disabled, the add button is
    ''' enabled, and the laying and hatching fields are cleared.
    ''' </summary>
    Private Sub NeuToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem3.Click
        Btn_Gaendern.Enabled = False
        Btn_GUeber.Enabled = True
        TB_Gelegt.Text = ""
        TB_GelegtZ.Text = ""
        TB_Geschlupft.Text = ""
        TB_GeschlupftZ.Text = ""
        TB_Gelegt.Focus()

    End Sub

    ''' <summary>
    ''' Sends the focused clutch to the Gelege dialog. If the dialog sets GelegeI to 0, the values
    ''' it leaves in the shared variables are appended as a new row and saved.
    ''' </summary>
    Private Sub Btn_Schlupf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Schlupf.Click
        Dim Z As Integer
        Dim myF As Gelege
        Dim GeschlupftG As Integer
        Dim SelectedItems As ListView.SelectedIndexCollection
        SelectedItems = LV_Gelege.SelectedIndices
        Dim Item1 As ListViewItem
        Dim i, LVZAnzahl, LVZplus, Anzahl As Integer
        Dim Get1 As ListView.ListViewItemCollection
        Dim GelegeZaehlerplus, Gelegezaehler As Integer

        Try
            ' After this loop LVGelegeZeile holds the last selected index.
            For LVZAnzahl = 0 To SelectedItems.Count - 1
                LVGelegeZeile = SelectedItems(LVZAnzahl)
            Next
        Catch
        End Try

        Try
            For Gelegezaehler = 0 To LV_Gelege.Items.Count - 1
                ' Column 3 is summed over all clutches whose column 0 matches the focused row.
                ' Example: two matching rows with 4 and 3 give a SchlupfG of 7. With no focused
                ' item this throws, and SchlupfG keeps its previous value.
                If LV_Gelege.Items(Gelegezaehler).SubItems(0).Text = LV_Gelege.FocusedItem.SubItems(0).Text Then
                    If Not LV_Gelege.Items(Gelegezaehler).SubItems(3).Text = "" Then
                        Z = Z + LV_Gelege.Items(Gelegezaehler).SubItems(3).Text
                    End If
                End If
            Next
            SchlupfG = Z

        Catch
        End Try

        If SelectedItems.Count = 0 Then
            MsgBox("Sie müssen ein Gelege auswählen/markieren!", MsgBoxStyle.Information, "Gelege auswählen...")
            Exit Sub
        End If

        Try
            GelegeD = (LV_Gelege.FocusedItem.SubItems(0).Text)
            GelegeA = (LV_Gelege.FocusedItem.SubItems(1).Text)
            SchlupfD = (LV_Gelege.FocusedItem.SubItems(2).Text)
            SchlupfA = (LV_Gelege.FocusedItem.SubItems(3).Text)
        Catch
        End Try

        ' GelegeI is set to 1 before the dialog opens; only a dialog that resets it to 0 causes a
        ' row to be appended.
        GelegeI = 1

        myF = New Gelege
        myF.ShowDialog()

        If GelegeI = 0 Then
            Get1 = LV_Gelege.Items
            Item1 = Get1.Add(GelegeD)
            Item1.SubItems.Add(GelegeA)
            Item1.SubItems.Add(SchlupfD)
            Item1.SubItems.Add(SchlupfA)
            Get1 = Nothing
            GelegeD = ""
            GelegeA = ""
            SchlupfD = ""
            SchlupfA = ""
            SchlupfG = 0
            ' The new row is saved immediately, with SaveSchalter raised first as the other save
            ' paths do.
            SaveSchalter = 1
            Saveall()

        End If
        SchlupfG = 0



    End Sub

    Private Sub CB_Zeichnung_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Zeichnung.SelectedIndexChanged

    End Sub

    Private Sub AufzuchtboxenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AufzuchtboxenToolStripMenuItem.Click
        Dim myF As Aufzuchtboxen
        myF = New Aufzuchtboxen
        myF.ShowDialog()
    End Sub

    Private Sub CB_10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_10.SelectedIndexChanged
    End Sub


    Private Sub CB_01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_01.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Opens the configured web address through CallUrl; failures are ignored here.
    ''' </summary>
    Private Sub PB_Werbung1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB_Werbung1.Click
        Try
            CallUrl("http://www.snake-shop.example")
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' The desktop's opener (xdg-open) opens the address with the system's default handler, as
    ''' Mono 6.8 does not pass an address on to it by itself; any failure only shows a generic
    ''' message.
    ''' </summary>
    Private Shared Sub CallUrl(ByVal Url As String)

        Try
            ' Chr(34) wraps the address in double quotes, so it reaches the opener as one argument
            ' even if it contains spaces or ampersands.
            Process.Start("xdg-open", Chr(34) & Url & Chr(34))
        Catch
            MessageBox.Show("Unbekannter Fehler")
        End Try

    End Sub



End Class
