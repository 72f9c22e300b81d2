' Shows one beam-column joint record at a time and handles the controls around it. Record data is
' held in the form's datf, dati, resf, title and kei_mat arrays: panel_ref fills them for a
' 1-based record number, and panel_170 is handed the current record before each move, print or
' mode change. show_dat, show_res and set_stat then refresh the member labels, the result labels
' and the navigation state. In mode 0 every record is listed; in mode 1 only records with positive
' err_index entries are listed, through ng_index. The shared frm_act flag stops cboTitle from
' reloading while code changes its list or selection.
Imports System.Drawing.Printing

Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後で追加します。

    End Sub

    ''' <summary>
    ''' Per-record buffers filled by panel_ref: datf holds real inputs such as sizes and heights,
    ''' dati holds integer codes such as joint shape and bar codes, and resf holds computed results.
    ''' </summary>
    Dim datf(29) As Single
    Dim dati(29) As Integer
    Dim resf(29) As Single
    Dim title As String
    Dim kei_mat(10) As Integer

    ''' <summary>
    ''' The designer labels are copied into these arrays in Load so that they can be set by index;
    ''' there are 11 result labels and 25 data labels.
    ''' </summary>
    Dim lblResf(10) As Label
    Dim LabelDatf(24) As Label

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        job_name = "柱梁接合部の設計(RC)"
        Me.Text = job_name

        '部材データラベル関連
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
        For i = 0 To 24
            LabelDatf(i).Text = ""
        Next

        '結果ラベル関連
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
        For i = 0 To 10
            lblResf(i).Text = ""
            lblResf(i).ForeColor = Color.Black
        Next

        'グローバル変数初期化
        mode = 0

        ' ng_index is read from index 1, so it needs counter + 1 slots to hold a flagged record
        ' number for every record.
        ReDim ng_index(counter + 1)
        For i = 0 To counter
            ng_index(i) = 0
        Next

        ' mode is set to 0 first, so when this selection raises cboMode_SelectedIndexChanged, its
        ' equality guard returns at once.
        cboMode.SelectedIndex = mode
        '表示対象リスト
        title_set()

        '初期値
        current = 1

        '参照初期化
        Call panel_ref(datf, dati, resf, title, kei_mat, current, 0)

        '部材データ、計算結果の表示
        '表示
        '断面形状ラベルを空白に
        Call show_dat()
        '計算結果があれば表示
        Call show_res()

        '各種ステータス設定
        Call set_stat()
    End Sub

    ''' <summary>
    ''' Rebuilds cboTitle from the file titles. In mode 0 every record is listed; in mode 1 only the
    ''' records named in ng_index(1..ng_count) are listed.
    ''' </summary>
    Private Sub title_set()
        Dim i As Integer
        Dim ftitle As String

        ' Raising frm_act keeps the Clear and Add calls below from running the reload in
        ' cboTitle_SelectedIndexChanged.
        frm_act = 1

        cboTitle.Items.Clear()
        If mode = 0 Then
            For i = 1 To counter
                ' Each record is datsize units long, so record i begins at offset (i - 1) *
                ' datsize + 1; for example, record 3 begins at 2 * datsize + 1.
                Call title_fil(ftitle, 1, (i - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(ftitle))
            Next
        Else
            For i = 1 To ng_count
                Call title_fil(ftitle, 1, (ng_index(i) - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(ftitle))
            Next
        End If

        frm_act = 0

    End Sub

    ''' <summary>
    ''' Writes the current record's input data to the labels. Only the parts that type_ind enables
    ''' for this joint shape are written, and every other label keeps a dash.
    ''' </summary>
    Private Sub show_dat()
        Dim i As Integer
        Dim ind As Integer
        Dim str1 As String
        Dim base_num As Integer

        '全てブランク
        For i = 0 To 24
            LabelDatf(i).Text = "-"
        Next
        ' The shape code chooses the box-drawing glyph below. Its remainder mod 9 is the row of
        ' type_ind that tells which of the left beam, right beam and two columns are present.
        ind = dati(0) Mod 9
        Select Case dati(0)
            Case 0
                str1 = "┼"
            Case 1
                str1 = "├"
            Case 2
                str1 = "┤"
            Case 3
                str1 = "┴"
            Case 4
                str1 = "┬"
            Case 5
                str1 = "┌"
            Case 6
                str1 = "┐"
            Case 7
                str1 = "└"
            Case 8
                str1 = "┘"
        End Select
        LabelDatf(20).Text = str1

        LinkSectionL.Enabled = False
        LinkSectionR.Enabled = False

        ' bar_maru(2) selects which half of bar_d_c to use. For example, slab code 4 reads
        ' bar_d_c(4) when it is 0 and bar_d_c(15) otherwise.
        If bar_maru(2) = 0 Then
            base_num = 0
        Else
            base_num = 11
        End If

        '左側梁データ
        If type_ind(ind, 0) > 0 Then

            'H'
            LabelDatf(0).Text = Format(datf(13), "####0.00")

            'g d
            LabelDatf(2).Text = Format(datf(0), "#####0")
            LabelDatf(4).Text = Format(datf(1), "#####0")

            '上筋
            LabelDatf(6).Text = get_bar_str(dati(1), dati(18), dati(9), 0)
            '下筋
            LabelDatf(7).Text = get_bar_str(dati(2), dati(19), dati(9), 0)

            'スラブ筋
            If dati(22) > 10 Then
                LabelDatf(10).Text = hi_bar_name(dati(22) - 10)
            Else
                LabelDatf(10).Text = bar_d_c(base_num + dati(22))
            End If

            LabelDatf(12).Text = get_bar_str(dati(3), 0, dati(10), 1)

            'x
            If dati(24) = 1 Then
                LabelDatf(21).Text = Format(datf(14), "####0.00")
            End If

            LinkSectionL.Enabled = True

        End If


        '右側梁データ
        If type_ind(ind, 1) > 0 Then
            'H'
            LabelDatf(1).Text = Format(datf(15), "####0.00")

            'g d
            LabelDatf(3).Text = Format(datf(3), "#####0")
            LabelDatf(5).Text = Format(datf(4), "#####0")

            '上筋
            LabelDatf(8).Text = get_bar_str(dati(4), dati(20), dati(11), 0)
            '下筋
            LabelDatf(9).Text = get_bar_str(dati(5), dati(21), dati(11), 0)

            '梁スラブ筋
            If dati(23) > 10 Then
                LabelDatf(11).Text = hi_bar_name(dati(23) - 10)
            Else
                LabelDatf(11).Text = bar_d_c(base_num + dati(23))
            End If

            LabelDatf(13).Text = get_bar_str(dati(6), 0, dati(12), 1)

            'x
            If dati(24) = 1 Then
                LabelDatf(22).Text = Format(datf(16), "####0.00")
            End If

            LinkSectionR.Enabled = True

        End If

        '柱データ

        If type_ind(ind, 2) > 0 Then

            'h
            LabelDatf(14).Text = Format(datf(17), "####0.00")

            'b
            If datf(6) > 0.1 Then
                LabelDatf(16).Text = Format(datf(6), "#####0")
                LabelDatf(18).Text = Format(datf(7), "#####0")
            Else
                LabelDatf(16).Text = ""
                LabelDatf(18).Text = Format(datf(7), "#####0") + "φ"
            End If

            'x
            If dati(24) = 1 Then
                LabelDatf(23).Text = Format(datf(18), "####0.00")
            End If

        End If

        If type_ind(ind, 3) > 0 Then
            'h
            LabelDatf(15).Text = Format(datf(19), "####0.00")

            'b
            If datf(9) > 0.1 Then
                LabelDatf(17).Text = Format(datf(9), "#####0")
                LabelDatf(19).Text = Format(datf(10), "#####0")
            Else
                LabelDatf(17).Text = ""
                LabelDatf(19).Text = Format(datf(10), "#####0") + "φ"
            End If

            'x
            If dati(24) = 1 Then
                LabelDatf(24).Text = Format(datf(20), "####0.00")
            End If

        End If

        ' Moves the combo box to the shown record with frm_act raised, so the change does not
        ' trigger a second load.
        frm_act = 1
        cboTitle.SelectedIndex = current - 1

        frm_act = 0

        'エラー関連
        '計算の実行が完了している場合に
        'その結果を表示している

        Call show_err()
    End Sub

    ''' <summary>
    ''' Sets the warning label from the first of err_index(0..2) that is positive. When none is
    ''' positive, the label shows the no-error text.
    ''' </summary>
    Private Sub show_err()
        Dim msg As String
        Dim err As Integer
        Dim i As Integer

        err = -1
        For i = 0 To 2
            If err_index(i) > 0 Then
                err = i
                Exit For
            End If
        Next

        Select Case err
            Case -1
                msg = "なし"
            Case 0
                msg = "せん断耐力が不足"
            Case 1
                msg = "終局時のせん断耐力が不足"
        End Select
        lblWarning.Text = msg
    End Sub
    ''' <summary>
    ''' Fills the 11 result rows from resf and datf for the current record and marks in red any row
    ''' whose check fails.
    ''' </summary>
    Private Sub show_res()
        Dim sbuf(10) As String
        Dim err(10) As Integer
        Dim i As Integer
        Dim str1 As String

        For i = 0 To 10
            sbuf(i) = ""
            err(i) = 0
        Next

        ' A near-zero resf(5) means no calculation has been run for this record, so the method
        ' returns before any label is written.
        If resf(5) < 0.001 Then Exit Sub

        '終局せん断力 Qau
        If dati(28) = 1 Then
            sbuf(0) = "柱のせん断力の割増しによる"
        Else
            sbuf(0) = "梁の降伏曲げによる"
        End If
        Call num_out_00(resf(5), sbuf(1))

        '接合部のダメージ

        'α
        sbuf(2) = Format(resf(13), "##0.000")

        '終局せん断力 QDj

        If dati(28) = 1 Then

            '柱のせん断力の割増しの時
            Call num_out_00(datf(29), sbuf(4))
            Call num_out_00(datf(27), sbuf(5))

        Else

            '梁降伏の時
            Call num_out_00(resf(12), sbuf(3))
        End If

        'せん断耐力 QAj
        Call num_out_00(resf(11), sbuf(6))
        ' The test is strict, so equal values fail. For example, resf(11) = 500 with resf(5) = 500
        ' shows "< QDj" in red.
        If resf(11) > resf(5) Then
            sbuf(6) = sbuf(6) & " > QDj"
        Else
            sbuf(6) = sbuf(6) & " < QDj"
            err(6) = 1
        End If

        ' Rows 7 to 10 are filled only when the ultimate check is on; otherwise they stay blank.
        If dati(24) = 1 Then

            'Qju
            Call num_out_00(resf(23), sbuf(7))

            If dati(27) = 0 Then
                sbuf(7) = sbuf(7) & " ( 梁降伏 )"
            Else
                sbuf(7) = sbuf(7) & " ( 柱降伏 )"
            End If

            '終局せん断耐力
            Call num_out_00(resf(21), sbuf(8))
            If resf(21) > resf(23) Then
                sbuf(8) = sbuf(8) & " > QDju"
            Else
                sbuf(8) = sbuf(8) & " < QDju"
                err(8) = 1
            End If

            'φ
            sbuf(9) = Format(resf(7), "##0.00")

            'Qcu
            sbuf(10) = Format(resf(22), "#######0")

        End If

        For i = 0 To 10
            lblResf(i).Text = sbuf(i)
            If err(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.Red
            End If
        Next

        Call show_err()
    End Sub

    ''' <summary>
    ''' Turns the previous and next buttons back on, then turns off whichever one is at an end of
    ''' the active list. With a single record, both are off.
    ''' </summary>
    Private Sub set_stat()
        ToolBar2.Buttons(0).Enabled = True
        ToolBar2.Buttons(1).Enabled = True
        If mode = 0 Then
            '全てデータ対象
            If current = 1 Then
                ToolBar2.Buttons(0).Enabled = False
            End If
            If current = counter Then
                ToolBar2.Buttons(1).Enabled = False
            End If
            LabelCurData.Text = Format(current, "###0") + " / " + Format(counter, "###0")
        Else
            'ＮＧ部材関連
            If current = 1 Then
                ToolBar2.Buttons(0).Enabled = False
            End If
            If current = ng_count Then
                ToolBar2.Buttons(1).Enabled = False
            End If
            LabelCurData.Text = Format(current, "###0") + " / " + Format(ng_count, "###0")
        End If
    End Sub

    Private Sub get_val()
        '現在処理しようとしているフレーム、梁、柱の
        'データを処理しようとする各プログラムに渡す
    End Sub
    ''' <summary>
    ''' Hands the current record to panel_170 and then loads the record before it. current changes,
    ''' and the display is redrawn, only when both calls return 1.
    ''' </summary>
    Private Sub show_before()
        Dim i As Integer

        Call get_val()
        i = panel_170(datf, dati, resf, title, kei_mat, current)
        If i = 1 Then
            i = panel_ref(datf, dati, resf, title, kei_mat, current - 1, 0)
            If i = 1 Then
                current = current - 1
                '部材データ、計算結果の表示
                '表示
                Call show_dat()
                '計算結果があれば表示
                Call show_res()

                '各種ステータス設定
                Call set_stat()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same as show_before but moves to the following record.
    ''' </summary>
    Private Sub show_next()
        Dim i As Integer

        Call get_val()
        i = panel_170(datf, dati, resf, title, kei_mat, current)
        If i = 1 Then
            i = panel_ref(datf, dati, resf, title, kei_mat, current + 1, 0)
            If i = 1 Then
                current = current + 1
                '部材データ、計算結果の表示
                '表示
                Call show_dat()
                '計算結果があれば表示
                Call show_res()

                '各種ステータス設定
                Call set_stat()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows a new print dialog and, on OK, hands the current record to panel_170 and starts
    ''' printing. Setting both counters to 1 makes the first PrintPage call run pr_init.
    ''' </summary>
    Private Sub print_begin()
        Dim i As Integer

        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings
        i = PrintDialog1.ShowDialog()
        If i = DialogResult.OK Then
            '印刷実行

            'カレントの構面データをフィルする
            Call get_val()
            '再表示
            i = panel_170(datf, dati, resf, title, kei_mat, current)

            pr_page_count = 1
            pr_data_count = 1

            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = job_name
            PrintDocument1.Print()
        End If

    End Sub

    ''' <summary>
    ''' Renders PrintDocument1 in a modal preview. On OK, print_begin opens the print dialog and
    ''' sets the counters to 1 again, because the preview's rendering ended with them at 0.
    ''' </summary>
    Private Sub preview_begin()
        'プレビュー画面を呼び出す

        Dim dlgPre As New frmPreview
        Dim rest As Integer

        'カレントの構面データをフィルする
        Call get_val()
        '再表示
        rest = panel_170(datf, dati, resf, title, kei_mat, current)

        pr_page_count = 1
        pr_data_count = 1


        PrintDocument1.DocumentName = job_name
        dlgPre.PrintPreviewControl1.Document = PrintDocument1
        If dlgPre.ShowDialog() = DialogResult.OK Then
            '印刷実行
            print_begin()
        End If
        dlgPre.Dispose()
    End Sub


    ''' <summary>
    ''' Switches between listing all records and listing only flagged records, then shows the first
    ''' entry of the new list.
    ''' </summary>
    Private Sub cboMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged

        Dim ret As Integer
        Dim i, j As Integer
        Dim NGcount As Integer

        ' This guard also stops the handler from running again when the no-flagged-records branch
        ' sets the selection back to 0.
        If cboMode.SelectedIndex = mode Then Exit Sub

        Call get_val()
        'カレントの構面データをフィルする
        ret = panel_170(datf, dati, resf, title, kei_mat, current)

        If cboMode.SelectedIndex = 1 Then
            'ＮＧ部材
            ng_count = 0
            ' Loads every record in turn and records the number of each record with any positive
            ' err_index(0..9). After this loop, the shared buffers hold the last record.
            For i = 1 To counter
                Call panel_ref(datf, dati, resf, title, kei_mat, i, 0)

                NGcount = 0
                For j = 0 To 9
                    If err_index(j) > 0 Then NGcount = NGcount + 1
                Next
                If NGcount > 0 Then
                    ng_count = ng_count + 1
                    ng_index(ng_count) = i
                End If
            Next

            If ng_count = 0 Then
                ' Reloads the current record, because the scan left the buffers holding the last
                ' record.
                Call panel_ref(datf, dati, resf, title, kei_mat, current, 0)
                Call MsgBox("NG部材はありません", MsgBoxStyle.Information, job_name)
                cboMode.SelectedIndex = 0
            Else
                mode = 1
                '表示対象リスト
                Call title_set()
                current = 1
                Call panel_ref(datf, dati, resf, title, kei_mat, current, 0)
                '部材データ、計算結果の表示
                '表示
                Call show_dat()
                '計算結果があれば表示
                Call show_res()

                '各種ステータス設定
                Call set_stat()
            End If
        Else
            mode = 0
            '全部材
            '表示対象リスト
            Call title_set()

            '選択初期値
            current = 1
            ret = panel_ref(datf, dati, resf, title, kei_mat, current, 0)
            '部材データ、計算結果の表示
            '表示
            Call show_dat()
            '計算結果があれば表示
            Call show_res()

            '各種ステータス設定
            Call set_stat()

        End If


    End Sub

    ''' <summary>
    ''' Loads the record picked in the title list. If panel_ref does not return 1, the selection is
    ''' put back on the current record.
    ''' </summary>
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        Dim tindex As Integer
        Dim ret As Integer

        ' Changes made by code while frm_act is 1 are ignored here.
        If frm_act = 1 Then Exit Sub

        Call get_val()
        'カレントの構面データをフィルする
        ret = panel_170(datf, dati, resf, title, kei_mat, current)
        tindex = cboTitle.SelectedIndex + 1
        ret = panel_ref(datf, dati, resf, title, kei_mat, tindex, 0)
        If ret = 1 Then
            current = tindex
            '部材データ、計算結果の表示
            '表示
            Call show_dat()
            Call show_res()
        Else
            cboTitle.SelectedIndex = current - 1
        End If


        '各種ステータス設定
        Call set_stat()

    End Sub

    ''' <summary>
    ''' Runs the calculation on the loaded buffers through panel_150 and redraws the results only
    ''' when it returns 1.
    ''' </summary>
    Private Sub btnCalc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc0.Click
        Dim ret As Integer
        Call get_val()
        'カレントの構面データをフィルする
        ret = panel_150(datf, dati, resf, kei_mat)
        If ret = 1 Then
            Call show_res()
        End If

    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                '印刷
                Call print_begin()
            Case 1
                'プレビュー
                Call preview_begin()
        End Select

    End Sub

    Private Sub ToolBar2_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick


        Select Case ToolBar2.Buttons.IndexOf(e.Button)
            Case 0
                '前へ
                Call show_before()

            Case 1
                '次へ
                Call show_next()

            Case 2
                '閉じる
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Called once per printed page. panel_180 draws a page and returns the data count left; a
    ''' nonzero count asks for another page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If pr_page_count = 0 Or pr_data_count = 0 Then
            Exit Sub
        End If
        If pr_page_count = 1 Then 'ページカウントが１の時初期化する
            pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
            ' If pr_init leaves pr_xn or pr_yn at 0, nothing fits on the page, so the job ends
            ' with no output.
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        pr_data_count = panel_180(e.Graphics)

        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1
            ' max_page grows by one for each added page and is never reset in this form.
            max_page = max_page + 1
            e.HasMorePages = True
        End If
    End Sub

    ''' <summary>
    ''' Passes the left beam's two section dimensions to frmSection through the shared svf1 buffer.
    ''' They are copied back into datf and the labels redrawn only when the dialog returns OK.
    ''' </summary>
    Private Sub LinkSectionL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSectionL.LinkClicked
        Dim dlf As New frmSection

        job_flg = 0

        svf1(0) = datf(0)
        svf1(1) = datf(1)

        If dlf.ShowDialog() = DialogResult.OK Then
            datf(0) = svf1(0)
            datf(1) = svf1(1)
            Call show_dat()
        End If

        dlf.Dispose()

    End Sub

    ''' <summary>
    ''' Same as the left-side link, using the right beam's section values in datf(3) and datf(4).
    ''' </summary>
    Private Sub LinkSectionR_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSectionR.LinkClicked
        Dim dlf As New frmSection

        job_flg = 0

        svf1(0) = datf(3)
        svf1(1) = datf(4)

        If dlf.ShowDialog() = DialogResult.OK Then
            datf(3) = svf1(0)
            datf(4) = svf1(1)
            Call show_dat()
        End If

        dlf.Dispose()


    End Sub

End Class
