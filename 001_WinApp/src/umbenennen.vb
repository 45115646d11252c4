''' <summary>
''' Asks for a .csx file name to rename the file named in DateinameX or, when KlonenX is 1, to
''' duplicate it. The result goes back through shared variables: DateinameY holds the chosen name,
''' NeuerName is 1 when a new name was taken, and KlonenX becomes 2 on confirm or 0 on cancel.
''' </summary>
Public Class umbenennen

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics = e.Graphics

        Dim R As New Rectangle(0, 0, Me.Width, Me.Height) 'gradientenfarbe erzeugen
        Using GrBrushV As New System.Drawing.Drawing2D.LinearGradientBrush(R, Color.FromArgb(CInt(O_Farbe1_R), CInt(O_Farbe1_G), CInt(O_Farbe1_B)), Color.FromArgb(CInt(O_Farbe2_R), CInt(O_Farbe2_G), CInt(O_Farbe2_B)), Drawing2D.LinearGradientMode.Vertical)
            g.FillRectangle(GrBrushV, R)
        End Using
    End Sub

    Private Sub umbenennen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When KlonenX is 1 the caption and label switch to duplicate mode; otherwise the form
        ' keeps its rename captions.
        If KlonenX = 1 Then
            Me.Text = "Schlange duplizieren..."
            Label2.Text = "Neu"
        End If
        Try
            TB_Original.Text = DateinameX
        Catch
        End Try
        Try
            TB_Neu.Text = DateinameX
        Catch
        End Try
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click

        Try
            ' A name without the suffix gets it added, so "abc" becomes "abc.csx", and that is
            ' what DateinameY receives.
            If TB_Neu.Text Like "*.csx" Then
                DateinameY = TB_Neu.Text
                NeuerName = 1
            Else
                TB_Neu.Text = TB_Neu.Text & ".csx"
                DateinameY = TB_Neu.Text
                NeuerName = 1
            End If
        Catch
        End Try

        ' In duplicate mode an unchanged name is refused and the form stays open with KlonenX
        ' still 1. In rename mode NeuerName is cleared, and the form still closes as confirmed.
        If DateinameX = DateinameY Then
            If KlonenX = 1 Then

                MsgBox("Sie müssen einen neuen Namen vergeben!", MsgBoxStyle.Information, "Schlange duplizieren....")
                Exit Sub
            Else
                NeuerName = 0
                MsgBox("Es wurden keine Änderungen durchgeführt!", MsgBoxStyle.Information, "Schlange umbenennen....")
            End If
        End If

        KlonenX = 2
        Me.Close()
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        NeuerName = 0
        KlonenX = 0
        Me.Close()
    End Sub

End Class
