Imports System.IO

''' <summary>
''' Form that lists program and system facts in LV_Info, filled once on Load, over the same vertical
''' gradient that TSR and Verkauf paint from the O_Farbe values.
''' </summary>
Public Class Sysinfo

    Public AppPath As String

    ' Funktion zur Anpassung des Hintergrundbildes
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Me.Width and Me.Height are the outer form size, so the rectangle covers at least the
        ' whole client area.
        Dim fillArea As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim fillBrush As New Drawing2D.LinearGradientBrush(fillArea, _
            Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), _
            Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), _
            Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(fillBrush, fillArea)
        fillBrush.Dispose()
    End Sub

    Private Sub Sysinfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' This is the folder of the running assembly, which need not be the working directory that
        ' '.\' paths resolve against.
        AppPath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)

        ' Die Version, wie Main sie in der Statusleiste zeigt ("Version: 1.2.6")
        Dim Version As String = "1.2.6"

        ' Tiere sind die *.csx-Dateien im Programmverzeichnis
        Dim Tiere As Integer = 0
        ' A listing error ends the count early, and the row then shows what was counted so far.
        Try
            For Each Datei As String In My.Computer.FileSystem.GetFiles(AppPath)
                ' Only the folder's top level is searched, as in Verkauf's animal list.
                If Path.GetFileName(Datei) Like "*.csx" Then
                    Tiere += 1
                End If
            Next
        Catch
        End Try

        With LV_Info.Items
            .Add("Programmversion").SubItems.Add(Version)
            .Add("Programmverzeichnis").SubItems.Add(AppPath)
            .Add("Betriebssystem").SubItems.Add(Environment.OSVersion.ToString)
            .Add("Laufzeitumgebung").SubItems.Add(Environment.Version.ToString)
            .Add("Bildschirmgröße").SubItems.Add(Screen.PrimaryScreen.Bounds.Width & " x " & Screen.PrimaryScreen.Bounds.Height)
            .Add("Sprache").SubItems.Add(Globalization.CultureInfo.CurrentCulture.Name)
            .Add("Anzahl Tiere").SubItems.Add(Tiere.ToString)
        End With

    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub

End Class
