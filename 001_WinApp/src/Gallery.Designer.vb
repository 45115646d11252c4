<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gallery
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gallery))
        Me.PB_Snake01 = New System.Windows.Forms.PictureBox()
        Me.Btn_Picture01 = New System.Windows.Forms.Button()
        Me.Btn_PB_Clear01 = New System.Windows.Forms.Button()
        Me.TB1_Snake01 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB2_Snake01 = New System.Windows.Forms.TextBox()
        Me.Lbl_Path01 = New System.Windows.Forms.Label()
        Me.Btn_Speichern = New System.Windows.Forms.Button()
        Me.OFD_Picture01 = New System.Windows.Forms.OpenFileDialog()
        Me.RTB_Snake01 = New System.Windows.Forms.RichTextBox()
        Me.Lbl_1 = New System.Windows.Forms.Label()
        Me.Lbl_2 = New System.Windows.Forms.Label()
        Me.RTB_Snake02 = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB2_Snake02 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB1_Snake02 = New System.Windows.Forms.TextBox()
        Me.PB_Snake02 = New System.Windows.Forms.PictureBox()
        Me.Btn_Picture02 = New System.Windows.Forms.Button()
        Me.Btn_PB_Clear02 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RTB_Snake03 = New System.Windows.Forms.RichTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TB2_Snake03 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TB1_Snake03 = New System.Windows.Forms.TextBox()
        Me.PB_Snake03 = New System.Windows.Forms.PictureBox()
        Me.Btn_Picture03 = New System.Windows.Forms.Button()
        Me.Btn_PB_Clear03 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RTB_Snake04 = New System.Windows.Forms.RichTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TB2_Snake04 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TB1_Snake04 = New System.Windows.Forms.TextBox()
        Me.PB_Snake04 = New System.Windows.Forms.PictureBox()
        Me.Btn_Picture04 = New System.Windows.Forms.Button()
        Me.Btn_PB_Clear04 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.RTB_Snake08 = New System.Windows.Forms.RichTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TB2_Snake08 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TB1_Snake08 = New System.Windows.Forms.TextBox()
        Me.PB_Snake08 = New System.Windows.Forms.PictureBox()
        Me.Btn_Picture08 = New System.Windows.Forms.Button()
        Me.Btn_PB_Clear08 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RTB_Snake07 = New System.Windows.Forms.RichTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TB2_Snake07 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TB1_Snake07 = New System.Windows.Forms.TextBox()
        Me.PB_Snake07 = New System.Windows.Forms.PictureBox()
        Me.Btn_Picture07 = New System.Windows.Forms.Button()
        Me.Btn_PB_Clear07 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RTB_Snake06 = New System.Windows.Forms.RichTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TB2_Snake06 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TB1_Snake06 = New System.Windows.Forms.TextBox()
        Me.PB_Snake06 = New System.Windows.Forms.PictureBox()
        Me.Btn_Picture06 = New System.Windows.Forms.Button()
        Me.Btn_PB_Clear06 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.RTB_Snake05 = New System.Windows.Forms.RichTextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TB2_Snake05 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TB1_Snake05 = New System.Windows.Forms.TextBox()
        Me.PB_Snake05 = New System.Windows.Forms.PictureBox()
        Me.Btn_Picture05 = New System.Windows.Forms.Button()
        Me.Btn_PB_Clear05 = New System.Windows.Forms.Button()
        Me.Btn_Delete_all = New System.Windows.Forms.Button()
        Me.Btn_Beenden = New System.Windows.Forms.Button()
        Me.TT_Galerie = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PB_Snake01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Snake05, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PB_Snake01
        '
        Me.PB_Snake01.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.PB_Snake01.Location = New System.Drawing.Point(6, 41)
        Me.PB_Snake01.Name = "PB_Snake01"
        Me.PB_Snake01.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake01.TabIndex = 921
        Me.PB_Snake01.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake01, "Doppelklick für Details")
        '
        'Btn_Picture01
        '
        Me.Btn_Picture01.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Picture01.Location = New System.Drawing.Point(109, 9)
        Me.Btn_Picture01.Name = "Btn_Picture01"
        Me.Btn_Picture01.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture01.TabIndex = 922
        Me.Btn_Picture01.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture01, "Bild zuordnen")
        Me.Btn_Picture01.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear01
        '
        Me.Btn_PB_Clear01.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_PB_Clear01.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear01.Location = New System.Drawing.Point(5, 9)
        Me.Btn_PB_Clear01.Name = "Btn_PB_Clear01"
        Me.Btn_PB_Clear01.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear01.TabIndex = 923
        Me.Btn_PB_Clear01.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear01, "Bild löschen")
        Me.Btn_PB_Clear01.UseVisualStyleBackColor = False
        '
        'TB1_Snake01
        '
        Me.TB1_Snake01.Location = New System.Drawing.Point(34, 200)
        Me.TB1_Snake01.Name = "TB1_Snake01"
        Me.TB1_Snake01.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake01.TabIndex = 924
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label1.Location = New System.Drawing.Point(3, 203)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 925
        Me.Label1.Text = "Info"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label2.Location = New System.Drawing.Point(3, 229)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 927
        Me.Label2.Text = "Info"
        '
        'TB2_Snake01
        '
        Me.TB2_Snake01.Location = New System.Drawing.Point(34, 226)
        Me.TB2_Snake01.Name = "TB2_Snake01"
        Me.TB2_Snake01.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake01.TabIndex = 926
        '
        'Lbl_Path01
        '
        Me.Lbl_Path01.AutoSize = True
        Me.Lbl_Path01.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Lbl_Path01.Location = New System.Drawing.Point(3, 254)
        Me.Lbl_Path01.Name = "Lbl_Path01"
        Me.Lbl_Path01.Size = New System.Drawing.Size(29, 13)
        Me.Lbl_Path01.TabIndex = 928
        Me.Lbl_Path01.Text = "Pfad"
        '
        'Btn_Speichern
        '
        Me.Btn_Speichern.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Speichern.Location = New System.Drawing.Point(846, 555)
        Me.Btn_Speichern.Name = "Btn_Speichern"
        Me.Btn_Speichern.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Speichern.TabIndex = 929
        Me.Btn_Speichern.Text = "Speichern"
        Me.Btn_Speichern.UseVisualStyleBackColor = False
        '
        'RTB_Snake01
        '
        Me.RTB_Snake01.Enabled = False
        Me.RTB_Snake01.Location = New System.Drawing.Point(34, 252)
        Me.RTB_Snake01.Name = "RTB_Snake01"
        Me.RTB_Snake01.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake01.TabIndex = 930
        Me.RTB_Snake01.Text = ""
        '
        'Lbl_1
        '
        Me.Lbl_1.AutoSize = True
        Me.Lbl_1.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Lbl_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_1.Location = New System.Drawing.Point(63, 14)
        Me.Lbl_1.Name = "Lbl_1"
        Me.Lbl_1.Size = New System.Drawing.Size(15, 16)
        Me.Lbl_1.TabIndex = 931
        Me.Lbl_1.Text = "1"
        '
        'Lbl_2
        '
        Me.Lbl_2.AutoSize = True
        Me.Lbl_2.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Lbl_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_2.Location = New System.Drawing.Point(266, 14)
        Me.Lbl_2.Name = "Lbl_2"
        Me.Lbl_2.Size = New System.Drawing.Size(15, 16)
        Me.Lbl_2.TabIndex = 941
        Me.Lbl_2.Text = "2"
        '
        'RTB_Snake02
        '
        Me.RTB_Snake02.Enabled = False
        Me.RTB_Snake02.Location = New System.Drawing.Point(237, 252)
        Me.RTB_Snake02.Name = "RTB_Snake02"
        Me.RTB_Snake02.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake02.TabIndex = 940
        Me.RTB_Snake02.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label4.Location = New System.Drawing.Point(206, 254)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 939
        Me.Label4.Text = "Pfad"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label5.Location = New System.Drawing.Point(206, 229)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 13)
        Me.Label5.TabIndex = 938
        Me.Label5.Text = "Info"
        '
        'TB2_Snake02
        '
        Me.TB2_Snake02.Location = New System.Drawing.Point(237, 226)
        Me.TB2_Snake02.Name = "TB2_Snake02"
        Me.TB2_Snake02.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake02.TabIndex = 937
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label6.Location = New System.Drawing.Point(206, 203)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 936
        Me.Label6.Text = "Info"
        '
        'TB1_Snake02
        '
        Me.TB1_Snake02.Location = New System.Drawing.Point(237, 200)
        Me.TB1_Snake02.Name = "TB1_Snake02"
        Me.TB1_Snake02.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake02.TabIndex = 935
        '
        'PB_Snake02
        '
        Me.PB_Snake02.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.PB_Snake02.Location = New System.Drawing.Point(209, 41)
        Me.PB_Snake02.Name = "PB_Snake02"
        Me.PB_Snake02.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake02.TabIndex = 932
        Me.PB_Snake02.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake02, "Doppelklick für Details")
        '
        'Btn_Picture02
        '
        Me.Btn_Picture02.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Picture02.Location = New System.Drawing.Point(312, 9)
        Me.Btn_Picture02.Name = "Btn_Picture02"
        Me.Btn_Picture02.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture02.TabIndex = 933
        Me.Btn_Picture02.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture02, "Bild zuordnen")
        Me.Btn_Picture02.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear02
        '
        Me.Btn_PB_Clear02.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_PB_Clear02.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear02.Location = New System.Drawing.Point(208, 9)
        Me.Btn_PB_Clear02.Name = "Btn_PB_Clear02"
        Me.Btn_PB_Clear02.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear02.TabIndex = 934
        Me.Btn_PB_Clear02.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear02, "Bild löschen")
        Me.Btn_PB_Clear02.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(470, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 16)
        Me.Label3.TabIndex = 951
        Me.Label3.Text = "3"
        '
        'RTB_Snake03
        '
        Me.RTB_Snake03.Enabled = False
        Me.RTB_Snake03.Location = New System.Drawing.Point(441, 252)
        Me.RTB_Snake03.Name = "RTB_Snake03"
        Me.RTB_Snake03.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake03.TabIndex = 950
        Me.RTB_Snake03.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label7.Location = New System.Drawing.Point(410, 254)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 949
        Me.Label7.Text = "Pfad"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label8.Location = New System.Drawing.Point(410, 229)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 948
        Me.Label8.Text = "Info"
        '
        'TB2_Snake03
        '
        Me.TB2_Snake03.Location = New System.Drawing.Point(441, 226)
        Me.TB2_Snake03.Name = "TB2_Snake03"
        Me.TB2_Snake03.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake03.TabIndex = 947
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label9.Location = New System.Drawing.Point(410, 203)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 946
        Me.Label9.Text = "Info"
        '
        'TB1_Snake03
        '
        Me.TB1_Snake03.Location = New System.Drawing.Point(441, 200)
        Me.TB1_Snake03.Name = "TB1_Snake03"
        Me.TB1_Snake03.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake03.TabIndex = 945
        '
        'PB_Snake03
        '
        Me.PB_Snake03.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.PB_Snake03.Location = New System.Drawing.Point(413, 41)
        Me.PB_Snake03.Name = "PB_Snake03"
        Me.PB_Snake03.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake03.TabIndex = 942
        Me.PB_Snake03.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake03, "Doppelklick für Details")
        '
        'Btn_Picture03
        '
        Me.Btn_Picture03.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Picture03.Location = New System.Drawing.Point(516, 9)
        Me.Btn_Picture03.Name = "Btn_Picture03"
        Me.Btn_Picture03.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture03.TabIndex = 943
        Me.Btn_Picture03.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture03, "Bild zuordnen")
        Me.Btn_Picture03.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear03
        '
        Me.Btn_PB_Clear03.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_PB_Clear03.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear03.Location = New System.Drawing.Point(412, 9)
        Me.Btn_PB_Clear03.Name = "Btn_PB_Clear03"
        Me.Btn_PB_Clear03.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear03.TabIndex = 944
        Me.Btn_PB_Clear03.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear03, "Bild löschen")
        Me.Btn_PB_Clear03.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(672, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 16)
        Me.Label10.TabIndex = 961
        Me.Label10.Text = "4"
        '
        'RTB_Snake04
        '
        Me.RTB_Snake04.Enabled = False
        Me.RTB_Snake04.Location = New System.Drawing.Point(643, 252)
        Me.RTB_Snake04.Name = "RTB_Snake04"
        Me.RTB_Snake04.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake04.TabIndex = 960
        Me.RTB_Snake04.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label11.Location = New System.Drawing.Point(612, 254)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 959
        Me.Label11.Text = "Pfad"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label12.Location = New System.Drawing.Point(612, 229)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 13)
        Me.Label12.TabIndex = 958
        Me.Label12.Text = "Info"
        '
        'TB2_Snake04
        '
        Me.TB2_Snake04.Location = New System.Drawing.Point(643, 226)
        Me.TB2_Snake04.Name = "TB2_Snake04"
        Me.TB2_Snake04.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake04.TabIndex = 957
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label13.Location = New System.Drawing.Point(612, 203)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 13)
        Me.Label13.TabIndex = 956
        Me.Label13.Text = "Info"
        '
        'TB1_Snake04
        '
        Me.TB1_Snake04.Location = New System.Drawing.Point(643, 200)
        Me.TB1_Snake04.Name = "TB1_Snake04"
        Me.TB1_Snake04.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake04.TabIndex = 955
        '
        'PB_Snake04
        '
        Me.PB_Snake04.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.PB_Snake04.Location = New System.Drawing.Point(615, 41)
        Me.PB_Snake04.Name = "PB_Snake04"
        Me.PB_Snake04.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake04.TabIndex = 952
        Me.PB_Snake04.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake04, "Doppelklick für Details")
        '
        'Btn_Picture04
        '
        Me.Btn_Picture04.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Picture04.Location = New System.Drawing.Point(718, 9)
        Me.Btn_Picture04.Name = "Btn_Picture04"
        Me.Btn_Picture04.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture04.TabIndex = 953
        Me.Btn_Picture04.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture04, "Bild zuordnen")
        Me.Btn_Picture04.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear04
        '
        Me.Btn_PB_Clear04.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_PB_Clear04.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear04.Location = New System.Drawing.Point(614, 9)
        Me.Btn_PB_Clear04.Name = "Btn_PB_Clear04"
        Me.Btn_PB_Clear04.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear04.TabIndex = 954
        Me.Btn_PB_Clear04.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear04, "Bild löschen")
        Me.Btn_PB_Clear04.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(671, 325)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(15, 16)
        Me.Label14.TabIndex = 1001
        Me.Label14.Text = "8"
        '
        'RTB_Snake08
        '
        Me.RTB_Snake08.Enabled = False
        Me.RTB_Snake08.Location = New System.Drawing.Point(642, 563)
        Me.RTB_Snake08.Name = "RTB_Snake08"
        Me.RTB_Snake08.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake08.TabIndex = 1000
        Me.RTB_Snake08.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label15.Location = New System.Drawing.Point(611, 565)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 999
        Me.Label15.Text = "Pfad"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label16.Location = New System.Drawing.Point(611, 540)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 13)
        Me.Label16.TabIndex = 998
        Me.Label16.Text = "Info"
        '
        'TB2_Snake08
        '
        Me.TB2_Snake08.Location = New System.Drawing.Point(642, 537)
        Me.TB2_Snake08.Name = "TB2_Snake08"
        Me.TB2_Snake08.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake08.TabIndex = 997
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label17.Location = New System.Drawing.Point(611, 514)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 13)
        Me.Label17.TabIndex = 996
        Me.Label17.Text = "Info"
        '
        'TB1_Snake08
        '
        Me.TB1_Snake08.Location = New System.Drawing.Point(642, 511)
        Me.TB1_Snake08.Name = "TB1_Snake08"
        Me.TB1_Snake08.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake08.TabIndex = 995
        '
        'PB_Snake08
        '
        Me.PB_Snake08.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.PB_Snake08.Location = New System.Drawing.Point(614, 352)
        Me.PB_Snake08.Name = "PB_Snake08"
        Me.PB_Snake08.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake08.TabIndex = 992
        Me.PB_Snake08.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake08, "Doppelklick für Details")
        '
        'Btn_Picture08
        '
        Me.Btn_Picture08.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Picture08.Location = New System.Drawing.Point(717, 320)
        Me.Btn_Picture08.Name = "Btn_Picture08"
        Me.Btn_Picture08.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture08.TabIndex = 993
        Me.Btn_Picture08.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture08, "Bild zuordnen")
        Me.Btn_Picture08.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear08
        '
        Me.Btn_PB_Clear08.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_PB_Clear08.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear08.Location = New System.Drawing.Point(613, 320)
        Me.Btn_PB_Clear08.Name = "Btn_PB_Clear08"
        Me.Btn_PB_Clear08.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear08.TabIndex = 994
        Me.Btn_PB_Clear08.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear08, "Bild löschen")
        Me.Btn_PB_Clear08.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(469, 325)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 16)
        Me.Label18.TabIndex = 991
        Me.Label18.Text = "7"
        '
        'RTB_Snake07
        '
        Me.RTB_Snake07.Enabled = False
        Me.RTB_Snake07.Location = New System.Drawing.Point(440, 563)
        Me.RTB_Snake07.Name = "RTB_Snake07"
        Me.RTB_Snake07.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake07.TabIndex = 990
        Me.RTB_Snake07.Text = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label19.Location = New System.Drawing.Point(409, 565)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 13)
        Me.Label19.TabIndex = 989
        Me.Label19.Text = "Pfad"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label20.Location = New System.Drawing.Point(409, 540)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 13)
        Me.Label20.TabIndex = 988
        Me.Label20.Text = "Info"
        '
        'TB2_Snake07
        '
        Me.TB2_Snake07.Location = New System.Drawing.Point(440, 537)
        Me.TB2_Snake07.Name = "TB2_Snake07"
        Me.TB2_Snake07.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake07.TabIndex = 987
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label21.Location = New System.Drawing.Point(409, 514)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(25, 13)
        Me.Label21.TabIndex = 986
        Me.Label21.Text = "Info"
        '
        'TB1_Snake07
        '
        Me.TB1_Snake07.Location = New System.Drawing.Point(440, 511)
        Me.TB1_Snake07.Name = "TB1_Snake07"
        Me.TB1_Snake07.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake07.TabIndex = 985
        '
        'PB_Snake07
        '
        Me.PB_Snake07.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.PB_Snake07.Location = New System.Drawing.Point(412, 352)
        Me.PB_Snake07.Name = "PB_Snake07"
        Me.PB_Snake07.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake07.TabIndex = 982
        Me.PB_Snake07.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake07, "Doppelklick für Details")
        '
        'Btn_Picture07
        '
        Me.Btn_Picture07.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Picture07.Location = New System.Drawing.Point(515, 320)
        Me.Btn_Picture07.Name = "Btn_Picture07"
        Me.Btn_Picture07.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture07.TabIndex = 983
        Me.Btn_Picture07.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture07, "Bild zuordnen")
        Me.Btn_Picture07.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear07
        '
        Me.Btn_PB_Clear07.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_PB_Clear07.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear07.Location = New System.Drawing.Point(411, 320)
        Me.Btn_PB_Clear07.Name = "Btn_PB_Clear07"
        Me.Btn_PB_Clear07.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear07.TabIndex = 984
        Me.Btn_PB_Clear07.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear07, "Bild löschen")
        Me.Btn_PB_Clear07.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(265, 325)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(15, 16)
        Me.Label22.TabIndex = 981
        Me.Label22.Text = "6"
        '
        'RTB_Snake06
        '
        Me.RTB_Snake06.Enabled = False
        Me.RTB_Snake06.Location = New System.Drawing.Point(236, 563)
        Me.RTB_Snake06.Name = "RTB_Snake06"
        Me.RTB_Snake06.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake06.TabIndex = 980
        Me.RTB_Snake06.Text = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label23.Location = New System.Drawing.Point(205, 565)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 13)
        Me.Label23.TabIndex = 979
        Me.Label23.Text = "Pfad"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label24.Location = New System.Drawing.Point(205, 540)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(25, 13)
        Me.Label24.TabIndex = 978
        Me.Label24.Text = "Info"
        '
        'TB2_Snake06
        '
        Me.TB2_Snake06.Location = New System.Drawing.Point(236, 537)
        Me.TB2_Snake06.Name = "TB2_Snake06"
        Me.TB2_Snake06.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake06.TabIndex = 977
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label25.Location = New System.Drawing.Point(205, 514)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(25, 13)
        Me.Label25.TabIndex = 976
        Me.Label25.Text = "Info"
        '
        'TB1_Snake06
        '
        Me.TB1_Snake06.Location = New System.Drawing.Point(236, 511)
        Me.TB1_Snake06.Name = "TB1_Snake06"
        Me.TB1_Snake06.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake06.TabIndex = 975
        '
        'PB_Snake06
        '
        Me.PB_Snake06.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.PB_Snake06.Location = New System.Drawing.Point(208, 352)
        Me.PB_Snake06.Name = "PB_Snake06"
        Me.PB_Snake06.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake06.TabIndex = 972
        Me.PB_Snake06.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake06, "Doppelklick für Details")
        '
        'Btn_Picture06
        '
        Me.Btn_Picture06.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Picture06.Location = New System.Drawing.Point(311, 320)
        Me.Btn_Picture06.Name = "Btn_Picture06"
        Me.Btn_Picture06.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture06.TabIndex = 973
        Me.Btn_Picture06.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture06, "Bild zuordnen")
        Me.Btn_Picture06.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear06
        '
        Me.Btn_PB_Clear06.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_PB_Clear06.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear06.Location = New System.Drawing.Point(207, 320)
        Me.Btn_PB_Clear06.Name = "Btn_PB_Clear06"
        Me.Btn_PB_Clear06.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear06.TabIndex = 974
        Me.Btn_PB_Clear06.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear06, "Bild löschen")
        Me.Btn_PB_Clear06.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(62, 325)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(15, 16)
        Me.Label26.TabIndex = 971
        Me.Label26.Text = "5"
        '
        'RTB_Snake05
        '
        Me.RTB_Snake05.Enabled = False
        Me.RTB_Snake05.Location = New System.Drawing.Point(33, 563)
        Me.RTB_Snake05.Name = "RTB_Snake05"
        Me.RTB_Snake05.Size = New System.Drawing.Size(150, 48)
        Me.RTB_Snake05.TabIndex = 970
        Me.RTB_Snake05.Text = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label27.Location = New System.Drawing.Point(2, 565)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 969
        Me.Label27.Text = "Pfad"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label28.Location = New System.Drawing.Point(2, 540)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 13)
        Me.Label28.TabIndex = 968
        Me.Label28.Text = "Info"
        '
        'TB2_Snake05
        '
        Me.TB2_Snake05.Location = New System.Drawing.Point(33, 537)
        Me.TB2_Snake05.Name = "TB2_Snake05"
        Me.TB2_Snake05.Size = New System.Drawing.Size(150, 20)
        Me.TB2_Snake05.TabIndex = 967
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Label29.Location = New System.Drawing.Point(2, 514)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 13)
        Me.Label29.TabIndex = 966
        Me.Label29.Text = "Info"
        '
        'TB1_Snake05
        '
        Me.TB1_Snake05.Location = New System.Drawing.Point(33, 511)
        Me.TB1_Snake05.Name = "TB1_Snake05"
        Me.TB1_Snake05.Size = New System.Drawing.Size(150, 20)
        Me.TB1_Snake05.TabIndex = 965
        '
        'PB_Snake05
        '
        Me.PB_Snake05.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.PB_Snake05.Location = New System.Drawing.Point(5, 352)
        Me.PB_Snake05.Name = "PB_Snake05"
        Me.PB_Snake05.Size = New System.Drawing.Size(178, 153)
        Me.PB_Snake05.TabIndex = 962
        Me.PB_Snake05.TabStop = False
        Me.TT_Galerie.SetToolTip(Me.PB_Snake05, "Doppelklick für Details")
        '
        'Btn_Picture05
        '
        Me.Btn_Picture05.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Picture05.Location = New System.Drawing.Point(108, 320)
        Me.Btn_Picture05.Name = "Btn_Picture05"
        Me.Btn_Picture05.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Picture05.TabIndex = 963
        Me.Btn_Picture05.Text = "Bild"
        Me.TT_Galerie.SetToolTip(Me.Btn_Picture05, "Bild zuordnen")
        Me.Btn_Picture05.UseVisualStyleBackColor = False
        '
        'Btn_PB_Clear05
        '
        Me.Btn_PB_Clear05.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_PB_Clear05.ForeColor = System.Drawing.Color.Red
        Me.Btn_PB_Clear05.Location = New System.Drawing.Point(4, 320)
        Me.Btn_PB_Clear05.Name = "Btn_PB_Clear05"
        Me.Btn_PB_Clear05.Size = New System.Drawing.Size(14, 23)
        Me.Btn_PB_Clear05.TabIndex = 964
        Me.Btn_PB_Clear05.Text = "X"
        Me.TT_Galerie.SetToolTip(Me.Btn_PB_Clear05, "Bild löschen")
        Me.Btn_PB_Clear05.UseVisualStyleBackColor = False
        '
        'Btn_Delete_all
        '
        Me.Btn_Delete_all.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Delete_all.Location = New System.Drawing.Point(846, 9)
        Me.Btn_Delete_all.Name = "Btn_Delete_all"
        Me.Btn_Delete_all.Size = New System.Drawing.Size(75, 48)
        Me.Btn_Delete_all.TabIndex = 1002
        Me.Btn_Delete_all.Text = "Alle Daten löschen"
        Me.Btn_Delete_all.UseVisualStyleBackColor = False
        '
        'Btn_Beenden
        '
        Me.Btn_Beenden.BackColor = System.Drawing.Color.FromArgb(0, 0, 0, 0)
        Me.Btn_Beenden.Location = New System.Drawing.Point(846, 588)
        Me.Btn_Beenden.Name = "Btn_Beenden"
        Me.Btn_Beenden.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Beenden.TabIndex = 1003
        Me.Btn_Beenden.Text = "Beenden"
        Me.Btn_Beenden.UseVisualStyleBackColor = False
        '
        'Gallery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 620)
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
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gallery"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Galerie"
        CType(Me.PB_Snake01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Snake05, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PB_Snake01 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture01 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear01 As System.Windows.Forms.Button
    Friend WithEvents TB1_Snake01 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Path01 As System.Windows.Forms.Label
    Friend WithEvents Btn_Speichern As System.Windows.Forms.Button
    Friend WithEvents OFD_Picture01 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RTB_Snake01 As System.Windows.Forms.RichTextBox
    Friend WithEvents Lbl_1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_2 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake02 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake02 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake02 As System.Windows.Forms.TextBox
    Friend WithEvents PB_Snake02 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture02 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear02 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake03 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake03 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake03 As System.Windows.Forms.TextBox
    Friend WithEvents PB_Snake03 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture03 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear03 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake04 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake04 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake04 As System.Windows.Forms.TextBox
    Friend WithEvents PB_Snake04 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Picture04 As System.Windows.Forms.Button
    Friend WithEvents Btn_PB_Clear04 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents RTB_Snake08 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TB2_Snake08 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TB1_Snake08 As System.Windows.Forms.TextBox
    Friend WithEvents PB_Snake08 As System.Windows.Forms.PictureBox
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
    Friend WithEvents Btn_Delete_all As System.Windows.Forms.Button
    Friend WithEvents Btn_Beenden As System.Windows.Forms.Button
    Friend WithEvents TT_Galerie As System.Windows.Forms.ToolTip
End Class
