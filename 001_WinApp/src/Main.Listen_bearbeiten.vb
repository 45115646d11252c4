' Fills and edits four ListView tables on the main form. LV_KGewicht, LV_Futter and LV_Haeutung
' rebuild three of them from numbered key lines in Text1, and the button, menu and list handlers
' add, change, delete and sort rows. Each table follows the same cycle. Selecting a row copies its
' cells into the input fields, stores its index in a row field (LVELISAZeile, LVHAUTZeile,
' LVGewichtZeile or LVGelegeZeile) and swaps the add button for the change button; the change
' handler later writes the fields back into that index. Every handler that alters data sets
' SaveSchalter to 1 before calling Saveall, and the form-level fields SubItem and col are shared
' by all handlers, so the column used for toggling sort direction is the last one clicked in any
' of the four lists.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Public Sub LV_KGewicht()
        Dim Save As Object

        Dim iZ As Integer = 0
        Dim i As Integer = 1
        ' Save holds the starting length, and the loop stops as soon as Text1 grows or shrinks
        ' while it runs; otherwise it ends when i reaches the last index of Text1.
        Save = Text1.Length

        Do While Text1.Length = Save
            With LV_Gewicht.Items
                If Text1.Length > i Then
                    ' iZ is the number of the next key wanted, so rows are read only in ascending
                    ' order KZ000_0, KZ000_1 and so on; lines before the next expected key are
                    ' stepped over, and StartsWith also accepts longer keys with the same prefix,
                    ' so KZ000_1 matches KZ000_12.
                    If Text1(i).StartsWith("KZ000_" & iZ) Then
                        ' The cell value is everything after the first space, trimmed: for
                        ' "KZ000_0 350" InStr returns 8, Mid from 8 yields " 350" and Trim gives
                        ' "350". The line after the key supplies the second column the same way.
                        SubItem = .Add(Trim(Mid(Text1(i), InStr(1, Text1(i), " "), 999)))
                        SubItem.SubItems.Add(Trim(Mid(Text1(i + 1), InStr(1, Text1(i + 1), " "), 999)))
                        iZ = iZ + 1
                        ' Together with the increment below, a match advances i by 2, past the key
                        ' line and its value line.
                        i = i + 1
                    End If
                    i = i + 1
                Else
                    Exit Do
                End If
            End With
        Loop
        i = 1
        iZ = 0
    End Sub

    ''' <summary>
    ''' Same scan as LV_KGewicht, but for FZ000_ keys into LV_Zeiten, where each key line is
    ''' followed by three value lines, giving four cells per row.
    ''' </summary>
    Public Sub LV_Futter()
        Dim Save As Object

        Dim iZ As Integer = 0
        Dim i As Integer = 1
        Save = Text1.Length

        Do While Text1.Length = Save
            With LV_Zeiten.Items
                If Text1.Length > i Then
                    If Text1(i).StartsWith("FZ000_" & iZ) Then
                        SubItem = .Add(Trim(Mid(Text1(i), InStr(1, Text1(i), " "), 999)))
                        SubItem.SubItems.Add(Trim(Mid(Text1(i + 1), InStr(1, Text1(i + 1), " "), 999)))
                        SubItem.SubItems.Add(Trim(Mid(Text1(i + 2), InStr(1, Text1(i + 2), " "), 999)))
                        SubItem.SubItems.Add(Trim(Mid(Text1(i + 3), InStr(1, Text1(i + 3), " "), 999)))
                        iZ = iZ + 1
                        ' With the increment below, a match advances i by 4: the key line and its
                        ' three value lines.
                        i = i + 3
                    End If
                    i = i + 1
                Else
                    Exit Do
                End If
            End With
        Loop
        i = 1
        iZ = 0
    End Sub

    ''' <summary>
    ''' Same scan as LV_KGewicht for HZ000_ keys into LV_Haut, with one value line after each key.
    ''' </summary>
    Public Sub LV_Haeutung()
        Dim Save As Object

        Dim iZ As Integer = 0
        Dim i As Integer = 1
        Save = Text1.Length

        Do While Text1.Length = Save
            With LV_Haut.Items
                If Text1.Length > i Then
                    If Text1(i).StartsWith("HZ000_" & iZ) Then
                        SubItem = .Add(Trim(Mid(Text1(i), InStr(1, Text1(i), " "), 999)))
                        SubItem.SubItems.Add(Trim(Mid(Text1(i + 1), InStr(1, Text1(i + 1), " "), 999)))
                        iZ = iZ + 1
                        i = i + 1
                    End If
                    i = i + 1
                Else
                    Exit Do
                End If
            End With
        Loop
        i = 1
        iZ = 0
    End Sub

    ''' <summary>
    ''' Clicking the column that was clicked last toggles the direction, while a different column
    ''' starts ascending.
    ''' </summary>
    Private Sub LV_Zeiten_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV_Zeiten.ColumnClick
        Dim editItem As ListViewItem = Nothing
        ' The row that the change button will edit is captured before sorting moves it, so
        ' LVELISAZeile can be pointed at its new index once the sort is done.
        If LVELISAZeile >= 0 AndAlso LVELISAZeile < LV_Zeiten.Items.Count Then
            editItem = LV_Zeiten.Items(LVELISAZeile)
        End If
        Try
            If col = e.Column Then
                If LV_Zeiten.Sorting = SortOrder.Descending Then
                    LV_Zeiten.Sorting = SortOrder.Ascending
                Else
                    LV_Zeiten.Sorting = SortOrder.Descending
                End If
            Else
                LV_Zeiten.Sorting = SortOrder.Ascending
            End If


            col = e.Column
            ' The comparer type follows the column: 0 is text, 1 a date, 2 and 3 integers.
            ' Assigning ListViewItemSorter re-sorts the list at once, and any exception here is
            ' swallowed by the empty Catch.
            Select Case col
                Case 0
                    LV_Zeiten.ListViewItemSorter = New lvsorter(Of String)(e.Column)
                Case 1
                    LV_Zeiten.ListViewItemSorter = New lvsorter(Of Date)(e.Column)
                Case 2
                    LV_Zeiten.ListViewItemSorter = New lvsorter(Of Integer)(e.Column)
                Case 3
                    LV_Zeiten.ListViewItemSorter = New lvsorter(Of Integer)(e.Column)
            End Select
            If editItem IsNot Nothing Then
                LVELISAZeile = editItem.Index
            End If

        Catch

        End Try
    End Sub


    ''' <summary>
    ''' On Error Resume Next skips each failing line: when the selection is cleared, FocusedItem is
    ''' Nothing, the four field assignments fail silently and the buttons are still switched.
    ''' </summary>
    Private Sub LV_Zeiten_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Zeiten.SelectedIndexChanged

        On Error Resume Next

        Dim wecker As Integer
        With LV_Zeiten.SelectedIndices
            ' With several rows selected the last index wins; with none, LVELISAZeile keeps its
            ' previous value.
            For wecker = 0 To .Count - 1
                LVELISAZeile = .Item(wecker)
            Next wecker
        End With
        CB_Arten.Text = LV_Zeiten.FocusedItem.SubItems.Item(0).Text
        TB_TagF.Text = LV_Zeiten.FocusedItem.SubItems.Item(1).Text
        TB_Anzahl.Text = LV_Zeiten.FocusedItem.SubItems.Item(2).Text
        TB_Gewicht.Text = LV_Zeiten.FocusedItem.SubItems.Item(3).Text
        Btn_ZAendern.Enabled = True
        Btn_ZUeber.Enabled = False
    End Sub


    ''' <summary>
    ''' Removes the first selected row. With nothing selected, SelectedItems(0) throws and the empty
    ''' Catch reduces the click to a field reset plus a save; the count field returns to "1", not to
    ''' empty.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        Try
            LV_Zeiten.Items.Remove(LV_Zeiten.SelectedItems(0))
        Catch
        End Try
        Try
            CB_Arten.Text = ""
            TB_TagF.Text = ""
            TB_Anzahl.Text = "1"
            TB_Gewicht.Text = ""
        Catch
        End Try
        SaveSchalter = 1
        Saveall()
    End Sub

    Private Sub Btn_ZAendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ZAendern.Click

        ' An out-of-range LVELISAZeile makes the cell writes fail, but Resume Next still clears
        ' the fields, recomputes the total and saves.
        On Error Resume Next
        If LV_Zeiten.Items(LVELISAZeile).SubItems(2).Text <> TB_Anzahl.Text Then

        End If
        If LV_Zeiten.Items(LVELISAZeile).SubItems(0).Text <> CB_Arten.Text Then

        End If
        ' The row is the index stored at the last selection change. Deleting since then
        ' changes which row that index names.
        LV_Zeiten.Items(LVELISAZeile).SubItems(0).Text = CB_Arten.Text
        LV_Zeiten.Items(LVELISAZeile).SubItems(1).Text = TB_TagF.Text
        LV_Zeiten.Items(LVELISAZeile).SubItems(2).Text = TB_Anzahl.Text
        LV_Zeiten.Items(LVELISAZeile).SubItems(3).Text = TB_Gewicht.Text
        Btn_ZUeber.Enabled = True
        Btn_ZAendern.Enabled = False
        CB_Arten.Text = Nothing
        CB_Arten.Text = ""
        TB_TagF.Text = ""
        TB_Anzahl.Text = ""
        TB_Gewicht.Text = ""
        SaveSchalter = 1

        Dim iArt As Integer
        Dim iz As Integer = 0
        ' TB_FA_Z gets the total of column 2 over all rows. Each cell is converted implicitly to
        ' Integer, and a cell that fails to convert aborts only its own addition under Resume
        ' Next, so counts "2", "3" and "" total 5.
        For iArt = 0 To LV_Zeiten.Items.Count - 1
            iz = iz + LV_Zeiten.Items(iArt).SubItems(2).Text
        Next iArt
        TB_FA_Z.Text = iz

        Saveall()


    End Sub

    Private Sub Btn_ZDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ZDate.Click
        ' Date.Today is turned into text in the current culture's short date form.
        TB_TagF.Text = Date.Today
    End Sub

    Private Sub Btn_HDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_HDate.Click
        TB_HautDat.Text = Date.Today
    End Sub

    Private Sub Btn_HUeber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_HUeber.Click

        ' With Demo set to 1 at most two rows are allowed; a third attempt clears the fields and
        ' leaves without saving.
        If Demo = 1 Then
            If LV_Haut.Items.Count >= 2 Then
                MsgBox("In der Demoversion sind maximal 2 Einträge möglich!", MsgBoxStyle.Information, "Demoversion")
                TB_HautDat.Text = ""
                TB_HautBem.Text = ""
                Exit Sub
            End If
        End If

        ' The date is required and must pass CheckInputMask against ##.##.####. On failure the
        ' handler exits with the fields unchanged so the entry can be corrected.
        If TB_HautDat.Text <> "" Then
            Dim mask As Boolean = CheckInputMask(TB_HautDat.Text, "##.##.####")
            If mask = False Then
                MsgBox("Bitte überprüfen Sie das eingegebene Datum bei Fütterung!" & vbNewLine & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            With LV_Haut.Items
                SubItem = .Add(TB_HautDat.Text)
                SubItem.SubItems.Add(TB_HautBem.Text)
            End With
            Try
                ' A note not yet in lst becomes an autocomplete suggestion and lst is rewritten to
                ' Bemerk.txt under AppPath. A failed write is ignored, so lst and the file can
                ' differ until the next successful write; an empty note is also added the first
                ' time.
                If lst.Contains(TB_HautBem.Text) = False Then
                    TB_HautBem.AutoCompleteCustomSource.Add(TB_HautBem.Text)
                    lst.Add(TB_HautBem.Text)
                    Try
                        System.IO.File.WriteAllLines(AppPath & "\Bemerk.txt", lst.ToArray)
                    Catch
                    End Try
                    Bemerk_Vorschlag()
                End If
            Catch
            End Try
            TB_HautDat.Text = ""
            TB_HautBem.Text = ""
            SaveSchalter = 1
            Try
                ' The new row is sorted in by the date in column 0.
                LV_Haut.ListViewItemSorter = New lvsorter(Of Date)(0)
            Catch

            End Try
        Else
            MsgBox("Bitte erfassen Sie das Häutungsdatum!", MsgBoxStyle.Information)
            TB_HautDat.Focus()
            Exit Sub
        End If

        Saveall()
    End Sub

    ''' <summary>
    ''' Same toggling as the LV_Zeiten handler, with dates in column 0 and text in column 1;
    ''' LVHAUTZeile is not remapped here and keeps the index from before the sort.
    ''' </summary>
    Private Sub LV_Haut_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV_Haut.ColumnClick
        Try
            If col = e.Column Then
                If LV_Haut.Sorting = SortOrder.Descending Then
                    LV_Haut.Sorting = SortOrder.Ascending
                Else
                    LV_Haut.Sorting = SortOrder.Descending
                End If
            Else
                LV_Haut.Sorting = SortOrder.Ascending
            End If


            col = e.Column
            Select Case col
                Case 0
                    LV_Haut.ListViewItemSorter = New lvsorter(Of Date)(e.Column)
                Case 1
                    LV_Haut.ListViewItemSorter = New lvsorter(Of String)(e.Column)
            End Select

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same selection pattern as LV_Zeiten: the last selected index goes to LVHAUTZeile and the
    ''' cells go to TB_HautDat and TB_HautBem, with errors from an empty selection skipped.
    ''' </summary>
    Private Sub LV_Haut_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Haut.SelectedIndexChanged

        On Error Resume Next
        Dim wecker As Integer
        With LV_Haut.SelectedIndices
            For wecker = 0 To .Count - 1
                LVHAUTZeile = .Item(wecker)
            Next wecker
        End With
        TB_HautDat.Text = LV_Haut.FocusedItem.SubItems.Item(0).Text
        TB_HautBem.Text = LV_Haut.FocusedItem.SubItems.Item(1).Text
        Btn_HAendern.Enabled = True
        Btn_HUeber.Enabled = False
    End Sub

    ''' <summary>
    ''' Writes the fields back into row LVHAUTZeile with no date check; an invalid index is skipped
    ''' by Resume Next, and the fields are still cleared and saved.
    ''' </summary>
    Private Sub Btn_HAendern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_HAendern.Click

        On Error Resume Next
        LV_Haut.Items(LVHAUTZeile).SubItems(0).Text = TB_HautDat.Text
        LV_Haut.Items(LVHAUTZeile).SubItems(1).Text = TB_HautBem.Text
        Btn_HUeber.Enabled = True
        Btn_HAendern.Enabled = False
        TB_HautDat.Text = ""
        TB_HautBem.Text = ""
        SaveSchalter = 1

        Saveall()
    End Sub

    Private Sub LöschenToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem1.Click

        Try
            ' With nothing selected, the exception is caught and the handler still clears the
            ' fields and saves.
            LV_Haut.Items.Remove(LV_Haut.SelectedItems(0))
        Catch
        End Try
        TB_HautDat.Text = ""
        TB_HautBem.Text = ""
        SaveSchalter = 1

        Saveall()
    End Sub

    Private Sub Btn_Kueber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Kueber.Click

        ' Same demo limit of two rows as the moult list.
        If Demo = 1 Then
            If LV_Gewicht.Items.Count >= 2 Then
                MsgBox("In der Demoversion sind maximal 2 Einträge möglich!", MsgBoxStyle.Information, "Demoversion")
                TB_K_G.Text = ""
                TB_K_D.Text = ""
                Exit Sub
            End If
        End If

        If TB_K_G.Text <> "" Then
            ' Only once a weight is entered is the date in TB_K_D checked against the mask.
            Dim mask As Boolean = CheckInputMask(TB_K_D.Text, "##.##.####")
            If mask = False Then
                MsgBox("Bitte überprüfen Sie das eingegebene Datum!" & vbNewLine & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            With LV_Gewicht.Items
                SubItem = .Add(TB_K_G.Text)
                SubItem.SubItems.Add(TB_K_D.Text)
            End With
            SaveSchalter = 1
            Try
                ' The list is re-sorted by the date in column 1.
                LV_Gewicht.ListViewItemSorter = New lvsorter(Of Date)(1)
            Catch

            End Try
        Else
            ' The Else has no Exit Sub, so Saveall below also runs when no weight was entered.
            MsgBox("Bitte tragen Sie das Gewicht ein!", MsgBoxStyle.Information)
            TB_K_G.Focus()
        End If

        Saveall()
    End Sub

    Private Sub Btn_Kaendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Kaendern.Click

        On Error Resume Next
        ' The row is the index stored by LV_Gewicht_SelectedIndexChanged; Resume Next skips the
        ' writes if it is out of range, but the fields are still cleared and saved.
        LV_Gewicht.Items(LVGewichtZeile).SubItems(0).Text = TB_K_G.Text
        LV_Gewicht.Items(LVGewichtZeile).SubItems(1).Text = TB_K_D.Text
        Btn_Kueber.Enabled = True
        Btn_Kaendern.Enabled = False
        TB_K_G.Text = ""
        TB_K_D.Text = ""
        SaveSchalter = 1

        Saveall()
    End Sub

    Private Sub LV_Gewicht_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV_Gewicht.ColumnClick
        Try
            If col = e.Column Then
                If LV_Gewicht.Sorting = SortOrder.Descending Then
                    LV_Gewicht.Sorting = SortOrder.Ascending
                Else
                    LV_Gewicht.Sorting = SortOrder.Descending
                End If
            Else
                LV_Gewicht.Sorting = SortOrder.Ascending
            End If


            col = e.Column
            ' Column 0 compares as integers and column 1 as dates.
            Select Case col
                Case 0
                    LV_Gewicht.ListViewItemSorter = New lvsorter(Of Integer)(e.Column)
                Case 1
                    LV_Gewicht.ListViewItemSorter = New lvsorter(Of Date)(e.Column)
            End Select

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same selection pattern as LV_Zeiten, storing the last selected index in LVGewichtZeile.
    ''' </summary>
    Private Sub LV_Gewicht_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Gewicht.SelectedIndexChanged

        On Error Resume Next
        Dim wecker As Integer
        With LV_Gewicht.SelectedIndices
            For wecker = 0 To .Count - 1
                LVGewichtZeile = .Item(wecker)
            Next wecker
        End With
        TB_K_G.Text = LV_Gewicht.FocusedItem.SubItems.Item(0).Text
        TB_K_D.Text = LV_Gewicht.FocusedItem.SubItems.Item(1).Text
        Btn_Kaendern.Enabled = True
        Btn_Kueber.Enabled = False
    End Sub

    Private Sub Btn_GUeber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_GUeber.Click

        ' Has no demo limit. The laying date is required and checked, the hatch date is checked
        ' only if entered, and the two count fields are not checked; Saveall runs only on success.
        If TB_Gelegt.Text <> "" Then
            Dim mask As Boolean = CheckInputMask(TB_Gelegt.Text, "##.##.####")
            If mask = False Then
                MsgBox("Bitte überprüfen Sie das eingegebene Datum!" & vbNewLine & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If TB_Geschlupft.Text <> "" Then
                mask = CheckInputMask(TB_Geschlupft.Text, "##.##.####")
                If mask = False Then
                    MsgBox("Bitte überprüfen Sie das eingegebene Datum!" & vbNewLine & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            With LV_Gelege.Items
                SubItem = .Add(TB_Gelegt.Text)
                SubItem.SubItems.Add(TB_GelegtZ.Text)
                SubItem.SubItems.Add(TB_Geschlupft.Text)
                SubItem.SubItems.Add(TB_GeschlupftZ.Text)

            End With
            TB_Gelegt.Text = ""
            TB_GelegtZ.Text = ""
            TB_Geschlupft.Text = ""
            TB_GeschlupftZ.Text = ""
            SaveSchalter = 1

            Saveall()
        Else
            MsgBox("Bitte erfassen Sie das Datum des Geleges!", MsgBoxStyle.Information)
            TB_Gelegt.Focus()
        End If
    End Sub

    Private Sub Btn_Gaendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Gaendern.Click

        On Error Resume Next
        ' Writes the four fields into row LVGelegeZeile, with out-of-range errors skipped by
        ' Resume Next before the fields are cleared and saved.
        LV_Gelege.Items(LVGelegeZeile).SubItems(0).Text = TB_Gelegt.Text
        LV_Gelege.Items(LVGelegeZeile).SubItems(1).Text = TB_GelegtZ.Text
        LV_Gelege.Items(LVGelegeZeile).SubItems(2).Text = TB_Geschlupft.Text
        LV_Gelege.Items(LVGelegeZeile).SubItems(3).Text = TB_GeschlupftZ.Text
        Btn_GUeber.Enabled = True
        Btn_Gaendern.Enabled = False
        TB_Gelegt.Text = ""
        TB_GelegtZ.Text = ""
        TB_Geschlupft.Text = ""
        TB_GeschlupftZ.Text = ""
        SaveSchalter = 1

        Saveall()
    End Sub

    Private Sub LV_Gelege_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV_Gelege.ColumnClick
        Try
            If col = e.Column Then
                If LV_Gelege.Sorting = SortOrder.Descending Then
                    LV_Gelege.Sorting = SortOrder.Ascending
                Else
                    LV_Gelege.Sorting = SortOrder.Descending
                End If
            Else
                LV_Gelege.Sorting = SortOrder.Ascending
            End If


            col = e.Column
            ' Columns 0 and 2 compare as dates, and columns 1 and 3 as integers.
            Select Case col
                Case 0
                    LV_Gelege.ListViewItemSorter = New lvsorter(Of Date)(e.Column)
                Case 1
                    LV_Gelege.ListViewItemSorter = New lvsorter(Of Integer)(e.Column)
                Case 2
                    LV_Gelege.ListViewItemSorter = New lvsorter(Of Date)(e.Column)
                Case 3
                    LV_Gelege.ListViewItemSorter = New lvsorter(Of Integer)(e.Column)
            End Select
        Catch


        End Try
    End Sub

    Private Sub LV_Gelege_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LV_Gelege.MouseDoubleClick

        Dim iG As Integer
        Dim wecker As Integer
        ' LVGelegeZeile takes the last selected index, and any error is ignored.
        With LV_Gelege.SelectedIndices
            Try
                For wecker = 0 To .Count - 1
                    LVGelegeZeile = .Item(wecker)
                Next wecker
            Catch
            End Try
        End With

        Dim i As Integer
        Try
            i = 0
            ' SchlupfG gets the sum of column 3 over every row whose column 0 equals the focused
            ' row's, with empty cells skipped: two such rows with counts 4 and 3 give 7. A
            ' non-numeric cell or a missing focused item jumps to Catch and leaves SchlupfG
            ' unchanged.
            For i = 0 To LV_Gelege.Items.Count - 1
                If LV_Gelege.Items(i).SubItems(0).Text = LV_Gelege.FocusedItem.SubItems.Item(0).Text Then
                    If LV_Gelege.Items(i).SubItems(3).Text <> "" Then
                        iG = iG + LV_Gelege.Items(i).SubItems(3).Text
                    End If
                End If
            Next i
            SchlupfG = iG
        Catch
        End Try

        Try
            ' The focused row's four cells reach the Gelege dialog only through these shared
            ' fields.
            GelegeD = LV_Gelege.FocusedItem.SubItems.Item(0).Text
            GelegeA = LV_Gelege.FocusedItem.SubItems.Item(1).Text
            SchlupfD = LV_Gelege.FocusedItem.SubItems.Item(2).Text
            SchlupfA = LV_Gelege.FocusedItem.SubItems.Item(3).Text
        Catch
        End Try
        ' GelegeI is set to 1 before the modal dialog. Only if it reads 0 after the dialog closes
        ' is a new row appended from whatever GelegeD, GelegeA, SchlupfD and SchlupfA then hold;
        ' the shared fields are then cleared and the list saved, and the focused row itself is
        ' left as it was.
        GelegeI = 1
        Dim ngl As New Gelege
        ngl.ShowDialog()
        If GelegeI = 0 Then
            With LV_Gelege.Items
                SubItem = .Add(GelegeD)
                SubItem.SubItems.Add(GelegeA)
                SubItem.SubItems.Add(SchlupfD)
                SubItem.SubItems.Add(SchlupfA)
            End With
            GelegeD = ""
            GelegeA = ""
            SchlupfD = ""
            SchlupfA = ""
            SchlupfG = 0
            SaveSchalter = 1
            Saveall()
        End If
        ' SchlupfG is reset on both paths, so a later double-click whose sum fails does not carry
        ' over this total.
        SchlupfG = 0
    End Sub

    Private Sub LV_Gelege_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Gelege.SelectedIndexChanged

        ' Same selection pattern as LV_Zeiten, copying the four cells into the clutch fields and
        ' storing the last selected index in LVGelegeZeile.
        On Error Resume Next
        Dim wecker As Integer
        With LV_Gelege.SelectedIndices
            For wecker = 0 To .Count - 1
                LVGelegeZeile = .Item(wecker)
            Next wecker
        End With
        TB_Gelegt.Text = LV_Gelege.FocusedItem.SubItems.Item(0).Text
        TB_GelegtZ.Text = LV_Gelege.FocusedItem.SubItems.Item(1).Text
        TB_Geschlupft.Text = LV_Gelege.FocusedItem.SubItems.Item(2).Text
        TB_GeschlupftZ.Text = LV_Gelege.FocusedItem.SubItems.Item(3).Text
        Btn_Gaendern.Enabled = True
        Btn_GUeber.Enabled = False
    End Sub

    End Class
