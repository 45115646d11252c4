' Lists each .csx file in ModulS.AppPathV as one list-view row and works out its next feeding date
' and days left from the interval and last-feeding lines of that file. F_Interval_Load reads the
' files, the colour passes mark cells by days left, remark and amount, and the column-click
' handler together with the nested comparer sorts the rows, starting ascending on days left.
' Selecting a row copies its cells into the detail fields. The take-over button and a double-click
' pass the chosen name and reason back through shared ModulS fields and then close the form.
' Export writes the list to export.txt and export.xml in next-feeding order. The print handler
' draws the due rows page by page, resumes each page at the index kept in Zeiger, and can add food
' totals at the end.
Imports System
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Imports System.IO

Imports System.Collections.Generic
Imports System.Linq
Imports System.Text
Imports System.Xml
Imports System.Xml.XPath

Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing.Color
Imports System.Data
Imports System.Collections
Public Class F_Interval
    ''' <summary>
    ''' Lines of the .csx file being read in Load, addressed by fixed index: 12 interval, 13 last
    ''' feeding, 15 remark, 19 a value where -1 hides the file, 21 last food animal, 23 amount.
    ''' </summary>
    Public Text1() As String = Nothing

    Public Sreader As StreamReader
    Public strContents As String
    Public SubItem As ListViewItem
    ''' <summary>
    ''' Set by the selection handler to the last index in SelectedIndices.
    ''' </summary>
    Public LVIntZeile As Integer
    Public objDateiMacher As StreamWriter
    Public objDateiLeser As StreamReader
    ''' <summary>
    ''' Column sorted last. The click handler compares it with the clicked column to choose between
    ''' flipping the order and starting ascending. Export sets it to -1 to force ascending.
    ''' </summary>
    Dim col As Integer
    Dim soSortOrder As SortOrder
    Dim ANZ As Integer
    ''' <summary>
    ''' Index of the list row the next printed page starts at. 0 means a new print job, which also
    ''' makes PrintPage build a fresh totals table. PrintPage sets it back to 0 after the last page.
    ''' </summary>
    Dim Zeiger As Integer
    
    
    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the whole form with a vertical gradient from colour 1 at the top to colour 2 at the
    ''' bottom, both built from RGB parts in ModulS. The brush is created on every paint, so it is
    ''' disposed here each time.
    ''' </summary>
    Protected Overloads Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim objRect As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        Dim objBrush As New LinearGradientBrush(objRect, FromArgb(ModulS.O_Farbe1_R, ModulS.O_Farbe1_G, ModulS.O_Farbe1_B), FromArgb(ModulS.O_Farbe2_R, ModulS.O_Farbe2_G, ModulS.O_Farbe2_B), _
       LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(objBrush, objRect)
        objBrush.Dispose()
    End Sub

    
   
   ''' <summary>
   ''' Rebuilds the list from disk on every load. The two hand-back fields in ModulS are cleared
   ''' first, so closing without a choice leaves them empty.
   ''' </summary>
   Private Sub F_Interval_Load( _
          ByVal sender As Object, ByVal e As System.EventArgs) _
          Handles Me.Load

       If ModulS.Demo = 1 Then
           MsgBox("Dies ist eine Demoversion....", 64, "Demoversion....")
        End If

        Dim Experten As String
        ' LF and NF are declared outside the file loop and are reset to Date.MinValue for each
        ' file. When a file's date fails to parse, LF stays at Date.MinValue.
        Dim LF As DateTime
        Dim NF As DateTime
        Dim Rest As Integer
        Dim Grund As String
        Dim FutterAnz As Integer

        ModulS.Intervallgrund = ""
        ModulS.IntervallTier = ""

        Try
            
            ' Any exception not caught by the inner Try blocks, such as a file that cannot be
            ' opened, ends the scan, and the files after it are not listed.
            For Each Experten In My.Computer.FileSystem.GetFiles(ModulS.AppPathV)
                Dim Paths As String

                Paths = System.IO.Path.GetFileName(Experten)

                If Paths Like "*.csx" Then

                    ' The .csx files are read in the system ANSI code page.
                    Sreader = New StreamReader(ModulS.AppPathV & "\" & Paths, System.Text.Encoding.Default)
                    strContents = Sreader.ReadToEnd
                    Sreader.Close()

                    ' Cuts the name at ".csx", so "Boa.csx" becomes "Boa". This name fills column
                    ' 0 and is the key used later to preselect a row and to rebuild the file path.
                    Paths = Trim(Mid(Paths, 1, InStr(Paths, ".csx") - 1))
                    ' Splitting on vbNewLine keeps each file line at a fixed array index. In a
                    ' file with too few lines, the indexed reads below throw into their Catch
                    ' blocks and the defaults remain.
                    Text1 = Split(strContents, vbNewLine)
                    Dim X2 As Integer = 0
                    Dim X3 As Integer = 1
                    Dim X1 As Object = Text1.Length

                        ' The per-file values are reset here so a failed parse never carries the
                        ' previous file's numbers into this row.
                        FutterAnz = 0
                        Rest = 0
                        LF = Date.MinValue
                        NF = Date.MinValue
                        Dim Test As Integer = 0

                        With LV_Interval.Items

                        Try
                            ' Mid starts at the first space, so the space is included and then
                            ' removed by Trim: "Intervall 14" gives 14. With no space, InStr
                            ' returns 0 and Mid throws. Non-numeric text also throws. In both
                            ' cases FutterAnz stays 0.
                            FutterAnz = Trim(Mid(Text1(12), InStr(1, Text1(12), " "), 999))
                        Catch
                        End Try


                        Try
                            LF = Trim(Mid(Text1(13), InStr(1, Text1(13), " "), 999))
                            ' When the last feeding equals the date tested here, the interval is
                            ' zeroed, so the next feeding equals the last feeding.
                            If LF = "01.01.1901" Then
                                Test = 1

                            If Test = 1 Then
                                FutterAnz = 0
                                    End If
                            End If
                        Catch
                        End Try

                        Try
                        ' The next feeding is the last feeding plus FutterAnz days, so an interval
                        ' of 14 puts it 14 days after the last feeding. If the date is
                        ' Date.MinValue, the result stays close to it.
                        NF = DateAdd(DateInterval.Day, CDbl(FutterAnz), LF)
                        Catch
                        End Try

                        Try
                            ' Rest is the signed number of days from today to the next feeding: 3
                            ' means due in three days, 0 means due today, and a negative value
                            ' means overdue. A next feeding near Date.MinValue, left by an
                            ' unreadable last-feeding line, gives a huge negative count, which the
                            ' -5000 limit turns into 0.
                            Rest = DateDiff(DateInterval.Day, Date.Today, NF, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        If Rest < "-5000" Then
                            Rest = 0
                            End If

                        Catch
                        End Try

                        Dim LFTier As String
                        Dim AnzFT As Integer

                        Try
                            ' Text1(21) fills the last-food column. A value containing ".19" or
                            ' ".20" is dropped. So is any value that CInt turns into a number
                            ' below 9999 (the Try further down), including Nothing, which converts
                            ' to 0. Text that CInt cannot convert is kept.
                            LFTier = Trim(Mid(Text1(21), InStr(1, Text1(21), " "), 999))
                            If LFTier Like "*.19*" Then
                                LFTier = Nothing
                            ElseIf LFTier Like "*.20*" Then
                                LFTier = Nothing
                            End If
                        Catch
                            LFTier = Nothing
                        End Try

                        Try

                            ' Amount from Text1(23). Values above 100, or ones that cannot be
                            ' read, become 0, and a 0 later turns the row beige in LV_Farbe_NZ.
                            AnzFT = Trim(Mid(Text1(23), InStr(1, Text1(23), " "), 999))
                            If AnzFT > 100 Then
                                AnzFT = 0
                            End If
                        Catch
                            AnzFT = 0

                        End Try

                        Try
                            Dim zahl As String = CInt(LFTier)
                            If zahl < 9999 Then
                                LFTier = Nothing
                            End If
                        Catch
                        End Try


                        Try
                            ' A value of -1 in Text1(19) keeps the file out of the list. If that
                            ' element is missing or not a number, the Catch below adds the row
                            ' anyway.
                            If Trim(CInt(Mid(Text1(19), InStr(1, Text1(19), " "), 999))) = -1 Then

                            Else
                                SubItem = .Add(Paths)
                                ' Needed so that the per-cell BackColor set by the colour passes
                                ' is shown instead of the row's own style.
                                SubItem.UseItemStyleForSubItems = False
                                ' Columns in order: 0 name, 1 last-feeding text, 2 interval text,
                                ' 3 next feeding, 4 days left, 5 remark, 6 last food animal, 7
                                ' amount. The colour passes, comparer, export and print all
                                ' address cells by these indexes.
                                SubItem.SubItems.Add(Feldwert(Text1(13)))
                                SubItem.SubItems.Add(Trim(Mid(Text1(12), InStr(1, Text1(12), " "), 999)))
                                SubItem.SubItems.Add(NF)
                                    SubItem.SubItems.Add(Rest)
                                SubItem.SubItems.Add(Feldwert(Text1(15)))
                                SubItem.SubItems.Add(LFTier)
                                    SubItem.SubItems.Add(AnzFT)

                            End If
                        Catch
                            ' Same row layout as the Else branch above, used when the Text1(19)
                            ' check throws.
                            SubItem = .Add(Paths)
                            SubItem.UseItemStyleForSubItems = False
                            SubItem.SubItems.Add(Feldwert(Text1(13)))
                            SubItem.SubItems.Add(Trim(Mid(Text1(12), InStr(1, Text1(12), " "), 999)))
                            SubItem.SubItems.Add(NF)
                            SubItem.SubItems.Add(Rest)
                            SubItem.SubItems.Add(Feldwert(Text1(15)))
                            SubItem.SubItems.Add(LFTier)
                            SubItem.SubItems.Add(AnzFT)

                        End Try

                        End With

                        X3 = 1
                        X2 = 0
                Else


                End If


            Next
        Catch
        End Try

       

        ' The colour passes run after all rows exist. Sorting afterwards moves whole items, so
        ' each cell colour stays with its row.
        LV_Farbe()
        LV_Farbe2()
        LV_Farbe_NZ()


        Try
            ' col is still 0 here, so the click handler treats column 4 as a new column and sorts
            ' ascending, putting the most overdue rows first.
            Me.LV_Interval.ListViewItemSorter = New lvsorter(Of Integer)(4)
            LV_Interval_ColumnClick(LV_Interval, New ColumnClickEventArgs(4))

        Catch
        End Try


        Try
            If ModulS.TierStatus <> "" Then

                ' Strips the extension from the name passed in. A value without ".csx" gives Mid a
                ' length of -1, which throws, so nothing is preselected.
                ModulS.TierStatus = Trim(Mid(ModulS.TierStatus, 1, InStr(ModulS.TierStatus, ".csx") - 1))


                Dim A2 As Integer = 0

                Dim A1 As Integer = Me.LV_Interval.Items.Count - 1

                    For A2 = A2 To A1
                        ' Every row whose name matches is selected and focused, its cells are
                        ' copied into the detail fields, and the take-over button is enabled.
                        If ModulS.TierStatus = Me.LV_Interval.Items(A2).SubItems(0).Text Then

                            Me.LV_Interval.Items(A2).Selected = True
                            Me.LV_Interval.Items(A2).Focused = True

                            Me.TB_Natter.Text = Me.LV_Interval.FocusedItem.SubItems(0).Text
                            Me.TB_LF.Text = Me.LV_Interval.FocusedItem.SubItems(1).Text
                            Me.TB_Int.Text = Me.LV_Interval.FocusedItem.SubItems(2).Text
                            Me.TB_NF.Text = Me.LV_Interval.FocusedItem.SubItems(3).Text
                            Me.TB_Tage.Text = Me.LV_Interval.FocusedItem.SubItems(4).Text
                            Me.CB_Grund.Text = Me.LV_Interval.FocusedItem.SubItems(5).Text
                            Me.Btn_IUeber.Enabled = True


                        End If

                    Next A2

            End If
        Catch

        End Try

        Try
            ' Reads Status_Normal from section Stammdaten of Config.ini. -1 shows the label. Any
            ' value other than 0 makes printing list only rows whose remark is "Normal".
            ModulS.O_StatNormal = ModulS.INIGetValue(".\Config.ini", "Stammdaten", "Status_Normal")
        Catch
        End Try

        If ModulS.O_StatNormal = -1 Then
            Lbl__StatNormal.Visible = True
        End If

    End Sub


    ''' <summary>
    ''' Returns the text after the first space of a line, trimmed, so "Bemerkung Normal" gives
    ''' "Normal". Unlike the inline Mid calls, it returns "" instead of throwing when the line has
    ''' no space.
    ''' </summary>
    Private Function Feldwert(ByVal Zeile As String) As String
        Dim Pos As Integer = InStr(1, Zeile, " ")
        If Pos = 0 Then
            Return ""
        End If
        Return Trim(Mid(Zeile, Pos, 999))
    End Function

    ''' <summary>
    ''' Colours the days-left cell: 2 or more green, exactly 0 yellow, negative IndianRed. A value
    ''' of 1 keeps the default colour. Text that CDbl cannot read shows one message per bad row,
    ''' naming that row.
    ''' </summary>
    Sub LV_Farbe()
        Dim L1 As Integer = 0
        Dim L2 As Integer = 0
        Dim L3 As Integer = Me.LV_Interval.Items.Count - 1

        For L2 = L1 To L3
            Try
                If CDbl(Me.LV_Interval.Items(L2).SubItems(4).Text) >= 2 Then
                    Me.LV_Interval.Items(L2).SubItems(4).BackColor = Color.Green

                ElseIf CDbl(Me.LV_Interval.Items(L2).SubItems(4).Text) = 0 Then
                    Me.LV_Interval.Items(L2).SubItems(4).BackColor = Color.Yellow

                ElseIf CDbl(Me.LV_Interval.Items(L2).SubItems(4).Text) < 0 Then
                    Me.LV_Interval.Items(L2).SubItems(4).BackColor = Color.IndianRed

                End If

            Catch

                MsgBox("Fehler beim Auslesen der Daten von " & Me.LV_Interval.Items(L2).SubItems(0).Text & ".",
                        16, "Fütterungsintervall...")
            End Try
        Next L2
    End Sub

    ''' <summary>
    ''' Marks every remark cell other than "Normal" yellow, including an empty remark.
    ''' </summary>
    Sub LV_Farbe2()
        Dim L1 As Integer = 0
        Dim L2 As Integer = 0
        Dim L3 As Integer = Me.LV_Interval.Items.Count - 1

        For L2 = L1 To L3
            Try
                If Me.LV_Interval.Items(L2).SubItems(5).Text = "Normal" Then
                Else

                    Me.LV_Interval.Items(L2).SubItems(5).BackColor = Color.Yellow


                End If

            Catch

                MsgBox("Fehler beim Auslesen der Daten von " & Me.LV_Interval.Items(L2).SubItems(0).Text & ".",
                        16, "Fütterungsintervall...")
            End Try
        Next L2
    End Sub

    ''' <summary>
    ''' Rows whose amount cell is "0" get beige on every cell except 4 and 5, so the days-left and
    ''' remark colours set by the two passes before stay visible. Errors are ignored row by row.
    ''' </summary>
    Sub LV_Farbe_NZ()
        Dim L1 As Integer = 0
        Dim L2 As Integer = 0
        Dim L3 As Integer = Me.LV_Interval.Items.Count - 1

        For L2 = L1 To L3
            Try
                If Me.LV_Interval.Items(L2).SubItems(7).Text = "0" Then

                    Me.LV_Interval.Items(L2).SubItems(0).BackColor = Color.Beige
                    Me.LV_Interval.Items(L2).SubItems(1).BackColor = Color.Beige
                    Me.LV_Interval.Items(L2).SubItems(2).BackColor = Color.Beige
                    Me.LV_Interval.Items(L2).SubItems(3).BackColor = Color.Beige
                    Me.LV_Interval.Items(L2).SubItems(6).BackColor = Color.Beige
                    Me.LV_Interval.Items(L2).SubItems(7).BackColor = Color.Beige

                End If

            Catch
            End Try
        Next L2
    End Sub

    ''' <summary>
    ''' Paints remark cells that read exactly "Normal" green and leaves every other remark cell
    ''' unchanged.
    ''' </summary>
    Sub LV_FarbeSpalte()

        With Me.LV_Interval.Items
            For X As Integer = 0 To .Count - 1
                Dim Spalte As ListViewItem.ListViewSubItem = .Item(X).SubItems(5)
                Dim X2 As String = Me.LV_Interval.Items.Item(X).SubItems(5).Text
                If Me.LV_Interval.Items(X).SubItems(5).Text = "Normal" Then


                    Me.LV_Interval.Items(X).SubItems(5).BackColor = Color.Green

                End If

                Spalte = Nothing
            Next
        End With
    End Sub

    ' für Sortierung in der Listview.
    Private Class lvsorter(Of T As IComparable)
        Implements IComparer

        ''' <summary>
        ''' Index of the cell compared in both items. The converter for T parses that cell's text,
        ''' so numbers and dates compare by value instead of as text.
        ''' </summary>
        Private column As Integer
        Private tc As TypeConverter

        Public Sub New(ByVal column As Integer)
            Me.column = column
            tc = TypeDescriptor.GetConverter(GetType(T))
        End Sub

        ''' <summary>
        ''' Parses both cells with the converter. A cell that fails to parse keeps T's default (0
        ''' for Integer, DateTime.MinValue for DateTime) and is ordered as that value. The direction
        ''' is read from the owning ListView's Sorting on every call and negated for descending:
        ''' days -3 against 12 compares negative ascending and positive descending.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
            Implements IComparer.Compare
            'Benötigte Konvertierungen.

            Dim lvi1 As ListViewItem = CType(x, ListViewItem)
            Dim lvi2 As ListViewItem = CType(y, ListViewItem)

            Dim t1 As T

            Try
                t1 = CType(tc.ConvertFromString(lvi1.SubItems(column).Text), T)
            Catch
            End Try

            Dim t2 As T
            Try
                t2 = CType(tc.ConvertFromString(lvi2.SubItems(column).Text), T)
            Catch
            End Try

            'Vergleich durchführen.

            If lvi1.ListView.Sorting = SortOrder.Ascending Then
                Return t1.CompareTo(t2)
            Else
                Return -t1.CompareTo(t2)
            End If

        End Function
    End Class

    ''' <summary>
    ''' Clicking the column sorted last flips the order, and any other column starts ascending. The
    ''' comparer type follows the content: text for columns 0 and 5, dates for 1 and 3, integers for
    ''' 2 and 4. Columns 6 and 7 have no case, so they keep the previous comparer.
    ''' </summary>
    Private Sub LV_Interval_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV_Interval.ColumnClick
        Dim lvsort As IComparer
        If col = e.Column Then
            If LV_Interval.Sorting = SortOrder.Descending Then
                LV_Interval.Sorting = SortOrder.Ascending
            Else
                LV_Interval.Sorting = SortOrder.Descending
            End If
        Else
            ' Einem neuen Spalten-Index kann auch gleich die SortOrder zugewiesen werden
            LV_Interval.Sorting = SortOrder.Ascending
        End If
        col = e.Column

        Select Case col

            Case 0
                LV_Interval.ListViewItemSorter = New lvsorter(Of String)(e.Column)
            Case 1
                LV_Interval.ListViewItemSorter = New lvsorter(Of DateTime)(e.Column)
            Case 2
                LV_Interval.ListViewItemSorter = New lvsorter(Of Integer)(e.Column)
            Case 3
                LV_Interval.ListViewItemSorter = New lvsorter(Of DateTime)(e.Column)
            Case 4
                LV_Interval.ListViewItemSorter = New lvsorter(Of Integer)(e.Column)
            Case 5
                LV_Interval.ListViewItemSorter = New lvsorter(Of String)(e.Column)
        End Select

    End Sub

    'übernehmen
    Private Sub LV_Interval_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LV_Interval.MouseDoubleClick

        ' Passes the name in TB_Natter, which holds the row last copied by the selection handler,
        ' to ModulS.Snakesearch before closing.
        ModulS.Snakesearch = Me.TB_Natter.Text

        Me.Close()

    End Sub

    Private Sub LV_Interval_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Interval.SelectedIndexChanged

        ' After the selection is cleared, FocusedItem can be Nothing. On Error Resume Next then
        ' skips the failing lines, and the detail fields keep their old values.
        On Error Resume Next

        Dim SelectedIndexList As ListView.SelectedIndexCollection = Me.LV_Interval.SelectedIndices
        Dim Y As Integer = 0
        Dim X As Integer = 0

        ' Leaves LVIntZeile at the last index in the selection. With nothing selected, it keeps
        ' its earlier value.
        For X = Y To SelectedIndexList.Count - 1
            LVIntZeile = SelectedIndexList.Item(X)
        Next

        ' The fields come from the focused item, which in a multi-selection may differ from the
        ' row stored in LVIntZeile.
        Me.TB_Natter.Text = Me.LV_Interval.FocusedItem.SubItems(0).Text
        Me.TB_LF.Text = Me.LV_Interval.FocusedItem.SubItems(1).Text
        Me.TB_Int.Text = Me.LV_Interval.FocusedItem.SubItems(2).Text
        Me.TB_NF.Text = Me.LV_Interval.FocusedItem.SubItems(3).Text
        Me.TB_Tage.Text = Me.LV_Interval.FocusedItem.SubItems(4).Text
        Me.CB_Grund.Text = Me.LV_Interval.FocusedItem.SubItems(5).Text

        Me.Btn_IUeber.Enabled = True



    End Sub

    Private Sub Btn_IUeber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_IUeber.Click
        ' Without a reason in CB_Grund, nothing is passed back and the form stays open.
        If CB_Grund.Text <> "" Then


            ' The caller gets the full path of the chosen .csx file, rebuilt from the name shown
            ' in TB_Natter.
            ModulS.IntervallTier = AppPathV & "\" & TB_Natter.Text & ".csx"
            ModulS.Intervallgrund = CB_Grund.Text

            Me.Close()
        Else

        End If

    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click

        ' Empty values tell the caller that no entry was chosen.
        ModulS.Intervallgrund = ""
        ModulS.IntervallTier = ""
        Me.Close()

    End Sub


    '  Export der Listview in ein Textfile (export.txt) und in ein XML File (export.xml)

    Private Sub Btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export.Click
        Try

            ' Setting col to -1 makes the click handler treat column 3 as new and sort ascending.
            ' Both export files therefore list the rows by next feeding date, earliest first.
            Me.LV_Interval.ListViewItemSorter = New lvsorter(Of DateTime)(3)
            col = -1
            LV_Interval_ColumnClick(LV_Interval, New ColumnClickEventArgs(3))

        Catch
        End Try
        TXT()
        XML()
        Try

            ' Afterwards the view returns to ascending days left, as after loading. col is 3 at
            ' this point, so column 4 again counts as new.
            Me.LV_Interval.ListViewItemSorter = New lvsorter(Of Integer)(4)
            LV_Interval_ColumnClick(LV_Interval, New ColumnClickEventArgs(4))

        Catch
        End Try

    End Sub

    Sub TXT()

        ' FileMode.Create overwrites an existing export.txt. WriteLine(vbNewLine) writes two line
        ' breaks, so each block is followed by a blank line.
        Dim FS As New FileStream(ModulS.AppPathV & "\export.txt", FileMode.Create)
        Dim objDateiMacher As New StreamWriter(FS, System.Text.Encoding.Default)
        objDateiMacher.WriteLine("Schlangenverwaltung")
        objDateiMacher.WriteLine("Export-Datum " & Date.Today)
        objDateiMacher.WriteLine(vbNewLine)


        Dim VirtbasField As ListViewItem
        For Each VirtbasField In Me.LV_Interval.Items
            ' A row whose cells cannot be read is skipped, but any lines already written for it
            ' stay in the file.
            Try
                objDateiMacher.WriteLine("Bezeichnung= " & Trim(VirtbasField.SubItems(0).Text))
                objDateiMacher.WriteLine("Naechste-Fuetterung= " & Trim(VirtbasField.SubItems(3).Text))
                objDateiMacher.WriteLine("Letzte-Fuetterung= " & Trim(VirtbasField.SubItems(1).Text))
                objDateiMacher.WriteLine("Bemerkung= " & Trim(VirtbasField.SubItems(5).Text))
                objDateiMacher.WriteLine(vbNewLine)

            Catch

            End Try
        Next VirtbasField

        objDateiMacher.Close()


    End Sub

    Sub XML()

        ' Builds the whole document in memory and writes it once at the end.
        Dim xmlDok As New XmlDocument()
        Dim Anzahl As Integer
        Dim Feld1, Feld2, Feld3, Feld4, Feld5 As Xml.XmlElement
        ' These locals hide the form's Text1 field inside this method.
        Dim Text1, Text2, Text3, Text4, Text5 As Xml.XmlText

        Dim x As Date = Date.Today

        ' XmlDocument.Save uses the encoding named in this declaration for the file. The root
        ' element gets one Export-vom/Datum header followed by one Schlange element per row.
        xmlDok.LoadXml("<?xml version='1.0' encoding=""ISO-8859-1""?>" & "<Schlangenverwaltung/> ")

        Feld1 = xmlDok.CreateElement("Export-vom")
        Feld2 = xmlDok.CreateElement("Datum")
        ' The date becomes text through the default Date-to-String conversion of the current
        ' culture.
        Text1 = xmlDok.CreateTextNode(x)
        Feld2.AppendChild(Text1)
        Feld1.AppendChild(Feld2)
        xmlDok.DocumentElement.AppendChild(Feld1)

        Dim VirtbasField As ListViewItem
        ' Each Schlange element holds name, next feeding, last feeding and remark, in the same
        ' order as the text export.
        For Each VirtbasField In Me.LV_Interval.Items

            Feld1 = xmlDok.CreateElement("Schlange")
            Feld2 = xmlDok.CreateElement("Bezeichnung")
            Feld3 = xmlDok.CreateElement("Nächste-Fütterung")
            Feld4 = xmlDok.CreateElement("Letzte-Fütterung")
            Feld5 = xmlDok.CreateElement("Bemerkung")


            Text2 = xmlDok.CreateTextNode(Trim(VirtbasField.SubItems(0).Text))
            Feld2.AppendChild(Text2)
            Text3 = xmlDok.CreateTextNode(Trim(VirtbasField.SubItems(3).Text))
            Feld3.AppendChild(Text3)
            Text4 = xmlDok.CreateTextNode(Trim(VirtbasField.SubItems(1).Text))
            Feld4.AppendChild(Text4)
            Text5 = xmlDok.CreateTextNode(Trim(VirtbasField.SubItems(5).Text))
            Feld5.AppendChild(Text5)

            Feld1.AppendChild(Feld2)
            Feld1.AppendChild(Feld3)
            Feld1.AppendChild(Feld4)
            Feld1.AppendChild(Feld5)

            xmlDok.DocumentElement.AppendChild(Feld1)

            Anzahl = Anzahl + 1
        Next VirtbasField


        ' Saving replaces any existing export.xml.
        xmlDok.Save(ModulS.AppPathV & "\export.xml")


    End Sub


    '  Drucken der ListViewm auf Papier
    '  Alle Schlangen mit 0 Tagen werden gedruckt, nach Bedingungen (Futterverweigerung..... wird in Spalte Bemerkung nachgeguckt)

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Uses ModulS.Drucker2 when no printer is set. It then sizes the preview to the primary
        ' screen at zoom 1 and shows it modally. P_FListe's pages are drawn by P_FListe_PrintPage.
        Dim V_Ordner As String = ModulS.AppPathV

        If ModulS.Drucker = "" Then
            ModulS.Drucker = ModulS.Drucker2
        End If

        P_FListe.PrinterSettings.PrinterName = ModulS.Drucker

        Try
            Dim intWidth As Int32
            Dim intHeigth As Int32

            intWidth = Screen.PrimaryScreen.Bounds.Width
            intHeigth = Screen.PrimaryScreen.Bounds.Height

            PPV_FListe.Width = intWidth
            PPV_FListe.Height = intHeigth

            PPV_FListe.PrintPreviewControl.Zoom = 1
        Catch
        End Try

        Vorschau_Drucken(PPV_FListe)
        PPV_FListe.ShowDialog()

    End Sub

    ''' <summary>
    ''' Draws one page per call: a header, then the due rows from Zeiger onward, 18 units apart
    ''' starting at Y 90. A row is drawn only while Y1 is at most 1100, so a page holds at most 57
    ''' drawn rows (Y 90 to 1098). When the limit is passed, the row index goes into Zeiger,
    ''' HasMorePages is set, and the next call continues from that row.
    ''' </summary>
    Private Sub P_FListe_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles P_FListe.PrintPage

        Dim X1, Y1 As Integer

        Dim schriftArtS As New System.Drawing.Font("Arial", 7)
        Dim FontS As New System.Drawing.Font("Arial", 7, FontStyle.Bold)

        Dim schriftArtG As New System.Drawing.Font("Arial", 10)
        Dim FontG As New System.Drawing.Font("Arial", 10, FontStyle.Bold)

        Dim g As System.Drawing.Graphics = e.Graphics
        Dim stift As Pen = New Pen(Color.Black, 1)

        Static Bef As DataTable
        Dim X As Integer = Zeiger

        ' X1 and Y1 are still 0 here, so the date lands at (30, 30), above the header row at Y 50.
        g.DrawString(Date.Today, FontS, Brushes.Black, CInt(X1 + 30), CInt(Y1 + 30))

        X1 = 30 'X-Point
        Y1 = 50 'Y-Point

        g.DrawString("Bezeichnung ", FontS, Brushes.Black, CInt(X1), CInt(Y1))
        g.DrawString("Letzte Fütterung ", FontS, Brushes.Black, CInt(X1 + 180), CInt(Y1))
        g.DrawString("Intervall ", FontS, Brushes.Black, CInt(X1 + 270), CInt(Y1))
        g.DrawString("Nächste Fütterung ", FontS, Brushes.Black, CInt(X1 + 325), CInt(Y1))
        g.DrawString("Tage ", FontS, Brushes.Black, CInt(X1 + 430), CInt(Y1))
        g.DrawString("Letztes Futtertier ", FontS, Brushes.Black, CInt(X1 + 600), CInt(Y1))

        ' With the amount column, the underline is 750 units wide instead of 700.
        If CB_MengeDrucken.Checked = True Then
            g.DrawString("Menge", FontS, Brushes.Black, CInt(X1 + 715), CInt(Y1))
            g.DrawLine(stift, X1, Y1 + 17, X1 + 750, Y1 + 17)
        Else
            g.DrawLine(stift, X1, Y1 + 17, X1 + 700, Y1 + 17)
        End If

        Y1 = Y1 + 40

        ' Bef is built on the first page and kept across pages, so the totals on the last page
        ' count the rows of all pages.
        If Zeiger = 0 Then
            ' Columns: list index, food animal text and amount text, one row per printed list row.
            Bef = New DataTable()
            Bef.Columns.Add("Id", System.Type.GetType("System.Int32"))
            Bef.Columns.Add("Futter", System.Type.GetType("System.String"))
            Bef.Columns.Add("Menge", System.Type.GetType("System.String"))
        End If

        ' A value of 0 prints every due row. Any other Status_Normal value goes to the second
        ' branch, which also requires the remark "Normal".
        If ModulS.O_StatNormal = 0 Then

            If RB_Futtertiere.Checked = True Then
                g.DrawString("Gesamtanzahl Futter ", FontS, Brushes.Black, CInt(X1 + 480), CInt(50))
            Else
                g.DrawString("Bemerkung ", FontS, Brushes.Black, CInt(X1 + 480), CInt(50))
            End If

        Dim X2 As Integer = 0
        For X2 = Zeiger To Me.LV_Interval.Items.Count - 1
            ' The page-break check comes before drawing the row, so a row is never split across
            ' pages. The fonts and pen are created anew on every call, so they are disposed before
            ' returning.
            If Y1 > 1100 Then
                e.HasMorePages = True
                Zeiger = X2
                schriftArtS.Dispose()
                FontS.Dispose()
                schriftArtG.Dispose()
                FontG.Dispose()
                stift.Dispose()
                Exit Sub
            End If

            ' The days-left text is compared as a number. 0 (due today) and negative values
            ' (overdue) are printed. Future rows are skipped and take up no page space.
            If Me.LV_Interval.Items(X2).SubItems(4).Text <= 0 Then

                    Dim Tier As String

                    ' Names longer than 40 characters are cut to 40 and followed by "...", so a
                    ' 45-character name prints as 43 characters. The anzahl.txt lookup below
                    ' compares this printed form.
                    If Me.LV_Interval.Items(X2).SubItems(0).Text.Length > 40 Then
                        Tier = (Mid(Me.LV_Interval.Items(X2).SubItems(0).Text, 1, 40)) & ("...")
                    Else
                        Tier = Me.LV_Interval.Items(X2).SubItems(0).Text
                    End If


                    Dim Anz As Integer = 0


                    ' teste ob csx existiert.  Wenn nicht vorhanden Fütterungszähler = 0

                    Dim Start As Integer
                    Dim Ende As Integer
                    Dim Strecke As Integer
                    Dim csxname As String
                    Dim Anzahl As Integer

                    Try

                        Dim Zeiger1 As Integer
                        Dim fileName As String = ModulS.AppPathV & "\anzahl.txt"
                        ' Looks up the row's count in anzahl.txt. The name is the text before the
                        ' last ".csx", and the count lies between that and the last "?". For
                        ' "Boa.csx 12 ?", Start is 3, Ende is 11 and Strecke is 3, and Mid from
                        ' position 8 for 3 characters gives " 12", trimmed to 12. A missing file,
                        ' or a line that fails, leaves the count at 0.
                        Dim myStrings As New List(Of String)(File.ReadAllLines(fileName))

                        For Zeiger1 = 0 To myStrings.Count - 1 Step 1

                            Start = myStrings(Zeiger1).LastIndexOf(".csx")
                            ' A line without ".csx" is replaced by the following line in the same
                            ' pass, and the loop then continues after that line. If there is no
                            ' following line, the exception leaves the count at 0.
                            If Start = "-1" Then
                                Zeiger1 = Zeiger1 + 1
                                Start = myStrings(Zeiger1).LastIndexOf(".csx")
                            End If
                            Try
                                Ende = myStrings(Zeiger1).LastIndexOf("?")

                            Catch
                                Ende = 999
                            End Try

                            If Mid(myStrings(Zeiger1), 1, 999) <> "" Then

                                Try
                                    ' Strecke is one less than the number of characters between
                                    ' ".csx" and "?", so the character just before "?" is not part
                                    ' of the count text.
                                    Strecke = (Ende - 1) - (Start + 4)
                                Catch
                                End Try

                                csxname = Mid(myStrings(Zeiger1), 1, myStrings(Zeiger1).LastIndexOf(".csx"))

                                If Tier = csxname Then

                                    ' Assigning the trimmed text to an Integer throws when it is
                                    ' not a number, which ends the lookup with Anz still 0.
                                    Anzahl = Trim(Mid(myStrings(Zeiger1), Start + 5, Strecke))

                                    Anz = Anzahl
                                    Exit For
                                End If

                            Else
                                Zeiger1 = Zeiger1 + 1
                            End If
                        Next

                    Catch
                    End Try

                    g.DrawString(Tier, schriftArtS, Brushes.Black, CInt(X1), CInt(Y1))
                    g.DrawString(Me.LV_Interval.Items(X2).SubItems(1).Text, schriftArtS, Brushes.Black, CInt(X1 + 200), CInt(Y1))
                    g.DrawString(Me.LV_Interval.Items(X2).SubItems(2).Text, schriftArtS, Brushes.Black, CInt(X1 + 285), CInt(Y1))
                    g.DrawString(Me.LV_Interval.Items(X2).SubItems(3).Text, schriftArtS, Brushes.Black, CInt(X1 + 345), CInt(Y1))
                    g.DrawString(Me.LV_Interval.Items(X2).SubItems(4).Text, schriftArtS, Brushes.Black, CInt(X1 + 435), CInt(Y1))
                    ' The column at X 480 shows either the anzahl.txt count or the remark,
                    ' matching the header drawn above.
                    If RB_Futtertiere.Checked = True Then
                        g.DrawString(Anz, schriftArtS, Brushes.Black, CInt(X1 + 480), CInt(Y1))
                    Else
                        g.DrawString(Me.LV_Interval.Items(X2).SubItems(5).Text, schriftArtS, Brushes.Black, CInt(X1 + 480), CInt(Y1))
                    End If

                    g.DrawString(Me.LV_Interval.Items(X2).SubItems(6).Text, schriftArtS, Brushes.Black, CInt(X1 + 600), CInt(Y1))
                    If CB_MengeDrucken.Checked = True Then
                        g.DrawString(Me.LV_Interval.Items(X2).SubItems(7).Text, schriftArtS, Brushes.Black, CInt(X1 + 734), CInt(Y1))
                    End If

                    Try
                        Dim BR As DataRow
                        ' Each printed row adds its food animal and amount to Bef for the totals
                        ' on the last page. Rows that are not printed are not counted.
                        BR = Bef.NewRow
                        BR(0) = CInt(X2)
                        BR(1) = Me.LV_Interval.Items(X2).SubItems(6).Text
                        BR(2) = Me.LV_Interval.Items(X2).SubItems(7).Text
                        Bef.Rows.Add(BR)
                    Catch
                    End Try


                    Try
                        If CB_MengeDrucken.Checked = True Then
                            g.DrawLine(stift, X1, Y1 + 16, X1 + 750, Y1 + 16)
                        Else
                            g.DrawLine(stift, X1, Y1 + 16, X1 + 700, Y1 + 16)
                        End If

                    Catch
                    End Try

                    ' Moves down 18 units for each printed row.
                    Y1 = Y1 + 18

                End If

        Next X2

        Else

            If RB_Futtertiere.Checked = True Then
                g.DrawString("Gesamtanzahl Futter ", FontS, Brushes.Black, CInt(X1 + 480), CInt(50))
            Else
                g.DrawString("Bemerkung ", FontS, Brushes.Black, CInt(X1 + 480), CInt(50))
            End If


            For X2 As Integer = Zeiger To Me.LV_Interval.Items.Count - 1
                If Y1 > 1100 Then
                    e.HasMorePages = True
                    Zeiger = X2
                    schriftArtS.Dispose()
                    FontS.Dispose()
                    schriftArtG.Dispose()
                    FontG.Dispose()
                    stift.Dispose()
                    Exit Sub
                End If

                ' Prints only rows whose remark is exactly "Normal" and whose days left are 0 or
                ' fewer. Otherwise it works the same as the branch above.
                If Not Me.LV_Interval.Items(X2).SubItems(5).Text = "Normal" Then

                ElseIf Me.LV_Interval.Items(X2).SubItems(4).Text <= 0 Then

                    Dim Tier1 As String

                    If Me.LV_Interval.Items(X2).SubItems(0).Text.Length > 40 Then
                        Tier1 = (Mid(Me.LV_Interval.Items(X2).SubItems(0).Text, 1, 40)) & ("...")
                    Else
                        Tier1 = Me.LV_Interval.Items(X2).SubItems(0).Text
                    End If

                    Dim Anz1 As Integer = 0


                    Dim Start As Integer
                    Dim Ende As Integer
                    Dim Strecke As Integer
                    Dim csxname As String
                    Dim Anzahl As Integer

                    Try

                        Dim Zeiger1 As Integer
                        Dim fileName As String = ModulS.AppPathV & "\anzahl.txt"
                        Dim myStrings As New List(Of String)(File.ReadAllLines(fileName))

                        For Zeiger1 = 0 To myStrings.Count - 1 Step 1

                            Start = myStrings(Zeiger1).LastIndexOf(".csx")
                            If Start = "-1" Then
                                Zeiger1 = Zeiger1 + 1
                                Start = myStrings(Zeiger1).LastIndexOf(".csx")
                            End If

                            Try
                                Ende = myStrings(Zeiger1).LastIndexOf("?")
                            Catch
                                Ende = 999
                            End Try

                            If Mid(myStrings(Zeiger1), 1, 999) <> "" Then

                                Try
                                    Strecke = (Ende - 1) - (Start + 4)
                                Catch
                                End Try

                                csxname = Mid(myStrings(Zeiger1), 1, myStrings(Zeiger1).LastIndexOf(".csx"))

                                If Tier1 = csxname Then

                                    Anzahl = Trim(Mid(myStrings(Zeiger1), Start + 5, Strecke))

                                    Anz1 = Anzahl
                                    Exit For
                                End If

                            Else
                                Zeiger1 = Zeiger1 + 1
                            End If
                        Next

                    Catch
                    End Try


                    g.DrawString(Tier1, schriftArtS, Brushes.Black, CInt(X1), CInt(Y1))
                    g.DrawString(Me.LV_Interval.Items(X2).SubItems(1).Text, schriftArtS, Brushes.Black, CInt(X1 + 200), CInt(Y1))
                    g.DrawString(Me.LV_Interval.Items(X2).SubItems(2).Text, schriftArtS, Brushes.Black, CInt(X1 + 285), CInt(Y1))
                    g.DrawString(Me.LV_Interval.Items(X2).SubItems(3).Text, schriftArtS, Brushes.Black, CInt(X1 + 345), CInt(Y1))
                    g.DrawString(Me.LV_Interval.Items(X2).SubItems(4).Text, schriftArtS, Brushes.Black, CInt(X1 + 435), CInt(Y1))
                    If RB_Futtertiere.Checked = True Then
                        g.DrawString(Anz1, schriftArtS, Brushes.Black, CInt(X1 + 480), CInt(Y1))
                    Else
                        g.DrawString(Me.LV_Interval.Items(X2).SubItems(5).Text, schriftArtS, Brushes.Black, CInt(X1 + 480), CInt(Y1))
                    End If

                    g.DrawString(Me.LV_Interval.Items(X2).SubItems(6).Text, schriftArtS, Brushes.Black, CInt(X1 + 600), CInt(Y1))

                    If CB_MengeDrucken.Checked = True Then
                        g.DrawString(Me.LV_Interval.Items(X2).SubItems(7).Text, schriftArtS, Brushes.Black, CInt(X1 + 734), CInt(Y1))
                    End If

                    Try
                        Dim BR As DataRow
                        BR = Bef.NewRow
                        BR(0) = CInt(X2)
                        BR(1) = Me.LV_Interval.Items(X2).SubItems(6).Text
                        BR(2) = Me.LV_Interval.Items(X2).SubItems(7).Text
                        Bef.Rows.Add(BR)
                    Catch
                    End Try

                    Try
                        If CB_MengeDrucken.Checked = True Then
                            g.DrawLine(stift, X1, Y1 + 16, X1 + 750, Y1 + 16)
                        Else
                            g.DrawLine(stift, X1, Y1 + 16, X1 + 700, Y1 + 16)
                        End If

                    Catch
                    End Try

                    Y1 = Y1 + 18

                End If

            Next X2

        End If

        Try

          
            ' The totals are reached only on the last page, because earlier pages return at the
            ' page break. Bef is sorted by food text, so equal names sit next to each other and
            ' each run is summed.
            If CB_FutterSumme.Checked = True Then

                Dim View As New DataView(Bef)
                View.Sort = "Futter"
                Dim Bef2 As DataTable
                Bef2 = View.ToTable()
                Dim A1 As Integer
                ' This local Zeiger hides the field only inside this block. The reset to 0 at the
                ' end of the method still reaches the field.
                Dim Zeiger As Integer
                Try

                    Y1 = Y1 + 30

                    g.DrawString("benötigtes Futter:", FontS, Brushes.Black, CInt(X1), CInt(Y1))

                    Y1 = Y1 + 20

                    ' A run is summed while the next row has the same food, and the sum is printed
                    ' when the food changes. On the last row, Rows(Zeiger + 1) does not exist, so
                    ' the Catch adds and prints the final run. For (Maus,2), (Maus,1), (Ratte,3)
                    ' this prints "3 x Maus" and then "3 x Ratte".
                    For Zeiger = 0 To Bef2.Rows.Count - 1 Step 1

                        ' Rows without a food animal are left out of the totals.
                        If Bef2.Rows(Zeiger)(1) = "" Then
                        ElseIf Bef2.Rows(Zeiger)(1) = Bef2.Rows(Zeiger + 1)(1) Then
                            ' The amount text is converted to a number when it is added to A1.
                            A1 = A1 + Bef2.Rows(Zeiger)(2)
                        Else
                            A1 = A1 + Bef2.Rows(Zeiger)(2)
                            g.DrawString(A1 & " x " & Bef2.Rows(Zeiger)(1), schriftArtS, Brushes.Black, CInt(X1), CInt(Y1))
                            A1 = 0

                            Y1 = Y1 + 18

                        End If

                    Next

                Catch

                    A1 = A1 + Bef2.Rows(Zeiger)(2)
                    g.DrawString(A1 & " x " & Bef2.Rows(Zeiger)(1), schriftArtS, Brushes.Black, CInt(X1), CInt(Y1))

                End Try


            Else
            End If
        Catch
            ' Shows any error from the totals block that the inner Catch did not handle.
            MsgBox(Err.Description)
        End Try


        ' Resetting Zeiger makes the next print or preview start again at the first row, with a
        ' new totals table.
        Zeiger = 0
        schriftArtS.Dispose()
        FontS.Dispose()
        schriftArtG.Dispose()
        FontG.Dispose()
        stift.Dispose()

    End Sub

    Private Sub CB_Grund_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Grund.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' Unchecks the other option so that at most one of the two is checked.
    ''' RB_Bemerkung_CheckedChanged does the same in the other direction.
    ''' </summary>
    Private Sub RB_Futtertiere_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Futtertiere.CheckedChanged
        If RB_Futtertiere.Checked = True Then
            RB_Bemerkung.Checked = False
        End If
    End Sub

    Private Sub RB_Bemerkung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Bemerkung.CheckedChanged
        If RB_Bemerkung.Checked = True Then
            RB_Futtertiere.Checked = False
        End If
    End Sub
End Class
