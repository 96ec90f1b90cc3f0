Namespace DUET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTimeConsole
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
        Me.txTime = New System.Windows.Forms.TextBox()
        Me.btSetTime = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txTime
        '
        Me.txTime.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txTime.Location = New System.Drawing.Point(20, 20)
        Me.txTime.Name = "txTime"
        Me.txTime.Size = New System.Drawing.Size(220, 27)
        Me.txTime.TabIndex = 0
        Me.txTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btSetTime
        '
        Me.btSetTime.Location = New System.Drawing.Point(20, 60)
        Me.btSetTime.Name = "btSetTime"
        Me.btSetTime.Size = New System.Drawing.Size(220, 30)
        Me.btSetTime.TabIndex = 1
        Me.btSetTime.UseVisualStyleBackColor = True
        '
        'FormTimeConsole
        '
        Me.AcceptButton = Me.btSetTime
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(260, 105)
        Me.Controls.Add(Me.txTime)
        Me.Controls.Add(Me.btSetTime)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormTimeConsole"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txTime As System.Windows.Forms.TextBox
    Friend WithEvents btSetTime As System.Windows.Forms.Button
End Class
End Namespace
