' Shows the design data and check results of one steel beam member at a time, and lets the user
' page through all members or only the failing ones, recalculate, edit sections and print. The
' arrays datf1, datf2, dati, opt, resf and resi, plus title and the two end names, are the form's
' working copy of one member: beam_ref fills them for a 1-based position, beam_170 is called with
' them before any move, print or mode change, beam_150 recalculates in place, and show_dat,
' show_res and set_stat redraw the screen from them. mode chooses whether positions run over all
' counter members or over the ng_count entries of ng_index, and current is the position within
' that list. frm_act is set to 1 while the code changes cboTitle itself, so that the combo's
' change handler returns at once.
Option Explicit On
Imports Microsoft.VisualBasic
Public Class frmMain

    ''' <summary>
    ''' These arrays are always passed together, in this order, to the beam_ routines, which read
    ''' and write them by fixed index; for example, show_res reads resf 21 to 66.
    ''' </summary>
    Dim datf1(30) As Single         '実数共通データ
    Dim datf2(2, 7) As Single       '実数特異データ
    Dim dati(15) As Integer         '整数データ（設計条件）
    Dim resf(67) As Single          '設計結果・実数
    Dim opt(10) As Integer          '材料データ等
    Dim resi(5) As Integer          '設計結果・整数データ
    Dim title As String
    Dim l_name As String            '左端名
    Dim r_name As String            '右端名
    ''' <summary>
    ''' Filled in the Load handler so that lblResf(i) is the designer control lblResf i; show_res
    ''' writes label_s(i) and err_sts(i) to the same index.
    ''' </summary>
    Dim lblResf(30) As Label        '設計結果表示用Label
    Dim LabelDatf(13) As Label      '一般データ表示用

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        job_name = "梁の設計(S)"
        Me.Text = job_name

        ' The separate designer labels are gathered into arrays so that the display code can loop
        ' over them by index.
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

        Dim ii As Integer
        For ii = 0 To 13
            LabelDatf(ii).Text = ""
        Next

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

        For ii = 0 To 30
            lblResf(ii).Text = ""
        Next

        mode = 0
        ' ng_index is used from position 1 to ng_count, and ng_count can never exceed counter, so
        ' this size is large enough for every member to be NG.
        ReDim ng_index(counter + 1)
        For ii = 0 To counter
            ng_index(ii) = 0
        Next

        ' The mode handler sees SelectedIndex equal to mode and exits, so setting the combo here
        ' does not trigger a save or a scan.
        cboMode.SelectedIndex = mode    '同時にsub実行（フラグ判定）

        ' The snow case hides three blocks of result labels (5–8, 16–19 and 21–24) and retitles
        ' the moment and shear captions as MS and QS.
        If snow_case = 1 Then
            For ii = 5 To 8
                lblResf(ii).Visible = False
            Next
            For ii = 16 To 19
                lblResf(ii).Visible = False
            Next

            For ii = 21 To 24
                lblResf(ii).Visible = False
            Next
            lblDatfML.Text = "MS"
            lblDatfQL.Text = "QS"
            LabelMLR.Text = "MS"
            LabelQLR.Text = "QS"
            Me.Text = job_name + "：積雪時"
        End If

        Call title_set()

        ' Loads the first member before anything is drawn, because show_dat and show_res read only
        ' the arrays.
        current = 1
        Call beam_ref(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current, 0)

        Call show_dat()
        Call show_res()
        Call set_stat()

    End Sub

    Private Sub title_set()     '　選択番号に対するタイトル設定

        frm_act = 1                     '連続イベント抑制
        cboTitle.Items.Clear()
        Dim title As String

        Dim i As Integer
        If mode = 0 Then
            For i = 1 To counter
                ' The record offset is (i - 1) * datsize + 1, so record 1 starts at 1 and record 3
                ' starts at 2 * datsize + 1; in NG mode the member number comes from ng_index.
                Call title_fil(title, 1, (i - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(title))
            Next
        Else
            For i = 1 To ng_count
                Call title_fil(title, 1, (ng_index(i) - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(title))
            Next
        End If
        frm_act = 0

    End Sub

    Private Sub show_dat()

        Dim i As Integer
        Dim s1 As String

        ' The first five entries of datf2 row 0 and row 1 describe the two end sections; their
        ' materials come from opt(0) and opt(5).
        Dim f1(4) As Single
        For i = 0 To 4
            f1(i) = datf2(0, i)
        Next
        LabelShape1.Text = shape_h(f1)
        LabelMat1.Text = "(" & stl_c(opt(0)) & ")"

        For i = 0 To 4
            f1(i) = datf2(1, i)
        Next
        LabelShape2.Text = shape_h(f1)
        LabelMat2.Text = "(" & stl_c(opt(5)) & ")"

        LabelTanbu1.Text = l_name & " 端"
        LabelTanbu2.Text = r_name & " 端"

        ' Labels 6 to 12 are shown as whole numbers and labels 0 to 5 go through num_out_22; label
        ' 13 shows datf1(16), not datf1(13).
        For i = 0 To 13
            If 6 <= i And i <= 12 Then
                s1 = Format(datf1(i), "#####0")
            ElseIf i <= 5 Then
                num_out_22(datf1(i), s1)
            ElseIf i < 13 Then
                num_out_32(datf1(i), s1)
            Else
                s1 = Format(datf1(16), "#####0")
            End If
            LabelDatf(i).Text = s1
        Next

        ' dati(12) set to 0 means an ordinary beam, and any other value means a cantilever;
        ' show_res uses the same flag to decide whether to fill the FA–FD rank labels.
        If dati(12) = 0 Then
            LabelMode.Text = "一般"
        Else
            LabelMode.Text = "片持梁"
        End If

        ' The flag is needed because setting SelectedIndex would otherwise run
        ' cboTitle_SelectedIndexChanged, which would save and reload the member.
        frm_act = 1                     '連続イベント抑制
        cboTitle.SelectedIndex = current - 1
        frm_act = 0

        show_err()

    End Sub

    Private Sub show_err()
        Dim s1 As String
        Dim n1 As Integer
        n1 = -1
        Dim i As Integer
        ' Only the first positive err_index among 0 to 7 is shown, in this order of priority; n1
        ' stays -1 when none is set.
        For i = 0 To 7
            If err_index(i) > 0 Then
                n1 = i
                Exit For
            End If
        Next i
        ' Each index maps to one fixed message; for example, index 3 reports long-term deflection
        ' over 1/250.
        Select Case n1
            Case -1
                s1 = "なし"
            Case 0
                s1 = "曲げ耐力が不足"
            Case 1
                s1 = "せん断耐力が不足"
            Case 2
                s1 = "幅厚比が規定値を超える"
            Case 3
                s1 = "長期たわみが1/250を超える"
            Case 4
                s1 = "保有耐力仕口部の規定を満足しない"
            Case 5
                s1 = "保有耐力横補剛の規定を満足しない"
            Case 6
                s1 = "保有耐力接合部の検討は行われません"
            Case 7
                s1 = "保有耐力接合部の規定を満足しない"
        End Select
        lblWarning.Text = s1

    End Sub

    Private Sub show_res()

        Dim label_s(30) As String
        Dim err_sts(30) As Integer

        Dim i As Integer
        ' Labels start empty and black, so every check that its flag or data does not enable stays
        ' blank.
        For i = 0 To 30
            label_s(i) = ""
            err_sts(i) = 0
        Next

        Dim s0 As String                '計算応力のラベル表示用文字列
        Dim j As Integer, n As Integer
        ' Labels 0–4 show resf 21–25, and the paired labels 5–8 show resf 26–29 (i = 0, 1, 3, 4
        ' give n = 5, 6, 7, 8); label 2 has no pair. Any value above 1 is marked red.
        For i = 0 To 4
            num_out_22(resf(21 + i), s0)
            label_s(i) = s0
            If resf(21 + i) > 1 Then
                err_sts(i) = 1
            End If
            If i <> 2 Then
                If i < 2 Then
                    n = 5 + i
                Else
                    n = 4 + i
                End If
                num_out_22(resf(21 + n), s0)
                label_s(n) = s0
                If resf(21 + n) > 1 Then
                    err_sts(n) = 1
                End If
            End If
        Next

        ' Labels 9–11 come from resf 38–40 through num_out_f and are never marked red.
        For i = 0 To 2
            label_s(9 + i) = num_out_f(resf(38 + i))
        Next

        ' Labels 12–15 show resf 30–33 and labels 16–19 show resf 34–37, each red when above 1.
        For i = 0 To 3      '短期、長期
            num_out_22(resf(30 + i), s0)
            label_s(12 + i) = s0
            If resf(30 + i) > 1 Then
                err_sts(12 + i) = 1
            End If
            num_out_22(resf(34 + i), s0)
            label_s(16 + i) = s0
            If resf(34 + i) > 1 Then
                err_sts(16 + i) = 1
            End If
        Next

        For i = 0 To 1
            num_out_22(resf(54 + i), s0)
            label_s(20 + i) = s0
            If resf(54 + i) > 1 Then
                err_sts(20 + i) = 1
            End If
        Next

        If dati(12) = 0 Then     '一般
            For i = 0 To 2
                ' Each pair resi(2i) and resi(2i+1) becomes text such as "FB/FD" for the values 1
                ' and 3; codes outside 0–3 print as blanks, and a negative first code leaves the
                ' label empty.
                If resi(i * 2) >= 0 Then
                    For j = 0 To 1
                        If resi(i * 2 + j) = 0 Then
                            s0 = "FA"
                        ElseIf resi(i * 2 + j) = 1 Then
                            s0 = "FB"
                        ElseIf resi(i * 2 + j) = 2 Then
                            s0 = "FC"
                        ElseIf resi(i * 2 + j) = 3 Then
                            s0 = "FD"
                        Else
                            s0 = "  "
                        End If
                        If j = 0 Then
                            label_s(22 + i) = s0
                        Else
                            label_s(22 + i) = label_s(22 + i) & "/" & s0
                        End If
                    Next
                End If
            Next
        End If

        ' The deflection label is shown only when resf(56) exceeds 0.01 and is printed at ten
        ' times that value. The span ratio is rounded down after adding 0.1, so 249.95 shows as
        ' (1/250).
        If resf(56) > 0.01 Then        '長期たわみ表示
            num_out_41(10.0 * resf(56), s0)
            label_s(25) = s0
            If resf(57) > 0.01 Then
                label_s(25) = label_s(25) & " (1/" & Int(resf(57) + 0.1) & ")"
            End If
        End If

        If dati(6) = 1 Then     '保有耐力仕口部
            label_s(26) = "Mu = " & float_to_int_to_str(resf(59))
            ' The sign compares resf(59) directly with resf(58); the 1.3 or 1.2 factor printed
            ' after it depends only on whether opt(0) is below 2.
            If resf(59) > resf(58) Then
                label_s(26) = label_s(26) & " >"
            Else
                label_s(26) = label_s(26) & " <"
            End If
            If opt(0) < 2 Then
                label_s(26) = label_s(26) & " 1.3"
            Else
                label_s(26) = label_s(26) & " 1.2"
            End If
            label_s(26) = label_s(26) & "Mp = " & float_to_int_to_str(resf(58))
        End If

        If dati(7) = 1 Then     '保有耐力横補剛(均等)の部分
            label_s(27) = "（均等配置）"
            label_s(28) = "横補剛数 " & dati(8)
            Dim d1 As Single
            ' Adding 0.0001 makes an exact match count as enough: with dati(8) = 3 and resf(61) =
            ' 3.0, the label shows " > ".
            d1 = dati(8) + 0.0001
            If d1 > resf(61) Then
                label_s(28) = label_s(28) & " > "
            Else
                label_s(28) = label_s(28) & " < "
            End If
            num_out_31(resf(61), s0)
            If s0 = "" Then
                s0 = "0"
            End If
            label_s(28) = label_s(28) & "必要数 " & Trim(s0)
            label_s(28) = label_s(28) & " （λy = " & float_to_int_to_str(resf(60)) & "）"

        ElseIf dati(7) = 2 Then     '保有耐力横補剛(集中配置)
            label_s(27) = "（端部に配置）"
            ' A resf(62) value above 0.1 is printed as the position, counted from the left, of the
            ' interval that exceeds the maximum spacing.
            If resf(62) > 0.1 Then
                label_s(28) = "横補剛間隔 " & Format(resf(61), "##0.00")
                label_s(28) = label_s(28) & " > 最大間隔 " & Format(resf(60), "##0.00")
                label_s(28) = label_s(28) & "m （左から"
                label_s(28) = label_s(28) & float_to_int_to_str(resf(62))
                label_s(28) = label_s(28) & "番目）"
            Else
                label_s(28) = "横補剛間隔 " & Format(resf(61), "##0.00")
                label_s(28) = label_s(28) & " < 最大間隔 " & Format(resf(60), "##0.00") & "m"
            End If
        End If

        ' The joint check is shown only when dati(14) is 1 and a Mu value is present in datf1(29).
        ' resf(66) below 1 is reported as outside the plastic zone.
        If dati(14) = 1 And datf1(29) > 0.1 Then     '保有耐力接合部の部分
            label_s(29) = "Mu = " & float_to_int_to_str(datf1(29))
            If datf1(29) > resf(64) Then
                label_s(29) = label_s(29) & " > "
            Else
                label_s(29) = label_s(29) & " < "
            End If
            label_s(29) = label_s(29) & float_to_int_to_str(resf(64))
            If resf(66) < 1 Then
                label_s(29) = label_s(29) & " (塑性化領域外)"
            Else
                label_s(29) = label_s(29) & " (塑性化領域内)"
            End If
            label_s(30) = "Qu = " & float_to_int_to_str(datf1(30))
            If datf1(30) > resf(65) Then
                label_s(30) = label_s(30) & " > "
            Else
                label_s(30) = label_s(30) & " < "
            End If
            label_s(30) = label_s(30) & float_to_int_to_str(resf(65))
        End If

        ' Every label is rewritten on each call, so labels from the previous member never carry
        ' over.
        For i = 0 To 30
            lblResf(i).Text = label_s(i)
            If err_sts(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.Red
            End If
        Next

        show_err()

    End Sub

    Private Sub set_stat()

        ' Both buttons are enabled first and then disabled at the ends of the list; with a single
        ' member, both stay disabled.
        ToolBar2.Buttons(0).Enabled = True
        ToolBar2.Buttons(1).Enabled = True
        If mode = 0 Then
            If current = 1 Then
                ToolBar2.Buttons(0).Enabled = False
            End If
            If current = counter Then
                ToolBar2.Buttons(1).Enabled = False
            End If
            LabelCurData.Text = Format(current, "###0") & " / " & Format(counter, "###0")
        Else
            If current = 1 Then
                ToolBar2.Buttons(0).Enabled = False
            End If
            If current = ng_count Then
                ToolBar2.Buttons(1).Enabled = False
            End If
            LabelCurData.Text = Format(current, "###0") & " / " & Format(ng_count, "###0")
        End If

    End Sub

    Private Sub get_val()           'データの取得（特に実数に注意）

    End Sub

    Private Sub show_before()       '前のデータ処理

        Call get_val()          '前データの処理

        Dim r1 As Integer
        ' The displayed member is passed to beam_170 first. Only when that returns 1 is the
        ' previous position loaded, and current and the display change only if beam_ref also
        ' returns 1, so a failed load leaves the position unchanged.
        r1 = beam_170(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current)

        If r1 = 1 Then
            r1 = beam_ref(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current - 1, 0)
            If r1 = 1 Then
                current = current - 1

                Call show_dat()
                Call show_res()
                Call set_stat()
            End If
        End If

    End Sub

    Private Sub show_next()       '次のデータ処理

        Call get_val()

        Dim r1 As Integer
        ' Same save-then-load order as show_before, moving one position forward.
        r1 = beam_170(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current)

        If r1 = 1 Then
            r1 = beam_ref(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current + 1, 0)
            If r1 = 1 Then
                current = current + 1

                Call show_dat()
                Call show_res()
                Call set_stat()
            End If
        End If

    End Sub

    Private Sub print_begin()

        ' A new PrinterSettings object is assigned on every print, so the dialog opens with
        ' default settings rather than the last choices.
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            Call get_val()
            ' The member is passed to beam_170 before printing. Both counters are reset to 1 so
            ' that the first PrintPage event runs pr_init.
            Call beam_170(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current)
            pr_page_count = 1           '印刷ページカウント
            pr_data_count = 1
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = job_name
            PrintDocument1.Print()  '印刷の開始、関連するイベントが動作する
        End If

    End Sub

    Private Sub preview_begin()

        Dim f As New frmPreview

        Call get_val()
        Call beam_170(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current)
        pr_page_count = 1           '印刷ページカウント
        pr_data_count = 1
        PrintDocument1.DocumentName = job_name
        ' The preview renders through the same PrintPage handler, which is why the counters are
        ' reset here as well. If the user confirms the preview, print_begin resets them again
        ' before the real print.
        f.PrintPreviewControl1.Document = PrintDocument1

        If f.ShowDialog() = DialogResult.OK Then
            Call print_begin()
        End If
        f.Dispose()

    End Sub

    Private Sub cboMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged

        If cboMode.SelectedIndex = mode Then Exit Sub       '連続イベント抑制
        Call get_val()
        Call beam_170(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current)
        ' Index 1 switches to NG-only mode, and index 0 returns to all members.
        If cboMode.SelectedIndex = 1 Then '全部材からng材に移行
            ng_count = 0
            Dim i As Integer
            ' Scans every member; any positive err_index from 0 to 9 marks it NG, and ng_index is
            ' filled from 1. The scan leaves the last member loaded, which is why both branches below
            ' reload current.
            For i = 1 To counter
                Call beam_ref(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, i, 0)
                Dim j As Integer, n As Integer
                n = 0
                For j = 0 To 9
                    If err_index(j) > 0 Then
                        n = n + 1
                    End If
                Next
                If n > 0 Then
                    ng_count = ng_count + 1
                    ng_index(ng_count) = i
                End If
            Next
            ' With no NG members, the loaded member is restored and the combo is set back to 0;
            ' the resulting event exits at the guard because mode is still 0.
            If ng_count = 0 Then
                Call beam_ref(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current, 0)
                MsgBox("NG部材はありません", MsgBoxStyle.Information, job_name)
                cboMode.SelectedIndex = 0
            Else
                ' mode must be set before title_set, because title_set builds the list from
                ' ng_index only when mode is 1.
                mode = 1
                Call title_set()
                current = 1
                Call beam_ref(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current, 0)

                Call show_dat()
                Call show_res()
                Call set_stat()
            End If
        Else                '　ng材から全部材に移行
            ' Returning to all members always restarts at position 1, not at the member that was
            ' being viewed.
            mode = 0

            Call title_set()
            current = 1
            Call beam_ref(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current, 0)

            Call show_dat()
            Call show_res()
            Call set_stat()
        End If

    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
    '選択番号確定処理

        If frm_act = 1 Then Exit Sub
        Call get_val()

        Dim i As Integer
        ' The displayed member is passed to beam_170 before the newly selected one is loaded; if
        ' the load fails, the selection is moved back to current.
        Call beam_170(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, current)

        i = cboTitle.SelectedIndex + 1
        If beam_ref(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, i, 0) = 1 Then
            current = i
            Call show_dat()
            Call show_res()
        Else
            cboTitle.SelectedIndex = current - 1
        End If

        Call set_stat()
    End Sub

    Private Sub btnCalc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc0.Click
        Call get_val()
        ' beam_150 recalculates the arrays in place, and only the results are redrawn; the arrays
        ' go to beam_170 on the next move, mode change or print.
        If beam_150(datf1, datf2, dati, opt, resf, resi) = 1 Then
            Call show_res()
        End If

    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0      '印刷
                Call print_begin()

            Case 1      'プレビュー
                Call preview_begin()

        End Select
    End Sub

    Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick

        Select Case ToolBar2.Buttons.IndexOf(e.Button)
            Case 0      '前項目
                Call show_before()

            Case 1      '次項目
                Call show_next()

            Case 2      'Close
                Close()

        End Select

    End Sub

    Private Sub btnSection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSection.Click

        Dim f1 As New frmSection

        Dim i As Integer            'データの退避
        ' The two end sections and datf1(1) and datf1(2) are copied into the svf buffers. They are
        ' copied back only when the dialog returns OK, so cancelling leaves the member as it was.
        For i = 0 To 4
            svf1(i) = datf2(0, i)
            svf2(i) = datf2(1, i)
        Next i
        svf3(0) = datf1(1)
        svf3(1) = datf1(2)

        If f1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then      '仮データを確定
            For i = 0 To 4
                datf2(0, i) = svf1(i)
                ' On confirmation, the row 0 section is copied into both row 0 and row 2 of datf2.
                datf2(2, i) = svf1(i)
            Next i
            For i = 0 To 4
                datf2(1, i) = svf2(i)
            Next i
            datf1(1) = svf3(0)
            datf1(2) = svf3(1)
            Call show_dat()
        End If

        f1.Dispose()

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Both counters are set to 0 once a print ends, so any further PrintPage events do nothing
        ' until print_begin or preview_begin resets them.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub    '印刷は終了しています

        If pr_page_count = 1 Then
            ' Layout is set up only on the first page, using the page size. If pr_xn or pr_yn
            ' comes back as 0, the job ends with no pages drawn.
            Call pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0               'pr_data_count = 0のテストは不要
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        ' beam_180 draws one page and returns 0 once there is nothing left to print. Any other
        ' value asks for another page and increases both page counters.
        pr_data_count = beam_180(e.Graphics)
        If pr_data_count = 0 Then     '印刷は終了しました
            pr_page_count = 0
            e.HasMorePages = False
        Else                    '次ページの印刷へ移行、連続して処理すると不思議とページが空白になる
            pr_page_count = pr_page_count + 1
            max_page = max_page + 1
            e.HasMorePages = True   '次ページの印刷へ移行、連続して処理すると不思議とページが空白になる
        End If
    End Sub
End Class
