<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NamenS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NamenS))
        Me.Label5 = New System.Windows.Forms.Label
        Me.CBL_Druck = New System.Windows.Forms.CheckedListBox
        Me.CB_Preview = New System.Windows.Forms.CheckBox
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.Btn_Druck = New System.Windows.Forms.Button
        Me.CB_Bezeichnung = New System.Windows.Forms.CheckBox
        Me.CB_Zeichnung = New System.Windows.Forms.CheckBox
        Me.CB_Eltern = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CB_Geboren = New System.Windows.Forms.CheckBox
        Me.CB_Futter = New System.Windows.Forms.CheckBox
        Me.NUD_Futter = New System.Windows.Forms.NumericUpDown
        Me.CB_Haeutung = New System.Windows.Forms.CheckBox
        Me.CB_Gender = New System.Windows.Forms.CheckBox
        Me.P_NamenS = New System.Drawing.Printing.PrintDocument
        Me.PP_NamenS = New System.Windows.Forms.PrintPreviewDialog
        Me.TB_Freitext1 = New System.Windows.Forms.TextBox
        Me.TB_Freitext2 = New System.Windows.Forms.TextBox
        Me.TB_Freitext3 = New System.Windows.Forms.TextBox
        Me.CB_Frei1 = New System.Windows.Forms.CheckBox
        Me.CB_Frei2 = New System.Windows.Forms.CheckBox
        Me.CB_Frei3 = New System.Windows.Forms.CheckBox
        Me.CB_ColorB = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CB_Gattung = New System.Windows.Forms.CheckBox
        Me.NUD_FutterF = New System.Windows.Forms.NumericUpDown
        Me.CB_FutterF = New System.Windows.Forms.CheckBox
        Me.CB_Futtertiere = New System.Windows.Forms.CheckBox
        Me.CB_Braplast3 = New System.Windows.Forms.CheckBox
        Me.Btn_Preview = New System.Windows.Forms.Button
        CType(Me.NUD_Futter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_FutterF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Druckauswahl"
        '
        'CBL_Druck
        '
        Me.CBL_Druck.CheckOnClick = True
        Me.CBL_Druck.FormattingEnabled = True
        Me.CBL_Druck.HorizontalScrollbar = True
        Me.CBL_Druck.Location = New System.Drawing.Point(12, 27)
        Me.CBL_Druck.Name = "CBL_Druck"
        Me.CBL_Druck.Size = New System.Drawing.Size(200, 274)
        Me.CBL_Druck.TabIndex = 16
        '
        'CB_Preview
        '
        Me.CB_Preview.AutoSize = True
        Me.CB_Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Preview.Location = New System.Drawing.Point(315, 282)
        Me.CB_Preview.Name = "CB_Preview"
        Me.CB_Preview.Size = New System.Drawing.Size(99, 17)
        Me.CB_Preview.TabIndex = 18
        Me.CB_Preview.Text = "Druckvorschau"
        Me.CB_Preview.UseVisualStyleBackColor = False
        Me.CB_Preview.Visible = False
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(440, 278)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 20
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Btn_Druck
        '
        Me.Btn_Druck.Location = New System.Drawing.Point(226, 278)
        Me.Btn_Druck.Name = "Btn_Druck"
        Me.Btn_Druck.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Druck.TabIndex = 19
        Me.Btn_Druck.Text = "Drucken"
        Me.Btn_Druck.UseVisualStyleBackColor = True
        '
        'CB_Bezeichnung
        '
        Me.CB_Bezeichnung.AutoSize = True
        Me.CB_Bezeichnung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Bezeichnung.Checked = True
        Me.CB_Bezeichnung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Bezeichnung.Location = New System.Drawing.Point(231, 64)
        Me.CB_Bezeichnung.Name = "CB_Bezeichnung"
        Me.CB_Bezeichnung.Size = New System.Drawing.Size(130, 17)
        Me.CB_Bezeichnung.TabIndex = 21
        Me.CB_Bezeichnung.Text = "Bezeichnung drucken"
        Me.CB_Bezeichnung.UseVisualStyleBackColor = False
        '
        'CB_Zeichnung
        '
        Me.CB_Zeichnung.AutoSize = True
        Me.CB_Zeichnung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Zeichnung.Checked = True
        Me.CB_Zeichnung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Zeichnung.Location = New System.Drawing.Point(231, 87)
        Me.CB_Zeichnung.Name = "CB_Zeichnung"
        Me.CB_Zeichnung.Size = New System.Drawing.Size(119, 17)
        Me.CB_Zeichnung.TabIndex = 22
        Me.CB_Zeichnung.Text = "Zeichnung drucken"
        Me.CB_Zeichnung.UseVisualStyleBackColor = False
        '
        'CB_Eltern
        '
        Me.CB_Eltern.AutoSize = True
        Me.CB_Eltern.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Eltern.Checked = True
        Me.CB_Eltern.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Eltern.Location = New System.Drawing.Point(231, 110)
        Me.CB_Eltern.Name = "CB_Eltern"
        Me.CB_Eltern.Size = New System.Drawing.Size(115, 17)
        Me.CB_Eltern.TabIndex = 23
        Me.CB_Eltern.Text = "Elterntiere drucken"
        Me.CB_Eltern.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(247, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Druckeinstellungen"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(418, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Freie Textdaten"
        '
        'CB_Geboren
        '
        Me.CB_Geboren.AutoSize = True
        Me.CB_Geboren.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Geboren.Checked = True
        Me.CB_Geboren.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Geboren.Location = New System.Drawing.Point(231, 156)
        Me.CB_Geboren.Name = "CB_Geboren"
        Me.CB_Geboren.Size = New System.Drawing.Size(92, 17)
        Me.CB_Geboren.TabIndex = 26
        Me.CB_Geboren.Text = "Geburtsdatum"
        Me.CB_Geboren.UseVisualStyleBackColor = False
        '
        'CB_Futter
        '
        Me.CB_Futter.AutoSize = True
        Me.CB_Futter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Futter.Checked = True
        Me.CB_Futter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Futter.Location = New System.Drawing.Point(231, 204)
        Me.CB_Futter.Name = "CB_Futter"
        Me.CB_Futter.Size = New System.Drawing.Size(86, 17)
        Me.CB_Futter.TabIndex = 27
        Me.CB_Futter.Text = "Fütterungen:"
        Me.CB_Futter.UseVisualStyleBackColor = False
        '
        'NUD_Futter
        '
        Me.NUD_Futter.Location = New System.Drawing.Point(320, 203)
        Me.NUD_Futter.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUD_Futter.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Futter.Name = "NUD_Futter"
        Me.NUD_Futter.Size = New System.Drawing.Size(48, 20)
        Me.NUD_Futter.TabIndex = 28
        Me.NUD_Futter.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'CB_Haeutung
        '
        Me.CB_Haeutung.AutoSize = True
        Me.CB_Haeutung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Haeutung.Checked = True
        Me.CB_Haeutung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Haeutung.Location = New System.Drawing.Point(378, 64)
        Me.CB_Haeutung.Name = "CB_Haeutung"
        Me.CB_Haeutung.Size = New System.Drawing.Size(87, 17)
        Me.CB_Haeutung.TabIndex = 29
        Me.CB_Haeutung.Text = "Häutung am:"
        Me.CB_Haeutung.UseVisualStyleBackColor = False
        '
        'CB_Gender
        '
        Me.CB_Gender.AutoSize = True
        Me.CB_Gender.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Gender.Checked = True
        Me.CB_Gender.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Gender.Location = New System.Drawing.Point(231, 133)
        Me.CB_Gender.Name = "CB_Gender"
        Me.CB_Gender.Size = New System.Drawing.Size(122, 17)
        Me.CB_Gender.TabIndex = 30
        Me.CB_Gender.Text = "Geschlecht drucken"
        Me.CB_Gender.UseVisualStyleBackColor = False
        '
        'P_NamenS
        '
        Me.P_NamenS.DocumentName = "Namensschild"
        '
        'PP_NamenS
        '
        Me.PP_NamenS.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PP_NamenS.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PP_NamenS.ClientSize = New System.Drawing.Size(400, 300)
        Me.PP_NamenS.Document = Me.P_NamenS
        Me.PP_NamenS.Enabled = True
        Me.PP_NamenS.Icon = CType(resources.GetObject("PP_NamenS.Icon"), System.Drawing.Icon)
        Me.PP_NamenS.Name = "PP_NamenS"
        Me.PP_NamenS.Visible = False
        '
        'TB_Freitext1
        '
        Me.TB_Freitext1.Location = New System.Drawing.Point(399, 108)
        Me.TB_Freitext1.Name = "TB_Freitext1"
        Me.TB_Freitext1.Size = New System.Drawing.Size(122, 20)
        Me.TB_Freitext1.TabIndex = 31
        '
        'TB_Freitext2
        '
        Me.TB_Freitext2.Location = New System.Drawing.Point(398, 131)
        Me.TB_Freitext2.Name = "TB_Freitext2"
        Me.TB_Freitext2.Size = New System.Drawing.Size(122, 20)
        Me.TB_Freitext2.TabIndex = 32
        '
        'TB_Freitext3
        '
        Me.TB_Freitext3.Location = New System.Drawing.Point(398, 154)
        Me.TB_Freitext3.Name = "TB_Freitext3"
        Me.TB_Freitext3.Size = New System.Drawing.Size(122, 20)
        Me.TB_Freitext3.TabIndex = 33
        '
        'CB_Frei1
        '
        Me.CB_Frei1.AutoSize = True
        Me.CB_Frei1.Location = New System.Drawing.Point(378, 110)
        Me.CB_Frei1.Name = "CB_Frei1"
        Me.CB_Frei1.Size = New System.Drawing.Size(15, 14)
        Me.CB_Frei1.TabIndex = 34
        Me.CB_Frei1.UseVisualStyleBackColor = True
        '
        'CB_Frei2
        '
        Me.CB_Frei2.AutoSize = True
        Me.CB_Frei2.Location = New System.Drawing.Point(378, 134)
        Me.CB_Frei2.Name = "CB_Frei2"
        Me.CB_Frei2.Size = New System.Drawing.Size(15, 14)
        Me.CB_Frei2.TabIndex = 35
        Me.CB_Frei2.UseVisualStyleBackColor = True
        '
        'CB_Frei3
        '
        Me.CB_Frei3.AutoSize = True
        Me.CB_Frei3.Location = New System.Drawing.Point(378, 157)
        Me.CB_Frei3.Name = "CB_Frei3"
        Me.CB_Frei3.Size = New System.Drawing.Size(15, 14)
        Me.CB_Frei3.TabIndex = 36
        Me.CB_Frei3.UseVisualStyleBackColor = True
        '
        'CB_ColorB
        '
        Me.CB_ColorB.FormattingEnabled = True
        Me.CB_ColorB.Items.AddRange(New Object() {"Gelb", "Grün", "Rot", "Blau", "Weiss"})
        Me.CB_ColorB.Location = New System.Drawing.Point(351, 14)
        Me.CB_ColorB.Name = "CB_ColorB"
        Me.CB_ColorB.Size = New System.Drawing.Size(121, 21)
        Me.CB_ColorB.TabIndex = 37
        Me.CB_ColorB.Text = "Weiss"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(259, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Hintergrundfarbe"
        '
        'CB_Gattung
        '
        Me.CB_Gattung.AutoSize = True
        Me.CB_Gattung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Gattung.Checked = True
        Me.CB_Gattung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Gattung.Location = New System.Drawing.Point(231, 180)
        Me.CB_Gattung.Name = "CB_Gattung"
        Me.CB_Gattung.Size = New System.Drawing.Size(106, 17)
        Me.CB_Gattung.TabIndex = 39
        Me.CB_Gattung.Text = "Gattung drucken"
        Me.CB_Gattung.UseVisualStyleBackColor = False
        '
        'NUD_FutterF
        '
        Me.NUD_FutterF.Location = New System.Drawing.Point(467, 84)
        Me.NUD_FutterF.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUD_FutterF.Name = "NUD_FutterF"
        Me.NUD_FutterF.Size = New System.Drawing.Size(48, 20)
        Me.NUD_FutterF.TabIndex = 41
        Me.NUD_FutterF.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'CB_FutterF
        '
        Me.CB_FutterF.AutoSize = True
        Me.CB_FutterF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_FutterF.Location = New System.Drawing.Point(378, 85)
        Me.CB_FutterF.Name = "CB_FutterF"
        Me.CB_FutterF.Size = New System.Drawing.Size(86, 17)
        Me.CB_FutterF.TabIndex = 40
        Me.CB_FutterF.Text = "Fütterungen:"
        Me.CB_FutterF.UseVisualStyleBackColor = False
        '
        'CB_Futtertiere
        '
        Me.CB_Futtertiere.AutoSize = True
        Me.CB_Futtertiere.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Futtertiere.Location = New System.Drawing.Point(378, 204)
        Me.CB_Futtertiere.Name = "CB_Futtertiere"
        Me.CB_Futtertiere.Size = New System.Drawing.Size(95, 17)
        Me.CB_Futtertiere.TabIndex = 42
        Me.CB_Futtertiere.Text = "inkl. Futtertiere"
        Me.CB_Futtertiere.UseVisualStyleBackColor = False
        '
        'CB_Braplast3
        '
        Me.CB_Braplast3.AutoSize = True
        Me.CB_Braplast3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Braplast3.Location = New System.Drawing.Point(231, 246)
        Me.CB_Braplast3.Name = "CB_Braplast3"
        Me.CB_Braplast3.Size = New System.Drawing.Size(144, 17)
        Me.CB_Braplast3.TabIndex = 43
        Me.CB_Braplast3.Text = "Braplast Dose 3L - Vorne"
        Me.CB_Braplast3.UseVisualStyleBackColor = False
        Me.CB_Braplast3.Visible = False
        '
        'Btn_Preview
        '
        Me.Btn_Preview.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Preview.Location = New System.Drawing.Point(307, 278)
        Me.Btn_Preview.Name = "Btn_Preview"
        Me.Btn_Preview.Size = New System.Drawing.Size(97, 23)
        Me.Btn_Preview.TabIndex = 44
        Me.Btn_Preview.Text = "Druckvorschau"
        Me.Btn_Preview.UseVisualStyleBackColor = False
        '
        'NamenS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 319)
        Me.Controls.Add(Me.Btn_Preview)
        Me.Controls.Add(Me.CB_Braplast3)
        Me.Controls.Add(Me.CB_Futtertiere)
        Me.Controls.Add(Me.NUD_FutterF)
        Me.Controls.Add(Me.CB_FutterF)
        Me.Controls.Add(Me.CB_Gattung)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_ColorB)
        Me.Controls.Add(Me.CB_Frei3)
        Me.Controls.Add(Me.CB_Frei2)
        Me.Controls.Add(Me.CB_Frei1)
        Me.Controls.Add(Me.TB_Freitext3)
        Me.Controls.Add(Me.TB_Freitext2)
        Me.Controls.Add(Me.TB_Freitext1)
        Me.Controls.Add(Me.CB_Gender)
        Me.Controls.Add(Me.CB_Haeutung)
        Me.Controls.Add(Me.NUD_Futter)
        Me.Controls.Add(Me.CB_Futter)
        Me.Controls.Add(Me.CB_Geboren)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Eltern)
        Me.Controls.Add(Me.CB_Zeichnung)
        Me.Controls.Add(Me.CB_Bezeichnung)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Btn_Druck)
        Me.Controls.Add(Me.CB_Preview)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CBL_Druck)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NamenS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verkaufs-/Namensschilder drucken"
        CType(Me.NUD_Futter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_FutterF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CBL_Druck As System.Windows.Forms.CheckedListBox
    Friend WithEvents CB_Preview As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_Druck As System.Windows.Forms.Button
    Friend WithEvents CB_Bezeichnung As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Zeichnung As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Eltern As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CB_Geboren As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Futter As System.Windows.Forms.CheckBox
    Friend WithEvents NUD_Futter As System.Windows.Forms.NumericUpDown
    Friend WithEvents CB_Haeutung As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Gender As System.Windows.Forms.CheckBox
    Friend WithEvents P_NamenS As System.Drawing.Printing.PrintDocument
    Friend WithEvents PP_NamenS As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents TB_Freitext1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Freitext2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Freitext3 As System.Windows.Forms.TextBox
    Friend WithEvents CB_Frei1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Frei2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Frei3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_ColorB As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB_Gattung As System.Windows.Forms.CheckBox
    Friend WithEvents NUD_FutterF As System.Windows.Forms.NumericUpDown
    Friend WithEvents CB_FutterF As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Futtertiere As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Braplast3 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Preview As System.Windows.Forms.Button

End Class
