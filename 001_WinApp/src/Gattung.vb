' Maintains a one-per-line list of Gattung entries kept in the text file Gattung.txt. On load, the
' form creates the file with two sample lines if it is missing, then reads it into the list view
' LV_Zeich. Entries are then added, changed or deleted through the text box TB_Zeich. Saving
' writes the list back to the file and then re-sorts the file through the hidden ListBox1.
' SaveSchalter carries the unsaved-changes state between the edit handlers, the save handler and
' the exit check.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.Registry
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Reflection
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Imports System.Resources

Public Class Gattung

    Inherits Form

    Public AppPath As String
    Public Text2() As String = Nothing
    Public Sreader As System.IO.StreamReader
    Public strContents As String
    Public LVZeichZeile As Integer
    Public objDateiMacher As System.IO.StreamWriter
    Public objDateiLeser As System.IO.StreamReader
    ''' <summary>
    ''' Set to 1 by every edit and checked by Btn_Exit_Click to warn before closing with unsaved
    ''' changes.
    ''' </summary>
    Public SaveSchalter As Integer = 0 ' Optionswert wird nach dem Speichern auf 0 gestellt..


    ''' <summary>
    ''' Fills the whole form with a vertical gradient, from colour 1 at the top to colour 2 at the
    ''' bottom, over the current Width and Height.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim r As Rectangle = New Rectangle(0, 0, Width, Height)
        Dim gb As LinearGradientBrush = New _
            LinearGradientBrush(r, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)

        e.Graphics.FillRectangle(gb, r)
        gb.Dispose()
    End Sub


    Private Sub Gattung_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Demo = 1 Then

            MsgBox("Dies ist eine Demoversion....", MsgBoxStyle.Information, "Demoversion....")

        End If

        ' If reading O_Gattung throws, the title and both labels fall back to the fixed word
        ' "Gattung".
        Try

            Me.Text = "Stammdaten " & O_Gattung
            Lbl_Gattungen1.Text = O_Gattung 'Label links
            Lbl_Gattungen2.Text = O_Gattung 'Label rechts

        Catch
            Me.Text = "Stammdaten Gattung"
            Lbl_Gattungen1.Text = "Gattung"
            Lbl_Gattungen2.Text = "Gattung"


        End Try

        Dim fs As System.IO.FileStream

        Dim sw As System.IO.StreamWriter

        Dim forbearbeitung As String

        ' Creation is checked and done under AppPathV, while the read below uses AppPath, the
        ' directory of the executing assembly.
        If System.IO.File.Exists(AppPathV & "\Gattung.txt") Then
        Else
            fs = New System.IO.FileStream(AppPathV & "\Gattung.txt", IO.FileMode.Create)
            sw = New StreamWriter(fs)
            sw.WriteLine("Pantherophis guttatus")
            sw.WriteLine("Pantherophis obsoletus")
            sw.Close()
            MsgBox("Datei <Gattung.txt> wurde mit Beispieldaten erstellt!", MsgBoxStyle.Information)

        End If

        forbearbeitung = ""
        AppPath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)


        Try
            Sreader = New System.IO.StreamReader(AppPath & "\Gattung.txt", Encoding.Default)
            strContents = Sreader.ReadToEnd()
            Sreader.Close()
            ' Splitting on vbNewLine leaves an empty last element when the file ends with a line
            ' break, and that element ends the loop.
            Text2 = Split(strContents, vbNewLine)
            Dim ii As Integer
            Dim jj As Integer
            Dim laenge
            Dim lvItem As ListViewItem
            ii = 0 'zeilenzähler
            jj = 0
            laenge = Text2.Length

            ' The array length never changes, so this condition stays true; the loop ends only
            ' through the two Exit Do statements.
            Do While Text2.Length = laenge
                With LV_Zeich.Items
                    If Text2.Length <= jj Then Exit Do
                    ' Loading stops at the first line of one character or less, so any entries
                    ' after it are not shown. Example: the lines "X", "Abc" stop immediately and
                    ' load nothing. Mid truncates each entry to 999 characters.
                    If Mid(Text2(ii), 1, 999).Length > 1 Then 'Ausstieg wenn die Zeile leer ist.
                        lvItem = .Add(Mid(Text2(ii), 1, 999))
                        ii = ii + 1
                        jj = jj + 1
                    Else
                        Exit Do

                    End If
                End With
            Loop
        Catch
            MsgBox("Datei Gattung.txt konnte nicht im Programmverzeichnis gefunden werden.", MsgBoxStyle.Critical)
        End Try


        Btn_ZUeber.Enabled = False

    End Sub


    ''' <summary>
    ''' Adds the text box content to the list untrimmed; trimming happens only when saving.
    ''' </summary>
    Private Sub Btn_ZUeber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_ZUeber.Click

        If Demo = 1 Then

            ' In demo mode the add is refused once the list holds more than 3 items.
            If LV_Zeich.Items.Count > 3 Then
                MsgBox("In der Demoversion sind maximal 2 Einträge möglich!", MsgBoxStyle.Information, "Demoversion")
                TB_Zeich.Text = ""
                Exit Sub
            End If
        End If

        Dim lvItem As ListViewItem
        Dim lvItems As ListView.ListViewItemCollection
        lvItems = LV_Zeich.Items
        ' Text that is one character or shorter after trimming is ignored, which matches the load
        ' rule above.
        If Trim(TB_Zeich.Text).Length <= 1 Then Exit Sub
        lvItem = lvItems.Add(TB_Zeich.Text)
        lvItems = Nothing

        TB_Zeich.Text = ""
        SaveSchalter = 1
        Btn_Save.Enabled = True

    End Sub

    Private Sub Btn_ZAendern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_ZAendern.Click
        ' If LVZeichZeile does not point to an existing item, the update is skipped silently, but
        ' the buttons, the message and the unsaved flag are still set.
        On Error Resume Next
        LV_Zeich.Items(LVZeichZeile).SubItems(0).Text = TB_Zeich.Text
        Btn_ZUeber.Enabled = True
        Btn_ZAendern.Enabled = False
        MsgBox("Info: Sie müssen alle Schlangen bei Änderung einer -Gattung- neu zuordnen.", MsgBoxStyle.Information, "Info")
        TB_Zeich.Text = ""
        SaveSchalter = 1
        Btn_Save.Enabled = True
    End Sub

    Private Sub Btn_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_New.Click

        Btn_ZUeber.Enabled = True 'Button aktivieren zum übertragen des Textes nach rechts
        Btn_ZAendern.Enabled = False 'Button deaktiviert
        TB_Zeich.Enabled = True 'Eingabefeld für Neueingabe aktivieren
        TB_Zeich.Text = ""
        TB_Zeich.Focus()
    End Sub

    Private Sub Btn_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Save.Click

        Dim objLVItem As ListViewItem
        ' FileMode.Create truncates the existing file, so the list view content replaces it
        ' completely.
        Dim fs As FileStream = New FileStream(AppPathV & "\Gattung.txt", FileMode.Create)
        Dim sw As StreamWriter = New StreamWriter(fs, System.Text.Encoding.Default)
        Dim i As Integer = 0 ' Iterator deklarieren 
        ' für alle Einträge der ListView-Collection jeweils 
        ' in die Datei schreiben, Trailing Spaces entfernen.
        For Each objLVItem In LV_Zeich.Items
            sw.WriteLine(Trim(objLVItem.SubItems(0).Text))
            i = i + 1
        Next
        sw.Close()

        Btn_ZUeber.Enabled = False
        SaveSchalter = 0

        Try

            ' Sorting rewrites only the file; LV_Zeich keeps its current order until the form is
            ' loaded again. Errors from the sort are swallowed, and the save counts as done.
            sortieren() 'Textdateiinhalte sortieren

        Catch

        End Try
        Btn_Save.Enabled = False
        TB_Zeich.Enabled = False


    End Sub


    Private Sub Btn_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click

        If SaveSchalter = 1 Then
            If MsgBox("Sie haben Ihre Änderungen noch nicht gespeichert, trotzdem beenden?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' When several items are selected, LVZeichZeile ends as the last selected index, while the
    ''' text comes from FocusedItem. When the selection clears, FocusedItem can be Nothing, and On
    ''' Error Resume Next skips that line.
    ''' </summary>
    Private Sub LV_Zeich_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Zeich.SelectedIndexChanged


        On Error Resume Next
        Dim I As Integer
        Dim PItem As ListView.SelectedIndexCollection
        PItem = LV_Zeich.SelectedIndices
        For I = 0 To PItem.Count - 1
            LVZeichZeile = PItem.Item(I)
        Next I

        TB_Zeich.Text = LV_Zeich.FocusedItem.SubItems(0).Text


        Btn_ZAendern.Enabled = True
        Btn_ZUeber.Enabled = False
        TB_Zeich.Enabled = True

    End Sub


    ''' <summary>
    ''' Reads every line of Gattung.txt into ListBox1, lets the list box sort them once Sorted is
    ''' set, and writes them back over the same file.
    ''' </summary>
    Public Sub sortieren()

        ListBox1.Items.Clear()
        Dim j As Short
        Dim Reader As New System.IO.StreamReader(AppPathV & "\Gattung.txt", Encoding.Default)     'Die Datei mit der Sortierung
        While Reader.Peek >= 0
            Dim nextline As String
            nextline = Reader.ReadLine
            ListBox1.Items.Add(nextline)
        End While
        Reader.Close()
        ListBox1.Sorted = True
        Dim Writer As New IO.StreamWriter(AppPathV & "\Gattung.txt", False, Encoding.Default)
        For j = 0 To ListBox1.Items.Count - 1
            Writer.WriteLine(ListBox1.Items(j))
        Next
        Writer.Close()
    End Sub


    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click

        Try

            ' If nothing is selected, the exception is swallowed, and the save below still runs.
            LV_Zeich.Items.Remove(LV_Zeich.SelectedItems(0))

        Catch

        End Try
        TB_Zeich.Text = ""
        Try
            ' A delete is saved at once. If the save fails, the form is marked unsaved so the exit
            ' warning still applies.
            Btn_Save_Click(Nothing, Nothing)
        Catch
            SaveSchalter = 1
            Btn_Save.Enabled = True
            MsgBox("Datei Gattung.txt konnte nicht gespeichert werden.", MsgBoxStyle.Critical)
        End Try

    End Sub

End Class
