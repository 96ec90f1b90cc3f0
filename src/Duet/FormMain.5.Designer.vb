Namespace DUET
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btSector9 As System.Windows.Forms.Button
    Friend WithEvents txSectorC18 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC17 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC16 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB18 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB17 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB16 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA18 As System.Windows.Forms.TextBox
    Friend WithEvents btSector17 As System.Windows.Forms.Button
    Friend WithEvents txSectorA17 As System.Windows.Forms.TextBox
    Friend WithEvents btSector16 As System.Windows.Forms.Button
    Friend WithEvents txSectorA16 As System.Windows.Forms.TextBox
    Friend WithEvents btSector15 As System.Windows.Forms.Button
    Friend WithEvents txSectorC15 As System.Windows.Forms.TextBox
    Friend WithEvents btSector14 As System.Windows.Forms.Button
    Friend WithEvents txSectorC14 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC13 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB15 As System.Windows.Forms.TextBox
    Friend WithEvents btSector13 As System.Windows.Forms.Button
    Friend WithEvents txSectorA15 As System.Windows.Forms.TextBox
    Friend WithEvents btSector12 As System.Windows.Forms.Button
    Friend WithEvents txSectorB14 As System.Windows.Forms.TextBox
    Friend WithEvents btSector11 As System.Windows.Forms.Button
    Friend WithEvents txSectorA14 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB13 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA13 As System.Windows.Forms.TextBox
    Friend WithEvents btSector10 As System.Windows.Forms.Button
    Friend WithEvents txSectorC12 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC11 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC10 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB12 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA12 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB11 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA11 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB10 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA10 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA18 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA17 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA10 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA16 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA15 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA11 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA14 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA12 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA13 As System.Windows.Forms.TextBox
    Friend WithEvents btSectorA18 As System.Windows.Forms.Button
    Friend WithEvents btSectorA10 As System.Windows.Forms.Button
    Friend WithEvents btSectorA11 As System.Windows.Forms.Button
    Friend WithEvents btSectorA12 As System.Windows.Forms.Button
    Friend WithEvents btSectorA13 As System.Windows.Forms.Button
    Friend WithEvents btSectorA14 As System.Windows.Forms.Button
    Friend WithEvents btSectorA15 As System.Windows.Forms.Button
    Friend WithEvents btSectorA16 As System.Windows.Forms.Button
    Friend WithEvents btSectorA17 As System.Windows.Forms.Button

End Class
End Namespace
