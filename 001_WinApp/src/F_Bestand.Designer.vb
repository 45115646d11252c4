<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Bestand
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.LV_Food = New System.Windows.Forms.ListView
        Me.CH_Tier = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH_Bestand = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH_Meldung = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Btn_Druck = New System.Windows.Forms.Button
        Me.Btn_DruckOV = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Futtertierbestandsliste"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(299, 248)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(65, 17)
        Me.ListBox1.TabIndex = 51
        Me.ListBox1.Visible = False
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(309, 381)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(81, 23)
        Me.Btn_Exit.TabIndex = 58
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'LV_Food
        '
        Me.LV_Food.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_Tier, Me.CH_Bestand, Me.CH_Meldung})
        Me.LV_Food.FullRowSelect = True
        Me.LV_Food.GridLines = True
        Me.LV_Food.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_Food.Location = New System.Drawing.Point(12, 22)
        Me.LV_Food.Name = "LV_Food"
        Me.LV_Food.Size = New System.Drawing.Size(265, 382)
        Me.LV_Food.TabIndex = 41
        Me.LV_Food.UseCompatibleStateImageBehavior = False
        Me.LV_Food.View = System.Windows.Forms.View.Details
        '
        'CH_Tier
        '
        Me.CH_Tier.Text = "Futtertier"
        Me.CH_Tier.Width = 100
        '
        'CH_Bestand
        '
        Me.CH_Bestand.Text = "Bestand"
        Me.CH_Bestand.Width = 80
        '
        'CH_Meldung
        '
        Me.CH_Meldung.Text = "Meldebestand"
        Me.CH_Meldung.Width = 80
        '
        'Btn_Druck
        '
        Me.Btn_Druck.Location = New System.Drawing.Point(283, 22)
        Me.Btn_Druck.Name = "Btn_Druck"
        Me.Btn_Druck.Size = New System.Drawing.Size(126, 23)
        Me.Btn_Druck.TabIndex = 59
        Me.Btn_Druck.Text = "Druck mit Vorschau"
        Me.Btn_Druck.UseVisualStyleBackColor = True
        '
        'Btn_DruckOV
        '
        Me.Btn_DruckOV.Location = New System.Drawing.Point(283, 60)
        Me.Btn_DruckOV.Name = "Btn_DruckOV"
        Me.Btn_DruckOV.Size = New System.Drawing.Size(126, 23)
        Me.Btn_DruckOV.TabIndex = 60
        Me.Btn_DruckOV.Text = "Druck ohne Vorschau"
        Me.Btn_DruckOV.UseVisualStyleBackColor = True
        '
        'F_Bestand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 416)
        Me.Controls.Add(Me.Btn_DruckOV)
        Me.Controls.Add(Me.Btn_Druck)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.LV_Food)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Bestand"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Futtertierbestand"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents LV_Food As System.Windows.Forms.ListView
    Friend WithEvents CH_Tier As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Bestand As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Meldung As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Druck As System.Windows.Forms.Button
    Friend WithEvents Btn_DruckOV As System.Windows.Forms.Button
End Class
