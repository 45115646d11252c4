<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Spende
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Spende))
        Me.RTB_Spende = New System.Windows.Forms.RichTextBox
        Me.Btn_OK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'RTB_Spende
        '
        Me.RTB_Spende.BackColor = System.Drawing.SystemColors.Control
        Me.RTB_Spende.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTB_Spende.Location = New System.Drawing.Point(12, 12)
        Me.RTB_Spende.Name = "RTB_Spende"
        Me.RTB_Spende.Size = New System.Drawing.Size(437, 204)
        Me.RTB_Spende.TabIndex = 0
        Me.RTB_Spende.Text = resources.GetString("RTB_Spende.Text")
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(194, 222)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(75, 23)
        Me.Btn_OK.TabIndex = 1
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Spende
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 245)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.RTB_Spende)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Spende"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unterstützen Sie uns!"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RTB_Spende As System.Windows.Forms.RichTextBox
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
End Class
