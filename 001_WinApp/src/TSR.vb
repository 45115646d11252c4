Imports System.Drawing.Drawing2D

''' <summary>
''' Works out a device's electricity use and cost from watts, hours per day and price per kWh, with
''' the currency taken from Config.ini.
''' </summary>
Public Class TSR

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim brush As New LinearGradientBrush(New Rectangle(0, 0, Me.Width, Me.Height), Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(brush, New Rectangle(0, 0, Me.Width, Me.Height))
        brush.Dispose()

    End Sub

    Private Sub TSR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            O_Waehrung = INIGetValue(".\Config.ini", "Stammdaten", "Waehrung")
        Catch
            O_Waehrung = "€"
        End Try
        Lbl_Waehrung.Text = O_Waehrung

    End Sub

    Private Sub TB_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Watt.KeyPress, TB_Stunden.KeyPress, TB_Preis.KeyPress

        ' Nur Komma (44), Rücktaste und Ziffern 0-9 (48-57), wie in Preis.
        Select Case AscW(e.KeyChar)
            ' The empty case lets the key through; only a comma serves as decimal separator, so a
            ' dot is rejected.
            Case 44, Keys.Back, 48 To 57
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Verbrauch pro Tag = Watt x Stunden / 1000 in kWh; Kosten pro Tag = kWh x Preis,
    ''' pro Jahr 365 Tage, pro Monat ein Zwölftel des Jahres.
    ''' </summary>
    Private Sub Btn_Berechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Berechnen.Click

        Dim kWh As Double
        Dim Tag As Double

        ' Results are cleared first, so invalid input never leaves an earlier result standing.
        TB_kWhTag.Text = ""
        TB_Tag.Text = ""
        TB_Monat.Text = ""
        TB_Jahr.Text = ""
        Lbl_Meldung.Text = ""

        ' This is still needed although KeyPress filters keys: an empty field or a lone comma
        ' passes the filter but is not numeric.
        If Not (IsNumeric(TB_Watt.Text) And IsNumeric(TB_Stunden.Text) And IsNumeric(TB_Preis.Text)) Then
            Lbl_Meldung.Text = "Bitte Leistung, Stunden und Preis als Zahl eintragen!"
            Exit Sub
        End If

        ' For example, 60 W for 5 h gives 0.3 kWh, and at a price of 0.30 a day costs 0.09.
        kWh = CDbl(TB_Watt.Text) * CDbl(TB_Stunden.Text) / 1000
        Tag = kWh * CDbl(TB_Preis.Text)

        TB_kWhTag.Text = Format(kWh, "0.000")
        TB_Tag.Text = Format(Tag, "0.00") & " " & O_Waehrung
        ' The year is 0.09 x 365 = 32.85, and the month is 32.85 / 12 = 2.7375, shown as 2.74.
        TB_Monat.Text = Format(Tag * 365 / 12, "0.00") & " " & O_Waehrung
        TB_Jahr.Text = Format(Tag * 365, "0.00") & " " & O_Waehrung

    End Sub

    Private Sub Btn_Schliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Schliessen.Click
        Me.Close()
    End Sub

End Class
