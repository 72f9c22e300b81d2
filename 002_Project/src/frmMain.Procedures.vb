' Runs an editor for a sequence of column members, loading one member at a time into the shared
' arrays datf1, datf2, dati1, dati2, resf1 and resf2. Every move between members follows one
' order: get_val copies the on-screen inputs into dati1/dati2, col_170 is called with the current
' index, col_ref loads the target index, and then show_dat, show_res and set_stat redraw the form.
' In mode 0 the list walks all counter members. Mode 1 walks only the members recorded in ng_index
' by a scan of err_index. The flag frm_act set to 1 makes cboTitle's handler return at once while
' the code itself fills or selects that list. Printing and preview reset pr_page_count and
' pr_data_count to 1, and PrintPage then calls col_180 once per page until it returns 0.
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control arrays are bound before anything loops over them. The clearing loops assume
    ''' LabelDatf holds at least 34 slots and lblResf at least 42.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        job_name = "柱の設計(RC)"
        Me.Text = job_name

        LabelDatf(0) = LabelDatf0
        LabelDatf(1) = LabelDatf1
        LabelDatf(2) = LabelDatf2
        LabelDatf(3) = LabelDatf3
        LabelDatf(4) = LabelDatf4
        LabelDatf(5) = LabelDatf5
        LabelDatf(6) = LabelDatf6
        LabelDatf(7) = LabelDatf7
        LabelDatf(8) = LabelDatf8
        LabelDatf(9) = LabelDatf9
        LabelDatf(10) = LabelDatf10
        LabelDatf(11) = LabelDatf11
        LabelDatf(12) = LabelDatf12
        LabelDatf(13) = LabelDatf13
        LabelDatf(14) = LabelDatf14
        LabelDatf(15) = LabelDatf15
        LabelDatf(16) = LabelDatf16
        LabelDatf(17) = LabelDatf17
        LabelDatf(18) = LabelDatf18
        LabelDatf(19) = LabelDatf19
        LabelDatf(20) = LabelDatf20
        LabelDatf(21) = LabelDatf21
        LabelDatf(22) = LabelDatf22
        LabelDatf(23) = LabelDatf23
        LabelDatf(24) = LabelDatf24
        LabelDatf(25) = LabelDatf25
        LabelDatf(26) = LabelDatf26
        LabelDatf(27) = LabelDatf27
        LabelDatf(28) = LabelDatf28
        LabelDatf(29) = LabelDatf29
        LabelDatf(30) = LabelDatf30
        LabelDatf(31) = LabelDatf31
        LabelDatf(32) = LabelDatf32
        LabelDatf(33) = LabelDatf33

        ' Blanking every label first means a field that show_dat skips, such as 32 or 33 when its
        ' value is 0.001 or less, starts out empty.
        For i = 0 To 33
            LabelDatf(i).Text = ""
        Next

        txtDati(0) = txtDati0
        txtDati(1) = txtDati1
        txtDati(2) = txtDati2
        txtDati(3) = txtDati3
        txtDati(4) = txtDati4
        txtDati(5) = txtDati5
        txtDati(6) = txtDati6
        txtDati(7) = txtDati7

        lblResf(0) = lblResf0
        lblResf(1) = lblResf1
        lblResf(2) = lblResf2
        lblResf(3) = lblResf3
        lblResf(4) = lblResf4
        lblResf(5) = lblResf5
        lblResf(6) = lblResf6
        lblResf(7) = lblResf7
        lblResf(8) = lblResf8
        lblResf(9) = lblResf9
        lblResf(10) = lblResf10
        lblResf(11) = lblResf11
        lblResf(12) = lblResf12
        lblResf(13) = lblResf13
        lblResf(14) = lblResf14
        lblResf(15) = lblResf15
        lblResf(16) = lblResf16
        lblResf(17) = lblResf17
        lblResf(18) = lblResf18
        lblResf(19) = lblResf19
        lblResf(20) = lblResf20
        lblResf(21) = lblResf21
        lblResf(22) = lblResf22
        lblResf(23) = lblResf23
        lblResf(24) = lblResf24
        lblResf(25) = lblResf25
        lblResf(26) = lblResf26
        lblResf(27) = lblResf27
        lblResf(28) = lblResf28
        lblResf(29) = lblResf29
        lblResf(30) = lblResf30
        lblResf(31) = lblResf31
        lblResf(32) = lblResf32
        lblResf(33) = lblResf33
        lblResf(34) = lblResf34
        lblResf(35) = lblResf35
        lblResf(36) = lblResf36
        lblResf(37) = lblResf37
        lblResf(38) = lblResf38
        lblResf(39) = lblResf39
        lblResf(40) = lblResf40
        lblResf(41) = lblResf41

        For i = 0 To 41
            lblResf(i).Text = ""
        Next

        mode = 0
        ' ng_index is sized to counter + 1 because the mode-1 scan stores at most counter entries,
        ' at positions 1..ng_count.
        ReDim ng_index(counter + 1)

        For i = 0 To counter
            ng_index(i) = 0
        Next

        ' Each bar list gets 11 entries from bar_d_c. bar_maru(3) and bar_maru(4) choose between
        ' entries 0..10 and 11..21; for example, bar_maru(3) = 1 with i = 0 adds bar_d_c(11) to
        ' cboBar1.
        For i = 0 To 10
            If bar_maru(3) = 0 Then
                cboBar1.Items.Add(bar_d_c(i))
            Else
                cboBar1.Items.Add(bar_d_c(11 + i))
            End If
            If bar_maru(4) = 0 Then
                cboBar2.Items.Add(bar_d_c(i))
            Else
                cboBar2.Items.Add(bar_d_c(11 + i))
            End If
        Next

        ' The hi_bar_name entries follow the 11 standard sizes, so a cboBar2 index of 11 or more
        ' selects one of these names. dati1(13) holds that index as set by get_val and restored by
        ' show_dat.
        For i = 1 To hi_bar_list
            cboBar2.Items.Add(hi_bar_name(i))
        Next

        ' This raises cboMode_SelectedIndexChanged (from -1 to 0), which returns at once because
        ' the new index equals mode.
        cboMode.SelectedIndex = mode

        ' With snow_case = 1, the label groups that have no snow-case value are hidden and the
        ' NL/ML/QL captions become NS/MS/QS. show_dat and show_res still write into the hidden
        ' labels.
        If snow_case = 1 Then
            LabelDatf(6).Visible = False
            LabelDatf(7).Visible = False
            LabelDatf(10).Visible = False
            LabelDatf(11).Visible = False
            For i = 14 To 17
                LabelDatf(i).Visible = False
            Next
            LabelDatf(20).Visible = False
            LabelDatf(21).Visible = False
            For i = 24 To 33
                LabelDatf(i).Visible = False
            Next
            Me.Text = job_name & "：積雪時"
            lblDatfNL.Text = " NS"
            lblDatfML.Text = " MS"
            lblDatfQL.Text = " QS"
            LabelMLR.Text = " MS"
            LabelQLR.Text = " QS"
            For i = 2 To 9
                lblResf(i).Visible = False
            Next
            For i = 12 To 15
                lblResf(i).Visible = False
            Next
            For i = 18 To 25
                lblResf(i).Visible = False
            Next
            For i = 28 To 31
                lblResf(i).Visible = False
            Next
            For i = 34 To 35
                lblResf(i).Visible = False
            Next
        End If

        title_set()
        current = 1

        ' current must be 1 before this call, because show_dat selects cboTitle item current - 1
        ' and set_stat disables buttons against current. The return value is ignored here.
        col_ref(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current, 0)

        show_dat()
        show_res()
        set_stat()
    End Sub

    ''' <summary>
    ''' List item k (0-based) is built from record k + 1 in mode 0, or from record ng_index(k + 1)
    ''' in mode 1. The record offset is ((i - 1) * datsize) + 1, so i = 1 reads from 1 and i = 2
    ''' from datsize + 1. mode must already hold its new value when this runs.
    ''' </summary>
    Private Sub title_set()
        '部材選択リストボックスの設定
        Dim buf As String    'title(1...)
        Dim i As Integer     'ループ処理用

        frm_act = 1
        cboTitle.Items.Clear()

        If mode = 0 Then
            For i = 1 To counter
                title_fil(buf, 1, ((i - 1) * datsize) + 1)
                cboTitle.Items.Add(Trim(buf))
            Next
        Else
            For i = 1 To ng_count
                title_fil(buf, 1, ((ng_index(i) - 1) * datsize) + 1)
                cboTitle.Items.Add(Trim(buf))
            Next
        End If
        frm_act = 0

    End Sub

    ''' <summary>
    ''' Display slot i reads datf1 through the datf_ind map. Slots 0..3 are multiplied by 10 and
    ''' shown as whole numbers (2.3 shows as 23), slots 4..15 are shown as whole numbers as stored,
    ''' and slots 16..17 go through num_out_32.
    ''' </summary>
    Private Sub show_dat()
        '入力データの表示
        Dim i As Integer
        Dim buf As String

        For i = 0 To 17
            If 4 <= i And i <= 15 Then
                buf = Format(datf1(datf_ind(i)), "#####0")
                LabelDatf(i).Text = buf
            ElseIf i < 4 Then
                buf = Format(datf1(datf_ind(i)) * 10.0, "#####0")
                LabelDatf(i).Text = buf
            Else
                num_out_32(datf1(datf_ind(i)), buf)
                LabelDatf(i).Text = buf
            End If
        Next

        ' datf2 slots 8..13 fill labels 18..23 (label = 10 + slot).
        For i = 8 To 13
            buf = Format(datf2(datf_ind(i)), "#####0")
            LabelDatf(10 + i).Text = buf
        Next

        ' datf2 slots 16 and 17 fill labels 24 and 25.
        For i = 0 To 1
            num_out_32(datf2(datf_ind(16 + i)), buf)
            LabelDatf(24 + i).Text = buf
        Next

        ' Labels 26 and 27 index datf1 directly rather than through datf_ind.
        num_out_32(datf1(11), buf)
        LabelDatf(26).Text = buf
        num_out_32(datf1(25), buf)
        LabelDatf(27).Text = buf

        ' When calc_opt1 is 0, labels 28..31 are blanked. Otherwise they show datf1(48),
        ' datf1(49), datf2(48) and datf2(49), in that order.
        If calc_opt1 = 0 Then
            For i = 28 To 31
                LabelDatf(i).Text = ""
            Next
        Else
            For i = 0 To 1
                buf = Format(datf1(48 + i), "#####0")
                LabelDatf(28 + i).Text = buf
                buf = Format(datf2(48 + i), "#####0")
                LabelDatf(30 + i).Text = buf
            Next
        End If

        ' Labels 32 and 33 are written only in the non-snow case and only when the value exceeds
        ' 0.001; otherwise their text is not touched.
        If snow_case = 0 Then
            If datf1(40) > 0.001 Then
                LabelDatf(32).Text = Format(datf1(40), "##0.00")
            End If
            If datf1(41) > 0.001 Then
                LabelDatf(33).Text = Format(datf1(41), "##0.00")
            End If
        End If

        ' Input boxes 0..2 map to dati1(0..2), 3..5 to dati1(6..8), 6 to dati2(0) and 7 to
        ' dati2(6). get_val applies the reverse of this map.
        For i = 0 To 7
            If i < 3 Then
                txtDati(i).Value = dati1(i)
            ElseIf i < 6 Then
                txtDati(i).Value = dati1(6 + i - 3)
            ElseIf i = 6 Then
                txtDati(i).Value = dati2(0)
            Else
                txtDati(i).Value = dati2(6)
            End If
        Next

        ' The selection changes are bracketed by frm_act = 1. Without it, setting
        ' cboTitle.SelectedIndex would run the save-and-load path in
        ' cboTitle_SelectedIndexChanged.
        frm_act = 1
        cboBar1.SelectedIndex = dati1(12)
        cboBar2.SelectedIndex = dati1(13)
        cboTitle.SelectedIndex = current - 1
        frm_act = 0

        show_err()

    End Sub

    ''' <summary>
    ''' Only the first of the 10 err_index flags that is above 0 picks the message. For example, if
    ''' flags 3 and 7 are both set, the message for case 3 is shown; k = -1 means no flag is set.
    ''' </summary>
    Private Sub show_err()
        Dim buf As String
        Dim i As Integer
        Dim k As Integer

        k = -1
        For i = 0 To 9
            If err_index(i) > 0 Then
                k = i
                Exit For
            End If
        Next

        Select Case k
            Case -1
                buf = "なし"
            Case 0
                buf = "曲げ耐力が不足"
            Case 1
                buf = "せん断耐力が不足"
            Case 2
                buf = "pwが規定値以下"
            Case 3
                buf = "全鉄筋比が規定値以下"
            Case 4
                buf = "最小径/高さの値が規定値以下"
            Case 5
                buf = "最大圧縮応力度が規定値を超える"
            Case 6
                buf = "HOOP筋の間隔が100を超える"
            Case 7
                buf = "付着応力度が許容応力度を超える"
            Case 8
                buf = "pwが規定値以下（そで壁付き）"
            Case 9
                buf = "引張鉄筋比が限界鉄筋比を超える"
        End Select

        lblWarning.Text = buf

    End Sub


    ''' <summary>
    ''' Every slot starts blank and black, and each end i = 0 or 1 whose ud(i) is 0 or more fills
    ''' its own half. resf1 and resf2 hold 16 values per end starting at i * 16, and most results
    ''' land in sbuf(2 * j + i). For example, i = 1 and j = 8 read resf1(28) into sbuf(17) and
    ''' resf2(28) into sbuf(33), and each turns red above 1.
    ''' </summary>
    Private Sub show_res()
        '計算結果の表示
        Dim i As Integer
        Dim j As Integer
        Dim sbuf(41) As String
        Dim err_Chk(41) As Integer

        For i = 0 To 41
            sbuf(i) = ""
            err_Chk(i) = 0
        Next

        For i = 0 To 1
            If ud(i) >= 0 Then
                For j = 0 To 11
                    If j = 0 Then
                        'コンクリート強度
                        sbuf(i) = Format(datf1((i * 14) + 2) * 10.0, "#####0")
                    ElseIf 1 <= j And j <= 2 Then
                        '必要鉄筋量
                        num_out_70(t_to_kn(resf1((i * 16) + j - 1)), sbuf(2 * j + i))
                    ElseIf j = 3 Then
                        '引張or圧縮
                        num_out_70(t_to_kn(resf1((i * 16) + j - 1)), sbuf(6 + i))
                        ' The resf2 values go to slots 24 onward, so labels 24..33 show the second
                        ' result set beside the first.
                        num_out_70(t_to_kn(resf2((i * 16) + j - 1)), sbuf(24 + i))
                    ElseIf j = 4 Then
                        '引張鉄筋の段数
                        num_out_70(datf1(44 + i), sbuf(8 + i))
                    ElseIf 5 <= j And j <= 7 Then
                        '各ヒンジの曲げ耐力
                        num_out_32(resf1((i * 16) + j + 1), sbuf(10 + (2 * (j - 5)) + i))
                        ' For j = 5..7 the values are read from resf1 entries 6..8 of the end's
                        ' block and written to slots 10, 12 and 14 plus i (26, 28 and 30 plus i
                        ' for resf2).
                        num_out_32(resf2((i * 16) + j + 1), sbuf(26 + (2 * (j - 5)) + i))
                        If resf1((i * 16) + j + 1) > 1 Then
                            err_Chk(10 + (2 * (j - 5)) + i) = 1
                        End If
                        If resf2((i * 16) + j + 1) > 1 Then
                            err_Chk(26 + (2 * (j - 5)) + i) = 1
                        End If
                    ElseIf j = 8 Then
                        'せん断検定比
                        num_out_32(resf1((i * 16) + j + 4), sbuf(2 * j + i))
                        num_out_32(resf2((i * 16) + j + 4), sbuf(4 * j + i))
                        If resf1((i * 16) + j + 4) > 1 Then
                            err_Chk(2 * j + i) = 1
                        End If
                        If resf2((i * 16) + j + 4) > 1 Then
                            err_Chk(4 * j + i) = 1
                        End If
                    ElseIf j = 9 Then
                        'HOOPの間隔
                        num_out_32(resf1((i * 16) + j + 4), sbuf(2 * j + i))
                        If resf1((i * 16) + j + 4) > 1 Then
                            err_Chk(2 * j + i) = 1
                        End If
                    ElseIf j = 10 Then
                        '縦筋間隔
                        num_out_32(resf1((i * 16) + 9) * 100.0, sbuf(2 * j + i))
                        ' The 0.001 margin keeps a value equal to the limit black. For example,
                        ' resf1(9) = 0.25 gives 25.0, which is not below 25 - 0.001.
                        If resf1((i * 16) + 9) * 100.0 < datf1(46 + i) - 0.001F Then
                            err_Chk(2 * j + i) = 1
                        End If
                    Else
                        '付着応力度
                        num_out_70(t_to_kn(resf1((i * 16) + 15)), sbuf(2 * j + i))
                    End If
                Next j
            End If
        Next i

        'Qh検定比
        num_out_32(resf1(40), sbuf(34))
        num_out_32(resf2(40), sbuf(35))
        ' Unlike the other ratios, the Qh ratio turns red when it is below 0.8, not above 1.
        If resf1(40) < 0.8 Then err_Chk(34) = 1
        If resf2(40) < 0.8 Then err_Chk(35) = 1

        '短期柱頭曲げ耐力の合計
        num_out_22(resf1(32) * 100.0, sbuf(36))
        '短期柱脚曲げ耐力の合計
        num_out_22(resf1(33) * 100.0, sbuf(37))

        'vpi検定比(ｿﾃﾞ壁)
        If dati1(20) > 0 And resf1(34) > 0.00001 Then
            ' Slot 38 shows resf1(34) scaled by 100, but the red flag compares resf1(32) against
            ' resf1(34).
            num_out_22(resf1(34) * 100.0, sbuf(38))
            If resf1(32) > resf1(34) Then
                err_Chk(38) = 1
            End If
        End If

        'vs検定比(ｿﾃﾞ壁)
        If dati1(21) > 0 And resf1(35) > 0.00001 Then
            num_out_22(resf1(35) * 100.0, sbuf(39))
            If resf1(33) > resf1(35) Then
                err_Chk(39) = 1
            End If
        End If

        '付着検定比
        For i = 0 To 1
            ' The bond ratio is shown only when skip_tau is 0 and the value exceeds 0.001. It is
            ' red when it exceeds the matching resf2 entry.
            If resf1(38 + i) > 0.001 And skip_tau = 0 Then
                num_out_22(resf1(38 + i), sbuf(40 + i))
                If resf1(38 + i) > resf2(38 + i) Then
                    err_Chk(40 + i) = 1
                End If
            End If
        Next i

        ' Every label's color is set each time, so a red mark from the previous member does not
        ' carry over.
        For i = 0 To 41
            lblResf(i).Text = sbuf(i)
            If err_Chk(i) = 0 Then
                lblResf(i).ForeColor = System.Drawing.Color.Black
            Else
                lblResf(i).ForeColor = System.Drawing.Color.Red
            End If
        Next

        ' Refilling the inputs here lets the calc buttons, which call show_res alone, show
        ' dati1/dati2 as they now stand, including the floor of 2 applied by get_val and the zeros
        ' written by btnCalc1.
        For i = 0 To 7
            If i < 3 Then
                txtDati(i).Value = dati1(i)
            ElseIf i < 6 Then
                txtDati(i).Value = dati1(6 + i - 3)
            ElseIf i = 6 Then
                txtDati(i).Value = dati2(0)
            Else
                txtDati(i).Value = dati2(6)
            End If
        Next

        show_err()

    End Sub

    ''' <summary>
    ''' The [&lt;&lt;] button is disabled at position 1 and [&gt;&gt;] at the last position, so with
    ''' 5 members and current = 5 only [&lt;&lt;] works, and with one member both are off. The label
    ''' reads, for example, "3 / 5", counted against counter in mode 0 and ng_count in mode 1.
    ''' </summary>
    Private Sub set_stat()
        ToolBar2.Buttons(0).Enabled = True  '[<<]
        ToolBar2.Buttons(1).Enabled = True  '[>>]

        If mode = 0 Then
            If current = 1 Then ToolBar2.Buttons(0).Enabled = False
            If current = counter Then ToolBar2.Buttons(1).Enabled = False
            LabelCurData.Text = Format(current, "###0") & " / " & Format(counter, "###0")
        Else
            If current = 1 Then ToolBar2.Buttons(0).Enabled = False
            If current = ng_count Then ToolBar2.Buttons(1).Enabled = False
            LabelCurData.Text = Format(current, "###0") & " / " & Format(ng_count, "###0")
        End If

    End Sub

    ''' <summary>
    ''' dati1(1) and dati1(7) are raised to at least 2, so an entry of 0 becomes 2. Indexes 1, 2, 7
    ''' and 8 are copied into dati2, while dati2(0) and dati2(6) come from their own boxes 6 and 7.
    ''' Both bar indexes go to dati1 and dati2 alike.
    ''' </summary>
    Private Sub get_val()
        Dim i As Integer

        For i = 0 To 7
            If i < 3 Then
                dati1(i) = Convert.ToInt32(txtDati(i).Value)
                If i = 1 And dati1(i) < 2 Then dati1(i) = 2
                If i > 0 Then dati2(i) = dati1(i)
            ElseIf i < 6 Then
                dati1(6 + i - 3) = Convert.ToInt32(txtDati(i).Value)
                If i = 4 And dati1(7) < 2 Then dati1(7) = 2
                If i > 3 Then dati2(6 + i - 3) = dati1(6 + i - 3)
            ElseIf i = 6 Then
                dati2(0) = Convert.ToInt32(txtDati(i).Value)
            Else
                dati2(6) = Convert.ToInt32(txtDati(i).Value)
            End If
        Next

        dati1(12) = cboBar1.SelectedIndex
        dati1(13) = cboBar2.SelectedIndex

        dati2(12) = cboBar1.SelectedIndex
        dati2(13) = cboBar2.SelectedIndex

    End Sub

    ''' <summary>
    ''' The move happens only when both col_170 and col_ref return 1. Otherwise current and the
    ''' screen stay as they were. set_stat disables this button at position 1, which keeps current -
    ''' 1 from reaching 0 by this path.
    ''' </summary>
    Private Sub show_before()
        '[<<]ボタンクリック
        Dim i As Integer

        get_val()

        i = col_170(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current)
        If i = 1 Then
            i = col_ref(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current - 1, 0)
            If i = 1 Then
                current -= 1
                show_dat()
                show_res()
                set_stat()
            End If
        End If

    End Sub

    ''' <summary>
    ''' This mirrors show_before, stepping to current + 1. set_stat disables [&gt;&gt;] at the last
    ''' position.
    ''' </summary>
    Private Sub show_next()
        '[>>]ボタンクリック
        Dim i As Integer

        get_val()

        i = col_170(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current)
        If i = 1 Then
            i = col_ref(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current + 1, 0)
            If i = 1 Then
                current += 1
                show_dat()
                show_res()
                set_stat()
            End If
        End If

    End Sub

    ''' <summary>
    ''' A new PrinterSettings object is assigned each time, so the dialog opens from default
    ''' settings. The page counters are reset to 1 so the first PrintPage event runs pr_init.
    ''' Print() then raises PrintPage until HasMorePages is False.
    ''' </summary>
    Private Sub print_begin()
        '印刷の開始
        Dim i As Integer

        PrintDialog1.PrinterSettings = New _
                   System.Drawing.Printing.PrinterSettings()

        If (PrintDialog1.ShowDialog() = DialogResult.OK) Then

            get_val()
            i = col_170(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current)

            pr_page_count = 1
            pr_data_count = 1

            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = job_name
            PrintDocument1.Print()

        End If

    End Sub

    ''' <summary>
    ''' The preview control draws through the same PrintPage handler, so the counters are reset
    ''' before it is attached. Choosing OK calls print_begin, which resets them again, so the real
    ''' print starts from page 1.
    ''' </summary>
    Private Sub preview_begin()
        'プレビューの開始
        Dim i As Integer
        Dim f As New frmPreview

        get_val()
        i = col_170(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current)

        pr_page_count = 1
        pr_data_count = 1

        PrintDocument1.DocumentName = job_name
        f.PrintPreviewControl1.Document = PrintDocument1

        If (f.ShowDialog = DialogResult.OK) Then
            print_begin()
        End If
        f.Dispose()

    End Sub

    Private Sub cboMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged
        Dim i As Integer
        Dim j As Integer
        Dim err_counter As Integer

        ' This early return also ends the re-entry caused by setting SelectedIndex back to 0
        ' below, since mode is still 0 at that point.
        If cboMode.SelectedIndex = mode Then Exit Sub

        ' The scan below loads every column into the shared arrays, so the edits on screen go to
        ' col_170 first, and column 1 (with none NG, the column shown) is loaded again after the scan.
        get_val()
        i = col_170(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current)

        ' Each member is loaded in turn and added once if any of its 10 error flags is set. For
        ' example, with counter = 4 and errors on members 2 and 4, ng_index(1) = 2, ng_index(2) =
        ' 4 and ng_count = 2.
        If cboMode.SelectedIndex = 1 Then
            ng_count = 0
            For i = 1 To counter
                col_ref(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, i, 0)
                err_counter = 0
                For j = 0 To 9
                    If err_index(j) > 0 Then err_counter += 1
                Next
                If err_counter > 0 Then
                    ng_count += 1
                    ng_index(ng_count) = i
                End If
            Next
            ' The member at current is reloaded so the shared arrays again match what is on
            ' screen.
            If ng_count = 0 Then
                col_ref(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current, 0)
                MsgBox("NG部材はありません", MsgBoxStyle.Information, job_name)
                cboMode.SelectedIndex = 0
            Else
                ' mode is set before title_set because title_set branches on it. Position 1 is the
                ' first entry of the NG list.
                mode = 1
                title_set()
                current = 1
                col_ref(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current, 0)
                show_dat()
                show_res()
                set_stat()
            End If
        Else
            ' Returning to all members always starts again at member 1.
            mode = 0
            title_set()
            current = 1
            col_ref(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current, 0)
            show_dat()
            show_res()
            set_stat()
        End If

    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        Dim k As Integer

        ' frm_act is 1 while title_set or show_dat changes the list from code.
        If frm_act = 1 Then Exit Sub

        get_val()
        col_170(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, current)

        k = cboTitle.SelectedIndex + 1

        If col_ref(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, k, 0) = 1 Then
            current = k
            show_dat()
            show_res()
        Else
            ' When the load fails, the old selection is put back. Because frm_act is 0 here, that
            ' change raises this handler again, which repeats the save and reloads the member at
            ' current.
            cboTitle.SelectedIndex = current - 1
        End If

        set_stat()

    End Sub

    ''' <summary>
    ''' This recalculates the loaded member from the current inputs. Only the results are redrawn,
    ''' and only when col_150 returns 1.
    ''' </summary>
    Private Sub btnCalc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc0.Click
        get_val()
        If col_150(datf1, datf2, dati1, dati2, resf1, resf2, ud, kei_mat) = 1 Then
            show_res()
        End If
    End Sub

    ''' <summary>
    ''' Unlike btnCalc0, this variant zeroes dati1 and dati2 at indexes 0, 1, 6 and 7 before
    ''' calculating. This bypasses the floor of 2 that get_val puts on indexes 1 and 7; show_res
    ''' then shows these zeros in the input boxes.
    ''' </summary>
    Private Sub btnCalc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc1.Click
        Dim i As Integer

        get_val()

        '現在のデータを無視して計算する場合
        For i = 0 To 1
            dati1(i) = 0         '柱芯位置
            dati1(6 + i) = 0
            dati2(i) = 0         '柱芯位置
            dati2(6 + i) = 0
        Next

        If col_150(datf1, datf2, dati1, dati2, resf1, resf2, ud, kei_mat) = 1 Then
            show_res()
        End If

    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Button 0 prints and button 1 opens the preview.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                print_begin()
            Case 1
                preview_begin()
        End Select
    End Sub

    Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        ' Button positions 0 to 2 are back, forward and close.
        Select Case ToolBar2.Buttons.IndexOf(e.Button)
            Case 0
                show_before()
            Case 1
                show_next()
            Case 2
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' job_flg passes dati1(15) + 1 to frmSection, and svf1 carries the values both ways. When
    ''' dati1(15) is 0, datf1(1) and datf1(0) go out times 10 in svf1(0) and svf1(1); otherwise only
    ''' svf1(0) is used. For example, 45 goes out as 450 and returns as 45.
    ''' </summary>
    Private Sub btnSection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSection.Click
        Dim f As New frmSection

        job_flg = dati1(15) + 1

        If dati1(15) = 0 Then
            svf1(0) = datf1(1) * 10.0
            svf1(1) = datf1(0) * 10.0
        Else
            svf1(0) = datf1(1) * 10.0
        End If

        If f.ShowDialog = DialogResult.OK Then
            If dati1(15) = 0 Then
                datf1(0) = 0.1 * svf1(1)
                datf1(1) = 0.1 * svf1(0)
                datf2(0) = 0.1 * svf1(1)
                datf2(1) = 0.1 * svf1(0)
            Else
                datf1(1) = 0.1 * svf1(0)
                datf2(1) = 0.1 * svf1(0)
            End If

            ' datf1(14) and datf1(15) mirror datf1(1) and datf1(0) in both branches, and datf2
            ' copies them. Only the inputs are redrawn; results stay unchanged until a calc button
            ' is used.
            datf1(14) = datf1(1)
            datf1(15) = datf1(0)
            datf2(14) = datf1(14)
            datf2(15) = datf1(15)

            show_dat()

        End If
        f.Dispose()

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' When either counter is 0, the handler leaves HasMorePages at its default of False, so
        ' the print job ends.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub

        If pr_page_count = 1 Then
            ' On the first page, pr_init gets the page size. If pr_xn or pr_yn comes back 0, the
            ' job stops before any data is drawn.
            pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If


        ' col_180 returns the next data count. A nonzero value requests another page and
        ' increments both pr_page_count and max_page.
        pr_data_count = col_180(e.Graphics)
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count += 1
            max_page += 1
            e.HasMorePages = True
        End If

    End Sub

End Class
