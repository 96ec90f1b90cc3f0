Namespace DUET
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents pbVideo1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbVideo2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSelectFile1 As System.Windows.Forms.Button
    Friend WithEvents txtFileName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFileName2 As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectFile2 As System.Windows.Forms.Button
    Friend WithEvents btSetA As System.Windows.Forms.Button
    Friend WithEvents rbSpeed2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSpeed1 As System.Windows.Forms.RadioButton
    Friend WithEvents btPlay As System.Windows.Forms.Button
    Friend WithEvents btMinus5 As System.Windows.Forms.Button
    Friend WithEvents btMinus4 As System.Windows.Forms.Button
    Friend WithEvents btPlus5 As System.Windows.Forms.Button
    Friend WithEvents btPlus4 As System.Windows.Forms.Button
    Friend WithEvents rbSpeed3 As System.Windows.Forms.RadioButton
    Friend WithEvents btSector4 As System.Windows.Forms.Button
    Friend WithEvents btSector3 As System.Windows.Forms.Button
    Friend WithEvents btSector2 As System.Windows.Forms.Button
    Friend WithEvents btSector1 As System.Windows.Forms.Button
    Friend WithEvents txPointA0 As System.Windows.Forms.TextBox
    Friend WithEvents btPlayA As System.Windows.Forms.Button
    Friend WithEvents btPlusA4 As System.Windows.Forms.Button
    Friend WithEvents btPlusA6 As System.Windows.Forms.Button
    Friend WithEvents btPlusA5 As System.Windows.Forms.Button
    Friend WithEvents btMinusA5 As System.Windows.Forms.Button
    Friend WithEvents btMinusA6 As System.Windows.Forms.Button
    Friend WithEvents btMinusA4 As System.Windows.Forms.Button
    Friend WithEvents btMinus6 As System.Windows.Forms.Button
    Friend WithEvents btPlus6 As System.Windows.Forms.Button
    Friend WithEvents txTimerA As System.Windows.Forms.TextBox
    Friend WithEvents btSector8 As System.Windows.Forms.Button
    Friend WithEvents btSector7 As System.Windows.Forms.Button
    Friend WithEvents btSector6 As System.Windows.Forms.Button
    Friend WithEvents btSector5 As System.Windows.Forms.Button
    Friend WithEvents btSectorA0 As System.Windows.Forms.Button
    Friend WithEvents btSectorA1 As System.Windows.Forms.Button
    Friend WithEvents btSectorA2 As System.Windows.Forms.Button
    Friend WithEvents btSectorA3 As System.Windows.Forms.Button
    Friend WithEvents btSectorA4 As System.Windows.Forms.Button
    Friend WithEvents btSectorA5 As System.Windows.Forms.Button
    Friend WithEvents btSectorA6 As System.Windows.Forms.Button
    Friend WithEvents btSectorA7 As System.Windows.Forms.Button
    Friend WithEvents btSectorA8 As System.Windows.Forms.Button
    Friend WithEvents pnTimeAll As System.Windows.Forms.Panel
    Friend WithEvents txTimeC9 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC8 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC7 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB9 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB8 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB7 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA9 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA8 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA7 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC6 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC5 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC4 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB6 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA6 As System.Windows.Forms.TextBox
End Class
End Namespace
