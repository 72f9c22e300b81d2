' Runs the SRC beam design form. On load it binds the designer-created controls into indexable
' arrays, reads record 1 through BeamSRC.beam_ref and fills the form with show_dat, show_res and
' set_stat. Every handler shares the form-wide arrays datf1, datf2, dati1, resf, opt and ud,
' together with current, counter, mode, ng_index and ng_count. Before another record is read,
' navigation, mode changes and printing first collect the edits with get_val and pass the arrays
' to BeamSRC.beam_170. While frm_act is 1, cboTitle's change handler returns at once, so code can
' rebuild or reselect that list without reloading data.
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control arrays must be filled before title_set, show_dat and show_res run, because those
    ''' routines reach every label and box through these arrays.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        ' タイトル設定
        job_name = "梁の設計(SRC)"
        ' job_name also becomes the print document name and the caption of message boxes.
        Me.Text = job_name

        ' データ表示ラベル配列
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
        ' Blanking all 20 labels removes designer text, so a label that show_dat later hides under
        ' snow_case stays empty until it is written.
        For i = 0 To 19
            LabelDatf(i).Text = ""
        Next i

        ' 入力ボックス配列
        txtDati(0) = txtDati0
        txtDati(1) = txtDati1
        txtDati(2) = txtDati2
        txtDati(3) = txtDati3
        txtDati(4) = txtDati4
        txtDati(5) = txtDati5
        txtDati(6) = txtDati6
        txtDati(7) = txtDati7
        txtDati(8) = txtDati8
        txtDati(9) = txtDati9
        txtDati(10) = txtDati10
        txtDati(11) = txtDati11
        txtDati(12) = txtDati12
        txtDati(13) = txtDati13
        txtDati(14) = txtDati14
        txtDati(15) = txtDati15
        txtDati(16) = txtDati16
        txtDati(17) = txtDati17

        ' 計算結果ラベル配列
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
        lblResf(45) = lblResf45
        lblResf(46) = lblResf46
        lblResf(47) = lblResf47
        lblResf(48) = lblResf48
        lblResf(49) = lblResf49
        lblResf(50) = lblResf50
        lblResf(51) = lblResf51
        lblResf(52) = lblResf52
        lblResf(53) = lblResf53
        lblResf(54) = lblResf54
        lblResf(55) = lblResf55
        lblResf(56) = lblResf56
        lblResf(57) = lblResf57
        lblResf(58) = lblResf58
        lblResf(59) = lblResf59
        lblResf(60) = lblResf60
        lblResf(61) = lblResf61
        lblResf(62) = lblResf62
        lblResf(63) = lblResf63
        lblResf(64) = lblResf64
        lblResf(65) = lblResf65
        lblResf(66) = lblResf66
        lblResf(67) = lblResf67
        ' The 68 result labels, 0 to 67, map one to one onto the yy and red slots built in
        ' show_res.
        For i = 0 To 67
            lblResf(i).Text = ""
        Next i

        ' 端部名ラベル配列
        LabelTanbu(0) = LabelTanbu0
        LabelTanbu(1) = LabelTanbu1
        For i = 0 To 1
            LabelTanbu(i).Text = ""
        Next i

        ' 寸法表示ラベル配列
        LabelShape(0) = LabelShape0
        LabelShape(1) = LabelShape1
        LabelShape(2) = LabelShape2
        LabelShape(3) = LabelShape3

        ' 応力・耐力ラベル設定
        LabelTanki1.Text = "短期" & vbLf & "応力"
        LabelTanki2.Text = "短期" & vbLf & "耐力"

        ' データ表示状態に設定
        mode = 0

        ' NG表示
        ReDim ng_index(counter + 1)
        For i = 0 To counter
            ng_index(i) = 0
        Next i

        ' 鉄筋径ポップアップリストの設定
        For i = 0 To 10
            If bar_maru(1) = 0 Then
                cboBar1.Items.Add(BeamSRC.bar_d_c(i))
            Else
                cboBar1.Items.Add(BeamSRC.bar_d_c(11 + i))
            End If
            If bar_maru(2) = 0 Then
                cboBar2.Items.Add(BeamSRC.bar_d_c(i))
            Else
                cboBar2.Items.Add(BeamSRC.bar_d_c(11 + i))
            End If
        Next i

        ' 表示モードコンボボックスリストの設定
        cboMode.SelectedIndex = mode

        ' 積雪時の場合の設定
        If snow_case = 1 Then

            ' 長期荷重等の数値を消去
            For i = 9 To 11
                LabelDatf(i).Visible = False
            Next i
            For i = 14 To 18
                LabelDatf(i).Visible = False
            Next i
            For i = 0 To 9
                lblResf(i).Visible = False
            Next i
            For i = 15 To 24
                lblResf(i).Visible = False
            Next i
            For i = 35 To 67
                lblResf(i).Visible = False
            Next i

            ' タイトル等の表示
            Me.Text = job_name & "：積雪時"
            lblDatfML.Text = "MS"
            lblDatfQL.Text = "QS"
            LabelMLR.Text = "MS"
            LabelQLSR.Text = "QS-S"
            LabelQLRCR.Text = "QS-RC"

        End If

        ' タイトル設定
        title_set()

        ' データ読み込み
        current = 1
        BeamSRC.beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud, title, l_name, r_name, kei_mat, current, 0)

        ' データ表示
        show_dat()
        show_res()

        ' 動作ボタン設定
        set_stat()

    End Sub

    ' タイトル設定
    Private Sub title_set()

        Dim title_txt As String
        Dim i As Integer

        ' Clearing and refilling the list can change its selection; frm_act = 1 stops that from
        ' triggering a reload in cboTitle_SelectedIndexChanged.
        frm_act = 1

        cboTitle.Items.Clear()
        If mode = 0 Then

            ' データ表示
            For i = 1 To counter
                ' Each record's title is read at offset (i - 1) * datsize + 1, so record 3 starts
                ' at 2 * datsize + 1.
                title_fil(title_txt, 1, (i - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(title_txt))
            Next i

        Else

            ' NGデータ表示
            For i = 1 To ng_count
                ' In mode 1, list position i shows the title of record ng_index(i).
                title_fil(title_txt, 1, (ng_index(i) - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(title_txt))
            Next i

        End If

        frm_act = 0

    End Sub

    ' データ表示
    Private Sub show_dat()

        Dim i As Integer
        Dim xx As String
        Dim datff(4) As Single

        ' 入力データの表示
        For i = 0 To 19
            If i = 0 Or i = 2 Or i = 4 Then
                xx = Format(10.0# * datf1(0), "#####0")
            ElseIf i = 1 Or i = 3 Or i = 5 Then
                xx = Format(10.0# * datf1(1), "#####0")
            ElseIf i < 9 Then
                xx = Format(datf1(((i - 6) * 10 + 3)), "#####0")
            ElseIf i < 12 Then
                xx = Format(datf1(((i - 9) * 10 + 4)), "#####0")
            ElseIf i = 12 Then
                xx = Format(datf1(5), "#####0")
            ElseIf i = 13 Then
                xx = Format(datf1(25), "#####0")
            ElseIf i = 14 Then
                xx = Format(datf1(6), "#####0")
            ElseIf i = 15 Then
                xx = Format(datf1(7), "#####0.00")
            ElseIf i = 16 Then
                xx = Format(datf1(8), "#####0.00")
            ElseIf i = 17 Then
                xx = Format(datf1(28), "#####0.00")
            ElseIf i = 18 Then
                xx = Format(datf1(37), "####0.00")
            ElseIf i = 19 Then
                xx = Format(datf1(47), "####0.00")
            End If
            LabelDatf(i).Text = xx
        Next i

        ' 入力データの表示
        For i = 0 To 17
            txtDati(i).Value = dati1(i)
        Next i

        ' 寸法データの表示
        For i = 0 To 4
            datff(i) = datf2(0, i)
        Next i
        LabelShape(0).Text = shape_h(datff) & " (" & BeamSRC.stl_c(opt(4)) & ")"
        For i = 0 To 4
            datff(i) = datf2(1, i)
        Next i
        LabelShape(1).Text = shape_h(datff) & " (" & BeamSRC.stl_c(opt(5)) & ")"
        LabelShape(2).Text = Format(datf1(9), "#####0.00")
        LabelShape(3).Text = Format(datf1(29), "#####0.00")

        ' 梁断面形状の表示
        If opt(14) = 0 Then
            LabelMode.Text = "一般"
        Else
            LabelMode.Text = "片持梁"
        End If

        ' 端部タイトルの表示
        LabelTanbu(0).Text = l_name
        LabelTanbu(1).Text = r_name

        ' 鉄筋径データの表示
        frm_act = 1
        cboBar1.SelectedIndex = opt(12)
        cboBar2.SelectedIndex = opt(13)
        cboTitle.SelectedIndex = current - 1
        frm_act = 0

        ' 結果の表示
        show_err()

    End Sub

    ' 判定結果の表示
    Private Sub show_err()

        Dim i As Integer
        Dim xx As String
        Dim err_no As Integer

        ' エラー表示判定
        err_no = -1
        For i = 0 To 3
            If BeamSRC.err_index(i) > 0 Then
                err_no = i
                Exit For
            End If
        Next i

        ' エラー表示
        Select Case err_no
            Case -1
                xx = "なし"
            Case 0
                xx = "曲げ耐力が不足"
            Case 1
                xx = "せん断耐力が不足"
            Case 2
                xx = "pwが規定値以下"
            Case 3
                xx = "長期たわみが1/250を超える"
        End Select
        lblWarning.Text = xx

    End Sub

    ' 計算結果の表示
    Private Sub show_res()

        Dim i, j, k As Integer
        Dim xx As String
        Dim yy(67) As String
        Dim red(67) As Integer
        Dim ff As String
        Dim full_sw As Integer

        ' 表示文字列の初期化
        For i = 0 To 67
            yy(i) = ""
            red(i) = 0
        Next i

        ' 文字列の書式設定
        ff = "#######0"

        ' 断面照査表示の判定
        If snow_case = 1 Or opt(14) = 1 Then
            full_sw = 1
        Else
            full_sw = 0
        End If

        ' 端部位置の初期化
        k = 0

        ' 短期応力の表示
        For j = 0 To 4
            ' ud(j) = -1 marks a position with no result; the empty Then branch leaves its slot
            ' blank, otherwise the larger of resf columns 1 and 2 is shown.
            If ud(j) = -1 Or full_sw = 1 Then
            Else
                If resf(j, 1) > resf(j, 2) Then
                    yy(k) = Format(resf(j, 1), ff)
                Else
                    yy(k) = Format(resf(j, 2), ff)
                End If
            End If
            k = k + 1
        Next j

        ' 短期せん断応力和の表示
        For j = 0 To 4
            If ud(j) = -1 Or full_sw = 1 Then
            Else
                yy(k) = Format(resf(j, 5) + resf(j, 6), ff)
            End If
            k = k + 1
        Next j

        ' 短期・検定比の表示
        For i = 0 To 6
            For j = 0 To 4
                ' Ratio group i reads column 13 + i, so i = 3, j = 2 puts resf(2, 16) into slot 10
                ' + 3 × 5 + 2 = 27, shown red if above 1.0.
                If (i = 1 Or i = 2 Or i = 5 Or i = 6) And full_sw = 1 Then
                Else
                    If ud(j) <> -1 Then
                        yy(k) = Format(resf(j, 13 + i), "##0.00")
                        If resf(j, 13 + i) > 1.0# Then red(k) = 1
                    End If
                End If
                k = k + 1
            Next j
        Next i

        ' 全断面照査のみ
        If full_sw = 0 Then

            ' 短期降伏耐力の表示
            For j = 0 To 4
                If ud(j) <> -1 Then
                    yy(k) = Format(resf(j, 8), ff)
                End If
                k = k + 1
            Next j

            ' 短期終局耐力の表示
            For j = 0 To 4
                If ud(j) <> -1 Then
                    If resf(j, 11) > resf(j, 12) Then
                        yy(k) = Format(resf(j, 11), ff)
                    Else
                        yy(k) = Format(resf(j, 12), ff)
                    End If
                End If
                k = k + 1
            Next j

            ' 検定比の表示
            For j = 0 To 4
                If ud(j) <> -1 Then
                    yy(k) = Format(resf(j, 23), "##0.00")
                End If
                k = k + 1
            Next j

            ' 全塑性耐力の表示
            For j = 0 To 1
                If j = 1 Then
                    k = 3
                Else
                    k = 1
                End If
                If ud(k) <> -1 Then
                    yy(66 + j) = Format(resf(k, 28), "##0.00")
                    If resf(k, 28) > 1.0# Then red(66 + j) = 1
                End If
            Next j

            ' たわみの表示（全断面耐力のみ）
            For j = 0 To 4
                ' Values at or below 0.00001 stay blank; others are shown × 100 in slots 60 to 64,
                ' and the k increment there no longer sets any slot.
                If ud(j) <> -1 And resf(j, 24) > 0.00001 Then
                    yy(60 + j) = Format(100.0# * resf(j, 24), "##0.00")
                End If
                k = k + 1
            Next j

            ' 長期たわみの表示（全断面耐力のみ）
            If resf(0, 25) * 10.0# > 0.01 Then
                xx = Format(resf(0, 25) * 10.0#, "##0.00")
                If resf(0, 26) > 0.01 Then xx = xx & " (1/" & float_to_int_to_str(resf(0, 26)) & ")"
                yy(65) = xx
            End If

        End If

        ' 文字の表示
        For i = 0 To 67
            lblResf(i).Text = yy(i)
            If red(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.Red
            End If
        Next i

        ' 結果の表示
        show_err()

    End Sub

    ' 動作ボタンの設定
    Private Sub set_stat()

        ' ボタンを許可
        ToolBar2.Buttons(0).Enabled = True
        ToolBar2.Buttons(1).Enabled = True

        If mode = 0 Then

            ' 前へボタンの設定
            If current = 1 Then ToolBar2.Buttons(0).Enabled = False

            ' 次へボタンの設定
            If current = counter Then ToolBar2.Buttons(1).Enabled = False

            ' データ表示の番号
            LabelCurData.Text = Format(current, "###0") & " / " & Format(counter, "###0")

        Else

            ' 前へボタンの設定
            If current = 1 Then ToolBar2.Buttons(0).Enabled = False

            ' 次へボタンの設定
            If current = ng_count Then ToolBar2.Buttons(1).Enabled = False

            ' データ表示の番号
            LabelCurData.Text = Format(current, "###0") & " / " & Format(ng_count, "###0")

        End If

    End Sub

    ' データの取り込み
    Private Sub get_val()

        Dim i As Integer

        For i = 0 To 17
            dati1(i) = Convert.ToInt32(txtDati(i).Value)
        Next i

        ' 最外縁から中立軸までの距離は2.0以上
        If dati1(4) < 2 Then dati1(4) = 2
        If dati1(10) < 2 Then dati1(10) = 2
        If dati1(16) < 2 Then dati1(16) = 2

        ' 鉄筋径設定値の読み込み
        opt(12) = cboBar1.SelectedIndex
        opt(13) = cboBar2.SelectedIndex

    End Sub

    ' 前へボタンの押された場合の処理
    Private Sub show_before()

        Dim err_code As Integer

        ' データの取り込み
        get_val()

        ' データの計算
        err_code = BeamSRC.beam_170(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
            l_name, r_name, kei_mat, current)

        ' データ読み込み
        If err_code = 1 Then
            err_code = BeamSRC.beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
                l_name, r_name, kei_mat, current - 1, 0)
            If err_code = 1 Then
                current = current - 1

                ' データ表示
                show_dat()
                show_res()

                ' 動作ボタン設定
                set_stat()
            End If
        End If

    End Sub

    ' 次へボタンの押された場合の処理
    Private Sub show_next()

        Dim err_code As Integer

        ' データの取り込み
        get_val()

        ' データの計算
        err_code = BeamSRC.beam_170(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
            l_name, r_name, kei_mat, current)

        ' データ読み込み
        If err_code = 1 Then
            err_code = BeamSRC.beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
                l_name, r_name, kei_mat, current + 1, 0)
            If err_code = 1 Then
                current = current + 1

                ' データ表示
                show_dat()
                show_res()

                ' 動作ボタン設定
                set_stat()
            End If
        End If

    End Sub

    ' 印刷ボタンが押された時
    Private Sub print_begin()

        ' プリンタの設定
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        If PrintDialog1.ShowDialog() = _
            System.Windows.Forms.DialogResult.OK Then

            ' データの取り込み
            get_val()
            BeamSRC.beam_170(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
                l_name, r_name, kei_mat, current)

            ' 印刷の初期化
            pr_page_count = 1
            pr_data_count = 1

            ' 印刷の開始
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = job_name
            PrintDocument1.Print()

        End If

    End Sub

    ' プレビューボタン押された場合の処理
    Private Sub preview_begin()

        Dim preview_frm As New frmPreview

        ' データの取り込み
        get_val()
        BeamSRC.beam_170(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
            l_name, r_name, kei_mat, current)

        ' 印刷の初期化
        pr_page_count = 1
        pr_data_count = 1

        ' 印刷の開始
        PrintDocument1.DocumentName = job_name
        preview_frm.PrintPreviewControl1.Document = PrintDocument1
        ' Accepting the preview calls print_begin, which shows the print dialog and recomputes
        ' again.
        If preview_frm.ShowDialog() = DialogResult.OK Then
            print_begin()
        End If
        preview_frm.Dispose()

    End Sub

    ' 表示モードコンボボックス選択時
    Private Sub cboMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged

        Dim i, j, k As Integer

        ' もし表示モードの変更が無い場合
        If cboMode.SelectedIndex = mode Then Exit Sub

        ' 現在の数値の取り込み
        get_val()
        BeamSRC.beam_170(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
            l_name, r_name, kei_mat, current)

        ' NG部材モードの場合
        If cboMode.SelectedIndex = 1 Then

            ' NG材データの作成
            ng_count = 0
            For i = 1 To counter

                ' データ読み込み
                BeamSRC.beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
                    l_name, r_name, kei_mat, i, 0)
                k = 0
                For j = 0 To 9
                    If BeamSRC.err_index(j) > 0 Then k = k + 1
                Next j

                ' NG材の場合
                If k > 0 Then
                    ng_count = ng_count + 1
                    ng_index(ng_count) = i
                End If

            Next i

            ' NG材が無い場合
            If ng_count = 0 Then
                ' The scan left the last record loaded, so current is read back before the
                ' selection returns to 0.
                BeamSRC.beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud, title, l_name, r_name, kei_mat, current, 0)
                MsgBox("NG部材はありません", MsgBoxStyle.Information, job_name)
                cboMode.SelectedIndex = 0
                Exit Sub
            End If

            ' 表示モードの設定
            mode = 1

            ' タイトル設定
            title_set()

            ' データ読み込み
            current = 1
            BeamSRC.beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
                l_name, r_name, kei_mat, current, 0)

            ' データ表示
            show_dat()
            show_res()

            ' 動作ボタン設定
            set_stat()

        Else

            ' 表示モードの設定
            mode = 0

            ' タイトル設定
            title_set()

            ' データ読み込み
            current = 1
            BeamSRC.beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
                l_name, r_name, kei_mat, current, 0)

            ' データ表示
            show_dat()
            show_res()

            ' 動作ボタン設定
            set_stat()

        End If

    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged

        ' もしイベントが不許可ならば終了
        If frm_act = 1 Then Exit Sub

        ' 現在の数値の取り込み
        get_val()
        BeamSRC.beam_170(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
            l_name, r_name, kei_mat, current)

        ' new_no converts the 0-based list index into a 1-based record number.
        Dim new_no As Integer = cboTitle.SelectedIndex + 1

        ' データ読み込みの後表示
        If BeamSRC.beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud, title, _
                l_name, r_name, kei_mat, new_no, 0) = 1 Then
            current = new_no
            show_dat()
            show_res()
        Else
            ' If the record can't be read, the list goes back to the record still shown.
            cboTitle.SelectedIndex = current - 1
        End If

        ' 動作ボタン設定
        set_stat()

    End Sub

    Private Sub btnCalc0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc0.Click

        ' データの取り込み
        get_val()

        ' データの断面計算
        If BeamSRC.beam_150(datf1, datf2, dati1, dati2, resf, opt, ud, kei_mat) = 1 Then
            show_res()
        End If

    End Sub

    ' ツールバーボタンクリック（印刷・プレビュー）
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

        Dim btn As Integer

        ' Actions are chosen by button position, so reordering the toolbar buttons changes what
        ' each one does.
        btn = ToolBar1.Buttons.IndexOf(e.Button)

        Select Case btn

            Case 0  ' 印刷

                print_begin()

            Case 1  ' プレビュー

                preview_begin()

        End Select

    End Sub

    ' ツールバーボタンクリック（データ移動）
    Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick

        Dim btn As Integer

        btn = ToolBar2.Buttons.IndexOf(e.Button)

        Select Case btn

            Case 0  ' 前ページボタン

                show_before()

            Case 1  ' 次ページボタン

                show_next()

            Case 2  ' クローズ

                Me.Close()

        End Select

    End Sub

    ' 断面図処理部分
    Private Sub btnSection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSection.Click

        Dim i As Integer
        Dim fm As New frmSection

        ' 仕様記号の設定
        job_flg = 3

        ' 梁の場合
        For i = 0 To 4
            svf1(i) = datf2(0, i)     ' コンクリートフランジ
            svf2(i) = datf2(1, i)     ' 鉄骨
        Next i

        ' かぶり厚さ
        svf3(0) = datf1(9)
        svf3(1) = datf1(29)

        ' 断面図表示ボックス
        If fm.ShowDialog() = DialogResult.OK Then

            ' 寸法データの設定
            For i = 0 To 4
                datf2(0, i) = svf1(i)   ' コンクリートフランジ
                datf2(2, i) = svf1(i)   ' コンクリート
            Next i
            For i = 0 To 4
                datf2(1, i) = svf2(i)   ' 鉄骨
            Next i

            ' かぶり厚さ
            datf1(9) = svf3(0)
            datf1(29) = svf3(1)

            ' データ表示
            show_dat()

        End If

        fm.Dispose()

    End Sub

    ' 印刷処理部分
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' もし処理終了済みならば
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub

        ' 初期設定
        If pr_page_count = 1 Then
            ' pr_init sets pr_xn and pr_yn from the page size; if either is zero, the job stops
            ' with no page drawn.
            pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        ' データの変換
        pr_data_count = BeamSRC.beam_180(e.Graphics)

        ' ２ページ目以降の処理
        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1
            max_page = max_page + 1
            e.HasMorePages = True
        End If

    End Sub

End Class
