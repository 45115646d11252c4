Public Class SnakeTests

    <Fact>
    Public Sub Neu_startet_nach_dem_Countdown_ein_Spiel_das_die_Pfeiltasten_lenken()
        Programmordner.Leeren()
        Dim s As New WinApp.frmSnake
        s.Show()
        ' Above any score of this round, so the end shows no name dialog.
        s.Lbl_Punkte.Text = "999"
        Programmordner.Aufrufen(s, "NeuToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Programmordner.Aufrufen(s, "Timer_Neu_Tick", Nothing, EventArgs.Empty)
        Programmordner.Aufrufen(s, "Timer_Neu_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("1", s.Lbl_Neu.Text)
        Assert.False(s.tmrUpdateSnake.Enabled)
        Programmordner.Aufrufen(s, "Timer_Neu_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("0", s.Lbl_Neu.Text)
        Assert.False(s.Timer_Neu.Enabled)
        Assert.True(s.tmrUpdateSnake.Enabled And s.tmrRenderScene.Enabled)
        Assert.Equal("0", s.Lbl_Points.Text)
        s.tmrUpdateSnake.Stop()

        ' The arrow key reaches the game from the field, which holds the focus: from the middle
        ' row 20 the head needs 20 steps up to the top edge, and the 21st ends the game there.
        Programmordner.Aufrufen(s.pbField, "OnKeyDown", New KeyEventArgs(Keys.Up))
        For i As Integer = 1 To 20
            Programmordner.Aufrufen(s, "tmrUpdateSnake_Tick", Nothing, EventArgs.Empty)
        Next
        Assert.Equal("auf Futtersuche...", s.Lbl_Status.Text)
        Programmordner.Aufrufen(s, "tmrUpdateSnake_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("leider verloren...", s.Lbl_Status.Text)
        Assert.False(s.tmrRenderScene.Enabled)
        s.Dispose()
    End Sub

    <Fact>
    Public Sub Highscore_kommt_aus_HS_ini_im_Programmordner_zurueck()
        Programmordner.Leeren()
        Dim s As New WinApp.frmSnake
        s.Show()
        s.Lbl_Name.Text = "Jürgen"
        s.Lbl_Punkte.Text = "120"
        s.Crypt()
        s.Dispose()
        Assert.True(File.Exists(Path.Combine(Programmordner.Ordner, "HS.ini")))

        s = New WinApp.frmSnake
        s.Show()
        Assert.Equal("Jürgen", s.Lbl_Name.Text)
        Assert.Equal("120", s.Lbl_Punkte.Text)
        s.Dispose()
    End Sub

End Class
