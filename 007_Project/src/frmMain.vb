' Shows one record at a time of an opening-reinforcement calculation, lets the user edit three bar
' counts and bar sizes, and prints or previews the results. Nearly all state is shared through
' module-level variables: mode, current, counter, ng_count, ng_index, frm_act, err_index and the
' pr_ counters. Each move to another record follows the same order. get_val copies the edited
' controls into dati. swall_170 is called for the record still on screen. swall_ref is called for
' the target record, and only then do show_dat, show_res and set_stat refresh the labels and
' toolbar. Mode 0 lists every record, while mode 1 lists only those flagged in err_index.
Option Strict On
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Printing

Public Class frmMain

    ''' <summary>
    ''' datf, dati and resf hold the real inputs, integer inputs and results of the record on
    ''' screen. They are passed together to every swall_ routine, and the show_ routines read fixed
    ''' indices from them.
    ''' </summary>
    Private datf(29) As Single
    Private dati(39) As Integer
    Private resf(49) As Single
    Private title As String

    ''' <summary>
    ''' kei_mat is handed to each swall_ call along with the data arrays; the form itself never
    ''' reads it.
    ''' </summary>
    Private kei_mat(10) As Integer  ' ﾃﾞｰﾀを鉄筋径コードに変換する為のもの

    ''' <summary>
    ''' These control arrays let the display routines write labels by index in loops; their sizes
    ''' match the labels assigned in frmMain_Load.
    ''' </summary>
    Private lblResf(28) As Label
    Private LabelDatf(22) As Label

#Region "イベント処理"
    ''' <summary>
    ''' The label arrays must be filled before show_dat and show_res index them, and mode must be
    ''' set before title_set branches on it.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                            Handles MyBase.Load
        Dim cou As Integer

        job_name = "開口補強の計算"
        Me.Text = job_name


        'ラベル配列に代入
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

        ' Clears the design-time text so that labels not written by show_dat stay empty.
        For cou = 0 To 22
            LabelDatf(cou).Text = ""
        Next

        'ラベル配列に代入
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

        For cou = 0 To 28
            lblResf(cou).Text = ""
        Next

        ' Assigning cboMode.SelectedIndex raises cboMode_SelectedIndexChanged. Because mode is
        ' already 0, the handler sees the same index and exits at once, so this order matters.
        mode = 0
        cboMode.SelectedIndex = mode

        ' ng_index is filled from index 1 upward, so the upper bound counter + 1 leaves room for
        ' every record to be flagged; element 0 is never used for a record.
        ReDim ng_index(0 To (counter + 1))

        For cou = 0 To counter
            ng_index(cou) = 0
        Next

        ' bar_maru(5) picks which block of bar_d_c the bar combos list, starting at offset 0 or 9.
        ' For example, offset 9 fills each combo with bar_d_c(9) to bar_d_c(13), so a stored combo
        ' index of 0 to 4 maps back to bar_d_c(offset + index).
        If bar_maru(5) = 0 Then
            cou = 0
        Else
            cou = 9
        End If

        For count1 As Integer = 0 To 4
            cboBar1.Items.Add(bar_d_c(cou + count1))
            cboBar2.Items.Add(bar_d_c(cou + count1))
            cboBar3.Items.Add(bar_d_c(cou + count1))
        Next

        Call title_set()

        ' current is a 1-based position; cboTitle uses current - 1.
        current = 1

        Call swall_ref(datf, dati, resf, title, kei_mat, current, 0)
        Call show_dat()
        Call show_res()
        Call set_stat()

    End Sub

#End Region

