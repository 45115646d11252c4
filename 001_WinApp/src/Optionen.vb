' Partial Windows Forms options form. Its Dispose override releases the designer component
' container before the base form cleans up. It declares the buttons, panels, labels, text boxes,
' check boxes, picture boxes, a color dialog and a folder dialog as WithEvents fields. It also
' holds public string, reader and array fields alongside a private writer. The constructor builds
' the controls through InitializeComponent, so every control field stays Nothing until
' construction has run.
Imports System.IO
Imports WinApp.MySQL_Functions
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Optionen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' The container is only touched on an explicit Dispose (disposing True), and it may be
            ' Nothing when no designer component needed one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the window handle and the child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and they
    ''' rebind whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents Btn_HG1 As System.Windows.Forms.Button
    Friend WithEvents Btn_HG2 As System.Windows.Forms.Button
    Friend WithEvents Lbl_Farbe1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Farbe2 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TB_Gatt As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_GattungT As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents CB_Futterbestand As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Verpaarung As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Verpaarung As System.Windows.Forms.Label
    Friend WithEvents Color_Paarung As System.Windows.Forms.ColorDialog
    Friend WithEvents CB_GI As System.Windows.Forms.CheckBox
    Friend WithEvents PB_HG1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_HG2 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_P1 As System.Windows.Forms.PictureBox
    Friend WithEvents CB_News As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents FBD_Backup As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Btn_Backup As System.Windows.Forms.Button
    Friend WithEvents Lbl_Backup As System.Windows.Forms.Label
    Friend WithEvents RTB_Backup As System.Windows.Forms.RichTextBox
    Friend WithEvents TB_RL As System.Windows.Forms.TextBox
    Friend WithEvents LbL_RL As System.Windows.Forms.Label
    Friend WithEvents CB_Gewichtausblenden As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Grundeinstellungen As System.Windows.Forms.Button
    Friend WithEvents Btn_Logos As System.Windows.Forms.Button
    Friend WithEvents Btn_Farben As System.Windows.Forms.Button
    Friend WithEvents Btn_Optionen As System.Windows.Forms.Button
    Friend WithEvents Btn_Abgabebedingungen As System.Windows.Forms.Button
    Friend WithEvents Pnl_Allgemeines As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Logos As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Layout As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Optionen As System.Windows.Forms.Panel
    Friend WithEvents Btn_Individuelles As System.Windows.Forms.Button
    Friend WithEvents Pnl_Abgabebedingungen As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Sonderanpassungen As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TB_Waehrung As System.Windows.Forms.TextBox
    Friend WithEvents CB_UpdateS As System.Windows.Forms.CheckBox
    Friend WithEvents CB_StatNormal As System.Windows.Forms.CheckBox

    'Declare StreamWriter object.            
    Public Logo, Stempel, Watermark As String
    ''' <summary>
    ''' This writer is private, so only code inside this class can open or write through it.
    ''' </summary>
    Private objDateiMacher As StreamWriter
    Public Sreader As StreamReader
    Public strContents As String
    ''' <summary>
    ''' The array starts as Nothing, so code must check it before indexing or taking its length.
    ''' </summary>
    Public TextS() As String = Nothing

    ''' <summary>
    ''' Any setup added to this constructor must come after InitializeComponent, since the control
    ''' fields are Nothing before it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
