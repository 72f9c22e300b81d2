' Dialog for editing two section shapes and two joint values kept in the shared arrays svf1, svf2
' and svf3. On load it shows each shape as asterisk-separated numbers and each joint value with
' two decimals. On OK it parses the text back, stops with an error if a shape has fewer than four
' numbers, then fills the arrays and closes with OK.
Option Strict Off
Option Explicit On 
Public Class frmSection
	
	Dim txtShape(1) As System.Windows.Forms.TextBox
	Dim txtJoint(1) As System.Windows.Forms.TextBox
	
	Public Sub New()
		MyBase.New()

		'このコールは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	
	Private Sub frmSection_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		'初期値を表示
		txtShape(0) = txtShape0
		txtShape(1) = txtShape1
		txtJoint(0) = txtJoint0
		txtJoint(1) = txtJoint1
		
		Dim sbuf As String = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0)
		sbuf = sbuf & "*" & float_to_str(svf1(2), 0) & "*" & float_to_str(svf1(3), 0)
		' The fifth value is shown only when above 0.001, so a zero there leaves four fields.
		If svf1(4) > 0.001 Then sbuf = sbuf & "*" & float_to_str(svf1(4), 0)
		txtShape(0).Text = sbuf
		
		sbuf = float_to_str(svf2(0), 0) & "*" & float_to_str(svf2(1), 0)
		sbuf = sbuf & "*" & float_to_str(svf2(2), 0) & "*" & float_to_str(svf2(3), 0)
		If svf2(4) > 0.001 Then sbuf = sbuf & "*" & float_to_str(svf2(4), 0)
		txtShape(1).Text = sbuf
		
		txtJoint(0).Text = Format(svf3(0), "###0.00")
		txtJoint(1).Text = Format(svf3(1), "###0.00")
		
	End Sub
	
	Private Sub btnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOk.Click
		
		Dim ubuf, v1, v2 As String
		Dim jbuf(4) As Single
		Dim i As Integer
		Dim j, k, pos As Integer
		
		'データの作成
		For i = 0 To 1
			ubuf = Trim(txtShape(i).Text)
			If ubuf = "" Then
				err_200("断面寸法の入力に誤りがあります", 0)
				Exit Sub
			End If
			For j = 0 To 4
				' Clearing jbuf first keeps values from the previous shape out of fields not
				' given.
				jbuf(j) = 0
			Next 
			
			k = 0
			' The loop ends once pos is negative, and k holds the last index filled, so
			' "100*50*6*8" gives k=3.
			For j = 0 To 4
				get_sub_string(ubuf, "*", v1, v2, pos)
				jbuf(j) = str_to_float((v1))
				k = j
				ubuf = v2
				If pos < 0 Then Exit For
			Next 
			If k < 3 Then
				err_200("断面寸法の入力に誤りがあります", 0)
				Exit Sub
			End If
			' All indices 0 to 4 are copied, so four values store a radius of 0 at index 4.
			If i = 0 Then
				For j = 0 To 4
					svf1(j) = jbuf(j)
				Next 
			Else
				For j = 0 To 4
					svf2(j) = jbuf(j)
				Next 
			End If
		Next 
		
		For i = 0 To 1
			svf3(i) = str_to_float((txtJoint(i).Text))
		Next 
		
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
		
	End Sub
End Class
