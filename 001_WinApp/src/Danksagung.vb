''' <summary>
''' Shows a semi-transparent thank-you dialog whose text lines scroll upward. A timer moves the
''' start position y up by 2 pixels every 100 ms and forces a repaint. The Paint handler then draws
''' each line centred from y, and it restarts at the bottom once the last line has left the top. A
''' left click closes the form, which stops the timer, and disposing the form disposes it.
''' </summary>
Public Class Danksagung

    ''' <summary>
    ''' Declared with upper bound 10, so it holds 11 lines, indexes 0 to 10, all filled in Init.
    ''' </summary>
    Dim TextLines(10) As String
    Private WithEvents Timer1 As New Timer
    Dim y, h As Integer

    Private Sub Danksagung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Init()
    End Sub

    Private Sub Init()
        'Positionierung auf primärem Bildschirm
        Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2

        'Sonstiges setzen
        With Me
            .DoubleBuffered = True
            .BackColor = Color.Blue
            .Opacity = 0.6
            .Height = Me.Height
            .Width = Me.Width
            .FormBorderStyle = FormBorderStyle.FixedDialog
            .ControlBox = False
            .Text = "Vielen Dank für die Unterstützung an ...."
            .Font = New Font("Arial", 10)
            With Timer1
                .Interval = 100
                .Enabled = True
            End With

            .TextLines(0) = "Wir bedanken uns für die Mitarbeit an folgende Beta-Tester der Version 1.2.:"
            .TextLines(1) = ""
            .TextLines(2) = "Max Beispiel von http://www.musterzucht.example"
            .TextLines(3) = ""
            .TextLines(4) = "Erika Muster von http://www.tester-zwei.example"
            .TextLines(5) = ""
            .TextLines(6) = "Lena Probe von http://www.tester-drei.example"
            .TextLines(7) = ""
            .TextLines(8) = "Jonas & Mia von http://www.tester-vier.example"
            .TextLines(9) = ""
            .TextLines(10) = "Vielen Dank vom Schlangenportal.example & Musterzucht.example - TEAM"
            ' Starting at the client height puts the first line just below the visible area, so
            ' the text scrolls in from the bottom.
            .y = .ClientSize.Height
            .h = Font.Height
        End With
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        With Me
            ' Two pixels per 100 ms tick gives about 20 pixels per second.
            .y -= 2
            .Invalidate()
        End With
    End Sub

    Private Sub DrawText(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim yi As Integer = y
        With e

            For i As Integer = 0 To TextLines.Length - 1
                ' Measuring against the client width lets x centre each line horizontally.
                Dim textSize As SizeF = .Graphics.MeasureString(TextLines(i), Font, ClientSize.Width)
                Dim x As Single = (ClientSize.Width - textSize.Width) / 2
                .Graphics.DrawString(TextLines(i), Font, Brushes.White, x, yi)
                ' Lines are spaced 1.5 font heights apart, for example 24 pixels when h is 16,
                ' rounded into the Integer yi.
                yi += h * 1.5F
            Next i
            ' When even the position after the last line is above the top, every line has scrolled
            ' out, so the next repaint starts again from the bottom.
            If yi < 0 Then y = ClientSize.Height
        End With
    End Sub

    Private Sub Danksagung_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then Me.Close()
    End Sub

    Private Sub Danksagung_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stopping here prevents further ticks from invalidating a form that is closing.
        Timer1.Stop()
    End Sub

    Private Sub Danksagung_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        Timer1.Dispose()
    End Sub

    Private Sub Danksagung_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        DrawText(e)
    End Sub
End Class
