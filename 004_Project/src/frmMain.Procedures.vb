' Shows one column member's data and check ratios for the wind-load case, and lets the user step
' through members, filter to failing (NG) members, change the section, re-check and print. The
' shared arrays datf1, datf2, dati, opt, resf1 and title hold the displayed member: col_ref loads
' and recalculates a member by number, then show_dat, show_res and set_stat refresh labels and
' buttons. Before each move, mode change or print, col_170 is called with the current position.
' current is 1-based, and mode 0 lists all members while mode 1 lists ng_index(1..ng_count).
' frm_act = 1 marks programmatic changes to cboTitle so its handler does nothing.
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region " フィールド "
	' フィールド

#End Region

#Region " コントロール "

#End Region

#Region " ウインドウ関数 "
	' ウインドウ関数

	'''''''''''''''''''''''''''''''''''''
	' ウインドウの初期設定
	'
	Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Dim i As Integer

		'ラベル配列設定
		job_name = "柱の設計(S)"
		Me.Text = job_name + "：風荷重時"
		' Maps element n to control LabelDatfn so show_dat can fill labels by index; the 59
		' entries 0..58 are all filled by show_dat.
		LabelDatf(0) = Me.LabelDatf0
		LabelDatf(1) = Me.LabelDatf1
		LabelDatf(2) = Me.LabelDatf2
		LabelDatf(3) = Me.LabelDatf3
		LabelDatf(4) = Me.LabelDatf4
		LabelDatf(5) = Me.LabelDatf5
		LabelDatf(6) = Me.LabelDatf6
		LabelDatf(7) = Me.LabelDatf7
		LabelDatf(8) = Me.LabelDatf8
		LabelDatf(9) = Me.LabelDatf9
		LabelDatf(10) = Me.LabelDatf10
		LabelDatf(11) = Me.LabelDatf11
		LabelDatf(12) = Me.LabelDatf12
		LabelDatf(13) = Me.LabelDatf13
		LabelDatf(14) = Me.LabelDatf14
		LabelDatf(15) = Me.LabelDatf15
		LabelDatf(16) = Me.LabelDatf16
		LabelDatf(17) = Me.LabelDatf17
		LabelDatf(18) = Me.LabelDatf18
		LabelDatf(19) = Me.LabelDatf19
		LabelDatf(20) = Me.LabelDatf20
		LabelDatf(21) = Me.LabelDatf21
		LabelDatf(22) = Me.LabelDatf22
		LabelDatf(23) = Me.LabelDatf23
		LabelDatf(24) = Me.LabelDatf24
		LabelDatf(25) = Me.LabelDatf25
		LabelDatf(26) = Me.LabelDatf26
		LabelDatf(27) = Me.LabelDatf27
		LabelDatf(28) = Me.LabelDatf28
		LabelDatf(29) = Me.LabelDatf29
		LabelDatf(30) = Me.LabelDatf30
		LabelDatf(31) = Me.LabelDatf31
		LabelDatf(32) = Me.LabelDatf32
		LabelDatf(33) = Me.LabelDatf33
		LabelDatf(34) = Me.LabelDatf34
		LabelDatf(35) = Me.LabelDatf35
		LabelDatf(36) = Me.LabelDatf36
		LabelDatf(37) = Me.LabelDatf37
		LabelDatf(38) = Me.LabelDatf38
		LabelDatf(39) = Me.LabelDatf39
		LabelDatf(40) = Me.LabelDatf40
		LabelDatf(41) = Me.LabelDatf41
		LabelDatf(42) = Me.LabelDatf42
		LabelDatf(43) = Me.LabelDatf43
		LabelDatf(44) = Me.LabelDatf44
		LabelDatf(45) = Me.LabelDatf45
		LabelDatf(46) = Me.LabelDatf46
		LabelDatf(47) = Me.LabelDatf47
		LabelDatf(48) = Me.LabelDatf48
		LabelDatf(49) = Me.LabelDatf49
		LabelDatf(50) = Me.LabelDatf50
		LabelDatf(51) = Me.LabelDatf51
		LabelDatf(52) = Me.LabelDatf52
		LabelDatf(53) = Me.LabelDatf53
		LabelDatf(54) = Me.LabelDatf54
		LabelDatf(55) = Me.LabelDatf55
		LabelDatf(56) = Me.LabelDatf56
		LabelDatf(57) = Me.LabelDatf57
		LabelDatf(58) = Me.LabelDatf58

		' Clears all 59 labels before the first member is shown; the loop bound must match the
		' array size.
		For i = 0 To 58
			LabelDatf(i).Text = ""
		Next i

		'ラベル配列設定
		lblResf(0) = Me.lblResf0
		' The 29 result labels 0..28 are written by show_res.
		lblResf(1) = Me.lblResf1
		lblResf(2) = Me.lblResf2
		lblResf(3) = Me.lblResf3
		lblResf(4) = Me.lblResf4
		lblResf(5) = Me.lblResf5
		lblResf(6) = Me.lblResf6
		lblResf(7) = Me.lblResf7
		lblResf(8) = Me.lblResf8
		lblResf(9) = Me.lblResf9
		lblResf(10) = Me.lblResf10
		lblResf(11) = Me.lblResf11
		lblResf(12) = Me.lblResf12
		lblResf(13) = Me.lblResf13
		lblResf(14) = Me.lblResf14
		lblResf(15) = Me.lblResf15
		lblResf(16) = Me.lblResf16
		lblResf(17) = Me.lblResf17
		lblResf(18) = Me.lblResf18
		lblResf(19) = Me.lblResf19
		lblResf(20) = Me.lblResf20
		lblResf(21) = Me.lblResf21
		lblResf(22) = Me.lblResf22
		lblResf(23) = Me.lblResf23
		lblResf(24) = Me.lblResf24
		lblResf(25) = Me.lblResf25
		lblResf(26) = Me.lblResf26
		lblResf(27) = Me.lblResf27
		lblResf(28) = Me.lblResf28

		For i = 0 To 28
			lblResf(i).Text = ""
		Next i

		'制御変数初期化
		mode = 0
		' NG member numbers go into ng_index(1..ng_count), and ng_count can reach counter, so the
		' array needs at least counter + 1 slots.
		ReDim ng_index(counter + 1)
		For i = 0 To counter
			ng_index(i) = 0
		Next i

		' If this changes the index, the SelectedIndexChanged handler fires, but it exits at once
		' because the index already equals mode.
		cboMode.SelectedIndex = mode

		LabelKenteiM.Text = LabelKenteiM.Text + vbLf + "検定比"
		LabelKenteiQ1.Text = LabelKenteiQ1.Text + vbLf + "検定比( X )"
		LabelKenteiQ2.Text = LabelKenteiQ2.Text + vbLf + "検定比( Y )"

		' Must run before show_dat, which sets cboTitle.SelectedIndex = current - 1 and needs the
		' items to exist.
		title_set()

		'データ表示
		current = 1
		col_ref(datf1, datf2, dati, opt, resf1, title, current, 0)
		show_dat()
		show_res()
		set_stat()

	End Sub
