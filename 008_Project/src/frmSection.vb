''' <summary>
''' Lets the user view and edit the cross-section dimensions stored in the shared array svf1, with
''' the shape chosen by job_flg: 0 and 1 rectangle, 2 circle, 3 H-section steel, 4 square steel
''' tube, 5 circular steel tube. On load, the current values are written into txtSection joined by
''' "*". On OK, the text is split back into numbers and its count is checked against the shape. Only
''' valid input is copied into svf1 before the form closes with OK.
''' </summary>
Public Class frmSection

    Private Sub frmSection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If job_flg = 0 Then
            ' 長方形
            LabelGuide.Text = "幅 * せい (mm)"
            LabelSection.Text = "（長方形）"

            txtSection.Text = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0)
        ElseIf job_flg = 1 Then
            LabelGuide.Text = "X辺長 * Y辺長 (mm)"
            LabelSection.Text = "（長方形）"

            txtSection.Text = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0)
        ElseIf job_flg = 2 Then
            ' 円形
            LabelGuide.Text = "直径 (mm)"
            LabelSection.Text = "（円形）"

            txtSection.Text = float_to_str(svf1(0), 0)
        ElseIf job_flg = 3 Then
            ' Ｈ形鋼
            LabelGuide.Text = "H * B * tw * tf ( * r) (mm)"
            LabelSection.Text = "（Ｈ形鋼）"

            Dim msg1 As String
            msg1 = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0) & "*" & float_to_str(svf1(2), 0) & _
                   "*" & float_to_str(svf1(3), 0)
            ' The optional fifth value r is shown only when it is above 0.001, so an r stored as 0
            ' shows as four values.
            If svf1(4) > 0.001 Then
                msg1 = msg1 & "*" & float_to_str(svf1(4), 0)
            End If

            txtSection.Text = msg1
        ElseIf job_flg = 4 Then
            ' 角形鋼管
            LabelGuide.Text = "X辺長 * Y辺長 * 板厚 ( * r) (mm)"
            LabelSection.Text = "（角形鋼管）"

            Dim msg1 As String
            msg1 = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0) & "*" & float_to_str(svf1(2), 0)
            If svf1(3) > 0.001 Then
                msg1 = msg1 & "*" & float_to_str(svf1(3), 0)
            End If

            txtSection.Text = msg1
        ElseIf job_flg = 5 Then
            ' 円形鋼管
            LabelGuide.Text = "直径 * 板厚 (mm)"
            LabelSection.Text = "（円形鋼管）"

            txtSection.Text = float_to_str(svf1(0), 0) & "*" & float_to_str(svf1(1), 0)
        End If

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Dim buff As String, s1 As String = "", s2 As String = ""
        Dim vf(4) As Single

        ' 入力文字列をトリム

        buff = Trim(txtSection.Text)

        ' Empty input is rejected before parsing; the form stays open and svf1 is left unchanged.
        If buff = "" Then
            err_200("断面寸法の入力に誤りがあります", 0)
            Exit Sub
        End If

        ' 文字 -> フロート変換

        Dim ic, ic_max, pt As Integer, pf As Integer

        ' Unread slots stay 0, which is how an omitted r reaches svf1 later.
        For ic = 0 To 4
            vf(ic) = 0
        Next

        ic_max = 0

        For ic = 0 To 4

            ' Each pass keeps the text before the next "*" in s1 and carries the rest on in s2. A
            ' negative pf ends the loop, so ic_max is the index of the last piece read.
            get_sub_string(buff, "*", s1, s2, pf)
            vf(ic) = str_to_float(s1)
            ic_max = ic
            buff = s2

            If pf < 0 Then
                Exit For
            End If

        Next

        pt = 0

        ' ic_max is the number of values minus one. "300*600" gives 1, which is valid for a
        ' rectangle but not for a circle.
        If job_flg = 0 Or job_flg = 1 Then

            If ic_max <> 1 Then
                pt = 1
            End If

        ElseIf job_flg = 2 Then

            If ic_max <> 0 Then
                pt = 1
            End If

        ElseIf job_flg = 3 Then

            ' H-section accepts four or five values, with r optional; the square tube in the next
            ' branch accepts three or four.
            If ic_max <> 3 And ic_max <> 4 Then
                pt = 1
            End If

        ElseIf job_flg = 4 Then

            If ic_max <> 2 And ic_max <> 3 Then
                pt = 1
            End If

        ElseIf job_flg = 5 Then

            If ic_max <> 1 Then
                pt = 1
            End If


        End If


        If pt = 1 Then
            err_200("断面寸法の入力に誤りがあります", 0)
            Exit Sub
        End If

        ' An omitted r is stored as 0, so removing it clears the one stored before.
        For ic = 0 To ic_max
            svf1(ic) = vf(ic)
        Next
        If job_flg = 3 Then svf1(4) = vf(4)
        If job_flg = 4 Then svf1(3) = vf(3)

        ' Setting DialogResult closes a form shown with ShowDialog, and the caller can then read
        ' the updated svf1.
        Me.DialogResult = DialogResult.OK

    End Sub
End Class
