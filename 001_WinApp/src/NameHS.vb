' Asks for a name and returns it through ModulS.HSName. Loading the form clears that field, and
' only OK or Enter in the text box copies the text and closes the form, so any other way of
' closing leaves an empty string.
Imports System
Imports System.Data.SqlClient
Public Class NameHS

    Inherits Form
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim r As New Rectangle(0, 0, Me.Width, Me.Height)
        ' Each component must lie between 0 and 255, or FromArgb throws while painting.
        Using b As New Drawing2D.LinearGradientBrush(r, Color.FromArgb(ModulS.O_Farbe1_R, ModulS.O_Farbe1_G, ModulS.O_Farbe1_B), Color.FromArgb(ModulS.O_Farbe2_R, ModulS.O_Farbe2_G, ModulS.O_Farbe2_B), Drawing2D.LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(b, r)
        End Using
    End Sub
    Private Sub NameHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModulS.HSName = ""
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        ModulS.HSName = TB_HSName.Text
        Me.Close()

    End Sub
    Private Sub TB_HSName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_HSName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Btn_OK_Click(Nothing, Nothing)
        End If
    End Sub


End Class
