' Drives a beam-design check screen: it loads one member record at a time into shared arrays,
' shows its inputs and check results in arrays of labels, and lets the user step through all
' members or only failing ones. Each move away from a record first calls beam_170 for the record
' being left and then beam_ref for the target, and the screen is refreshed only when both return
' 1. The frm_act flag stops the title combo's change handler from firing while code rebuilds or
' repositions it. Printing and preview reset two page counters that drive the PrintPage handler
' page by page.
Imports System.Drawing.Printing
Imports System.Math

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' 常時

#Region " Windows フォーム デザイナーで生成されたコード "

    ''' <summary>
    ''' Binds the designer's numbered labels into the LabelDatf and lblResf arrays so show_dat and
    ''' show_res can fill them by index, and clears them. Then it starts in all-members mode with
    ''' record 1: title_set must run before the first show_dat, because show_dat selects entry
    ''' current-1 in the title combo.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        job_name = "梁の設計(S)"
        Me.Text = job_name & "：風荷重時"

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

        Dim i As Integer
        For i = 0 To 30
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

        For i = 0 To 47
            lblResf(i).Text = ""
        Next i

        mode = 0
        ' Sized by counter because the failing-members list can hold at most one entry per member.
        ReDim ng_index(counter + 1)
        For i = 0 To counter
            ng_index(i) = 0
        Next i
        cboMode.SelectedIndex = mode

        ' Adds a second header line to the bending and shear columns, whose results are shown as
        ' ratios.
        LabelKenteiM.Text = LabelKenteiM.Text & vbLf & "検定比"
        LabelKenteiQ.Text = LabelKenteiQ.Text & vbLf & "検定比"

        title_set()

        current = 1
        beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, current, 0)
        show_dat()
        show_res()
        set_stat()

    End Sub
#End Region

#Region " メインプログラム "

    ''' <summary>
    ''' Fills the title combo with every member in mode 0, or only the members listed in ng_index in
    ''' mode 1. Each record's title starts at (i-1)*datsize+1, so with i = 3 it is read from
    ''' 2*datsize+1. frm_act is 1 during the refill so the combo's change handler ignores it.
    ''' </summary>
    Private Sub title_set()
        Dim i As Integer
        Dim k As String
        frm_act = 1
        cboTitle.Items.Clear()
        If mode = 0 Then
            For i = 1 To counter
                title_fil(k, 1, (i - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(k))
            Next i
        Else
            For i = 1 To ng_count
                title_fil(k, 1, (ng_index(i) - 1) * datsize + 1)
                cboTitle.Items.Add(Trim(k))
            Next i
        End If
        frm_act = 0
    End Sub

    ''' <summary>
    ''' Shows the current record's inputs. Two rows of datf2 supply the two section shapes, and
    ''' opt(0) and opt(5) supply their materials. Labels skip some datf1 slots: labels 0–8 show
    ''' datf1(0–8), labels 9–10 show datf1(11–12), and labels 11–30 show datf1(16–35), so label 30
    ''' shows datf1(35).
    ''' </summary>
    Private Sub show_dat()
        Dim i As Integer
        Dim s1() As Single
        Dim s2 As String
        Dim p1 As Integer

        ReDim s1(4)
        For i = 0 To 4
            s1(i) = datf2(0, i)
        Next i
        LabelShape1.Text = shape_h(s1)
        LabelMat1.Text = "(" & stl_c(opt(0)) & ")"

        For i = 0 To 4
            s1(i) = datf2(1, i)
        Next i
        LabelShape2.Text = shape_h(s1)
        LabelMat2.Text = "(" & stl_c(opt(5)) & ")"

        LabelTanbu1.Text = l_name & " 端"
        LabelTanbu2.Text = r_name & " 端"

        For i = 0 To 5
            num_out_22(datf1(i), s2)
            LabelDatf(i).Text = s2
        Next

        For i = 6 To 8
            LabelDatf(i).Text = Format(datf1(i), "#####0.0")
        Next

        For i = 9 To 10
            LabelDatf(i).Text = Format(datf1(i + 2), "#####0.0")
        Next

        For i = 11 To 30
            LabelDatf(i).Text = Format(datf1(i + 5), "#####0.0")
        Next

        ' Any nonzero dati(15) is shown as a cantilever; only 0 is shown as a general beam.
        Select Case dati(15)
            Case 0 : LabelMode.Text = "一般"
            Case Else : LabelMode.Text = "片持梁"
        End Select

        ' Repositioning the combo would otherwise re-enter cboTitle_SelectedIndexChanged and
        ' reload the record.
        frm_act = 1
        cboTitle.SelectedIndex = current - 1
        frm_act = 0

        show_err()
    End Sub

    ''' <summary>
    ''' Reports only the first flagged error among err_index(0) and err_index(1): bending shortfall
    ''' wins over shear shortfall, and "none" is shown when neither is above 0.
    ''' </summary>
    Private Sub show_err()
        Dim k As String
        Dim lp, m As Integer

        m = -1
        For lp = 0 To 1
            If err_index(lp) > 0 Then
                m = lp
                Exit For
            End If
        Next lp

        Select Case m
            Case -1 : k = "なし"
            Case 0 : k = "曲げ耐力が不足"
            Case 1 : k = "せん断耐力が不足"
        End Select

        lblWarning.Text = k
    End Sub

    ''' <summary>
    ''' Maps 48 labels from resf in three blocks. Each of four rows uses nine slots: labels 0–19
    ''' take slots 0–4 of the row (i=2, j=3 gives resf(21) for label 13), and labels 20–35 take
    ''' slots 5–8 (i=1, j=2 gives resf(16) for label 26). Labels 36–47 take resf(39) through
    ''' resf(50).
    ''' </summary>
    Private Sub show_res()
        Dim s1(47) As String
        Dim s2(47) As Integer

        Dim lp, i, j, k As Integer
        Dim st As String

        For i = 0 To 47
            s1(i) = ""
            s2(i) = 0
        Next

        k = 0
        For i = 0 To 3
            For j = 0 To 4
                st = Format(resf(i * 9 + j), "###0.00")
                ' A ratio above 1 is painted red; exactly 1.00 stays black.
                If resf(i * 9 + j) > 1 Then
                    s2(k) = 1
                End If
                s1(k) = st
                k = k + 1
            Next
        Next

        For i = 0 To 3
            For j = 0 To 3
                st = Format(resf(i * 9 + 5 + j), "###0.00")
                If resf(i * 9 + 5 + j) > 1 Then
                    s2(k) = 1
                End If
                s1(k) = st
                k = k + 1
            Next
        Next

        For i = 0 To 3
            For j = 0 To 2
                ' The third block is never painted red, because s2 stays 0 for it.
                s1(k) = num_out_f(resf(39 + i * 3 + j))
                k = k + 1
            Next
        Next

        For i = 0 To 47
            lblResf(i).Text = s1(i)
            If s2(i) = 0 Then
                lblResf(i).ForeColor = System.Drawing.Color.Black
            Else
                lblResf(i).ForeColor = System.Drawing.Color.Red
            End If
        Next

        show_err()
    End Sub

    ''' <summary>
    ''' Disables Previous on the first entry and Next on the last, which keeps show_before and
    ''' show_next within 1..counter or 1..ng_count. If there is only one entry, both are disabled.
    ''' </summary>
    Private Sub set_stat()
        ToolBar2.Buttons(0).Enabled = True
        ToolBar2.Buttons(1).Enabled = True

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

    Private Sub get_val()

    End Sub

    ''' <summary>
    ''' If beam_170 for the record being left does not return 1, nothing changes. current is lowered
    ''' only after beam_ref has loaded the earlier record.
    ''' </summary>
    Private Sub show_before()
        Dim k As Integer

        get_val()
        k = beam_170(datf1, datf2, dati, opt, resf, title, l_name, r_name, current)
        If k = 1 Then
            k = beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, current - 1, 0)
            If k = 1 Then
                current = current - 1
                show_dat()
                show_res()
                set_stat()
            End If
        End If
    End Sub

    Private Sub show_next()
        Dim k As Integer

        get_val()
        k = beam_170(datf1, datf2, dati, opt, resf, title, l_name, r_name, current)
        If k = 1 Then
            k = beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, current + 1, 0)
            If k = 1 Then
                current = current + 1
                show_dat()
                show_res()
                set_stat()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A new PrinterSettings resets the dialog each time. The counters are set to 1 so that the
    ''' first PrintPage call runs pr_init.
    ''' </summary>
    Private Sub print_begin()
        Dim k As Integer

        PrintDialog1.PrinterSettings = New PrinterSettings
        k = PrintDialog1.ShowDialog()
        If k <> DialogResult.OK Then Exit Sub

        get_val()
        beam_170(datf1, datf2, dati, opt, resf, title, l_name, r_name, current)

        pr_page_count = 1
        pr_data_count = 1

        PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
        PrintDocument1.DocumentName = job_name
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' The preview also raises PrintPage, so the counters are reset here. If the preview closes
    ''' with OK, print_begin resets them again before the real print.
    ''' </summary>
    Private Sub preview_begin()
        Dim frmPreview1 As New frmPreview
        Dim k As Integer

        get_val()
        beam_170(datf1, datf2, dati, opt, resf, title, l_name, r_name, current)

        pr_page_count = 1
        pr_data_count = 1

        PrintDocument1.DocumentName = job_name

        frmPreview1.PrintPreviewControl1.Document = PrintDocument1
        k = frmPreview1.ShowDialog()
        frmPreview1.Dispose()
        If k = DialogResult.OK Then print_begin()
    End Sub

    ''' <summary>
    ''' The check against mode also ends the nested event raised when the code below sets the index
    ''' back to 0, because mode is still 0 at that point.
    ''' </summary>
    Private Sub cboMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged
        Dim i, j, k As Integer

        If cboMode.SelectedIndex = mode Then Exit Sub

        get_val()
        beam_170(datf1, datf2, dati, opt, resf, title, l_name, r_name, current)

        If cboMode.SelectedIndex = 1 Then
            ng_count = 0
            ' Loads every member in turn and counts it as failing if any of err_index(0–9) is
            ' above 0. Because this overwrites the shared arrays, the empty-result branch reloads
            ' current.
            For i = 1 To counter
                beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, i, 0)
                k = 0
                For j = 0 To 9
                    If err_index(j) > 0 Then k = k + 1
                Next
                If k > 0 Then
                    ng_count = ng_count + 1
                    ng_index(ng_count) = i
                End If
            Next

            If ng_count = 0 Then
                beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, current, 0)
                MsgBox("NG部材はありません", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, job_name)
                cboMode.SelectedIndex = 0
            Else
                ' In mode 1, current counts positions in the failing list, so it restarts at 1.
                mode = 1
                title_set()
                current = 1

                beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, current, 0)
                show_dat()
                show_res()
                set_stat()
            End If
        Else
            mode = 0
            title_set()
            current = 1

            beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, current, 0)
            show_dat()
            show_res()
            set_stat()
        End If
    End Sub

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
        Dim i, j As Integer

        If frm_act = 1 Then Exit Sub

        get_val()
        beam_170(datf1, datf2, dati, opt, resf, title, l_name, r_name, current)

        ' The combo is 0-based and record numbers are 1-based. If the load fails, the combo is
        ' moved back to the record still shown.
        j = cboTitle.SelectedIndex + 1
        i = beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, j, 0)
        If i = 1 Then
            current = j
            show_dat()
            show_res()
        Else
            cboTitle.SelectedIndex = current - 1
        End If

        set_stat()
    End Sub

    Private Sub btnCalc0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc0.Click
        Dim k As Integer

        get_val()
        ' Results are shown again only when beam_150 returns 1; otherwise the old results stay on
        ' screen.
        k = beam_150(datf1, datf2, dati, opt, resf)
        If k <> 1 Then Exit Sub

        show_res()
    End Sub


    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0 : print_begin()
            Case 1 : preview_begin()
        End Select
    End Sub

    Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
        Select Case ToolBar2.Buttons.IndexOf(e.Button)
            Case 0 : show_before()
            Case 1 : show_next()
            Case 2 : Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Passes the two shapes and datf1(1) and datf1(2) to the section dialog through the svf
    ''' arrays. On OK they are copied back. The first shape is also written to datf2 row 2, so rows
    ''' 0 and 2 stay equal. Only the inputs are redrawn; results wait for the next calculation.
    ''' </summary>
    Private Sub btnSection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSection.Click
        Dim frmSection1 As New frmSection
        Dim k, i As Integer

        For k = 0 To 4
            svf1(k) = datf2(0, k)
            svf2(k) = datf2(1, k)
        Next

        svf3(0) = datf1(1)
        svf3(1) = datf1(2)

        i = frmSection1.ShowDialog()
        If i = DialogResult.OK Then
            For k = 0 To 4
                datf2(0, k) = svf1(k)
                datf2(2, k) = svf1(k)
            Next
            For k = 0 To 4
                datf2(1, k) = svf2(k)
            Next
            datf1(1) = svf3(0)
            datf1(2) = svf3(1)
            show_dat()
        End If

        frmSection1.Dispose()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Both counters are 0 after a job ends, so stray calls draw nothing until print_begin or
        ' preview_begin sets them to 1.
        If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub

        If pr_page_count = 1 Then
            pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
            ' A zero pr_xn or pr_yn after setup ends the job before anything is drawn.
            If pr_xn = 0 Or pr_yn = 0 Then GoTo stp1
        End If

        ' beam_180 draws one page. A result of 0 means nothing is left, so the job ends after this
        ' page.
        pr_data_count = beam_180(e.Graphics)
        If pr_data_count = 0 Then GoTo stp1

        pr_page_count = pr_page_count + 1
        max_page = max_page + 1
        e.HasMorePages = True
        Exit Sub
' Resets both counters so the job is closed, and tells the print system there are no more pages.
stp1:
        pr_page_count = 0
        pr_data_count = 0
        e.HasMorePages = False
    End Sub

#End Region

End Class
