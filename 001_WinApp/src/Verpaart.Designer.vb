<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Verpaart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Verpaart))
        Me.CB_Male = New System.Windows.Forms.ComboBox
        Me.Lbl_verpaart = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TB_TagP = New System.Windows.Forms.TextBox
        Me.Btn_Kalender_Paarung = New System.Windows.Forms.Button
        Me.Btn_VDate = New System.Windows.Forms.Button
        Me.MC_Paarung = New System.Windows.Forms.MonthCalendar
        Me.TB_Female = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lbl_x = New System.Windows.Forms.Label
        Me.TB_Zeich01 = New System.Windows.Forms.TextBox
        Me.TB_Zeich10 = New System.Windows.Forms.TextBox
        Me.LV_Paarungen = New System.Windows.Forms.ListView
        Me.CH_Datum = New System.Windows.Forms.ColumnHeader
        Me.CH_Male = New System.Windows.Forms.ColumnHeader
        Me.CMS_Paarung = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Btn_Save = New System.Windows.Forms.Button
        Me.Btn_SaveAll = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Btn_Change = New System.Windows.Forms.Button
        Me.Lbl_Gattung = New System.Windows.Forms.Label
        Me.CMS_Paarung.SuspendLayout()
        Me.SuspendLayout()
        '
        'CB_Male
        '
        Me.CB_Male.FormattingEnabled = True
        Me.CB_Male.Location = New System.Drawing.Point(374, 46)
        Me.CB_Male.Name = "CB_Male"
        Me.CB_Male.Size = New System.Drawing.Size(247, 21)
        Me.CB_Male.TabIndex = 0
        '
        'Lbl_verpaart
        '
        Me.Lbl_verpaart.AutoSize = True
        Me.Lbl_verpaart.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_verpaart.Location = New System.Drawing.Point(372, 29)
        Me.Lbl_verpaart.Name = "Lbl_verpaart"
        Me.Lbl_verpaart.Size = New System.Drawing.Size(22, 13)
        Me.Lbl_verpaart.TabIndex = 1
        Me.Lbl_verpaart.Text = "1.0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(51, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 141
        Me.Label15.Text = "Datum"
        '
        'TB_TagP
        '
        Me.TB_TagP.Location = New System.Drawing.Point(36, 46)
        Me.TB_TagP.Name = "TB_TagP"
        Me.TB_TagP.Size = New System.Drawing.Size(77, 20)
        Me.TB_TagP.TabIndex = 142
        '
        'Btn_Kalender_Paarung
        '
        Me.Btn_Kalender_Paarung.Location = New System.Drawing.Point(13, 70)
        Me.Btn_Kalender_Paarung.Name = "Btn_Kalender_Paarung"
        Me.Btn_Kalender_Paarung.Size = New System.Drawing.Size(17, 23)
        Me.Btn_Kalender_Paarung.TabIndex = 914
        Me.Btn_Kalender_Paarung.Text = "K"
        Me.Btn_Kalender_Paarung.UseVisualStyleBackColor = True
        '
        'Btn_VDate
        '
        Me.Btn_VDate.Location = New System.Drawing.Point(13, 46)
        Me.Btn_VDate.Name = "Btn_VDate"
        Me.Btn_VDate.Size = New System.Drawing.Size(17, 23)
        Me.Btn_VDate.TabIndex = 913
        Me.Btn_VDate.Text = "H"
        Me.Btn_VDate.UseVisualStyleBackColor = True
        '
        'MC_Paarung
        '
        Me.MC_Paarung.BackColor = System.Drawing.SystemColors.Window
        Me.MC_Paarung.Location = New System.Drawing.Point(36, 70)
        Me.MC_Paarung.MaxSelectionCount = 2
        Me.MC_Paarung.Name = "MC_Paarung"
        Me.MC_Paarung.TabIndex = 916
        Me.MC_Paarung.Visible = False
        '
        'TB_Female
        '
        Me.TB_Female.Enabled = False
        Me.TB_Female.Location = New System.Drawing.Point(119, 46)
        Me.TB_Female.Name = "TB_Female"
        Me.TB_Female.Size = New System.Drawing.Size(232, 20)
        Me.TB_Female.TabIndex = 917
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(119, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 918
        Me.Label1.Text = "0.1"
        '
        'Lbl_x
        '
        Me.Lbl_x.AutoSize = True
        Me.Lbl_x.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_x.Location = New System.Drawing.Point(357, 61)
        Me.Lbl_x.Name = "Lbl_x"
        Me.Lbl_x.Size = New System.Drawing.Size(12, 13)
        Me.Lbl_x.TabIndex = 919
        Me.Lbl_x.Text = "x"
        '
        'TB_Zeich01
        '
        Me.TB_Zeich01.Enabled = False
        Me.TB_Zeich01.Location = New System.Drawing.Point(119, 72)
        Me.TB_Zeich01.Name = "TB_Zeich01"
        Me.TB_Zeich01.Size = New System.Drawing.Size(232, 20)
        Me.TB_Zeich01.TabIndex = 920
        '
        'TB_Zeich10
        '
        Me.TB_Zeich10.Enabled = False
        Me.TB_Zeich10.Location = New System.Drawing.Point(374, 73)
        Me.TB_Zeich10.Name = "TB_Zeich10"
        Me.TB_Zeich10.Size = New System.Drawing.Size(247, 20)
        Me.TB_Zeich10.TabIndex = 921
        '
        'LV_Paarungen
        '
        Me.LV_Paarungen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_Datum, Me.CH_Male})
        Me.LV_Paarungen.ContextMenuStrip = Me.CMS_Paarung
        Me.LV_Paarungen.FullRowSelect = True
        Me.LV_Paarungen.GridLines = True
        Me.LV_Paarungen.Location = New System.Drawing.Point(36, 99)
        Me.LV_Paarungen.Name = "LV_Paarungen"
        Me.LV_Paarungen.Size = New System.Drawing.Size(440, 134)
        Me.LV_Paarungen.TabIndex = 922
        Me.LV_Paarungen.UseCompatibleStateImageBehavior = False
        Me.LV_Paarungen.View = System.Windows.Forms.View.Details
        '
        'CH_Datum
        '
        Me.CH_Datum.Text = "Datum"
        Me.CH_Datum.Width = 80
        '
        'CH_Male
        '
        Me.CH_Male.Text = "verpaart mit"
        Me.CH_Male.Width = 340
        '
        'CMS_Paarung
        '
        Me.CMS_Paarung.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem})
        Me.CMS_Paarung.Name = "CMS_Paarung"
        Me.CMS_Paarung.Size = New System.Drawing.Size(111, 26)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Image = CType(resources.GetObject("LöschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.LöschenToolStripMenuItem.Text = "löschen"
        '
        'Btn_Save
        '
        Me.Btn_Save.Location = New System.Drawing.Point(532, 99)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(89, 23)
        Me.Btn_Save.TabIndex = 923
        Me.Btn_Save.Text = "Übernehmen"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Btn_SaveAll
        '
        Me.Btn_SaveAll.Location = New System.Drawing.Point(532, 210)
        Me.Btn_SaveAll.Name = "Btn_SaveAll"
        Me.Btn_SaveAll.Size = New System.Drawing.Size(89, 23)
        Me.Btn_SaveAll.TabIndex = 924
        Me.Btn_SaveAll.Text = "Speichern"
        Me.Btn_SaveAll.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(400, 138)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 95)
        Me.ListBox1.TabIndex = 925
        Me.ListBox1.Visible = False
        '
        'Btn_Change
        '
        Me.Btn_Change.Enabled = False
        Me.Btn_Change.Location = New System.Drawing.Point(532, 128)
        Me.Btn_Change.Name = "Btn_Change"
        Me.Btn_Change.Size = New System.Drawing.Size(89, 23)
        Me.Btn_Change.TabIndex = 927
        Me.Btn_Change.Text = "Übernehmen"
        Me.Btn_Change.UseVisualStyleBackColor = True
        '
        'Lbl_Gattung
        '
        Me.Lbl_Gattung.AutoSize = True
        Me.Lbl_Gattung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Gattung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Gattung.Location = New System.Drawing.Point(12, 9)
        Me.Lbl_Gattung.Name = "Lbl_Gattung"
        Me.Lbl_Gattung.Size = New System.Drawing.Size(54, 16)
        Me.Lbl_Gattung.TabIndex = 928
        Me.Lbl_Gattung.Text = "Gattung"
        '
        'Verpaart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 239)
        Me.Controls.Add(Me.Lbl_Gattung)
        Me.Controls.Add(Me.Lbl_verpaart)
        Me.Controls.Add(Me.Btn_Change)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Btn_SaveAll)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.MC_Paarung)
        Me.Controls.Add(Me.LV_Paarungen)
        Me.Controls.Add(Me.TB_Zeich10)
        Me.Controls.Add(Me.TB_Zeich01)
        Me.Controls.Add(Me.Lbl_x)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB_Female)
        Me.Controls.Add(Me.Btn_Kalender_Paarung)
        Me.Controls.Add(Me.Btn_VDate)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TB_TagP)
        Me.Controls.Add(Me.CB_Male)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "Verpaart"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verpaarungen..."
        Me.TopMost = True
        Me.CMS_Paarung.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CB_Male As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_verpaart As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TB_TagP As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Kalender_Paarung As System.Windows.Forms.Button
    Friend WithEvents Btn_VDate As System.Windows.Forms.Button
    Friend WithEvents MC_Paarung As System.Windows.Forms.MonthCalendar
    Friend WithEvents TB_Female As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_x As System.Windows.Forms.Label
    Friend WithEvents TB_Zeich01 As System.Windows.Forms.TextBox
    Friend WithEvents TB_Zeich10 As System.Windows.Forms.TextBox
    Friend WithEvents LV_Paarungen As System.Windows.Forms.ListView
    Friend WithEvents CH_Datum As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Male As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_SaveAll As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CMS_Paarung As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Change As System.Windows.Forms.Button
    Friend WithEvents Lbl_Gattung As System.Windows.Forms.Label
End Class
