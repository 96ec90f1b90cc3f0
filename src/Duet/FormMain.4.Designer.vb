Namespace DUET
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btSectorB7 As System.Windows.Forms.Button
    Friend WithEvents btSectorB6 As System.Windows.Forms.Button
    Friend WithEvents btSectorB5 As System.Windows.Forms.Button
    Friend WithEvents btSectorB4 As System.Windows.Forms.Button
    Friend WithEvents btSectorB3 As System.Windows.Forms.Button
    Friend WithEvents btSectorB2 As System.Windows.Forms.Button
    Friend WithEvents btSectorB1 As System.Windows.Forms.Button
    Friend WithEvents btSectorB0 As System.Windows.Forms.Button
    Friend WithEvents btPlusA1 As System.Windows.Forms.Button
    Friend WithEvents btPlusA2 As System.Windows.Forms.Button
    Friend WithEvents btPlusA3 As System.Windows.Forms.Button
    Friend WithEvents btMinusA3 As System.Windows.Forms.Button
    Friend WithEvents btMinusA2 As System.Windows.Forms.Button
    Friend WithEvents btMinusA1 As System.Windows.Forms.Button
    Friend WithEvents rbSpeed4 As System.Windows.Forms.RadioButton
    Friend WithEvents cbSectorA As System.Windows.Forms.ComboBox
    Friend WithEvents btPlusB6 As System.Windows.Forms.Button
    Friend WithEvents btMinusB3 As System.Windows.Forms.Button
    Friend WithEvents btMinusB2 As System.Windows.Forms.Button
    Friend WithEvents btMinusB1 As System.Windows.Forms.Button
    Friend WithEvents btPlayB As System.Windows.Forms.Button
    Friend WithEvents btPlusB3 As System.Windows.Forms.Button
    Friend WithEvents btPlusB4 As System.Windows.Forms.Button
    Friend WithEvents btPlusB2 As System.Windows.Forms.Button
    Friend WithEvents btPlusB5 As System.Windows.Forms.Button
    Friend WithEvents btPlusB1 As System.Windows.Forms.Button
    Friend WithEvents btMinusB4 As System.Windows.Forms.Button
    Friend WithEvents btMinusB5 As System.Windows.Forms.Button
    Friend WithEvents cbSectorB As System.Windows.Forms.ComboBox
    Friend WithEvents btSetB As System.Windows.Forms.Button
    Friend WithEvents txTimerB As System.Windows.Forms.TextBox
    Friend WithEvents btMinus3 As System.Windows.Forms.Button
    Friend WithEvents btPlus3 As System.Windows.Forms.Button
    Friend WithEvents btMinus2 As System.Windows.Forms.Button
    Friend WithEvents btMinus1 As System.Windows.Forms.Button
    Friend WithEvents btPlus2 As System.Windows.Forms.Button
    Friend WithEvents btPlus1 As System.Windows.Forms.Button
    Friend WithEvents btSector0 As System.Windows.Forms.Button
    Friend WithEvents btLoadA As System.Windows.Forms.Button
    Friend WithEvents btSaveA As System.Windows.Forms.Button
    Friend WithEvents btLoadB As System.Windows.Forms.Button
    Friend WithEvents btSaveB As System.Windows.Forms.Button
    Friend WithEvents miFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFileMTS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miFileEnd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSettingOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msMain As System.Windows.Forms.MenuStrip
    Friend WithEvents btMinusB6 As System.Windows.Forms.Button
    Friend WithEvents dtpFolderDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txEventTitle As System.Windows.Forms.TextBox
End Class
End Namespace
