' Shows an update prompt: on load it reads version.txt from the executable's folder, splits it on
' "|" and lists the segments in RTB_News, next to the VersionU and VersionP values in two labels.
' Declining closes only this form, while accepting starts Update.exe and ends the application. The
' background is a vertical gradient between the two O_Farbe colour triples.
Imports System
Imports System.Net.Mail
Imports System.IO
Imports System.Text
Imports System.Text.Encoding
Imports Microsoft.Win32
Imports System.Diagnostics

Public Class Update
    Public VersionT() As String = Nothing
    Public Sreader As StreamReader
    Public strContents As String
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics

        Dim R As New Rectangle(0, 0, Me.Width, Me.Height) 'gradientenfarbe erzeugen
        ' A new brush is made on every paint, so it is disposed right after the fill.
        Dim GrBrushV As New System.Drawing.Drawing2D.LinearGradientBrush(R, Color.FromArgb(CInt(O_Farbe1_R), CInt(O_Farbe1_G), CInt(O_Farbe1_B)), Color.FromArgb(CInt(O_Farbe2_R), CInt(O_Farbe2_G), CInt(O_Farbe2_B)), Drawing2D.LinearGradientMode.Vertical)
        g.FillRectangle(GrBrushV, R)
        GrBrushV.Dispose()
    End Sub

    Private Sub Update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Sreader = New StreamReader(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location) & "\version.txt", System.Text.Encoding.UTF7)
        strContents = Sreader.ReadToEnd()
        Sreader.Close()
        TextUpd = Split(strContents, "|")
        Lbl_VersionU.Text = VersionU
        Lbl_VersionP.Text = VersionP
        ' Index 0 is skipped: for contents "x|a|b" the split gives {"x","a","b"}, and the loop
        ' appends "a" and "b", each on its own line.
        For i As Integer = 1 To TextUpd.Length - 1
            ' Mid cuts each appended segment to at most 999 characters.
            RTB_News.Text = RTB_News.Text & Mid(TextUpd(i), 1, 999) & ControlChars.NewLine
        Next
    End Sub
    Private Sub Btn_Nein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Nein.Click
        Me.Close()
    End Sub

    Private Sub Btn_Ja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ja.Click
        ' Update.exe is started from the executable's folder, and the application exits without
        ' waiting for it.
        Diagnostics.Process.Start(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location) & "\Update.exe")
        System.Windows.Forms.Application.Exit()
    End Sub
End Class
