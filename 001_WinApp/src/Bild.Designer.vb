<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bild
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
        Me.PB_Detail = New System.Windows.Forms.PictureBox()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Lbl_Pfad = New System.Windows.Forms.Label()
        Me.Lbl_Datei = New System.Windows.Forms.Label()
        Me.Pnl_Bild = New System.Windows.Forms.Panel()
        CType(Me.PB_Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_Bild.SuspendLayout()
        Me.SuspendLayout()
        '
        'PB_Detail
        '
        Me.PB_Detail.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PB_Detail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB_Detail.Location = New System.Drawing.Point(0, 0)
        Me.PB_Detail.Name = "PB_Detail"
        Me.PB_Detail.Size = New System.Drawing.Size(594, 526)
        Me.PB_Detail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Detail.TabIndex = 0
        Me.PB_Detail.TabStop = False
        '
        'Btn_OK
        '
        Me.Btn_OK.Dock = System.Windows.Forms.DockStyle.Right
        Me.Btn_OK.Location = New System.Drawing.Point(519, 0)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(75, 27)
        Me.Btn_OK.TabIndex = 1
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Lbl_Pfad
        '
        Me.Lbl_Pfad.AutoSize = True
        Me.Lbl_Pfad.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Pfad.Location = New System.Drawing.Point(97, 8)
        Me.Lbl_Pfad.Name = "Lbl_Pfad"
        Me.Lbl_Pfad.Size = New System.Drawing.Size(51, 13)
        Me.Lbl_Pfad.TabIndex = 2
        Me.Lbl_Pfad.Text = "ohne Bild"
        '
        'Lbl_Datei
        '
        Me.Lbl_Datei.AutoSize = True
        Me.Lbl_Datei.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Datei.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_Datei.Name = "Lbl_Datei"
        Me.Lbl_Datei.Size = New System.Drawing.Size(88, 13)
        Me.Lbl_Datei.TabIndex = 3
        Me.Lbl_Datei.Text = "Pfad/Dateiname:"
        '
        'Pnl_Bild
        '
        Me.Pnl_Bild.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pnl_Bild.Controls.Add(Me.Btn_OK)
        Me.Pnl_Bild.Controls.Add(Me.Lbl_Datei)
        Me.Pnl_Bild.Controls.Add(Me.Lbl_Pfad)
        Me.Pnl_Bild.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Pnl_Bild.Location = New System.Drawing.Point(0, 499)
        Me.Pnl_Bild.Name = "Pnl_Bild"
        Me.Pnl_Bild.Size = New System.Drawing.Size(594, 27)
        Me.Pnl_Bild.TabIndex = 4
        '
        'Bild
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 526)
        Me.Controls.Add(Me.Pnl_Bild)
        Me.Controls.Add(Me.PB_Detail)
        Me.MinimizeBox = False
        Me.Name = "Bild"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detail"
        CType(Me.PB_Detail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_Bild.ResumeLayout(False)
        Me.Pnl_Bild.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PB_Detail As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents Lbl_Pfad As System.Windows.Forms.Label
    Friend WithEvents Lbl_Datei As System.Windows.Forms.Label
    Friend WithEvents Pnl_Bild As System.Windows.Forms.Panel
End Class
