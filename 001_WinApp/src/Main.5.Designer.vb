Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_EK_Aus As System.Windows.Forms.Button
    Friend WithEvents Btn_EK_Ein As System.Windows.Forms.Button
    Friend WithEvents Pnl_Gelege As System.Windows.Forms.Panel
    Friend WithEvents SysteminformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Saveall As System.Windows.Forms.Button
    Friend WithEvents Btn_CancelALL As System.Windows.Forms.Button
    Friend WithEvents Lbl_Changes As System.Windows.Forms.Label
    Friend WithEvents Btn_Kalender_Futter As System.Windows.Forms.Button
    Friend WithEvents Btn_Kalender_Haut As System.Windows.Forms.Button
    Friend WithEvents MC_Futter As System.Windows.Forms.MonthCalendar
    Friend WithEvents MC_Haut As System.Windows.Forms.MonthCalendar
    Friend WithEvents TB_Status As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TS_Changes As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CMS_Gewicht As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS_Gelege As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_PB_Clear As System.Windows.Forms.Button
    Friend WithEvents VerkauftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerrariumRackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CB_Terra As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents StammdatenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SnakemanagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFD_SM As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents UnterstützenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Gelegt_Am As System.Windows.Forms.Button
    Friend WithEvents MC_Gelegt_Am As System.Windows.Forms.MonthCalendar
    Friend WithEvents Btn_Geschluepft_Am As System.Windows.Forms.Button
    Friend WithEvents MC_Geschluepft_Am As System.Windows.Forms.MonthCalendar
    Friend WithEvents ZusatzToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StromkostenrechnerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UmbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lbl_Gattung As System.Windows.Forms.Label
    Friend WithEvents CB_Gattung As System.Windows.Forms.ComboBox
    Friend WithEvents GattungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MC_Gewicht As System.Windows.Forms.MonthCalendar
    Friend WithEvents Btn_Kalender_Gewicht As System.Windows.Forms.Button
    Friend WithEvents Btn_GDate As System.Windows.Forms.Button

    Friend WithEvents TV_Snakes As System.Windows.Forms.TreeView
End Class
