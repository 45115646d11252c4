<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Info_Datei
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Info_Datei))
        Me.Btn_Zeichnungen = New System.Windows.Forms.Button()
        Me.Btn_Futtertiere = New System.Windows.Forms.Button()
        Me.Btn_Terrarien = New System.Windows.Forms.Button()
        Me.Btn_Konfig = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lbl_LetzterZugriff = New System.Windows.Forms.Label()
        Me.Lbl_Geandertam = New System.Windows.Forms.Label()
        Me.Lbl_Erstelltam = New System.Windows.Forms.Label()
        Me.Lbl_Datentraeger = New System.Windows.Forms.Label()
        Me.Lbl_Pfad = New System.Windows.Forms.Label()
        Me.Lbl_Dateiname = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Lbl_Filesize = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Btn_Zeichnungen
        '
        Me.Btn_Zeichnungen.Location = New System.Drawing.Point(12, 37)
        Me.Btn_Zeichnungen.Name = "Btn_Zeichnungen"
        Me.Btn_Zeichnungen.Size = New System.Drawing.Size(84, 23)
        Me.Btn_Zeichnungen.TabIndex = 0
        Me.Btn_Zeichnungen.Text = "Zeichnungen"
        Me.Btn_Zeichnungen.UseVisualStyleBackColor = True
        '
        'Btn_Futtertiere
        '
        Me.Btn_Futtertiere.Location = New System.Drawing.Point(128, 37)
        Me.Btn_Futtertiere.Name = "Btn_Futtertiere"
        Me.Btn_Futtertiere.Size = New System.Drawing.Size(84, 23)
        Me.Btn_Futtertiere.TabIndex = 1
        Me.Btn_Futtertiere.Text = "Futtertiere"
        Me.Btn_Futtertiere.UseVisualStyleBackColor = True
        '
        'Btn_Terrarien
        '
        Me.Btn_Terrarien.Location = New System.Drawing.Point(245, 37)
        Me.Btn_Terrarien.Name = "Btn_Terrarien"
        Me.Btn_Terrarien.Size = New System.Drawing.Size(84, 23)
        Me.Btn_Terrarien.TabIndex = 2
        Me.Btn_Terrarien.Text = "Terrarien"
        Me.Btn_Terrarien.UseVisualStyleBackColor = True
        '
        'Btn_Konfig
        '
        Me.Btn_Konfig.Location = New System.Drawing.Point(362, 37)
        Me.Btn_Konfig.Name = "Btn_Konfig"
        Me.Btn_Konfig.Size = New System.Drawing.Size(84, 23)
        Me.Btn_Konfig.TabIndex = 3
        Me.Btn_Konfig.Text = "Konfiguration"
        Me.Btn_Konfig.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Dateiname"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Pfad"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 165)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Datenträger"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Erstellt am"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 227)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Zuletzt geändert am"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 259)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Letzter Zugriff"
        '
        'Lbl_LetzterZugriff
        '
        Me.Lbl_LetzterZugriff.AutoSize = True
        Me.Lbl_LetzterZugriff.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_LetzterZugriff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_LetzterZugriff.Location = New System.Drawing.Point(150, 259)
        Me.Lbl_LetzterZugriff.Name = "Lbl_LetzterZugriff"
        Me.Lbl_LetzterZugriff.Size = New System.Drawing.Size(126, 16)
        Me.Lbl_LetzterZugriff.TabIndex = 15
        Me.Lbl_LetzterZugriff.Text = "- keine ausgewählt -"
        '
        'Lbl_Geandertam
        '
        Me.Lbl_Geandertam.AutoSize = True
        Me.Lbl_Geandertam.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Geandertam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Geandertam.Location = New System.Drawing.Point(150, 228)
        Me.Lbl_Geandertam.Name = "Lbl_Geandertam"
        Me.Lbl_Geandertam.Size = New System.Drawing.Size(126, 16)
        Me.Lbl_Geandertam.TabIndex = 14
        Me.Lbl_Geandertam.Text = "- keine ausgewählt -"
        '
        'Lbl_Erstelltam
        '
        Me.Lbl_Erstelltam.AutoSize = True
        Me.Lbl_Erstelltam.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Erstelltam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Erstelltam.Location = New System.Drawing.Point(150, 197)
        Me.Lbl_Erstelltam.Name = "Lbl_Erstelltam"
        Me.Lbl_Erstelltam.Size = New System.Drawing.Size(126, 16)
        Me.Lbl_Erstelltam.TabIndex = 13
        Me.Lbl_Erstelltam.Text = "- keine ausgewählt -"
        '
        'Lbl_Datentraeger
        '
        Me.Lbl_Datentraeger.AutoSize = True
        Me.Lbl_Datentraeger.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Datentraeger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Datentraeger.Location = New System.Drawing.Point(150, 166)
        Me.Lbl_Datentraeger.Name = "Lbl_Datentraeger"
        Me.Lbl_Datentraeger.Size = New System.Drawing.Size(126, 16)
        Me.Lbl_Datentraeger.TabIndex = 12
        Me.Lbl_Datentraeger.Text = "- keine ausgewählt -"
        '
        'Lbl_Pfad
        '
        Me.Lbl_Pfad.AutoSize = True
        Me.Lbl_Pfad.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Pfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Pfad.Location = New System.Drawing.Point(150, 138)
        Me.Lbl_Pfad.Name = "Lbl_Pfad"
        Me.Lbl_Pfad.Size = New System.Drawing.Size(126, 16)
        Me.Lbl_Pfad.TabIndex = 11
        Me.Lbl_Pfad.Text = "- keine ausgewählt -"
        '
        'Lbl_Dateiname
        '
        Me.Lbl_Dateiname.AutoSize = True
        Me.Lbl_Dateiname.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Dateiname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Dateiname.Location = New System.Drawing.Point(150, 78)
        Me.Lbl_Dateiname.Name = "Lbl_Dateiname"
        Me.Lbl_Dateiname.Size = New System.Drawing.Size(126, 16)
        Me.Lbl_Dateiname.TabIndex = 10
        Me.Lbl_Dateiname.Text = "- keine ausgewählt -"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(183, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Auswahl Datei"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(196, 300)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 17
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Lbl_Filesize
        '
        Me.Lbl_Filesize.AutoSize = True
        Me.Lbl_Filesize.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Filesize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Filesize.Location = New System.Drawing.Point(150, 109)
        Me.Lbl_Filesize.Name = "Lbl_Filesize"
        Me.Lbl_Filesize.Size = New System.Drawing.Size(126, 16)
        Me.Lbl_Filesize.TabIndex = 19
        Me.Lbl_Filesize.Text = "- keine ausgewählt -"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 108)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Dateigröße"
        '
        'Info_Datei
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 325)
        Me.Controls.Add(Me.Lbl_Filesize)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Lbl_LetzterZugriff)
        Me.Controls.Add(Me.Lbl_Geandertam)
        Me.Controls.Add(Me.Lbl_Erstelltam)
        Me.Controls.Add(Me.Lbl_Datentraeger)
        Me.Controls.Add(Me.Lbl_Pfad)
        Me.Controls.Add(Me.Lbl_Dateiname)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_Konfig)
        Me.Controls.Add(Me.Btn_Terrarien)
        Me.Controls.Add(Me.Btn_Futtertiere)
        Me.Controls.Add(Me.Btn_Zeichnungen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Info_Datei"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stammdaten Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Zeichnungen As System.Windows.Forms.Button
    Friend WithEvents Btn_Futtertiere As System.Windows.Forms.Button
    Friend WithEvents Btn_Terrarien As System.Windows.Forms.Button
    Friend WithEvents Btn_Konfig As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lbl_LetzterZugriff As System.Windows.Forms.Label
    Friend WithEvents Lbl_Geandertam As System.Windows.Forms.Label
    Friend WithEvents Lbl_Erstelltam As System.Windows.Forms.Label
    Friend WithEvents Lbl_Datentraeger As System.Windows.Forms.Label
    Friend WithEvents Lbl_Pfad As System.Windows.Forms.Label
    Friend WithEvents Lbl_Dateiname As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Lbl_Filesize As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
