<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sysinfo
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.LV_Info = New System.Windows.Forms.ListView
        Me.CH_Eigenschaft = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CH_Wert = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Systeminformation"
        '
        'LV_Info
        '
        Me.LV_Info.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH_Eigenschaft, Me.CH_Wert})
        Me.LV_Info.FullRowSelect = True
        Me.LV_Info.GridLines = True
        Me.LV_Info.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV_Info.Location = New System.Drawing.Point(12, 22)
        Me.LV_Info.Name = "LV_Info"
        Me.LV_Info.Size = New System.Drawing.Size(460, 160)
        Me.LV_Info.TabIndex = 1
        Me.LV_Info.UseCompatibleStateImageBehavior = False
        Me.LV_Info.View = System.Windows.Forms.View.Details
        '
        'CH_Eigenschaft
        '
        Me.CH_Eigenschaft.Text = "Eigenschaft"
        Me.CH_Eigenschaft.Width = 130
        '
        'CH_Wert
        '
        Me.CH_Wert.Text = "Wert"
        Me.CH_Wert.Width = 310
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Location = New System.Drawing.Point(391, 192)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(81, 23)
        Me.Btn_Exit.TabIndex = 2
        Me.Btn_Exit.Text = "Schließen"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Sysinfo
        '
        Me.AcceptButton = Me.Btn_Exit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn_Exit
        Me.ClientSize = New System.Drawing.Size(484, 225)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.LV_Info)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Sysinfo"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Systeminformation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LV_Info As System.Windows.Forms.ListView
    Friend WithEvents CH_Eigenschaft As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH_Wert As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
End Class
