''' <summary>
''' Tests the TSR power-cost calculator. Rechner empties the folder, sets the currency in Config.ini
''' to EUR, fills in watts, hours per day and price per kWh, then clicks Berechnen, and each test
''' reads the result boxes and the message label.
''' </summary>
Public Class TSRTests

    Private Shared Function Rechner(ByVal Watt As String, ByVal Stunden As String, ByVal Preis As String) As WinApp.TSR
        Programmordner.Leeren()
        WinApp.ModulS.INISetValue(".\Config.ini", "Stammdaten", "Waehrung", "EUR")
        Dim f As New WinApp.TSR
        f.Show()
        f.TB_Watt.Text = Watt
        f.TB_Stunden.Text = Stunden
        f.TB_Preis.Text = Preis
        f.Btn_Berechnen.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub Stromkosten_pro_Tag_Monat_und_Jahr()
        Dim f As WinApp.TSR = Rechner("100", "12", "0,30")
        ' 100 W × 12 h = 1,200 kWh per day; × 0,30 gives 0,36 per day, × 365 gives 131,40 per
        ' year, and ÷ 12 gives 10,95 per month.
        Assert.Equal({"1,200", "0,36 EUR", "10,95 EUR", "131,40 EUR"}, {f.TB_kWhTag.Text, f.TB_Tag.Text, f.TB_Monat.Text, f.TB_Jahr.Text})
        Assert.Equal("", f.Lbl_Meldung.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Leeres_Feld_gibt_Meldung_statt_Ergebnis_und_nur_Ziffern_und_Komma_werden_angenommen()
        ' With the price empty, the calculation leaves every result box blank and shows the
        ' message instead.
        Dim f As WinApp.TSR = Rechner("100", "12", "")
        Assert.Equal("Bitte Leistung, Stunden und Preis als Zahl eintragen!", f.Lbl_Meldung.Text)
        Assert.Equal("", f.TB_Tag.Text & f.TB_Monat.Text & f.TB_Jahr.Text & f.TB_kWhTag.Text)
        ' Letters, the period and the minus sign are rejected by setting Handled; digits and the
        ' comma pass through.
        For Each Taste As Char In "a.-"
            Dim k As New KeyPressEventArgs(Taste)
            Programmordner.Aufrufen(f, "TB_KeyPress", f.TB_Preis, k)
            Assert.True(k.Handled)
        Next
        For Each Taste As Char In "0,9"
            Dim k As New KeyPressEventArgs(Taste)
            Programmordner.Aufrufen(f, "TB_KeyPress", f.TB_Preis, k)
            Assert.False(k.Handled)
        Next
        f.Dispose()
    End Sub

End Class
