<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Terra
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Terra))
        Me.CMS_Terra = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LV_Zeich = New System.Windows.Forms.ListView()
        Me.TB_Zeich = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_ZAendern = New System.Windows.Forms.Button()
        Me.Btn_ZUeber = New System.Windows.Forms.Button()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_New = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Pnl_Massnahme = New System.Windows.Forms.Panel()
        Me.MC_Massnahme = New System.Windows.Forms.MonthCalendar()
        Me.LV_Massnahme = New System.Windows.Forms.ListView()
        Me.CH_H1 = New System.Windows.Forms.ColumnHeader()
        Me.CH_H2 = New System.Windows.Forms.ColumnHeader()
        Me.TB_MassnahmeDat = New System.Windows.Forms.TextBox()
        Me.TB_MassnahmeBem = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Btn_MHeute = New System.Windows.Forms.Button()
        Me.Btn_MKal = New System.Windows.Forms.Button()
        Me.Pnl_Inventar = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB_Summe = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MC_Inventar = New System.Windows.Forms.MonthCalendar()
        Me.LV_Inventar = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.TB_InventarDat = New System.Windows.Forms.TextBox()
        Me.TB_InventarBem = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB_InventarPreis = New System.Windows.Forms.TextBox()
        Me.Btn_IHeute = New System.Windows.Forms.Button()
        Me.Btn_IKal = New System.Windows.Forms.Button()
        Me.Btn_InventarNeu = New System.Windows.Forms.Button()
        Me.Btn_InventarUeber = New System.Windows.Forms.Button()
        Me.Btn_MassnahmeNeu = New System.Windows.Forms.Button()
        Me.Btn_MassnahmeUeber = New System.Windows.Forms.Button()
        Me.PB_Terra = New System.Windows.Forms.PictureBox()
        Me.Btn_Picture = New System.Windows.Forms.Button()
        Me.Btn_PB_Clear = New System.Windows.Forms.Button()
        Me.OFD_Picture = New System.Windows.Forms.OpenFileDialog()
        Me.Btn_TGalerie = New System.Windows.Forms.Button()
        Me.CMS_Terra.SuspendLayout()
        Me.Pnl_Massnahme.SuspendLayout()
        Me.Pnl_Inventar.SuspendLayout()
        CType(Me.PB_Terra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CMS_Terra
        '
        Me.CMS_Terra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem})
        Me.CMS_Terra.Name = "CMS_Terra"
        Me.CMS_Terra.Size = New System.Drawing.Size(116, 26)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Image = CType(resources.GetObject("LöschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.LöschenToolStripMenuItem.Text = "löschen"
        '
        'LV_Zeich
        '
        Me.LV_Zeich.ContextMenuStrip = Me.CMS_Terra
        Me.LV_Zeich.GridLines = True
        Me.LV_Zeich.HideSelection = False
        Me.LV_Zeich.Location = New System.Drawing.Point(12, 30)
        Me.LV_Zeich.Name = "LV_Zeich"
        Me.LV_Zeich.Size = New System.Drawing.Size(236, 553)
        Me.LV_Zeich.TabIndex = 900
        Me.LV_Zeich.UseCompatibleStateImageBehavior = False
        Me.LV_Zeich.View = System.Windows.Forms.View.List
        '
        'TB_Zeich
        '
        Me.TB_Zeich.Enabled = False
        Me.TB_Zeich.Location = New System.Drawing.Point(254, 30)
        Me.TB_Zeich.Name = "TB_Zeich"
        Me.TB_Zeich.Size = New System.Drawing.Size(258, 20)
        Me.TB_Zeich.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(251, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Terrarium- / Rackbezeichnung"
        '
        'Btn_ZAendern
        '
        Me.Btn_ZAendern.Enabled = False
        Me.Btn_ZAendern.Location = New System.Drawing.Point(518, 55)
        Me.Btn_ZAendern.Name = "Btn_ZAendern"
        Me.Btn_ZAendern.Size = New System.Drawing.Size(80, 23)
        Me.Btn_ZAendern.TabIndex = 40
        Me.Btn_ZAendern.Text = "Übernehmen"
        Me.Btn_ZAendern.UseVisualStyleBackColor = True
        '
        'Btn_ZUeber
        '
        Me.Btn_ZUeber.Location = New System.Drawing.Point(518, 28)
        Me.Btn_ZUeber.Name = "Btn_ZUeber"
        Me.Btn_ZUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_ZUeber.TabIndex = 30
        Me.Btn_ZUeber.Text = "Übernehmen"
        Me.Btn_ZUeber.UseVisualStyleBackColor = True
        '
        'Btn_Save
        '
        Me.Btn_Save.Enabled = False
        Me.Btn_Save.Location = New System.Drawing.Point(878, 532)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(80, 23)
        Me.Btn_Save.TabIndex = 140
        Me.Btn_Save.Text = "Speichern"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(877, 561)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(81, 23)
        Me.Btn_Exit.TabIndex = 150
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Auflistung der Terrarien / Racks"
        '
        'Btn_New
        '
        Me.Btn_New.Location = New System.Drawing.Point(877, 28)
        Me.Btn_New.Name = "Btn_New"
        Me.Btn_New.Size = New System.Drawing.Size(80, 23)
        Me.Btn_New.TabIndex = 160
        Me.Btn_New.Text = "Neu"
        Me.Btn_New.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(599, 336)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(38, 30)
        Me.ListBox1.TabIndex = 500
        Me.ListBox1.Visible = False
        '
        'Pnl_Massnahme
        '
        Me.Pnl_Massnahme.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Massnahme.Controls.Add(Me.MC_Massnahme)
        Me.Pnl_Massnahme.Controls.Add(Me.LV_Massnahme)
        Me.Pnl_Massnahme.Controls.Add(Me.TB_MassnahmeDat)
        Me.Pnl_Massnahme.Controls.Add(Me.TB_MassnahmeBem)
        Me.Pnl_Massnahme.Controls.Add(Me.Label19)
        Me.Pnl_Massnahme.Controls.Add(Me.Label18)
        Me.Pnl_Massnahme.Location = New System.Drawing.Point(277, 91)
        Me.Pnl_Massnahme.Name = "Pnl_Massnahme"
        Me.Pnl_Massnahme.Size = New System.Drawing.Size(321, 275)
        Me.Pnl_Massnahme.TabIndex = 400
        '
        'MC_Massnahme
        '
        Me.MC_Massnahme.Location = New System.Drawing.Point(6, 19)
        Me.MC_Massnahme.MaxSelectionCount = 1
        Me.MC_Massnahme.Name = "MC_Massnahme"
        Me.MC_Massnahme.TabIndex = 947
        Me.MC_Massnahme.Visible = False
        '
        'LV_Massnahme
        '
        Me.LV_Massnahme.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_H1, Me.CH_H2})
        Me.LV_Massnahme.FullRowSelect = True
        Me.LV_Massnahme.GridLines = True
        Me.LV_Massnahme.HideSelection = False
        Me.LV_Massnahme.Location = New System.Drawing.Point(7, 45)
        Me.LV_Massnahme.Name = "LV_Massnahme"
        Me.LV_Massnahme.Size = New System.Drawing.Size(309, 227)
        Me.LV_Massnahme.TabIndex = 71
        Me.LV_Massnahme.UseCompatibleStateImageBehavior = False
        Me.LV_Massnahme.View = System.Windows.Forms.View.Details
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
        'TB_MassnahmeDat
        '
        Me.TB_MassnahmeDat.Location = New System.Drawing.Point(7, 19)
        Me.TB_MassnahmeDat.Name = "TB_MassnahmeDat"
        Me.TB_MassnahmeDat.Size = New System.Drawing.Size(85, 20)
        Me.TB_MassnahmeDat.TabIndex = 50
        '
        'TB_MassnahmeBem
        '
        Me.TB_MassnahmeBem.Location = New System.Drawing.Point(98, 19)
        Me.TB_MassnahmeBem.Name = "TB_MassnahmeBem"
        Me.TB_MassnahmeBem.Size = New System.Drawing.Size(218, 20)
        Me.TB_MassnahmeBem.TabIndex = 60
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(168, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(61, 13)
        Me.Label19.TabIndex = 58
        Me.Label19.Text = "Bemerkung"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(6, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 13)
        Me.Label18.TabIndex = 57
        Me.Label18.Text = "Datum:"
        '
        'Btn_MHeute
        '
        Me.Btn_MHeute.Location = New System.Drawing.Point(254, 108)
        Me.Btn_MHeute.Name = "Btn_MHeute"
        Me.Btn_MHeute.Size = New System.Drawing.Size(17, 23)
        Me.Btn_MHeute.TabIndex = 170
        Me.Btn_MHeute.Text = "H"
        Me.Btn_MHeute.UseVisualStyleBackColor = True
        '
        'Btn_MKal
        '
        Me.Btn_MKal.Location = New System.Drawing.Point(254, 133)
        Me.Btn_MKal.Name = "Btn_MKal"
        Me.Btn_MKal.Size = New System.Drawing.Size(17, 23)
        Me.Btn_MKal.TabIndex = 180
        Me.Btn_MKal.Text = "K"
        Me.Btn_MKal.UseVisualStyleBackColor = True
        '
        'Pnl_Inventar
        '
        Me.Pnl_Inventar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Inventar.Controls.Add(Me.Label6)
        Me.Pnl_Inventar.Controls.Add(Me.TB_Summe)
        Me.Pnl_Inventar.Controls.Add(Me.Label5)
        Me.Pnl_Inventar.Controls.Add(Me.MC_Inventar)
        Me.Pnl_Inventar.Controls.Add(Me.LV_Inventar)
        Me.Pnl_Inventar.Controls.Add(Me.TB_InventarDat)
        Me.Pnl_Inventar.Controls.Add(Me.TB_InventarBem)
        Me.Pnl_Inventar.Controls.Add(Me.Label3)
        Me.Pnl_Inventar.Controls.Add(Me.Label4)
        Me.Pnl_Inventar.Location = New System.Drawing.Point(277, 372)
        Me.Pnl_Inventar.Name = "Pnl_Inventar"
        Me.Pnl_Inventar.Size = New System.Drawing.Size(405, 214)
        Me.Pnl_Inventar.TabIndex = 600
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(266, 194)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 950
        Me.Label6.Text = "Summe"
        '
        'TB_Summe
        '
        Me.TB_Summe.Location = New System.Drawing.Point(314, 191)
        Me.TB_Summe.Name = "TB_Summe"
        Me.TB_Summe.ReadOnly = True
        Me.TB_Summe.Size = New System.Drawing.Size(87, 20)
        Me.TB_Summe.TabIndex = 999
        Me.TB_Summe.TabStop = False
        Me.TB_Summe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(330, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 948
        Me.Label5.Text = "Preis"
        '
        'MC_Inventar
        '
        Me.MC_Inventar.Location = New System.Drawing.Point(7, 19)
        Me.MC_Inventar.MaxSelectionCount = 1
        Me.MC_Inventar.Name = "MC_Inventar"
        Me.MC_Inventar.TabIndex = 947
        Me.MC_Inventar.Visible = False
        '
        'LV_Inventar
        '
        Me.LV_Inventar.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LV_Inventar.FullRowSelect = True
        Me.LV_Inventar.GridLines = True
        Me.LV_Inventar.HideSelection = False
        Me.LV_Inventar.Location = New System.Drawing.Point(7, 45)
        Me.LV_Inventar.Name = "LV_Inventar"
        Me.LV_Inventar.Size = New System.Drawing.Size(394, 144)
        Me.LV_Inventar.TabIndex = 71
        Me.LV_Inventar.UseCompatibleStateImageBehavior = False
        Me.LV_Inventar.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Datum:"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Bemerkung"
        Me.ColumnHeader2.Width = 220
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Preis"
        '
        'TB_InventarDat
        '
        Me.TB_InventarDat.Location = New System.Drawing.Point(7, 19)
        Me.TB_InventarDat.Name = "TB_InventarDat"
        Me.TB_InventarDat.Size = New System.Drawing.Size(85, 20)
        Me.TB_InventarDat.TabIndex = 90
        '
        'TB_InventarBem
        '
        Me.TB_InventarBem.Location = New System.Drawing.Point(98, 19)
        Me.TB_InventarBem.Name = "TB_InventarBem"
        Me.TB_InventarBem.Size = New System.Drawing.Size(218, 20)
        Me.TB_InventarBem.TabIndex = 100
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(168, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Bemerkung"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Datum:"
        '
        'TB_InventarPreis
        '
        Me.TB_InventarPreis.Location = New System.Drawing.Point(599, 391)
        Me.TB_InventarPreis.Name = "TB_InventarPreis"
        Me.TB_InventarPreis.Size = New System.Drawing.Size(55, 20)
        Me.TB_InventarPreis.TabIndex = 101
        '
        'Btn_IHeute
        '
        Me.Btn_IHeute.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IHeute.Location = New System.Drawing.Point(256, 391)
        Me.Btn_IHeute.Name = "Btn_IHeute"
        Me.Btn_IHeute.Size = New System.Drawing.Size(16, 23)
        Me.Btn_IHeute.TabIndex = 190
        Me.Btn_IHeute.Text = "H"
        Me.Btn_IHeute.UseVisualStyleBackColor = False
        '
        'Btn_IKal
        '
        Me.Btn_IKal.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_IKal.Location = New System.Drawing.Point(256, 415)
        Me.Btn_IKal.Name = "Btn_IKal"
        Me.Btn_IKal.Size = New System.Drawing.Size(16, 23)
        Me.Btn_IKal.TabIndex = 200
        Me.Btn_IKal.Text = "K"
        Me.Btn_IKal.UseVisualStyleBackColor = False
        '
        'Btn_InventarNeu
        '
        Me.Btn_InventarNeu.Location = New System.Drawing.Point(688, 391)
        Me.Btn_InventarNeu.Name = "Btn_InventarNeu"
        Me.Btn_InventarNeu.Size = New System.Drawing.Size(80, 23)
        Me.Btn_InventarNeu.TabIndex = 120
        Me.Btn_InventarNeu.Text = "Übernehmen"
        Me.Btn_InventarNeu.UseVisualStyleBackColor = True
        '
        'Btn_InventarUeber
        '
        Me.Btn_InventarUeber.Enabled = False
        Me.Btn_InventarUeber.Location = New System.Drawing.Point(688, 418)
        Me.Btn_InventarUeber.Name = "Btn_InventarUeber"
        Me.Btn_InventarUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_InventarUeber.TabIndex = 130
        Me.Btn_InventarUeber.Text = "Übernehmen"
        Me.Btn_InventarUeber.UseVisualStyleBackColor = True
        '
        'Btn_MassnahmeNeu
        '
        Me.Btn_MassnahmeNeu.Location = New System.Drawing.Point(604, 110)
        Me.Btn_MassnahmeNeu.Name = "Btn_MassnahmeNeu"
        Me.Btn_MassnahmeNeu.Size = New System.Drawing.Size(80, 23)
        Me.Btn_MassnahmeNeu.TabIndex = 70
        Me.Btn_MassnahmeNeu.Text = "Übernehmen"
        Me.Btn_MassnahmeNeu.UseVisualStyleBackColor = True
        '
        'Btn_MassnahmeUeber
        '
        Me.Btn_MassnahmeUeber.Enabled = False
        Me.Btn_MassnahmeUeber.Location = New System.Drawing.Point(604, 137)
        Me.Btn_MassnahmeUeber.Name = "Btn_MassnahmeUeber"
        Me.Btn_MassnahmeUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_MassnahmeUeber.TabIndex = 80
        Me.Btn_MassnahmeUeber.Text = "Übernehmen"
        Me.Btn_MassnahmeUeber.UseVisualStyleBackColor = True
        '
        'PB_Terra
        '
        Me.PB_Terra.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Terra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_Terra.Location = New System.Drawing.Point(723, 136)
        Me.PB_Terra.Name = "PB_Terra"
        Me.PB_Terra.Size = New System.Drawing.Size(214, 188)
        Me.PB_Terra.TabIndex = 901
        Me.PB_Terra.TabStop = False
        '
        'Btn_Picture
        '
        Me.Btn_Picture.Location = New System.Drawing.Point(799, 330)
        Me.Btn_Picture.Name = "Btn_Picture"
        Me.Btn_Picture.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture.TabIndex = 921
        Me.Btn_Picture.Text = "Bild"
        Me.Btn_Picture.UseVisualStyleBackColor = True
        '
        'Btn_PB_Clear
        '
        Me.Btn_PB_Clear.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear.Location = New System.Drawing.Point(943, 302)
        Me.Btn_PB_Clear.Name = "Btn_PB_Clear"
        Me.Btn_PB_Clear.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear.TabIndex = 922
        Me.Btn_PB_Clear.Text = "X"
        Me.Btn_PB_Clear.UseVisualStyleBackColor = True
        '
        'Btn_TGalerie
        '
        Me.Btn_TGalerie.Enabled = False
        Me.Btn_TGalerie.Location = New System.Drawing.Point(723, 330)
        Me.Btn_TGalerie.Name = "Btn_TGalerie"
        Me.Btn_TGalerie.Size = New System.Drawing.Size(23, 23)
        Me.Btn_TGalerie.TabIndex = 934
        Me.Btn_TGalerie.Text = "G"
        Me.Btn_TGalerie.UseVisualStyleBackColor = True
        '
        'Terra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(961, 586)
        Me.Controls.Add(Me.Btn_TGalerie)
        Me.Controls.Add(Me.Btn_Picture)
        Me.Controls.Add(Me.Btn_PB_Clear)
        Me.Controls.Add(Me.PB_Terra)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Btn_MHeute)
        Me.Controls.Add(Me.Btn_MassnahmeNeu)
        Me.Controls.Add(Me.Btn_MassnahmeUeber)
        Me.Controls.Add(Me.Btn_InventarNeu)
        Me.Controls.Add(Me.Btn_InventarUeber)
        Me.Controls.Add(Me.Btn_IHeute)
        Me.Controls.Add(Me.Btn_IKal)
        Me.Controls.Add(Me.TB_InventarPreis)
        Me.Controls.Add(Me.Pnl_Inventar)
        Me.Controls.Add(Me.Btn_MKal)
        Me.Controls.Add(Me.Pnl_Massnahme)
        Me.Controls.Add(Me.Btn_New)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Btn_ZUeber)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_ZAendern)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.LV_Zeich)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.TB_Zeich)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Terra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Terrarien"
        Me.CMS_Terra.ResumeLayout(False)
        Me.Pnl_Massnahme.ResumeLayout(False)
        Me.Pnl_Massnahme.PerformLayout()
        Me.Pnl_Inventar.ResumeLayout(False)
        Me.Pnl_Inventar.PerformLayout()
        CType(Me.PB_Terra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CMS_Terra As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LV_Zeich As System.Windows.Forms.ListView
    Friend WithEvents TB_Zeich As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_ZAendern As System.Windows.Forms.Button
    Friend WithEvents Btn_ZUeber As System.Windows.Forms.Button
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_New As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Public WithEvents Pnl_Massnahme As System.Windows.Forms.Panel
    Friend WithEvents LV_Massnahme As System.Windows.Forms.ListView
    Friend WithEvents CH_H1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_H2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TB_MassnahmeDat As System.Windows.Forms.TextBox
    Friend WithEvents TB_MassnahmeBem As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Btn_MHeute As System.Windows.Forms.Button
    Friend WithEvents Btn_MKal As System.Windows.Forms.Button
    Friend WithEvents MC_Massnahme As System.Windows.Forms.MonthCalendar
    Public WithEvents Pnl_Inventar As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MC_Inventar As System.Windows.Forms.MonthCalendar
    Friend WithEvents LV_Inventar As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TB_InventarDat As System.Windows.Forms.TextBox
    Friend WithEvents TB_InventarBem As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_InventarPreis As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_IHeute As System.Windows.Forms.Button
    Friend WithEvents Btn_IKal As System.Windows.Forms.Button
    Friend WithEvents Btn_InventarNeu As System.Windows.Forms.Button
    Friend WithEvents Btn_InventarUeber As System.Windows.Forms.Button
    Friend WithEvents Btn_MassnahmeNeu As System.Windows.Forms.Button
    Friend WithEvents Btn_MassnahmeUeber As System.Windows.Forms.Button
    Friend WithEvents TB_Summe As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PB_Terra As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear As System.Windows.Forms.Button
    Friend WithEvents OFD_Picture As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Btn_TGalerie As System.Windows.Forms.Button
End Class
