<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Verkauf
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
        Me.CB_Tier = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB_Kaeufer = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DTP_Datum = New System.Windows.Forms.DateTimePicker
        Me.CB_Abgabe = New System.Windows.Forms.CheckBox
        Me.CB_Vorschau = New System.Windows.Forms.CheckBox
        Me.Btn_Drucken = New System.Windows.Forms.Button
        Me.Btn_Schliessen = New System.Windows.Forms.Button
        Me.P_Verkauf = New System.Drawing.Printing.PrintDocument
        Me.PPD_Verkauf = New System.Windows.Forms.PrintPreviewDialog
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tier"
        '
        'CB_Tier
        '
        Me.CB_Tier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Tier.FormattingEnabled = True
        Me.CB_Tier.Location = New System.Drawing.Point(100, 12)
        Me.CB_Tier.Name = "CB_Tier"
        Me.CB_Tier.Size = New System.Drawing.Size(240, 21)
        Me.CB_Tier.Sorted = True
        Me.CB_Tier.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Käufer"
        '
        'TB_Kaeufer
        '
        Me.TB_Kaeufer.Location = New System.Drawing.Point(100, 42)
        Me.TB_Kaeufer.Name = "TB_Kaeufer"
        Me.TB_Kaeufer.Size = New System.Drawing.Size(240, 20)
        Me.TB_Kaeufer.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Verkaufsdatum"
        '
        'DTP_Datum
        '
        Me.DTP_Datum.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Datum.Location = New System.Drawing.Point(100, 72)
        Me.DTP_Datum.Name = "DTP_Datum"
        Me.DTP_Datum.Size = New System.Drawing.Size(120, 20)
        Me.DTP_Datum.TabIndex = 5
        '
        'CB_Abgabe
        '
        Me.CB_Abgabe.AutoSize = True
        Me.CB_Abgabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Abgabe.Checked = True
        Me.CB_Abgabe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Abgabe.Location = New System.Drawing.Point(100, 102)
        Me.CB_Abgabe.Name = "CB_Abgabe"
        Me.CB_Abgabe.Size = New System.Drawing.Size(170, 17)
        Me.CB_Abgabe.TabIndex = 6
        Me.CB_Abgabe.Text = "Abgabebedingungen drucken"
        Me.CB_Abgabe.UseVisualStyleBackColor = False
        '
        'CB_Vorschau
        '
        Me.CB_Vorschau.AutoSize = True
        Me.CB_Vorschau.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Vorschau.Checked = True
        Me.CB_Vorschau.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Vorschau.Location = New System.Drawing.Point(100, 125)
        Me.CB_Vorschau.Name = "CB_Vorschau"
        Me.CB_Vorschau.Size = New System.Drawing.Size(99, 17)
        Me.CB_Vorschau.TabIndex = 7
        Me.CB_Vorschau.Text = "Druckvorschau"
        Me.CB_Vorschau.UseVisualStyleBackColor = False
        '
        'Btn_Drucken
        '
        Me.Btn_Drucken.Location = New System.Drawing.Point(265, 160)
        Me.Btn_Drucken.Name = "Btn_Drucken"
        Me.Btn_Drucken.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Drucken.TabIndex = 8
        Me.Btn_Drucken.Text = "Drucken"
        Me.Btn_Drucken.UseVisualStyleBackColor = True
        '
        'Btn_Schliessen
        '
        Me.Btn_Schliessen.Location = New System.Drawing.Point(12, 160)
        Me.Btn_Schliessen.Name = "Btn_Schliessen"
        Me.Btn_Schliessen.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Schliessen.TabIndex = 9
        Me.Btn_Schliessen.Text = "Schließen"
        Me.Btn_Schliessen.UseVisualStyleBackColor = True
        '
        'P_Verkauf
        '
        Me.P_Verkauf.DocumentName = "Verkaufsformular"
        '
        'PPD_Verkauf
        '
        Me.PPD_Verkauf.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PPD_Verkauf.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PPD_Verkauf.ClientSize = New System.Drawing.Size(400, 300)
        Me.PPD_Verkauf.Document = Me.P_Verkauf
        Me.PPD_Verkauf.Enabled = True
        Me.PPD_Verkauf.Name = "PPD_Verkauf"
        Me.PPD_Verkauf.Visible = False
        '
        'Verkauf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 195)
        Me.Controls.Add(Me.Btn_Schliessen)
        Me.Controls.Add(Me.Btn_Drucken)
        Me.Controls.Add(Me.CB_Vorschau)
        Me.Controls.Add(Me.CB_Abgabe)
        Me.Controls.Add(Me.DTP_Datum)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TB_Kaeufer)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CB_Tier)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Verkauf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verkaufsformular"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB_Tier As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_Kaeufer As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTP_Datum As System.Windows.Forms.DateTimePicker
    Friend WithEvents CB_Abgabe As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Vorschau As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Drucken As System.Windows.Forms.Button
    Friend WithEvents Btn_Schliessen As System.Windows.Forms.Button
    Friend WithEvents P_Verkauf As System.Drawing.Printing.PrintDocument
    Friend WithEvents PPD_Verkauf As System.Windows.Forms.PrintPreviewDialog
End Class
