' Lets the user browse brace design records one at a time: Brace.brace_ref loads a record into the
' shared arrays datf, dati, resf and title, and the show routines turn them into labels, with
' over-limit values in red. The user can step through records, jump to one by title, filter to
' records with errors, recalculate, preview and print. The form's state is current (1-based
' position), mode (0 for all records, 1 for flagged records only) and frm_act, which mutes the
' title combo's handler while code changes it. Every move runs Brace.brace_170 on the current
' record, then brace_ref on the target, then show_dat, show_res and set_stat.
Imports System.Drawing.Printing
Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shown slots: datf(0)-(5) and resf(0)-(5); dati(0) switches datf(4) on or off and dati(1)
    ''' picks the material text.
    ''' </summary>
    Dim datf(9) As Single
    Dim dati(4) As Integer
    Dim resf(9) As Single
    Dim title As String

    ''' <summary>
    ''' Label arrays are filled in frmMain_Load, so every show routine depends on Load having run
    ''' first.
    ''' </summary>
    Dim lblResf(5) As Label
    Dim LabelDatf(5) As Label

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        job_name = "ブレースの設計"
        Text = job_name
        LabelDatf(0) = LabelDatf0
        LabelDatf(1) = LabelDatf1
        LabelDatf(2) = LabelDatf2
        LabelDatf(3) = LabelDatf3
        LabelDatf(4) = LabelDatf4
        LabelDatf(5) = LabelDatf5
        Dim i As Integer
        For i = 0 To 5
            LabelDatf(i).Text = ""
        Next
        lblResf(0) = lblResf0
        lblResf(1) = lblResf1
        lblResf(2) = lblResf2
        lblResf(3) = lblResf3
        lblResf(4) = lblResf4
        lblResf(5) = lblResf5
        For i = 0 To 5
            lblResf(i).Text = ""
        Next
        ' mode is set before cboMode.SelectedIndex so the handler's equality guard returns at once
        ' instead of scanning.
        mode = 0

        ' ng_index is used from index 1: positions 1..ng_count hold the record numbers that have
        ' errors.
        ReDim ng_index(counter + 1)
        For i = 0 To counter
            ng_index(i) = 0
        Next
        cboMode.SelectedIndex = mode
        Call title_set()
        ' The form opens on record 1, and the return of brace_ref is not checked here.
        current = 1
        Call Brace.brace_ref(datf, dati, resf, title, current, 0)
        Call show_dat()
        Call show_res()
        Call set_stat()

    End Sub
    ''' <summary>
    ''' frm_act stays 1 while the list is rebuilt, so the Clear and Add calls cannot reload a
    ''' record. The title offset is (i - 1) * datsize + 1; for example, i = 3 reads from 2 * datsize
    ''' + 1.
    ''' </summary>
    Private Sub title_set()
        frm_act = 1
        cboTitle.Items.Clear()
        Dim s As String
        Dim i As Integer
        If mode = 0 Then
            For i = 1 To counter
                title_fil(s, 1, (i - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(s))
            Next
        Else
            ' In error-only mode the list shows titles of the flagged records, mapped through
            ' ng_index.
            For i = 1 To ng_count
                title_fil(s, 1, (ng_index(i) - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(s))
            Next
        End If
        frm_act = 0
    End Sub
    Private Sub show_dat()
        Dim i As Integer
        For i = 0 To 3
            LabelDatf(i).Text = float_to_str(datf(i), 0)
        Next
        ' datf(4) is shown only when dati(0) is nonzero; otherwise its label is blanked and the
        ' info text says the check is not performed.
        LabelDatf(5).Text = Format(datf(5), "########0.0")
        LabelMat.Text = Brace.stl_c(dati(1))
        If dati(0) = 0 Then
            LabelInfo.Text = "行わない"
            LabelDatf(4).Text = ""
        Else
            LabelInfo.Text = "行う"
            LabelDatf(4).Text = Format(datf(4), "##0.00")
        End If
        ' The guard stops this programmatic selection from re-entering the combo handler; for
        ' example, current = 4 selects index 3.
        frm_act = 1
        cboTitle.SelectedIndex = current - 1
        frm_act = 0
        Call show_err()
    End Sub
    Private Sub show_err()
        Dim ss As String
        Dim ie As Integer = -1
        Dim i As Integer
        ' The first flagged slot wins, so if tension (0) and compression (1) both fail, only the
        ' tension message is shown.
        For i = 0 To 2
            If Brace.err_index(i) > 0 Then
                ie = i
                Exit For
            End If
        Next
        Select Case ie
            Case -1
                ss = "なし"
            Case 0
                ss = "引張耐力が不足"
            Case 1
                ss = "圧縮耐力が不足"
            Case 2
                ss = "細長比が250を超える"
        End Select
        lblWarning.Text = ss
    End Sub

    Private Sub show_res()
        Dim rr(5) As String
        Dim ie(5) As Integer
        Dim i As Integer
        For i = 0 To 5
            rr(i) = ""
            ie(i) = 0
        Next

        ' A value at or below 0.001 means there is no result, so that group stays blank and black.
        ' A ratio above 1, such as 1.05, is shown in red as "1.05".
        If resf(0) > 0.001 Then
            rr(0) = Format(resf(0), "#######0.0")
            rr(1) = Format(resf(1), "##0.00")
            If resf(1) > 1 Then ie(1) = 1
        End If
        ' The compression group covers the ratio in resf(3), the slenderness in resf(4), which
        ' turns red above 250, and resf(5).
        If resf(2) > 0.001 Then
            rr(2) = Format(resf(2), "#######0.0")
            rr(3) = Format(resf(3), "##0.00")
            If resf(3) > 1 Then ie(3) = 1
            rr(4) = Format(resf(4), "#######0.0")
            If resf(4) > 250 Then ie(4) = 1
            rr(5) = float_to_int_to_str(resf(5))
        End If
        For i = 0 To 5
            lblResf(i).Text = rr(i)
            If ie(i) = 0 Then
                lblResf(i).ForeColor = System.Drawing.Color.Black
            Else
                lblResf(i).ForeColor = System.Drawing.Color.Red
            End If

        Next
        Call show_err()

    End Sub
    ''' <summary>
    ''' Button 0 steps back and button 1 steps forward. Each is disabled at its end of the list, and
    ''' both are disabled when the list has one entry. The label reads, for example, "3 / 12".
    ''' </summary>
    Private Sub set_stat()
        ToolBar2.Buttons(0).Enabled = True
        ToolBar2.Buttons(1).Enabled = True
        If mode = 0 Then
            If current = 1 Then ToolBar2.Buttons(0).Enabled = False
            If current = counter Then ToolBar2.Buttons(1).Enabled = False
            LabelCurData.Text = Format(current, "###0") + " / " + Format(counter, "###0")
        Else
            If current = 1 Then ToolBar2.Buttons(0).Enabled = False
            If current = ng_count Then ToolBar2.Buttons(1).Enabled = False
            LabelCurData.Text = Format(current, "###0") + " / " + Format(ng_count, "###0")
        End If
    End Sub

    Private Sub get_val()
    End Sub
    ''' <summary>
    ''' current changes and the display refreshes only when brace_170 and brace_ref both return 1;
    ''' otherwise the form stays as it was.
    ''' </summary>
    Private Sub show_before()
        Call get_val()
        Dim ret As Integer = Brace.brace_170(datf, dati, resf, title, current)
        If ret = 1 Then
            ret = Brace.brace_ref(datf, dati, resf, title, current - 1, 0)
            If ret = 1 Then
                current = current - 1
                Call show_dat()
                Call show_res()
                Call set_stat()
            End If
        End If
    End Sub

    Private Sub show_next()
        Call get_val()
        Dim ret As Integer
        ret = Brace.brace_170(datf, dati, resf, title, current)
        If ret = 1 Then
            ret = Brace.brace_ref(datf, dati, resf, title, current + 1, 0)
            If ret = 1 Then
                current += 1
                Call show_dat()
                Call show_res()
                Call set_stat()
            End If
        End If
    End Sub

    Private Sub print_begin()
        ' Fresh settings are made each time, so the dialog opens without earlier choices.
        PrintDialog1.PrinterSettings = New PrinterSettings()
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            Dim ret As Integer
            Call get_val()
            ret = Brace.brace_170(datf, dati, resf, title, current)
            ' Setting both counters to 1 makes the first PrintPage call run pr_init.
            pr_page_count = 1
            pr_data_count = 1
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = job_name
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub preview_begin()

        Dim frm As New frmPreview
        Dim ret As Integer
        Call get_val()
        ' The preview renders through the same PrintPage handler. Confirming it runs print_begin,
        ' which shows the print dialog and re-arms the counters.
        ret = Brace.brace_170(datf, dati, resf, title, current)
        pr_page_count = 1
        pr_data_count = 1
        PrintDocument1.DocumentName = job_name
        frm.PrintPreviewControl1.Document = PrintDocument1
        If frm.ShowDialog = DialogResult.OK Then
            Call print_begin()
        End If
        frm.Dispose()

    End Sub


    Private Sub cboMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged
        ' Setting SelectedIndex back to 0 after a scan with no errors re-fires this event; because
        ' mode is still 0, this check ends it.
        If cboMode.SelectedIndex = mode Then Exit Sub
        Call get_val()
        Dim ret As Integer
        ret = Brace.brace_170(datf, dati, resf, title, current)
        If cboMode.SelectedIndex = 1 Then
            ng_count = 0
            Dim i As Integer
            For i = 1 To counter
                ' The scan loads every member in turn into datf, dati and resf. The display is
                ' therefore reloaded afterwards: the member shown when none is NG, else position 1.
                ret = Brace.brace_ref(datf, dati, resf, title, i, 0)
                Dim err_c As Integer = 0
                Dim j As Integer
                ' Any flag in err_index(0)-(9) marks the record, which covers more slots than
                ' show_err's three messages.
                For j = 0 To 9
                    If Brace.err_index(j) > 0 Then
                        err_c += 1
                    End If
                Next

                If err_c > 0 Then
                    ng_count += 1
                    ng_index(ng_count) = i
                End If

            Next
            If ng_count = 0 Then
                ret = Brace.brace_ref(datf, dati, resf, title, current, 0)
                MsgBox("NG部材はありません", vbInformation, Project.job_name)
                cboMode.SelectedIndex = 0
                Exit Sub
            Else
                mode = 1
                Call title_set()
                current = 1
                ret = Brace.brace_ref(datf, dati, resf, title, current, 0)
                Call show_dat()
                Call show_res()
                Call set_stat()
            End If
        Else
            ' Returning to all records always restarts at position 1.
            mode = 0
            Call title_set()
            current = 1
            ret = Brace.brace_ref(datf, dati, resf, title, current, 0)
            Call show_dat()
            Call show_res()
            Call set_stat()
        End If
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        If frm_act = 1 Then Exit Sub
        Call get_val()
        Dim ret As Integer
        ret = Brace.brace_170(datf, dati, resf, title, current)
        ' The combo is 0-based and records are 1-based. If loading fails, the selection is put
        ' back to current.
        Dim k As Integer = cboTitle.SelectedIndex + 1
        ret = Brace.brace_ref(datf, dati, resf, title, k, 0)
        If ret = 1 Then
            current = k
            Call show_dat()
            Call show_res()
        Else
            cboTitle.SelectedIndex = current - 1
        End If
        Call set_stat()
    End Sub

    Private Sub btnCalc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc0.Click
        Call get_val()
        Dim ret As Integer
        ' Only the results are redrawn after a successful calculation; the input labels are left
        ' as they were.
        ret = Brace.brace_150(datf, dati, resf)
        If ret = 1 Then
            Call show_res()
        End If
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Button 0 prints and button 1 opens the preview.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                Call print_begin()

            Case 1
                Call preview_begin()

        End Select
    End Sub


    Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        Select Case ToolBar2.Buttons.IndexOf(e.Button)
            Case 0
                Call show_before()
            Case 1
                Call show_next()
            Case 2
                Me.Close()
        End Select
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Zero counters mean printing has ended or was aborted, so later calls draw nothing.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub

        If pr_page_count = 1 Then
            Call pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
            ' A zero value from pr_init in pr_xn or pr_yn aborts the job before anything is drawn.
            If pr_xn = 0 Or pr_yn = 0 Then
                pr_page_count = 0
                pr_data_count = 0
                e.HasMorePages = False
                Exit Sub
            End If
        End If

        ' brace_180 draws a page and returns nonzero while more remains. For example, returns of
        ' 5, 3 and 0 give three pages, pr_page_count goes 1, 2, 3, 0, and max_page grows by two.
        pr_data_count = Brace.brace_180(e.Graphics)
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
