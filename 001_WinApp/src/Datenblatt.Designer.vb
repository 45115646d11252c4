<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Datenblatt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Datenblatt))
        Me.CBL_Druck = New System.Windows.Forms.CheckedListBox
        Me.PPV_Datenblatt = New System.Windows.Forms.PrintPreviewDialog
        Me.P_Datenblatt = New System.Drawing.Printing.PrintDocument
        Me.Btn_Druck = New System.Windows.Forms.Button
        Me.DTP_Futter = New System.Windows.Forms.DateTimePicker
        Me.DTP_Haut = New System.Windows.Forms.DateTimePicker
        Me.DTP_Gelege = New System.Windows.Forms.DateTimePicker
        Me.DTP_KGewicht = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CB_Picture = New System.Windows.Forms.CheckBox
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.CB_Verkauf = New System.Windows.Forms.CheckBox
        Me.CB_Eltern = New System.Windows.Forms.CheckBox
        Me.CB_Preview = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CB_Kauf = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CBL_Druck
        '
        Me.CBL_Druck.CheckOnClick = True
        Me.CBL_Druck.FormattingEnabled = True
        Me.CBL_Druck.HorizontalScrollbar = True
        Me.CBL_Druck.Location = New System.Drawing.Point(12, 36)
        Me.CBL_Druck.Name = "CBL_Druck"
        Me.CBL_Druck.Size = New System.Drawing.Size(200, 259)
        Me.CBL_Druck.TabIndex = 0
        '
        'PPV_Datenblatt
        '
        Me.PPV_Datenblatt.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PPV_Datenblatt.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PPV_Datenblatt.ClientSize = New System.Drawing.Size(400, 300)
        Me.PPV_Datenblatt.Document = Me.P_Datenblatt
        Me.PPV_Datenblatt.Enabled = True
        Me.PPV_Datenblatt.Icon = CType(resources.GetObject("PPV_Datenblatt.Icon"), System.Drawing.Icon)
        Me.PPV_Datenblatt.Name = "PPV_Datenblatt"
        Me.PPV_Datenblatt.Visible = False
        '
        'P_Datenblatt
        '
        Me.P_Datenblatt.DocumentName = "Datenblatt"
        '
        'Btn_Druck
        '
        Me.Btn_Druck.Location = New System.Drawing.Point(218, 272)
        Me.Btn_Druck.Name = "Btn_Druck"
        Me.Btn_Druck.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Druck.TabIndex = 1
        Me.Btn_Druck.Text = "Drucken"
        Me.Btn_Druck.UseVisualStyleBackColor = True
        '
        'DTP_Futter
        '
        Me.DTP_Futter.CustomFormat = ""
        Me.DTP_Futter.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Futter.Location = New System.Drawing.Point(217, 37)
        Me.DTP_Futter.Name = "DTP_Futter"
        Me.DTP_Futter.Size = New System.Drawing.Size(77, 20)
        Me.DTP_Futter.TabIndex = 2
        '
        'DTP_Haut
        '
        Me.DTP_Haut.CustomFormat = ""
        Me.DTP_Haut.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Haut.Location = New System.Drawing.Point(300, 37)
        Me.DTP_Haut.Name = "DTP_Haut"
        Me.DTP_Haut.Size = New System.Drawing.Size(77, 20)
        Me.DTP_Haut.TabIndex = 3
        '
        'DTP_Gelege
        '
        Me.DTP_Gelege.CustomFormat = ""
        Me.DTP_Gelege.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Gelege.Location = New System.Drawing.Point(217, 84)
        Me.DTP_Gelege.Name = "DTP_Gelege"
        Me.DTP_Gelege.Size = New System.Drawing.Size(77, 20)
        Me.DTP_Gelege.TabIndex = 4
        '
        'DTP_KGewicht
        '
        Me.DTP_KGewicht.CustomFormat = ""
        Me.DTP_KGewicht.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_KGewicht.Location = New System.Drawing.Point(300, 84)
        Me.DTP_KGewicht.Name = "DTP_KGewicht"
        Me.DTP_KGewicht.Size = New System.Drawing.Size(77, 20)
        Me.DTP_KGewicht.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(217, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Fütterungen ab:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(299, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Häutungen ab:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(217, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Gelege ab:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(299, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Körpergewicht ab:"
        '
        'CB_Picture
        '
        Me.CB_Picture.AutoSize = True
        Me.CB_Picture.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Picture.Location = New System.Drawing.Point(218, 123)
        Me.CB_Picture.Name = "CB_Picture"
        Me.CB_Picture.Size = New System.Drawing.Size(94, 17)
        Me.CB_Picture.TabIndex = 10
        Me.CB_Picture.Text = "Bilder drucken"
        Me.CB_Picture.UseVisualStyleBackColor = False
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(318, 272)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 11
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'CB_Verkauf
        '
        Me.CB_Verkauf.AutoSize = True
        Me.CB_Verkauf.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Verkauf.Location = New System.Drawing.Point(218, 146)
        Me.CB_Verkauf.Name = "CB_Verkauf"
        Me.CB_Verkauf.Size = New System.Drawing.Size(137, 17)
        Me.CB_Verkauf.TabIndex = 12
        Me.CB_Verkauf.Text = "Verkaufsdaten drucken"
        Me.CB_Verkauf.UseVisualStyleBackColor = False
        '
        'CB_Eltern
        '
        Me.CB_Eltern.AutoSize = True
        Me.CB_Eltern.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Eltern.Location = New System.Drawing.Point(218, 192)
        Me.CB_Eltern.Name = "CB_Eltern"
        Me.CB_Eltern.Size = New System.Drawing.Size(115, 17)
        Me.CB_Eltern.TabIndex = 13
        Me.CB_Eltern.Text = "Elterntiere drucken"
        Me.CB_Eltern.UseVisualStyleBackColor = False
        '
        'CB_Preview
        '
        Me.CB_Preview.AutoSize = True
        Me.CB_Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Preview.Checked = True
        Me.CB_Preview.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Preview.Location = New System.Drawing.Point(218, 234)
        Me.CB_Preview.Name = "CB_Preview"
        Me.CB_Preview.Size = New System.Drawing.Size(99, 17)
        Me.CB_Preview.TabIndex = 14
        Me.CB_Preview.Text = "Druckvorschau"
        Me.CB_Preview.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Druckauswahl"
        '
        'CB_Kauf
        '
        Me.CB_Kauf.AutoSize = True
        Me.CB_Kauf.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Kauf.Location = New System.Drawing.Point(218, 169)
        Me.CB_Kauf.Name = "CB_Kauf"
        Me.CB_Kauf.Size = New System.Drawing.Size(117, 17)
        Me.CB_Kauf.TabIndex = 16
        Me.CB_Kauf.Text = "Kaufdaten drucken"
        Me.CB_Kauf.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(280, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Filter"
        '
        'Datenblatt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 299)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CB_Kauf)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB_Preview)
        Me.Controls.Add(Me.CB_Eltern)
        Me.Controls.Add(Me.CB_Verkauf)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.CB_Picture)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_KGewicht)
        Me.Controls.Add(Me.DTP_Gelege)
        Me.Controls.Add(Me.DTP_Haut)
        Me.Controls.Add(Me.DTP_Futter)
        Me.Controls.Add(Me.Btn_Druck)
        Me.Controls.Add(Me.CBL_Druck)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Datenblatt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Drucken von Datenblättern"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CBL_Druck As System.Windows.Forms.CheckedListBox
    Friend WithEvents PPV_Datenblatt As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents P_Datenblatt As System.Drawing.Printing.PrintDocument
    Friend WithEvents Btn_Druck As System.Windows.Forms.Button
    Friend WithEvents DTP_Futter As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_Haut As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_Gelege As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_KGewicht As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CB_Picture As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents CB_Verkauf As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Eltern As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Preview As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CB_Kauf As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
