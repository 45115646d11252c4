' Dialog form that paints its whole client area as a vertical gradient between two colours built
' from the O_Farbe1 and O_Farbe2 red, green and blue values, and closes when its OK button is
' clicked.
Option Explicit On
Option Strict On

Imports System.Drawing.Drawing2D

Public Class Spende
    ''' <summary>
    ''' Zeichnet den Hintergrund, d.h. den Farbverlauf in Abhängigkeit des eingestellten Farbprofils
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim rec As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim Pinsel As New LinearGradientBrush(rec, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(Pinsel, rec)
        ' The gradient brush holds a GDI+ resource, so it is released as soon as the fill is done.
        Pinsel.Dispose()

    End Sub

    Private Sub Spende_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        Me.Close()

    End Sub
End Class
