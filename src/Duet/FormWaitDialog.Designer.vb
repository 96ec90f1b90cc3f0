Namespace DUET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWaitDialog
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
        Me.components = New System.ComponentModel.Container()
        Me.lbMsg1 = New System.Windows.Forms.Label()
        Me.lbMsg2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btCancel = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lbMsg1
        '
        Me.lbMsg1.AutoSize = True
        Me.lbMsg1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbMsg1.Location = New System.Drawing.Point(20, 18)
        Me.lbMsg1.Name = "lbMsg1"
        Me.lbMsg1.Size = New System.Drawing.Size(200, 15)
        Me.lbMsg1.TabIndex = 0
        '
        'lbMsg2
        '
        Me.lbMsg2.Location = New System.Drawing.Point(20, 44)
        Me.lbMsg2.Name = "lbMsg2"
        Me.lbMsg2.Size = New System.Drawing.Size(400, 30)
        Me.lbMsg2.TabIndex = 1
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 80)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(400, 23)
        Me.ProgressBar1.Step = 10
        Me.ProgressBar1.TabIndex = 2
        '
        'btCancel
        '
        Me.btCancel.BackColor = System.Drawing.Color.LightGray
        Me.btCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btCancel.Location = New System.Drawing.Point(320, 115)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(100, 26)
        Me.btCancel.TabIndex = 3
        Me.btCancel.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'FormWaitDialog
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(440, 155)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbMsg1)
        Me.Controls.Add(Me.lbMsg2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormWaitDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbMsg1 As System.Windows.Forms.Label
    Friend WithEvents lbMsg2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
End Namespace
