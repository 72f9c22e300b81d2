' Drives a steel column design form. The Load handler binds the label arrays, and each member
' record is then loaded with col_ref, written back with col_170 before the form moves away from
' it, and painted by show_dat, show_res and set_stat. current is a 1-based position over all
' counter members in mode 0, or over the ng_count entries collected into ng_index in mode 1.
' title_set and show_dat raise frm_act while they refill or reselect cboTitle, so its change
' handler skips reloading. Print and preview both store the current record, set pr_page_count and
' pr_data_count to 1, and let PrintPage draw pages until col_180 returns zero.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Module level declarations"
#End Region

#Region "Windows フォーム デザイナで必要です。"
#End Region

#Region "Form control events"
    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        job_name = "柱の設計(S)"
        Text = job_name

        ' Binds the 27 designer labels into LabelDatf so show_dat can fill them by index: 0 to 18
        ' for inputs, 19 to 22 for optional values, 23 and 24 for two more values, 25 and 26 for
        ' datf1(38) and datf1(39).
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
        Dim n As Integer
        For n = 0 To 26
            LabelDatf(n).Text = ""
        Next

        ' Binds the 45 result labels into lblResf, matching the 45 slots show_res fills (s and flg
        ' are sized 0 to 44).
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
        lblResf(42) = lblResf42
        lblResf(43) = lblResf43
        lblResf(44) = lblResf44
        For n = 0 To 44
            lblResf(n).Text = ""
        Next

        mode = 0
        ' ng_index is 1-based in the NG-member search, so entries 1 to counter are used. Clearing
        ' it here leaves no stale member numbers before any search runs.
        ReDim ng_index(counter + 1)
        For n = 0 To counter
            ng_index(n) = 0
        Next

        ' Assigning the same index as mode makes cboMode_SelectedIndexChanged return at once if
        ' the event fires, so no record is stored or reloaded during Load.
        cboMode.SelectedIndex = mode

        LabelChoki.Text = "長期" & vbLf & "検定比"
        LabelTanki.Text = "短期" & vbLf & "検定比"

        ' In the snow case only one set of loads is shown, so rows tied to the other cases are
        ' hidden and the long-term captions are renamed to the snow/short-term ones (NS, MS, QS,
        ' short-term fc and fb).
        If snow_case = 1 Then
            For n = 11 To 14
                LabelDatf(n).Visible = False
            Next
            For n = 17 To 22
                LabelDatf(n).Visible = False
            Next
            Text = job_name & "：積雪時"
            lblDatfNL.Text = "NS"
            lblDatfML.Text = "MS"
            lblDatfQL.Text = "QS"

            LabelMLR.Text = "MS"
            LabelQLR.Text = "QS"
            LabelChoki.Text = "短期" & vbLf & "検定比"
            LabelFc.Text = "fc （短期）"
            LabelFb.Text = "fb （短期）"

            For n = 12 To 28
                lblResf(n).Visible = False
            Next
            For n = 33 To 40
                lblResf(n).Visible = False
            Next
            For n = 43 To 44
                lblResf(n).Visible = False
            Next
        End If

        ' title_set must run before show_dat, because show_dat selects cboTitle index current - 1,
        ' which must already exist in the refilled list.
        title_set()
        current = 1
        col_ref(datf1, datf2, dati, opt, resf1, resf2, resi, title, current, 0)
        show_dat()
        show_res()
        set_stat()
    End Sub

    Private Sub cboMode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboMode.SelectedIndexChanged
        Dim n As Integer

        ' Also stops re-entry: when no NG members are found, the handler sets the index back to 0
        ' while mode is still 0, and that nested call returns here.
        If cboMode.SelectedIndex = mode Then Return

        '値取り込み
        get_val()

        '旧データをセット
        col_170(datf1, datf2, dati, opt, resf1, resf2, resi, title, current)

        ' Mode 1 scans every member by loading it through col_ref and counting flags in
        ' err_index(0..9). Each member with at least one flag is appended to ng_index at 1, 2, ...
        ' This overwrites the loaded record, so the record at current is loaded again on both exit
        ' paths.
        If cboMode.SelectedIndex = 1 Then
            Dim n1 As Integer
            Dim m As Integer

            ng_count = 0
            For n = 1 To counter
                col_ref(datf1, datf2, dati, opt, resf1, resf2, resi, title, n, 0)
                m = 0
                For n1 = 0 To 9
                    If err_index(n1) > 0 Then m += 1
                Next
                If m > 0 Then
                    ng_count += 1
                    ng_index(ng_count) = n
                End If
            Next
            ' With no NG members, mode stays 0 and the combo is put back to 0.
            If ng_count = 0 Then
                MsgBox("NG部材はありません", vbOKOnly + vbInformation, job_name)
                col_ref(datf1, datf2, dati, opt, resf1, resf2, resi, title, current, 0)
                cboMode.SelectedIndex = 0
                Return
            End If

            mode = 1
            title_set()
            current = 1
            col_ref(datf1, datf2, dati, opt, resf1, resf2, resi, title, current, 0)
            show_dat()
            show_res()
            set_stat()
        Else
            mode = 0
            title_set()
            current = 1
            col_ref(datf1, datf2, dati, opt, resf1, resf2, resi, title, current, 0)
            show_dat()
            show_res()
            set_stat()
        End If
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        ' frm_act is 1 while title_set or show_dat changes the list. Those changes must not store
        ' or reload a record.
        If frm_act = 1 Then Return

        '値取り込み
        get_val()

        '旧データをセット
        col_170(datf1, datf2, dati, opt, resf1, resf2, resi, title, current)

        ' The list is 0-based and record numbers are 1-based. If col_ref does not return 1, the
        ' combo goes back to the old position and current stays the same.
        Dim num As Integer = cboTitle.SelectedIndex + 1
        If col_ref(datf1, datf2, dati, opt, resf1, resf2, resi, title, num, 0) = 1 Then
            current = num
            show_dat()
            show_res()
        Else
            cboTitle.SelectedIndex = current - 1
        End If
        set_stat()
    End Sub

    ''' <summary>
    ''' get_val runs first so that col_150 works on the values the form holds. The results are only
    ''' redrawn when col_150 returns 1.
    ''' </summary>
    Private Sub btnCalc0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCalc0.Click
        '値取り込み
        get_val()

        '応力計算
        If col_150(datf1, datf2, dati, opt, resf1, resf2, resi) = 1 Then
            '結果出力
            show_res()
        End If
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Select Case ToolBar1.Buttons.IndexOf(eventArgs.Button)
            Case 0 '印刷
                print_begin()
            Case 1 'プレビュー
                preview_begin()
        End Select
    End Sub

    Private Sub ToolBar2_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        Select Case ToolBar2.Buttons.IndexOf(eventArgs.Button)
            Case 0 '前
                show_before()
            Case 1 '次
                show_next()
            Case 2 '終了
                Close()
        End Select
    End Sub

    '#### 断面図 ####
    Private Sub btnSection_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSection.Click
        Dim frm As frmSection
        frm = New frmSection

        ' The same dati(0) codes choose the shape text in show_dat: 4 for shape_box, 5 for
        ' shape_pipe, and anything else for shape_h. job_flg passes that choice to the section
        ' dialog as 4, 5 or 3.
        If dati(0) = 4 Then
            job_flg = 4
        ElseIf dati(0) = 5 Then
            job_flg = 5
        Else
            job_flg = 3
        End If
        '現在の部材リスト
        Dim n As Integer
        ' datf2(0..4) are copied into svf1 for the dialog to edit. They are copied back only when
        ' the dialog returns OK, so Cancel leaves the section as it was.
        For n = 0 To 4
            svf1(n) = datf2(n)
        Next
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For n = 0 To 4
                datf2(n) = svf1(n)
            Next
            show_dat()
        End If

        frm.Dispose()
    End Sub

    '// 印字枚数加算
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Both counters are set to 1 by print_begin or preview_begin. A zero in either means the
        ' job has ended or was never armed, so nothing is drawn.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub

        '// 最初の処理
        If pr_page_count = 1 Then
            pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        ' col_180 draws one page and returns the data count. Zero ends the job. Any other value
        ' moves the page counters on and asks for another page.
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
#End Region

