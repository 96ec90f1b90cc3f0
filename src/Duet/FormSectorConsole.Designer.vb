Namespace DUET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSectorConsole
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSectorConsole))
        Me.btDelete = New System.Windows.Forms.Button()
        Me.btInsert = New System.Windows.Forms.Button()
        Me.btClear = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btDelete
        '
        Me.btDelete.Image = CType(resources.GetObject("btDelete.Image"), System.Drawing.Image)
        Me.btDelete.Location = New System.Drawing.Point(20, 214)
        Me.btDelete.Name = "btDelete"
        Me.btDelete.Size = New System.Drawing.Size(220, 75)
        Me.btDelete.TabIndex = 2
        Me.btDelete.UseVisualStyleBackColor = True
        '
        'btInsert
        '
        Me.btInsert.Image = CType(resources.GetObject("btInsert.Image"), System.Drawing.Image)
        Me.btInsert.Location = New System.Drawing.Point(20, 117)
        Me.btInsert.Name = "btInsert"
        Me.btInsert.Size = New System.Drawing.Size(220, 75)
        Me.btInsert.TabIndex = 1
        Me.btInsert.UseVisualStyleBackColor = True
        '
        'btClear
        '
        Me.btClear.Image = CType(resources.GetObject("btClear.Image"), System.Drawing.Image)
        Me.btClear.Location = New System.Drawing.Point(20, 20)
        Me.btClear.Name = "btClear"
        Me.btClear.Size = New System.Drawing.Size(220, 75)
        Me.btClear.TabIndex = 0
        Me.btClear.UseVisualStyleBackColor = True
        '
        'FormSectorConsole
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(264, 318)
        Me.Controls.Add(Me.btDelete)
        Me.Controls.Add(Me.btInsert)
        Me.Controls.Add(Me.btClear)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSectorConsole"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "区間タイム操作"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btClear As System.Windows.Forms.Button
    Friend WithEvents btInsert As System.Windows.Forms.Button
    Friend WithEvents btDelete As System.Windows.Forms.Button
End Class
End Namespace
