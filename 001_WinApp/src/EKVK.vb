' Shows two lists of .csx records side by side and totals their prices. LV_EK is filled from the
' program folder and its Verkauf subfolder, and LV_VK from the Verkauf subfolder only. Each file
' is split into CRLF lines, and fixed line positions supply a price and a date; each value is the
' trimmed text from the first space onward. Only records whose date falls in the chosen range and
' whose price is non-empty are kept. After loading, Vergleich marks names found in both lists
' green, Summe_EK and Summe_VK total the price columns with the configured currency, and the lists
' are sorted by date. Column clicks re-sort through lvsorter, Btn_Filter reloads for a new range,
' and Export_CSV writes both lists to the desktop.
Imports System.IO
Imports System.Threading.Thread
Imports System.Drawing.Drawing2D
Imports System.Reflection

Public Class EKVK
    Public objDateiMacher As StreamWriter
    Public objDateiLeser As StreamReader
    ''' <summary>
    ''' Lines of the most recently read file, split on CRLF; every loader overwrites it, so it is
    ''' only meaningful inside the loop iteration that filled it.
    ''' </summary>
    Public Text1() As String = Nothing
    ''' <summary>
    ''' Reader shared by all loading loops; each iteration opens it, reads to the end and closes it
    ''' before any parsing.
    ''' </summary>
    Public Sreader As System.IO.StreamReader
    Public strContents As String
    ''' <summary>
    ''' Both paths are set in EKVK_Load from the executable's location and are read by EK_Lesen and
    ''' VK_Lesen.
    ''' </summary>
    Public AppPathEK As String
    Public AppPathVK As String
    ''' <summary>
    ''' Last item added by a loader, kept so its price and date subitems can be appended right after
    ''' it.
    ''' </summary>
    Public SubItem As ListViewItem
    ''' <summary>
    ''' Last clicked column of LV_EK; colVK holds the last clicked column of LV_VK.
    ''' </summary>
    Private col As Integer
    Private colVK As Integer

    ''' <summary>
    ''' Compares two ListViewItems by converting one subitem's text to T with T's TypeConverter, so
    ''' numbers and dates sort by value rather than as text; the direction is read from the owning
    ''' ListView's Sorting at every comparison.
    ''' </summary>
    Private Class lvsorter(Of T As IComparable)
        Implements IComparer
        Private ReadOnly column As Integer
        Private ReadOnly tc As System.ComponentModel.TypeConverter
        Sub New(ByVal column As Integer)
            Me.column = column
            ' The converter is looked up once per sorter instead of once per comparison.
            Me.tc = System.ComponentModel.TypeDescriptor.GetConverter(GetType(T))
        End Sub
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements _
        IComparer.Compare
            Dim x_val As T
            Dim y_val As T
            Dim x_lvi As ListViewItem = DirectCast(x, ListViewItem)
            Dim y_lvi As ListViewItem = DirectCast(y, ListViewItem)
            ' Text that fails to convert leaves the value at T's default, so a price text of abc
            ' compares as 0 and sorts before 1,5 in ascending order, and a bad date compares as
            ' Date.MinValue.
            Try
                x_val = CType(tc.ConvertFromString(x_lvi.SubItems(column).Text),  _
                              T)
            Catch ex As Exception
            End Try
            Try
                y_val = CType(tc.ConvertFromString(y_lvi.SubItems(column).Text),  _
                              T)
            Catch ex As Exception
            End Try
            ' Descending order negates the result: comparing 3 with 5 gives -1 ascending and 1
            ' descending.
            If x_lvi.ListView.Sorting = SortOrder.Ascending Then
                Return x_val.CompareTo(y_val)
            Else
                Return -x_val.CompareTo(y_val)
            End If
        End Function
    End Class
    ''' <summary>
    ''' Clicking the same column again flips the direction, and clicking a different column starts
    ''' ascending; assigning a new ListViewItemSorter makes the ListView sort at once.
    ''' </summary>
    Private Sub LV_EK_ColumnClick(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
    Handles LV_EK.ColumnClick
        If col = e.Column Then
            If LV_EK.Sorting = System.Windows.Forms.SortOrder.Descending Then
                LV_EK.Sorting = System.Windows.Forms.SortOrder.Ascending
            Else
                LV_EK.Sorting = System.Windows.Forms.SortOrder.Descending
            End If
        Else
            LV_EK.Sorting = System.Windows.Forms.SortOrder.Ascending
        End If
        col = e.Column
        ' Column 0 is compared as text, column 1 as a number and column 2 as a date; any other
        ' index keeps the previous sorter.
        Select Case col
            Case 0
                LV_EK.ListViewItemSorter = New lvsorter(Of String)(e.Column)
            Case 1
                LV_EK.ListViewItemSorter = New lvsorter(Of Double)(e.Column)
            Case 2
                LV_EK.ListViewItemSorter = New lvsorter(Of Date)(e.Column)
        End Select

    End Sub
    ''' <summary>
    ''' Mirrors LV_EK_ColumnClick but tracks colVK, so each list toggles its own direction
    ''' independently.
    ''' </summary>
    Private Sub LV_VK_ColumnClick(ByVal sender As Object, _
   ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
   Handles LV_VK.ColumnClick
        If colVK = e.Column Then
            If LV_VK.Sorting = System.Windows.Forms.SortOrder.Descending Then
                LV_VK.Sorting = System.Windows.Forms.SortOrder.Ascending
            Else
                LV_VK.Sorting = System.Windows.Forms.SortOrder.Descending
            End If
        Else
            LV_VK.Sorting = System.Windows.Forms.SortOrder.Ascending
        End If
        colVK = e.Column
        Select Case colVK
            Case 0
                LV_VK.ListViewItemSorter = New lvsorter(Of String)(e.Column)
            Case 1
                LV_VK.ListViewItemSorter = New lvsorter(Of Double)(e.Column)
            Case 2
                LV_VK.ListViewItemSorter = New lvsorter(Of Date)(e.Column)
        End Select

    End Sub

    ''' <summary>
    ''' Fills the whole form size with a vertical gradient between the two configured colours;
    ''' MyBase.OnPaint is not called, so the form raises no Paint event. The brush is disposed right
    ''' after use because it holds a GDI+ resource.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim zeichenflaeche As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim zf As New LinearGradientBrush(zeichenflaeche, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)

        e.Graphics.FillRectangle(zf, zeichenflaeche)
        zf.Dispose()
    End Sub

    Private Sub EKVK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both folders come from the executable's location, not from the current directory.
        AppPathEK = System.IO.Path.GetDirectoryName _
                (System.Reflection.Assembly.GetExecutingAssembly().Location) 'Verzeichnis für .csx-Dateien
        Try
            AppPathVK = System.IO.Path.GetDirectoryName _
                    (System.Reflection.Assembly.GetExecutingAssembly().Location) _
                    + "\Verkauf" 'Verzeichnis für verkaufte .csx-Dateien
        Catch
            MsgBox("Das Unterverzeichnis Verkauf existiert nicht im Programmverzeichnis!", MsgBoxStyle.Information)
            Exit Sub
        End Try
        Try
            ' The path .\Config.ini is resolved against the current working directory, which need
            ' not be AppPathEK; if the lookup throws, the euro sign is used.
            O_Waehrung = INIGetValue(".\Config.ini", "Stammdaten", "Waehrung")
        Catch
            O_Waehrung = "€"
        End Try
        ' The default range is the last twelve months up to today; assigning a Date to Text
        ' converts it with the current culture, and since Today has no time part, only the date
        ' appears.
        MTB_DatumVon.Text = (DateAdd(DateInterval.Month, -12, System.DateTime.Today))
        MTB_DatumBis.Text = (System.DateTime.Today)
        ' The lists must be filled before Vergleich colours matches and before the sums read the
        ' price columns.
        EK_Lesen()
        VK_Lesen()
        Vergleich()
        ' A price text that cannot be converted to Double makes the sum throw; the Try then leaves
        ' that total box unchanged.
        Try
            Summe_VK()
        Catch
        End Try
        Try
            Summe_EK()
        Catch
        End Try
        ' On load col and colVK start at 0, so both calls sort their list ascending by date.
        Me.Sortieren()
    End Sub

    Sub Sortieren()
        Try
            ' The date sorter is set first, then the simulated click sets the direction and col; a
            ' second call to Sortieren would find col already at 2 and flip to descending.
            LV_EK.ListViewItemSorter = New lvsorter(Of Date)(2)
            Me.LV_EK_ColumnClick(LV_EK, New ColumnClickEventArgs(2))
        Catch
        End Try
        Try
            LV_VK.ListViewItemSorter = New lvsorter(Of Date)(2)
            Me.LV_VK_ColumnClick(LV_VK, New ColumnClickEventArgs(2))
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Compares every name in LV_EK with every name in LV_VK, which is n times m string
    ''' comparisons, and paints matching name cells light green in both lists. Colours are never
    ''' reset, so it relies on freshly filled lists.
    ''' </summary>
    Sub Vergleich()
        Dim eknr, vknr As Integer
        For eknr = 0 To LV_EK.Items.Count - 1
            For vknr = 0 To LV_VK.Items.Count - 1
                If LV_EK.Items(eknr).SubItems(0).Text = LV_VK.Items(vknr).SubItems(0).Text Then
                    LV_EK.Items(eknr).SubItems(0).BackColor = Color.LightGreen
                    LV_VK.Items(vknr).SubItems(0).BackColor = Color.LightGreen
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Converts each price text with CType to Double under the current culture, so with a German
    ''' culture 12,50 adds 12.5. A text that fails conversion throws out of the loop before the box
    ''' is written.
    ''' </summary>
    Sub Summe_VK()
        Dim gesamt As Double = 0
        Dim vknr As Integer
        For vknr = 0 To LV_VK.Items.Count - 1
            gesamt = gesamt + CType(LV_VK.Items(vknr).SubItems(1).Text, Double)
        Next
        Try
            TB_Summe_VK.Text = gesamt & " " & O_Waehrung
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same summation as Summe_VK, applied to the purchase list.
    ''' </summary>
    Sub Summe_EK()
        Dim gesamt As Double = 0
        Dim eknr As Integer
        For eknr = 0 To LV_EK.Items.Count - 1
            gesamt = gesamt + CType(LV_EK.Items(eknr).SubItems(1).Text, Double)
        Next
        Try
            TB_Summe_EK.Text = gesamt & " " & O_Waehrung
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Fills LV_EK from the .csx files in AppPathEK and then from AppPathVK, taking the price from
    ''' Text1(10) and the date from Text1(6). An exception from listing a folder ends that folder's
    ''' loop without a message.
    ''' </summary>
    Sub EK_Lesen()
        Dim lst As ListView.ListViewItemCollection
        Try
            For Each r As String In My.Computer.FileSystem.GetFiles(AppPathEK)
                Dim Datei As String = System.IO.Path.GetFileName(r)

                If Datei Like "*.csx" Then
                    ' Files are read in the ANSI code page here and in every other reader in this
                    ' class.
                    Try
                        ' A file that cannot be read is skipped here, and the loop goes on with
                        ' the next one.
                        Sreader = New System.IO.StreamReader(AppPathEK + "\" + Datei, System.Text.Encoding.Default) 'Datei lesen
                        strContents = Sreader.ReadToEnd()
                        Sreader.Close()
                    Catch
                        Continue For
                    End Try
                    Datei = Trim(Mid(Datei, 1, InStr(Datei, ".csx") - 1))
                    Text1 = Split(strContents, vbCrLf)
                    lst = LV_EK.Items
                    Dim dblprice As Double
                    Dim dtmdate1 As Date
                    Try
                        ' For a line abc 12,50, InStr gives 4, Mid returns the text from the space
                        ' onward, and Trim leaves 12,50. A line without a space makes InStr return
                        ' 0 and Mid throw, and a file with fewer than eleven lines throws on the
                        ' index.
                        dblprice = CDbl(Trim _
                    (Mid(Text1(10), InStr(1, Text1(10), " "), 999)))
                    Catch ex As System.Exception
                        dblprice = CDbl("0,00")
                    End Try
                    Try
                        dtmdate1 = CDate(Trim _
                    (Mid(Text1(6), InStr(1, Text1(6), " "), 999)))
                    Catch ex As System.Exception
                        dtmdate1 = Nothing
                    End Try
                    Try
                        ' An item is added only if its date lies within the range, both ends
                        ' inclusive, and its price text is non-empty; any parse or index error
                        ' skips the file silently. If either range box holds no valid date, every
                        ' file is skipped.
                        If CDate(Trim _
                        (Mid(Text1(6), InStr(1, Text1(6), " "), 999))) >= CDate(MTB_DatumVon.Text) _
                         Then
                            If CDate(Trim _
                        (Mid(Text1(6), InStr(1, Text1(6), " "), 999))) <= CDate(MTB_DatumBis.Text) _
                         Then
                                If Trim _
                            (Mid(Text1(10), InStr(1, Text1(10), " "), 999)) <> "" _
                             Then
                                    SubItem = lst.Add(Datei)
                                    ' Lets Vergleich give the name cell its own BackColor instead
                                    ' of all subitems taking the item's style.
                                    SubItem.UseItemStyleForSubItems = False
                                    ' Price and date are stored as their original text, so sorting
                                    ' and summing parse them again.
                                    SubItem.SubItems.Add(Trim _
                                            (Mid(Text1(10), InStr(1, Text1(10), " "), 999)))
                                    SubItem.SubItems.Add(Trim _
                                (Mid(Text1(6), InStr(1, Text1(6), " "), 999)))
                                End If
                            End If
                        End If
                    Catch
                    End Try
                    lst = Nothing
                End If
            Next
        Catch

        End Try

        ' The Verkauf folder is read here with the same line positions, and its items also go into
        ' LV_EK. A read failure is not caught per file here, so it leaves through the outer Catch,
        ' and the remaining files are not read.
        Try
            For Each r As String In My.Computer.FileSystem.GetFiles(AppPathVK)
                Dim Datei As String = System.IO.Path.GetFileName(r)

                If Datei Like "*.csx" Then
                    Sreader = New System.IO.StreamReader(AppPathVK + "\" + Datei, System.Text.Encoding.Default) 'Datei lesen
                    strContents = Sreader.ReadToEnd()
                    Sreader.Close()
                    Datei = Trim(Mid(Datei, 1, InStr(Datei, ".csx") - 1))
                    Text1 = Split(strContents, vbCrLf)
                    lst = LV_EK.Items
                    Dim dblprice As Double
                    Dim dtmdate1 As Date
                    Try
                        dblprice = CDbl(Trim _
                    (Mid(Text1(10), InStr(1, Text1(10), " "), 999)))
                    Catch ex As System.Exception
                        dblprice = CDbl("0,00")
                    End Try
                    Try
                        dtmdate1 = CDate(Trim _
                    (Mid(Text1(6), InStr(1, Text1(6), " "), 999)))
                    Catch ex As System.Exception
                        dtmdate1 = Nothing
                    End Try

                    Try
                        If CDate(Trim _
                        (Mid(Text1(6), InStr(1, Text1(6), " "), 999))) >= CDate(MTB_DatumVon.Text) _
                         Then
                            If CDate(Trim _
                        (Mid(Text1(6), InStr(1, Text1(6), " "), 999))) <= CDate(MTB_DatumBis.Text) _
                         Then
                                If Trim _
                            (Mid(Text1(10), InStr(1, Text1(10), " "), 999)) <> "" _
                             Then
                                    SubItem = lst.Add(Datei)
                                    SubItem.UseItemStyleForSubItems = False
                                    SubItem.SubItems.Add(Trim _
                                            (Mid(Text1(10), InStr(1, Text1(10), " "), 999)))
                                    SubItem.SubItems.Add(Trim _
                                (Mid(Text1(6), InStr(1, Text1(6), " "), 999)))
                                End If
                            End If
                        End If
                    Catch
                    End Try
                    lst = Nothing
                End If
            Next
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Fills LV_VK from the Verkauf folder only, with the price in Text1(8) and the date in
    ''' Text1(7); Not greater than the end date gives the same inclusive range as in EK_Lesen.
    ''' </summary>
    Sub VK_Lesen()
        Try
            For Each r As String In My.Computer.FileSystem.GetFiles(AppPathVK)
                Dim Datei As String = System.IO.Path.GetFileName(r)

                If Datei Like "*.csx" Then
                    ' An unreadable file ends the whole loop through the outer Catch; a missing
                    ' folder makes GetFiles throw and leaves LV_VK empty.
                    Sreader = New System.IO.StreamReader(AppPathVK + "\" + Datei, System.Text.Encoding.Default) 'Datei lesen
                    strContents = Sreader.ReadToEnd()
                    Sreader.Close()
                    Datei = Trim(Mid(Datei, 1, InStr(Datei, ".csx") - 1))
                    Text1 = Split(strContents, vbCrLf)
                    Dim lst As ListView.ListViewItemCollection = LV_VK.Items
                    Dim dblprice As Double
                    Dim dtmdate2 As Date
                    Try
                        dblprice = CDbl(Trim _
                    (Mid(Text1(8), InStr(1, Text1(8), " "), 999)))
                    Catch ex As System.Exception
                        dblprice = CDbl("0,00")
                    End Try

                    Try
                        dtmdate2 = CDate(Trim _
                    (Mid(Text1(7), InStr(1, Text1(7), " "), 999)))
                    Catch ex As System.Exception
                        dtmdate2 = Nothing
                    End Try
                    Try
                        If CDate(Trim _
                        (Mid(Text1(7), InStr(1, Text1(7), " "), 999))) >= CDate(MTB_DatumVon.Text) Then
                            If Not CDate(Trim _
                        (Mid(Text1(7), InStr(1, Text1(7), " "), 999))) > CDate(MTB_DatumBis.Text) Then
                                If Trim _
                            (Mid(Text1(8), InStr(1, Text1(8), " "), 999)) <> "" _
                             Then
                                    SubItem = lst.Add(Datei)
                                    SubItem.UseItemStyleForSubItems = False
                                    SubItem.SubItems.Add(Trim _
                                            (Mid(Text1(8), InStr(1, Text1(8), " "), 999)))
                                    SubItem.SubItems.Add(Trim _
                                    (Mid(Text1(7), InStr(1, Text1(7), " "), 999)))
                                End If
                            End If
                        End If
                    Catch
                    End Try
                    lst = Nothing
                End If
            Next
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Toggles the start-date calendar; picking a date writes it as a short date string and hides
    ''' the calendar, but the lists change only when Btn_Filter is clicked.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MC_Von.Visible = False Then
            MC_Von.Visible = True
        Else
            MC_Von.Visible = False
        End If
    End Sub
    Private Sub MC_Von_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Von.DateSelected
        MTB_DatumVon.Text = e.Start.ToShortDateString()
        MC_Von.Visible = False
        MTB_DatumVon.Focus()
    End Sub
    ''' <summary>
    ''' Same toggle for the end-date calendar.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MC_Bis.Visible = False Then
            MC_Bis.Visible = True
        Else
            MC_Bis.Visible = False
        End If
    End Sub
    Private Sub MC_Bis_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Bis.DateSelected
        MTB_DatumBis.Text = e.Start.ToShortDateString()
        MC_Bis.Visible = False
        MTB_DatumBis.Focus()
    End Sub
    ''' <summary>
    ''' Both lists are cleared first because the loaders only append. The total boxes are blanked
    ''' before summing, so a failed sum shows empty instead of the previous range's total; Sortieren
    ''' is not called here.
    ''' </summary>
    Private Sub Btn_Filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Filter.Click
        LV_EK.Items.Clear()
        LV_VK.Items.Clear()
        EK_Lesen()
        VK_Lesen()
        Vergleich()
        TB_Summe_EK.Text = ""
        TB_Summe_VK.Text = ""
        Try
            Summe_VK()
        Catch
        End Try
        Try
            Summe_EK()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Writes SLV_Export.csv to the desktop in the ANSI code page. For each list it writes a title
    ''' line, a header and one semicolon-separated row per item in Items order, with a blank line
    ''' between the lists; fields are written as shown, without quoting.
    ''' </summary>
    Sub Export_CSV()
        Dim strpfad As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' An existing export is deleted first, because OpenOrCreate does not truncate, and a
        ' shorter new file would otherwise keep old bytes at its end.
        If File.Exists(strpfad & "\SLV_Export.csv") Then
            File.Delete(strpfad & "\SLV_Export.csv")
        End If
        Dim writer As StreamWriter
        Dim ekitem, vkitem As Integer
        ' The stream is opened outside the Try, so a failure to create it propagates to
        ' Btn_CSV_Click, which shows the same error message.
        Dim myfile As New System.IO.FileStream(strpfad & "\SLV_Export.csv", System.IO.FileMode.OpenOrCreate)
        writer = New StreamWriter(myfile, System.Text.Encoding.Default)
        Try
            writer.WriteLine("Einkaufsliste")
            writer.WriteLine("Bezeichnung;EK-Preis;EK-Datum")
            For ekitem = 0 To LV_EK.Items.Count - 1
                writer.WriteLine(LV_EK.Items(ekitem).SubItems(0).Text & ";" & LV_EK.Items(ekitem).SubItems(1).Text & ";" & LV_EK.Items(ekitem).SubItems(2).Text)
            Next
            writer.WriteLine("")
            writer.WriteLine("Verkaufsliste")
            writer.WriteLine("Bezeichnung;VK-Preis;VK-Datum")
            For vkitem = 0 To LV_VK.Items.Count - 1
                writer.WriteLine(LV_VK.Items(vkitem).SubItems(0).Text & ";" & LV_VK.Items(vkitem).SubItems(1).Text & ";" & LV_VK.Items(vkitem).SubItems(2).Text)
            Next
            writer.Close()
            MsgBox("Datei Erfolgreich auf dem Desktop gespeichert!", MsgBoxStyle.Information, "Speichern auf Desktop...")
        Catch
            MsgBox("Fehler beim Speichern der Datei auf dem Desktop!", MsgBoxStyle.Critical, "Speichern auf Desktop...")
        Finally
            writer.Close()
        End Try

    End Sub
    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub
    Private Sub Btn_CSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CSV.Click
        Try
            Export_CSV()
        Catch
            MsgBox("Fehler beim Speichern der Datei auf dem Desktop!", MsgBoxStyle.Critical, "Speichern auf Desktop...")
        End Try
    End Sub
End Class
