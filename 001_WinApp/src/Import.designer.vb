<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Import))
        Me.Btn_Choice = New System.Windows.Forms.Button
        Me.OFD_SM = New System.Windows.Forms.OpenFileDialog
        Me.TB_Name = New System.Windows.Forms.TextBox
        Me.TB_Zeichnung = New System.Windows.Forms.TextBox
        Me.TB_Geschlecht = New System.Windows.Forms.TextBox
        Me.TB_Geboren = New System.Windows.Forms.TextBox
        Me.LV_Zeiten = New System.Windows.Forms.ListView
        Me.CH1 = New System.Windows.Forms.ColumnHeader
        Me.CH2 = New System.Windows.Forms.ColumnHeader
        Me.CH3 = New System.Windows.Forms.ColumnHeader
        Me.CH4 = New System.Windows.Forms.ColumnHeader
        Me.CMS_Zeiten = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LV_Haut = New System.Windows.Forms.ListView
        Me.CH_H1 = New System.Windows.Forms.ColumnHeader
        Me.CH_H2 = New System.Windows.Forms.ColumnHeader
        Me.CMS_Haut = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TB_GeschlechtN = New System.Windows.Forms.TextBox
        Me.Btn_Save = New System.Windows.Forms.Button
        Me.LV_Gewicht = New System.Windows.Forms.ListView
        Me.CH10 = New System.Windows.Forms.ColumnHeader
        Me.CH11 = New System.Windows.Forms.ColumnHeader
        Me.LV_Gelege = New System.Windows.Forms.ListView
        Me.CH20 = New System.Windows.Forms.ColumnHeader
        Me.CH21 = New System.Windows.Forms.ColumnHeader
        Me.CH22 = New System.Windows.Forms.ColumnHeader
        Me.CH23 = New System.Windows.Forms.ColumnHeader
        Me.CB_IntFutter = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.CB_UZeiten = New System.Windows.Forms.CheckBox
        Me.CB_UHaut = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.Btn_In = New System.Windows.Forms.Button
        Me.Btn_Out = New System.Windows.Forms.Button
        Me.TB_Temp_Datum = New System.Windows.Forms.TextBox
        Me.TB_Temp_Gewicht = New System.Windows.Forms.TextBox
        Me.TB_Gewicht_Text = New System.Windows.Forms.TextBox
        Me.Btn_Change = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.CB_Gattung = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.CMS_Zeiten.SuspendLayout()
        Me.CMS_Haut.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Choice
        '
        Me.Btn_Choice.Location = New System.Drawing.Point(12, 29)
        Me.Btn_Choice.Name = "Btn_Choice"
        Me.Btn_Choice.Size = New System.Drawing.Size(111, 23)
        Me.Btn_Choice.TabIndex = 0
        Me.Btn_Choice.Text = "Datei auswählen"
        Me.Btn_Choice.UseVisualStyleBackColor = True
        '
        'OFD_SM
        '
        '
        'TB_Name
        '
        Me.TB_Name.Location = New System.Drawing.Point(87, 60)
        Me.TB_Name.Name = "TB_Name"
        Me.TB_Name.Size = New System.Drawing.Size(132, 20)
        Me.TB_Name.TabIndex = 1
        '
        'TB_Zeichnung
        '
        Me.TB_Zeichnung.Location = New System.Drawing.Point(87, 112)
        Me.TB_Zeichnung.Name = "TB_Zeichnung"
        Me.TB_Zeichnung.Size = New System.Drawing.Size(151, 20)
        Me.TB_Zeichnung.TabIndex = 3
        '
        'TB_Geschlecht
        '
        Me.TB_Geschlecht.Enabled = False
        Me.TB_Geschlecht.Location = New System.Drawing.Point(87, 138)
        Me.TB_Geschlecht.Name = "TB_Geschlecht"
        Me.TB_Geschlecht.Size = New System.Drawing.Size(81, 20)
        Me.TB_Geschlecht.TabIndex = 4
        '
        'TB_Geboren
        '
        Me.TB_Geboren.Location = New System.Drawing.Point(87, 164)
        Me.TB_Geboren.Name = "TB_Geboren"
        Me.TB_Geboren.Size = New System.Drawing.Size(81, 20)
        Me.TB_Geboren.TabIndex = 5
        '
        'LV_Zeiten
        '
        Me.LV_Zeiten.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH1, Me.CH2, Me.CH3, Me.CH4})
        Me.LV_Zeiten.ContextMenuStrip = Me.CMS_Zeiten
        Me.LV_Zeiten.FullRowSelect = True
        Me.LV_Zeiten.GridLines = True
        Me.LV_Zeiten.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_Zeiten.HideSelection = False
        Me.LV_Zeiten.Location = New System.Drawing.Point(259, 63)
        Me.LV_Zeiten.Name = "LV_Zeiten"
        Me.LV_Zeiten.Size = New System.Drawing.Size(309, 328)
        Me.LV_Zeiten.TabIndex = 71
        Me.LV_Zeiten.UseCompatibleStateImageBehavior = False
        Me.LV_Zeiten.View = System.Windows.Forms.View.Details
        '
        'CH1
        '
        Me.CH1.Text = "Futtertier"
        Me.CH1.Width = 115
        '
        'CH2
        '
        Me.CH2.Text = "Tag"
        Me.CH2.Width = 80
        '
        'CH3
        '
        Me.CH3.Text = "Anz."
        Me.CH3.Width = 35
        '
        'CH4
        '
        Me.CH4.Text = "Gewicht"
        Me.CH4.Width = 55
        '
        'CMS_Zeiten
        '
        Me.CMS_Zeiten.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem})
        Me.CMS_Zeiten.Name = "CMS_Zeiten"
        Me.CMS_Zeiten.Size = New System.Drawing.Size(111, 26)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Image = CType(resources.GetObject("LöschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.LöschenToolStripMenuItem.Text = "löschen"
        '
        'LV_Haut
        '
        Me.LV_Haut.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_H1, Me.CH_H2})
        Me.LV_Haut.ContextMenuStrip = Me.CMS_Haut
        Me.LV_Haut.FullRowSelect = True
        Me.LV_Haut.GridLines = True
        Me.LV_Haut.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_Haut.HideSelection = False
        Me.LV_Haut.Location = New System.Drawing.Point(574, 63)
        Me.LV_Haut.Name = "LV_Haut"
        Me.LV_Haut.Size = New System.Drawing.Size(309, 328)
        Me.LV_Haut.TabIndex = 72
        Me.LV_Haut.UseCompatibleStateImageBehavior = False
        Me.LV_Haut.View = System.Windows.Forms.View.Details
        '
        'CH_H1
        '
        Me.CH_H1.Text = "Datum:"
        Me.CH_H1.Width = 90
        '
        'CH_H2
        '
        Me.CH_H2.Text = "Bemerkung"
        Me.CH_H2.Width = 195
        '
        'CMS_Haut
        '
        Me.CMS_Haut.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem1})
        Me.CMS_Haut.Name = "CMS_Haut"
        Me.CMS_Haut.Size = New System.Drawing.Size(111, 26)
        '
        'LöschenToolStripMenuItem1
        '
        Me.LöschenToolStripMenuItem1.Image = CType(resources.GetObject("LöschenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem1.Name = "LöschenToolStripMenuItem1"
        Me.LöschenToolStripMenuItem1.Size = New System.Drawing.Size(110, 22)
        Me.LöschenToolStripMenuItem1.Text = "löschen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Bezeichnung"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "Gattung"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "Zeichnung"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(12, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Geschlecht"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 167)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "Geb. am."
        '
        'TB_GeschlechtN
        '
        Me.TB_GeschlechtN.Location = New System.Drawing.Point(193, 138)
        Me.TB_GeschlechtN.Name = "TB_GeschlechtN"
        Me.TB_GeschlechtN.Size = New System.Drawing.Size(45, 20)
        Me.TB_GeschlechtN.TabIndex = 78
        '
        'Btn_Save
        '
        Me.Btn_Save.Enabled = False
        Me.Btn_Save.ForeColor = System.Drawing.Color.Green
        Me.Btn_Save.Location = New System.Drawing.Point(68, 257)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(111, 24)
        Me.Btn_Save.TabIndex = 79
        Me.Btn_Save.Text = "Import"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'LV_Gewicht
        '
        Me.LV_Gewicht.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH10, Me.CH11})
        Me.LV_Gewicht.FullRowSelect = True
        Me.LV_Gewicht.GridLines = True
        Me.LV_Gewicht.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_Gewicht.HideSelection = False
        Me.LV_Gewicht.Location = New System.Drawing.Point(947, 63)
        Me.LV_Gewicht.Name = "LV_Gewicht"
        Me.LV_Gewicht.Size = New System.Drawing.Size(166, 244)
        Me.LV_Gewicht.TabIndex = 226
        Me.LV_Gewicht.UseCompatibleStateImageBehavior = False
        Me.LV_Gewicht.View = System.Windows.Forms.View.Details
        '
        'CH10
        '
        Me.CH10.Text = "Gewicht g"
        Me.CH10.Width = 65
        '
        'CH11
        '
        Me.CH11.Text = "Datum"
        Me.CH11.Width = 75
        '
        'LV_Gelege
        '
        Me.LV_Gelege.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH20, Me.CH21, Me.CH22, Me.CH23})
        Me.LV_Gelege.FullRowSelect = True
        Me.LV_Gelege.GridLines = True
        Me.LV_Gelege.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_Gelege.HideSelection = False
        Me.LV_Gelege.Location = New System.Drawing.Point(1119, 63)
        Me.LV_Gelege.Name = "LV_Gelege"
        Me.LV_Gelege.Size = New System.Drawing.Size(20, 201)
        Me.LV_Gelege.TabIndex = 227
        Me.LV_Gelege.UseCompatibleStateImageBehavior = False
        Me.LV_Gelege.View = System.Windows.Forms.View.Details
        Me.LV_Gelege.Visible = False
        '
        'CH20
        '
        Me.CH20.Text = "Gelegt am:"
        Me.CH20.Width = 80
        '
        'CH21
        '
        Me.CH21.Text = "Anzahl"
        '
        'CH22
        '
        Me.CH22.Text = "Geschlüpft am:"
        Me.CH22.Width = 100
        '
        'CH23
        '
        Me.CH23.Text = "Anzahl"
        '
        'CB_IntFutter
        '
        Me.CB_IntFutter.FormattingEnabled = True
        Me.CB_IntFutter.Items.AddRange(New Object() {"3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14"})
        Me.CB_IntFutter.Location = New System.Drawing.Point(107, 217)
        Me.CB_IntFutter.Name = "CB_IntFutter"
        Me.CB_IntFutter.Size = New System.Drawing.Size(45, 21)
        Me.CB_IntFutter.TabIndex = 228
        Me.CB_IntFutter.Text = "7"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(9, 221)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 13)
        Me.Label33.TabIndex = 229
        Me.Label33.Text = "Intervall Fütterung"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(158, 221)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 13)
        Me.Label34.TabIndex = 230
        Me.Label34.Text = "Tage"
        '
        'CB_UZeiten
        '
        Me.CB_UZeiten.AutoSize = True
        Me.CB_UZeiten.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_UZeiten.Checked = True
        Me.CB_UZeiten.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_UZeiten.Location = New System.Drawing.Point(285, 40)
        Me.CB_UZeiten.Name = "CB_UZeiten"
        Me.CB_UZeiten.Size = New System.Drawing.Size(256, 17)
        Me.CB_UZeiten.TabIndex = 231
        Me.CB_UZeiten.Text = "übernehmen (wird in die Futtertabelle übertragen)"
        Me.CB_UZeiten.UseVisualStyleBackColor = False
        '
        'CB_UHaut
        '
        Me.CB_UHaut.AutoSize = True
        Me.CB_UHaut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_UHaut.Checked = True
        Me.CB_UHaut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_UHaut.Location = New System.Drawing.Point(576, 40)
        Me.CB_UHaut.Name = "CB_UHaut"
        Me.CB_UHaut.Size = New System.Drawing.Size(340, 17)
        Me.CB_UHaut.TabIndex = 232
        Me.CB_UHaut.Text = "übernehmen (wird Komplett bei Häutungen/Sonstiges eingetragen)"
        Me.CB_UHaut.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(371, 394)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(421, 13)
        Me.Label6.TabIndex = 233
        Me.Label6.Text = "Sie können mit der ""rechten Maustaste"" in beiden Tabellen einzelne Einträge entfe" & _
            "rnen!"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(87, 368)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 234
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Btn_In
        '
        Me.Btn_In.Enabled = False
        Me.Btn_In.Location = New System.Drawing.Point(888, 188)
        Me.Btn_In.Name = "Btn_In"
        Me.Btn_In.Size = New System.Drawing.Size(53, 23)
        Me.Btn_In.TabIndex = 235
        Me.Btn_In.Text = "-->"
        Me.Btn_In.UseVisualStyleBackColor = True
        '
        'Btn_Out
        '
        Me.Btn_Out.Enabled = False
        Me.Btn_Out.Location = New System.Drawing.Point(888, 217)
        Me.Btn_Out.Name = "Btn_Out"
        Me.Btn_Out.Size = New System.Drawing.Size(53, 23)
        Me.Btn_Out.TabIndex = 236
        Me.Btn_Out.Text = "<--"
        Me.Btn_Out.UseVisualStyleBackColor = True
        '
        'TB_Temp_Datum
        '
        Me.TB_Temp_Datum.Location = New System.Drawing.Point(1119, 5)
        Me.TB_Temp_Datum.Name = "TB_Temp_Datum"
        Me.TB_Temp_Datum.Size = New System.Drawing.Size(24, 20)
        Me.TB_Temp_Datum.TabIndex = 237
        Me.TB_Temp_Datum.Visible = False
        '
        'TB_Temp_Gewicht
        '
        Me.TB_Temp_Gewicht.Location = New System.Drawing.Point(1119, 31)
        Me.TB_Temp_Gewicht.Name = "TB_Temp_Gewicht"
        Me.TB_Temp_Gewicht.Size = New System.Drawing.Size(24, 20)
        Me.TB_Temp_Gewicht.TabIndex = 238
        Me.TB_Temp_Gewicht.Visible = False
        '
        'TB_Gewicht_Text
        '
        Me.TB_Gewicht_Text.Location = New System.Drawing.Point(947, 313)
        Me.TB_Gewicht_Text.Name = "TB_Gewicht_Text"
        Me.TB_Gewicht_Text.Size = New System.Drawing.Size(166, 20)
        Me.TB_Gewicht_Text.TabIndex = 239
        '
        'Btn_Change
        '
        Me.Btn_Change.Enabled = False
        Me.Btn_Change.Location = New System.Drawing.Point(994, 339)
        Me.Btn_Change.Name = "Btn_Change"
        Me.Btn_Change.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Change.TabIndex = 240
        Me.Btn_Change.Text = "Ändern"
        Me.Btn_Change.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(978, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 241
        Me.Label7.Text = "Gewichtstabelle"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(12, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(336, 13)
        Me.Label8.TabIndex = 242
        Me.Label8.Text = "Sichern Sie Ihre Datenbestände bevor Sie einen Import durchführen!!!"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(174, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 243
        Me.Label9.Text = "->"
        '
        'CB_Gattung
        '
        Me.CB_Gattung.FormattingEnabled = True
        Me.CB_Gattung.Location = New System.Drawing.Point(87, 85)
        Me.CB_Gattung.Name = "CB_Gattung"
        Me.CB_Gattung.Size = New System.Drawing.Size(151, 21)
        Me.CB_Gattung.TabIndex = 244
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(23, 294)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(196, 13)
        Me.Label10.TabIndex = 245
        Me.Label10.Text = "Importierte Schlangen werden erst beim "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(44, 316)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(146, 13)
        Me.Label11.TabIndex = 246
        Me.Label11.Text = "Programm-Neustart angezeigt"
        '
        'Import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1142, 416)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB_Gattung)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Btn_Change)
        Me.Controls.Add(Me.TB_Gewicht_Text)
        Me.Controls.Add(Me.Btn_Out)
        Me.Controls.Add(Me.Btn_In)
        Me.Controls.Add(Me.TB_Temp_Gewicht)
        Me.Controls.Add(Me.TB_Temp_Datum)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CB_UHaut)
        Me.Controls.Add(Me.CB_IntFutter)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.LV_Gelege)
        Me.Controls.Add(Me.CB_UZeiten)
        Me.Controls.Add(Me.LV_Gewicht)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.TB_GeschlechtN)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LV_Haut)
        Me.Controls.Add(Me.LV_Zeiten)
        Me.Controls.Add(Me.TB_Geboren)
        Me.Controls.Add(Me.TB_Geschlecht)
        Me.Controls.Add(Me.TB_Zeichnung)
        Me.Controls.Add(Me.TB_Name)
        Me.Controls.Add(Me.Btn_Choice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Import"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import"
        Me.CMS_Zeiten.ResumeLayout(False)
        Me.CMS_Haut.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Choice As System.Windows.Forms.Button
    Friend WithEvents OFD_SM As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TB_Name As System.Windows.Forms.TextBox
    Friend WithEvents TB_Zeichnung As System.Windows.Forms.TextBox
    Friend WithEvents TB_Geschlecht As System.Windows.Forms.TextBox
    Friend WithEvents TB_Geboren As System.Windows.Forms.TextBox
    Friend WithEvents LV_Zeiten As System.Windows.Forms.ListView
    Friend WithEvents CH1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV_Haut As System.Windows.Forms.ListView
    Friend WithEvents CH_H1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_H2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB_GeschlechtN As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents LV_Gewicht As System.Windows.Forms.ListView
    Friend WithEvents CH10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV_Gelege As System.Windows.Forms.ListView
    Friend WithEvents CH20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CB_IntFutter As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents CMS_Haut As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS_Zeiten As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CB_UZeiten As System.Windows.Forms.CheckBox
    Friend WithEvents CB_UHaut As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_In As System.Windows.Forms.Button
    Friend WithEvents Btn_Out As System.Windows.Forms.Button
    Friend WithEvents TB_Temp_Datum As System.Windows.Forms.TextBox
    Friend WithEvents TB_Temp_Gewicht As System.Windows.Forms.TextBox
    Friend WithEvents TB_Gewicht_Text As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Change As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CB_Gattung As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
