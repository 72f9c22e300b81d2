' Drives a form that steps through a list of wall records, showing each record's input values and
' calculated results and letting the user edit two of the input values. The form holds one record
' in its own arrays (datf, dati, resf, title, kei_mat) plus the position current. Before any move,
' print or mode change it copies the edit controls into dati with get_val and passes the arrays to
' swall_170 with current. It then calls swall_ref with the new record number and redraws through
' show_dat, show_res and set_stat. In mode 1 the list and navigation cover only records that have
' a positive err_index entry, and frm_act is 1 while code fills controls so that cboTitle's change
' handler ignores those changes.
Option Strict Off
Option Explicit On

Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These five variables hold the one record on screen and are always passed together to
    ''' swall_ref, swall_170 and swall_150.
    ''' </summary>
    Private datf(19) As Single
    Private dati(14) As Integer
    Private resf(34) As Single
    Private title As String
    Private kei_mat(10) As Integer

    ''' <summary>
    ''' Label arrays let show_dat and show_res fill the designer labels by index; they stay Nothing
    ''' until frmMain_Load fills them, so neither display routine may run before that.
    ''' </summary>
    Private lblResf(14) As Label
    Private LabelDatf(10) As Label

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim j As Integer

        ' 初期化
        flag_wrc = 1
        ' job_name is also used as the print document name and as the message box caption.
        job_name = "耐力壁の設計"
        Text = job_name

        ' Labelの初期化
        ' データ用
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

        For i = 0 To 10
            LabelDatf(i).Text = ""
        Next i

        ' 計算結果用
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

        For i = 0 To 14
            lblResf(i).Text = ""
        Next i

        ' mode is set before SelectedIndex so that cboMode_SelectedIndexChanged returns at its
        ' first test instead of scanning records.
        mode = 0
        cboMode.SelectedIndex = mode
        ' ng_index gets slots 0 to counter+1, so the filter in cboMode_SelectedIndexChanged can
        ' store record numbers at positions 1..counter even when every record is flagged.
        ReDim ng_index(counter + 1)
        For i = 0 To counter
            ng_index(i) = 0
        Next i

        ' 配筋の設定
        For j = 0 To 10
            cboBar1.Items.Add(bar_d_c(j))
        Next j

        ' タイトルの設定
        title_set()

        ' カレントデータ再現
        current = 1

        ' The first record is loaded before any display call, because show_dat and show_res read
        ' straight from the arrays.
        swall_ref(datf, dati, resf, title, kei_mat, current, 0)

        ' 表示
        show_dat()
        show_res()
        set_stat()


    End Sub

    ' 壁リスト の設定
    Private Sub title_set()
        Dim i As Integer
        Dim ret As String
        Dim k As Integer

        ' Clearing and refilling the list can raise cboTitle_SelectedIndexChanged, which would
        ' otherwise save and load records while the list is half built.
        frm_act = 1

        cboTitle.Items.Clear()

        If mode = 0 Then
            For i = 1 To counter
                ' k is the start position of record i, so record 3 starts at 2*datsize+1.
                k = (i - 1) * datsize + 1
                title_fil_w(ret, 1, k)
                cboTitle.Items.Add(Trim(ret))
            Next i
        Else
            For i = 1 To ng_count
                ' In mode 1, list position i maps to record number ng_index(i), and the start
                ' position is worked out from that record number.
                k = (ng_index(i) - 1) * datsize + 1
                title_fil_w(ret, 1, k)
                cboTitle.Items.Add(Trim(ret))
            Next i
        End If

        frm_act = 0

    End Sub

    Private Sub show_dat()
        Dim dir As Integer

        LabelDatf(0).Text = Format(datf(0), "#####")
        LabelDatf(1).Text = Format(datf(1), "#####")

        ' 直交方向
        If dati(9) = 0 Then
            dir = 2
        Else
            dir = 1
        End If

        LabelDatf(2).Text = dir & "-" & Trim(kei(dati(0))) & "@" & CStr(dati(1))
        LabelDatf(3).Text = dir & "-" & Trim(kei(dati(2))) & "@" & CStr(dati(3))

        LabelDatf(4).Text = Format(datf(4), "#####0.0")
        LabelDatf(5).Text = Format(datf(5), "#####0.0")
        LabelDatf(6).Text = Format(datf(6), "#####0.0")
        LabelDatf(7).Text = Format(datf(7), "#####0.0")
        LabelDatf(8).Text = Format(datf(8), "#####0.0")

        ' Label 9 shows datf(10), not datf(9); datf(9) is not displayed.
        LabelDatf(9).Text = Format(datf(10), "##0.00")

        ' 配筋
        LabelDatf(10).Text = dati(6) & "-" & bar_d_c(dati(7))


        ' 曲げ補強筋と配筋
        frm_act = 1
        ' NumericUpDown accepts only 0 to 9. A dati(4) outside that range throws when assigned.
        txtDati.Value = dati(4)
        ' Filled inside the frm_act guard, so the change handlers do not treat these assignments
        ' as user edits.
        cboBar1.SelectedIndex = dati(5)
        ' The list position is current-1; in mode 1, current counts positions in the filtered
        ' list, not record numbers.
        cboTitle.SelectedIndex = current - 1
        frm_act = 0

        ' エラーの表示
        show_err()

    End Sub

    ''' <summary>
    ''' Shows the message for the first positive entry among err_index(0..4), so the lower index
    ''' takes priority; with entries 1 and 3 both positive, only the pw message appears.
    ''' </summary>
    Private Sub show_err()
        Dim i As Integer
        Dim ret As String
        Dim ng As Integer

        ng = -1
        For i = 0 To 4
            If err_index(i) > 0 Then
                ng = i
                Exit For
            End If
        Next i

        Select Case ng
            Case -1
                ret = "なし"
            Case 0
                ret = "曲げ補強筋が規定値以下"
            Case 1
                ret = "pwが規定値以下"
            Case 2
                ret = "曲げ耐力が不足"
            Case 3
                ret = "せん断耐力が不足"
            Case 4
                ret = "軸耐力が不足"
        End Select

        lblWarning.Text = ret

    End Sub

    ''' <summary>
    ''' Formats resf into 15 label strings and marks each one it judges failing in ng, which turns
    ''' that label red.
    ''' </summary>
    Private Sub show_res()
        Dim ret(14) As String
        Dim ng(14) As Integer
        Dim i As Integer
        Dim fmax As Single

        ' 初期化
        For i = 0 To 14
            ret(i) = ""
            ng(i) = 0
        Next i

        ' pw
        ret(0) = Format(100.0 * resf(0), "##0.00")
        If 100.0 * resf(0) < datf(11) Then
            ret(1) = "<"
            ng(0) = 1
        Else
            ret(1) = ">"
        End If
        ret(1) = ret(1) & " " & Format(datf(11), "##0.00")

        ' Q
        ret(2) = Format(resf(4), "#####0.0")
        ret(3) = Format(resf(3), "#####0.0")
        ret(4) = Format(resf(5), "##0.00")
        ' Only ratios strictly above 1.0 are flagged, so exactly 1.00 stays black.
        If resf(5) > 1.0 Then ng(4) = 1

        ' ME
        ret(5) = Format(resf(6), "#####0.0")
        ret(6) = Format(resf(7), "#####0.0")
        ret(7) = Format(resf(8), "#####0.0")

        ' N,M の解
        ' NG の時 -1
        ret(8) = Format(resf(12), "#####0.0")

        ' Md / Ma 上下大きい方
        If resf(13) > resf(14) Then
            fmax = resf(13)
        Else
            fmax = resf(14)
        End If
        ' The larger ratio is shown and judged; for example, 0.85 and 1.04 gives 1.04 in red.
        ret(9) = Format(fmax, "##0.00")
        If fmax > 1.0 Then ng(9) = 1

        ' 長期応力
        ret(10) = Format(resf(16), "#####0.0")
        ret(11) = Format(resf(20), "#####0.0")

        ' ManderとMiの大きい方の検定比
        If resf(21) > resf(22) Then
            fmax = resf(21)
        Else
            fmax = resf(22)
        End If
        ret(12) = Format(fmax, "##0.00")
        If fmax > 1.0 Then ng(12) = 1

        'Ma(R)
        ret(13) = Format(resf(25), "#####0.0")
        'Md / Ms
        'NG時 -1
        If resf(15) > resf(23) Then
            fmax = resf(15)
        Else
            fmax = resf(23)
        End If
        ' The same larger-of-two rule applies to resf(15) and resf(23).
        ret(14) = Format(fmax, "##0.00")
        If fmax > 1.0 Then ng(14) = 1

        ' 表示
        For i = 0 To 14
            ' Colour is reset for every label on each call, so a label that passes turns black
            ' again after an earlier failure.
            lblResf(i).Text = ret(i)
            If ng(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.Red
            End If
        Next i

        ' エラーの表示
        show_err()

    End Sub

    ''' <summary>
    ''' Previous (button 0) and next (button 1) are enabled first and then disabled at the ends of
    ''' the list, so with a single record both are off; for example, the label reads "3 / 12".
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

    ' 曲げ補強筋配筋記録
    Private Sub get_val()

        ' An empty selection stores -1 in dati(5).
        dati(5) = cboBar1.SelectedIndex
        dati(4) = CInt(txtDati.Value)

    End Sub

    ''' <summary>
    ''' Saves the shown record first; current changes only when both swall_170 and swall_ref return
    ''' 1, so after a failure the position and buttons stay as they were.
    ''' </summary>
    Private Sub show_before()
        Dim ret As Integer

        ' 入力値の記録
        get_val()

        ' カレントデータ記録
        ret = swall_170(datf, dati, resf, title, kei_mat, current)

        ' データの取込
        If ret = 1 Then
            ret = swall_ref(datf, dati, resf, title, kei_mat, current - 1, 0)
            If ret = 1 Then
                current = current - 1
                show_dat()
                show_res()
                set_stat()
            End If
        End If

    End Sub

    Private Sub show_next()
        Dim ret As Integer

        ' 入力値の記録
        get_val()

        ' カレントデータ記録
        ret = swall_170(datf, dati, resf, title, kei_mat, current)

        ' データの取込
        If ret = 1 Then
            ' Same save-then-load order as show_before, with the next number instead.
            ret = swall_ref(datf, dati, resf, title, kei_mat, current + 1, 0)
            If ret = 1 Then
                current = current + 1
                show_dat()
                show_res()
                set_stat()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The shown record is saved before printing, and both counters are reset to 1 so that
    ''' PrintPage runs its first-page setup through pr_init.
    ''' </summary>
    Private Sub print_begin()
        Dim prn_dialog As System.Drawing.Printing.PrinterSettings

        ' PrinterSettingsオブジェクト作成
        prn_dialog = New System.Drawing.Printing.PrinterSettings

        ' PrintDialogにPrinterSettingsを設定
        Me.PrintDialog1.PrinterSettings = prn_dialog

        ' PrintDialogを表示する
        If Me.PrintDialog1.ShowDialog = DialogResult.OK Then
            ' データ取込
            get_val()
            swall_170(datf, dati, resf, title, kei_mat, current)

            ' 初期化
            pr_page_count = 1
            pr_data_count = 1

            ' PrintDocumentオブジェクトを設定する
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings

            ' PrintDocumentのDocumentNameプロパティに値を設定する
            PrintDocument1.DocumentName = job_name

            ' 印刷開始
            PrintDocument1.Print()
        End If
    End Sub

    ' プレビューの開始
    Private Sub preview_begin()
        ' Saves and resets the print counters in the same way as print_begin; choosing OK in the
        ' preview goes on to print_begin, which saves again and shows the print dialog.
        Dim dlg As New frmPreview

        ' データ取込
        get_val()
        swall_170(datf, dati, resf, title, kei_mat, current)

        ' 初期化
        pr_page_count = 1
        pr_data_count = 1

        ' PrintDocumentのDocumentNameプロパティに値を設定する
        PrintDocument1.DocumentName = job_name

        ' PrintPreviewControlにPrintDocumentを設定
        dlg.PrintPreviewControl1.Document = PrintDocument1

        ' ダイアログを表示する
        If dlg.ShowDialog() = DialogResult.OK Then
            ' 印刷開始
            print_begin()
        End If
        ' The preview form is disposed whatever result it returned.
        dlg.Dispose()


    End Sub

    Private Sub cboMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged
        Dim i As Integer
        Dim i2 As Integer
        Dim ret As Integer

        ' This also ends the call raised by resetting the box to 0 when no record is flagged,
        ' because mode is still 0 at that point.
        If cboMode.SelectedIndex = mode Then Exit Sub

        ' データ取込
        get_val()
        swall_170(datf, dati, resf, title, kei_mat, current)


        If cboMode.SelectedIndex = 1 Then
            ng_count = 0
            ' Each record is loaded in turn and counted if any of err_index(0..9) is positive, and
            ' its record number is stored from ng_index(1) upward.
            For i = 1 To counter
                swall_ref(datf, dati, resf, title, kei_mat, i, 0)
                ' エラーの検索
                ret = 0
                For i2 = 0 To 9
                    If err_index(i2) > 0 Then ret = ret + 1
                Next i2
                If ret > 0 Then
                    ng_count = ng_count + 1
                    ng_index(ng_count) = i
                End If
            Next i
            If ng_count = 0 Then
                ' The scan leaves the last record loaded, so the current record is reloaded before
                ' the form falls back to mode 0.
                swall_ref(datf, dati, resf, title, kei_mat, current, 0)
                MsgBox("NG部材はありません", MsgBoxStyle.Information, job_name)
                cboMode.SelectedIndex = 0
            Else
                mode = 1
                ' 壁リストの変更
                title_set()

                ' カレントデータ再現
                current = 1
                ' After a mode change the view always restarts at list position 1.
                swall_ref(datf, dati, resf, title, kei_mat, current, 0)

                ' 表示
                show_dat()
                show_res()
                set_stat()

            End If
        Else
            mode = 0
            ' 壁リストの変更
            title_set()

            ' カレントデータ再現
            current = 1
            swall_ref(datf, dati, resf, title, kei_mat, current, 0)

            ' 表示
            show_dat()
            show_res()
            set_stat()
        End If


    End Sub

    ' タイトル一覧の変更
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        Dim ret As Integer
        Dim i As Integer

        ' Ignores selection changes that the code makes while frm_act is 1.
        If frm_act = 1 Then Exit Sub

        ' データ取込
        get_val()
        swall_170(datf, dati, resf, title, kei_mat, current)


        ' List position 0 corresponds to number 1 passed to swall_ref.
        i = cboTitle.SelectedIndex + 1
        ret = swall_ref(datf, dati, resf, title, kei_mat, i, 0)
        If ret = 1 Then
            current = i
            show_dat()
            show_res()
        Else
            ' If the load fails, the list goes back to the entry for the record that is still
            ' held.
            cboTitle.SelectedIndex = current - 1
        End If

        ' Buttons and the position label are refreshed whether or not the load succeeded.
        set_stat()

    End Sub

    ' 計算のみ
    Private Sub btnCalc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc0.Click
        ' 入力値の記録
        get_val()

        ' 計算して結果を表示
        If swall_150(datf, dati, resf, kei_mat) = 1 Then show_res()

    End Sub

    ' 上部の印刷関連ボタン
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

        ' Button 0 prints and button 1 previews, chosen by the button's position in the toolbar.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                ' 印刷
                print_begin()
            Case 1
                ' 印刷プレビュー
                preview_begin()
        End Select

    End Sub

    ' 下部の計算・移動関連ボタン
    Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick

        ' Button 2 closes the form; buttons 0 and 1 are the ones set_stat enables and disables.
        Select Case ToolBar2.Buttons.IndexOf(e.Button)
            Case 0
                ' 前のデータに移動
                show_before()
            Case 1
                ' 次のデータに移動
                show_next()
            Case 2
                ' 閉じる
                Close()
        End Select

    End Sub

    ' 印刷イベントメソッドの設定
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' データが終了している時

        If pr_page_count = 0 Or pr_data_count = 0 Then
            ' A zero counter means printing has already ended, so later calls draw nothing.
            Exit Sub
        End If

        ' 初回の描画範囲などの設定
        If pr_page_count = 1 Then
            ' 描画範囲の設定
            pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)

            ' 印刷する内容がない場合
            If pr_xn = 0 Or pr_yn = 0 Then
                ' If pr_init leaves no drawing area, printing stops at once with no pages.
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If

        End If

        ' データの描画
        pr_data_count = swall_180(e.Graphics)

        ' swall_180's return becomes the data counter; zero ends the job, and any other value asks
        ' for another page and advances pr_page_count and max_page, which is not reset in this
        ' file.
        If pr_data_count = 0 Then
            ' データがないとき
            pr_page_count = 0
            e.HasMorePages = False
        Else
            ' 画面がある時
            pr_page_count = pr_page_count + 1
            max_page = max_page + 1
            e.HasMorePages = True

        End If

    End Sub

End Class
