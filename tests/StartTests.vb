Imports System.Reflection

Public Class StartTests

    Private Shared Function Hauptformular(ByVal App As Object) As Form
        ' Invokes the protected OnCreateMainForm of the VB application framework and then reads
        ' the protected MainForm property, so the designated main form is built without starting a
        ' message loop.
        App.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(App, Nothing)
        Return App.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(App)
    End Function

    <Fact>
    Public Sub WinApp_startet_mit_Main_und_Windows_Zeilenenden()
        Programmordner.Leeren()
        Dim f As Form = Hauptformular(New WinApp.My.MyApplication())
        Assert.IsType(Of WinApp.Main)(f)
        Dim w As New StringWriter
        ' StringWriter.WriteLine writes Environment.NewLine, so this checks that the runtime ends
        ' lines with CRLF, matching the vbCrLf the record files use.
        w.WriteLine()
        Assert.Equal(vbCrLf, w.ToString())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Main_laedt_hinter_der_Lizenzpruefung_die_Stammdaten()
        Programmordner.Leeren()
        Dim f As WinApp.Main = Programmordner.Hauptfenster()
        Assert.Equal(2, f.CB_Zeichnung.Items.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub KNVStart_startet_mit_Starter_und_listet_die_Tiere()
        Programmordner.Leeren()
        ' Sixteen placeholder lines, of which the starter reads index 12 (FINT interval), 13 (FDAT
        ' last feeding) and 15 (FVER remark); fed today with interval 7 gives 7 days.
        Dim Zeilen(15) As String
        For i As Integer = 0 To 15
            Zeilen(i) = "X" & i & " "
        Next
        Zeilen(12) = "FINT 7"
        Zeilen(13) = "FDAT " & Date.Today.ToString("dd.MM.yyyy")
        Zeilen(15) = "FVER Normal"
        File.WriteAllText(Path.Combine(Programmordner.Ordner, "Kaa.csx"), String.Join(vbCrLf, Zeilen))
        Dim f As KNVStart.Starter = Hauptformular(New KNVStart.My.MyApplication())
        f.Show()
        Assert.Equal(1, f.LV_Interval.Items.Count)
        Assert.Equal("Kaa", f.LV_Interval.Items(0).Text)
        Assert.Equal("7", f.LV_Interval.Items(0).SubItems(4).Text)
        ' The tray icon is hidden before disposing the form.
        f.NFI1.Visible = False
        f.Dispose()
    End Sub

End Class
