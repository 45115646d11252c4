<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TSR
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.TB_Watt = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB_Stunden = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TB_Preis = New System.Windows.Forms.TextBox
        Me.Lbl_Waehrung = New System.Windows.Forms.Label
        Me.Btn_Berechnen = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.TB_kWhTag = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TB_Tag = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TB_Monat = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TB_Jahr = New System.Windows.Forms.TextBox
        Me.Lbl_Meldung = New System.Windows.Forms.Label
        Me.Btn_Schliessen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Leistung (Watt)"
        '
        'TB_Watt
        '
        Me.TB_Watt.Location = New System.Drawing.Point(160, 12)
        Me.TB_Watt.Size = New System.Drawing.Size(80, 20)
        Me.TB_Watt.Name = "TB_Watt"
        Me.TB_Watt.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Size = New System.Drawing.Size(122, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Betriebsstunden pro Tag"
        '
        'TB_Stunden
        '
        Me.TB_Stunden.Location = New System.Drawing.Point(160, 38)
        Me.TB_Stunden.Size = New System.Drawing.Size(80, 20)
        Me.TB_Stunden.Name = "TB_Stunden"
        Me.TB_Stunden.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Preis pro kWh"
        '
        'TB_Preis
        '
        Me.TB_Preis.Location = New System.Drawing.Point(160, 64)
        Me.TB_Preis.Size = New System.Drawing.Size(80, 20)
        Me.TB_Preis.Name = "TB_Preis"
        Me.TB_Preis.TabIndex = 5
        '
        'Lbl_Waehrung
        '
        Me.Lbl_Waehrung.AutoSize = True
        Me.Lbl_Waehrung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Waehrung.Location = New System.Drawing.Point(246, 67)
        Me.Lbl_Waehrung.Size = New System.Drawing.Size(13, 13)
        Me.Lbl_Waehrung.Name = "Lbl_Waehrung"
        Me.Lbl_Waehrung.TabIndex = 6
        Me.Lbl_Waehrung.Text = "€"
        '
        'Btn_Berechnen
        '
        Me.Btn_Berechnen.Location = New System.Drawing.Point(190, 94)
        Me.Btn_Berechnen.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Berechnen.Text = "Berechnen"
        Me.Btn_Berechnen.Name = "Btn_Berechnen"
        Me.Btn_Berechnen.TabIndex = 7
        Me.Btn_Berechnen.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(12, 135)
        Me.Label4.Size = New System.Drawing.Size(125, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Verbrauch pro Tag (kWh)"
        '
        'TB_kWhTag
        '
        Me.TB_kWhTag.ReadOnly = True
        Me.TB_kWhTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TB_kWhTag.Location = New System.Drawing.Point(160, 132)
        Me.TB_kWhTag.Size = New System.Drawing.Size(105, 20)
        Me.TB_kWhTag.Name = "TB_kWhTag"
        Me.TB_kWhTag.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 161)
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Kosten pro Tag"
        '
        'TB_Tag
        '
        Me.TB_Tag.ReadOnly = True
        Me.TB_Tag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TB_Tag.Location = New System.Drawing.Point(160, 158)
        Me.TB_Tag.Size = New System.Drawing.Size(105, 20)
        Me.TB_Tag.Name = "TB_Tag"
        Me.TB_Tag.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(12, 187)
        Me.Label6.Size = New System.Drawing.Size(88, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Kosten pro Monat"
        '
        'TB_Monat
        '
        Me.TB_Monat.ReadOnly = True
        Me.TB_Monat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TB_Monat.Location = New System.Drawing.Point(160, 184)
        Me.TB_Monat.Size = New System.Drawing.Size(105, 20)
        Me.TB_Monat.Name = "TB_Monat"
        Me.TB_Monat.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(12, 213)
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Kosten pro Jahr"
        '
        'TB_Jahr
        '
        Me.TB_Jahr.ReadOnly = True
        Me.TB_Jahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TB_Jahr.Location = New System.Drawing.Point(160, 210)
        Me.TB_Jahr.Size = New System.Drawing.Size(105, 20)
        Me.TB_Jahr.Name = "TB_Jahr"
        Me.TB_Jahr.TabIndex = 15
        '
        'Lbl_Meldung
        '
        Me.Lbl_Meldung.AutoSize = True
        Me.Lbl_Meldung.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_Meldung.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Meldung.Location = New System.Drawing.Point(12, 240)
        Me.Lbl_Meldung.Name = "Lbl_Meldung"
        Me.Lbl_Meldung.TabIndex = 16
        Me.Lbl_Meldung.Size = New System.Drawing.Size(0, 13)
        '
        'Btn_Schliessen
        '
        Me.Btn_Schliessen.Location = New System.Drawing.Point(190, 262)
        Me.Btn_Schliessen.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Schliessen.Text = "Schließen"
        Me.Btn_Schliessen.Name = "Btn_Schliessen"
        Me.Btn_Schliessen.TabIndex = 17
        Me.Btn_Schliessen.UseVisualStyleBackColor = True
        '
        'TSR
        '
        Me.AcceptButton = Me.Btn_Berechnen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 297)
        Me.Controls.Add(Me.Btn_Schliessen)
        Me.Controls.Add(Me.Lbl_Meldung)
        Me.Controls.Add(Me.TB_Jahr)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TB_Monat)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TB_Tag)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TB_kWhTag)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Btn_Berechnen)
        Me.Controls.Add(Me.Lbl_Waehrung)
        Me.Controls.Add(Me.TB_Preis)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TB_Stunden)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TB_Watt)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TSR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stromkostenrechner"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TB_Watt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_Stunden As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_Preis As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Waehrung As System.Windows.Forms.Label
    Friend WithEvents Btn_Berechnen As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_kWhTag As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB_Tag As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB_Monat As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TB_Jahr As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Meldung As System.Windows.Forms.Label
    Friend WithEvents Btn_Schliessen As System.Windows.Forms.Button
End Class
