Imports System.Net
Imports System.Net.Sockets

Public Class InfoTests

    ''' <summary>Puts stubs/ (xdg-open, wordpad.exe, Update.exe) on the PATH, as the README's start command does.</summary>
    Private Shared Sub StandInsAufDemPfad()
        Dim Stubs As String = Path.GetFullPath(Path.Combine(Programmordner.Ordner, "..", "..", "..", "..", "stubs"))
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Stubs) Then Environment.SetEnvironmentVariable("PATH", Stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    <Fact>
    Public Sub Info_Knoepfe_geben_Adresse_und_Mail_an_xdg_open()
        Programmordner.Leeren()
        StandInsAufDemPfad()
        File.Delete("/tmp/xdg-open.log")
        WinApp.ModulS.Demo = 0
        Dim a As New WinApp.About
        a.Show()
        a.Btn_WebVisit.PerformClick()
        a.Btn_eMail.PerformClick()
        a.Close()
        Dim Ende As Date = Date.Now.AddSeconds(5)
        While (Not File.Exists("/tmp/xdg-open.log") OrElse File.ReadAllLines("/tmp/xdg-open.log").Length < 2) AndAlso Date.Now < Ende
            Threading.Thread.Sleep(100)
        End While
        Assert.Equal({"http://www.reptile-shop.example/", "mailto:info@reptile-shop.example?subject=Schlangenverwaltung Ver. 1.2.6"}, File.ReadAllLines("/tmp/xdg-open.log"))
    End Sub

    ''' <summary>
    ''' The update check at start, as Main_Load runs it through BGW_Update: version.txt comes from
    ''' a small local server (through the web proxy, so the update host's name needs no lookup).
    ''' The same version stays quiet; a newer one opens Update with it.
    ''' </summary>
    <Fact>
    Public Sub Updatesuche_zeigt_Update_nur_fuer_andere_Version()
        Programmordner.Leeren()
        Dim f = Programmordner.Hauptfenster()
        f.TS_VersionStat.Text = "Version: 1.2.6"
        Dim Server As New TcpListener(IPAddress.Loopback, 0)
        Server.Start()
        Dim Vorher As IWebProxy = WebRequest.DefaultWebProxy
        WebRequest.DefaultWebProxy = New WebProxy("http://localhost:" & CType(Server.LocalEndpoint, IPEndPoint).Port)
        Try
            For Each Version As String In {"1.2.6|Keine Neuerung", "1.2.7|Neu: Gelegeverwaltung"}
                Dim Antwort As Threading.Tasks.Task = Threading.Tasks.Task.Run(Sub() Ausliefern(Server, Version))
                f.BGW_Update.RunWorkerAsync()
                Dim U As WinApp.Update = Nothing
                Dim Ende As Date = Date.Now.AddSeconds(10)
                While f.BGW_Update.IsBusy AndAlso (U Is Nothing OrElse Not U.Visible OrElse U.RTB_News.Text = "") AndAlso Date.Now < Ende
                    Application.DoEvents()
                    ' The worker thread may add its form while the list is read; the next round reads again.
                    Try : U = Application.OpenForms.OfType(Of WinApp.Update)().FirstOrDefault() : Catch ex As InvalidOperationException : End Try
                End While
                Assert.True(Antwort.Wait(1000))
                If Version.StartsWith("1.2.6") Then
                    Assert.Null(U)
                Else
                    Assert.NotNull(U)
                    Dim Neu As String = U.Invoke(Function() U.Lbl_VersionU.Text & "/" & U.RTB_News.Text.Trim())
                    U.Invoke(Sub() U.Close())
                    Assert.Equal("1.2.7/Neu: Gelegeverwaltung", Neu)
                End If
            Next
        Finally
            WebRequest.DefaultWebProxy = Vorher
            Server.Stop()
        End Try
    End Sub

    Private Shared Sub Ausliefern(ByVal Server As TcpListener, ByVal Inhalt As String)
        Using c As TcpClient = Server.AcceptTcpClient(), s As NetworkStream = c.GetStream()
            Dim Puffer(4095) As Byte
            s.Read(Puffer, 0, Puffer.Length)
            Dim Daten As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & Inhalt.Length & vbCrLf & vbCrLf & Inhalt)
            s.Write(Daten, 0, Daten.Length)
        End Using
    End Sub

    ''' <summary>Lizenz einlesen with a file that is not a licence: it does not decrypt, and no key.ini is made.</summary>
    <Fact>
    Public Sub Lizenz_einlesen_weist_eine_fremde_Datei_ab()
        Programmordner.Leeren()
        Dim f = Programmordner.Hauptfenster()
        File.WriteAllText("keinelizenz.ini", "[Lizenz]" & vbCrLf & "Inhaber=Niemand" & vbCrLf)
        f.sPwd = "Probe"
        f.Lizenzdatei = Path.Combine(Programmordner.Ordner, "keinelizenz.ini")
        Assert.ThrowsAny(Of System.Security.Cryptography.CryptographicException)(Sub() f.Decrypt_License())
        Assert.Equal("", f.Lizenzinhaber_Text)
        Assert.False(File.Exists("key.ini"))
    End Sub

End Class
