<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Steckbrief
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Steckbrief))
        Me.RTB_Steckbrief = New System.Windows.Forms.RichTextBox()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.Btn_Drucken = New System.Windows.Forms.Button()
        Me.PrintRTB = New System.Drawing.Printing.PrintDocument()
        Me.Btn_K = New System.Windows.Forms.Button()
        Me.Btn_B = New System.Windows.Forms.Button()
        Me.Btn_U = New System.Windows.Forms.Button()
        Me.Btn_FL = New System.Windows.Forms.Button()
        Me.Btn_Color = New System.Windows.Forms.Button()
        Me.CD_Farbe = New System.Windows.Forms.ColorDialog()
        Me.FD_RTB = New System.Windows.Forms.FontDialog()
        Me.Btn_Font = New System.Windows.Forms.Button()
        Me.Btn_WordPad = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbbruchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KursivToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FettToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnterstreichenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextfarbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchriftartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnWordpadÜbergebenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnDruckerÜbergebenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RTB_Steckbrief
        '
        Me.RTB_Steckbrief.Dock = System.Windows.Forms.DockStyle.Top
        Me.RTB_Steckbrief.EnableAutoDragDrop = True
        Me.RTB_Steckbrief.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTB_Steckbrief.Location = New System.Drawing.Point(0, 24)
        Me.RTB_Steckbrief.Name = "RTB_Steckbrief"
        Me.RTB_Steckbrief.Size = New System.Drawing.Size(582, 425)
        Me.RTB_Steckbrief.TabIndex = 0
        Me.RTB_Steckbrief.Text = ""
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(494, 426)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Close.TabIndex = 1
        Me.Btn_Close.Text = "Speichern"
        Me.Btn_Close.UseVisualStyleBackColor = True
        Me.Btn_Close.Visible = False
        '
        'Btn_Drucken
        '
        Me.Btn_Drucken.Location = New System.Drawing.Point(494, 368)
        Me.Btn_Drucken.Name = "Btn_Drucken"
        Me.Btn_Drucken.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Drucken.TabIndex = 2
        Me.Btn_Drucken.Text = "Wordpad"
        Me.TT.SetToolTip(Me.Btn_Drucken, "In Wordpad öffnen")
        Me.Btn_Drucken.UseVisualStyleBackColor = True
        Me.Btn_Drucken.Visible = False
        '
        'PrintRTB
        '
        Me.PrintRTB.DocumentName = "Steckbrief"
        '
        'Btn_K
        '
        Me.Btn_K.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_K.Location = New System.Drawing.Point(12, 368)
        Me.Btn_K.Name = "Btn_K"
        Me.Btn_K.Size = New System.Drawing.Size(26, 23)
        Me.Btn_K.TabIndex = 3
        Me.Btn_K.Text = "K"
        Me.TT.SetToolTip(Me.Btn_K, "Kursivschrift")
        Me.Btn_K.UseVisualStyleBackColor = True
        Me.Btn_K.Visible = False
        '
        'Btn_B
        '
        Me.Btn_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_B.Location = New System.Drawing.Point(12, 397)
        Me.Btn_B.Name = "Btn_B"
        Me.Btn_B.Size = New System.Drawing.Size(26, 23)
        Me.Btn_B.TabIndex = 4
        Me.Btn_B.Text = "F"
        Me.TT.SetToolTip(Me.Btn_B, "Fettschrift")
        Me.Btn_B.UseVisualStyleBackColor = True
        Me.Btn_B.Visible = False
        '
        'Btn_U
        '
        Me.Btn_U.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_U.Location = New System.Drawing.Point(12, 426)
        Me.Btn_U.Name = "Btn_U"
        Me.Btn_U.Size = New System.Drawing.Size(26, 23)
        Me.Btn_U.TabIndex = 5
        Me.Btn_U.Text = "U"
        Me.TT.SetToolTip(Me.Btn_U, "Unterstreichen")
        Me.Btn_U.UseVisualStyleBackColor = True
        Me.Btn_U.Visible = False
        '
        'Btn_FL
        '
        Me.Btn_FL.Location = New System.Drawing.Point(100, 387)
        Me.Btn_FL.Name = "Btn_FL"
        Me.Btn_FL.Size = New System.Drawing.Size(84, 43)
        Me.Btn_FL.TabIndex = 6
        Me.Btn_FL.Text = "Formatierung löschen"
        Me.Btn_FL.UseVisualStyleBackColor = True
        Me.Btn_FL.Visible = False
        '
        'Btn_Color
        '
        Me.Btn_Color.Image = CType(resources.GetObject("Btn_Color.Image"), System.Drawing.Image)
        Me.Btn_Color.Location = New System.Drawing.Point(44, 368)
        Me.Btn_Color.Name = "Btn_Color"
        Me.Btn_Color.Size = New System.Drawing.Size(27, 23)
        Me.Btn_Color.TabIndex = 7
        Me.TT.SetToolTip(Me.Btn_Color, "Schriftfarbe")
        Me.Btn_Color.UseVisualStyleBackColor = True
        Me.Btn_Color.Visible = False
        '
        'Btn_Font
        '
        Me.Btn_Font.Image = CType(resources.GetObject("Btn_Font.Image"), System.Drawing.Image)
        Me.Btn_Font.Location = New System.Drawing.Point(44, 397)
        Me.Btn_Font.Name = "Btn_Font"
        Me.Btn_Font.Size = New System.Drawing.Size(27, 23)
        Me.Btn_Font.TabIndex = 8
        Me.TT.SetToolTip(Me.Btn_Font, "Schriftart")
        Me.Btn_Font.UseVisualStyleBackColor = True
        Me.Btn_Font.Visible = False
        '
        'Btn_WordPad
        '
        Me.Btn_WordPad.Location = New System.Drawing.Point(494, 397)
        Me.Btn_WordPad.Name = "Btn_WordPad"
        Me.Btn_WordPad.Size = New System.Drawing.Size(75, 23)
        Me.Btn_WordPad.TabIndex = 9
        Me.Btn_WordPad.Text = "Drucken"
        Me.TT.SetToolTip(Me.Btn_WordPad, "Drucken")
        Me.Btn_WordPad.UseVisualStyleBackColor = True
        Me.Btn_WordPad.Visible = False
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(393, 426)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Cancel.TabIndex = 10
        Me.Btn_Cancel.Text = "Abbruch"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        Me.Btn_Cancel.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.FormatToolStripMenuItem, Me.DruckToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(582, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbbruchToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'AbbruchToolStripMenuItem
        '
        Me.AbbruchToolStripMenuItem.Image = CType(resources.GetObject("AbbruchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AbbruchToolStripMenuItem.Name = "AbbruchToolStripMenuItem"
        Me.AbbruchToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.AbbruchToolStripMenuItem.Text = "Abbruch"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Image = CType(resources.GetObject("BeendenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.BeendenToolStripMenuItem.Text = "Speichern und Beenden "
        '
        'FormatToolStripMenuItem
        '
        Me.FormatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NormalToolStripMenuItem, Me.KursivToolStripMenuItem, Me.FettToolStripMenuItem, Me.UnterstreichenToolStripMenuItem, Me.TextfarbeToolStripMenuItem, Me.SchriftartToolStripMenuItem})
        Me.FormatToolStripMenuItem.Name = "FormatToolStripMenuItem"
        Me.FormatToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.FormatToolStripMenuItem.Text = "Format"
        '
        'NormalToolStripMenuItem
        '
        Me.NormalToolStripMenuItem.Name = "NormalToolStripMenuItem"
        Me.NormalToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.NormalToolStripMenuItem.Text = "Normal"
        '
        'KursivToolStripMenuItem
        '
        Me.KursivToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KursivToolStripMenuItem.Name = "KursivToolStripMenuItem"
        Me.KursivToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.KursivToolStripMenuItem.Text = "Kursiv"
        '
        'FettToolStripMenuItem
        '
        Me.FettToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FettToolStripMenuItem.Name = "FettToolStripMenuItem"
        Me.FettToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.FettToolStripMenuItem.Text = "Fett"
        '
        'UnterstreichenToolStripMenuItem
        '
        Me.UnterstreichenToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnterstreichenToolStripMenuItem.Name = "UnterstreichenToolStripMenuItem"
        Me.UnterstreichenToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.UnterstreichenToolStripMenuItem.Text = "Unterstreichen"
        '
        'TextfarbeToolStripMenuItem
        '
        Me.TextfarbeToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.TextfarbeToolStripMenuItem.Image = CType(resources.GetObject("TextfarbeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TextfarbeToolStripMenuItem.Name = "TextfarbeToolStripMenuItem"
        Me.TextfarbeToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.TextfarbeToolStripMenuItem.Text = "Textfarbe"
        '
        'SchriftartToolStripMenuItem
        '
        Me.SchriftartToolStripMenuItem.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchriftartToolStripMenuItem.Image = CType(resources.GetObject("SchriftartToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SchriftartToolStripMenuItem.Name = "SchriftartToolStripMenuItem"
        Me.SchriftartToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SchriftartToolStripMenuItem.Text = "Schriftart"
        '
        'DruckToolStripMenuItem
        '
        Me.DruckToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnWordpadÜbergebenToolStripMenuItem, Me.AnDruckerÜbergebenToolStripMenuItem})
        Me.DruckToolStripMenuItem.Name = "DruckToolStripMenuItem"
        Me.DruckToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.DruckToolStripMenuItem.Text = "Druck"
        '
        'AnWordpadÜbergebenToolStripMenuItem
        '
        Me.AnWordpadÜbergebenToolStripMenuItem.Image = CType(resources.GetObject("AnWordpadÜbergebenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AnWordpadÜbergebenToolStripMenuItem.Name = "AnWordpadÜbergebenToolStripMenuItem"
        Me.AnWordpadÜbergebenToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AnWordpadÜbergebenToolStripMenuItem.Text = "An Wordpad übergeben"
        '
        'AnDruckerÜbergebenToolStripMenuItem
        '
        Me.AnDruckerÜbergebenToolStripMenuItem.Image = CType(resources.GetObject("AnDruckerÜbergebenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AnDruckerÜbergebenToolStripMenuItem.Name = "AnDruckerÜbergebenToolStripMenuItem"
        Me.AnDruckerÜbergebenToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AnDruckerÜbergebenToolStripMenuItem.Text = "An Drucker übergeben"
        '
        'Steckbrief
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(582, 450)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Btn_WordPad)
        Me.Controls.Add(Me.Btn_Font)
        Me.Controls.Add(Me.Btn_Color)
        Me.Controls.Add(Me.Btn_FL)
        Me.Controls.Add(Me.Btn_U)
        Me.Controls.Add(Me.Btn_B)
        Me.Controls.Add(Me.Btn_K)
        Me.Controls.Add(Me.Btn_Drucken)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.RTB_Steckbrief)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Steckbrief"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Steckbrief"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RTB_Steckbrief As System.Windows.Forms.RichTextBox
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Btn_Drucken As System.Windows.Forms.Button
    Friend WithEvents PrintRTB As System.Drawing.Printing.PrintDocument
    Friend WithEvents Btn_K As System.Windows.Forms.Button
    Friend WithEvents Btn_B As System.Windows.Forms.Button
    Friend WithEvents Btn_U As System.Windows.Forms.Button
    Friend WithEvents Btn_FL As System.Windows.Forms.Button
    Friend WithEvents Btn_Color As System.Windows.Forms.Button
    Friend WithEvents CD_Farbe As System.Windows.Forms.ColorDialog
    Friend WithEvents FD_RTB As System.Windows.Forms.FontDialog
    Friend WithEvents Btn_Font As System.Windows.Forms.Button
    Friend WithEvents Btn_WordPad As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KursivToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FettToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnterstreichenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextfarbeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchriftartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbbruchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnWordpadÜbergebenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnDruckerÜbergebenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
