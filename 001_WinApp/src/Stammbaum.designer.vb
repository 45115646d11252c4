<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Stammbaum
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Stammbaum))
        Me.CB_201 = New System.Windows.Forms.ComboBox()
        Me.CB_210 = New System.Windows.Forms.ComboBox()
        Me.CB_31001 = New System.Windows.Forms.ComboBox()
        Me.CB_31010 = New System.Windows.Forms.ComboBox()
        Me.CB_30101 = New System.Windows.Forms.ComboBox()
        Me.CB_30110 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.CB_201Z = New System.Windows.Forms.ComboBox()
        Me.CB_210Z = New System.Windows.Forms.ComboBox()
        Me.CB_31001Z = New System.Windows.Forms.ComboBox()
        Me.CB_30110Z = New System.Windows.Forms.ComboBox()
        Me.CB_30101Z = New System.Windows.Forms.ComboBox()
        Me.CB_31010Z = New System.Windows.Forms.ComboBox()
        Me.Lbl_G1 = New System.Windows.Forms.Label()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.CB_4010101Z = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_4010101 = New System.Windows.Forms.ComboBox()
        Me.CB_4010110Z = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_4010110 = New System.Windows.Forms.ComboBox()
        Me.CB_4011001Z = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_4011001 = New System.Windows.Forms.ComboBox()
        Me.CB_4011010Z = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_4011010 = New System.Windows.Forms.ComboBox()
        Me.CB_4100101Z = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB_4100101 = New System.Windows.Forms.ComboBox()
        Me.CB_4100110Z = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CB_4100110 = New System.Windows.Forms.ComboBox()
        Me.CB_4101001Z = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CB_4101001 = New System.Windows.Forms.ComboBox()
        Me.CB_4101010Z = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_4101010 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Lbl_GZ = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Btn_Print = New System.Windows.Forms.Button()
        Me.PPD_Stammbaum = New System.Windows.Forms.PrintPreviewDialog()
        Me.P_Stammbaum = New System.Drawing.Printing.PrintDocument()
        Me.Lbl_Geschlecht = New System.Windows.Forms.Label()
        Me.Lbl_Gender = New System.Windows.Forms.Label()
        Me.CB_Banner = New System.Windows.Forms.CheckBox()
        Me.PB_HG2 = New System.Windows.Forms.PictureBox()
        Me.PB_HG1 = New System.Windows.Forms.PictureBox()
        Me.Lbl_Farbe2 = New System.Windows.Forms.Label()
        Me.Lbl_Farbe1 = New System.Windows.Forms.Label()
        Me.Btn_HG2 = New System.Windows.Forms.Button()
        Me.Btn_HG1 = New System.Windows.Forms.Button()
        Me.CD_H2 = New System.Windows.Forms.ColorDialog()
        Me.CD_H1 = New System.Windows.Forms.ColorDialog()
        Me.CB_Anschrift = New System.Windows.Forms.CheckBox()
        Me.CB_eMail = New System.Windows.Forms.CheckBox()
        Me.CB_WWW = New System.Windows.Forms.CheckBox()
        CType(Me.PB_HG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_HG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CB_201
        '
        Me.CB_201.Enabled = False
        Me.CB_201.FormattingEnabled = True
        Me.CB_201.Location = New System.Drawing.Point(29, 95)
        Me.CB_201.Name = "CB_201"
        Me.CB_201.Size = New System.Drawing.Size(225, 21)
        Me.CB_201.TabIndex = 10
        '
        'CB_210
        '
        Me.CB_210.Enabled = False
        Me.CB_210.FormattingEnabled = True
        Me.CB_210.Location = New System.Drawing.Point(29, 346)
        Me.CB_210.Name = "CB_210"
        Me.CB_210.Size = New System.Drawing.Size(225, 21)
        Me.CB_210.TabIndex = 20
        '
        'CB_31001
        '
        Me.CB_31001.FormattingEnabled = True
        Me.CB_31001.Location = New System.Drawing.Point(293, 316)
        Me.CB_31001.Name = "CB_31001"
        Me.CB_31001.Size = New System.Drawing.Size(225, 21)
        Me.CB_31001.TabIndex = 50
        '
        'CB_31010
        '
        Me.CB_31010.FormattingEnabled = True
        Me.CB_31010.Location = New System.Drawing.Point(293, 380)
        Me.CB_31010.Name = "CB_31010"
        Me.CB_31010.Size = New System.Drawing.Size(225, 21)
        Me.CB_31010.TabIndex = 60
        '
        'CB_30101
        '
        Me.CB_30101.FormattingEnabled = True
        Me.CB_30101.Location = New System.Drawing.Point(293, 65)
        Me.CB_30101.Name = "CB_30101"
        Me.CB_30101.Size = New System.Drawing.Size(225, 21)
        Me.CB_30101.TabIndex = 30
        '
        'CB_30110
        '
        Me.CB_30110.FormattingEnabled = True
        Me.CB_30110.Location = New System.Drawing.Point(293, 128)
        Me.CB_30110.Name = "CB_30110"
        Me.CB_30110.Size = New System.Drawing.Size(225, 21)
        Me.CB_30110.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(4, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "0.1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(265, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "0.1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(265, 330)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "0.1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(367, 240)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "(Großeltern)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(110, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "(Eltern)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(4, 361)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "1.0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(265, 141)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "1.0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(265, 394)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "1.0"
        '
        'Btn_Save
        '
        Me.Btn_Save.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_Save.Location = New System.Drawing.Point(710, 557)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Save.TabIndex = 250
        Me.Btn_Save.Text = "Speichern"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'CB_201Z
        '
        Me.CB_201Z.Enabled = False
        Me.CB_201Z.FormattingEnabled = True
        Me.CB_201Z.Location = New System.Drawing.Point(29, 118)
        Me.CB_201Z.Name = "CB_201Z"
        Me.CB_201Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_201Z.TabIndex = 15
        '
        'CB_210Z
        '
        Me.CB_210Z.Enabled = False
        Me.CB_210Z.FormattingEnabled = True
        Me.CB_210Z.Location = New System.Drawing.Point(29, 370)
        Me.CB_210Z.Name = "CB_210Z"
        Me.CB_210Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_210Z.TabIndex = 25
        '
        'CB_31001Z
        '
        Me.CB_31001Z.Enabled = False
        Me.CB_31001Z.FormattingEnabled = True
        Me.CB_31001Z.Location = New System.Drawing.Point(293, 340)
        Me.CB_31001Z.Name = "CB_31001Z"
        Me.CB_31001Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_31001Z.TabIndex = 55
        '
        'CB_30110Z
        '
        Me.CB_30110Z.Enabled = False
        Me.CB_30110Z.FormattingEnabled = True
        Me.CB_30110Z.Location = New System.Drawing.Point(293, 152)
        Me.CB_30110Z.Name = "CB_30110Z"
        Me.CB_30110Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_30110Z.TabIndex = 45
        '
        'CB_30101Z
        '
        Me.CB_30101Z.FormattingEnabled = True
        Me.CB_30101Z.Location = New System.Drawing.Point(293, 89)
        Me.CB_30101Z.Name = "CB_30101Z"
        Me.CB_30101Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_30101Z.TabIndex = 35
        '
        'CB_31010Z
        '
        Me.CB_31010Z.FormattingEnabled = True
        Me.CB_31010Z.Location = New System.Drawing.Point(293, 404)
        Me.CB_31010Z.Name = "CB_31010Z"
        Me.CB_31010Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_31010Z.TabIndex = 65
        '
        'Lbl_G1
        '
        Me.Lbl_G1.AutoSize = True
        Me.Lbl_G1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_G1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_G1.Location = New System.Drawing.Point(103, 4)
        Me.Lbl_G1.Name = "Lbl_G1"
        Me.Lbl_G1.Size = New System.Drawing.Size(65, 16)
        Me.Lbl_G1.TabIndex = 68
        Me.Lbl_G1.Text = "Schlange"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.ForeColor = System.Drawing.Color.Red
        Me.Btn_Exit.Location = New System.Drawing.Point(560, 557)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 300
        Me.Btn_Exit.Text = "Abbruch"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'CB_4010101Z
        '
        Me.CB_4010101Z.FormattingEnabled = True
        Me.CB_4010101Z.Location = New System.Drawing.Point(560, 36)
        Me.CB_4010101Z.Name = "CB_4010101Z"
        Me.CB_4010101Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_4010101Z.TabIndex = 75
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(532, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 13)
        Me.Label9.TabIndex = 91
        Me.Label9.Text = "0.1"
        '
        'CB_4010101
        '
        Me.CB_4010101.FormattingEnabled = True
        Me.CB_4010101.Location = New System.Drawing.Point(560, 12)
        Me.CB_4010101.Name = "CB_4010101"
        Me.CB_4010101.Size = New System.Drawing.Size(225, 21)
        Me.CB_4010101.TabIndex = 70
        '
        'CB_4010110Z
        '
        Me.CB_4010110Z.FormattingEnabled = True
        Me.CB_4010110Z.Location = New System.Drawing.Point(560, 89)
        Me.CB_4010110Z.Name = "CB_4010110Z"
        Me.CB_4010110Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_4010110Z.TabIndex = 85
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(532, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 13)
        Me.Label10.TabIndex = 94
        Me.Label10.Text = "1.0"
        '
        'CB_4010110
        '
        Me.CB_4010110.FormattingEnabled = True
        Me.CB_4010110.Location = New System.Drawing.Point(560, 65)
        Me.CB_4010110.Name = "CB_4010110"
        Me.CB_4010110.Size = New System.Drawing.Size(225, 21)
        Me.CB_4010110.TabIndex = 80
        '
        'CB_4011001Z
        '
        Me.CB_4011001Z.FormattingEnabled = True
        Me.CB_4011001Z.Location = New System.Drawing.Point(560, 152)
        Me.CB_4011001Z.Name = "CB_4011001Z"
        Me.CB_4011001Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_4011001Z.TabIndex = 95
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(532, 142)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 13)
        Me.Label11.TabIndex = 97
        Me.Label11.Text = "0.1"
        '
        'CB_4011001
        '
        Me.CB_4011001.FormattingEnabled = True
        Me.CB_4011001.Location = New System.Drawing.Point(560, 128)
        Me.CB_4011001.Name = "CB_4011001"
        Me.CB_4011001.Size = New System.Drawing.Size(225, 21)
        Me.CB_4011001.TabIndex = 90
        '
        'CB_4011010Z
        '
        Me.CB_4011010Z.FormattingEnabled = True
        Me.CB_4011010Z.Location = New System.Drawing.Point(560, 203)
        Me.CB_4011010Z.Name = "CB_4011010Z"
        Me.CB_4011010Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_4011010Z.TabIndex = 105
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(532, 193)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 13)
        Me.Label12.TabIndex = 100
        Me.Label12.Text = "1.0"
        '
        'CB_4011010
        '
        Me.CB_4011010.FormattingEnabled = True
        Me.CB_4011010.Location = New System.Drawing.Point(560, 179)
        Me.CB_4011010.Name = "CB_4011010"
        Me.CB_4011010.Size = New System.Drawing.Size(225, 21)
        Me.CB_4011010.TabIndex = 100
        '
        'CB_4100101Z
        '
        Me.CB_4100101Z.FormattingEnabled = True
        Me.CB_4100101Z.Location = New System.Drawing.Point(560, 290)
        Me.CB_4100101Z.Name = "CB_4100101Z"
        Me.CB_4100101Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_4100101Z.TabIndex = 115
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(532, 280)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 13)
        Me.Label13.TabIndex = 103
        Me.Label13.Text = "0.1"
        '
        'CB_4100101
        '
        Me.CB_4100101.FormattingEnabled = True
        Me.CB_4100101.Location = New System.Drawing.Point(560, 266)
        Me.CB_4100101.Name = "CB_4100101"
        Me.CB_4100101.Size = New System.Drawing.Size(225, 21)
        Me.CB_4100101.TabIndex = 110
        '
        'CB_4100110Z
        '
        Me.CB_4100110Z.FormattingEnabled = True
        Me.CB_4100110Z.Location = New System.Drawing.Point(560, 340)
        Me.CB_4100110Z.Name = "CB_4100110Z"
        Me.CB_4100110Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_4100110Z.TabIndex = 125
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(532, 330)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 13)
        Me.Label14.TabIndex = 106
        Me.Label14.Text = "1.0"
        '
        'CB_4100110
        '
        Me.CB_4100110.FormattingEnabled = True
        Me.CB_4100110.Location = New System.Drawing.Point(560, 316)
        Me.CB_4100110.Name = "CB_4100110"
        Me.CB_4100110.Size = New System.Drawing.Size(225, 21)
        Me.CB_4100110.TabIndex = 120
        '
        'CB_4101001Z
        '
        Me.CB_4101001Z.FormattingEnabled = True
        Me.CB_4101001Z.Location = New System.Drawing.Point(560, 404)
        Me.CB_4101001Z.Name = "CB_4101001Z"
        Me.CB_4101001Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_4101001Z.TabIndex = 135
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(532, 394)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 13)
        Me.Label15.TabIndex = 109
        Me.Label15.Text = "0.1"
        '
        'CB_4101001
        '
        Me.CB_4101001.FormattingEnabled = True
        Me.CB_4101001.Location = New System.Drawing.Point(560, 380)
        Me.CB_4101001.Name = "CB_4101001"
        Me.CB_4101001.Size = New System.Drawing.Size(225, 21)
        Me.CB_4101001.TabIndex = 130
        '
        'CB_4101010Z
        '
        Me.CB_4101010Z.FormattingEnabled = True
        Me.CB_4101010Z.Location = New System.Drawing.Point(560, 455)
        Me.CB_4101010Z.Name = "CB_4101010Z"
        Me.CB_4101010Z.Size = New System.Drawing.Size(225, 21)
        Me.CB_4101010Z.TabIndex = 145
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(532, 445)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 13)
        Me.Label16.TabIndex = 112
        Me.Label16.Text = "1.0"
        '
        'CB_4101010
        '
        Me.CB_4101010.FormattingEnabled = True
        Me.CB_4101010.Location = New System.Drawing.Point(560, 431)
        Me.CB_4101010.Name = "CB_4101010"
        Me.CB_4101010.Size = New System.Drawing.Size(225, 21)
        Me.CB_4101010.TabIndex = 140
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(642, 240)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 13)
        Me.Label17.TabIndex = 115
        Me.Label17.Text = "(Urgroßeltern)"
        '
        'Lbl_GZ
        '
        Me.Lbl_GZ.AutoSize = True
        Me.Lbl_GZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_GZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_GZ.Location = New System.Drawing.Point(103, 26)
        Me.Lbl_GZ.Name = "Lbl_GZ"
        Me.Lbl_GZ.Size = New System.Drawing.Size(70, 16)
        Me.Lbl_GZ.TabIndex = 146
        Me.Lbl_GZ.Text = "Zeichnung"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 26)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 16)
        Me.Label18.TabIndex = 148
        Me.Label18.Text = "Zeichnung:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 16)
        Me.Label19.TabIndex = 147
        Me.Label19.Text = "Bezeichnung:"
        '
        'Btn_Print
        '
        Me.Btn_Print.Location = New System.Drawing.Point(315, 557)
        Me.Btn_Print.Name = "Btn_Print"
        Me.Btn_Print.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Print.TabIndex = 301
        Me.Btn_Print.Text = "Drucken"
        Me.Btn_Print.UseVisualStyleBackColor = True
        '
        'PPD_Stammbaum
        '
        Me.PPD_Stammbaum.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PPD_Stammbaum.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PPD_Stammbaum.ClientSize = New System.Drawing.Size(400, 300)
        Me.PPD_Stammbaum.Document = Me.P_Stammbaum
        Me.PPD_Stammbaum.Enabled = True
        Me.PPD_Stammbaum.Icon = CType(resources.GetObject("PPD_Stammbaum.Icon"), System.Drawing.Icon)
        Me.PPD_Stammbaum.Name = "PPD_Stammbaum"
        Me.PPD_Stammbaum.Visible = False
        '
        'P_Stammbaum
        '
        Me.P_Stammbaum.DocumentName = "Stammbaum"
        '
        'Lbl_Geschlecht
        '
        Me.Lbl_Geschlecht.AutoSize = True
        Me.Lbl_Geschlecht.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Geschlecht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Geschlecht.Location = New System.Drawing.Point(9, 49)
        Me.Lbl_Geschlecht.Name = "Lbl_Geschlecht"
        Me.Lbl_Geschlecht.Size = New System.Drawing.Size(78, 16)
        Me.Lbl_Geschlecht.TabIndex = 303
        Me.Lbl_Geschlecht.Text = "Geschlecht:"
        '
        'Lbl_Gender
        '
        Me.Lbl_Gender.AutoSize = True
        Me.Lbl_Gender.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Gender.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Gender.Location = New System.Drawing.Point(103, 49)
        Me.Lbl_Gender.Name = "Lbl_Gender"
        Me.Lbl_Gender.Size = New System.Drawing.Size(75, 16)
        Me.Lbl_Gender.TabIndex = 302
        Me.Lbl_Gender.Text = "Geschlecht"
        '
        'CB_Banner
        '
        Me.CB_Banner.AutoSize = True
        Me.CB_Banner.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Banner.Checked = True
        Me.CB_Banner.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Banner.Location = New System.Drawing.Point(315, 520)
        Me.CB_Banner.Name = "CB_Banner"
        Me.CB_Banner.Size = New System.Drawing.Size(111, 17)
        Me.CB_Banner.TabIndex = 304
        Me.CB_Banner.Text = "inkl. Logo/Banner"
        Me.CB_Banner.UseVisualStyleBackColor = False
        '
        'PB_HG2
        '
        Me.PB_HG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_HG2.Location = New System.Drawing.Point(224, 478)
        Me.PB_HG2.Name = "PB_HG2"
        Me.PB_HG2.Size = New System.Drawing.Size(23, 23)
        Me.PB_HG2.TabIndex = 310
        Me.PB_HG2.TabStop = False
        Me.PB_HG2.Visible = False
        '
        'PB_HG1
        '
        Me.PB_HG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_HG1.Location = New System.Drawing.Point(224, 455)
        Me.PB_HG1.Name = "PB_HG1"
        Me.PB_HG1.Size = New System.Drawing.Size(23, 23)
        Me.PB_HG1.TabIndex = 309
        Me.PB_HG1.TabStop = False
        Me.PB_HG1.Visible = False
        '
        'Lbl_Farbe2
        '
        Me.Lbl_Farbe2.AutoSize = True
        Me.Lbl_Farbe2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Farbe2.Location = New System.Drawing.Point(108, 483)
        Me.Lbl_Farbe2.Name = "Lbl_Farbe2"
        Me.Lbl_Farbe2.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_Farbe2.TabIndex = 308
        Me.Lbl_Farbe2.Text = "Farbe2"
        '
        'Lbl_Farbe1
        '
        Me.Lbl_Farbe1.AutoSize = True
        Me.Lbl_Farbe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Farbe1.Location = New System.Drawing.Point(108, 460)
        Me.Lbl_Farbe1.Name = "Lbl_Farbe1"
        Me.Lbl_Farbe1.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_Farbe1.TabIndex = 307
        Me.Lbl_Farbe1.Text = "Farbe1"
        '
        'Btn_HG2
        '
        Me.Btn_HG2.Location = New System.Drawing.Point(29, 478)
        Me.Btn_HG2.Name = "Btn_HG2"
        Me.Btn_HG2.Size = New System.Drawing.Size(75, 23)
        Me.Btn_HG2.TabIndex = 306
        Me.Btn_HG2.Text = "Farbe 1.0"
        Me.Btn_HG2.UseVisualStyleBackColor = True
        '
        'Btn_HG1
        '
        Me.Btn_HG1.Location = New System.Drawing.Point(29, 455)
        Me.Btn_HG1.Name = "Btn_HG1"
        Me.Btn_HG1.Size = New System.Drawing.Size(75, 23)
        Me.Btn_HG1.TabIndex = 305
        Me.Btn_HG1.Text = "Farbe 0.1"
        Me.Btn_HG1.UseVisualStyleBackColor = True
        '
        'CD_H2
        '
        '
        'CD_H1
        '
        '
        'CB_Anschrift
        '
        Me.CB_Anschrift.AutoSize = True
        Me.CB_Anschrift.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Anschrift.Checked = True
        Me.CB_Anschrift.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Anschrift.Location = New System.Drawing.Point(315, 459)
        Me.CB_Anschrift.Name = "CB_Anschrift"
        Me.CB_Anschrift.Size = New System.Drawing.Size(109, 17)
        Me.CB_Anschrift.TabIndex = 311
        Me.CB_Anschrift.Text = "Anschrift drucken"
        Me.CB_Anschrift.UseVisualStyleBackColor = False
        '
        'CB_eMail
        '
        Me.CB_eMail.AutoSize = True
        Me.CB_eMail.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_eMail.Location = New System.Drawing.Point(315, 479)
        Me.CB_eMail.Name = "CB_eMail"
        Me.CB_eMail.Size = New System.Drawing.Size(96, 17)
        Me.CB_eMail.TabIndex = 312
        Me.CB_eMail.Text = "e-Mail drucken"
        Me.CB_eMail.UseVisualStyleBackColor = False
        '
        'CB_WWW
        '
        Me.CB_WWW.AutoSize = True
        Me.CB_WWW.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_WWW.Location = New System.Drawing.Point(315, 499)
        Me.CB_WWW.Name = "CB_WWW"
        Me.CB_WWW.Size = New System.Drawing.Size(128, 17)
        Me.CB_WWW.TabIndex = 313
        Me.CB_WWW.Text = "Webadresse drucken"
        Me.CB_WWW.UseVisualStyleBackColor = False
        '
        'Stammbaum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 592)
        Me.Controls.Add(Me.CB_WWW)
        Me.Controls.Add(Me.CB_eMail)
        Me.Controls.Add(Me.CB_Anschrift)
        Me.Controls.Add(Me.PB_HG2)
        Me.Controls.Add(Me.PB_HG1)
        Me.Controls.Add(Me.Lbl_Farbe2)
        Me.Controls.Add(Me.Lbl_Farbe1)
        Me.Controls.Add(Me.Btn_HG2)
        Me.Controls.Add(Me.Btn_HG1)
        Me.Controls.Add(Me.CB_Banner)
        Me.Controls.Add(Me.Lbl_Geschlecht)
        Me.Controls.Add(Me.Lbl_Gender)
        Me.Controls.Add(Me.Btn_Print)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Lbl_GZ)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CB_4101010Z)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CB_4101010)
        Me.Controls.Add(Me.CB_4101001Z)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CB_4101001)
        Me.Controls.Add(Me.CB_4100110Z)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CB_4100110)
        Me.Controls.Add(Me.CB_4100101Z)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CB_4100101)
        Me.Controls.Add(Me.CB_4011010Z)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB_4011010)
        Me.Controls.Add(Me.CB_4011001Z)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CB_4011001)
        Me.Controls.Add(Me.CB_4010110Z)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB_4010110)
        Me.Controls.Add(Me.CB_4010101Z)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CB_4010101)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Lbl_G1)
        Me.Controls.Add(Me.CB_31010Z)
        Me.Controls.Add(Me.CB_30101Z)
        Me.Controls.Add(Me.CB_30110Z)
        Me.Controls.Add(Me.CB_31001Z)
        Me.Controls.Add(Me.CB_210Z)
        Me.Controls.Add(Me.CB_201Z)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_30110)
        Me.Controls.Add(Me.CB_30101)
        Me.Controls.Add(Me.CB_31010)
        Me.Controls.Add(Me.CB_31001)
        Me.Controls.Add(Me.CB_210)
        Me.Controls.Add(Me.CB_201)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Stammbaum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stammbaum"
        CType(Me.PB_HG2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_HG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CB_201 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_210 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_31001 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_31010 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_30101 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_30110 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents CB_201Z As System.Windows.Forms.ComboBox
    Friend WithEvents CB_210Z As System.Windows.Forms.ComboBox
    Friend WithEvents CB_31001Z As System.Windows.Forms.ComboBox
    Friend WithEvents CB_30110Z As System.Windows.Forms.ComboBox
    Friend WithEvents CB_30101Z As System.Windows.Forms.ComboBox
    Friend WithEvents CB_31010Z As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_G1 As System.Windows.Forms.Label
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents CB_4010101Z As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CB_4010101 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_4010110Z As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CB_4010110 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_4011001Z As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CB_4011001 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_4011010Z As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CB_4011010 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_4100101Z As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CB_4100101 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_4100110Z As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CB_4100110 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_4101001Z As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CB_4101001 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_4101010Z As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CB_4101010 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Lbl_GZ As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Btn_Print As System.Windows.Forms.Button
    Friend WithEvents PPD_Stammbaum As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents P_Stammbaum As System.Drawing.Printing.PrintDocument
    Friend WithEvents Lbl_Geschlecht As System.Windows.Forms.Label
    Friend WithEvents Lbl_Gender As System.Windows.Forms.Label
    Friend WithEvents CB_Banner As System.Windows.Forms.CheckBox
    Friend WithEvents PB_HG2 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_HG1 As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_Farbe2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Farbe1 As System.Windows.Forms.Label
    Friend WithEvents Btn_HG2 As System.Windows.Forms.Button
    Friend WithEvents Btn_HG1 As System.Windows.Forms.Button
    Friend WithEvents CD_H2 As System.Windows.Forms.ColorDialog
    Friend WithEvents CD_H1 As System.Windows.Forms.ColorDialog
    Friend WithEvents CB_Anschrift As System.Windows.Forms.CheckBox
    Friend WithEvents CB_eMail As System.Windows.Forms.CheckBox
    Friend WithEvents CB_WWW As System.Windows.Forms.CheckBox
End Class
