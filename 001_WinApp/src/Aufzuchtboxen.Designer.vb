<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Aufzuchtboxen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Aufzuchtboxen))
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Lbl_Farbe2 = New System.Windows.Forms.Label
        Me.Lbl_Farbe1 = New System.Windows.Forms.Label
        Me.Btn_HG2 = New System.Windows.Forms.Button
        Me.Btn_HG1 = New System.Windows.Forms.Button
        Me.CD_H1 = New System.Windows.Forms.ColorDialog
        Me.CD_H2 = New System.Windows.Forms.ColorDialog
        Me.Btn_Druck = New System.Windows.Forms.Button
        Me.CB_Preview = New System.Windows.Forms.CheckBox
        Me.LV_Namen = New System.Windows.Forms.ListView
        Me.PB_HG2 = New System.Windows.Forms.PictureBox
        Me.PB_HG1 = New System.Windows.Forms.PictureBox
        Me.PP_Aufzucht = New System.Windows.Forms.PrintPreviewDialog
        Me.Aufzucht = New System.Drawing.Printing.PrintDocument
        Me.CB_FutterF = New System.Windows.Forms.CheckBox
        Me.CB_Gender = New System.Windows.Forms.CheckBox
        Me.CB_Haeutung = New System.Windows.Forms.CheckBox
        Me.CB_Geboren = New System.Windows.Forms.CheckBox
        Me.CB_Eltern = New System.Windows.Forms.CheckBox
        Me.CB_Zeichnung = New System.Windows.Forms.CheckBox
        Me.CB_Bezeichnung = New System.Windows.Forms.CheckBox
        Me.NUD_FutterF = New System.Windows.Forms.NumericUpDown
        Me.CB_Gattung = New System.Windows.Forms.CheckBox
        Me.Btn_Close = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btn_Alle = New System.Windows.Forms.Button
        CType(Me.PB_HG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_HG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_FutterF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Druckauswahl "
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(248, 5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(126, 13)
        Me.Label22.TabIndex = 66
        Me.Label22.Text = "Hintergrundfarbe/-verlauf"
        '
        'Lbl_Farbe2
        '
        Me.Lbl_Farbe2.AutoSize = True
        Me.Lbl_Farbe2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Farbe2.Location = New System.Drawing.Point(330, 56)
        Me.Lbl_Farbe2.Name = "Lbl_Farbe2"
        Me.Lbl_Farbe2.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_Farbe2.TabIndex = 65
        Me.Lbl_Farbe2.Text = "Farbe2"
        '
        'Lbl_Farbe1
        '
        Me.Lbl_Farbe1.AutoSize = True
        Me.Lbl_Farbe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Farbe1.Location = New System.Drawing.Point(330, 33)
        Me.Lbl_Farbe1.Name = "Lbl_Farbe1"
        Me.Lbl_Farbe1.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_Farbe1.TabIndex = 64
        Me.Lbl_Farbe1.Text = "Farbe1"
        '
        'Btn_HG2
        '
        Me.Btn_HG2.Location = New System.Drawing.Point(251, 51)
        Me.Btn_HG2.Name = "Btn_HG2"
        Me.Btn_HG2.Size = New System.Drawing.Size(75, 23)
        Me.Btn_HG2.TabIndex = 63
        Me.Btn_HG2.Text = "Farbende"
        Me.Btn_HG2.UseVisualStyleBackColor = True
        '
        'Btn_HG1
        '
        Me.Btn_HG1.Location = New System.Drawing.Point(251, 28)
        Me.Btn_HG1.Name = "Btn_HG1"
        Me.Btn_HG1.Size = New System.Drawing.Size(75, 23)
        Me.Btn_HG1.TabIndex = 62
        Me.Btn_HG1.Text = "Farbbeginn"
        Me.Btn_HG1.UseVisualStyleBackColor = True
        '
        'Btn_Druck
        '
        Me.Btn_Druck.Location = New System.Drawing.Point(250, 386)
        Me.Btn_Druck.Name = "Btn_Druck"
        Me.Btn_Druck.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Druck.TabIndex = 68
        Me.Btn_Druck.Text = "Drucken"
        Me.Btn_Druck.UseVisualStyleBackColor = True
        '
        'CB_Preview
        '
        Me.CB_Preview.AutoSize = True
        Me.CB_Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Preview.Checked = True
        Me.CB_Preview.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Preview.Location = New System.Drawing.Point(250, 365)
        Me.CB_Preview.Name = "CB_Preview"
        Me.CB_Preview.Size = New System.Drawing.Size(99, 17)
        Me.CB_Preview.TabIndex = 67
        Me.CB_Preview.Text = "Druckvorschau"
        Me.CB_Preview.UseVisualStyleBackColor = False
        '
        'LV_Namen
        '
        Me.LV_Namen.CheckBoxes = True
        Me.LV_Namen.FullRowSelect = True
        Me.LV_Namen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LV_Namen.HideSelection = False
        Me.LV_Namen.Location = New System.Drawing.Point(12, 24)
        Me.LV_Namen.Name = "LV_Namen"
        Me.LV_Namen.Size = New System.Drawing.Size(230, 385)
        Me.LV_Namen.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LV_Namen.TabIndex = 301
        Me.LV_Namen.UseCompatibleStateImageBehavior = False
        Me.LV_Namen.View = System.Windows.Forms.View.List
        '
        'PB_HG2
        '
        Me.PB_HG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_HG2.Location = New System.Drawing.Point(446, 51)
        Me.PB_HG2.Name = "PB_HG2"
        Me.PB_HG2.Size = New System.Drawing.Size(23, 23)
        Me.PB_HG2.TabIndex = 303
        Me.PB_HG2.TabStop = False
        Me.PB_HG2.Visible = False
        '
        'PB_HG1
        '
        Me.PB_HG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_HG1.Location = New System.Drawing.Point(446, 28)
        Me.PB_HG1.Name = "PB_HG1"
        Me.PB_HG1.Size = New System.Drawing.Size(23, 23)
        Me.PB_HG1.TabIndex = 302
        Me.PB_HG1.TabStop = False
        Me.PB_HG1.Visible = False
        '
        'PP_Aufzucht
        '
        Me.PP_Aufzucht.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PP_Aufzucht.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PP_Aufzucht.ClientSize = New System.Drawing.Size(400, 300)
        Me.PP_Aufzucht.Document = Me.Aufzucht
        Me.PP_Aufzucht.Enabled = True
        Me.PP_Aufzucht.Icon = CType(resources.GetObject("PP_Aufzucht.Icon"), System.Drawing.Icon)
        Me.PP_Aufzucht.Name = "PP_Aufzucht"
        Me.PP_Aufzucht.Visible = False
        '
        'Aufzucht
        '
        Me.Aufzucht.DocumentName = "Aufzucht"
        '
        'CB_FutterF
        '
        Me.CB_FutterF.AutoSize = True
        Me.CB_FutterF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_FutterF.Checked = True
        Me.CB_FutterF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_FutterF.Location = New System.Drawing.Point(250, 317)
        Me.CB_FutterF.Name = "CB_FutterF"
        Me.CB_FutterF.Size = New System.Drawing.Size(86, 17)
        Me.CB_FutterF.TabIndex = 310
        Me.CB_FutterF.Text = "Fütterungen:"
        Me.CB_FutterF.UseVisualStyleBackColor = False
        '
        'CB_Gender
        '
        Me.CB_Gender.AutoSize = True
        Me.CB_Gender.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Gender.Checked = True
        Me.CB_Gender.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Gender.Location = New System.Drawing.Point(250, 226)
        Me.CB_Gender.Name = "CB_Gender"
        Me.CB_Gender.Size = New System.Drawing.Size(122, 17)
        Me.CB_Gender.TabIndex = 309
        Me.CB_Gender.Text = "Geschlecht drucken"
        Me.CB_Gender.UseVisualStyleBackColor = False
        '
        'CB_Haeutung
        '
        Me.CB_Haeutung.AutoSize = True
        Me.CB_Haeutung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Haeutung.Checked = True
        Me.CB_Haeutung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Haeutung.Location = New System.Drawing.Point(250, 295)
        Me.CB_Haeutung.Name = "CB_Haeutung"
        Me.CB_Haeutung.Size = New System.Drawing.Size(87, 17)
        Me.CB_Haeutung.TabIndex = 308
        Me.CB_Haeutung.Text = "Häutung am:"
        Me.CB_Haeutung.UseVisualStyleBackColor = False
        '
        'CB_Geboren
        '
        Me.CB_Geboren.AutoSize = True
        Me.CB_Geboren.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Geboren.Checked = True
        Me.CB_Geboren.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Geboren.Location = New System.Drawing.Point(250, 249)
        Me.CB_Geboren.Name = "CB_Geboren"
        Me.CB_Geboren.Size = New System.Drawing.Size(92, 17)
        Me.CB_Geboren.TabIndex = 307
        Me.CB_Geboren.Text = "Geburtsdatum"
        Me.CB_Geboren.UseVisualStyleBackColor = False
        '
        'CB_Eltern
        '
        Me.CB_Eltern.AutoSize = True
        Me.CB_Eltern.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Eltern.Checked = True
        Me.CB_Eltern.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Eltern.Location = New System.Drawing.Point(250, 203)
        Me.CB_Eltern.Name = "CB_Eltern"
        Me.CB_Eltern.Size = New System.Drawing.Size(115, 17)
        Me.CB_Eltern.TabIndex = 306
        Me.CB_Eltern.Text = "Elterntiere drucken"
        Me.CB_Eltern.UseVisualStyleBackColor = False
        '
        'CB_Zeichnung
        '
        Me.CB_Zeichnung.AutoSize = True
        Me.CB_Zeichnung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Zeichnung.Checked = True
        Me.CB_Zeichnung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Zeichnung.Location = New System.Drawing.Point(250, 180)
        Me.CB_Zeichnung.Name = "CB_Zeichnung"
        Me.CB_Zeichnung.Size = New System.Drawing.Size(119, 17)
        Me.CB_Zeichnung.TabIndex = 305
        Me.CB_Zeichnung.Text = "Zeichnung drucken"
        Me.CB_Zeichnung.UseVisualStyleBackColor = False
        '
        'CB_Bezeichnung
        '
        Me.CB_Bezeichnung.AutoSize = True
        Me.CB_Bezeichnung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Bezeichnung.Checked = True
        Me.CB_Bezeichnung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Bezeichnung.Location = New System.Drawing.Point(250, 157)
        Me.CB_Bezeichnung.Name = "CB_Bezeichnung"
        Me.CB_Bezeichnung.Size = New System.Drawing.Size(130, 17)
        Me.CB_Bezeichnung.TabIndex = 304
        Me.CB_Bezeichnung.Text = "Bezeichnung drucken"
        Me.CB_Bezeichnung.UseVisualStyleBackColor = False
        '
        'NUD_FutterF
        '
        Me.NUD_FutterF.Location = New System.Drawing.Point(333, 316)
        Me.NUD_FutterF.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUD_FutterF.Name = "NUD_FutterF"
        Me.NUD_FutterF.Size = New System.Drawing.Size(48, 20)
        Me.NUD_FutterF.TabIndex = 311
        Me.NUD_FutterF.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'CB_Gattung
        '
        Me.CB_Gattung.AutoSize = True
        Me.CB_Gattung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Gattung.Checked = True
        Me.CB_Gattung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Gattung.Location = New System.Drawing.Point(250, 272)
        Me.CB_Gattung.Name = "CB_Gattung"
        Me.CB_Gattung.Size = New System.Drawing.Size(106, 17)
        Me.CB_Gattung.TabIndex = 312
        Me.CB_Gattung.Text = "Gattung drucken"
        Me.CB_Gattung.UseVisualStyleBackColor = False
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(399, 386)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Close.TabIndex = 313
        Me.Btn_Close.Text = "Beenden"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(247, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 314
        Me.Label1.Text = "Druckeinstellungen"
        '
        'Btn_Alle
        '
        Me.Btn_Alle.Location = New System.Drawing.Point(221, 1)
        Me.Btn_Alle.Name = "Btn_Alle"
        Me.Btn_Alle.Size = New System.Drawing.Size(20, 23)
        Me.Btn_Alle.TabIndex = 1036
        Me.Btn_Alle.Text = "A"
        Me.Btn_Alle.UseVisualStyleBackColor = True
        '
        'Aufzuchtboxen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 421)
        Me.Controls.Add(Me.Btn_Alle)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.CB_Gattung)
        Me.Controls.Add(Me.NUD_FutterF)
        Me.Controls.Add(Me.CB_FutterF)
        Me.Controls.Add(Me.CB_Gender)
        Me.Controls.Add(Me.CB_Haeutung)
        Me.Controls.Add(Me.CB_Geboren)
        Me.Controls.Add(Me.CB_Eltern)
        Me.Controls.Add(Me.CB_Zeichnung)
        Me.Controls.Add(Me.CB_Bezeichnung)
        Me.Controls.Add(Me.PB_HG2)
        Me.Controls.Add(Me.PB_HG1)
        Me.Controls.Add(Me.LV_Namen)
        Me.Controls.Add(Me.Btn_Druck)
        Me.Controls.Add(Me.CB_Preview)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Lbl_Farbe2)
        Me.Controls.Add(Me.Lbl_Farbe1)
        Me.Controls.Add(Me.Btn_HG2)
        Me.Controls.Add(Me.Btn_HG1)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Aufzuchtboxen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aufzuchtboxen"
        Me.TopMost = True
        CType(Me.PB_HG2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_HG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_FutterF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Farbe2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Farbe1 As System.Windows.Forms.Label
    Friend WithEvents Btn_HG2 As System.Windows.Forms.Button
    Friend WithEvents Btn_HG1 As System.Windows.Forms.Button
    Friend WithEvents CD_H1 As System.Windows.Forms.ColorDialog
    Friend WithEvents CD_H2 As System.Windows.Forms.ColorDialog
    Friend WithEvents Btn_Druck As System.Windows.Forms.Button
    Friend WithEvents CB_Preview As System.Windows.Forms.CheckBox
    Friend WithEvents LV_Namen As System.Windows.Forms.ListView
    Friend WithEvents PB_HG2 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_HG1 As System.Windows.Forms.PictureBox
    Friend WithEvents PP_Aufzucht As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Aufzucht As System.Drawing.Printing.PrintDocument
    Friend WithEvents CB_FutterF As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Gender As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Haeutung As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Geboren As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Eltern As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zeichnung As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Bezeichnung As System.Windows.Forms.CheckBox
    Friend WithEvents NUD_FutterF As System.Windows.Forms.NumericUpDown
    Friend WithEvents CB_Gattung As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_Alle As System.Windows.Forms.Button
End Class
