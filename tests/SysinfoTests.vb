Public Class SysinfoTests

    ''' <summary>
    ''' Info > Systeminformation counts the animals, the .csx files of the program folder, and
    ''' closes with its button.
    ''' </summary>
    <Fact>
    Public Sub Systeminformation_zaehlt_die_Tiere_im_Programmordner()
        Programmordner.Leeren()
        For Each Name As String In {"Kaa.csx", "Nagini.csx", "Futter.txt", "Kaa.csx.bak"}
            File.WriteAllText(Path.Combine(Programmordner.Ordner, Name), "")
        Next
        Dim f As New WinApp.Sysinfo
        f.Show()
        Assert.Equal("Anzahl Tiere", f.LV_Info.Items(6).Text)
        Assert.Equal("2", f.LV_Info.Items(6).SubItems(1).Text)
        Assert.Equal(Programmordner.Ordner, f.LV_Info.Items(1).SubItems(1).Text)
        f.Btn_Exit.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

End Class
