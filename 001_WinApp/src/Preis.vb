' Price dialog for the item named in ZBez: Load shows the name and currency, KeyPress limits
' typing, and Button1 or Enter stores the text in K_Preis and closes. Button2 closes after setting
' VerkaufAus to 1.
Imports System.Drawing.Drawing2D

Public Class Preis

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Empty input closes without assigning K_Preis, so its earlier value stays.
        If TB_Preis.Text = "" Then

            Me.Close()
            Exit Sub

        End If

        K_Preis = TB_Preis.Text
        Me.Close()

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Fills the whole form with a vertical gradient, top colour from the O_Farbe1 values,
        ' bottom from O_Farbe2.
        Using brush As New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(brush, New Rectangle(0, 0, Me.Width, Me.Height))
        End Using

    End Sub

    Private Sub Preis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            TB_Bezeichnung.Text = ZBez
        Catch
            TB_Bezeichnung.Text = "Konnte die Bezeichnung nicht auslesen..."
        End Try

        Try
            ' Any exception while reading the ini key falls back to "€".
            O_Waehrung = INIGetValue(".\Config.ini", "Stammdaten", "Waehrung")
        Catch
            O_Waehrung = "€"
        End Try

        Try
            Lbl_Preis.Text = O_Waehrung
        Catch
            Lbl_Preis.Text = "€"
        End Try

        TB_Preis.Text = ""
        TB_Preis.Focus()

    End Sub

    Private Sub TB_Preis_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Preis.KeyPress

        ' Only comma (44), Backspace and digits 48–57 pass; Enter is also swallowed, then submits
        ' below.
        Select Case AscW(e.KeyChar)
            Case 44, Keys.Back, 48 To 57
            Case Else
                e.Handled = True
        End Select

        If e.KeyChar = ChrW(Keys.Return) Then Button1_Click(Nothing, Nothing)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        VerkaufAus = 1
        Me.Close()
    End Sub

End Class
