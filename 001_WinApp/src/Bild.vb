' Paints a top-to-bottom colour gradient behind a dialog that shows the picture file named by
' Bildname, with its path in a label or "kein Bild hinterlegt" when no picture could be loaded.
' The loaded picture is copied into its own Bitmap, and that copy is disposed together with the
' form.
Imports System.Drawing.Drawing2D

Public Class Bild

    'Dialog
    'siehe Designer

    'OK-Button
    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        Me.Close()
    End Sub

    'Überschreiben des Events OnPaint
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        'Form-Hintergrund
        Dim rechteck As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim meinPinsel As New LinearGradientBrush(rechteck, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(meinPinsel, rechteck)
        ' The brush is created on every repaint, so it is disposed here each time.
        meinPinsel.Dispose()
    End Sub

    Private Sub Bild_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any failure to open or decode the file, including an unset Bildname, is caught below
            ' and only changes the label text.
            Using datei As New Bitmap(Bildname)
                ' Copying into a new Bitmap lets the file-based bitmap be disposed at End Using
                ' while the PictureBox keeps its own independent image.
                PB_Detail.Image = New Bitmap(datei) 'Bild aus Datenuebergabe laden
            End Using
        Catch
            Lbl_Pfad.Text = "kein Bild hinterlegt"
        End Try

        Try
            ' The path is shown only when the first Try actually produced an image, so a failed
            ' load keeps the fallback text.
            If PB_Detail.Image IsNot Nothing Then Lbl_Pfad.Text = Bildname
        Catch
            Lbl_Pfad.Text = "kein Bild hinterlegt"
        End Try
    End Sub

    Private Sub Bild_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Frees the copied bitmap made in Bild_Load, which this form owns.
        If PB_Detail.Image IsNot Nothing Then PB_Detail.Image.Dispose()
    End Sub
End Class
