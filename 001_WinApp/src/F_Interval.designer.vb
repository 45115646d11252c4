<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Interval
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Interval))
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.LV_Interval = New System.Windows.Forms.ListView()
        Me.CH_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_LetzteF = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_Intervallt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_NaechsteF = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_Rest = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_Bemerk = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_Futtertier = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_FutterAnzahl = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CB_Grund = New System.Windows.Forms.ComboBox()
        Me.TB_Natter = New System.Windows.Forms.TextBox()
        Me.Btn_IUeber = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_LF = New System.Windows.Forms.TextBox()
        Me.TB_Int = New System.Windows.Forms.TextBox()
        Me.TB_NF = New System.Windows.Forms.TextBox()
        Me.TB_Tage = New System.Windows.Forms.TextBox()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_Export = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PPV_FListe = New System.Windows.Forms.PrintPreviewDialog()
        Me.P_FListe = New System.Drawing.Printing.PrintDocument()
        Me.CB_FutterSumme = New System.Windows.Forms.CheckBox()
        Me.CB_MengeDrucken = New System.Windows.Forms.CheckBox()
        Me.Lbl__StatNormal = New System.Windows.Forms.Label()
        Me.RB_Futtertiere = New System.Windows.Forms.RadioButton()
        Me.RB_Bemerkung = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(784, 377)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 0
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'LV_Interval
        '
        Me.LV_Interval.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_Name, Me.CH_LetzteF, Me.CH_Intervallt, Me.CH_NaechsteF, Me.CH_Rest, Me.CH_Bemerk, Me.CH_Futtertier, Me.CH_FutterAnzahl})
        Me.LV_Interval.FullRowSelect = True
        Me.LV_Interval.GridLines = True
        Me.LV_Interval.HideSelection = False
        Me.LV_Interval.Location = New System.Drawing.Point(1, 3)
        Me.LV_Interval.Name = "LV_Interval"
        Me.LV_Interval.Size = New System.Drawing.Size(684, 398)
        Me.LV_Interval.TabIndex = 1
        Me.LV_Interval.UseCompatibleStateImageBehavior = False
        Me.LV_Interval.View = System.Windows.Forms.View.Details
        '
        'CH_Name
        '
        Me.CH_Name.Text = "Bezeichnung"
        Me.CH_Name.Width = 120
        '
        'CH_LetzteF
        '
        Me.CH_LetzteF.Text = "<- Fütterung"
        Me.CH_LetzteF.Width = 80
        '
        'CH_Intervallt
        '
        Me.CH_Intervallt.Text = "Intervall"
        Me.CH_Intervallt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CH_NaechsteF
        '
        Me.CH_NaechsteF.Text = "Fütterung ->"
        Me.CH_NaechsteF.Width = 80
        '
        'CH_Rest
        '
        Me.CH_Rest.Text = "Tage"
        Me.CH_Rest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CH_Bemerk
        '
        Me.CH_Bemerk.Text = "Bemerkung"
        Me.CH_Bemerk.Width = 120
        '
        'CH_Futtertier
        '
        Me.CH_Futtertier.Text = "letztes Futtertier"
        Me.CH_Futtertier.Width = 100
        '
        'CH_FutterAnzahl
        '
        Me.CH_FutterAnzahl.Text = "Menge"
        Me.CH_FutterAnzahl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Grund
        '
        Me.CB_Grund.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Grund.FormattingEnabled = True
        Me.CB_Grund.Items.AddRange(New Object() {"Normal", "Entflohen", "Futterverweigerung", "Futtertier ausgewürgt", "Häutung", "Legenot", "Maulfäule", "Milben", "Nachzucht", "Parasiten", "Quarantäne", "Tierarzt", "Trächtig", "Verpaarung", "Winterruhe", "unbekannt"})
        Me.CB_Grund.Location = New System.Drawing.Point(704, 63)
        Me.CB_Grund.Name = "CB_Grund"
        Me.CB_Grund.Size = New System.Drawing.Size(155, 21)
        Me.CB_Grund.TabIndex = 2
        '
        'TB_Natter
        '
        Me.TB_Natter.Enabled = False
        Me.TB_Natter.Location = New System.Drawing.Point(704, 20)
        Me.TB_Natter.Name = "TB_Natter"
        Me.TB_Natter.Size = New System.Drawing.Size(155, 20)
        Me.TB_Natter.TabIndex = 3
        '
        'Btn_IUeber
        '
        Me.Btn_IUeber.Enabled = False
        Me.Btn_IUeber.Location = New System.Drawing.Point(736, 90)
        Me.Btn_IUeber.Name = "Btn_IUeber"
        Me.Btn_IUeber.Size = New System.Drawing.Size(87, 23)
        Me.Btn_IUeber.TabIndex = 4
        Me.Btn_IUeber.Text = "Übernehmen"
        Me.Btn_IUeber.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(704, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Grund für Aussetzung"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(704, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Schlange"
        '
        'TB_LF
        '
        Me.TB_LF.Location = New System.Drawing.Point(760, 121)
        Me.TB_LF.Name = "TB_LF"
        Me.TB_LF.Size = New System.Drawing.Size(53, 20)
        Me.TB_LF.TabIndex = 7
        Me.TB_LF.Visible = False
        '
        'TB_Int
        '
        Me.TB_Int.Location = New System.Drawing.Point(760, 147)
        Me.TB_Int.Name = "TB_Int"
        Me.TB_Int.Size = New System.Drawing.Size(53, 20)
        Me.TB_Int.TabIndex = 8
        Me.TB_Int.Visible = False
        '
        'TB_NF
        '
        Me.TB_NF.Location = New System.Drawing.Point(760, 173)
        Me.TB_NF.Name = "TB_NF"
        Me.TB_NF.Size = New System.Drawing.Size(53, 20)
        Me.TB_NF.TabIndex = 9
        Me.TB_NF.Visible = False
        '
        'TB_Tage
        '
        Me.TB_Tage.Location = New System.Drawing.Point(760, 263)
        Me.TB_Tage.Name = "TB_Tage"
        Me.TB_Tage.Size = New System.Drawing.Size(53, 20)
        Me.TB_Tage.TabIndex = 10
        Me.TB_Tage.Visible = False
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(707, 377)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Cancel.TabIndex = 11
        Me.Btn_Cancel.Text = "Abbruch"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_Export
        '
        Me.Btn_Export.Location = New System.Drawing.Point(748, 144)
        Me.Btn_Export.Name = "Btn_Export"
        Me.Btn_Export.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Export.TabIndex = 12
        Me.Btn_Export.Text = "Export"
        Me.Btn_Export.UseVisualStyleBackColor = True
        Me.Btn_Export.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(748, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Drucken"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PPV_FListe
        '
        Me.PPV_FListe.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PPV_FListe.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PPV_FListe.ClientSize = New System.Drawing.Size(400, 300)
        Me.PPV_FListe.Document = Me.P_FListe
        Me.PPV_FListe.Enabled = True
        Me.PPV_FListe.Icon = CType(resources.GetObject("PPV_FListe.Icon"), System.Drawing.Icon)
        Me.PPV_FListe.Name = "PPV_FListe"
        Me.PPV_FListe.Visible = False
        '
        'P_FListe
        '
        Me.P_FListe.DocumentName = "Fuetterungsliste"
        '
        'CB_FutterSumme
        '
        Me.CB_FutterSumme.AutoSize = True
        Me.CB_FutterSumme.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_FutterSumme.Checked = True
        Me.CB_FutterSumme.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_FutterSumme.Location = New System.Drawing.Point(723, 309)
        Me.CB_FutterSumme.Name = "CB_FutterSumme"
        Me.CB_FutterSumme.Size = New System.Drawing.Size(126, 17)
        Me.CB_FutterSumme.TabIndex = 14
        Me.CB_FutterSumme.Text = "Futtertiere summieren"
        Me.CB_FutterSumme.UseVisualStyleBackColor = False
        '
        'CB_MengeDrucken
        '
        Me.CB_MengeDrucken.AutoSize = True
        Me.CB_MengeDrucken.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_MengeDrucken.Checked = True
        Me.CB_MengeDrucken.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_MengeDrucken.Location = New System.Drawing.Point(722, 332)
        Me.CB_MengeDrucken.Name = "CB_MengeDrucken"
        Me.CB_MengeDrucken.Size = New System.Drawing.Size(133, 17)
        Me.CB_MengeDrucken.TabIndex = 15
        Me.CB_MengeDrucken.Text = "Futtermengen drucken"
        Me.CB_MengeDrucken.UseVisualStyleBackColor = False
        '
        'Lbl__StatNormal
        '
        Me.Lbl__StatNormal.AutoSize = True
        Me.Lbl__StatNormal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl__StatNormal.Location = New System.Drawing.Point(733, 246)
        Me.Lbl__StatNormal.Name = "Lbl__StatNormal"
        Me.Lbl__StatNormal.Size = New System.Drawing.Size(103, 13)
        Me.Lbl__StatNormal.TabIndex = 16
        Me.Lbl__StatNormal.Text = "Nur Status ""Normal"""
        Me.Lbl__StatNormal.Visible = False
        '
        'RB_Futtertiere
        '
        Me.RB_Futtertiere.AutoSize = True
        Me.RB_Futtertiere.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Futtertiere.Location = New System.Drawing.Point(713, 199)
        Me.RB_Futtertiere.Name = "RB_Futtertiere"
        Me.RB_Futtertiere.Size = New System.Drawing.Size(142, 17)
        Me.RB_Futtertiere.TabIndex = 17
        Me.RB_Futtertiere.Text = "Gesamtanzahl Futtertiere"
        Me.RB_Futtertiere.UseVisualStyleBackColor = False
        '
        'RB_Bemerkung
        '
        Me.RB_Bemerkung.AutoSize = True
        Me.RB_Bemerkung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Bemerkung.Checked = True
        Me.RB_Bemerkung.Location = New System.Drawing.Point(736, 222)
        Me.RB_Bemerkung.Name = "RB_Bemerkung"
        Me.RB_Bemerkung.Size = New System.Drawing.Size(79, 17)
        Me.RB_Bemerkung.TabIndex = 18
        Me.RB_Bemerkung.TabStop = True
        Me.RB_Bemerkung.Text = "Bemerkung"
        Me.RB_Bemerkung.UseVisualStyleBackColor = False
        '
        'F_Interval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(872, 413)
        Me.Controls.Add(Me.RB_Bemerkung)
        Me.Controls.Add(Me.RB_Futtertiere)
        Me.Controls.Add(Me.Lbl__StatNormal)
        Me.Controls.Add(Me.CB_MengeDrucken)
        Me.Controls.Add(Me.CB_FutterSumme)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Btn_Export)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.TB_Tage)
        Me.Controls.Add(Me.TB_NF)
        Me.Controls.Add(Me.TB_Int)
        Me.Controls.Add(Me.TB_LF)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_IUeber)
        Me.Controls.Add(Me.TB_Natter)
        Me.Controls.Add(Me.CB_Grund)
        Me.Controls.Add(Me.LV_Interval)
        Me.Controls.Add(Me.Btn_Exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Interval"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Übersicht Fütterung"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents LV_Interval As System.Windows.Forms.ListView
    Friend WithEvents CH_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_LetzteF As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Intervallt As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_NaechsteF As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Rest As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Bemerk As System.Windows.Forms.ColumnHeader
    Friend WithEvents CB_Grund As System.Windows.Forms.ComboBox
    Friend WithEvents TB_Natter As System.Windows.Forms.TextBox
    Friend WithEvents Btn_IUeber As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_LF As System.Windows.Forms.TextBox
    Friend WithEvents TB_Int As System.Windows.Forms.TextBox
    Friend WithEvents TB_NF As System.Windows.Forms.TextBox
    Friend WithEvents TB_Tage As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents CH_Futtertier As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_FutterAnzahl As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Export As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PPV_FListe As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents P_FListe As System.Drawing.Printing.PrintDocument
    Friend WithEvents CB_FutterSumme As System.Windows.Forms.CheckBox
    Friend WithEvents CB_MengeDrucken As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl__StatNormal As System.Windows.Forms.Label
    Friend WithEvents RB_Futtertiere As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Bemerkung As System.Windows.Forms.RadioButton
End Class
