' Lists the .csx files in the AppPathV folder, colours each list entry by the gender value in its
' file, and fills the text boxes from Messe.ini. The user checks entries, picks two label
' background colours, and then prints or previews. The PrintPage handler lays out up to six labels
' per page, using the text boxes and the lines of each checked file. The field Anz carries the
' position in the checked list from one PrintPage call to the next, and is set back to 0 when the
' job ends or fails. Editing a text box raises the Change flag, which Btn_Close checks before
' offering to save the values back to Messe.ini.
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Text

Public Class NamenSMesse
  '*********************
  '** Druckprozeduren **
  '*********************
  Public objDateiMacher As System.IO.StreamWriter
  Public objDateiLeser As System.IO.StreamReader
  ''' <summary>
  ''' Text1 holds the lines of the file read last, split on CR LF. Geschlechter_Farbig and the print
  ''' handler both overwrite it for each file, and read index 1, 2 and 3 as the date, gender and
  ''' morph lines.
  ''' </summary>
  Public Text1() As String = Nothing
  Public Sreader As System.IO.StreamReader
  Public strContents As String
  Public Dateiname As String
  Public AppPath As String
  ''' <summary>
  ''' Anz counts, from 1, the checked entries already placed on labels in the current print job. It
  ''' survives between PrintPage calls so each page continues where the last one stopped, and it is
  ''' set to 0 when the list runs out or printing throws.
  ''' </summary>
  Private Anz As Integer
  ''' <summary>
  ''' The print handler declares its own local CI, which starts at 0 on every call, so this field
  ''' plays no part there.
  ''' </summary>
  Private CI As Integer
  ''' <summary>
  ''' TableD is rebuilt on every PrintPage call from the checked entries in list order, so row Anz -
  ''' 1 is the Anz-th checked file.
  ''' </summary>
  Dim TableD As DataTable
  Public ROT1, GELB1, BLAU1 As String
  Public ROT2, GELB2, BLAU2 As String
  ''' <summary>
  ''' Change becomes 1 once any text field is edited. Load clears it after filling the boxes,
  ''' because those assignments raise TextChanged themselves.
  ''' </summary>
  Public Change As Integer = 0
  ''' <summary>
  ''' The colour picked here becomes the top colour of each label's vertical gradient in the print
  ''' handler.
  ''' </summary>
  Private Sub Btn_HG1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_HG1.Click
    Dim Retval As Integer
    Retval = CD_H1.ShowDialog()
    ' The A_Farbe fields, which the print uses, take the dialog colour only when the dialog is
    ' confirmed with OK, as do ROT1, GELB1 and BLAU1.
    ' vbOK and DialogResult.OK share the value 1, so the integer comparison works.
    If Retval = vbOK Then
      ' Color.R, G and B are bytes stored into String fields by implicit conversion;
      ' Color.FromArgb converts them back to numbers below and when printing.
      A_Farbe1_R = CD_H1.Color.R
      A_Farbe1_G = CD_H1.Color.G
      A_Farbe1_B = CD_H1.Color.B
      ROT1 = A_Farbe1_R
      GELB1 = A_Farbe1_G
      BLAU1 = A_Farbe1_B
    End If
    ' Any exception from turning the string fields back into numbers is swallowed, so the label
    ' and swatches simply keep their previous look.
    Try
      Lbl_Farbe1.Text = "R: " & A_Farbe1_R & " G: " & A_Farbe1_G & " B: " & A_Farbe1_B
      PB_HG1.BackColor = Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B)
      Btn_HG1.BackColor = Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B)
    Catch
    End Try
    Me.Refresh()
  End Sub

  ''' <summary>
  ''' The colour picked here becomes the bottom colour of each label's gradient.
  ''' </summary>
  Private Sub Btn_HG2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_HG2.Click
    Dim Retval As Integer
    Retval = CD_H2.ShowDialog()
    ' The A_Farbe fields take the dialog colour only when the dialog is confirmed with OK, as do
    ' ROT2, GELB2 and BLAU2.
    If Retval = vbOK Then
      A_Farbe2_R = CD_H2.Color.R
      A_Farbe2_G = CD_H2.Color.G
      A_Farbe2_B = CD_H2.Color.B
      ROT2 = A_Farbe2_R
      GELB2 = A_Farbe2_G
      BLAU2 = A_Farbe2_B
    End If
    Try
      Lbl_Farbe2.Text = "R: " & A_Farbe2_R & " G: " & A_Farbe2_G & " B: " & A_Farbe2_B
      PB_HG2.BackColor = Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B)
      Btn_HG2.BackColor = Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B)
    Catch

    End Try
    Me.Refresh()
  End Sub
  ''' <summary>
  ''' Fills the whole form with a vertical gradient from O_Farbe1 to O_Farbe2, which are held
  ''' outside this form. A new brush is made on every paint, so it is disposed right after the fill.
  ''' </summary>
  Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
    Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
    Dim lgBrush As New System.Drawing.Drawing2D.LinearGradientBrush(r, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), System.Drawing.Drawing2D.LinearGradientMode.Vertical)
    e.Graphics.FillRectangle(lgBrush, r)
    lgBrush.Dispose()
  End Sub
  ''' <summary>
  ''' The two label colours are kept as decimal text, 0 to 255 per channel. Load sets both colours
  ''' to white.
  ''' </summary>
  Public A_Farbe1_R As String
  Public A_Farbe1_G As String
  Public A_Farbe1_B As String

  Public A_Farbe2_R As String
  Public A_Farbe2_G As String
  Public A_Farbe2_B As String

  Private Sub NamenSMesse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' AppPath is the folder of the running assembly; the file listing and every file read in this
    ' form use AppPathV instead.
    AppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    ' ************************************
    ' ** Farben der Schilder dargestellt**
    ' ************************************
    A_Farbe1_R = 255
    A_Farbe1_G = 255
    A_Farbe1_B = 255
    Lbl_Farbe1.Text = "R: " & 255 & " G: " & 255 & " B: " & 255
    PB_HG1.BackColor = Color.FromArgb(255, 255, 255)
    Btn_HG1.BackColor = Color.FromArgb(255, 255, 255)

    A_Farbe2_R = 255
    A_Farbe2_G = 255
    A_Farbe2_B = 255
    Lbl_Farbe2.Text = "R: " & 255 & " G: " & 255 & " B: " & 255
    PB_HG2.BackColor = Color.FromArgb(255, 255, 255)
    Btn_HG2.BackColor = Color.FromArgb(255, 255, 255)
    Try
      ' Only names matching *.csx are added, and they are stored as bare file names; the folder is
      ' joined back on whenever a file is opened. If the folder can't be read, the list stays
      ' empty and the error is swallowed.
      For Each foundFile As String In My.Computer.FileSystem.GetFiles(AppPathV)
        Dim fname As String
        fname = System.IO.Path.GetFileName(foundFile)
        If fname Like "*.csx" Then
          LV_Namen.Items.Add(fname)
        Else

        End If
      Next foundFile
    Catch
    End Try
    FileX = Nothing
    Try
      ' When the Gattung key can't be read, the value falls back to the text "Gattung".
      O_Gattung = INIGetValue(".\Config.ini", "Gattung", "Text")
    Catch
      O_Gattung = "Gattung"
    End Try
    ' ************************************
    ' ** Farben der Schilder eingedeutscht**
    ' ************************************
    Try
      ' An empty colour name for any of the three gender values becomes "Schwarz", which
      ' Geschlechter_Farbig maps to black.
      O_Farbig01 = INIGetValue(".\Config.ini", "Design", "Farbe01")
      O_Farbig10 = INIGetValue(".\Config.ini", "Design", "Farbe10")
      O_Farbig001 = INIGetValue(".\Config.ini", "Design", "Farbe001")
      If O_Farbig01 = "" Then O_Farbig01 = "Schwarz"
      If O_Farbig10 = "" Then O_Farbig10 = "Schwarz"
      If O_Farbig001 = "" Then O_Farbig001 = "Schwarz"
    Catch
    End Try
    Try
      ' This call must come after the list is filled and the O_Farbig names are read, since it
      ' colours the existing entries by those names.
      Geschlechter_Farbig()
    Catch
    End Try
    Try
      ' Each field is loaded in its own Try, so a failure on one key still leaves the remaining
      ' boxes filled.
      M_wissname = INIGetValue(".\Messe.ini", "Allgemein", "Wissenschaftlicher Name")
      TB_wissname.Text = M_wissname
    Catch
    End Try
    Try
      M_schutz = INIGetValue(".\Messe.ini", "Allgemein", "Schutzstatus")
      TB_Schutz.Text = M_schutz
    Catch

    End Try
    Try
      M_NZ = INIGetValue(".\Messe.ini", "Allgemein", "Nachzucht")
      TB_Nachzucht.Text = M_NZ
    Catch

    End Try
    Try
      M_Wildfang = INIGetValue(".\Messe.ini", "Allgemein", "Wildfang")
      CB_Wildfang.Text = M_Wildfang
    Catch

    End Try
    Try
      M_Verbreitung = INIGetValue(".\Messe.ini", "Allgemein", "Verbreitung")
      TB_Verbreitung.Text = M_Verbreitung
    Catch

    End Try
    Try
      M_Groesse = INIGetValue(".\Messe.ini", "Allgemein", "Groesse")
      TB_Size.Text = M_Groesse
    Catch

    End Try
    Try
      M_Nahrung = INIGetValue(".\Messe.ini", "Allgemein", "Nahrung")
      TB_Feed.Text = M_Nahrung
    Catch

    End Try
    Try
      M_Alter = INIGetValue(".\Messe.ini", "Allgemein", "Alter")
      TB_Years.Text = M_Alter
    Catch

    End Try
    Try
      M_Name = INIGetValue(".\Messe.ini", "Anschrift", "Name")
      TB_Name.Text = M_Name
    Catch

    End Try
    Try
      M_Strasse = INIGetValue(".\Messe.ini", "Anschrift", "Strasse")
      TB_Strasse.Text = M_Strasse
    Catch

    End Try
    Try
      M_Ort = INIGetValue(".\Messe.ini", "Anschrift", "Ort")
      TB_Ort.Text = M_Ort
    Catch

    End Try
    Try
      M_Kontakt = INIGetValue(".\Messe.ini", "Anschrift", "Kontakt")
      TB_Kontakt.Text = M_Kontakt
    Catch

    End Try
    Try
      M_Bemerkung = INIGetValue(".\Messe.ini", "Anschrift", "Bemerkung")
      TB_Bem.Text = M_Bemerkung
    Catch

    End Try

    ' Filling the boxes above fired their TextChanged handlers, so the flag is cleared here;
    ' otherwise closing would always ask to save.
    Change = 0
  End Sub
  ''' <summary>
  ''' Colours each list entry by the gender value in its file, using the three colour names read
  ''' from Config.ini.
  ''' </summary>
  Public Sub Geschlechter_Farbig()
    Dim Farbe01 As Color
    Dim Farbe10 As Color
    Dim Farbe001 As Color

    Try
      ' A name outside the eleven listed leaves the local at its default, Color.Empty.
      If O_Farbig01 = "Schwarz" Then Farbe01 = Color.Black
      If O_Farbig01 = "Blau" Then Farbe01 = Color.Blue
      If O_Farbig01 = "Rot" Then Farbe01 = Color.Red
      If O_Farbig01 = "Gelb" Then Farbe01 = Color.Yellow
      If O_Farbig01 = "Grün" Then Farbe01 = Color.Green
      If O_Farbig01 = "Rosa" Then Farbe01 = Color.Pink
      If O_Farbig01 = "Orange" Then Farbe01 = Color.Orange
      If O_Farbig01 = "Khaki" Then Farbe01 = Color.Khaki
      If O_Farbig01 = "Hellblau" Then Farbe01 = Color.Cyan
      If O_Farbig01 = "Lila" Then Farbe01 = Color.DarkViolet
      If O_Farbig01 = "Braun" Then Farbe01 = Color.Chocolate

      If O_Farbig10 = "Schwarz" Then Farbe10 = Color.Black
      If O_Farbig10 = "Blau" Then Farbe10 = Color.Blue
      If O_Farbig10 = "Rot" Then Farbe10 = Color.Red
      If O_Farbig10 = "Gelb" Then Farbe10 = Color.Yellow
      If O_Farbig10 = "Grün" Then Farbe10 = Color.Green
      If O_Farbig10 = "Rosa" Then Farbe10 = Color.Pink
      If O_Farbig10 = "Orange" Then Farbe10 = Color.Orange
      If O_Farbig10 = "Khaki" Then Farbe10 = Color.Khaki
      If O_Farbig10 = "Hellblau" Then Farbe10 = Color.Cyan
      If O_Farbig10 = "Lila" Then Farbe10 = Color.DarkViolet
      If O_Farbig10 = "Braun" Then Farbe10 = Color.Chocolate

      If O_Farbig001 = "Schwarz" Then Farbe001 = Color.Black
      If O_Farbig001 = "Blau" Then Farbe001 = Color.Blue
      If O_Farbig001 = "Rot" Then Farbe001 = Color.Red
      If O_Farbig001 = "Gelb" Then Farbe001 = Color.Yellow
      If O_Farbig001 = "Grün" Then Farbe001 = Color.Green
      If O_Farbig001 = "Rosa" Then Farbe001 = Color.Pink
      If O_Farbig001 = "Orange" Then Farbe001 = Color.Orange
      If O_Farbig001 = "Khaki" Then Farbe001 = Color.Khaki
      If O_Farbig001 = "Hellblau" Then Farbe001 = Color.Cyan
      If O_Farbig001 = "Lila" Then Farbe001 = Color.DarkViolet
      If O_Farbig001 = "Braun" Then Farbe001 = Color.Chocolate

      ' Files are opened under AppPathV, the folder the load step lists them from.
      For z = 0 To LV_Namen.Items.Count - 1
        Try
        ' Files are read in the system ANSI code page, the same as in the print routine.
        Sreader = New System.IO.StreamReader(AppPathV & "\" & LV_Namen.Items(z).Text, System.Text.Encoding.Default)

        strContents = Sreader.ReadToEnd()  '' Den Current Inhalt zurückgeben
        Sreader.Close()
        Text1 = Split(strContents, vbCrLf)
        ' The gender is the text after the first space on the third line. For "Geschlecht 0.1",
        ' InStr gives 11, Mid from 11 returns " 0.1", and Trim leaves "0.1". Any other value
        ' leaves the item's colour unchanged.
        If Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "0.1" Then
          LV_Namen.Items(z).ForeColor = Farbe01
        ElseIf Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "1.0" Then
          LV_Namen.Items(z).ForeColor = Farbe10
        ElseIf Trim(Mid(Text1(2), InStr(1, Text1(2), " "), 999)) = "0.0.1" Then
          LV_Namen.Items(z).ForeColor = Farbe001
        End If
        Catch
          ' A file with fewer than three lines, or with no space on the third, makes Text1(2) or
          ' Mid throw (Mid rejects a start of 0). That entry is skipped and the loop goes on.
          If Sreader IsNot Nothing Then Sreader.Close()
        End Try
      Next
    Catch
    End Try
  End Sub
  ''' <summary>
  ''' Inverts every entry's check mark rather than checking all of them: with two of five checked,
  ''' afterwards only the other three are checked.
  ''' </summary>
  Private Sub Btn_Alle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Alle.Click
    Try
      For Each item As ListViewItem In LV_Namen.Items
        If item.Checked Then
          item.Checked = False
        Else
          item.Checked = True
        End If
      Next
    Catch
    End Try
  End Sub

  Private Sub Btn_Druck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Druck.Click


    ' Without at least one checked entry there is nothing to print, and PrintPage would stop on
    ' its first cell.
    If LV_Namen.CheckedItems.Count < 1 Then
      MsgBox("Bitte wählen Sie mind. 1 Tier aus!", MsgBoxStyle.Information, "Auswahl...")
      Exit Sub
    End If

    ' TopMost is dropped so the preview or print dialogs can appear above this form; both exits
    ' below set it back.
    Me.TopMost = False
    Dim AppPath As String = AppPathV
    ' An empty Drucker2 falls back to Drucker before it is handed to the print document.
    If Drucker2 = "" Then Drucker2 = Drucker
    Aufzucht.PrinterSettings.PrinterName = Drucker2
    If CB_Preview.Checked = True Then
      ' A missing printer is reported only for preview; direct printing passes Aufzucht to Drucken
      ' with whatever name was set.
      If Drucker2 = Nothing Then
        MsgBox("Sie haben noch keinen Drucker in den Stammdaten hinterlegt!", MsgBoxStyle.Critical, "Drucken...")
        Me.TopMost = True
        Exit Sub
      End If
      Try
        ' The preview window fills the primary screen at 100% zoom. Sizing failures are ignored
        ' and the preview still opens.
        PP_Aufzucht.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        PP_Aufzucht.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        PP_Aufzucht.PrintPreviewControl.Zoom = 1
      Catch
      End Try
      PP_Aufzucht.ShowDialog()
    Else
      Drucken(Aufzucht)
    End If
    Me.TopMost = True
  End Sub

  Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
    ' Values are written to Messe.ini only when a field changed and the user answers Yes. A write
    ' error shows its message, and the form closes anyway.
    If Change = 1 Then
      If MsgBox("Es wurden Änderungen an den Textfeldern vorgenommen" & vbCrLf & _
                "Sollen die Änderungen gespeichert werden?", vbYesNo, "Änderungen durchgeführt...") = vbYes Then
        Try
          M_wissname = TB_wissname.Text
          M_schutz = TB_Schutz.Text
          M_NZ = TB_Nachzucht.Text
          M_Wildfang = CB_Wildfang.Text
          M_Verbreitung = TB_Verbreitung.Text
          M_Groesse = TB_Size.Text
          M_Nahrung = TB_Feed.Text
          M_Alter = TB_Years.Text
          M_Name = TB_Name.Text
          M_Strasse = TB_Strasse.Text
          M_Ort = TB_Ort.Text
          M_Kontakt = TB_Kontakt.Text
          M_Bemerkung = TB_Bem.Text

          INISetValue(".\Messe.ini", "Allgemein", "Wissenschaftlicher Name", M_wissname)
          INISetValue(".\Messe.ini", "Allgemein", "Schutzstatus", M_schutz)
          INISetValue(".\Messe.ini", "Allgemein", "Nachzucht", M_NZ)
          INISetValue(".\Messe.ini", "Allgemein", "Wildfang", M_Wildfang)
          INISetValue(".\Messe.ini", "Allgemein", "Verbreitung", M_Verbreitung)
          INISetValue(".\Messe.ini", "Allgemein", "Groesse", M_Groesse)
          INISetValue(".\Messe.ini", "Allgemein", "Nahrung", M_Nahrung)
          INISetValue(".\Messe.ini", "Allgemein", "Alter", M_Alter)
          INISetValue(".\Messe.ini", "Anschrift", "Name", M_Name)
          INISetValue(".\Messe.ini", "Anschrift", "Strasse", M_Strasse)
          INISetValue(".\Messe.ini", "Anschrift", "Ort", M_Ort)
          INISetValue(".\Messe.ini", "Anschrift", "Kontakt", M_Kontakt)
          INISetValue(".\Messe.ini", "Anschrift", "Bemerkung", M_Bemerkung)
        Catch
          MsgBox(Err.Description)
        End Try
      End If
    End If
    Me.Close()
  End Sub

  ''' <summary>
  ''' Draws one page of up to six labels, in three rows of two, each 300 by 310 units. They start at
  ''' (60, 30), columns are 400 apart and rows 330 apart, so the second column begins at x 460 and
  ''' the third row at y 690.
  ''' </summary>
  Private Sub Aufzucht_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Aufzucht.PrintPage

    Dim CI As Integer
    Dim myFont06 As New Font("Arial", 6)
    Dim myFont06F As New Font("Arial", 6, FontStyle.Bold)
    Dim myFont06U As New Font("Arial", 6, FontStyle.Underline)
    Dim myFont07 As New Font("Arial", 7)
    Dim myFont07F As New Font("Arial", 7, FontStyle.Bold)
    Dim myFont As New Font("Arial", 10)
    Dim myFontF As New Font("Arial", 10, FontStyle.Bold)
    Dim myFont12 As New Font("Arial", 12, FontStyle.Bold)
    Dim myFont_h As New Font("Arial", 24, FontStyle.Bold)
    Dim myPen As Pen = New Pen(Drawing.Color.Black, 1)
    Try
    Dim Codeart As String
    Dim Zeichnung As String
    Dim ZX As Integer = 60
    Dim ZY As Integer = 30

    Dim Color1 As Color = New Color
    Dim Color2 As Color = New Color

    Dim grafik As Graphics = e.Graphics

    Color1 = Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B)
    Color2 = Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B)

    Dim Startpfad As String = AppPathV
    Zeichnung = ""
    Codeart = ""
    Dim Key As String
    Dim Rowx As DataRow
    Dim SizeX As SizeF
    Dim SizeXI As String
    Dim MyRectangle, MyRectangle1 As Rectangle

    TableD = New DataTable
    TableD.Columns.Add("ID", Type.GetType("System.Int32"))
    TableD.Columns.Add("Text", Type.GetType("System.String"))


    ' The local CI starts at 0 on each call, so IDs run from 0 to n-1; only column 1, the file
    ' name, is read back.
    For Each item In LV_Namen.CheckedItems
      Rowx = TableD.NewRow()
      Rowx(0) = CI
      Rowx(1) = item.Text
      TableD.Rows.Add(Rowx)
      CI += 1
    Next


    ' Each cell takes the next checked entry. When Anz passes the number checked, Anz resets and
    ' the handler returns with HasMorePages left false, which ends the job. With 8 entries, page
    ' one takes 1 to 6 and asks for another page; page two prints 7 and 8 and stops at the ninth
    ' cell.
    For z = 1 To 3
      For v = 1 To 2
        Anz = Anz + 1
        If Anz > LV_Namen.CheckedItems.Count Then
          Anz = 0
          Exit Sub
        End If

        Key = TableD.Rows(Anz - 1).Item(1)

        ' Nothing here catches a missing or unreadable file; the outer Catch resets Anz and
        ' rethrows.
        Sreader = New System.IO.StreamReader(Startpfad & "\" & Key, System.Text.Encoding.Default)

        strContents = Sreader.ReadToEnd
        Sreader.Close()
        Try
          ' Strips the extension for the printed name: in "Tier A.csx", ".csx" starts at 7, so Mid
          ' takes 6 characters and gives "Tier A". If ".csx" is absent, InStr gives 0, Mid gets a
          ' length of -1 and throws, and the full name is used instead.
          Dateiname = Trim(Mid(Key, 1, InStr(Key, ".csx") - 1))
        Catch
          Dateiname = Key
        End Try

        SizeX = grafik.MeasureString(Dateiname, myFont07F)
        SizeXI = SizeX.Width
        SizeXI = (240 - SizeXI) / 2

        Text1 = Split(strContents, vbCrLf)
        MyRectangle = New Rectangle(ZX, ZY, 300, 310)
        MyRectangle1 = New Rectangle(ZX, ZY + 20, 300, 310)
        Dim GradientBrush As New System.Drawing.Drawing2D.LinearGradientBrush(MyRectangle, Drawing.Color.FromArgb(A_Farbe1_R, A_Farbe1_G, A_Farbe1_B), Drawing.Color.FromArgb(A_Farbe2_R, A_Farbe2_G, A_Farbe2_B), System.Drawing.Drawing2D.LinearGradientMode.Vertical)
        grafik.DrawRectangle(myPen, ZX, ZY, 300, 310)

        e.Graphics.FillRectangle(GradientBrush, MyRectangle)
        GradientBrush.Dispose()
        grafik.DrawString("wissenschaftlicher Name / scientific name: ", myFont06, Brushes.Black, ZX, ZY + 2)
        grafik.DrawLine(myPen, ZX + 2, ZY + 11, ZX + 296, ZY + 11)

        grafik.DrawString(TB_wissname.Text, myFont07F, Brushes.Black, ZX, ZY + 12)
        grafik.DrawString("Schutzstatus / protection status: ", myFont06, Brushes.Black, ZX, ZY + 25)
        grafik.DrawLine(myPen, ZX + 2, ZY + 34, ZX + 296, ZY + 34)
        grafik.DrawString(TB_Schutz.Text, myFont07F, Brushes.Black, ZX, ZY + 35)

        Dim tf As Integer
        Try
          ' The size box is read as centimetres and converted to inches, then rounded into an
          ' Integer: "30" gives 11.81, stored as 12. Empty text can't convert, so tf becomes 0.
          tf = TB_Size.Text / 2.54
        Catch
          tf = 0
        End Try
        grafik.DrawString("Adultgröße / adult size : (max.)", myFont06, Brushes.Black, ZX + 180, ZY + 25)

        ' A size under about 1.27 cm rounds to 0 inches, so only the centimetre value is shown,
        ' just as for empty text.
        If tf > 0 Then
          grafik.DrawString(TB_Size.Text & " cm / " & tf & " inch", myFont07F, Brushes.Black, ZX + 180, ZY + 35)
        Else
          grafik.DrawString(TB_Size.Text & " cm", myFont07F, Brushes.Black, ZX + 180, ZY + 35)
        End If

        grafik.DrawString("Nachzucht / offspring: ", myFont06, Brushes.Black, ZX, ZY + 48)
        grafik.DrawLine(myPen, ZX + 2, ZY + 57, ZX + 296, ZY + 57)
        grafik.DrawString(TB_Nachzucht.Text, myFont07F, Brushes.Black, ZX, ZY + 58)
        grafik.DrawString("Wildfang / wildcatch: ", myFont06, Brushes.Black, ZX + 180, ZY + 48)
        grafik.DrawString(CB_Wildfang.Text, myFont07F, Brushes.Black, ZX + 180, ZY + 58)

        grafik.DrawString("Verbreitung / distribution: ", myFont06, Brushes.Black, ZX, ZY + 71)
        grafik.DrawLine(myPen, ZX + 2, ZY + 80, ZX + 296, ZY + 80)
        grafik.DrawString(TB_Verbreitung.Text, myFont07F, Brushes.Black, ZX, ZY + 81)


        grafik.DrawString("Nahrung / food: ", myFont06, Brushes.Black, ZX + 180, ZY + 94)
        grafik.DrawLine(myPen, ZX + 2, ZY + 103, ZX + 296, ZY + 103)
        grafik.DrawString(TB_Feed.Text, myFont07F, Brushes.Black, ZX + 180, ZY + 104)
        grafik.DrawString("max. Lebenserwartung / max. life expectancy: ", myFont06, Brushes.Black, ZX, ZY + 94)
        grafik.DrawString(TB_Years.Text & " Jahre / years", myFont07F, Brushes.Black, ZX, ZY + 104)

        Try
          ' Each optional field is drawn only when its check box is on. If the file line is
          ' missing or has no space, the catch still draws the caption and rule, leaving an empty
          ' field to write in.
          If CB_Geboren.Checked = True Then
            grafik.DrawString("Geburtsdatum / date of birth: ", myFont06, Brushes.Black, ZX, ZY + 117)
            ' Draws the second line from its first space onward, with the leading space kept.
            grafik.DrawString(Mid(Text1(1), InStr(1, Text1(1), " "), 999), myFont07F, Brushes.Black, ZX, ZY + 127)
            grafik.DrawLine(myPen, ZX + 2, ZY + 126, ZX + 296, ZY + 126)
          End If
        Catch
          grafik.DrawString("Geburtsdatum / date of birth: ", myFont06, Brushes.Black, ZX, ZY + 117)
          grafik.DrawLine(myPen, ZX + 2, ZY + 126, ZX + 296, ZY + 126)
        End Try

        Try

          ' Runs whether or not CB_Geboren is checked. The second line is parsed as a date in the
          ' thread's current culture, then written again 80 units to the right in en-US format,
          ' after which the thread culture is set to de-DE. If parsing fails, nothing extra is
          ' drawn.
          Dim ta As Date = CDate(Mid(Text1(1), InStr(1, Text1(1), " "), 999))
          Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
          grafik.DrawString(CStr(ta), myFont07F, Brushes.Black, ZX + 80, ZY + 127)
          Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")

        Catch

        End Try


        Try
          If CB_Gender.Checked = True Then
            grafik.DrawString("Geschlecht / gender: ", myFont06, Brushes.Black, ZX + 180, ZY + 117)
            grafik.DrawString(Mid(Text1(2), InStr(1, Text1(2), " "), 999), myFont07F, Brushes.Black, ZX + 180, ZY + 127)
            grafik.DrawLine(myPen, ZX + 2, ZY + 126, ZX + 296, ZY + 126)
          End If
        Catch
          grafik.DrawString("Geschlecht / gender: ", myFont06, Brushes.Black, ZX + 180, ZY + 117)
        End Try

        Try
          If CB_Bezeichnung.Checked = True Then
            SizeX = grafik.MeasureString(Mid(Text1(18), InStr(1, Text1(18), " "), 999), myFont07F)
            SizeXI = SizeX.Width

            grafik.DrawString("Züchter-Bezeichnung / breeder description: ", myFont06, Brushes.Black, ZX, ZY + 140)
            grafik.DrawLine(myPen, ZX + 2, ZY + 149, ZX + 296, ZY + 149)
            ' The breeder description is the file name without its extension, cut to 59
            ' characters, rather than a line from the file.
            grafik.DrawString(Mid(Dateiname, 1, 59), myFont07F, Brushes.Black, ZX, ZY + 150)
          End If
        Catch
          grafik.DrawString("Züchter-Bezeichnung / breeder description: ", myFont06, Brushes.Black, ZX, ZY + 140)
          grafik.DrawLine(myPen, ZX + 2, ZY + 149, ZX + 296, ZY + 149)
        End Try
        Try
          If CB_Zeichnung.Checked = True Then
            grafik.DrawString("Zeichnung / morph: ", myFont06, Brushes.Black, ZX, ZY + 163)
            ' The morph is the fourth line from its first space, limited to 59 characters
            ' including that space.
            grafik.DrawString(Mid(Text1(3), InStr(1, Text1(3), " "), 59), myFont07F, Brushes.Black, ZX, ZY + 173)
            grafik.DrawLine(myPen, ZX + 2, ZY + 172, ZX + 296, ZY + 172)
          End If
        Catch
          grafik.DrawString("Zeichnung / morph: ", myFont06, Brushes.Black, ZX, ZY + 163)
          grafik.DrawLine(myPen, ZX + 2, ZY + 172, ZX + 296, ZY + 172)
        End Try

        Try
          grafik.DrawString("Kontaktdaten / contact: ", myFont06, Brushes.Black, ZX, ZY + 186)
          grafik.DrawLine(myPen, ZX + 2, ZY + 195, ZX + 296, ZY + 195)

          grafik.DrawString(TB_Name.Text, myFont07F, Brushes.Black, ZX, ZY + 196)
          grafik.DrawString(TB_Strasse.Text, myFont07F, Brushes.Black, ZX, ZY + 211)
          grafik.DrawString(TB_Ort.Text, myFont07F, Brushes.Black, ZX, ZY + 226)
          grafik.DrawString(TB_Kontakt.Text, myFont07F, Brushes.Black, ZX, ZY + 241)
          grafik.DrawString(TB_Bem.Text, myFont07F, Brushes.Black, ZX, ZY + 256)
        Catch
          grafik.DrawString("Kontaktdaten / contact: ", myFont06, Brushes.Black, ZX, ZY + 186)
          grafik.DrawLine(myPen, ZX + 2, ZY + 195, ZX + 296, ZY + 195)
        End Try
        ' Only the price caption is printed; the area below it stays blank.
        If CB_Price.Checked = True Then
          grafik.DrawString("Preis / price: ", myFont06, Brushes.Black, ZX, ZY + 279)
        End If
        ' Moves to the next column; after two columns the row loop resets x and moves down 330.
        ZX = ZX + 400

      Next
      ZX = 60
      ZY = ZY + 330
    Next

    ' Reached only when all six cells were filled. With exactly 6 entries, Anz is 6, so no more
    ' pages are requested and Anz is reset for the next job.
    If Anz < LV_Namen.CheckedItems.Count Then
      e.HasMorePages = True
    Else
      e.HasMorePages = False
      Anz = 0
    End If
    Catch
      ' Resetting before rethrowing makes the next print start again with the first checked entry.
      Anz = 0
      Throw
    Finally
      ' Finally also runs on the Exit Sub inside the cell loop, so the fonts and pen made for this
      ' page are released on every path.
      myFont06.Dispose()
      myFont06F.Dispose()
      myFont06U.Dispose()
      myFont07.Dispose()
      myFont07F.Dispose()
      myFont.Dispose()
      myFontF.Dispose()
      myFont12.Dispose()
      myFont_h.Dispose()
      myPen.Dispose()
    End Try

  End Sub
  ''' <summary>
  ''' Meant for KeyPress: e is late bound, so KeyChar and Handled are resolved at run time. Digits
  ''' 0-9 (codes 48 to 57) and Backspace (8) pass; any other key is marked handled so the box drops
  ''' it, and a message is shown.
  ''' </summary>
  Public Sub Valuecheck(ByVal e As Object)

    ' Nummern (0 - 9) und Backspace erlauben, ansonsten Meldung

    If ((Asc(e.KeyChar) >= 48) AndAlso (Asc(e.KeyChar) <= 57)) OrElse _
    (Asc(e.KeyChar) = 8) Then : Exit Sub : End If
    e.Handled = True
    MsgBox("Ungültiger Wert - Nur Zahlen zwischen 0-9")
  End Sub


  ''' <summary>
  ''' Each edit handler only sets the Change flag that Btn_Close checks.
  ''' </summary>
  Private Sub TB_wissname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_wissname.TextChanged
    Change = 1
  End Sub

  Private Sub TB_Schutz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Schutz.TextChanged
    Change = 1
  End Sub

  Private Sub TB_Nachzucht_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Nachzucht.TextChanged
    Change = 1
  End Sub

  Private Sub CB_Wildfang_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Wildfang.SelectedIndexChanged
    Change = 1
  End Sub

  Private Sub TB_Verbreitung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Verbreitung.TextChanged
    Change = 1
  End Sub

  ''' <summary>
  ''' Typed keys in the size and age boxes are filtered through Valuecheck.
  ''' </summary>
  Private Sub TB_Size_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Size.KeyPress
    Valuecheck(e)
  End Sub

  Private Sub TB_Size_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Size.TextChanged
    Change = 1
  End Sub

  Private Sub TB_Feed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Feed.TextChanged
    Change = 1
  End Sub

  Private Sub TB_Years_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Years.KeyPress
    Valuecheck(e)
  End Sub

  Private Sub TB_Years_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Years.TextChanged
    Change = 1
  End Sub

  Private Sub TB_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Name.TextChanged
    Change = 1
  End Sub

  Private Sub TB_Strasse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Strasse.TextChanged
    Change = 1
  End Sub

  Private Sub TB_Ort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Ort.TextChanged
    Change = 1
  End Sub

  Private Sub TB_Kontakt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Kontakt.TextChanged
    Change = 1
  End Sub

  Private Sub TB_Bem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Bem.TextChanged
    Change = 1
  End Sub
End Class
