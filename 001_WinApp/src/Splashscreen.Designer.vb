<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Splashscreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Splashscreen))
        Me.PB_K24 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lbl_Versionstext = New System.Windows.Forms.Label
        Me.Lbl_Version = New System.Windows.Forms.Label
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PB_KN = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PB1 = New System.Windows.Forms.ProgressBar
        Me.Lbl_Laden = New System.Windows.Forms.Label
        CType(Me.PB_K24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_KN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PB_K24
        '
        Me.PB_K24.Image = CType(resources.GetObject("PB_K24.Image"), System.Drawing.Image)
        Me.PB_K24.Location = New System.Drawing.Point(12, 118)
        Me.PB_K24.Name = "PB_K24"
        Me.PB_K24.Size = New System.Drawing.Size(536, 82)
        Me.PB_K24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_K24.TabIndex = 0
        Me.PB_K24.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(124, -2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(295, 39)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Schlangenverwaltung"
        '
        'Lbl_Versionstext
        '
        Me.Lbl_Versionstext.AutoSize = True
        Me.Lbl_Versionstext.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Versionstext.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Versionstext.Location = New System.Drawing.Point(193, 37)
        Me.Lbl_Versionstext.Name = "Lbl_Versionstext"
        Me.Lbl_Versionstext.Size = New System.Drawing.Size(81, 26)
        Me.Lbl_Versionstext.TabIndex = 2
        Me.Lbl_Versionstext.Text = "Version:"
        '
        'Lbl_Version
        '
        Me.Lbl_Version.AutoSize = True
        Me.Lbl_Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Version.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Version.Location = New System.Drawing.Point(272, 37)
        Me.Lbl_Version.Name = "Lbl_Version"
        Me.Lbl_Version.Size = New System.Drawing.Size(75, 26)
        Me.Lbl_Version.TabIndex = 3
        Me.Lbl_Version.Text = "Version"
        '
        'Timer
        '
        Me.Timer.Interval = 4000
        '
        'PB_KN
        '
        Me.PB_KN.Image = CType(resources.GetObject("PB_KN.Image"), System.Drawing.Image)
        Me.PB_KN.Location = New System.Drawing.Point(12, 244)
        Me.PB_KN.Name = "PB_KN"
        Me.PB_KN.Size = New System.Drawing.Size(536, 82)
        Me.PB_KN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_KN.TabIndex = 4
        Me.PB_KN.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(138, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(286, 26)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Programmierung u. Entwicklung"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(168, 217)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 26)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Inhaltskonzept u. Design"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(170, 330)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(219, 14)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "© 2010-2013 - Alle Rechte vorbehalten. "
        '
        'PB1
        '
        Me.PB1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB1.Location = New System.Drawing.Point(157, 63)
        Me.PB1.Maximum = 201
        Me.PB1.Minimum = 1
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(241, 23)
        Me.PB1.TabIndex = 9
        Me.PB1.Value = 1
        '
        'Lbl_Laden
        '
        Me.Lbl_Laden.AutoSize = True
        Me.Lbl_Laden.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Laden.Location = New System.Drawing.Point(404, 69)
        Me.Lbl_Laden.Name = "Lbl_Laden"
        Me.Lbl_Laden.Size = New System.Drawing.Size(76, 13)
        Me.Lbl_Laden.TabIndex = 10
        Me.Lbl_Laden.Text = "wird geladen..."
        '
        'Splashscreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(560, 346)
        Me.ControlBox = False
        Me.Controls.Add(Me.Lbl_Laden)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PB_KN)
        Me.Controls.Add(Me.Lbl_Version)
        Me.Controls.Add(Me.Lbl_Versionstext)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PB_K24)
        Me.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Splashscreen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.PB_K24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_KN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PB_K24 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Versionstext As System.Windows.Forms.Label
    Friend WithEvents Lbl_Version As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PB_KN As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Lbl_Laden As System.Windows.Forms.Label
End Class
