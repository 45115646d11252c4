' Shows a feeding counter read from anzahl.txt in the ListView LV_Fressen, where the user can sort
' it by column, see the highest counts highlighted and delete entries. On load the first column
' header comes from Config.ini, Liste_Laden fills the rows and the total, the count column is
' sorted numerically, and then LV_Farbe colors the rows, which depends on that sort having run
' first. Deleting removes the matching line from anzahl.txt and the row from the ListView, then
' repeats the sort, the coloring and the total on the rows in memory. The nested lvsorter compares
' rows by one sub-item converted to a chosen type.
Imports System.IO ' für die File - Funktionen

Public Class Fressen
    Public Text1() As String = Nothing
    Public Sreader As StreamReader
    Public strContents As String
    ''' <summary>
    ''' Index of the column clicked last; it starts at 0, so the first click on column 0 toggles the
    ''' current direction instead of resetting it to ascending.
    ''' </summary>
    Dim col As Integer


    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The gradient runs top to bottom across the whole form, with both colors built from RGB
        ' values held in ModulS.
        Dim br As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Width, Height), _
         Color.FromArgb(ModulS.O_Farbe1_R, ModulS.O_Farbe1_G, ModulS.O_Farbe1_B), Color.FromArgb(ModulS.O_Farbe2_R, ModulS.O_Farbe2_G, ModulS.O_Farbe2_B), Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(br, New Rectangle(0, 0, Width, Height))
        br.Dispose()
    End Sub


    Private Sub Fressen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ModulS.Demo = 1 Then MsgBox("Dies ist eine Demoversion....", MsgBoxStyle.Information, "Demoversion....")
        ' einlesen Spaltenüberschrift 1
        Try
            ' If reading the setting throws, the header falls back to "Gattung".
            ModulS.O_Gattung = ModulS.INIGetValue(".\Config.ini", "Gattung", "Text")
        Catch
            ModulS.O_Gattung = "Gattung"
        End Try
        Try
            LV_Fressen.Columns.Add(ModulS.O_Gattung, 200)

        Catch
        End Try
        Try
            Liste_Laden()
        Catch
            MsgBox("Fehler beim Auslesen der Anzahl.txt" & vbNewLine & "Bitte überprüfen Sie diese Datei!", MsgBoxStyle.Critical, "Datei auslesen...")
        End Try
        Try
            ' Sorting by the count sub-item as integers puts the rows in count order before
            ' LV_Farbe colors them.
            LV_Fressen.ListViewItemSorter = New lvsorter(Of Integer)(1)
        Catch
        End Try
        Try
            LV_Farbe()
        Catch
        End Try
    End Sub
    Public Sub Liste_Laden()
        ' Each line holds a name, ".csx", a count, an optional "?" and a trailing text; the line
        ' "Abc.csx 5 ? X" becomes the row Abc | 5 | X.
        Dim myarray As List(Of String) = New List(Of String)(System.IO.File.ReadAllLines(ModulS.AppPathV & "\anzahl.txt"))
        Dim lvn As ListViewItem
        Dim intWert1 As Integer
        Dim intWert2 As Integer
        Dim intTrenner1 As Integer
        Dim intTrenner2 As Integer
        Dim fresszahl As Integer
        For i As Integer = 0 To myarray.Count - 1
            intTrenner1 = myarray(i).LastIndexOf(".csx")
            ' A line without ".csx" is skipped.
            If intTrenner1 = "-1" Then
                Continue For
            End If
            Try

                ' LastIndexOf returns -1 when the line has no "?".
                intTrenner2 = myarray(i).LastIndexOf("?")
            Catch
                intTrenner2 = 999
            End Try
            If Mid(myarray(i), 1, 999) <> "" Then

                Try
                    ' Length of the count text: in "Abc.csx 5 ? X" the ".csx" is at 3 and the "?"
                    ' at 10, so 10 - 1 - 7 = 2 characters, " 5", which Trim reduces to "5".
                    intWert1 = intTrenner2 - 1 - (intTrenner1 + 4)
                Catch
                End Try
                ' Mid is 1-based, so taking LastIndexOf characters yields exactly the text before
                ' the last ".csx".
                lvn = LV_Fressen.Items.Add(Mid(myarray(i), 1, myarray(i).LastIndexOf(".csx")))


                Try
                    ' Without a "?" the length is negative; 999 then takes the rest of the line as
                    ' the count.
                    If intWert1 < 0 Then intWert1 = 999
                Catch
                End Try

                ' intTrenner1 + 5 is the 1-based position of the first character after ".csx".
                lvn.SubItems.Add(Trim(Mid(myarray(i), intTrenner1 + 5, intWert1)))
                Try
                    If intTrenner2 < 0 Then
                        lvn.SubItems.Add("nicht zugeordnet")
                    Else
                        ' intTrenner2 + 2 is the 1-based position of the character right after the
                        ' "?".
                        lvn.SubItems.Add(Trim(Mid(myarray(i), intTrenner2 + 2, 999)))
                    End If

                Catch
                    lvn.SubItems.Add("nicht zugeordnet")
                End Try
            Else
                i = 1 + i
            End If
        Next
        Try
            intWert1 = 0
            intWert2 = 0

            ' ermitteln Gesamtanzahl
            For i As Integer = 0 To LV_Fressen.Items.Count - 1
                ' The implicit conversion of the text to Integer throws on a non-numeric count,
                ' which ends the summing and leaves TB_Gesamt as it was.
                fresszahl = LV_Fressen.Items(i).SubItems(1).Text
                intWert2 = intWert2 + fresszahl
            Next
            TB_Gesamt.Text = intWert2
        Catch
        End Try
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Close()
    End Sub

    Private Sub LV_Fressen_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV_Fressen.ColumnClick
        ' Determine whether the column is the same as the last column clicked.
        If col = e.Column Then
            ' Reverse the current sort direction for this column.
            If LV_Fressen.Sorting = Windows.Forms.SortOrder.Descending Then
                LV_Fressen.Sorting = Windows.Forms.SortOrder.Ascending
            Else
                LV_Fressen.Sorting = Windows.Forms.SortOrder.Descending
            End If
        Else
            ' Default to ascending.
            LV_Fressen.Sorting = Windows.Forms.SortOrder.Ascending
        End If
        ' Perform the sort with these new sort options.
        col = e.Column
        ' Column 0 sorts as text and column 1 as integers; for any other column only the Sorting
        ' value changes and the previous sorter stays.
        Select Case col
            Case 0
                LV_Fressen.ListViewItemSorter = New lvsorter(Of String)(e.Column)
            Case 1
                LV_Fressen.ListViewItemSorter = New lvsorter(Of Integer)(e.Column)
        End Select


    End Sub
    ''' <summary>
    ''' Walks the rows in their current order, holding kleinste as the highest count seen so far,
    ''' starting at 1. With counts 7, 7, 5 both 7s turn gold, the 5 turns silver and the loop stops,
    ''' so later rows keep their color. A first row below 1 turns silver at once.
    ''' </summary>
    Public Sub LV_Farbe()
        Dim sperr As Integer = 0
        Dim kleinste As Integer = 1
        For i As Integer = 0 To LV_Fressen.Items.Count - 1
            Try

                ' Comparing the text with an Integer converts it to a number; a non-numeric count
                ' throws and that row is skipped.
                If LV_Fressen.Items(i).SubItems(1).Text > kleinste Then
                    LV_Fressen.Items(i).BackColor = Color.Gold
                    kleinste = LV_Fressen.Items(i).SubItems(1).Text
                ElseIf LV_Fressen.Items(i).SubItems(1).Text = kleinste Then
                    LV_Fressen.Items(i).BackColor = Color.Gold
                ElseIf LV_Fressen.Items(i).SubItems(1).Text < kleinste Then
                    LV_Fressen.Items(i).BackColor = Color.Silver
                    sperr = 1
                End If
                If sperr = 1 Then Exit Sub
            Catch
            End Try
        Next
    End Sub

    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        Dim bez As String
        Try
            ' Without a selection Item(0) throws and the handler returns.
            bez = LV_Fressen.SelectedItems.Item(0).Text
        Catch
            Exit Sub
        End Try
        If MsgBox("Wollen Sie wirklich " & vbNewLine & bez & vbNewLine & "löschen?", MsgBoxStyle.YesNo, "Schlange aus Futterzähler löschen...") = vbYes Then
            Try
                Dim myarray As List(Of String) = New List(Of String)(System.IO.File.ReadAllLines(ModulS.AppPathV & "\anzahl.txt"))

                For i As Integer = 0 To myarray.Count - 1
                    Dim zw1 As String = ""
                    Dim zw2 As String = ""
                    If myarray.Item(i).ToString = "" Then
                        Continue For
                    End If
                    ' zw1 is the text before the first space and zw2 the text before ".csx". A
                    ' line with ".csx" is matched on zw2 only.
                    If InStr(myarray(i), " ") > 0 Then zw1 = Mid(myarray(i), 1, InStr(myarray(i), " ") - 1)
                    If myarray(i).LastIndexOf(".csx") >= 0 Then zw2 = Mid(myarray(i), 1, myarray(i).LastIndexOf(".csx"))
                    Try
                        If zw1 = bez AndAlso myarray(i).LastIndexOf(".csx") < 0 Then
                            ' Only the first matching line is removed and the file is written at
                            ' once; Exit For also keeps the loop from indexing past the shortened
                            ' list.
                            myarray.RemoveAt(i)
                            System.IO.File.WriteAllLines(ModulS.AppPathV & "\anzahl.txt", myarray.ToArray)
                            Exit For
                        End If
                    Catch
                    End Try
                    Try
                        If zw2 = bez Then
                            myarray.RemoveAt(i)
                            System.IO.File.WriteAllLines(ModulS.AppPathV & "\anzahl.txt", myarray.ToArray)
                            Exit For
                        End If
                    Catch
                    End Try
                Next
            Catch
            End Try
            'nun neu Laden
            Try
                ' The row is taken out of the ListView directly instead of reloading anzahl.txt.
                LV_Fressen.Items.Remove(LV_Fressen.SelectedItems(0))
            Catch
            End Try
            Try
                ' Assigning a new sorter re-sorts by count, which LV_Farbe relies on.
                LV_Fressen.ListViewItemSorter = New lvsorter(Of Integer)(1)
            Catch
            End Try
            Try
                LV_Farbe()
            Catch
            End Try
            Try
                Dim intWert1 As Integer = 0
                Dim intWert2 As Integer = 0
                Dim fresszahl As Integer
                ' ermitteln Gesamtanzahl
                For i As Integer = 0 To LV_Fressen.Items.Count - 1
                    fresszahl = LV_Fressen.Items(i).SubItems(1).Text
                    intWert2 = intWert2 + fresszahl
                Next
                TB_Gesamt.Text = intWert2
            Catch
            End Try
        Else
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Compares two ListView rows by the sub-item at column, converting its text to T with the
    ''' TypeConverter for that type.
    ''' </summary>
    Private Class lvsorter(Of T As IComparable)
        Implements IComparer
        Private column As Integer
        Private tc As System.ComponentModel.TypeConverter
        Sub New(ByVal column As Integer)
            Me.column = column
            tc = System.ComponentModel.TypeDescriptor.GetConverter(GetType(T))
        End Sub
        Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim item1 As ListViewItem = CType(x, ListViewItem)
            Dim item2 As ListViewItem = CType(y, ListViewItem)
            Dim obj1 As T
            Dim obj2 As T
            Try
                ' If conversion throws, obj1 keeps the default value of T, for example 0 for
                ' Integer.
                obj1 = tc.ConvertFromString(item1.SubItems(column).Text)

            Catch

            End Try
            Try
                obj2 = tc.ConvertFromString(item2.SubItems(column).Text)

            Catch

            End Try

            ' The direction comes from the ListView's Sorting; any value other than Ascending,
            ' including None, reverses the comparison.
            If (item1.ListView.Sorting = SortOrder.Ascending) Then Return obj1.CompareTo(obj2) Else Return -(obj1.CompareTo(obj2))
        End Function
    End Class
End Class
