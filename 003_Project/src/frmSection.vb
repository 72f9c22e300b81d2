' Shows the current section dimensions from the shared array svf1 as one "*"-separated text, with
' labels chosen by the shared shape code job_flg (0 to 5). When OK is clicked, the text is split
' back into numbers and the count of values is checked against that shape. Accepted values are
' written back into svf1. The load handler reads svf1 before any edit, so svf1 and job_flg must
' already be set when the form opens.
Option Strict Off
Option Explicit On
Public Class frmSection
	Inherits System.Windows.Forms.Form
	
    Private Sub frmSection_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim buf As String

        ' A job_flg outside 0 to 5 matches no branch, so the labels and text keep their designer
        ' values.
        If job_flg = 0 Then 'RC
            LabelGuide.Text = "幅 * せい (mm)"
            LabelSection.Text = "（長方形）"
            txtSection.Text = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0)

        ElseIf job_flg = 1 Then 'SRC
            LabelGuide.Text = "X辺長 * Y辺長 (mm)"
            LabelSection.Text = "（長方形）"
            txtSection.Text = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0)

        ElseIf job_flg = 2 Then 'CFT(円形)
            LabelGuide.Text = "直径 (mm)"
            LabelSection.Text = "（円形）"
            txtSection.Text = float_to_str(svf1(0), 0)

        ElseIf job_flg = 3 Then 'S  Ｈ形鋼
            LabelGuide.Text = "H * B * tw * tf ( * r) (mm)"
            LabelSection.Text = "（Ｈ形鋼）"
            buf = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0) & "*" & float_to_str(svf1(2), 0) & "*" & float_to_str(svf1(3), 0)
            ' The corner radius is shown only when it is above 0.001, so svf1 = 400,200,8,13,0
            ' displays as "400*200*8*13".
            If (svf1(4) > 0.001) Then
                buf = buf & "*" & float_to_str(svf1(4), 0) '隅R
            End If
            txtSection.Text = buf

        ElseIf job_flg = 4 Then 'S  角形鋼管
            LabelGuide.Text = "X辺長 * Y辺長 * 板厚 ( * r) (mm)"
            LabelSection.Text = "（角形鋼管）"
            buf = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0) & "*" & float_to_str(svf1(2), 0)
            If (svf1(3) > 0.001) Then
                buf = buf & "*" & float_to_str(svf1(3), 0) '隅R
            End If
            txtSection.Text = buf

        ElseIf job_flg = 5 Then 'S  円形鋼管
            LabelGuide.Text = "直径 * 板厚 (mm)"
            LabelSection.Text = "（円形鋼管）"
            txtSection.Text = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0)

        End If
    End Sub
	
	Private Sub btnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOk.Click
        Dim buf, buf1, obuf As String
        Dim v(4) As Single
        Dim num, num2, flg_err As Integer
        Dim i As Integer

        buf = Trim(txtSection.Text)
        If (buf = "") Then
            err_200("断面寸法の入力に誤りがあります", 0)
            Exit Sub
        End If

        ' Clearing v makes an omitted corner radius come out as 0 when it is copied into svf1
        ' below.
        For i = 0 To 4
            v(i) = 0
        Next

        num2 = 0
        ' Reads at most five pieces. num2 ends as the index of the last piece read, which is the
        ' value count minus one. The loop stops once num is negative.
        For i = 0 To 4
            get_sub_string(buf, "*", buf1, obuf, num)
            v(i) = str_to_float(buf1)
            num2 = i
            buf = obuf
            If (num < 0) Then
                Exit For
            End If
        Next

        flg_err = 0
        ' For example, "500*600" gives num2 = 1 and is accepted for RC and SRC, while "500" gives
        ' 0 and is rejected.
        If (job_flg = 0) Or (job_flg = 1) Then
            If (num2 <> 1) Then flg_err = 1
        ElseIf (job_flg = 2) Then
            If (num2 <> 0) Then flg_err = 1
        ElseIf (job_flg = 3) Then
            ' The H-section accepts four values, or five with the radius.
            If (num2 <> 3) And (num2 <> 4) Then flg_err = 1
        ElseIf (job_flg = 4) Then
            If (num2 <> 2) And (num2 <> 3) Then flg_err = 1
        ElseIf (job_flg = 5) Then
            If (num2 <> 1) Then flg_err = 1
        End If
        If (flg_err = 1) Then
            err_200("断面寸法の入力に誤りがあります", 0)
            Exit Sub
        End If

        ' Only the entered fields are written, except that an omitted corner radius is stored as 0;
        ' other later entries of svf1 keep their previous values.
        For i = 0 To num2
            svf1(i) = v(i)
        Next
        If (job_flg = 3) Then svf1(4) = v(4)
        If (job_flg = 4) Then svf1(3) = v(3)

        ' The error paths above return without setting DialogResult.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
	End Sub

End Class
