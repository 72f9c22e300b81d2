' Shows one member at a time from a stored data set. base_ref loads that member into the shared
' arrays datf1, datf2, dati and resf1, and show_dat, show_res and set_stat then redraw the input
' labels, the result labels and the navigation state from those arrays. Navigation only moves
' current after base_ref returns 1, so a failed load leaves the previous member on screen. A mode
' combo switches the list between every member and only those members with a nonzero err_index
' entry after loading, whose numbers are kept in ng_index. Printing and preview share
' PrintDocument1, whose page handler keeps pr_page_count and pr_data_count as counters across
' pages, and a link fills shared curve and stress arrays before opening a graph form.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
#Region "Windows フォーム デザイナで生成されたコード "
	
#End Region 
	
	''' <summary>
	''' Binds the numbered designer labels into LabelDatf (36 entries) and lblResf (44 entries) so
	''' later code can address them by index, and blanks them. It then starts in all-members mode
	''' with an empty NG list and shows member 1.
	''' </summary>
	Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		' The same name serves as the window caption, the message box caption and the print
		' document name.
		job_name = "露出柱脚の設計"
		Me.Text = job_name
		'前処理
		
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
		LabelDatf(32) = LabelDatf32
		LabelDatf(33) = LabelDatf33
		LabelDatf(34) = LabelDatf34
		LabelDatf(35) = LabelDatf35
		
		Dim i As Integer
		For i = 0 To 35
			LabelDatf(i).Text = ""
		Next 
		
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
		
		For i = 0 To 43
			lblResf(i).Text = ""
		Next 
		
		' vbLf splits each header into two lines: short-term or ultimate, then positive or
		' negative load.
		LabelTanki1.Text = " 短期" & vbLf & " 正荷重"
		LabelTanki2.Text = " 短期" & vbLf & " 負荷重"
		LabelShyukyoku1.Text = " 終局時" & vbLf & " 正荷重"
		LabelShyukyoku2.Text = " 終局時" & vbLf & " 負荷重"
		
		'モード選択型　Command
		'配列を初期化する
		mode = 0
		
		' ng_index is 1-based. Entries 1..ng_count hold member numbers, so counter+1 slots fit
		' even when every member fails.
		ReDim ng_index(0 To counter + 1)
		For i = 0 To counter
			ng_index(i) = 0
		Next 
		'モードの初期設定
		cboMode.SelectedIndex = mode
		title_set()
		'最初の部材を表示
		current = 1
		' The return value is ignored here, so member 1 is taken to exist.
		base_ref(datf1, datf2, dati, resf1, title, current, 0)
		show_dat()
		show_res()
		set_stat()
	End Sub
	
	''' <summary>
	''' Refills cboTitle. frm_act is 1 while items are cleared and added, so
	''' cboTitle_SelectedIndexChanged ignores the events this raises. The third title_fil argument
	''' is the start of a record of datsize entries; with datsize 10, member 3 starts at 21.
	''' </summary>
	Private Sub title_set()
		
		frm_act = 1 '表示中
		
		cboTitle.Items.Clear()
		Dim t As String
		
		Dim i As Integer
		If mode = 0 Then
			For i = 1 To counter
				title_fil(t, 1, ((i - 1) * datsize + 1))
				cboTitle.Items.Add(Trim(t))
			Next 
		Else
			' In NG mode, list entry i stands for member ng_index(i), so the offset is computed
			' from that member number.
			For i = 1 To ng_count
				title_fil(t, 1, ((ng_index(i) - 1) * datsize + 1))
				cboTitle.Items.Add(Trim(t))
			Next 
		End If
		
		frm_act = 0
		
	End Sub
	
	''' <summary>
	''' Fills the input labels from the loaded arrays. j_box is 1 for a box whose datf2(1) exceeds
	''' datf2(0) by more than 0.1, or for the default section whose dati(1) is nonzero. It then
	''' swaps the datf1 slot pairs between the two rows: with j_box 0, labels 1 and 4 get datf1(36)
	''' and datf1(38); with j_box 1 they get 38 and 36.
	''' </summary>
	Private Sub show_dat()
		Dim i As Integer
		For i = 0 To 35
			LabelDatf(i).Text = ""
		Next i
		
		Dim t As String
		t = " " & get_steel_name(dati(0), dati(2))
		
		Dim j_box As Integer
		j_box = 0
		LabelShape2.Text = ""
		' dati(0) of 4 or 5 picks shape_box or shape_pipe. Any other value uses shape_h and adds a
		' strong-axis note.
		If dati(0) = 4 Then
			'普通ボックス
			LabelShape1.Text = shape_box(datf2) & t
			If datf2(1) > datf2(0) + 0.1 Then
				j_box = 1
			End If
		ElseIf dati(0) = 5 Then 
			LabelShape1.Text = shape_pipe(datf2) & t
		Else
			LabelShape1.Text = shape_h(datf2) & t
			If dati(1) = 0 Then
				LabelShape2.Text = " ( 強軸方向： X )"
			Else
				LabelShape2.Text = " ( 強軸方向： Y )"
				j_box = 1
			End If
		End If
		
		LabelDatf(0).Text = CStr(dati(3))
		LabelDatf(1).Text = Format(datf1(36 + 2 * j_box), "#######0")
		LabelDatf(2).Text = Format(datf1(20 + 2 * j_box), "#######0")
		LabelDatf(3).Text = Format(datf1(29 + 2 * j_box), "#######0")
		LabelDatf(4).Text = Format(datf1(38 - 2 * j_box), "#######0")
		LabelDatf(5).Text = Format(datf1(22 - 2 * j_box), "#######0")
		LabelDatf(6).Text = Format(datf1(31 - 2 * j_box), "#######0")
		
		LabelDatf(7).Text = Format(datf1(56 + 2 * j_box), "#######0")
		LabelDatf(8).Text = Format(datf1(40 + 2 * j_box), "#######0")
		LabelDatf(9).Text = Format(datf1(49 + 2 * j_box), "#######0")
		LabelDatf(10).Text = Format(datf1(58 - 2 * j_box), "#######0")
		LabelDatf(11).Text = Format(datf1(42 - 2 * j_box), "#######0")
		LabelDatf(12).Text = Format(datf1(51 - 2 * j_box), "#######0")
		
		' datf1(0..12) go unchanged to labels 13..25.
		For i = 0 To 12
			LabelDatf(13 + i).Text = Format(datf1(i), "#######0")
		Next 
		
		'PBの表示
		For i = 0 To 1
			' dati(4), dati(5), dati(8) and dati(9) switch checks on ("do") or off ("do not"). The
			' value label is written only when a check is on; otherwise it stays blank from the
			' clearing loop above.
			If dati(4 + i) = 1 Then
				LabelDatf(26 + 2 * i).Text = "行う"
				LabelDatf(27 + 2 * i).Text = Format(datf1(13 + i), "##0.00")
			Else
				LabelDatf(26 + 2 * i).Text = "行わない"
			End If
			If dati(8 + i) = 1 Then
				LabelDatf(30 + 2 * i).Text = "行う"
				LabelDatf(31 + 2 * i).Text = Format(datf1(15 + i), "##0.00")
			Else
				LabelDatf(30 + 2 * i).Text = "行わない"
			End If
		Next 
		LabelDatf(34).Text = Format(datf1(60) * datf1(62), "##0.00")
		LabelDatf(35).Text = Format(datf1(61) * datf1(63), "##0.00")
		
		' frm_act guards the selection change so the title handler does not reload the member.
		frm_act = 1 '表示中
		cboTitle.SelectedIndex = current - 1
		frm_act = 0
		
		show_err()
		
	End Sub
	
	''' <summary>
	''' Reports only the lowest-numbered nonzero entry among err_index(0..9). j stays -1, meaning
	''' "none", when all are zero.
	''' </summary>
	Private Sub show_err()
		Dim i As Integer
		Dim j As Integer
		Dim t As String
		
		j = -1
		For i = 0 To 9
			If err_index(i) > 0 Then
				j = i
				Exit For
			End If
		Next 
		
		Select Case j
			Case -1
				t = "なし"
			Case 0
				t = "短期曲げ耐力が不足"
			Case 1
				t = "短期せん断耐力が不足"
			Case 2
				t = "終局時曲げ耐力が不足"
			Case 3
				t = "終局時せん断耐力が不足"
			Case 4
				t = "保有耐力接合を満足しない"
		End Select
		lblWarning.Text = t
	End Sub
	
	''' <summary>
	''' Builds 44 result strings. Entries 0-19 are always filled, 20-29 only if dati(4)&gt;0, 30-39
	''' only if dati(5)&gt;0, and 40-43 only by the pair checks below. Labels whose check fails turn
	''' red.
	''' </summary>
	Private Sub show_res()
		Dim i As Integer
		
		Dim nmsg(43) As Integer
		Dim msg(43) As String
		
		For i = 0 To 43
			msg(i) = ""
			nmsg(i) = 0
		Next 
		
		For i = 0 To 19
			msg(i) = Format(resf1(i), "#######0")
		Next 
		
		If dati(4) > 0 Then
			For i = 20 To 29
				msg(i) = Format(resf1(i), "#######0")
			Next 
		End If
		If dati(5) > 0 Then
			For i = 30 To 39
				msg(i) = Format(resf1(i), "#######0")
			Next 
		End If
		
		' Eight groups of five entries are checked. For group i=2, resf1(11) is compared with
		' resf1(12); if it is not larger, "  <" is appended and label 12 turns red. The msg<>""
		' test skips groups 4-7 when their block was left blank.
		For i = 0 To 7
			'xt ,xt0, xc, xc0 が数値が入っている場合
			If resf1(5 * i + 1) > 0.1 And msg(5 * i + 1) <> "" Then
				'引張応力度
				If resf1(5 * i + 1) > resf1(5 * i + 2) Then
					msg(5 * i + 1) = msg(5 * i + 1) & "  >"
				Else
					msg(5 * i + 1) = msg(5 * i + 1) & "  <"
					nmsg(5 * i + 2) = 1
				End If
			End If
			If resf1(5 * i + 3) > 0.1 And msg(5 * i + 3) <> "" Then
				'圧縮応力度
				If resf1(5 * i + 3) > resf1(5 * i + 4) Then
					msg(5 * i + 3) = msg(5 * i + 3) & "  >"
				Else
					msg(5 * i + 3) = msg(5 * i + 3) & "  <"
					nmsg(5 * i + 4) = 1
				End If
			End If
		Next 
		
		Dim j As Integer
		' Chooses between the pair (47,48) and the pair (50,51). j becomes 1 when
		' resf1(51)/resf1(50) is the smaller ratio. Both divisors must exceed 0.1, otherwise the
		' first pair is used. With 100,80 and 100,60: 0.6<0.8 gives j=1, so 60 and 100 are shown,
		' "<" is appended and label 41 turns red.
		If dati(8) > 0 Then
			'圧縮
			j = 0
			If resf1(47) > 0.1 And resf1(50) > 0.1 Then
				If resf1(51) / resf1(50) < resf1(48) / resf1(47) Then
					j = 1
				End If
			End If
			
			msg(40) = Format(resf1(48 + 3 * j), "#######0")
			msg(41) = Format(resf1(47 + 3 * j), "#######0")
			If resf1(47 + 3 * j) < resf1(48 + 3 * j) Then
				msg(40) = msg(40) & "  >"
			Else
				msg(40) = msg(40) & "  <"
				nmsg(41) = 1
			End If
		End If
		
		' Same selection for the pairs (53,54) and (56,57), shown in labels 42 and 43.
		If dati(9) > 0 Then
			'圧縮
			j = 0
			If resf1(53) > 0.1 And resf1(56) > 0.1 Then
				If resf1(57) / resf1(56) < resf1(54) / resf1(53) Then
					j = 1
				End If
			End If
			
			msg(42) = Format(resf1(54 + 3 * j), "#######0")
			msg(43) = Format(resf1(53 + 3 * j), "#######0")
			If resf1(53 + 3 * j) < resf1(54 + 3 * j) Then
				msg(42) = msg(42) & "  >"
			Else
				msg(42) = msg(42) & "  <"
				nmsg(43) = 1
			End If
		End If
		
		For i = 0 To 43
			If nmsg(i) = 0 Then
				lblResf(i).ForeColor = System.Drawing.Color.Black
			Else
				lblResf(i).ForeColor = System.Drawing.Color.Red
			End If
			
			lblResf(i).Text = msg(i)
		Next 
		
		show_err()
		
	End Sub
	
	''' <summary>
	''' Enables both arrows, then disables previous on the first entry and next on the last. The
	''' total is counter or ng_count depending on mode.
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
	''' current is decremented only when base_ref returns 1, so the display never points at an
	''' unloaded member.
	''' </summary>
	Private Sub show_before()
		Dim n As Integer
		n = base_ref(datf1, datf2, dati, resf1, title, current - 1, 0)
		If n = 1 Then
			current = current - 1
			show_dat()
			show_res()
			set_stat()
		End If
	End Sub
	
	Private Sub show_next()
		Dim n As Integer
		n = base_ref(datf1, datf2, dati, resf1, title, current + 1, 0)
		If n = 1 Then
			current = current + 1
			show_dat()
			show_res()
			set_stat()
		End If
	End Sub
	
	''' <summary>
	''' Both counters are set to 1 before Print because the page handler exits at once while either
	''' is 0.
	''' </summary>
	Private Sub print_begin()
		PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings
		If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			pr_page_count = 1 '印刷していい
			pr_data_count = 1
			PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
			PrintDocument1.DocumentName = job_name
			PrintDocument1.Print()
		End If
	End Sub
	
	''' <summary>
	''' Preview runs the same document. Choosing OK prints for real through print_begin, which
	''' resets the counters that the preview pass consumed.
	''' </summary>
	Private Sub preview_begin()
		Dim frmPrev As New frmPreview
		pr_page_count = 1
		pr_data_count = 1
		PrintDocument1.DocumentName = job_name
		frmPrev.PrintPreviewControl1.Document = PrintDocument1
		If frmPrev.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			print_begin()
		End If
		frmPrev.Dispose()
	End Sub
	
	''' <summary>
	''' The guard also absorbs the reset to index 0 below, since mode is still 0 at that point. The
	''' scan loads every member through base_ref and overwrites the shared arrays, so the no-NG
	''' branch reloads current before reverting.
	''' </summary>
	Private Sub cboMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged
		
		If cboMode.SelectedIndex = mode Then Exit Sub
		
		If cboMode.SelectedIndex = 1 Then
			ng_count = 0
			
			Dim i As Integer
			Dim j As Integer
			Dim ngc As Integer
			For i = 1 To counter
				Call base_ref(datf1, datf2, dati, resf1, title, i, 0)
				
				ngc = 0
				For j = 0 To 9
					If err_index(j) > 0 Then
						ngc = ngc + 1
					End If
				Next 
				If ngc > 0 Then
					ng_count = ng_count + 1
					ng_index(ng_count) = i
				End If
			Next 
			If ng_count = 0 Then
				MsgBox("NG部材はありません", MsgBoxStyle.Information, job_name)
				base_ref(datf1, datf2, dati, resf1, title, current, 0)
				cboMode.SelectedIndex = 0
			Else
				mode = 1
				title_set()
				current = 1
				base_ref(datf1, datf2, dati, resf1, title, current, 0)
				show_dat()
				show_res()
				set_stat()
			End If
		Else
			mode = 0
			title_set()
			current = 1
			base_ref(datf1, datf2, dati, resf1, title, current, 0)
			show_dat()
			show_res()
			set_stat()
		End If
	End Sub
	
	''' <summary>
	''' The list index is 0-based and base_ref takes a 1-based number. On failure the selection is
	''' put back on current.
	''' </summary>
	Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
		If frm_act = 1 Then Exit Sub
		
		Dim n As Integer
		n = cboTitle.SelectedIndex + 1
		If base_ref(datf1, datf2, dati, resf1, title, n, 0) = 1 Then
			current = n
			show_dat()
			show_res()
			
		Else
			cboTitle.SelectedIndex = current - 1
		End If
		set_stat()
	End Sub
	
	''' <summary>
	''' Button 0 prints directly and button 1 opens the preview.
	''' </summary>
	Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
		
		Dim index As Integer
		index = ToolBar1.Buttons.IndexOf(e.Button)
		
		Select Case index
			Case 0
				print_begin()
			Case 1
				preview_begin()
		End Select
		
	End Sub
	
	Private Sub ToolBar2_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
		Dim index As Integer
		index = ToolBar2.Buttons.IndexOf(e.Button)
		
		Select Case index
			Case 0 '前の部材
				show_before()
			Case 1 '次の部材
				show_next()
			Case 2
				Me.Close()
		End Select
	End Sub
	
	''' <summary>
	''' pr_init runs on the first page with the page size; a zero pr_xn or pr_yn cancels the job.
	''' After that, base_180 draws a page, and a return of 0 ends the job; any other return requests
	''' another page.
	''' </summary>
	Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		
		If pr_page_count = 0 Or pr_data_count = 0 Then
			Exit Sub
		End If
		
		If pr_page_count = 1 Then
			pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
			
			If pr_xn = 0 Or pr_yn = 0 Then
				pr_page_count = 0
				pr_data_count = 0
				e.HasMorePages = False
				Exit Sub
			End If
		End If
		
		pr_data_count = base_180(e.Graphics) 'タイトルおよび表
		If pr_data_count = 0 Then
			pr_page_count = 0
			e.HasMorePages = False
			Exit Sub
		End If
		
		pr_page_count = pr_page_count + 1
		max_page = max_page + 1
		e.HasMorePages = True
	End Sub
	
	''' <summary>
	''' Stops if base_150 returns 0. Otherwise it copies five points per curve from datf1 in steps
	''' of 4, shifted by 2*j_box, so that i=2 with j_box 0 reads datf1(48) and datf1(49). The
	''' mn_curve2 points are mirrored as ±resf1(41) and ±resf1(42), and mn_stress holds datf1(0)
	''' plus or minus datf1(3) or datf1(9), all before frmShowGraph opens.
	''' </summary>
	Private Sub LinkShowGraph_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkShowGraph.LinkClicked
		If base_150(datf1, datf2, dati, resf1) = 0 Then Exit Sub
		
		Dim frmGraph As frmShowGraph
		
		Dim j_box As Integer
		j_box = 0
		If dati(0) = 4 Then
			'普通ボックス
			If datf2(1) > datf2(0) + 0.1 Then
				j_box = 1
			End If
		ElseIf dati(0) <> 5 Then 
			j_box = dati(1)
		End If
		
		Dim i As Integer
		For i = 0 To 4
			mn_curve0(0, i, 0) = datf1(40 + 4 * i + 2 * j_box)
			mn_curve0(0, i, 1) = datf1(41 + 4 * i + 2 * j_box)
			mn_curve1(0, i, 0) = datf1(20 + 4 * i + 2 * j_box)
			mn_curve1(0, i, 1) = datf1(21 + 4 * i + 2 * j_box)
		Next i
		For i = 0 To 4
			mn_curve0(1, i, 0) = datf1(42 + 4 * i - 2 * j_box)
			mn_curve0(1, i, 1) = datf1(43 + 4 * i - 2 * j_box)
			mn_curve1(1, i, 0) = datf1(22 + 4 * i - 2 * j_box)
			mn_curve1(1, i, 1) = datf1(23 + 4 * i - 2 * j_box)
		Next i
		
		mn_curve2(0, 0, 0) = -resf1(41)
		mn_curve2(0, 1, 0) = -resf1(42)
		mn_curve2(0, 3, 0) = resf1(42)
		mn_curve2(0, 4, 0) = resf1(41)
		mn_curve2(1, 0, 0) = -resf1(44)
		mn_curve2(1, 1, 0) = -resf1(45)
		mn_curve2(1, 3, 0) = resf1(45)
		mn_curve2(1, 4, 0) = resf1(44)
		For i = 1 To 3
			mn_curve2(0, i, 1) = resf1(40)
			mn_curve2(1, i, 1) = resf1(43)
		Next i
		
		mn_stress(0, 0, 0) = datf1(0) + datf1(3)
		mn_stress(0, 1, 0) = datf1(0) - datf1(3)
		mn_stress(0, 0, 1) = datf1(1) + datf1(5)
		mn_stress(0, 1, 1) = datf1(1) + datf1(5)
		mn_stress(1, 0, 0) = datf1(0) + datf1(9)
		mn_stress(1, 1, 0) = datf1(0) - datf1(9)
		mn_stress(1, 0, 1) = datf1(7) + datf1(11)
		mn_stress(1, 1, 1) = datf1(7) + datf1(11)
		
		frmGraph = New frmShowGraph
		frmGraph.ShowDialog()
	End Sub
End Class
