' Shows one wall-beam design record at a time, lets the user edit its inputs, recalculate it, step
' through records and print the results. Form state lives in shared fields that the beam_ routines
' read and write: datf, dati, resf, opt, ud and err_index, plus current, counter, mode and
' frm_act. Before any navigation, mode switch or print, get_val copies the controls into dati and
' beam_170 commits them, and only then does beam_ref load another record. After a load, show_dat,
' show_res and set_stat redraw the form. In mode 1 the title list and the paging limits cover only
' the records flagged in ng_index, which the mode combo rebuilds.
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        job_name = "壁梁の設計"
        Text = job_name

        ' The numbered designer controls go into arrays so that later code can fill and read them
        ' in loops by index.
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
        LabelDatf(15) = LabelDatf15 '壁量
        LabelDatf(16) = LabelDatf16 '壁量
        LabelDatf(17) = LabelDatf17 '壁量
        LabelDatf(18) = LabelDatf18 '壁量
        LabelDatf(19) = LabelDatf19
        LabelDatf(20) = LabelDatf20
        LabelDatf(21) = LabelDatf21

        For i = 0 To 21
            LabelDatf(i).Text = ""
        Next i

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

        For i = 0 To 31
            lblResf(i).Text = ""
            lblResf(i).ForeColor = Color.Black
        Next i
        LabelStr.Text = "地震時" & vbLf & "短期応力"
        LabelKentei1.Text = "長期" & vbLf & "検定比"
        LabelKentei2.Text = "地震時" & vbLf & "検定比"
        LabelKentei3.Text = "積雪時" & vbLf & "検定比"

        ' Mode 0 lists every record. ng_index is 1-based and sized counter + 1, so the mode scan
        ' can store up to counter flagged records starting at index 1.
        mode = 0
        ReDim ng_index(counter + 1)
        Dim i0 As Integer

        For i0 = 0 To counter
            ng_index(i0) = 0
        Next i0

        ' Both bar combos get the same 11 standard entries; cboBar2 also gets the hi_bar_name
        ' entries after them. The combo index is what dati(18) and dati(19) store.
        For i = 0 To 10
            cboBar1.Items.Add(bar_d_c(i))
            cboBar2.Items.Add(bar_d_c(i))
        Next i
        For i = 1 To hi_bar_list
            cboBar2.Items.Add(hi_bar_name(i))
        Next i

        cboMode.SelectedIndex = mode
        title_set()
        current = 1
        ' Record 1 must be loaded before the show_ routines, because they only display whatever
        ' beam_ref left in datf, dati and resf.
        beam_ref(datf, dati, resf, opt, ud, title, kei_mat, current, 0)

        show_dat()
        show_res()
        set_stat()
    End Sub
    Private Sub title_set()
        Dim i As Integer
        Dim s As String
        ' frm_act = 1 makes cboTitle_SelectedIndexChanged return at once, so clearing and
        ' refilling the list cannot trigger a record load.
        frm_act = 1
        cboTitle.Items.Clear()
        If mode = 0 Then
            For i = 1 To counter
                ' Member i's title is read from position (i - 1) * datsize + 1, so member 1 starts
                ' at 1 and each later member is one datsize further on.
                title_fil_w(s, 1, (i - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(s))
            Next i
        Else
            For i = 1 To ng_count
                title_fil_w(s, 1, (ng_index(i) - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(s))
            Next i
        End If
        frm_act = 0
    End Sub

    Private Sub show_dat()
        Dim i As Integer
        Dim s As String
        For i = 0 To 14
            ' Values under 0.1 in magnitude are shown blank rather than as 0.
            If System.Math.Abs(datf(datf_ind(i))) < 0.1 Then
                s = "" : GoTo L_1
            End If
            If i < 6 Then
                ' The first six values are shown at ten times their stored size with no decimals,
                ' so a stored 30.5 shows as 305. btnSection scales back by 0.1 when it stores
                ' values.
                s = Format(10.0# * datf(datf_ind(i)), "#####0")
            ElseIf i < 15 Then
                s = Format(datf(datf_ind(i)), "#####0.0")
            Else
                Call num_out_32(datf(datf_ind(i)), s)
            End If
L_1:
            LabelDatf(i).Text = s
        Next i
        For i = 0 To 17
            txtDati(i).Value = dati(i)
        Next i

        ' The five snow labels show datf(38) to datf(42) only when a snow option is set, and are
        ' blanked otherwise.
        If opt(9) > 0 Then
            For i = 0 To 4
                LabelDatf(15 + i).Text =
                    Format(datf(38 + i), "#####0.0")

            Next i
        Else
            For i = 15 To 19
                LabelDatf(i).Text = ""
            Next i
        End If

        ' datf(37) is shown multiplied by 1000 with no decimals; for example, 0.012 shows as 12.
        LabelDatf(20).Text =
            Format(1000.0# * datf(37), "#####0")  'wl

        LabelDatf(21).Text = Format(datf(43), "###0.00")

        If opt(7) = 0 Then
            LabelMode.Text = "一般"
        Else
            LabelMode.Text = "片持梁"
        End If
        If opt(9) = 1 Then
            LabelSnow.Text = "一般区域"
        ElseIf opt(9) = 2 Then
            LabelSnow.Text = "多雪区域"
        Else
            LabelSnow.Text = "なし"
        End If

        ' frm_act is raised while the combos are set, so moving cboTitle to the 1-based current
        ' record (index current - 1) does not fire a reload.
        frm_act = 1
        cboBar1.SelectedIndex = dati(18)
        cboBar2.SelectedIndex = dati(19)
        cboTitle.SelectedIndex = current - 1
        frm_act = 0
        show_err()
    End Sub
    Private Sub show_err()
        Dim i As Integer
        Dim s As String
        Dim j As Integer

        ' Only the first error flag found among indexes 0 to 8 is reported, so a lower index takes
        ' priority over any later flag.
        j = -1
        For i = 0 To 8
            If err_index(i) > 0 Then
                j = i : Exit For
            End If
        Next i
        Select Case j
            Case Is = -1
                s = "なし"
            Case Is = 0
                s = "長期曲げ耐力が不足"
            Case Is = 1
                s = "長期せん断耐力が不足"
            Case Is = 2
                s = "短期曲げ耐力が不足"
            Case Is = 3
                s = "短期せん断耐力が不足"
            Case Is = 4
                s = "主筋径が規定以下"
            Case Is = 5
                s = "複筋梁になっていない"
            Case Is = 6
                s = "pwが規定値以下"
            Case Is = 7
                s = "長期たわみが1/250を超える"
        End Select
        lblWarning.Text = s
    End Sub
    Private Sub show_res()
        Dim i As Integer
        Dim f As String
        ' s holds each result label's text and x its highlight flag; a flag of 1 turns that label
        ' red at the end.
        Dim s(31) As String
        Dim x(31) As Integer

        For i = 0 To 31
            s(i) = ""
            x(i) = 0
        Next i

        'tanto
        For i = 0 To 2
            ' resf holds one block of 21 values for each of positions 0 to 2. A negative ud(i)
            ' leaves that position's labels blank and unflagged.
            If ud(i) >= 0 Then
                s(i) = Format(10.0# * datf(10 * i + 2), "####0")
            End If
        Next i

        For i = 0 To 2
            If ud(i) >= 0 Then
                '長期
                Call num_out_22(resf(i * 21 + 6), s(i + 7))
                ' Ratios above 1.0 are flagged red.
                If resf(i * 21 + 6) > 1.0# Then x(i + 7) = 1
                '上下
                If i <> 1 Then
                    Call num_out_22(resf(i * 21 + 12), s(13 + i \ 2))
                    If resf(i * 21 + 12) > 1.0# Then x(13 + i \ 2) = 1

                End If
                'pw
                Call num_out_22(100.0# * resf(i * 21 + 9), s(i + 18))
                ' pw is shown as a percentage and flagged when it falls below datf(36); for
                ' example, resf = 0.0025 gives 0.25, which is flagged only if datf(36) exceeds
                ' 0.25.
                If 100.0# * resf(i * 21 + 9) < datf(36) Then x(i + 18) = 1
            End If
        Next i

        '地震時
        If opt(7) = 0 Then
            For i = 0 To 2
                '上下

                If ud(i) >= 0 Then
                    If i <> 1 Then
                        ' ud(i) doubles as the offset within the position's 21-value block that
                        ' picks which force is shown; t_to_kn converts it before formatting.
                        s(i \ 2 + 3) = Format(t_to_kn(resf(i * 21 + ud(i))), "######0.0")

                        s(i \ 2 + 5) = Format(t_to_kn(resf(i * 21 + 19)), "######0.0")

                    End If

                    Call num_out_22(resf(i * 21 + 7), s(i + 10))

                    If resf(i * 21 + 7) > 1.0# Then x(i + 10) = 1

                    Call num_out_22(resf(i * 21 + 8), s(i + 26))

                    If resf(i * 21 + 8) > 1.0# Then x(i + 26) = 1

                    Call num_out_22(resf(i * 21 + 13), s(i + 15))

                    If resf(i * 21 + 13) > 1.0# Then x(i + 15) = 1

                End If
            Next i
        End If


        '積雪
        If opt(9) > 0 Then
            ' The five snow check ratios come from resf(80) to resf(84) and go to s(21) to s(25).
            For i = 0 To 4
                Call num_out_22(resf(80 + i), s(21 + i))
                If resf(80 + i) > 1.0# Then x(21 + i) = 1
            Next i
        End If

        '14.3
        If resf(63) > 0.01 Then
            Call num_out_41(10.0# * resf(63), f)
            s(29) = f
            If resf(64) > 0.01 Then
                s(29) = s(29) & " (1/" & CInt(resf(64)) & ")"
            End If
        End If
        '20,21
        Call num_out_22(100.0# * resf(2), s(30))
        Call num_out_22(100.0# * resf(44), s(31))


        '表示
        For i = 0 To 31
            lblResf(i).Text = s(i)
            If x(i) = 0 Then
                lblResf(i).ForeColor = Color.Black
            Else
                lblResf(i).ForeColor = Color.Red
            End If

        Next i

        '変更を反映
        For i = 0 To 17
            If i >= 12 And opt(9) > 0 Then
                '何もしない
            ElseIf i >= 6 And opt(9) = 2 Then
            Else
                txtDati(i).Value = dati(i)
            End If
        Next i

        show_err()
    End Sub

    Private Sub set_stat()
        ' Button 0 steps to the previous record and button 1 to the next. Each is disabled at its
        ' end of the range, which is counter in mode 0 and ng_count in mode 1.
        ToolBar2.Buttons(0).Enabled = True
        ToolBar2.Buttons(1).Enabled = True
        If mode = 0 Then
            If current = 1 Then ToolBar2.Buttons(0).Enabled = False
            If current = counter Then ToolBar2.Buttons(1).Enabled = False
            LabelCurData.Text = Format(current, "###0") _
                    & " / " & Format(counter, "###0")

        Else
            If current = 1 Then ToolBar2.Buttons(0).Enabled = False
            If current = ng_count Then ToolBar2.Buttons(1).Enabled = False
            LabelCurData.Text = Format(current, "###0") _
                        & " / " & Format(ng_count, "###0")

        End If

    End Sub

    ''' <summary>
    ''' Reads the form back into dati, including both combo indexes. Every path that commits or
    ''' calculates calls this first, so edits are not lost.
    ''' </summary>
    Private Sub get_val()
        Dim i As Integer
        For i = 0 To 17
            dati(i) = txtDati(i).Value
        Next i
        dati(18) = cboBar1.SelectedIndex
        dati(19) = cboBar2.SelectedIndex
    End Sub
    Private Sub show_before()
        Dim rtn As Integer
        get_val()
        ' The current record is committed first. The neighbour is loaded only when that succeeds,
        ' and current moves only when the load also returns 1, so a failed step leaves the form on
        ' the same record.
        rtn = beam_170(datf, dati, resf, opt, ud, title, kei_mat, current) '入力チェック
        If rtn = 1 Then
            rtn = beam_ref(datf, dati, resf, opt, ud, title, kei_mat, current - 1, 0)
            If rtn = 1 Then
                current = current - 1
                show_dat()
                show_res()
                set_stat()
            End If
        End If
    End Sub
    Private Sub show_next()
        Dim rtn As Integer
        get_val()
        rtn = beam_170(datf, dati, resf, opt, ud, title, kei_mat, current) '入力チェック
        If rtn = 1 Then
            rtn = beam_ref(datf, dati, resf, opt, ud, title, kei_mat, current + 1, 0)
            If rtn = 1 Then
                current = current + 1
                show_dat()
                show_res()
                set_stat()
            End If
        End If
    End Sub

    Private Sub print_begin()
        ' The printer settings are replaced each time, so the dialog opens on defaults.
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            get_val()

            ' Edits are committed so that the printout reflects them. The return value is not
            ' checked here.
            beam_170(datf, dati, resf, opt, ud, title, kei_mat, current)

            ' Resetting both counters to 1 makes PrintPage start again at the first page, with its
            ' initialisation.
            pr_page_count = 1 '最初のページ
            pr_data_count = 1

            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = job_name
            PrintDocument1.Print()
        End If
    End Sub
    Private Sub preview_begin()
        Dim f As frmPreview
        f = New frmPreview
        get_val()

        beam_170(datf, dati, resf, opt, ud, title, kei_mat, current)

        ' The preview renders through the same PrintDocument and page counters. Choosing OK in the
        ' preview then runs print_begin, which resets the counters and prints for real.
        pr_page_count = 1 '最初のページ
        pr_data_count = 1

        PrintDocument1.DocumentName = job_name
        f.PrintPreviewControl1.Document = PrintDocument1

        If f.ShowDialog() = System.Windows.Forms.DialogResult.OK Then print_begin()
        f.Dispose()

    End Sub

    Private Sub cboMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged
        Dim rtn As Integer
        Dim i As Integer

        ' This early exit also stops the reentrant event when the code below sets the combo back
        ' to 0 while mode is still 0.
        If cboMode.SelectedIndex = mode Then Exit Sub

        get_val()
        beam_170(datf, dati, resf, opt, ud, title, kei_mat, current)


        If cboMode.SelectedIndex = 1 Then

            ' Each record is loaded in turn, and any record with an error flag among indexes 0 to
            ' 9 is appended to the 1-based ng_index list.
            ng_count = 0
            For i = 1 To counter
                beam_ref(datf, dati, resf, opt, ud, title, kei_mat, i, 0)
                Dim ng As Integer, k As Integer
                ng = 0
                For k = 0 To 9
                    If err_index(k) > 0 Then ng = ng + 1
                Next k
                If ng > 0 Then
                    ng_count = ng_count + 1
                    ng_index(ng_count) = i
                End If
            Next i

            ' If no record is flagged, the record being viewed before the scan is reloaded, the
            ' combo returns to mode 0 and the display is left unchanged.
            If ng_count = 0 Then
                beam_ref(datf, dati, resf, opt, ud, title, kei_mat, current, 0)
                MsgBox("NG部材はありません", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, job_name)
                cboMode.SelectedIndex = 0
                Exit Sub
            End If

            ' mode must be set before title_set and set_stat, which both branch on it. current
            ' restarts at 1 in either mode.
            mode = 1
            title_set()
            current = 1
            rtn = beam_ref(datf, dati, resf, opt, ud, title, kei_mat, current, 0)

            show_dat()
            show_res()
            set_stat()



        Else
            mode = 0
            title_set()
            current = 1

            rtn = beam_ref(datf, dati, resf, opt, ud, title, kei_mat, current, 0)
            show_dat()
            show_res()
            set_stat()
        End If
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        Dim i As Integer
        Dim rtn As Integer
        ' This skips selection changes made in code while frm_act is 1.
        If frm_act = 1 Then Exit Sub
        get_val()
        beam_170(datf, dati, resf, opt, ud, title, kei_mat, current)

        ' Combo indexes are 0-based and records 1-based. If the load fails, the selection is put
        ' back on the current record.
        i = cboTitle.SelectedIndex + 1
        rtn = beam_ref(datf, dati, resf, opt, ud, title, kei_mat, i, 0)
        If rtn = 1 Then
            current = i
            show_dat()
            show_res()
        Else
            cboTitle.SelectedIndex = current - 1
        End If

        set_stat()
    End Sub

    Private Sub btnCalc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc0.Click
        get_val()

        ' Recalculates the record with the edited inputs without committing it. The results are
        ' redrawn only when beam_150 returns 1.
        If beam_150(datf, dati, resf, opt, ud, kei_mat) = 1 Then show_res()

    End Sub

    Private Sub btnCalc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc1.Click
        Dim i As Integer
        get_val()

        ' Every input whose index mod 6 is not 4 is zeroed before calculating; for example, 4, 10
        ' and 16 keep their values and all others become 0. The boxes are refreshed from dati only
        ' if the calculation returns 1.
        For i = 0 To 17
            If i Mod 6 <> 4 Then dati(i) = 0
        Next i

        If beam_150(datf, dati, resf, opt, ud, kei_mat) = 1 Then show_res()

    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Button 0 prints and button 1 opens the preview.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case Is = 0
                print_begin()
            Case Is = 1
                preview_begin()
        End Select
    End Sub
    Private Sub ToolBar2_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        Select Case ToolBar2.Buttons.IndexOf(e.Button)
            Case Is = 0 : show_before()
            Case Is = 1 : show_next()
            Case Is = 2 : Me.Close()
        End Select
    End Sub
    Private Sub btnSection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSection.Click
        Dim w1 As frmSection
        Dim i As Integer
        w1 = New frmSection
        job_flg = 0
        ' The section form exchanges values through svf1 at ten times the datf scale, which
        ' matches show_dat's display of the first six values.
        svf1(0) = 10.0# * datf(0)
        svf1(1) = 10.0# * datf(1)
        If w1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            For i = 0 To 5
                ' On OK, even entries of the first six datf_ind slots take svf1(0) / 10 and odd
                ' entries take svf1(1) / 10; for example, 300 becomes 30.0.
                datf(datf_ind(i)) = 0.1 * svf1(i Mod 2)
            Next i
            show_dat()
        End If
        w1.Dispose()
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' A zero in either counter means no print job is active, or the last job has ended, so
        ' nothing is drawn.
        If pr_page_count = 0 Or pr_data_count = 0 Then
            Exit Sub
        End If

        If pr_page_count = 1 Then
            ' The layout is set up from the page size only on the first page. A zero pr_xn or
            ' pr_yn result ends the job without drawing anything.
            pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0 : pr_data_count = 0
                e.HasMorePages = False : Exit Sub
            End If
        End If

        ' beam_180 draws one page. A zero return means nothing is left and ends the job; any other
        ' value asks for another page and advances both page counters.
        pr_data_count = beam_180(e.Graphics)

        If pr_data_count = 0 Then
            pr_page_count = 0
            e.HasMorePages = False
        Else
            pr_page_count = pr_page_count + 1 '次のページ
            max_page = max_page + 1
            e.HasMorePages = True
        End If
    End Sub

End Class
