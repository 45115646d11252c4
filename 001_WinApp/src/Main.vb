Imports System.IO                         'Import zum Lesen und Schreiben in Dateien
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Btn_Steckbrief As System.Windows.Forms.Button
    Friend WithEvents LizenzEinlesenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFD_License As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Lbl_PreisFT As System.Windows.Forms.Label
    Friend WithEvents Lbl_PreisFTS As System.Windows.Forms.Label
    Friend WithEvents TB_Bildpfad As System.Windows.Forms.TextBox
    Friend WithEvents DuplizierenFortlaufenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The same threading rule as BGW1 applies here: no control access inside DoWork, and no second
    ''' RunWorkerAsync while IsBusy is True.
    ''' </summary>
    Friend WithEvents BGW_Update As System.ComponentModel.BackgroundWorker
    Friend WithEvents VerkaufsNamensschildMesseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until it is assigned or sized with ReDim.
    ''' </summary>
    Public ChildNodes() As TreeNodeCollection
    Public NeueSchlange As Integer
    '####################Dateiaktionen ###################################
    Public objDateiMacher As StreamWriter
    ''' <summary>
    ''' An open reader holds a handle on its file until Close or Dispose is called. While it stays
    ''' open, writing to the same path can fail with an IOException. This field lives as long as the
    ''' form, so whoever opens it must close it on every path, including after an exception.
    ''' </summary>
    Public objDateiLeser As StreamReader
    Public AppPath As String


    'Hier werden die benötigten Variablen für die LV und Dateiaktionen festgelegt...
    Public LVELISAZeile As Integer
    Public LVHAUTZeile As Integer
    Public LVDetailZeile As Integer
    Public LVGewichtZeile As Integer
    Public LVGelegeZeile As Integer

    Public SSName As String
    Public SubItem As ListViewItem
    ''' <summary>
    ''' These arrays are Nothing until assigned, for example by Split. Reading Length or an index
    ''' before that throws NullReferenceException. Splitting an empty string still yields one
    ''' element, not zero.
    ''' </summary>
    Public Text2() As String
    Public Text3() As String
    Public TextFT() As String
    Public BildS As String
    ''' <summary>
    ''' Dim at class level is Private, so col is reachable only inside Main, unlike the Public
    ''' fields around it.
    ''' </summary>
    Dim col As Integer
    Public StartX As Integer
    Public StartY As Integer
    '############### In den Temp Properties werden die Änderungen im Hintergrund festgehalten, um sie dem User als Registerkarte anzuzeigen (Wie Browser)
    'die Werte werden beim Erstellen und beim Speichern übergeben
    Public T_Eltern01 As String
    ''' <summary>
    ''' These strings start as Nothing. The Visual Basic = operator treats Nothing and "" as equal,
    ''' so comparing an unset field with an empty text box gives True.
    ''' </summary>
    Public T_Eltern10 As String
    Public T_DOB As String
    Public T_Zeichnung As String
    Public T_IntFutter As String
    Public T_Kaufam As String
    Public T_KaufPreis As String
    Public T_KaufVon As String
    Public T_VKaufAm As String
    Public T_VKaufAn As String
    Public T_VKaufPreis As String

    Public sPwd As String
    Public AK As Integer


    Public PBBild As String

    Public TextK24() As String
    Public TextKN() As String
    Dim words() As String  'Liste die alle Wörter enthält
    Public Text1() As String
    Public TextB() As String

    Public VersionT() As String

    ''' <summary>
    ''' The same ownership rule as objDateiLeser applies: close it before the file is written again.
    ''' </summary>
    Public Sreader As StreamReader
    Public strContents As String
    Public TextS() As String
    ''' <summary>
    ''' A Visual Basic event can only be raised with RaiseEvent from inside Main. Outside code can
    ''' only attach handlers, through AddHandler or a WithEvents reference to the form.
    ''' </summary>
    Public Event SelectedIndexChanging As EventHandler(Of ListViewItemSelectionChangedEventArgs)

    '############################### Vergrößern der Form bei Klick auf das Bild, und wieder zurück
    Public FormbreiteS As Integer
    Public FormhöheS As Integer
    ''' <summary>
    ''' These are held as Double, unlike the Integer sizes above. Converting back to an Integer with
    ''' CInt or an implicit conversion rounds halves to even, so 412.5 gives 412 and 413.5 gives
    ''' 414.
    ''' </summary>
    Public FormbreiteW As Double
    Public FormbreiteH As Double
    ''' <summary>
    ''' Nothing while no search match has been found, so callers must check it before use.
    ''' </summary>
    Public selNode As TreeNode 'Dieser Node wird in der Suche verwendet. Wird aufgewertet, wenn alle Werte übereinstimmen.

    Private Changed As Boolean
    ''' <summary>
    ''' An Integer field starts at 0, which is also the first valid index of a list.
    ''' </summary>
    Private Zeiger As Integer

End Class
