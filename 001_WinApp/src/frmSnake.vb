' Runs a grid Snake game on a WinForms form and keeps a single best score in an encrypted file
' next to the program. The Field array is the shared state: the update timer moves the head and
' writes segment lifetimes into it, and the paint handler draws whatever it currently holds. A new
' game starts from the menu, counts down with Timer_Neu, and then clears the field, places food
' and starts both timers. At load and after a new best score, Decrypt and Crypt read and write the
' name and points in the labels through HS.ini.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Security.Cryptography

Public Class frmSnake

#Region "Deklarationen"
    Public Counter As Integer

    Const FieldWidth As Integer = 40
    Const FieldHeight As Integer = 40
    Const RectWidth As Integer = 10
    Const RectHeight As Integer = 10

    ''' <summary>
    ''' Cell codes are 0 for empty, -1 for food and a positive number for a snake segment, which
    ''' counts the ticks that segment has left; VB bounds are inclusive, so this is 41 by 41 cells.
    ''' </summary>
    Dim Field(FieldWidth, FieldHeight) As Integer

    Private CurrentDirection As eDirection
    Private CurrentSnakeLength As Integer
    Private CurrentSnakePos As Point

    ''' <summary>
    ''' Guard that skips a tick if the previous update is still running.
    ''' </summary>
    Dim Updating As Boolean

    Public Text1() As String
    Public Sreader As StreamReader
    Public strContents As String
    Public AppPath As String
    Public Code As String

    Public Wort As String
#End Region


    'Felder löschen
    Private Sub ResetField()
        ' Runs over indexes 0 to 40, so every cell of the 41 by 41 array is cleared.
        For i = 0 To 40
            For j = 0 To 40
                Field(i, j) = 0
            Next
        Next
    End Sub

    'Konvertierung von Wert in String vornehmen
    Public Function AscToString(ByVal ParamArray nAsc() As Object) As String
        Dim nCount As Integer
        Dim sRet As String = ""
        For nCount = 0 To UBound(nAsc)
            ' Each argument becomes one character through Chr, in the order given.
            sRet &= Chr(CInt(nAsc(nCount)))
        Next
        Return sRet
    End Function

    ''' <summary>
    ''' Anzeige des Forms, dazu Darstellung des Hintergrunds mit angegebenen Farben
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The gradient covers the whole form, drawn top to bottom between the two configured
        ' colours.
        Dim rect As New Rectangle(0, 0, Width, Height)

        Dim lgbg As New LinearGradientBrush(rect, _
         Color.FromArgb(O_Farbe1_R, O_Farbe1_G, O_Farbe1_B), Color.FromArgb(O_Farbe2_R, O_Farbe2_G, O_Farbe2_B), _
         LinearGradientMode.Vertical)

        e.Graphics.FillRectangle(lgbg, rect)
        lgbg.Dispose()

    End Sub

    'Futter setzen
    Private Sub SetRndFood()
        Dim tmpList As New List(Of Point)

        ' Only cells 0 to 39 are collected, the same range the head can reach under the FieldWidth
        ' and FieldHeight bounds.
        For i = 0 To 39
            For j = 0 To 39
                Try
                    If (Field(i, j) = 0) Then
                        tmpList.Add(New Point(i, j))
                    End If
                Catch ex As Exception
                End Try
            Next
        Next

        ' On a full board no food is placed.
        If (tmpList.Count > 0) Then
            Dim Rnd As New Random
            Dim RndNum As Integer = Rnd.Next(0, tmpList.Count)
            Field(tmpList(RndNum).X, tmpList(RndNum).Y) = -1
        End If

    End Sub


#Region "Freundliche Verabschiedung"

    Private Sub frmSnake_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Code is the passphrase whose MD5 hash becomes the AES key in both Decrypt and Crypt.
        Me.Code = AscToString(80, 76, 65, 67, 69, 72, 79, 76, 68, 69, 82)
        AppPath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        Try
            ' If HS.ini is missing or cannot be read, the failure is ignored and the labels keep
            ' their designer values.
            Decrypt()
        Catch
        End Try
        ' Both timers stay stopped until the menu countdown starts a game.
        tmrRenderScene.Stop()
        tmrUpdateSnake.Stop()

        Me.Width = 600
        Me.Height = 460

        pbField.Left = 12
        pbField.Top = 26
        pbField.Width = 401
        pbField.Height = 401

        Randomize()
    End Sub
#End Region


    Private Sub tmrRenderScene_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRenderScene.Tick
        pbField.Refresh()
    End Sub

    Private Sub pbField_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pbField.Paint
        ' Each cell is drawn as a 10 by 10 pixel square at (i*10, j*10), which fits the 401 pixel
        ' box.
        For i = 0 To 40
            For j = 0 To 40
                If (Field(i, j) = -1) Then
                    e.Graphics.FillRectangle(Brushes.LightGreen, New Rectangle(i * RectWidth, j * RectHeight, RectWidth, RectHeight))
                End If

                If (Field(i, j) > 0) Then
                    e.Graphics.FillRectangle(Brushes.OrangeRed, New Rectangle(i * RectWidth, j * RectHeight, RectWidth, RectHeight))
                End If
            Next
        Next
    End Sub

    Private Sub tmrUpdateSnake_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrUpdateSnake.Tick
        If (Updating) Then Exit Sub

        Updating = True

        ' At an edge the position stays where it is, so the head lands on its own cell, which is
        ' still positive, and the game is lost.
        Select Case CurrentDirection
            Case eDirection.Left
                If (CurrentSnakePos.X - 1 >= 0) Then
                    CurrentSnakePos.X -= 1
                End If
            Case eDirection.Right
                If (CurrentSnakePos.X + 1 < FieldWidth) Then
                    CurrentSnakePos.X += 1
                End If
            Case eDirection.Up
                If (CurrentSnakePos.Y - 1 >= 0) Then
                    CurrentSnakePos.Y -= 1
                End If
            Case eDirection.Down
                If (CurrentSnakePos.Y + 1 < FieldHeight) Then
                    CurrentSnakePos.Y += 1
                End If
        End Select 'Richtungszuordnungen nicht mit 0 ergänzen

        ' Eating raises the length before the head is written, so the new head lives one tick
        ' longer and the body grows over the next ticks.
        If (Field(CurrentSnakePos.X, CurrentSnakePos.Y) = -1) Then
            CurrentSnakeLength += 1
            SetRndFood()
            Lbl_Points.Text = CDbl(Lbl_Points.Text) + 10
        ElseIf (Field(CurrentSnakePos.X, CurrentSnakePos.Y) > 0) Then
            PB_Status.BackColor = Color.Red
            Lbl_Status.Text = "leider verloren..."

            tmrUpdateSnake.Stop()
            tmrRenderScene.Stop()

            ' Only a score above the stored best asks for a name and rewrites HS.ini.
            If CInt(Lbl_Points.Text) > CInt(Me.Lbl_Punkte.Text) Then
                Me.Lbl_Punkte.Text = Lbl_Points.Text
                Dim NameHS As New NameHS()
                NameHS.ShowDialog()

                Lbl_Name.Text = HSName
                Crypt()
            End If

            ' The checks run in order and later ones overwrite earlier ones; a best of 450 passes
            ' 200 and 400 and leaves 80 ms.
            If CDbl(Lbl_Punkte.Text) > 200 Then
                tmrUpdateSnake.Interval = 90
            End If
            If CDbl(Lbl_Punkte.Text) > 400 Then
                tmrUpdateSnake.Interval = 80
            End If
            If CDbl(Lbl_Punkte.Text) > 600 Then
                tmrUpdateSnake.Interval = 70
            End If
            If CDbl(Lbl_Punkte.Text) > 800 Then
                tmrUpdateSnake.Interval = 60
            End If


        End If


        ' The head gets length+1 and the loop below takes one off every positive cell. With length
        ' 3 the head ends at 3 and disappears after three more ticks, so exactly three cells stay
        ' occupied.
        Field(CurrentSnakePos.X, CurrentSnakePos.Y) = CurrentSnakeLength + 1

        For i = 0 To 40
            For j = 0 To 40
                If (Field(i, j) > 0) Then
                    Field(i, j) -= 1
                End If
            Next
        Next

        Updating = False
    End Sub

    Public Sub Speichern() 'Programmende abfangen... speichern...
        ' Highscore_speichern opens with FileMode.Truncate, which throws if Highscore.ini does not
        ' exist; the error is swallowed here.
        Try
            Call Highscore_speichern()
        Catch
        End Try
    End Sub

#Region "auf Tastendruck reagieren"
    Private Sub frmSnake_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, pbField.KeyDown
        ' Only the last arrow key before a tick counts. P and S pause and resume movement only,
        ' and the render timer keeps running.
        Select Case e.KeyCode
            Case Keys.Up
                CurrentDirection = eDirection.Up
            Case Keys.Down
                CurrentDirection = eDirection.Down
            Case Keys.Left
                CurrentDirection = eDirection.Left
            Case Keys.Right
                CurrentDirection = eDirection.Right
            Case Keys.P
                tmrUpdateSnake.Stop()
            Case Keys.S
                tmrUpdateSnake.Start()
        End Select
    End Sub

#Region "Button"
    Private Sub Btn_Start_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Focus goes to the picture box so that its KeyDown handler receives the arrow keys.
        pbField.Focus()
        tmrRenderScene.Enabled = True
        tmrUpdateSnake.Enabled = True
    End Sub
#End Region

#End Region

#Region "Highscore verwalten"

    Public Sub Highscore_erstellen()
        If File.Exists(AppPathV & "\Highscore.ini") Then
            Exit Sub
        End If
        Try
            Dim instream As FileStream = New FileStream(AppPathV & "\Highscore.ini", FileMode.Create)
            Dim sw1 As StreamWriter = New StreamWriter(instream, System.Text.Encoding.Default)
            sw1.WriteLine("nicht belegt - 0")
            sw1.Close()
        Catch
        End Try
    End Sub

    Public Sub Highscore_laden()
        Dim i As Integer = 0
        Try
            ' Reads the plain-text store in the form "Name - Punkte", one entry per line.
            Sreader = New StreamReader(AppPath & "\Highscore.ini", System.Text.Encoding.Default)
            strContents = Sreader.ReadToEnd
            Sreader.Close()
            Text1 = Split(strContents, vbCrLf, -1, CompareMethod.Binary)
            For i0 As Integer = 0 To Text1.Length
                If Text1.Length <= i0 Then
                    Exit For
                Else
                    Dim index As Integer = Text1(i0).LastIndexOf("-")
                    ' Takes the first line longer than one character and stops there. For "nicht
                    ' belegt - 0" the last dash is at index 13, so the name is Mid(1,12) "nicht
                    ' belegt" and the points are Mid from position 16, "0".
                    If Mid(Text1(i0), 1, 999).Length > 1 Then
                        Me.Lbl_Name.Text = Mid(Text1(i0), 1, index - 1)
                        Me.Lbl_Punkte.Text = Mid(Text1(i0), index + 3, 999)
                        i += 1
                    End If
                End If
                If i = 1 Then Exit Sub
            Next
        Catch
            MsgBox("Datei Highscore.ini konnte nicht im Programmverzeichnis gefunden werden.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Public Sub Highscore_speichern() 'Name - Punkte
        Dim instream As FileStream = New FileStream(AppPath & "\Highscore.ini", FileMode.Truncate)
        Dim sw1 As StreamWriter = New StreamWriter(instream, System.Text.Encoding.Default)
        Dim i As Integer = 0
        ' Overwrites the file with one line built from the label texts, in the format
        ' Highscore_laden parses.
        sw1.WriteLine(Trim(Me.Lbl_Name.Text) & " - " & Trim(Me.Lbl_Punkte.Text))
        i += 1
        sw1.Close()
    End Sub
#End Region

#Region "Spiel starten"
    Private Sub NeuToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem.Click
        Me.Lbl_Neu.Text = "3"
        Me.Counter = 3
        ' Every new game starts again at 100 ms per move, whatever interval the last loss set.
        Me.tmrUpdateSnake.Interval = 100
        Me.Timer_Neu.Start()
    End Sub

    Private Sub Timer_Neu_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Neu.Tick
        ' Counts 3, 2, 1 on the label once per tick and starts the game at 0.
        Me.Counter -= 1
        Me.Lbl_Neu.Text = Me.Counter
        If Me.Counter = 0 Then
            Me.Timer_Neu.Stop()
            ResetField()
            ' The head starts at (20, 20) heading right with length 3.
            CurrentSnakePos = New Point(FieldWidth \ 2, FieldHeight \ 2)
            CurrentSnakeLength = 3
            CurrentDirection = eDirection.Right
            Lbl_Points.Text = "0"
            PB_Status.BackColor = Color.Green
            Lbl_Status.Text = "auf Futtersuche..."
            SetRndFood()
            Call Btn_Start_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub
#End Region

#Region "Entschlüsselung"


    Public Sub Decrypt()
        'Erstellt ein RijndaelManaged-Objekt und bestimmt die Eigenschaftswerte des Typs
        Dim objRijndaelManaged As New System.Security.Cryptography.RijndaelManaged
        Dim objCryptoStream As Security.Cryptography.CryptoStream


        Dim _intIVLength As Integer = 16

        'Entschlüsselung

        Dim objMD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim _objKey() As Byte = objMD5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Me.Code))
        objMD5.Clear()

        ' File layout is a raw 16-byte IV followed by the AES ciphertext, the layout Crypt writes.
        Dim objFilestream As New System.IO.FileStream(Me.AppPath & "\HS.ini", System.IO.FileMode.Open)
        Try

        Dim _objIV(15) As Byte
        objFilestream.Read(_objIV, 0, _intIVLength)

        objRijndaelManaged.IV = _objIV
        objRijndaelManaged.Key = _objKey

        objCryptoStream = New Security.Cryptography.CryptoStream(objFilestream, objRijndaelManaged.CreateDecryptor, Security.Cryptography.CryptoStreamMode.Read)
        Dim objStreamReader As New System.IO.StreamReader(objCryptoStream)


        ' Only the first decrypted line is used, in the form "Name-Punkte|Datum".
        Wort = (objStreamReader.ReadLine)

        Dim XX As Integer = Wort.LastIndexOf("|")
        ' The search runs backwards from the last "|", so dashes in the date are skipped and a
        ' name may itself contain dashes. For "abc-120|..." XX is 7 and Strll is 3, which gives
        ' name "abc" and points Mid(5,3) "120".
        Dim Strll As Integer = Wort.LastIndexOf("-", XX)

        Dim gh As Integer
        Try
            gh = XX - Strll
        Catch
        End Try

        Me.Lbl_Name.Text = Mid(Wort, 1, Strll)
        Me.Lbl_Punkte.Text = Mid(Wort, Strll + 2, gh - 1)

        objStreamReader.Close()
        objCryptoStream.Close()
        objFilestream.Close()
        Finally
            objFilestream.Close()
        End Try
        objRijndaelManaged.Clear()
    End Sub
#End Region

#Region "Verschlüsseln"
    Public Sub Crypt()
        Dim objRijndaelManaged As New System.Security.Cryptography.RijndaelManaged
        Dim objCryptoStream As Security.Cryptography.CryptoStream

        Dim objMD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim _objKey() As Byte = objMD5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Me.Code))
        objMD5.Clear()

        ' MD5 yields 16 bytes, so the key is 128 bits. The IV is newly generated on every save.
        objRijndaelManaged.Key = _objKey

        objRijndaelManaged.GenerateIV()
        Dim _objIV() As Byte = objRijndaelManaged.IV

        Dim objFilestream As New System.IO.FileStream(Me.AppPath & "\HS.ini", System.IO.FileMode.Create)
        objCryptoStream = New Security.Cryptography.CryptoStream(objFilestream, objRijndaelManaged.CreateEncryptor, Security.Cryptography.CryptoStreamMode.Write)
        Dim objStreamWriter As New System.IO.StreamWriter(objCryptoStream)

        ' The IV goes straight to the file stream before the writer flushes anything, so it comes
        ' before the ciphertext as Decrypt expects.
        objFilestream.Write(_objIV, 0, _objIV.Length)

        ' The record joins name and points with "-" and appends "|" and today's date for Decrypt
        ' to split.
        objStreamWriter.WriteLine(Me.Lbl_Name.Text & "-" & Me.Lbl_Punkte.Text & "|" & Date.Today)
        objStreamWriter.Flush()

        ' FlushFinalBlock writes the padded last block; the file cannot be decrypted without it.
        objCryptoStream.FlushFinalBlock()
        objStreamWriter.Close()
        objCryptoStream.Close()
        objFilestream.Close()
        objRijndaelManaged.Clear()
    End Sub
#End Region


    'Sortierung 2x nutzen, siehe CodeProject
    Private Class lvsorter(Of T As IComparable)
        Implements IComparer

        Private column As Integer
        Private tc As TypeConverter

        Public Sub New(ByVal column As Integer)
            Me.column = column
            tc = TypeDescriptor.GetConverter(GetType(T))
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim itemx As ListViewItem = DirectCast(x, ListViewItem)
            Dim itemy As ListViewItem = DirectCast(y, ListViewItem)

            Dim xval As T, yval As T

            Try
                ' Text that fails to convert leaves the value at T's default, for example 0 for
                ' Integer.
                xval = CType(tc.ConvertFromString(itemx.SubItems(column).Text), T)
            Catch
            End Try

            Try
                yval = CType(tc.ConvertFromString(itemy.SubItems(column).Text), T)
            Catch
            End Try
            ' Sort direction comes from the owning ListView's Sorting property; descending negates
            ' the result.
            If itemx.ListView.Sorting = SortOrder.Ascending Then
                Return xval.CompareTo(yval)
            Else
                Return -xval.CompareTo(yval)
            End If
        End Function

    End Class

    ''' <summary>
    ''' Used only in the Select in the update tick to pick which coordinate changes.
    ''' </summary>
    Private Enum eDirection As Integer
        Left = 0
        Right = 1
        Up = 2
        Down = 3
    End Enum

End Class
