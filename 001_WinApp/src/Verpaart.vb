''' <summary>
''' The form records matings for one female. On load it fills CB_Male with the male .csx files from
''' AppPathV (filtered by genus unless the GI setting is on), and Laden loads the female's .vp file
''' into LV_Paarungen. Btn_Save adds a date/male row; selecting a row copies it back into the
''' inputs, where Btn_Change writes the edits back. Btn_SaveAll, and a delete, rewrite the .vp file
''' from every row as "date;male". Sreader, strContents and Text1 are shared scratch fields, so each
''' file read overwrites what the previous read left. Rows are ordered by date through the nested
''' lvsorter.
''' </summary>
Public Class Verpaart
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The gradient runs from colour 1 at the top to colour 2 at the bottom, over the full
        ' width and height of the form. The brush is disposed once the fill is done.
        Dim linGrBrush As New System.Drawing.Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), _
                Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), _
                Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(linGrBrush, New Rectangle(0, 0, Me.Width, Me.Height))
        linGrBrush.Dispose()
    End Sub

    Private Sub Verpaart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A missing or non-boolean GI entry throws in CBool, which leaves O_GI False, so the
            ' genus filter below applies by default.
            O_GI = CBool(INIGetValue(".\Config.ini", "Gattung", "GI"))
        Catch
            O_GI = False
        End Try
        rem**** Gattung/Gattungskanal aktivieren
        Try
            ' Verpaarung, VerpaarungZ and VerpaarungG must be set before the form loads. If they
            ' fail, the error is swallowed and loading still goes on to the male scan.
            TB_Female.Text = Verpaarung
            TB_Zeich01.Text = VerpaarungZ
            Lbl_Gattung.Text = VerpaarungG
        Catch ex As Exception
        End Try
        Try
            Dim intMZ As Integer = 0
            For Each sfile In My.Computer.FileSystem.GetFiles(AppPathV)
                Dim FileName = System.IO.Path.GetFileName(sfile)
                If FileName Like "*.csx" Then
                    Try
                    Sreader = New System.IO.StreamReader(AppPathV & "\" & FileName, System.Text.Encoding.Default)
                    strContents = Sreader.ReadToEnd
                    Sreader.Close()
                    Text1 = Split(strContents, vbCrLf)
                    ' Text1(18) holds the genus name and Text1(2) the sex marker, each as the text
                    ' after the first space. A file with fewer than 19 lines throws and is
                    ' skipped; the scan goes on with the remaining files.
                    If O_GI = False And Trim(Mid(Text1(18), InStr(1, Text1(18), " "), 999)) = VerpaarungG Then 'GattungName
                        ' In both branches a male is listed only if its sex marker equals "1.0".
                        ' When O_GI is True, the genus line is not checked at all.
                        If Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "1.0" Then
                            Me.CB_Male.Items.Add(FileName)
                        End If
                    ElseIf O_GI = True Then
                        If Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "1.0" Then
                            Me.CB_Male.Items.Add(FileName)
                        End If
                    End If
                    Try
                        intMZ += 1
                    Catch
                    End Try
                    Catch
                    End Try
                Else
                End If
            Next
        Catch
        End Try
        Try
            ' Laden runs after TB_Female has been filled above, because it derives the .vp file
            ' name from that text box.
            Laden()
        Catch
        End Try
    End Sub
    Public AppPath As String
    Sub Laden()
        Dim strDate As String = ""
        AppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Try
            ' The female's .csx name maps to a .vp file in the same folder; for example, "A12.csx"
            ' opens AppPathV\A12.vp. If the file is missing, the open throws and the list view
            ' stays empty.
            Sreader = New System.IO.StreamReader(AppPathV & "\" & Replace(TB_Female.Text, ".csx", ".vp"), System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd
            Sreader.Close()
            Text1 = Split(strContents, vbCrLf)
            Dim index As Integer = 0
            Dim index2 As Integer = 0
            Dim Item As Object = Text1.Length
            Do While Text1.Length = Item
                ' Each line is split at its last semicolon. For "d;m.csx", value is 1, so
                ' Mid(text, 1, 1) gives "d" and Mid(text, 3) gives "m.csx". Item always equals
                ' Text1.Length, so the loop ends only through the index2 check or at the first
                ' line of one character or fewer, such as the empty string after a trailing CrLf.
                Dim value As Int32 = Text1(index).LastIndexOf(";")
                With LV_Paarungen.Items
                    If Text1.Length <= index2 Then Exit Do
                    If Mid(Text1(index), 1, 999).Length() > 1 Then
                        With .Add(Mid(Text1(index), 1, value))
                            .SubItems.Add(Trim(Mid(Text1(index), value + 2, 999)))
                            index += 1
                            index2 += 1
                        End With
                    Else
                        Exit Do
                    End If
                End With
            Loop
        Catch
        End Try
        Try
            ' Assigning a sorter makes the list view re-sort its rows at once. Column 0 is parsed
            ' as a DateTime.
            Me.LV_Paarungen.ListViewItemSorter = New LVSorter(Of System.DateTime)(0) 'Spalte definieren 
        Catch : End Try
    End Sub
    Private Sub Btn_Kalender_Paarung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Kalender_Paarung.Click
        If MC_Paarung.Visible = False Then
            MC_Paarung.Visible = True
        Else
            MC_Paarung.Visible = False
        End If
    End Sub

    Private Sub Btn_VDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_VDate.Click
        ' The date is turned into text in the current culture's date format.
        TB_TagP.Text = Date.Today
    End Sub

    Private Sub MC_Paarung_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Paarung.DateSelected
        TB_TagP.Text = e.Start.ToShortDateString()
        MC_Paarung.Visible = False
        TB_TagP.Focus()
    End Sub

    Private Sub CB_Male_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Male.SelectedIndexChanged
        Try
            Sreader = New System.IO.StreamReader(AppPathV & "\" & CB_Male.Text, System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd
            Sreader.Close()
            Text1 = Split(strContents, vbCrLf)
            ' Fills TB_Zeich10 with the text after the first space on line index 3 of the selected
            ' male's .csx file. Any read or index error is swallowed and leaves the box unchanged.
            TB_Zeich10.Text = Trim(Mid(Text1(3), InStr(1, Text1(3), " "), 999))
        Catch
        End Try
    End Sub
    Public Sreader As System.IO.StreamReader
    Public Text1() As String = Nothing
    Public strContents As String
    Public LVPaarZeile As Integer
    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        'rem*** Abfragen der Variablen
        If TB_TagP.Text = "" Then
            ' Only an empty date is rejected. Other text is accepted as entered; if lvsorter
            ' cannot parse it, the comparison uses the default DateTime.
            MsgBox("Sie müssen ein gültiges Datum eintragen!", MsgBoxStyle.Information, "Datum...")
            TB_TagP.Focus()
        Else
            With LV_Paarungen.Items
                With .Add(TB_TagP.Text)
                    .SubItems.Add(CB_Male.Text)
                End With
            End With
            ' After one row is added, Btn_Save stays disabled until a row is deleted.
            Btn_Save.Enabled = False
        End If
    End Sub

    Private Sub Btn_SaveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SaveAll.Click
        ' FileMode.Truncate throws when the file does not exist, so an empty file is created
        ' first.
        If System.IO.File.Exists(AppPathV & "\" & Replace(TB_Female.Text, ".csx", ".vp")) Then
        Else
            Dim fs1 As New System.IO.FileStream(AppPathV & "\" & Replace(TB_Female.Text, ".csx", ".vp"), IO.FileMode.Create)
            Dim writer1 As New System.IO.StreamWriter(fs1, System.Text.Encoding.Default) 'Übergabe der Dateien per Stream
            writer1.Close()
        End If
        Dim fs As New System.IO.FileStream(AppPathV & "\" & Replace(TB_Female.Text, ".csx", ".vp"), IO.FileMode.Truncate)
        Dim writer As New System.IO.StreamWriter(fs, System.Text.Encoding.Default)
        Dim i As Integer = 0
        For Each item As ListViewItem In LV_Paarungen.Items
            ' Writes date and male as "date;male", the same layout that Laden splits at the last
            ' semicolon.
            writer.WriteLine(Trim(item.SubItems.Item(0).Text) & ";" & Trim(item.SubItems.Item(1).Text)) 'Schleifenstart zum Lesen der Werte aus der Liste
            i += 1
        Next
        writer.Close()
        Btn_Save.Enabled = False
        Try
        Catch
        End Try
        ' Saving ends the dialog. This also happens when the save is triggered by a delete.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads all lines of the .vp file into ListBox1, sorts them there as plain text (not as
    ''' dates), and writes them back in that order.
    ''' </summary>
    Public Sub Sortieren()
        '---ListView sortieren---
        Try
            Me.LV_Paarungen.ListViewItemSorter = New LVSorter(Of System.DateTime)(0) 'Spalte definieren 
        Catch
        End Try
        '-------------------------
        Dim auswertung As New System.IO.StreamReader(AppPathV & "\" & Replace(TB_Female.Text, ".csx", ".vp"), System.Text.Encoding.Default)
        Dim AktDatum As String
        ' Peek returns a negative value at end of stream, which ends the read loop.
        While Not auswertung.Peek < 0
            AktDatum = auswertung.ReadLine
            ListBox1.Items.Add(AktDatum)
        End While
        auswertung.Close()
        ListBox1.Sorted = True
        Dim outputFile As New System.IO.StreamWriter(AppPathV & "\" & Replace(TB_Female.Text, ".csx", ".vp"), False, System.Text.Encoding.Default)
        Dim index As Int16
        For index = 0 To ListBox1.Items.Count - 1
            outputFile.WriteLine(ListBox1.Items(index))
        Next
        outputFile.Close()
    End Sub

    Public objDateiMacher As System.IO.StreamWriter
    Public objDateiLeser As System.IO.StreamReader

    Private Sub LV_Paarungen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_Paarungen.SelectedIndexChanged
        ' On Error Resume Next covers the case where FocusedItem is Nothing, so the remaining
        ' assignments still run.
        On Error Resume Next
        Dim ind As ListView.SelectedIndexCollection
        ind = LV_Paarungen.SelectedIndices
        ' If several rows are selected, LVPaarZeile ends up holding the last selected index.
        ' Btn_Change uses that index.
        For index = 0 To ind.Count - 1
            LVPaarZeile = ind(index)
        Next
        TB_TagP.Text = LV_Paarungen.FocusedItem.SubItems(0).Text
        CB_Male.Text = LV_Paarungen.FocusedItem.SubItems(1).Text
        Btn_Change.Enabled = True
        Btn_Save.Enabled = False
    End Sub

    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        Try
            ' With no selection, SelectedItems(0) throws, and the error is swallowed. The save
            ' below then runs anyway.
            LV_Paarungen.Items.Remove(LV_Paarungen.SelectedItems(0)) 'Item löschen
        Catch
        End Try
        TB_TagP.Text = "" 'Inputs löschen
        Btn_Save.Enabled = True
        Try
            ' Persists the list at once by rewriting the .vp file, which also closes the form.
            Btn_SaveAll_Click(Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub Btn_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Change.Click
        ' Overwrites the row chosen in LV_Paarungen_SelectedIndexChanged. If no row was ever
        ' selected, LVPaarZeile is 0, so the first row is overwritten.
        LV_Paarungen.Items(LVPaarZeile).SubItems.Item(0).Text = TB_TagP.Text
        LV_Paarungen.Items(LVPaarZeile).SubItems.Item(1).Text = CB_Male.Text
        Btn_Change.Enabled = False
    End Sub

    ''' <summary>
    ''' Orders list-view rows by converting the text in the chosen column to T with T's
    ''' TypeConverter.
    ''' </summary>
    Private Class lvsorter(Of T As IComparable)
        Implements System.Collections.IComparer
        Private column As Integer
        Private tc As System.ComponentModel.TypeConverter
        Public Sub New(ByVal column As Integer)
            Me.column = column
            tc = System.ComponentModel.TypeDescriptor.GetConverter(GetType(T))
        End Sub

        ''' <summary>
        ''' If a cell's text fails to convert, that side keeps T's default value. Ascending returns
        ''' CompareTo as is; any other Sorting value negates it. For example, 1 March against 5
        ''' March gives -1 when ascending and 1 otherwise.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim item1 As System.Windows.Forms.ListViewItem = CType(x, System.Windows.Forms.ListViewItem)
            Dim item2 As System.Windows.Forms.ListViewItem = CType(y, System.Windows.Forms.ListViewItem)
            Dim value1 As T
            Dim value2 As T
            Try
                value1 = tc.ConvertFromString(item1.SubItems(column).Text)
            Catch
            End Try
            Try
                value2 = tc.ConvertFromString(item2.SubItems(column).Text)
            Catch : End Try
            If item1.ListView.Sorting = Windows.Forms.SortOrder.Ascending Then
                Return value1.CompareTo(value2)
            Else
                Return -value1.CompareTo(value2)
            End If
        End Function
    End Class
    Private col As Integer
End Class
