' Three button handlers let the user pick a logo, a stamp and a watermark image through file
' dialogs that open in AppPathV. Each handler loads the chosen file into its picture box as a
' preview and stores the path in Logo, Stempel or Watermark only after the bitmap has loaded. The
' preview is then stretched to fill its box. The watermark handler also sets whether CB_BackImage
' can be used, based on the stored watermark path.
Partial Public Class Optionen
    Inherits System.Windows.Forms.Form

    Private Sub Btn_logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_logo.Click
        Dim s As String
        With OFD_Logo
            .Filter = "Bild-Dateien (jpg/bmp/gif/png)|*.jpg; *.bmp; *.gif; *.png|Alle Dateien (*.*)|*.*"
            ' FilterIndex 1 preselects the image filter. The second filter still lets any file
            ' through, so the bitmap load below is what actually checks it.
            .FilterIndex = 1
            .InitialDirectory = AppPathV
            .Title = "Logo auswählen..."

            If .ShowDialog() = DialogResult.OK Then
                s = .FileName
                PB_Logo.Refresh()
                ' A file that is not a readable image is refused, and Logo keeps its path.
                Try
                    ' If the Bitmap constructor throws, the picture box keeps its previous image,
                    ' because the assignment never happens.
                    PB_Logo.Image = New Bitmap(s)
                Catch
                    MsgBox("Die Datei" & vbNewLine & s & vbNewLine & "ist kein lesbares Bild!", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
                ' This runs only after a successful load, so Logo never holds a path that failed
                ' to load.
                Logo = OFD_Logo.FileName()
                ' StretchImage scales the image to the box size and ignores its aspect ratio.
                PB_Logo.SizeMode = PictureBoxSizeMode.StretchImage
            End If
        End With
    End Sub

    Private Sub Btn_Stempel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Stempel.Click
        Dim s As String
        With OFD_Stempel
            .Filter = "Bild-Dateien (jpg/bmp/gif/png)|*.jpg; *.bmp; *.gif; *.png|Alle Dateien (*.*)|*.*"
            .FilterIndex = 1
            .InitialDirectory = AppPathV
            .Title = "Stempel auswählen..."

            If .ShowDialog() = DialogResult.OK Then
                s = .FileName
                PB_Stempel.Refresh()
                ' As with the logo, a file that is not a readable image is refused.
                Try
                    PB_Stempel.Image = New Bitmap(s)
                Catch
                    MsgBox("Die Datei" & vbNewLine & s & vbNewLine & "ist kein lesbares Bild!", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
                ' As with Logo, Stempel changes only once the bitmap has loaded.
                Stempel = OFD_Stempel.FileName()
                PB_Stempel.SizeMode = PictureBoxSizeMode.StretchImage
            End If
        End With
    End Sub

    Private Sub Btn_Watermark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Watermark.Click
        Dim s As String
        With OFD_Watermark
            .Filter = "Bild-Dateien (jpg/bmp/gif/png)|*.jpg; *.bmp; *.gif; *.png|Alle Dateien (*.*)|*.*"
            .FilterIndex = 1
            .InitialDirectory = AppPathV
            .Title = "Stempel auswählen..."

            If .ShowDialog() = DialogResult.OK Then
                s = .FileName
                PB_Watermark.Refresh()
                ' As with the logo, a file that is not a readable image is refused.
                Try
                    PB_Watermark.Image = New Bitmap(s)
                Catch
                    MsgBox("Die Datei" & vbNewLine & s & vbNewLine & "ist kein lesbares Bild!", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
                Watermark = OFD_Watermark.FileName()
                PB_Watermark.SizeMode = PictureBoxSizeMode.StretchImage
                Try
                    ' CB_BackImage is enabled for a non-empty watermark path and disabled for an
                    ' empty one.
                    If Not Watermark = "" Then
                        CB_BackImage.Enabled = True
                    Else
                        CB_BackImage.Enabled = False
                    End If
                Catch : End Try
            End If
        End With
    End Sub

End Class
