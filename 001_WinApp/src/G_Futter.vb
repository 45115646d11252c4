' Holds the shared fields and designer plumbing for the G_Futter form, one part of a partial
' class. Its public fields are instance state that any code with a form reference can read or
' replace. The constructor builds the controls through InitializeComponent, and Dispose releases
' the designer's component container before the base form cleans up.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class G_Futter
    Inherits Form
#Region "Variablen"
    ''' <summary>
    ''' Parentheses on each name make all three String arrays; like Text1 below, they stay Nothing
    ''' until code assigns them.
    ''' </summary>
    Public Text2(), Text3(), TextFT() As String
    Public SubItem As ListViewItem
    Public Text1() As String
    Public Sreader As StreamReader
    Public strContents As String
    Public Dateiname As String
    Public AppPath As String
    Public BildS As String
    Public Schlange As String
    Public SchlangeCSX As String
    Public GattungFZ As String
    ''' <summary>
    ''' Each new form instance starts this counter at zero.
    ''' </summary>
    Public Durchlauf As Integer = 0
#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run first, because the control fields below stay Nothing until it
    ''' assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees MyBase.Dispose runs even if disposing the container throws.
        Try
            ' Components are released only on an explicit Dispose call, not when disposing is
            ' False.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses, and they rebind automatically
    ''' whenever a field is assigned a new control.
    ''' </summary>
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Btn_GUeber As System.Windows.Forms.Button
    Friend WithEvents LV_Gelege As System.Windows.Forms.ListView
    Friend WithEvents CH20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CB_10 As System.Windows.Forms.ComboBox
    Friend WithEvents TB_dob As System.Windows.Forms.TextBox
    Friend WithEvents CB_Gender As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB_Zeichnung As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Btn_Fuetterung As System.Windows.Forms.Button
    Friend WithEvents MC_Futter As System.Windows.Forms.MonthCalendar
    Friend WithEvents Btn_Kalender_Futter As System.Windows.Forms.Button
    Friend WithEvents TB_FA_Z As System.Windows.Forms.TextBox
    Friend WithEvents LV_Namen As System.Windows.Forms.ListView
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents CB_Gattungen As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Gattungen As System.Windows.Forms.Label
    Friend WithEvents Btn_Alle As System.Windows.Forms.Button
#End Region

End Class