#Region "サブルーチン"
    '****************************************************
    'サブルーチン名：title_set
    '機能　　　　　：コンボボックス(title)に部材名を設定する
    '****************************************************
    Private Sub title_set()

        Dim mtitle As String
        Dim cou As Integer

        ' frm_act = 1 makes cboTitle_SelectedIndexChanged exit, so clearing and refilling the list
        ' cannot trigger a save and reload.
        frm_act = 1

        cboTitle.Items.Clear()

        If mode = 0 Then
            For cou = 1 To counter
                ' Records are read at a fixed stride of datsize, so record cou starts at (cou - 1)
                ' * datsize + 1; for example, cou = 3 starts at 2 * datsize + 1.
                title_fil(mtitle, 1, ((cou - 1) * datsize) + 1)
                cboTitle.Items.Add(Trim(mtitle))
            Next
        Else
            ' In mode 1, position cou in the list maps through ng_index to the flagged record's
            ' number before the stride is applied.
            For cou = 1 To ng_count
                title_fil(mtitle, 1, ((ng_index(cou) - 1) * datsize) + 1)
                cboTitle.Items.Add(Trim(mtitle))
            Next
        End If

        frm_act = 0

    End Sub

    '****************************************************
    'サブルーチン名：show_dat
    '機能　　　　　：ラベル配列(LabelDatf(22))にデータを代入
    '****************************************************
    Private Sub show_dat()

        Dim cou1 As Integer
        Dim kdm As Integer

        Dim hosoku As String

        For cou1 = 0 To 22
            LabelDatf(cou1).Text = ""
        Next

        ' datf(1) and datf(2) are scaled by 0.001 and shown with two decimals, so 2500 displays as
        ' 2.50. The label order does not follow datf order; label 3 shows datf(5).
        LabelDatf(0).Text = Format(0.001 * datf(1), "##0.00")
        LabelDatf(1).Text = Format(0.001 * datf(2), "##0.00")
        LabelDatf(2).Text = Format(datf(0), "#####")

        LabelDatf(3).Text = Format(datf(5), "#####")
        LabelDatf(4).Text = Format(datf(3), "#####")
        LabelDatf(5).Text = Format(datf(4), "#####")

        If bar_maru(5) = 0 Then
            kdm = 0
        Else
            kdm = 9
        End If

        ' dati(18) = 0 gives the prefix 2-, and any other value gives 1-. For example, with kdm 0,
        ' dati(2) = 3 and dati(3) = 200, label 6 reads 2- + kei(3) + @200.
        If dati(18) = 0 Then
            hosoku = "2-"
        Else
            hosoku = "1-"
        End If

        LabelDatf(6).Text = hosoku + Trim(kei(kdm + dati(2))) + "@" + CStr(dati(3))
        LabelDatf(7).Text = hosoku + Trim(kei(kdm + dati(0))) + "@" + CStr(dati(1))

        'バー
        txtBar1.Value = dati(4)
        txtBar2.Value = dati(6)
        txtBar3.Value = dati(8)

        ' bar_maru(3) and bar_maru(1) each pick an offset of 0 or 11 into bar_d_c for one pair of
        ' labels. For example, dati(10) = 2 and dati(11) = 1 with offset 0 shows 2- + bar_d_c(1).
        If bar_maru(3) = 0 Then
            kdm = 0
        Else
            kdm = 11
        End If
        LabelDatf(8).Text = CStr(dati(10)) + "-" + bar_d_c(kdm + dati(11))
        LabelDatf(9).Text = CStr(dati(12)) + "-" + bar_d_c(kdm + dati(13))

        If bar_maru(1) = 0 Then
            kdm = 0
        Else
            kdm = 11
        End If
        LabelDatf(10).Text = CStr(dati(14)) + "-" + bar_d_c(kdm + dati(15))
        LabelDatf(11).Text = CStr(dati(16)) + "-" + bar_d_c(kdm + dati(17))

        LabelDatf(12).Text = Format(datf(16), "#####0")
        LabelDatf(13).Text = Format(datf(17), "##0.00")

        ' When dati(19) = 1, only datf(6..9) is shown and labels 18 to 21 show a dash. Otherwise
        ' dati(21) decides which group, datf(6..9) or datf(10..13), goes in labels 14 to 17, and
        ' the other group goes in labels 18 to 21.
        If dati(19) = 1 Then
            For cou1 = 0 To 3
                LabelDatf(14 + cou1).Text = Format(datf(6 + cou1), "#####0")
                LabelDatf(18 + cou1).Text = "  -"
            Next
        ElseIf dati(21) = 0 Then
            For cou1 = 0 To 3
                LabelDatf(14 + cou1).Text = Format(datf(6 + cou1), "#####0")
                LabelDatf(18 + cou1).Text = Format(datf(10 + cou1), "#####0")
            Next
        Else
            For cou1 = 0 To 3
                LabelDatf(14 + cou1).Text = Format(datf(10 + cou1), "#####0")
                LabelDatf(18 + cou1).Text = Format(datf(6 + cou1), "#####0")
            Next
        End If

        ' dati(20) values 0 and 1 select their own text; any other value falls to the third text.
        If dati(20) = 0 Then
            hosoku = "あり"
        ElseIf dati(20) = 1 Then
            hosoku = "なし"
        Else
            hosoku = "最下階の壁"
        End If

        LabelDatf(22).Text = hosoku

        ' frm_act is raised while cboTitle.SelectedIndex is set, so its handler does not save and
        ' reload the record that was just loaded.
        frm_act = 1
        cboBar1.SelectedIndex = dati(5)
        cboBar2.SelectedIndex = dati(7)
        cboBar3.SelectedIndex = dati(9)

        cboTitle.SelectedIndex = current - 1
        frm_act = 0

        Call show_err()

    End Sub

    '***********************************************
    'サブルーチン名：show_err
    '機能　　　　　：エラー状態を表示
    '***********************************************
    Private Sub show_err()

        Dim err_ind As Integer
        Dim mstr As String
        Dim cou As Integer

        ' Only the first positive entry of err_index(0..9) is reported; err_ind stays -1 when no
        ' entry is positive.
        err_ind = -1
        For cou = 0 To 9
            If err_index(cou) > 0 Then
                err_ind = cou
                Exit For
            End If
        Next

        Select Case err_ind

            Case -1
                mstr = "なし"
            Case 0
                mstr = "耐力が不足"
            Case 1
                mstr = "開口補強筋の径が不足"
            Case 2
                mstr = "開口補強筋の本数が不足"

        End Select

        lblWarning.Text = mstr

    End Sub

    '****************************************************
    'サブルーチン名：show_res
    '機能　　　　　：ラベル配列(lblResf(28))に計算結果を代入
    '****************************************************
    Private Sub show_res()

        Dim cou As Integer
        Dim cou_1 As Integer

        ' lstr collects the texts and lwork flags which labels turn red (1). Both are copied to
        ' the labels in one loop at the end.
        Dim lstr(28) As String
        Dim lwork(28) As Integer


        For cou = 0 To 28
            lstr(cou) = ""
            lwork(cou) = 0
        Next

        lstr(0) = Format(resf(0), "#######")
        lstr(1) = Format(datf(14), "#######")
        lstr(2) = Format(datf(15), "#######")

        ' cou_1 is incremented before each use, so the nested loops fill lstr(3) to lstr(14). For
        ' example, cou = 1 and count1 = 2 gives cou_1 = 8, tests dati(30) and shows resf(20). A
        ' value is shown only when its dati flag is positive; otherwise a dash is shown.
        cou_1 = 2
        For cou = 0 To 3
            For count1 As Integer = 0 To 2
                cou_1 = cou_1 + 1
                If dati(25 + (3 * cou) + count1) > 0 Then
                    lstr(cou_1) = Format(resf(10 + (6 * cou) + (2 * count1)), "#######")
                Else
                    lstr(cou_1) = "-"
                End If
            Next
        Next

        lstr(15) = Format(resf(1), "#######")
        lstr(16) = Format(resf(5), "#######")

        For cou = 0 To 3
            lstr(17 + cou) = Format(resf(34 + cou), "#######")
        Next

        ' Each check writes > when the first value is strictly greater than the second. Otherwise
        ' it writes < and marks the label red, equality included. For example, resf(45) = 1200 and
        ' resf(5) = 1500 gives a red "<  1500".
        lstr(21) = Format(resf(45), "#######")
        If resf(45) > resf(5) Then
            lstr(22) = ">  "
        Else
            lstr(22) = "<  "
            lwork(22) = 1
        End If
        lstr(22) = lstr(22) + Format(resf(5), "#######")

        lstr(23) = Format(resf(41), "#######")

        lstr(24) = Format(resf(42), "#######")
        If resf(42) > resf(41) Then
            lstr(25) = ">  "
        Else
            lstr(25) = "<  "
            lwork(25) = 1
        End If
        lstr(25) = lstr(25) + Format(resf(41), "#######")

        lstr(26) = Format(resf(43), "#######")
        lstr(27) = Format(resf(44), "#######")
        If resf(44) > resf(43) Then
            lstr(28) = ">  "
        Else
            lstr(28) = "<  "
            lwork(28) = 1
        End If
        lstr(28) = lstr(28) + Format(resf(43), "#######")

        For cou = 0 To 28

            lblResf(cou).Text = lstr(cou)
            If lwork(cou) = 0 Then
                lblResf(cou).ForeColor = Color.Black
            Else
                lblResf(cou).ForeColor = Color.Red
            End If

        Next

        Call show_err()

    End Sub

    '***********************************************
    'サブルーチン名：set_stat
    '機能　　　　　：ツールバーボタン, データラベルの状態を設定
    '***********************************************
    Private Sub set_stat()

        ' Both navigation buttons are enabled first, then disabled at the ends of the range; with
        ' a single entry both end up disabled.
        ToolBar2.Buttons(0).Enabled = True
        ToolBar2.Buttons(1).Enabled = True

        If mode = 0 Then

            If current = 1 Then
                ToolBar2.Buttons(0).Enabled = False
            End If

            If current = counter Then
                ToolBar2.Buttons(1).Enabled = False
            End If

            ' Position text such as 3 / 10 is built from current and counter, or from ng_count in
            ' mode 1.
            LabelCurData.Text = Format(current, "###0") + " / " + Format(counter, "###0")

        Else

            If current = 1 Then
                ToolBar2.Buttons(0).Enabled = False
            End If

            If current = ng_count Then
                ToolBar2.Buttons(1).Enabled = False
            End If

            LabelCurData.Text = Format(current, "###0") + " / " + Format(ng_count, "###0")

        End If

    End Sub

    '***********************************************
    'サブルーチン名：get_val
    '機能　　　　　：フォームデータの取り込み
    '***********************************************
    Private Sub get_val()
        ' Writes the edited controls back into the same dati slots that show_dat loaded them from.
        ' It runs before every swall_170 and swall_150 call so those calls receive the values
        ' shown on screen.
        dati(4) = Convert.ToInt32(txtBar1.Value)
        dati(6) = Convert.ToInt32(txtBar2.Value)
        dati(8) = Convert.ToInt32(txtBar3.Value)

        dati(5) = cboBar1.SelectedIndex
        dati(7) = cboBar2.SelectedIndex
        dati(9) = cboBar3.SelectedIndex

    End Sub

  
    '***********************************************
    'サブルーチン名：show_before
    '機能　　　　　：データの設定と一つ前のデータの表示
    '***********************************************
    Private Sub show_before()

        Call get_val()

        ' current moves and the display refreshes only when swall_170 and then swall_ref both
        ' return 1; otherwise the form stays on the same record. Button 0 is disabled at position
        ' 1, which keeps current - 1 from reaching 0 through the toolbar.
        If swall_170(datf, dati, resf, title, kei_mat, current) = 1 Then
            If swall_ref(datf, dati, resf, title, kei_mat, current - 1, 0) = 1 Then
                current = current - 1
                Call show_dat()
                Call show_res()
                Call set_stat()
            End If
        End If

    End Sub

    '***********************************************
    'サブルーチン名：show_next
    '機能　　　　　：データの設定と次のデータの表示
    '***********************************************
    Private Sub show_next()

        Call get_val()

        ' Same sequence as show_before, moving forward; button 1 is disabled at the last position.
        If swall_170(datf, dati, resf, title, kei_mat, current) = 1 Then
            If swall_ref(datf, dati, resf, title, kei_mat, current + 1, 0) = 1 Then
                current = current + 1
                Call show_dat()
                Call show_res()
                Call set_stat()
            End If
        End If

    End Sub

    '***********************************************
    'サブルーチン名：print_begin
    '機能　　　　　：印刷処理開始
    '***********************************************
    Private Sub print_begin()

        ' A new PrinterSettings is created each time, so an earlier printer choice is not carried
        ' over.
        PrintDialog1.PrinterSettings = New PrinterSettings
        If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then

        Else
            Call get_val()
            Call swall_170(datf, dati, resf, title, kei_mat, current)
            ' Setting both pr_ counters to 1 marks the next PrintPage call as the first page,
            ' which runs pr_init.
            pr_page_count = 1
            pr_data_count = 1
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = job_name
            PrintDocument1.Print()
        End If

    End Sub

    '***********************************************
    'サブルーチン名：preview_begin
    '機能　　　　　：印刷プレビュー開始
    '***********************************************
    Private Sub preview_begin()

        Dim preview As frmPreview

        preview = New frmPreview

        ' The record on screen goes through get_val and swall_170 before rendering, as in
        ' print_begin, so the preview reflects the edits.
        Call get_val()
        Call swall_170(datf, dati, resf, title, kei_mat, current)
        pr_page_count = 1
        pr_data_count = 1
        PrintDocument1.DocumentName = job_name

        preview.PrintPreviewControl1.Document = PrintDocument1

        ' OK in the preview starts print_begin, which shows the print dialog and prints again from
        ' page 1. The preview form is disposed whichever button closes it.
        If preview.ShowDialog() <> Windows.Forms.DialogResult.OK Then

        Else
            Call print_begin()
        End If
        preview.Dispose()

    End Sub
