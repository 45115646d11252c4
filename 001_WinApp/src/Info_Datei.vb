Imports System.IO
Public Class Info_Datei
    ''' <summary>
    ''' Holds the path of the file whose details are shown. Each button handler overwrites it before
    ''' reading anything, so a value from an earlier click is not reused.
    ''' </summary>
    Dim Dateiname As String = ""
    ''' <summary>
    ''' Fonts of 7, 6, 5 and 10 points are created once and reused by every handler. This lets the
    ''' path label shrink step by step without building a new font on each click.
    ''' </summary>
    Dim oFont = New Font("Microsoft Sans Serif", 7, FontStyle.Regular)
    Dim oFont2 = New Font("Microsoft Sans Serif", 6, FontStyle.Regular)
    Dim oFont3 = New Font("Microsoft Sans Serif", 5, FontStyle.Regular)
    Dim oFontOrg = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim rectGradient As New Rectangle(0, 0, Me.Width, Me.Height)
        ' Fills the whole form with a vertical gradient, going from the first colour at the top to
        ' the second at the bottom. The colour parts are the O_Farbe1_* and O_Farbe2_* values.
        Dim brushGradient As New System.Drawing.Drawing2D.LinearGradientBrush(rectGradient, System.Drawing.Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), System.Drawing.Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), System.Drawing.Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(brushGradient, rectGradient)
        ' The brush is built anew on every paint, so it is disposed right after filling.
        brushGradient.Dispose()
    End Sub

    Private Sub Btn_Zeichnungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Zeichnungen.Click
        Try
            ' The full path is the program directory value with a fixed file name appended.
            Dateiname = AppPathV & "\Zeich.txt"
            Lbl_Dateiname.Text = Path.GetFileName(Dateiname)
            Lbl_Datentraeger.Text = Path.GetPathRoot(Dateiname)
            ' If the file is missing, reading Length throws and control jumps to the outer Catch.
            ' The name and drive labels have already changed by then, while the size, path and
            ' date labels keep their values from the previous click.
            Lbl_Filesize.Text = My.Computer.FileSystem.GetFileInfo(Dateiname).Length & " Bytes"
            Lbl_Pfad.Text = Path.GetFullPath(Dateiname)
            ' Any error while choosing the font is swallowed here, so the date labels below are
            ' still filled.
            Try
                ' The default 10-point font is set first, so a short path shown after a long one
                ' returns to normal size.
                Lbl_Pfad.Font = oFontOrg
                ' The thresholds apply to the length of Dateiname, not to the label text. Up to 45
                ' characters keeps 10 points, 46–60 gives 7, 61–75 gives 6, and over 75 gives 5.
                ' For example, a 70-character path passes the >45 and >60 tests but not >75, so it
                ' ends with the 6-point font.
                If Dateiname.Length > 45 Then
                    Lbl_Pfad.Font = oFont
                    If Dateiname.Length > 60 Then
                        Lbl_Pfad.Font = oFont2
                        If Dateiname.Length > 75 Then
                            Lbl_Pfad.Font = oFont3
                        End If
                    End If
                End If
            Catch
            End Try
            ' Each Date is turned into label text by implicit conversion, which uses the current
            ' culture's date format.
            Lbl_Erstelltam.Text = File.GetCreationTime(Dateiname)
            Lbl_Geandertam.Text = File.GetLastWriteTime(Dateiname)
            Lbl_LetzterZugriff.Text = File.GetLastAccessTime(Dateiname)
        Catch
            ' Reached by any failure outside the font block, most likely when the file is missing
            ' from the program directory.
            MsgBox("Fehler beim auslesen der Datei." & vbCrLf & "Bitte prüfen Sie ob die Datei in Ihrem Programmverzeichnis vorhanden ist.", MsgBoxStyle.Information, "Stammdaten auslesen...")
        End Try
    End Sub

    Private Sub Btn_Futtertiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Futtertiere.Click
        Try
            ' Same sequence as the drawings handler, applied to the feed file.
            Dateiname = AppPathV & "\Futter.txt"
            Lbl_Dateiname.Text = Path.GetFileName(Dateiname)
            Lbl_Datentraeger.Text = Path.GetPathRoot(Dateiname)
            Lbl_Filesize.Text = My.Computer.FileSystem.GetFileInfo(Dateiname).Length & " Bytes"
            Lbl_Pfad.Text = Path.GetFullPath(Dateiname)
            Try
                Lbl_Pfad.Font = oFontOrg
                If Dateiname.Length > 45 Then
                    Lbl_Pfad.Font = oFont
                    If Dateiname.Length > 60 Then
                        Lbl_Pfad.Font = oFont2
                        If Dateiname.Length > 75 Then
                            Lbl_Pfad.Font = oFont3
                        End If
                    End If
                End If
            Catch
            End Try
            Lbl_Erstelltam.Text = File.GetCreationTime(Dateiname)
            Lbl_Geandertam.Text = File.GetLastWriteTime(Dateiname)
            Lbl_LetzterZugriff.Text = File.GetLastAccessTime(Dateiname)
        Catch
            MsgBox("Fehler beim auslesen der Datei." & vbCrLf & "Bitte prüfen Sie ob die Datei in Ihrem Programmverzeichnis vorhanden ist.", MsgBoxStyle.Information, "Stammdaten auslesen...")
        End Try
    End Sub

    Private Sub Btn_Terrarien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Terrarien.Click
        Try
            ' Same sequence again, applied to the terrarium file.
            Dateiname = AppPathV & "\Terra.txt"
            Lbl_Dateiname.Text = Path.GetFileName(Dateiname)
            Lbl_Datentraeger.Text = Path.GetPathRoot(Dateiname)
            Lbl_Filesize.Text = My.Computer.FileSystem.GetFileInfo(Dateiname).Length & " Bytes"
            Lbl_Pfad.Text = Path.GetFullPath(Dateiname)
            Try
                Lbl_Pfad.Font = oFontOrg
                If Dateiname.Length > 45 Then
                    Lbl_Pfad.Font = oFont
                    If Dateiname.Length > 60 Then
                        Lbl_Pfad.Font = oFont2
                        If Dateiname.Length > 75 Then
                            Lbl_Pfad.Font = oFont3
                        End If
                    End If
                End If
            Catch
            End Try
            Lbl_Erstelltam.Text = File.GetCreationTime(Dateiname)
            Lbl_Geandertam.Text = File.GetLastWriteTime(Dateiname)
            Lbl_LetzterZugriff.Text = File.GetLastAccessTime(Dateiname)
        Catch
            MsgBox("Fehler beim auslesen der Datei." & vbCrLf & "Bitte prüfen Sie ob die Datei in Ihrem Programmverzeichnis vorhanden ist.", MsgBoxStyle.Information, "Stammdaten auslesen...")
        End Try
    End Sub

    Private Sub Btn_Konfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Konfig.Click
        Try
            ' Same sequence, applied to the configuration file instead of a data file.
            Dateiname = AppPathV & "\config.ini"
            Lbl_Dateiname.Text = Path.GetFileName(Dateiname)
            Lbl_Datentraeger.Text = Path.GetPathRoot(Dateiname)
            Lbl_Filesize.Text = My.Computer.FileSystem.GetFileInfo(Dateiname).Length & " Bytes"
            Lbl_Pfad.Text = Path.GetFullPath(Dateiname)
            Try
                Lbl_Pfad.Font = oFontOrg
                If Dateiname.Length > 45 Then
                    Lbl_Pfad.Font = oFont
                    If Dateiname.Length > 60 Then
                        Lbl_Pfad.Font = oFont2
                        If Dateiname.Length > 75 Then
                            Lbl_Pfad.Font = oFont3
                        End If
                    End If
                End If
            Catch
            End Try
            Lbl_Erstelltam.Text = File.GetCreationTime(Dateiname)
            Lbl_Geandertam.Text = File.GetLastWriteTime(Dateiname)
            Lbl_LetzterZugriff.Text = File.GetLastAccessTime(Dateiname)
        Catch
            MsgBox("Fehler beim auslesen der Datei." & vbCrLf & "Bitte prüfen Sie ob die Datei in Ihrem Programmverzeichnis vorhanden ist.", MsgBoxStyle.Information, "Stammdaten auslesen...")
        End Try
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        ' Closing the form ends this info view; the other forms are left unchanged.
        Me.Close()
    End Sub

End Class
