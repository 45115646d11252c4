<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSnake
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSnake))
        Me.pbField = New System.Windows.Forms.PictureBox
        Me.tmrRenderScene = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUpdateSnake = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lbl_Points = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PB_Status = New System.Windows.Forms.PictureBox
        Me.Lbl_Status = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Lbl_Name = New System.Windows.Forms.Label
        Me.Lbl_Punkte = New System.Windows.Forms.Label
        Me.MS_Spiel = New System.Windows.Forms.MenuStrip
        Me.SpielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer_Neu = New System.Windows.Forms.Timer(Me.components)
        Me.Lbl_Neu = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.pbField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MS_Spiel.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbField
        '
        Me.pbField.BackColor = System.Drawing.Color.White
        Me.pbField.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbField.Location = New System.Drawing.Point(12, 27)
        Me.pbField.Name = "pbField"
        Me.pbField.Size = New System.Drawing.Size(394, 475)
        Me.pbField.TabIndex = 0
        Me.pbField.TabStop = False
        '
        'tmrRenderScene
        '
        Me.tmrRenderScene.Enabled = True
        '
        'tmrUpdateSnake
        '
        Me.tmrUpdateSnake.Enabled = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(421, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Punkte:"
        '
        'Lbl_Points
        '
        Me.Lbl_Points.AutoSize = True
        Me.Lbl_Points.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Points.Location = New System.Drawing.Point(508, 27)
        Me.Lbl_Points.Name = "Lbl_Points"
        Me.Lbl_Points.Size = New System.Drawing.Size(13, 13)
        Me.Lbl_Points.TabIndex = 2
        Me.Lbl_Points.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(421, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Zustand der Schlange:"
        '
        'PB_Status
        '
        Me.PB_Status.BackColor = System.Drawing.Color.Green
        Me.PB_Status.Location = New System.Drawing.Point(470, 98)
        Me.PB_Status.Name = "PB_Status"
        Me.PB_Status.Size = New System.Drawing.Size(49, 41)
        Me.PB_Status.TabIndex = 4
        Me.PB_Status.TabStop = False
        '
        'Lbl_Status
        '
        Me.Lbl_Status.AutoSize = True
        Me.Lbl_Status.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Status.Location = New System.Drawing.Point(421, 151)
        Me.Lbl_Status.Name = "Lbl_Status"
        Me.Lbl_Status.Size = New System.Drawing.Size(90, 13)
        Me.Lbl_Status.TabIndex = 5
        Me.Lbl_Status.Text = "auf Futtersuche..."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(421, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Ihr Highscore:"
        '
        'Lbl_Name
        '
        Me.Lbl_Name.AutoSize = True
        Me.Lbl_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Name.Location = New System.Drawing.Point(421, 228)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(50, 13)
        Me.Lbl_Name.TabIndex = 12
        Me.Lbl_Name.Text = "Ihr Name"
        '
        'Lbl_Punkte
        '
        Me.Lbl_Punkte.AutoSize = True
        Me.Lbl_Punkte.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Punkte.Location = New System.Drawing.Point(421, 250)
        Me.Lbl_Punkte.Name = "Lbl_Punkte"
        Me.Lbl_Punkte.Size = New System.Drawing.Size(13, 13)
        Me.Lbl_Punkte.TabIndex = 13
        Me.Lbl_Punkte.Text = "0"
        '
        'MS_Spiel
        '
        Me.MS_Spiel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MS_Spiel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpielToolStripMenuItem})
        Me.MS_Spiel.Location = New System.Drawing.Point(0, 0)
        Me.MS_Spiel.Name = "MS_Spiel"
        Me.MS_Spiel.Size = New System.Drawing.Size(587, 24)
        Me.MS_Spiel.TabIndex = 14
        Me.MS_Spiel.Text = "MenuSpiel"
        '
        'SpielToolStripMenuItem
        '
        Me.SpielToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.SpielToolStripMenuItem.Name = "SpielToolStripMenuItem"
        Me.SpielToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.SpielToolStripMenuItem.Text = "Spiel"
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Image = CType(resources.GetObject("NeuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NeuToolStripMenuItem.Text = "Starten/Neu"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Image = CType(resources.GetObject("BeendenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'Timer_Neu
        '
        Me.Timer_Neu.Interval = 1000
        '
        'Lbl_Neu
        '
        Me.Lbl_Neu.AutoSize = True
        Me.Lbl_Neu.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Neu.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Neu.Location = New System.Drawing.Point(480, 330)
        Me.Lbl_Neu.Name = "Lbl_Neu"
        Me.Lbl_Neu.Size = New System.Drawing.Size(29, 31)
        Me.Lbl_Neu.TabIndex = 15
        Me.Lbl_Neu.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(420, 298)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 20)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Ihr Spiel startet in ..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(156, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Pfeiltasten = Richtung"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(323, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "P = Pause / S = Start"
        '
        'frmSnake
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 512)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lbl_Neu)
        Me.Controls.Add(Me.Lbl_Punkte)
        Me.Controls.Add(Me.Lbl_Name)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Lbl_Status)
        Me.Controls.Add(Me.PB_Status)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lbl_Points)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pbField)
        Me.Controls.Add(Me.MS_Spiel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MS_Spiel
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSnake"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Spiel..."
        Me.TopMost = True
        CType(Me.pbField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MS_Spiel.ResumeLayout(False)
        Me.MS_Spiel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbField As System.Windows.Forms.PictureBox
    Friend WithEvents tmrRenderScene As System.Windows.Forms.Timer
    Friend WithEvents tmrUpdateSnake As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Points As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PB_Status As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_Status As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Lbl_Punkte As System.Windows.Forms.Label
    Friend WithEvents MS_Spiel As System.Windows.Forms.MenuStrip
    Friend WithEvents SpielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_Neu As System.Windows.Forms.Timer
    Friend WithEvents Lbl_Neu As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
