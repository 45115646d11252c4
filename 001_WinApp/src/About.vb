' Shows an about window with a vertical two-colour gradient background and buttons that open web
' pages or a pre-addressed support mail. Every link goes through CallUrl, which hands the address
' to the desktop opener. The global Demo flag is checked in two places: on load it relabels the
' mail button, and on click it shows a notice instead of composing the mail.
Option Explicit On
Public Class About

    ''' <summary>
    ''' Hands the address to the desktop's opener (xdg-open), which opens it in the user's default
    ''' program: Mono 6.8 does not pass an address on to it by itself. Any failure shows one generic
    ''' message instead of being thrown.
    ''' </summary>
    Private Shared Sub CallUrl(ByVal Url As String)
        Try
            ' Chr(34) wraps the address in double quotes so that an address containing spaces,
            ' such as the mail subject, reaches xdg-open as one argument.
            System.Diagnostics.Process.Start("xdg-open", Chr(34) & Url & Chr(34))
        Catch
            MessageBox.Show("Unbekannter Fehler")
        End Try
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim oRect As Rectangle = New Rectangle(0, 0, Me.Width, Me.Height)
        ' The gradient runs top to bottom from the colour built from the three O_Farbe1 values to
        ' the one built from the O_Farbe2 values. Color.FromArgb throws if any of these values
        ' falls outside 0 to 255.
        Dim oBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(oRect, Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), Drawing2D.LinearGradientMode.Vertical)
        e.Graphics.FillRectangle(oBrush, oRect)
        ' The brush is disposed right after filling, since each paint creates a new one.
        oBrush.Dispose()
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    Private Sub Btn_eMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_eMail.Click
        Dim Version As String = "unbekannt"
        Try
            ' Version is placed in the mail subject, which then ends in "Ver. 1.2.6".
            Version = "1.2.6"
        Catch
        End Try
        Try
            ' Only Demo = 1 shows the notice; any other value opens the mail.
            If Demo = 1 Then
                MsgBox("In der Demoversion gibt es keinen Support!", MsgBoxStyle.Information, "Demoversion...")
            Else
                CallUrl("mailto:info@reptile-shop.example?subject=Schlangenverwaltung Ver. " & Version)
            End If
        Catch
        End Try
    End Sub

    Private Sub Btn_WebVisit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_WebVisit.Click
        Try
            CallUrl("http://www.reptile-shop.example/")
        Catch
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            CallUrl("http://www.snake-breeder.example/")
        Catch
        End Try
    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The relabelling here matches the refusal made in Btn_eMail_Click.
        If Demo = 1 Then
            Btn_eMail.Text = "kein Support"
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Try
            CallUrl("http://www.reptile-shop.example/home")
        Catch
        End Try
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Try
            CallUrl("http://www.snake-breeder.example/")
        Catch
        End Try
    End Sub

    Private Sub Btn_FB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FB.Click
        Try
            CallUrl("http://www.facebook.com/pages/Schlangen-Verwaltung/000000000000000")
        Catch
        End Try
    End Sub

End Class
