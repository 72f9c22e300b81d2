Public Class frmMain
  Inherits System.Windows.Forms.Form

  Dim datf(54) As Single
  Dim dati(34) As Integer
  Dim resf(29) As Single
  Dim title As String
  Dim kei_mat(10) As Integer
  '
  Dim lblResf(15) As System.Windows.Forms.Label
  Dim LabelDatf(31) As System.Windows.Forms.Label

  Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim i As Integer
    '
    job_name = "耐震壁の設計(SRC)"
    Me.Text = job_name
    '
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
    LabelDatf(31) = LabelDatf31
    For i = 0 To 31
      LabelDatf(i).Text = ""
    Next i
    '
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
    For i = 0 To 15
      lblResf(i).Text = ""
    Next i
    '
    mode = 0
    cboMode.SelectedIndex = mode
    '
    ReDim ng_index(counter + 1)
    '
    For i = 0 To counter
      ng_index(i) = 0
    Next i
    '
    If bar_maru(5) = 0 Then
      ' bar_maru(5) selects kei(0..8) or kei(9..17). Both give nine entries, so dati(0) must stay
      ' in 0..8.
      For i = 0 To 8
        Me.cboBar1.Items.Add(kei(i))
      Next i
    Else
      For i = 0 To 8
        Me.cboBar1.Items.Add(kei(9 + i))
      Next i
    End If
    '
    Call title_set()
    current = 1
    i = 0
    i = swall_ref(datf, dati, resf, title, kei_mat, current, 0)
    Call show_dat()
    Call show_res()
    Call set_stat()

    Return

  End Sub

  ''' <summary>
  ''' Rebuilds the record list for the current mode. frm_act stays 1 so clearing and filling the
  ''' list does not trigger a save and reload.
  ''' </summary>
  Private Sub title_set()
    Dim i As Integer
    Dim ws As String
    '
    frm_act = 1
    '
    cboTitle.Items.Clear()
    ''
    If mode = 0 Then
      For i = 1 To counter
        ' Each record starts at (i - 1) * datsize + 1; with datsize 100, record 3 starts at 201.
        title_fil(ws, 1, (i - 1) * datsize + 1)
        Me.cboTitle.Items.Add(Trim(ws))
      Next i
    Else
      For i = 1 To ng_count
        ' In NG mode the list position maps to a record number through ng_index.
        title_fil(ws, 1, (ng_index(i) - 1) * datsize + 1)
        Me.cboTitle.Items.Add(Trim(ws))
      Next i
    End If
    '
    frm_act = 0
    '
  End Sub

  Private Sub show_dat()
    Dim c_sum As Integer
    Dim sti As String
    Dim i, j, att As Integer
    Dim sdati(4) As Single
    '
    Me.LabelDatf(0).Text = Format(datf(1), "##0.00")
    Me.LabelDatf(1).Text = Format(datf(2), "##0.00")
    '
    If dati(32) = 0 Then
      sti = "2-"
    Else
      sti = "1-"
    End If
    Me.LabelDatf(2).Text = sti
    '
    If dati(21) = 0 Then
      sti = "内部耐震壁"
    Else
      sti = "外部耐震壁"
    End If
    Me.LabelDatf(3).Text = sti
    '
    Me.LabelDatf(4).Text = Format(datf(10), "#####0")
    Me.LabelDatf(5).Text = Format(datf(11), "##0.00")
    ' datf(0) is shown times 10; 15 shows as 150. With "#####", a zero prints as an empty string.
    Me.LabelDatf(6).Text = Format(10.0 * datf(0), "#####")
    '
    If bar_maru(4) = 0 Then
      c_sum = 0
    Else
      c_sum = 11
    End If
    '
    For i = 0 To 1
      ' A first dimension above 0.1 gives a B x D section. Otherwise the second value is shown as
      ' a diameter.
      If datf(6 + 2 * i) > 0.1 Then
        sti = Format(10.0 * datf(6 + 2 * i), "#####") & " x " & Format(10.0 * datf(7 + 2 * i), "#####")
      Else
        sti = Format(10.0 * datf(7 + 2 * i), "#####") & " φ"
      End If
      Me.LabelDatf(7 + i).Text = sti
      '
      For j = 0 To 3
        sdati(j) = datf(21 + 4 * i + j)
      Next j
      sdati(4) = 0
      ' When the first steel value is 0.1 or less, the label is left blank.
      Me.LabelDatf(9 + i).Text = ""
      If sdati(0) > 0.1 Then
        Me.LabelDatf(9 + i).Text = shape_steel(sdati)
      End If
      '
      sti = dati(8 + 3 * i) & "-"
      '
      If dati(9 + 3 * i) <= 10 Then
        sti = sti & bar_d_c(c_sum + dati(9 + 3 * i))
      Else
        sti = sti & hi_bar_name(dati(9 + 3 * i) - 10)
      End If
      sti = sti & "@" & dati(10 + 3 * i)
      '
      Me.LabelDatf(11 + i).Text = sti

    Next i
    '
    If bar_maru(2) = 0 Then
      c_sum = 0
    Else
      c_sum = 11
    End If
    '
    For i = 0 To 1
      sti = Format(10.0 * datf(12 + 2 * i), "#####") & " x " & Format(10.0 * datf(13 + 2 * i), "#####")
      Me.LabelDatf(13 + i).Text = sti
      '
      For j = 0 To 3
        sdati(j) = datf(29 + 4 * i + j)
      Next j
      sdati(4) = 0
      Me.LabelDatf(15 + i).Text = ""
      If sdati(0) > 0.1 Then
        Me.LabelDatf(15 + i).Text = shape_steel(sdati)
      End If
      sti = Trim(Str(dati(14 + 3 * i))) & "-"
      If dati(15 + 3 * i) <= 10 Then
        sti = sti & bar_d_c(c_sum + dati(15 + 3 * i))
      Else
        sti = sti & hi_bar_name(dati(15 + 3 * i) - 10)
      End If
      sti = sti & "@" & dati(16 + 3 * i)
      '
      Me.LabelDatf(17 + i).Text = sti
    Next i
    '
    Me.LabelDatf(19).Text = ""
    Me.LabelDatf(20).Text = ""
    If datf(39) > 0.1 Then
      Me.LabelDatf(19).Text = Format(datf(39), "#####0")
    End If
    If datf(40) > 0.1 Then
      Me.LabelDatf(20).Text = Format(datf(40), "#####0")
    End If
    ' When these three lengths sum below 0.1, the wall is treated as having no opening and the
    ' opening fields are left blank.
    For j = 22 To 31 : Me.LabelDatf(j).Text = "" : Next j
    If (datf(4) + datf(5) + datf(43)) < 0.1 Then
      Me.LabelDatf(21).Text = "無開口耐震壁"
    Else
      If dati(4) = 1 Then
        Me.LabelDatf(21).Text = "単一スパンの耐震壁"
      Else
        Me.LabelDatf(21).Text = "連続スパンの耐震壁"
      End If
      Me.LabelDatf(22).Text = Format(datf(41), "##0.00")
      '
      Me.LabelDatf(23).Text = Format(datf(3), "##0.00")
      Me.LabelDatf(24).Text = Format(datf(4), "##0.00")
      Me.LabelDatf(25).Text = Format(datf(5), "##0.00")
      If dati(22) = 0 Then
        Me.LabelDatf(26).Text = "考慮しない"
      Else
        Me.LabelDatf(27).Text = Format(datf(43), "##0.00")
        Me.LabelDatf(28).Text = Format(datf(44), "##0.00")
        Me.LabelDatf(30).Text = Format(datf(42), "##0.00")
        Me.LabelDatf(31).Text = Format(datf(45), "##0.00")
        If dati(5) = 0 Then
          sti = "最下階の壁または下部に接続する壁がある"
        Else
          sti = "下部に壁が接続しない中間階の壁とする"
        End If
        Me.LabelDatf(26).Text = sti
      End If
      Me.LabelDatf(29).Text = "( 層数 " & dati(6) & " )"
    End If
    '
    txtDati.Value = dati(1)
    '
    frm_act = 1
    ' frm_act = 1 keeps cboTitle_SelectedIndexChanged from saving and reloading while the
    ' selection is set from code.
    cboBar1.SelectedIndex = dati(0)
    cboTitle.SelectedIndex = current - 1
    frm_act = 0

    Call show_err()
    '
  End Sub
  Private Sub show_err()
    Dim i, err As Integer
    Dim szd As String
    '
    err = -1
    ' The first set flag among err_index 0..2 sets the message, so index 0 outranks 1 and 2.
    For i = 0 To 2
      If err_index(i) > 0 Then
        err = i
        Exit For
      End If
    Next i
    Select Case err
      Case -1
        szd = "なし"
      Case 0
        szd = "せん断耐力が不足"
      Case 1
        szd = "psが規定値以下"
      Case 2
        szd = "壁筋の間隔が450mmを超える"
    End Select
    '
    Me.lblWarning.Text = szd
  End Sub

  Private Sub show_res()
    Dim i As Integer
    Dim sti, sjd As String
    Dim sres(15) As String
    Dim itill(15) As Integer
    '
    For i = 0 To 15
      sres(i) = ""
      itill(i) = 0
    Next i
    '
    sti = Format(100.0 * resf(4), "##0.00")
    ' resf(4) is a ratio shown as a percent; 0.0022 shows as 0.22, is below 0.25 and turns red. An
    ' equal value prints " > " and stays black.
    If (100.0 * resf(4)) < 0.25 Then
      sti = sti & " < "
      itill(0) = 1
    Else
      sti = sti & " > "
    End If
    sres(0) = sti & Format(0.25F, "##0.00")
    '
    sres(1) = (Format(resf(5), "######0"))
    sres(2) = (Format(resf(6), "######0"))
    sres(3) = (Format(resf(9), "######0"))
    sres(4) = (Format(resf(10), "######0"))
    sres(5) = (Format(resf(11), "######0"))
    sres(6) = (Format(resf(12), "######0"))
    sres(7) = (Format(resf(13), "######0"))
    sres(8) = (Format(resf(14), "######0"))
    '
    sres(9) = (Format(resf(17), "######0"))
    ' lblResf10 turns red when resf(7) is below resf(19).
    If resf(7) < resf(19) Then
      sti = (Format(resf(7), "######0")) & " < "
      itill(10) = 1
    Else
      sti = (Format(resf(7), "######0")) & " > "
    End If
    sres(10) = sti & (Format(resf(19), "######0"))
    '
    sres(11) = (Format(resf(3), "##0.00"))
    For i = 0 To 2
      sres(12 + i) = (Format(resf(i), "##0.00"))
    Next i
    sres(15) = (Format(resf(8), "##0.00"))
    '
    For i = 0 To 15
      Me.lblResf(i).Text = sres(i)
      If itill(i) = 0 Then
        lblResf(i).ForeColor = Color.Black
      Else
        lblResf(i).ForeColor = Color.Red
      End If
    Next i
    Call show_err()
    '
  End Sub
  Private Sub set_stat()
    Dim sti As String
    '
    ToolBar2.Buttons(0).Enabled = True
    ToolBar2.Buttons(1).Enabled = True
    If mode = 0 Then
      ' current is 1-based. Previous is disabled at the first entry and Next at the last of the
      ' active list.
      If current = 1 Then ToolBar2.Buttons(0).Enabled = False
      If current = counter Then ToolBar2.Buttons(1).Enabled = False
      '
      sti = Format(current, "###0") & " / " & Format(counter, "###0")
    Else
      If current = 1 Then ToolBar2.Buttons(0).Enabled = False
      If current = ng_count Then ToolBar2.Buttons(1).Enabled = False
      '
      sti = Format(current, "###0") & " / " & Format(ng_count, "###0")
    End If
    LabelCurData.Text = sti
    '
  End Sub
  Private Sub get_val()
    '
    dati(0) = cboBar1.SelectedIndex
    dati(1) = txtDati.Value
    ' A spacing of 0 is stored as 100. The spinner allows 0..999 in steps of 10.
    If dati(1) = 0 Then dati(1) = 100
    '
  End Sub
  Private Sub show_before()
    Dim iret As Integer
    '
    get_val()
    ' The edited record is saved before moving. If the save does not return 1, the form stays
    ' where it is.
    iret = swall_170(datf, dati, resf, title, kei_mat, current)
    If iret <> 1 Then
      'do nothing !!
    Else
      iret = swall_ref(datf, dati, resf, title, kei_mat, current - 1, 0)
      If iret = 1 Then
        current = current - 1
        Call show_dat()
        Call show_res()
        Call set_stat()
      End If
    End If
    '
  End Sub
  Private Sub show_next()
    Dim iret As Integer
    '
    get_val()
    ' The edited record is saved before moving. If the save does not return 1, the form stays
    ' where it is.
    iret = swall_170(datf, dati, resf, title, kei_mat, current)
    If iret <> 1 Then
      'do nothing !!
    Else
      iret = swall_ref(datf, dati, resf, title, kei_mat, current + 1, 0)
      ' current changes only after the load succeeds, so a failed load leaves the old record on
      ' screen.
      If iret = 1 Then
        current = current + 1
        Call show_dat()
        Call show_res()
        Call set_stat()
      End If
    End If
    '
  End Sub

  Private Sub print_begin()
    Dim iret As Integer
    Dim ii As Integer
    Dim myset As New System.Drawing.Printing.PrinterSettings
    '
    PrintDialog1.PrinterSettings = myset
    If PrintDialog1.ShowDialog() = DialogResult.OK Then
      Call get_val()
      iret = swall_170(datf, dati, resf, title, kei_mat, current)
      ' Both counters at 1 start the PrintPage sequence, which sets them back to 0 when done.
      pr_page_count = 1
      pr_data_count = 1
      '
      PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
      PrintDocument1.DocumentName = job_name
      '
      Call PrintDocument1.Print()
      '
    End If
    '
  End Sub

  Private Sub preview_begin()
    Dim iret As Integer
    Dim ii As Integer
    Dim pview As New frmPreview

    '
    Call get_val()
    iret = swall_170(datf, dati, resf, title, kei_mat, current)
    pr_page_count = 1
    pr_data_count = 1
    '
    PrintDocument1.DocumentName = job_name
    pview.PrintPreviewControl1.Document = PrintDocument1
    ' Closing the preview with OK goes on to the print dialog.
    If pview.ShowDialog() = DialogResult.OK Then
      Call print_begin()
    End If
    pview.Dispose()
    '
  End Sub

  Private Sub cboMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged
    Dim i, j, k, err As Integer
    '
    If cboMode.SelectedIndex = mode Then Exit Sub
    '
    '
    Call get_val()
    i = swall_170(datf, dati, resf, title, kei_mat, current)
    '
    If cboMode.SelectedIndex = 1 Then
      ' *** NG MODE ***
      '
      ng_count = 0
      '
      For i = 1 To counter
        ' The scan loads every record into datf, dati and resf, so the shown record is saved first
        ' and reloaded after the scan.
        j = swall_ref(datf, dati, resf, title, kei_mat, i, 0)
        err = 0
        ' A record counts as NG if any of err_index 0..9 is set, while the warning label reports
        ' only 0..2.
        For k = 0 To 9
          If err_index(k) > 0 Then err += 1
        Next k
        If err > 0 Then
          ng_count = ng_count + 1
          ' ng_index is filled from 1, matching the ReDim to counter + 1 at load.
          ng_index(ng_count) = i
        End If
      Next i
      '
      If ng_count = 0 Then
        i = swall_ref(datf, dati, resf, title, kei_mat, current, 0)
        MsgBox("NG部材はありません", MsgBoxStyle.Information, job_name)
        cboMode.SelectedIndex = 0
        Exit Sub
      End If
      '
      mode = 1
      Call title_set()
      current = 1
      i = swall_ref(datf, dati, resf, title, kei_mat, current, 0)
      Call show_dat()
      Call show_res()
      Call set_stat()
      '
    Else
      ' *** OTHER MODE ***
      mode = 0
      Call title_set()
      current = 1
      i = swall_ref(datf, dati, resf, title, kei_mat, current, 0)
      Call show_dat()
      Call show_res()
      Call set_stat()
      '
    End If
    '
  End Sub

  Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
    Dim iret, i As Integer
    '
    If frm_act = 1 Then Exit Sub
    '
    Call get_val()
    i = swall_170(datf, dati, resf, title, kei_mat, current)
    iret = cboTitle.SelectedIndex + 1
    '
    i = swall_ref(datf, dati, resf, title, kei_mat, iret, 0)
    If i = 1 Then
      current = iret
      Call show_dat()
      Call show_res()
    Else
      ' If the load fails, the list goes back to the record still held in the arrays.
      cboTitle.SelectedIndex = current - 1
    End If
    Call set_stat()
    '
  End Sub

  Private Sub btnCalc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc0.Click
    '
    Call get_val()
    ' Recalculates the shown record from the edited bar and spacing without saving it. Results are
    ' redrawn only when the calculation returns 1.
    If swall_150(datf, dati, resf, kei_mat) = 1 Then Call show_res()
    '
  End Sub

  Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
    Dim index As Integer
    index = ToolBar1.Buttons.IndexOf(e.Button)
    Select Case index
      Case 0  'print
        Call print_begin()
      Case 1
        Call preview_begin()
    End Select
  End Sub

  Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
    Dim index As Integer
    index = ToolBar2.Buttons.IndexOf(e.Button)
    Select Case index
      Case 0  '前のデータ
        Call show_before()
      Case 1  '次のデータ
        Call show_next()
      Case 2  '閉じる
        Me.Close()
    End Select
  End Sub

  Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
    '
    If (pr_page_count = 0) Or (pr_data_count = 0) Then Exit Sub
    ' A pr_page_count of 1 marks the first page, so pr_init runs once per job.
    If pr_page_count = 1 Then
      'first time !!
      Call pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
      ' A zero pr_xn or pr_yn from pr_init ends the job with no pages.
      If (pr_xn = 0) Or (pr_yn = 0) Then
        'can't print
        pr_page_count = 0
        pr_data_count = 0
        e.HasMorePages = False
        Exit Sub
      End If
    End If
    '
    pr_data_count = swall_180(e.Graphics)
    '
    If pr_data_count = 0 Then
      'conplete printing
      pr_page_count = 0
      e.HasMorePages = False
    Else
      'continuous printing
      pr_page_count = pr_page_count + 1
      max_page = max_page + 1
      e.HasMorePages = True
    End If
  End Sub

End Class