#End Region

#Region "RcAppForm.vbで定義されていない関数"
    '***********************************************
    'サブルーチン名：cboMode_SelectedIndexChanged
    '機能　　　　　：コンボボックス(mode)の値が変わった時の処理
    '***********************************************
    Private Sub cboMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                            Handles cboMode.SelectedIndexChanged
        Dim cou As Integer
        Dim ng_con As Integer


        ' Returning to the mode already in effect does nothing. This covers the assignment in
        ' frmMain_Load and the reset to 0 below, because mode is still 0 when that reset happens.
        If cboMode.SelectedIndex = mode Then
            Exit Sub
        End If

        Call get_val()
        Call swall_170(datf, dati, resf, title, kei_mat, current)

        If cboMode.SelectedIndex = 1 Then

            ' Each record is loaded in turn with swall_ref, and any record with a positive
            ' err_index entry is appended to ng_index from position 1. This overwrites datf, dati
            ' and resf, so a record is always reloaded afterwards.
            ng_count = 0

            For cou = 1 To counter
                Call swall_ref(datf, dati, resf, title, kei_mat, cou, 0)

                ng_con = 0
                For count1 As Integer = 0 To 9
                    If err_index(count1) > 0 Then
                        ng_con = ng_con + 1
                    End If
                Next
                If ng_con > 0 Then
                    ng_count = ng_count + 1
                    ng_index(ng_count) = cou
                End If

            Next

            ' When no record is flagged, the record on screen is reloaded and the combo is set
            ' back to 0; that nested event exits at once because mode is still 0.
            If ng_count = 0 Then
                Call swall_ref(datf, dati, resf, title, kei_mat, current, 0)
                MsgBox("NG部材はありません", MsgBoxStyle.Information Or MsgBoxStyle.ApplicationModal, job_name)
                cboMode.SelectedIndex = 0
            Else

                ' Changing mode rebuilds the title list and restarts at position 1.
                mode = 1
                Call title_set()

                current = 1
                Call swall_ref(datf, dati, resf, title, kei_mat, current, 0)
                Call show_dat()
                Call show_res()
                Call set_stat()

            End If

        Else

            mode = 0
            Call title_set()

            current = 1
            Call swall_ref(datf, dati, resf, title, kei_mat, current, 0)
            Call show_dat()
            Call show_res()
            Call set_stat()

        End If

    End Sub

    '***********************************************
    'サブルーチン名：cboTitle_SelectedIndexChanged
    '機能　　　　　：コンボボックス(title)の選択が変わった処理
    '***********************************************
    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                            Handles cboTitle.SelectedIndexChanged

        Dim wcount As Integer

        ' Selections set by code while frm_act = 1 are ignored; only user choices save and switch
        ' records.
        If frm_act = 1 Then
            Exit Sub
        End If

        Call get_val()
        Call swall_170(datf, dati, resf, title, kei_mat, current)

        ' The combo index is 0-based and record positions are 1-based.
        wcount = cboTitle.SelectedIndex + 1

        If swall_ref(datf, dati, resf, title, kei_mat, wcount, 0) = 1 Then

            current = wcount

            Call show_dat()
            Call show_res()

        Else
            ' If the target record cannot be loaded, the selection is moved back to the record
            ' still shown.
            cboTitle.SelectedIndex = current - 1
        End If

        Call set_stat()

    End Sub

    '***********************************************
    'サブルーチン名：btnCalc0_Click
    '機能　　　　　：計算ボタン
    '***********************************************
    Private Sub btnCalc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                        Handles btnCalc0.Click

        ' Recalculates the record on screen with swall_150 and refreshes only the results; the
        ' input labels and position do not change.
        Call get_val()
        If swall_150(datf, dati, resf, kei_mat) = 1 Then
            Call show_res()
        End If

    End Sub

    '***********************************************
    'サブルーチン名：ToolBar1_ButtonClick
    '機能　　　　　：印刷ツールボタン
    '***********************************************
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, _
                    ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) _
                                                            Handles ToolBar1.ButtonClick

        ' Dispatches on the clicked button's position in the toolbar rather than on its text.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0  '印刷
                Call print_begin()
            Case 1  '印刷プレビュー
                Call preview_begin()
        End Select

    End Sub

    '***********************************************
    'サブルーチン名：ToolBar2_ButtonClick
    '機能　　　　　：データ移動用ツールボタン
    '***********************************************
    Private Sub ToolBar2_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        Select Case ToolBar2.Buttons.IndexOf(e.Button)
            Case 0  '前のデータ
                Call show_before()
            Case 1  '次のデータ
                Call show_next()
            Case 2  '閉じる
                ' Button 2 closes the form without calling swall_170 first.
                Me.Close()
        End Select
    End Sub

#End Region

#Region "印刷"
    '***********************************************
    'サブルーチン名：PrintDocument1_PrintPage
    '機能　　　　　：印刷処理
    '***********************************************
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' A zero counter means the job has already finished or was stopped, so extra page events
        ' draw nothing.
        If pr_page_count = 0 Or pr_data_count = 0 Then
            Exit Sub
        End If

        If pr_page_count = 1 Then
            ' pr_init runs only on the first page with the page size. If it leaves pr_xn or pr_yn
            ' at 0, the job ends without drawing.
            Call pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        ' swall_180 draws the page, and its return value drives paging: 0 ends the document, while
        ' any other value requests another page and advances the page counters.
        pr_data_count = swall_180(e.Graphics)

        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1
            max_page = max_page + 1
            e.HasMorePages = True
        End If


    End Sub


#End Region

End Class
