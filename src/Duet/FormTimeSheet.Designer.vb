Namespace DUET
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTimeSheet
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
        Me.btNew = New System.Windows.Forms.Button()
        Me.btLoad = New System.Windows.Forms.Button()
        Me.btSave = New System.Windows.Forms.Button()
        Me.btToDUET = New System.Windows.Forms.Button()
        Me.lbBasePlayer = New System.Windows.Forms.Label()
        Me.cbBasePlayer = New System.Windows.Forms.ComboBox()
        Me.dgvTime = New System.Windows.Forms.DataGridView()
        CType(Me.dgvTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btNew
        '
        Me.btNew.Location = New System.Drawing.Point(10, 8)
        Me.btNew.Name = "btNew"
        Me.btNew.Size = New System.Drawing.Size(90, 26)
        Me.btNew.TabIndex = 0
        Me.btNew.UseVisualStyleBackColor = True
        '
        'btLoad
        '
        Me.btLoad.Location = New System.Drawing.Point(105, 8)
        Me.btLoad.Name = "btLoad"
        Me.btLoad.Size = New System.Drawing.Size(90, 26)
        Me.btLoad.TabIndex = 1
        Me.btLoad.UseVisualStyleBackColor = True
        '
        'btSave
        '
        Me.btSave.Location = New System.Drawing.Point(200, 8)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(90, 26)
        Me.btSave.TabIndex = 2
        Me.btSave.UseVisualStyleBackColor = True
        '
        'lbBasePlayer
        '
        Me.lbBasePlayer.Location = New System.Drawing.Point(310, 13)
        Me.lbBasePlayer.Name = "lbBasePlayer"
        Me.lbBasePlayer.Size = New System.Drawing.Size(80, 16)
        Me.lbBasePlayer.TabIndex = 3
        '
        'cbBasePlayer
        '
        Me.cbBasePlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBasePlayer.Location = New System.Drawing.Point(395, 10)
        Me.cbBasePlayer.Name = "cbBasePlayer"
        Me.cbBasePlayer.Size = New System.Drawing.Size(220, 20)
        Me.cbBasePlayer.TabIndex = 4
        '
        'btToDUET
        '
        Me.btToDUET.Location = New System.Drawing.Point(790, 8)
        Me.btToDUET.Name = "btToDUET"
        Me.btToDUET.Size = New System.Drawing.Size(100, 26)
        Me.btToDUET.TabIndex = 5
        Me.btToDUET.UseVisualStyleBackColor = True
        '
        'dgvTime
        '
        Me.dgvTime.AllowUserToAddRows = False
        Me.dgvTime.AllowUserToDeleteRows = False
        Me.dgvTime.Location = New System.Drawing.Point(10, 42)
        Me.dgvTime.MultiSelect = False
        Me.dgvTime.Name = "dgvTime"
        Me.dgvTime.ReadOnly = True
        Me.dgvTime.RowHeadersVisible = False
        Me.dgvTime.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTime.Size = New System.Drawing.Size(880, 350)
        Me.dgvTime.TabIndex = 6
        '
        'FormTimeSheet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 402)
        Me.Controls.Add(Me.btNew)
        Me.Controls.Add(Me.btLoad)
        Me.Controls.Add(Me.btSave)
        Me.Controls.Add(Me.lbBasePlayer)
        Me.Controls.Add(Me.cbBasePlayer)
        Me.Controls.Add(Me.btToDUET)
        Me.Controls.Add(Me.dgvTime)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTimeSheet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.dgvTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btNew As System.Windows.Forms.Button
    Friend WithEvents btLoad As System.Windows.Forms.Button
    Friend WithEvents btSave As System.Windows.Forms.Button
    Friend WithEvents btToDUET As System.Windows.Forms.Button
    Friend WithEvents lbBasePlayer As System.Windows.Forms.Label
    Friend WithEvents cbBasePlayer As System.Windows.Forms.ComboBox
    Friend WithEvents dgvTime As System.Windows.Forms.DataGridView
End Class
End Namespace
