Namespace DUET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSelectMovie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSelectMovie))
        Me.pnVideoList = New System.Windows.Forms.Panel()
        Me.lbPanelMsg = New System.Windows.Forms.Label()
        Me.btSelect = New System.Windows.Forms.Button()
        Me.tbSelectedFilename = New System.Windows.Forms.TextBox()
        Me.tbMode = New System.Windows.Forms.TextBox()
        Me.btDel = New System.Windows.Forms.Button()
        Me.btCancel = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbTitle = New System.Windows.Forms.Label()
        Me.lbCount = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbTotal = New System.Windows.Forms.Label()
        Me.pnBtn = New System.Windows.Forms.Panel()
        Me.pnVideoList.SuspendLayout()
        Me.pnBtn.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnVideoList
        '
        Me.pnVideoList.AutoScroll = True
        Me.pnVideoList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnVideoList.Controls.Add(Me.lbPanelMsg)
        Me.pnVideoList.Location = New System.Drawing.Point(11, 25)
        Me.pnVideoList.Name = "pnVideoList"
        Me.pnVideoList.Size = New System.Drawing.Size(769, 395)
        Me.pnVideoList.TabIndex = 0
        '
        'lbPanelMsg
        '
        Me.lbPanelMsg.AutoSize = True
        Me.lbPanelMsg.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbPanelMsg.Location = New System.Drawing.Point(31, 27)
        Me.lbPanelMsg.Name = "lbPanelMsg"
        Me.lbPanelMsg.Size = New System.Drawing.Size(61, 19)
        Me.lbPanelMsg.TabIndex = 0
        Me.lbPanelMsg.Text = "Label1"
        '
        'btSelect
        '
        Me.btSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSelect.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btSelect.Location = New System.Drawing.Point(284, 3)
        Me.btSelect.Name = "btSelect"
        Me.btSelect.Size = New System.Drawing.Size(80, 22)
        Me.btSelect.TabIndex = 0
        Me.btSelect.Text = "選択"
        Me.btSelect.UseVisualStyleBackColor = True
        '
        'tbSelectedFilename
        '
        Me.tbSelectedFilename.BackColor = System.Drawing.Color.White
        Me.tbSelectedFilename.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSelectedFilename.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbSelectedFilename.Location = New System.Drawing.Point(6, 3)
        Me.tbSelectedFilename.Name = "tbSelectedFilename"
        Me.tbSelectedFilename.ReadOnly = True
        Me.tbSelectedFilename.Size = New System.Drawing.Size(272, 22)
        Me.tbSelectedFilename.TabIndex = 3
        '
        'tbMode
        '
        Me.tbMode.Location = New System.Drawing.Point(749, 3)
        Me.tbMode.Name = "tbMode"
        Me.tbMode.Size = New System.Drawing.Size(31, 19)
        Me.tbMode.TabIndex = 4
        Me.tbMode.Visible = False
        '
        'btDel
        '
        Me.btDel.BackColor = System.Drawing.Color.LightCoral
        Me.btDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btDel.Location = New System.Drawing.Point(492, 3)
        Me.btDel.Name = "btDel"
        Me.btDel.Size = New System.Drawing.Size(75, 28)
        Me.btDel.TabIndex = 2
        Me.btDel.Text = "削除"
        Me.btDel.UseVisualStyleBackColor = False
        Me.btDel.Visible = False
        '
        'btCancel
        '
        Me.btCancel.BackColor = System.Drawing.Color.Gainsboro
        Me.btCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCancel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btCancel.Location = New System.Drawing.Point(695, 3)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(80, 22)
        Me.btCancel.TabIndex = 1
        Me.btCancel.Text = "キャンセル"
        Me.btCancel.UseVisualStyleBackColor = False
        Me.btCancel.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(126, 183)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(542, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(124, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(213, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "動画ファイルを取り込んでいます・・・"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(183, 256)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(431, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "PCの性能によっては時間がかかる場合があります。しばらくお待ちください。"
        Me.Label2.UseWaitCursor = True
        '
        'lbTitle
        '
        Me.lbTitle.AutoSize = True
        Me.lbTitle.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbTitle.Location = New System.Drawing.Point(8, 7)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(200, 15)
        Me.lbTitle.TabIndex = 5
        Me.lbTitle.Text = "■動画ファイルを選択してください"
        '
        'lbCount
        '
        Me.lbCount.AutoSize = True
        Me.lbCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbCount.Location = New System.Drawing.Point(377, 222)
        Me.lbCount.Name = "lbCount"
        Me.lbCount.Size = New System.Drawing.Size(15, 15)
        Me.lbCount.TabIndex = 6
        Me.lbCount.Text = "1"
        Me.lbCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(392, 223)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 15)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "/"
        '
        'lbTotal
        '
        Me.lbTotal.AutoSize = True
        Me.lbTotal.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(408, 222)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(15, 15)
        Me.lbTotal.TabIndex = 8
        Me.lbTotal.Text = "5"
        '
        'pnBtn
        '
        Me.pnBtn.Controls.Add(Me.btDel)
        Me.pnBtn.Controls.Add(Me.btCancel)
        Me.pnBtn.Controls.Add(Me.btSelect)
        Me.pnBtn.Controls.Add(Me.tbSelectedFilename)
        Me.pnBtn.Location = New System.Drawing.Point(5, 426)
        Me.pnBtn.Name = "pnBtn"
        Me.pnBtn.Size = New System.Drawing.Size(781, 37)
        Me.pnBtn.TabIndex = 1
        '
        'FormSelectMovie
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(792, 466)
        Me.Controls.Add(Me.tbMode)
        Me.Controls.Add(Me.lbTitle)
        Me.Controls.Add(Me.pnBtn)
        Me.Controls.Add(Me.pnVideoList)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lbTotal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbCount)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSelectMovie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ビデオ選択"
        Me.pnVideoList.ResumeLayout(False)
        Me.pnVideoList.PerformLayout()
        Me.pnBtn.ResumeLayout(False)
        Me.pnBtn.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnVideoList As System.Windows.Forms.Panel
    Friend WithEvents btDel As System.Windows.Forms.Button
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents btSelect As System.Windows.Forms.Button
    Friend WithEvents lbPanelMsg As System.Windows.Forms.Label
    Friend WithEvents tbSelectedFilename As System.Windows.Forms.TextBox
    Friend WithEvents tbMode As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbTitle As System.Windows.Forms.Label
    Friend WithEvents lbCount As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotal As System.Windows.Forms.Label
    Friend WithEvents pnBtn As System.Windows.Forms.Panel
End Class
End Namespace
