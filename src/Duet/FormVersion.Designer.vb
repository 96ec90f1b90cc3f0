Namespace DUET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVersion
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために Dispose をオーバーライドします。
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.lbVersion = New System.Windows.Forms.Label()
        Me.lbPublisher = New System.Windows.Forms.Label()
        Me.lbPublishername = New System.Windows.Forms.Label()
        Me.btClose = New System.Windows.Forms.Button()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbLogo
        '
        Me.pbLogo.Image = My.Resources.Resources.DUET
        Me.pbLogo.Location = New System.Drawing.Point(20, 20)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(300, 80)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogo.TabStop = False
        '
        'lbVersion
        '
        Me.lbVersion.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbVersion.Location = New System.Drawing.Point(20, 110)
        Me.lbVersion.Name = "lbVersion"
        Me.lbVersion.Size = New System.Drawing.Size(300, 20)
        Me.lbVersion.TabIndex = 0
        '
        'lbPublisher
        '
        Me.lbPublisher.Location = New System.Drawing.Point(20, 140)
        Me.lbPublisher.Name = "lbPublisher"
        Me.lbPublisher.Size = New System.Drawing.Size(80, 20)
        Me.lbPublisher.TabIndex = 1
        '
        'lbPublishername
        '
        Me.lbPublishername.Location = New System.Drawing.Point(100, 140)
        Me.lbPublishername.Name = "lbPublishername"
        Me.lbPublishername.Size = New System.Drawing.Size(220, 20)
        Me.lbPublishername.TabIndex = 2
        '
        'btClose
        '
        Me.btClose.Location = New System.Drawing.Point(230, 170)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(90, 26)
        Me.btClose.TabIndex = 3
        Me.btClose.UseVisualStyleBackColor = True
        '
        'FormVersion
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(340, 210)
        Me.Controls.Add(Me.pbLogo)
        Me.Controls.Add(Me.lbVersion)
        Me.Controls.Add(Me.lbPublisher)
        Me.Controls.Add(Me.lbPublishername)
        Me.Controls.Add(Me.btClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVersion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lbVersion As System.Windows.Forms.Label
    Friend WithEvents lbPublisher As System.Windows.Forms.Label
    Friend WithEvents lbPublishername As System.Windows.Forms.Label
    Friend WithEvents btClose As System.Windows.Forms.Button
End Class
End Namespace