#Region "Display"
    ''' <summary>
    ''' Fills cboTitle with member titles read through title_fil at offset (n - 1) * datsize + 1.
    ''' For example, with datsize 40, member 3 reads from position 81. In mode 1, only the members
    ''' listed in ng_index are added.
    ''' </summary>
    Private Sub title_set()
        frm_act = 1
        cboTitle.Items.Clear()
        Dim wk As String
        Dim n As Integer
        If mode = 0 Then
            For n = 1 To counter
                title_fil(wk, 1, (n - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(wk))
            Next
        Else
            For n = 1 To ng_count
                title_fil(wk, 1, (ng_index(n) - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(wk))
            Next
        End If
        frm_act = 0
    End Sub

    Private Sub show_dat()
        LabelShape2.Text = ""
        Dim s As String
        Dim n As Integer
        ' The steel name follows the shape text. Only H shapes (dati(0) other than 4 or 5) show
        ' the strong-axis direction, X when dati(1) is 0 and Y otherwise.
        Dim wk As String = " " & get_steel_name(dati(0), opt(0))
        If dati(0) = 4 Then
            LabelShape1.Text = shape_box(datf2) & wk
        ElseIf dati(0) = 5 Then
            LabelShape1.Text = shape_pipe(datf2) & wk
        Else
            LabelShape1.Text = shape_h(datf2) & wk
            If dati(1) = 0 Then
                LabelShape2.Text = " ( 強軸方向： X )"
            Else
                LabelShape2.Text = " ( 強軸方向： Y )"
            End If
        End If

        ' datf1(0..2) are written with num_out_32. datf1(3..18) are rounded to whole numbers by
        ' "######0", so 12.6 shows as 13.
        For n = 0 To 18
            If n <= 2 Then
                num_out_32(datf1(n), wk)
            Else
                wk = Format(datf1(n), "######0")
            End If
            LabelDatf(n).Text = wk
        Next
        LabelDatf(25).Text = Format(datf1(38), "######0")
        LabelDatf(26).Text = Format(datf1(39), "######0")

        ' Labels 19 to 22 show datf1(25..28) only when calc_opt1 is 1. Otherwise they are blanked,
        ' so values from an earlier member cannot stay on screen.
        For n = 0 To 3
            If calc_opt1 = 1 Then
                wk = Format(datf1(25 + n), "######0")
            Else
                wk = ""
            End If
            LabelDatf(19 + n).Text = wk
        Next

        For n = 0 To 1
            num_out_32(datf1(29 + n), wk)
            LabelDatf(23 + n).Text = wk
        Next

        ' opt(1..4) hold factors times 100. If they sum to 0, or in the snow case, the factor row
        ' is hidden. When the two X values match, one X value is shown. Otherwise only opt(2) is
        ' shown as the column-base value: opt(1)=120 and opt(2)=100 give "1.00 (X方向柱脚)".
        If opt(1) + opt(2) + opt(3) + opt(4) = 0 Or snow_case = 1 Then
            LabelReikan1.Visible = False
            LabelReikan2.Visible = False
        Else
            LabelReikan1.Visible = True
            LabelReikan2.Visible = True
            If opt(1) = opt(2) Then
                s = Format(opt(1) / 100, "#0.00") & " (X方向)"
            Else
                s = Format(opt(2) / 100, "#0.00") & " (X方向柱脚)"
            End If
            s &= ", "
            If opt(3) = opt(4) Then
                s = s & Format(opt(3) / 100, "#0.00") & " (Y方向)"
            Else
                s = s & Format(opt(4) / 100, "#0.00") & " (Y方向柱脚)"
            End If
            LabelReikan2.Text = s
        End If

        ' Reselecting the combo fires its change handler. frm_act keeps that handler from storing
        ' and reloading the record.
        frm_act = 1
        cboTitle.SelectedIndex = current - 1
        frm_act = 0
        show_err()
    End Sub

    Private Sub show_err()
        Dim msg As String
        Dim idx As Integer = -1
        Dim n As Integer
        ' Only the first flag among err_index(0..3) is shown, in order: bending, shear,
        ' width-thickness ratio, then slenderness. If none is set, "なし" is shown.
        For n = 0 To 3
            If err_index(n) > 0 Then
                idx = n
                Exit For
            End If
        Next
        Select Case idx
            Case -1
                msg = "なし"
            Case 0
                msg = "曲げ耐力が不足"
            Case 1
                msg = "せん断耐力が不足"
            Case 2
                msg = "幅厚比が規定値を超える"
            Case 3
                msg = "細長比が200を超える"
        End Select
        lblWarning.Text = msg
    End Sub

    Private Sub show_res()
        Dim wk As String
        Dim s() As String
        Dim flg() As Integer
        Dim n As Integer
        Dim idx(40) As Integer

        ReDim s(44)
        ReDim flg(44)
        For n = 0 To 44
            s(n) = ""
            flg(n) = 0
        Next

        ' idx maps each display slot to a position in resf1 (slots 0 to 27) or resf2 (slots 29 to
        ' 40). For example, slot 0 shows resf1(16), and slot 29 reuses idx(1), so it shows
        ' resf2(14). Slot 28 is filled from resi, so idx(28) is never read.
        idx(0) = 16
        idx(1) = 14
        idx(2) = 17
        idx(3) = 15
        idx(4) = 18
        idx(5) = 19
        idx(6) = 35
        idx(7) = 37
        idx(8) = 35
        idx(9) = 38
        idx(10) = 30
        idx(11) = 31
        idx(12) = 22
        idx(13) = 20
        idx(14) = 23
        idx(15) = 21
        idx(16) = 24
        idx(17) = 25
        idx(18) = 26
        idx(19) = 20
        idx(20) = 27
        idx(21) = 21
        idx(22) = 28
        idx(23) = 29
        idx(24) = 32
        idx(25) = 33
        idx(26) = 41
        idx(27) = 42
        idx(28) = -1
        idx(29) = idx(1)
        idx(30) = idx(3)
        idx(31) = idx(4)
        idx(32) = idx(5)
        idx(33) = idx(13)
        idx(34) = idx(15)
        idx(35) = idx(16)
        idx(36) = idx(17)
        idx(37) = idx(19)
        idx(38) = idx(21)
        idx(39) = idx(22)
        idx(40) = idx(23)

        ' Slots 6 to 9 are written with num_out_f and are never marked. Slots 26 and 27 use
        ' num_out_41. Every other slot from 0 to 25 is shown in red when its value exceeds 1.0, so
        ' 1.00 stays black and 1.01 turns red.
        For n = 0 To 27
            If n <= 25 Then
                If 6 <= n And n <= 9 Then
                    wk = num_out_f(resf1(idx(n)))
                Else
                    num_out_22(resf1(idx(n)), wk)
                End If
                If n <= 5 Or n >= 10 Then
                    If resf1(idx(n)) > 1.0 Then
                        flg(n) = 1
                    End If
                End If
            Else
                num_out_41(resf1(idx(n)), wk)
            End If
            s(n) = wk
        Next

        wk = ""
        ' Builds the rank text from resi(0) and resi(1). Codes 0 to 3 become FA to FD, negative
        ' codes are skipped, and "/" is added before the second code. Code 4 clears the whole
        ' text. So (1, 2) gives "FB/FC", (-1, 2) gives "/FC", and (1, 4) gives "".
        For n = 0 To 1
            If resi(n) >= 0 Then
                If n = 1 Then
                    wk &= "/"
                End If
                Select Case resi(n)
                    Case 0
                        wk &= "FA"
                    Case 1
                        wk &= "FB"
                    Case 2
                        wk &= "FC"
                    Case 3
                        wk &= "FD"
                    Case 4
                        wk = ""
                End Select
            End If
        Next
        s(28) = wk

        For n = 29 To 40
            num_out_22(resf2(idx(n)), wk)
            If resf2(idx(n)) > 1.0 Then
                flg(n) = 1
            End If
            s(n) = wk
        Next

        ' Slots 41 to 44 show the larger of resf1(54+n) and resf2(54+n). For example, 0.80 and
        ' 1.05 show 1.05 in red. In the snow case they are left blank, matching the labels hidden
        ' in Load.
        For n = 0 To 3
            wk = ""
            If snow_case = 0 Then
                Dim f As Single
                If resf1(54 + n) > resf2(54 + n) Then
                    f = resf1(54 + n)
                Else
                    f = resf2(54 + n)
                End If
                If f > 1.0 Then
                    flg(41 + n) = 1
                End If
                num_out_22(f, wk)
            End If
            s(41 + n) = wk
        Next

        For n = 0 To 44
            lblResf(n).Text = s(n)
            If flg(n) = 0 Then
                lblResf(n).ForeColor = Color.Black
            Else
                lblResf(n).ForeColor = Color.Red
            End If
        Next

        show_err()
    End Sub

    ''' <summary>
    ''' Both buttons are enabled first, then "previous" is disabled on the first record and "next"
    ''' on the last. The last record is counter in mode 0 and ng_count in mode 1. LabelCurData
    ''' shows, for example, "3 / 12".
    ''' </summary>
    Private Sub set_stat()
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

    Private Sub get_val()
    End Sub

    Private Sub show_before()
        get_val()
        ' current only changes when col_170 returns 1 for the record being left and col_ref
        ' returns 1 for its neighbour. If either fails, the form keeps showing the same record.
        Dim ret As Integer = col_170(datf1, datf2, dati, opt, resf1, resf2, resi, title, current)
        If ret = 1 Then
            ret = col_ref(datf1, datf2, dati, opt, resf1, resf2, resi, title, current - 1, 0)
            If ret = 1 Then
                current -= 1
                show_dat()
                show_res()
                set_stat()
            End If
        End If
    End Sub

    Private Sub show_next()
        get_val()
        Dim ret As Integer = col_170(datf1, datf2, dati, opt, resf1, resf2, resi, title, current)
        If ret = 1 Then
            ret = col_ref(datf1, datf2, dati, opt, resf1, resf2, resi, title, current + 1, 0)
            If ret = 1 Then
                current += 1
                show_dat()
                show_res()
                set_stat()
            End If
        End If
    End Sub
#End Region

#Region "Print"
    Private Sub print_begin()
        ' A new PrinterSettings is created each time, so the dialog always opens with default
        ' settings and not the last choice.
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            get_val()
            col_170(datf1, datf2, dati, opt, resf1, resf2, resi, title, current)
            ' Setting both counters to 1 arms PrintDocument1_PrintPage, which does nothing while
            ' either counter is 0.
            pr_page_count = 1
            pr_data_count = 1
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = job_name
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub preview_begin()
        Dim frm As New frmPreview
        get_val()
        ' The record is stored before the preview is built, so the preview pages come from the
        ' values on screen. Closing the preview with OK goes on to print_begin and its printer
        ' dialog.
        col_170(datf1, datf2, dati, opt, resf1, resf2, resi, title, current)
        pr_page_count = 1
        pr_data_count = 1
        PrintDocument1.DocumentName = job_name
        frm.PrintPreviewControl1.Document = PrintDocument1
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            print_begin()
        End If
        frm.Dispose()
    End Sub
#End Region
End Class
