Namespace DUET
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.btnSelectFile1 = New System.Windows.Forms.Button()
        Me.txtFileName1 = New System.Windows.Forms.TextBox()
        Me.txtFileName2 = New System.Windows.Forms.TextBox()
        Me.btnSelectFile2 = New System.Windows.Forms.Button()
        Me.btSetA = New System.Windows.Forms.Button()
        Me.btMinus3 = New System.Windows.Forms.Button()
        Me.btPlus3 = New System.Windows.Forms.Button()
        Me.btMinus2 = New System.Windows.Forms.Button()
        Me.btMinus1 = New System.Windows.Forms.Button()
        Me.btPlus2 = New System.Windows.Forms.Button()
        Me.btPlus1 = New System.Windows.Forms.Button()
        Me.rbSpeed4 = New System.Windows.Forms.RadioButton()
        Me.btMinus6 = New System.Windows.Forms.Button()
        Me.btPlus6 = New System.Windows.Forms.Button()
        Me.btMinus5 = New System.Windows.Forms.Button()
        Me.btMinus4 = New System.Windows.Forms.Button()
        Me.btPlus5 = New System.Windows.Forms.Button()
        Me.btPlus4 = New System.Windows.Forms.Button()
        Me.rbSpeed3 = New System.Windows.Forms.RadioButton()
        Me.rbSpeed2 = New System.Windows.Forms.RadioButton()
        Me.rbSpeed1 = New System.Windows.Forms.RadioButton()
        Me.btPlay = New System.Windows.Forms.Button()
        Me.btSector0 = New System.Windows.Forms.Button()
        Me.btSector8 = New System.Windows.Forms.Button()
        Me.btSector7 = New System.Windows.Forms.Button()
        Me.btSector6 = New System.Windows.Forms.Button()
        Me.btSector5 = New System.Windows.Forms.Button()
        Me.btSector4 = New System.Windows.Forms.Button()
        Me.btSector3 = New System.Windows.Forms.Button()
        Me.btSector2 = New System.Windows.Forms.Button()
        Me.btSector1 = New System.Windows.Forms.Button()
        Me.txPointA0 = New System.Windows.Forms.TextBox()
        Me.btPlayA = New System.Windows.Forms.Button()
        Me.btPlusA4 = New System.Windows.Forms.Button()
        Me.btPlusA6 = New System.Windows.Forms.Button()
        Me.btPlusA5 = New System.Windows.Forms.Button()
        Me.btMinusA5 = New System.Windows.Forms.Button()
        Me.btMinusA6 = New System.Windows.Forms.Button()
        Me.btMinusA4 = New System.Windows.Forms.Button()
        Me.txTimerA = New System.Windows.Forms.TextBox()
        Me.btSectorA0 = New System.Windows.Forms.Button()
        Me.btSectorA1 = New System.Windows.Forms.Button()
        Me.btSectorA2 = New System.Windows.Forms.Button()
        Me.btSectorA3 = New System.Windows.Forms.Button()
        Me.btSectorA4 = New System.Windows.Forms.Button()
        Me.btSectorA5 = New System.Windows.Forms.Button()
        Me.btSectorA6 = New System.Windows.Forms.Button()
        Me.btSectorA7 = New System.Windows.Forms.Button()
        Me.btSectorA8 = New System.Windows.Forms.Button()
        Me.pnTimeAll = New System.Windows.Forms.Panel()
        Me.txTimeC18 = New System.Windows.Forms.TextBox()
        Me.txTimeC17 = New System.Windows.Forms.TextBox()
        Me.txTimeC16 = New System.Windows.Forms.TextBox()
        Me.txTimeB18 = New System.Windows.Forms.TextBox()
        Me.txTimeB17 = New System.Windows.Forms.TextBox()
        Me.txTimeB16 = New System.Windows.Forms.TextBox()
        Me.txTimeA18 = New System.Windows.Forms.TextBox()
        Me.txTimeA17 = New System.Windows.Forms.TextBox()
        Me.txTimeA16 = New System.Windows.Forms.TextBox()
        Me.txTimeC15 = New System.Windows.Forms.TextBox()
        Me.txTimeC14 = New System.Windows.Forms.TextBox()
        Me.txTimeC13 = New System.Windows.Forms.TextBox()
        Me.txTimeB15 = New System.Windows.Forms.TextBox()
        Me.txTimeA15 = New System.Windows.Forms.TextBox()
        Me.txTimeB14 = New System.Windows.Forms.TextBox()
        Me.txTimeA14 = New System.Windows.Forms.TextBox()
        Me.txTimeB13 = New System.Windows.Forms.TextBox()
        Me.txTimeA13 = New System.Windows.Forms.TextBox()
        Me.txTimeC12 = New System.Windows.Forms.TextBox()
        Me.txTimeC11 = New System.Windows.Forms.TextBox()
        Me.txTimeC10 = New System.Windows.Forms.TextBox()
        Me.txTimeB12 = New System.Windows.Forms.TextBox()
        Me.txTimeA12 = New System.Windows.Forms.TextBox()
        Me.txTimeB11 = New System.Windows.Forms.TextBox()
        Me.txTimeA11 = New System.Windows.Forms.TextBox()
        Me.txTimeB10 = New System.Windows.Forms.TextBox()
        Me.txTimeA10 = New System.Windows.Forms.TextBox()
        Me.txPointB10 = New System.Windows.Forms.TextBox()
        Me.txPointB11 = New System.Windows.Forms.TextBox()
        Me.txPointB12 = New System.Windows.Forms.TextBox()
        Me.txPointB13 = New System.Windows.Forms.TextBox()
        Me.txPointB14 = New System.Windows.Forms.TextBox()
        Me.txPointB15 = New System.Windows.Forms.TextBox()
        Me.txPointB16 = New System.Windows.Forms.TextBox()
        Me.txPointB17 = New System.Windows.Forms.TextBox()
        Me.txPointB18 = New System.Windows.Forms.TextBox()
        Me.txTimeC9 = New System.Windows.Forms.TextBox()
        Me.txTimeC8 = New System.Windows.Forms.TextBox()
        Me.txTimeC7 = New System.Windows.Forms.TextBox()
        Me.txTimeB9 = New System.Windows.Forms.TextBox()
        Me.txTimeB8 = New System.Windows.Forms.TextBox()
        Me.txTimeB7 = New System.Windows.Forms.TextBox()
        Me.txTimeA9 = New System.Windows.Forms.TextBox()
        Me.txTimeA8 = New System.Windows.Forms.TextBox()
        Me.txTimeA7 = New System.Windows.Forms.TextBox()
        Me.txTimeC6 = New System.Windows.Forms.TextBox()
        Me.txTimeC5 = New System.Windows.Forms.TextBox()
        Me.txTimeC4 = New System.Windows.Forms.TextBox()
        Me.txTimeB6 = New System.Windows.Forms.TextBox()
        Me.txTimeA6 = New System.Windows.Forms.TextBox()
        Me.txTimeB5 = New System.Windows.Forms.TextBox()
        Me.txTimeA5 = New System.Windows.Forms.TextBox()
        Me.txTimeB4 = New System.Windows.Forms.TextBox()
        Me.txTimeA4 = New System.Windows.Forms.TextBox()
        Me.txTimeC3 = New System.Windows.Forms.TextBox()
        Me.txTimeC2 = New System.Windows.Forms.TextBox()
        Me.txTimeC1 = New System.Windows.Forms.TextBox()
        Me.txTimeB3 = New System.Windows.Forms.TextBox()
        Me.txTimeA3 = New System.Windows.Forms.TextBox()
        Me.txTimeB2 = New System.Windows.Forms.TextBox()
        Me.txTimeA2 = New System.Windows.Forms.TextBox()
        Me.txTimeB1 = New System.Windows.Forms.TextBox()
        Me.txTimeA1 = New System.Windows.Forms.TextBox()
        Me.txPointB0 = New System.Windows.Forms.TextBox()
        Me.txPointB1 = New System.Windows.Forms.TextBox()
        Me.txPointB2 = New System.Windows.Forms.TextBox()
        Me.txPointB3 = New System.Windows.Forms.TextBox()
        Me.txPointB4 = New System.Windows.Forms.TextBox()
        Me.txPointB5 = New System.Windows.Forms.TextBox()
        Me.txPointB6 = New System.Windows.Forms.TextBox()
        Me.txPointB7 = New System.Windows.Forms.TextBox()
        Me.txPointB8 = New System.Windows.Forms.TextBox()
        Me.txPointB9 = New System.Windows.Forms.TextBox()
        Me.pnTimeSector = New System.Windows.Forms.Panel()
        Me.btSector9 = New System.Windows.Forms.Button()
        Me.txSectorC18 = New System.Windows.Forms.TextBox()
        Me.txSectorC17 = New System.Windows.Forms.TextBox()
        Me.txSectorC16 = New System.Windows.Forms.TextBox()
        Me.txSectorB18 = New System.Windows.Forms.TextBox()
        Me.txSectorB17 = New System.Windows.Forms.TextBox()
        Me.txSectorB16 = New System.Windows.Forms.TextBox()
        Me.txSectorA18 = New System.Windows.Forms.TextBox()
        Me.btSector17 = New System.Windows.Forms.Button()
        Me.tbHonsuB = New System.Windows.Forms.TextBox()
        Me.txSectorA17 = New System.Windows.Forms.TextBox()
        Me.tbResultB = New System.Windows.Forms.TextBox()
        Me.btSector16 = New System.Windows.Forms.Button()
        Me.tbNameB = New System.Windows.Forms.TextBox()
        Me.txSectorA16 = New System.Windows.Forms.TextBox()
        Me.tbNoB = New System.Windows.Forms.TextBox()
        Me.btSector15 = New System.Windows.Forms.Button()
        Me.lbHonsuB = New System.Windows.Forms.Label()
        Me.txSectorC15 = New System.Windows.Forms.TextBox()
        Me.tbHonsuA = New System.Windows.Forms.TextBox()
        Me.btSector14 = New System.Windows.Forms.Button()
        Me.tbResultA = New System.Windows.Forms.TextBox()
        Me.lbResult = New System.Windows.Forms.Label()
        Me.txSectorC14 = New System.Windows.Forms.TextBox()
        Me.tbNameA = New System.Windows.Forms.TextBox()
        Me.txSectorC13 = New System.Windows.Forms.TextBox()
        Me.lbName = New System.Windows.Forms.Label()
        Me.txSectorB15 = New System.Windows.Forms.TextBox()
        Me.tbNoA = New System.Windows.Forms.TextBox()
        Me.btSector13 = New System.Windows.Forms.Button()
        Me.lbNo = New System.Windows.Forms.Label()
        Me.txSectorA15 = New System.Windows.Forms.TextBox()
        Me.btSector12 = New System.Windows.Forms.Button()
        Me.txSectorB14 = New System.Windows.Forms.TextBox()
        Me.btSector11 = New System.Windows.Forms.Button()
        Me.txSectorA14 = New System.Windows.Forms.TextBox()
        Me.txSectorB13 = New System.Windows.Forms.TextBox()
        Me.txSectorA13 = New System.Windows.Forms.TextBox()
        Me.lbHonsuA = New System.Windows.Forms.Label()
        Me.btSector10 = New System.Windows.Forms.Button()
        Me.txSectorC12 = New System.Windows.Forms.TextBox()
        Me.txSectorC11 = New System.Windows.Forms.TextBox()
        Me.txSectorC10 = New System.Windows.Forms.TextBox()
        Me.txSectorB12 = New System.Windows.Forms.TextBox()
        Me.txSectorA12 = New System.Windows.Forms.TextBox()
        Me.txSectorB11 = New System.Windows.Forms.TextBox()
        Me.txSectorA11 = New System.Windows.Forms.TextBox()
        Me.txSectorB10 = New System.Windows.Forms.TextBox()
        Me.txSectorA10 = New System.Windows.Forms.TextBox()
        Me.txPointA18 = New System.Windows.Forms.TextBox()
        Me.txPointA17 = New System.Windows.Forms.TextBox()
        Me.txPointA10 = New System.Windows.Forms.TextBox()
        Me.txPointA16 = New System.Windows.Forms.TextBox()
        Me.txPointA15 = New System.Windows.Forms.TextBox()
        Me.txPointA11 = New System.Windows.Forms.TextBox()
        Me.txPointA14 = New System.Windows.Forms.TextBox()
        Me.txPointA12 = New System.Windows.Forms.TextBox()
        Me.txPointA13 = New System.Windows.Forms.TextBox()
        Me.txSectorC9 = New System.Windows.Forms.TextBox()
        Me.txSectorC8 = New System.Windows.Forms.TextBox()
        Me.txSectorC7 = New System.Windows.Forms.TextBox()
        Me.txSectorB9 = New System.Windows.Forms.TextBox()
        Me.txSectorB8 = New System.Windows.Forms.TextBox()
        Me.txSectorB7 = New System.Windows.Forms.TextBox()
        Me.txSectorA9 = New System.Windows.Forms.TextBox()
        Me.txSectorA8 = New System.Windows.Forms.TextBox()
        Me.txSectorA7 = New System.Windows.Forms.TextBox()
        Me.txSectorC6 = New System.Windows.Forms.TextBox()
        Me.txSectorC5 = New System.Windows.Forms.TextBox()
        Me.txSectorC4 = New System.Windows.Forms.TextBox()
        Me.txSectorB6 = New System.Windows.Forms.TextBox()
        Me.txSectorA6 = New System.Windows.Forms.TextBox()
        Me.txSectorB5 = New System.Windows.Forms.TextBox()
        Me.txSectorA5 = New System.Windows.Forms.TextBox()
        Me.txSectorB4 = New System.Windows.Forms.TextBox()
        Me.txSectorA4 = New System.Windows.Forms.TextBox()
        Me.txSectorC3 = New System.Windows.Forms.TextBox()
        Me.txSectorC2 = New System.Windows.Forms.TextBox()
        Me.txSectorC1 = New System.Windows.Forms.TextBox()
        Me.txSectorB3 = New System.Windows.Forms.TextBox()
        Me.txSectorA3 = New System.Windows.Forms.TextBox()
        Me.txSectorB2 = New System.Windows.Forms.TextBox()
        Me.txSectorA2 = New System.Windows.Forms.TextBox()
        Me.txSectorB1 = New System.Windows.Forms.TextBox()
        Me.txSectorA1 = New System.Windows.Forms.TextBox()
        Me.txPointA8 = New System.Windows.Forms.TextBox()
        Me.txPointA9 = New System.Windows.Forms.TextBox()
        Me.txPointA7 = New System.Windows.Forms.TextBox()
        Me.txPointA6 = New System.Windows.Forms.TextBox()
        Me.txPointA5 = New System.Windows.Forms.TextBox()
        Me.txPointA1 = New System.Windows.Forms.TextBox()
        Me.txPointA4 = New System.Windows.Forms.TextBox()
        Me.txPointA2 = New System.Windows.Forms.TextBox()
        Me.txPointA3 = New System.Windows.Forms.TextBox()
        Me.btSectorA9 = New System.Windows.Forms.Button()
        Me.btSectorB9 = New System.Windows.Forms.Button()
        Me.btSectorB8 = New System.Windows.Forms.Button()
        Me.btSectorB7 = New System.Windows.Forms.Button()
        Me.btSectorB6 = New System.Windows.Forms.Button()
        Me.btSectorB5 = New System.Windows.Forms.Button()
        Me.btSectorB4 = New System.Windows.Forms.Button()
        Me.btSectorB3 = New System.Windows.Forms.Button()
        Me.btSectorB2 = New System.Windows.Forms.Button()
        Me.btSectorB1 = New System.Windows.Forms.Button()
        Me.btSectorB0 = New System.Windows.Forms.Button()
        Me.btPlusA1 = New System.Windows.Forms.Button()
        Me.btPlusA2 = New System.Windows.Forms.Button()
        Me.btPlusA3 = New System.Windows.Forms.Button()
        Me.btMinusA3 = New System.Windows.Forms.Button()
        Me.btMinusA2 = New System.Windows.Forms.Button()
        Me.btMinusA1 = New System.Windows.Forms.Button()
        Me.btLoadA = New System.Windows.Forms.Button()
        Me.btSaveA = New System.Windows.Forms.Button()
        Me.cbSectorA = New System.Windows.Forms.ComboBox()
        Me.btLoadB = New System.Windows.Forms.Button()
        Me.btSaveB = New System.Windows.Forms.Button()
        Me.btPlusB6 = New System.Windows.Forms.Button()
        Me.btMinusB3 = New System.Windows.Forms.Button()
        Me.btMinusB2 = New System.Windows.Forms.Button()
        Me.btMinusB1 = New System.Windows.Forms.Button()
        Me.btPlayB = New System.Windows.Forms.Button()
        Me.btPlusB3 = New System.Windows.Forms.Button()
        Me.btPlusB4 = New System.Windows.Forms.Button()
        Me.btPlusB2 = New System.Windows.Forms.Button()
        Me.btPlusB5 = New System.Windows.Forms.Button()
        Me.btPlusB1 = New System.Windows.Forms.Button()
        Me.btMinusB4 = New System.Windows.Forms.Button()
        Me.btMinusB5 = New System.Windows.Forms.Button()
        Me.cbSectorB = New System.Windows.Forms.ComboBox()
        Me.btSetB = New System.Windows.Forms.Button()
        Me.txTimerB = New System.Windows.Forms.TextBox()
        Me.miFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFileMTS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miFileEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSettingTimeSheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.miSettingOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.msMain = New System.Windows.Forms.MenuStrip()
        Me.miDisplay = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDisplayDef = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDisplayMin = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDisplayMax = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.miHelpMnual = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miHelpAuth = New System.Windows.Forms.ToolStripMenuItem()
        Me.btMinusB6 = New System.Windows.Forms.Button()
        Me.dtpFolderDate = New System.Windows.Forms.DateTimePicker()
        Me.txEventTitle = New System.Windows.Forms.TextBox()
        Me.btSectorA18 = New System.Windows.Forms.Button()
        Me.btSectorA10 = New System.Windows.Forms.Button()
        Me.btSectorA11 = New System.Windows.Forms.Button()
        Me.btSectorA12 = New System.Windows.Forms.Button()
        Me.btSectorA13 = New System.Windows.Forms.Button()
        Me.btSectorA14 = New System.Windows.Forms.Button()
        Me.btSectorA15 = New System.Windows.Forms.Button()
        Me.btSectorA16 = New System.Windows.Forms.Button()
        Me.btSectorA17 = New System.Windows.Forms.Button()
        Me.btSectorB11 = New System.Windows.Forms.Button()
        Me.btSectorB10 = New System.Windows.Forms.Button()
        Me.btSectorB18 = New System.Windows.Forms.Button()
        Me.btSectorB17 = New System.Windows.Forms.Button()
        Me.btSectorB12 = New System.Windows.Forms.Button()
        Me.btSectorB16 = New System.Windows.Forms.Button()
        Me.btSectorB13 = New System.Windows.Forms.Button()
        Me.btSectorB15 = New System.Windows.Forms.Button()
        Me.btSectorB14 = New System.Windows.Forms.Button()
        Me.btClearA = New System.Windows.Forms.Button()
        Me.btClearB = New System.Windows.Forms.Button()
        Me.btSetAB = New System.Windows.Forms.Button()
        Me.pnControlerAB = New System.Windows.Forms.Panel()
        Me.btBackVideoAB = New System.Windows.Forms.Button()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.pnControlerB = New System.Windows.Forms.Panel()
        Me.btBackVideoB = New System.Windows.Forms.Button()
        Me.lbPlusB5 = New System.Windows.Forms.Label()
        Me.lbPlusB3 = New System.Windows.Forms.Label()
        Me.lbPlusB6 = New System.Windows.Forms.Label()
        Me.lbPlusB4 = New System.Windows.Forms.Label()
        Me.lbPlusB1 = New System.Windows.Forms.Label()
        Me.lbPlusB2 = New System.Windows.Forms.Label()
        Me.lbMinusB6 = New System.Windows.Forms.Label()
        Me.lbMinusB4 = New System.Windows.Forms.Label()
        Me.lbMinusB2 = New System.Windows.Forms.Label()
        Me.lbMinusB5 = New System.Windows.Forms.Label()
        Me.lbMinusB3 = New System.Windows.Forms.Label()
        Me.lbMinusB1 = New System.Windows.Forms.Label()
        Me.tbFileNameB = New System.Windows.Forms.TextBox()
        Me.btSelectVideoB = New System.Windows.Forms.Button()
        Me.pnControlerA = New System.Windows.Forms.Panel()
        Me.btBackVideoA = New System.Windows.Forms.Button()
        Me.lbPlusA5 = New System.Windows.Forms.Label()
        Me.lbPlusA3 = New System.Windows.Forms.Label()
        Me.lbPlusA6 = New System.Windows.Forms.Label()
        Me.lbPlusA4 = New System.Windows.Forms.Label()
        Me.lbPlusA1 = New System.Windows.Forms.Label()
        Me.lbPlusA2 = New System.Windows.Forms.Label()
        Me.lbMinusA6 = New System.Windows.Forms.Label()
        Me.lbMinusA4 = New System.Windows.Forms.Label()
        Me.lbMinusA2 = New System.Windows.Forms.Label()
        Me.lbMinusA5 = New System.Windows.Forms.Label()
        Me.lbMinusA3 = New System.Windows.Forms.Label()
        Me.lbMinusA1 = New System.Windows.Forms.Label()
        Me.tbFileNameA = New System.Windows.Forms.TextBox()
        Me.btSelectVideoA = New System.Windows.Forms.Button()
        Me.tbOndoA = New System.Windows.Forms.TextBox()
        Me.cbRomenA = New System.Windows.Forms.ComboBox()
        Me.lbRomenA = New System.Windows.Forms.Label()
        Me.tbJuniA = New System.Windows.Forms.TextBox()
        Me.lbJuniA = New System.Windows.Forms.Label()
        Me.lbMemoA = New System.Windows.Forms.Label()
        Me.tbMemoA = New System.Windows.Forms.TextBox()
        Me.tbFrontA = New System.Windows.Forms.TextBox()
        Me.tbRearA = New System.Windows.Forms.TextBox()
        Me.lbFrontA = New System.Windows.Forms.Label()
        Me.lbRearA = New System.Windows.Forms.Label()
        Me.lbRearB = New System.Windows.Forms.Label()
        Me.lbFrontB = New System.Windows.Forms.Label()
        Me.tbRearB = New System.Windows.Forms.TextBox()
        Me.tbFrontB = New System.Windows.Forms.TextBox()
        Me.tbMemoB = New System.Windows.Forms.TextBox()
        Me.lbMemoB = New System.Windows.Forms.Label()
        Me.lbJuniB = New System.Windows.Forms.Label()
        Me.tbJuniB = New System.Windows.Forms.TextBox()
        Me.lbRomenB = New System.Windows.Forms.Label()
        Me.cbRomenB = New System.Windows.Forms.ComboBox()
        Me.tbOndoB = New System.Windows.Forms.TextBox()
        Me.lbSettingB = New System.Windows.Forms.Label()
        Me.lbSettingA = New System.Windows.Forms.Label()
        Me.pnBtnA = New System.Windows.Forms.Panel()
        Me.pnBtnB = New System.Windows.Forms.Panel()
        Me.pnGroundB = New System.Windows.Forms.Panel()
        Me.pnSwimMemoB = New System.Windows.Forms.Panel()
        Me.lbSwimPoolB = New System.Windows.Forms.Label()
        Me.cbSwimPoolB = New System.Windows.Forms.ComboBox()
        Me.lbSwimDistanceB = New System.Windows.Forms.Label()
        Me.cbSwimDistanceB = New System.Windows.Forms.ComboBox()
        Me.lbSwimTypeB = New System.Windows.Forms.Label()
        Me.cbSwimTypeB = New System.Windows.Forms.ComboBox()
        Me.btSetTimeB = New System.Windows.Forms.Button()
        Me.ControlBarB = New DUET.ControlBar()
        Me.tbCVEFileNameB = New System.Windows.Forms.TextBox()
        Me.pbVideo2 = New System.Windows.Forms.PictureBox()
        Me.pbBack2 = New System.Windows.Forms.PictureBox()
        Me.lbEventTitle = New System.Windows.Forms.Label()
        Me.tbInformation = New System.Windows.Forms.TextBox()
        Me.pnGroundA = New System.Windows.Forms.Panel()
        Me.pnSwimMemoA = New System.Windows.Forms.Panel()
        Me.lbSwimPoolA = New System.Windows.Forms.Label()
        Me.cbSwimPoolA = New System.Windows.Forms.ComboBox()
        Me.lbSwimDistanceA = New System.Windows.Forms.Label()
        Me.cbSwimDistanceA = New System.Windows.Forms.ComboBox()
        Me.lbSwimTypeA = New System.Windows.Forms.Label()
        Me.cbSwimTypeA = New System.Windows.Forms.ComboBox()
        Me.btSetTimeA = New System.Windows.Forms.Button()
        Me.ControlBarA = New DUET.ControlBar()
        Me.pbVideo1 = New System.Windows.Forms.PictureBox()
        Me.pbBack1 = New System.Windows.Forms.PictureBox()
        Me.tbCVEFileNameA = New System.Windows.Forms.TextBox()
        Me.btTabSector = New System.Windows.Forms.Button()
        Me.btTabAll = New System.Windows.Forms.Button()
        Me.pnMarkA = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnMarkB = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbCaution = New System.Windows.Forms.TextBox()
        Me.cbEventTitle = New System.Windows.Forms.ComboBox()
        Me.pbMarkA = New System.Windows.Forms.PictureBox()
        Me.miSettingCompMgmt = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnTimeAll.SuspendLayout()
        Me.pnTimeSector.SuspendLayout()
        Me.msMain.SuspendLayout()
        Me.pnControlerAB.SuspendLayout()
        Me.pnControlerB.SuspendLayout()
        Me.pnControlerA.SuspendLayout()
        Me.pnBtnA.SuspendLayout()
        Me.pnBtnB.SuspendLayout()
        Me.pnGroundB.SuspendLayout()
        Me.pnSwimMemoB.SuspendLayout()
        CType(Me.pbVideo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBack2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGroundA.SuspendLayout()
        Me.pnSwimMemoA.SuspendLayout()
        CType(Me.pbVideo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBack1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMarkA.SuspendLayout()
        Me.pnMarkB.SuspendLayout()
        CType(Me.pbMarkA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSelectFile1
        '
        resources.ApplyResources(Me.btnSelectFile1, "btnSelectFile1")
        Me.btnSelectFile1.Name = "btnSelectFile1"
        Me.btnSelectFile1.UseVisualStyleBackColor = True
        '
        'txtFileName1
        '
        resources.ApplyResources(Me.txtFileName1, "txtFileName1")
        Me.txtFileName1.Name = "txtFileName1"
        Me.txtFileName1.ReadOnly = True
        Me.txtFileName1.TabStop = False
        '
        'txtFileName2
        '
        resources.ApplyResources(Me.txtFileName2, "txtFileName2")
        Me.txtFileName2.Name = "txtFileName2"
        Me.txtFileName2.ReadOnly = True
        Me.txtFileName2.TabStop = False
        '
        'btnSelectFile2
        '
        resources.ApplyResources(Me.btnSelectFile2, "btnSelectFile2")
        Me.btnSelectFile2.Name = "btnSelectFile2"
        Me.btnSelectFile2.UseVisualStyleBackColor = True
        '
        'btSetA
        '
        Me.btSetA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btSetA, "btSetA")
        Me.btSetA.ForeColor = System.Drawing.Color.White
        Me.btSetA.Name = "btSetA"
        Me.btSetA.UseVisualStyleBackColor = False
        '
        'btMinus3
        '
        Me.btMinus3.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btMinus3, "btMinus3")
        Me.btMinus3.ForeColor = System.Drawing.Color.White
        Me.btMinus3.Name = "btMinus3"
        Me.btMinus3.UseVisualStyleBackColor = False
        '
        'btPlus3
        '
        Me.btPlus3.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btPlus3, "btPlus3")
        Me.btPlus3.ForeColor = System.Drawing.Color.White
        Me.btPlus3.Name = "btPlus3"
        Me.btPlus3.UseVisualStyleBackColor = False
        '
        'btMinus2
        '
        Me.btMinus2.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btMinus2, "btMinus2")
        Me.btMinus2.ForeColor = System.Drawing.Color.White
        Me.btMinus2.Name = "btMinus2"
        Me.btMinus2.UseVisualStyleBackColor = False
        '
        'btMinus1
        '
        Me.btMinus1.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btMinus1, "btMinus1")
        Me.btMinus1.ForeColor = System.Drawing.Color.White
        Me.btMinus1.Name = "btMinus1"
        Me.btMinus1.UseVisualStyleBackColor = False
        '
        'btPlus2
        '
        Me.btPlus2.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btPlus2, "btPlus2")
        Me.btPlus2.ForeColor = System.Drawing.Color.White
        Me.btPlus2.Name = "btPlus2"
        Me.btPlus2.UseVisualStyleBackColor = False
        '
        'btPlus1
        '
        Me.btPlus1.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btPlus1, "btPlus1")
        Me.btPlus1.ForeColor = System.Drawing.Color.White
        Me.btPlus1.Name = "btPlus1"
        Me.btPlus1.UseVisualStyleBackColor = False
        '
        'rbSpeed4
        '
        resources.ApplyResources(Me.rbSpeed4, "rbSpeed4")
        Me.rbSpeed4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbSpeed4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbSpeed4.Name = "rbSpeed4"
        Me.rbSpeed4.UseVisualStyleBackColor = False
        '
        'btMinus6
        '
        Me.btMinus6.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btMinus6, "btMinus6")
        Me.btMinus6.ForeColor = System.Drawing.Color.White
        Me.btMinus6.Name = "btMinus6"
        Me.btMinus6.UseVisualStyleBackColor = False
        '
        'btPlus6
        '
        Me.btPlus6.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btPlus6, "btPlus6")
        Me.btPlus6.ForeColor = System.Drawing.Color.White
        Me.btPlus6.Name = "btPlus6"
        Me.btPlus6.UseVisualStyleBackColor = False
        '
        'btMinus5
        '
        Me.btMinus5.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btMinus5, "btMinus5")
        Me.btMinus5.ForeColor = System.Drawing.Color.White
        Me.btMinus5.Name = "btMinus5"
        Me.btMinus5.UseVisualStyleBackColor = False
        '
        'btMinus4
        '
        Me.btMinus4.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btMinus4, "btMinus4")
        Me.btMinus4.ForeColor = System.Drawing.Color.White
        Me.btMinus4.Name = "btMinus4"
        Me.btMinus4.UseVisualStyleBackColor = False
        '
        'btPlus5
        '
        Me.btPlus5.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btPlus5, "btPlus5")
        Me.btPlus5.ForeColor = System.Drawing.Color.White
        Me.btPlus5.Name = "btPlus5"
        Me.btPlus5.UseVisualStyleBackColor = False
        '
        'btPlus4
        '
        Me.btPlus4.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btPlus4, "btPlus4")
        Me.btPlus4.ForeColor = System.Drawing.Color.White
        Me.btPlus4.Name = "btPlus4"
        Me.btPlus4.UseVisualStyleBackColor = False
        '
        'rbSpeed3
        '
        resources.ApplyResources(Me.rbSpeed3, "rbSpeed3")
        Me.rbSpeed3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbSpeed3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbSpeed3.Name = "rbSpeed3"
        Me.rbSpeed3.UseVisualStyleBackColor = False
        '
        'rbSpeed2
        '
        resources.ApplyResources(Me.rbSpeed2, "rbSpeed2")
        Me.rbSpeed2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbSpeed2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbSpeed2.Name = "rbSpeed2"
        Me.rbSpeed2.UseVisualStyleBackColor = False
        '
        'rbSpeed1
        '
        resources.ApplyResources(Me.rbSpeed1, "rbSpeed1")
        Me.rbSpeed1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbSpeed1.Checked = True
        Me.rbSpeed1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbSpeed1.Name = "rbSpeed1"
        Me.rbSpeed1.TabStop = True
        Me.rbSpeed1.UseVisualStyleBackColor = False
        '
        'btPlay
        '
        Me.btPlay.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btPlay, "btPlay")
        Me.btPlay.ForeColor = System.Drawing.Color.White
        Me.btPlay.Name = "btPlay"
        Me.btPlay.UseVisualStyleBackColor = False
        '
        'btSector0
        '
        resources.ApplyResources(Me.btSector0, "btSector0")
        Me.btSector0.Name = "btSector0"
        Me.btSector0.UseVisualStyleBackColor = True
        '
        'btSector8
        '
        resources.ApplyResources(Me.btSector8, "btSector8")
        Me.btSector8.Name = "btSector8"
        Me.btSector8.UseVisualStyleBackColor = True
        '
        'btSector7
        '
        resources.ApplyResources(Me.btSector7, "btSector7")
        Me.btSector7.Name = "btSector7"
        Me.btSector7.UseVisualStyleBackColor = True
        '
        'btSector6
        '
        resources.ApplyResources(Me.btSector6, "btSector6")
        Me.btSector6.Name = "btSector6"
        Me.btSector6.UseVisualStyleBackColor = True
        '
        'btSector5
        '
        resources.ApplyResources(Me.btSector5, "btSector5")
        Me.btSector5.Name = "btSector5"
        Me.btSector5.UseVisualStyleBackColor = True
        '
        'btSector4
        '
        resources.ApplyResources(Me.btSector4, "btSector4")
        Me.btSector4.Name = "btSector4"
        Me.btSector4.UseVisualStyleBackColor = True
        '
        'btSector3
        '
        resources.ApplyResources(Me.btSector3, "btSector3")
        Me.btSector3.Name = "btSector3"
        Me.btSector3.UseVisualStyleBackColor = True
        '
        'btSector2
        '
        resources.ApplyResources(Me.btSector2, "btSector2")
        Me.btSector2.Name = "btSector2"
        Me.btSector2.UseVisualStyleBackColor = True
        '
        'btSector1
        '
        resources.ApplyResources(Me.btSector1, "btSector1")
        Me.btSector1.Name = "btSector1"
        Me.btSector1.UseVisualStyleBackColor = True
        '
        'txPointA0
        '
        Me.txPointA0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA0, "txPointA0")
        Me.txPointA0.Name = "txPointA0"
        '
        'btPlayA
        '
        Me.btPlayA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btPlayA, "btPlayA")
        Me.btPlayA.ForeColor = System.Drawing.Color.White
        Me.btPlayA.Name = "btPlayA"
        Me.btPlayA.UseVisualStyleBackColor = False
        '
        'btPlusA4
        '
        Me.btPlusA4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btPlusA4, "btPlusA4")
        Me.btPlusA4.ForeColor = System.Drawing.Color.White
        Me.btPlusA4.Name = "btPlusA4"
        Me.btPlusA4.UseVisualStyleBackColor = False
        '
        'btPlusA6
        '
        Me.btPlusA6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btPlusA6, "btPlusA6")
        Me.btPlusA6.ForeColor = System.Drawing.Color.White
        Me.btPlusA6.Name = "btPlusA6"
        Me.btPlusA6.UseVisualStyleBackColor = False
        '
        'btPlusA5
        '
        Me.btPlusA5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btPlusA5, "btPlusA5")
        Me.btPlusA5.ForeColor = System.Drawing.Color.White
        Me.btPlusA5.Name = "btPlusA5"
        Me.btPlusA5.UseVisualStyleBackColor = False
        '
        'btMinusA5
        '
        Me.btMinusA5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btMinusA5, "btMinusA5")
        Me.btMinusA5.ForeColor = System.Drawing.Color.White
        Me.btMinusA5.Name = "btMinusA5"
        Me.btMinusA5.UseVisualStyleBackColor = False
        '
        'btMinusA6
        '
        Me.btMinusA6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btMinusA6, "btMinusA6")
        Me.btMinusA6.ForeColor = System.Drawing.Color.White
        Me.btMinusA6.Name = "btMinusA6"
        Me.btMinusA6.UseVisualStyleBackColor = False
        '
        'btMinusA4
        '
        Me.btMinusA4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btMinusA4, "btMinusA4")
        Me.btMinusA4.ForeColor = System.Drawing.Color.White
        Me.btMinusA4.Name = "btMinusA4"
        Me.btMinusA4.UseVisualStyleBackColor = False
        '
        'txTimerA
        '
        Me.txTimerA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txTimerA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txTimerA, "txTimerA")
        Me.txTimerA.ForeColor = System.Drawing.Color.White
        Me.txTimerA.Name = "txTimerA"
        Me.txTimerA.ReadOnly = True
        Me.txTimerA.TabStop = False
        '
        'btSectorA0
        '
        Me.btSectorA0.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA0, "btSectorA0")
        Me.btSectorA0.ForeColor = System.Drawing.Color.White
        Me.btSectorA0.Name = "btSectorA0"
        Me.btSectorA0.UseVisualStyleBackColor = False
        '
        'btSectorA1
        '
        Me.btSectorA1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA1, "btSectorA1")
        Me.btSectorA1.ForeColor = System.Drawing.Color.White
        Me.btSectorA1.Name = "btSectorA1"
        Me.btSectorA1.UseVisualStyleBackColor = False
        '
        'btSectorA2
        '
        Me.btSectorA2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA2, "btSectorA2")
        Me.btSectorA2.ForeColor = System.Drawing.Color.White
        Me.btSectorA2.Name = "btSectorA2"
        Me.btSectorA2.UseVisualStyleBackColor = False
        '
        'btSectorA3
        '
        Me.btSectorA3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA3, "btSectorA3")
        Me.btSectorA3.ForeColor = System.Drawing.Color.White
        Me.btSectorA3.Name = "btSectorA3"
        Me.btSectorA3.UseVisualStyleBackColor = False
        '
        'btSectorA4
        '
        Me.btSectorA4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA4, "btSectorA4")
        Me.btSectorA4.ForeColor = System.Drawing.Color.White
        Me.btSectorA4.Name = "btSectorA4"
        Me.btSectorA4.UseVisualStyleBackColor = False
        '
        'btSectorA5
        '
        Me.btSectorA5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA5, "btSectorA5")
        Me.btSectorA5.ForeColor = System.Drawing.Color.White
        Me.btSectorA5.Name = "btSectorA5"
        Me.btSectorA5.UseVisualStyleBackColor = False
        '
        'btSectorA6
        '
        Me.btSectorA6.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA6, "btSectorA6")
        Me.btSectorA6.ForeColor = System.Drawing.Color.White
        Me.btSectorA6.Name = "btSectorA6"
        Me.btSectorA6.UseVisualStyleBackColor = False
        '
        'btSectorA7
        '
        Me.btSectorA7.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA7, "btSectorA7")
        Me.btSectorA7.ForeColor = System.Drawing.Color.White
        Me.btSectorA7.Name = "btSectorA7"
        Me.btSectorA7.UseVisualStyleBackColor = False
        '
        'btSectorA8
        '
        Me.btSectorA8.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA8, "btSectorA8")
        Me.btSectorA8.ForeColor = System.Drawing.Color.White
        Me.btSectorA8.Name = "btSectorA8"
        Me.btSectorA8.UseVisualStyleBackColor = False
        '
        'pnTimeAll
        '
        Me.pnTimeAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnTimeAll.Controls.Add(Me.txTimeC18)
        Me.pnTimeAll.Controls.Add(Me.txTimeC17)
        Me.pnTimeAll.Controls.Add(Me.txTimeC16)
        Me.pnTimeAll.Controls.Add(Me.txTimeB18)
        Me.pnTimeAll.Controls.Add(Me.txTimeB17)
        Me.pnTimeAll.Controls.Add(Me.txTimeB16)
        Me.pnTimeAll.Controls.Add(Me.txTimeA18)
        Me.pnTimeAll.Controls.Add(Me.txTimeA17)
        Me.pnTimeAll.Controls.Add(Me.txTimeA16)
        Me.pnTimeAll.Controls.Add(Me.txTimeC15)
        Me.pnTimeAll.Controls.Add(Me.txTimeC14)
        Me.pnTimeAll.Controls.Add(Me.txTimeC13)
        Me.pnTimeAll.Controls.Add(Me.txTimeB15)
        Me.pnTimeAll.Controls.Add(Me.txTimeA15)
        Me.pnTimeAll.Controls.Add(Me.txTimeB14)
        Me.pnTimeAll.Controls.Add(Me.txTimeA14)
        Me.pnTimeAll.Controls.Add(Me.txTimeB13)
        Me.pnTimeAll.Controls.Add(Me.txTimeA13)
        Me.pnTimeAll.Controls.Add(Me.txTimeC12)
        Me.pnTimeAll.Controls.Add(Me.txTimeC11)
        Me.pnTimeAll.Controls.Add(Me.txTimeC10)
        Me.pnTimeAll.Controls.Add(Me.txTimeB12)
        Me.pnTimeAll.Controls.Add(Me.txTimeA12)
        Me.pnTimeAll.Controls.Add(Me.txTimeB11)
        Me.pnTimeAll.Controls.Add(Me.txTimeA11)
        Me.pnTimeAll.Controls.Add(Me.txTimeB10)
        Me.pnTimeAll.Controls.Add(Me.txTimeA10)
        Me.pnTimeAll.Controls.Add(Me.txPointB10)
        Me.pnTimeAll.Controls.Add(Me.txPointB11)
        Me.pnTimeAll.Controls.Add(Me.txPointB12)
        Me.pnTimeAll.Controls.Add(Me.txPointB13)
        Me.pnTimeAll.Controls.Add(Me.txPointB14)
        Me.pnTimeAll.Controls.Add(Me.txPointB15)
        Me.pnTimeAll.Controls.Add(Me.txPointB16)
        Me.pnTimeAll.Controls.Add(Me.txPointB17)
        Me.pnTimeAll.Controls.Add(Me.txPointB18)
        Me.pnTimeAll.Controls.Add(Me.txTimeC9)
        Me.pnTimeAll.Controls.Add(Me.txTimeC8)
        Me.pnTimeAll.Controls.Add(Me.txTimeC7)
        Me.pnTimeAll.Controls.Add(Me.txTimeB9)
        Me.pnTimeAll.Controls.Add(Me.txTimeB8)
        Me.pnTimeAll.Controls.Add(Me.txTimeB7)
        Me.pnTimeAll.Controls.Add(Me.txTimeA9)
        Me.pnTimeAll.Controls.Add(Me.txTimeA8)
        Me.pnTimeAll.Controls.Add(Me.txTimeA7)
        Me.pnTimeAll.Controls.Add(Me.txTimeC6)
        Me.pnTimeAll.Controls.Add(Me.txTimeC5)
        Me.pnTimeAll.Controls.Add(Me.txTimeC4)
        Me.pnTimeAll.Controls.Add(Me.txTimeB6)
        Me.pnTimeAll.Controls.Add(Me.txTimeA6)
        Me.pnTimeAll.Controls.Add(Me.txTimeB5)
        Me.pnTimeAll.Controls.Add(Me.txTimeA5)
        Me.pnTimeAll.Controls.Add(Me.txTimeB4)
        Me.pnTimeAll.Controls.Add(Me.txTimeA4)
        Me.pnTimeAll.Controls.Add(Me.txTimeC3)
        Me.pnTimeAll.Controls.Add(Me.txTimeC2)
        Me.pnTimeAll.Controls.Add(Me.txTimeC1)
        Me.pnTimeAll.Controls.Add(Me.txTimeB3)
        Me.pnTimeAll.Controls.Add(Me.txTimeA3)
        Me.pnTimeAll.Controls.Add(Me.txTimeB2)
        Me.pnTimeAll.Controls.Add(Me.txTimeA2)
        Me.pnTimeAll.Controls.Add(Me.txTimeB1)
        Me.pnTimeAll.Controls.Add(Me.txTimeA1)
        Me.pnTimeAll.Controls.Add(Me.txPointB0)
        Me.pnTimeAll.Controls.Add(Me.txPointB1)
        Me.pnTimeAll.Controls.Add(Me.txPointB2)
        Me.pnTimeAll.Controls.Add(Me.txPointB3)
        Me.pnTimeAll.Controls.Add(Me.txPointB4)
        Me.pnTimeAll.Controls.Add(Me.txPointB5)
        Me.pnTimeAll.Controls.Add(Me.txPointB6)
        Me.pnTimeAll.Controls.Add(Me.txPointB7)
        Me.pnTimeAll.Controls.Add(Me.txPointB8)
        Me.pnTimeAll.Controls.Add(Me.txPointB9)
        resources.ApplyResources(Me.pnTimeAll, "pnTimeAll")
        Me.pnTimeAll.Name = "pnTimeAll"
        '
        'txTimeC18
        '
        Me.txTimeC18.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC18, "txTimeC18")
        Me.txTimeC18.Name = "txTimeC18"
        Me.txTimeC18.ReadOnly = True
        Me.txTimeC18.TabStop = False
        '
        'txTimeC17
        '
        Me.txTimeC17.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC17, "txTimeC17")
        Me.txTimeC17.Name = "txTimeC17"
        Me.txTimeC17.ReadOnly = True
        Me.txTimeC17.TabStop = False
        '
        'txTimeC16
        '
        Me.txTimeC16.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC16, "txTimeC16")
        Me.txTimeC16.Name = "txTimeC16"
        Me.txTimeC16.ReadOnly = True
        Me.txTimeC16.TabStop = False
        '
        'txTimeB18
        '
        Me.txTimeB18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB18, "txTimeB18")
        Me.txTimeB18.Name = "txTimeB18"
        Me.txTimeB18.ReadOnly = True
        Me.txTimeB18.TabStop = False
        '
        'txTimeB17
        '
        Me.txTimeB17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB17, "txTimeB17")
        Me.txTimeB17.Name = "txTimeB17"
        Me.txTimeB17.ReadOnly = True
        Me.txTimeB17.TabStop = False
        '
        'txTimeB16
        '
        Me.txTimeB16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB16, "txTimeB16")
        Me.txTimeB16.Name = "txTimeB16"
        Me.txTimeB16.ReadOnly = True
        Me.txTimeB16.TabStop = False
        '
        'txTimeA18
        '
        Me.txTimeA18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA18, "txTimeA18")
        Me.txTimeA18.Name = "txTimeA18"
        Me.txTimeA18.ReadOnly = True
        Me.txTimeA18.TabStop = False
        '
        'txTimeA17
        '
        Me.txTimeA17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA17, "txTimeA17")
        Me.txTimeA17.Name = "txTimeA17"
        Me.txTimeA17.ReadOnly = True
        Me.txTimeA17.TabStop = False
        '
        'txTimeA16
        '
        Me.txTimeA16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA16, "txTimeA16")
        Me.txTimeA16.Name = "txTimeA16"
        Me.txTimeA16.ReadOnly = True
        Me.txTimeA16.TabStop = False
        '
        'txTimeC15
        '
        Me.txTimeC15.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC15, "txTimeC15")
        Me.txTimeC15.Name = "txTimeC15"
        Me.txTimeC15.ReadOnly = True
        Me.txTimeC15.TabStop = False
        '
        'txTimeC14
        '
        Me.txTimeC14.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC14, "txTimeC14")
        Me.txTimeC14.Name = "txTimeC14"
        Me.txTimeC14.ReadOnly = True
        Me.txTimeC14.TabStop = False
        '
        'txTimeC13
        '
        Me.txTimeC13.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC13, "txTimeC13")
        Me.txTimeC13.Name = "txTimeC13"
        Me.txTimeC13.ReadOnly = True
        Me.txTimeC13.TabStop = False
        '
        'txTimeB15
        '
        Me.txTimeB15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB15, "txTimeB15")
        Me.txTimeB15.Name = "txTimeB15"
        Me.txTimeB15.ReadOnly = True
        Me.txTimeB15.TabStop = False
        '
        'txTimeA15
        '
        Me.txTimeA15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA15, "txTimeA15")
        Me.txTimeA15.Name = "txTimeA15"
        Me.txTimeA15.ReadOnly = True
        Me.txTimeA15.TabStop = False
        '
        'txTimeB14
        '
        Me.txTimeB14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB14, "txTimeB14")
        Me.txTimeB14.Name = "txTimeB14"
        Me.txTimeB14.ReadOnly = True
        Me.txTimeB14.TabStop = False
        '
        'txTimeA14
        '
        Me.txTimeA14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA14, "txTimeA14")
        Me.txTimeA14.Name = "txTimeA14"
        Me.txTimeA14.ReadOnly = True
        Me.txTimeA14.TabStop = False
        '
        'txTimeB13
        '
        Me.txTimeB13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB13, "txTimeB13")
        Me.txTimeB13.Name = "txTimeB13"
        Me.txTimeB13.ReadOnly = True
        Me.txTimeB13.TabStop = False
        '
        'txTimeA13
        '
        Me.txTimeA13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA13, "txTimeA13")
        Me.txTimeA13.Name = "txTimeA13"
        Me.txTimeA13.ReadOnly = True
        Me.txTimeA13.TabStop = False
        '
        'txTimeC12
        '
        Me.txTimeC12.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC12, "txTimeC12")
        Me.txTimeC12.Name = "txTimeC12"
        Me.txTimeC12.ReadOnly = True
        Me.txTimeC12.TabStop = False
        '
        'txTimeC11
        '
        Me.txTimeC11.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC11, "txTimeC11")
        Me.txTimeC11.Name = "txTimeC11"
        Me.txTimeC11.ReadOnly = True
        Me.txTimeC11.TabStop = False
        '
        'txTimeC10
        '
        Me.txTimeC10.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC10, "txTimeC10")
        Me.txTimeC10.Name = "txTimeC10"
        Me.txTimeC10.ReadOnly = True
        Me.txTimeC10.TabStop = False
        '
        'txTimeB12
        '
        Me.txTimeB12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB12, "txTimeB12")
        Me.txTimeB12.Name = "txTimeB12"
        Me.txTimeB12.ReadOnly = True
        Me.txTimeB12.TabStop = False
        '
        'txTimeA12
        '
        Me.txTimeA12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA12, "txTimeA12")
        Me.txTimeA12.Name = "txTimeA12"
        Me.txTimeA12.ReadOnly = True
        Me.txTimeA12.TabStop = False
        '
        'txTimeB11
        '
        Me.txTimeB11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB11, "txTimeB11")
        Me.txTimeB11.Name = "txTimeB11"
        Me.txTimeB11.ReadOnly = True
        Me.txTimeB11.TabStop = False
        '
        'txTimeA11
        '
        Me.txTimeA11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA11, "txTimeA11")
        Me.txTimeA11.Name = "txTimeA11"
        Me.txTimeA11.ReadOnly = True
        Me.txTimeA11.TabStop = False
        '
        'txTimeB10
        '
        Me.txTimeB10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB10, "txTimeB10")
        Me.txTimeB10.Name = "txTimeB10"
        Me.txTimeB10.ReadOnly = True
        Me.txTimeB10.TabStop = False
        '
        'txTimeA10
        '
        Me.txTimeA10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA10, "txTimeA10")
        Me.txTimeA10.Name = "txTimeA10"
        Me.txTimeA10.ReadOnly = True
        Me.txTimeA10.TabStop = False
        '
        'txPointB10
        '
        Me.txPointB10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB10, "txPointB10")
        Me.txPointB10.Name = "txPointB10"
        '
        'txPointB11
        '
        Me.txPointB11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB11, "txPointB11")
        Me.txPointB11.Name = "txPointB11"
        '
        'txPointB12
        '
        Me.txPointB12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB12, "txPointB12")
        Me.txPointB12.Name = "txPointB12"
        '
        'txPointB13
        '
        Me.txPointB13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB13, "txPointB13")
        Me.txPointB13.Name = "txPointB13"
        '
        'txPointB14
        '
        Me.txPointB14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB14, "txPointB14")
        Me.txPointB14.Name = "txPointB14"
        '
        'txPointB15
        '
        Me.txPointB15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB15, "txPointB15")
        Me.txPointB15.Name = "txPointB15"
        '
        'txPointB16
        '
        Me.txPointB16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB16, "txPointB16")
        Me.txPointB16.Name = "txPointB16"
        '
        'txPointB17
        '
        Me.txPointB17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB17, "txPointB17")
        Me.txPointB17.Name = "txPointB17"
        '
        'txPointB18
        '
        Me.txPointB18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB18, "txPointB18")
        Me.txPointB18.Name = "txPointB18"
        '
        'txTimeC9
        '
        Me.txTimeC9.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC9, "txTimeC9")
        Me.txTimeC9.Name = "txTimeC9"
        Me.txTimeC9.ReadOnly = True
        Me.txTimeC9.TabStop = False
        '
        'txTimeC8
        '
        Me.txTimeC8.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC8, "txTimeC8")
        Me.txTimeC8.Name = "txTimeC8"
        Me.txTimeC8.ReadOnly = True
        Me.txTimeC8.TabStop = False
        '
        'txTimeC7
        '
        Me.txTimeC7.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC7, "txTimeC7")
        Me.txTimeC7.Name = "txTimeC7"
        Me.txTimeC7.ReadOnly = True
        Me.txTimeC7.TabStop = False
        '
        'txTimeB9
        '
        Me.txTimeB9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB9, "txTimeB9")
        Me.txTimeB9.Name = "txTimeB9"
        Me.txTimeB9.ReadOnly = True
        Me.txTimeB9.TabStop = False
        '
        'txTimeB8
        '
        Me.txTimeB8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB8, "txTimeB8")
        Me.txTimeB8.Name = "txTimeB8"
        Me.txTimeB8.ReadOnly = True
        Me.txTimeB8.TabStop = False
        '
        'txTimeB7
        '
        Me.txTimeB7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB7, "txTimeB7")
        Me.txTimeB7.Name = "txTimeB7"
        Me.txTimeB7.ReadOnly = True
        Me.txTimeB7.TabStop = False
        '
        'txTimeA9
        '
        Me.txTimeA9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA9, "txTimeA9")
        Me.txTimeA9.Name = "txTimeA9"
        Me.txTimeA9.ReadOnly = True
        Me.txTimeA9.TabStop = False
        '
        'txTimeA8
        '
        Me.txTimeA8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA8, "txTimeA8")
        Me.txTimeA8.Name = "txTimeA8"
        Me.txTimeA8.ReadOnly = True
        Me.txTimeA8.TabStop = False
        '
        'txTimeA7
        '
        Me.txTimeA7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA7, "txTimeA7")
        Me.txTimeA7.Name = "txTimeA7"
        Me.txTimeA7.ReadOnly = True
        Me.txTimeA7.TabStop = False
        '
        'txTimeC6
        '
        Me.txTimeC6.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC6, "txTimeC6")
        Me.txTimeC6.Name = "txTimeC6"
        Me.txTimeC6.ReadOnly = True
        Me.txTimeC6.TabStop = False
        '
        'txTimeC5
        '
        Me.txTimeC5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC5, "txTimeC5")
        Me.txTimeC5.Name = "txTimeC5"
        Me.txTimeC5.ReadOnly = True
        Me.txTimeC5.TabStop = False
        '
        'txTimeC4
        '
        Me.txTimeC4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC4, "txTimeC4")
        Me.txTimeC4.Name = "txTimeC4"
        Me.txTimeC4.ReadOnly = True
        Me.txTimeC4.TabStop = False
        '
        'txTimeB6
        '
        Me.txTimeB6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB6, "txTimeB6")
        Me.txTimeB6.Name = "txTimeB6"
        Me.txTimeB6.ReadOnly = True
        Me.txTimeB6.TabStop = False
        '
        'txTimeA6
        '
        Me.txTimeA6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA6, "txTimeA6")
        Me.txTimeA6.Name = "txTimeA6"
        Me.txTimeA6.ReadOnly = True
        Me.txTimeA6.TabStop = False
        '
        'txTimeB5
        '
        Me.txTimeB5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB5, "txTimeB5")
        Me.txTimeB5.Name = "txTimeB5"
        Me.txTimeB5.ReadOnly = True
        Me.txTimeB5.TabStop = False
        '
        'txTimeA5
        '
        Me.txTimeA5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA5, "txTimeA5")
        Me.txTimeA5.Name = "txTimeA5"
        Me.txTimeA5.ReadOnly = True
        Me.txTimeA5.TabStop = False
        '
        'txTimeB4
        '
        Me.txTimeB4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB4, "txTimeB4")
        Me.txTimeB4.Name = "txTimeB4"
        Me.txTimeB4.ReadOnly = True
        Me.txTimeB4.TabStop = False
        '
        'txTimeA4
        '
        Me.txTimeA4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA4, "txTimeA4")
        Me.txTimeA4.Name = "txTimeA4"
        Me.txTimeA4.ReadOnly = True
        Me.txTimeA4.TabStop = False
        '
        'txTimeC3
        '
        Me.txTimeC3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC3, "txTimeC3")
        Me.txTimeC3.Name = "txTimeC3"
        Me.txTimeC3.ReadOnly = True
        Me.txTimeC3.TabStop = False
        '
        'txTimeC2
        '
        Me.txTimeC2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC2, "txTimeC2")
        Me.txTimeC2.Name = "txTimeC2"
        Me.txTimeC2.ReadOnly = True
        Me.txTimeC2.TabStop = False
        '
        'txTimeC1
        '
        Me.txTimeC1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txTimeC1, "txTimeC1")
        Me.txTimeC1.Name = "txTimeC1"
        Me.txTimeC1.ReadOnly = True
        Me.txTimeC1.TabStop = False
        '
        'txTimeB3
        '
        Me.txTimeB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB3, "txTimeB3")
        Me.txTimeB3.Name = "txTimeB3"
        Me.txTimeB3.ReadOnly = True
        Me.txTimeB3.TabStop = False
        '
        'txTimeA3
        '
        Me.txTimeA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA3, "txTimeA3")
        Me.txTimeA3.Name = "txTimeA3"
        Me.txTimeA3.ReadOnly = True
        Me.txTimeA3.TabStop = False
        '
        'txTimeB2
        '
        Me.txTimeB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB2, "txTimeB2")
        Me.txTimeB2.Name = "txTimeB2"
        Me.txTimeB2.ReadOnly = True
        Me.txTimeB2.TabStop = False
        '
        'txTimeA2
        '
        Me.txTimeA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA2, "txTimeA2")
        Me.txTimeA2.Name = "txTimeA2"
        Me.txTimeA2.ReadOnly = True
        Me.txTimeA2.TabStop = False
        '
        'txTimeB1
        '
        Me.txTimeB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txTimeB1, "txTimeB1")
        Me.txTimeB1.Name = "txTimeB1"
        Me.txTimeB1.ReadOnly = True
        Me.txTimeB1.TabStop = False
        '
        'txTimeA1
        '
        Me.txTimeA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txTimeA1, "txTimeA1")
        Me.txTimeA1.Name = "txTimeA1"
        Me.txTimeA1.ReadOnly = True
        Me.txTimeA1.TabStop = False
        '
        'txPointB0
        '
        Me.txPointB0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB0, "txPointB0")
        Me.txPointB0.Name = "txPointB0"
        '
        'txPointB1
        '
        Me.txPointB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB1, "txPointB1")
        Me.txPointB1.Name = "txPointB1"
        '
        'txPointB2
        '
        Me.txPointB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB2, "txPointB2")
        Me.txPointB2.Name = "txPointB2"
        '
        'txPointB3
        '
        Me.txPointB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB3, "txPointB3")
        Me.txPointB3.Name = "txPointB3"
        '
        'txPointB4
        '
        Me.txPointB4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB4, "txPointB4")
        Me.txPointB4.Name = "txPointB4"
        '
        'txPointB5
        '
        Me.txPointB5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB5, "txPointB5")
        Me.txPointB5.Name = "txPointB5"
        '
        'txPointB6
        '
        Me.txPointB6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB6, "txPointB6")
        Me.txPointB6.Name = "txPointB6"
        '
        'txPointB7
        '
        Me.txPointB7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB7, "txPointB7")
        Me.txPointB7.Name = "txPointB7"
        '
        'txPointB8
        '
        Me.txPointB8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB8, "txPointB8")
        Me.txPointB8.Name = "txPointB8"
        '
        'txPointB9
        '
        Me.txPointB9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txPointB9, "txPointB9")
        Me.txPointB9.Name = "txPointB9"
        '
        'pnTimeSector
        '
        Me.pnTimeSector.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnTimeSector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnTimeSector.Controls.Add(Me.pnTimeAll)
        Me.pnTimeSector.Controls.Add(Me.btSector9)
        Me.pnTimeSector.Controls.Add(Me.txSectorC18)
        Me.pnTimeSector.Controls.Add(Me.txSectorC17)
        Me.pnTimeSector.Controls.Add(Me.txSectorC16)
        Me.pnTimeSector.Controls.Add(Me.txSectorB18)
        Me.pnTimeSector.Controls.Add(Me.txSectorB17)
        Me.pnTimeSector.Controls.Add(Me.txSectorB16)
        Me.pnTimeSector.Controls.Add(Me.txSectorA18)
        Me.pnTimeSector.Controls.Add(Me.btSector17)
        Me.pnTimeSector.Controls.Add(Me.tbHonsuB)
        Me.pnTimeSector.Controls.Add(Me.txSectorA17)
        Me.pnTimeSector.Controls.Add(Me.tbResultB)
        Me.pnTimeSector.Controls.Add(Me.btSector16)
        Me.pnTimeSector.Controls.Add(Me.tbNameB)
        Me.pnTimeSector.Controls.Add(Me.txSectorA16)
        Me.pnTimeSector.Controls.Add(Me.tbNoB)
        Me.pnTimeSector.Controls.Add(Me.btSector15)
        Me.pnTimeSector.Controls.Add(Me.lbHonsuB)
        Me.pnTimeSector.Controls.Add(Me.txSectorC15)
        Me.pnTimeSector.Controls.Add(Me.tbHonsuA)
        Me.pnTimeSector.Controls.Add(Me.btSector14)
        Me.pnTimeSector.Controls.Add(Me.tbResultA)
        Me.pnTimeSector.Controls.Add(Me.lbResult)
        Me.pnTimeSector.Controls.Add(Me.txSectorC14)
        Me.pnTimeSector.Controls.Add(Me.tbNameA)
        Me.pnTimeSector.Controls.Add(Me.txSectorC13)
        Me.pnTimeSector.Controls.Add(Me.lbName)
        Me.pnTimeSector.Controls.Add(Me.txSectorB15)
        Me.pnTimeSector.Controls.Add(Me.tbNoA)
        Me.pnTimeSector.Controls.Add(Me.btSector13)
        Me.pnTimeSector.Controls.Add(Me.lbNo)
        Me.pnTimeSector.Controls.Add(Me.txSectorA15)
        Me.pnTimeSector.Controls.Add(Me.btSector12)
        Me.pnTimeSector.Controls.Add(Me.txSectorB14)
        Me.pnTimeSector.Controls.Add(Me.btSector11)
        Me.pnTimeSector.Controls.Add(Me.txSectorA14)
        Me.pnTimeSector.Controls.Add(Me.txSectorB13)
        Me.pnTimeSector.Controls.Add(Me.txSectorA13)
        Me.pnTimeSector.Controls.Add(Me.lbHonsuA)
        Me.pnTimeSector.Controls.Add(Me.btSector10)
        Me.pnTimeSector.Controls.Add(Me.txSectorC12)
        Me.pnTimeSector.Controls.Add(Me.txSectorC11)
        Me.pnTimeSector.Controls.Add(Me.txSectorC10)
        Me.pnTimeSector.Controls.Add(Me.txSectorB12)
        Me.pnTimeSector.Controls.Add(Me.txSectorA12)
        Me.pnTimeSector.Controls.Add(Me.txSectorB11)
        Me.pnTimeSector.Controls.Add(Me.txSectorA11)
        Me.pnTimeSector.Controls.Add(Me.txSectorB10)
        Me.pnTimeSector.Controls.Add(Me.txSectorA10)
        Me.pnTimeSector.Controls.Add(Me.txPointA18)
        Me.pnTimeSector.Controls.Add(Me.txPointA17)
        Me.pnTimeSector.Controls.Add(Me.txPointA10)
        Me.pnTimeSector.Controls.Add(Me.txPointA16)
        Me.pnTimeSector.Controls.Add(Me.txPointA15)
        Me.pnTimeSector.Controls.Add(Me.txPointA11)
        Me.pnTimeSector.Controls.Add(Me.txPointA14)
        Me.pnTimeSector.Controls.Add(Me.txPointA12)
        Me.pnTimeSector.Controls.Add(Me.txPointA13)
        Me.pnTimeSector.Controls.Add(Me.btSector0)
        Me.pnTimeSector.Controls.Add(Me.txSectorC9)
        Me.pnTimeSector.Controls.Add(Me.txSectorC8)
        Me.pnTimeSector.Controls.Add(Me.txSectorC7)
        Me.pnTimeSector.Controls.Add(Me.txSectorB9)
        Me.pnTimeSector.Controls.Add(Me.txSectorB8)
        Me.pnTimeSector.Controls.Add(Me.txSectorB7)
        Me.pnTimeSector.Controls.Add(Me.txSectorA9)
        Me.pnTimeSector.Controls.Add(Me.btSector8)
        Me.pnTimeSector.Controls.Add(Me.txSectorA8)
        Me.pnTimeSector.Controls.Add(Me.btSector7)
        Me.pnTimeSector.Controls.Add(Me.txSectorA7)
        Me.pnTimeSector.Controls.Add(Me.btSector6)
        Me.pnTimeSector.Controls.Add(Me.txSectorC6)
        Me.pnTimeSector.Controls.Add(Me.btSector5)
        Me.pnTimeSector.Controls.Add(Me.txSectorC5)
        Me.pnTimeSector.Controls.Add(Me.txSectorC4)
        Me.pnTimeSector.Controls.Add(Me.txSectorB6)
        Me.pnTimeSector.Controls.Add(Me.btSector4)
        Me.pnTimeSector.Controls.Add(Me.txSectorA6)
        Me.pnTimeSector.Controls.Add(Me.btSector3)
        Me.pnTimeSector.Controls.Add(Me.txSectorB5)
        Me.pnTimeSector.Controls.Add(Me.btSector2)
        Me.pnTimeSector.Controls.Add(Me.txSectorA5)
        Me.pnTimeSector.Controls.Add(Me.txSectorB4)
        Me.pnTimeSector.Controls.Add(Me.txSectorA4)
        Me.pnTimeSector.Controls.Add(Me.btSector1)
        Me.pnTimeSector.Controls.Add(Me.txSectorC3)
        Me.pnTimeSector.Controls.Add(Me.txSectorC2)
        Me.pnTimeSector.Controls.Add(Me.txSectorC1)
        Me.pnTimeSector.Controls.Add(Me.txSectorB3)
        Me.pnTimeSector.Controls.Add(Me.txSectorA3)
        Me.pnTimeSector.Controls.Add(Me.txSectorB2)
        Me.pnTimeSector.Controls.Add(Me.txSectorA2)
        Me.pnTimeSector.Controls.Add(Me.txSectorB1)
        Me.pnTimeSector.Controls.Add(Me.txSectorA1)
        Me.pnTimeSector.Controls.Add(Me.txPointA8)
        Me.pnTimeSector.Controls.Add(Me.txPointA9)
        Me.pnTimeSector.Controls.Add(Me.txPointA7)
        Me.pnTimeSector.Controls.Add(Me.txPointA0)
        Me.pnTimeSector.Controls.Add(Me.txPointA6)
        Me.pnTimeSector.Controls.Add(Me.txPointA5)
        Me.pnTimeSector.Controls.Add(Me.txPointA1)
        Me.pnTimeSector.Controls.Add(Me.txPointA4)
        Me.pnTimeSector.Controls.Add(Me.txPointA2)
        Me.pnTimeSector.Controls.Add(Me.txPointA3)
        resources.ApplyResources(Me.pnTimeSector, "pnTimeSector")
        Me.pnTimeSector.Name = "pnTimeSector"
        '
        'btSector9
        '
        resources.ApplyResources(Me.btSector9, "btSector9")
        Me.btSector9.Name = "btSector9"
        Me.btSector9.UseVisualStyleBackColor = True
        '
        'txSectorC18
        '
        Me.txSectorC18.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC18, "txSectorC18")
        Me.txSectorC18.Name = "txSectorC18"
        Me.txSectorC18.ReadOnly = True
        Me.txSectorC18.TabStop = False
        '
        'txSectorC17
        '
        Me.txSectorC17.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC17, "txSectorC17")
        Me.txSectorC17.Name = "txSectorC17"
        Me.txSectorC17.ReadOnly = True
        Me.txSectorC17.TabStop = False
        '
        'txSectorC16
        '
        Me.txSectorC16.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC16, "txSectorC16")
        Me.txSectorC16.Name = "txSectorC16"
        Me.txSectorC16.ReadOnly = True
        Me.txSectorC16.TabStop = False
        '
        'txSectorB18
        '
        Me.txSectorB18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB18, "txSectorB18")
        Me.txSectorB18.Name = "txSectorB18"
        Me.txSectorB18.ReadOnly = True
        Me.txSectorB18.TabStop = False
        '
        'txSectorB17
        '
        Me.txSectorB17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB17, "txSectorB17")
        Me.txSectorB17.Name = "txSectorB17"
        Me.txSectorB17.ReadOnly = True
        Me.txSectorB17.TabStop = False
        '
        'txSectorB16
        '
        Me.txSectorB16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB16, "txSectorB16")
        Me.txSectorB16.Name = "txSectorB16"
        Me.txSectorB16.ReadOnly = True
        Me.txSectorB16.TabStop = False
        '
        'txSectorA18
        '
        Me.txSectorA18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA18, "txSectorA18")
        Me.txSectorA18.Name = "txSectorA18"
        Me.txSectorA18.ReadOnly = True
        Me.txSectorA18.TabStop = False
        '
        'btSector17
        '
        resources.ApplyResources(Me.btSector17, "btSector17")
        Me.btSector17.Name = "btSector17"
        Me.btSector17.UseVisualStyleBackColor = True
        '
        'tbHonsuB
        '
        Me.tbHonsuB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbHonsuB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbHonsuB, "tbHonsuB")
        Me.tbHonsuB.ForeColor = System.Drawing.Color.Black
        Me.tbHonsuB.Name = "tbHonsuB"
        '
        'txSectorA17
        '
        Me.txSectorA17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA17, "txSectorA17")
        Me.txSectorA17.Name = "txSectorA17"
        Me.txSectorA17.ReadOnly = True
        Me.txSectorA17.TabStop = False
        '
        'tbResultB
        '
        Me.tbResultB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbResultB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbResultB, "tbResultB")
        Me.tbResultB.ForeColor = System.Drawing.Color.Black
        Me.tbResultB.Name = "tbResultB"
        '
        'btSector16
        '
        resources.ApplyResources(Me.btSector16, "btSector16")
        Me.btSector16.Name = "btSector16"
        Me.btSector16.UseVisualStyleBackColor = True
        '
        'tbNameB
        '
        Me.tbNameB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbNameB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbNameB, "tbNameB")
        Me.tbNameB.ForeColor = System.Drawing.Color.Black
        Me.tbNameB.Name = "tbNameB"
        '
        'txSectorA16
        '
        Me.txSectorA16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA16, "txSectorA16")
        Me.txSectorA16.Name = "txSectorA16"
        Me.txSectorA16.ReadOnly = True
        Me.txSectorA16.TabStop = False
        '
        'tbNoB
        '
        Me.tbNoB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbNoB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbNoB, "tbNoB")
        Me.tbNoB.ForeColor = System.Drawing.Color.Black
        Me.tbNoB.Name = "tbNoB"
        '
        'btSector15
        '
        resources.ApplyResources(Me.btSector15, "btSector15")
        Me.btSector15.Name = "btSector15"
        Me.btSector15.UseVisualStyleBackColor = True
        '
        'lbHonsuB
        '
        resources.ApplyResources(Me.lbHonsuB, "lbHonsuB")
        Me.lbHonsuB.BackColor = System.Drawing.Color.Transparent
        Me.lbHonsuB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbHonsuB.Name = "lbHonsuB"
        '
        'txSectorC15
        '
        Me.txSectorC15.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC15, "txSectorC15")
        Me.txSectorC15.Name = "txSectorC15"
        Me.txSectorC15.ReadOnly = True
        Me.txSectorC15.TabStop = False
        '
        'tbHonsuA
        '
        Me.tbHonsuA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbHonsuA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbHonsuA, "tbHonsuA")
        Me.tbHonsuA.ForeColor = System.Drawing.Color.Black
        Me.tbHonsuA.Name = "tbHonsuA"
        '
        'btSector14
        '
        resources.ApplyResources(Me.btSector14, "btSector14")
        Me.btSector14.Name = "btSector14"
        Me.btSector14.UseVisualStyleBackColor = True
        '
        'tbResultA
        '
        Me.tbResultA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbResultA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbResultA, "tbResultA")
        Me.tbResultA.ForeColor = System.Drawing.Color.Black
        Me.tbResultA.Name = "tbResultA"
        '
        'lbResult
        '
        resources.ApplyResources(Me.lbResult, "lbResult")
        Me.lbResult.BackColor = System.Drawing.Color.Transparent
        Me.lbResult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbResult.Name = "lbResult"
        '
        'txSectorC14
        '
        Me.txSectorC14.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC14, "txSectorC14")
        Me.txSectorC14.Name = "txSectorC14"
        Me.txSectorC14.ReadOnly = True
        Me.txSectorC14.TabStop = False
        '
        'tbNameA
        '
        Me.tbNameA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbNameA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbNameA, "tbNameA")
        Me.tbNameA.ForeColor = System.Drawing.Color.Black
        Me.tbNameA.Name = "tbNameA"
        '
        'txSectorC13
        '
        Me.txSectorC13.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC13, "txSectorC13")
        Me.txSectorC13.Name = "txSectorC13"
        Me.txSectorC13.ReadOnly = True
        Me.txSectorC13.TabStop = False
        '
        'lbName
        '
        resources.ApplyResources(Me.lbName, "lbName")
        Me.lbName.BackColor = System.Drawing.Color.Transparent
        Me.lbName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbName.Name = "lbName"
        '
        'txSectorB15
        '
        Me.txSectorB15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB15, "txSectorB15")
        Me.txSectorB15.Name = "txSectorB15"
        Me.txSectorB15.ReadOnly = True
        Me.txSectorB15.TabStop = False
        '
        'tbNoA
        '
        Me.tbNoA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbNoA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbNoA, "tbNoA")
        Me.tbNoA.ForeColor = System.Drawing.Color.Black
        Me.tbNoA.Name = "tbNoA"
        '
        'btSector13
        '
        resources.ApplyResources(Me.btSector13, "btSector13")
        Me.btSector13.Name = "btSector13"
        Me.btSector13.UseVisualStyleBackColor = True
        '
        'lbNo
        '
        resources.ApplyResources(Me.lbNo, "lbNo")
        Me.lbNo.BackColor = System.Drawing.Color.Transparent
        Me.lbNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbNo.Name = "lbNo"
        '
        'txSectorA15
        '
        Me.txSectorA15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA15, "txSectorA15")
        Me.txSectorA15.Name = "txSectorA15"
        Me.txSectorA15.ReadOnly = True
        Me.txSectorA15.TabStop = False
        '
        'btSector12
        '
        resources.ApplyResources(Me.btSector12, "btSector12")
        Me.btSector12.Name = "btSector12"
        Me.btSector12.UseVisualStyleBackColor = True
        '
        'txSectorB14
        '
        Me.txSectorB14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB14, "txSectorB14")
        Me.txSectorB14.Name = "txSectorB14"
        Me.txSectorB14.ReadOnly = True
        Me.txSectorB14.TabStop = False
        '
        'btSector11
        '
        resources.ApplyResources(Me.btSector11, "btSector11")
        Me.btSector11.Name = "btSector11"
        Me.btSector11.UseVisualStyleBackColor = True
        '
        'txSectorA14
        '
        Me.txSectorA14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA14, "txSectorA14")
        Me.txSectorA14.Name = "txSectorA14"
        Me.txSectorA14.ReadOnly = True
        Me.txSectorA14.TabStop = False
        '
        'txSectorB13
        '
        Me.txSectorB13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB13, "txSectorB13")
        Me.txSectorB13.Name = "txSectorB13"
        Me.txSectorB13.ReadOnly = True
        Me.txSectorB13.TabStop = False
        '
        'txSectorA13
        '
        Me.txSectorA13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA13, "txSectorA13")
        Me.txSectorA13.Name = "txSectorA13"
        Me.txSectorA13.ReadOnly = True
        Me.txSectorA13.TabStop = False
        '
        'lbHonsuA
        '
        resources.ApplyResources(Me.lbHonsuA, "lbHonsuA")
        Me.lbHonsuA.BackColor = System.Drawing.Color.Transparent
        Me.lbHonsuA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbHonsuA.Name = "lbHonsuA"
        '
        'btSector10
        '
        resources.ApplyResources(Me.btSector10, "btSector10")
        Me.btSector10.Name = "btSector10"
        Me.btSector10.UseVisualStyleBackColor = True
        '
        'txSectorC12
        '
        Me.txSectorC12.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC12, "txSectorC12")
        Me.txSectorC12.Name = "txSectorC12"
        Me.txSectorC12.ReadOnly = True
        Me.txSectorC12.TabStop = False
        '
        'txSectorC11
        '
        Me.txSectorC11.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC11, "txSectorC11")
        Me.txSectorC11.Name = "txSectorC11"
        Me.txSectorC11.ReadOnly = True
        Me.txSectorC11.TabStop = False
        '
        'txSectorC10
        '
        Me.txSectorC10.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC10, "txSectorC10")
        Me.txSectorC10.Name = "txSectorC10"
        Me.txSectorC10.ReadOnly = True
        Me.txSectorC10.TabStop = False
        '
        'txSectorB12
        '
        Me.txSectorB12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB12, "txSectorB12")
        Me.txSectorB12.Name = "txSectorB12"
        Me.txSectorB12.ReadOnly = True
        Me.txSectorB12.TabStop = False
        '
        'txSectorA12
        '
        Me.txSectorA12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA12, "txSectorA12")
        Me.txSectorA12.Name = "txSectorA12"
        Me.txSectorA12.ReadOnly = True
        Me.txSectorA12.TabStop = False
        '
        'txSectorB11
        '
        Me.txSectorB11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB11, "txSectorB11")
        Me.txSectorB11.Name = "txSectorB11"
        Me.txSectorB11.ReadOnly = True
        Me.txSectorB11.TabStop = False
        '
        'txSectorA11
        '
        Me.txSectorA11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA11, "txSectorA11")
        Me.txSectorA11.Name = "txSectorA11"
        Me.txSectorA11.ReadOnly = True
        Me.txSectorA11.TabStop = False
        '
        'txSectorB10
        '
        Me.txSectorB10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB10, "txSectorB10")
        Me.txSectorB10.Name = "txSectorB10"
        Me.txSectorB10.ReadOnly = True
        Me.txSectorB10.TabStop = False
        '
        'txSectorA10
        '
        Me.txSectorA10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA10, "txSectorA10")
        Me.txSectorA10.Name = "txSectorA10"
        Me.txSectorA10.ReadOnly = True
        Me.txSectorA10.TabStop = False
        '
        'txPointA18
        '
        Me.txPointA18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA18, "txPointA18")
        Me.txPointA18.Name = "txPointA18"
        '
        'txPointA17
        '
        Me.txPointA17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA17, "txPointA17")
        Me.txPointA17.Name = "txPointA17"
        '
        'txPointA10
        '
        Me.txPointA10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA10, "txPointA10")
        Me.txPointA10.Name = "txPointA10"
        '
        'txPointA16
        '
        Me.txPointA16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA16, "txPointA16")
        Me.txPointA16.Name = "txPointA16"
        '
        'txPointA15
        '
        Me.txPointA15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA15, "txPointA15")
        Me.txPointA15.Name = "txPointA15"
        '
        'txPointA11
        '
        Me.txPointA11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA11, "txPointA11")
        Me.txPointA11.Name = "txPointA11"
        '
        'txPointA14
        '
        Me.txPointA14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA14, "txPointA14")
        Me.txPointA14.Name = "txPointA14"
        '
        'txPointA12
        '
        Me.txPointA12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA12, "txPointA12")
        Me.txPointA12.Name = "txPointA12"
        '
        'txPointA13
        '
        Me.txPointA13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA13, "txPointA13")
        Me.txPointA13.Name = "txPointA13"
        '
        'txSectorC9
        '
        Me.txSectorC9.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC9, "txSectorC9")
        Me.txSectorC9.Name = "txSectorC9"
        Me.txSectorC9.ReadOnly = True
        Me.txSectorC9.TabStop = False
        '
        'txSectorC8
        '
        Me.txSectorC8.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC8, "txSectorC8")
        Me.txSectorC8.Name = "txSectorC8"
        Me.txSectorC8.ReadOnly = True
        Me.txSectorC8.TabStop = False
        '
        'txSectorC7
        '
        Me.txSectorC7.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC7, "txSectorC7")
        Me.txSectorC7.Name = "txSectorC7"
        Me.txSectorC7.ReadOnly = True
        Me.txSectorC7.TabStop = False
        '
        'txSectorB9
        '
        Me.txSectorB9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB9, "txSectorB9")
        Me.txSectorB9.Name = "txSectorB9"
        Me.txSectorB9.ReadOnly = True
        Me.txSectorB9.TabStop = False
        '
        'txSectorB8
        '
        Me.txSectorB8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB8, "txSectorB8")
        Me.txSectorB8.Name = "txSectorB8"
        Me.txSectorB8.ReadOnly = True
        Me.txSectorB8.TabStop = False
        '
        'txSectorB7
        '
        Me.txSectorB7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB7, "txSectorB7")
        Me.txSectorB7.Name = "txSectorB7"
        Me.txSectorB7.ReadOnly = True
        Me.txSectorB7.TabStop = False
        '
        'txSectorA9
        '
        Me.txSectorA9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA9, "txSectorA9")
        Me.txSectorA9.Name = "txSectorA9"
        Me.txSectorA9.ReadOnly = True
        Me.txSectorA9.TabStop = False
        '
        'txSectorA8
        '
        Me.txSectorA8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA8, "txSectorA8")
        Me.txSectorA8.Name = "txSectorA8"
        Me.txSectorA8.ReadOnly = True
        Me.txSectorA8.TabStop = False
        '
        'txSectorA7
        '
        Me.txSectorA7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA7, "txSectorA7")
        Me.txSectorA7.Name = "txSectorA7"
        Me.txSectorA7.ReadOnly = True
        Me.txSectorA7.TabStop = False
        '
        'txSectorC6
        '
        Me.txSectorC6.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC6, "txSectorC6")
        Me.txSectorC6.Name = "txSectorC6"
        Me.txSectorC6.ReadOnly = True
        Me.txSectorC6.TabStop = False
        '
        'txSectorC5
        '
        Me.txSectorC5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC5, "txSectorC5")
        Me.txSectorC5.Name = "txSectorC5"
        Me.txSectorC5.ReadOnly = True
        Me.txSectorC5.TabStop = False
        '
        'txSectorC4
        '
        Me.txSectorC4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC4, "txSectorC4")
        Me.txSectorC4.Name = "txSectorC4"
        Me.txSectorC4.ReadOnly = True
        Me.txSectorC4.TabStop = False
        '
        'txSectorB6
        '
        Me.txSectorB6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB6, "txSectorB6")
        Me.txSectorB6.Name = "txSectorB6"
        Me.txSectorB6.ReadOnly = True
        Me.txSectorB6.TabStop = False
        '
        'txSectorA6
        '
        Me.txSectorA6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA6, "txSectorA6")
        Me.txSectorA6.Name = "txSectorA6"
        Me.txSectorA6.ReadOnly = True
        Me.txSectorA6.TabStop = False
        '
        'txSectorB5
        '
        Me.txSectorB5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB5, "txSectorB5")
        Me.txSectorB5.Name = "txSectorB5"
        Me.txSectorB5.ReadOnly = True
        Me.txSectorB5.TabStop = False
        '
        'txSectorA5
        '
        Me.txSectorA5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA5, "txSectorA5")
        Me.txSectorA5.Name = "txSectorA5"
        Me.txSectorA5.ReadOnly = True
        Me.txSectorA5.TabStop = False
        '
        'txSectorB4
        '
        Me.txSectorB4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB4, "txSectorB4")
        Me.txSectorB4.Name = "txSectorB4"
        Me.txSectorB4.ReadOnly = True
        Me.txSectorB4.TabStop = False
        '
        'txSectorA4
        '
        Me.txSectorA4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA4, "txSectorA4")
        Me.txSectorA4.Name = "txSectorA4"
        Me.txSectorA4.ReadOnly = True
        Me.txSectorA4.TabStop = False
        '
        'txSectorC3
        '
        Me.txSectorC3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC3, "txSectorC3")
        Me.txSectorC3.Name = "txSectorC3"
        Me.txSectorC3.ReadOnly = True
        Me.txSectorC3.TabStop = False
        '
        'txSectorC2
        '
        Me.txSectorC2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC2, "txSectorC2")
        Me.txSectorC2.Name = "txSectorC2"
        Me.txSectorC2.ReadOnly = True
        Me.txSectorC2.TabStop = False
        '
        'txSectorC1
        '
        Me.txSectorC1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txSectorC1, "txSectorC1")
        Me.txSectorC1.Name = "txSectorC1"
        Me.txSectorC1.ReadOnly = True
        Me.txSectorC1.TabStop = False
        '
        'txSectorB3
        '
        Me.txSectorB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB3, "txSectorB3")
        Me.txSectorB3.Name = "txSectorB3"
        Me.txSectorB3.ReadOnly = True
        Me.txSectorB3.TabStop = False
        '
        'txSectorA3
        '
        Me.txSectorA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA3, "txSectorA3")
        Me.txSectorA3.Name = "txSectorA3"
        Me.txSectorA3.ReadOnly = True
        Me.txSectorA3.TabStop = False
        '
        'txSectorB2
        '
        Me.txSectorB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txSectorB2, "txSectorB2")
        Me.txSectorB2.Name = "txSectorB2"
        Me.txSectorB2.ReadOnly = True
        Me.txSectorB2.TabStop = False
        '
        'txSectorA2
        '
        Me.txSectorA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txSectorA2, "txSectorA2")
        Me.txSectorA2.Name = "txSectorA2"
        Me.txSectorA2.ReadOnly = True
        Me.txSectorA2.TabStop = False
        '
        'txSectorB1
        '
        Me.txSectorB1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        resources.ApplyResources(Me.txSectorB1, "txSectorB1")
        Me.txSectorB1.Name = "txSectorB1"
        Me.txSectorB1.ReadOnly = True
        Me.txSectorB1.TabStop = False
        '
        'txSectorA1
        '
        Me.txSectorA1.BackColor = System.Drawing.Color.LightPink
        resources.ApplyResources(Me.txSectorA1, "txSectorA1")
        Me.txSectorA1.Name = "txSectorA1"
        Me.txSectorA1.ReadOnly = True
        Me.txSectorA1.TabStop = False
        '
        'txPointA8
        '
        Me.txPointA8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA8, "txPointA8")
        Me.txPointA8.Name = "txPointA8"
        '
        'txPointA9
        '
        Me.txPointA9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA9, "txPointA9")
        Me.txPointA9.Name = "txPointA9"
        '
        'txPointA7
        '
        Me.txPointA7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA7, "txPointA7")
        Me.txPointA7.Name = "txPointA7"
        '
        'txPointA6
        '
        Me.txPointA6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA6, "txPointA6")
        Me.txPointA6.Name = "txPointA6"
        '
        'txPointA5
        '
        Me.txPointA5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA5, "txPointA5")
        Me.txPointA5.Name = "txPointA5"
        '
        'txPointA1
        '
        Me.txPointA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA1, "txPointA1")
        Me.txPointA1.Name = "txPointA1"
        '
        'txPointA4
        '
        Me.txPointA4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA4, "txPointA4")
        Me.txPointA4.Name = "txPointA4"
        '
        'txPointA2
        '
        Me.txPointA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA2, "txPointA2")
        Me.txPointA2.Name = "txPointA2"
        '
        'txPointA3
        '
        Me.txPointA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txPointA3, "txPointA3")
        Me.txPointA3.Name = "txPointA3"
        '
        'btSectorA9
        '
        Me.btSectorA9.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA9, "btSectorA9")
        Me.btSectorA9.ForeColor = System.Drawing.Color.White
        Me.btSectorA9.Name = "btSectorA9"
        Me.btSectorA9.UseVisualStyleBackColor = False
        '
        'btSectorB9
        '
        Me.btSectorB9.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB9, "btSectorB9")
        Me.btSectorB9.ForeColor = System.Drawing.Color.White
        Me.btSectorB9.Name = "btSectorB9"
        Me.btSectorB9.UseVisualStyleBackColor = False
        '
        'btSectorB8
        '
        Me.btSectorB8.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB8, "btSectorB8")
        Me.btSectorB8.ForeColor = System.Drawing.Color.White
        Me.btSectorB8.Name = "btSectorB8"
        Me.btSectorB8.UseVisualStyleBackColor = False
        '
        'btSectorB7
        '
        Me.btSectorB7.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB7, "btSectorB7")
        Me.btSectorB7.ForeColor = System.Drawing.Color.White
        Me.btSectorB7.Name = "btSectorB7"
        Me.btSectorB7.UseVisualStyleBackColor = False
        '
        'btSectorB6
        '
        Me.btSectorB6.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB6, "btSectorB6")
        Me.btSectorB6.ForeColor = System.Drawing.Color.White
        Me.btSectorB6.Name = "btSectorB6"
        Me.btSectorB6.UseVisualStyleBackColor = False
        '
        'btSectorB5
        '
        Me.btSectorB5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB5, "btSectorB5")
        Me.btSectorB5.ForeColor = System.Drawing.Color.White
        Me.btSectorB5.Name = "btSectorB5"
        Me.btSectorB5.UseVisualStyleBackColor = False
        '
        'btSectorB4
        '
        Me.btSectorB4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB4, "btSectorB4")
        Me.btSectorB4.ForeColor = System.Drawing.Color.White
        Me.btSectorB4.Name = "btSectorB4"
        Me.btSectorB4.UseVisualStyleBackColor = False
        '
        'btSectorB3
        '
        Me.btSectorB3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB3, "btSectorB3")
        Me.btSectorB3.ForeColor = System.Drawing.Color.White
        Me.btSectorB3.Name = "btSectorB3"
        Me.btSectorB3.UseVisualStyleBackColor = False
        '
        'btSectorB2
        '
        Me.btSectorB2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB2, "btSectorB2")
        Me.btSectorB2.ForeColor = System.Drawing.Color.White
        Me.btSectorB2.Name = "btSectorB2"
        Me.btSectorB2.UseVisualStyleBackColor = False
        '
        'btSectorB1
        '
        Me.btSectorB1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB1, "btSectorB1")
        Me.btSectorB1.ForeColor = System.Drawing.Color.White
        Me.btSectorB1.Name = "btSectorB1"
        Me.btSectorB1.UseVisualStyleBackColor = False
        '
        'btSectorB0
        '
        Me.btSectorB0.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB0, "btSectorB0")
        Me.btSectorB0.ForeColor = System.Drawing.Color.White
        Me.btSectorB0.Name = "btSectorB0"
        Me.btSectorB0.UseVisualStyleBackColor = False
        '
        'btPlusA1
        '
        Me.btPlusA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btPlusA1, "btPlusA1")
        Me.btPlusA1.ForeColor = System.Drawing.Color.White
        Me.btPlusA1.Name = "btPlusA1"
        Me.btPlusA1.UseVisualStyleBackColor = False
        '
        'btPlusA2
        '
        Me.btPlusA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btPlusA2, "btPlusA2")
        Me.btPlusA2.ForeColor = System.Drawing.Color.White
        Me.btPlusA2.Name = "btPlusA2"
        Me.btPlusA2.UseVisualStyleBackColor = False
        '
        'btPlusA3
        '
        Me.btPlusA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btPlusA3, "btPlusA3")
        Me.btPlusA3.ForeColor = System.Drawing.Color.White
        Me.btPlusA3.Name = "btPlusA3"
        Me.btPlusA3.UseVisualStyleBackColor = False
        '
        'btMinusA3
        '
        Me.btMinusA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btMinusA3, "btMinusA3")
        Me.btMinusA3.ForeColor = System.Drawing.Color.White
        Me.btMinusA3.Name = "btMinusA3"
        Me.btMinusA3.UseVisualStyleBackColor = False
        '
        'btMinusA2
        '
        Me.btMinusA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btMinusA2, "btMinusA2")
        Me.btMinusA2.ForeColor = System.Drawing.Color.White
        Me.btMinusA2.Name = "btMinusA2"
        Me.btMinusA2.UseVisualStyleBackColor = False
        '
        'btMinusA1
        '
        Me.btMinusA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btMinusA1, "btMinusA1")
        Me.btMinusA1.ForeColor = System.Drawing.Color.White
        Me.btMinusA1.Name = "btMinusA1"
        Me.btMinusA1.UseVisualStyleBackColor = False
        '
        'btLoadA
        '
        Me.btLoadA.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.btLoadA, "btLoadA")
        Me.btLoadA.ForeColor = System.Drawing.Color.DarkBlue
        Me.btLoadA.Name = "btLoadA"
        Me.btLoadA.UseVisualStyleBackColor = False
        '
        'btSaveA
        '
        Me.btSaveA.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.btSaveA, "btSaveA")
        Me.btSaveA.ForeColor = System.Drawing.Color.DarkRed
        Me.btSaveA.Name = "btSaveA"
        Me.btSaveA.UseVisualStyleBackColor = False
        '
        'cbSectorA
        '
        Me.cbSectorA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.cbSectorA, "cbSectorA")
        Me.cbSectorA.ForeColor = System.Drawing.Color.White
        Me.cbSectorA.FormattingEnabled = True
        Me.cbSectorA.Items.AddRange(New Object() {resources.GetString("cbSectorA.Items"), resources.GetString("cbSectorA.Items1"), resources.GetString("cbSectorA.Items2"), resources.GetString("cbSectorA.Items3"), resources.GetString("cbSectorA.Items4"), resources.GetString("cbSectorA.Items5"), resources.GetString("cbSectorA.Items6"), resources.GetString("cbSectorA.Items7"), resources.GetString("cbSectorA.Items8"), resources.GetString("cbSectorA.Items9"), resources.GetString("cbSectorA.Items10"), resources.GetString("cbSectorA.Items11"), resources.GetString("cbSectorA.Items12"), resources.GetString("cbSectorA.Items13"), resources.GetString("cbSectorA.Items14"), resources.GetString("cbSectorA.Items15"), resources.GetString("cbSectorA.Items16"), resources.GetString("cbSectorA.Items17"), resources.GetString("cbSectorA.Items18")})
        Me.cbSectorA.Name = "cbSectorA"
        '
        'btLoadB
        '
        Me.btLoadB.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.btLoadB, "btLoadB")
        Me.btLoadB.ForeColor = System.Drawing.Color.DarkBlue
        Me.btLoadB.Name = "btLoadB"
        Me.btLoadB.UseVisualStyleBackColor = False
        '
        'btSaveB
        '
        Me.btSaveB.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.btSaveB, "btSaveB")
        Me.btSaveB.ForeColor = System.Drawing.Color.DarkRed
        Me.btSaveB.Name = "btSaveB"
        Me.btSaveB.UseVisualStyleBackColor = False
        '
        'btPlusB6
        '
        Me.btPlusB6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btPlusB6, "btPlusB6")
        Me.btPlusB6.ForeColor = System.Drawing.Color.White
        Me.btPlusB6.Name = "btPlusB6"
        Me.btPlusB6.UseVisualStyleBackColor = False
        '
        'btMinusB3
        '
        Me.btMinusB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btMinusB3, "btMinusB3")
        Me.btMinusB3.ForeColor = System.Drawing.Color.White
        Me.btMinusB3.Name = "btMinusB3"
        Me.btMinusB3.UseVisualStyleBackColor = False
        '
        'btMinusB2
        '
        Me.btMinusB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btMinusB2, "btMinusB2")
        Me.btMinusB2.ForeColor = System.Drawing.Color.White
        Me.btMinusB2.Name = "btMinusB2"
        Me.btMinusB2.UseVisualStyleBackColor = False
        '
        'btMinusB1
        '
        Me.btMinusB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btMinusB1, "btMinusB1")
        Me.btMinusB1.ForeColor = System.Drawing.Color.White
        Me.btMinusB1.Name = "btMinusB1"
        Me.btMinusB1.UseVisualStyleBackColor = False
        '
        'btPlayB
        '
        Me.btPlayB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btPlayB, "btPlayB")
        Me.btPlayB.ForeColor = System.Drawing.Color.White
        Me.btPlayB.Name = "btPlayB"
        Me.btPlayB.UseVisualStyleBackColor = False
        '
        'btPlusB3
        '
        Me.btPlusB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btPlusB3, "btPlusB3")
        Me.btPlusB3.ForeColor = System.Drawing.Color.White
        Me.btPlusB3.Name = "btPlusB3"
        Me.btPlusB3.UseVisualStyleBackColor = False
        '
        'btPlusB4
        '
        Me.btPlusB4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btPlusB4, "btPlusB4")
        Me.btPlusB4.ForeColor = System.Drawing.Color.White
        Me.btPlusB4.Name = "btPlusB4"
        Me.btPlusB4.UseVisualStyleBackColor = False
        '
        'btPlusB2
        '
        Me.btPlusB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btPlusB2, "btPlusB2")
        Me.btPlusB2.ForeColor = System.Drawing.Color.White
        Me.btPlusB2.Name = "btPlusB2"
        Me.btPlusB2.UseVisualStyleBackColor = False
        '
        'btPlusB5
        '
        Me.btPlusB5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btPlusB5, "btPlusB5")
        Me.btPlusB5.ForeColor = System.Drawing.Color.White
        Me.btPlusB5.Name = "btPlusB5"
        Me.btPlusB5.UseVisualStyleBackColor = False
        '
        'btPlusB1
        '
        Me.btPlusB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btPlusB1, "btPlusB1")
        Me.btPlusB1.ForeColor = System.Drawing.Color.White
        Me.btPlusB1.Name = "btPlusB1"
        Me.btPlusB1.UseVisualStyleBackColor = False
        '
        'btMinusB4
        '
        Me.btMinusB4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btMinusB4, "btMinusB4")
        Me.btMinusB4.ForeColor = System.Drawing.Color.White
        Me.btMinusB4.Name = "btMinusB4"
        Me.btMinusB4.UseVisualStyleBackColor = False
        '
        'btMinusB5
        '
        Me.btMinusB5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btMinusB5, "btMinusB5")
        Me.btMinusB5.ForeColor = System.Drawing.Color.White
        Me.btMinusB5.Name = "btMinusB5"
        Me.btMinusB5.UseVisualStyleBackColor = False
        '
        'cbSectorB
        '
        Me.cbSectorB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.cbSectorB, "cbSectorB")
        Me.cbSectorB.ForeColor = System.Drawing.Color.White
        Me.cbSectorB.FormattingEnabled = True
        Me.cbSectorB.Items.AddRange(New Object() {resources.GetString("cbSectorB.Items"), resources.GetString("cbSectorB.Items1"), resources.GetString("cbSectorB.Items2"), resources.GetString("cbSectorB.Items3"), resources.GetString("cbSectorB.Items4"), resources.GetString("cbSectorB.Items5"), resources.GetString("cbSectorB.Items6"), resources.GetString("cbSectorB.Items7"), resources.GetString("cbSectorB.Items8"), resources.GetString("cbSectorB.Items9"), resources.GetString("cbSectorB.Items10"), resources.GetString("cbSectorB.Items11"), resources.GetString("cbSectorB.Items12"), resources.GetString("cbSectorB.Items13"), resources.GetString("cbSectorB.Items14"), resources.GetString("cbSectorB.Items15"), resources.GetString("cbSectorB.Items16"), resources.GetString("cbSectorB.Items17"), resources.GetString("cbSectorB.Items18")})
        Me.cbSectorB.Name = "cbSectorB"
        '
        'btSetB
        '
        Me.btSetB.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btSetB, "btSetB")
        Me.btSetB.ForeColor = System.Drawing.Color.White
        Me.btSetB.Name = "btSetB"
        Me.btSetB.UseVisualStyleBackColor = False
        '
        'txTimerB
        '
        Me.txTimerB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txTimerB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txTimerB, "txTimerB")
        Me.txTimerB.ForeColor = System.Drawing.Color.White
        Me.txTimerB.Name = "txTimerB"
        Me.txTimerB.ReadOnly = True
        Me.txTimerB.TabStop = False
        '
        'miFile
        '
        Me.miFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFileMTS, Me.ToolStripSeparator1, Me.miFileEnd})
        Me.miFile.ForeColor = System.Drawing.Color.White
        Me.miFile.Name = "miFile"
        resources.ApplyResources(Me.miFile, "miFile")
        '
        'miFileMTS
        '
        Me.miFileMTS.Name = "miFileMTS"
        resources.ApplyResources(Me.miFileMTS, "miFileMTS")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'miFileEnd
        '
        Me.miFileEnd.Name = "miFileEnd"
        resources.ApplyResources(Me.miFileEnd, "miFileEnd")
        '
        'miSetting
        '
        Me.miSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miSettingTimeSheet, Me.ToolStripSeparator3, Me.miSettingCompMgmt, Me.miSettingOption})
        Me.miSetting.ForeColor = System.Drawing.Color.White
        Me.miSetting.Name = "miSetting"
        resources.ApplyResources(Me.miSetting, "miSetting")
        '
        'miSettingTimeSheet
        '
        Me.miSettingTimeSheet.Name = "miSettingTimeSheet"
        resources.ApplyResources(Me.miSettingTimeSheet, "miSettingTimeSheet")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'miSettingOption
        '
        Me.miSettingOption.Name = "miSettingOption"
        resources.ApplyResources(Me.miSettingOption, "miSettingOption")
        '
        'msMain
        '
        Me.msMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.msMain, "msMain")
        Me.msMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFile, Me.miDisplay, Me.miSetting, Me.miHelp})
        Me.msMain.Name = "msMain"
        '
        'miDisplay
        '
        Me.miDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDisplayDef, Me.miDisplayMin, Me.miDisplayMax})
        Me.miDisplay.ForeColor = System.Drawing.Color.White
        Me.miDisplay.Name = "miDisplay"
        resources.ApplyResources(Me.miDisplay, "miDisplay")
        '
        'miDisplayDef
        '
        Me.miDisplayDef.Name = "miDisplayDef"
        resources.ApplyResources(Me.miDisplayDef, "miDisplayDef")
        '
        'miDisplayMin
        '
        Me.miDisplayMin.Name = "miDisplayMin"
        resources.ApplyResources(Me.miDisplayMin, "miDisplayMin")
        '
        'miDisplayMax
        '
        Me.miDisplayMax.Name = "miDisplayMax"
        resources.ApplyResources(Me.miDisplayMax, "miDisplayMax")
        '
        'miHelp
        '
        Me.miHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miHelpMnual, Me.ToolStripSeparator2, Me.miHelpAuth})
        Me.miHelp.ForeColor = System.Drawing.Color.White
        Me.miHelp.Name = "miHelp"
        resources.ApplyResources(Me.miHelp, "miHelp")
        '
        'miHelpMnual
        '
        Me.miHelpMnual.Name = "miHelpMnual"
        resources.ApplyResources(Me.miHelpMnual, "miHelpMnual")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'miHelpAuth
        '
        Me.miHelpAuth.Name = "miHelpAuth"
        resources.ApplyResources(Me.miHelpAuth, "miHelpAuth")
        '
        'btMinusB6
        '
        Me.btMinusB6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btMinusB6, "btMinusB6")
        Me.btMinusB6.ForeColor = System.Drawing.Color.White
        Me.btMinusB6.Name = "btMinusB6"
        Me.btMinusB6.UseVisualStyleBackColor = False
        '
        'dtpFolderDate
        '
        resources.ApplyResources(Me.dtpFolderDate, "dtpFolderDate")
        Me.dtpFolderDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFolderDate.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.dtpFolderDate.MinDate = New Date(2013, 1, 1, 0, 0, 0, 0)
        Me.dtpFolderDate.Name = "dtpFolderDate"
        Me.dtpFolderDate.Value = New Date(2016, 2, 1, 0, 0, 0, 0)
        '
        'txEventTitle
        '
        Me.txEventTitle.BackColor = System.Drawing.Color.White
        Me.txEventTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txEventTitle, "txEventTitle")
        Me.txEventTitle.ForeColor = System.Drawing.Color.Black
        Me.txEventTitle.Name = "txEventTitle"
        '
        'btSectorA18
        '
        Me.btSectorA18.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA18, "btSectorA18")
        Me.btSectorA18.ForeColor = System.Drawing.Color.White
        Me.btSectorA18.Name = "btSectorA18"
        Me.btSectorA18.UseVisualStyleBackColor = False
        '
        'btSectorA10
        '
        Me.btSectorA10.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA10, "btSectorA10")
        Me.btSectorA10.ForeColor = System.Drawing.Color.White
        Me.btSectorA10.Name = "btSectorA10"
        Me.btSectorA10.UseVisualStyleBackColor = False
        '
        'btSectorA11
        '
        Me.btSectorA11.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA11, "btSectorA11")
        Me.btSectorA11.ForeColor = System.Drawing.Color.White
        Me.btSectorA11.Name = "btSectorA11"
        Me.btSectorA11.UseVisualStyleBackColor = False
        '
        'btSectorA12
        '
        Me.btSectorA12.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA12, "btSectorA12")
        Me.btSectorA12.ForeColor = System.Drawing.Color.White
        Me.btSectorA12.Name = "btSectorA12"
        Me.btSectorA12.UseVisualStyleBackColor = False
        '
        'btSectorA13
        '
        Me.btSectorA13.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA13, "btSectorA13")
        Me.btSectorA13.ForeColor = System.Drawing.Color.White
        Me.btSectorA13.Name = "btSectorA13"
        Me.btSectorA13.UseVisualStyleBackColor = False
        '
        'btSectorA14
        '
        Me.btSectorA14.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA14, "btSectorA14")
        Me.btSectorA14.ForeColor = System.Drawing.Color.White
        Me.btSectorA14.Name = "btSectorA14"
        Me.btSectorA14.UseVisualStyleBackColor = False
        '
        'btSectorA15
        '
        Me.btSectorA15.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA15, "btSectorA15")
        Me.btSectorA15.ForeColor = System.Drawing.Color.White
        Me.btSectorA15.Name = "btSectorA15"
        Me.btSectorA15.UseVisualStyleBackColor = False
        '
        'btSectorA16
        '
        Me.btSectorA16.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA16, "btSectorA16")
        Me.btSectorA16.ForeColor = System.Drawing.Color.White
        Me.btSectorA16.Name = "btSectorA16"
        Me.btSectorA16.UseVisualStyleBackColor = False
        '
        'btSectorA17
        '
        Me.btSectorA17.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorA17, "btSectorA17")
        Me.btSectorA17.ForeColor = System.Drawing.Color.White
        Me.btSectorA17.Name = "btSectorA17"
        Me.btSectorA17.UseVisualStyleBackColor = False
        '
        'btSectorB11
        '
        Me.btSectorB11.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB11, "btSectorB11")
        Me.btSectorB11.ForeColor = System.Drawing.Color.White
        Me.btSectorB11.Name = "btSectorB11"
        Me.btSectorB11.UseVisualStyleBackColor = False
        '
        'btSectorB10
        '
        Me.btSectorB10.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB10, "btSectorB10")
        Me.btSectorB10.ForeColor = System.Drawing.Color.White
        Me.btSectorB10.Name = "btSectorB10"
        Me.btSectorB10.UseVisualStyleBackColor = False
        '
        'btSectorB18
        '
        Me.btSectorB18.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB18, "btSectorB18")
        Me.btSectorB18.ForeColor = System.Drawing.Color.White
        Me.btSectorB18.Name = "btSectorB18"
        Me.btSectorB18.UseVisualStyleBackColor = False
        '
        'btSectorB17
        '
        Me.btSectorB17.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB17, "btSectorB17")
        Me.btSectorB17.ForeColor = System.Drawing.Color.White
        Me.btSectorB17.Name = "btSectorB17"
        Me.btSectorB17.UseVisualStyleBackColor = False
        '
        'btSectorB12
        '
        Me.btSectorB12.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB12, "btSectorB12")
        Me.btSectorB12.ForeColor = System.Drawing.Color.White
        Me.btSectorB12.Name = "btSectorB12"
        Me.btSectorB12.UseVisualStyleBackColor = False
        '
        'btSectorB16
        '
        Me.btSectorB16.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB16, "btSectorB16")
        Me.btSectorB16.ForeColor = System.Drawing.Color.White
        Me.btSectorB16.Name = "btSectorB16"
        Me.btSectorB16.UseVisualStyleBackColor = False
        '
        'btSectorB13
        '
        Me.btSectorB13.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB13, "btSectorB13")
        Me.btSectorB13.ForeColor = System.Drawing.Color.White
        Me.btSectorB13.Name = "btSectorB13"
        Me.btSectorB13.UseVisualStyleBackColor = False
        '
        'btSectorB15
        '
        Me.btSectorB15.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB15, "btSectorB15")
        Me.btSectorB15.ForeColor = System.Drawing.Color.White
        Me.btSectorB15.Name = "btSectorB15"
        Me.btSectorB15.UseVisualStyleBackColor = False
        '
        'btSectorB14
        '
        Me.btSectorB14.BackColor = System.Drawing.SystemColors.ButtonHighlight
        resources.ApplyResources(Me.btSectorB14, "btSectorB14")
        Me.btSectorB14.ForeColor = System.Drawing.Color.White
        Me.btSectorB14.Name = "btSectorB14"
        Me.btSectorB14.UseVisualStyleBackColor = False
        '
        'btClearA
        '
        Me.btClearA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.btClearA, "btClearA")
        Me.btClearA.ForeColor = System.Drawing.Color.White
        Me.btClearA.Name = "btClearA"
        Me.btClearA.UseVisualStyleBackColor = False
        '
        'btClearB
        '
        Me.btClearB.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.btClearB, "btClearB")
        Me.btClearB.ForeColor = System.Drawing.Color.White
        Me.btClearB.Name = "btClearB"
        Me.btClearB.UseVisualStyleBackColor = False
        '
        'btSetAB
        '
        Me.btSetAB.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.btSetAB, "btSetAB")
        Me.btSetAB.ForeColor = System.Drawing.Color.White
        Me.btSetAB.Name = "btSetAB"
        Me.btSetAB.UseVisualStyleBackColor = False
        '
        'pnControlerAB
        '
        Me.pnControlerAB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnControlerAB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnControlerAB.Controls.Add(Me.btBackVideoAB)
        Me.pnControlerAB.Controls.Add(Me.btMinus3)
        Me.pnControlerAB.Controls.Add(Me.btSetAB)
        Me.pnControlerAB.Controls.Add(Me.btMinus6)
        Me.pnControlerAB.Controls.Add(Me.btMinus5)
        Me.pnControlerAB.Controls.Add(Me.btPlus3)
        Me.pnControlerAB.Controls.Add(Me.btMinus4)
        Me.pnControlerAB.Controls.Add(Me.btMinus2)
        Me.pnControlerAB.Controls.Add(Me.btPlus6)
        Me.pnControlerAB.Controls.Add(Me.btPlus2)
        Me.pnControlerAB.Controls.Add(Me.btMinus1)
        Me.pnControlerAB.Controls.Add(Me.btPlus5)
        Me.pnControlerAB.Controls.Add(Me.btPlus4)
        Me.pnControlerAB.Controls.Add(Me.btPlus1)
        Me.pnControlerAB.Controls.Add(Me.rbSpeed4)
        Me.pnControlerAB.Controls.Add(Me.rbSpeed3)
        Me.pnControlerAB.Controls.Add(Me.rbSpeed2)
        Me.pnControlerAB.Controls.Add(Me.rbSpeed1)
        Me.pnControlerAB.Controls.Add(Me.btPlay)
        Me.pnControlerAB.Controls.Add(Me.Label55)
        Me.pnControlerAB.Controls.Add(Me.Label56)
        Me.pnControlerAB.Controls.Add(Me.Label57)
        Me.pnControlerAB.Controls.Add(Me.Label58)
        Me.pnControlerAB.Controls.Add(Me.Label59)
        Me.pnControlerAB.Controls.Add(Me.Label60)
        Me.pnControlerAB.Controls.Add(Me.Label61)
        Me.pnControlerAB.Controls.Add(Me.Label62)
        Me.pnControlerAB.Controls.Add(Me.Label63)
        Me.pnControlerAB.Controls.Add(Me.Label64)
        Me.pnControlerAB.Controls.Add(Me.Label65)
        Me.pnControlerAB.Controls.Add(Me.Label66)
        resources.ApplyResources(Me.pnControlerAB, "pnControlerAB")
        Me.pnControlerAB.Name = "pnControlerAB"
        '
        'btBackVideoAB
        '
        Me.btBackVideoAB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.btBackVideoAB, "btBackVideoAB")
        Me.btBackVideoAB.ForeColor = System.Drawing.Color.Silver
        Me.btBackVideoAB.Name = "btBackVideoAB"
        Me.btBackVideoAB.Tag = ""
        Me.btBackVideoAB.UseVisualStyleBackColor = False
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Name = "Label55"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Name = "Label58"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Name = "Label59"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Name = "Label60"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Name = "Label61"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        '
        'pnControlerB
        '
        Me.pnControlerB.BackColor = System.Drawing.Color.SteelBlue
        Me.pnControlerB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnControlerB.Controls.Add(Me.btBackVideoB)
        Me.pnControlerB.Controls.Add(Me.btMinusB6)
        Me.pnControlerB.Controls.Add(Me.btSetB)
        Me.pnControlerB.Controls.Add(Me.cbSectorB)
        Me.pnControlerB.Controls.Add(Me.btMinusB1)
        Me.pnControlerB.Controls.Add(Me.btMinusB2)
        Me.pnControlerB.Controls.Add(Me.btMinusB3)
        Me.pnControlerB.Controls.Add(Me.btPlusB6)
        Me.pnControlerB.Controls.Add(Me.btMinusB4)
        Me.pnControlerB.Controls.Add(Me.btMinusB5)
        Me.pnControlerB.Controls.Add(Me.btPlusB4)
        Me.pnControlerB.Controls.Add(Me.btPlusB5)
        Me.pnControlerB.Controls.Add(Me.btPlusB3)
        Me.pnControlerB.Controls.Add(Me.btPlayB)
        Me.pnControlerB.Controls.Add(Me.btPlusB2)
        Me.pnControlerB.Controls.Add(Me.btPlusB1)
        Me.pnControlerB.Controls.Add(Me.lbPlusB5)
        Me.pnControlerB.Controls.Add(Me.lbPlusB3)
        Me.pnControlerB.Controls.Add(Me.lbPlusB6)
        Me.pnControlerB.Controls.Add(Me.lbPlusB4)
        Me.pnControlerB.Controls.Add(Me.lbPlusB1)
        Me.pnControlerB.Controls.Add(Me.lbPlusB2)
        Me.pnControlerB.Controls.Add(Me.lbMinusB6)
        Me.pnControlerB.Controls.Add(Me.lbMinusB4)
        Me.pnControlerB.Controls.Add(Me.lbMinusB2)
        Me.pnControlerB.Controls.Add(Me.lbMinusB5)
        Me.pnControlerB.Controls.Add(Me.lbMinusB3)
        Me.pnControlerB.Controls.Add(Me.lbMinusB1)
        resources.ApplyResources(Me.pnControlerB, "pnControlerB")
        Me.pnControlerB.Name = "pnControlerB"
        '
        'btBackVideoB
        '
        Me.btBackVideoB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.btBackVideoB, "btBackVideoB")
        Me.btBackVideoB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btBackVideoB.Name = "btBackVideoB"
        Me.btBackVideoB.Tag = ""
        Me.btBackVideoB.UseVisualStyleBackColor = False
        '
        'lbPlusB5
        '
        resources.ApplyResources(Me.lbPlusB5, "lbPlusB5")
        Me.lbPlusB5.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbPlusB5.Name = "lbPlusB5"
        '
        'lbPlusB3
        '
        resources.ApplyResources(Me.lbPlusB3, "lbPlusB3")
        Me.lbPlusB3.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbPlusB3.Name = "lbPlusB3"
        '
        'lbPlusB6
        '
        resources.ApplyResources(Me.lbPlusB6, "lbPlusB6")
        Me.lbPlusB6.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbPlusB6.Name = "lbPlusB6"
        '
        'lbPlusB4
        '
        resources.ApplyResources(Me.lbPlusB4, "lbPlusB4")
        Me.lbPlusB4.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbPlusB4.Name = "lbPlusB4"
        '
        'lbPlusB1
        '
        resources.ApplyResources(Me.lbPlusB1, "lbPlusB1")
        Me.lbPlusB1.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbPlusB1.Name = "lbPlusB1"
        '
        'lbPlusB2
        '
        resources.ApplyResources(Me.lbPlusB2, "lbPlusB2")
        Me.lbPlusB2.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbPlusB2.Name = "lbPlusB2"
        '
        'lbMinusB6
        '
        resources.ApplyResources(Me.lbMinusB6, "lbMinusB6")
        Me.lbMinusB6.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbMinusB6.Name = "lbMinusB6"
        '
        'lbMinusB4
        '
        resources.ApplyResources(Me.lbMinusB4, "lbMinusB4")
        Me.lbMinusB4.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbMinusB4.Name = "lbMinusB4"
        '
        'lbMinusB2
        '
        resources.ApplyResources(Me.lbMinusB2, "lbMinusB2")
        Me.lbMinusB2.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbMinusB2.Name = "lbMinusB2"
        '
        'lbMinusB5
        '
        resources.ApplyResources(Me.lbMinusB5, "lbMinusB5")
        Me.lbMinusB5.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbMinusB5.Name = "lbMinusB5"
        '
        'lbMinusB3
        '
        resources.ApplyResources(Me.lbMinusB3, "lbMinusB3")
        Me.lbMinusB3.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbMinusB3.Name = "lbMinusB3"
        '
        'lbMinusB1
        '
        resources.ApplyResources(Me.lbMinusB1, "lbMinusB1")
        Me.lbMinusB1.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbMinusB1.Name = "lbMinusB1"
        '
        'tbFileNameB
        '
        Me.tbFileNameB.BackColor = System.Drawing.Color.DarkGray
        Me.tbFileNameB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbFileNameB, "tbFileNameB")
        Me.tbFileNameB.ForeColor = System.Drawing.Color.Black
        Me.tbFileNameB.Name = "tbFileNameB"
        Me.tbFileNameB.ReadOnly = True
        '
        'btSelectVideoB
        '
        Me.btSelectVideoB.BackColor = System.Drawing.Color.LightSeaGreen
        resources.ApplyResources(Me.btSelectVideoB, "btSelectVideoB")
        Me.btSelectVideoB.ForeColor = System.Drawing.Color.Black
        Me.btSelectVideoB.Name = "btSelectVideoB"
        Me.btSelectVideoB.UseVisualStyleBackColor = False
        '
        'pnControlerA
        '
        Me.pnControlerA.BackColor = System.Drawing.Color.IndianRed
        Me.pnControlerA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnControlerA.Controls.Add(Me.btBackVideoA)
        Me.pnControlerA.Controls.Add(Me.btPlusA6)
        Me.pnControlerA.Controls.Add(Me.btMinusA3)
        Me.pnControlerA.Controls.Add(Me.btMinusA2)
        Me.pnControlerA.Controls.Add(Me.btMinusA1)
        Me.pnControlerA.Controls.Add(Me.btPlayA)
        Me.pnControlerA.Controls.Add(Me.btPlusA3)
        Me.pnControlerA.Controls.Add(Me.btPlusA4)
        Me.pnControlerA.Controls.Add(Me.btPlusA2)
        Me.pnControlerA.Controls.Add(Me.cbSectorA)
        Me.pnControlerA.Controls.Add(Me.btPlusA5)
        Me.pnControlerA.Controls.Add(Me.btPlusA1)
        Me.pnControlerA.Controls.Add(Me.btMinusA4)
        Me.pnControlerA.Controls.Add(Me.btMinusA6)
        Me.pnControlerA.Controls.Add(Me.btMinusA5)
        Me.pnControlerA.Controls.Add(Me.btSetA)
        Me.pnControlerA.Controls.Add(Me.lbPlusA5)
        Me.pnControlerA.Controls.Add(Me.lbPlusA3)
        Me.pnControlerA.Controls.Add(Me.lbPlusA6)
        Me.pnControlerA.Controls.Add(Me.lbPlusA4)
        Me.pnControlerA.Controls.Add(Me.lbPlusA1)
        Me.pnControlerA.Controls.Add(Me.lbPlusA2)
        Me.pnControlerA.Controls.Add(Me.lbMinusA6)
        Me.pnControlerA.Controls.Add(Me.lbMinusA4)
        Me.pnControlerA.Controls.Add(Me.lbMinusA2)
        Me.pnControlerA.Controls.Add(Me.lbMinusA5)
        Me.pnControlerA.Controls.Add(Me.lbMinusA3)
        Me.pnControlerA.Controls.Add(Me.lbMinusA1)
        resources.ApplyResources(Me.pnControlerA, "pnControlerA")
        Me.pnControlerA.Name = "pnControlerA"
        '
        'btBackVideoA
        '
        Me.btBackVideoA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.btBackVideoA, "btBackVideoA")
        Me.btBackVideoA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btBackVideoA.Name = "btBackVideoA"
        Me.btBackVideoA.Tag = ""
        Me.btBackVideoA.UseVisualStyleBackColor = False
        '
        'lbPlusA5
        '
        resources.ApplyResources(Me.lbPlusA5, "lbPlusA5")
        Me.lbPlusA5.ForeColor = System.Drawing.Color.DarkRed
        Me.lbPlusA5.Name = "lbPlusA5"
        '
        'lbPlusA3
        '
        resources.ApplyResources(Me.lbPlusA3, "lbPlusA3")
        Me.lbPlusA3.ForeColor = System.Drawing.Color.DarkRed
        Me.lbPlusA3.Name = "lbPlusA3"
        '
        'lbPlusA6
        '
        resources.ApplyResources(Me.lbPlusA6, "lbPlusA6")
        Me.lbPlusA6.ForeColor = System.Drawing.Color.DarkRed
        Me.lbPlusA6.Name = "lbPlusA6"
        '
        'lbPlusA4
        '
        resources.ApplyResources(Me.lbPlusA4, "lbPlusA4")
        Me.lbPlusA4.ForeColor = System.Drawing.Color.DarkRed
        Me.lbPlusA4.Name = "lbPlusA4"
        '
        'lbPlusA1
        '
        resources.ApplyResources(Me.lbPlusA1, "lbPlusA1")
        Me.lbPlusA1.ForeColor = System.Drawing.Color.DarkRed
        Me.lbPlusA1.Name = "lbPlusA1"
        '
        'lbPlusA2
        '
        resources.ApplyResources(Me.lbPlusA2, "lbPlusA2")
        Me.lbPlusA2.ForeColor = System.Drawing.Color.DarkRed
        Me.lbPlusA2.Name = "lbPlusA2"
        '
        'lbMinusA6
        '
        resources.ApplyResources(Me.lbMinusA6, "lbMinusA6")
        Me.lbMinusA6.ForeColor = System.Drawing.Color.DarkRed
        Me.lbMinusA6.Name = "lbMinusA6"
        '
        'lbMinusA4
        '
        resources.ApplyResources(Me.lbMinusA4, "lbMinusA4")
        Me.lbMinusA4.ForeColor = System.Drawing.Color.DarkRed
        Me.lbMinusA4.Name = "lbMinusA4"
        '
        'lbMinusA2
        '
        resources.ApplyResources(Me.lbMinusA2, "lbMinusA2")
        Me.lbMinusA2.ForeColor = System.Drawing.Color.DarkRed
        Me.lbMinusA2.Name = "lbMinusA2"
        '
        'lbMinusA5
        '
        resources.ApplyResources(Me.lbMinusA5, "lbMinusA5")
        Me.lbMinusA5.ForeColor = System.Drawing.Color.DarkRed
        Me.lbMinusA5.Name = "lbMinusA5"
        '
        'lbMinusA3
        '
        resources.ApplyResources(Me.lbMinusA3, "lbMinusA3")
        Me.lbMinusA3.ForeColor = System.Drawing.Color.DarkRed
        Me.lbMinusA3.Name = "lbMinusA3"
        '
        'lbMinusA1
        '
        resources.ApplyResources(Me.lbMinusA1, "lbMinusA1")
        Me.lbMinusA1.ForeColor = System.Drawing.Color.DarkRed
        Me.lbMinusA1.Name = "lbMinusA1"
        '
        'tbFileNameA
        '
        Me.tbFileNameA.BackColor = System.Drawing.Color.DarkGray
        Me.tbFileNameA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbFileNameA, "tbFileNameA")
        Me.tbFileNameA.ForeColor = System.Drawing.Color.Black
        Me.tbFileNameA.Name = "tbFileNameA"
        Me.tbFileNameA.ReadOnly = True
        '
        'btSelectVideoA
        '
        Me.btSelectVideoA.BackColor = System.Drawing.Color.OrangeRed
        resources.ApplyResources(Me.btSelectVideoA, "btSelectVideoA")
        Me.btSelectVideoA.ForeColor = System.Drawing.Color.Black
        Me.btSelectVideoA.Name = "btSelectVideoA"
        Me.btSelectVideoA.UseVisualStyleBackColor = False
        '
        'tbOndoA
        '
        Me.tbOndoA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.tbOndoA, "tbOndoA")
        Me.tbOndoA.ForeColor = System.Drawing.Color.White
        Me.tbOndoA.Name = "tbOndoA"
        '
        'cbRomenA
        '
        Me.cbRomenA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.cbRomenA, "cbRomenA")
        Me.cbRomenA.ForeColor = System.Drawing.Color.White
        Me.cbRomenA.FormattingEnabled = True
        Me.cbRomenA.Items.AddRange(New Object() {resources.GetString("cbRomenA.Items"), resources.GetString("cbRomenA.Items1"), resources.GetString("cbRomenA.Items2")})
        Me.cbRomenA.Name = "cbRomenA"
        '
        'lbRomenA
        '
        resources.ApplyResources(Me.lbRomenA, "lbRomenA")
        Me.lbRomenA.BackColor = System.Drawing.Color.IndianRed
        Me.lbRomenA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbRomenA.Name = "lbRomenA"
        '
        'tbJuniA
        '
        Me.tbJuniA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.tbJuniA, "tbJuniA")
        Me.tbJuniA.ForeColor = System.Drawing.Color.White
        Me.tbJuniA.Name = "tbJuniA"
        '
        'lbJuniA
        '
        resources.ApplyResources(Me.lbJuniA, "lbJuniA")
        Me.lbJuniA.BackColor = System.Drawing.Color.IndianRed
        Me.lbJuniA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbJuniA.Name = "lbJuniA"
        '
        'lbMemoA
        '
        resources.ApplyResources(Me.lbMemoA, "lbMemoA")
        Me.lbMemoA.BackColor = System.Drawing.Color.IndianRed
        Me.lbMemoA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbMemoA.Name = "lbMemoA"
        '
        'tbMemoA
        '
        Me.tbMemoA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.tbMemoA, "tbMemoA")
        Me.tbMemoA.ForeColor = System.Drawing.Color.White
        Me.tbMemoA.Name = "tbMemoA"
        '
        'tbFrontA
        '
        Me.tbFrontA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.tbFrontA, "tbFrontA")
        Me.tbFrontA.ForeColor = System.Drawing.Color.White
        Me.tbFrontA.Name = "tbFrontA"
        '
        'tbRearA
        '
        Me.tbRearA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.tbRearA, "tbRearA")
        Me.tbRearA.ForeColor = System.Drawing.Color.White
        Me.tbRearA.Name = "tbRearA"
        '
        'lbFrontA
        '
        resources.ApplyResources(Me.lbFrontA, "lbFrontA")
        Me.lbFrontA.BackColor = System.Drawing.Color.IndianRed
        Me.lbFrontA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbFrontA.Name = "lbFrontA"
        '
        'lbRearA
        '
        resources.ApplyResources(Me.lbRearA, "lbRearA")
        Me.lbRearA.BackColor = System.Drawing.Color.IndianRed
        Me.lbRearA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbRearA.Name = "lbRearA"
        '
        'lbRearB
        '
        resources.ApplyResources(Me.lbRearB, "lbRearB")
        Me.lbRearB.BackColor = System.Drawing.Color.SteelBlue
        Me.lbRearB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbRearB.Name = "lbRearB"
        '
        'lbFrontB
        '
        resources.ApplyResources(Me.lbFrontB, "lbFrontB")
        Me.lbFrontB.BackColor = System.Drawing.Color.SteelBlue
        Me.lbFrontB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbFrontB.Name = "lbFrontB"
        '
        'tbRearB
        '
        Me.tbRearB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.tbRearB, "tbRearB")
        Me.tbRearB.ForeColor = System.Drawing.Color.White
        Me.tbRearB.Name = "tbRearB"
        '
        'tbFrontB
        '
        Me.tbFrontB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.tbFrontB, "tbFrontB")
        Me.tbFrontB.ForeColor = System.Drawing.Color.White
        Me.tbFrontB.Name = "tbFrontB"
        '
        'tbMemoB
        '
        Me.tbMemoB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.tbMemoB, "tbMemoB")
        Me.tbMemoB.ForeColor = System.Drawing.Color.White
        Me.tbMemoB.Name = "tbMemoB"
        '
        'lbMemoB
        '
        resources.ApplyResources(Me.lbMemoB, "lbMemoB")
        Me.lbMemoB.BackColor = System.Drawing.Color.SteelBlue
        Me.lbMemoB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbMemoB.Name = "lbMemoB"
        '
        'lbJuniB
        '
        resources.ApplyResources(Me.lbJuniB, "lbJuniB")
        Me.lbJuniB.BackColor = System.Drawing.Color.SteelBlue
        Me.lbJuniB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbJuniB.Name = "lbJuniB"
        '
        'tbJuniB
        '
        Me.tbJuniB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.tbJuniB, "tbJuniB")
        Me.tbJuniB.ForeColor = System.Drawing.Color.White
        Me.tbJuniB.Name = "tbJuniB"
        '
        'lbRomenB
        '
        resources.ApplyResources(Me.lbRomenB, "lbRomenB")
        Me.lbRomenB.BackColor = System.Drawing.Color.SteelBlue
        Me.lbRomenB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbRomenB.Name = "lbRomenB"
        '
        'cbRomenB
        '
        Me.cbRomenB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.cbRomenB, "cbRomenB")
        Me.cbRomenB.ForeColor = System.Drawing.Color.White
        Me.cbRomenB.FormattingEnabled = True
        Me.cbRomenB.Items.AddRange(New Object() {resources.GetString("cbRomenB.Items"), resources.GetString("cbRomenB.Items1"), resources.GetString("cbRomenB.Items2")})
        Me.cbRomenB.Name = "cbRomenB"
        '
        'tbOndoB
        '
        Me.tbOndoB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.tbOndoB, "tbOndoB")
        Me.tbOndoB.ForeColor = System.Drawing.Color.White
        Me.tbOndoB.Name = "tbOndoB"
        '
        'lbSettingB
        '
        resources.ApplyResources(Me.lbSettingB, "lbSettingB")
        Me.lbSettingB.BackColor = System.Drawing.Color.SteelBlue
        Me.lbSettingB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbSettingB.Name = "lbSettingB"
        '
        'lbSettingA
        '
        resources.ApplyResources(Me.lbSettingA, "lbSettingA")
        Me.lbSettingA.BackColor = System.Drawing.Color.IndianRed
        Me.lbSettingA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbSettingA.Name = "lbSettingA"
        '
        'pnBtnA
        '
        Me.pnBtnA.BackColor = System.Drawing.Color.White
        Me.pnBtnA.Controls.Add(Me.btSectorA0)
        Me.pnBtnA.Controls.Add(Me.btSectorA8)
        Me.pnBtnA.Controls.Add(Me.btSectorA7)
        Me.pnBtnA.Controls.Add(Me.btSectorA6)
        Me.pnBtnA.Controls.Add(Me.btSectorA5)
        Me.pnBtnA.Controls.Add(Me.btSectorA4)
        Me.pnBtnA.Controls.Add(Me.btSectorA3)
        Me.pnBtnA.Controls.Add(Me.btSectorA2)
        Me.pnBtnA.Controls.Add(Me.btSectorA1)
        Me.pnBtnA.Controls.Add(Me.btSectorA9)
        Me.pnBtnA.Controls.Add(Me.btSectorA17)
        Me.pnBtnA.Controls.Add(Me.btSectorA16)
        Me.pnBtnA.Controls.Add(Me.btSectorA15)
        Me.pnBtnA.Controls.Add(Me.btSectorA14)
        Me.pnBtnA.Controls.Add(Me.btSectorA13)
        Me.pnBtnA.Controls.Add(Me.btSectorA12)
        Me.pnBtnA.Controls.Add(Me.btSectorA11)
        Me.pnBtnA.Controls.Add(Me.btSectorA10)
        Me.pnBtnA.Controls.Add(Me.btSectorA18)
        resources.ApplyResources(Me.pnBtnA, "pnBtnA")
        Me.pnBtnA.Name = "pnBtnA"
        '
        'pnBtnB
        '
        Me.pnBtnB.BackColor = System.Drawing.Color.White
        Me.pnBtnB.Controls.Add(Me.btSectorB0)
        Me.pnBtnB.Controls.Add(Me.btSectorB5)
        Me.pnBtnB.Controls.Add(Me.btSectorB6)
        Me.pnBtnB.Controls.Add(Me.btSectorB4)
        Me.pnBtnB.Controls.Add(Me.btSectorB7)
        Me.pnBtnB.Controls.Add(Me.btSectorB3)
        Me.pnBtnB.Controls.Add(Me.btSectorB8)
        Me.pnBtnB.Controls.Add(Me.btSectorB9)
        Me.pnBtnB.Controls.Add(Me.btSectorB1)
        Me.pnBtnB.Controls.Add(Me.btSectorB2)
        Me.pnBtnB.Controls.Add(Me.btSectorB14)
        Me.pnBtnB.Controls.Add(Me.btSectorB15)
        Me.pnBtnB.Controls.Add(Me.btSectorB13)
        Me.pnBtnB.Controls.Add(Me.btSectorB16)
        Me.pnBtnB.Controls.Add(Me.btSectorB12)
        Me.pnBtnB.Controls.Add(Me.btSectorB17)
        Me.pnBtnB.Controls.Add(Me.btSectorB18)
        Me.pnBtnB.Controls.Add(Me.btSectorB10)
        Me.pnBtnB.Controls.Add(Me.btSectorB11)
        resources.ApplyResources(Me.pnBtnB, "pnBtnB")
        Me.pnBtnB.Name = "pnBtnB"
        '
        'pnGroundB
        '
        Me.pnGroundB.BackColor = System.Drawing.Color.SteelBlue
        Me.pnGroundB.Controls.Add(Me.tbMemoB)
        Me.pnGroundB.Controls.Add(Me.pnSwimMemoB)
        Me.pnGroundB.Controls.Add(Me.btSetTimeB)
        Me.pnGroundB.Controls.Add(Me.ControlBarB)
        Me.pnGroundB.Controls.Add(Me.tbFileNameB)
        Me.pnGroundB.Controls.Add(Me.btSelectVideoB)
        Me.pnGroundB.Controls.Add(Me.tbCVEFileNameB)
        Me.pnGroundB.Controls.Add(Me.pbVideo2)
        Me.pnGroundB.Controls.Add(Me.txTimerB)
        Me.pnGroundB.Controls.Add(Me.btLoadB)
        Me.pnGroundB.Controls.Add(Me.pbBack2)
        Me.pnGroundB.Controls.Add(Me.btSaveB)
        Me.pnGroundB.Controls.Add(Me.btClearB)
        Me.pnGroundB.Controls.Add(Me.lbSettingB)
        Me.pnGroundB.Controls.Add(Me.tbOndoB)
        Me.pnGroundB.Controls.Add(Me.lbRearB)
        Me.pnGroundB.Controls.Add(Me.cbRomenB)
        Me.pnGroundB.Controls.Add(Me.lbFrontB)
        Me.pnGroundB.Controls.Add(Me.lbRomenB)
        Me.pnGroundB.Controls.Add(Me.btnSelectFile2)
        Me.pnGroundB.Controls.Add(Me.txtFileName2)
        Me.pnGroundB.Controls.Add(Me.tbRearB)
        Me.pnGroundB.Controls.Add(Me.tbJuniB)
        Me.pnGroundB.Controls.Add(Me.tbFrontB)
        Me.pnGroundB.Controls.Add(Me.lbJuniB)
        Me.pnGroundB.Controls.Add(Me.lbMemoB)
        resources.ApplyResources(Me.pnGroundB, "pnGroundB")
        Me.pnGroundB.Name = "pnGroundB"
        '
        'pnSwimMemoB
        '
        Me.pnSwimMemoB.Controls.Add(Me.lbSwimPoolB)
        Me.pnSwimMemoB.Controls.Add(Me.cbSwimPoolB)
        Me.pnSwimMemoB.Controls.Add(Me.lbSwimDistanceB)
        Me.pnSwimMemoB.Controls.Add(Me.cbSwimDistanceB)
        Me.pnSwimMemoB.Controls.Add(Me.lbSwimTypeB)
        Me.pnSwimMemoB.Controls.Add(Me.cbSwimTypeB)
        resources.ApplyResources(Me.pnSwimMemoB, "pnSwimMemoB")
        Me.pnSwimMemoB.Name = "pnSwimMemoB"
        '
        'lbSwimPoolB
        '
        resources.ApplyResources(Me.lbSwimPoolB, "lbSwimPoolB")
        Me.lbSwimPoolB.BackColor = System.Drawing.Color.SteelBlue
        Me.lbSwimPoolB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbSwimPoolB.Name = "lbSwimPoolB"
        '
        'cbSwimPoolB
        '
        Me.cbSwimPoolB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.cbSwimPoolB, "cbSwimPoolB")
        Me.cbSwimPoolB.ForeColor = System.Drawing.Color.White
        Me.cbSwimPoolB.FormattingEnabled = True
        Me.cbSwimPoolB.Items.AddRange(New Object() {resources.GetString("cbSwimPoolB.Items"), resources.GetString("cbSwimPoolB.Items1")})
        Me.cbSwimPoolB.Name = "cbSwimPoolB"
        '
        'lbSwimDistanceB
        '
        resources.ApplyResources(Me.lbSwimDistanceB, "lbSwimDistanceB")
        Me.lbSwimDistanceB.BackColor = System.Drawing.Color.SteelBlue
        Me.lbSwimDistanceB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbSwimDistanceB.Name = "lbSwimDistanceB"
        '
        'cbSwimDistanceB
        '
        Me.cbSwimDistanceB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.cbSwimDistanceB, "cbSwimDistanceB")
        Me.cbSwimDistanceB.ForeColor = System.Drawing.Color.White
        Me.cbSwimDistanceB.FormattingEnabled = True
        Me.cbSwimDistanceB.Items.AddRange(New Object() {resources.GetString("cbSwimDistanceB.Items"), resources.GetString("cbSwimDistanceB.Items1"), resources.GetString("cbSwimDistanceB.Items2"), resources.GetString("cbSwimDistanceB.Items3"), resources.GetString("cbSwimDistanceB.Items4"), resources.GetString("cbSwimDistanceB.Items5")})
        Me.cbSwimDistanceB.Name = "cbSwimDistanceB"
        '
        'lbSwimTypeB
        '
        resources.ApplyResources(Me.lbSwimTypeB, "lbSwimTypeB")
        Me.lbSwimTypeB.BackColor = System.Drawing.Color.SteelBlue
        Me.lbSwimTypeB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbSwimTypeB.Name = "lbSwimTypeB"
        '
        'cbSwimTypeB
        '
        Me.cbSwimTypeB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.cbSwimTypeB, "cbSwimTypeB")
        Me.cbSwimTypeB.ForeColor = System.Drawing.Color.White
        Me.cbSwimTypeB.FormattingEnabled = True
        Me.cbSwimTypeB.Items.AddRange(New Object() {resources.GetString("cbSwimTypeB.Items"), resources.GetString("cbSwimTypeB.Items1"), resources.GetString("cbSwimTypeB.Items2"), resources.GetString("cbSwimTypeB.Items3"), resources.GetString("cbSwimTypeB.Items4")})
        Me.cbSwimTypeB.Name = "cbSwimTypeB"
        '
        'btSetTimeB
        '
        Me.btSetTimeB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.btSetTimeB, "btSetTimeB")
        Me.btSetTimeB.ForeColor = System.Drawing.Color.LightGray
        Me.btSetTimeB.Name = "btSetTimeB"
        Me.btSetTimeB.UseVisualStyleBackColor = False
        '
        'ControlBarB
        '
        Me.ControlBarB.Duration = 100.0R
        resources.ApplyResources(Me.ControlBarB, "ControlBarB")
        Me.ControlBarB.Mode = DUET.ControlBar.ModeEnum.Search
        Me.ControlBarB.Name = "ControlBarB"
        Me.ControlBarB.Position = 0.0R
        '
        'tbCVEFileNameB
        '
        resources.ApplyResources(Me.tbCVEFileNameB, "tbCVEFileNameB")
        Me.tbCVEFileNameB.Name = "tbCVEFileNameB"
        '
        'pbVideo2
        '
        Me.pbVideo2.BackColor = System.Drawing.Color.Transparent
        Me.pbVideo2.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.pbVideo2, "pbVideo2")
        Me.pbVideo2.Name = "pbVideo2"
        Me.pbVideo2.TabStop = False
        '
        'pbBack2
        '
        Me.pbBack2.BackColor = System.Drawing.Color.Transparent
        Me.pbBack2.Cursor = System.Windows.Forms.Cursors.Arrow
        resources.ApplyResources(Me.pbBack2, "pbBack2")
        Me.pbBack2.Name = "pbBack2"
        Me.pbBack2.TabStop = False
        '
        'lbEventTitle
        '
        resources.ApplyResources(Me.lbEventTitle, "lbEventTitle")
        Me.lbEventTitle.BackColor = System.Drawing.Color.Transparent
        Me.lbEventTitle.ForeColor = System.Drawing.Color.Black
        Me.lbEventTitle.Name = "lbEventTitle"
        '
        'tbInformation
        '
        Me.tbInformation.BackColor = System.Drawing.Color.LawnGreen
        Me.tbInformation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbInformation.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.tbInformation, "tbInformation")
        Me.tbInformation.ForeColor = System.Drawing.Color.Black
        Me.tbInformation.Name = "tbInformation"
        Me.tbInformation.ReadOnly = True
        '
        'pnGroundA
        '
        Me.pnGroundA.BackColor = System.Drawing.Color.IndianRed
        Me.pnGroundA.Controls.Add(Me.tbMemoA)
        Me.pnGroundA.Controls.Add(Me.pnSwimMemoA)
        Me.pnGroundA.Controls.Add(Me.btSetTimeA)
        Me.pnGroundA.Controls.Add(Me.tbFileNameA)
        Me.pnGroundA.Controls.Add(Me.ControlBarA)
        Me.pnGroundA.Controls.Add(Me.btSelectVideoA)
        Me.pnGroundA.Controls.Add(Me.btLoadA)
        Me.pnGroundA.Controls.Add(Me.btSaveA)
        Me.pnGroundA.Controls.Add(Me.lbSettingA)
        Me.pnGroundA.Controls.Add(Me.txTimerA)
        Me.pnGroundA.Controls.Add(Me.pbVideo1)
        Me.pnGroundA.Controls.Add(Me.pbBack1)
        Me.pnGroundA.Controls.Add(Me.btClearA)
        Me.pnGroundA.Controls.Add(Me.lbRearA)
        Me.pnGroundA.Controls.Add(Me.lbFrontA)
        Me.pnGroundA.Controls.Add(Me.tbRearA)
        Me.pnGroundA.Controls.Add(Me.tbFrontA)
        Me.pnGroundA.Controls.Add(Me.txtFileName1)
        Me.pnGroundA.Controls.Add(Me.btnSelectFile1)
        Me.pnGroundA.Controls.Add(Me.lbMemoA)
        Me.pnGroundA.Controls.Add(Me.lbJuniA)
        Me.pnGroundA.Controls.Add(Me.tbJuniA)
        Me.pnGroundA.Controls.Add(Me.lbRomenA)
        Me.pnGroundA.Controls.Add(Me.cbRomenA)
        Me.pnGroundA.Controls.Add(Me.tbOndoA)
        Me.pnGroundA.Controls.Add(Me.tbCVEFileNameA)
        resources.ApplyResources(Me.pnGroundA, "pnGroundA")
        Me.pnGroundA.Name = "pnGroundA"
        '
        'pnSwimMemoA
        '
        Me.pnSwimMemoA.Controls.Add(Me.lbSwimPoolA)
        Me.pnSwimMemoA.Controls.Add(Me.cbSwimPoolA)
        Me.pnSwimMemoA.Controls.Add(Me.lbSwimDistanceA)
        Me.pnSwimMemoA.Controls.Add(Me.cbSwimDistanceA)
        Me.pnSwimMemoA.Controls.Add(Me.lbSwimTypeA)
        Me.pnSwimMemoA.Controls.Add(Me.cbSwimTypeA)
        resources.ApplyResources(Me.pnSwimMemoA, "pnSwimMemoA")
        Me.pnSwimMemoA.Name = "pnSwimMemoA"
        '
        'lbSwimPoolA
        '
        resources.ApplyResources(Me.lbSwimPoolA, "lbSwimPoolA")
        Me.lbSwimPoolA.BackColor = System.Drawing.Color.IndianRed
        Me.lbSwimPoolA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbSwimPoolA.Name = "lbSwimPoolA"
        '
        'cbSwimPoolA
        '
        Me.cbSwimPoolA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.cbSwimPoolA, "cbSwimPoolA")
        Me.cbSwimPoolA.ForeColor = System.Drawing.Color.White
        Me.cbSwimPoolA.FormattingEnabled = True
        Me.cbSwimPoolA.Items.AddRange(New Object() {resources.GetString("cbSwimPoolA.Items"), resources.GetString("cbSwimPoolA.Items1")})
        Me.cbSwimPoolA.Name = "cbSwimPoolA"
        '
        'lbSwimDistanceA
        '
        resources.ApplyResources(Me.lbSwimDistanceA, "lbSwimDistanceA")
        Me.lbSwimDistanceA.BackColor = System.Drawing.Color.IndianRed
        Me.lbSwimDistanceA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbSwimDistanceA.Name = "lbSwimDistanceA"
        '
        'cbSwimDistanceA
        '
        Me.cbSwimDistanceA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.cbSwimDistanceA, "cbSwimDistanceA")
        Me.cbSwimDistanceA.ForeColor = System.Drawing.Color.White
        Me.cbSwimDistanceA.FormattingEnabled = True
        Me.cbSwimDistanceA.Items.AddRange(New Object() {resources.GetString("cbSwimDistanceA.Items"), resources.GetString("cbSwimDistanceA.Items1"), resources.GetString("cbSwimDistanceA.Items2"), resources.GetString("cbSwimDistanceA.Items3"), resources.GetString("cbSwimDistanceA.Items4"), resources.GetString("cbSwimDistanceA.Items5")})
        Me.cbSwimDistanceA.Name = "cbSwimDistanceA"
        '
        'lbSwimTypeA
        '
        resources.ApplyResources(Me.lbSwimTypeA, "lbSwimTypeA")
        Me.lbSwimTypeA.BackColor = System.Drawing.Color.IndianRed
        Me.lbSwimTypeA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbSwimTypeA.Name = "lbSwimTypeA"
        '
        'cbSwimTypeA
        '
        Me.cbSwimTypeA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.cbSwimTypeA, "cbSwimTypeA")
        Me.cbSwimTypeA.ForeColor = System.Drawing.Color.White
        Me.cbSwimTypeA.FormattingEnabled = True
        Me.cbSwimTypeA.Items.AddRange(New Object() {resources.GetString("cbSwimTypeA.Items"), resources.GetString("cbSwimTypeA.Items1"), resources.GetString("cbSwimTypeA.Items2"), resources.GetString("cbSwimTypeA.Items3"), resources.GetString("cbSwimTypeA.Items4")})
        Me.cbSwimTypeA.Name = "cbSwimTypeA"
        '
        'btSetTimeA
        '
        Me.btSetTimeA.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.btSetTimeA, "btSetTimeA")
        Me.btSetTimeA.ForeColor = System.Drawing.Color.LightGray
        Me.btSetTimeA.Name = "btSetTimeA"
        Me.btSetTimeA.UseVisualStyleBackColor = False
        '
        'ControlBarA
        '
        Me.ControlBarA.Duration = 100.0R
        resources.ApplyResources(Me.ControlBarA, "ControlBarA")
        Me.ControlBarA.Mode = DUET.ControlBar.ModeEnum.Search
        Me.ControlBarA.Name = "ControlBarA"
        Me.ControlBarA.Position = 0.0R
        '
        'pbVideo1
        '
        Me.pbVideo1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pbVideo1, "pbVideo1")
        Me.pbVideo1.Name = "pbVideo1"
        Me.pbVideo1.TabStop = False
        '
        'pbBack1
        '
        Me.pbBack1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.pbBack1, "pbBack1")
        Me.pbBack1.Name = "pbBack1"
        Me.pbBack1.TabStop = False
        '
        'tbCVEFileNameA
        '
        resources.ApplyResources(Me.tbCVEFileNameA, "tbCVEFileNameA")
        Me.tbCVEFileNameA.Name = "tbCVEFileNameA"
        '
        'btTabSector
        '
        resources.ApplyResources(Me.btTabSector, "btTabSector")
        Me.btTabSector.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btTabSector.Name = "btTabSector"
        Me.btTabSector.UseVisualStyleBackColor = True
        '
        'btTabAll
        '
        Me.btTabAll.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.btTabAll, "btTabAll")
        Me.btTabAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btTabAll.Name = "btTabAll"
        Me.btTabAll.UseVisualStyleBackColor = False
        '
        'pnMarkA
        '
        Me.pnMarkA.Controls.Add(Me.Label2)
        Me.pnMarkA.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.pnMarkA, "pnMarkA")
        Me.pnMarkA.Name = "pnMarkA"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.IndianRed
        Me.Label1.Name = "Label1"
        '
        'pnMarkB
        '
        Me.pnMarkB.Controls.Add(Me.Label3)
        Me.pnMarkB.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.pnMarkB, "pnMarkB")
        Me.pnMarkB.Name = "pnMarkB"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Name = "Label4"
        '
        'tbCaution
        '
        Me.tbCaution.BackColor = System.Drawing.Color.Yellow
        Me.tbCaution.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.tbCaution, "tbCaution")
        Me.tbCaution.ForeColor = System.Drawing.Color.Black
        Me.tbCaution.Name = "tbCaution"
        Me.tbCaution.ReadOnly = True
        '
        'cbEventTitle
        '
        resources.ApplyResources(Me.cbEventTitle, "cbEventTitle")
        Me.cbEventTitle.FormattingEnabled = True
        Me.cbEventTitle.Name = "cbEventTitle"
        '
        'pbMarkA
        '
        resources.ApplyResources(Me.pbMarkA, "pbMarkA")
        Me.pbMarkA.Name = "pbMarkA"
        Me.pbMarkA.TabStop = False
        '
        'miSettingCompMgmt
        '
        Me.miSettingCompMgmt.Name = "miSettingCompMgmt"
        resources.ApplyResources(Me.miSettingCompMgmt, "miSettingCompMgmt")
        '
        'FormMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.pnMarkB)
        Me.Controls.Add(Me.pnMarkA)
        Me.Controls.Add(Me.pnTimeSector)
        Me.Controls.Add(Me.btTabAll)
        Me.Controls.Add(Me.btTabSector)
        Me.Controls.Add(Me.pnControlerAB)
        Me.Controls.Add(Me.pnControlerB)
        Me.Controls.Add(Me.pnControlerA)
        Me.Controls.Add(Me.tbInformation)
        Me.Controls.Add(Me.lbEventTitle)
        Me.Controls.Add(Me.pbMarkA)
        Me.Controls.Add(Me.pnBtnA)
        Me.Controls.Add(Me.pnBtnB)
        Me.Controls.Add(Me.dtpFolderDate)
        Me.Controls.Add(Me.txEventTitle)
        Me.Controls.Add(Me.msMain)
        Me.Controls.Add(Me.pnGroundA)
        Me.Controls.Add(Me.pnGroundB)
        Me.Controls.Add(Me.cbEventTitle)
        Me.Controls.Add(Me.tbCaution)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.msMain
        Me.MaximizeBox = False
        Me.Name = "FormMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.pnTimeAll.ResumeLayout(False)
        Me.pnTimeAll.PerformLayout()
        Me.pnTimeSector.ResumeLayout(False)
        Me.pnTimeSector.PerformLayout()
        Me.msMain.ResumeLayout(False)
        Me.msMain.PerformLayout()
        Me.pnControlerAB.ResumeLayout(False)
        Me.pnControlerAB.PerformLayout()
        Me.pnControlerB.ResumeLayout(False)
        Me.pnControlerB.PerformLayout()
        Me.pnControlerA.ResumeLayout(False)
        Me.pnControlerA.PerformLayout()
        Me.pnBtnA.ResumeLayout(False)
        Me.pnBtnB.ResumeLayout(False)
        Me.pnGroundB.ResumeLayout(False)
        Me.pnGroundB.PerformLayout()
        Me.pnSwimMemoB.ResumeLayout(False)
        Me.pnSwimMemoB.PerformLayout()
        CType(Me.pbVideo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBack2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGroundA.ResumeLayout(False)
        Me.pnGroundA.PerformLayout()
        Me.pnSwimMemoA.ResumeLayout(False)
        Me.pnSwimMemoA.PerformLayout()
        CType(Me.pbVideo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBack1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMarkA.ResumeLayout(False)
        Me.pnMarkA.PerformLayout()
        Me.pnMarkB.ResumeLayout(False)
        Me.pnMarkB.PerformLayout()
        CType(Me.pbMarkA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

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
    Friend WithEvents txTimeB5 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA5 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB4 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA4 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC3 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC2 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC1 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB3 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA3 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB2 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA2 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB1 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA1 As System.Windows.Forms.TextBox
    Friend WithEvents pnTimeSector As System.Windows.Forms.Panel
    Friend WithEvents txSectorC9 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC8 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC7 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB9 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB8 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB7 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA9 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA8 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA7 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC6 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC5 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC4 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB6 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA6 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB5 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA5 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB4 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA4 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC3 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC2 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorC1 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB3 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA3 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB2 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA2 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorB1 As System.Windows.Forms.TextBox
    Friend WithEvents txSectorA1 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA1 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA2 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA3 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA4 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA9 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA8 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA7 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA6 As System.Windows.Forms.TextBox
    Friend WithEvents txPointA5 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB9 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB8 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB7 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB6 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB5 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB4 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB3 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB2 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB1 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB0 As System.Windows.Forms.TextBox
    Friend WithEvents btSectorA9 As System.Windows.Forms.Button
    Friend WithEvents btSectorB9 As System.Windows.Forms.Button
    Friend WithEvents btSectorB8 As System.Windows.Forms.Button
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
    Friend WithEvents txTimeC18 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC17 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC16 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB18 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB17 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB16 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA18 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA17 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA16 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC15 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC14 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC13 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB15 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA15 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB14 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA14 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB13 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA13 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC12 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC11 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeC10 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB12 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA12 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB11 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA11 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeB10 As System.Windows.Forms.TextBox
    Friend WithEvents txTimeA10 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB10 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB11 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB12 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB13 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB14 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB15 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB16 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB17 As System.Windows.Forms.TextBox
    Friend WithEvents txPointB18 As System.Windows.Forms.TextBox
    Friend WithEvents btSectorB11 As System.Windows.Forms.Button
    Friend WithEvents btSectorB10 As System.Windows.Forms.Button
    Friend WithEvents btSectorB18 As System.Windows.Forms.Button
    Friend WithEvents btSectorB17 As System.Windows.Forms.Button
    Friend WithEvents btSectorB12 As System.Windows.Forms.Button
    Friend WithEvents btSectorB16 As System.Windows.Forms.Button
    Friend WithEvents btSectorB13 As System.Windows.Forms.Button
    Friend WithEvents btSectorB15 As System.Windows.Forms.Button
    Friend WithEvents btSectorB14 As System.Windows.Forms.Button
    Friend WithEvents btClearA As System.Windows.Forms.Button
    Friend WithEvents btClearB As System.Windows.Forms.Button
    Friend WithEvents btSetAB As System.Windows.Forms.Button
    Friend WithEvents pnControlerAB As System.Windows.Forms.Panel
    Friend WithEvents pnControlerB As System.Windows.Forms.Panel
    Friend WithEvents pnControlerA As System.Windows.Forms.Panel
    Friend WithEvents tbOndoA As System.Windows.Forms.TextBox
    Friend WithEvents cbRomenA As System.Windows.Forms.ComboBox
    Friend WithEvents lbRomenA As System.Windows.Forms.Label
    Friend WithEvents tbJuniA As System.Windows.Forms.TextBox
    Friend WithEvents lbJuniA As System.Windows.Forms.Label
    Friend WithEvents lbMemoA As System.Windows.Forms.Label
    Friend WithEvents tbMemoA As System.Windows.Forms.TextBox
    Friend WithEvents tbFrontA As System.Windows.Forms.TextBox
    Friend WithEvents tbRearA As System.Windows.Forms.TextBox
    Friend WithEvents lbFrontA As System.Windows.Forms.Label
    Friend WithEvents lbRearA As System.Windows.Forms.Label
    Friend WithEvents lbRearB As System.Windows.Forms.Label
    Friend WithEvents lbFrontB As System.Windows.Forms.Label
    Friend WithEvents tbRearB As System.Windows.Forms.TextBox
    Friend WithEvents tbFrontB As System.Windows.Forms.TextBox
    Friend WithEvents tbMemoB As System.Windows.Forms.TextBox
    Friend WithEvents lbMemoB As System.Windows.Forms.Label
    Friend WithEvents lbJuniB As System.Windows.Forms.Label
    Friend WithEvents tbJuniB As System.Windows.Forms.TextBox
    Friend WithEvents lbRomenB As System.Windows.Forms.Label
    Friend WithEvents cbRomenB As System.Windows.Forms.ComboBox
    Friend WithEvents tbOndoB As System.Windows.Forms.TextBox
    Friend WithEvents lbSettingB As System.Windows.Forms.Label
    Friend WithEvents lbSettingA As System.Windows.Forms.Label
    Friend WithEvents miHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miHelpMnual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miHelpAuth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnBtnA As System.Windows.Forms.Panel
    Friend WithEvents pnBtnB As System.Windows.Forms.Panel
    Friend WithEvents pnGroundB As System.Windows.Forms.Panel
    Friend WithEvents miDisplay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDisplayDef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDisplayMax As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pbMarkA As System.Windows.Forms.PictureBox
    Friend WithEvents btBackVideoAB As System.Windows.Forms.Button
    Friend WithEvents btBackVideoB As System.Windows.Forms.Button
    Friend WithEvents btBackVideoA As System.Windows.Forms.Button
    Friend WithEvents lbPlusA5 As System.Windows.Forms.Label
    Friend WithEvents lbPlusA3 As System.Windows.Forms.Label
    Friend WithEvents lbPlusA6 As System.Windows.Forms.Label
    Friend WithEvents lbPlusA4 As System.Windows.Forms.Label
    Friend WithEvents lbPlusA1 As System.Windows.Forms.Label
    Friend WithEvents lbPlusA2 As System.Windows.Forms.Label
    Friend WithEvents lbMinusA6 As System.Windows.Forms.Label
    Friend WithEvents lbMinusA4 As System.Windows.Forms.Label
    Friend WithEvents lbMinusA2 As System.Windows.Forms.Label
    Friend WithEvents lbMinusA5 As System.Windows.Forms.Label
    Friend WithEvents lbMinusA3 As System.Windows.Forms.Label
    Friend WithEvents lbMinusA1 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents lbPlusB5 As System.Windows.Forms.Label
    Friend WithEvents lbPlusB3 As System.Windows.Forms.Label
    Friend WithEvents lbPlusB6 As System.Windows.Forms.Label
    Friend WithEvents lbPlusB4 As System.Windows.Forms.Label
    Friend WithEvents lbPlusB1 As System.Windows.Forms.Label
    Friend WithEvents lbPlusB2 As System.Windows.Forms.Label
    Friend WithEvents lbMinusB6 As System.Windows.Forms.Label
    Friend WithEvents lbMinusB4 As System.Windows.Forms.Label
    Friend WithEvents lbMinusB2 As System.Windows.Forms.Label
    Friend WithEvents lbMinusB5 As System.Windows.Forms.Label
    Friend WithEvents lbMinusB3 As System.Windows.Forms.Label
    Friend WithEvents lbMinusB1 As System.Windows.Forms.Label
    Friend WithEvents tbNoA As System.Windows.Forms.TextBox
    Friend WithEvents lbNo As System.Windows.Forms.Label
    Friend WithEvents tbNameA As System.Windows.Forms.TextBox
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents tbResultA As System.Windows.Forms.TextBox
    Friend WithEvents lbResult As System.Windows.Forms.Label
    Friend WithEvents tbHonsuA As System.Windows.Forms.TextBox
    Friend WithEvents lbHonsuA As System.Windows.Forms.Label
    Friend WithEvents tbHonsuB As System.Windows.Forms.TextBox
    Friend WithEvents tbResultB As System.Windows.Forms.TextBox
    Friend WithEvents tbNameB As System.Windows.Forms.TextBox
    Friend WithEvents tbNoB As System.Windows.Forms.TextBox
    Friend WithEvents lbHonsuB As System.Windows.Forms.Label
    Friend WithEvents lbEventTitle As System.Windows.Forms.Label
    Friend WithEvents tbInformation As System.Windows.Forms.TextBox
    Friend WithEvents pbBack1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbBack2 As System.Windows.Forms.PictureBox
    Friend WithEvents pnGroundA As System.Windows.Forms.Panel
    Friend WithEvents btTabSector As System.Windows.Forms.Button
    Friend WithEvents btTabAll As System.Windows.Forms.Button
    Friend WithEvents pnMarkA As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
