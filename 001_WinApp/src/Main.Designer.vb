Partial Class Main
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.MS_Main = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeueKornnatterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatenLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatenSpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatenSpeichernUnterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupErstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StammdatenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FuttertiereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZeichnungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckerNamensschilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GattungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerrariumRackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜbersichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FütterungsintervalleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FuttertierbestandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinkaufVerkaufToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerrarienToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GesamtfütterungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnsichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AufzuchtboxenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NamensschildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerkaufsNamensschildMesseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerkaufsformularToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TierbestandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuswahlToolStripMenuItem = New System.Windows.Forms.ToolStripComboBox()
        Me.DatenblattToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SnakemanagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CSVExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerkaufteSchlangenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DanksagungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnterstützenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SysteminformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StammdatenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LizenzEinlesenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZusatzToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StromkostenrechnerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OFD_Main = New System.Windows.Forms.OpenFileDialog()
        Me.LV_Namen = New System.Windows.Forms.ListView()
        Me.CMS_Korn = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerkauftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UmbenennenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DuplizierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DuplizierenFortlaufenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SFD_Main = New System.Windows.Forms.SaveFileDialog()
        Me.CB_Gender = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Zeichnung = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LV_Zeiten = New System.Windows.Forms.ListView()
        Me.CH1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CMS_Zeiten = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CB_Arten = New System.Windows.Forms.ComboBox()
        Me.TB_TagF = New System.Windows.Forms.TextBox()
        Me.TB_Anzahl = New System.Windows.Forms.TextBox()
        Me.TB_Gewicht = New System.Windows.Forms.TextBox()
        Me.Btn_ZUeber = New System.Windows.Forms.Button()
        Me.Btn_ZAendern = New System.Windows.Forms.Button()
        Me.LV_Haut = New System.Windows.Forms.ListView()
        Me.CH_H1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_H2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CMS_Haut = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZeileMarkierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB_HautDat = New System.Windows.Forms.TextBox()
        Me.TB_HautBem = New System.Windows.Forms.TextBox()
        Me.Btn_ZDate = New System.Windows.Forms.Button()
        Me.Btn_HDate = New System.Windows.Forms.Button()
        Me.Btn_HUeber = New System.Windows.Forms.Button()
        Me.Btn_HAendern = New System.Windows.Forms.Button()
        Me.CB_10 = New System.Windows.Forms.ComboBox()
        Me.CB_01 = New System.Windows.Forms.ComboBox()
        Me.LV_Gewicht = New System.Windows.Forms.ListView()
        Me.CH10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CMS_Gewicht = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB_K_G = New System.Windows.Forms.TextBox()
        Me.TB_K_D = New System.Windows.Forms.TextBox()
        Me.Btn_Kaendern = New System.Windows.Forms.Button()
        Me.Btn_Kueber = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LV_Gelege = New System.Windows.Forms.ListView()
        Me.CH20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CMS_Gelege = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB_Gelegt = New System.Windows.Forms.TextBox()
        Me.TB_Geschlupft = New System.Windows.Forms.TextBox()
        Me.TB_GelegtZ = New System.Windows.Forms.TextBox()
        Me.TB_GeschlupftZ = New System.Windows.Forms.TextBox()
        Me.Btn_Gaendern = New System.Windows.Forms.Button()
        Me.Btn_GUeber = New System.Windows.Forms.Button()
        Me.TB_Verkauftfuer = New System.Windows.Forms.TextBox()
        Me.TB_Verkaufan = New System.Windows.Forms.TextBox()
        Me.Lbl_VK1 = New System.Windows.Forms.Label()
        Me.Lbl_VK2 = New System.Windows.Forms.Label()
        Me.Lbl_VK3 = New System.Windows.Forms.Label()
        Me.Lbl_VK4 = New System.Windows.Forms.Label()
        Me.Lbl_EK1 = New System.Windows.Forms.Label()
        Me.OFD_New = New System.Windows.Forms.OpenFileDialog()
        Me.SFD_New = New System.Windows.Forms.SaveFileDialog()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Btn_Picture = New System.Windows.Forms.Button()
        Me.PB_Snake = New System.Windows.Forms.PictureBox()
        Me.OFD_Picture = New System.Windows.Forms.OpenFileDialog()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TT_Komplett = New System.Windows.Forms.ToolTip(Me.components)
        Me.CB_IntFutter = New System.Windows.Forms.ComboBox()
        Me.Btn_VK_Ein = New System.Windows.Forms.Button()
        Me.Btn_VK_AUS = New System.Windows.Forms.Button()
        Me.Btn_EK_Aus = New System.Windows.Forms.Button()
        Me.Btn_EK_Ein = New System.Windows.Forms.Button()
        Me.Btn_Kalender_Futter = New System.Windows.Forms.Button()
        Me.Btn_Kalender_Haut = New System.Windows.Forms.Button()
        Me.Btn_PB_Clear = New System.Windows.Forms.Button()
        Me.Btn_Gelegt_Am = New System.Windows.Forms.Button()
        Me.Btn_Geschluepft_Am = New System.Windows.Forms.Button()
        Me.Btn_Kalender_Gewicht = New System.Windows.Forms.Button()
        Me.Btn_GDate = New System.Windows.Forms.Button()
        Me.Btn_Stammbaum = New System.Windows.Forms.Button()
        Me.Btn_Galerie = New System.Windows.Forms.Button()
        Me.CB_OhneFI = New System.Windows.Forms.CheckBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TS_Register = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TS_Website = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TS_Backup = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TS_Changes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TS_VersionStat = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Lbl_Beta = New System.Windows.Forms.Label()
        Me.TimerBeta = New System.Windows.Forms.Timer(Me.components)
        Me.PD_Datenblatt = New System.Windows.Forms.PrintDialog()
        Me.TB_FA_Z = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Pnl_Kosten = New System.Windows.Forms.Panel()
        Me.Lbl_PreisFTS = New System.Windows.Forms.Label()
        Me.Lbl_PreisFT = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Btn_CalculateD = New System.Windows.Forms.Button()
        Me.TB_SummeD = New System.Windows.Forms.TextBox()
        Me.TB_AnzahlD = New System.Windows.Forms.TextBox()
        Me.TB_FutterD = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Btn_DUeber = New System.Windows.Forms.Button()
        Me.TB_PreisD = New System.Windows.Forms.TextBox()
        Me.LV_DetailFT = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LV_DetailF = New System.Windows.Forms.ListView()
        Me.CH_T = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_A = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_X = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Btn_Detail = New System.Windows.Forms.Button()
        Me.Btn_DetailOff = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PD_NamenS = New System.Windows.Forms.PrintDialog()
        Me.TB_verkauftam = New System.Windows.Forms.TextBox()
        Me.TB_dob = New System.Windows.Forms.TextBox()
        Me.TB_Gekauftam = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TB_Gekauftfuer = New System.Windows.Forms.TextBox()
        Me.Lbl_EK2 = New System.Windows.Forms.Label()
        Me.TB_GekauftVon = New System.Windows.Forms.TextBox()
        Me.Lbl_EK4 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TB_Grund = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Lbl_EK3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Pnl_Gelege = New System.Windows.Forms.Panel()
        Me.Btn_Schlupf = New System.Windows.Forms.Button()
        Me.MC_Gelegt_Am = New System.Windows.Forms.MonthCalendar()
        Me.MC_Geschluepft_Am = New System.Windows.Forms.MonthCalendar()
        Me.Btn_verpaart = New System.Windows.Forms.Button()
        Me.Btn_Saveall = New System.Windows.Forms.Button()
        Me.Btn_CancelALL = New System.Windows.Forms.Button()
        Me.Lbl_Changes = New System.Windows.Forms.Label()
        Me.MC_Futter = New System.Windows.Forms.MonthCalendar()
        Me.MC_Haut = New System.Windows.Forms.MonthCalendar()
        Me.TB_Status = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_Terra = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.OFD_SM = New System.Windows.Forms.OpenFileDialog()
        Me.Lbl_Gattung = New System.Windows.Forms.Label()
        Me.CB_Gattung = New System.Windows.Forms.ComboBox()
        Me.MC_Gewicht = New System.Windows.Forms.MonthCalendar()
        Me.TV_Snakes = New System.Windows.Forms.TreeView()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Pnl_Gewicht = New System.Windows.Forms.Panel()
        Me.Pnl_Details = New System.Windows.Forms.Panel()
        Me.Pnl_letzteVerpaarung = New System.Windows.Forms.Panel()
        Me.Lbl_verpaarung = New System.Windows.Forms.Label()
        Me.Lbl_Verpaarungmit = New System.Windows.Forms.Label()
        Me.Lbl_Verpaarungam = New System.Windows.Forms.Label()
        Me.Pnl_Werbung = New System.Windows.Forms.Panel()
        Me.Label_Werbung = New System.Windows.Forms.Label()
        Me.PB_Werbung1 = New System.Windows.Forms.PictureBox()
        Me.PB_Werbung2 = New System.Windows.Forms.PictureBox()
        Me.Tmr_Werbung = New System.Windows.Forms.Timer(Me.components)
        Me.Pnl_Werbung2 = New System.Windows.Forms.Panel()
        Me.Lbl_Werbung2 = New System.Windows.Forms.Label()
        Me.BGW1 = New System.ComponentModel.BackgroundWorker()
        Me.PPD_Bestand = New System.Windows.Forms.PrintPreviewDialog()
        Me.P_Bestand = New System.Drawing.Printing.PrintDocument()
        Me.OFD_Verkauf = New System.Windows.Forms.OpenFileDialog()
        Me.Pnl_Futtertiere = New System.Windows.Forms.Panel()
        Me.Pnl_Allgemein = New System.Windows.Forms.Panel()
        Me.Btn_Steckbrief = New System.Windows.Forms.Button()
        Me.Pnl_Haeutungen = New System.Windows.Forms.Panel()
        Me.OFD_License = New System.Windows.Forms.OpenFileDialog()
        Me.TB_Bildpfad = New System.Windows.Forms.TextBox()
        Me.BGW_Update = New System.ComponentModel.BackgroundWorker()
        Me.MS_Main.SuspendLayout()
        Me.CMS_Korn.SuspendLayout()
        Me.CMS_Zeiten.SuspendLayout()
        Me.CMS_Haut.SuspendLayout()
        Me.CMS_Gewicht.SuspendLayout()
        Me.CMS_Gelege.SuspendLayout()
        CType(Me.PB_Snake, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.Pnl_Kosten.SuspendLayout()
        Me.Pnl_Gelege.SuspendLayout()
        Me.Pnl_Gewicht.SuspendLayout()
        Me.Pnl_Details.SuspendLayout()
        Me.Pnl_letzteVerpaarung.SuspendLayout()
        Me.Pnl_Werbung.SuspendLayout()
        CType(Me.PB_Werbung1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Werbung2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Werbung2.SuspendLayout()
        Me.Pnl_Futtertiere.SuspendLayout()
        Me.Pnl_Allgemein.SuspendLayout()
        Me.Pnl_Haeutungen.SuspendLayout()
        Me.SuspendLayout()
        '
        'MS_Main
        '
        Me.MS_Main.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MS_Main.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.StammdatenToolStripMenuItem, Me.ÜbersichtToolStripMenuItem, Me.TerrarienToolStripMenuItem, Me.GesamtfütterungToolStripMenuItem, Me.AnsichtToolStripMenuItem, Me.DatenblattToolStripMenuItem, Me.ImportToolStripMenuItem, Me.InfoToolStripMenuItem, Me.ZusatzToolStripMenuItem})
        Me.MS_Main.Location = New System.Drawing.Point(0, 0)
        Me.MS_Main.Name = "MS_Main"
        Me.MS_Main.Size = New System.Drawing.Size(1251, 24)
        Me.MS_Main.TabIndex = 0
        Me.MS_Main.Text = "MS_Main"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeueKornnatterToolStripMenuItem, Me.DatenLadenToolStripMenuItem, Me.DatenSpeichernToolStripMenuItem, Me.DatenSpeichernUnterToolStripMenuItem, Me.BackupErstellenToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.DateiToolStripMenuItem.Text = "&Datei"
        '
        'NeueKornnatterToolStripMenuItem
        '
        Me.NeueKornnatterToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NeueKornnatterToolStripMenuItem.Image = CType(resources.GetObject("NeueKornnatterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeueKornnatterToolStripMenuItem.Name = "NeueKornnatterToolStripMenuItem"
        Me.NeueKornnatterToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.NeueKornnatterToolStripMenuItem.Text = "Neue Schlange"
        '
        'DatenLadenToolStripMenuItem
        '
        Me.DatenLadenToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DatenLadenToolStripMenuItem.Image = CType(resources.GetObject("DatenLadenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DatenLadenToolStripMenuItem.Name = "DatenLadenToolStripMenuItem"
        Me.DatenLadenToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.DatenLadenToolStripMenuItem.Text = "Schlange - laden"
        Me.DatenLadenToolStripMenuItem.Visible = False
        '
        'DatenSpeichernToolStripMenuItem
        '
        Me.DatenSpeichernToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DatenSpeichernToolStripMenuItem.Image = CType(resources.GetObject("DatenSpeichernToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DatenSpeichernToolStripMenuItem.Name = "DatenSpeichernToolStripMenuItem"
        Me.DatenSpeichernToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.DatenSpeichernToolStripMenuItem.Text = "Schlange - speichern"
        '
        'DatenSpeichernUnterToolStripMenuItem
        '
        Me.DatenSpeichernUnterToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DatenSpeichernUnterToolStripMenuItem.Image = CType(resources.GetObject("DatenSpeichernUnterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DatenSpeichernUnterToolStripMenuItem.Name = "DatenSpeichernUnterToolStripMenuItem"
        Me.DatenSpeichernUnterToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.DatenSpeichernUnterToolStripMenuItem.Text = "Schlange - speichern unter..."
        '
        'BackupErstellenToolStripMenuItem
        '
        Me.BackupErstellenToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BackupErstellenToolStripMenuItem.Image = CType(resources.GetObject("BackupErstellenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackupErstellenToolStripMenuItem.Name = "BackupErstellenToolStripMenuItem"
        Me.BackupErstellenToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.BackupErstellenToolStripMenuItem.Text = "Backup erstellen"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BeendenToolStripMenuItem.Image = CType(resources.GetObject("BeendenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'StammdatenToolStripMenuItem
        '
        Me.StammdatenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FuttertiereToolStripMenuItem, Me.ZeichnungenToolStripMenuItem, Me.DruckerToolStripMenuItem, Me.DruckerNamensschilderToolStripMenuItem, Me.GattungenToolStripMenuItem, Me.TerrariumRackToolStripMenuItem, Me.OptionenToolStripMenuItem})
        Me.StammdatenToolStripMenuItem.Name = "StammdatenToolStripMenuItem"
        Me.StammdatenToolStripMenuItem.Size = New System.Drawing.Size(87, 20)
        Me.StammdatenToolStripMenuItem.Text = "Stammdaten"
        '
        'FuttertiereToolStripMenuItem
        '
        Me.FuttertiereToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FuttertiereToolStripMenuItem.Image = CType(resources.GetObject("FuttertiereToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FuttertiereToolStripMenuItem.Name = "FuttertiereToolStripMenuItem"
        Me.FuttertiereToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.FuttertiereToolStripMenuItem.Text = "Futtertiere"
        '
        'ZeichnungenToolStripMenuItem
        '
        Me.ZeichnungenToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ZeichnungenToolStripMenuItem.Image = CType(resources.GetObject("ZeichnungenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ZeichnungenToolStripMenuItem.Name = "ZeichnungenToolStripMenuItem"
        Me.ZeichnungenToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ZeichnungenToolStripMenuItem.Text = "Zeichnungen"
        '
        'DruckerToolStripMenuItem
        '
        Me.DruckerToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DruckerToolStripMenuItem.Name = "DruckerToolStripMenuItem"
        Me.DruckerToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.DruckerToolStripMenuItem.Text = "Drucker Datenblatt"
        Me.DruckerToolStripMenuItem.Visible = False
        '
        'DruckerNamensschilderToolStripMenuItem
        '
        Me.DruckerNamensschilderToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DruckerNamensschilderToolStripMenuItem.Name = "DruckerNamensschilderToolStripMenuItem"
        Me.DruckerNamensschilderToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.DruckerNamensschilderToolStripMenuItem.Text = "Drucker Namensschilder"
        Me.DruckerNamensschilderToolStripMenuItem.Visible = False
        '
        'GattungenToolStripMenuItem
        '
        Me.GattungenToolStripMenuItem.Image = CType(resources.GetObject("GattungenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GattungenToolStripMenuItem.Name = "GattungenToolStripMenuItem"
        Me.GattungenToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.GattungenToolStripMenuItem.Text = "Gattungen"
        '
        'TerrariumRackToolStripMenuItem
        '
        Me.TerrariumRackToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TerrariumRackToolStripMenuItem.Image = CType(resources.GetObject("TerrariumRackToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerrariumRackToolStripMenuItem.Name = "TerrariumRackToolStripMenuItem"
        Me.TerrariumRackToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.TerrariumRackToolStripMenuItem.Text = "Terrarium / Rack"
        '
        'OptionenToolStripMenuItem
        '
        Me.OptionenToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptionenToolStripMenuItem.Image = CType(resources.GetObject("OptionenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionenToolStripMenuItem.Name = "OptionenToolStripMenuItem"
        Me.OptionenToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.OptionenToolStripMenuItem.Text = "Optionen"
        '
        'ÜbersichtToolStripMenuItem
        '
        Me.ÜbersichtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FütterungsintervalleToolStripMenuItem, Me.FToolStripMenuItem, Me.FuttertierbestandToolStripMenuItem, Me.EinkaufVerkaufToolStripMenuItem})
        Me.ÜbersichtToolStripMenuItem.Name = "ÜbersichtToolStripMenuItem"
        Me.ÜbersichtToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.ÜbersichtToolStripMenuItem.Text = "Übersicht"
        '
        'FütterungsintervalleToolStripMenuItem
        '
        Me.FütterungsintervalleToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FütterungsintervalleToolStripMenuItem.Image = CType(resources.GetObject("FütterungsintervalleToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FütterungsintervalleToolStripMenuItem.Name = "FütterungsintervalleToolStripMenuItem"
        Me.FütterungsintervalleToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.FütterungsintervalleToolStripMenuItem.Text = "Fütterungsintervalle"
        '
        'FToolStripMenuItem
        '
        Me.FToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FToolStripMenuItem.Image = CType(resources.GetObject("FToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FToolStripMenuItem.Name = "FToolStripMenuItem"
        Me.FToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.FToolStripMenuItem.Text = "Futterzähler"
        '
        'FuttertierbestandToolStripMenuItem
        '
        Me.FuttertierbestandToolStripMenuItem.Image = CType(resources.GetObject("FuttertierbestandToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FuttertierbestandToolStripMenuItem.Name = "FuttertierbestandToolStripMenuItem"
        Me.FuttertierbestandToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.FuttertierbestandToolStripMenuItem.Text = "Futtertierbestand"
        '
        'EinkaufVerkaufToolStripMenuItem
        '
        Me.EinkaufVerkaufToolStripMenuItem.Image = CType(resources.GetObject("EinkaufVerkaufToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EinkaufVerkaufToolStripMenuItem.Name = "EinkaufVerkaufToolStripMenuItem"
        Me.EinkaufVerkaufToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.EinkaufVerkaufToolStripMenuItem.Text = "Einkauf/Verkauf"
        '
        'TerrarienToolStripMenuItem
        '
        Me.TerrarienToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BearbeitenToolStripMenuItem})
        Me.TerrarienToolStripMenuItem.Name = "TerrarienToolStripMenuItem"
        Me.TerrarienToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.TerrarienToolStripMenuItem.Text = "Terrarien"
        Me.TerrarienToolStripMenuItem.Visible = False
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.BearbeitenToolStripMenuItem.Text = "Bearbeiten"
        '
        'GesamtfütterungToolStripMenuItem
        '
        Me.GesamtfütterungToolStripMenuItem.Name = "GesamtfütterungToolStripMenuItem"
        Me.GesamtfütterungToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.GesamtfütterungToolStripMenuItem.Text = "Gesamtfütterung"
        '
        'AnsichtToolStripMenuItem
        '
        Me.AnsichtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AufzuchtboxenToolStripMenuItem, Me.TabelleToolStripMenuItem, Me.NamensschildToolStripMenuItem, Me.VerkaufsNamensschildMesseToolStripMenuItem, Me.VerkaufsformularToolStripMenuItem, Me.TierbestandToolStripMenuItem})
        Me.AnsichtToolStripMenuItem.Name = "AnsichtToolStripMenuItem"
        Me.AnsichtToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.AnsichtToolStripMenuItem.Text = "Drucken"
        '
        'AufzuchtboxenToolStripMenuItem
        '
        Me.AufzuchtboxenToolStripMenuItem.Image = CType(resources.GetObject("AufzuchtboxenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AufzuchtboxenToolStripMenuItem.Name = "AufzuchtboxenToolStripMenuItem"
        Me.AufzuchtboxenToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.AufzuchtboxenToolStripMenuItem.Text = "Aufzuchtbox-Etiketten"
        '
        'TabelleToolStripMenuItem
        '
        Me.TabelleToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabelleToolStripMenuItem.Image = CType(resources.GetObject("TabelleToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TabelleToolStripMenuItem.Name = "TabelleToolStripMenuItem"
        Me.TabelleToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.TabelleToolStripMenuItem.Text = "Datenblatt"
        '
        'NamensschildToolStripMenuItem
        '
        Me.NamensschildToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NamensschildToolStripMenuItem.Image = CType(resources.GetObject("NamensschildToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NamensschildToolStripMenuItem.Name = "NamensschildToolStripMenuItem"
        Me.NamensschildToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.NamensschildToolStripMenuItem.Text = "Verkaufs-/Namensschild"
        '
        'VerkaufsNamensschildMesseToolStripMenuItem
        '
        Me.VerkaufsNamensschildMesseToolStripMenuItem.Image = CType(resources.GetObject("VerkaufsNamensschildMesseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerkaufsNamensschildMesseToolStripMenuItem.Name = "VerkaufsNamensschildMesseToolStripMenuItem"
        Me.VerkaufsNamensschildMesseToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.VerkaufsNamensschildMesseToolStripMenuItem.Text = "Verkaufs-/Namensschild Messe"
        '
        'VerkaufsformularToolStripMenuItem
        '
        Me.VerkaufsformularToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VerkaufsformularToolStripMenuItem.Image = CType(resources.GetObject("VerkaufsformularToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerkaufsformularToolStripMenuItem.Name = "VerkaufsformularToolStripMenuItem"
        Me.VerkaufsformularToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.VerkaufsformularToolStripMenuItem.Text = "Verkaufsformular"
        '
        'TierbestandToolStripMenuItem
        '
        Me.TierbestandToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AuswahlToolStripMenuItem})
        Me.TierbestandToolStripMenuItem.Image = CType(resources.GetObject("TierbestandToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TierbestandToolStripMenuItem.Name = "TierbestandToolStripMenuItem"
        Me.TierbestandToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.TierbestandToolStripMenuItem.Text = "Tierbestand"
        '
        'AuswahlToolStripMenuItem
        '
        Me.AuswahlToolStripMenuItem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.AuswahlToolStripMenuItem.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AuswahlToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.AuswahlToolStripMenuItem.Name = "AuswahlToolStripMenuItem"
        Me.AuswahlToolStripMenuItem.Size = New System.Drawing.Size(152, 23)
        Me.AuswahlToolStripMenuItem.Sorted = True
        '
        'DatenblattToolStripMenuItem
        '
        Me.DatenblattToolStripMenuItem.Enabled = False
        Me.DatenblattToolStripMenuItem.Name = "DatenblattToolStripMenuItem"
        Me.DatenblattToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.DatenblattToolStripMenuItem.Text = "Steckbrief"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SnakemanagerToolStripMenuItem, Me.CSVExportToolStripMenuItem, Me.VerkaufteSchlangenToolStripMenuItem})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.ImportToolStripMenuItem.Text = "Im-/Export"
        '
        'SnakemanagerToolStripMenuItem
        '
        Me.SnakemanagerToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SnakemanagerToolStripMenuItem.Image = CType(resources.GetObject("SnakemanagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SnakemanagerToolStripMenuItem.Name = "SnakemanagerToolStripMenuItem"
        Me.SnakemanagerToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.SnakemanagerToolStripMenuItem.Text = "TXT-Dateien (Beta)"
        '
        'CSVExportToolStripMenuItem
        '
        Me.CSVExportToolStripMenuItem.Image = CType(resources.GetObject("CSVExportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CSVExportToolStripMenuItem.Name = "CSVExportToolStripMenuItem"
        Me.CSVExportToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CSVExportToolStripMenuItem.Text = "CSV-Export"
        '
        'VerkaufteSchlangenToolStripMenuItem
        '
        Me.VerkaufteSchlangenToolStripMenuItem.Image = CType(resources.GetObject("VerkaufteSchlangenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerkaufteSchlangenToolStripMenuItem.Name = "VerkaufteSchlangenToolStripMenuItem"
        Me.VerkaufteSchlangenToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.VerkaufteSchlangenToolStripMenuItem.Text = "Verkaufte re-importieren"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÜberToolStripMenuItem, Me.DanksagungenToolStripMenuItem, Me.UnterstützenToolStripMenuItem, Me.SysteminformationToolStripMenuItem, Me.StammdatenToolStripMenuItem1, Me.HilfeToolStripMenuItem, Me.ToolStripMenuItem2, Me.LizenzEinlesenToolStripMenuItem})
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'ÜberToolStripMenuItem
        '
        Me.ÜberToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ÜberToolStripMenuItem.Image = CType(resources.GetObject("ÜberToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ÜberToolStripMenuItem.Name = "ÜberToolStripMenuItem"
        Me.ÜberToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ÜberToolStripMenuItem.Text = "über..."
        '
        'DanksagungenToolStripMenuItem
        '
        Me.DanksagungenToolStripMenuItem.Image = CType(resources.GetObject("DanksagungenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DanksagungenToolStripMenuItem.Name = "DanksagungenToolStripMenuItem"
        Me.DanksagungenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.DanksagungenToolStripMenuItem.Text = "Danksagungen"
        Me.DanksagungenToolStripMenuItem.Visible = False
        '
        'UnterstützenToolStripMenuItem
        '
        Me.UnterstützenToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UnterstützenToolStripMenuItem.Image = CType(resources.GetObject("UnterstützenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UnterstützenToolStripMenuItem.Name = "UnterstützenToolStripMenuItem"
        Me.UnterstützenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.UnterstützenToolStripMenuItem.Text = "Unterstützen"
        '
        'SysteminformationToolStripMenuItem
        '
        Me.SysteminformationToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SysteminformationToolStripMenuItem.Image = CType(resources.GetObject("SysteminformationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SysteminformationToolStripMenuItem.Name = "SysteminformationToolStripMenuItem"
        Me.SysteminformationToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.SysteminformationToolStripMenuItem.Text = "Systeminfo"
        '
        'StammdatenToolStripMenuItem1
        '
        Me.StammdatenToolStripMenuItem1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StammdatenToolStripMenuItem1.Image = CType(resources.GetObject("StammdatenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.StammdatenToolStripMenuItem1.Name = "StammdatenToolStripMenuItem1"
        Me.StammdatenToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
        Me.StammdatenToolStripMenuItem1.Text = "Stammdaten"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HilfeToolStripMenuItem.Image = CType(resources.GetObject("HilfeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.HilfeToolStripMenuItem.Text = "Hilfe"
        Me.HilfeToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(153, 22)
        Me.ToolStripMenuItem2.Text = "Tipps!"
        '
        'LizenzEinlesenToolStripMenuItem
        '
        Me.LizenzEinlesenToolStripMenuItem.Image = CType(resources.GetObject("LizenzEinlesenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LizenzEinlesenToolStripMenuItem.Name = "LizenzEinlesenToolStripMenuItem"
        Me.LizenzEinlesenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.LizenzEinlesenToolStripMenuItem.Text = "Lizenz einlesen"
        '
        'ZusatzToolStripMenuItem
        '
        Me.ZusatzToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StromkostenrechnerToolStripMenuItem, Me.SpielToolStripMenuItem})
        Me.ZusatzToolStripMenuItem.Name = "ZusatzToolStripMenuItem"
        Me.ZusatzToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.ZusatzToolStripMenuItem.Text = "Zusatz"
        '
        'StromkostenrechnerToolStripMenuItem
        '
        Me.StromkostenrechnerToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StromkostenrechnerToolStripMenuItem.Image = CType(resources.GetObject("StromkostenrechnerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StromkostenrechnerToolStripMenuItem.Name = "StromkostenrechnerToolStripMenuItem"
        Me.StromkostenrechnerToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.StromkostenrechnerToolStripMenuItem.Text = "Stromkostenrechner"
        '
        'SpielToolStripMenuItem
        '
        Me.SpielToolStripMenuItem.Image = CType(resources.GetObject("SpielToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpielToolStripMenuItem.Name = "SpielToolStripMenuItem"
        Me.SpielToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SpielToolStripMenuItem.Text = "Spiel"
        '
        'OFD_Main
        '
        '
        'LV_Namen
        '
        Me.LV_Namen.ContextMenuStrip = Me.CMS_Korn
        Me.LV_Namen.FullRowSelect = True
        Me.LV_Namen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LV_Namen.HideSelection = False
        Me.LV_Namen.Location = New System.Drawing.Point(12, 46)
        Me.LV_Namen.MultiSelect = False
        Me.LV_Namen.Name = "LV_Namen"
        Me.LV_Namen.Size = New System.Drawing.Size(141, 23)
        Me.LV_Namen.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LV_Namen.TabIndex = 300
        Me.TT_Komplett.SetToolTip(Me.LV_Namen, "rechte Maustaste zum verkauf/löschen")
        Me.LV_Namen.UseCompatibleStateImageBehavior = False
        Me.LV_Namen.View = System.Windows.Forms.View.List
        Me.LV_Namen.Visible = False
        '
        'CMS_Korn
        '
        Me.CMS_Korn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem2, Me.VerkauftToolStripMenuItem, Me.UmbenennenToolStripMenuItem, Me.DuplizierenToolStripMenuItem, Me.DuplizierenFortlaufenToolStripMenuItem})
        Me.CMS_Korn.Name = "CMS_Korn"
        Me.CMS_Korn.Size = New System.Drawing.Size(195, 114)
        '
        'LöschenToolStripMenuItem2
        '
        Me.LöschenToolStripMenuItem2.Image = CType(resources.GetObject("LöschenToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem2.Name = "LöschenToolStripMenuItem2"
        Me.LöschenToolStripMenuItem2.Size = New System.Drawing.Size(194, 22)
        Me.LöschenToolStripMenuItem2.Text = "Löschen"
        '
        'VerkauftToolStripMenuItem
        '
        Me.VerkauftToolStripMenuItem.Image = CType(resources.GetObject("VerkauftToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VerkauftToolStripMenuItem.Name = "VerkauftToolStripMenuItem"
        Me.VerkauftToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.VerkauftToolStripMenuItem.Text = "verkauft"
        '
        'UmbenennenToolStripMenuItem
        '
        Me.UmbenennenToolStripMenuItem.Image = CType(resources.GetObject("UmbenennenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UmbenennenToolStripMenuItem.Name = "UmbenennenToolStripMenuItem"
        Me.UmbenennenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.UmbenennenToolStripMenuItem.Text = "umbenennen"
        '
        'DuplizierenToolStripMenuItem
        '
        Me.DuplizierenToolStripMenuItem.Image = CType(resources.GetObject("DuplizierenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DuplizierenToolStripMenuItem.Name = "DuplizierenToolStripMenuItem"
        Me.DuplizierenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.DuplizierenToolStripMenuItem.Text = "duplizieren"
        '
        'DuplizierenFortlaufenToolStripMenuItem
        '
        Me.DuplizierenFortlaufenToolStripMenuItem.Image = CType(resources.GetObject("DuplizierenFortlaufenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DuplizierenFortlaufenToolStripMenuItem.Name = "DuplizierenFortlaufenToolStripMenuItem"
        Me.DuplizierenFortlaufenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.DuplizierenFortlaufenToolStripMenuItem.Text = "duplizieren fortlaufend"
        '
        'SFD_Main
        '
        '
        'CB_Gender
        '
        Me.CB_Gender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Gender.FormattingEnabled = True
        Me.CB_Gender.Items.AddRange(New Object() {"1.0", "0.1", "0.0.1"})
        Me.CB_Gender.Location = New System.Drawing.Point(64, 208)
        Me.CB_Gender.Name = "CB_Gender"
        Me.CB_Gender.Size = New System.Drawing.Size(76, 21)
        Me.CB_Gender.TabIndex = 4
        Me.TT_Komplett.SetToolTip(Me.CB_Gender, "Wählen Sie das Geschlecht 0.1 = weiblich / 1.0 = männlich / 0.0.1 = unbestimmt")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(2, 186)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Geb. am"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(2, 211)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Geschlecht"
        '
        'CB_Zeichnung
        '
        Me.CB_Zeichnung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Zeichnung.DropDownWidth = 300
        Me.CB_Zeichnung.FormattingEnabled = True
        Me.CB_Zeichnung.Location = New System.Drawing.Point(2, 255)
        Me.CB_Zeichnung.Name = "CB_Zeichnung"
        Me.CB_Zeichnung.Size = New System.Drawing.Size(248, 21)
        Me.CB_Zeichnung.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(100, 239)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Zeichnung"
        '
        'LV_Zeiten
        '
        Me.LV_Zeiten.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH1, Me.CH2, Me.CH3, Me.CH4})
        Me.LV_Zeiten.ContextMenuStrip = Me.CMS_Zeiten
        Me.LV_Zeiten.FullRowSelect = True
        Me.LV_Zeiten.GridLines = True
        Me.LV_Zeiten.HideSelection = False
        Me.LV_Zeiten.Location = New System.Drawing.Point(5, 48)
        Me.LV_Zeiten.Name = "LV_Zeiten"
        Me.LV_Zeiten.Size = New System.Drawing.Size(309, 269)
        Me.LV_Zeiten.TabIndex = 70
        Me.TT_Komplett.SetToolTip(Me.LV_Zeiten, "rechte Maustaste zum löschen")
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
        Me.CMS_Zeiten.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem, Me.NeuToolStripMenuItem})
        Me.CMS_Zeiten.Name = "CMS_Zeiten"
        Me.CMS_Zeiten.Size = New System.Drawing.Size(116, 48)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Image = CType(resources.GetObject("LöschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.LöschenToolStripMenuItem.Text = "löschen"
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Image = CType(resources.GetObject("NeuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.NeuToolStripMenuItem.Text = "Neu"
        '
        'CB_Arten
        '
        Me.CB_Arten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Arten.FormattingEnabled = True
        Me.CB_Arten.Location = New System.Drawing.Point(5, 21)
        Me.CB_Arten.Name = "CB_Arten"
        Me.CB_Arten.Size = New System.Drawing.Size(117, 21)
        Me.CB_Arten.TabIndex = 130
        Me.TT_Komplett.SetToolTip(Me.CB_Arten, "Wählen Sie Ihr Futtertier aus")
        '
        'TB_TagF
        '
        Me.TB_TagF.Location = New System.Drawing.Point(125, 21)
        Me.TB_TagF.Name = "TB_TagF"
        Me.TB_TagF.Size = New System.Drawing.Size(77, 20)
        Me.TB_TagF.TabIndex = 140
        '
        'TB_Anzahl
        '
        Me.TB_Anzahl.Location = New System.Drawing.Point(206, 21)
        Me.TB_Anzahl.Name = "TB_Anzahl"
        Me.TB_Anzahl.Size = New System.Drawing.Size(33, 20)
        Me.TB_Anzahl.TabIndex = 150
        Me.TB_Anzahl.Text = "1"
        '
        'TB_Gewicht
        '
        Me.TB_Gewicht.Location = New System.Drawing.Point(244, 21)
        Me.TB_Gewicht.Name = "TB_Gewicht"
        Me.TB_Gewicht.Size = New System.Drawing.Size(64, 20)
        Me.TB_Gewicht.TabIndex = 160
        '
        'Btn_ZUeber
        '
        Me.Btn_ZUeber.Location = New System.Drawing.Point(739, 45)
        Me.Btn_ZUeber.Name = "Btn_ZUeber"
        Me.Btn_ZUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_ZUeber.TabIndex = 170
        Me.Btn_ZUeber.Text = "Übernehmen"
        Me.Btn_ZUeber.UseVisualStyleBackColor = True
        '
        'Btn_ZAendern
        '
        Me.Btn_ZAendern.Enabled = False
        Me.Btn_ZAendern.Location = New System.Drawing.Point(739, 72)
        Me.Btn_ZAendern.Name = "Btn_ZAendern"
        Me.Btn_ZAendern.Size = New System.Drawing.Size(80, 23)
        Me.Btn_ZAendern.TabIndex = 600
        Me.Btn_ZAendern.Text = "Übernehmen"
        Me.Btn_ZAendern.UseVisualStyleBackColor = True
        '
        'LV_Haut
        '
        Me.LV_Haut.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_H1, Me.CH_H2})
        Me.LV_Haut.ContextMenuStrip = Me.CMS_Haut
        Me.LV_Haut.FullRowSelect = True
        Me.LV_Haut.GridLines = True
        Me.LV_Haut.HideSelection = False
        Me.LV_Haut.Location = New System.Drawing.Point(7, 45)
        Me.LV_Haut.Name = "LV_Haut"
        Me.LV_Haut.Size = New System.Drawing.Size(309, 269)
        Me.LV_Haut.TabIndex = 71
        Me.TT_Komplett.SetToolTip(Me.LV_Haut, "rechte Maustaste zum löschen")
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
        Me.CMS_Haut.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem1, Me.ZeileMarkierenToolStripMenuItem, Me.NeuToolStripMenuItem1})
        Me.CMS_Haut.Name = "CMS_Haut"
        Me.CMS_Haut.Size = New System.Drawing.Size(156, 70)
        '
        'LöschenToolStripMenuItem1
        '
        Me.LöschenToolStripMenuItem1.Image = CType(resources.GetObject("LöschenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem1.Name = "LöschenToolStripMenuItem1"
        Me.LöschenToolStripMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.LöschenToolStripMenuItem1.Text = "löschen"
        '
        'ZeileMarkierenToolStripMenuItem
        '
        Me.ZeileMarkierenToolStripMenuItem.Name = "ZeileMarkierenToolStripMenuItem"
        Me.ZeileMarkierenToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ZeileMarkierenToolStripMenuItem.Text = "Zeile markieren"
        Me.ZeileMarkierenToolStripMenuItem.Visible = False
        '
        'NeuToolStripMenuItem1
        '
        Me.NeuToolStripMenuItem1.Image = CType(resources.GetObject("NeuToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.NeuToolStripMenuItem1.Name = "NeuToolStripMenuItem1"
        Me.NeuToolStripMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.NeuToolStripMenuItem1.Text = "Neu"
        '
        'TB_HautDat
        '
        Me.TB_HautDat.Location = New System.Drawing.Point(7, 19)
        Me.TB_HautDat.Name = "TB_HautDat"
        Me.TB_HautDat.Size = New System.Drawing.Size(85, 20)
        Me.TB_HautDat.TabIndex = 180
        '
        'TB_HautBem
        '
        Me.TB_HautBem.Location = New System.Drawing.Point(98, 19)
        Me.TB_HautBem.Name = "TB_HautBem"
        Me.TB_HautBem.Size = New System.Drawing.Size(218, 20)
        Me.TB_HautBem.TabIndex = 190
        Me.TT_Komplett.SetToolTip(Me.TB_HautBem, "Tragen Sie hier Ihre Bemerkung zu der Häutung ein")
        '
        'Btn_ZDate
        '
        Me.Btn_ZDate.Location = New System.Drawing.Point(402, 47)
        Me.Btn_ZDate.Name = "Btn_ZDate"
        Me.Btn_ZDate.Size = New System.Drawing.Size(17, 23)
        Me.Btn_ZDate.TabIndex = 400
        Me.Btn_ZDate.Text = "H"
        Me.TT_Komplett.SetToolTip(Me.Btn_ZDate, "aktuelles Datum")
        Me.Btn_ZDate.UseVisualStyleBackColor = True
        '
        'Btn_HDate
        '
        Me.Btn_HDate.Location = New System.Drawing.Point(825, 46)
        Me.Btn_HDate.Name = "Btn_HDate"
        Me.Btn_HDate.Size = New System.Drawing.Size(17, 23)
        Me.Btn_HDate.TabIndex = 500
        Me.Btn_HDate.Text = "H"
        Me.TT_Komplett.SetToolTip(Me.Btn_HDate, "aktuelles Datum")
        Me.Btn_HDate.UseVisualStyleBackColor = True
        '
        'Btn_HUeber
        '
        Me.Btn_HUeber.Location = New System.Drawing.Point(1167, 46)
        Me.Btn_HUeber.Name = "Btn_HUeber"
        Me.Btn_HUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_HUeber.TabIndex = 200
        Me.Btn_HUeber.Text = "Übernehmen"
        Me.Btn_HUeber.UseVisualStyleBackColor = True
        '
        'Btn_HAendern
        '
        Me.Btn_HAendern.Enabled = False
        Me.Btn_HAendern.Location = New System.Drawing.Point(1167, 74)
        Me.Btn_HAendern.Name = "Btn_HAendern"
        Me.Btn_HAendern.Size = New System.Drawing.Size(80, 23)
        Me.Btn_HAendern.TabIndex = 650
        Me.Btn_HAendern.Text = "Übernehmen"
        Me.Btn_HAendern.UseVisualStyleBackColor = True
        '
        'CB_10
        '
        Me.CB_10.FormattingEnabled = True
        Me.CB_10.Location = New System.Drawing.Point(22, 148)
        Me.CB_10.Name = "CB_10"
        Me.CB_10.Size = New System.Drawing.Size(214, 21)
        Me.CB_10.TabIndex = 2
        '
        'CB_01
        '
        Me.CB_01.FormattingEnabled = True
        Me.CB_01.Location = New System.Drawing.Point(22, 125)
        Me.CB_01.Name = "CB_01"
        Me.CB_01.Size = New System.Drawing.Size(215, 21)
        Me.CB_01.TabIndex = 1
        '
        'LV_Gewicht
        '
        Me.LV_Gewicht.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH10, Me.CH11})
        Me.LV_Gewicht.ContextMenuStrip = Me.CMS_Gewicht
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
        'CMS_Gewicht
        '
        Me.CMS_Gewicht.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem3, Me.NeuToolStripMenuItem2})
        Me.CMS_Gewicht.Name = "CMS_Gewicht"
        Me.CMS_Gewicht.Size = New System.Drawing.Size(116, 48)
        '
        'LöschenToolStripMenuItem3
        '
        Me.LöschenToolStripMenuItem3.Image = CType(resources.GetObject("LöschenToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem3.Name = "LöschenToolStripMenuItem3"
        Me.LöschenToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
        Me.LöschenToolStripMenuItem3.Text = "löschen"
        '
        'NeuToolStripMenuItem2
        '
        Me.NeuToolStripMenuItem2.Image = CType(resources.GetObject("NeuToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.NeuToolStripMenuItem2.Name = "NeuToolStripMenuItem2"
        Me.NeuToolStripMenuItem2.Size = New System.Drawing.Size(115, 22)
        Me.NeuToolStripMenuItem2.Text = "Neu"
        '
        'TB_K_G
        '
        Me.TB_K_G.Location = New System.Drawing.Point(23, 15)
        Me.TB_K_G.Name = "TB_K_G"
        Me.TB_K_G.Size = New System.Drawing.Size(77, 20)
        Me.TB_K_G.TabIndex = 210
        Me.TT_Komplett.SetToolTip(Me.TB_K_G, "Geben Sie das Körpergewicht ein")
        '
        'TB_K_D
        '
        Me.TB_K_D.Location = New System.Drawing.Point(106, 15)
        Me.TB_K_D.Name = "TB_K_D"
        Me.TB_K_D.Size = New System.Drawing.Size(81, 20)
        Me.TB_K_D.TabIndex = 220
        Me.TT_Komplett.SetToolTip(Me.TB_K_D, "Geben Sie das Datum der Körpergewichtsmessung ein")
        '
        'Btn_Kaendern
        '
        Me.Btn_Kaendern.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Kaendern.Enabled = False
        Me.Btn_Kaendern.Location = New System.Drawing.Point(195, 40)
        Me.Btn_Kaendern.Name = "Btn_Kaendern"
        Me.Btn_Kaendern.Size = New System.Drawing.Size(80, 23)
        Me.Btn_Kaendern.TabIndex = 63
        Me.Btn_Kaendern.Text = "Übernehmen"
        Me.Btn_Kaendern.UseVisualStyleBackColor = False
        '
        'Btn_Kueber
        '
        Me.Btn_Kueber.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Kueber.Location = New System.Drawing.Point(195, 12)
        Me.Btn_Kueber.Name = "Btn_Kueber"
        Me.Btn_Kueber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_Kueber.TabIndex = 230
        Me.Btn_Kueber.Text = "Übernehmen"
        Me.Btn_Kueber.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(97, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Elterntiere"
        '
        'LV_Gelege
        '
        Me.LV_Gelege.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH20, Me.CH21, Me.CH22, Me.CH23})
        Me.LV_Gelege.ContextMenuStrip = Me.CMS_Gelege
        Me.LV_Gelege.FullRowSelect = True
        Me.LV_Gelege.GridLines = True
        Me.LV_Gelege.HideSelection = False
        Me.LV_Gelege.Location = New System.Drawing.Point(24, 66)
        Me.LV_Gelege.Name = "LV_Gelege"
        Me.LV_Gelege.Size = New System.Drawing.Size(309, 201)
        Me.LV_Gelege.TabIndex = 72
        Me.TT_Komplett.SetToolTip(Me.LV_Gelege, "rechte Maustaste zum löschen")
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
        'CMS_Gelege
        '
        Me.CMS_Gelege.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem4, Me.NeuToolStripMenuItem3})
        Me.CMS_Gelege.Name = "CMS_Gelege"
        Me.CMS_Gelege.Size = New System.Drawing.Size(116, 48)
        '
        'LöschenToolStripMenuItem4
        '
        Me.LöschenToolStripMenuItem4.Image = CType(resources.GetObject("LöschenToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem4.Name = "LöschenToolStripMenuItem4"
        Me.LöschenToolStripMenuItem4.Size = New System.Drawing.Size(115, 22)
        Me.LöschenToolStripMenuItem4.Text = "löschen"
        '
        'NeuToolStripMenuItem3
        '
        Me.NeuToolStripMenuItem3.Image = CType(resources.GetObject("NeuToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.NeuToolStripMenuItem3.Name = "NeuToolStripMenuItem3"
        Me.NeuToolStripMenuItem3.Size = New System.Drawing.Size(115, 22)
        Me.NeuToolStripMenuItem3.Text = "Neu"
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
        'TB_GeschlupftZ
        '
        Me.TB_GeschlupftZ.Location = New System.Drawing.Point(273, 40)
        Me.TB_GeschlupftZ.Name = "TB_GeschlupftZ"
        Me.TB_GeschlupftZ.Size = New System.Drawing.Size(46, 20)
        Me.TB_GeschlupftZ.TabIndex = 270
        '
        'Btn_Gaendern
        '
        Me.Btn_Gaendern.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Gaendern.Enabled = False
        Me.Btn_Gaendern.Location = New System.Drawing.Point(340, 65)
        Me.Btn_Gaendern.Name = "Btn_Gaendern"
        Me.Btn_Gaendern.Size = New System.Drawing.Size(80, 23)
        Me.Btn_Gaendern.TabIndex = 700
        Me.Btn_Gaendern.Text = "Übernehmen"
        Me.Btn_Gaendern.UseVisualStyleBackColor = False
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
        'TB_Verkauftfuer
        '
        Me.TB_Verkauftfuer.Location = New System.Drawing.Point(170, 448)
        Me.TB_Verkauftfuer.Name = "TB_Verkauftfuer"
        Me.TB_Verkauftfuer.Size = New System.Drawing.Size(37, 20)
        Me.TB_Verkauftfuer.TabIndex = 110
        Me.TB_Verkauftfuer.Visible = False
        '
        'TB_Verkaufan
        '
        Me.TB_Verkaufan.Location = New System.Drawing.Point(28, 474)
        Me.TB_Verkaufan.Name = "TB_Verkaufan"
        Me.TB_Verkaufan.Size = New System.Drawing.Size(203, 20)
        Me.TB_Verkaufan.TabIndex = 120
        Me.TB_Verkaufan.Visible = False
        '
        'Lbl_VK1
        '
        Me.Lbl_VK1.AutoSize = True
        Me.Lbl_VK1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_VK1.Location = New System.Drawing.Point(3, 451)
        Me.Lbl_VK1.Name = "Lbl_VK1"
        Me.Lbl_VK1.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_VK1.TabIndex = 42
        Me.Lbl_VK1.Text = "verkauft am:"
        Me.Lbl_VK1.Visible = False
        '
        'Lbl_VK2
        '
        Me.Lbl_VK2.AutoSize = True
        Me.Lbl_VK2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_VK2.Location = New System.Drawing.Point(139, 451)
        Me.Lbl_VK2.Name = "Lbl_VK2"
        Me.Lbl_VK2.Size = New System.Drawing.Size(19, 13)
        Me.Lbl_VK2.TabIndex = 43
        Me.Lbl_VK2.Text = "für"
        Me.Lbl_VK2.Visible = False
        '
        'Lbl_VK3
        '
        Me.Lbl_VK3.AutoSize = True
        Me.Lbl_VK3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_VK3.Location = New System.Drawing.Point(209, 451)
        Me.Lbl_VK3.Name = "Lbl_VK3"
        Me.Lbl_VK3.Size = New System.Drawing.Size(13, 13)
        Me.Lbl_VK3.TabIndex = 44
        Me.Lbl_VK3.Text = "€"
        Me.Lbl_VK3.Visible = False
        '
        'Lbl_VK4
        '
        Me.Lbl_VK4.AutoSize = True
        Me.Lbl_VK4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_VK4.Location = New System.Drawing.Point(8, 477)
        Me.Lbl_VK4.Name = "Lbl_VK4"
        Me.Lbl_VK4.Size = New System.Drawing.Size(19, 13)
        Me.Lbl_VK4.TabIndex = 45
        Me.Lbl_VK4.Text = "an"
        Me.Lbl_VK4.Visible = False
        '
        'Lbl_EK1
        '
        Me.Lbl_EK1.AutoSize = True
        Me.Lbl_EK1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_EK1.Location = New System.Drawing.Point(3, 372)
        Me.Lbl_EK1.Name = "Lbl_EK1"
        Me.Lbl_EK1.Size = New System.Drawing.Size(65, 13)
        Me.Lbl_EK1.TabIndex = 47
        Me.Lbl_EK1.Text = "Gekauft am:"
        Me.Lbl_EK1.Visible = False
        '
        'OFD_New
        '
        '
        'SFD_New
        '
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(53, 29)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "Bestand"
        '
        'Btn_Picture
        '
        Me.Btn_Picture.Location = New System.Drawing.Point(41, 461)
        Me.Btn_Picture.Name = "Btn_Picture"
        Me.Btn_Picture.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture.TabIndex = 900
        Me.Btn_Picture.Text = "Bild"
        Me.TT_Komplett.SetToolTip(Me.Btn_Picture, "Bild auswählen")
        Me.Btn_Picture.UseVisualStyleBackColor = True
        '
        'PB_Snake
        '
        Me.PB_Snake.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Snake.Location = New System.Drawing.Point(12, 493)
        Me.PB_Snake.Name = "PB_Snake"
        Me.PB_Snake.Size = New System.Drawing.Size(141, 116)
        Me.PB_Snake.TabIndex = 50
        Me.PB_Snake.TabStop = False
        Me.TT_Komplett.SetToolTip(Me.PB_Snake, "Doppelklick für Vergrößerung")
        '
        'OFD_Picture
        '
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
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(33, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "Futtertier"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(140, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "Datum"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(203, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 13)
        Me.Label16.TabIndex = 55
        Me.Label16.Text = "Menge"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(248, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 56
        Me.Label17.Text = "Gewicht (g)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(3, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(114, 13)
        Me.Label18.TabIndex = 57
        Me.Label18.Text = "Häutungen/Sonstiges:"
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
        'TT_Komplett
        '
        Me.TT_Komplett.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TT_Komplett.ForeColor = System.Drawing.Color.LightGreen
        '
        'CB_IntFutter
        '
        Me.CB_IntFutter.FormattingEnabled = True
        Me.CB_IntFutter.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "45", "60"})
        Me.CB_IntFutter.Location = New System.Drawing.Point(100, 288)
        Me.CB_IntFutter.Name = "CB_IntFutter"
        Me.CB_IntFutter.Size = New System.Drawing.Size(45, 21)
        Me.CB_IntFutter.TabIndex = 6
        Me.CB_IntFutter.Text = "7"
        Me.TT_Komplett.SetToolTip(Me.CB_IntFutter, "Wählen Sie in welchen Abständen das Tier gefüttert werden soll")
        '
        'Btn_VK_Ein
        '
        Me.Btn_VK_Ein.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_VK_Ein.Location = New System.Drawing.Point(82, 419)
        Me.Btn_VK_Ein.Name = "Btn_VK_Ein"
        Me.Btn_VK_Ein.Size = New System.Drawing.Size(44, 23)
        Me.Btn_VK_Ein.TabIndex = 901
        Me.Btn_VK_Ein.Text = "Ein"
        Me.TT_Komplett.SetToolTip(Me.Btn_VK_Ein, "Einblenden der Verkaufsdaten")
        Me.Btn_VK_Ein.UseVisualStyleBackColor = False
        '
        'Btn_VK_AUS
        '
        Me.Btn_VK_AUS.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_VK_AUS.Enabled = False
        Me.Btn_VK_AUS.Location = New System.Drawing.Point(132, 419)
        Me.Btn_VK_AUS.Name = "Btn_VK_AUS"
        Me.Btn_VK_AUS.Size = New System.Drawing.Size(44, 23)
        Me.Btn_VK_AUS.TabIndex = 902
        Me.Btn_VK_AUS.Text = "Aus"
        Me.TT_Komplett.SetToolTip(Me.Btn_VK_AUS, "Ausblenden der Verkaufsdaten")
        Me.Btn_VK_AUS.UseVisualStyleBackColor = False
        '
        'Btn_EK_Aus
        '
        Me.Btn_EK_Aus.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_EK_Aus.Enabled = False
        Me.Btn_EK_Aus.Location = New System.Drawing.Point(132, 340)
        Me.Btn_EK_Aus.Name = "Btn_EK_Aus"
        Me.Btn_EK_Aus.Size = New System.Drawing.Size(44, 23)
        Me.Btn_EK_Aus.TabIndex = 906
        Me.Btn_EK_Aus.Text = "Aus"
        Me.TT_Komplett.SetToolTip(Me.Btn_EK_Aus, "Ausblenden der Kaufdaten")
        Me.Btn_EK_Aus.UseVisualStyleBackColor = False
        '
        'Btn_EK_Ein
        '
        Me.Btn_EK_Ein.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_EK_Ein.Location = New System.Drawing.Point(82, 340)
        Me.Btn_EK_Ein.Name = "Btn_EK_Ein"
        Me.Btn_EK_Ein.Size = New System.Drawing.Size(44, 23)
        Me.Btn_EK_Ein.TabIndex = 905
        Me.Btn_EK_Ein.Text = "Ein"
        Me.TT_Komplett.SetToolTip(Me.Btn_EK_Ein, "Einblenden der Kaufdaten")
        Me.Btn_EK_Ein.UseVisualStyleBackColor = False
        '
        'Btn_Kalender_Futter
        '
        Me.Btn_Kalender_Futter.Location = New System.Drawing.Point(402, 71)
        Me.Btn_Kalender_Futter.Name = "Btn_Kalender_Futter"
        Me.Btn_Kalender_Futter.Size = New System.Drawing.Size(17, 23)
        Me.Btn_Kalender_Futter.TabIndex = 912
        Me.Btn_Kalender_Futter.Text = "K"
        Me.TT_Komplett.SetToolTip(Me.Btn_Kalender_Futter, "Kalender öffnen")
        Me.Btn_Kalender_Futter.UseVisualStyleBackColor = True
        '
        'Btn_Kalender_Haut
        '
        Me.Btn_Kalender_Haut.Location = New System.Drawing.Point(825, 71)
        Me.Btn_Kalender_Haut.Name = "Btn_Kalender_Haut"
        Me.Btn_Kalender_Haut.Size = New System.Drawing.Size(17, 23)
        Me.Btn_Kalender_Haut.TabIndex = 914
        Me.Btn_Kalender_Haut.Text = "K"
        Me.TT_Komplett.SetToolTip(Me.Btn_Kalender_Haut, "Kalender öffnen")
        Me.Btn_Kalender_Haut.UseVisualStyleBackColor = True
        '
        'Btn_PB_Clear
        '
        Me.Btn_PB_Clear.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear.Location = New System.Drawing.Point(11, 461)
        Me.Btn_PB_Clear.Name = "Btn_PB_Clear"
        Me.Btn_PB_Clear.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear.TabIndex = 920
        Me.Btn_PB_Clear.Text = "X"
        Me.TT_Komplett.SetToolTip(Me.Btn_PB_Clear, "Bild löschen!")
        Me.Btn_PB_Clear.UseVisualStyleBackColor = True
        '
        'Btn_Gelegt_Am
        '
        Me.Btn_Gelegt_Am.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Gelegt_Am.Location = New System.Drawing.Point(3, 38)
        Me.Btn_Gelegt_Am.Name = "Btn_Gelegt_Am"
        Me.Btn_Gelegt_Am.Size = New System.Drawing.Size(17, 23)
        Me.Btn_Gelegt_Am.TabIndex = 923
        Me.Btn_Gelegt_Am.Text = "K"
        Me.TT_Komplett.SetToolTip(Me.Btn_Gelegt_Am, "Kalender öffnen")
        Me.Btn_Gelegt_Am.UseVisualStyleBackColor = False
        '
        'Btn_Geschluepft_Am
        '
        Me.Btn_Geschluepft_Am.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Geschluepft_Am.Location = New System.Drawing.Point(157, 38)
        Me.Btn_Geschluepft_Am.Name = "Btn_Geschluepft_Am"
        Me.Btn_Geschluepft_Am.Size = New System.Drawing.Size(17, 23)
        Me.Btn_Geschluepft_Am.TabIndex = 924
        Me.Btn_Geschluepft_Am.Text = "K"
        Me.TT_Komplett.SetToolTip(Me.Btn_Geschluepft_Am, "Kalender öffnen")
        Me.Btn_Geschluepft_Am.UseVisualStyleBackColor = False
        '
        'Btn_Kalender_Gewicht
        '
        Me.Btn_Kalender_Gewicht.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Kalender_Gewicht.Location = New System.Drawing.Point(4, 40)
        Me.Btn_Kalender_Gewicht.Name = "Btn_Kalender_Gewicht"
        Me.Btn_Kalender_Gewicht.Size = New System.Drawing.Size(16, 23)
        Me.Btn_Kalender_Gewicht.TabIndex = 927
        Me.Btn_Kalender_Gewicht.Text = "K"
        Me.TT_Komplett.SetToolTip(Me.Btn_Kalender_Gewicht, "Kalender öffnen")
        Me.Btn_Kalender_Gewicht.UseVisualStyleBackColor = False
        '
        'Btn_GDate
        '
        Me.Btn_GDate.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_GDate.Location = New System.Drawing.Point(4, 16)
        Me.Btn_GDate.Name = "Btn_GDate"
        Me.Btn_GDate.Size = New System.Drawing.Size(16, 23)
        Me.Btn_GDate.TabIndex = 926
        Me.Btn_GDate.Text = "H"
        Me.TT_Komplett.SetToolTip(Me.Btn_GDate, "aktuelles Datum")
        Me.Btn_GDate.UseVisualStyleBackColor = False
        '
        'Btn_Stammbaum
        '
        Me.Btn_Stammbaum.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Stammbaum.Location = New System.Drawing.Point(239, 135)
        Me.Btn_Stammbaum.Name = "Btn_Stammbaum"
        Me.Btn_Stammbaum.Size = New System.Drawing.Size(19, 23)
        Me.Btn_Stammbaum.TabIndex = 942
        Me.Btn_Stammbaum.Text = "S"
        Me.TT_Komplett.SetToolTip(Me.Btn_Stammbaum, "Stammbaum aufrufen")
        Me.Btn_Stammbaum.UseVisualStyleBackColor = False
        '
        'Btn_Galerie
        '
        Me.Btn_Galerie.Enabled = False
        Me.Btn_Galerie.Location = New System.Drawing.Point(130, 461)
        Me.Btn_Galerie.Name = "Btn_Galerie"
        Me.Btn_Galerie.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Galerie.TabIndex = 933
        Me.Btn_Galerie.Text = "G"
        Me.TT_Komplett.SetToolTip(Me.Btn_Galerie, "Galerie öffnen")
        Me.Btn_Galerie.UseVisualStyleBackColor = True
        '
        'CB_OhneFI
        '
        Me.CB_OhneFI.AutoSize = True
        Me.CB_OhneFI.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_OhneFI.Location = New System.Drawing.Point(233, 291)
        Me.CB_OhneFI.Name = "CB_OhneFI"
        Me.CB_OhneFI.Size = New System.Drawing.Size(15, 14)
        Me.CB_OhneFI.TabIndex = 929
        Me.CB_OhneFI.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.TT_Komplett.SetToolTip(Me.CB_OhneFI, "Deaktivieren Sie den Fütterungsintervall")
        Me.CB_OhneFI.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_Register, Me.TS_Website, Me.TS_Backup, Me.TS_Changes, Me.TS_VersionStat})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 681)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1251, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 63
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'TS_Register
        '
        Me.TS_Register.ForeColor = System.Drawing.Color.RoyalBlue
        Me.TS_Register.Name = "TS_Register"
        Me.TS_Register.Size = New System.Drawing.Size(84, 17)
        Me.TS_Register.Text = "TSS_Registriert"
        '
        'TS_Website
        '
        Me.TS_Website.ForeColor = System.Drawing.Color.Red
        Me.TS_Website.Name = "TS_Website"
        Me.TS_Website.Size = New System.Drawing.Size(79, 17)
        Me.TS_Website.Text = "TSS_Webseite"
        '
        'TS_Backup
        '
        Me.TS_Backup.Name = "TS_Backup"
        Me.TS_Backup.Size = New System.Drawing.Size(0, 17)
        '
        'TS_Changes
        '
        Me.TS_Changes.ForeColor = System.Drawing.Color.OrangeRed
        Me.TS_Changes.Name = "TS_Changes"
        Me.TS_Changes.Size = New System.Drawing.Size(77, 17)
        Me.TS_Changes.Text = "TSS_Changes"
        '
        'TS_VersionStat
        '
        Me.TS_VersionStat.ForeColor = System.Drawing.Color.Green
        Me.TS_VersionStat.Name = "TS_VersionStat"
        Me.TS_VersionStat.Size = New System.Drawing.Size(106, 17)
        Me.TS_VersionStat.Text = "TSS_Versionsstatus"
        '
        'Lbl_Beta
        '
        Me.Lbl_Beta.AutoSize = True
        Me.Lbl_Beta.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Beta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Beta.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Beta.Location = New System.Drawing.Point(740, 4)
        Me.Lbl_Beta.Name = "Lbl_Beta"
        Me.Lbl_Beta.Size = New System.Drawing.Size(96, 20)
        Me.Lbl_Beta.TabIndex = 64
        Me.Lbl_Beta.Text = "pre-Release"
        Me.Lbl_Beta.Visible = False
        '
        'TimerBeta
        '
        Me.TimerBeta.Interval = 2000
        '
        'PD_Datenblatt
        '
        Me.PD_Datenblatt.AllowPrintToFile = False
        Me.PD_Datenblatt.UseEXDialog = True
        '
        'TB_FA_Z
        '
        Me.TB_FA_Z.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TB_FA_Z.Enabled = False
        Me.TB_FA_Z.Location = New System.Drawing.Point(101, 5)
        Me.TB_FA_Z.Name = "TB_FA_Z"
        Me.TB_FA_Z.Size = New System.Drawing.Size(42, 20)
        Me.TB_FA_Z.TabIndex = 121
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(6, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(89, 13)
        Me.Label24.TabIndex = 122
        Me.Label24.Text = "Anzahl Futtertiere"
        '
        'Pnl_Kosten
        '
        Me.Pnl_Kosten.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Pnl_Kosten.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Kosten.Controls.Add(Me.Lbl_PreisFTS)
        Me.Pnl_Kosten.Controls.Add(Me.Lbl_PreisFT)
        Me.Pnl_Kosten.Controls.Add(Me.Label10)
        Me.Pnl_Kosten.Controls.Add(Me.Label9)
        Me.Pnl_Kosten.Controls.Add(Me.Label29)
        Me.Pnl_Kosten.Controls.Add(Me.Label28)
        Me.Pnl_Kosten.Controls.Add(Me.Label27)
        Me.Pnl_Kosten.Controls.Add(Me.Btn_CalculateD)
        Me.Pnl_Kosten.Controls.Add(Me.TB_SummeD)
        Me.Pnl_Kosten.Controls.Add(Me.TB_AnzahlD)
        Me.Pnl_Kosten.Controls.Add(Me.TB_FutterD)
        Me.Pnl_Kosten.Controls.Add(Me.Label26)
        Me.Pnl_Kosten.Controls.Add(Me.Btn_DUeber)
        Me.Pnl_Kosten.Controls.Add(Me.TB_PreisD)
        Me.Pnl_Kosten.Controls.Add(Me.LV_DetailFT)
        Me.Pnl_Kosten.Controls.Add(Me.LV_DetailF)
        Me.Pnl_Kosten.Location = New System.Drawing.Point(740, 347)
        Me.Pnl_Kosten.Name = "Pnl_Kosten"
        Me.Pnl_Kosten.Size = New System.Drawing.Size(507, 272)
        Me.Pnl_Kosten.TabIndex = 123
        Me.Pnl_Kosten.Visible = False
        '
        'Lbl_PreisFTS
        '
        Me.Lbl_PreisFTS.AutoSize = True
        Me.Lbl_PreisFTS.Location = New System.Drawing.Point(282, 192)
        Me.Lbl_PreisFTS.Name = "Lbl_PreisFTS"
        Me.Lbl_PreisFTS.Size = New System.Drawing.Size(13, 13)
        Me.Lbl_PreisFTS.TabIndex = 76
        Me.Lbl_PreisFTS.Text = "€"
        '
        'Lbl_PreisFT
        '
        Me.Lbl_PreisFT.AutoSize = True
        Me.Lbl_PreisFT.Location = New System.Drawing.Point(271, 2)
        Me.Lbl_PreisFT.Name = "Lbl_PreisFT"
        Me.Lbl_PreisFT.Size = New System.Drawing.Size(13, 13)
        Me.Lbl_PreisFT.TabIndex = 75
        Me.Lbl_PreisFT.Text = "€"
        Me.Lbl_PreisFT.Visible = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 13)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "Details Futtertiere"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(232, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 13)
        Me.Label9.TabIndex = 73
        Me.Label9.Text = "Summe in"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(228, 73)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(107, 13)
        Me.Label29.TabIndex = 72
        Me.Label29.Text = "Heute zu berechnen."
        Me.Label29.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(229, 58)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(211, 13)
        Me.Label28.TabIndex = 71
        Me.Label28.Text = "von Ihren Futtertieren ein um die Kosten bis"
        Me.Label28.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(229, 43)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(210, 13)
        Me.Label27.TabIndex = 70
        Me.Label27.Text = "Tragen Sie einfach die Durchschnittspreise"
        Me.Label27.Visible = False
        '
        'Btn_CalculateD
        '
        Me.Btn_CalculateD.Location = New System.Drawing.Point(231, 108)
        Me.Btn_CalculateD.Name = "Btn_CalculateD"
        Me.Btn_CalculateD.Size = New System.Drawing.Size(75, 23)
        Me.Btn_CalculateD.TabIndex = 69
        Me.Btn_CalculateD.Text = "Berechnen"
        Me.Btn_CalculateD.UseVisualStyleBackColor = True
        Me.Btn_CalculateD.Visible = False
        '
        'TB_SummeD
        '
        Me.TB_SummeD.Location = New System.Drawing.Point(231, 208)
        Me.TB_SummeD.Name = "TB_SummeD"
        Me.TB_SummeD.Size = New System.Drawing.Size(75, 20)
        Me.TB_SummeD.TabIndex = 68
        '
        'TB_AnzahlD
        '
        Me.TB_AnzahlD.Location = New System.Drawing.Point(232, 150)
        Me.TB_AnzahlD.Name = "TB_AnzahlD"
        Me.TB_AnzahlD.Size = New System.Drawing.Size(47, 20)
        Me.TB_AnzahlD.TabIndex = 67
        Me.TB_AnzahlD.Visible = False
        '
        'TB_FutterD
        '
        Me.TB_FutterD.Location = New System.Drawing.Point(232, 178)
        Me.TB_FutterD.Name = "TB_FutterD"
        Me.TB_FutterD.Size = New System.Drawing.Size(47, 20)
        Me.TB_FutterD.TabIndex = 66
        Me.TB_FutterD.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(240, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 13)
        Me.Label26.TabIndex = 65
        Me.Label26.Text = "Preis"
        Me.Label26.Visible = False
        '
        'Btn_DUeber
        '
        Me.Btn_DUeber.Enabled = False
        Me.Btn_DUeber.Location = New System.Drawing.Point(300, 14)
        Me.Btn_DUeber.Name = "Btn_DUeber"
        Me.Btn_DUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_DUeber.TabIndex = 64
        Me.Btn_DUeber.Text = "Übernehmen"
        Me.Btn_DUeber.UseVisualStyleBackColor = True
        Me.Btn_DUeber.Visible = False
        '
        'TB_PreisD
        '
        Me.TB_PreisD.Location = New System.Drawing.Point(232, 18)
        Me.TB_PreisD.Name = "TB_PreisD"
        Me.TB_PreisD.Size = New System.Drawing.Size(57, 20)
        Me.TB_PreisD.TabIndex = 2
        Me.TB_PreisD.Visible = False
        '
        'LV_DetailFT
        '
        Me.LV_DetailFT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LV_DetailFT.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.LV_DetailFT.FullRowSelect = True
        Me.LV_DetailFT.GridLines = True
        Me.LV_DetailFT.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_DetailFT.HideSelection = False
        Me.LV_DetailFT.Location = New System.Drawing.Point(4, 18)
        Me.LV_DetailFT.Name = "LV_DetailFT"
        Me.LV_DetailFT.Size = New System.Drawing.Size(222, 210)
        Me.LV_DetailFT.TabIndex = 1
        Me.LV_DetailFT.UseCompatibleStateImageBehavior = False
        Me.LV_DetailFT.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Futtertier"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Anzahl"
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Preis Stk."
        '
        'LV_DetailF
        '
        Me.LV_DetailF.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_T, Me.CH_A, Me.CH_X})
        Me.LV_DetailF.Location = New System.Drawing.Point(39, 151)
        Me.LV_DetailF.Name = "LV_DetailF"
        Me.LV_DetailF.Size = New System.Drawing.Size(160, 50)
        Me.LV_DetailF.TabIndex = 0
        Me.LV_DetailF.UseCompatibleStateImageBehavior = False
        Me.LV_DetailF.View = System.Windows.Forms.View.Details
        Me.LV_DetailF.Visible = False
        '
        'CH_T
        '
        Me.CH_T.Text = "Futtertier"
        Me.CH_T.Width = 100
        '
        'CH_A
        '
        Me.CH_A.Text = "Anzahl"
        Me.CH_A.Width = 50
        '
        'CH_X
        '
        '
        'Btn_Detail
        '
        Me.Btn_Detail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_Detail.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Detail.Enabled = False
        Me.Btn_Detail.Location = New System.Drawing.Point(202, 2)
        Me.Btn_Detail.Name = "Btn_Detail"
        Me.Btn_Detail.Size = New System.Drawing.Size(55, 23)
        Me.Btn_Detail.TabIndex = 800
        Me.Btn_Detail.Text = "Ein"
        Me.Btn_Detail.UseVisualStyleBackColor = False
        '
        'Btn_DetailOff
        '
        Me.Btn_DetailOff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_DetailOff.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_DetailOff.Enabled = False
        Me.Btn_DetailOff.Location = New System.Drawing.Point(263, 2)
        Me.Btn_DetailOff.Name = "Btn_DetailOff"
        Me.Btn_DetailOff.Size = New System.Drawing.Size(55, 23)
        Me.Btn_DetailOff.TabIndex = 850
        Me.Btn_DetailOff.Text = "Aus"
        Me.Btn_DetailOff.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(157, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 13)
        Me.Label25.TabIndex = 126
        Me.Label25.Text = "Details"
        '
        'PD_NamenS
        '
        Me.PD_NamenS.AllowPrintToFile = False
        Me.PD_NamenS.UseEXDialog = True
        '
        'TB_verkauftam
        '
        Me.TB_verkauftam.Location = New System.Drawing.Point(69, 448)
        Me.TB_verkauftam.Name = "TB_verkauftam"
        Me.TB_verkauftam.Size = New System.Drawing.Size(64, 20)
        Me.TB_verkauftam.TabIndex = 100
        Me.TB_verkauftam.Visible = False
        '
        'TB_dob
        '
        Me.TB_dob.Location = New System.Drawing.Point(64, 182)
        Me.TB_dob.Name = "TB_dob"
        Me.TB_dob.Size = New System.Drawing.Size(76, 20)
        Me.TB_dob.TabIndex = 3
        '
        'TB_Gekauftam
        '
        Me.TB_Gekauftam.Location = New System.Drawing.Point(71, 369)
        Me.TB_Gekauftam.Name = "TB_Gekauftam"
        Me.TB_Gekauftam.Size = New System.Drawing.Size(64, 20)
        Me.TB_Gekauftam.TabIndex = 10
        Me.TB_Gekauftam.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(1, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 13)
        Me.Label5.TabIndex = 127
        Me.Label5.Text = "0.1"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(1, 151)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 13)
        Me.Label30.TabIndex = 128
        Me.Label30.Text = "1.0"
        '
        'TB_Gekauftfuer
        '
        Me.TB_Gekauftfuer.Location = New System.Drawing.Point(170, 369)
        Me.TB_Gekauftfuer.Name = "TB_Gekauftfuer"
        Me.TB_Gekauftfuer.Size = New System.Drawing.Size(37, 20)
        Me.TB_Gekauftfuer.TabIndex = 20
        Me.TB_Gekauftfuer.Visible = False
        '
        'Lbl_EK2
        '
        Me.Lbl_EK2.AutoSize = True
        Me.Lbl_EK2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_EK2.Location = New System.Drawing.Point(139, 372)
        Me.Lbl_EK2.Name = "Lbl_EK2"
        Me.Lbl_EK2.Size = New System.Drawing.Size(19, 13)
        Me.Lbl_EK2.TabIndex = 130
        Me.Lbl_EK2.Text = "für"
        Me.Lbl_EK2.Visible = False
        '
        'TB_GekauftVon
        '
        Me.TB_GekauftVon.Location = New System.Drawing.Point(35, 394)
        Me.TB_GekauftVon.Name = "TB_GekauftVon"
        Me.TB_GekauftVon.Size = New System.Drawing.Size(194, 20)
        Me.TB_GekauftVon.TabIndex = 30
        Me.TB_GekauftVon.Visible = False
        '
        'Lbl_EK4
        '
        Me.Lbl_EK4.AutoSize = True
        Me.Lbl_EK4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_EK4.Location = New System.Drawing.Point(6, 397)
        Me.Lbl_EK4.Name = "Lbl_EK4"
        Me.Lbl_EK4.Size = New System.Drawing.Size(25, 13)
        Me.Lbl_EK4.TabIndex = 132
        Me.Lbl_EK4.Text = "von"
        Me.Lbl_EK4.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(2, 291)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 13)
        Me.Label33.TabIndex = 133
        Me.Label33.Text = "Intervall Fütterung"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(147, 291)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 13)
        Me.Label34.TabIndex = 135
        Me.Label34.Text = "Tage"
        '
        'TB_Grund
        '
        Me.TB_Grund.Location = New System.Drawing.Point(195, 121)
        Me.TB_Grund.Name = "TB_Grund"
        Me.TB_Grund.Size = New System.Drawing.Size(77, 20)
        Me.TB_Grund.TabIndex = 136
        Me.TB_Grund.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(2, 424)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(76, 13)
        Me.Label35.TabIndex = 903
        Me.Label35.Text = "Verkaufsdaten"
        '
        'Lbl_EK3
        '
        Me.Lbl_EK3.AutoSize = True
        Me.Lbl_EK3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_EK3.Location = New System.Drawing.Point(209, 372)
        Me.Lbl_EK3.Name = "Lbl_EK3"
        Me.Lbl_EK3.Size = New System.Drawing.Size(13, 13)
        Me.Lbl_EK3.TabIndex = 904
        Me.Lbl_EK3.Text = "€"
        Me.Lbl_EK3.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(2, 345)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 907
        Me.Label7.Text = "Kaufdaten"
        '
        'Pnl_Gelege
        '
        Me.Pnl_Gelege.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Gelege.Controls.Add(Me.Btn_Schlupf)
        Me.Pnl_Gelege.Controls.Add(Me.MC_Gelegt_Am)
        Me.Pnl_Gelege.Controls.Add(Me.MC_Geschluepft_Am)
        Me.Pnl_Gelege.Controls.Add(Me.Btn_Geschluepft_Am)
        Me.Pnl_Gelege.Controls.Add(Me.Btn_Gelegt_Am)
        Me.Pnl_Gelege.Controls.Add(Me.TB_GeschlupftZ)
        Me.Pnl_Gelege.Controls.Add(Me.TB_Gelegt)
        Me.Pnl_Gelege.Controls.Add(Me.TB_Geschlupft)
        Me.Pnl_Gelege.Controls.Add(Me.TB_GelegtZ)
        Me.Pnl_Gelege.Controls.Add(Me.Label20)
        Me.Pnl_Gelege.Controls.Add(Me.Label21)
        Me.Pnl_Gelege.Controls.Add(Me.Label22)
        Me.Pnl_Gelege.Controls.Add(Me.Label23)
        Me.Pnl_Gelege.Controls.Add(Me.Btn_Gaendern)
        Me.Pnl_Gelege.Controls.Add(Me.Btn_GUeber)
        Me.Pnl_Gelege.Controls.Add(Me.LV_Gelege)
        Me.Pnl_Gelege.Controls.Add(Me.Btn_verpaart)
        Me.Pnl_Gelege.Location = New System.Drawing.Point(820, 344)
        Me.Pnl_Gelege.Name = "Pnl_Gelege"
        Me.Pnl_Gelege.Size = New System.Drawing.Size(427, 271)
        Me.Pnl_Gelege.TabIndex = 908
        Me.Pnl_Gelege.Visible = False
        '
        'Btn_Schlupf
        '
        Me.Btn_Schlupf.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Schlupf.Location = New System.Drawing.Point(340, 129)
        Me.Btn_Schlupf.Name = "Btn_Schlupf"
        Me.Btn_Schlupf.Size = New System.Drawing.Size(80, 23)
        Me.Btn_Schlupf.TabIndex = 935
        Me.Btn_Schlupf.Text = "Gelege"
        Me.Btn_Schlupf.UseVisualStyleBackColor = False
        '
        'MC_Gelegt_Am
        '
        Me.MC_Gelegt_Am.Location = New System.Drawing.Point(24, 40)
        Me.MC_Gelegt_Am.MaxSelectionCount = 1
        Me.MC_Gelegt_Am.Name = "MC_Gelegt_Am"
        Me.MC_Gelegt_Am.TabIndex = 923
        Me.MC_Gelegt_Am.Visible = False
        '
        'MC_Geschluepft_Am
        '
        Me.MC_Geschluepft_Am.Location = New System.Drawing.Point(176, 39)
        Me.MC_Geschluepft_Am.MaxSelectionCount = 1
        Me.MC_Geschluepft_Am.Name = "MC_Geschluepft_Am"
        Me.MC_Geschluepft_Am.TabIndex = 925
        Me.MC_Geschluepft_Am.Visible = False
        '
        'Btn_verpaart
        '
        Me.Btn_verpaart.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_verpaart.Location = New System.Drawing.Point(344, 227)
        Me.Btn_verpaart.Name = "Btn_verpaart"
        Me.Btn_verpaart.Size = New System.Drawing.Size(75, 23)
        Me.Btn_verpaart.TabIndex = 934
        Me.Btn_verpaart.Text = "Verpaart"
        Me.Btn_verpaart.UseVisualStyleBackColor = False
        Me.Btn_verpaart.Visible = False
        '
        'Btn_Saveall
        '
        Me.Btn_Saveall.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Saveall.FlatAppearance.BorderSize = 0
        Me.Btn_Saveall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Saveall.Location = New System.Drawing.Point(35, 25)
        Me.Btn_Saveall.Name = "Btn_Saveall"
        Me.Btn_Saveall.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Saveall.TabIndex = 909
        Me.Btn_Saveall.Text = "Speichern"
        Me.Btn_Saveall.UseVisualStyleBackColor = False
        Me.Btn_Saveall.Visible = False
        '
        'Btn_CancelALL
        '
        Me.Btn_CancelALL.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CancelALL.FlatAppearance.BorderSize = 0
        Me.Btn_CancelALL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_CancelALL.Location = New System.Drawing.Point(132, 25)
        Me.Btn_CancelALL.Name = "Btn_CancelALL"
        Me.Btn_CancelALL.Size = New System.Drawing.Size(75, 23)
        Me.Btn_CancelALL.TabIndex = 910
        Me.Btn_CancelALL.Text = "Verwerfen"
        Me.Btn_CancelALL.UseVisualStyleBackColor = False
        Me.Btn_CancelALL.Visible = False
        '
        'Lbl_Changes
        '
        Me.Lbl_Changes.AutoSize = True
        Me.Lbl_Changes.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Changes.Location = New System.Drawing.Point(83, 4)
        Me.Lbl_Changes.Name = "Lbl_Changes"
        Me.Lbl_Changes.Size = New System.Drawing.Size(68, 13)
        Me.Lbl_Changes.TabIndex = 911
        Me.Lbl_Changes.Text = "Änderungen:"
        Me.Lbl_Changes.Visible = False
        '
        'MC_Futter
        '
        Me.MC_Futter.BackColor = System.Drawing.SystemColors.Window
        Me.MC_Futter.Location = New System.Drawing.Point(7, 47)
        Me.MC_Futter.MaxSelectionCount = 2
        Me.MC_Futter.Name = "MC_Futter"
        Me.MC_Futter.TabIndex = 915
        Me.MC_Futter.Visible = False
        '
        'MC_Haut
        '
        Me.MC_Haut.Location = New System.Drawing.Point(9, 45)
        Me.MC_Haut.MaxSelectionCount = 1
        Me.MC_Haut.Name = "MC_Haut"
        Me.MC_Haut.TabIndex = 916
        Me.MC_Haut.Visible = False
        '
        'TB_Status
        '
        Me.TB_Status.Location = New System.Drawing.Point(145, 208)
        Me.TB_Status.Name = "TB_Status"
        Me.TB_Status.ReadOnly = True
        Me.TB_Status.Size = New System.Drawing.Size(105, 20)
        Me.TB_Status.TabIndex = 917
        Me.TB_Status.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(177, 189)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 918
        Me.Label6.Text = "Status"
        '
        'CB_Terra
        '
        Me.CB_Terra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Terra.FormattingEnabled = True
        Me.CB_Terra.Location = New System.Drawing.Point(59, 313)
        Me.CB_Terra.Name = "CB_Terra"
        Me.CB_Terra.Size = New System.Drawing.Size(191, 21)
        Me.CB_Terra.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(2, 316)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 922
        Me.Label8.Text = "Terrarium"
        '
        'OFD_SM
        '
        '
        'Lbl_Gattung
        '
        Me.Lbl_Gattung.AutoSize = True
        Me.Lbl_Gattung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Gattung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Gattung.Location = New System.Drawing.Point(2, 60)
        Me.Lbl_Gattung.Name = "Lbl_Gattung"
        Me.Lbl_Gattung.Size = New System.Drawing.Size(52, 13)
        Me.Lbl_Gattung.TabIndex = 924
        Me.Lbl_Gattung.Text = "Gattung"
        '
        'CB_Gattung
        '
        Me.CB_Gattung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Gattung.FormattingEnabled = True
        Me.CB_Gattung.Location = New System.Drawing.Point(2, 76)
        Me.CB_Gattung.Name = "CB_Gattung"
        Me.CB_Gattung.Size = New System.Drawing.Size(248, 21)
        Me.CB_Gattung.TabIndex = 0
        '
        'MC_Gewicht
        '
        Me.MC_Gewicht.BackColor = System.Drawing.SystemColors.Window
        Me.MC_Gewicht.Location = New System.Drawing.Point(25, 40)
        Me.MC_Gewicht.MaxSelectionCount = 2
        Me.MC_Gewicht.Name = "MC_Gewicht"
        Me.MC_Gewicht.TabIndex = 925
        Me.MC_Gewicht.Visible = False
        '
        'TV_Snakes
        '
        Me.TV_Snakes.ContextMenuStrip = Me.CMS_Korn
        Me.TV_Snakes.HideSelection = False
        Me.TV_Snakes.Location = New System.Drawing.Point(2, 44)
        Me.TV_Snakes.Name = "TV_Snakes"
        Me.TV_Snakes.Size = New System.Drawing.Size(158, 373)
        Me.TV_Snakes.TabIndex = 928
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(194, 291)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 13)
        Me.Label31.TabIndex = 930
        Me.Label31.Text = "deakt."
        '
        'Pnl_Gewicht
        '
        Me.Pnl_Gewicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Gewicht.Controls.Add(Me.MC_Gewicht)
        Me.Pnl_Gewicht.Controls.Add(Me.TB_K_G)
        Me.Pnl_Gewicht.Controls.Add(Me.LV_Gewicht)
        Me.Pnl_Gewicht.Controls.Add(Me.TB_K_D)
        Me.Pnl_Gewicht.Controls.Add(Me.Btn_Kueber)
        Me.Pnl_Gewicht.Controls.Add(Me.Btn_Kaendern)
        Me.Pnl_Gewicht.Controls.Add(Me.Label12)
        Me.Pnl_Gewicht.Controls.Add(Me.Label13)
        Me.Pnl_Gewicht.Controls.Add(Me.TB_Grund)
        Me.Pnl_Gewicht.Controls.Add(Me.Btn_GDate)
        Me.Pnl_Gewicht.Controls.Add(Me.Btn_Kalender_Gewicht)
        Me.Pnl_Gewicht.Location = New System.Drawing.Point(401, 383)
        Me.Pnl_Gewicht.Name = "Pnl_Gewicht"
        Me.Pnl_Gewicht.Size = New System.Drawing.Size(309, 226)
        Me.Pnl_Gewicht.TabIndex = 931
        '
        'Pnl_Details
        '
        Me.Pnl_Details.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Details.Controls.Add(Me.Btn_DetailOff)
        Me.Pnl_Details.Controls.Add(Me.TB_FA_Z)
        Me.Pnl_Details.Controls.Add(Me.Label24)
        Me.Pnl_Details.Controls.Add(Me.Label25)
        Me.Pnl_Details.Controls.Add(Me.Btn_Detail)
        Me.Pnl_Details.Location = New System.Drawing.Point(418, 345)
        Me.Pnl_Details.Name = "Pnl_Details"
        Me.Pnl_Details.Size = New System.Drawing.Size(320, 36)
        Me.Pnl_Details.TabIndex = 932
        '
        'Pnl_letzteVerpaarung
        '
        Me.Pnl_letzteVerpaarung.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pnl_letzteVerpaarung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_letzteVerpaarung.Controls.Add(Me.Lbl_verpaarung)
        Me.Pnl_letzteVerpaarung.Controls.Add(Me.Lbl_Verpaarungmit)
        Me.Pnl_letzteVerpaarung.Controls.Add(Me.Lbl_Verpaarungam)
        Me.Pnl_letzteVerpaarung.Location = New System.Drawing.Point(170, 534)
        Me.Pnl_letzteVerpaarung.Name = "Pnl_letzteVerpaarung"
        Me.Pnl_letzteVerpaarung.Size = New System.Drawing.Size(226, 75)
        Me.Pnl_letzteVerpaarung.TabIndex = 940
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
        'Pnl_Werbung
        '
        Me.Pnl_Werbung.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pnl_Werbung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Werbung.Controls.Add(Me.Label_Werbung)
        Me.Pnl_Werbung.Location = New System.Drawing.Point(375, 618)
        Me.Pnl_Werbung.Name = "Pnl_Werbung"
        Me.Pnl_Werbung.Size = New System.Drawing.Size(244, 60)
        Me.Pnl_Werbung.TabIndex = 940
        '
        'Label_Werbung
        '
        Me.Label_Werbung.AutoSize = True
        Me.Label_Werbung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_Werbung.Location = New System.Drawing.Point(9, 7)
        Me.Label_Werbung.Name = "Label_Werbung"
        Me.Label_Werbung.Size = New System.Drawing.Size(0, 13)
        Me.Label_Werbung.TabIndex = 937
        '
        'PB_Werbung1
        '
        Me.PB_Werbung1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PB_Werbung1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Werbung1.Image = CType(resources.GetObject("PB_Werbung1.Image"), System.Drawing.Image)
        Me.PB_Werbung1.Location = New System.Drawing.Point(2, 618)
        Me.PB_Werbung1.Name = "PB_Werbung1"
        Me.PB_Werbung1.Size = New System.Drawing.Size(369, 60)
        Me.PB_Werbung1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Werbung1.TabIndex = 939
        Me.PB_Werbung1.TabStop = False
        '
        'PB_Werbung2
        '
        Me.PB_Werbung2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PB_Werbung2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB_Werbung2.Image = CType(resources.GetObject("PB_Werbung2.Image"), System.Drawing.Image)
        Me.PB_Werbung2.Location = New System.Drawing.Point(623, 618)
        Me.PB_Werbung2.Name = "PB_Werbung2"
        Me.PB_Werbung2.Size = New System.Drawing.Size(375, 60)
        Me.PB_Werbung2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Werbung2.TabIndex = 941
        Me.PB_Werbung2.TabStop = False
        '
        'Pnl_Werbung2
        '
        Me.Pnl_Werbung2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pnl_Werbung2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Werbung2.Controls.Add(Me.Lbl_Werbung2)
        Me.Pnl_Werbung2.Location = New System.Drawing.Point(1002, 621)
        Me.Pnl_Werbung2.Name = "Pnl_Werbung2"
        Me.Pnl_Werbung2.Size = New System.Drawing.Size(244, 60)
        Me.Pnl_Werbung2.TabIndex = 941
        '
        'Lbl_Werbung2
        '
        Me.Lbl_Werbung2.AutoSize = True
        Me.Lbl_Werbung2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Werbung2.Location = New System.Drawing.Point(9, 7)
        Me.Lbl_Werbung2.Name = "Lbl_Werbung2"
        Me.Lbl_Werbung2.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_Werbung2.TabIndex = 937
        '
        'BGW1
        '
        '
        'PPD_Bestand
        '
        Me.PPD_Bestand.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PPD_Bestand.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PPD_Bestand.ClientSize = New System.Drawing.Size(400, 300)
        Me.PPD_Bestand.Document = Me.P_Bestand
        Me.PPD_Bestand.Enabled = True
        Me.PPD_Bestand.Icon = CType(resources.GetObject("PPD_Bestand.Icon"), System.Drawing.Icon)
        Me.PPD_Bestand.Name = "PPD_Bestand"
        Me.PPD_Bestand.Visible = False
        '
        'P_Bestand
        '
        Me.P_Bestand.DocumentName = "Tierbestand"
        '
        'OFD_Verkauf
        '
        '
        'Pnl_Futtertiere
        '
        Me.Pnl_Futtertiere.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Futtertiere.Controls.Add(Me.MC_Futter)
        Me.Pnl_Futtertiere.Controls.Add(Me.Label14)
        Me.Pnl_Futtertiere.Controls.Add(Me.LV_Zeiten)
        Me.Pnl_Futtertiere.Controls.Add(Me.CB_Arten)
        Me.Pnl_Futtertiere.Controls.Add(Me.TB_TagF)
        Me.Pnl_Futtertiere.Controls.Add(Me.TB_Anzahl)
        Me.Pnl_Futtertiere.Controls.Add(Me.TB_Gewicht)
        Me.Pnl_Futtertiere.Controls.Add(Me.Label15)
        Me.Pnl_Futtertiere.Controls.Add(Me.Label16)
        Me.Pnl_Futtertiere.Controls.Add(Me.Label17)
        Me.Pnl_Futtertiere.Location = New System.Drawing.Point(421, 27)
        Me.Pnl_Futtertiere.Name = "Pnl_Futtertiere"
        Me.Pnl_Futtertiere.Size = New System.Drawing.Size(319, 329)
        Me.Pnl_Futtertiere.TabIndex = 943
        '
        'Pnl_Allgemein
        '
        Me.Pnl_Allgemein.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Allgemein.Controls.Add(Me.Btn_Steckbrief)
        Me.Pnl_Allgemein.Controls.Add(Me.Btn_EK_Aus)
        Me.Pnl_Allgemein.Controls.Add(Me.Label3)
        Me.Pnl_Allgemein.Controls.Add(Me.CB_Zeichnung)
        Me.Pnl_Allgemein.Controls.Add(Me.Label1)
        Me.Pnl_Allgemein.Controls.Add(Me.Label2)
        Me.Pnl_Allgemein.Controls.Add(Me.CB_Gender)
        Me.Pnl_Allgemein.Controls.Add(Me.TB_dob)
        Me.Pnl_Allgemein.Controls.Add(Me.CB_10)
        Me.Pnl_Allgemein.Controls.Add(Me.Label4)
        Me.Pnl_Allgemein.Controls.Add(Me.CB_01)
        Me.Pnl_Allgemein.Controls.Add(Me.TB_verkauftam)
        Me.Pnl_Allgemein.Controls.Add(Me.TB_Verkauftfuer)
        Me.Pnl_Allgemein.Controls.Add(Me.TB_Verkaufan)
        Me.Pnl_Allgemein.Controls.Add(Me.Lbl_VK2)
        Me.Pnl_Allgemein.Controls.Add(Me.Lbl_VK1)
        Me.Pnl_Allgemein.Controls.Add(Me.Lbl_EK1)
        Me.Pnl_Allgemein.Controls.Add(Me.Label31)
        Me.Pnl_Allgemein.Controls.Add(Me.TB_Gekauftam)
        Me.Pnl_Allgemein.Controls.Add(Me.Lbl_VK4)
        Me.Pnl_Allgemein.Controls.Add(Me.TB_Gekauftfuer)
        Me.Pnl_Allgemein.Controls.Add(Me.Lbl_EK2)
        Me.Pnl_Allgemein.Controls.Add(Me.TB_GekauftVon)
        Me.Pnl_Allgemein.Controls.Add(Me.CB_OhneFI)
        Me.Pnl_Allgemein.Controls.Add(Me.Btn_Stammbaum)
        Me.Pnl_Allgemein.Controls.Add(Me.CB_Gattung)
        Me.Pnl_Allgemein.Controls.Add(Me.Lbl_EK4)
        Me.Pnl_Allgemein.Controls.Add(Me.Btn_VK_Ein)
        Me.Pnl_Allgemein.Controls.Add(Me.Lbl_EK3)
        Me.Pnl_Allgemein.Controls.Add(Me.Btn_VK_AUS)
        Me.Pnl_Allgemein.Controls.Add(Me.Label35)
        Me.Pnl_Allgemein.Controls.Add(Me.Btn_EK_Ein)
        Me.Pnl_Allgemein.Controls.Add(Me.Label30)
        Me.Pnl_Allgemein.Controls.Add(Me.Lbl_Gattung)
        Me.Pnl_Allgemein.Controls.Add(Me.Btn_Saveall)
        Me.Pnl_Allgemein.Controls.Add(Me.Label5)
        Me.Pnl_Allgemein.Controls.Add(Me.Btn_CancelALL)
        Me.Pnl_Allgemein.Controls.Add(Me.Lbl_VK3)
        Me.Pnl_Allgemein.Controls.Add(Me.Label7)
        Me.Pnl_Allgemein.Controls.Add(Me.Label8)
        Me.Pnl_Allgemein.Controls.Add(Me.Lbl_Changes)
        Me.Pnl_Allgemein.Controls.Add(Me.CB_Terra)
        Me.Pnl_Allgemein.Controls.Add(Me.Label34)
        Me.Pnl_Allgemein.Controls.Add(Me.Label6)
        Me.Pnl_Allgemein.Controls.Add(Me.Label33)
        Me.Pnl_Allgemein.Controls.Add(Me.TB_Status)
        Me.Pnl_Allgemein.Controls.Add(Me.CB_IntFutter)
        Me.Pnl_Allgemein.Location = New System.Drawing.Point(160, 27)
        Me.Pnl_Allgemein.Name = "Pnl_Allgemein"
        Me.Pnl_Allgemein.Size = New System.Drawing.Size(261, 496)
        Me.Pnl_Allgemein.TabIndex = 944
        '
        'Btn_Steckbrief
        '
        Me.Btn_Steckbrief.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Steckbrief.Location = New System.Drawing.Point(82, 370)
        Me.Btn_Steckbrief.Name = "Btn_Steckbrief"
        Me.Btn_Steckbrief.Size = New System.Drawing.Size(94, 23)
        Me.Btn_Steckbrief.TabIndex = 943
        Me.Btn_Steckbrief.Text = "Steckbrief"
        Me.Btn_Steckbrief.UseVisualStyleBackColor = False
        '
        'Pnl_Haeutungen
        '
        Me.Pnl_Haeutungen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Haeutungen.Controls.Add(Me.MC_Haut)
        Me.Pnl_Haeutungen.Controls.Add(Me.LV_Haut)
        Me.Pnl_Haeutungen.Controls.Add(Me.TB_HautDat)
        Me.Pnl_Haeutungen.Controls.Add(Me.TB_HautBem)
        Me.Pnl_Haeutungen.Controls.Add(Me.Label19)
        Me.Pnl_Haeutungen.Controls.Add(Me.Label18)
        Me.Pnl_Haeutungen.Location = New System.Drawing.Point(844, 27)
        Me.Pnl_Haeutungen.Name = "Pnl_Haeutungen"
        Me.Pnl_Haeutungen.Size = New System.Drawing.Size(321, 319)
        Me.Pnl_Haeutungen.TabIndex = 945
        '
        'OFD_License
        '
        Me.OFD_License.FileName = "key.ini"
        '
        'TB_Bildpfad
        '
        Me.TB_Bildpfad.Location = New System.Drawing.Point(2, 417)
        Me.TB_Bildpfad.Name = "TB_Bildpfad"
        Me.TB_Bildpfad.Size = New System.Drawing.Size(142, 20)
        Me.TB_Bildpfad.TabIndex = 944
        Me.TB_Bildpfad.Visible = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1251, 703)
        Me.Controls.Add(Me.TB_Bildpfad)
        Me.Controls.Add(Me.Btn_HDate)
        Me.Controls.Add(Me.Btn_HUeber)
        Me.Controls.Add(Me.Btn_HAendern)
        Me.Controls.Add(Me.Btn_Kalender_Futter)
        Me.Controls.Add(Me.Btn_Kalender_Haut)
        Me.Controls.Add(Me.Pnl_Haeutungen)
        Me.Controls.Add(Me.Pnl_Werbung2)
        Me.Controls.Add(Me.Btn_ZDate)
        Me.Controls.Add(Me.PB_Werbung2)
        Me.Controls.Add(Me.Pnl_Werbung)
        Me.Controls.Add(Me.PB_Werbung1)
        Me.Controls.Add(Me.Btn_Galerie)
        Me.Controls.Add(Me.Pnl_Details)
        Me.Controls.Add(Me.Pnl_Gewicht)
        Me.Controls.Add(Me.Pnl_Allgemein)
        Me.Controls.Add(Me.TV_Snakes)
        Me.Controls.Add(Me.Pnl_letzteVerpaarung)
        Me.Controls.Add(Me.PB_Snake)
        Me.Controls.Add(Me.Btn_Picture)
        Me.Controls.Add(Me.Btn_PB_Clear)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Pnl_Kosten)
        Me.Controls.Add(Me.Btn_ZUeber)
        Me.Controls.Add(Me.Btn_ZAendern)
        Me.Controls.Add(Me.LV_Namen)
        Me.Controls.Add(Me.Lbl_Beta)
        Me.Controls.Add(Me.MS_Main)
        Me.Controls.Add(Me.Pnl_Gelege)
        Me.Controls.Add(Me.Pnl_Futtertiere)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MS_Main
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schlangen-Verwaltung 1.2.6"
        Me.MS_Main.ResumeLayout(False)
        Me.MS_Main.PerformLayout()
        Me.CMS_Korn.ResumeLayout(False)
        Me.CMS_Zeiten.ResumeLayout(False)
        Me.CMS_Haut.ResumeLayout(False)
        Me.CMS_Gewicht.ResumeLayout(False)
        Me.CMS_Gelege.ResumeLayout(False)
        CType(Me.PB_Snake, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Pnl_Kosten.ResumeLayout(False)
        Me.Pnl_Kosten.PerformLayout()
        Me.Pnl_Gelege.ResumeLayout(False)
        Me.Pnl_Gelege.PerformLayout()
        Me.Pnl_Gewicht.ResumeLayout(False)
        Me.Pnl_Gewicht.PerformLayout()
        Me.Pnl_Details.ResumeLayout(False)
        Me.Pnl_Details.PerformLayout()
        Me.Pnl_letzteVerpaarung.ResumeLayout(False)
        Me.Pnl_letzteVerpaarung.PerformLayout()
        Me.Pnl_Werbung.ResumeLayout(False)
        Me.Pnl_Werbung.PerformLayout()
        CType(Me.PB_Werbung1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Werbung2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Werbung2.ResumeLayout(False)
        Me.Pnl_Werbung2.PerformLayout()
        Me.Pnl_Futtertiere.ResumeLayout(False)
        Me.Pnl_Futtertiere.PerformLayout()
        Me.Pnl_Allgemein.ResumeLayout(False)
        Me.Pnl_Allgemein.PerformLayout()
        Me.Pnl_Haeutungen.ResumeLayout(False)
        Me.Pnl_Haeutungen.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatenLadenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatenSpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatenSpeichernUnterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFD_Main As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MS_Main As System.Windows.Forms.MenuStrip
    Friend WithEvents LV_Namen As System.Windows.Forms.ListView
    Friend WithEvents SFD_Main As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CB_Gender As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CB_Zeichnung As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LV_Zeiten As System.Windows.Forms.ListView
    Friend WithEvents CB_Arten As System.Windows.Forms.ComboBox
    Friend WithEvents TB_TagF As System.Windows.Forms.TextBox
    Friend WithEvents TB_Anzahl As System.Windows.Forms.TextBox
    Friend WithEvents CH1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TB_Gewicht As System.Windows.Forms.TextBox
    Friend WithEvents CH3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_ZUeber As System.Windows.Forms.Button
    Friend WithEvents CMS_Zeiten As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_ZAendern As System.Windows.Forms.Button
    Friend WithEvents LV_Haut As System.Windows.Forms.ListView
    Friend WithEvents CH_H1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_H2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TB_HautDat As System.Windows.Forms.TextBox
    Friend WithEvents TB_HautBem As System.Windows.Forms.TextBox
    Friend WithEvents Btn_ZDate As System.Windows.Forms.Button
    Friend WithEvents Btn_HDate As System.Windows.Forms.Button
    Friend WithEvents Btn_HUeber As System.Windows.Forms.Button
    Friend WithEvents Btn_HAendern As System.Windows.Forms.Button
    Friend WithEvents CMS_Haut As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CB_10 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_01 As System.Windows.Forms.ComboBox
    Friend WithEvents LV_Gewicht As System.Windows.Forms.ListView
    Friend WithEvents CH10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TB_K_G As System.Windows.Forms.TextBox
    Friend WithEvents TB_K_D As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Kaendern As System.Windows.Forms.Button

    Friend WithEvents Btn_Kueber As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LV_Gelege As System.Windows.Forms.ListView
    Friend WithEvents CH20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TB_Gelegt As System.Windows.Forms.TextBox
    Friend WithEvents TB_Geschlupft As System.Windows.Forms.TextBox
    Friend WithEvents TB_GelegtZ As System.Windows.Forms.TextBox
    Friend WithEvents TB_GeschlupftZ As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Gaendern As System.Windows.Forms.Button
    Friend WithEvents Btn_GUeber As System.Windows.Forms.Button
    Friend WithEvents TB_Verkauftfuer As System.Windows.Forms.TextBox
    Friend WithEvents TB_Verkaufan As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_VK1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_VK2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_VK3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_VK4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_EK1 As System.Windows.Forms.Label
    Friend WithEvents NeueKornnatterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFD_New As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFD_New As System.Windows.Forms.SaveFileDialog
    Friend WithEvents StammdatenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FuttertiereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZeichnungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÜberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CMS_Korn As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Picture As System.Windows.Forms.Button
    Friend WithEvents PB_Snake As System.Windows.Forms.PictureBox
    Friend WithEvents OFD_Picture As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TT_Komplett As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TS_Register As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TS_Website As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Lbl_Beta As System.Windows.Forms.Label
    Friend WithEvents TimerBeta As System.Windows.Forms.Timer
    Friend WithEvents TS_VersionStat As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AnsichtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabelleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PD_Datenblatt As System.Windows.Forms.PrintDialog

    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TB_FA_Z As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Kosten As System.Windows.Forms.Panel
    Friend WithEvents LV_DetailF As System.Windows.Forms.ListView
    Friend WithEvents CH_T As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_A As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Detail As System.Windows.Forms.Button
    Friend WithEvents CH_X As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV_DetailFT As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_DetailOff As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Btn_DUeber As System.Windows.Forms.Button
    Friend WithEvents TB_PreisD As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TB_AnzahlD As System.Windows.Forms.TextBox
    Friend WithEvents TB_FutterD As System.Windows.Forms.TextBox
    Friend WithEvents Btn_CalculateD As System.Windows.Forms.Button
    Friend WithEvents TB_SummeD As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents NamensschildToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckerNamensschilderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PD_NamenS As System.Windows.Forms.PrintDialog
    Friend WithEvents BackupErstellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_Backup As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TB_verkauftam As System.Windows.Forms.TextBox
    Friend WithEvents TB_dob As System.Windows.Forms.TextBox
    Friend WithEvents TB_Gekauftam As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TB_Gekauftfuer As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_EK2 As System.Windows.Forms.Label
    Friend WithEvents TB_GekauftVon As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_EK4 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CB_IntFutter As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ÜbersichtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FütterungsintervalleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TB_Grund As System.Windows.Forms.TextBox
    Friend WithEvents OptionenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerkaufsformularToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_VK_Ein As System.Windows.Forms.Button
    Friend WithEvents Btn_VK_AUS As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Lbl_EK3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

    Friend WithEvents Btn_EK_Aus As System.Windows.Forms.Button
    Friend WithEvents Btn_EK_Ein As System.Windows.Forms.Button
    Friend WithEvents Pnl_Gelege As System.Windows.Forms.Panel
    Friend WithEvents SysteminformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Saveall As System.Windows.Forms.Button
    Friend WithEvents Btn_CancelALL As System.Windows.Forms.Button
    Friend WithEvents Lbl_Changes As System.Windows.Forms.Label
    Friend WithEvents Btn_Kalender_Futter As System.Windows.Forms.Button
    Friend WithEvents Btn_Kalender_Haut As System.Windows.Forms.Button
    Friend WithEvents MC_Futter As System.Windows.Forms.MonthCalendar
    Friend WithEvents MC_Haut As System.Windows.Forms.MonthCalendar
    Friend WithEvents TB_Status As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TS_Changes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CMS_Gewicht As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS_Gelege As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_PB_Clear As System.Windows.Forms.Button
    Friend WithEvents VerkauftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerrariumRackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CB_Terra As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents StammdatenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SnakemanagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFD_SM As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents UnterstützenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Gelegt_Am As System.Windows.Forms.Button
    Friend WithEvents MC_Gelegt_Am As System.Windows.Forms.MonthCalendar
    Friend WithEvents Btn_Geschluepft_Am As System.Windows.Forms.Button
    Friend WithEvents MC_Geschluepft_Am As System.Windows.Forms.MonthCalendar
    Friend WithEvents ZusatzToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StromkostenrechnerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UmbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lbl_Gattung As System.Windows.Forms.Label
    Friend WithEvents CB_Gattung As System.Windows.Forms.ComboBox
    Friend WithEvents GattungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MC_Gewicht As System.Windows.Forms.MonthCalendar
    Friend WithEvents Btn_Kalender_Gewicht As System.Windows.Forms.Button
    Friend WithEvents Btn_GDate As System.Windows.Forms.Button

    Friend WithEvents TV_Snakes As System.Windows.Forms.TreeView

    Friend WithEvents CB_OhneFI As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Gewicht As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Details As System.Windows.Forms.Panel
    Friend WithEvents DanksagungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FuttertierbestandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Galerie As System.Windows.Forms.Button
    Friend WithEvents SpielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZeileMarkierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_verpaart As System.Windows.Forms.Button
    Friend WithEvents NeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Schlupf As System.Windows.Forms.Button
    Friend WithEvents Pnl_letzteVerpaarung As System.Windows.Forms.Panel
    Friend WithEvents Lbl_verpaarung As System.Windows.Forms.Label
    Friend WithEvents Lbl_Verpaarungmit As System.Windows.Forms.Label
    Friend WithEvents Lbl_Verpaarungam As System.Windows.Forms.Label
    Friend WithEvents AufzuchtboxenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pnl_Werbung As System.Windows.Forms.Panel
    Friend WithEvents Label_Werbung As System.Windows.Forms.Label
    Friend WithEvents PB_Werbung1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Werbung2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Tmr_Werbung As System.Windows.Forms.Timer
    Friend WithEvents Pnl_Werbung2 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Werbung2 As System.Windows.Forms.Label
    Friend WithEvents BGW1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents EinkaufVerkaufToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Stammbaum As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DuplizierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TierbestandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PPD_Bestand As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents P_Bestand As System.Drawing.Printing.PrintDocument
    Friend WithEvents GesamtfütterungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSVExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFD_Verkauf As System.Windows.Forms.OpenFileDialog
    Friend WithEvents VerkaufteSchlangenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuswahlToolStripMenuItem As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Pnl_Futtertiere As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Allgemein As System.Windows.Forms.Panel
    Public WithEvents Pnl_Haeutungen As System.Windows.Forms.Panel
    Friend WithEvents DatenblattToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerrarienToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
