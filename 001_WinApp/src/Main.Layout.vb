' Partial code of the Main form that handles the options and info dialogs, date and price entry on
' the detail fields, showing and hiding the purchase and sale fields, the layout on maximize and
' restore, and the save-all button. Settings are shared through ModulS globals such as O_Gattung,
' O_Futterbestaende, O_Gewicht and the colour values, which Optionen may change and this code
' reads again from .\Config.ini after the dialog closes. Each textbox Enter handler copies the
' field into a T_ global, and each KeyPress handler checks its date with CheckInputMask when Enter
' is pressed. Save-all calls the data-save menu handler first, then rebuilds the tree and selects
' the same node again.
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports WinApp.ModulS

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "MENU Layout"


    ''' <summary>
    ''' The Optionen dialog is modal, so these reloads run only after it closes. Each step has its
    ''' own Try with an empty Catch, so a failing key leaves that global or control as it was and
    ''' the remaining steps still run.
    ''' </summary>
    Private Sub OptionenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionenToolStripMenuItem.Click
        Dim Optionen As New Optionen
        Optionen.ShowDialog()

        Try
            Call Geschlechter_Farbig()
        Catch
        End Try

        Try
            Call Hintergrundfarbe()
            Me.Refresh()
        Catch
        End Try
        Try
            Lbl_Gattung.Text = ModulS.O_Gattung
        Catch
        End Try
        Try
            GattungenToolStripMenuItem.Text = O_Gattung
        Catch
        End Try
        Try
            ' If this read throws, O_Futterbestaende keeps its previous value, and the Enabled
            ' state below follows that old value.
            O_Futterbestaende = INIGetValue(".\Config.ini", "Stammdaten", "Futterbestand")
        Catch
        End Try
        Try
            If O_Futterbestaende = False Then
                FuttertierbestandToolStripMenuItem.Enabled = False
            Else
                FuttertierbestandToolStripMenuItem.Enabled = True

            End If
        Catch


        End Try
        Try
            O_News = INIGetValue(".\Config.ini", "News", "Laden")
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Reads three RGB triples from the Design section. Each triple is one Try, so if any of its
    ''' three keys fails the whole triple falls back. Farbe1 falls back to white (255,255,255), and
    ''' Farbe2 and FarbeP fall back to black. For example, if Farbe1_R and Farbe1_G read fine but
    ''' Farbe1_B throws, Farbe1 becomes 255,255,255 and not a mix. Only the FarbeP triple is applied
    ''' here.
    ''' </summary>
    Public Sub Hintergrundfarbe()
        Try
            ModulS.O_Farbe1_R = ModulS.INIGetValue(".\Config.ini", "Design", "Farbe1_R")
            ModulS.O_Farbe1_G = ModulS.INIGetValue(".\Config.ini", "Design", "Farbe1_G")
            ModulS.O_Farbe1_B = ModulS.INIGetValue(".\Config.ini", "Design", "Farbe1_B")
        Catch
            ModulS.O_Farbe1_R = 255
            ModulS.O_Farbe1_G = 255
            ModulS.O_Farbe1_B = 255
        End Try
        Try
            ModulS.O_Farbe2_R = ModulS.INIGetValue(".\Config.ini", "Design", "Farbe2_R")
            ModulS.O_Farbe2_G = ModulS.INIGetValue(".\Config.ini", "Design", "Farbe2_G")
            ModulS.O_Farbe2_B = ModulS.INIGetValue(".\Config.ini", "Design", "Farbe2_B")
        Catch
            ModulS.O_Farbe2_R = 0
            ModulS.O_Farbe2_G = 0
            ModulS.O_Farbe2_B = 0
        End Try
        Try
            ModulS.O_FarbeP_R = ModulS.INIGetValue(".\Config.ini", "Design", "FarbeP_R")
            ModulS.O_FarbeP_G = ModulS.INIGetValue(".\Config.ini", "Design", "FarbeP_G")
            ModulS.O_FarbeP_B = ModulS.INIGetValue(".\Config.ini", "Design", "FarbeP_B")
        Catch
            ModulS.O_FarbeP_R = 0
            ModulS.O_FarbeP_G = 0
            ModulS.O_FarbeP_B = 0
        End Try
        Try
            ' Color.FromArgb throws when a component is outside 0 to 255, for example a stored
            ' 300. The Catch then leaves all three labels with their old colours.
            Lbl_verpaarung.ForeColor = Color.FromArgb(ModulS.O_FarbeP_R, ModulS.O_FarbeP_G, ModulS.O_FarbeP_B)
            Lbl_Verpaarungmit.ForeColor = Color.FromArgb(ModulS.O_FarbeP_R, ModulS.O_FarbeP_G, ModulS.O_FarbeP_B)
            Lbl_Verpaarungam.ForeColor = Color.FromArgb(ModulS.O_FarbeP_R, ModulS.O_FarbeP_G, ModulS.O_FarbeP_B)
        Catch
        End Try

        Me.Refresh()
    End Sub


    Private Sub VerkaufsformularToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerkaufsformularToolStripMenuItem.Click
        Dim Verkauf As New Verkauf
        Verkauf.ShowDialog()
    End Sub

    ''' <summary>
    ''' Keeps the price text as it was when the field got focus. If reading it fails, the stored
    ''' value becomes an empty string.
    ''' </summary>
    Private Sub TB_Gekauftfuer_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Gekauftfuer.Enter
        Try
            T_KaufPreis = TB_Gekauftfuer.Text
        Catch
            T_KaufPreis = ""
        End Try
    End Sub


    ''' <summary>
    ''' Lets only comma, the digits 0 to 9 and backspace (Chr(8)) reach the textbox. Any other key
    ''' is marked handled and dropped, so "12,50" can be typed, but the period in "12.50" is
    ''' swallowed.
    ''' </summary>
    Private Sub TB_Gekauftfuer_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Gekauftfuer.KeyPress
        Select Case e.KeyChar
            Case ","C, "0"C To "9"C, Chr(8)
            Case Else
                e.Handled = 1
                Exit Sub
        End Select
    End Sub


    ''' <summary>
    ''' Compares the input with the mask one position at a time. '#' needs a numeric character,
    ''' '&amp;' accepts any character, and any other mask character must appear literally. The
    ''' lengths must match, and the loop stops at the first mismatch. Empty input against an empty
    ''' mask never enters the loop, so the result stays False. Only the shape is checked:
    ''' "12.34.5678" passes "##.##.####", while "1.2.345" fails on length (7 against 10).
    ''' </summary>
    Public Function CheckInputMask(ByVal sInput As String, ByVal sMask As String) As Boolean
        Dim bGood As Boolean = False
        If Len(sInput) = Len(sMask) Then

            ' checkeinput mask
            Dim i As Integer
            For i = 1 To Len(sMask)
                Select Case Mid$(sMask, i, 1)
                    Case "#"
                        bGood = IsNumeric(Mid$(sInput, i, 1))
                    Case "&"
                        bGood = True
                    Case Else
                        bGood = Mid$(sInput, i, 1) = Mid$(sMask, i, 1)
                End Select
                If Not bGood Then Exit For
            Next

        End If
        Return bGood
    End Function

    ''' <summary>
    ''' Does nothing while the field is empty or for any key other than Enter. On Enter with a
    ''' well-formed date, focus moves to TB_Anzahl. A malformed date shows the message and focus
    ''' stays in the field. The key itself is never marked handled.
    ''' </summary>
    Private Sub TB_TagF_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_TagF.KeyPress
        If TB_TagF.Text <> "" Then

            Dim bGood As Boolean


            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then

                bGood = CheckInputMask(TB_TagF.Text, "##.##.####")
                If Not bGood Then
                    MsgBox("Bitte überprüfen Sie das eingegebene Datum bei Fütterung!" & ControlChars.CrLf & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical, )
                    Exit Sub
                Else
                    TB_Anzahl.Focus()


                End If

            Else
            End If

        Else
        End If
    End Sub

    ''' <summary>
    ''' Keeps the birth date text as it was on entering the field, or an empty string if reading it
    ''' fails.
    ''' </summary>
    Private Sub TB_dob_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_dob.Enter
        Try
            T_DOB = TB_dob.Text
        Catch
            T_DOB = ""
        End Try
    End Sub

    ''' <summary>
    ''' Same check as the feeding date, but a valid date leads to no further action. Only a
    ''' malformed one on Enter raises the message.
    ''' </summary>
    Private Sub TB_dob_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_dob.KeyPress
        If TB_dob.Text <> "" Then


            Dim bGood As Boolean

            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                bGood = CheckInputMask(TB_dob.Text, "##.##.####")
                If Not bGood Then
                    MsgBox("Bitte überprüfen Sie das eingegebene Geburtsdatum!" & ControlChars.CrLf & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical, )
                    Exit Sub
                Else

                End If

            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Keeps the purchase date text from the moment the field got focus.
    ''' </summary>
    Private Sub TB_Gekauftam_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Gekauftam.Enter
        Try
            T_Kaufam = TB_Gekauftam.Text
        Catch
            T_Kaufam = ""
        End Try
    End Sub

    ''' <summary>
    ''' Checks the purchase date on Enter in a non-empty field and warns only when the mask does not
    ''' match.
    ''' </summary>
    Private Sub TB_Gekauftam_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Gekauftam.KeyPress
        If TB_Gekauftam.Text <> "" Then


            Dim bGood As Boolean


            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                bGood = CheckInputMask(TB_Gekauftam.Text, "##.##.####")
                If Not bGood Then
                    MsgBox("Bitte überprüfen Sie das eingegebene Kaufdatum!" & ControlChars.CrLf & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical, )
                    Exit Sub
                Else
                End If
            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Keeps the sale date text from the moment the field got focus.
    ''' </summary>
    Private Sub TB_verkauftam_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_verkauftam.Enter
        Try
            T_VKaufAm = TB_verkauftam.Text
        Catch
            T_VKaufAm = ""
        End Try
    End Sub

    ''' <summary>
    ''' Checks the sale date on Enter in a non-empty field and warns only when the mask does not
    ''' match.
    ''' </summary>
    Private Sub TB_verkauftam_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_verkauftam.KeyPress
        If TB_verkauftam.Text <> "" Then


            Dim bGood As Boolean


            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                bGood = CheckInputMask(TB_verkauftam.Text, "##.##.####")
                If Not bGood Then
                    MsgBox("Bitte überprüfen Sie das eingegebene Verkaufsdatum!" & ControlChars.CrLf & "Datumsformat tt.MM.jjjj verwenden!", MsgBoxStyle.Critical, )
                    Exit Sub
                Else

                End If
            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Shows the four sale labels and three sale textboxes and swaps the two buttons. Exactly one
    ''' of Btn_VK_Ein and Btn_VK_AUS stays enabled. Hiding the fields later does not clear their
    ''' text.
    ''' </summary>
    Private Sub Btn_VK_Ein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_VK_Ein.Click
        Lbl_VK1.Visible = True
        Lbl_VK2.Visible = True
        Lbl_VK3.Visible = True
        Lbl_VK4.Visible = True
        TB_Verkaufan.Visible = True
        TB_verkauftam.Visible = True
        TB_Verkauftfuer.Visible = True
        Btn_VK_AUS.Enabled = True
        Btn_VK_Ein.Enabled = False
    End Sub

    Private Sub Btn_VK_AUS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_VK_AUS.Click
        Lbl_VK1.Visible = False
        Lbl_VK2.Visible = False
        Lbl_VK3.Visible = False
        Lbl_VK4.Visible = False
        TB_Verkaufan.Visible = False
        TB_verkauftam.Visible = False
        TB_Verkauftfuer.Visible = False
        Btn_VK_AUS.Enabled = False
        Btn_VK_Ein.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows the purchase fields like the sale toggle does, and also hides Btn_Steckbrief while
    ''' they are visible. Btn_EK_Aus shows it again.
    ''' </summary>
    Private Sub Btn_EK_Ein_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_EK_Ein.Click
        Lbl_EK1.Visible = True
        Lbl_EK2.Visible = True
        Lbl_EK3.Visible = True
        Lbl_EK4.Visible = True
        TB_Gekauftam.Visible = True
        TB_Gekauftfuer.Visible = True
        TB_GekauftVon.Visible = True

        Btn_EK_Aus.Enabled = True
        Btn_EK_Ein.Enabled = False
        Btn_Steckbrief.Visible = False
    End Sub

    Private Sub Btn_EK_Aus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_EK_Aus.Click
        Lbl_EK1.Visible = False
        Lbl_EK2.Visible = False
        Lbl_EK3.Visible = False
        Lbl_EK4.Visible = False
        TB_Gekauftam.Visible = False
        TB_Gekauftfuer.Visible = False
        TB_GekauftVon.Visible = False

        Btn_EK_Aus.Enabled = False
        Btn_EK_Ein.Enabled = True
        Btn_Steckbrief.Visible = True
    End Sub


    ''' <summary>
    ''' Set once the maximized layout has been applied, so the scaling by FormbreiteH runs once per
    ''' maximize and not again on each Resize event. The two sizes hold the Gelege and Futtertiere
    ''' panel sizes from before scaling, and Normal restores them from there. The other controls go
    ''' back to fixed sizes.
    ''' </summary>
    Private LayoutMaximiert As Boolean
    Private GelegeGroesse As Size
    Private FuttertiereGroesse As Size

    Private Sub Main_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try

            ' Width minus Width is always zero, so these lines move the form to left 0, top 0
            ' before the state checks.
            Me.Left = (Me.Width - Me.Width) / 2
            Me.Top = (Me.Height - Me.Height) / 2
            If WindowState = FormWindowState.Maximized AndAlso Not LayoutMaximiert Then
                LayoutMaximiert = True
                GelegeGroesse = Pnl_Gelege.Size
                FuttertiereGroesse = Pnl_Futtertiere.Size
                ' The ratio of the maximized size to the base sizes FormbreiteS and FormhöheS. For
                ' example, a base height of 600 and a maximized height of 900 give FormbreiteH =
                ' 1.5, so a tree height of 373 becomes 559.5, which the Integer conversion in Size
                ' rounds to 560.
                FormbreiteW = Me.Width / FormbreiteS
                FormbreiteH = Me.Height / FormhöheS
                TV_Snakes.Size = New Size(TV_Snakes.Size.Width, TV_Snakes.Size.Height * FormbreiteH)

                LV_Haut.Size = New Size(LV_Haut.Size.Width, LV_Haut.Size.Height * FormbreiteH)

                LV_Gelege.Size = New Size(LV_Gelege.Size.Width, LV_Gelege.Size.Height * FormbreiteH)

                LV_Gewicht.Size = New Size(LV_Gewicht.Size.Width, LV_Gewicht.Size.Height * FormbreiteH)

                ' The buttons sit 100 px below the scaled tree and the picture box 140 px below
                ' it. A tree height of 560 puts them at y = 660 and y = 700.
                Btn_Picture.Location = New Point(45, TV_Snakes.Size.Height + 100)
                Btn_Galerie.Location = New Point(130, TV_Snakes.Size.Height + 100)
                Btn_PB_Clear.Location = New Point(12, TV_Snakes.Size.Height + 100)


                PB_Snake.Location = New Point(12, TV_Snakes.Size.Height + 140)
                PB_Snake.Size = New Size(PB_Snake.Size.Width * FormbreiteW + 40, PB_Snake.Size.Height * FormbreiteH)

                LV_Gelege.Location = New Point(24, 66)

                Pnl_Gelege.Location = New Point(820, LV_Haut.Size.Height + 72)
                Pnl_Gelege.Size = New Size(Pnl_Gelege.Size.Width, Pnl_Gelege.Size.Height * FormbreiteH)

                ' O_Gewicht = -1 selects the layout that calls Gewichtausblenden. In that branch
                ' the cost and Gelege panels share x = 820 and the weight and details panels sit
                ' further right than in the other branch (453 and 468 against 401 and 413).
                If O_Gewicht = -1 Then
                    Gewichtausblenden()

                    Pnl_Gewicht.Size = New Size(Pnl_Gewicht.Size.Width, Pnl_Gewicht.Size.Height * FormbreiteH)

                    Pnl_Futtertiere.Size = New Size(Pnl_Futtertiere.Width, Pnl_Futtertiere.Height * FormbreiteH)

                    LV_Zeiten.Size = New Size(LV_Zeiten.Width, LV_Zeiten.Height * FormbreiteH)

                    Pnl_Gewicht.Location = New Point(453, LV_Zeiten.Size.Height + 122)

                    Pnl_Details.Location = New Point(468, LV_Zeiten.Size.Height + 80)


                    Pnl_Kosten.Location = New Point(820, LV_Haut.Size.Height + 72)
                    Pnl_Kosten.Size = New Size(Pnl_Kosten.Size.Width, Pnl_Kosten.Size.Height * FormbreiteH)
                Else

                    LV_Zeiten.Size = New Size(LV_Zeiten.Width, LV_Zeiten.Height * FormbreiteH)

                    Pnl_Kosten.Location = New Point(740, LV_Haut.Size.Height + 72)
                    Pnl_Kosten.Size = New Size(Pnl_Kosten.Size.Width, Pnl_Kosten.Size.Height * FormbreiteH)

                    Pnl_Gewicht.Size = New Size(Pnl_Gewicht.Size.Width, Pnl_Gewicht.Size.Height * FormbreiteH)

                    Pnl_Gewicht.Location = New Point(401, LV_Zeiten.Size.Height + 122)

                    Pnl_letzteVerpaarung.Location = New Point(170, 534)

                    Pnl_Futtertiere.Size = New Size(Pnl_Futtertiere.Width, Pnl_Futtertiere.Height * FormbreiteH)
                    Pnl_Details.Location = New Point(413, LV_Zeiten.Size.Height + 80)

                End If


                Me.Refresh()

            End If

            ' The Minimized state matches neither branch, so nothing changes on minimize.
            ' LayoutMaximiert stays True, so going back from minimized to maximized does not scale
            ' the controls a second time.
            If WindowState = FormWindowState.Normal Then
                If LayoutMaximiert Then
                    ' The two panels are restored only if they were scaled. Otherwise the saved
                    ' sizes could be unset or old.
                    Pnl_Gelege.Size = GelegeGroesse
                    Pnl_Futtertiere.Size = FuttertiereGroesse
                End If
                LayoutMaximiert = False
                Me.Left = (Me.Width - Me.Width) / 2
                Me.Top = (Me.Height - Me.Height) / 2
                LV_Zeiten.Size = New Size(309, 269)

                LV_Haut.Size = New Size(309, 271)

                LV_Gelege.Size = New Size(309, 183)

                LV_Gewicht.Size = New Size(164, 170)

                Btn_Picture.Location = New Point(45, 440)
                Btn_Galerie.Location = New Point(130, 440)
                Btn_PB_Clear.Location = New Point(12, 440)


                PB_Snake.Size = New Size(141, 116)
                PB_Snake.Location = New Point(12, 475)

                Pnl_Gelege.Location = New Point(825, 344)
                LV_Gelege.Location = New Point(24, 66)

                Pnl_Kosten.Location = New Point(740, 345)

                Pnl_Details.Location = New Point(413, 345)
                Pnl_Kosten.Size = New Size(507, 272)

                If O_Gewicht = -1 Then
                    Gewichtausblenden()

                Else

                    TV_Snakes.Size = New Size(158, 373)

                    Pnl_Gewicht.Location = New Point(401, 383)
                    Pnl_Gewicht.Size = New Point(309, 226)
                    Pnl_letzteVerpaarung.Location = New Point(170, 534)
                End If


                ' After the zero placement above, the form ends at StartX and StartY.
                Me.Location = New Point(StartX, StartY)
                Me.Refresh()
            End If

        Catch
            ' Any exception in either layout branch ends here. The controls already moved or
            ' resized before the failing line keep their new values.
            MsgBox("Programmfehler 1010: Bildschirmgröße kann nicht ermittelt werden.", MsgBoxStyle.Critical, "Warnung")
        End Try


    End Sub



    Private Sub SysteminformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SysteminformationToolStripMenuItem.Click

        Dim Sysinfo As New Sysinfo
        Sysinfo.ShowDialog()

    End Sub

    Private Sub FToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FToolStripMenuItem.Click
        Dim Fressen As New Fressen

        Fressen.ShowDialog()

    End Sub


    Private Sub Btn_Saveall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Saveall.Click
        ' The pending-change controls are hidden up front and come back when saving is
        ' refused for a missing Gattung or fails.
        Btn_Saveall.Visible = False
        Btn_CancelALL.Visible = False
        Lbl_Changes.Visible = False
        Try
            If CB_Gattung.Text = "" Then
                MsgBox("Bitte wählen Sie eine Gattung aus um die Daten zu speichern...", MsgBoxStyle.Information, "Fehlende Eingaben....")
                Btn_Saveall.Visible = True
                Btn_CancelALL.Visible = True
                Lbl_Changes.Visible = True
                Exit Sub
            Else
                ' Reuses the menu's save handler. Passing Nothing holds only as long as that
                ' handler does not use sender or e. NeueSchlange is reset only if the call returns
                ' without an exception.
                DatenSpeichernToolStripMenuItem_Click(Nothing, Nothing)
                NeueSchlange = 0

            End If
        Catch
            ' A save error is shown and the pending changes stay marked.
            MsgBox(Err.Description)
            Btn_Saveall.Visible = True
            Btn_CancelALL.Visible = True
            Lbl_Changes.Visible = True
            Exit Sub

        End Try



        Try

            ' The change counter and status text start over after a save, for example "Änderungen:
            ' 0 |".
            Counter = 0
            TS_Changes.Text = "Änderungen: " & Counter & " |"
        Catch
        End Try

        Dim TempGattung As String

        TempGattung = ""

        Try
            ' With no selected node the property access throws, and TempGattung stays empty.
            TempGattung = TV_Snakes.SelectedNode.Text
        Catch
        End Try
        Try
            ' Clearing the tree removes the old node objects. The selection is then found again by
            ' text through GetNode in the rebuilt tree.
            TV_Snakes.Nodes.Clear()
            Treeview_Fuellen()
        Catch
        End Try
        Try

        Catch
        End Try
        Try
            TV_Snakes.SelectedNode = Nothing
            TV_Snakes.SelectedNode = GetNode(TempGattung, TV_Snakes.Nodes)

            TV_Snakes.Select()
        Catch
        End Try

        If O_Futterbestaende Then
            Try
                ' Futtern.txt replaces Futter.txt only when it exists. File.Copy overwrites
                ' Futter.txt, so a copy that fails leaves it as it was.
                If File.Exists(AppPath & "\Futtern.txt") Then
                    File.Copy(AppPath & "\Futtern.txt", AppPath & "\Futter.txt", True)
                    File.Delete(AppPath & "\Futtern.txt")
                End If

            Catch
            End Try
        End If
        Try
            ' Menu and list state are restored only after a save that got past the Gattung check
            ' and the save call without an exception.
            MenuOn()
        Catch
        End Try

        Try
            Try

                ' LV_Zeiten and Btn_ZUeber are enabled again at the end of every save that reaches
                ' this point.
                LV_Zeiten.Enabled = True
                Btn_ZUeber.Enabled = True

            Catch
            End Try
        Catch
        End Try
    End Sub


#End Region

End Class
