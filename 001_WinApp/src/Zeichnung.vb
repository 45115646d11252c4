' A form for keeping a list of names in the text file Zeich.txt, one name per line. On load it
' fills the list view LV_Zeich from the file in the assembly's folder. The user can add, change
' and delete entries; SaveSchalter marks unsaved changes, and LVZeichZeile carries the selected
' row from the selection handler to the change handler. Saving writes the list to Zeich.txt under
' AppPathV, then sortieren reads that file back, sorts it and rewrites it.
Imports System.IO
Imports System.Text

Public Class Zeichnung
    Public AppPath As String
    ''' <summary>
    ''' Holds the lines of Zeich.txt after splitting on CRLF during load.
    ''' </summary>
    Public Text2() As String = Nothing
    Public Sreader As StreamReader
    Public strContents As String
    ''' <summary>
    ''' Row index from the last selection change, used by Btn_ZAendern_Click; it stays 0 until a row
    ''' is selected.
    ''' </summary>
    Public LVZeichZeile As Integer
    Public objDateiMacher As StreamWriter
    Public objDateiLeser As StreamReader
    ''' <summary>
    ''' Set to 1 by add and change, reset to 0 by save; Btn_Exit_Click asks before closing while it
    ''' is 1.
    ''' </summary>
    Public SaveSchalter As Integer = 0

    ''' <summary>
    ''' Fills the whole form with a vertical gradient from the O_Farbe1 colour at the top to the
    ''' O_Farbe2 colour at the bottom, disposing the brush after every paint.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim myBrush As Drawing2D.LinearGradientBrush
        Dim kr As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        myBrush = New Drawing2D.LinearGradientBrush(kr, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(myBrush, kr)
        myBrush.Dispose()
    End Sub

    Private Sub Zeichnung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Demo = 1 Then
            MsgBox("Dies ist eine Demoversion....", MsgBoxStyle.Information, "Demoversion....")
        Else

        End If
  
        Dim strFileName As String
        Dim Lvi As ListViewItem
        strFileName = ""

        Dim Zaehler1, Zaehler2 As Integer 'Zählvariablen'

        AppPath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)


        Try
            Sreader = New StreamReader(AppPath + "\Zeich.txt", Encoding.Default)

            strContents = Sreader.ReadToEnd
            Sreader.Close()

            ' WriteLine ends the file with CRLF, so the split yields a final empty element, which
            ' ends the loop below. For example, "Tisch" CRLF "Stuhl" CRLF gives
            ' {"Tisch","Stuhl",""} and two list entries.
            Text2 = Split(strContents, vbCrLf)

            Dim LVItems As ListView.ListViewItemCollection

            Zaehler1 = 0
            Zaehler2 = 0

            For Each Eintrag As String In Text2

                LVItems = Me.LV_Zeich.Items

                ' Zaehler1 and Zaehler2 rise together, so this keeps the index inside the array. A
                ' line of one character or less stops loading, and every line after it is ignored.
                ' Mid keeps at most the first 999 characters.
                If Text2.Length > Zaehler2 Then
                    If Mid(Text2(Zaehler1), 1, 999).Length > 1 Then
                        Lvi = LVItems.Add(Mid(Text2(Zaehler1), 1, 999))
                        Zaehler1 = Zaehler1 + 1
                        Zaehler2 = Zaehler2 + 1
                    Else

                        Exit For
                    End If
                Else
                    Exit For
                End If
                LVItems = Nothing
            Next Eintrag
        Catch
            MsgBox("Datei zeich.txt konnte nicht im Programmverzeichnis gefunden werden.", MsgBoxStyle.Critical)
        End Try
        ' Adding stays off until Btn_New_Click turns it on.
        Me.Btn_ZUeber.Enabled = False

    End Sub

    Private Sub Btn_ZUeber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ZUeber.Click

        ' With Demo set to 1 and four or more entries in the list, the input is cleared and
        ' nothing is added.
        If Demo = 1 Then
            If Not Me.LV_Zeich.Items.Count >= 4 Then
            Else
                MsgBox("In der Demoversion sind maximal 4 Einträge möglich!", MsgBoxStyle.Information, "Demoversion")
                Me.TB_Zeich.Text = ""
                Exit Sub
            End If
        End If

        ' The loaders take a line of one character or less as the end of the list, so such a name
        ' is not added.
        If Len(Trim(Me.TB_Zeich.Text)) < 2 Then
            MsgBox("Bitte geben Sie eine Bezeichnung mit mindestens 2 Zeichen ein!", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim Litemsbox As ListView.ListViewItemCollection = LV_Zeich.Items
        ' The text is added untrimmed; Btn_Save_Click trims it when writing.
        Dim Lvi As ListViewItem = Litemsbox.Add(Me.TB_Zeich.Text)
        Litemsbox = Nothing

        Me.TB_Zeich.Text = ""

        SaveSchalter = 1
        Me.Btn_Save.Enabled = True

    End Sub

    Private Sub Btn_ZAendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ZAendern.Click


        On Error Resume Next
        ' Any error here is skipped, so the list may stay unchanged while the change is still
        ' flagged as unsaved. A name of one character or less is refused, as in Btn_ZUeber_Click.
        If Len(Trim(Me.TB_Zeich.Text)) < 2 Then
            MsgBox("Bitte geben Sie eine Bezeichnung mit mindestens 2 Zeichen ein!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Replaces the text of the row stored in LVZeichZeile, which need not be the focused row
        ' shown in TB_Zeich.
        Me.LV_Zeich.Items.Item(LVZeichZeile).SubItems(0).Text = Me.TB_Zeich.Text

        Me.Btn_ZUeber.Enabled = True
        Me.Btn_ZAendern.Enabled = False

        Me.TB_Zeich.Text = ""

        SaveSchalter = 1
        Me.Btn_Save.Enabled = True

    End Sub

    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click

        'aus dem Inhalt der Listview alle Einträge in eine Textdatei schreiben
        Dim fs As New System.IO.FileStream(AppPathV & "\Zeich.txt", IO.FileMode.Create)

        Dim objwriter As New System.IO.StreamWriter(fs, System.Text.Encoding.Default)

        Dim Lvi As ListViewItem
        Dim Zaehler As Integer = 0

        For Each Lvi In Me.LV_Zeich.Items
            objwriter.WriteLine(Trim(Lvi.SubItems(0).Text))
            Zaehler = Zaehler + 1
        Next
        objwriter.Close()

        Btn_ZUeber.Enabled = False
        SaveSchalter = 0

        Try
            ' Any exception from sorting is ignored, so the file keeps the list view's order.
            sortieren()
        Catch
        End Try

        Me.Btn_Save.Enabled = False
        Me.TB_Zeich.Enabled = False

    End Sub

    ''' <summary>
    ''' Reads Zeich.txt line by line into ListBox1, sets Sorted so the ListBox orders the entries
    ''' alphabetically, then overwrites the file in that order. The list view keeps its order until
    ''' the next load.
    ''' </summary>
    Public Sub sortieren()
        Me.ListBox1.Items.Clear()

        'Einträge lesen und Zeichenfolge zuweisen'
        Dim sr As New StreamReader(AppPathV + "\Zeich.txt", Encoding.Default) 'Initialisierung des StreamReaders'
        Dim Latin1Zeile As String

        Do Until sr.Peek() < 0 'bis das Ende der Datei erreicht ist jede Zeile einlesen'
            Latin1Zeile = sr.ReadLine()
            Me.ListBox1.Items.Add(Latin1Zeile)
        Loop

        sr.Close() 'Schliessen des StreamReaders'

        Me.ListBox1.Sorted = True

        'nun die Datei löschen und neu schreiben'

        Dim s_writer As New System.IO.StreamWriter(AppPathV + "\Zeich.txt", False, Encoding.Default)
        Dim Obergrenze As Short
        ' With an empty file, Obergrenze is -1, so the loop does not run and the file is written
        ' empty.
        Obergrenze = Me.ListBox1.Items.Count - 1
        Dim Schleifen As Short
        For Schleifen = 0 To Obergrenze
            s_writer.WriteLine(Me.ListBox1.Items.Item(Schleifen))
        Next


        s_writer.Close()

    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click


        ' Closing without a prompt happens only when SaveSchalter is 0. Answering No keeps the
        ' form open.
        If SaveSchalter = 1 Then
            If MsgBox("Sie haben Ihre Änderungen noch nicht gespeichert, trotzdem beenden?", MsgBoxStyle.YesNo) =
                    MsgBoxResult.Yes Then
                Me.Close()
            Else

            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        ' Removes the first selected item.
        Me.LV_Zeich.Items.Remove(Me.LV_Zeich.SelectedItems.Item(0))
        Me.TB_Zeich.Text = ""
        ' LVZeichZeile now points at another entry, so changing waits for a new selection.
        Me.Btn_ZAendern.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables typing and adding a new name, and disables changing, so a new name cannot overwrite
    ''' the selected row.
    ''' </summary>
    Private Sub Btn_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_New.Click
        Me.Btn_ZUeber.Enabled = True
        Me.Btn_ZAendern.Enabled = False

        Me.TB_Zeich.Enabled = True
        Me.TB_Zeich.Text = ""
        Me.TB_Zeich.Focus()
    End Sub

    Private Sub LV_Zeich_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV_Zeich.SelectedIndexChanged

        On Error Resume Next

        Dim Zaehler1 As Integer 'Zählvariable'

        Dim SelectedIndezes As ListView.SelectedIndexCollection

        SelectedIndezes = Me.LV_Zeich.SelectedIndices


        ' When several rows are selected, LVZeichZeile ends on the last index in the collection.
        ' For example, selecting rows 1 and 3 leaves it at 3.
        For Zaehler1 = 0 To SelectedIndezes.Count - 1

            LVZeichZeile = SelectedIndezes.Item(Zaehler1)
        Next

        Me.TB_Zeich.Text = Me.LV_Zeich.FocusedItem.SubItems(0).Text


        Me.Btn_ZAendern.Enabled = True
        Me.Btn_ZUeber.Enabled = False

        Me.TB_Zeich.Enabled = True

    End Sub

    ''' <summary>
    ''' Deletes the selected item and, unlike the other delete handler, saves at once through
    ''' Btn_Save_Click. That also sorts the file and disables Save and the text box. Errors from
    ''' both steps are ignored.
    ''' </summary>
    Private Sub LöschenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem1.Click
        Try
            Me.LV_Zeich.Items.Remove(Me.LV_Zeich.SelectedItems.Item(0))
        Catch
        End Try

        Me.TB_Zeich.Text = ""
        Me.Btn_ZAendern.Enabled = False
        Try
            Btn_Save_Click(Nothing, Nothing)
        Catch
        End Try
    End Sub
End Class
