Namespace DUET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSelectVideo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSelectVideo))
        Me.lbPanelMsg = New System.Windows.Forms.Label
        Me.pnVideoList = New System.Windows.Forms.Panel
        Me.btConvertAll = New System.Windows.Forms.Button
        Me.lbMsg2 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.btFileAdd = New System.Windows.Forms.Button
        Me.lbMsg1 = New System.Windows.Forms.Label
        Me.pnVideoList.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbPanelMsg
        '
        Me.lbPanelMsg.AutoSize = True
        Me.lbPanelMsg.Location = New System.Drawing.Point(20, 223)
        Me.lbPanelMsg.Name = "lbPanelMsg"
        Me.lbPanelMsg.Size = New System.Drawing.Size(87, 12)
        Me.lbPanelMsg.TabIndex = 0
        Me.lbPanelMsg.Text = "読み込み中．．．"
        Me.lbPanelMsg.Visible = False
        '
        'pnVideoList
        '
        Me.pnVideoList.AutoScroll = True
        Me.pnVideoList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnVideoList.Controls.Add(Me.lbPanelMsg)
        Me.pnVideoList.Location = New System.Drawing.Point(5, 33)
        Me.pnVideoList.Name = "pnVideoList"
        Me.pnVideoList.Size = New System.Drawing.Size(379, 495)
        Me.pnVideoList.TabIndex = 23
        '
        'btConvertAll
        '
        Me.btConvertAll.BackColor = System.Drawing.Color.LightCoral
        Me.btConvertAll.Enabled = False
        Me.btConvertAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConvertAll.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btConvertAll.ForeColor = System.Drawing.Color.Black
        Me.btConvertAll.Location = New System.Drawing.Point(5, 534)
        Me.btConvertAll.Name = "btConvertAll"
        Me.btConvertAll.Size = New System.Drawing.Size(92, 32)
        Me.btConvertAll.TabIndex = 26
        Me.btConvertAll.Text = "取込開始"
        Me.btConvertAll.UseVisualStyleBackColor = False
        '
        'lbMsg2
        '
        Me.lbMsg2.AutoSize = True
        Me.lbMsg2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbMsg2.Location = New System.Drawing.Point(17, 182)
        Me.lbMsg2.Name = "lbMsg2"
        Me.lbMsg2.Size = New System.Drawing.Size(108, 13)
        Me.lbMsg2.TabIndex = 27
        Me.lbMsg2.Text = "ファイルコピー中・・・"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 207)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(257, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 28
        '
        'btFileAdd
        '
        Me.btFileAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btFileAdd.Enabled = False
        Me.btFileAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btFileAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btFileAdd.Location = New System.Drawing.Point(283, 5)
        Me.btFileAdd.Name = "btFileAdd"
        Me.btFileAdd.Size = New System.Drawing.Size(101, 23)
        Me.btFileAdd.TabIndex = 30
        Me.btFileAdd.Text = "動画ファイル追加"
        Me.btFileAdd.UseVisualStyleBackColor = False
        '
        'lbMsg1
        '
        Me.lbMsg1.AutoSize = True
        Me.lbMsg1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbMsg1.Location = New System.Drawing.Point(2, 9)
        Me.lbMsg1.Name = "lbMsg1"
        Me.lbMsg1.Size = New System.Drawing.Size(201, 13)
        Me.lbMsg1.TabIndex = 31
        Me.lbMsg1.Text = "■表示されている動画を取り込みます"
        '
        'FormSelectVideo
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(390, 572)
        Me.Controls.Add(Me.lbMsg1)
        Me.Controls.Add(Me.btFileAdd)
        Me.Controls.Add(Me.btConvertAll)
        Me.Controls.Add(Me.pnVideoList)
        Me.Controls.Add(Me.lbMsg2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSelectVideo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ビデオ取り込み"
        Me.pnVideoList.ResumeLayout(False)
        Me.pnVideoList.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbPanelMsg As System.Windows.Forms.Label
    Friend WithEvents pnVideoList As System.Windows.Forms.Panel
    Friend WithEvents btConvertAll As System.Windows.Forms.Button
    Friend WithEvents lbMsg2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btFileAdd As System.Windows.Forms.Button
    Friend WithEvents lbMsg1 As System.Windows.Forms.Label
End Class
End Namespace
