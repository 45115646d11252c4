''' <summary>
''' Checks INISetValue and INIGetValue on Config.ini: a write whose section and key differ only in
''' case replaces the existing line in place, reads ignore case, and a missing key or file yields an
''' empty string.
''' </summary>
Public Class EinstellungenTests

    <Fact>
    Public Sub INI_schreibt_ersetzt_an_Ort_und_liest_ohne_Gross_Kleinschreibung()
        Programmordner.Leeren()
        WinApp.ModulS.INISetValue(".\Config.ini", "Design", "Farbe1_R", "128")
        WinApp.ModulS.INISetValue(".\Config.ini", "Drucker", "Datenblatt", "PDF")
        WinApp.ModulS.INISetValue(".\config.ini", "design", "farbe1_r", "64")
        WinApp.ModulS.INISetValue(".\Config.ini", "Design", "Farbe1_G", "32")
        Assert.Equal("64", WinApp.ModulS.INIGetValue(".\Config.ini", "DESIGN", "Farbe1_R"))
        Assert.Equal("32", WinApp.ModulS.INIGetValue(".\Config.ini", "Design", "Farbe1_G"))
        Assert.Equal("PDF", WinApp.ModulS.INIGetValue(".\Config.ini", "Drucker", "Datenblatt"))
        Assert.Equal("", WinApp.ModulS.INIGetValue(".\Config.ini", "Drucker", "Namensschilder"))
        Assert.Equal("", WinApp.ModulS.INIGetValue(".\Messe.ini", "Drucker", "Datenblatt"))
        ' The replaced line takes the key as last written, in lowercase, while the section header
        ' keeps its first spelling.
        Assert.Equal({"[Design]", "farbe1_r=64", "Farbe1_G=32", "[Drucker]", "Datenblatt=PDF"}, File.ReadAllLines("Config.ini"))
    End Sub

End Class
