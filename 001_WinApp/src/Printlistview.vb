Imports System.Drawing.Printing

''' <summary>
''' Druckt eine ListView mit Spaltenköpfen, Unterelementen und Zeilenfarben, mit oder ohne
''' Vorschau. Gedruckt wird auf dem Drucker aus den Stammdaten (Drucker), ist keiner
''' hinterlegt, auf dem Standarddrucker.
''' </summary>
Public Class Printlistview

    Public Enum SizeColumn
        AutoSitze
    End Enum

    Public Property AutoSizeColumn As SizeColumn
    Public Property HeaderColor As Color = Color.White

    Private LV As ListView
    ' Das Dokument für den Druck ohne Vorschau. Die Vorschau nimmt ein eigenes, da sie unter Mono
    ' die Drucksteuerung ihres Dokuments auf die Vorschau umstellt und dabei belässt.
    Private WithEvents Dokument As New PrintDocument
    ' Die nächste zu druckende Zeile und die Spaltenbreiten des laufenden Drucks.
    Private Zeile As Integer
    Private Breiten() As Single

    Public Sub New()
    End Sub

    Public Sub New(ByVal lv As ListView)
        Me.LV = lv
    End Sub

    ' Druck mit Vorschau, aus der auch gedruckt werden kann
    Public Sub Preview()
        Try
            Dim Vorschau As New PrintPreviewDialog
            Vorschau.Document = New PrintDocument
            AddHandler Vorschau.Document.BeginPrint, AddressOf Dokument_BeginPrint
            AddHandler Vorschau.Document.PrintPage, AddressOf Dokument_PrintPage
            Drucker_setzen(Vorschau.Document)
            Vorschau_Drucken(Vorschau)
            Vorschau.WindowState = FormWindowState.Maximized
            Vorschau.ShowDialog()
        Catch ex As Exception
            MsgBox("Fehler beim Drucken: " & ex.Message, MsgBoxStyle.Critical, "Drucken...")
        End Try
    End Sub

    ' Druck ohne Vorschau
    Public Sub Print()
        Try
            Drucker_setzen(Dokument)
            Dokument.Print()
        Catch ex As Exception
            MsgBox("Fehler beim Drucken: " & ex.Message, MsgBoxStyle.Critical, "Drucken...")
        End Try
    End Sub

    Private Sub Drucker_setzen(ByVal Dok As PrintDocument)
        If Drucker <> "" Then
            Dok.PrinterSettings.PrinterName = Drucker
        End If
    End Sub

    ' Jeder Druck beginnt wieder mit der ersten Zeile auf der ersten Seite
    Private Sub Dokument_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles Dokument.BeginPrint
        Zeile = 0
        Breiten = Nothing
    End Sub

    Private Sub Dokument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles Dokument.PrintPage
        Dim Rand As RectangleF = e.MarginBounds
        ' Der Druck auf den Drucker zeichnet in Punkt (1/72 Zoll) statt in 1/100 Zoll: unter Mono
        ' setzt der Drucker Text immer in Punkt, Linien und Flächen aber in der Seiteneinheit.
        If Not CType(sender, PrintDocument).PrintController.IsPreview Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            Rand = New RectangleF(Rand.X * 0.72F, Rand.Y * 0.72F, Rand.Width * 0.72F, Rand.Height * 0.72F)
        End If
        Dim Schrift As Font = LV.Font
        Dim Fett As New Font(Schrift, FontStyle.Bold)
        Dim Hoehe As Single = Fett.GetHeight(e.Graphics) + 6
        Dim x As Single
        Dim y As Single = Rand.Top

        If Breiten Is Nothing Then
            Spaltenbreiten(e.Graphics, Fett)
        End If

        ' Spaltenköpfe auf jeder Seite
        x = Rand.Left
        For s As Integer = 0 To LV.Columns.Count - 1
            Dim Feld As New RectangleF(x, y, Breiten(s), Hoehe)
            e.Graphics.FillRectangle(New SolidBrush(HeaderColor), Feld)
            e.Graphics.DrawRectangle(Pens.Black, Feld.X, Feld.Y, Feld.Width, Feld.Height)
            e.Graphics.DrawString(LV.Columns(s).Text, Fett, Brushes.Black, x + 3, y + 3)
            x += Breiten(s)
        Next
        y += Hoehe

        ' Zeilen, solange sie auf die Seite passen
        Do While Zeile < LV.Items.Count AndAlso y + Hoehe <= Rand.Bottom
            Dim Eintrag As ListViewItem = LV.Items(Zeile)
            x = Rand.Left
            For s As Integer = 0 To LV.Columns.Count - 1
                Dim Feld As New RectangleF(x, y, Breiten(s), Hoehe)
                e.Graphics.FillRectangle(New SolidBrush(Eintrag.BackColor), Feld)
                e.Graphics.DrawRectangle(Pens.Black, Feld.X, Feld.Y, Feld.Width, Feld.Height)
                If s < Eintrag.SubItems.Count Then
                    e.Graphics.DrawString(Eintrag.SubItems(s).Text, Schrift, Brushes.Black, x + 3, y + 3)
                End If
                x += Breiten(s)
            Next
            y += Hoehe
            Zeile += 1
        Loop

        e.HasMorePages = Zeile < LV.Items.Count
    End Sub

    ' Mit AutoSitze passen die Spalten zum breitesten Text, sonst gelten die Breiten der ListView
    Private Sub Spaltenbreiten(ByVal g As Graphics, ByVal Fett As Font)
        ReDim Breiten(LV.Columns.Count - 1)
        For s As Integer = 0 To LV.Columns.Count - 1
            If AutoSizeColumn = SizeColumn.AutoSitze Then
                Breiten(s) = g.MeasureString(LV.Columns(s).Text, Fett).Width
                For Each Eintrag As ListViewItem In LV.Items
                    If s < Eintrag.SubItems.Count Then
                        Breiten(s) = Math.Max(Breiten(s), g.MeasureString(Eintrag.SubItems(s).Text, LV.Font).Width)
                    End If
                Next
                Breiten(s) += 6
            Else
                Breiten(s) = LV.Columns(s).Width
            End If
        Next
    End Sub

End Class
