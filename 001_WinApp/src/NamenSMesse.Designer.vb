<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NamenSMesse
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NamenSMesse))
    Me.Btn_Alle = New System.Windows.Forms.Button
    Me.Label1 = New System.Windows.Forms.Label
    Me.Btn_Close = New System.Windows.Forms.Button
    Me.CB_Gender = New System.Windows.Forms.CheckBox
    Me.CB_Geboren = New System.Windows.Forms.CheckBox
    Me.CB_Zeichnung = New System.Windows.Forms.CheckBox
    Me.CB_Bezeichnung = New System.Windows.Forms.CheckBox
    Me.PB_HG2 = New System.Windows.Forms.PictureBox
    Me.PB_HG1 = New System.Windows.Forms.PictureBox
    Me.LV_Namen = New System.Windows.Forms.ListView
    Me.Btn_Druck = New System.Windows.Forms.Button
    Me.CB_Preview = New System.Windows.Forms.CheckBox
    Me.Label22 = New System.Windows.Forms.Label
    Me.Lbl_Farbe2 = New System.Windows.Forms.Label
    Me.Lbl_Farbe1 = New System.Windows.Forms.Label
    Me.Btn_HG2 = New System.Windows.Forms.Button
    Me.Btn_HG1 = New System.Windows.Forms.Button
    Me.Label5 = New System.Windows.Forms.Label
    Me.PP_Aufzucht = New System.Windows.Forms.PrintPreviewDialog
    Me.Aufzucht = New System.Drawing.Printing.PrintDocument
    Me.CD_H1 = New System.Windows.Forms.ColorDialog
    Me.CD_H2 = New System.Windows.Forms.ColorDialog
    Me.TB_wissname = New System.Windows.Forms.TextBox
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.TB_Schutz = New System.Windows.Forms.TextBox
    Me.Label4 = New System.Windows.Forms.Label
    Me.TB_Nachzucht = New System.Windows.Forms.TextBox
    Me.CB_Wildfang = New System.Windows.Forms.ComboBox
    Me.Label6 = New System.Windows.Forms.Label
    Me.TB_Verbreitung = New System.Windows.Forms.TextBox
    Me.Label7 = New System.Windows.Forms.Label
    Me.TB_Size = New System.Windows.Forms.TextBox
    Me.Label8 = New System.Windows.Forms.Label
    Me.TB_Feed = New System.Windows.Forms.TextBox
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label10 = New System.Windows.Forms.Label
    Me.TB_Years = New System.Windows.Forms.TextBox
    Me.CB_Gattung = New System.Windows.Forms.CheckBox
    Me.TB_Name = New System.Windows.Forms.TextBox
    Me.Label11 = New System.Windows.Forms.Label
    Me.Label12 = New System.Windows.Forms.Label
    Me.TB_Strasse = New System.Windows.Forms.TextBox
    Me.Label13 = New System.Windows.Forms.Label
    Me.TB_Ort = New System.Windows.Forms.TextBox
    Me.Label14 = New System.Windows.Forms.Label
    Me.TB_Kontakt = New System.Windows.Forms.TextBox
    Me.CB_Price = New System.Windows.Forms.CheckBox
    Me.Label15 = New System.Windows.Forms.Label
    Me.Label16 = New System.Windows.Forms.Label
    Me.Label17 = New System.Windows.Forms.Label
    Me.Label18 = New System.Windows.Forms.Label
    Me.TB_Bem = New System.Windows.Forms.TextBox
    CType(Me.PB_HG2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PB_HG1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Btn_Alle
    '
    Me.Btn_Alle.Location = New System.Drawing.Point(221, 3)
    Me.Btn_Alle.Name = "Btn_Alle"
    Me.Btn_Alle.Size = New System.Drawing.Size(20, 23)
    Me.Btn_Alle.TabIndex = 1059
    Me.Btn_Alle.Text = "A"
    Me.Btn_Alle.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(247, 96)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(98, 13)
    Me.Label1.TabIndex = 1058
    Me.Label1.Text = "Druckeinstellungen"
    '
    'Btn_Close
    '
    Me.Btn_Close.Location = New System.Drawing.Point(534, 584)
    Me.Btn_Close.Name = "Btn_Close"
    Me.Btn_Close.Size = New System.Drawing.Size(75, 23)
    Me.Btn_Close.TabIndex = 1057
    Me.Btn_Close.Text = "Beenden"
    Me.Btn_Close.UseVisualStyleBackColor = True
    '
    'CB_Gender
    '
    Me.CB_Gender.AutoSize = True
    Me.CB_Gender.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.CB_Gender.Checked = True
    Me.CB_Gender.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_Gender.Location = New System.Drawing.Point(487, 31)
    Me.CB_Gender.Name = "CB_Gender"
    Me.CB_Gender.Size = New System.Drawing.Size(122, 17)
    Me.CB_Gender.TabIndex = 1053
    Me.CB_Gender.Text = "Geschlecht drucken"
    Me.CB_Gender.UseVisualStyleBackColor = False
    Me.CB_Gender.Visible = False
    '
    'CB_Geboren
    '
    Me.CB_Geboren.AutoSize = True
    Me.CB_Geboren.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.CB_Geboren.Checked = True
    Me.CB_Geboren.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_Geboren.Location = New System.Drawing.Point(286, 367)
    Me.CB_Geboren.Name = "CB_Geboren"
    Me.CB_Geboren.Size = New System.Drawing.Size(92, 17)
    Me.CB_Geboren.TabIndex = 1051
    Me.CB_Geboren.Text = "Geburtsdatum"
    Me.CB_Geboren.UseVisualStyleBackColor = False
    '
    'CB_Zeichnung
    '
    Me.CB_Zeichnung.AutoSize = True
    Me.CB_Zeichnung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.CB_Zeichnung.Checked = True
    Me.CB_Zeichnung.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_Zeichnung.Location = New System.Drawing.Point(446, 344)
    Me.CB_Zeichnung.Name = "CB_Zeichnung"
    Me.CB_Zeichnung.Size = New System.Drawing.Size(119, 17)
    Me.CB_Zeichnung.TabIndex = 1049
    Me.CB_Zeichnung.Text = "Zeichnung drucken"
    Me.CB_Zeichnung.UseVisualStyleBackColor = False
    '
    'CB_Bezeichnung
    '
    Me.CB_Bezeichnung.AutoSize = True
    Me.CB_Bezeichnung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.CB_Bezeichnung.Checked = True
    Me.CB_Bezeichnung.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_Bezeichnung.Location = New System.Drawing.Point(286, 344)
    Me.CB_Bezeichnung.Name = "CB_Bezeichnung"
    Me.CB_Bezeichnung.Size = New System.Drawing.Size(130, 17)
    Me.CB_Bezeichnung.TabIndex = 1048
    Me.CB_Bezeichnung.Text = "Bezeichnung drucken"
    Me.CB_Bezeichnung.UseVisualStyleBackColor = False
    '
    'PB_HG2
    '
    Me.PB_HG2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PB_HG2.Location = New System.Drawing.Point(446, 53)
    Me.PB_HG2.Name = "PB_HG2"
    Me.PB_HG2.Size = New System.Drawing.Size(23, 23)
    Me.PB_HG2.TabIndex = 1047
    Me.PB_HG2.TabStop = False
    Me.PB_HG2.Visible = False
    '
    'PB_HG1
    '
    Me.PB_HG1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.PB_HG1.Location = New System.Drawing.Point(446, 30)
    Me.PB_HG1.Name = "PB_HG1"
    Me.PB_HG1.Size = New System.Drawing.Size(23, 23)
    Me.PB_HG1.TabIndex = 1046
    Me.PB_HG1.TabStop = False
    Me.PB_HG1.Visible = False
    '
    'LV_Namen
    '
    Me.LV_Namen.CheckBoxes = True
    Me.LV_Namen.FullRowSelect = True
    Me.LV_Namen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
    Me.LV_Namen.HideSelection = False
    Me.LV_Namen.Location = New System.Drawing.Point(12, 26)
    Me.LV_Namen.Name = "LV_Namen"
    Me.LV_Namen.Size = New System.Drawing.Size(230, 579)
    Me.LV_Namen.Sorting = System.Windows.Forms.SortOrder.Ascending
    Me.LV_Namen.TabIndex = 1045
    Me.LV_Namen.UseCompatibleStateImageBehavior = False
    Me.LV_Namen.View = System.Windows.Forms.View.List
    '
    'Btn_Druck
    '
    Me.Btn_Druck.Location = New System.Drawing.Point(445, 584)
    Me.Btn_Druck.Name = "Btn_Druck"
    Me.Btn_Druck.Size = New System.Drawing.Size(75, 23)
    Me.Btn_Druck.TabIndex = 1044
    Me.Btn_Druck.Text = "Drucken"
    Me.Btn_Druck.UseVisualStyleBackColor = True
    '
    'CB_Preview
    '
    Me.CB_Preview.AutoSize = True
    Me.CB_Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.CB_Preview.Checked = True
    Me.CB_Preview.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_Preview.Location = New System.Drawing.Point(333, 588)
    Me.CB_Preview.Name = "CB_Preview"
    Me.CB_Preview.Size = New System.Drawing.Size(99, 17)
    Me.CB_Preview.TabIndex = 1043
    Me.CB_Preview.Text = "Druckvorschau"
    Me.CB_Preview.UseVisualStyleBackColor = False
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label22.Location = New System.Drawing.Point(248, 7)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(185, 13)
    Me.Label22.TabIndex = 1042
    Me.Label22.Text = "Hintergrundfarbe/-verlauf der Schilder"
    '
    'Lbl_Farbe2
    '
    Me.Lbl_Farbe2.AutoSize = True
    Me.Lbl_Farbe2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Lbl_Farbe2.Location = New System.Drawing.Point(330, 58)
    Me.Lbl_Farbe2.Name = "Lbl_Farbe2"
    Me.Lbl_Farbe2.Size = New System.Drawing.Size(40, 13)
    Me.Lbl_Farbe2.TabIndex = 1041
    Me.Lbl_Farbe2.Text = "Farbe2"
    '
    'Lbl_Farbe1
    '
    Me.Lbl_Farbe1.AutoSize = True
    Me.Lbl_Farbe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Lbl_Farbe1.Location = New System.Drawing.Point(330, 35)
    Me.Lbl_Farbe1.Name = "Lbl_Farbe1"
    Me.Lbl_Farbe1.Size = New System.Drawing.Size(40, 13)
    Me.Lbl_Farbe1.TabIndex = 1040
    Me.Lbl_Farbe1.Text = "Farbe1"
    '
    'Btn_HG2
    '
    Me.Btn_HG2.Location = New System.Drawing.Point(251, 53)
    Me.Btn_HG2.Name = "Btn_HG2"
    Me.Btn_HG2.Size = New System.Drawing.Size(75, 23)
    Me.Btn_HG2.TabIndex = 1039
    Me.Btn_HG2.Text = "Farbende"
    Me.Btn_HG2.UseVisualStyleBackColor = True
    '
    'Btn_HG1
    '
    Me.Btn_HG1.Location = New System.Drawing.Point(251, 30)
    Me.Btn_HG1.Name = "Btn_HG1"
    Me.Btn_HG1.Size = New System.Drawing.Size(75, 23)
    Me.Btn_HG1.TabIndex = 1038
    Me.Btn_HG1.Text = "Farbbeginn"
    Me.Btn_HG1.UseVisualStyleBackColor = True
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(9, 7)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(50, 13)
    Me.Label5.TabIndex = 1037
    Me.Label5.Text = "Auswahl "
    '
    'PP_Aufzucht
    '
    Me.PP_Aufzucht.AutoScrollMargin = New System.Drawing.Size(0, 0)
    Me.PP_Aufzucht.AutoScrollMinSize = New System.Drawing.Size(0, 0)
    Me.PP_Aufzucht.ClientSize = New System.Drawing.Size(400, 300)
    Me.PP_Aufzucht.Document = Me.Aufzucht
    Me.PP_Aufzucht.Enabled = True
    Me.PP_Aufzucht.Icon = CType(resources.GetObject("PP_Aufzucht.Icon"), System.Drawing.Icon)
    Me.PP_Aufzucht.Name = "PP_Aufzucht"
    Me.PP_Aufzucht.Visible = False
    '
    'Aufzucht
    '
    Me.Aufzucht.DocumentName = "Aufzucht"
    '
    'CD_H1
    '
    '
    'CD_H2
    '
    '
    'TB_wissname
    '
    Me.TB_wissname.Location = New System.Drawing.Point(378, 122)
    Me.TB_wissname.MaxLength = 60
    Me.TB_wissname.Name = "TB_wissname"
    Me.TB_wissname.Size = New System.Drawing.Size(232, 20)
    Me.TB_wissname.TabIndex = 1060
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label2.Location = New System.Drawing.Point(248, 125)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(124, 13)
    Me.Label2.TabIndex = 1061
    Me.Label2.Text = "wissenschaftlicher Name"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label3.Location = New System.Drawing.Point(248, 151)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(68, 13)
    Me.Label3.TabIndex = 1062
    Me.Label3.Text = "Schutzstatus"
    '
    'TB_Schutz
    '
    Me.TB_Schutz.Location = New System.Drawing.Point(378, 148)
    Me.TB_Schutz.MaxLength = 22
    Me.TB_Schutz.Name = "TB_Schutz"
    Me.TB_Schutz.Size = New System.Drawing.Size(142, 20)
    Me.TB_Schutz.TabIndex = 1063
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label4.Location = New System.Drawing.Point(248, 176)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(59, 13)
    Me.Label4.TabIndex = 1064
    Me.Label4.Text = "Nachzucht"
    '
    'TB_Nachzucht
    '
    Me.TB_Nachzucht.Location = New System.Drawing.Point(378, 173)
    Me.TB_Nachzucht.MaxLength = 22
    Me.TB_Nachzucht.Name = "TB_Nachzucht"
    Me.TB_Nachzucht.Size = New System.Drawing.Size(142, 20)
    Me.TB_Nachzucht.TabIndex = 1065
    '
    'CB_Wildfang
    '
    Me.CB_Wildfang.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Me.CB_Wildfang.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.CB_Wildfang.FormattingEnabled = True
    Me.CB_Wildfang.Items.AddRange(New Object() {"Ja", "Nein", "unbekannt"})
    Me.CB_Wildfang.Location = New System.Drawing.Point(378, 199)
    Me.CB_Wildfang.Name = "CB_Wildfang"
    Me.CB_Wildfang.Size = New System.Drawing.Size(121, 21)
    Me.CB_Wildfang.TabIndex = 1066
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label6.Location = New System.Drawing.Point(247, 202)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(49, 13)
    Me.Label6.TabIndex = 1067
    Me.Label6.Text = "Wildfang"
    '
    'TB_Verbreitung
    '
    Me.TB_Verbreitung.Location = New System.Drawing.Point(378, 226)
    Me.TB_Verbreitung.MaxLength = 60
    Me.TB_Verbreitung.Name = "TB_Verbreitung"
    Me.TB_Verbreitung.Size = New System.Drawing.Size(232, 20)
    Me.TB_Verbreitung.TabIndex = 1068
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label7.Location = New System.Drawing.Point(248, 229)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(61, 13)
    Me.Label7.TabIndex = 1069
    Me.Label7.Text = "Verbreitung"
    '
    'TB_Size
    '
    Me.TB_Size.Location = New System.Drawing.Point(378, 252)
    Me.TB_Size.MaxLength = 10
    Me.TB_Size.Name = "TB_Size"
    Me.TB_Size.Size = New System.Drawing.Size(55, 20)
    Me.TB_Size.TabIndex = 1070
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label8.Location = New System.Drawing.Point(248, 255)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(89, 13)
    Me.Label8.TabIndex = 1071
    Me.Label8.Text = "Adultgröße (max.)"
    '
    'TB_Feed
    '
    Me.TB_Feed.Location = New System.Drawing.Point(378, 278)
    Me.TB_Feed.MaxLength = 22
    Me.TB_Feed.Name = "TB_Feed"
    Me.TB_Feed.Size = New System.Drawing.Size(171, 20)
    Me.TB_Feed.TabIndex = 1072
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label9.Location = New System.Drawing.Point(248, 281)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(48, 13)
    Me.Label9.TabIndex = 1073
    Me.Label9.Text = "Nahrung"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label10.Location = New System.Drawing.Point(248, 307)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(120, 13)
    Me.Label10.TabIndex = 1075
    Me.Label10.Text = "Lebenserwartung (max.)"
    '
    'TB_Years
    '
    Me.TB_Years.Location = New System.Drawing.Point(378, 304)
    Me.TB_Years.MaxLength = 10
    Me.TB_Years.Name = "TB_Years"
    Me.TB_Years.Size = New System.Drawing.Size(55, 20)
    Me.TB_Years.TabIndex = 1074
    '
    'CB_Gattung
    '
    Me.CB_Gattung.AutoSize = True
    Me.CB_Gattung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.CB_Gattung.Checked = True
    Me.CB_Gattung.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_Gattung.Location = New System.Drawing.Point(487, 57)
    Me.CB_Gattung.Name = "CB_Gattung"
    Me.CB_Gattung.Size = New System.Drawing.Size(106, 17)
    Me.CB_Gattung.TabIndex = 1056
    Me.CB_Gattung.Text = "Gattung drucken"
    Me.CB_Gattung.UseVisualStyleBackColor = False
    Me.CB_Gattung.Visible = False
    '
    'TB_Name
    '
    Me.TB_Name.Location = New System.Drawing.Point(378, 400)
    Me.TB_Name.MaxLength = 60
    Me.TB_Name.Name = "TB_Name"
    Me.TB_Name.Size = New System.Drawing.Size(231, 20)
    Me.TB_Name.TabIndex = 1076
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label11.Location = New System.Drawing.Point(247, 403)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(131, 13)
    Me.Label11.TabIndex = 1077
    Me.Label11.Text = "Züchter / Name, Vorname"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label12.Location = New System.Drawing.Point(247, 429)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(86, 13)
    Me.Label12.TabIndex = 1079
    Me.Label12.Text = "Straße / Hausnr."
    '
    'TB_Strasse
    '
    Me.TB_Strasse.Location = New System.Drawing.Point(378, 426)
    Me.TB_Strasse.MaxLength = 60
    Me.TB_Strasse.Name = "TB_Strasse"
    Me.TB_Strasse.Size = New System.Drawing.Size(231, 20)
    Me.TB_Strasse.TabIndex = 1078
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label13.Location = New System.Drawing.Point(248, 455)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(87, 13)
    Me.Label13.TabIndex = 1081
    Me.Label13.Text = "Land / PLZ / Ort"
    '
    'TB_Ort
    '
    Me.TB_Ort.Location = New System.Drawing.Point(378, 452)
    Me.TB_Ort.MaxLength = 60
    Me.TB_Ort.Name = "TB_Ort"
    Me.TB_Ort.Size = New System.Drawing.Size(231, 20)
    Me.TB_Ort.TabIndex = 1080
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label14.Location = New System.Drawing.Point(248, 481)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(105, 13)
    Me.Label14.TabIndex = 1083
    Me.Label14.Text = "Tel. / eMail / WWW"
    '
    'TB_Kontakt
    '
    Me.TB_Kontakt.Location = New System.Drawing.Point(378, 478)
    Me.TB_Kontakt.MaxLength = 60
    Me.TB_Kontakt.Name = "TB_Kontakt"
    Me.TB_Kontakt.Size = New System.Drawing.Size(231, 20)
    Me.TB_Kontakt.TabIndex = 1082
    '
    'CB_Price
    '
    Me.CB_Price.AutoSize = True
    Me.CB_Price.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.CB_Price.Checked = True
    Me.CB_Price.CheckState = System.Windows.Forms.CheckState.Checked
    Me.CB_Price.Location = New System.Drawing.Point(286, 546)
    Me.CB_Price.Name = "CB_Price"
    Me.CB_Price.Size = New System.Drawing.Size(108, 17)
    Me.CB_Price.TabIndex = 1084
    Me.CB_Price.Text = "Preisfeld drucken"
    Me.CB_Price.UseVisualStyleBackColor = False
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label15.Location = New System.Drawing.Point(248, 109)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(113, 9)
    Me.Label15.TabIndex = 1085
    Me.Label15.Text = "Textfelder in der Länge begrenzt"
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label16.Location = New System.Drawing.Point(439, 307)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(33, 13)
    Me.Label16.TabIndex = 1086
    Me.Label16.Text = "Jahre"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label17.Location = New System.Drawing.Point(439, 255)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(21, 13)
    Me.Label17.TabIndex = 1087
    Me.Label17.Text = "cm"
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label18.Location = New System.Drawing.Point(248, 507)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(61, 13)
    Me.Label18.TabIndex = 1088
    Me.Label18.Text = "Bemerkung"
    '
    'TB_Bem
    '
    Me.TB_Bem.Location = New System.Drawing.Point(378, 504)
    Me.TB_Bem.MaxLength = 60
    Me.TB_Bem.Name = "TB_Bem"
    Me.TB_Bem.Size = New System.Drawing.Size(231, 20)
    Me.TB_Bem.TabIndex = 1089
    '
    'NamenSMesse
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(622, 611)
    Me.Controls.Add(Me.TB_Bem)
    Me.Controls.Add(Me.Label18)
    Me.Controls.Add(Me.Label17)
    Me.Controls.Add(Me.Label16)
    Me.Controls.Add(Me.Label15)
    Me.Controls.Add(Me.CB_Price)
    Me.Controls.Add(Me.Label14)
    Me.Controls.Add(Me.TB_Kontakt)
    Me.Controls.Add(Me.Label13)
    Me.Controls.Add(Me.TB_Ort)
    Me.Controls.Add(Me.Label12)
    Me.Controls.Add(Me.TB_Strasse)
    Me.Controls.Add(Me.Label11)
    Me.Controls.Add(Me.TB_Name)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.TB_Years)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.TB_Feed)
    Me.Controls.Add(Me.Label8)
    Me.Controls.Add(Me.TB_Size)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.TB_Verbreitung)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.CB_Wildfang)
    Me.Controls.Add(Me.TB_Nachzucht)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.TB_Schutz)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.TB_wissname)
    Me.Controls.Add(Me.Btn_Alle)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Btn_Close)
    Me.Controls.Add(Me.CB_Gattung)
    Me.Controls.Add(Me.CB_Gender)
    Me.Controls.Add(Me.CB_Geboren)
    Me.Controls.Add(Me.CB_Zeichnung)
    Me.Controls.Add(Me.CB_Bezeichnung)
    Me.Controls.Add(Me.PB_HG2)
    Me.Controls.Add(Me.PB_HG1)
    Me.Controls.Add(Me.LV_Namen)
    Me.Controls.Add(Me.Btn_Druck)
    Me.Controls.Add(Me.CB_Preview)
    Me.Controls.Add(Me.Label22)
    Me.Controls.Add(Me.Lbl_Farbe2)
    Me.Controls.Add(Me.Lbl_Farbe1)
    Me.Controls.Add(Me.Btn_HG2)
    Me.Controls.Add(Me.Btn_HG1)
    Me.Controls.Add(Me.Label5)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "NamenSMesse"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Verkaufs-/Namensschilder Messe drucken"
    CType(Me.PB_HG2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PB_HG1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Btn_Alle As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Btn_Close As System.Windows.Forms.Button
  Friend WithEvents CB_Gender As System.Windows.Forms.CheckBox
  Friend WithEvents CB_Geboren As System.Windows.Forms.CheckBox
  Friend WithEvents CB_Zeichnung As System.Windows.Forms.CheckBox
  Friend WithEvents CB_Bezeichnung As System.Windows.Forms.CheckBox
  Friend WithEvents PB_HG2 As System.Windows.Forms.PictureBox
  Friend WithEvents PB_HG1 As System.Windows.Forms.PictureBox
  Friend WithEvents LV_Namen As System.Windows.Forms.ListView
  Friend WithEvents Btn_Druck As System.Windows.Forms.Button
  Friend WithEvents CB_Preview As System.Windows.Forms.CheckBox
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents Lbl_Farbe2 As System.Windows.Forms.Label
  Friend WithEvents Lbl_Farbe1 As System.Windows.Forms.Label
  Friend WithEvents Btn_HG2 As System.Windows.Forms.Button
  Friend WithEvents Btn_HG1 As System.Windows.Forms.Button
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents PP_Aufzucht As System.Windows.Forms.PrintPreviewDialog
  Friend WithEvents Aufzucht As System.Drawing.Printing.PrintDocument
  Friend WithEvents CD_H1 As System.Windows.Forms.ColorDialog
  Friend WithEvents CD_H2 As System.Windows.Forms.ColorDialog
  Friend WithEvents TB_wissname As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents TB_Schutz As System.Windows.Forms.TextBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents TB_Nachzucht As System.Windows.Forms.TextBox
  Friend WithEvents CB_Wildfang As System.Windows.Forms.ComboBox
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents TB_Verbreitung As System.Windows.Forms.TextBox
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents TB_Size As System.Windows.Forms.TextBox
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents TB_Feed As System.Windows.Forms.TextBox
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents TB_Years As System.Windows.Forms.TextBox
  Friend WithEvents CB_Gattung As System.Windows.Forms.CheckBox
  Friend WithEvents TB_Name As System.Windows.Forms.TextBox
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents TB_Strasse As System.Windows.Forms.TextBox
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents TB_Ort As System.Windows.Forms.TextBox
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents TB_Kontakt As System.Windows.Forms.TextBox
  Friend WithEvents CB_Price As System.Windows.Forms.CheckBox
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents TB_Bem As System.Windows.Forms.TextBox
End Class
