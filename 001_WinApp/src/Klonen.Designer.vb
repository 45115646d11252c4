<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Klonen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Klonen))
        Me.TB_Bezeichnung = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB_Start = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NuD_Anzahl = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_Gattung = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_Zeichnung = New System.Windows.Forms.ComboBox()
        Me.TB_GebDatum = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MC_Datum = New System.Windows.Forms.MonthCalendar()
        Me.Btn_Kalender = New System.Windows.Forms.Button()
        Me.CB_Geschlecht = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB_10 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB_01 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Btn_Help = New System.Windows.Forms.Button()
        CType(Me.NuD_Anzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TB_Bezeichnung
        '
        Me.TB_Bezeichnung.Location = New System.Drawing.Point(87, 12)
        Me.TB_Bezeichnung.Name = "TB_Bezeichnung"
        Me.TB_Bezeichnung.Size = New System.Drawing.Size(228, 20)
        Me.TB_Bezeichnung.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Bezeichnung"
        '
        'TB_Start
        '
        Me.TB_Start.Location = New System.Drawing.Point(87, 38)
        Me.TB_Start.MaxLength = 3
        Me.TB_Start.Name = "TB_Start"
        Me.TB_Start.Size = New System.Drawing.Size(45, 20)
        Me.TB_Start.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "beginnen mit"
        '
        'NuD_Anzahl
        '
        Me.NuD_Anzahl.Location = New System.Drawing.Point(193, 38)
        Me.NuD_Anzahl.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NuD_Anzahl.Name = "NuD_Anzahl"
        Me.NuD_Anzahl.Size = New System.Drawing.Size(49, 20)
        Me.NuD_Anzahl.TabIndex = 4
        Me.NuD_Anzahl.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(148, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Anzahl"
        '
        'CB_Gattung
        '
        Me.CB_Gattung.FormattingEnabled = True
        Me.CB_Gattung.Location = New System.Drawing.Point(87, 133)
        Me.CB_Gattung.Name = "CB_Gattung"
        Me.CB_Gattung.Size = New System.Drawing.Size(228, 21)
        Me.CB_Gattung.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(14, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Gattung"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(14, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Zeichnung"
        '
        'CB_Zeichnung
        '
        Me.CB_Zeichnung.FormattingEnabled = True
        Me.CB_Zeichnung.Location = New System.Drawing.Point(87, 160)
        Me.CB_Zeichnung.Name = "CB_Zeichnung"
        Me.CB_Zeichnung.Size = New System.Drawing.Size(228, 21)
        Me.CB_Zeichnung.TabIndex = 8
        '
        'TB_GebDatum
        '
        Me.TB_GebDatum.Enabled = False
        Me.TB_GebDatum.Location = New System.Drawing.Point(87, 187)
        Me.TB_GebDatum.Name = "TB_GebDatum"
        Me.TB_GebDatum.Size = New System.Drawing.Size(82, 20)
        Me.TB_GebDatum.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(14, 190)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Geb.-Datum"
        '
        'MC_Datum
        '
        Me.MC_Datum.Location = New System.Drawing.Point(195, 187)
        Me.MC_Datum.MaxSelectionCount = 1
        Me.MC_Datum.Name = "MC_Datum"
        Me.MC_Datum.TabIndex = 917
        Me.MC_Datum.Visible = False
        '
        'Btn_Kalender
        '
        Me.Btn_Kalender.Location = New System.Drawing.Point(173, 185)
        Me.Btn_Kalender.Name = "Btn_Kalender"
        Me.Btn_Kalender.Size = New System.Drawing.Size(18, 23)
        Me.Btn_Kalender.TabIndex = 918
        Me.Btn_Kalender.Text = "K"
        Me.Btn_Kalender.UseVisualStyleBackColor = True
        '
        'CB_Geschlecht
        '
        Me.CB_Geschlecht.FormattingEnabled = True
        Me.CB_Geschlecht.Items.AddRange(New Object() {"0.1", "1.0", "0.0.1"})
        Me.CB_Geschlecht.Location = New System.Drawing.Point(87, 214)
        Me.CB_Geschlecht.Name = "CB_Geschlecht"
        Me.CB_Geschlecht.Size = New System.Drawing.Size(82, 21)
        Me.CB_Geschlecht.TabIndex = 919
        Me.CB_Geschlecht.Text = "0.0.1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(15, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 920
        Me.Label7.Text = "Geschlecht"
        '
        'CB_10
        '
        Me.CB_10.FormattingEnabled = True
        Me.CB_10.Location = New System.Drawing.Point(87, 106)
        Me.CB_10.Name = "CB_10"
        Me.CB_10.Size = New System.Drawing.Size(228, 21)
        Me.CB_10.TabIndex = 922
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(162, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 923
        Me.Label8.Text = "Elterntiere"
        '
        'CB_01
        '
        Me.CB_01.FormattingEnabled = True
        Me.CB_01.Location = New System.Drawing.Point(87, 83)
        Me.CB_01.Name = "CB_01"
        Me.CB_01.Size = New System.Drawing.Size(228, 21)
        Me.CB_01.TabIndex = 921
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(59, 109)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 13)
        Me.Label30.TabIndex = 925
        Me.Label30.Text = "1.0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(59, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 13)
        Me.Label9.TabIndex = 924
        Me.Label9.Text = "0.1"
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(298, 361)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(75, 23)
        Me.Btn_OK.TabIndex = 926
        Me.Btn_OK.Text = "Erstellen"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(12, 361)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 927
        Me.Btn_Exit.Text = "Abbruch"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Btn_Help
        '
        Me.Btn_Help.ForeColor = System.Drawing.Color.Red
        Me.Btn_Help.Location = New System.Drawing.Point(340, 9)
        Me.Btn_Help.Name = "Btn_Help"
        Me.Btn_Help.Size = New System.Drawing.Size(26, 23)
        Me.Btn_Help.TabIndex = 928
        Me.Btn_Help.Text = "?"
        Me.Btn_Help.UseVisualStyleBackColor = True
        '
        'Klonen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(378, 390)
        Me.Controls.Add(Me.Btn_Help)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.CB_10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB_01)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB_Geschlecht)
        Me.Controls.Add(Me.Btn_Kalender)
        Me.Controls.Add(Me.MC_Datum)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TB_GebDatum)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB_Zeichnung)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB_Gattung)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NuD_Anzahl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TB_Start)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB_Bezeichnung)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Klonen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fortlaufende Duplizierung"
        Me.TopMost = True
        CType(Me.NuD_Anzahl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TB_Bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_Start As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NuD_Anzahl As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB_Gattung As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CB_Zeichnung As System.Windows.Forms.ComboBox
    Friend WithEvents TB_GebDatum As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MC_Datum As System.Windows.Forms.MonthCalendar
    Friend WithEvents Btn_Kalender As System.Windows.Forms.Button
    Friend WithEvents CB_Geschlecht As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB_10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CB_01 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_Help As System.Windows.Forms.Button
End Class
