Option Strict Off
Option Explicit On 
Partial Public Class frmSection
	Inherits System.Windows.Forms.Form
	
	'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	
	Friend WithEvents btnOk As System.Windows.Forms.Button
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents LabelGuide As System.Windows.Forms.Label
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents txtShape0 As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtShape1 As System.Windows.Forms.TextBox
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txtJoint0 As System.Windows.Forms.TextBox
	Friend WithEvents txtJoint1 As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.txtShape0 = New System.Windows.Forms.TextBox()
		Me.LabelGuide = New System.Windows.Forms.Label()
		Me.btnOk = New System.Windows.Forms.Button()
		Me.btnCancel = New System.Windows.Forms.Button()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.txtShape1 = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.txtJoint1 = New System.Windows.Forms.TextBox()
		Me.txtJoint0 = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtShape0
		'
		Me.txtShape0.Location = New System.Drawing.Point(52, 40)
		Me.txtShape0.Name = "txtShape0"
		Me.txtShape0.Size = New System.Drawing.Size(228, 19)
		Me.txtShape0.TabIndex = 3
		Me.txtShape0.Text = ""
		'
		'LabelGuide
		'
		Me.LabelGuide.AutoSize = True
		Me.LabelGuide.Location = New System.Drawing.Point(56, 20)
		Me.LabelGuide.Name = "LabelGuide"
		Me.LabelGuide.Size = New System.Drawing.Size(115, 15)
		Me.LabelGuide.TabIndex = 0
		Me.LabelGuide.Text = "H * B * tw * tf ( * r )"
		'
		'btnOk
		'
		Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.btnOk.Location = New System.Drawing.Point(84, 176)
		Me.btnOk.Name = "btnOk"
		Me.btnOk.Size = New System.Drawing.Size(68, 24)
		Me.btnOk.TabIndex = 2
		Me.btnOk.Text = "OK"
		'
		'btnCancel
		'
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.btnCancel.Location = New System.Drawing.Point(160, 176)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(68, 24)
		Me.btnCancel.TabIndex = 3
		Me.btnCancel.Text = "中止"
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.txtShape1)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.txtShape0)
		Me.GroupBox1.Controls.Add(Me.LabelGuide)
		Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(296, 96)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "断面形状"
		'
		'txtShape1
		'
		Me.txtShape1.Location = New System.Drawing.Point(52, 64)
		Me.txtShape1.Name = "txtShape1"
		Me.txtShape1.Size = New System.Drawing.Size(228, 19)
		Me.txtShape1.TabIndex = 5
		Me.txtShape1.Text = ""
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(12, 68)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(29, 15)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "中央"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.ForeColor = System.Drawing.Color.Purple
		Me.Label3.Location = New System.Drawing.Point(176, 20)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(23, 15)
		Me.Label3.TabIndex = 1
		Me.Label3.Text = "mm"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(12, 44)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(29, 15)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "端部"
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.Label6)
		Me.GroupBox2.Controls.Add(Me.txtJoint1)
		Me.GroupBox2.Controls.Add(Me.txtJoint0)
		Me.GroupBox2.Controls.Add(Me.Label5)
		Me.GroupBox2.Controls.Add(Me.Label4)
		Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.GroupBox2.Location = New System.Drawing.Point(12, 112)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(296, 52)
		Me.GroupBox2.TabIndex = 1
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "継手長"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.ForeColor = System.Drawing.Color.Purple
		Me.Label6.Location = New System.Drawing.Point(228, 24)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(14, 15)
		Me.Label6.TabIndex = 4
		Me.Label6.Text = "m"
		'
		'txtJoint1
		'
		Me.txtJoint1.Location = New System.Drawing.Point(164, 20)
		Me.txtJoint1.Name = "txtJoint1"
		Me.txtJoint1.Size = New System.Drawing.Size(60, 19)
		Me.txtJoint1.TabIndex = 3
		Me.txtJoint1.Text = ""
		'
		'txtJoint0
		'
		Me.txtJoint0.Location = New System.Drawing.Point(52, 20)
		Me.txtJoint0.Name = "txtJoint0"
		Me.txtJoint0.Size = New System.Drawing.Size(56, 19)
		Me.txtJoint0.TabIndex = 1
		Me.txtJoint0.Text = ""
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(124, 24)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(29, 15)
		Me.Label5.TabIndex = 2
		Me.Label5.Text = "右端"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(12, 24)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(29, 15)
		Me.Label4.TabIndex = 0
		Me.Label4.Text = "左端"
		'
		'frmSection
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(318, 212)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnOk)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSection"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "断面の変更"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
End Class
