Imports System.Drawing.Printing

''' <summary>
''' The print forms of Main's menu Drucken, each through its own PrintDocument and PrintPage code,
''' on animals saved in the layout of Main.Speichern.
''' </summary>
Public Class DruckformulareTests

    ''' <summary>
    ''' Saves an animal file of 20 'key value' lines, which are read by position; females ("0.1")
    ''' get four more lines, and the dates sit relative to today.
    ''' </summary>
    Private Shared Sub Tier(ByVal Name As String, ByVal Geschlecht As String, Optional ByVal Bild As String = "")
        Dim Datum As String = Date.Today.AddDays(-10).ToString("dd.MM.yyyy")
        Dim Zeilen As New List(Of String) From {"Z0000 " & Date.Now, "Z0101 01.05.2023", "Z0102 " & Geschlecht, "Z0103 Amelanistic",
            "E0X10 Vater.csx", "E0X01 Mutter", "KAUF 02.06.2023", "KAEU 50", "KAVO Züchter", "LFUT " & Datum,
            "NFUT " & Date.Today.AddDays(-3).ToString("dd.MM.yyyy"), "BILD " & Bild,
            "FZ000_0 Babymaus", "FZA000_0 " & Datum, "FZT000_0 1", "FZG000_0 5", "HZ000_0 " & Datum, "HZB000_0 gut",
            "KZ000_0 120", "KZD000_0 " & Datum}
        If Geschlecht = "0.1" Then Zeilen.AddRange({"GZ000_0 " & Datum, "GZA000_0 12", "GZ200_0 " & Datum, "GZA200_0 11"})
        Programmordner.Tier(Name & ".csx", Zeilen.ToArray())
    End Sub

    <Fact>
    Public Sub Datenblatt_druckt_nach_der_Vorschau_je_Tier_mit_Bild()
        Programmordner.Leeren()
        Dim Bild As String = Path.Combine(Programmordner.Ordner, "Bild.png")
        Using b As New Bitmap(20, 20)
            Graphics.FromImage(b).Clear(Color.Red)
            b.Save(Bild)
        End Using
        Tier("Anna", "0.1", Bild)
        Tier("Bruno", "1.0")
        WinApp.ModulS.Drucker = "PDF"
        Dim f As New WinApp.Datenblatt
        f.Show()
        f.CBL_Druck.SetItemChecked(0, True)
        f.CBL_Druck.SetItemChecked(1, True)
        f.CB_Picture.Checked = True
        f.CB_Preview.Checked = False
        ' As Mono's preview leaves it.
        f.P_Datenblatt.PrintController = New PreviewPrintController
        Dim Anzahl As Integer
        ' Each PrintPage call counts one printed page.
        AddHandler f.P_Datenblatt.PrintPage, Sub() Anzahl += 1
        ' Calls the form's click handler by name, as a click on Drucken would.
        Programmordner.Aufrufen(f, "Btn_Druck_Click", Nothing, EventArgs.Empty)
        ' Anna with her clutch on one sheet; Bruno's weights on a page of their own.
        Assert.Equal(3, Anzahl)
        ' The print path replaces the preview controller set above with a standard one.
        Assert.IsType(Of StandardPrintController)(f.P_Datenblatt.PrintController)

        ' Loads Anna's lines into Text1 so PrintPage can be called directly, drawing onto an 850 x
        ' 1100 bitmap.
        f.Text1 = File.ReadAllText(Bild.Replace("Bild.png", "Anna.csx"), Text.Encoding.Default).Split({vbCrLf}, StringSplitOptions.None)
        Using Seite As New Bitmap(850, 1100)
            Programmordner.Aufrufen(f, "P_Datenblatt_PrintPage", f.P_Datenblatt, New PrintPageEventArgs(Graphics.FromImage(Seite), New Rectangle(0, 0, 850, 1100), New Rectangle(0, 0, 850, 1100), New PageSettings))
            ' Red at (650, 275) shows that Anna's red picture was drawn covering that point.
            Assert.Equal(Color.Red.ToArgb(), Seite.GetPixel(650, 275).ToArgb())
        End Using
        f.Close()
    End Sub

    <Fact>
    Public Sub Aufzuchtboxen_zwoelf_Karten_je_Seite()
        Programmordner.Leeren()
        ' Thirteen animals at twelve cards a page need two pages.
        For i As Integer = 1 To 13
            Tier("Tier" & i, "1.0")
        Next
        Dim f As New WinApp.Aufzuchtboxen
        f.Show()
        For Each Eintrag As ListViewItem In f.LV_Namen.Items
            Eintrag.Checked = True
        Next
        Assert.Equal(2, Programmordner.Seiten(f.Aufzucht).Length)
        ' Counting a second time checks that a repeat print still gives two pages rather than
        ' carrying state over from the first run.
        Assert.Equal(2, Programmordner.Seiten(f.Aufzucht).Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub NamenS_acht_Schilder_je_Seite()
        Programmordner.Leeren()
        ' Nine animals at eight signs a page need two pages.
        For i As Integer = 1 To 9
            Tier("Tier" & i, "0.1")
        Next
        Dim f As New WinApp.NamenS
        f.Show()
        For i As Integer = 0 To f.CBL_Druck.Items.Count - 1
            f.CBL_Druck.SetItemChecked(i, True)
        Next
        f.CB_Braplast3.Checked = True
        Assert.Equal(2, Programmordner.Seiten(f.P_NamenS).Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub NamenSMesse_sechs_Karten_je_Seite_mit_den_Angaben_aus_Messe_ini()
        Programmordner.Leeren()
        ' Seven animals at six cards a page need two pages.
        For i As Integer = 1 To 7
            Tier("Tier" & i, "0.0.1")
        Next
        ' These values are written before the form opens, so they are in place when it is shown.
        WinApp.ModulS.INISetValue(".\Messe.ini", "Allgemein", "Wissenschaftlicher Name", "Pantherophis guttatus")
        WinApp.ModulS.INISetValue(".\Messe.ini", "Anschrift", "Ort", "Köln")
        Dim f As New WinApp.NamenSMesse
        f.Show()
        Assert.Equal("Pantherophis guttatus", f.TB_wissname.Text)
        Assert.Equal("Köln", f.TB_Ort.Text)
        ' Filling the boxes from Messe.ini must leave Change at 0.
        Assert.Equal(0, f.Change)
        For Each Eintrag As ListViewItem In f.LV_Namen.Items
            Eintrag.Checked = True
        Next
        Assert.Equal(2, Programmordner.Seiten(f.Aufzucht).Length)
        f.Close()
    End Sub

End Class
