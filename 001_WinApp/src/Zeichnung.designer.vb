<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zeichnung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zeichnung))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.Btn_ZUeber = New System.Windows.Forms.Button()
        Me.Btn_ZAendern = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB_Zeich = New System.Windows.Forms.TextBox()
        Me.LV_Zeich = New System.Windows.Forms.ListView()
        Me.CMS_Zeichung = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS_Zeich = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_New = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TT_Zeichnung = New System.Windows.Forms.ToolTip(Me.components)
        Me.CMS_Zeichung.SuspendLayout()
        Me.CMS_Zeich.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Auflistung Zeichnungen"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(425, 252)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(81, 23)
        Me.Btn_Exit.TabIndex = 29
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Btn_Save
        '
        Me.Btn_Save.Enabled = False
        Me.Btn_Save.Location = New System.Drawing.Point(426, 223)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(80, 23)
        Me.Btn_Save.TabIndex = 27
        Me.Btn_Save.Text = "Speichern"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Btn_ZUeber
        '
        Me.Btn_ZUeber.Location = New System.Drawing.Point(426, 36)
        Me.Btn_ZUeber.Name = "Btn_ZUeber"
        Me.Btn_ZUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_ZUeber.TabIndex = 25
        Me.Btn_ZUeber.Text = "Übernehmen"
        Me.Btn_ZUeber.UseVisualStyleBackColor = True
        '
        'Btn_ZAendern
        '
        Me.Btn_ZAendern.Enabled = False
        Me.Btn_ZAendern.Location = New System.Drawing.Point(426, 63)
        Me.Btn_ZAendern.Name = "Btn_ZAendern"
        Me.Btn_ZAendern.Size = New System.Drawing.Size(80, 23)
        Me.Btn_ZAendern.TabIndex = 26
        Me.Btn_ZAendern.Text = "Übernehmen"
        Me.Btn_ZAendern.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(194, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Zeichnung"
        '
        'TB_Zeich
        '
        Me.TB_Zeich.Enabled = False
        Me.TB_Zeich.Location = New System.Drawing.Point(194, 38)
        Me.TB_Zeich.MaxLength = 50
        Me.TB_Zeich.Name = "TB_Zeich"
        Me.TB_Zeich.Size = New System.Drawing.Size(227, 20)
        Me.TB_Zeich.TabIndex = 23
        '
        'LV_Zeich
        '
        Me.LV_Zeich.ContextMenuStrip = Me.CMS_Zeichung
        Me.LV_Zeich.GridLines = True
        Me.LV_Zeich.Location = New System.Drawing.Point(12, 38)
        Me.LV_Zeich.Name = "LV_Zeich"
        Me.LV_Zeich.Size = New System.Drawing.Size(176, 243)
        Me.LV_Zeich.TabIndex = 22
        Me.TT_Zeichnung.SetToolTip(Me.LV_Zeich, "rechte Maustaste zum löschen")
        Me.LV_Zeich.UseCompatibleStateImageBehavior = False
        Me.LV_Zeich.View = System.Windows.Forms.View.List
        '
        'CMS_Zeichung
        '
        Me.CMS_Zeichung.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem1})
        Me.CMS_Zeichung.Name = "CMS_Zeichung"
        Me.CMS_Zeichung.Size = New System.Drawing.Size(111, 26)
        '
        'LöschenToolStripMenuItem1
        '
        Me.LöschenToolStripMenuItem1.Image = CType(resources.GetObject("LöschenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem1.Name = "LöschenToolStripMenuItem1"
        Me.LöschenToolStripMenuItem1.Size = New System.Drawing.Size(110, 22)
        Me.LöschenToolStripMenuItem1.Text = "löschen"
        '
        'CMS_Zeich
        '
        Me.CMS_Zeich.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem})
        Me.CMS_Zeich.Name = "CMS_Zeich"
        Me.CMS_Zeich.Size = New System.Drawing.Size(153, 48)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Image = CType(resources.GetObject("LöschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LöschenToolStripMenuItem.Text = "löschen"
        '
        'Btn_New
        '
        Me.Btn_New.Location = New System.Drawing.Point(426, 172)
        Me.Btn_New.Name = "Btn_New"
        Me.Btn_New.Size = New System.Drawing.Size(80, 23)
        Me.Btn_New.TabIndex = 30
        Me.Btn_New.Text = "Neu"
        Me.Btn_New.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(194, 100)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(89, 95)
        Me.ListBox1.TabIndex = 31
        Me.ListBox1.Visible = False
        '
        'Zeichnung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 290)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB_Zeich)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Btn_New)
        Me.Controls.Add(Me.LV_Zeich)
        Me.Controls.Add(Me.Btn_ZUeber)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.Btn_ZAendern)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Zeichnung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zeichnungen"
        Me.CMS_Zeichung.ResumeLayout(False)
        Me.CMS_Zeich.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_ZUeber As System.Windows.Forms.Button
    Friend WithEvents Btn_ZAendern As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_Zeich As System.Windows.Forms.TextBox
    Friend WithEvents LV_Zeich As System.Windows.Forms.ListView
    Friend WithEvents CMS_Zeich As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_New As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CMS_Zeichung As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TT_Zeichnung As System.Windows.Forms.ToolTip
End Class
