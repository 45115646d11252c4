<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gelege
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gelege))
        Me.TB_GelegeD = New System.Windows.Forms.TextBox
        Me.TB_GelegeA = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TB_SchlupfD = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TB_SchlupfA = New System.Windows.Forms.TextBox
        Me.Btn_GelegeOK = New System.Windows.Forms.Button
        Me.Btn_GDateK = New System.Windows.Forms.Button
        Me.Btn_GDateH = New System.Windows.Forms.Button
        Me.MC_Gelege = New System.Windows.Forms.MonthCalendar
        Me.Label5 = New System.Windows.Forms.Label
        Me.TB_SchlupfG = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'TB_GelegeD
        '
        Me.TB_GelegeD.Enabled = False
        Me.TB_GelegeD.Location = New System.Drawing.Point(101, 12)
        Me.TB_GelegeD.Name = "TB_GelegeD"
        Me.TB_GelegeD.Size = New System.Drawing.Size(68, 20)
        Me.TB_GelegeD.TabIndex = 0
        '
        'TB_GelegeA
        '
        Me.TB_GelegeA.Enabled = False
        Me.TB_GelegeA.Location = New System.Drawing.Point(101, 38)
        Me.TB_GelegeA.Name = "TB_GelegeA"
        Me.TB_GelegeA.Size = New System.Drawing.Size(30, 20)
        Me.TB_GelegeA.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(19, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Gelege vom:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(19, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Anzahl:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(19, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Geschlüpft am:"
        '
        'TB_SchlupfD
        '
        Me.TB_SchlupfD.Location = New System.Drawing.Point(101, 100)
        Me.TB_SchlupfD.Name = "TB_SchlupfD"
        Me.TB_SchlupfD.Size = New System.Drawing.Size(68, 20)
        Me.TB_SchlupfD.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(19, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Anzahl:"
        '
        'TB_SchlupfA
        '
        Me.TB_SchlupfA.Location = New System.Drawing.Point(101, 126)
        Me.TB_SchlupfA.Name = "TB_SchlupfA"
        Me.TB_SchlupfA.Size = New System.Drawing.Size(30, 20)
        Me.TB_SchlupfA.TabIndex = 6
        '
        'Btn_GelegeOK
        '
        Me.Btn_GelegeOK.Location = New System.Drawing.Point(69, 171)
        Me.Btn_GelegeOK.Name = "Btn_GelegeOK"
        Me.Btn_GelegeOK.Size = New System.Drawing.Size(81, 23)
        Me.Btn_GelegeOK.TabIndex = 8
        Me.Btn_GelegeOK.Text = "Übernehmen"
        Me.Btn_GelegeOK.UseVisualStyleBackColor = True
        '
        'Btn_GDateK
        '
        Me.Btn_GDateK.Location = New System.Drawing.Point(175, 125)
        Me.Btn_GDateK.Name = "Btn_GDateK"
        Me.Btn_GDateK.Size = New System.Drawing.Size(17, 23)
        Me.Btn_GDateK.TabIndex = 916
        Me.Btn_GDateK.Text = "K"
        Me.Btn_GDateK.UseVisualStyleBackColor = True
        '
        'Btn_GDateH
        '
        Me.Btn_GDateH.Location = New System.Drawing.Point(175, 100)
        Me.Btn_GDateH.Name = "Btn_GDateH"
        Me.Btn_GDateH.Size = New System.Drawing.Size(17, 23)
        Me.Btn_GDateH.TabIndex = 915
        Me.Btn_GDateH.Text = "H"
        Me.Btn_GDateH.UseVisualStyleBackColor = True
        '
        'MC_Gelege
        '
        Me.MC_Gelege.Location = New System.Drawing.Point(5, 2)
        Me.MC_Gelege.MaxSelectionCount = 1
        Me.MC_Gelege.Name = "MC_Gelege"
        Me.MC_Gelege.TabIndex = 917
        Me.MC_Gelege.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(19, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 919
        Me.Label5.Text = "bereits geschlüpft"
        '
        'TB_SchlupfG
        '
        Me.TB_SchlupfG.Enabled = False
        Me.TB_SchlupfG.Location = New System.Drawing.Point(115, 64)
        Me.TB_SchlupfG.Name = "TB_SchlupfG"
        Me.TB_SchlupfG.Size = New System.Drawing.Size(30, 20)
        Me.TB_SchlupfG.TabIndex = 918
        '
        'Gelege
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(206, 197)
        Me.Controls.Add(Me.MC_Gelege)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TB_SchlupfG)
        Me.Controls.Add(Me.Btn_GDateK)
        Me.Controls.Add(Me.Btn_GDateH)
        Me.Controls.Add(Me.Btn_GelegeOK)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TB_SchlupfA)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TB_SchlupfD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB_GelegeA)
        Me.Controls.Add(Me.TB_GelegeD)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Gelege"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gelege"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TB_GelegeD As System.Windows.Forms.TextBox
    Friend WithEvents TB_GelegeA As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_SchlupfD As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TB_SchlupfA As System.Windows.Forms.TextBox
    Friend WithEvents Btn_GelegeOK As System.Windows.Forms.Button
    Friend WithEvents Btn_GDateK As System.Windows.Forms.Button
    Friend WithEvents Btn_GDateH As System.Windows.Forms.Button
    Friend WithEvents MC_Gelege As System.Windows.Forms.MonthCalendar
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB_SchlupfG As System.Windows.Forms.TextBox
End Class
