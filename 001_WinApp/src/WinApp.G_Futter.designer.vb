Partial Class G_Futter
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(G_Futter))
        Me.Btn_Galerie = New System.Windows.Forms.Button
        Me.Pnl_Gewicht = New System.Windows.Forms.Panel
        Me.TB_K_G = New System.Windows.Forms.TextBox
        Me.LV_Gewicht = New System.Windows.Forms.ListView
        Me.CH10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TB_K_D = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TB_Grund = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Pnl_letzteVerpaarung = New System.Windows.Forms.Panel
        Me.Lbl_verpaarung = New System.Windows.Forms.Label
        Me.Lbl_Verpaarungmit = New System.Windows.Forms.Label
        Me.Lbl_Verpaarungam = New System.Windows.Forms.Label
        Me.PB_Snake = New System.Windows.Forms.PictureBox
        Me.Btn_Picture = New System.Windows.Forms.Button
        Me.CB_Gattung = New System.Windows.Forms.ComboBox
        Me.Btn_PB_Clear = New System.Windows.Forms.Button
        Me.Btn_Stammbaum = New System.Windows.Forms.Button
        Me.CB_OhneFI = New System.Windows.Forms.CheckBox
        Me.Lbl_Gattung = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CB_Terra = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TB_Status = New System.Windows.Forms.TextBox
        Me.CB_IntFutter = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Btn_EK_Aus = New System.Windows.Forms.Button
        Me.Btn_EK_Ein = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Lbl_EK3 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Btn_VK_AUS = New System.Windows.Forms.Button
        Me.Btn_VK_Ein = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Lbl_EK4 = New System.Windows.Forms.Label
        Me.TB_GekauftVon = New System.Windows.Forms.TextBox
        Me.Lbl_EK2 = New System.Windows.Forms.Label
        Me.TB_Gekauftfuer = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Btn_HUeber = New System.Windows.Forms.Button
        Me.Lbl_VK4 = New System.Windows.Forms.Label
        Me.TB_Gekauftam = New System.Windows.Forms.TextBox
        Me.TB_HautBem = New System.Windows.Forms.TextBox
        Me.Lbl_EK1 = New System.Windows.Forms.Label
        Me.Lbl_VK1 = New System.Windows.Forms.Label
        Me.Lbl_VK2 = New System.Windows.Forms.Label
        Me.TB_HautDat = New System.Windows.Forms.TextBox
        Me.LV_Haut = New System.Windows.Forms.ListView
        Me.CH_H1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH_H2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Btn_ZUeber = New System.Windows.Forms.Button
        Me.TB_Verkaufan = New System.Windows.Forms.TextBox
        Me.Lbl_VK3 = New System.Windows.Forms.Label
        Me.TB_Gewicht = New System.Windows.Forms.TextBox
        Me.TB_Anzahl = New System.Windows.Forms.TextBox
        Me.TB_Verkauftfuer = New System.Windows.Forms.TextBox
        Me.TB_verkauftam = New System.Windows.Forms.TextBox
        Me.TB_TagF = New System.Windows.Forms.TextBox
        Me.CB_01 = New System.Windows.Forms.ComboBox
        Me.CB_Arten = New System.Windows.Forms.ComboBox
        Me.LV_Zeiten = New System.Windows.Forms.ListView
        Me.CH1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Pnl_Gelege = New System.Windows.Forms.Panel
        Me.TB_GeschlupftZ = New System.Windows.Forms.TextBox
        Me.TB_Gelegt = New System.Windows.Forms.TextBox
        Me.TB_Geschlupft = New System.Windows.Forms.TextBox
        Me.TB_GelegtZ = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Btn_GUeber = New System.Windows.Forms.Button
        Me.LV_Gelege = New System.Windows.Forms.ListView
        Me.CH20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH22 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH23 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label4 = New System.Windows.Forms.Label
        Me.CB_10 = New System.Windows.Forms.ComboBox
        Me.TB_dob = New System.Windows.Forms.TextBox
        Me.CB_Gender = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CB_Zeichnung = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Btn_Fuetterung = New System.Windows.Forms.Button
        Me.MC_Futter = New System.Windows.Forms.MonthCalendar
        Me.Btn_Kalender_Futter = New System.Windows.Forms.Button
        Me.TB_FA_Z = New System.Windows.Forms.TextBox
        Me.LV_Namen = New System.Windows.Forms.ListView
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.CB_Gattungen = New System.Windows.Forms.ComboBox
        Me.Lbl_Gattungen = New System.Windows.Forms.Label
        Me.Btn_Alle = New System.Windows.Forms.Button
        Me.Pnl_Gewicht.SuspendLayout()
        Me.Pnl_letzteVerpaarung.SuspendLayout()
        CType(Me.PB_Snake, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Gelege.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Galerie
        '
        Me.Btn_Galerie.Enabled = False
        Me.Btn_Galerie.Location = New System.Drawing.Point(624, 139)
        Me.Btn_Galerie.Name = "Btn_Galerie"
        Me.Btn_Galerie.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Galerie.TabIndex = 1022
        Me.Btn_Galerie.Text = "G"
        Me.Btn_Galerie.UseVisualStyleBackColor = True
        Me.Btn_Galerie.Visible = False
        '
        'Pnl_Gewicht
        '
        Me.Pnl_Gewicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Gewicht.Controls.Add(Me.TB_K_G)
        Me.Pnl_Gewicht.Controls.Add(Me.LV_Gewicht)
        Me.Pnl_Gewicht.Controls.Add(Me.TB_K_D)
        Me.Pnl_Gewicht.Controls.Add(Me.Label12)
        Me.Pnl_Gewicht.Controls.Add(Me.Label13)
        Me.Pnl_Gewicht.Controls.Add(Me.TB_Grund)
        Me.Pnl_Gewicht.Location = New System.Drawing.Point(516, 354)
        Me.Pnl_Gewicht.Name = "Pnl_Gewicht"
        Me.Pnl_Gewicht.Size = New System.Drawing.Size(232, 226)
        Me.Pnl_Gewicht.TabIndex = 1020
        Me.Pnl_Gewicht.Visible = False
        '
        'TB_K_G
        '
        Me.TB_K_G.Location = New System.Drawing.Point(23, 15)
        Me.TB_K_G.Name = "TB_K_G"
        Me.TB_K_G.Size = New System.Drawing.Size(77, 20)
        Me.TB_K_G.TabIndex = 210
        '
        'LV_Gewicht
        '
        Me.LV_Gewicht.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH10, Me.CH11})
        Me.LV_Gewicht.FullRowSelect = True
        Me.LV_Gewicht.GridLines = True
        Me.LV_Gewicht.HideSelection = False
        Me.LV_Gewicht.Location = New System.Drawing.Point(23, 41)
        Me.LV_Gewicht.Name = "LV_Gewicht"
        Me.LV_Gewicht.Size = New System.Drawing.Size(164, 170)
        Me.LV_Gewicht.TabIndex = 225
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
        'TB_K_D
        '
        Me.TB_K_D.Location = New System.Drawing.Point(106, 15)
        Me.TB_K_D.Name = "TB_K_D"
        Me.TB_K_D.Size = New System.Drawing.Size(81, 20)
        Me.TB_K_D.TabIndex = 220
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(33, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "Gewicht (g)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(123, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 13)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "Datum"
        '
        'TB_Grund
        '
        Me.TB_Grund.Location = New System.Drawing.Point(143, 191)
        Me.TB_Grund.Name = "TB_Grund"
        Me.TB_Grund.Size = New System.Drawing.Size(77, 20)
        Me.TB_Grund.TabIndex = 136
        Me.TB_Grund.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(771, 294)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 13)
        Me.Label31.TabIndex = 1019
        Me.Label31.Text = "deakt."
        Me.Label31.Visible = False
        '
        'Pnl_letzteVerpaarung
        '
        Me.Pnl_letzteVerpaarung.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pnl_letzteVerpaarung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_letzteVerpaarung.Controls.Add(Me.Lbl_verpaarung)
        Me.Pnl_letzteVerpaarung.Controls.Add(Me.Lbl_Verpaarungmit)
        Me.Pnl_letzteVerpaarung.Controls.Add(Me.Lbl_Verpaarungam)
        Me.Pnl_letzteVerpaarung.Location = New System.Drawing.Point(583, 475)
        Me.Pnl_letzteVerpaarung.Name = "Pnl_letzteVerpaarung"
        Me.Pnl_letzteVerpaarung.Size = New System.Drawing.Size(226, 75)
        Me.Pnl_letzteVerpaarung.TabIndex = 1023
        Me.Pnl_letzteVerpaarung.Visible = False
        '
        'Lbl_verpaarung
        '
        Me.Lbl_verpaarung.AutoSize = True
        Me.Lbl_verpaarung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_verpaarung.Location = New System.Drawing.Point(11, 10)
        Me.Lbl_verpaarung.Name = "Lbl_verpaarung"
        Me.Lbl_verpaarung.Size = New System.Drawing.Size(110, 13)
        Me.Lbl_verpaarung.TabIndex = 934
        Me.Lbl_verpaarung.Text = "letzte Verpaarung am:"
        Me.Lbl_verpaarung.Visible = False
        '
        'Lbl_Verpaarungmit
        '
        Me.Lbl_Verpaarungmit.AutoSize = True
        Me.Lbl_Verpaarungmit.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Verpaarungmit.Location = New System.Drawing.Point(11, 33)
        Me.Lbl_Verpaarungmit.Name = "Lbl_Verpaarungmit"
        Me.Lbl_Verpaarungmit.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_Verpaarungmit.TabIndex = 935
        Me.Lbl_Verpaarungmit.Text = "-"
        '
        'Lbl_Verpaarungam
        '
        Me.Lbl_Verpaarungam.AutoSize = True
        Me.Lbl_Verpaarungam.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Verpaarungam.Location = New System.Drawing.Point(127, 10)
        Me.Lbl_Verpaarungam.Name = "Lbl_Verpaarungam"
        Me.Lbl_Verpaarungam.Size = New System.Drawing.Size(10, 13)
        Me.Lbl_Verpaarungam.TabIndex = 936
        Me.Lbl_Verpaarungam.Text = "-"
        '
        'PB_Snake
        '
        Me.PB_Snake.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Snake.Location = New System.Drawing.Point(506, 171)
        Me.PB_Snake.Name = "PB_Snake"
        Me.PB_Snake.Size = New System.Drawing.Size(141, 116)
        Me.PB_Snake.TabIndex = 964
        Me.PB_Snake.TabStop = False
        Me.PB_Snake.Visible = False
        '
        'Btn_Picture
        '
        Me.Btn_Picture.Location = New System.Drawing.Point(535, 139)
        Me.Btn_Picture.Name = "Btn_Picture"
        Me.Btn_Picture.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture.TabIndex = 996
        Me.Btn_Picture.Text = "Bild"
        Me.Btn_Picture.UseVisualStyleBackColor = True
        Me.Btn_Picture.Visible = False
        '
        'CB_Gattung
        '
        Me.CB_Gattung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Gattung.FormattingEnabled = True
        Me.CB_Gattung.Location = New System.Drawing.Point(579, 79)
        Me.CB_Gattung.Name = "CB_Gattung"
        Me.CB_Gattung.Size = New System.Drawing.Size(248, 21)
        Me.CB_Gattung.TabIndex = 943
        Me.CB_Gattung.Visible = False
        '
        'Btn_PB_Clear
        '
        Me.Btn_PB_Clear.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear.Location = New System.Drawing.Point(505, 139)
        Me.Btn_PB_Clear.Name = "Btn_PB_Clear"
        Me.Btn_PB_Clear.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear.TabIndex = 1014
        Me.Btn_PB_Clear.Text = "X"
        Me.Btn_PB_Clear.UseVisualStyleBackColor = True
        Me.Btn_PB_Clear.Visible = False
        '
        'Btn_Stammbaum
        '
        Me.Btn_Stammbaum.Location = New System.Drawing.Point(517, 132)
        Me.Btn_Stammbaum.Name = "Btn_Stammbaum"
        Me.Btn_Stammbaum.Size = New System.Drawing.Size(19, 23)
        Me.Btn_Stammbaum.TabIndex = 1024
        Me.Btn_Stammbaum.Text = "S"
        Me.Btn_Stammbaum.UseVisualStyleBackColor = True
        Me.Btn_Stammbaum.Visible = False
        '
        'CB_OhneFI
        '
        Me.CB_OhneFI.AutoSize = True
        Me.CB_OhneFI.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_OhneFI.Location = New System.Drawing.Point(510, 287)
        Me.CB_OhneFI.Name = "CB_OhneFI"
        Me.CB_OhneFI.Size = New System.Drawing.Size(15, 14)
        Me.CB_OhneFI.TabIndex = 1018
        Me.CB_OhneFI.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CB_OhneFI.UseVisualStyleBackColor = False
        Me.CB_OhneFI.Visible = False
        '
        'Lbl_Gattung
        '
        Me.Lbl_Gattung.AutoSize = True
        Me.Lbl_Gattung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Gattung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Gattung.Location = New System.Drawing.Point(579, 63)
        Me.Lbl_Gattung.Name = "Lbl_Gattung"
        Me.Lbl_Gattung.Size = New System.Drawing.Size(52, 13)
        Me.Lbl_Gattung.TabIndex = 1016
        Me.Lbl_Gattung.Text = "Gattung"
        Me.Lbl_Gattung.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(74, 70)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 963
        Me.Label11.Text = "Bestand"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(579, 319)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 1015
        Me.Label8.Text = "Terrarium"
        Me.Label8.Visible = False
        '
        'CB_Terra
        '
        Me.CB_Terra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Terra.FormattingEnabled = True
        Me.CB_Terra.Location = New System.Drawing.Point(636, 316)
        Me.CB_Terra.Name = "CB_Terra"
        Me.CB_Terra.Size = New System.Drawing.Size(189, 21)
        Me.CB_Terra.TabIndex = 952
        Me.CB_Terra.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(754, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 1013
        Me.Label6.Text = "Status"
        Me.Label6.Visible = False
        '
        'TB_Status
        '
        Me.TB_Status.Location = New System.Drawing.Point(722, 211)
        Me.TB_Status.Name = "TB_Status"
        Me.TB_Status.ReadOnly = True
        Me.TB_Status.Size = New System.Drawing.Size(105, 20)
        Me.TB_Status.TabIndex = 1012
        Me.TB_Status.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TB_Status.Visible = False
        '
        'CB_IntFutter
        '
        Me.CB_IntFutter.FormattingEnabled = True
        Me.CB_IntFutter.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "45", "60"})
        Me.CB_IntFutter.Location = New System.Drawing.Point(677, 291)
        Me.CB_IntFutter.Name = "CB_IntFutter"
        Me.CB_IntFutter.Size = New System.Drawing.Size(45, 21)
        Me.CB_IntFutter.TabIndex = 951
        Me.CB_IntFutter.Text = "7"
        Me.CB_IntFutter.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(579, 294)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 13)
        Me.Label33.TabIndex = 982
        Me.Label33.Text = "Intervall Fütterung"
        Me.Label33.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(724, 294)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 13)
        Me.Label34.TabIndex = 983
        Me.Label34.Text = "Tage"
        Me.Label34.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(579, 348)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 1003
        Me.Label7.Text = "Kaufdaten"
        Me.Label7.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(592, 181)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(114, 13)
        Me.Label18.TabIndex = 969
        Me.Label18.Text = "Häutungen/Sonstiges:"
        Me.Label18.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(210, 342)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 968
        Me.Label17.Text = "Gewicht (g)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(359, 293)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 13)
        Me.Label16.TabIndex = 967
        Me.Label16.Text = "Menge"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(576, 154)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 13)
        Me.Label30.TabIndex = 978
        Me.Label30.Text = "1.0"
        Me.Label30.Visible = False
        '
        'Btn_EK_Aus
        '
        Me.Btn_EK_Aus.Enabled = False
        Me.Btn_EK_Aus.Location = New System.Drawing.Point(709, 343)
        Me.Btn_EK_Aus.Name = "Btn_EK_Aus"
        Me.Btn_EK_Aus.Size = New System.Drawing.Size(44, 23)
        Me.Btn_EK_Aus.TabIndex = 1002
        Me.Btn_EK_Aus.Text = "Aus"
        Me.Btn_EK_Aus.UseVisualStyleBackColor = True
        Me.Btn_EK_Aus.Visible = False
        '
        'Btn_EK_Ein
        '
        Me.Btn_EK_Ein.Location = New System.Drawing.Point(659, 343)
        Me.Btn_EK_Ein.Name = "Btn_EK_Ein"
        Me.Btn_EK_Ein.Size = New System.Drawing.Size(44, 23)
        Me.Btn_EK_Ein.TabIndex = 1001
        Me.Btn_EK_Ein.Text = "Ein"
        Me.Btn_EK_Ein.UseVisualStyleBackColor = True
        Me.Btn_EK_Ein.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(576, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 13)
        Me.Label5.TabIndex = 977
        Me.Label5.Text = "0.1"
        Me.Label5.Visible = False
        '
        'Lbl_EK3
        '
        Me.Lbl_EK3.AutoSize = True
        Me.Lbl_EK3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_EK3.Location = New System.Drawing.Point(503, 368)
        Me.Lbl_EK3.Name = "Lbl_EK3"
        Me.Lbl_EK3.Size = New System.Drawing.Size(13, 13)
        Me.Lbl_EK3.TabIndex = 1000
        Me.Lbl_EK3.Text = "€"
        Me.Lbl_EK3.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(579, 427)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(76, 13)
        Me.Label35.TabIndex = 999
        Me.Label35.Text = "Verkaufsdaten"
        Me.Label35.Visible = False
        '
        'Btn_VK_AUS
        '
        Me.Btn_VK_AUS.Enabled = False
        Me.Btn_VK_AUS.Location = New System.Drawing.Point(709, 422)
        Me.Btn_VK_AUS.Name = "Btn_VK_AUS"
        Me.Btn_VK_AUS.Size = New System.Drawing.Size(44, 23)
        Me.Btn_VK_AUS.TabIndex = 998
        Me.Btn_VK_AUS.Text = "Aus"
        Me.Btn_VK_AUS.UseVisualStyleBackColor = True
        Me.Btn_VK_AUS.Visible = False
        '
        'Btn_VK_Ein
        '
        Me.Btn_VK_Ein.Location = New System.Drawing.Point(659, 422)
        Me.Btn_VK_Ein.Name = "Btn_VK_Ein"
        Me.Btn_VK_Ein.Size = New System.Drawing.Size(44, 23)
        Me.Btn_VK_Ein.TabIndex = 997
        Me.Btn_VK_Ein.Text = "Ein"
        Me.Btn_VK_Ein.UseVisualStyleBackColor = True
        Me.Btn_VK_Ein.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(247, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 966
        Me.Label15.Text = "Datum"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(241, 293)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 965
        Me.Label14.Text = "Futtertier"
        '
        'Lbl_EK4
        '
        Me.Lbl_EK4.AutoSize = True
        Me.Lbl_EK4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_EK4.Location = New System.Drawing.Point(583, 400)
        Me.Lbl_EK4.Name = "Lbl_EK4"
        Me.Lbl_EK4.Size = New System.Drawing.Size(25, 13)
        Me.Lbl_EK4.TabIndex = 981
        Me.Lbl_EK4.Text = "von"
        Me.Lbl_EK4.Visible = False
        '
        'TB_GekauftVon
        '
        Me.TB_GekauftVon.Location = New System.Drawing.Point(612, 397)
        Me.TB_GekauftVon.Name = "TB_GekauftVon"
        Me.TB_GekauftVon.Size = New System.Drawing.Size(194, 20)
        Me.TB_GekauftVon.TabIndex = 957
        Me.TB_GekauftVon.Visible = False
        '
        'Lbl_EK2
        '
        Me.Lbl_EK2.AutoSize = True
        Me.Lbl_EK2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_EK2.Location = New System.Drawing.Point(716, 375)
        Me.Lbl_EK2.Name = "Lbl_EK2"
        Me.Lbl_EK2.Size = New System.Drawing.Size(19, 13)
        Me.Lbl_EK2.TabIndex = 980
        Me.Lbl_EK2.Text = "für"
        Me.Lbl_EK2.Visible = False
        '
        'TB_Gekauftfuer
        '
        Me.TB_Gekauftfuer.Location = New System.Drawing.Point(747, 372)
        Me.TB_Gekauftfuer.Name = "TB_Gekauftfuer"
        Me.TB_Gekauftfuer.Size = New System.Drawing.Size(51, 20)
        Me.TB_Gekauftfuer.TabIndex = 955
        Me.TB_Gekauftfuer.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(764, 181)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(61, 13)
        Me.Label19.TabIndex = 970
        Me.Label19.Text = "Bemerkung"
        Me.Label19.Visible = False
        '
        'Btn_HUeber
        '
        Me.Btn_HUeber.Location = New System.Drawing.Point(854, 200)
        Me.Btn_HUeber.Name = "Btn_HUeber"
        Me.Btn_HUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_HUeber.TabIndex = 990
        Me.Btn_HUeber.Text = "Übernehmen"
        Me.Btn_HUeber.UseVisualStyleBackColor = True
        Me.Btn_HUeber.Visible = False
        '
        'Lbl_VK4
        '
        Me.Lbl_VK4.AutoSize = True
        Me.Lbl_VK4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_VK4.Location = New System.Drawing.Point(585, 480)
        Me.Lbl_VK4.Name = "Lbl_VK4"
        Me.Lbl_VK4.Size = New System.Drawing.Size(19, 13)
        Me.Lbl_VK4.TabIndex = 961
        Me.Lbl_VK4.Text = "an"
        Me.Lbl_VK4.Visible = False
        '
        'TB_Gekauftam
        '
        Me.TB_Gekauftam.Location = New System.Drawing.Point(648, 372)
        Me.TB_Gekauftam.Name = "TB_Gekauftam"
        Me.TB_Gekauftam.Size = New System.Drawing.Size(64, 20)
        Me.TB_Gekauftam.TabIndex = 954
        Me.TB_Gekauftam.Visible = False
        '
        'TB_HautBem
        '
        Me.TB_HautBem.Location = New System.Drawing.Point(694, 198)
        Me.TB_HautBem.Name = "TB_HautBem"
        Me.TB_HautBem.Size = New System.Drawing.Size(218, 20)
        Me.TB_HautBem.TabIndex = 989
        Me.TB_HautBem.Visible = False
        '
        'Lbl_EK1
        '
        Me.Lbl_EK1.AutoSize = True
        Me.Lbl_EK1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_EK1.Location = New System.Drawing.Point(580, 375)
        Me.Lbl_EK1.Name = "Lbl_EK1"
        Me.Lbl_EK1.Size = New System.Drawing.Size(65, 13)
        Me.Lbl_EK1.TabIndex = 962
        Me.Lbl_EK1.Text = "Gekauft am:"
        Me.Lbl_EK1.Visible = False
        '
        'Lbl_VK1
        '
        Me.Lbl_VK1.AutoSize = True
        Me.Lbl_VK1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_VK1.Location = New System.Drawing.Point(580, 454)
        Me.Lbl_VK1.Name = "Lbl_VK1"
        Me.Lbl_VK1.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_VK1.TabIndex = 958
        Me.Lbl_VK1.Text = "verkauft am:"
        Me.Lbl_VK1.Visible = False
        '
        'Lbl_VK2
        '
        Me.Lbl_VK2.AutoSize = True
        Me.Lbl_VK2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_VK2.Location = New System.Drawing.Point(716, 454)
        Me.Lbl_VK2.Name = "Lbl_VK2"
        Me.Lbl_VK2.Size = New System.Drawing.Size(19, 13)
        Me.Lbl_VK2.TabIndex = 959
        Me.Lbl_VK2.Text = "für"
        Me.Lbl_VK2.Visible = False
        '
        'TB_HautDat
        '
        Me.TB_HautDat.Location = New System.Drawing.Point(603, 198)
        Me.TB_HautDat.Name = "TB_HautDat"
        Me.TB_HautDat.Size = New System.Drawing.Size(85, 20)
        Me.TB_HautDat.TabIndex = 988
        Me.TB_HautDat.Visible = False
        '
        'LV_Haut
        '
        Me.LV_Haut.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_H1, Me.CH_H2})
        Me.LV_Haut.FullRowSelect = True
        Me.LV_Haut.GridLines = True
        Me.LV_Haut.HideSelection = False
        Me.LV_Haut.Location = New System.Drawing.Point(603, 224)
        Me.LV_Haut.Name = "LV_Haut"
        Me.LV_Haut.Size = New System.Drawing.Size(309, 269)
        Me.LV_Haut.TabIndex = 972
        Me.LV_Haut.UseCompatibleStateImageBehavior = False
        Me.LV_Haut.View = System.Windows.Forms.View.Details
        Me.LV_Haut.Visible = False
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
        'Btn_ZUeber
        '
        Me.Btn_ZUeber.Location = New System.Drawing.Point(767, 22)
        Me.Btn_ZUeber.Name = "Btn_ZUeber"
        Me.Btn_ZUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_ZUeber.TabIndex = 987
        Me.Btn_ZUeber.Text = "Übernehmen"
        Me.Btn_ZUeber.UseVisualStyleBackColor = True
        Me.Btn_ZUeber.Visible = False
        '
        'TB_Verkaufan
        '
        Me.TB_Verkaufan.Location = New System.Drawing.Point(605, 477)
        Me.TB_Verkaufan.Name = "TB_Verkaufan"
        Me.TB_Verkaufan.Size = New System.Drawing.Size(203, 20)
        Me.TB_Verkaufan.TabIndex = 975
        Me.TB_Verkaufan.Visible = False
        '
        'Lbl_VK3
        '
        Me.Lbl_VK3.AutoSize = True
        Me.Lbl_VK3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_VK3.Location = New System.Drawing.Point(503, 447)
        Me.Lbl_VK3.Name = "Lbl_VK3"
        Me.Lbl_VK3.Size = New System.Drawing.Size(13, 13)
        Me.Lbl_VK3.TabIndex = 960
        Me.Lbl_VK3.Text = "€"
        Me.Lbl_VK3.Visible = False
        '
        'TB_Gewicht
        '
        Me.TB_Gewicht.Location = New System.Drawing.Point(207, 363)
        Me.TB_Gewicht.Name = "TB_Gewicht"
        Me.TB_Gewicht.Size = New System.Drawing.Size(64, 20)
        Me.TB_Gewicht.TabIndex = 986
        '
        'TB_Anzahl
        '
        Me.TB_Anzahl.Location = New System.Drawing.Point(362, 313)
        Me.TB_Anzahl.Name = "TB_Anzahl"
        Me.TB_Anzahl.Size = New System.Drawing.Size(33, 20)
        Me.TB_Anzahl.TabIndex = 985
        Me.TB_Anzahl.Text = "1"
        '
        'TB_Verkauftfuer
        '
        Me.TB_Verkauftfuer.Location = New System.Drawing.Point(747, 451)
        Me.TB_Verkauftfuer.Name = "TB_Verkauftfuer"
        Me.TB_Verkauftfuer.Size = New System.Drawing.Size(51, 20)
        Me.TB_Verkauftfuer.TabIndex = 974
        Me.TB_Verkauftfuer.Visible = False
        '
        'TB_verkauftam
        '
        Me.TB_verkauftam.Location = New System.Drawing.Point(646, 451)
        Me.TB_verkauftam.Name = "TB_verkauftam"
        Me.TB_verkauftam.Size = New System.Drawing.Size(64, 20)
        Me.TB_verkauftam.TabIndex = 973
        Me.TB_verkauftam.Visible = False
        '
        'TB_TagF
        '
        Me.TB_TagF.Location = New System.Drawing.Point(230, 88)
        Me.TB_TagF.Name = "TB_TagF"
        Me.TB_TagF.Size = New System.Drawing.Size(77, 20)
        Me.TB_TagF.TabIndex = 984
        '
        'CB_01
        '
        Me.CB_01.FormattingEnabled = True
        Me.CB_01.Location = New System.Drawing.Point(599, 128)
        Me.CB_01.Name = "CB_01"
        Me.CB_01.Size = New System.Drawing.Size(215, 21)
        Me.CB_01.TabIndex = 944
        Me.CB_01.Visible = False
        '
        'CB_Arten
        '
        Me.CB_Arten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Arten.FormattingEnabled = True
        Me.CB_Arten.Location = New System.Drawing.Point(210, 312)
        Me.CB_Arten.Name = "CB_Arten"
        Me.CB_Arten.Size = New System.Drawing.Size(146, 21)
        Me.CB_Arten.TabIndex = 979
        '
        'LV_Zeiten
        '
        Me.LV_Zeiten.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH1, Me.CH2, Me.CH3, Me.CH4})
        Me.LV_Zeiten.FullRowSelect = True
        Me.LV_Zeiten.GridLines = True
        Me.LV_Zeiten.HideSelection = False
        Me.LV_Zeiten.Location = New System.Drawing.Point(420, 6)
        Me.LV_Zeiten.Name = "LV_Zeiten"
        Me.LV_Zeiten.Size = New System.Drawing.Size(309, 269)
        Me.LV_Zeiten.TabIndex = 971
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
        'Pnl_Gelege
        '
        Me.Pnl_Gelege.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Gelege.Controls.Add(Me.TB_GeschlupftZ)
        Me.Pnl_Gelege.Controls.Add(Me.TB_Gelegt)
        Me.Pnl_Gelege.Controls.Add(Me.TB_Geschlupft)
        Me.Pnl_Gelege.Controls.Add(Me.TB_GelegtZ)
        Me.Pnl_Gelege.Controls.Add(Me.Label20)
        Me.Pnl_Gelege.Controls.Add(Me.Label21)
        Me.Pnl_Gelege.Controls.Add(Me.Label22)
        Me.Pnl_Gelege.Controls.Add(Me.Label23)
        Me.Pnl_Gelege.Controls.Add(Me.Btn_GUeber)
        Me.Pnl_Gelege.Controls.Add(Me.LV_Gelege)
        Me.Pnl_Gelege.Location = New System.Drawing.Point(478, 316)
        Me.Pnl_Gelege.Name = "Pnl_Gelege"
        Me.Pnl_Gelege.Size = New System.Drawing.Size(49, 271)
        Me.Pnl_Gelege.TabIndex = 1004
        Me.Pnl_Gelege.Visible = False
        '
        'TB_GeschlupftZ
        '
        Me.TB_GeschlupftZ.Location = New System.Drawing.Point(273, 40)
        Me.TB_GeschlupftZ.Name = "TB_GeschlupftZ"
        Me.TB_GeschlupftZ.Size = New System.Drawing.Size(46, 20)
        Me.TB_GeschlupftZ.TabIndex = 270
        '
        'TB_Gelegt
        '
        Me.TB_Gelegt.Location = New System.Drawing.Point(24, 40)
        Me.TB_Gelegt.Name = "TB_Gelegt"
        Me.TB_Gelegt.Size = New System.Drawing.Size(73, 20)
        Me.TB_Gelegt.TabIndex = 240
        '
        'TB_Geschlupft
        '
        Me.TB_Geschlupft.Location = New System.Drawing.Point(176, 40)
        Me.TB_Geschlupft.Name = "TB_Geschlupft"
        Me.TB_Geschlupft.Size = New System.Drawing.Size(73, 20)
        Me.TB_Geschlupft.TabIndex = 260
        '
        'TB_GelegtZ
        '
        Me.TB_GelegtZ.Location = New System.Drawing.Point(105, 40)
        Me.TB_GelegtZ.Name = "TB_GelegtZ"
        Me.TB_GelegtZ.Size = New System.Drawing.Size(46, 20)
        Me.TB_GelegtZ.TabIndex = 250
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(26, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 13)
        Me.Label20.TabIndex = 59
        Me.Label20.Text = "Gelegt am:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(107, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 13)
        Me.Label21.TabIndex = 60
        Me.Label21.Text = "Anzahl"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(173, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 13)
        Me.Label22.TabIndex = 61
        Me.Label22.Text = "Geschlüpft am:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(276, 26)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(39, 13)
        Me.Label23.TabIndex = 62
        Me.Label23.Text = "Anzahl"
        '
        'Btn_GUeber
        '
        Me.Btn_GUeber.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_GUeber.Location = New System.Drawing.Point(340, 38)
        Me.Btn_GUeber.Name = "Btn_GUeber"
        Me.Btn_GUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_GUeber.TabIndex = 280
        Me.Btn_GUeber.Text = "Übernehmen"
        Me.Btn_GUeber.UseVisualStyleBackColor = False
        '
        'LV_Gelege
        '
        Me.LV_Gelege.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH20, Me.CH21, Me.CH22, Me.CH23})
        Me.LV_Gelege.FullRowSelect = True
        Me.LV_Gelege.GridLines = True
        Me.LV_Gelege.HideSelection = False
        Me.LV_Gelege.Location = New System.Drawing.Point(24, 66)
        Me.LV_Gelege.Name = "LV_Gelege"
        Me.LV_Gelege.Size = New System.Drawing.Size(309, 201)
        Me.LV_Gelege.TabIndex = 72
        Me.LV_Gelege.UseCompatibleStateImageBehavior = False
        Me.LV_Gelege.View = System.Windows.Forms.View.Details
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(674, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 956
        Me.Label4.Text = "Elterntiere"
        Me.Label4.Visible = False
        '
        'CB_10
        '
        Me.CB_10.FormattingEnabled = True
        Me.CB_10.Location = New System.Drawing.Point(599, 151)
        Me.CB_10.Name = "CB_10"
        Me.CB_10.Size = New System.Drawing.Size(214, 21)
        Me.CB_10.TabIndex = 945
        Me.CB_10.Visible = False
        '
        'TB_dob
        '
        Me.TB_dob.Location = New System.Drawing.Point(641, 185)
        Me.TB_dob.Name = "TB_dob"
        Me.TB_dob.Size = New System.Drawing.Size(76, 20)
        Me.TB_dob.TabIndex = 946
        Me.TB_dob.Visible = False
        '
        'CB_Gender
        '
        Me.CB_Gender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Gender.FormattingEnabled = True
        Me.CB_Gender.Items.AddRange(New Object() {"1.0", "0.1", "0.0.1"})
        Me.CB_Gender.Location = New System.Drawing.Point(641, 211)
        Me.CB_Gender.Name = "CB_Gender"
        Me.CB_Gender.Size = New System.Drawing.Size(76, 21)
        Me.CB_Gender.TabIndex = 948
        Me.CB_Gender.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(579, 214)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 949
        Me.Label2.Text = "Geschlecht"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(579, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 947
        Me.Label1.Text = "Geb. am"
        Me.Label1.Visible = False
        '
        'CB_Zeichnung
        '
        Me.CB_Zeichnung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Zeichnung.DropDownWidth = 300
        Me.CB_Zeichnung.FormattingEnabled = True
        Me.CB_Zeichnung.Location = New System.Drawing.Point(579, 258)
        Me.CB_Zeichnung.Name = "CB_Zeichnung"
        Me.CB_Zeichnung.Size = New System.Drawing.Size(248, 21)
        Me.CB_Zeichnung.TabIndex = 950
        Me.CB_Zeichnung.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(677, 242)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 953
        Me.Label3.Text = "Zeichnung"
        Me.Label3.Visible = False
        '
        'Btn_Fuetterung
        '
        Me.Btn_Fuetterung.Location = New System.Drawing.Point(207, 400)
        Me.Btn_Fuetterung.Name = "Btn_Fuetterung"
        Me.Btn_Fuetterung.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Fuetterung.TabIndex = 1026
        Me.Btn_Fuetterung.Text = "Fütterung"
        Me.Btn_Fuetterung.UseVisualStyleBackColor = True
        '
        'MC_Futter
        '
        Me.MC_Futter.BackColor = System.Drawing.SystemColors.Window
        Me.MC_Futter.Location = New System.Drawing.Point(232, 118)
        Me.MC_Futter.MaxSelectionCount = 2
        Me.MC_Futter.Name = "MC_Futter"
        Me.MC_Futter.TabIndex = 1029
        Me.MC_Futter.Visible = False
        '
        'Btn_Kalender_Futter
        '
        Me.Btn_Kalender_Futter.Location = New System.Drawing.Point(207, 86)
        Me.Btn_Kalender_Futter.Name = "Btn_Kalender_Futter"
        Me.Btn_Kalender_Futter.Size = New System.Drawing.Size(17, 23)
        Me.Btn_Kalender_Futter.TabIndex = 1028
        Me.Btn_Kalender_Futter.Text = "K"
        Me.Btn_Kalender_Futter.UseVisualStyleBackColor = True
        '
        'TB_FA_Z
        '
        Me.TB_FA_Z.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TB_FA_Z.Enabled = False
        Me.TB_FA_Z.Location = New System.Drawing.Point(483, 221)
        Me.TB_FA_Z.Name = "TB_FA_Z"
        Me.TB_FA_Z.Size = New System.Drawing.Size(42, 20)
        Me.TB_FA_Z.TabIndex = 1030
        Me.TB_FA_Z.Visible = False
        '
        'LV_Namen
        '
        Me.LV_Namen.CheckBoxes = True
        Me.LV_Namen.FullRowSelect = True
        Me.LV_Namen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LV_Namen.HideSelection = False
        Me.LV_Namen.Location = New System.Drawing.Point(2, 86)
        Me.LV_Namen.Name = "LV_Namen"
        Me.LV_Namen.Size = New System.Drawing.Size(199, 486)
        Me.LV_Namen.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LV_Namen.TabIndex = 1031
        Me.LV_Namen.UseCompatibleStateImageBehavior = False
        Me.LV_Namen.View = System.Windows.Forms.View.List
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(324, 549)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 1032
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'CB_Gattungen
        '
        Me.CB_Gattungen.FormattingEnabled = True
        Me.CB_Gattungen.Location = New System.Drawing.Point(7, 22)
        Me.CB_Gattungen.Name = "CB_Gattungen"
        Me.CB_Gattungen.Size = New System.Drawing.Size(392, 21)
        Me.CB_Gattungen.TabIndex = 1033
        '
        'Lbl_Gattungen
        '
        Me.Lbl_Gattungen.AutoSize = True
        Me.Lbl_Gattungen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Gattungen.Location = New System.Drawing.Point(4, 6)
        Me.Lbl_Gattungen.Name = "Lbl_Gattungen"
        Me.Lbl_Gattungen.Size = New System.Drawing.Size(45, 13)
        Me.Lbl_Gattungen.TabIndex = 1034
        Me.Lbl_Gattungen.Text = "Gattung"
        '
        'Btn_Alle
        '
        Me.Btn_Alle.Enabled = False
        Me.Btn_Alle.Location = New System.Drawing.Point(7, 60)
        Me.Btn_Alle.Name = "Btn_Alle"
        Me.Btn_Alle.Size = New System.Drawing.Size(20, 23)
        Me.Btn_Alle.TabIndex = 1035
        Me.Btn_Alle.Text = "A"
        Me.Btn_Alle.UseVisualStyleBackColor = True
        '
        'G_Futter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(406, 575)
        Me.Controls.Add(Me.Btn_Alle)
        Me.Controls.Add(Me.Lbl_Gattungen)
        Me.Controls.Add(Me.CB_Gattungen)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.LV_Namen)
        Me.Controls.Add(Me.TB_FA_Z)
        Me.Controls.Add(Me.MC_Futter)
        Me.Controls.Add(Me.Btn_Kalender_Futter)
        Me.Controls.Add(Me.Btn_Fuetterung)
        Me.Controls.Add(Me.Btn_Galerie)
        Me.Controls.Add(Me.Pnl_Gewicht)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Pnl_letzteVerpaarung)
        Me.Controls.Add(Me.PB_Snake)
        Me.Controls.Add(Me.Btn_Picture)
        Me.Controls.Add(Me.CB_Gattung)
        Me.Controls.Add(Me.Btn_PB_Clear)
        Me.Controls.Add(Me.Btn_Stammbaum)
        Me.Controls.Add(Me.CB_OhneFI)
        Me.Controls.Add(Me.Lbl_Gattung)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB_Terra)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TB_Status)
        Me.Controls.Add(Me.CB_IntFutter)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Btn_EK_Aus)
        Me.Controls.Add(Me.Btn_EK_Ein)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lbl_EK3)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Btn_VK_AUS)
        Me.Controls.Add(Me.Btn_VK_Ein)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Lbl_EK4)
        Me.Controls.Add(Me.TB_GekauftVon)
        Me.Controls.Add(Me.Lbl_EK2)
        Me.Controls.Add(Me.TB_Gekauftfuer)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Btn_HUeber)
        Me.Controls.Add(Me.Lbl_VK4)
        Me.Controls.Add(Me.TB_Gekauftam)
        Me.Controls.Add(Me.TB_HautBem)
        Me.Controls.Add(Me.Lbl_EK1)
        Me.Controls.Add(Me.Lbl_VK1)
        Me.Controls.Add(Me.Lbl_VK2)
        Me.Controls.Add(Me.TB_HautDat)
        Me.Controls.Add(Me.LV_Haut)
        Me.Controls.Add(Me.Btn_ZUeber)
        Me.Controls.Add(Me.TB_Verkaufan)
        Me.Controls.Add(Me.Lbl_VK3)
        Me.Controls.Add(Me.TB_Gewicht)
        Me.Controls.Add(Me.TB_Anzahl)
        Me.Controls.Add(Me.TB_Verkauftfuer)
        Me.Controls.Add(Me.TB_verkauftam)
        Me.Controls.Add(Me.TB_TagF)
        Me.Controls.Add(Me.CB_01)
        Me.Controls.Add(Me.CB_Arten)
        Me.Controls.Add(Me.LV_Zeiten)
        Me.Controls.Add(Me.Pnl_Gelege)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB_10)
        Me.Controls.Add(Me.TB_dob)
        Me.Controls.Add(Me.CB_Gender)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Zeichnung)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "G_Futter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gesamtfütterung"
        Me.Pnl_Gewicht.ResumeLayout(False)
        Me.Pnl_Gewicht.PerformLayout()
        Me.Pnl_letzteVerpaarung.ResumeLayout(False)
        Me.Pnl_letzteVerpaarung.PerformLayout()
        CType(Me.PB_Snake, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Gelege.ResumeLayout(False)
        Me.Pnl_Gelege.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
