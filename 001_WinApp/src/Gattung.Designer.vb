<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gattung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gattung))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Btn_New = New System.Windows.Forms.Button
        Me.Lbl_Gattungen1 = New System.Windows.Forms.Label
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.Btn_Save = New System.Windows.Forms.Button
        Me.Btn_ZUeber = New System.Windows.Forms.Button
        Me.Btn_ZAendern = New System.Windows.Forms.Button
        Me.Lbl_Gattungen2 = New System.Windows.Forms.Label
        Me.TB_Zeich = New System.Windows.Forms.TextBox
        Me.LV_Zeich = New System.Windows.Forms.ListView
        Me.CMS_Gattung = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CMS_Gattung.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(221, 51)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(89, 30)
        Me.ListBox1.TabIndex = 51
        Me.ListBox1.Visible = False
        '
        'Btn_New
        '
        Me.Btn_New.Location = New System.Drawing.Point(376, 165)
        Me.Btn_New.Name = "Btn_New"
        Me.Btn_New.Size = New System.Drawing.Size(80, 23)
        Me.Btn_New.TabIndex = 50
        Me.Btn_New.Text = "Neu"
        Me.Btn_New.UseVisualStyleBackColor = True
        '
        'Lbl_Gattungen1
        '
        Me.Lbl_Gattungen1.AutoSize = True
        Me.Lbl_Gattungen1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Gattungen1.Location = New System.Drawing.Point(2, 9)
        Me.Lbl_Gattungen1.Name = "Lbl_Gattungen1"
        Me.Lbl_Gattungen1.Size = New System.Drawing.Size(57, 13)
        Me.Lbl_Gattungen1.TabIndex = 48
        Me.Lbl_Gattungen1.Text = "Gattungen"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(375, 245)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(81, 23)
        Me.Btn_Exit.TabIndex = 49
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Btn_Save
        '
        Me.Btn_Save.Enabled = False
        Me.Btn_Save.Location = New System.Drawing.Point(376, 216)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(80, 23)
        Me.Btn_Save.TabIndex = 47
        Me.Btn_Save.Text = "Speichern"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Btn_ZUeber
        '
        Me.Btn_ZUeber.Location = New System.Drawing.Point(376, 23)
        Me.Btn_ZUeber.Name = "Btn_ZUeber"
        Me.Btn_ZUeber.Size = New System.Drawing.Size(80, 23)
        Me.Btn_ZUeber.TabIndex = 45
        Me.Btn_ZUeber.Text = "Übernehmen"
        Me.Btn_ZUeber.UseVisualStyleBackColor = True
        '
        'Btn_ZAendern
        '
        Me.Btn_ZAendern.Enabled = False
        Me.Btn_ZAendern.Location = New System.Drawing.Point(376, 50)
        Me.Btn_ZAendern.Name = "Btn_ZAendern"
        Me.Btn_ZAendern.Size = New System.Drawing.Size(80, 23)
        Me.Btn_ZAendern.TabIndex = 46
        Me.Btn_ZAendern.Text = "Übernehmen"
        Me.Btn_ZAendern.UseVisualStyleBackColor = True
        '
        'Lbl_Gattungen2
        '
        Me.Lbl_Gattungen2.AutoSize = True
        Me.Lbl_Gattungen2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Gattungen2.Location = New System.Drawing.Point(218, 9)
        Me.Lbl_Gattungen2.Name = "Lbl_Gattungen2"
        Me.Lbl_Gattungen2.Size = New System.Drawing.Size(45, 13)
        Me.Lbl_Gattungen2.TabIndex = 44
        Me.Lbl_Gattungen2.Text = "Gattung"
        '
        'TB_Zeich
        '
        Me.TB_Zeich.Enabled = False
        Me.TB_Zeich.Location = New System.Drawing.Point(221, 25)
        Me.TB_Zeich.Name = "TB_Zeich"
        Me.TB_Zeich.Size = New System.Drawing.Size(149, 20)
        Me.TB_Zeich.TabIndex = 43
        '
        'LV_Zeich
        '
        Me.LV_Zeich.ContextMenuStrip = Me.CMS_Gattung
        Me.LV_Zeich.GridLines = True
        Me.LV_Zeich.Location = New System.Drawing.Point(5, 25)
        Me.LV_Zeich.Name = "LV_Zeich"
        Me.LV_Zeich.Size = New System.Drawing.Size(210, 243)
        Me.LV_Zeich.TabIndex = 42
        Me.LV_Zeich.UseCompatibleStateImageBehavior = False
        Me.LV_Zeich.View = System.Windows.Forms.View.List
        '
        'CMS_Gattung
        '
        Me.CMS_Gattung.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem})
        Me.CMS_Gattung.Name = "CMS_Gattung"
        Me.CMS_Gattung.Size = New System.Drawing.Size(111, 26)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Image = CType(resources.GetObject("LöschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.LöschenToolStripMenuItem.Text = "löschen"
        '
        'Gattung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 269)
        Me.Controls.Add(Me.Btn_New)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Lbl_Gattungen1)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.Btn_ZUeber)
        Me.Controls.Add(Me.Btn_ZAendern)
        Me.Controls.Add(Me.Lbl_Gattungen2)
        Me.Controls.Add(Me.TB_Zeich)
        Me.Controls.Add(Me.LV_Zeich)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gattung"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stammdaten - Gattung"
        Me.CMS_Gattung.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Btn_New As System.Windows.Forms.Button
    Friend WithEvents Lbl_Gattungen1 As System.Windows.Forms.Label
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_ZUeber As System.Windows.Forms.Button
    Friend WithEvents Btn_ZAendern As System.Windows.Forms.Button
    Friend WithEvents Lbl_Gattungen2 As System.Windows.Forms.Label
    Friend WithEvents TB_Zeich As System.Windows.Forms.TextBox
    Friend WithEvents LV_Zeich As System.Windows.Forms.ListView
    Friend WithEvents CMS_Gattung As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
