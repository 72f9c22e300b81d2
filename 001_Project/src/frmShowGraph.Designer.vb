<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowGraph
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LinkCopy = New System.Windows.Forms.LinkLabel
        Me.btnClose = New System.Windows.Forms.Button
        Me.picGraph = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.RadDirX = New System.Windows.Forms.RadioButton
        Me.RadDirY = New System.Windows.Forms.RadioButton
        Me.LinkDraw = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LinkCopy
        '
        Me.LinkCopy.AutoSize = True
        Me.LinkCopy.Location = New System.Drawing.Point(76, 408)
        Me.LinkCopy.Name = "LinkCopy"
        Me.LinkCopy.Size = New System.Drawing.Size(101, 12)
        Me.LinkCopy.TabIndex = 8
        Me.LinkCopy.TabStop = True
        Me.LinkCopy.Text = "クリップボードにコピー"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(288, 396)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(72, 24)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "閉じる"
        '
        'picGraph
        '
        Me.picGraph.BackColor = System.Drawing.Color.White
        Me.picGraph.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picGraph.Location = New System.Drawing.Point(16, 12)
        Me.picGraph.Name = "picGraph"
        Me.picGraph.Size = New System.Drawing.Size(344, 344)
        Me.picGraph.TabIndex = 6
        Me.picGraph.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 386)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "表示対象"
        '
        'RadDirX
        '
        Me.RadDirX.AutoSize = True
        Me.RadDirX.Checked = True
        Me.RadDirX.Location = New System.Drawing.Point(76, 384)
        Me.RadDirX.Name = "RadDirX"
        Me.RadDirX.Size = New System.Drawing.Size(54, 16)
        Me.RadDirX.TabIndex = 10
        Me.RadDirX.TabStop = True
        Me.RadDirX.Text = "X方向"
        Me.RadDirX.UseVisualStyleBackColor = True
        '
        'RadDirY
        '
        Me.RadDirY.AutoSize = True
        Me.RadDirY.Location = New System.Drawing.Point(136, 384)
        Me.RadDirY.Name = "RadDirY"
        Me.RadDirY.Size = New System.Drawing.Size(54, 16)
        Me.RadDirY.TabIndex = 11
        Me.RadDirY.TabStop = True
        Me.RadDirY.Text = "Y方向"
        Me.RadDirY.UseVisualStyleBackColor = True
        '
        'LinkDraw
        '
        Me.LinkDraw.AutoSize = True
        Me.LinkDraw.Location = New System.Drawing.Point(200, 384)
        Me.LinkDraw.Name = "LinkDraw"
        Me.LinkDraw.Size = New System.Drawing.Size(41, 12)
        Me.LinkDraw.TabIndex = 12
        Me.LinkDraw.TabStop = True
        Me.LinkDraw.Text = "再表示"
        Me.LinkDraw.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(16, 364)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(318, 12)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "単位：kN, kN･m． 耐力線上の数値は最大曲げモーメントを表わす"
        '
        'frmShowGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 432)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LinkDraw)
        Me.Controls.Add(Me.RadDirY)
        Me.Controls.Add(Me.RadDirX)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkCopy)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.picGraph)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShowGraph"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "耐力線の表示"
        CType(Me.picGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents picGraph As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadDirX As System.Windows.Forms.RadioButton
    Friend WithEvents RadDirY As System.Windows.Forms.RadioButton
    Friend WithEvents LinkDraw As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
