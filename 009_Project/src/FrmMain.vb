' Drives a single-window browser for reinforced-concrete seismic-wall design records: it loads one
' record at a time through swall_ref into the form's datf, dati, resf, title and kei_mat arrays,
' shows the inputs and results in two label arrays, and writes user edits back with swall_170
' before any navigation, mode switch, print or preview. A mode combo switches between walking all
' records and walking only those with a positive err_index entry, whose record numbers are kept in
' the shared ng_index list. The shared frm_act flag is raised while combos are filled or set from
' code, so the title combo's change handler ignores those changes. Printing runs through
' PrintDocument1, whose PrintPage handler keeps pulling pages from swall_180 until it returns
' zero.
Option Strict Off
Option Explicit On
Public Class frmMain
    ''' <summary>
    ''' Buffers for the current record, handed by reference to every swall_ routine: datf holds 38
    ''' single values (0 to 37), dati 31 integer codes, resf 37 results and kei_mat 11 entries.
    ''' </summary>
    Dim datf(37) As Single
    Dim dati(30) As Integer
    Dim resf(36) As Single
    Dim title As String
    Dim kei_mat(10) As Integer
    ''' <summary>
    ''' Control arrays filled in frmMain_Load so labels can be cleared and written by index: lblResf
    ''' takes 14 result labels and LabelDatf 23 input labels.
    ''' </summary>
    Dim lblResf(13) As System.Windows.Forms.Label
    Dim LabelDatf(22) As System.Windows.Forms.Label

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '// メインジョブ名の設定
        job_name = "耐震壁の設計(RC)"
        Me.Text = job_name

        '// データ表示の初期化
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
        Dim i As Integer
        For i = 0 To 22
            LabelDatf(i).Text = ""
        Next i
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
        For i = 0 To 13
            lblResf(i).Text = ""
        Next i

        '//モードの設定
        mode = 0
        cboMode.SelectedIndex = mode
        ' ng_index is 1-based, its slots 1 to ng_count holding record numbers, so it is sized
        ' counter+2 to leave room for every record to be listed as NG.
        ReDim ng_index(counter + 1)
        For i = 0 To counter
            ng_index(i) = 0
        Next i

        '// 断面積データの表示設定
        Dim j As Integer
        ' bar_maru(5) picks which half of kei fills the bar combo: 0 gives kei(0) to kei(8), any
        ' other value gives kei(9) to kei(17). show_dat uses the same offset when it prints the
        ' vertical bar name.
        If bar_maru(5) = 0 Then
            For j = 0 To 8
                Me.cboBar1.Items.Add(kei(j))
            Next j
        Else
            For j = 0 To 8
                Me.cboBar1.Items.Add(kei(9 + j))
            Next j
        End If

        ' // タイトルの設定
        title_set()
        '// カレントデータの初期化
        current = 1
        ' Record 1 is loaded at startup without checking the returned flag, so the form opens on
        ' whatever swall_ref leaves in the arrays.
        swall_ref(datf, dati, resf, title, kei_mat, current, 0)

        '// データを表示
        show_dat()
        show_res()
        '// 初期状態設定
        Call set_stat()

    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：タイトル設定　[  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub title_set()
        Dim i As Integer
        Dim tt As String

        ' frm_act stays 1 while the list is rebuilt, so any SelectedIndexChanged raised here
        ' returns early in cboTitle_SelectedIndexChanged and does not save or load a record.
        frm_act = 1                                 'フラグセット（ コンボボックス連鎖回避 )
        cboTitle.Items.Clear()                      'データリストクリア
        If mode = 0 Then
            For i = 1 To counter
                '全部材出力
                title_fil(tt, 1, (i - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(tt))
            Next i
        Else
            '出力指定がある部材のみ出力
            For i = 1 To ng_count
                ' In NG mode the list position is mapped through ng_index. If ng_index(2) = 7, the
                ' second entry shows record 7's title.
                title_fil(tt, 1, (ng_index(i) - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(tt))
            Next i
        End If
        frm_act = 0
    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：データ表示  [  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub show_dat()
        Dim i, k As Integer
        Dim tt As String

        '//ラベルをクリア
        For i = 0 To 22
            LabelDatf(i).Text = ""
        Next i

        '//入力表示
        LabelDatf(0).Text = Format(10.0 * datf(0), "#####")     '部材符号
        LabelDatf(1).Text = Format(datf(1), "##0.00")           'スパン長
        If dati(18) = 0 Then                                    '配筋仕様
            tt = "2-"
        Else
            tt = "1-"
        End If
        LabelDatf(2).Text = tt
        ' Builds the vertical bar text on top of the "2-" or "1-" prefix. With bar_maru(5)
        ' nonzero, dati(16) = 2 and dati(17) = 200, it reads "1-" or "2-" followed by kei(11) and
        ' "@200".
        tt = tt & Trim(kei(If(bar_maru(5) = 0, 0, 9) + dati(16))) & "@" & dati(17)          '縦筋
        LabelDatf(3).Text = tt
        LabelDatf(4).Text = Format(10.0 * datf(6), "#####") + " x " + Format(10.0 * datf(7), "#####")
        '横枠材径
        tt = dati(8) & "-"
        ' bar_maru(4) sets an offset of 0 or 11 into bar_d_c for both frame bar sizes. Size codes
        ' up to 10 come from bar_d_c, and larger codes come from hi_bar_name. For example, dati(9)
        ' = 12 gives hi_bar_name(2).
        If bar_maru(4) = 0 Then
            k = 0
        Else
            k = 11
        End If
        If dati(9) <= 10 Then
            tt = tt & bar_d_c(k + dati(9))
        Else
            tt = tt & hi_bar_name(dati(9) - 10)
        End If
        tt = tt & "@" & dati(10)
        LabelDatf(5).Text = tt
        LabelDatf(6).Text = Format(10.0 * datf(8), "#####") + " x " + Format(10.0 * datf(9), "#####")
        '縦枠材径
        tt = dati(11) & "-"
        If dati(12) <= 10 Then
            tt = tt & bar_d_c(k + dati(12))
        Else
            tt = tt & hi_bar_name(dati(12) - 10)
        End If
        tt = tt & "@" & dati(13)
        LabelDatf(7).Text = tt
        '端部縦筋
        If dati(19) = 1 Then
            tt = "有"
        Else
            tt = "無"
        End If
        LabelDatf(8).Text = tt
        '中間el
        If dati(20) = 1 Then
            tt = "有"
        Else
            tt = "無"
        End If
        LabelDatf(9).Text = tt
        LabelDatf(10).Text = Format(datf(10), "#######")    '高さ
        LabelDatf(11).Text = Format(datf(11), "##0.00")     '壁厚
        txtDati.Value = dati(1)                             '割増率

        ' A wall counts as having no opening when datf(4) + datf(5) + datf(15) is below 0.1. In
        ' that case labels 13 to 22 stay blank after the clear at the top of this routine.
        If datf(4) + datf(5) + datf(15) < 0.1 Then          '開口なし
            LabelDatf(12).Text = "無開口耐震壁"         '開口ラベル
        Else
            If dati(25) = 1 Then                            'スパン数
                LabelDatf(12).Text = "単一スパンの耐震壁"
            Else
                LabelDatf(12).Text = "連続スパンの耐震壁"
            End If
            LabelDatf(13).Text = Format(datf(13), "##0.00") '開口低減率
            LabelDatf(14).Text = Format(datf(2), "##0.00")  'opspan長
            LabelDatf(15).Text = Format(datf(4), "##0.00")  'lo
            LabelDatf(16).Text = Format(datf(5), "##0.00")  'hop
            ' When dati(22) is 0, only label 17 is filled, with "not considered". Otherwise labels
            ' 18 to 21 get their values, and label 17 gets the text for the wall-connection case
            ' chosen by dati(26).
            If dati(22) = 0 Then                            'r3の適用
                LabelDatf(17).Text = "考慮しない"
            Else
                LabelDatf(18).Text = Format(datf(15), "##0.00")  'Σhow
                LabelDatf(19).Text = Format(datf(16), "##0.00")  'Σh
                LabelDatf(20).Text = Format(datf(14), "##0.00")  'lop1
                LabelDatf(21).Text = Format(datf(17), "##0.00")  'hopi
                If dati(26) = 0 Then                        '上部接続有り
                    tt = "最下階の壁または下部に接続する壁がある"
                Else                                        '上部接続無
                    tt = "下部に壁が接続しない中間階の壁とする"
                End If
                LabelDatf(17).Text = tt
            End If
            LabelDatf(22).Text = "( 層数 " & dati(27) & " )"    '階数
        End If

        '//設定表示
        frm_act = 1
        cboBar1.SelectedIndex = dati(0)     '断面積
        cboTitle.SelectedIndex = current - 1
        frm_act = 0

        show_err()
    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：エラー表示  [  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub show_err()
        Dim i As Integer
        Dim ee As String
        Dim flag As Integer
        ' Only err_index(0) to (2) are checked, and the first positive one wins. If both 0 and 2
        ' are set, only the shear-capacity message is shown.
        flag = -1
        For i = 0 To 2
            If err_index(i) > 0 Then
                flag = i
                Exit For
            End If
        Next i
        Select Case flag
            Case -1
                ee = "なし"
            Case 0
                ee = "せん断耐力が不足"
            Case 1
                ee = "psが規定値以下"
            Case 2
                ee = "壁筋の間隔が450mmを超える"
        End Select
        lblWarning.Text = ee
    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：計算結果表示　[  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub show_res()
        Dim res_str(13) As String
        Dim r_color(13) As Integer
        Dim tt As String

        Dim i As Integer
        For i = 0 To 13
            res_str(i) = ""
            r_color(i) = 0
        Next i

        '結果文字列編集
        res_str(0) = Format(0.01 * resf(4), "##0.00")
        res_str(1) = Format(0.01 * resf(5), "##0.00")
        tt = Format(100.0 * resf(6), "##0.00")
        ' The ratio resf(6) is shown as a percentage and compared with the limit in datf(23). For
        ' example, resf(6) = 0.0020 with datf(23) = 0.25 gives "0.20  <  0.25", and this line
        ' turns red.
        If 100.0 * resf(6) < datf(23) Then
            tt = tt & "  <  "
            r_color(2) = 1
        Else
            tt = tt & "  >  "
        End If
        tt = tt & Format(datf(23), "##0.00")
        res_str(2) = tt
        ' These force results pass through t_to_kn before they are formatted as whole numbers.
        res_str(3) = Format(t_to_kn(resf(7)), "#######")
        res_str(4) = Format(t_to_kn(resf(14)), "#######")
        res_str(5) = Format(t_to_kn(resf(8)), "#######")
        res_str(6) = Format(t_to_kn(resf(11)), "#######")
        res_str(7) = Format(t_to_kn(resf(12)), "#######")
        res_str(8) = Format(t_to_kn(resf(15)), "#######")
        res_str(9) = Format(resf(3), "##0.00")
        res_str(10) = Format(resf(0), "##0.00")
        res_str(11) = Format(resf(1), "##0.00")
        res_str(12) = Format(resf(2), "##0.00")
        res_str(13) = Format(t_to_kn(resf(16)), "#######")
        tt = Format(t_to_kn(resf(17)), "#######")
        If resf(16) > resf(17) Then
            tt = "  >  " & tt
        Else
            tt = "  <  " & tt
            r_color(13) = 1
        End If
        res_str(13) = res_str(13) & tt

        For i = 0 To 13
            lblResf(i).Text = res_str(i)
            If r_color(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.Red
            End If
        Next i

        '//エラー表示
        show_err()
    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：状態表示　[  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub set_stat()
        ' Both arrows start enabled and are disabled at the ends of the active list. With a single
        ' record, both become disabled. In NG mode the limit is ng_count instead of counter.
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

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：ユーザーデータ編集値のサブルーチンへの書き込み  [  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub get_val()
        ' Copies the two fields the user can edit back into dati before any save or calculation. A
        ' rate of 0 is stored as 100.
        dati(0) = cboBar1.SelectedIndex
        dati(1) = Convert.ToInt32(txtDati.Value)
        If dati(1) = 0 Then dati(1) = 100
    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：前のデータを表示する　[  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub show_before()
        Dim flag As Integer
        '### ユーザー実行値の書き込み ###

        get_val()

        ' The current record is saved first, and the move happens only if the save returns 1.
        ' current changes only when the previous record also loads with a return of 1, so on
        ' failure the display stays as it was.
        flag = swall_170(datf, dati, resf, title, kei_mat, current)

        '### 前のデータの読み込み && 表示 ###
        If flag = 1 Then
            flag = swall_ref(datf, dati, resf, title, kei_mat, current - 1, 0)
            If flag = 1 Then
                current = current - 1
                Call show_dat()
                Call show_res()
                Call set_stat()
            End If
        End If
    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：次のデータを表示する　[  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub show_next()
        Dim flag As Integer
        '### ユーザー実行値の書き込み ###

        get_val()
        ' Same order as show_before: save the current record, then load current + 1, and advance
        ' only when both calls return 1.
        flag = swall_170(datf, dati, resf, title, kei_mat, current)

        '### 次のデータの読み込み && 表示 ###
        If flag = 1 Then
            flag = swall_ref(datf, dati, resf, title, kei_mat, current + 1, 0)
            If flag = 1 Then
                current = current + 1
                Call show_dat()
                Call show_res()
                Call set_stat()
            End If
        End If
    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：印刷開始　[  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub print_begin()
        ' Fresh settings are given to the dialog each time, so choices from a previous print are
        ' not reused.
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()

        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            get_val()

            ' The user's edits are saved before printing, so the printed output includes them. The
            ' two counters are then set to 1, because PrintPage prints nothing while either of
            ' them is 0.
            Call swall_170(datf, dati, resf, title, kei_mat, current)

            '// 印刷先を設定する
            pr_page_count = 1                           '改頁カウンタの初期化
            pr_data_count = 1                           '印刷済みデータ数の初期化

            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = job_name
            PrintDocument1.Print()
        End If

    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：プレビュー開始　[  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub preview_begin()
        'プレビュー画面の起動
        Dim PrevW As New frmPreview

        get_val()

        ' Preview renders through the same PrintDocument1 and PrintPage handler as printing, so
        ' the same save and counter reset are needed first.
        Call swall_170(datf, dati, resf, title, kei_mat, current)

        '// 印刷先を設定する
        pr_page_count = 1                           '改頁カウンタの初期化
        pr_data_count = 1                           '印刷済みデータ数の初期化

        PrintDocument1.DocumentName = job_name
        PrevW.PrintPreviewControl1.Document = PrintDocument1

        ' Confirming the preview calls print_begin. That routine resets the counters again, which
        ' is required because rendering the preview ran the counters back to 0.
        If (PrevW.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Call print_begin()
        End If
        PrevW.Dispose()
    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：モード表示　[  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub cboMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged
        If cboMode.SelectedIndex = mode Then Exit Sub
        get_val()
        Dim flag As Integer
        flag = swall_170(datf, dati, resf, title, kei_mat, current)

        Dim i, j, k As Integer
        If cboMode.SelectedIndex = 1 Then
            '出力指定がある全部材=>>ＮＧ部材に変更
            '//ＮＧ部材のカウント
            ng_count = 0
            ' Every record is loaded in turn. A record is counted as NG when any of err_index(0)
            ' to (9) is positive, and its record number is appended to ng_index starting at slot
            ' 1.
            For i = 1 To counter
                Call swall_ref(datf, dati, resf, title, kei_mat, i, 0)
                k = 0
                For j = 0 To 9
                    If err_index(j) > 0 Then
                        k = k + 1
                    End If
                Next j
                If k > 0 Then
                    ng_count = ng_count + 1
                    ng_index(ng_count) = i
                End If
            Next i
            If ng_count = 0 Then
                ' The scan left the arrays holding the last record, so the current record is
                ' reloaded before the combo is put back to all-records mode.
                Call swall_ref(datf, dati, resf, title, kei_mat, current, 0)
                MsgBox("NG部材はありません", MsgBoxStyle.Information, job_name)
                cboMode.SelectedIndex = 0
            Else
                mode = 1
                title_set()
                ' Both modes restart at position 1 after the list is rebuilt. The user's current
                ' position is not kept.
                current = 1
                Call swall_ref(datf, dati, resf, title, kei_mat, current, 0)
                show_dat()
                show_res()
                set_stat()
            End If
        Else
            mode = 0
            title_set()
            current = 1
            Call swall_ref(datf, dati, resf, title, kei_mat, current, 0)
            show_dat()
            show_res()
            set_stat()

        End If
    End Sub

    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    '　処理名：部材選択　[  ]
    '_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/_/
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        Dim flag, i As Integer

        ' Changes made from code while frm_act is 1 are ignored here, so only a user's choice
        ' triggers the save and load below.
        If frm_act = 1 Then Exit Sub

        get_val()
        '//現在データセット
        flag = swall_170(datf, dati, resf, title, kei_mat, current)
        i = cboTitle.SelectedIndex + 1
        ' The list index is 0-based and record numbers are 1-based. If the load does not return 1,
        ' the combo goes back to the current entry, which raises this handler again; that call
        ' saves current and reloads it.
        flag = swall_ref(datf, dati, resf, title, kei_mat, i, 0)
        If flag = 1 Then
            current = i
            show_dat()
            show_res()
        Else
            cboTitle.SelectedIndex = current - 1
        End If
        Call set_stat()
    End Sub

    Private Sub btnCalc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc0.Click
        ' Recalculates with the edited values through swall_150 without saving the record. Results
        ' are redrawn only when it returns 1, and the input labels are not refreshed.
        get_val()

        Dim flag As Integer
        flag = swall_150(datf, dati, resf, kei_mat)
        If flag = 1 Then
            Call show_res()
        End If
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Buttons are told apart by their position on the toolbar, so reordering the buttons
        ' changes which action each one runs.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0                                  '印刷
                print_begin()
            Case 1                                  '印刷プレビュー
                preview_begin()
        End Select
    End Sub

    Private Sub ToolBar2_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        Select Case ToolBar2.Buttons.IndexOf(e.Button)
            Case 0                                  '- 前のデータ -
                show_before()
            Case 1                                  '- 次のデータ -
                show_next()
            Case 2                                  '- 閉じる -
                Me.Close()
        End Select
    End Sub


    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        '印刷ステータスのチェック
        If pr_page_count = 0 Or pr_data_count = 0 Then
            Exit Sub
        End If
        ' 最初の頁の場合
        If pr_page_count = 1 Then
            ' The device is set up once per job, on the first page. If pr_init leaves pr_xn or
            ' pr_yn at 0, the job ends with no output, and both counters are zeroed so later calls
            ' also exit.
            pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)      ' 印刷装置の初期化
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If
        '印刷の実行
        pr_data_count = swall_180(e.Graphics)
        If pr_data_count = 0 Then
            '印刷終了
            pr_page_count = 0                         '改頁カウンタの初期化
            e.HasMorePages = False                    '改頁ストップ
        Else
            pr_page_count = pr_page_count + 1
            ' max_page is incremented for every page that reports more data. It is not reset in
            ' this form.
            max_page = max_page + 1                   '現在の総頁数の設定
            e.HasMorePages = True                     '改頁
        End If

    End Sub

End Class
