Public Class Steckbrief
    Public AppPath As String
    Public TextD() As String = Nothing
    Public Sreader As IO.StreamReader
    Public strContents As String
    Dim objDateiMacher As System.IO.StreamWriter
    ''' <summary>
    ''' Counts PrintRTB_PrintPage calls; BeginPrint does not reset it and no drawing code reads it.
    ''' </summary>
    Dim iPageNum As Integer
    ' Offset for data array
    Dim iOffset As Integer
    ' Array to hold text to be printed
    Dim sData(100) As String
    ' Current size of data array
    Dim iArraySize As Integer
    ''' <summary>
    ''' F1, F2 and F3 hold the red, green and blue parts of the last colour picked in CD_Farbe. The
    ''' colour handlers set them to 255 before each dialog opens.
    ''' </summary>
    Public F1 As Integer
    Public F2 As Integer
    Public F3 As Integer

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The rectangle covers the whole form, so the vertical gradient runs from the top edge to
        ' the bottom edge.
        Dim recTemp As New Rectangle(0, 0, Me.Width, Me.Height)
        ' The two end colours are built from six outside integer values. Color.FromArgb throws if
        ' any of them lies outside 0 to 255.
        Dim lGBrush As New Drawing2D.LinearGradientBrush _
                        (recTemp, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), _
                        Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), _
                        Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(lGBrush, recTemp)
        ' The brush is made again on every paint and released here, so no GDI handle is kept
        ' between paints.
        lGBrush.Dispose()
    End Sub

    Private Sub Steckbrief_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form title is set before the file is loaded, so it shows the name even if loading
        ' throws.
        Me.Text = "Steckbrief von: " & SB_Snake
        Call Steckbrief_Laden()
    End Sub

    Public Sub Steckbrief_Laden()
        Dim Datei As String = ""
        ' AppPath is the folder of the running assembly. Every save handler builds its path from
        ' AppPath, so this method must run, through Load, before any of them.
        AppPath = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)

        ' The empty Then branch means the folder is only created when it does not yet exist.
        If IO.Directory.Exists(AppPath & "\Steckbriefe") Then
        Else
            ' Lege ein neuen Ordner namens Steckbriefe an
            IO.Directory.CreateDirectory(AppPath & "\Steckbriefe")
        End If

        ' Replace swaps every ".csx" in SB_Snake, case-sensitively. "Kobra.csx" gives "Kobra.rtf",
        ' but "Kobra.CSX" stays as it is and becomes the file name.
        If Not IO.File.Exists(AppPath & "\Steckbriefe\" & Replace(SB_Snake, ".csx", ".rtf")) Then

            ' FileMode.Create makes a zero-length file. Closing the writer on the next lines also
            ' closes this stream, so the file is free to read straight after.
            Dim objFileStream As New IO.FileStream(AppPath & "\Steckbriefe\" & Replace(SB_Snake, ".csx", ".rtf") _
                                                       , IO.FileMode.Create)
            Dim objStreamWriter As New System.IO.StreamWriter(objFileStream, System.Text.Encoding.UTF7)
            objStreamWriter.Close()
            Datei = AppPath & "\Steckbriefe\" & Replace(SB_Snake, ".csx", ".rtf")
            ' Both branches end by reading the whole file as RTF text into the box, so a new file
            ' and an existing one load the same way.
            RTB_Steckbrief.Rtf = IO.File.ReadAllText(Datei)
        Else
            Datei = AppPath & "\Steckbriefe\" & Replace(SB_Snake, ".csx", ".rtf")
            RTB_Steckbrief.Rtf = IO.File.ReadAllText(Datei)
        End If
    End Sub 'Steckbrief_Laden

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Dim Datei As String = ""
        Datei = AppPath & "\Steckbriefe\" & Replace(SB_Snake, ".csx", ".rtf")
        ' The box is saved as RTF over the file it was loaded from, and only then is the form
        ' closed.
        RTB_Steckbrief.SaveFile(Datei, RichTextBoxStreamType.RichText)
        Me.Close()
    End Sub

    Private Sub Btn_Drucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Drucken.Click
        Dim Datei As String = ""
        Datei = AppPath & "\Steckbriefe\" & Replace(SB_Snake, ".csx", ".rtf")
        ' The file is saved first, so WordPad opens the current text and not the last saved
        ' version.
        RTB_Steckbrief.SaveFile(Datei, RichTextBoxStreamType.RichText)
        Try
            Dim WordP As New ProcessStartInfo
            WordP.FileName = "wordpad.exe"
            WordP.WindowStyle = ProcessWindowStyle.Maximized
            ' Chr(34) is the double quote. Wrapping the path keeps a path with spaces as one
            ' argument.
            WordP.Arguments = (Chr(34) & Datei) & Chr(34)
            Process.Start(WordP)
        Catch ex As Exception
            MsgBox("Konnte Wordpad nicht starten!", MsgBoxStyle.Critical, "Drucken...")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the plain text lines for printing. sData is resized to hold every line. Formatting
    ''' is not kept.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, _
   ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintRTB.BeginPrint
        ' Initialize array size to 0
        iArraySize = 0
        ' Resetting iOffset here makes each print job start again at the first line.
        iOffset = 0
        ' ReDim to Lines.Length gives Lines.Length + 1 slots, one more than the loop fills. Only
        ' iArraySize entries are printed.
        ReDim sData(RTB_Steckbrief.Lines.Length)
        ' Populate string array with lines of text 
        ' in the RichTextBox control
        Dim line As String
        ' After the loop, iArraySize equals Lines.Length, and that is the bound PrintPage prints
        ' up to.
        For Each line In RTB_Steckbrief.Lines
            ' Put each line into the array
            sData(iArraySize) = line
            ' Increment the array size
            iArraySize = iArraySize + 1
        Next line
    End Sub 'PrintDocument1_BeginPrint

    Private Sub PrintRTB_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintRTB.PrintPage
        ' Declare variables for calculating coordinates of text to print.
        Dim leftMargin As Single = e.MarginBounds.Left
        ' Body lines start at the top margin and move down by one font height each.
        Dim topMargin As Single = e.MarginBounds.Top
        ' Create brush for printing
        Dim BrushPrint As Brush = New SolidBrush(RTB_Steckbrief.ForeColor)
        ' Get height of text for printing
        Dim printHeight As Single = RTB_Steckbrief.Font.GetHeight(e.Graphics)
        iPageNum = iPageNum + 1
        ' The heading is drawn at a fixed 50, 40 on every page, outside the margin bounds, with
        ' ".csx" removed from the name.
        e.Graphics.DrawString("Steckbrief - " & Replace(SB_Snake, ".csx", ""), RTB_Steckbrief.Font, _
                              Brushes.Black, 50, 40)

        ' Loop through printing lines until end of page
        ' or all lines are printed
        Do While (topMargin + printHeight) < e.MarginBounds.Bottom And _
              iOffset < iArraySize
            e.Graphics.DrawString(sData(iOffset), RTB_Steckbrief.Font, BrushPrint, _
                leftMargin, topMargin)
            ' iOffset is a field, so the next PrintPage call carries on from the first line not
            ' yet printed.
            iOffset = iOffset + 1
            topMargin = topMargin + printHeight
        Loop
        ' If there is more text, print another page
        If iOffset < iArraySize Then
            ' HasMorePages starts out False for each page, so printing stops once every line is
            ' drawn.
            e.HasMorePages = True
        End If
        BrushPrint.Dispose()
    End Sub 'PrintRTB_PrintPage

    Private Sub Btn_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_B.Click
        ' The test checks only the Bold flag, so Bold is removed also when other styles are set.
        ' SelectionFont is Nothing when the selection mixes fonts, and then nothing changes.
        If RTB_Steckbrief.SelectionFont Is Nothing Then Exit Sub
        If (RTB_Steckbrief.SelectionFont.Style And FontStyle.Bold) = FontStyle.Bold Then
            ' Xor clears the flag because the test above found it set. Bold|Underline is 1|4 = 5,
            ' and 5 Xor 1 = 4, so Underline stays.
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Xor FontStyle.Bold)
        Else
            ' Or adds Bold and keeps every other style flag. The new Font takes its family and
            ' size from the current selection font.
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Or FontStyle.Bold)
        End If
    End Sub

    Private Sub Btn_K_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_K.Click
        ' A selection that mixes fonts gives Nothing here, and the handler then does nothing.
        If RTB_Steckbrief.SelectionFont Is Nothing Then Exit Sub
        If (RTB_Steckbrief.SelectionFont.Style And FontStyle.Italic) = FontStyle.Italic Then
            ' Only the Italic flag is tested and flipped. Bold|Italic is 1|2 = 3, and 3 Xor 2 = 1,
            ' so Bold stays.
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Xor FontStyle.Italic)
        Else
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Or FontStyle.Italic)
        End If
    End Sub

    Private Sub Btn_U_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_U.Click
        If RTB_Steckbrief.SelectionFont Is Nothing Then Exit Sub
        ' Works like the Bold and Italic buttons, but for the Underline flag only.
        If (RTB_Steckbrief.SelectionFont.Style And FontStyle.Underline) = FontStyle.Underline Then
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Xor FontStyle.Underline)
        Else
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Or FontStyle.Underline)
        End If
    End Sub
    Private Sub Btn_Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Color.Click
        ' A cancelled dialog leaves the selection's colour as it is.
        F1 = 255
        F2 = 255
        F3 = 255
        Dim FarbeD As Integer
        ' ShowDialog returns a DialogResult, which is stored here as its integer value. OK is the
        ' only result that changes the text.
        FarbeD = CD_Farbe.ShowDialog
        If FarbeD = DialogResult.OK Then
            F1 = Me.CD_Farbe.Color.R
            F2 = Me.CD_Farbe.Color.G
            F3 = Me.CD_Farbe.Color.B
            ' FromArgb with three parts gives a fully opaque colour for the selected text.
            RTB_Steckbrief.SelectionColor = Color.FromArgb(F1, F2, F3)
        End If
    End Sub

    Private Sub Btn_Font_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Font.Click
        ' A new dialog is made on each click, so it does not open on the font picked last time.
        Dim FDFont As New FontDialog
        Try
            With FDFont
                ' With ShowColor off, the dialog returns only the font, and the selection keeps
                ' its colour.
                .ShowColor = False
                If .ShowDialog() = DialogResult.OK Then
                    RTB_Steckbrief.SelectionFont = .Font
                End If
            End With
        Catch
        End Try
    End Sub

    Private Sub Btn_FL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FL.Click
        Try
            ' FontStyle.Regular is zero, so the Or keeps the style as it is. If the selection
            ' mixes fonts, SelectionFont is Nothing, this line throws, and the Catch shows the
            ' message.
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Or FontStyle.Regular)
            ' The selection is set to Microsoft Sans Serif at 9.75 points, which drops its family,
            ' size and style.
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
            RTB_Steckbrief.SelectionColor = Color.Black
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub Btn_WordPad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_WordPad.Click
        Dim Datei As String = ""
        Datei = AppPath & "\Steckbriefe\" & Replace(SB_Snake, ".csx", ".rtf")
        ' The file is saved first so the print run uses the current text.
        RTB_Steckbrief.SaveFile(Datei, RichTextBoxStreamType.RichText)
        Try
            Dim WordP As New Process
            Dim si As New ProcessStartInfo("wordpad.exe")

            ' "/p" asks WordPad to print the quoted file. The window is set to hidden.
            si.Arguments = "/p """ + Datei + """"
            si.CreateNoWindow = True
            si.WindowStyle = ProcessWindowStyle.Hidden

            WordP.StartInfo = si
            ' DoEvents lets pending messages, such as repaints, run before the form waits.
            Application.DoEvents()
            WordP.Start()
            Me.Cursor = Cursors.WaitCursor
            ' WaitForExit blocks this thread, so the form does not respond until WordPad ends. The
            ' wait cursor is shown for that time.
            WordP.WaitForExit()
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("Konnte Wordpad nicht starten!", MsgBoxStyle.Critical, "Drucken...")
        End Try
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        ' Closes without saving, so edits since the last save are not written to the file.
        Me.Close()
    End Sub

    Private Sub KursivToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KursivToolStripMenuItem.Click
        ' Same toggle as Btn_K_Click.
        If RTB_Steckbrief.SelectionFont Is Nothing Then Exit Sub
        If (RTB_Steckbrief.SelectionFont.Style And FontStyle.Italic) = FontStyle.Italic Then
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Xor FontStyle.Italic)
        Else
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Or FontStyle.Italic)
        End If
    End Sub

    Private Sub FettToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FettToolStripMenuItem.Click
        ' Same toggle as Btn_B_Click, including the exit when the selection mixes fonts.
        If RTB_Steckbrief.SelectionFont Is Nothing Then Exit Sub
        If (RTB_Steckbrief.SelectionFont.Style And FontStyle.Bold) = FontStyle.Bold Then
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Xor FontStyle.Bold)
        Else
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Or FontStyle.Bold)
        End If
    End Sub

    Private Sub UnterstreichenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnterstreichenToolStripMenuItem.Click
        ' Same toggle as Btn_U_Click.
        If RTB_Steckbrief.SelectionFont Is Nothing Then Exit Sub
        If (RTB_Steckbrief.SelectionFont.Style And FontStyle.Underline) = FontStyle.Underline Then
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Xor FontStyle.Underline)
        Else
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Or FontStyle.Underline)
        End If
    End Sub

    ''' <summary>
    ''' Must stay the same as Btn_Color_Click, including the unchanged colour on cancel.
    ''' </summary>
    Private Sub TextfarbeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextfarbeToolStripMenuItem.Click
        F1 = 255
        F2 = 255
        F3 = 255
        Dim FarbeD As Integer
        ' CD_Farbe is the same dialog the button uses, so it opens on the colour picked last in
        ' either place.
        FarbeD = CD_Farbe.ShowDialog
        If FarbeD = DialogResult.OK Then
            F1 = Me.CD_Farbe.Color.R
            F2 = Me.CD_Farbe.Color.G
            F3 = Me.CD_Farbe.Color.B
            RTB_Steckbrief.SelectionColor = Color.FromArgb(F1, F2, F3)
        End If
    End Sub

    Private Sub SchriftartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchriftartToolStripMenuItem.Click
        ' Same as Btn_Font_Click, including the silent Catch.
        Dim FDFont As New FontDialog
        Try
            With FDFont
                .ShowColor = False
                If .ShowDialog() = DialogResult.OK Then
                    RTB_Steckbrief.SelectionFont = .Font
                End If
            End With
        Catch
        End Try
    End Sub

    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem.Click
        Try
            ' Same reset as Btn_FL_Click: Microsoft Sans Serif 9.75 in black, with the error shown
            ' when the selection mixes fonts.
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font(RTB_Steckbrief.SelectionFont, RTB_Steckbrief.SelectionFont.Style Or FontStyle.Regular)
            RTB_Steckbrief.SelectionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
            RTB_Steckbrief.SelectionColor = Color.Black
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub AnWordpadÜbergebenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnWordpadÜbergebenToolStripMenuItem.Click
        Dim Datei As String = ""
        ' Same as Btn_Drucken_Click: save, then open the file maximized in WordPad.
        Datei = AppPath & "\Steckbriefe\" & Replace(SB_Snake, ".csx", ".rtf")
        RTB_Steckbrief.SaveFile(Datei, RichTextBoxStreamType.RichText)
        Try
            Dim WordP As New ProcessStartInfo
            WordP.FileName = "wordpad.exe"
            WordP.WindowStyle = ProcessWindowStyle.Maximized
            WordP.Arguments = (Chr(34) & Datei) & Chr(34)
            Process.Start(WordP)
        Catch ex As Exception
            MsgBox("Konnte Wordpad nicht starten!", MsgBoxStyle.Critical, "Drucken...")
        End Try
    End Sub

    Private Sub AnDruckerÜbergebenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnDruckerÜbergebenToolStripMenuItem.Click
        Dim Datei As String = ""
        Datei = AppPath & "\Steckbriefe\" & Replace(SB_Snake, ".csx", ".rtf")
        ' Same as Btn_WordPad_Click: save, then print with "/p" and wait for WordPad to end.
        RTB_Steckbrief.SaveFile(Datei, RichTextBoxStreamType.RichText)
        Try
            Dim WordP As New Process
            Dim si As New ProcessStartInfo("wordpad.exe")

            si.Arguments = "/p """ + Datei + """"
            si.CreateNoWindow = True
            si.WindowStyle = ProcessWindowStyle.Hidden

            WordP.StartInfo = si
            Application.DoEvents()
            WordP.Start()
            Me.Cursor = Cursors.WaitCursor
            WordP.WaitForExit()
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox("Konnte Wordpad nicht starten!", MsgBoxStyle.Critical, "Drucken...")
        End Try
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        Dim Datei As String = ""
        Datei = AppPath & "\Steckbriefe\" & Replace(SB_Snake, ".csx", ".rtf")
        ' Same as Btn_Close_Click: save as RTF, then close.
        RTB_Steckbrief.SaveFile(Datei, RichTextBoxStreamType.RichText)
        Me.Close()
    End Sub

    Private Sub AbbruchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbbruchToolStripMenuItem.Click
        ' Same as Btn_Cancel_Click: close without saving.
        Me.Close()
    End Sub
End Class
