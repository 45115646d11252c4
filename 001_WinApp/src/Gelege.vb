''' <summary>
''' Edits laid and hatched counts with their dates. On load it copies the shared values GelegeD,
''' GelegeA, SchlupfD, SchlupfA and SchlupfG into text boxes, and OK writes the edited values back.
''' Before saving, OK checks that the hatch count, alone and added to the earlier hatched SchlupfG,
''' stays within the laid count. The hatch date comes from today or from a calendar the user shows
''' and hides.
''' </summary>
Public Class Gelege

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Fills the whole form with a vertical gradient between two shared RGB colours.
        Using backBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush( _
            New Rectangle(0, 0, Me.Width, Me.Height), _
            Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), _
            Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), _
            Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(backBrush, New Rectangle(0, 0, Me.Width, Me.Height))
        End Using
    End Sub

    Private Sub Gelege_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Each Try stands alone, so a failed conversion skips only the rest of its own block.
        Try
            TB_GelegeD.Text = GelegeD
            TB_GelegeA.Text = GelegeA
            TB_SchlupfD.Text = SchlupfD
            TB_SchlupfA.Text = SchlupfA
        Catch
        End Try
        Try
            TB_SchlupfG.Text = SchlupfG
        Catch
        End Try
        Try
            ' Prefills the hatch count with what is left, for example laid 10 and SchlupfG 3 give
            ' 7.
            TB_SchlupfA.Text = CStr(CInt(TB_GelegeA.Text) - SchlupfG)
        Catch
        End Try
    End Sub

    Private Sub Btn_GelegeOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GelegeOK.Click
        Try
            ' Non-numeric text in either box lands in the Catch and aborts before any value is
            ' saved.
            If CInt(TB_SchlupfA.Text) > CInt(TB_GelegeA.Text) Then
                MsgBox("Die Anzahl der geschlüpften überschreitet die Anzahl der gelegten!", MsgBoxStyle.Critical, "Überschritten...")
                Exit Sub
            End If
        Catch
            MsgBox("Bitte eine gültige Zahl eingeben!", MsgBoxStyle.Critical, "Ungültige Eingabe...")
            Exit Sub
        End Try
        Try
            ' For example, 10 laid, 3 hatched earlier and 8 entered give 11, which is rejected.
            If (CInt(TB_SchlupfA.Text) + SchlupfG) > CInt(TB_GelegeA.Text) Then
                MsgBox("Die Anzahl der geschlüpften und bereits geschlüpften überschreitet die Anzahl der gelegten!", MsgBoxStyle.Critical, "Überschritten...")
                Exit Sub
            End If
        Catch
        End Try
        Try
            ' A count of zero closes without writing back, so the shared values keep their old
            ' contents.
            If CInt(TB_SchlupfA.Text) = 0 Then
                Me.Close()
                Exit Sub
            End If
        Catch

        End Try
        GelegeD = TB_GelegeD.Text
        GelegeA = TB_GelegeA.Text
        SchlupfD = TB_SchlupfD.Text
        SchlupfA = TB_SchlupfA.Text
        GelegeI = 0
        Me.Close()
    End Sub

    Private Sub Btn_GDateH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GDateH.Click
        TB_SchlupfD.Text = DateTime.Today
    End Sub

    Private Sub Btn_GDateK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GDateK.Click
        If MC_Gelege.Visible = False Then
            MC_Gelege.Visible() = True
        Else
            MC_Gelege.Visible() = False
        End If
    End Sub

    ''' <summary>
    ''' Hides the calendar again and moves focus to the count so it can be typed next.
    ''' </summary>
    Private Sub MC_Gelege_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC_Gelege.DateSelected
        TB_SchlupfD.Text = e.Start.ToShortDateString
        MC_Gelege.Visible = False
        TB_SchlupfA.Focus()
    End Sub


End Class
