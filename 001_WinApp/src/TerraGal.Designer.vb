<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TerraGal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TerraGal))
        Me.Btn_Beenden = New System.Windows.Forms.Button
        Me.OFD_Picture01 = New System.Windows.Forms.OpenFileDialog
        Me.Btn_Delete_all = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.RTB_Snake08 = New System.Windows.Forms.RichTextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TB2_Snake08 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TB1_Snake08 = New System.Windows.Forms.TextBox
        Me.PB_Snake08 = New System.Windows.Forms.PictureBox
        Me.Btn_Picture08 = New System.Windows.Forms.Button
        Me.Btn_PB_Clear08 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.RTB_Snake07 = New System.Windows.Forms.RichTextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TB2_Snake07 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TB1_Snake07 = New System.Windows.Forms.TextBox
        Me.PB_Snake07 = New System.Windows.Forms.PictureBox
        Me.Btn_Picture07 = New System.Windows.Forms.Button
        Me.Btn_PB_Clear07 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.RTB_Snake06 = New System.Windows.Forms.RichTextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.TB2_Snake06 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TB1_Snake06 = New System.Windows.Forms.TextBox
        Me.PB_Snake06 = New System.Windows.Forms.PictureBox
        Me.Btn_Picture06 = New System.Windows.Forms.Button
        Me.Btn_PB_Clear06 = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.RTB_Snake05 = New System.Windows.Forms.RichTextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TB2_Snake05 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TB1_Snake05 = New System.Windows.Forms.TextBox
        Me.PB_Snake05 = New System.Windows.Forms.PictureBox
        Me.Btn_Picture05 = New System.Windows.Forms.Button
        Me.Btn_PB_Clear05 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.RTB_Snake04 = New System.Windows.Forms.RichTextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TT_Galerie = New System.Windows.Forms.ToolTip(Me.components)
        Me.PB_Snake04 = New System.Windows.Forms.PictureBox
        Me.Btn_Picture04 = New System.Windows.Forms.Button
        Me.Btn_PB_Clear04 = New System.Windows.Forms.Button
        Me.PB_Snake03 = New System.Windows.Forms.PictureBox
        Me.Btn_Picture03 = New System.Windows.Forms.Button
        Me.Btn_PB_Clear03 = New System.Windows.Forms.Button
        Me.PB_Snake02 = New System.Windows.Forms.PictureBox
        Me.Btn_Picture02 = New System.Windows.Forms.Button
        Me.Btn_PB_Clear02 = New System.Windows.Forms.Button
        Me.PB_Snake01 = New System.Windows.Forms.PictureBox
        Me.Btn_Picture01 = New System.Windows.Forms.Button
        Me.Btn_PB_Clear01 = New System.Windows.Forms.Button
        Me.TB2_Snake04 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TB1_Snake04 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.RTB_Snake03 = New System.Windows.Forms.RichTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TB2_Snake03 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TB1_Snake03 = New System.Windows.Forms.TextBox
        Me.Lbl_2 = New System.Windows.Forms.Label
        Me.RTB_Snake02 = New System.Windows.Forms.RichTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TB2_Snake02 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TB1_Snake02 = New System.Windows.Forms.TextBox
        Me.Lbl_1 = New System.Windows.Forms.Label
        Me.RTB_Snake01 = New System.Windows.Forms.RichTextBox
        Me.Btn_Speichern = New System.Windows.Forms.Button
        Me.Lbl_Path01 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB2_Snake01 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TB1_Snake01 = New System.Windows.Forms.TextBox
        CType(Me.PB_Snake08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_Beenden
        '
        Me.Btn_Beenden.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Beenden.Location = New System.Drawing.Point(848, 584)
        Me.Btn_Beenden.Name = "Btn_Beenden"
        Me.Btn_Beenden.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Beenden.TabIndex = 1086
        Me.Btn_Beenden.Text = "Beenden"
        Me.Btn_Beenden.UseVisualStyleBackColor = False
        '
        'Btn_Delete_all
        '
        Me.Btn_Delete_all.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Delete_all.Location = New System.Drawing.Point(848, 5)
        Me.Btn_Delete_all.Name = "Btn_Delete_all"
        Me.Btn_Delete_all.Size = New System.Drawing.Size(75, 48)
        Me.Btn_Delete_all.TabIndex = 1085
        Me.Btn_Delete_all.Text = "Alle Daten löschen"
        Me.Btn_Delete_all.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(673, 321)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 16)
        Me.Label14.TabIndex = 1084
        Me.Label14.Text = "8"
        '
        'RTB_Snake08
        '
        Me.RTB_Snake08.Enabled = False
        Me.RTB_Snake08.Location = New System.Drawing.Point(644, 559)
        Me.RTB_Snake08.Name = "RTB_Snake08"
        Me.RTB_Snake08.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake08.TabIndex = 1083
        Me.RTB_Snake08.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(613, 561)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 1082
        Me.Label15.Text = "Pfad"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(613, 536)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 13)
        Me.Label16.TabIndex = 1081
        Me.Label16.Text = "Info"
        '
        'TB2_Snake08
        '
        Me.TB2_Snake08.Location = New System.Drawing.Point(644, 533)
        Me.TB2_Snake08.Name = "TB2_Snake08"
        Me.TB2_Snake08.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake08.TabIndex = 1080
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(613, 510)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 13)
        Me.Label17.TabIndex = 1079
        Me.Label17.Text = "Info"
        '
        'TB1_Snake08
        '
        Me.TB1_Snake08.Location = New System.Drawing.Point(644, 507)
        Me.TB1_Snake08.Name = "TB1_Snake08"
        Me.TB1_Snake08.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake08.TabIndex = 1078
        '
        'PB_Snake08
        '
        Me.PB_Snake08.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Snake08.Location = New System.Drawing.Point(616, 348)
        Me.PB_Snake08.Name = "PB_Snake08"
        Me.PB_Snake08.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake08.TabIndex = 1075
        Me.PB_Snake08.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake08, "Doppelklick für Details")
        '
        'Btn_Picture08
        '
        Me.Btn_Picture08.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Picture08.Location = New System.Drawing.Point(719, 316)
        Me.Btn_Picture08.Name = "Btn_Picture08"
        Me.Btn_Picture08.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture08.TabIndex = 1076
        Me.Btn_Picture08.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture08, "Bild zuordnen")
        Me.Btn_Picture08.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear08
        '
        Me.Btn_PB_Clear08.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_PB_Clear08.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear08.Location = New System.Drawing.Point(615, 316)
        Me.Btn_PB_Clear08.Name = "Btn_PB_Clear08"
        Me.Btn_PB_Clear08.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear08.TabIndex = 1077
        Me.Btn_PB_Clear08.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear08, "Bild löschen")
        Me.Btn_PB_Clear08.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(471, 321)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 16)
        Me.Label18.TabIndex = 1074
        Me.Label18.Text = "7"
        '
        'RTB_Snake07
        '
        Me.RTB_Snake07.Enabled = False
        Me.RTB_Snake07.Location = New System.Drawing.Point(442, 559)
        Me.RTB_Snake07.Name = "RTB_Snake07"
        Me.RTB_Snake07.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake07.TabIndex = 1073
        Me.RTB_Snake07.Text = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(411, 561)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 13)
        Me.Label19.TabIndex = 1072
        Me.Label19.Text = "Pfad"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(411, 536)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 13)
        Me.Label20.TabIndex = 1071
        Me.Label20.Text = "Info"
        '
        'TB2_Snake07
        '
        Me.TB2_Snake07.Location = New System.Drawing.Point(442, 533)
        Me.TB2_Snake07.Name = "TB2_Snake07"
        Me.TB2_Snake07.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake07.TabIndex = 1070
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(411, 510)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(25, 13)
        Me.Label21.TabIndex = 1069
        Me.Label21.Text = "Info"
        '
        'TB1_Snake07
        '
        Me.TB1_Snake07.Location = New System.Drawing.Point(442, 507)
        Me.TB1_Snake07.Name = "TB1_Snake07"
        Me.TB1_Snake07.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake07.TabIndex = 1068
        '
        'PB_Snake07
        '
        Me.PB_Snake07.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Snake07.Location = New System.Drawing.Point(414, 348)
        Me.PB_Snake07.Name = "PB_Snake07"
        Me.PB_Snake07.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake07.TabIndex = 1065
        Me.PB_Snake07.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake07, "Doppelklick für Details")
        '
        'Btn_Picture07
        '
        Me.Btn_Picture07.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Picture07.Location = New System.Drawing.Point(517, 316)
        Me.Btn_Picture07.Name = "Btn_Picture07"
        Me.Btn_Picture07.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture07.TabIndex = 1066
        Me.Btn_Picture07.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture07, "Bild zuordnen")
        Me.Btn_Picture07.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear07
        '
        Me.Btn_PB_Clear07.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_PB_Clear07.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear07.Location = New System.Drawing.Point(413, 316)
        Me.Btn_PB_Clear07.Name = "Btn_PB_Clear07"
        Me.Btn_PB_Clear07.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear07.TabIndex = 1067
        Me.Btn_PB_Clear07.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear07, "Bild löschen")
        Me.Btn_PB_Clear07.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(267, 321)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(15, 16)
        Me.Label22.TabIndex = 1064
        Me.Label22.Text = "6"
        '
        'RTB_Snake06
        '
        Me.RTB_Snake06.Enabled = False
        Me.RTB_Snake06.Location = New System.Drawing.Point(238, 559)
        Me.RTB_Snake06.Name = "RTB_Snake06"
        Me.RTB_Snake06.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake06.TabIndex = 1063
        Me.RTB_Snake06.Text = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(207, 561)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 13)
        Me.Label23.TabIndex = 1062
        Me.Label23.Text = "Pfad"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(207, 536)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(25, 13)
        Me.Label24.TabIndex = 1061
        Me.Label24.Text = "Info"
        '
        'TB2_Snake06
        '
        Me.TB2_Snake06.Location = New System.Drawing.Point(238, 533)
        Me.TB2_Snake06.Name = "TB2_Snake06"
        Me.TB2_Snake06.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake06.TabIndex = 1060
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(207, 510)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(25, 13)
        Me.Label25.TabIndex = 1059
        Me.Label25.Text = "Info"
        '
        'TB1_Snake06
        '
        Me.TB1_Snake06.Location = New System.Drawing.Point(238, 507)
        Me.TB1_Snake06.Name = "TB1_Snake06"
        Me.TB1_Snake06.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake06.TabIndex = 1058
        '
        'PB_Snake06
        '
        Me.PB_Snake06.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Snake06.Location = New System.Drawing.Point(210, 348)
        Me.PB_Snake06.Name = "PB_Snake06"
        Me.PB_Snake06.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake06.TabIndex = 1055
        Me.PB_Snake06.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake06, "Doppelklick für Details")
        '
        'Btn_Picture06
        '
        Me.Btn_Picture06.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Picture06.Location = New System.Drawing.Point(313, 316)
        Me.Btn_Picture06.Name = "Btn_Picture06"
        Me.Btn_Picture06.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture06.TabIndex = 1056
        Me.Btn_Picture06.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture06, "Bild zuordnen")
        Me.Btn_Picture06.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear06
        '
        Me.Btn_PB_Clear06.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_PB_Clear06.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear06.Location = New System.Drawing.Point(209, 316)
        Me.Btn_PB_Clear06.Name = "Btn_PB_Clear06"
        Me.Btn_PB_Clear06.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear06.TabIndex = 1057
        Me.Btn_PB_Clear06.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear06, "Bild löschen")
        Me.Btn_PB_Clear06.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(64, 321)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(15, 16)
        Me.Label26.TabIndex = 1054
        Me.Label26.Text = "5"
        '
        'RTB_Snake05
        '
        Me.RTB_Snake05.Enabled = False
        Me.RTB_Snake05.Location = New System.Drawing.Point(35, 559)
        Me.RTB_Snake05.Name = "RTB_Snake05"
        Me.RTB_Snake05.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake05.TabIndex = 1053
        Me.RTB_Snake05.Text = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(4, 561)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 1052
        Me.Label27.Text = "Pfad"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(4, 536)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 13)
        Me.Label28.TabIndex = 1051
        Me.Label28.Text = "Info"
        '
        'TB2_Snake05
        '
        Me.TB2_Snake05.Location = New System.Drawing.Point(35, 533)
        Me.TB2_Snake05.Name = "TB2_Snake05"
        Me.TB2_Snake05.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake05.TabIndex = 1050
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(4, 510)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 13)
        Me.Label29.TabIndex = 1049
        Me.Label29.Text = "Info"
        '
        'TB1_Snake05
        '
        Me.TB1_Snake05.Location = New System.Drawing.Point(35, 507)
        Me.TB1_Snake05.Name = "TB1_Snake05"
        Me.TB1_Snake05.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake05.TabIndex = 1048
        '
        'PB_Snake05
        '
        Me.PB_Snake05.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Snake05.Location = New System.Drawing.Point(7, 348)
        Me.PB_Snake05.Name = "PB_Snake05"
        Me.PB_Snake05.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake05.TabIndex = 1045
        Me.PB_Snake05.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake05, "Doppelklick für Details")
        '
        'Btn_Picture05
        '
        Me.Btn_Picture05.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Picture05.Location = New System.Drawing.Point(110, 316)
        Me.Btn_Picture05.Name = "Btn_Picture05"
        Me.Btn_Picture05.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture05.TabIndex = 1046
        Me.Btn_Picture05.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture05, "Bild zuordnen")
        Me.Btn_Picture05.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear05
        '
        Me.Btn_PB_Clear05.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_PB_Clear05.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear05.Location = New System.Drawing.Point(6, 316)
        Me.Btn_PB_Clear05.Name = "Btn_PB_Clear05"
        Me.Btn_PB_Clear05.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear05.TabIndex = 1047
        Me.Btn_PB_Clear05.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear05, "Bild löschen")
        Me.Btn_PB_Clear05.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(674, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 16)
        Me.Label10.TabIndex = 1044
        Me.Label10.Text = "4"
        '
        'RTB_Snake04
        '
        Me.RTB_Snake04.Enabled = False
        Me.RTB_Snake04.Location = New System.Drawing.Point(645, 248)
        Me.RTB_Snake04.Name = "RTB_Snake04"
        Me.RTB_Snake04.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake04.TabIndex = 1043
        Me.RTB_Snake04.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(614, 250)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 1042
        Me.Label11.Text = "Pfad"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(614, 225)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 1041
        Me.Label12.Text = "Info"
        '
        'PB_Snake04
        '
        Me.PB_Snake04.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Snake04.Location = New System.Drawing.Point(617, 37)
        Me.PB_Snake04.Name = "PB_Snake04"
        Me.PB_Snake04.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake04.TabIndex = 1035
        Me.PB_Snake04.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake04, "Doppelklick für Details")
        '
        'Btn_Picture04
        '
        Me.Btn_Picture04.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Picture04.Location = New System.Drawing.Point(720, 5)
        Me.Btn_Picture04.Name = "Btn_Picture04"
        Me.Btn_Picture04.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture04.TabIndex = 1036
        Me.Btn_Picture04.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture04, "Bild zuordnen")
        Me.Btn_Picture04.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear04
        '
        Me.Btn_PB_Clear04.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_PB_Clear04.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear04.Location = New System.Drawing.Point(616, 5)
        Me.Btn_PB_Clear04.Name = "Btn_PB_Clear04"
        Me.Btn_PB_Clear04.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear04.TabIndex = 1037
        Me.Btn_PB_Clear04.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear04, "Bild löschen")
        Me.Btn_PB_Clear04.UseVisualStyleBackColor = False
        '
        'PB_Snake03
        '
        Me.PB_Snake03.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Snake03.Location = New System.Drawing.Point(415, 37)
        Me.PB_Snake03.Name = "PB_Snake03"
        Me.PB_Snake03.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake03.TabIndex = 1025
        Me.PB_Snake03.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake03, "Doppelklick für Details")
        '
        'Btn_Picture03
        '
        Me.Btn_Picture03.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Picture03.Location = New System.Drawing.Point(518, 5)
        Me.Btn_Picture03.Name = "Btn_Picture03"
        Me.Btn_Picture03.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture03.TabIndex = 1026
        Me.Btn_Picture03.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture03, "Bild zuordnen")
        Me.Btn_Picture03.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear03
        '
        Me.Btn_PB_Clear03.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_PB_Clear03.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear03.Location = New System.Drawing.Point(414, 5)
        Me.Btn_PB_Clear03.Name = "Btn_PB_Clear03"
        Me.Btn_PB_Clear03.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear03.TabIndex = 1027
        Me.Btn_PB_Clear03.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear03, "Bild löschen")
        Me.Btn_PB_Clear03.UseVisualStyleBackColor = False
        '
        'PB_Snake02
        '
        Me.PB_Snake02.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Snake02.Location = New System.Drawing.Point(211, 37)
        Me.PB_Snake02.Name = "PB_Snake02"
        Me.PB_Snake02.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake02.TabIndex = 1015
        Me.PB_Snake02.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake02, "Doppelklick für Details")
        '
        'Btn_Picture02
        '
        Me.Btn_Picture02.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Picture02.Location = New System.Drawing.Point(314, 5)
        Me.Btn_Picture02.Name = "Btn_Picture02"
        Me.Btn_Picture02.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture02.TabIndex = 1016
        Me.Btn_Picture02.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture02, "Bild zuordnen")
        Me.Btn_Picture02.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear02
        '
        Me.Btn_PB_Clear02.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_PB_Clear02.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear02.Location = New System.Drawing.Point(210, 5)
        Me.Btn_PB_Clear02.Name = "Btn_PB_Clear02"
        Me.Btn_PB_Clear02.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear02.TabIndex = 1017
        Me.Btn_PB_Clear02.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear02, "Bild löschen")
        Me.Btn_PB_Clear02.UseVisualStyleBackColor = False
        '
        'PB_Snake01
        '
        Me.PB_Snake01.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Snake01.Location = New System.Drawing.Point(8, 37)
        Me.PB_Snake01.Name = "PB_Snake01"
        Me.PB_Snake01.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake01.TabIndex = 1004
        Me.PB_Snake01.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake01, "Doppelklick für Details")
        '
        'Btn_Picture01
        '
        Me.Btn_Picture01.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Picture01.Location = New System.Drawing.Point(111, 5)
        Me.Btn_Picture01.Name = "Btn_Picture01"
        Me.Btn_Picture01.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture01.TabIndex = 1005
        Me.Btn_Picture01.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture01, "Bild zuordnen")
        Me.Btn_Picture01.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear01
        '
        Me.Btn_PB_Clear01.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_PB_Clear01.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear01.Location = New System.Drawing.Point(7, 5)
        Me.Btn_PB_Clear01.Name = "Btn_PB_Clear01"
        Me.Btn_PB_Clear01.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear01.TabIndex = 1006
        Me.Btn_PB_Clear01.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear01, "Bild löschen")
        Me.Btn_PB_Clear01.UseVisualStyleBackColor = False
        '
        'TB2_Snake04
        '
        Me.TB2_Snake04.Location = New System.Drawing.Point(645, 222)
        Me.TB2_Snake04.Name = "TB2_Snake04"
        Me.TB2_Snake04.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake04.TabIndex = 1040
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(614, 199)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 13)
        Me.Label13.TabIndex = 1039
        Me.Label13.Text = "Info"
        '
        'TB1_Snake04
        '
        Me.TB1_Snake04.Location = New System.Drawing.Point(645, 196)
        Me.TB1_Snake04.Name = "TB1_Snake04"
        Me.TB1_Snake04.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake04.TabIndex = 1038
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(472, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 16)
        Me.Label3.TabIndex = 1034
        Me.Label3.Text = "3"
        '
        'RTB_Snake03
        '
        Me.RTB_Snake03.Enabled = False
        Me.RTB_Snake03.Location = New System.Drawing.Point(443, 248)
        Me.RTB_Snake03.Name = "RTB_Snake03"
        Me.RTB_Snake03.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake03.TabIndex = 1033
        Me.RTB_Snake03.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(412, 250)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 1032
        Me.Label7.Text = "Pfad"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(412, 225)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 1031
        Me.Label8.Text = "Info"
        '
        'TB2_Snake03
        '
        Me.TB2_Snake03.Location = New System.Drawing.Point(443, 222)
        Me.TB2_Snake03.Name = "TB2_Snake03"
        Me.TB2_Snake03.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake03.TabIndex = 1030
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(412, 199)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 1029
        Me.Label9.Text = "Info"
        '
        'TB1_Snake03
        '
        Me.TB1_Snake03.Location = New System.Drawing.Point(443, 196)
        Me.TB1_Snake03.Name = "TB1_Snake03"
        Me.TB1_Snake03.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake03.TabIndex = 1028
        '
        'Lbl_2
        '
        Me.Lbl_2.AutoSize = True
        Me.Lbl_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_2.Location = New System.Drawing.Point(268, 10)
        Me.Lbl_2.Name = "Lbl_2"
        Me.Lbl_2.Size = New System.Drawing.Size(15, 16)
        Me.Lbl_2.TabIndex = 1024
        Me.Lbl_2.Text = "2"
        '
        'RTB_Snake02
        '
        Me.RTB_Snake02.Enabled = False
        Me.RTB_Snake02.Location = New System.Drawing.Point(239, 248)
        Me.RTB_Snake02.Name = "RTB_Snake02"
        Me.RTB_Snake02.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake02.TabIndex = 1023
        Me.RTB_Snake02.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(208, 250)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 1022
        Me.Label4.Text = "Pfad"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(208, 225)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 13)
        Me.Label5.TabIndex = 1021
        Me.Label5.Text = "Info"
        '
        'TB2_Snake02
        '
        Me.TB2_Snake02.Location = New System.Drawing.Point(239, 222)
        Me.TB2_Snake02.Name = "TB2_Snake02"
        Me.TB2_Snake02.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake02.TabIndex = 1020
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(208, 199)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 1019
        Me.Label6.Text = "Info"
        '
        'TB1_Snake02
        '
        Me.TB1_Snake02.Location = New System.Drawing.Point(239, 196)
        Me.TB1_Snake02.Name = "TB1_Snake02"
        Me.TB1_Snake02.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake02.TabIndex = 1018
        '
        'Lbl_1
        '
        Me.Lbl_1.AutoSize = True
        Me.Lbl_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_1.Location = New System.Drawing.Point(65, 10)
        Me.Lbl_1.Name = "Lbl_1"
        Me.Lbl_1.Size = New System.Drawing.Size(15, 16)
        Me.Lbl_1.TabIndex = 1014
        Me.Lbl_1.Text = "1"
        '
        'RTB_Snake01
        '
        Me.RTB_Snake01.Enabled = False
        Me.RTB_Snake01.Location = New System.Drawing.Point(36, 248)
        Me.RTB_Snake01.Name = "RTB_Snake01"
        Me.RTB_Snake01.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake01.TabIndex = 1013
        Me.RTB_Snake01.Text = ""
        '
        'Btn_Speichern
        '
        Me.Btn_Speichern.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Speichern.Location = New System.Drawing.Point(848, 551)
        Me.Btn_Speichern.Name = "Btn_Speichern"
        Me.Btn_Speichern.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Speichern.TabIndex = 1012
        Me.Btn_Speichern.Text = "Speichern"
        Me.Btn_Speichern.UseVisualStyleBackColor = False
        '
        'Lbl_Path01
        '
        Me.Lbl_Path01.AutoSize = True
        Me.Lbl_Path01.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Path01.Location = New System.Drawing.Point(5, 250)
        Me.Lbl_Path01.Name = "Lbl_Path01"
        Me.Lbl_Path01.Size = New System.Drawing.Size(29, 13)
        Me.Lbl_Path01.TabIndex = 1011
        Me.Lbl_Path01.Text = "Pfad"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(5, 225)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 1010
        Me.Label2.Text = "Info"
        '
        'TB2_Snake01
        '
        Me.TB2_Snake01.Location = New System.Drawing.Point(36, 222)
        Me.TB2_Snake01.Name = "TB2_Snake01"
        Me.TB2_Snake01.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake01.TabIndex = 1009
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 199)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 1008
        Me.Label1.Text = "Info"
        '
        'TB1_Snake01
        '
        Me.TB1_Snake01.Location = New System.Drawing.Point(36, 196)
        Me.TB1_Snake01.Name = "TB1_Snake01"
        Me.TB1_Snake01.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake01.TabIndex = 1007
        '
        'TerraGal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(936, 614)
        Me.Controls.Add(Me.Btn_Beenden)
        Me.Controls.Add(Me.Btn_Delete_all)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.RTB_Snake08)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TB2_Snake08)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TB1_Snake08)
        Me.Controls.Add(Me.PB_Snake08)
        Me.Controls.Add(Me.Btn_Picture08)
        Me.Controls.Add(Me.Btn_PB_Clear08)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.RTB_Snake07)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TB2_Snake07)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TB1_Snake07)
        Me.Controls.Add(Me.PB_Snake07)
        Me.Controls.Add(Me.Btn_Picture07)
        Me.Controls.Add(Me.Btn_PB_Clear07)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.RTB_Snake06)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TB2_Snake06)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TB1_Snake06)
        Me.Controls.Add(Me.PB_Snake06)
        Me.Controls.Add(Me.Btn_Picture06)
        Me.Controls.Add(Me.Btn_PB_Clear06)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.RTB_Snake05)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TB2_Snake05)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TB1_Snake05)
        Me.Controls.Add(Me.PB_Snake05)
        Me.Controls.Add(Me.Btn_Picture05)
        Me.Controls.Add(Me.Btn_PB_Clear05)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.RTB_Snake04)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TB2_Snake04)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TB1_Snake04)
        Me.Controls.Add(Me.PB_Snake04)
        Me.Controls.Add(Me.Btn_Picture04)
        Me.Controls.Add(Me.Btn_PB_Clear04)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RTB_Snake03)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TB2_Snake03)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TB1_Snake03)
        Me.Controls.Add(Me.PB_Snake03)
        Me.Controls.Add(Me.Btn_Picture03)
        Me.Controls.Add(Me.Btn_PB_Clear03)
        Me.Controls.Add(Me.Lbl_2)
        Me.Controls.Add(Me.RTB_Snake02)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TB2_Snake02)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TB1_Snake02)
        Me.Controls.Add(Me.PB_Snake02)
        Me.Controls.Add(Me.Btn_Picture02)
        Me.Controls.Add(Me.Btn_PB_Clear02)
        Me.Controls.Add(Me.Lbl_1)
        Me.Controls.Add(Me.RTB_Snake01)
        Me.Controls.Add(Me.Btn_Speichern)
        Me.Controls.Add(Me.Lbl_Path01)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TB2_Snake01)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB1_Snake01)
        Me.Controls.Add(Me.PB_Snake01)
        Me.Controls.Add(Me.Btn_Picture01)
        Me.Controls.Add(Me.Btn_PB_Clear01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TerraGal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Galerie Terrarien"
        CType(Me.PB_Snake08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Beenden As System.Windows.Forms.Button
    Friend WithEvents OFD_Picture01 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Btn_Delete_all As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake08 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake08 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake08 As System.Windows.Forms.TextBox
    Friend WithEvents PB_Snake08 As System.Windows.Forms.PictureBox
    Friend WithEvents TT_Galerie As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_Picture08 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear08 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake07 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake07 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake07 As System.Windows.Forms.TextBox
    Friend WithEvents PB_Snake07 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture07 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear07 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake06 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake06 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake06 As System.Windows.Forms.TextBox
    Friend WithEvents PB_Snake06 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture06 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear06 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake05 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake05 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake05 As System.Windows.Forms.TextBox
    Friend WithEvents PB_Snake05 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture05 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear05 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake04 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PB_Snake04 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture04 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear04 As System.Windows.Forms.Button
    Friend WithEvents PB_Snake03 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture03 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear03 As System.Windows.Forms.Button
    Friend WithEvents PB_Snake02 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture02 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear02 As System.Windows.Forms.Button
    Friend WithEvents PB_Snake01 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture01 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear01 As System.Windows.Forms.Button
    Friend WithEvents TB2_Snake04 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake04 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake03 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake03 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake03 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_2 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake02 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake02 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake02 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_1 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake01 As System.Windows.Forms.RichTextBox
    Friend WithEvents Btn_Speichern As System.Windows.Forms.Button
    Friend WithEvents Lbl_Path01 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake01 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake01 As System.Windows.Forms.TextBox
End Class
