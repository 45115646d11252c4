<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fressen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fressen))
        Me.LV_Fressen = New System.Windows.Forms.ListView()
        Me.CH_H1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CH_H2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CMS_Fressen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.TB_Gesamt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CMS_Fressen.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV_Fressen
        '
        Me.LV_Fressen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_H1, Me.CH_H2})
        Me.LV_Fressen.ContextMenuStrip = Me.CMS_Fressen
        Me.LV_Fressen.FullRowSelect = True
        Me.LV_Fressen.GridLines = True
        Me.LV_Fressen.HideSelection = False
        Me.LV_Fressen.Location = New System.Drawing.Point(12, 12)
        Me.LV_Fressen.Name = "LV_Fressen"
        Me.LV_Fressen.Size = New System.Drawing.Size(463, 417)
        Me.LV_Fressen.TabIndex = 72
        Me.LV_Fressen.UseCompatibleStateImageBehavior = False
        Me.LV_Fressen.View = System.Windows.Forms.View.Details
        '
        'CH_H1
        '
        Me.CH_H1.Text = "Bezeichnung"
        Me.CH_H1.Width = 180
        '
        'CH_H2
        '
        Me.CH_H2.Text = "Anzahl"
        '
        'CMS_Fressen
        '
        Me.CMS_Fressen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem})
        Me.CMS_Fressen.Name = "CMS_Fressen"
        Me.CMS_Fressen.Size = New System.Drawing.Size(111, 26)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Image = CType(resources.GetObject("LöschenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.LöschenToolStripMenuItem.Text = "löschen"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(496, 406)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 73
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'TB_Gesamt
        '
        Me.TB_Gesamt.Enabled = False
        Me.TB_Gesamt.Location = New System.Drawing.Point(496, 37)
        Me.TB_Gesamt.Name = "TB_Gesamt"
        Me.TB_Gesamt.Size = New System.Drawing.Size(80, 20)
        Me.TB_Gesamt.TabIndex = 74
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(496, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "Gesamtzähler"
        '
        'Fressen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 434)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LV_Fressen)
        Me.Controls.Add(Me.TB_Gesamt)
        Me.Controls.Add(Me.Btn_Exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Fressen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Übersicht Anzahl Futtertiere"
        Me.CMS_Fressen.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV_Fressen As System.Windows.Forms.ListView
    Friend WithEvents CH_H1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_H2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents TB_Gesamt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CMS_Fressen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
