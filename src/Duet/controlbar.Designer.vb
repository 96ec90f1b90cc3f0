Namespace DUET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ControlBar
    Inherits System.Windows.Forms.UserControl

    'ユーザー コントロールがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.pbMark = New System.Windows.Forms.PictureBox
        Me.pbBack = New System.Windows.Forms.PictureBox
        Me.pbProgress = New System.Windows.Forms.PictureBox
        Me.pbWaku = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tbDuration = New System.Windows.Forms.TextBox
        Me.tbPosition = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btBack = New System.Windows.Forms.Button
        CType(Me.pbMark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbWaku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbMark
        '
        Me.pbMark.Image = My.Resources.Resources.Mark
        Me.pbMark.Location = New System.Drawing.Point(0, 0)
        Me.pbMark.Name = "pbMark"
        Me.pbMark.Size = New System.Drawing.Size(8, 16)
        Me.pbMark.TabIndex = 0
        Me.pbMark.TabStop = False
        '
        'pbBack
        '
        Me.pbBack.Image = My.Resources.Resources.Back
        Me.pbBack.Location = New System.Drawing.Point(4, 4)
        Me.pbBack.Name = "pbBack"
        Me.pbBack.Size = New System.Drawing.Size(101, 9)
        Me.pbBack.TabIndex = 1
        Me.pbBack.TabStop = False
        '
        'pbProgress
        '
        Me.pbProgress.Image = My.Resources.Resources.ProgressA
        Me.pbProgress.Location = New System.Drawing.Point(4, 4)
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(101, 9)
        Me.pbProgress.TabIndex = 2
        Me.pbProgress.TabStop = False
        '
        'pbWaku
        '
        Me.pbWaku.Image = My.Resources.Resources.Waku
        Me.pbWaku.Location = New System.Drawing.Point(4, 4)
        Me.pbWaku.Name = "pbWaku"
        Me.pbWaku.Size = New System.Drawing.Size(101, 9)
        Me.pbWaku.TabIndex = 3
        Me.pbWaku.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pbMark)
        Me.Panel1.Controls.Add(Me.pbWaku)
        Me.Panel1.Controls.Add(Me.pbProgress)
        Me.Panel1.Controls.Add(Me.pbBack)
        Me.Panel1.Location = New System.Drawing.Point(30, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(111, 19)
        Me.Panel1.TabIndex = 4
        '
        'tbDuration
        '
        Me.tbDuration.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbDuration.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbDuration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbDuration.Location = New System.Drawing.Point(216, 10)
        Me.tbDuration.Name = "tbDuration"
        Me.tbDuration.ReadOnly = True
        Me.tbDuration.Size = New System.Drawing.Size(42, 13)
        Me.tbDuration.TabIndex = 4
        Me.tbDuration.Text = "888.88"
        Me.tbDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbDuration.Visible = False
        '
        'tbPosition
        '
        Me.tbPosition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbPosition.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbPosition.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbPosition.Location = New System.Drawing.Point(154, 7)
        Me.tbPosition.Name = "tbPosition"
        Me.tbPosition.ReadOnly = True
        Me.tbPosition.Size = New System.Drawing.Size(53, 16)
        Me.tbPosition.TabIndex = 5
        Me.tbPosition.Text = "888.88"
        Me.tbPosition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPosition.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(207, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "/"
        Me.Label1.Visible = False
        '
        'btBack
        '
        Me.btBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btBack.Location = New System.Drawing.Point(0, 2)
        Me.btBack.Name = "btBack"
        Me.btBack.Size = New System.Drawing.Size(28, 21)
        Me.btBack.TabIndex = 7
        Me.btBack.Text = "<<"
        Me.btBack.UseVisualStyleBackColor = True
        '
        'ControlBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btBack)
        Me.Controls.Add(Me.tbPosition)
        Me.Controls.Add(Me.tbDuration)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ControlBar"
        Me.Size = New System.Drawing.Size(261, 26)
        CType(Me.pbMark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbWaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbMark As System.Windows.Forms.PictureBox
    Friend WithEvents pbBack As System.Windows.Forms.PictureBox
    Friend WithEvents pbProgress As System.Windows.Forms.PictureBox
    Friend WithEvents pbWaku As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tbDuration As System.Windows.Forms.TextBox
    Friend WithEvents tbPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btBack As System.Windows.Forms.Button

End Class
End Namespace
