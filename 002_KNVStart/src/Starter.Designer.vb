<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Starter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Starter))
        Me.NFI1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Btn_Cancel = New System.Windows.Forms.Button
        Me.TB_Tage = New System.Windows.Forms.TextBox
        Me.TB_NF = New System.Windows.Forms.TextBox
        Me.TB_Int = New System.Windows.Forms.TextBox
        Me.TB_LF = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btn_IUeber = New System.Windows.Forms.Button
        Me.TB_Natter = New System.Windows.Forms.TextBox
        Me.CH_Name = New System.Windows.Forms.ColumnHeader
        Me.CB_Grund = New System.Windows.Forms.ComboBox
        Me.LV_Interval = New System.Windows.Forms.ListView
        Me.CH_LetzteF = New System.Windows.Forms.ColumnHeader
        Me.CH_Intervallt = New System.Windows.Forms.ColumnHeader
        Me.CH_NaechsteF = New System.Windows.Forms.ColumnHeader
        Me.CH_Rest = New System.Windows.Forms.ColumnHeader
        Me.CH_Bemerk = New System.Windows.Forms.ColumnHeader
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.CMS1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Btn_ExitA = New System.Windows.Forms.Button
        Me.Timer_Notify = New System.Windows.Forms.Timer(Me.components)
        Me.CMS1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NFI1
        '
        Me.NFI1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NFI1.BalloonTipTitle = "Fütterung"
        Me.NFI1.Text = "Notify"
        Me.NFI1.Visible = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(44, 169)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Cancel.TabIndex = 23
        Me.Btn_Cancel.Text = "Abbruch"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        Me.Btn_Cancel.Visible = False
        '
        'TB_Tage
        '
        Me.TB_Tage.Location = New System.Drawing.Point(46, 143)
        Me.TB_Tage.Name = "TB_Tage"
        Me.TB_Tage.Size = New System.Drawing.Size(53, 20)
        Me.TB_Tage.TabIndex = 22
        Me.TB_Tage.Visible = False
        '
        'TB_NF
        '
        Me.TB_NF.Location = New System.Drawing.Point(46, 117)
        Me.TB_NF.Name = "TB_NF"
        Me.TB_NF.Size = New System.Drawing.Size(53, 20)
        Me.TB_NF.TabIndex = 21
        Me.TB_NF.Visible = False
        '
        'TB_Int
        '
        Me.TB_Int.Location = New System.Drawing.Point(46, 91)
        Me.TB_Int.Name = "TB_Int"
        Me.TB_Int.Size = New System.Drawing.Size(53, 20)
        Me.TB_Int.TabIndex = 20
        Me.TB_Int.Visible = False
        '
        'TB_LF
        '
        Me.TB_LF.Location = New System.Drawing.Point(46, 65)
        Me.TB_LF.Name = "TB_LF"
        Me.TB_LF.Size = New System.Drawing.Size(53, 20)
        Me.TB_LF.TabIndex = 19
        Me.TB_LF.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(90, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Kornnatter"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(90, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Grund für Aussetzung"
        Me.Label1.Visible = False
        '
        'Btn_IUeber
        '
        Me.Btn_IUeber.Enabled = False
        Me.Btn_IUeber.Location = New System.Drawing.Point(90, 140)
        Me.Btn_IUeber.Name = "Btn_IUeber"
        Me.Btn_IUeber.Size = New System.Drawing.Size(87, 23)
        Me.Btn_IUeber.TabIndex = 16
        Me.Btn_IUeber.Text = "Übernehmen"
        Me.Btn_IUeber.UseVisualStyleBackColor = True
        Me.Btn_IUeber.Visible = False
        '
        'TB_Natter
        '
        Me.TB_Natter.Enabled = False
        Me.TB_Natter.Location = New System.Drawing.Point(90, 70)
        Me.TB_Natter.Name = "TB_Natter"
        Me.TB_Natter.Size = New System.Drawing.Size(155, 20)
        Me.TB_Natter.TabIndex = 15
        Me.TB_Natter.Visible = False
        '
        'CH_Name
        '
        Me.CH_Name.Text = "Schlange"
        Me.CH_Name.Width = 120
        '
        'CB_Grund
        '
        Me.CB_Grund.FormattingEnabled = True
        Me.CB_Grund.Items.AddRange(New Object() {"Häutung", "Trächtig", "Winterruhe", "Quarantäne", "unbekannt", "keine"})
        Me.CB_Grund.Location = New System.Drawing.Point(90, 113)
        Me.CB_Grund.Name = "CB_Grund"
        Me.CB_Grund.Size = New System.Drawing.Size(155, 21)
        Me.CB_Grund.TabIndex = 14
        Me.CB_Grund.Visible = False
        '
        'LV_Interval
        '
        Me.LV_Interval.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_Name, Me.CH_LetzteF, Me.CH_Intervallt, Me.CH_NaechsteF, Me.CH_Rest, Me.CH_Bemerk})
        Me.LV_Interval.FullRowSelect = True
        Me.LV_Interval.GridLines = True
        Me.LV_Interval.Location = New System.Drawing.Point(101, 9)
        Me.LV_Interval.Name = "LV_Interval"
        Me.LV_Interval.Size = New System.Drawing.Size(534, 154)
        Me.LV_Interval.TabIndex = 13
        Me.LV_Interval.UseCompatibleStateImageBehavior = False
        Me.LV_Interval.View = System.Windows.Forms.View.Details
        '
        'CH_LetzteF
        '
        Me.CH_LetzteF.Text = "<- Fütterung"
        Me.CH_LetzteF.Width = 80
        '
        'CH_Intervallt
        '
        Me.CH_Intervallt.Text = "Intervall"
        '
        'CH_NaechsteF
        '
        Me.CH_NaechsteF.Text = "Fütterung ->"
        Me.CH_NaechsteF.Width = 80
        '
        'CH_Rest
        '
        Me.CH_Rest.Text = "Tage"
        '
        'CH_Bemerk
        '
        Me.CH_Bemerk.Text = "Bemerkung"
        Me.CH_Bemerk.Width = 120
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(20, 9)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 12
        Me.Btn_Exit.Text = "Minimieren"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'CMS1
        '
        Me.CMS1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BeendenToolStripMenuItem})
        Me.CMS1.Name = "CMS1"
        Me.CMS1.Size = New System.Drawing.Size(117, 26)
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Image = CType(resources.GetObject("BeendenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'Btn_ExitA
        '
        Me.Btn_ExitA.Location = New System.Drawing.Point(20, 38)
        Me.Btn_ExitA.Name = "Btn_ExitA"
        Me.Btn_ExitA.Size = New System.Drawing.Size(75, 23)
        Me.Btn_ExitA.TabIndex = 25
        Me.Btn_ExitA.Text = "Beenden"
        Me.Btn_ExitA.UseVisualStyleBackColor = True
        '
        'Timer_Notify
        '
        Me.Timer_Notify.Interval = 15000
        '
        'Starter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(641, 171)
        Me.ContextMenuStrip = Me.CMS1
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.TB_Tage)
        Me.Controls.Add(Me.Btn_ExitA)
        Me.Controls.Add(Me.TB_NF)
        Me.Controls.Add(Me.TB_Int)
        Me.Controls.Add(Me.TB_LF)
        Me.Controls.Add(Me.LV_Interval)
        Me.Controls.Add(Me.Btn_IUeber)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB_Natter)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.CB_Grund)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Starter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schlangenverwaltung - Starter"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.CMS1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NFI1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents TB_Tage As System.Windows.Forms.TextBox
    Friend WithEvents TB_NF As System.Windows.Forms.TextBox
    Friend WithEvents TB_Int As System.Windows.Forms.TextBox
    Friend WithEvents TB_LF As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_IUeber As System.Windows.Forms.Button
    Friend WithEvents TB_Natter As System.Windows.Forms.TextBox
    Friend WithEvents CH_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents CB_Grund As System.Windows.Forms.ComboBox
    Friend WithEvents LV_Interval As System.Windows.Forms.ListView
    Friend WithEvents CH_LetzteF As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Intervallt As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_NaechsteF As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Rest As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Bemerk As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents CMS1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_ExitA As System.Windows.Forms.Button
    Friend WithEvents Timer_Notify As System.Windows.Forms.Timer
End Class
