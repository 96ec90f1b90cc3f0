Namespace DUET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOption
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOption))
        Me.btSetting = New System.Windows.Forms.Button()
        Me.btOpenFolderMain = New System.Windows.Forms.Button()
        Me.txFolderMain = New System.Windows.Forms.TextBox()
        Me.lbItem1 = New System.Windows.Forms.Label()
        Me.lbTips1 = New System.Windows.Forms.Label()
        Me.lbItem2 = New System.Windows.Forms.Label()
        Me.rbDisplay169 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbDisplay43 = New System.Windows.Forms.RadioButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lbItem4 = New System.Windows.Forms.Label()
        Me.cbLanguage = New System.Windows.Forms.ComboBox()
        Me.lbTips2 = New System.Windows.Forms.Label()
        Me.lbTips3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbSizeH = New System.Windows.Forms.RadioButton()
        Me.rbSizeM = New System.Windows.Forms.RadioButton()
        Me.rbSizeL = New System.Windows.Forms.RadioButton()
        Me.lbItem3 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lbItem5 = New System.Windows.Forms.Label()
        Me.lbTips4 = New System.Windows.Forms.Label()
        Me.btModosu = New System.Windows.Forms.Button()
        Me.btPlay = New System.Windows.Forms.Button()
        Me.cbMinus6 = New System.Windows.Forms.ComboBox()
        Me.cbMinus5 = New System.Windows.Forms.ComboBox()
        Me.cbMinus4 = New System.Windows.Forms.ComboBox()
        Me.cbMinus3 = New System.Windows.Forms.ComboBox()
        Me.cbMinus1 = New System.Windows.Forms.ComboBox()
        Me.cbMinus2 = New System.Windows.Forms.ComboBox()
        Me.cbPlus5 = New System.Windows.Forms.ComboBox()
        Me.cbPlus6 = New System.Windows.Forms.ComboBox()
        Me.cbPlus3 = New System.Windows.Forms.ComboBox()
        Me.cbPlus4 = New System.Windows.Forms.ComboBox()
        Me.cbPlus1 = New System.Windows.Forms.ComboBox()
        Me.cbPlus2 = New System.Windows.Forms.ComboBox()
        Me.lbItem6 = New System.Windows.Forms.Label()
        Me.cbType = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btSetting
        '
        Me.btSetting.Location = New System.Drawing.Point(548, 362)
        Me.btSetting.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.btSetting.Name = "btSetting"
        Me.btSetting.Size = New System.Drawing.Size(77, 28)
        Me.btSetting.TabIndex = 5
        Me.btSetting.Text = "設定"
        Me.btSetting.UseVisualStyleBackColor = True
        '
        'btOpenFolderMain
        '
        Me.btOpenFolderMain.Location = New System.Drawing.Point(502, 24)
        Me.btOpenFolderMain.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.btOpenFolderMain.Name = "btOpenFolderMain"
        Me.btOpenFolderMain.Size = New System.Drawing.Size(77, 22)
        Me.btOpenFolderMain.TabIndex = 2
        Me.btOpenFolderMain.Text = "フォルダ選択"
        Me.btOpenFolderMain.UseVisualStyleBackColor = True
        '
        'txFolderMain
        '
        Me.txFolderMain.Enabled = False
        Me.txFolderMain.Location = New System.Drawing.Point(115, 25)
        Me.txFolderMain.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.txFolderMain.Name = "txFolderMain"
        Me.txFolderMain.ReadOnly = True
        Me.txFolderMain.Size = New System.Drawing.Size(385, 19)
        Me.txFolderMain.TabIndex = 1
        Me.txFolderMain.TabStop = False
        '
        'lbItem1
        '
        Me.lbItem1.AutoSize = True
        Me.lbItem1.Location = New System.Drawing.Point(25, 30)
        Me.lbItem1.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbItem1.Name = "lbItem1"
        Me.lbItem1.Size = New System.Drawing.Size(80, 12)
        Me.lbItem1.TabIndex = 4
        Me.lbItem1.Tag = ""
        Me.lbItem1.Text = "[ 作業フォルダ ]"
        '
        'lbTips1
        '
        Me.lbTips1.AutoSize = True
        Me.lbTips1.Location = New System.Drawing.Point(120, 51)
        Me.lbTips1.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbTips1.Name = "lbTips1"
        Me.lbTips1.Size = New System.Drawing.Size(263, 12)
        Me.lbTips1.TabIndex = 6
        Me.lbTips1.Text = "Tips: ビデオファイルや比較結果を保存する作業フォルダ"
        '
        'lbItem2
        '
        Me.lbItem2.AutoSize = True
        Me.lbItem2.Location = New System.Drawing.Point(25, 108)
        Me.lbItem2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbItem2.Name = "lbItem2"
        Me.lbItem2.Size = New System.Drawing.Size(77, 12)
        Me.lbItem2.TabIndex = 8
        Me.lbItem2.Tag = ""
        Me.lbItem2.Text = "[ アスペクト比 ]"
        '
        'rbDisplay169
        '
        Me.rbDisplay169.AutoSize = True
        Me.rbDisplay169.Checked = True
        Me.rbDisplay169.Font = New System.Drawing.Font("Consolas", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDisplay169.Location = New System.Drawing.Point(15, 15)
        Me.rbDisplay169.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.rbDisplay169.Name = "rbDisplay169"
        Me.rbDisplay169.Size = New System.Drawing.Size(58, 21)
        Me.rbDisplay169.TabIndex = 9
        Me.rbDisplay169.TabStop = True
        Me.rbDisplay169.Text = "16:9"
        Me.rbDisplay169.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbDisplay43)
        Me.GroupBox1.Controls.Add(Me.rbDisplay169)
        Me.GroupBox1.Location = New System.Drawing.Point(115, 93)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(385, 42)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'rbDisplay43
        '
        Me.rbDisplay43.AutoSize = True
        Me.rbDisplay43.Font = New System.Drawing.Font("Consolas", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDisplay43.Location = New System.Drawing.Point(99, 15)
        Me.rbDisplay43.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.rbDisplay43.Name = "rbDisplay43"
        Me.rbDisplay43.Size = New System.Drawing.Size(50, 21)
        Me.rbDisplay43.TabIndex = 10
        Me.rbDisplay43.Text = "4:3"
        Me.rbDisplay43.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(613, 345)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lbItem6)
        Me.TabPage1.Controls.Add(Me.cbType)
        Me.TabPage1.Controls.Add(Me.lbItem4)
        Me.TabPage1.Controls.Add(Me.cbLanguage)
        Me.TabPage1.Controls.Add(Me.lbTips2)
        Me.TabPage1.Controls.Add(Me.lbTips3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.lbItem3)
        Me.TabPage1.Controls.Add(Me.lbItem1)
        Me.TabPage1.Controls.Add(Me.txFolderMain)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.btOpenFolderMain)
        Me.TabPage1.Controls.Add(Me.lbItem2)
        Me.TabPage1.Controls.Add(Me.lbTips1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(605, 319)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "全般"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lbItem4
        '
        Me.lbItem4.AutoSize = True
        Me.lbItem4.Location = New System.Drawing.Point(25, 262)
        Me.lbItem4.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbItem4.Name = "lbItem4"
        Me.lbItem4.Size = New System.Drawing.Size(45, 12)
        Me.lbItem4.TabIndex = 317
        Me.lbItem4.Tag = ""
        Me.lbItem4.Text = "[ 言語 ]"
        '
        'cbLanguage
        '
        Me.cbLanguage.FormattingEnabled = True
        Me.cbLanguage.Items.AddRange(New Object() {"日本語", "English"})
        Me.cbLanguage.Location = New System.Drawing.Point(115, 259)
        Me.cbLanguage.Name = "cbLanguage"
        Me.cbLanguage.Size = New System.Drawing.Size(149, 20)
        Me.cbLanguage.TabIndex = 316
        '
        'lbTips2
        '
        Me.lbTips2.AutoSize = True
        Me.lbTips2.Location = New System.Drawing.Point(120, 140)
        Me.lbTips2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbTips2.Name = "lbTips2"
        Me.lbTips2.Size = New System.Drawing.Size(239, 12)
        Me.lbTips2.TabIndex = 14
        Me.lbTips2.Text = "Tips: 使用されているビデオカメラに合わせてください"
        '
        'lbTips3
        '
        Me.lbTips3.AutoSize = True
        Me.lbTips3.Location = New System.Drawing.Point(120, 217)
        Me.lbTips3.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbTips3.Name = "lbTips3"
        Me.lbTips3.Size = New System.Drawing.Size(279, 12)
        Me.lbTips3.TabIndex = 13
        Me.lbTips3.Text = "Tips: 高画質にすると、取込時間が長くなる場合があります"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbSizeH)
        Me.GroupBox2.Controls.Add(Me.rbSizeM)
        Me.GroupBox2.Controls.Add(Me.rbSizeL)
        Me.GroupBox2.Location = New System.Drawing.Point(115, 170)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(385, 42)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'rbSizeH
        '
        Me.rbSizeH.AutoSize = True
        Me.rbSizeH.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSizeH.Location = New System.Drawing.Point(295, 15)
        Me.rbSizeH.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.rbSizeH.Name = "rbSizeH"
        Me.rbSizeH.Size = New System.Drawing.Size(70, 19)
        Me.rbSizeH.TabIndex = 11
        Me.rbSizeH.Text = "高画質"
        Me.rbSizeH.UseVisualStyleBackColor = True
        '
        'rbSizeM
        '
        Me.rbSizeM.AutoSize = True
        Me.rbSizeM.Checked = True
        Me.rbSizeM.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSizeM.Location = New System.Drawing.Point(141, 15)
        Me.rbSizeM.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.rbSizeM.Name = "rbSizeM"
        Me.rbSizeM.Size = New System.Drawing.Size(101, 19)
        Me.rbSizeM.TabIndex = 10
        Me.rbSizeM.TabStop = True
        Me.rbSizeM.Text = "標準（推奨）"
        Me.rbSizeM.UseVisualStyleBackColor = True
        '
        'rbSizeL
        '
        Me.rbSizeL.AutoSize = True
        Me.rbSizeL.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbSizeL.Location = New System.Drawing.Point(15, 15)
        Me.rbSizeL.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.rbSizeL.Name = "rbSizeL"
        Me.rbSizeL.Size = New System.Drawing.Size(70, 19)
        Me.rbSizeL.TabIndex = 9
        Me.rbSizeL.Text = "低画質"
        Me.rbSizeL.UseVisualStyleBackColor = True
        '
        'lbItem3
        '
        Me.lbItem3.AutoSize = True
        Me.lbItem3.Location = New System.Drawing.Point(25, 185)
        Me.lbItem3.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbItem3.Name = "lbItem3"
        Me.lbItem3.Size = New System.Drawing.Size(69, 12)
        Me.lbItem3.TabIndex = 11
        Me.lbItem3.Tag = ""
        Me.lbItem3.Text = "[ 取込画質 ]"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.lbItem5)
        Me.TabPage2.Controls.Add(Me.lbTips4)
        Me.TabPage2.Controls.Add(Me.btModosu)
        Me.TabPage2.Controls.Add(Me.btPlay)
        Me.TabPage2.Controls.Add(Me.cbMinus6)
        Me.TabPage2.Controls.Add(Me.cbMinus5)
        Me.TabPage2.Controls.Add(Me.cbMinus4)
        Me.TabPage2.Controls.Add(Me.cbMinus3)
        Me.TabPage2.Controls.Add(Me.cbMinus1)
        Me.TabPage2.Controls.Add(Me.cbMinus2)
        Me.TabPage2.Controls.Add(Me.cbPlus5)
        Me.TabPage2.Controls.Add(Me.cbPlus6)
        Me.TabPage2.Controls.Add(Me.cbPlus3)
        Me.TabPage2.Controls.Add(Me.cbPlus4)
        Me.TabPage2.Controls.Add(Me.cbPlus1)
        Me.TabPage2.Controls.Add(Me.cbPlus2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(605, 350)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ボタン"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(511, 158)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 16)
        Me.Label25.TabIndex = 259
        Me.Label25.Text = ">"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(511, 128)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 16)
        Me.Label24.TabIndex = 258
        Me.Label24.Text = ">"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(424, 158)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 16)
        Me.Label23.TabIndex = 257
        Me.Label23.Text = ">"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(424, 128)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 16)
        Me.Label21.TabIndex = 256
        Me.Label21.Text = ">"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(511, 98)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 16)
        Me.Label20.TabIndex = 255
        Me.Label20.Text = ">"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(424, 98)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 16)
        Me.Label19.TabIndex = 254
        Me.Label19.Text = ">"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(157, 158)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 16)
        Me.Label26.TabIndex = 262
        Me.Label26.Text = "<"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(157, 128)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 16)
        Me.Label27.TabIndex = 261
        Me.Label27.Text = "<"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(157, 98)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 16)
        Me.Label29.TabIndex = 260
        Me.Label29.Text = "<"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(70, 158)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 16)
        Me.Label30.TabIndex = 265
        Me.Label30.Text = "<"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(70, 128)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(17, 16)
        Me.Label31.TabIndex = 264
        Me.Label31.Text = "<"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(70, 98)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 16)
        Me.Label32.TabIndex = 263
        Me.Label32.Text = "<"
        '
        'lbItem5
        '
        Me.lbItem5.AutoSize = True
        Me.lbItem5.Location = New System.Drawing.Point(25, 30)
        Me.lbItem5.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbItem5.Name = "lbItem5"
        Me.lbItem5.Size = New System.Drawing.Size(72, 12)
        Me.lbItem5.TabIndex = 56
        Me.lbItem5.Tag = ""
        Me.lbItem5.Text = "[ ボタン設定 ]"
        '
        'lbTips4
        '
        Me.lbTips4.AutoSize = True
        Me.lbTips4.Location = New System.Drawing.Point(56, 60)
        Me.lbTips4.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbTips4.Name = "lbTips4"
        Me.lbTips4.Size = New System.Drawing.Size(190, 12)
        Me.lbTips4.TabIndex = 55
        Me.lbTips4.Text = "Tips: コマ送りボタンの値を変更できます"
        '
        'btModosu
        '
        Me.btModosu.Location = New System.Drawing.Point(15, 269)
        Me.btModosu.Name = "btModosu"
        Me.btModosu.Size = New System.Drawing.Size(95, 23)
        Me.btModosu.TabIndex = 15
        Me.btModosu.Text = "既定値に戻す"
        Me.btModosu.UseVisualStyleBackColor = True
        '
        'btPlay
        '
        Me.btPlay.BackColor = System.Drawing.Color.Black
        Me.btPlay.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btPlay.ForeColor = System.Drawing.Color.White
        Me.btPlay.Location = New System.Drawing.Point(246, 94)
        Me.btPlay.Name = "btPlay"
        Me.btPlay.Size = New System.Drawing.Size(105, 55)
        Me.btPlay.TabIndex = 0
        Me.btPlay.Text = "再生"
        Me.btPlay.UseVisualStyleBackColor = False
        '
        'cbMinus6
        '
        Me.cbMinus6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbMinus6.FormattingEnabled = True
        Me.cbMinus6.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbMinus6.Location = New System.Drawing.Point(174, 154)
        Me.cbMinus6.Name = "cbMinus6"
        Me.cbMinus6.Size = New System.Drawing.Size(65, 24)
        Me.cbMinus6.TabIndex = 6
        Me.cbMinus6.Tag = ""
        Me.cbMinus6.Text = "0.01"
        '
        'cbMinus5
        '
        Me.cbMinus5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbMinus5.FormattingEnabled = True
        Me.cbMinus5.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbMinus5.Location = New System.Drawing.Point(87, 154)
        Me.cbMinus5.Name = "cbMinus5"
        Me.cbMinus5.Size = New System.Drawing.Size(65, 24)
        Me.cbMinus5.TabIndex = 5
        Me.cbMinus5.Tag = ""
        Me.cbMinus5.Text = "0.05"
        '
        'cbMinus4
        '
        Me.cbMinus4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbMinus4.FormattingEnabled = True
        Me.cbMinus4.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbMinus4.Location = New System.Drawing.Point(174, 124)
        Me.cbMinus4.Name = "cbMinus4"
        Me.cbMinus4.Size = New System.Drawing.Size(65, 24)
        Me.cbMinus4.TabIndex = 4
        Me.cbMinus4.Tag = ""
        Me.cbMinus4.Text = "0.10"
        '
        'cbMinus3
        '
        Me.cbMinus3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbMinus3.FormattingEnabled = True
        Me.cbMinus3.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbMinus3.Location = New System.Drawing.Point(87, 124)
        Me.cbMinus3.Name = "cbMinus3"
        Me.cbMinus3.Size = New System.Drawing.Size(65, 24)
        Me.cbMinus3.TabIndex = 3
        Me.cbMinus3.Tag = ""
        Me.cbMinus3.Text = "0.50"
        '
        'cbMinus1
        '
        Me.cbMinus1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbMinus1.FormattingEnabled = True
        Me.cbMinus1.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbMinus1.Location = New System.Drawing.Point(87, 94)
        Me.cbMinus1.Name = "cbMinus1"
        Me.cbMinus1.Size = New System.Drawing.Size(65, 24)
        Me.cbMinus1.TabIndex = 1
        Me.cbMinus1.Tag = ""
        Me.cbMinus1.Text = "5.00"
        '
        'cbMinus2
        '
        Me.cbMinus2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbMinus2.FormattingEnabled = True
        Me.cbMinus2.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbMinus2.Location = New System.Drawing.Point(174, 94)
        Me.cbMinus2.Name = "cbMinus2"
        Me.cbMinus2.Size = New System.Drawing.Size(65, 24)
        Me.cbMinus2.TabIndex = 2
        Me.cbMinus2.Tag = ""
        Me.cbMinus2.Text = "1.00"
        '
        'cbPlus5
        '
        Me.cbPlus5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbPlus5.FormattingEnabled = True
        Me.cbPlus5.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbPlus5.Location = New System.Drawing.Point(443, 154)
        Me.cbPlus5.Name = "cbPlus5"
        Me.cbPlus5.Size = New System.Drawing.Size(65, 24)
        Me.cbPlus5.TabIndex = 11
        Me.cbPlus5.Text = "0.05"
        '
        'cbPlus6
        '
        Me.cbPlus6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbPlus6.FormattingEnabled = True
        Me.cbPlus6.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbPlus6.Location = New System.Drawing.Point(358, 154)
        Me.cbPlus6.Name = "cbPlus6"
        Me.cbPlus6.Size = New System.Drawing.Size(65, 24)
        Me.cbPlus6.TabIndex = 12
        Me.cbPlus6.Text = "0.01"
        '
        'cbPlus3
        '
        Me.cbPlus3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbPlus3.FormattingEnabled = True
        Me.cbPlus3.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbPlus3.Location = New System.Drawing.Point(443, 124)
        Me.cbPlus3.Name = "cbPlus3"
        Me.cbPlus3.Size = New System.Drawing.Size(65, 24)
        Me.cbPlus3.TabIndex = 9
        Me.cbPlus3.Text = "0.50"
        '
        'cbPlus4
        '
        Me.cbPlus4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbPlus4.FormattingEnabled = True
        Me.cbPlus4.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbPlus4.Location = New System.Drawing.Point(358, 124)
        Me.cbPlus4.Name = "cbPlus4"
        Me.cbPlus4.Size = New System.Drawing.Size(65, 24)
        Me.cbPlus4.TabIndex = 10
        Me.cbPlus4.Text = "0.10"
        '
        'cbPlus1
        '
        Me.cbPlus1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbPlus1.FormattingEnabled = True
        Me.cbPlus1.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbPlus1.Location = New System.Drawing.Point(443, 94)
        Me.cbPlus1.Name = "cbPlus1"
        Me.cbPlus1.Size = New System.Drawing.Size(65, 24)
        Me.cbPlus1.TabIndex = 7
        Me.cbPlus1.Text = "5.00"
        '
        'cbPlus2
        '
        Me.cbPlus2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbPlus2.FormattingEnabled = True
        Me.cbPlus2.Items.AddRange(New Object() {"5.00", "3.00", "1.00", "0.50", "0.30", "0.10", "0.05", "0.03", "0.01"})
        Me.cbPlus2.Location = New System.Drawing.Point(358, 94)
        Me.cbPlus2.Name = "cbPlus2"
        Me.cbPlus2.Size = New System.Drawing.Size(65, 24)
        Me.cbPlus2.TabIndex = 7
        Me.cbPlus2.Text = "1.00"
        '
        'lbItem6
        '
        Me.lbItem6.AutoSize = True
        Me.lbItem6.Location = New System.Drawing.Point(320, 259)
        Me.lbItem6.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbItem6.Name = "lbItem6"
        Me.lbItem6.Size = New System.Drawing.Size(47, 12)
        Me.lbItem6.TabIndex = 319
        Me.lbItem6.Tag = ""
        Me.lbItem6.Text = "[ タイプ ]"
        '
        'cbType
        '
        Me.cbType.FormattingEnabled = True
        Me.cbType.Items.AddRange(New Object() {"日本語", "English"})
        Me.cbType.Location = New System.Drawing.Point(410, 256)
        Me.cbType.Name = "cbType"
        Me.cbType.Size = New System.Drawing.Size(149, 20)
        Me.cbType.TabIndex = 318
        '
        'FormOption
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(639, 399)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btSetting)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormOption"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "オプション"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btSetting As System.Windows.Forms.Button
    Friend WithEvents btOpenFolderMain As System.Windows.Forms.Button
    Friend WithEvents txFolderMain As System.Windows.Forms.TextBox
    Friend WithEvents lbItem1 As System.Windows.Forms.Label
    Friend WithEvents lbTips1 As System.Windows.Forms.Label
    Friend WithEvents lbItem2 As System.Windows.Forms.Label
    Friend WithEvents rbDisplay169 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDisplay43 As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSizeH As System.Windows.Forms.RadioButton
    Friend WithEvents rbSizeM As System.Windows.Forms.RadioButton
    Friend WithEvents rbSizeL As System.Windows.Forms.RadioButton
    Friend WithEvents lbItem3 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lbTips2 As System.Windows.Forms.Label
    Friend WithEvents lbTips3 As System.Windows.Forms.Label
    Friend WithEvents cbPlus2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMinus6 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMinus5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMinus4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMinus3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMinus1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMinus2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbPlus5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbPlus6 As System.Windows.Forms.ComboBox
    Friend WithEvents cbPlus3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbPlus4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbPlus1 As System.Windows.Forms.ComboBox
    Friend WithEvents btPlay As System.Windows.Forms.Button
    Friend WithEvents lbItem5 As System.Windows.Forms.Label
    Friend WithEvents lbTips4 As System.Windows.Forms.Label
    Friend WithEvents btModosu As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lbItem4 As System.Windows.Forms.Label
    Friend WithEvents cbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents lbItem6 As System.Windows.Forms.Label
    Friend WithEvents cbType As System.Windows.Forms.ComboBox
End Class
End Namespace
