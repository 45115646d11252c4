<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EKVK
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EKVK))
        Me.LV_EK = New System.Windows.Forms.ListView()
        Me.CH0 = New System.Windows.Forms.ColumnHeader()
        Me.CH1 = New System.Windows.Forms.ColumnHeader()
        Me.CH2 = New System.Windows.Forms.ColumnHeader()
        Me.LV_VK = New System.Windows.Forms.ListView()
        Me.CHV0 = New System.Windows.Forms.ColumnHeader()
        Me.CHV1 = New System.Windows.Forms.ColumnHeader()
        Me.CHV2 = New System.Windows.Forms.ColumnHeader()
        Me.MC_Von = New System.Windows.Forms.MonthCalendar()
        Me.MTB_DatumVon = New System.Windows.Forms.MaskedTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.MTB_DatumBis = New System.Windows.Forms.MaskedTextBox()
        Me.MC_Bis = New System.Windows.Forms.MonthCalendar()
        Me.Btn_Filter = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB_Summe_EK = New System.Windows.Forms.TextBox()
        Me.TB_Summe_VK = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Btn_CSV = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LV_EK
        '
        Me.LV_EK.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH0, Me.CH1, Me.CH2})
        Me.LV_EK.FullRowSelect = True
        Me.LV_EK.GridLines = True
        Me.LV_EK.Location = New System.Drawing.Point(12, 28)
        Me.LV_EK.Name = "LV_EK"
        Me.LV_EK.Size = New System.Drawing.Size(304, 367)
        Me.LV_EK.TabIndex = 0
        Me.LV_EK.UseCompatibleStateImageBehavior = False
        Me.LV_EK.View = System.Windows.Forms.View.Details
        '
        'CH0
        '
        Me.CH0.Text = "Bezeichnung"
        Me.CH0.Width = 100
        '
        'CH1
        '
        Me.CH1.Text = "Einkaufspreis"
        Me.CH1.Width = 100
        '
        'CH2
        '
        Me.CH2.Text = "Kaufdatum"
        Me.CH2.Width = 80
        '
        'LV_VK
        '
        Me.LV_VK.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CHV0, Me.CHV1, Me.CHV2})
        Me.LV_VK.FullRowSelect = True
        Me.LV_VK.GridLines = True
        Me.LV_VK.Location = New System.Drawing.Point(322, 28)
        Me.LV_VK.Name = "LV_VK"
        Me.LV_VK.Size = New System.Drawing.Size(314, 367)
        Me.LV_VK.TabIndex = 1
        Me.LV_VK.UseCompatibleStateImageBehavior = False
        Me.LV_VK.View = System.Windows.Forms.View.Details
        '
        'CHV0
        '
        Me.CHV0.Text = "Bezeichnung"
        Me.CHV0.Width = 100
        '
        'CHV1
        '
        Me.CHV1.Text = "Verkaufspreis"
        Me.CHV1.Width = 100
        '
        'CHV2
        '
        Me.CHV2.Text = "Verkaufsdatum"
        Me.CHV2.Width = 90
        '
        'MC_Von
        '
        Me.MC_Von.Location = New System.Drawing.Point(662, 52)
        Me.MC_Von.Name = "MC_Von"
        Me.MC_Von.TabIndex = 2
        Me.MC_Von.Visible = False
        '
        'MTB_DatumVon
        '
        Me.MTB_DatumVon.Location = New System.Drawing.Point(666, 30)
        Me.MTB_DatumVon.Mask = "00/00/0000"
        Me.MTB_DatumVon.Name = "MTB_DatumVon"
        Me.MTB_DatumVon.Size = New System.Drawing.Size(69, 20)
        Me.MTB_DatumVon.TabIndex = 3
        Me.MTB_DatumVon.ValidatingType = GetType(Date)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(642, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(18, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "K"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(642, 234)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(18, 23)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "K"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MTB_DatumBis
        '
        Me.MTB_DatumBis.Location = New System.Drawing.Point(666, 236)
        Me.MTB_DatumBis.Mask = "00/00/0000"
        Me.MTB_DatumBis.Name = "MTB_DatumBis"
        Me.MTB_DatumBis.Size = New System.Drawing.Size(69, 20)
        Me.MTB_DatumBis.TabIndex = 6
        Me.MTB_DatumBis.ValidatingType = GetType(Date)
        '
        'MC_Bis
        '
        Me.MC_Bis.Location = New System.Drawing.Point(662, 258)
        Me.MC_Bis.Name = "MC_Bis"
        Me.MC_Bis.TabIndex = 5
        Me.MC_Bis.Visible = False
        '
        'Btn_Filter
        '
        Me.Btn_Filter.Location = New System.Drawing.Point(777, 27)
        Me.Btn_Filter.Name = "Btn_Filter"
        Me.Btn_Filter.Size = New System.Drawing.Size(49, 23)
        Me.Btn_Filter.TabIndex = 8
        Me.Btn_Filter.Text = "Filtern"
        Me.Btn_Filter.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(121, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Einkaufsliste"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(445, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Verkaufsliste"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(663, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Datum von:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(663, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Datum bis:"
        '
        'TB_Summe_EK
        '
        Me.TB_Summe_EK.Location = New System.Drawing.Point(243, 401)
        Me.TB_Summe_EK.Name = "TB_Summe_EK"
        Me.TB_Summe_EK.Size = New System.Drawing.Size(73, 20)
        Me.TB_Summe_EK.TabIndex = 13
        '
        'TB_Summe_VK
        '
        Me.TB_Summe_VK.Location = New System.Drawing.Point(563, 399)
        Me.TB_Summe_VK.Name = "TB_Summe_VK"
        Me.TB_Summe_VK.Size = New System.Drawing.Size(73, 20)
        Me.TB_Summe_VK.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(198, 404)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Summe"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(515, 404)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Summe"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(838, 401)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Exit.TabIndex = 17
        Me.Btn_Exit.Text = "Beenden"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Btn_CSV
        '
        Me.Btn_CSV.Location = New System.Drawing.Point(838, 350)
        Me.Btn_CSV.Name = "Btn_CSV"
        Me.Btn_CSV.Size = New System.Drawing.Size(75, 23)
        Me.Btn_CSV.TabIndex = 18
        Me.Btn_CSV.Text = "Export CSV"
        Me.Btn_CSV.UseVisualStyleBackColor = True
        '
        'EKVK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(919, 431)
        Me.Controls.Add(Me.Btn_CSV)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TB_Summe_VK)
        Me.Controls.Add(Me.TB_Summe_EK)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_Filter)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.MTB_DatumBis)
        Me.Controls.Add(Me.MC_Bis)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MTB_DatumVon)
        Me.Controls.Add(Me.MC_Von)
        Me.Controls.Add(Me.LV_VK)
        Me.Controls.Add(Me.LV_EK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EKVK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einkauf/Verkauf"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LV_EK As System.Windows.Forms.ListView
    Friend WithEvents CH1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LV_VK As System.Windows.Forms.ListView
    Friend WithEvents CHV0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHV1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CHV2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MC_Von As System.Windows.Forms.MonthCalendar
    Friend WithEvents MTB_DatumVon As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MTB_DatumBis As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MC_Bis As System.Windows.Forms.MonthCalendar
    Friend WithEvents Btn_Filter As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_Summe_EK As System.Windows.Forms.TextBox
    Friend WithEvents TB_Summe_VK As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_CSV As System.Windows.Forms.Button
End Class
