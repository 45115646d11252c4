' Reads every .csx file in the program's folder, takes an interval, a last feeding date and a
' remark from fixed lines of each one, and lists one row per file with the next feeding date and
' the days left until it. Rows are coloured by days left and sorted ascending on that column. The
' first red row whose remark is "Normal" becomes the reminder shown as a balloon on NFI1. The load
' handler fills Schlange, SchlangeD and Schalter, which the timer then reads to repeat that
' balloon. Column clicks swap in a generic comparer that parses each cell with the type converter
' for that column's type.
Imports System.Reflection
Imports System.Text

Public Class Starter
    ''' <summary>
    ''' Holds the lines of the file being read, split on CRLF: index 12 is the interval line, 13 the
    ''' last-feeding line and 15 the remark line.
    ''' </summary>
    Public Text1() As String = Nothing
    Public Sreader As IO.StreamReader
    Public strContents As String
    Public SubItem As ListViewItem
    Public LVIntZeile As Integer
    Public objDateiMacher As IO.StreamWriter
    Public objDateiLeser As IO.StreamReader
    ''' <summary>
    ''' Remembers the last sorted column so a second click on it flips the direction; it starts at
    ''' 0.
    ''' </summary>
    Dim col As Integer
    Dim soSortOrder As System.Windows.Forms.SortOrder
    Public AppPathV As String
    Public Schlange As String
    ''' <summary>
    ''' Remaining-days value of the reminder row, which is negative for a red row.
    ''' </summary>
    Public SchlangeD As Integer
    Public Grund As String
    ''' <summary>
    ''' Set to 1 when an overdue row was found at load, which enables the timer's repeated balloons;
    ''' 0 leaves the ticks silent.
    ''' </summary>
    Public Schalter As Integer = 0
    ''' <summary>
    ''' Starts at 1, and the timer stops once it reaches 4, so at most three repeat balloons follow
    ''' the first one.
    ''' </summary>
    Public Counter As Integer = 1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim filename As String
        AppPathV = IO.Path.GetDirectoryName([Assembly].GetExecutingAssembly.Location)
        ' Kornnatter laden und anzeigen
        Try
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(AppPathV)
                filename = System.IO.Path.GetFileName(foundFile)
                If filename Like "*.csx" Then
                    ' The whole file is read with Encoding.Default and closed before any parsing.
                    Sreader = New IO.StreamReader(AppPathV & "\" & filename, System.Text.Encoding.Default)
                    strContents = Sreader.ReadToEnd
                    Sreader.Close()
                    ' For "Maja.csx", InStr finds ".csx" at 5 and Mid takes the first 4
                    ' characters, giving "Maja".
                    filename = Trim(Mid(filename, 1, InStr(filename, ".csx") - 1))
                    Text1 = Split(strContents, vbCrLf)
                    If Text1.Length < 16 Then Continue For
                    Dim DatumF As Date
                    Dim NaechsteFD As Date
                    Dim Zeile As Integer = 0
                    Dim Schleife As Integer = 1
                    Dim Lines As Object = Text1.Length
                    Dim Intervallt As Integer = 0
                    Dim RestTage As Integer = 0

                    With LV_Interval.Items
                        Try
                            ' Takes the text from the first space onward, trimmed; for example,
                            ' "Intervall 7" gives "7", converted to Integer. With no space, InStr
                            ' returns 0 and Mid throws, so Intervallt stays 0.
                            Intervallt = Trim(Mid(Text1(12), InStr(1, Text1(12), " "), 999))
                        Catch
                        End Try
                        Try
                            DatumF = Trim(Mid(Text1(13), InStr(1, Text1(13), " "), 999))
                        Catch
                        End Try
                        Try
                            ' Next feeding is the last feeding plus the interval in days; with
                            ' interval 0 it equals the last feeding date.
                            NaechsteFD = DateAdd(DateInterval.Day, Intervallt, DatumF)
                        Catch
                        End Try
                        Try
                            ' Whole days from today to the next feeding. With interval 7 and the
                            ' last feeding 9 days ago, the next feeding was 2 days ago, giving -2,
                            ' which LV_Farbe colours red.
                            RestTage = DateDiff(DateInterval.Day, Date.Today, NaechsteFD, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                        Catch
                        End Try
                        ' Files with fewer than 16 lines were skipped above, as this block reads
                        ' up to line 16.
                        SubItem = .Add(filename)
                        ' These reads have no Try of their own, so a line without a space throws
                        ' here and the outer Catch ends the scan of all remaining files.
                        SubItem.SubItems.Add(Trim(Mid(Text1(13), InStr(1, Text1(13), " "), 999)))     'letzte Fütterung
                        SubItem.SubItems.Add(Trim(Mid(Text1(12), InStr(1, Text1(12), " "), 999)))     'Intervall
                        SubItem.SubItems.Add(NaechsteFD)                                              'Nächste Fütterung
                        SubItem.SubItems.Add(RestTage)                                                'Rest bis Fütterung (Tage)
                        SubItem.SubItems.Add(Trim(Mid(Text1(15), InStr(1, Text1(15), " "), 999)))     'Bemerkung
                    End With
                    Schleife = 1
                    Zeile = 0
                End If
            Next foundFile
        Catch
        End Try
        ' Colouring must happen before the search below, which picks rows by BackColor.
        LV_Farbe()
        'Sortierung auf Tage bis Fütterung
        Try
            ' Setting the sorter sorts once. The call below then sets Sorting to ascending and col
            ' to 4, because col is still 0 here and differs from 4.
            Me.LV_Interval.ListViewItemSorter = New lvsorter(Of Integer)(4)
            LV_Interval_ColumnClick(Me.LV_Interval, New ColumnClickEventArgs(4))
        Catch
        End Try
        'Überfällige Fütterung suchen, SchlangenName + Tage in globale Variable schreiben
        Dim LoopC1 As Integer
        ' Rows are examined in order. The first one that is red and remarked "Normal" has its values
        ' stored and the loop is left for the overdue reminder below. If no row matches, the OK
        ' balloon is shown and the sub returns. After the ascending sort by days, the first match
        ' has the fewest days left.
        For LoopC1 = 0 To LV_Interval.Items.Count - 1
            ' Column 5 is the remark; only rows remarked "Normal" can become the reminder.
            If LV_Interval.Items(LoopC1).BackColor = Color.IndianRed And LV_Interval.Items(LoopC1).SubItems(5).Text = "Normal" Then
                Try
                    Schlange = LV_Interval.Items.Item(LoopC1).SubItems.Item(0).Text
                    ' The days text converts to Integer, so SchlangeD keeps the negative count of
                    ' a red row.
                    SchlangeD = LV_Interval.Items.Item(LoopC1).SubItems.Item(4).Text
                    Grund = LV_Interval.Items.Item(LoopC1).SubItems.Item(5).Text
                Catch
                End Try
                Exit For
            End If
        Next
        ' The For loop leaves LoopC1 at Count only when no row triggered Exit For; with an empty
        ' list the loop never runs, and 0 = 0 also takes this branch.
        If LoopC1 = LV_Interval.Items.Count Then
            With NFI1
                Try
                    .Icon = New System.Drawing.Icon(AppPathV & "\" & "main.ico")
                Catch
                    MsgBox("Kann das Programmicon <main.ico> nicht im Programmverzeichnis finden!", MsgBoxStyle.Critical, "Schlangenverwaltung - Autostart...")
                    Application.Exit()
                End Try
                .Text = "Fütterungen"
                .ShowBalloonTip(1, "Fütterungen", "OK", ToolTipIcon.Info)
                .Visible = True
                Schalter = 0
            End With
            Timer_Notify.Start()
            Exit Sub
        End If
        ' Benachrichtigung starten und Icon setzen
        With NFI1
            Try
                .Icon = New System.Drawing.Icon(AppPathV & "\" & "main.ico")
            Catch
                MsgBox("Kann das Programmicon <main.ico> nicht im Programmverzeichnis finden!", MsgBoxStyle.Critical, "Kornnatterverwaltung - Autostart...")
                Application.Exit()
            End Try
            .Text = "Fütterungen"
            ' Overdue balloon, requested for 10000 ms, titled with the snake's name.
            .ShowBalloonTip(10000, Schlange, "Überfällig: " & SchlangeD & " Tage", ToolTipIcon.Info)
            .Visible = True
            Schalter = 1
        End With
        Timer_Notify.Start()
    End Sub

    Sub LV_Farbe()
        Dim LoopC1 As Integer
        For LoopC1 = 0 To LV_Interval.Items.Count - 1
            ' Text is compared with numbers through late-bound conversion: 2 or more is green, 0
            ' is yellow and negative is red, while 1 keeps the default colour.
            If LV_Interval.Items(LoopC1).SubItems(4).Text >= 2 Then
                LV_Interval.Items(LoopC1).BackColor = Color.LightGreen
            ElseIf LV_Interval.Items(LoopC1).SubItems(4).Text = 0 Then
                LV_Interval.Items(LoopC1).BackColor = Color.Yellow
            ElseIf LV_Interval.Items(LoopC1).SubItems(4).Text < 0 Then
                LV_Interval.Items(LoopC1).BackColor = Color.IndianRed
            End If
        Next
    End Sub


    Private Sub LV_Interval_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV_Interval.ColumnClick
        ' Clicking the same column toggles the direction; a new column always starts ascending.
        If col = e.Column Then
            If Me.LV_Interval.Sorting = SortOrder.Descending Then
                Me.LV_Interval.Sorting = Windows.Forms.SortOrder.Ascending
            Else
                Me.LV_Interval.Sorting = SortOrder.Descending
            End If
        Else
            Me.LV_Interval.Sorting = SortOrder.Ascending
        End If

        col = e.Column
        ' Each column's comparer type matches its content: name and remark as String, the two
        ' dates as Date, interval and days as Integer. Assigning ListViewItemSorter re-sorts using
        ' the Sorting set above.
        Select Case col
            Case 0  ' text
                LV_Interval.ListViewItemSorter = New lvsorter(Of String)(e.Column)
            Case 1  ' date
                LV_Interval.ListViewItemSorter = New lvsorter(Of Date)(e.Column)
            Case 2  ' int
                LV_Interval.ListViewItemSorter = New lvsorter(Of Integer)(e.Column)
            Case 3  ' date
                LV_Interval.ListViewItemSorter = New lvsorter(Of Date)(e.Column)
            Case 4  ' int
                LV_Interval.ListViewItemSorter = New lvsorter(Of Integer)(e.Column)
            Case 5  ' text
                LV_Interval.ListViewItemSorter = New lvsorter(Of String)(e.Column)
        End Select
    End Sub

    ''' <summary>
    ''' Compares two ListViewItems by one column's cell after converting its text to T with T's
    ''' TypeConverter; the direction is read from the owning ListView's Sorting, and descending
    ''' negates the result.
    ''' </summary>
    Private Class lvsorter(Of T As IComparable)
        Implements System.Collections.IComparer
        ' column = column to sort on
        Private column As Integer
        Private tc As System.ComponentModel.TypeConverter

        Public Sub New(ByVal column As Integer)
            MyBase.New()
            Me.column = column
            ' Get type converter
            tc = System.ComponentModel.TypeDescriptor.GetConverter(GetType(T))
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim lvix As ListViewItem = DirectCast(x, ListViewItem)
            Dim lviy As ListViewItem = DirectCast(y, ListViewItem)
            Dim xValue As T
            Dim yValue As T

            Try
                ' If conversion throws, the value stays at T's default, for example 0 for Integer,
                ' so an unparsable cell sorts as zero.
                xValue = tc.ConvertFromString(lvix.SubItems(column).Text)
            Catch
            End Try
            Try
                yValue = tc.ConvertFromString(lviy.SubItems(column).Text)
            Catch
            End Try

            If lvix.ListView.Sorting = SortOrder.Ascending Then
                Return xValue.CompareTo(yValue)
            Else
                Return -xValue.CompareTo(yValue)
            End If
        End Function
    End Class

    Private Sub LV_Interval_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Interval.SelectedIndexChanged
        ' Each line may fail on its own without stopping the rest; for example, when FocusedItem
        ' is Nothing the fields are left unchanged.
        On Error Resume Next
        Dim SelectedInd As ListView.SelectedIndexCollection = LV_Interval.SelectedIndices
        Dim loopCount As Integer
        ' LVIntZeile ends as the last index in SelectedIndices.
        For loopCount = 0 To (SelectedInd.Count - 1)
            LVIntZeile = SelectedInd.Item(loopCount)
        Next
        ' Copies the focused row's six columns into the edit fields in column order.
        TB_Natter.Text = LV_Interval.FocusedItem.SubItems(0).Text
        TB_LF.Text = LV_Interval.FocusedItem.SubItems(1).Text
        TB_Int.Text = LV_Interval.FocusedItem.SubItems(2).Text
        TB_NF.Text = LV_Interval.FocusedItem.SubItems(3).Text
        TB_Tage.Text = LV_Interval.FocusedItem.SubItems(4).Text
        CB_Grund.Text = LV_Interval.FocusedItem.SubItems(5).Text
        Btn_IUeber.Enabled = True
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        ' Minimises instead of closing; a double-click on the tray icon restores the window, while
        ' the menu item and Btn_ExitA end the application.
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub NFI1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NFI1.MouseDoubleClick
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
            Me.Activate()
        End If
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub Btn_ExitA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ExitA.Click
        Application.Exit()
    End Sub

    Private Sub Starter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Das Symbol im Infobereich wird abgebaut, solange die Nachrichtenschleife noch läuft
        NFI1.Dispose()
    End Sub

    Private Sub Timer_Notify_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Notify.Tick
        ' While Schalter is 1, each tick shows a 5-second balloon and counts up: Counter values 1,
        ' 2 and 3 give three repeats, and the tick at 4 stops the timer. With Schalter 0, Counter
        ' stays at 1 and the ticks show nothing.
        If Counter < 4 Then
            If Schalter = 1 Then
                NFI1.ShowBalloonTip(5000, Schlange, "Überfällig: " & SchlangeD & " Tage", ToolTipIcon.Info)
                Counter += 1
            End If
        Else
            Timer_Notify.Stop()
        End If
    End Sub
End Class
