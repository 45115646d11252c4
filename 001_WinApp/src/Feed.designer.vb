<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Feed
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Feed))
        Me.LV_Food = New System.Windows.Forms.ListView
        Me.CH_Tier = New System.Windows.Forms.ColumnHeader
        Me.CH_Preis = New System.Windows.Forms.ColumnHeader
        Me.CH_Bestand = New System.Windows.Forms.ColumnHeader
        Me.CH_Meldung = New System.Windows.Forms.ColumnHeader
        Me.CMS_Food = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TB_Tier = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btn_TUeber = New System.Windows.Forms.Button
        Me.Btn_TAendern = New System.Windows.Forms.Button
        Me.Btn_Save = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.Btn_New = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TT_Feed = New System.Windows.Forms.ToolTip(Me.components)
        Me.TB_Preis = New System.Windows.Forms.TextBox
        Me.Lbl_Preis = New System.Windows.Forms.Label
        Me.Lbl_Euro = New System.Windows.Forms.Label
        Me.TB_Menge = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TB_Meldebestand = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CMS_Food.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV_Food
        '
        Me.LV_Food.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_Tier, Me.CH_Preis, Me.CH_Bestand, Me.CH_Meldung})
        Me.LV_Food.ContextMenuStrip = Me.CMS_Food
        Me.LV_Food.FullRowSelect = True
        Me.LV_Food.GridLines = True
        Me.LV_Food.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_Food.Location = New System.Drawing.Point(12, 34)
        Me.LV_Food.Name = "LV_Food"
        Me.LV_Food.Size = New System.Drawing.Size(335, 243)
        Me.LV_Food.TabIndex = 2
        Me.TT_Feed.SetToolTip(Me.LV_Food, "rechte Maustaste zum löschen")
        Me.LV_Food.UseCompatibleStateImageBehavior = False
        Me.LV_Food.View = System.Windows.Forms.View.Details
        '
        'CH_Tier
        '
        Me.CH_Tier.Text = "Futtertier"
        Me.CH_Tier.Width = 100
        '
        'CH_Preis
        '
        Me.CH_Preis.Text = "Preis"
        Me.CH_Preis.Width = 70
        '
        'CH_Bestand
        '
        Me.CH_Bestand.Text = "Bestand"
        Me.CH_Bestand.Width = 80
        '
        'CH_Meldung
        '
        Me.CH_Meldung.Text = "Meldebestand"
        Me.CH_Meldung.Width = 80
        '
        'CMS_Food
        '
        Me.CMS_Food.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem})
        Me.CMS_Food.Name = "CMS_Food"
        Me.CMS_Food.Size = New System.Drawing.Size(116, 26)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Image = CType(resources.GetObject("LöschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.LöschenToolStripMenuItem.Text = "löschen"
        '
        'TB_Tier
        '
        Me.TB_Tier.Enabled = False
        Me.TB_Tier.Location = New System.Drawing.Point(353, 34)
        Me.TB_Tier.Name = "TB_Tier"
        Me.TB_Tier.Size = New System.Drawing.Size(127, 20)
        Me.TB_Tier.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(353, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Futtertier"
        '
        'Btn_TUeber
        '
        Me.Btn_TUeber.Location = New System.Drawing.Point(486, 34)
        Me.Btn_TUeber.Name = "Btn_TUeber"
        Me.Btn_TUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_TUeber.TabIndex = 10
        Me.Btn_TUeber.Text = "Übernehmen"
        Me.Btn_TUeber.UseVisualStyleBackColor = True
        '
        'Btn_TAendern
        '
        Me.Btn_TAendern.Enabled = False
        Me.Btn_TAendern.Location = New System.Drawing.Point(486, 61)
        Me.Btn_TAendern.Name = "Btn_TAendern"
        Me.Btn_TAendern.Size = New System.Drawing.Size(80, 23)
        Me.Btn_TAendern.TabIndex = 20
        Me.Btn_TAendern.Text = "Übernehmen"
        Me.Btn_TAendern.UseVisualStyleBackColor = True
        '
        'Btn_Save
        '
        Me.Btn_Save.Enabled = False
        Me.Btn_Save.Location = New System.Drawing.Point(486, 221)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(80, 23)
        Me.Btn_Save.TabIndex = 30
        Me.Btn_Save.Text = "Speichern"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Auflistung Futtertiere"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(485, 250)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(81, 23)
        Me.Btn_Exit.TabIndex = 40
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Btn_New
        '
        Me.Btn_New.Location = New System.Drawing.Point(486, 173)
        Me.Btn_New.Name = "Btn_New"
        Me.Btn_New.Size = New System.Drawing.Size(80, 23)
        Me.Btn_New.TabIndex = 22
        Me.Btn_New.Text = "Neu"
        Me.Btn_New.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(353, 260)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(65, 17)
        Me.ListBox1.TabIndex = 23
        Me.ListBox1.Visible = False
        '
        'TB_Preis
        '
        Me.TB_Preis.Enabled = False
        Me.TB_Preis.Location = New System.Drawing.Point(389, 61)
        Me.TB_Preis.Name = "TB_Preis"
        Me.TB_Preis.Size = New System.Drawing.Size(53, 20)
        Me.TB_Preis.TabIndex = 4
        '
        'Lbl_Preis
        '
        Me.Lbl_Preis.AutoSize = True
        Me.Lbl_Preis.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Preis.Location = New System.Drawing.Point(353, 64)
        Me.Lbl_Preis.Name = "Lbl_Preis"
        Me.Lbl_Preis.Size = New System.Drawing.Size(30, 13)
        Me.Lbl_Preis.TabIndex = 25
        Me.Lbl_Preis.Text = "Preis"
        '
        'Lbl_Euro
        '
        Me.Lbl_Euro.AutoSize = True
        Me.Lbl_Euro.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Euro.Location = New System.Drawing.Point(443, 64)
        Me.Lbl_Euro.Name = "Lbl_Euro"
        Me.Lbl_Euro.Size = New System.Drawing.Size(13, 13)
        Me.Lbl_Euro.TabIndex = 26
        Me.Lbl_Euro.Text = "€"
        '
        'TB_Menge
        '
        Me.TB_Menge.Enabled = False
        Me.TB_Menge.Location = New System.Drawing.Point(399, 88)
        Me.TB_Menge.MaxLength = 3
        Me.TB_Menge.Name = "TB_Menge"
        Me.TB_Menge.Size = New System.Drawing.Size(49, 20)
        Me.TB_Menge.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(353, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Menge"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(353, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Meldebestand"
        '
        'TB_Meldebestand
        '
        Me.TB_Meldebestand.Enabled = False
        Me.TB_Meldebestand.Location = New System.Drawing.Point(433, 114)
        Me.TB_Meldebestand.MaxLength = 3
        Me.TB_Meldebestand.Name = "TB_Meldebestand"
        Me.TB_Meldebestand.Size = New System.Drawing.Size(47, 20)
        Me.TB_Meldebestand.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(454, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "999 = nicht berechnen"
        '
        'Feed
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 285)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TB_Meldebestand)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TB_Menge)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lbl_Preis)
        Me.Controls.Add(Me.Lbl_Euro)
        Me.Controls.Add(Me.TB_Preis)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Btn_New)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.Btn_TUeber)
        Me.Controls.Add(Me.Btn_TAendern)
        Me.Controls.Add(Me.LV_Food)
        Me.Controls.Add(Me.TB_Tier)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Feed"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Futtertiere"
        Me.CMS_Food.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV_Food As System.Windows.Forms.ListView
    Friend WithEvents TB_Tier As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_TUeber As System.Windows.Forms.Button
    Friend WithEvents Btn_TAendern As System.Windows.Forms.Button
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CMS_Food As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_New As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TT_Feed As System.Windows.Forms.ToolTip
    Friend WithEvents TB_Preis As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Preis As System.Windows.Forms.Label
    Friend WithEvents Lbl_Euro As System.Windows.Forms.Label
    Friend WithEvents CH_Tier As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Preis As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Bestand As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Meldung As System.Windows.Forms.ColumnHeader
    Friend WithEvents TB_Menge As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_Meldebestand As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