#End Region

#Region " 個別関数 "
	' 個別関数

	''''''''''''''''''''''''''''''
	' タイトルコンボボックスの設定

	Private Sub title_set()

		Dim i As Integer
		Dim ttl As String
		' Clearing and refilling the list can change SelectedIndex; frm_act = 1 stops
		' cboTitle_SelectedIndexChanged from reloading a member meanwhile.
		frm_act = 1
		cboTitle.Items.Clear()
		If mode = 0 Then
			For i = 1 To counter
				' Member i's title is read from the record starting at (i - 1) * datsize + 1; for
				' example, with datsize 100, member 3 starts at 201.
				title_fil(ttl, 1, (i - 1) * datsize + 1)
				cboTitle.Items.Add(Trim(ttl))
			Next i
		Else
			For i = 1 To ng_count
				' In NG mode the list shows only the members whose numbers were stored in
				' ng_index(1..ng_count).
				title_fil(ttl, 1, (ng_index(i) - 1) * datsize + 1)
				cboTitle.Items.Add(Trim(ttl))
			Next i
		End If
		frm_act = 0
	End Sub

	''''''''''''''''''''''''
	' 部材データ等の出力

	Private Sub show_dat()

		'データ表示
		Dim i As Integer, j As Integer, ddd As Integer, wk As String

		' dati(0) chooses the shape text: 4 is box, 5 is pipe, and any other value is H-shape,
		' with dati(1) giving the strong-axis direction (0 is X).
		wk = " " + get_steel_name(dati(0), opt(0))
		If dati(0) = 4 Then
			wk = shape_box(datf2) + wk
		ElseIf dati(0) = 5 Then
			wk = shape_pipe(datf2) + wk
		Else
			wk = shape_h(datf2) + wk
			If dati(1) = 0 Then
				wk += " ( 強軸方向 ： X )"
			Else
				wk += " ( 強軸方向 ： Y )"
			End If
		End If
		LabelShape1.Text = wk

		' Labels 0..3 take datf1(0), datf1(1), datf1(66) and datf1(67), formatted by num_out_32.
		For i = 0 To 1
			num_out_32(datf1(i), wk)
			LabelDatf(i).Text = wk
		Next i
		For i = 0 To 1
			num_out_32(datf1(i + 66), wk)
			LabelDatf(i + 2).Text = wk
		Next i

		' Labels 4..14 take datf1(3..13), not in index order; each label follows the floor and
		' case in the inline comments.
		LabelDatf(4).Text = Format(datf1(3), "######0.0")	'２階　長期
		LabelDatf(5).Text = Format(datf1(4), "######0.0")
		LabelDatf(6).Text = Format(datf1(9), "######0.0")
		LabelDatf(7).Text = Format(datf1(5), "######0.0")	'３階　長期
		LabelDatf(8).Text = Format(datf1(10), "######0.0")
		LabelDatf(9).Text = Format(datf1(6), "######0.0")
		LabelDatf(10).Text = Format(datf1(11), "######0.0")	'基礎　長期
		LabelDatf(11).Text = Format(datf1(7), "######0.0")	'３階　地震時
		LabelDatf(12).Text = Format(datf1(12), "######0.0")
		LabelDatf(13).Text = Format(datf1(8), "######0.0")	'基礎　地震時
		LabelDatf(14).Text = Format(datf1(13), "######0.0")

		' 応力データ

		For i = 0 To 3

			' Four blocks of 11 labels starting at 15, each reading datf1(j..j+10) in the order j,
			' j+1, j+6, j+2, j+7, j+3, j+8, j+4, j+9, j+5, j+10. For example, with i = 2, labels
			' 37, 38 and 39 get datf1(44), datf1(45) and datf1(50). The last label is 58 and the
			' last index is 65.
			ddd = 15 + 11 * i
			j = 22 + 11 * i

			LabelDatf(ddd).Text = Format(datf1(j), "######0.0")
			LabelDatf(ddd + 1).Text = Format(datf1(j + 1), "######0.0")
			LabelDatf(ddd + 2).Text = Format(datf1(j + 6), "######0.0")
			LabelDatf(ddd + 3).Text = Format(datf1(j + 2), "######0.0")
			LabelDatf(ddd + 4).Text = Format(datf1(j + 7), "######0.0")
			LabelDatf(ddd + 5).Text = Format(datf1(j + 3), "######0.0")
			LabelDatf(ddd + 6).Text = Format(datf1(j + 8), "######0.0")
			LabelDatf(ddd + 7).Text = Format(datf1(j + 4), "######0.0")
			LabelDatf(ddd + 8).Text = Format(datf1(j + 9), "######0.0")
			LabelDatf(ddd + 9).Text = Format(datf1(j + 5), "######0.0")
			LabelDatf(ddd + 10).Text = Format(datf1(j + 10), "######0.0")

		Next i

		' Selects the shown member's title without letting the combo handler reload it.
		frm_act = 1
		cboTitle.SelectedIndex = current - 1
		frm_act = 0

		show_err()
	End Sub

	''''''''''''''''''
	' エラーの表示

	Private Sub show_err()

		Dim ggg As String, xxx As Integer

		' Only err_index(0) and err_index(1) are checked, and the first flagged one wins, so a
		' bending shortfall is reported ahead of a shear one; -1 means no error.
		xxx = -1
		For i As Integer = 0 To 1
			If err_index(i) > 0 Then
				xxx = i
				Exit For
			End If
		Next i

		Select Case xxx
			Case -1
				ggg = "なし"
			Case 0
				ggg = "曲げ耐力が不足"
			Case 1
				ggg = "せん断耐力が不足"
		End Select

		lblWarning.Text = ggg

	End Sub

	''''''''''''''''''''''''''''''''''''''''
	' 検定比と許容応力度等の出力の出力

	Private Sub show_res()
		Dim rstrf(28) As String
		Dim rstri(28) As Integer
		Dim i As Integer, ftmp As Single
		For i = 0 To 28
			rstrf(i) = ""
			rstri(i) = 0
		Next i

		Dim k As Integer, m As Integer
		k = 0
		' resf1 is laid out in blocks of 7 per group i, and the first 12 slots take offsets 0..2
		' of each block; with i = 1 these are resf1(7), resf1(8) and resf1(9).
		For i = 0 To 3
			For m = 0 To 2
				ftmp = resf1(7 * i + m)
				rstrf(k) = Format(ftmp, "##0.00")
				' Any ratio above 1 is marked so its label turns red.
				If ftmp > 1 Then rstri(k) = 1
				k += 1
			Next m
		Next i
		' Slots 12..19 take offsets 3 and 5 of each block, for example resf1(10) and resf1(12)
		' when i = 1.
		For i = 0 To 3
			For m = 0 To 1
				ftmp = resf1(7 * i + 3 + 2 * m)
				rstrf(k) = Format(ftmp, "##0.00")
				If ftmp > 1 Then rstri(k) = 1
				k += 1
			Next m
		Next i
		' Slots 20..27 take offsets 4 and 6, for example resf1(11) and resf1(13) when i = 1.
		For i = 0 To 3
			For m = 0 To 1
				ftmp = resf1(7 * i + 4 + 2 * m)
				rstrf(k) = Format(ftmp, "##0.00")
				If ftmp > 1 Then rstri(k) = 1
				k += 1
			Next m
		Next i

		' k is 28 here, so the last label shows resf1(29); it is never flagged and stays black.
		rstrf(k) = num_out_f(resf1(29))

		For i = 0 To 28
			lblResf(i).Text = rstrf(i)
			If rstri(i) = 0 Then
				lblResf(i).ForeColor = Color.Black
			Else
				lblResf(i).ForeColor = Color.Red
			End If
		Next i

		show_err()

	End Sub

	''''''''''''''''''''''''
	' ボタンの設定

	Private Sub set_stat()

		' Both buttons are enabled first, then disabled at the list ends; with a single entry,
		' both end up disabled.
		ToolBar2.Buttons(0).Enabled = True
		ToolBar2.Buttons(1).Enabled = True

		If mode = 0 Then
			If current = 1 Then
				ToolBar2.Buttons(0).Enabled = False
			End If
			If current = counter Then
				ToolBar2.Buttons(1).Enabled = False
			End If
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

	''''''''''''''
	' 値の取り込み

	Private Sub get_val()

	End Sub

	''''''''''''''''''''''''''''''''''''''''
	' １つ前の断面へ移動して、計算＆表示

	Private Sub show_before()
		Dim rc As Integer
		get_val()	' 値の取り込み
		' The move happens only if col_170 and then col_ref both return 1; current changes only
		' after col_ref succeeds, so on failure the display stays on the old member.
		rc = col_170(datf1, datf2, dati, opt, resf1, title, current)	' １つ前のデータへ
		If rc = 1 Then
			rc = col_ref(datf1, datf2, dati, opt, resf1, title, current - 1, 0)	' 再計算して表示
			If rc = 1 Then
				current -= 1
				show_dat()
				show_res()
				set_stat()
			End If
		End If
	End Sub

	''''''''''''''''''''''''''''''''''''''
	' １つ後の断面へ移動して、計算＆表示

	Private Sub show_next()
		Dim rc As Integer
		get_val()	' 値の取り込み
		' Mirrors show_before; set_stat disables this button at the last entry, so current + 1
		' stays within the list.
		rc = col_170(datf1, datf2, dati, opt, resf1, title, current)	' 次のデータへ
		If rc = 1 Then
			rc = col_ref(datf1, datf2, dati, opt, resf1, title, current + 1, 0)	' 再計算して表示
			If rc = 1 Then
				current += 1
				show_dat()
				show_res()
				set_stat()
			End If
		End If
	End Sub

	''''''''''''''''''''''''''''''''''''
	' プリンタオプション設定＆印刷開始

	Private Sub print_begin()
		Dim rc As Integer
		'  プリンタオプション設定
		PrintDialog1.PrinterSettings = New Printing.PrinterSettings
		If PrintDialog1.ShowDialog() = DialogResult.OK Then
			get_val()	' 値の取込み
			rc = col_170(datf1, datf2, dati, opt, resf1, title, current)	' 処理中のデータへ
			' Resetting both counters to 1 makes PrintDocument1_PrintPage start with pr_init on
			' the first page.
			pr_page_count = 1
			pr_data_count = 1
			' PrinterSettingsオブジェクトをPrintDocument1のPrinterSettingsに代入する
			PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
			PrintDocument1.DocumentName = job_name
			PrintDocument1.Print()
		End If
	End Sub
	''' <summary>
	''' The preview renders through the same PrintPage handler, so the counters are reset here as
	''' well. Choosing OK then goes to print_begin, which opens the print dialog and resets them
	''' again.
	''' </summary>
	Private Sub preview_begin()
		Dim pv As New frmPreview, DialogRes As DialogResult
		Dim rc As Integer
		get_val()	' 値の取込み
		rc = col_170(datf1, datf2, dati, opt, resf1, title, current)	' 処理中のデータへ
		pr_page_count = 1
		pr_data_count = 1
		PrintDocument1.DocumentName = job_name
		pv.PrintPreviewControl1.Document = PrintDocument1
		DialogRes = pv.ShowDialog()
		pv.Dispose()
		If DialogRes = DialogResult.OK Then
			print_begin()
		End If
	End Sub
#End Region

#Region " コントロールイベント "
	' コントロールイベント

	'''''''''''''''''''''''''''''''
	' 表示モードコンボボックス

	Private Sub cboMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.SelectedIndexChanged

		Dim rc As Integer, i As Integer, tmp As Integer
		If cboMode.SelectedIndex = mode Then Exit Sub

		get_val()	' 値の取込み
		rc = col_170(datf1, datf2, dati, opt, resf1, title, current)	' 処理中のデータへ

		If cboMode.SelectedIndex = 1 Then	' OK -> NG

			ng_count = 0
			Dim j As Integer
			' Recalculates every member and counts it as NG if any of err_index(0..9) is above 0;
			' this leaves the last member loaded.
			For i = 1 To counter
				rc = col_ref(datf1, datf2, dati, opt, resf1, title, i, 0)	' 再計算して表示
				tmp = 0
				For j = 0 To 9
					If err_index(j) > 0 Then
						tmp += 1
					End If
				Next j
				If tmp > 0 Then
					ng_count += 1
					ng_index(ng_count) = i
				End If
			Next i

			If ng_count = 0 Then
				MsgBox("NG部材はありません", MsgBoxStyle.Information, job_name)
				rc = col_ref(datf1, datf2, dati, opt, resf1, title, current, 0)	' 表示中の部材に戻す
				cboMode.SelectedIndex = 0

			Else

				' mode is set before title_set so the title list is built from ng_index.
				mode = 1
				title_set()
				current = 1
				rc = col_ref(datf1, datf2, dati, opt, resf1, title, current, 0)	' 再計算して表示
				show_dat()
				show_res()
				set_stat()

			End If

		Else	' NG -> OK

			mode = 0
			title_set()
			current = 1
			rc = col_ref(datf1, datf2, dati, opt, resf1, title, current, 0)	' 再計算して表示
			show_dat()
			show_res()
			set_stat()

		End If

	End Sub

	'''''''''''''''''''''''''''''''
	' タイトルコンボボックス

	Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged
		Dim rc As Integer, tmp As Integer

		' Ignores selection changes made by code while frm_act is 1.
		If frm_act = 1 Then Exit Sub

		get_val()	' 値の取込み
		rc = col_170(datf1, datf2, dati, opt, resf1, title, current)	' 処理中のデータへ

		' SelectedIndex is 0-based, while current and col_ref use 1-based positions.
		tmp = cboTitle.SelectedIndex + 1
		rc = col_ref(datf1, datf2, dati, opt, resf1, title, tmp, 0)	' 再計算して表示
		If rc = 1 Then
			current = tmp
			show_dat()
			show_res()
		Else
			' If the load fails, the selection is put back to the member still shown.
			cboTitle.SelectedIndex = current - 1
		End If

		set_stat()
	End Sub

	''''''''''''''''''
	' 再検定ボタン

	Private Sub btnCalc0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc0.Click
		Dim rc As Integer
		get_val()	' 値の取込み
		' col_150 recalculates from the arrays already in memory without reloading, so section
		' changes made through btnSection are checked; only the results are refreshed.
		rc = col_150(datf1, datf2, dati, opt, resf1)	' 再計算
		If rc = 1 Then
			show_res()
		End If
	End Sub

	''''''''''''''''''''''''
	' ツールバーイベント

	Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
		' Buttons are identified by their position in the toolbar, so reordering them changes
		' which action runs.
		Select Case ToolBar1.Buttons.IndexOf(e.Button)
			Case 0	' 印刷
				print_begin()
			Case 1	' プレビュー
				preview_begin()
		End Select
	End Sub

	Private Sub ToolBar2_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
		Select Case ToolBar2.Buttons.IndexOf(e.Button)
			Case 0	' 前の断面
				show_before()
			Case 1	' 次の断面
				show_next()
			Case 2	' 閉じる
				Me.Close()
		End Select
	End Sub

	''''''''''''''''''''''''''
	' 断面形状変更ボタン

	Private Sub btnSection_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnSection.Click

		' 断面計算フォームを開く

		Dim frm1 As New frmSection, dlgres As DialogResult
		Dim i As Integer

		' 標準形断面／箱形断面／鋼管断面
		If dati(0) = 4 Then
			job_flg = 4
		ElseIf dati(0) = 5 Then
			job_flg = 5
		Else
			job_flg = 3
		End If

		' The five section values are copied to svf1 for the dialog and copied back only on OK, so
		' Cancel leaves datf2 unchanged.
		For i = 0 To 4
			svf1(i) = datf2(i)
		Next i

		dlgres = frm1.ShowDialog()

		If dlgres = DialogResult.OK Then
			For i = 0 To 4
				datf2(i) = svf1(i)
			Next i
			' Only the shape text and data are refreshed; results stay as they were until the
			' re-check button is pressed.
			show_dat()
		End If

		frm1.Dispose()

	End Sub

#End Region

#Region " Print関連コントロールイベント "
	Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		' Zero counters mean the job has ended or was stopped. On the first page, pr_init measures
		' the page, and zero from pr_xn or pr_yn ends printing.
		If pr_page_count = 0 Or pr_data_count = 0 Then Exit Sub
		If pr_page_count = 1 Then
			pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
			If pr_xn = 0 Or pr_yn = 0 Then
				pr_page_count = 0
				pr_data_count = 0
				e.HasMorePages = False
				Exit Sub
			End If
		End If
		' col_180 draws onto the page and returns 0 when nothing is left; any other value requests
		' another page and increments both pr_page_count and max_page.
		pr_data_count = col_180(e.Graphics)
		If pr_data_count = 0 Then
			pr_page_count = 0
			e.HasMorePages = False
		Else
			pr_page_count += 1
			max_page += 1
			e.HasMorePages = True
		End If
	End Sub
#End Region

End Class
