Partial Class Optionen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Optionen))
        Me.TB_Firma = New System.Windows.Forms.TextBox
        Me.TB_Name1 = New System.Windows.Forms.TextBox
        Me.TB_StrNr = New System.Windows.Forms.TextBox
        Me.TB_PLZORt = New System.Windows.Forms.TextBox
        Me.Firma = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PB_Logo = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PB_Stempel = New System.Windows.Forms.PictureBox
        Me.TB_Tel = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PB_Watermark = New System.Windows.Forms.PictureBox
        Me.Btn_logo = New System.Windows.Forms.Button
        Me.Btn_Stempel = New System.Windows.Forms.Button
        Me.Btn_Watermark = New System.Windows.Forms.Button
        Me.RTB_Abgabe = New System.Windows.Forms.RichTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.OFD_Logo = New System.Windows.Forms.OpenFileDialog
        Me.OFD_Stempel = New System.Windows.Forms.OpenFileDialog
        Me.OFD_Watermark = New System.Windows.Forms.OpenFileDialog
        Me.Btn_Speichern = New System.Windows.Forms.Button
        Me.TB_eMail = New System.Windows.Forms.TextBox
        Me.TB_Homepage = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Btn_exit = New System.Windows.Forms.Button
        Me.CB_Banner = New System.Windows.Forms.CheckBox
        Me.CB_Futter = New System.Windows.Forms.CheckBox
        Me.Lbl_Counter = New System.Windows.Forms.Label
        Me.TB_Count = New System.Windows.Forms.TextBox
        Me.Btn_LeerLogo = New System.Windows.Forms.Button
        Me.Btn_LeerStempel = New System.Windows.Forms.Button
        Me.Btn_LeerWasserzeichen = New System.Windows.Forms.Button
        Me.TB_Breite = New System.Windows.Forms.TextBox
        Me.TB_Hoehe = New System.Windows.Forms.TextBox
        Me.Lbl_BxH = New System.Windows.Forms.Label
        Me.Lbl_X = New System.Windows.Forms.Label
        Me.Pnl_BannerD = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.CB_Drucker = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.CB_Drucker2 = New System.Windows.Forms.ComboBox
        Me.RB_Deaktiv = New System.Windows.Forms.RadioButton
        Me.RB_Aktiv = New System.Windows.Forms.RadioButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TB_BisAnzahl = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.CB_BackImage = New System.Windows.Forms.CheckBox
        Me.ColorDialog = New System.Windows.Forms.ColorDialog
        Me.Btn_ColorBackRGB = New System.Windows.Forms.Button
        Me.CB_Farbig = New System.Windows.Forms.CheckBox
        Me.Pnl_Farbig = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.CB_Farbig001 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.CB_Farbig10 = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CB_Farbig01 = New System.Windows.Forms.ComboBox
        Me.CB_Autosave = New System.Windows.Forms.CheckBox
        Me.CD_H1 = New System.Windows.Forms.ColorDialog
        Me.CD_H2 = New System.Windows.Forms.ColorDialog
        Me.Btn_HG1 = New System.Windows.Forms.Button
        Me.Btn_HG2 = New System.Windows.Forms.Button
        Me.Lbl_Farbe1 = New System.Windows.Forms.Label
        Me.Lbl_Farbe2 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TB_Gatt = New System.Windows.Forms.TextBox
        Me.Lbl_GattungT = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.CB_Futterbestand = New System.Windows.Forms.CheckBox
        Me.Btn_Verpaarung = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Lbl_Verpaarung = New System.Windows.Forms.Label
        Me.Color_Paarung = New System.Windows.Forms.ColorDialog
        Me.CB_GI = New System.Windows.Forms.CheckBox
        Me.PB_HG1 = New System.Windows.Forms.PictureBox
        Me.PB_HG2 = New System.Windows.Forms.PictureBox
        Me.PB_P1 = New System.Windows.Forms.PictureBox
        Me.CB_News = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.FBD_Backup = New System.Windows.Forms.FolderBrowserDialog
        Me.Btn_Backup = New System.Windows.Forms.Button
        Me.Lbl_Backup = New System.Windows.Forms.Label
        Me.RTB_Backup = New System.Windows.Forms.RichTextBox
        Me.TB_RL = New System.Windows.Forms.TextBox
        Me.LbL_RL = New System.Windows.Forms.Label
        Me.CB_Gewichtausblenden = New System.Windows.Forms.CheckBox
        Me.Btn_Grundeinstellungen = New System.Windows.Forms.Button
        Me.Btn_Logos = New System.Windows.Forms.Button
        Me.Btn_Farben = New System.Windows.Forms.Button
        Me.Btn_Optionen = New System.Windows.Forms.Button
        Me.Btn_Abgabebedingungen = New System.Windows.Forms.Button
        Me.Pnl_Allgemeines = New System.Windows.Forms.Panel
        Me.Pnl_Logos = New System.Windows.Forms.Panel
        Me.Pnl_Layout = New System.Windows.Forms.Panel
        Me.Pnl_Optionen = New System.Windows.Forms.Panel
        Me.Btn_Individuelles = New System.Windows.Forms.Button
        Me.Pnl_Abgabebedingungen = New System.Windows.Forms.Panel
        Me.Pnl_Sonderanpassungen = New System.Windows.Forms.Panel
        Me.CB_UpdateS = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TB_Waehrung = New System.Windows.Forms.TextBox
        Me.CB_StatNormal = New System.Windows.Forms.CheckBox
        CType(Me.PB_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Stempel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Watermark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_BannerD.SuspendLayout()
        Me.Pnl_Farbig.SuspendLayout()
        CType(Me.PB_HG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_HG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_P1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Allgemeines.SuspendLayout()
        Me.Pnl_Logos.SuspendLayout()
        Me.Pnl_Layout.SuspendLayout()
        Me.Pnl_Optionen.SuspendLayout()
        Me.Pnl_Abgabebedingungen.SuspendLayout()
        Me.Pnl_Sonderanpassungen.SuspendLayout()
        Me.SuspendLayout()
        '
        'TB_Firma
        '
        Me.TB_Firma.Location = New System.Drawing.Point(68, 21)
        Me.TB_Firma.Name = "TB_Firma"
        Me.TB_Firma.Size = New System.Drawing.Size(233, 20)
        Me.TB_Firma.TabIndex = 0
        '
        'TB_Name1
        '
        Me.TB_Name1.Location = New System.Drawing.Point(68, 47)
        Me.TB_Name1.Name = "TB_Name1"
        Me.TB_Name1.Size = New System.Drawing.Size(233, 20)
        Me.TB_Name1.TabIndex = 1
        '
        'TB_StrNr
        '
        Me.TB_StrNr.Location = New System.Drawing.Point(68, 73)
        Me.TB_StrNr.Name = "TB_StrNr"
        Me.TB_StrNr.Size = New System.Drawing.Size(233, 20)
        Me.TB_StrNr.TabIndex = 2
        '
        'TB_PLZORt
        '
        Me.TB_PLZORt.Location = New System.Drawing.Point(68, 99)
        Me.TB_PLZORt.Name = "TB_PLZORt"
        Me.TB_PLZORt.Size = New System.Drawing.Size(258, 20)
        Me.TB_PLZORt.TabIndex = 3
        '
        'Firma
        '
        Me.Firma.AutoSize = True
        Me.Firma.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Firma.Location = New System.Drawing.Point(2, 24)
        Me.Firma.Name = "Firma"
        Me.Firma.Size = New System.Drawing.Size(32, 13)
        Me.Firma.TabIndex = 4
        Me.Firma.Text = "Firma"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(2, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(2, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Straße / Nr."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(2, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "PLZ / Ort"
        '
        'PB_Logo
        '
        Me.PB_Logo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Logo.Location = New System.Drawing.Point(14, 23)
        Me.PB_Logo.Name = "PB_Logo"
        Me.PB_Logo.Size = New System.Drawing.Size(115, 98)
        Me.PB_Logo.TabIndex = 8
        Me.PB_Logo.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(46, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Logo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(447, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Stempel"
        '
        'PB_Stempel
        '
        Me.PB_Stempel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Stempel.Location = New System.Drawing.Point(413, 27)
        Me.PB_Stempel.Name = "PB_Stempel"
        Me.PB_Stempel.Size = New System.Drawing.Size(115, 98)
        Me.PB_Stempel.TabIndex = 11
        Me.PB_Stempel.TabStop = False
        '
        'TB_Tel
        '
        Me.TB_Tel.Location = New System.Drawing.Point(68, 125)
        Me.TB_Tel.Name = "TB_Tel"
        Me.TB_Tel.Size = New System.Drawing.Size(258, 20)
        Me.TB_Tel.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(2, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Telefon"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(571, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Wasserzeichen"
        '
        'PB_Watermark
        '
        Me.PB_Watermark.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Watermark.Location = New System.Drawing.Point(556, 27)
        Me.PB_Watermark.Name = "PB_Watermark"
        Me.PB_Watermark.Size = New System.Drawing.Size(115, 98)
        Me.PB_Watermark.TabIndex = 15
        Me.PB_Watermark.TabStop = False
        '
        'Btn_logo
        '
        Me.Btn_logo.Location = New System.Drawing.Point(14, 124)
        Me.Btn_logo.Name = "Btn_logo"
        Me.Btn_logo.Size = New System.Drawing.Size(75, 23)
        Me.Btn_logo.TabIndex = 8
        Me.Btn_logo.Text = "..."
        Me.Btn_logo.UseVisualStyleBackColor = True
        '
        'Btn_Stempel
        '
        Me.Btn_Stempel.Location = New System.Drawing.Point(413, 128)
        Me.Btn_Stempel.Name = "Btn_Stempel"
        Me.Btn_Stempel.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Stempel.TabIndex = 10
        Me.Btn_Stempel.Text = "..."
        Me.Btn_Stempel.UseVisualStyleBackColor = True
        '
        'Btn_Watermark
        '
        Me.Btn_Watermark.Location = New System.Drawing.Point(556, 129)
        Me.Btn_Watermark.Name = "Btn_Watermark"
        Me.Btn_Watermark.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Watermark.TabIndex = 11
        Me.Btn_Watermark.Text = "..."
        Me.Btn_Watermark.UseVisualStyleBackColor = True
        '
        'RTB_Abgabe
        '
        Me.RTB_Abgabe.Location = New System.Drawing.Point(11, 28)
        Me.RTB_Abgabe.MaxLength = 1650
        Me.RTB_Abgabe.Name = "RTB_Abgabe"
        Me.RTB_Abgabe.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RTB_Abgabe.Size = New System.Drawing.Size(618, 154)
        Me.RTB_Abgabe.TabIndex = 7
        Me.RTB_Abgabe.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Abgabebedingungen (max. 1650 Zeichen)"
        '
        'Btn_Speichern
        '
        Me.Btn_Speichern.Location = New System.Drawing.Point(763, 360)
        Me.Btn_Speichern.Name = "Btn_Speichern"
        Me.Btn_Speichern.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Speichern.TabIndex = 12
        Me.Btn_Speichern.Text = "Speichern"
        Me.Btn_Speichern.UseVisualStyleBackColor = True
        '
        'TB_eMail
        '
        Me.TB_eMail.Location = New System.Drawing.Point(68, 151)
        Me.TB_eMail.Name = "TB_eMail"
        Me.TB_eMail.Size = New System.Drawing.Size(258, 20)
        Me.TB_eMail.TabIndex = 5
        '
        'TB_Homepage
        '
        Me.TB_Homepage.Location = New System.Drawing.Point(68, 177)
        Me.TB_Homepage.Name = "TB_Homepage"
        Me.TB_Homepage.Size = New System.Drawing.Size(258, 20)
        Me.TB_Homepage.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(2, 154)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "e-Mail"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(2, 180)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Homepage"
        '
        'Btn_exit
        '
        Me.Btn_exit.Location = New System.Drawing.Point(763, 389)
        Me.Btn_exit.Name = "Btn_exit"
        Me.Btn_exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_exit.TabIndex = 13
        Me.Btn_exit.Text = "Beenden"
        Me.Btn_exit.UseVisualStyleBackColor = True
        '
        'CB_Banner
        '
        Me.CB_Banner.AutoSize = True
        Me.CB_Banner.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Banner.Location = New System.Drawing.Point(14, 152)
        Me.CB_Banner.Name = "CB_Banner"
        Me.CB_Banner.Size = New System.Drawing.Size(118, 17)
        Me.CB_Banner.TabIndex = 9
        Me.CB_Banner.Text = "als Banner drucken"
        Me.CB_Banner.UseVisualStyleBackColor = False
        '
        'CB_Futter
        '
        Me.CB_Futter.AutoSize = True
        Me.CB_Futter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Futter.Location = New System.Drawing.Point(7, 28)
        Me.CB_Futter.Name = "CB_Futter"
        Me.CB_Futter.Size = New System.Drawing.Size(235, 17)
        Me.CB_Futter.TabIndex = 26
        Me.CB_Futter.Text = "Fütterungsliste beim Programmstart anzeigen"
        Me.CB_Futter.UseVisualStyleBackColor = False
        '
        'Lbl_Counter
        '
        Me.Lbl_Counter.AutoSize = True
        Me.Lbl_Counter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Counter.Location = New System.Drawing.Point(441, 9)
        Me.Lbl_Counter.Name = "Lbl_Counter"
        Me.Lbl_Counter.Size = New System.Drawing.Size(49, 13)
        Me.Lbl_Counter.TabIndex = 28
        Me.Lbl_Counter.Text = "Zeichen:"
        '
        'TB_Count
        '
        Me.TB_Count.Enabled = False
        Me.TB_Count.Location = New System.Drawing.Point(493, 5)
        Me.TB_Count.Name = "TB_Count"
        Me.TB_Count.Size = New System.Drawing.Size(37, 20)
        Me.TB_Count.TabIndex = 29
        '
        'Btn_LeerLogo
        '
        Me.Btn_LeerLogo.Location = New System.Drawing.Point(93, 124)
        Me.Btn_LeerLogo.Name = "Btn_LeerLogo"
        Me.Btn_LeerLogo.Size = New System.Drawing.Size(39, 23)
        Me.Btn_LeerLogo.TabIndex = 30
        Me.Btn_LeerLogo.Text = "Leer"
        Me.Btn_LeerLogo.UseVisualStyleBackColor = True
        '
        'Btn_LeerStempel
        '
        Me.Btn_LeerStempel.Location = New System.Drawing.Point(489, 128)
        Me.Btn_LeerStempel.Name = "Btn_LeerStempel"
        Me.Btn_LeerStempel.Size = New System.Drawing.Size(39, 23)
        Me.Btn_LeerStempel.TabIndex = 31
        Me.Btn_LeerStempel.Text = "Leer"
        Me.Btn_LeerStempel.UseVisualStyleBackColor = True
        '
        'Btn_LeerWasserzeichen
        '
        Me.Btn_LeerWasserzeichen.Location = New System.Drawing.Point(632, 129)
        Me.Btn_LeerWasserzeichen.Name = "Btn_LeerWasserzeichen"
        Me.Btn_LeerWasserzeichen.Size = New System.Drawing.Size(39, 23)
        Me.Btn_LeerWasserzeichen.TabIndex = 32
        Me.Btn_LeerWasserzeichen.Text = "Leer"
        Me.Btn_LeerWasserzeichen.UseVisualStyleBackColor = True
        '
        'TB_Breite
        '
        Me.TB_Breite.Location = New System.Drawing.Point(81, 4)
        Me.TB_Breite.Name = "TB_Breite"
        Me.TB_Breite.Size = New System.Drawing.Size(44, 20)
        Me.TB_Breite.TabIndex = 33
        '
        'TB_Hoehe
        '
        Me.TB_Hoehe.Location = New System.Drawing.Point(141, 4)
        Me.TB_Hoehe.Name = "TB_Hoehe"
        Me.TB_Hoehe.Size = New System.Drawing.Size(44, 20)
        Me.TB_Hoehe.TabIndex = 34
        '
        'Lbl_BxH
        '
        Me.Lbl_BxH.AutoSize = True
        Me.Lbl_BxH.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_BxH.Location = New System.Drawing.Point(4, 7)
        Me.Lbl_BxH.Name = "Lbl_BxH"
        Me.Lbl_BxH.Size = New System.Drawing.Size(71, 13)
        Me.Lbl_BxH.TabIndex = 35
        Me.Lbl_BxH.Text = "Breite x Höhe"
        '
        'Lbl_X
        '
        Me.Lbl_X.AutoSize = True
        Me.Lbl_X.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_X.Location = New System.Drawing.Point(127, 7)
        Me.Lbl_X.Name = "Lbl_X"
        Me.Lbl_X.Size = New System.Drawing.Size(12, 13)
        Me.Lbl_X.TabIndex = 36
        Me.Lbl_X.Text = "x"
        '
        'Pnl_BannerD
        '
        Me.Pnl_BannerD.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_BannerD.Controls.Add(Me.Label18)
        Me.Pnl_BannerD.Controls.Add(Me.Label12)
        Me.Pnl_BannerD.Controls.Add(Me.TB_Breite)
        Me.Pnl_BannerD.Controls.Add(Me.Lbl_X)
        Me.Pnl_BannerD.Controls.Add(Me.TB_Hoehe)
        Me.Pnl_BannerD.Controls.Add(Me.Lbl_BxH)
        Me.Pnl_BannerD.Location = New System.Drawing.Point(138, 126)
        Me.Pnl_BannerD.Name = "Pnl_BannerD"
        Me.Pnl_BannerD.Size = New System.Drawing.Size(215, 41)
        Me.Pnl_BannerD.TabIndex = 37
        Me.Pnl_BannerD.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(6, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(152, 12)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "maximal 17cm Breite und 3cm Höhe"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(191, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 13)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "cm"
        '
        'CB_Drucker
        '
        Me.CB_Drucker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Drucker.FormattingEnabled = True
        Me.CB_Drucker.Location = New System.Drawing.Point(151, 214)
        Me.CB_Drucker.Name = "CB_Drucker"
        Me.CB_Drucker.Size = New System.Drawing.Size(175, 21)
        Me.CB_Drucker.TabIndex = 38
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(3, 217)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(142, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Drucker Datenblatt/Formular"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(3, 244)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(121, 13)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "Drucker Schilder/Boxen"
        '
        'CB_Drucker2
        '
        Me.CB_Drucker2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Drucker2.FormattingEnabled = True
        Me.CB_Drucker2.Location = New System.Drawing.Point(151, 241)
        Me.CB_Drucker2.Name = "CB_Drucker2"
        Me.CB_Drucker2.Size = New System.Drawing.Size(175, 21)
        Me.CB_Drucker2.TabIndex = 41
        '
        'RB_Deaktiv
        '
        Me.RB_Deaktiv.AutoSize = True
        Me.RB_Deaktiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Deaktiv.Checked = True
        Me.RB_Deaktiv.ForeColor = System.Drawing.Color.Red
        Me.RB_Deaktiv.Location = New System.Drawing.Point(6, 140)
        Me.RB_Deaktiv.Name = "RB_Deaktiv"
        Me.RB_Deaktiv.Size = New System.Drawing.Size(74, 17)
        Me.RB_Deaktiv.TabIndex = 44
        Me.RB_Deaktiv.TabStop = True
        Me.RB_Deaktiv.Text = "deaktiviert"
        Me.RB_Deaktiv.UseVisualStyleBackColor = False
        '
        'RB_Aktiv
        '
        Me.RB_Aktiv.AutoSize = True
        Me.RB_Aktiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Aktiv.ForeColor = System.Drawing.Color.Green
        Me.RB_Aktiv.Location = New System.Drawing.Point(6, 117)
        Me.RB_Aktiv.Name = "RB_Aktiv"
        Me.RB_Aktiv.Size = New System.Drawing.Size(62, 17)
        Me.RB_Aktiv.TabIndex = 45
        Me.RB_Aktiv.Text = "aktiviert"
        Me.RB_Aktiv.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(3, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(164, 13)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "Autostartfunktion (Fütterungsliste)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(138, 1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Ihre Angaben:"
        '
        'TB_BisAnzahl
        '
        Me.TB_BisAnzahl.Enabled = False
        Me.TB_BisAnzahl.Location = New System.Drawing.Point(559, 5)
        Me.TB_BisAnzahl.Name = "TB_BisAnzahl"
        Me.TB_BisAnzahl.Size = New System.Drawing.Size(37, 20)
        Me.TB_BisAnzahl.TabIndex = 48
        Me.TB_BisAnzahl.Text = "1650"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(532, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 13)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "von"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(57, 138)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(86, 13)
        Me.Label17.TabIndex = 51
        Me.Label17.Text = "Hintergrundfarbe"
        Me.Label17.Visible = False
        '
        'CB_BackImage
        '
        Me.CB_BackImage.AutoSize = True
        Me.CB_BackImage.Enabled = False
        Me.CB_BackImage.Location = New System.Drawing.Point(27, 162)
        Me.CB_BackImage.Name = "CB_BackImage"
        Me.CB_BackImage.Size = New System.Drawing.Size(236, 17)
        Me.CB_BackImage.TabIndex = 52
        Me.CB_BackImage.Text = "Wasserzeichen als Hintergrundbild benutzen"
        Me.CB_BackImage.UseVisualStyleBackColor = True
        Me.CB_BackImage.Visible = False
        '
        'Btn_ColorBackRGB
        '
        Me.Btn_ColorBackRGB.Location = New System.Drawing.Point(149, 133)
        Me.Btn_ColorBackRGB.Name = "Btn_ColorBackRGB"
        Me.Btn_ColorBackRGB.Size = New System.Drawing.Size(75, 23)
        Me.Btn_ColorBackRGB.TabIndex = 53
        Me.Btn_ColorBackRGB.Text = "Hintergrundfarbe"
        Me.Btn_ColorBackRGB.UseVisualStyleBackColor = True
        Me.Btn_ColorBackRGB.Visible = False
        '
        'CB_Farbig
        '
        Me.CB_Farbig.AutoSize = True
        Me.CB_Farbig.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Farbig.Location = New System.Drawing.Point(7, 2)
        Me.CB_Farbig.Name = "CB_Farbig"
        Me.CB_Farbig.Size = New System.Drawing.Size(162, 17)
        Me.CB_Farbig.TabIndex = 54
        Me.CB_Farbig.Text = "Gechlechter farbig markieren"
        Me.CB_Farbig.UseVisualStyleBackColor = False
        '
        'Pnl_Farbig
        '
        Me.Pnl_Farbig.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Farbig.Controls.Add(Me.Label21)
        Me.Pnl_Farbig.Controls.Add(Me.CB_Farbig001)
        Me.Pnl_Farbig.Controls.Add(Me.Label20)
        Me.Pnl_Farbig.Controls.Add(Me.CB_Farbig10)
        Me.Pnl_Farbig.Controls.Add(Me.Label19)
        Me.Pnl_Farbig.Controls.Add(Me.CB_Farbig01)
        Me.Pnl_Farbig.Location = New System.Drawing.Point(7, 20)
        Me.Pnl_Farbig.Name = "Pnl_Farbig"
        Me.Pnl_Farbig.Size = New System.Drawing.Size(156, 90)
        Me.Pnl_Farbig.TabIndex = 55
        Me.Pnl_Farbig.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "0.0.1"
        '
        'CB_Farbig001
        '
        Me.CB_Farbig001.FormattingEnabled = True
        Me.CB_Farbig001.Items.AddRange(New Object() {"Schwarz", "Blau", "Rot", "Gelb", "Grün", "Rosa", "Orange", "Khaki", "Hellblau", "Lila", "Braun"})
        Me.CB_Farbig001.Location = New System.Drawing.Point(40, 61)
        Me.CB_Farbig001.Name = "CB_Farbig001"
        Me.CB_Farbig001.Size = New System.Drawing.Size(113, 21)
        Me.CB_Farbig001.TabIndex = 4
        Me.CB_Farbig001.Text = "Schwarz"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 37)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "1.0"
        '
        'CB_Farbig10
        '
        Me.CB_Farbig10.FormattingEnabled = True
        Me.CB_Farbig10.Items.AddRange(New Object() {"Schwarz", "Blau", "Rot", "Gelb", "Grün", "Rosa", "Orange", "Khaki", "Hellblau", "Lila", "Braun"})
        Me.CB_Farbig10.Location = New System.Drawing.Point(40, 34)
        Me.CB_Farbig10.Name = "CB_Farbig10"
        Me.CB_Farbig10.Size = New System.Drawing.Size(113, 21)
        Me.CB_Farbig10.TabIndex = 2
        Me.CB_Farbig10.Text = "Schwarz"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "0.1"
        '
        'CB_Farbig01
        '
        Me.CB_Farbig01.FormattingEnabled = True
        Me.CB_Farbig01.Items.AddRange(New Object() {"Schwarz", "Blau", "Rot", "Gelb", "Grün", "Rosa", "Orange", "Khaki", "Hellblau", "Lila", "Braun"})
        Me.CB_Farbig01.Location = New System.Drawing.Point(40, 9)
        Me.CB_Farbig01.Name = "CB_Farbig01"
        Me.CB_Farbig01.Size = New System.Drawing.Size(113, 21)
        Me.CB_Farbig01.TabIndex = 0
        Me.CB_Farbig01.Text = "Schwarz"
        '
        'CB_Autosave
        '
        Me.CB_Autosave.AutoSize = True
        Me.CB_Autosave.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Autosave.Checked = True
        Me.CB_Autosave.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Autosave.Location = New System.Drawing.Point(7, 5)
        Me.CB_Autosave.Name = "CB_Autosave"
        Me.CB_Autosave.Size = New System.Drawing.Size(225, 17)
        Me.CB_Autosave.TabIndex = 56
        Me.CB_Autosave.Text = "Automatisches Speichern der Änderungen"
        Me.CB_Autosave.UseVisualStyleBackColor = False
        '
        'Btn_HG1
        '
        Me.Btn_HG1.Location = New System.Drawing.Point(191, 20)
        Me.Btn_HG1.Name = "Btn_HG1"
        Me.Btn_HG1.Size = New System.Drawing.Size(75, 23)
        Me.Btn_HG1.TabIndex = 57
        Me.Btn_HG1.Text = "Farbe 1"
        Me.Btn_HG1.UseVisualStyleBackColor = True
        '
        'Btn_HG2
        '
        Me.Btn_HG2.Location = New System.Drawing.Point(191, 43)
        Me.Btn_HG2.Name = "Btn_HG2"
        Me.Btn_HG2.Size = New System.Drawing.Size(75, 23)
        Me.Btn_HG2.TabIndex = 58
        Me.Btn_HG2.Text = "Farbe 2"
        Me.Btn_HG2.UseVisualStyleBackColor = True
        '
        'Lbl_Farbe1
        '
        Me.Lbl_Farbe1.AutoSize = True
        Me.Lbl_Farbe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Farbe1.Location = New System.Drawing.Point(270, 25)
        Me.Lbl_Farbe1.Name = "Lbl_Farbe1"
        Me.Lbl_Farbe1.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_Farbe1.TabIndex = 59
        Me.Lbl_Farbe1.Text = "Farbe1"
        '
        'Lbl_Farbe2
        '
        Me.Lbl_Farbe2.AutoSize = True
        Me.Lbl_Farbe2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Farbe2.Location = New System.Drawing.Point(270, 48)
        Me.Lbl_Farbe2.Name = "Lbl_Farbe2"
        Me.Lbl_Farbe2.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_Farbe2.TabIndex = 60
        Me.Lbl_Farbe2.Text = "Farbe2"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(188, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(126, 13)
        Me.Label22.TabIndex = 61
        Me.Label22.Text = "Hintergrundfarbe/-verlauf"
        '
        'TB_Gatt
        '
        Me.TB_Gatt.Location = New System.Drawing.Point(133, 133)
        Me.TB_Gatt.MaxLength = 20
        Me.TB_Gatt.Name = "TB_Gatt"
        Me.TB_Gatt.Size = New System.Drawing.Size(132, 20)
        Me.TB_Gatt.TabIndex = 62
        '
        'Lbl_GattungT
        '
        Me.Lbl_GattungT.AutoSize = True
        Me.Lbl_GattungT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_GattungT.Location = New System.Drawing.Point(4, 136)
        Me.Lbl_GattungT.Name = "Lbl_GattungT"
        Me.Lbl_GattungT.Size = New System.Drawing.Size(123, 13)
        Me.Lbl_GattungT.TabIndex = 63
        Me.Lbl_GattungT.Text = "Feld-/Menübezeichnung"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(4, 159)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(251, 13)
        Me.Label23.TabIndex = 64
        Me.Label23.Text = "ändert den angezeigten Text für Gattung (Standard)"
        '
        'CB_Futterbestand
        '
        Me.CB_Futterbestand.AutoSize = True
        Me.CB_Futterbestand.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Futterbestand.Location = New System.Drawing.Point(288, 28)
        Me.CB_Futterbestand.Name = "CB_Futterbestand"
        Me.CB_Futterbestand.Size = New System.Drawing.Size(160, 17)
        Me.CB_Futterbestand.TabIndex = 65
        Me.CB_Futterbestand.Text = "Futtertierbestände verwalten"
        Me.CB_Futterbestand.UseVisualStyleBackColor = False
        '
        'Btn_Verpaarung
        '
        Me.Btn_Verpaarung.Location = New System.Drawing.Point(437, 24)
        Me.Btn_Verpaarung.Name = "Btn_Verpaarung"
        Me.Btn_Verpaarung.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Verpaarung.TabIndex = 66
        Me.Btn_Verpaarung.Text = "Farbe"
        Me.Btn_Verpaarung.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(434, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(110, 13)
        Me.Label24.TabIndex = 67
        Me.Label24.Text = "Textfarbe Verpaarung"
        '
        'Lbl_Verpaarung
        '
        Me.Lbl_Verpaarung.AutoSize = True
        Me.Lbl_Verpaarung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Verpaarung.Location = New System.Drawing.Point(434, 50)
        Me.Lbl_Verpaarung.Name = "Lbl_Verpaarung"
        Me.Lbl_Verpaarung.Size = New System.Drawing.Size(34, 13)
        Me.Lbl_Verpaarung.TabIndex = 68
        Me.Lbl_Verpaarung.Text = "Farbe"
        '
        'CB_GI
        '
        Me.CB_GI.AutoSize = True
        Me.CB_GI.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_GI.Location = New System.Drawing.Point(288, 5)
        Me.CB_GI.Name = "CB_GI"
        Me.CB_GI.Size = New System.Drawing.Size(212, 17)
        Me.CB_GI.TabIndex = 69
        Me.CB_GI.Text = "Gattungen ignorieren bei Verpaarungen"
        Me.CB_GI.UseVisualStyleBackColor = False
        '
        'PB_HG1
        '
        Me.PB_HG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_HG1.Location = New System.Drawing.Point(396, 21)
        Me.PB_HG1.Name = "PB_HG1"
        Me.PB_HG1.Size = New System.Drawing.Size(23, 23)
        Me.PB_HG1.TabIndex = 70
        Me.PB_HG1.TabStop = False
        Me.PB_HG1.Visible = False
        '
        'PB_HG2
        '
        Me.PB_HG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_HG2.Location = New System.Drawing.Point(396, 44)
        Me.PB_HG2.Name = "PB_HG2"
        Me.PB_HG2.Size = New System.Drawing.Size(23, 23)
        Me.PB_HG2.TabIndex = 71
        Me.PB_HG2.TabStop = False
        Me.PB_HG2.Visible = False
        '
        'PB_P1
        '
        Me.PB_P1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_P1.Location = New System.Drawing.Point(581, 44)
        Me.PB_P1.Name = "PB_P1"
        Me.PB_P1.Size = New System.Drawing.Size(23, 23)
        Me.PB_P1.TabIndex = 72
        Me.PB_P1.TabStop = False
        Me.PB_P1.Visible = False
        '
        'CB_News
        '
        Me.CB_News.AutoSize = True
        Me.CB_News.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_News.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CB_News.Location = New System.Drawing.Point(288, 51)
        Me.CB_News.Name = "CB_News"
        Me.CB_News.Size = New System.Drawing.Size(121, 17)
        Me.CB_News.TabIndex = 73
        Me.CB_News.Text = "News herunterladen"
        Me.CB_News.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(283, 71)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(213, 12)
        Me.Label25.TabIndex = 74
        Me.Label25.Text = "Es werden bei Programmstart die News von einem"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(276, 85)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(230, 12)
        Me.Label26.TabIndex = 75
        Me.Label26.Text = "FTP-Server abgerufen! Internetverbindung erforderlich!"
        '
        'Btn_Backup
        '
        Me.Btn_Backup.Location = New System.Drawing.Point(106, 275)
        Me.Btn_Backup.Name = "Btn_Backup"
        Me.Btn_Backup.Size = New System.Drawing.Size(31, 23)
        Me.Btn_Backup.TabIndex = 76
        Me.Btn_Backup.Text = "..."
        Me.Btn_Backup.UseVisualStyleBackColor = True
        '
        'Lbl_Backup
        '
        Me.Lbl_Backup.AutoSize = True
        Me.Lbl_Backup.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Backup.Location = New System.Drawing.Point(3, 280)
        Me.Lbl_Backup.Name = "Lbl_Backup"
        Me.Lbl_Backup.Size = New System.Drawing.Size(97, 13)
        Me.Lbl_Backup.TabIndex = 77
        Me.Lbl_Backup.Text = "Backupverzeichnis"
        '
        'RTB_Backup
        '
        Me.RTB_Backup.Location = New System.Drawing.Point(6, 304)
        Me.RTB_Backup.Name = "RTB_Backup"
        Me.RTB_Backup.Size = New System.Drawing.Size(374, 47)
        Me.RTB_Backup.TabIndex = 78
        Me.RTB_Backup.Text = ""
        '
        'TB_RL
        '
        Me.TB_RL.Location = New System.Drawing.Point(244, 175)
        Me.TB_RL.Name = "TB_RL"
        Me.TB_RL.Size = New System.Drawing.Size(28, 20)
        Me.TB_RL.TabIndex = 79
        Me.TB_RL.Text = "0"
        Me.TB_RL.Visible = False
        '
        'LbL_RL
        '
        Me.LbL_RL.AutoSize = True
        Me.LbL_RL.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LbL_RL.Location = New System.Drawing.Point(11, 178)
        Me.LbL_RL.Name = "LbL_RL"
        Me.LbL_RL.Size = New System.Drawing.Size(227, 13)
        Me.LbL_RL.TabIndex = 80
        Me.LbL_RL.Text = "Abstand Banner links im Verkaufsformular (mm)"
        Me.LbL_RL.Visible = False
        '
        'CB_Gewichtausblenden
        '
        Me.CB_Gewichtausblenden.AutoSize = True
        Me.CB_Gewichtausblenden.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Gewichtausblenden.Location = New System.Drawing.Point(7, 51)
        Me.CB_Gewichtausblenden.Name = "CB_Gewichtausblenden"
        Me.CB_Gewichtausblenden.Size = New System.Drawing.Size(217, 17)
        Me.CB_Gewichtausblenden.TabIndex = 81
        Me.CB_Gewichtausblenden.Text = "-> Gewicht<- bei Futtertieren ausblenden"
        Me.CB_Gewichtausblenden.UseVisualStyleBackColor = False
        '
        'Btn_Grundeinstellungen
        '
        Me.Btn_Grundeinstellungen.Location = New System.Drawing.Point(3, 2)
        Me.Btn_Grundeinstellungen.Name = "Btn_Grundeinstellungen"
        Me.Btn_Grundeinstellungen.Size = New System.Drawing.Size(140, 38)
        Me.Btn_Grundeinstellungen.TabIndex = 82
        Me.Btn_Grundeinstellungen.Text = "Grundeinstellungen"
        Me.Btn_Grundeinstellungen.UseVisualStyleBackColor = True
        '
        'Btn_Logos
        '
        Me.Btn_Logos.Location = New System.Drawing.Point(142, 2)
        Me.Btn_Logos.Name = "Btn_Logos"
        Me.Btn_Logos.Size = New System.Drawing.Size(140, 38)
        Me.Btn_Logos.TabIndex = 83
        Me.Btn_Logos.Text = "Logos und Banner"
        Me.Btn_Logos.UseVisualStyleBackColor = True
        '
        'Btn_Farben
        '
        Me.Btn_Farben.Location = New System.Drawing.Point(281, 2)
        Me.Btn_Farben.Name = "Btn_Farben"
        Me.Btn_Farben.Size = New System.Drawing.Size(140, 38)
        Me.Btn_Farben.TabIndex = 84
        Me.Btn_Farben.Text = "Farben und Layout"
        Me.Btn_Farben.UseVisualStyleBackColor = True
        '
        'Btn_Optionen
        '
        Me.Btn_Optionen.Location = New System.Drawing.Point(420, 2)
        Me.Btn_Optionen.Name = "Btn_Optionen"
        Me.Btn_Optionen.Size = New System.Drawing.Size(140, 38)
        Me.Btn_Optionen.TabIndex = 85
        Me.Btn_Optionen.Text = "Optionen"
        Me.Btn_Optionen.UseVisualStyleBackColor = True
        '
        'Btn_Abgabebedingungen
        '
        Me.Btn_Abgabebedingungen.Location = New System.Drawing.Point(559, 2)
        Me.Btn_Abgabebedingungen.Name = "Btn_Abgabebedingungen"
        Me.Btn_Abgabebedingungen.Size = New System.Drawing.Size(140, 38)
        Me.Btn_Abgabebedingungen.TabIndex = 86
        Me.Btn_Abgabebedingungen.Text = "Abgabebedingungen"
        Me.Btn_Abgabebedingungen.UseVisualStyleBackColor = True
        '
        'Pnl_Allgemeines
        '
        Me.Pnl_Allgemeines.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Allgemeines.Controls.Add(Me.Label13)
        Me.Pnl_Allgemeines.Controls.Add(Me.TB_Firma)
        Me.Pnl_Allgemeines.Controls.Add(Me.TB_Name1)
        Me.Pnl_Allgemeines.Controls.Add(Me.TB_StrNr)
        Me.Pnl_Allgemeines.Controls.Add(Me.TB_PLZORt)
        Me.Pnl_Allgemeines.Controls.Add(Me.Firma)
        Me.Pnl_Allgemeines.Controls.Add(Me.Label1)
        Me.Pnl_Allgemeines.Controls.Add(Me.Label2)
        Me.Pnl_Allgemeines.Controls.Add(Me.Label3)
        Me.Pnl_Allgemeines.Controls.Add(Me.RTB_Backup)
        Me.Pnl_Allgemeines.Controls.Add(Me.TB_Tel)
        Me.Pnl_Allgemeines.Controls.Add(Me.Btn_Backup)
        Me.Pnl_Allgemeines.Controls.Add(Me.Lbl_Backup)
        Me.Pnl_Allgemeines.Controls.Add(Me.Label6)
        Me.Pnl_Allgemeines.Controls.Add(Me.TB_eMail)
        Me.Pnl_Allgemeines.Controls.Add(Me.TB_Homepage)
        Me.Pnl_Allgemeines.Controls.Add(Me.Label9)
        Me.Pnl_Allgemeines.Controls.Add(Me.Label10)
        Me.Pnl_Allgemeines.Controls.Add(Me.CB_Drucker)
        Me.Pnl_Allgemeines.Controls.Add(Me.Label11)
        Me.Pnl_Allgemeines.Controls.Add(Me.CB_Drucker2)
        Me.Pnl_Allgemeines.Controls.Add(Me.Label15)
        Me.Pnl_Allgemeines.Location = New System.Drawing.Point(12, 177)
        Me.Pnl_Allgemeines.Name = "Pnl_Allgemeines"
        Me.Pnl_Allgemeines.Size = New System.Drawing.Size(185, 140)
        Me.Pnl_Allgemeines.TabIndex = 87
        '
        'Pnl_Logos
        '
        Me.Pnl_Logos.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Logos.Controls.Add(Me.PB_Watermark)
        Me.Pnl_Logos.Controls.Add(Me.PB_Logo)
        Me.Pnl_Logos.Controls.Add(Me.Label4)
        Me.Pnl_Logos.Controls.Add(Me.Label5)
        Me.Pnl_Logos.Controls.Add(Me.PB_Stempel)
        Me.Pnl_Logos.Controls.Add(Me.Label7)
        Me.Pnl_Logos.Controls.Add(Me.Btn_logo)
        Me.Pnl_Logos.Controls.Add(Me.Btn_Stempel)
        Me.Pnl_Logos.Controls.Add(Me.LbL_RL)
        Me.Pnl_Logos.Controls.Add(Me.Btn_Watermark)
        Me.Pnl_Logos.Controls.Add(Me.TB_RL)
        Me.Pnl_Logos.Controls.Add(Me.CB_Banner)
        Me.Pnl_Logos.Controls.Add(Me.Btn_LeerLogo)
        Me.Pnl_Logos.Controls.Add(Me.Btn_LeerStempel)
        Me.Pnl_Logos.Controls.Add(Me.Btn_LeerWasserzeichen)
        Me.Pnl_Logos.Controls.Add(Me.Pnl_BannerD)
        Me.Pnl_Logos.Location = New System.Drawing.Point(203, 178)
        Me.Pnl_Logos.Name = "Pnl_Logos"
        Me.Pnl_Logos.Size = New System.Drawing.Size(153, 120)
        Me.Pnl_Logos.TabIndex = 88
        Me.Pnl_Logos.Visible = False
        '
        'Pnl_Layout
        '
        Me.Pnl_Layout.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Layout.Controls.Add(Me.Pnl_Farbig)
        Me.Pnl_Layout.Controls.Add(Me.CB_Farbig)
        Me.Pnl_Layout.Controls.Add(Me.Label22)
        Me.Pnl_Layout.Controls.Add(Me.Btn_HG1)
        Me.Pnl_Layout.Controls.Add(Me.Btn_HG2)
        Me.Pnl_Layout.Controls.Add(Me.Lbl_Farbe1)
        Me.Pnl_Layout.Controls.Add(Me.Lbl_Farbe2)
        Me.Pnl_Layout.Controls.Add(Me.Label24)
        Me.Pnl_Layout.Controls.Add(Me.Btn_Verpaarung)
        Me.Pnl_Layout.Controls.Add(Me.Label23)
        Me.Pnl_Layout.Controls.Add(Me.Lbl_GattungT)
        Me.Pnl_Layout.Controls.Add(Me.Lbl_Verpaarung)
        Me.Pnl_Layout.Controls.Add(Me.TB_Gatt)
        Me.Pnl_Layout.Controls.Add(Me.PB_HG1)
        Me.Pnl_Layout.Controls.Add(Me.Btn_ColorBackRGB)
        Me.Pnl_Layout.Controls.Add(Me.PB_HG2)
        Me.Pnl_Layout.Controls.Add(Me.CB_BackImage)
        Me.Pnl_Layout.Controls.Add(Me.PB_P1)
        Me.Pnl_Layout.Controls.Add(Me.Label17)
        Me.Pnl_Layout.Location = New System.Drawing.Point(12, 44)
        Me.Pnl_Layout.Name = "Pnl_Layout"
        Me.Pnl_Layout.Size = New System.Drawing.Size(367, 129)
        Me.Pnl_Layout.TabIndex = 89
        Me.Pnl_Layout.Visible = False
        '
        'Pnl_Optionen
        '
        Me.Pnl_Optionen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Optionen.Controls.Add(Me.CB_Gewichtausblenden)
        Me.Pnl_Optionen.Controls.Add(Me.CB_Futter)
        Me.Pnl_Optionen.Controls.Add(Me.CB_Autosave)
        Me.Pnl_Optionen.Controls.Add(Me.CB_News)
        Me.Pnl_Optionen.Controls.Add(Me.CB_Futterbestand)
        Me.Pnl_Optionen.Controls.Add(Me.CB_GI)
        Me.Pnl_Optionen.Controls.Add(Me.Label25)
        Me.Pnl_Optionen.Controls.Add(Me.Label26)
        Me.Pnl_Optionen.Controls.Add(Me.Label14)
        Me.Pnl_Optionen.Controls.Add(Me.RB_Deaktiv)
        Me.Pnl_Optionen.Controls.Add(Me.RB_Aktiv)
        Me.Pnl_Optionen.Location = New System.Drawing.Point(385, 46)
        Me.Pnl_Optionen.Name = "Pnl_Optionen"
        Me.Pnl_Optionen.Size = New System.Drawing.Size(419, 77)
        Me.Pnl_Optionen.TabIndex = 90
        Me.Pnl_Optionen.Visible = False
        '
        'Btn_Individuelles
        '
        Me.Btn_Individuelles.Location = New System.Drawing.Point(698, 2)
        Me.Btn_Individuelles.Name = "Btn_Individuelles"
        Me.Btn_Individuelles.Size = New System.Drawing.Size(140, 38)
        Me.Btn_Individuelles.TabIndex = 91
        Me.Btn_Individuelles.Text = "Sonderanpassungen"
        Me.Btn_Individuelles.UseVisualStyleBackColor = True
        '
        'Pnl_Abgabebedingungen
        '
        Me.Pnl_Abgabebedingungen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Abgabebedingungen.Controls.Add(Me.RTB_Abgabe)
        Me.Pnl_Abgabebedingungen.Controls.Add(Me.Label8)
        Me.Pnl_Abgabebedingungen.Controls.Add(Me.Lbl_Counter)
        Me.Pnl_Abgabebedingungen.Controls.Add(Me.TB_Count)
        Me.Pnl_Abgabebedingungen.Controls.Add(Me.TB_BisAnzahl)
        Me.Pnl_Abgabebedingungen.Controls.Add(Me.Label16)
        Me.Pnl_Abgabebedingungen.Location = New System.Drawing.Point(391, 129)
        Me.Pnl_Abgabebedingungen.Name = "Pnl_Abgabebedingungen"
        Me.Pnl_Abgabebedingungen.Size = New System.Drawing.Size(178, 163)
        Me.Pnl_Abgabebedingungen.TabIndex = 92
        Me.Pnl_Abgabebedingungen.Visible = False
        '
        'Pnl_Sonderanpassungen
        '
        Me.Pnl_Sonderanpassungen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Sonderanpassungen.Controls.Add(Me.CB_StatNormal)
        Me.Pnl_Sonderanpassungen.Controls.Add(Me.CB_UpdateS)
        Me.Pnl_Sonderanpassungen.Controls.Add(Me.Label27)
        Me.Pnl_Sonderanpassungen.Controls.Add(Me.TB_Waehrung)
        Me.Pnl_Sonderanpassungen.Location = New System.Drawing.Point(593, 128)
        Me.Pnl_Sonderanpassungen.Name = "Pnl_Sonderanpassungen"
        Me.Pnl_Sonderanpassungen.Size = New System.Drawing.Size(233, 226)
        Me.Pnl_Sonderanpassungen.TabIndex = 93
        Me.Pnl_Sonderanpassungen.Visible = False
        '
        'CB_UpdateS
        '
        Me.CB_UpdateS.AutoSize = True
        Me.CB_UpdateS.Checked = True
        Me.CB_UpdateS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_UpdateS.Location = New System.Drawing.Point(6, 36)
        Me.CB_UpdateS.Name = "CB_UpdateS"
        Me.CB_UpdateS.Size = New System.Drawing.Size(242, 17)
        Me.CB_UpdateS.TabIndex = 2
        Me.CB_UpdateS.Text = "Automatisch nach Programm-Updates suchen"
        Me.CB_UpdateS.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 11)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(96, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Währung / Symbol"
        '
        'TB_Waehrung
        '
        Me.TB_Waehrung.Location = New System.Drawing.Point(107, 8)
        Me.TB_Waehrung.MaxLength = 4
        Me.TB_Waehrung.Name = "TB_Waehrung"
        Me.TB_Waehrung.Size = New System.Drawing.Size(31, 20)
        Me.TB_Waehrung.TabIndex = 0
        Me.TB_Waehrung.Text = "€"
        '
        'CB_StatNormal
        '
        Me.CB_StatNormal.AutoSize = True
        Me.CB_StatNormal.Location = New System.Drawing.Point(6, 61)
        Me.CB_StatNormal.Name = "CB_StatNormal"
        Me.CB_StatNormal.Size = New System.Drawing.Size(313, 17)
        Me.CB_StatNormal.TabIndex = 3
        Me.CB_StatNormal.Text = "Drucken Fütterungsliste -> Status nicht ""Normal"" ausblenden"
        Me.CB_StatNormal.UseVisualStyleBackColor = True
        '
        'Optionen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 413)
        Me.Controls.Add(Me.Pnl_Sonderanpassungen)
        Me.Controls.Add(Me.Pnl_Abgabebedingungen)
        Me.Controls.Add(Me.Btn_Individuelles)
        Me.Controls.Add(Me.Pnl_Optionen)
        Me.Controls.Add(Me.Pnl_Layout)
        Me.Controls.Add(Me.Pnl_Logos)
        Me.Controls.Add(Me.Pnl_Allgemeines)
        Me.Controls.Add(Me.Btn_Abgabebedingungen)
        Me.Controls.Add(Me.Btn_Optionen)
        Me.Controls.Add(Me.Btn_Farben)
        Me.Controls.Add(Me.Btn_Logos)
        Me.Controls.Add(Me.Btn_Grundeinstellungen)
        Me.Controls.Add(Me.Btn_exit)
        Me.Controls.Add(Me.Btn_Speichern)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Optionen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grundeinstellungen"
        CType(Me.PB_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Stempel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Watermark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_BannerD.ResumeLayout(False)
        Me.Pnl_BannerD.PerformLayout()
        Me.Pnl_Farbig.ResumeLayout(False)
        Me.Pnl_Farbig.PerformLayout()
        CType(Me.PB_HG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_HG2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_P1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Allgemeines.ResumeLayout(False)
        Me.Pnl_Allgemeines.PerformLayout()
        Me.Pnl_Logos.ResumeLayout(False)
        Me.Pnl_Logos.PerformLayout()
        Me.Pnl_Layout.ResumeLayout(False)
        Me.Pnl_Layout.PerformLayout()
        Me.Pnl_Optionen.ResumeLayout(False)
        Me.Pnl_Optionen.PerformLayout()
        Me.Pnl_Abgabebedingungen.ResumeLayout(False)
        Me.Pnl_Abgabebedingungen.PerformLayout()
        Me.Pnl_Sonderanpassungen.ResumeLayout(False)
        Me.Pnl_Sonderanpassungen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TB_Firma As System.Windows.Forms.TextBox
    Friend WithEvents TB_Name1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_StrNr As System.Windows.Forms.TextBox
    Friend WithEvents TB_PLZORt As System.Windows.Forms.TextBox
    Friend WithEvents Firma As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PB_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PB_Stempel As System.Windows.Forms.PictureBox
    Friend WithEvents TB_Tel As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PB_Watermark As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_logo As System.Windows.Forms.Button
    Friend WithEvents Btn_Stempel As System.Windows.Forms.Button
    Friend WithEvents Btn_Watermark As System.Windows.Forms.Button
    Friend WithEvents RTB_Abgabe As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents OFD_Logo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OFD_Stempel As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OFD_Watermark As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Btn_Speichern As System.Windows.Forms.Button
    Friend WithEvents TB_eMail As System.Windows.Forms.TextBox
    Friend WithEvents TB_Homepage As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Btn_exit As System.Windows.Forms.Button
    Friend WithEvents CB_Banner As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Futter As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_Counter As System.Windows.Forms.Label
    Friend WithEvents TB_Count As System.Windows.Forms.TextBox
    Friend WithEvents Btn_LeerLogo As System.Windows.Forms.Button
    Friend WithEvents Btn_LeerStempel As System.Windows.Forms.Button
    Friend WithEvents Btn_LeerWasserzeichen As System.Windows.Forms.Button
    Friend WithEvents TB_Breite As System.Windows.Forms.TextBox
    Friend WithEvents TB_Hoehe As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_BxH As System.Windows.Forms.Label
    Friend WithEvents Lbl_X As System.Windows.Forms.Label
    Friend WithEvents Pnl_BannerD As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CB_Drucker As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CB_Drucker2 As System.Windows.Forms.ComboBox
    Friend WithEvents RB_Deaktiv As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Aktiv As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB_BisAnzahl As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CB_BackImage As System.Windows.Forms.CheckBox
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Btn_ColorBackRGB As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CB_Farbig As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_Farbig As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CB_Farbig10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CB_Farbig01 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CB_Farbig001 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Autosave As System.Windows.Forms.CheckBox
    Friend WithEvents CD_H1 As System.Windows.Forms.ColorDialog
    Friend WithEvents CD_H2 As System.Windows.Forms.ColorDialog
End Class
