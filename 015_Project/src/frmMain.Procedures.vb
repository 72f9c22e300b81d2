' A form that steps through a list of RC beam records, showing each record's inputs, computed
' checks and warning text, and letting the user edit, recalculate, filter and print them. Records
' are held in shared arrays (datf, dati, resf, opt, ud and the name fields): beam_ref loads a
' record into them, beam_170 is given the on-screen record before another is loaded, and beam_150
' recalculates in place. get_val must run before any of these calls so that edits in the controls
' reach dati. mode 0 pages through records 1..counter, while mode 1 pages only through the failing
' records listed in ng_index(1..ng_count). frm_act = 1 marks changes to cboTitle made by code, so
' its handler ignores them.
Option Strict Off
Option Explicit On 
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Copies the designer controls into arrays so later code can loop over them; these arrays must
	''' be filled before title_set, show_dat and show_res run at the end of this handler.
	''' </summary>
	Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		
		job_name = "梁の設計(RC)"
		Me.Text = job_name
		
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
		For i As Integer = 0 To 19
			LabelDatf(i).Text = ""
		Next 
		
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
		lblResf(32) = lblResf32
		lblResf(33) = lblResf33
		For i As Integer = 0 To 33
			lblResf(i).Text = ""
			lblResf(i).ForeColor = System.Drawing.Color.Black
		Next 
		
		LabelTanbu(0) = LabelTanbu0
		LabelTanbu(1) = LabelTanbu1
		lblTanbu(0) = lblTanbu0
		lblTanbu(1) = lblTanbu1
		For i As Integer = 0 To 1
			LabelTanbu(i).Text = ""
			lblTanbu(i).Text = ""
		Next 
		
		mode = 0
		' ng_index is used from index 1 up to ng_count, and ng_count can never exceed counter, so
		' counter + 1 slots are enough.
		ReDim ng_index(counter + 1)
		For i As Integer = 0 To counter
			ng_index(i) = 0
		Next 
		' Each bar combo gets 11 sizes; a nonzero bar_maru picks the second block, e.g.
		' bar_maru(1) = 1 fills cboBar1 with bar_d_c(11) to bar_d_c(21).
		For i As Integer = 0 To 10
			If bar_maru(1) = 0 Then
				cboBar1.Items.Add(bar_d_c(i))
			Else
				cboBar1.Items.Add(bar_d_c(11 + i))
			End If
			If bar_maru(2) = 0 Then
				cboBar2.Items.Add(bar_d_c(i))
			Else
				cboBar2.Items.Add(bar_d_c(11 + i))
			End If
		Next 
		' cboBar2 also lists hi_bar_name(1..hi_bar_list) after the 11 sizes, so dati(19) can be 11
		' or more.
		For i As Integer = 1 To hi_bar_list
			cboBar2.Items.Add(hi_bar_name(i))
		Next 
		
		' If this changes the selection, cboMode_SelectedIndexChanged runs and returns at once,
		' because the index already equals mode.
		cboMode.SelectedIndex = mode
		' With snow_case = 1, the fields and results not used in that case are hidden, and the
		' ML/QL captions become MS/QS.
		If snow_case = 1 Then
			For j As Integer = 9 To 11
				LabelDatf(j).Visible = False
			Next 
			For j As Integer = 14 To 18
				LabelDatf(j).Visible = False
			Next 
			For j As Integer = 3 To 6
				lblResf(j).Visible = False
			Next 
			For j As Integer = 10 To 12
				lblResf(j).Visible = False
			Next 
			For j As Integer = 15 To 17
				lblResf(j).Visible = False
			Next 
			For j As Integer = 21 To 28
				lblResf(j).Visible = False
			Next 
			lblResfD1.Visible = False
			lblResfD2.Visible = False
			lblResfD3.Visible = False
			Me.Text = job_name & "：積雪時"
			lblDatfML.Text = "MS"
			lblDatfQL.Text = "QS"
			LabelMLR.Text = "MS"
			LabelQLR.Text = "QS"
		End If
		
		' title_set must fill cboTitle before show_dat sets its SelectedIndex; the first record is
		' loaded without checking beam_ref's result.
		Call title_set()
		current = 1
		beam_ref(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current, 0)
		show_dat()
		
		show_res()
		
		Call set_stat()
		
	End Sub
	
	
	''' <summary>
	''' Rebuilds the record list for the current mode. The title of record i is read at offset (i -
	''' 1) * datsize + 1, so with datsize = 100 record 3 starts at 201. In mode 1, ng_index turns
	''' each list position into a record number.
	''' </summary>
	Private Sub title_set()
		
		frm_act = 1
		cboTitle.Items.Clear()
		Dim buf As String
		If mode = 0 Then
			For i As Integer = 1 To counter
				title_fil(buf, 1, (i - 1) * datsize + 1)
				cboTitle.Items.Add(Trim(buf))
			Next 
		Else
			For i As Integer = 1 To ng_count
				title_fil(buf, 1, (ng_index(i) - 1) * datsize + 1)
				cboTitle.Items.Add(Trim(buf))
			Next 
		End If
		frm_act = 0
		
	End Sub
	
	
	''' <summary>
	''' Display slots map to datf through datf_ind: slots 0-5 are multiplied by 10 and shown as
	''' integers, slots 6-14 are shown as integers, and slots 15-17 go through num_out_32.
	''' </summary>
	Private Sub show_dat()
		
		For i As Integer = 0 To 17
			Dim aaa As String
			If i < 6 Then
				aaa = Format(10.0 * datf(datf_ind(i)), "#####0")
			ElseIf i < 15 Then 
				aaa = Format(datf(datf_ind(i)), "#####0")
			Else
				Call num_out_32(datf(datf_ind(i)), aaa)
			End If
			LabelDatf(i).Text = aaa
			txtDati(i).Value = dati(i)
		Next 
		
		Dim buf As String
		Call num_out_32(datf(37), buf)
		LabelDatf(18).Text = buf
		LabelDatf(19).Text = Format(datf(43), "##0.00")
		
		If opt(7) = 0 Then
			LabelMode.Text = "一般"
		Else
			LabelMode.Text = "片持梁"
		End If
		
		' frm_act keeps the cboTitle handler from reloading a record while the selection is set
		' here; dati(18) and dati(19) must be valid combo indexes.
		frm_act = 1
		LabelTanbu(0).Text = l_name
		LabelTanbu(1).Text = r_name
		cboBar1.SelectedIndex = dati(18)
		cboBar2.SelectedIndex = dati(19)
		cboTitle.SelectedIndex = current - 1
		frm_act = 0
		
		Call show_err()
		
	End Sub
	
	
	''' <summary>
	''' Only the lowest-numbered raised flag in err_index(0..8) is shown; e.g. if flags 1 and 5 are
	''' both set, the shear message wins.
	''' </summary>
	Private Sub show_err()
		Dim buf As String
		Dim i_err As Integer = -1
		For i As Integer = 0 To 8
			If err_index(i) > 0 Then
				i_err = i
				Exit For
			End If
		Next 
		Select Case i_err
			Case -1
				buf = "なし"
			Case 0
				buf = "曲げ耐力が不足"
			Case 1
				buf = "せん断耐力が不足"
			Case 2
				buf = "pwが規定値以下"
			Case 3
				buf = "長期曲げに対するptが規定値以下"
			Case 4
				buf = "主筋径が規定以下"
			Case 5
				buf = "ST間隔が規定値を超える"
			Case 6
				buf = "長期たわみが1/250を超える"
			Case 7
				buf = "引張鉄筋比が限界鉄筋比を超える"
			Case 8
				buf = "付着応力度が許容応力度を超える"
		End Select
		lblWarning.Text = buf
	End Sub
	
	
	''' <summary>
	''' Builds all 34 result strings and red/black flags first, then writes them to the labels in
	''' one pass. A member with ud(i) &lt; 0 keeps a blank, black cell. Each of the three members i
	''' = 0..2 owns a block of 21 resf values at i * 21, so the ML ratio of member 2 is resf(48).
	''' </summary>
	Private Sub show_res()
		Dim datbuf() As String
		ReDim datbuf(33)
		Dim errbuf() As Integer
		ReDim errbuf(33)
		
		For i As Integer = 0 To 33
			datbuf(i) = ""
			errbuf(i) = 0
		Next 
		
		For i As Integer = 0 To 2
			If ud(i) >= 0 Then
				'*** n ***
				datbuf(i) = Format(10.0 * datf(i * 10 + 2), "####0")
			End If
		Next 
		
		For i As Integer = 0 To 2
			If ud(i) >= 0 Then
				'*** ml ***
				Call num_out_22(resf(i * 21 + 6), datbuf(i + 7))
				' Ratios above 1 mean the demand exceeds the capacity, and the cell turns red.
				If resf(i * 21 + 6) > 1 Then
					errbuf(i + 7) = 1
				End If
				'*** ql ***
				If i <> 1 Then
					Call num_out_22(resf(i * 21 + 12), datbuf(13 + i \ 2))
					If resf(i * 21 + 12) > 1 Then
						errbuf(13 + i \ 2) = 1
					End If
				End If
				'*** pt/b*d ***
				Call num_out_22(100 * resf(i * 21 + 9), datbuf(i + 18))
				' The tension ratio is shown in percent and is flagged when it falls below the
				' minimum in datf(36).
				If 100.0 * resf(i * 21 + 9) < datf(36) Then
					errbuf(i + 18) = 1
				End If
				'*** tau ***
				If i <> 1 And skip_tau = 0 Then
					datbuf(i + 21) = Format(resf(i * 21 + 20), "#####0.00")
					If resf(i * 21 + 20) > 0.1 * resf(67) Then
						errbuf(i + 21) = 1
					End If
				End If
			End If
		Next 
		
		If skip_tau = 0 Then
			'*** taum ***
			For i As Integer = 0 To 1
				datbuf(24 + i) = Format(resf(68 + i), "#####0.00")
				' Average bond stress is checked against two thirds of the same allowable resf(67)
				' used for tau, scaled by 0.1 as beam_150 scales the stresses.
				If resf(68 + i) > 0.1 * resf(67) / 1.5 Then
					errbuf(24 + i) = 1
				End If
			Next 
		End If
		
		' These checks run only when opt(7) = 0, which show_dat labels as the general case rather
		' than the cantilever.
		If opt(7) = 0 Then
			'*** Qd,Qmu ***
			For i As Integer = 0 To 2
				If ud(i) >= 0 Then
					If i <> 1 Then
						' ud(i) chooses which entry of the member's resf block is shown as Qd.
						datbuf(3 + i \ 2) = Format(t_to_kn(resf(i * 21 + ud(i))), "######")
						datbuf(5 + i \ 2) = Format(t_to_kn(resf(i * 21 + 19)), "######")
					End If
					'*** pw ***
					Call num_out_22(resf(i * 21 + 7), datbuf(i + 10))
					If resf(i * 21 + 7) > 1 Then
						errbuf(i + 10) = 1
					End If
					'*** quy/qdb ***
					Call num_out_22(resf(i * 21 + 8), datbuf(i + 26))
					If resf(i * 21 + 8) > 1 Then
						errbuf(i + 26) = 1
					End If
					'*** qy/qa ***
					Call num_out_22(resf(i * 21 + 13), datbuf(i + 15))
					If resf(i * 21 + 13) > 1 Then
						errbuf(i + 15) = 1
					End If
				End If
			Next 
		End If
		
		'*** del ***
		If resf(63) > 0.01 Then
			Dim buf As String
			Call num_out_41(10 * resf(63), buf)
			datbuf(29) = buf
			If resf(64) > 0.01 Then
				datbuf(29) = datbuf(29) & " (1/" & CStr(CInt(resf(64))) & ")"
			End If
		End If
		'*** pt ***
		Call num_out_22(100 * resf(2), datbuf(30))
		'*** ptr / b * d ***
		Call num_out_22(100 * resf(44), datbuf(31))
		
		' When dati(21) = 1, pt and ptr are compared against their limit ratios resf(65) and
		' resf(66); a limit near zero is treated as absent and left blank.
		If dati(21) = 1 Then
			'*** ptc / b * d ***
			If resf(65) > 0.00001 Then
				Call num_out_22(100 * resf(65), datbuf(32))
				If resf(2) > resf(65) Then
					errbuf(30) = 1
				End If
			End If
			'*** ptcr / b * d ***
			If resf(66) > 0.00001 Then
				Call num_out_22(100 * resf(66), datbuf(33))
				If resf(44) > resf(66) Then
					errbuf(31) = 1
				End If
			End If
		End If
		
		For i As Integer = 0 To 33
			lblResf(i).Text = datbuf(i)
			If errbuf(i) = 0 Then
				lblResf(i).ForeColor = System.Drawing.Color.Black
			Else
				lblResf(i).ForeColor = System.Drawing.Color.Red
			End If
		Next 
		
		' The end labels reuse the names from LabelTanbu with the end suffix added.
		For i As Integer = 0 To 1
			lblTanbu(i).Text = LabelTanbu(i).Text & "端"
		Next 
		
		' Refreshes the inputs that beam_150 may have changed. opt(9) > 0 leaves slots 12-17 as
		' typed, and opt(9) = 2 also leaves slots 6-11; e.g. with opt(9) = 1, slot 8 is refreshed
		' and slot 13 is not.
		For i As Integer = 0 To 17
			If i >= 12 And opt(9) > 0 Then
			ElseIf i >= 6 And opt(9) = 2 Then 
			Else
				txtDati(i).Value = dati(i)
			End If
		Next 
		
		Call show_err()
		
	End Sub
	
	
	''' <summary>
	''' Turns off Previous at the first record and Next at the last, both when there is only one
	''' record, and counts against counter or ng_count depending on mode.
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
	
	
	''' <summary>
	''' CInt rounds each control value to an integer before it is stored in dati.
	''' </summary>
	Private Sub get_val()
		
		For i As Integer = 0 To 17
			dati(i) = CInt(txtDati(i).Value)
		Next 
		dati(18) = cboBar1.SelectedIndex
		dati(19) = cboBar2.SelectedIndex
		
	End Sub
	
	
	''' <summary>
	''' beam_170 is given the edited current record first; current moves back only when both calls
	''' return 1, otherwise the screen stays as it was. Previous is disabled at current = 1.
	''' </summary>
	Private Sub show_before()
		
		Call get_val()
		Dim i_err As Integer = beam_170(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current)
		If i_err = 1 Then
			i_err = beam_ref(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current - 1, 0)
			If i_err = 1 Then
				current = current - 1
				Call show_dat()
				
				Call show_res()
				
				Call set_stat()
			End If
		End If
		
	End Sub
	
	
	Private Sub show_next()
		
		Call get_val()
		Dim i_err As Integer = beam_170(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current)
		If i_err = 1 Then
			i_err = beam_ref(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current + 1, 0)
			If i_err = 1 Then
				current = current + 1
				Call show_dat()
				
				Call show_res()
				
				Call set_stat()
			End If
		End If
		
	End Sub
	
	
	''' <summary>
	''' Both counters are set to 1 so that PrintPage starts again from the first page; the on-screen
	''' record goes to beam_170 before printing.
	''' </summary>
	Private Sub print_begin()
		
		PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings
		If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			Call get_val()
			beam_170(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current)
			pr_page_count = 1
			pr_data_count = 1
			PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
			PrintDocument1.DocumentName = job_name
			PrintDocument1.Print()
		End If
		
	End Sub
	
	
	''' <summary>
	''' The preview uses the same PrintDocument1 and counters; confirming it calls print_begin,
	''' which shows the print dialog and resets the counters again.
	''' </summary>
	Private Sub preview_begin()
		
		Dim frmDlg As frmPreview = New frmPreview
		Call get_val()
		beam_170(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current)
		pr_page_count = 1
		pr_data_count = 1
		PrintDocument1.DocumentName = job_name
		frmDlg.PrintPreviewControl1.Document = PrintDocument1
		If frmDlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			Call print_begin()
		End If
		frmDlg.Dispose()
		
	End Sub
	
	
	''' <summary>
	''' This guard also stops the nested call raised at the no-NG reset below, because mode is still
	''' 0 at that point.
	''' </summary>
	Private Sub cboMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMode.SelectedIndexChanged
		
		If cboMode.SelectedIndex = mode Then
			Exit Sub
		End If
		
		Call get_val()
		beam_170(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current)
		
		If cboMode.SelectedIndex = 1 Then
			'*** ng_only ***
			ng_count = 0
			' Loads every record in turn to read its err_index flags, which overwrites the shared
			' arrays, so a record is loaded again afterwards before anything is shown.
			For i As Integer = 1 To counter
				beam_ref(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, i, 0)
				Dim count As Integer = 0
				For j As Integer = 0 To 9
					If err_index(j) > 0 Then
						count = count + 1
					End If
				Next 
				If count > 0 Then
					ng_count = ng_count + 1
					ng_index(ng_count) = i
				End If
			Next 
			
			If ng_count = 0 Then
				beam_ref(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current, 0)
				MsgBox("NG部材はありません", MsgBoxStyle.Information, job_name)
				cboMode.SelectedIndex = 0
				Exit Sub
			End If
			
			mode = 1
			Call title_set()
			current = 1
			beam_ref(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current, 0)
			Call show_dat()
			
			Call show_res()
			
		Else
			'*** all ***
			mode = 0
			Call title_set()
			current = 1
			beam_ref(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current, 0)
			Call show_dat()
			
			Call show_res()
		End If
		
		Call set_stat()
		
	End Sub
	
	
	''' <summary>
	''' The list index is zero-based and record numbers start at 1; if loading fails, the selection
	''' goes back to the current record.
	''' </summary>
	Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTitle.SelectedIndexChanged
		
		If frm_act = 1 Then
			Exit Sub
		End If
		
		Call get_val()
		beam_170(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, current)
		Dim idx As Integer = cboTitle.SelectedIndex + 1
		Dim i_err As Integer = beam_ref(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, idx, 0)
		If i_err = 1 Then
			current = idx
			Call show_dat()
			
			Call show_res()
		Else
			cboTitle.SelectedIndex = current - 1
		End If
		Call set_stat()
		
	End Sub
	
	
	''' <summary>
	''' Recalculates the shown record in place; the results are shown only when beam_150 returns 1.
	''' </summary>
	Private Sub btnCalc0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalc0.Click
		
		Call get_val()
		Dim i_err As Integer = beam_150(datf, dati, resf, opt, ud, kei_mat)
		If i_err = 1 Then
			Call show_res()
		End If
		
	End Sub
	
	
	Private Sub btnCalc1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalc1.Click
		
		Call get_val()
		
		' Keeps only the slots where i Mod 6 = 4 (4, 10 and 16) and zeroes the others before
		' calculating; show_res then writes the zeros back to the controls, subject to opt(9).
		For i As Integer = 0 To 17
			If ((i Mod 6) <> 4) Then
				dati(i) = 0
			End If
		Next 
		
		Dim i_err As Integer = beam_150(datf, dati, resf, opt, ud, kei_mat)
		If i_err = 1 Then
			Call show_res()
		End If
		
	End Sub
	
	
	Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
		Dim Index As Short = ToolBar1.Buttons.IndexOf(e.Button)
		Select Case Index
			Case 0 '印刷
				Call print_begin()
			Case 1 '印刷プレビュー
				Call preview_begin()
		End Select
	End Sub
	
	
	Private Sub ToolBar2_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles ToolBar2.ButtonClick
		Dim Index As Short = ToolBar2.Buttons.IndexOf(e.Button)
		Select Case Index
			Case 0 '前へ
				Call show_before()
			Case 1 '次へ
				Call show_next()
			Case 2 '終了
				Me.Close()
		End Select
	End Sub
	
	
	
	''' <summary>
	''' The dialog gets datf(0) and datf(1) times 10 in svf1; on OK, slots 0, 2 and 4 take svf1(0)
	''' and slots 1, 3 and 5 take svf1(1), scaled by 0.1, e.g. 350 gives 35.
	''' </summary>
	Private Sub btnSection_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSection.Click
		
		Dim frmDlg As frmSection = New frmSection
		job_flg = 0
		svf1(0) = 10 * datf(0)
		svf1(1) = 10 * datf(1)
		If frmDlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
			For i As Integer = 0 To 5
				datf(datf_ind(i)) = 0.1 * svf1(i Mod 2)
			Next 
			Call show_dat()
		End If
		frmDlg.Dispose()
		
	End Sub
	
	
	''' <summary>
	''' The counters drive the paging: a zero counter means the job has ended. The first page sets
	''' the page layout, and if pr_xn or pr_yn is zero after that, printing stops. beam_180 returns
	''' 0 when nothing is left; otherwise the page counters are advanced and another page is
	''' requested.
	''' </summary>
	Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
		
		If pr_page_count = 0 Or pr_data_count = 0 Then
			Exit Sub
		End If
		'************************
		'*** set page bounds ***
		'************************
		If pr_page_count = 1 Then
			Call pr_init(e.Graphics, e.PageBounds.Width, e.PageBounds.Height)
			If pr_xn = 0 Or pr_yn = 0 Then
				pr_page_count = 0
				pr_data_count = 0
				e.HasMorePages = False
				Exit Sub
			End If
		End If
		'******************
		'*** print body ***
		'******************
		pr_data_count = beam_180(e.Graphics)
		If pr_data_count = 0 Then
			pr_page_count = 0
			e.HasMorePages = False
		Else
			pr_page_count = pr_page_count + 1
			max_page = max_page + 1
			e.HasMorePages = True
		End If
	End Sub
	
End Class
