''' <summary>
''' Shows a semi-transparent, centred dialog of German usage tips that scroll upward like credits.
''' Load calls Init, which styles the form, fills the text lines, puts the scroll offset y at the
''' bottom of the client area and starts the timer. Each tick moves y up and invalidates the form,
''' and the Paint handler redraws every line from y downward through DrawText, which sends y back to
''' the bottom once the text has scrolled out. A left click closes the form, and closing stops the
''' timer.
''' </summary>
Public Class Tipps
    ''' <summary>
    ''' Declared with upper bound 31, so it holds 32 lines (indices 0 to 31), and Init fills every
    ''' one.
    ''' </summary>
    Dim TextLines(31) As String
    Dim WithEvents Timer1 As New Timer
    ''' <summary>
    ''' y is the top of the first line in client pixels and only falls or resets; h is the font
    ''' height in pixels, used as the base of the line pitch.
    ''' </summary>
    Dim y, h As Integer

    Private Sub Tipps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Init()

    End Sub

    Private Sub Init()
        ' Centres the form in the primary working area; the Double from "/" is rounded into the
        ' Integer position, e.g. (1920 - 800) / 2 = 560.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2

        With Me
            ' Double buffering keeps the full repaint every 100 ms from flickering.
            .DoubleBuffered = True
            .BackColor = Color.Goldenrod
            .Opacity = 0.6
            .Height = Me.Height
            .Width = Me.Width
            .FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
            ' With no control box there is no title-bar close button, so the left-click handler
            ' below is the form's own way to close.
            .ControlBox = False
            .Text = "Tipp´s für die Pflege der Programmdaten"
            .Font = New Font("Arial", 11, FontStyle.Bold)
            With Timer1
                ' 100 ms ticks at 2 px each scroll the text at 20 px per second.
                .Interval = 100
                .Enabled = True
            End With
            .TextLines(0) = "Lieber Programmnutzer,"
            .TextLines(1) = ""
            .TextLines(2) = "Allgemein:"
            .TextLines(3) = "legen Sie zur besseren Übersicht in ihrem Schlangenverwaltungsprogramm"
            .TextLines(4) = "ein Verzeichnis für die Bilder an. Für jede Schlange sollten Sie manuell"
            .TextLines(5) = "ein Unterverzeichnis mit der Bezeichnung der Schlange anlegen."
            .TextLines(6) = "Dadurch wird das Handling mit den Schlangen und die zugehörigen Bilder"
            .TextLines(7) = "vereinfacht."
            .TextLines(8) = "Sollten Sie dann in Zukunft eine Schlange verkaufen wird Sie automatisch"
            .TextLines(9) = "in das Unterverzeichnis \Verkauf gelegt."
            .TextLines(10) = "Sie können diese CSX-Datei jederzeit über Im-/Export -> Re-Import verkaufte"
            .TextLines(11) = "zurück kopieren und wieder auf die Daten zugreifen."
            .TextLines(12) = ""
            .TextLines(13) = "Eigene Nachzuchten:"
            .TextLines(14) = "Für Nachzuchten legen Sie einfach eine Gattung mit der entsprechenden"
            .TextLines(15) = "Bezeichnung an, z.B. Nachzuchten 2013. Sie können auch die Nachzuchten mit der rechten Maustaste duplizieren"
            .TextLines(16) = "um die Erfassung von mehreren Schlangen zu erleichtern"
            .TextLines(17) = ""
            .TextLines(18) = "Futterverweigerung:"
            .TextLines(19) = "Sollte eine Schlange Ihr Futter verweigern, tragen Sie für die Bestandshaltung"
            .TextLines(20) = "von Futtertieren (Frostfutter) bei der Menge einfach 0 ein. Das Futtertier wird"
            .TextLines(21) = "trotz dessen dann vom Bestand abgezogen, wenn Sie es nicht an eine andere Schlange verfüttern."
            .TextLines(22) = ""
            .TextLines(23) = "Verkauf:"
            .TextLines(24) = "Senden Sie Ihrem Käufer die CSX-Datei & die Bilder zu. Somit kann Ihr Käufer"
            .TextLines(25) = "die komplette Historie einsehen. Tragen Sie zur Info auch die Verkaufsdaten ein!"
            .TextLines(26) = ""
            .TextLines(27) = ""
            .TextLines(28) = "Wir wünschen Ihnen Viel Spaß mit der Software!"
            .TextLines(29) = "Sollte es Probleme oder Fragen geben, dann kontaktieren Sie uns einfach."
            .TextLines(30) = ""
            .TextLines(31) = "Das Beispielzucht & Musterterrarium - TEAM"
            ' Starting at the client height puts the first line just below the visible area, so
            ' the text scrolls in from the bottom.
            .y = .ClientSize.Height
            ' Inside With Me this reads the Arial 11 bold font set above, so the pitch follows
            ' that font.
            .h = Font.Height
        End With
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        With Me
            ' Moving y and invalidating is all the tick does; the Paint event then redraws through
            ' DrawText.
            .y -= 2
            .Invalidate()
        End With
    End Sub

    Private Sub DrawText(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Lines are laid out from a local copy, so y changes only here at the reset or in the
        ' timer tick.
        Dim tmpY As Integer = y
        With e
            For i As Integer = 0 To (TextLines.Length - 1)
                ' Measuring with the client width as the limit gives the wrapped size, taller than
                ' one row when the line wraps.
                Dim TextSize As SizeF = .Graphics.MeasureString(TextLines(i), Font, ClientSize.Width)
                ' Centres the line horizontally, e.g. a 400 px line in a 600 px client starts at x
                ' = 100.
                Dim TextX As Single = (ClientSize.Width - TextSize.Width) / 2
                ' Drawn into a box that ends at the window's right edge, so a line wider than the
                ' window wraps there as it was measured instead of running off the edge.
                .Graphics.DrawString(TextLines(i), Font, Brushes.Black, New RectangleF(TextX, tmpY, ClientSize.Width - TextX, ClientSize.Height))

                ' Line pitch is 1.5 × font height, rounded to a whole pixel because tmpY is
                ' Integer. A wrapped line adds the height of its further rows.
                tmpY = tmpY + (h * (1.5F)) + (TextSize.Height - .Graphics.MeasureString(TextLines(i), Font).Height)
            Next
            ' The last line's top has scrolled above the client area, so restart from the bottom
            ' edge. With h = 18 and no wrapped line, the 32 lines take 32 × 27 = 864 px, so the
            ' wrap happens once y drops below -864.
            If (tmpY < 0) Then y = ClientSize.Height
        End With
    End Sub
    Private Sub Danksagung_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Close()
        End If
    End Sub

    Private Sub Danksagung_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        DrawText(e)
    End Sub

    Private Sub Tipps_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stopping the timer ends the ticks that would keep invalidating the closing form.
        Timer1.Stop()
    End Sub

End Class
