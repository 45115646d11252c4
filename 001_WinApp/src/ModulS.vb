' Holds the application's shared state as module-level fields and provides helpers that read and
' write INI settings, colour forms from .\Config.ini and route printing out of print previews.
' Hintergrundfarbe reads its colour and watermark settings through INIGetValue and then walks a
' form's controls. It uses the shared fields Ctl, CtlTpg, CtlGrp, TPc and Grp as loop variables,
' so after a call they still point at the last controls visited. Vorschau_Drucken wires a
' preview's toolbar to Vorschau_Druckschaltflaeche, which passes the preview's document to
' Drucken.
Imports Microsoft.Win32.Registry
Imports System
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.IO.FileStream
Imports System.IO.File
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Net.Mail


Module ModulS

    Public Demo As Integer = 0
    Public Counter As Integer = 0
    Public CounterT As Integer = 0
    Public Intervallgrund As String = ""
    Public IntervallTier As String = ""

    Public ImportSchalter As Integer = 0
    ''' <summary>
    ''' Created during the module's static initialization, so a Main instance exists once any module
    ''' member is first used; it is a different object from the Main default instance that
    ''' Hintergrundfarbe changes.
    ''' </summary>
    Public frmMain As New Main()
    '######################################################

    Public Bildname, Bildpfad As String
    Public NDatei, NPfad As String
    Public Drucker, Drucker2 As String
    Public Backup As Integer
    Public BackupHD As Date
    Public AppPathV As String
    '------------ FTP
    Public RF_K24 As String = "/werbung.txt"
    ''' <summary>
    ''' The remote names start with a slash, while the matching LF_ names are bare file names and
    ''' resolve against the current working directory.
    ''' </summary>
    Public RF_KN As String = "/kn.txt"
    Public LF_K24 As String = "werbung.txt"
    Public LF_KN As String = "KN.txt"
    '------------
    ' Pfadeinstellung
    Public Bildpfad01 As String
    Public Bildpfad02 As String
    Public Bildpfad03 As String
    Public Bildpfad04 As String
    Public Bildpfad05 As String
    Public Bildpfad06 As String
    Public Bildpfad07 As String
    Public Bildpfad08 As String
    Public Bildpfad09 As String
    Public Bildpfad10 As String
    ' Allgemeine

    Public CounterOP As Single
    '######################################################

    Structure DFutter
        Dim Tierart As String
        Dim Anzahl As Integer
    End Structure
    ''' <summary>
    ''' An upper bound of 99 gives 100 entries, indexed 0 to 99. The elements are structures, so a
    ''' field must be changed through the array index; changing a copied variable does not update
    ''' the array.
    ''' </summary>
    Public Futter_Daten(99) As DFutter

    Structure Intervall
        Dim Datum As Date
        Dim FIntervall As Integer
    End Structure
    ''' <summary>
    ''' An upper bound of 999 gives 1000 entries, indexed 0 to 999.
    ''' </summary>
    Public Futter_Intervall(999) As Intervall


    ' Allgemeine Variablen

    Public Verpaarung As String
    Public VerpaarungZ As String
    Public VerpaarungG As String
    Public O_GI As Boolean
    Public FileX As String
    Public TierStatus As String
    ' Dateinamen für Bild-Historie
    Public DateinameX As String
    Public DateinameY As String
    Public DateinameX1 As String
    Public DateinameY1 As String
    ' Bildname für Tätigkeit
    Public NeuerName As Integer
    ' Verkaufstext
    Public Verkaufstext As Integer
    Public ZBez As String
    Public VerkaufAus As Integer
    ' Tiere klonen
    Public KlonenX As Integer

    ' Makros
    Public M_wissname As String
    Public M_schutz As String
    Public M_NZ As String
    Public M_Wildfang As String
    Public M_Verbreitung As String
    Public M_Groesse As String
    Public M_Nahrung As String
    Public M_Alter As String
    Public M_Name As String
    Public M_Strasse As String
    Public M_Ort As String
    Public M_Kontakt As String
    Public M_Bemerkung As String

    ' Variable Unternehmen

    Public O_Firma As String
    Public O_Name1 As String
    Public O_StrNr As String
    Public O_PLZOrt As String
    Public O_Telefon As String
    Public O_AbgabeT As String
    Public O_Logo As String
    Public O_Stempel As String
    Public O_Watermark As String
    Public O_Tel As String
    Public O_Mail As String
    Public O_Homepage As String
    Public O_Banner As Boolean
    Public O_Futter As Boolean
    Public O_Breite As Integer
    Public O_Hoehe As Integer
    Public O_AutostartWindows As Boolean
    Public O_HintergrundR As Integer
    Public O_HintergrundG As Integer
    Public O_HintergrundB As Integer
    Public O_HintergrundBild As Boolean
    Public O_Farbig As Boolean
    Public O_Farbig01 As String
    Public O_Farbig10 As String
    Public O_Farbig001 As String
    Public O_Autosave As Boolean
    Public O_Farbe1_R As Integer
    Public O_Farbe1_G As Integer
    Public O_Farbe1_B As Integer
    Public O_Farbe2_R As Integer
    Public O_Farbe2_G As Integer
    Public O_Farbe2_B As Integer
    Public O_Gattung As String
    Public O_Futterbestaende As Boolean
    Public O_FarbeP_R As Integer
    Public O_FarbeP_G As Integer
    Public O_FarbeP_B As Integer
    Public O_News As Integer
    Public O_BPath As String

    Public O_RandL As Integer
    Public O_Gewicht As Integer

    Public O_Waehrung As String
    Public O_Update As Integer
    Public O_Backup As Integer
    Public O_StatNormal As Integer
    Public O_ImagePixel As Integer
    '
    Public D_Farbe1_R As Integer
    Public D_Farbe1_G As Integer
    Public D_Farbe1_B As Integer
    Public D_Farbe2_R As Integer
    Public D_Farbe2_G As Integer
    Public D_Farbe2_B As Integer
    ' Druckfarben
    Public D_Farbe3_R As Integer
    Public D_Farbe3_G As Integer
    Public D_Farbe3_B As Integer
    'Korn, Knospen
    Public K_Korni As String
    Public K_Name As String
    Public K_Datum As String
    Public K_Preis As String
    'Geburten, Schlupf
    Public GelegeD As String
    Public GelegeA As String
    Public SchlupfD As String
    Public SchlupfA As String
    Public SchlupfG As Integer
    Public GelegeI As Integer

    ' Werbetexte für die Unterseite
    Public WT_K24_1 As String
    Public WT_K24_2 As String
    Public WT_K24_3 As String
    Public WT_KN_1 As String
    Public WT_KN_2 As String
    Public WT_KN_3 As String
    ' Struktur Texte mit Gendervariabeln

    Public G1 As String
    Public G201 As String
    Public G210 As String
    Public G30101 As String
    Public G30110 As String
    Public G31001 As String
    Public G31010 As String
    Public G201Z As String
    Public G210Z As String
    Public G30101Z As String
    Public G30110Z As String
    Public G31001Z As String
    Public G31010Z As String
    Public G4010101 As String
    Public G4010110 As String
    Public G4011001 As String
    Public G4011010 As String
    Public G4100101 As String
    Public G4100110 As String
    Public G4101001 As String
    Public G4101010 As String
    Public G4010101Z As String
    Public G4010110Z As String
    Public G4011001Z As String
    Public G4011010Z As String
    Public G4100101Z As String
    Public G4100110Z As String
    Public G4101001Z As String
    Public G4101010Z As String
    Public GZ As String
    Public GENDER As String
    ' Arten-Dateien einlesen

    Public Snakesearch As String
    Public SnakeG As String
    Public HSName As String

    Public SB_Snake As String
    ' Suchbegriff Snake

    Public TextUpd() As String = Nothing
    'FTP-Übertragungsvariable

    Public sFTPU As String
    Public sFTPP As String
    Public SFTP As String
    'Übergabevariable SQL-Befehle
    Public Ctl As Control
    Public CtlTpg As Control
    Public CtlGrp As Control
    Public TPc As TabControl
    Public Grp As GroupBox
    Public MiS As MenuItem
    Public VersionU As String
    Public VersionP As String

    ''' <summary>
    ''' Passes a 256-character buffer to GetPrivateProfileString and keeps only as many characters
    ''' as the API reports it copied. A missing section or key falls back to the Nothing default and
    ''' returns an empty string. Values longer than 255 characters come back truncated.
    ''' </summary>
    Public Function INIGetValue(ByVal Path As String, ByVal Sect As String, ByVal Key As String) As String

        Dim ReturnValue As Long
        Dim RetVal As String
        Dim TempStr As String = Space(256)
        ReturnValue = GetPrivateProfileString(Sect, Key, Nothing, TempStr, 256, Path)
        ' Example: with HintergrundR=200 the count is 3, so the result is "200" without the
        ' trailing padding.
        RetVal = CStr(TempStr.Substring(0, CInt(ReturnValue)))
        Return RetVal

    End Function

    Public Sub INISetValue(ByVal Path As String, ByVal Sect As String, ByVal Key As String, ByVal Value As String)

        Dim ReturnValue As Long
        ' WritePrivateProfileString creates the file, section or key if it is absent; a Value of
        ' Nothing removes the key instead.
        ReturnValue = WritePrivateProfileString(Sect, Key, Value, Path)

    End Sub
    Public Sub Hintergrundfarbe(ByVal Formular As System.Windows.Forms.Form)
        ' Farbwerte auslesen

        Try
            ' CInt throws on an empty or non-numeric value, so a missing key lands in the Catch.
            ' There the form gets the system Control colour, and its children and the background
            ' image are left unchanged. Keys read before the failing one have already overwritten
            ' their O_ fields.
            O_HintergrundR = CInt(INIGetValue(".\Config.ini", "Design", "HintergrundR"))
            O_HintergrundG = CInt(INIGetValue(".\Config.ini", "Design", "HintergrundG"))
            O_HintergrundB = CInt(INIGetValue(".\Config.ini", "Design", "HintergrundB"))

        Catch

            Formular.BackColor = Drawing.Color.FromKnownColor(KnownColor.Control)
            Exit Sub
        End Try

        ' Brush für den Hintergrund
        Dim CB As Color = Color.FromArgb(O_HintergrundR, O_HintergrundG, O_HintergrundB)
        ' CB is built outside the Try, so a stored component outside 0 to 255, such as 300, makes
        ' Color.FromArgb throw to the caller before any control is coloured.
        Formular.BackColor = CB

        ' Walks only a fixed depth: direct children, the pages of a tab control and their direct
        ' controls, and the direct controls of group boxes on the form or on a tab page. Anything
        ' nested deeper keeps its own colour. Input-style controls turn white and all other
        ' controls take CB.
        For Each Ctl In Formular.Controls
            If TypeOf Ctl Is TextBox Then
                Ctl.BackColor = Drawing.Color.White
            ElseIf TypeOf Ctl Is ComboBox Then
                Ctl.BackColor = Drawing.Color.White
            ElseIf TypeOf Ctl Is RichTextBox Then
                Ctl.BackColor = Drawing.Color.White
            ElseIf TypeOf Ctl Is ListView Then
                Ctl.BackColor = Drawing.Color.White
            ElseIf TypeOf Ctl Is TabControl Then
                TPc = CType(Ctl, TabControl)
                For n As Integer = 0 To TPc.TabCount - 1
                    TPc.TabPages(n).BackColor = CB
                    For Each CtlTpg In TPc.TabPages(n).Controls
                        If TypeOf CtlTpg Is TextBox Then
                            CtlTpg.BackColor = Drawing.Color.White
                        ElseIf TypeOf CtlTpg Is ComboBox Then
                            CtlTpg.BackColor = Drawing.Color.White
                        ElseIf TypeOf CtlTpg Is ListView Then
                            CtlTpg.BackColor = Drawing.Color.White
                        ElseIf TypeOf CtlTpg Is RichTextBox Then
                            CtlTpg.BackColor = Drawing.Color.White
                        ElseIf TypeOf CtlTpg Is Label Then
                            ' A label on a tab page whose name begins with an underscore turns
                            ' silver; a label anywhere else takes CB like other controls.
                            If Mid(CtlTpg.Name, 1, 1) = "_" Then
                                CtlTpg.BackColor = Drawing.Color.Silver
                            Else
                                CtlTpg.BackColor = CB
                            End If
                        ElseIf TypeOf CtlTpg Is GroupBox Then
                            Grp = CType(CtlTpg, GroupBox)
                            Grp.BackColor = CB
                            ' ListView is not among the white types here, so a list view inside a
                            ' group box takes CB.
                            For Each CtlGrp In Grp.Controls
                                If TypeOf CtlGrp Is TextBox Then
                                    CtlGrp.BackColor = Drawing.Color.White
                                ElseIf TypeOf CtlGrp Is ComboBox Then
                                    CtlGrp.BackColor = Drawing.Color.White
                                ElseIf TypeOf CtlGrp Is RichTextBox Then
                                    CtlGrp.BackColor = Drawing.Color.White
                                Else
                                    CtlGrp.BackColor = CB
                                End If
                            Next
                        Else
                            CtlTpg.BackColor = CB
                        End If
                    Next
                Next
            ElseIf TypeOf Ctl Is GroupBox Then
                Grp = CType(Ctl, GroupBox)
                Grp.BackColor = CB
                For Each CtlGrp In Grp.Controls
                    If TypeOf CtlGrp Is TextBox Then
                        CtlGrp.BackColor = Drawing.Color.White
                    ElseIf TypeOf CtlGrp Is ComboBox Then
                        CtlGrp.BackColor = Drawing.Color.White
                    ElseIf TypeOf CtlGrp Is RichTextBox Then
                        CtlGrp.BackColor = Drawing.Color.White
                    Else
                        CtlGrp.BackColor = CB
                    End If
                Next
            Else
                Ctl.BackColor = CB
            End If
        Next

        ' Each remaining setting is read in its own Try, so one failure does not stop the others;
        ' a failed read leaves the field with its earlier value.
        Try
            O_Watermark = INIGetValue(".\Config.ini", "Stammdaten", "WasserZ")
        Catch

        End Try

        Try
            O_HintergrundBild = CBool(INIGetValue(".\Config.ini", "Design", "HintergrundBild"))
        Catch

        End Try

        Try
            If O_HintergrundBild = True Then
                ' The old image is kept until the new one has loaded. A failed Bitmap.FromFile
                ' therefore leaves the previous background in place, while a successful load
                ' disposes the old image. The loaded image keeps its file locked while it lives.
                ' The image goes to the Main default form, not to Formular.
                Dim AltesBild As Drawing.Image = Main.BackgroundImage
                Main.BackgroundImage = Bitmap.FromFile(O_Watermark)
                If AltesBild IsNot Nothing Then AltesBild.Dispose()
                Main.BackgroundImageLayout = ImageLayout.Zoom
            End If
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Every branch assigns white, so each direct child of the form turns white whatever its type,
    ''' and nested controls are not touched. The shared Ctl field serves as the loop variable.
    ''' </summary>
    Public Sub Resize(ByVal Formular As System.Windows.Forms.Form, ByVal Breite As Integer, ByVal Hoehe As Integer, ByVal AuflösungX As Integer, ByVal AuflösungY As Integer)

    
        For Each Ctl In Formular.Controls
            If TypeOf Ctl Is TextBox Then
                Ctl.BackColor = Drawing.Color.White
            ElseIf TypeOf Ctl Is ComboBox Then
                Ctl.BackColor = Drawing.Color.White
            ElseIf TypeOf Ctl Is RichTextBox Then
                Ctl.BackColor = Drawing.Color.White
            ElseIf TypeOf Ctl Is ListView Then
                Ctl.BackColor = Drawing.Color.White
            Else
                Ctl.BackColor = Drawing.Color.White
            End If
        Next

    End Sub

    ''' <summary>
    ''' Unter Mono druckt die Druckschaltfläche einer Vorschau nicht selbst: sie wird hier mit dem
    ''' Druck des Dokuments der Vorschau verbunden, bei wiederholtem Aufruf nur einmal.
    ''' </summary>
    Public Sub Vorschau_Drucken(ByVal Vorschau As PrintPreviewDialog)
        ' Only toolbars that are direct children of the dialog are found. Removing a handler that
        ' is not attached does nothing, so the first call just adds it, and later calls swap it
        ' for a single new subscription.
        For Each Leiste As ToolBar In Vorschau.Controls.OfType(Of ToolBar)()
            RemoveHandler Leiste.ButtonClick, AddressOf Vorschau_Druckschaltflaeche
            AddHandler Leiste.ButtonClick, AddressOf Vorschau_Druckschaltflaeche
        Next
    End Sub

    Private Sub Vorschau_Druckschaltflaeche(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs)
        ' The button at index 0 counts as the print button, and clicks on other buttons are
        ' ignored here. FindForm returns the containing dialog; if that is not a
        ' PrintPreviewDialog, the CType throws InvalidCastException.
        If CType(sender, ToolBar).Buttons.IndexOf(e.Button) = 0 Then
            Drucken(CType(CType(sender, ToolBar).FindForm(), PrintPreviewDialog).Document)
        End If
    End Sub

    ''' <summary>
    ''' Druckt ein Dokument auf seinem Drucker. Eine vorherige Vorschau lässt unter Mono ihre
    ''' Drucksteuerung am Dokument, die den Druck sonst wieder in die Vorschau schickte.
    ''' </summary>
    Public Sub Drucken(ByVal Dokument As System.Drawing.Printing.PrintDocument)
        ' The assignment stays on the document, so later Print calls on it also skip any preview
        ' controller and show no progress dialog.
        Dokument.PrintController = New System.Drawing.Printing.StandardPrintController
        Dokument.Print()
    End Sub
End Module
