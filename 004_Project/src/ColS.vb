' Imports steel column members from a text export, checks each one's axial, bending and shear
' stresses against allowable stresses, and keeps the results as fixed-size binary records in a
' work file opened as file number 1. Main picks the run mode from calc_stat: import only, or open
' an existing work file for the form frmMain, or import from a fixed test file, or reopen a fixed
' work file. col_import parses the text and hands each member to col_170, which runs col_150 and
' writes the record. col_ref reads a record back in the same field order, and col_180 with col_181
' pages through the records and draws them. memb_index and err_index are module state that pass
' between these steps.
Option Strict Off
Option Explicit On
Module ColS
	'
	'   柱算定モジュール ( ver.150 )
	'
	Public stl_f(8) As Single
	''' <summary>
	''' Allowable base stress used in place of stl_f when the governing plate thickness exceeds 40;
	''' both arrays are indexed by the material index stl_mat.
	''' </summary>
	Public stl_40(8) As Single
	Public blt_r(4) As Single
	Public c0(5) As Single
	Public stl_c(8) As String
	Public blt_c(4) As String
	Public htb_c(2) As String
	''' <summary>
	''' Five integers per member, read from the import file and written to and read from each record
	''' as 16-bit values.
	''' </summary>
	Public memb_index(4) As Integer
	''' <summary>
	''' Ten slots go into every record; col_150 only fills slots 0 and 1, with its counts of bending
	''' and shear checks that exceed 1.0.
	''' </summary>
	Public err_index(9) As Integer
	Public stl_mat As Integer
	Public blt_n As Integer
	Public htb_mat As Integer
	Public blt_d As Integer
	Public blt_p As Integer
	Public blt_h As Single
	Public delta As Single
	''' <summary>
	''' Set to 1 only while col_import is running and back to 0 when it finishes.
	''' </summary>
	Public import As Integer
	Public con_use As Single
	Public con_mat As Integer
	''' <summary>
	''' Used both as the resf index of the base allowable stress and as an error code passed to
	''' err_100.
	''' </summary>
	Public Const MAX_RESF As Integer = 28
	Public Const MAX_DATF As Integer = 58
	''' <summary>
	''' datf1 has Dn + 1 = 70 entries, dati has Sn + 1 = 20 and resf has Rn + 1 = 50; the record
	''' reader and writer loop over exactly these bounds.
	''' </summary>
	Public Const Dn As Integer = 69
	Public Const Sn As Integer = 19
	Public Const Rn As Integer = 49
	''' <summary>
	''' Record length in bytes: the fields after the title take 10 + 20 + 2 + 280 + 32 + 40 + 10 +
	''' 200 + 6 = 600 bytes, and the title gets the rest.
	''' </summary>
	Public Const DATA_BYTE As Integer = 622
	''' <summary>
	''' Tolerance used for every zero test and lower limit on lengths, sizes and ratios.
	''' </summary>
	Public Const EP As Single = 0.001!
	'
	Sub Main()
		'
		Dim l_winame As String
		Dim work As Integer
		'
		work = set_env()
		If work < 0 Then
			MsgBox("ファイル情報に誤りがあります (" & CStr(work) & ") ", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "致命的エラー")
			Windows.Forms.Application.Exit()
			Exit Sub
		End If
		'
		ext_def()
		'
		If calc_stat = 0 Then
			FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
			' The file is made Count records long first, so that a member the import rejects, the
			' last one too, keeps a blank slot for the viewer.
			If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
			' counter is replaced by the number of members col_import actually processed, the
			' rejected member included.
			counter = col_import()
		ElseIf calc_stat = 1 Then
			'
			l_winame = System.Diagnostics.Process.GetCurrentProcess.ProcessName
			' In mode 1 a second running copy of this process exits at once, so it cannot share
			' the work file.
			If System.Diagnostics.Process.GetProcessesByName(l_winame).Length > 1 Then
				Windows.Forms.Application.Exit()
				Exit Sub
			End If
			'
			FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
		ElseIf calc_stat = 2 Then
			FilExp = "c:\temp\ble38132-1.txt"
			FilWrk = "c:\temp\col1.wrk"
			' The old work file is deleted first so that no record from an earlier run survives
			' past the new ones.
			If System.IO.File.Exists(FilWrk) Then System.IO.File.Delete(FilWrk)
			FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
			counter = col_import()
		ElseIf calc_stat = 3 Then
			FilWrk = "c:\temp\col1.wrk"
			FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
			' The +10 lets a file up to 10 bytes short still count its last record.
			counter = (FileLen(FilWrk) + 10) \ datsize
		End If
		'
		If calc_stat > 0 Then
			Windows.Forms.Application.EnableVisualStyles()
			System.Windows.Forms.Application.DoEvents()
			System.Windows.Forms.Application.Run(New frmMain)
		End If
		'
		FileClose(1)
		' In mode 1 the work file only lives for the length of the session.
		If calc_stat = 1 Then System.IO.File.Delete(FilWrk)
		'
	End Sub
	Sub ext_def()
		'
		stl_def()
		stl_def_add()
		' datsize must be set here, before any record offset is computed from it.
		datsize = DATA_BYTE
		new_fb = 1
		pr_xw = 93
		pr_yw = 20
		'
	End Sub
	Function col_import() As Integer
		'
		Dim work1 As String
		Dim title As String
		Dim i As Integer
		Dim datf1(Dn) As Single
		Dim datf2(7) As Single
		Dim opt(19) As Integer
		Dim resf1(Rn) As Single
		Dim option20(4) As Integer
		Dim work2(14) As Single
		Dim work3(14) As Single
		Dim work4(14) As Single
		Dim work5 As Integer
		Dim n_top As Integer
		Dim n_base As Integer
		Dim n_big As Integer
		Dim n_big_w As Integer
		Dim n_base_w As Integer
		Dim shape As Integer
		Dim box As Integer
		Dim count As Integer
		'
		For i = 0 To Dn : datf1(i) = 0.0# : Next i
		For i = 0 To 7 : datf2(i) = 0.0# : Next : For i = 0 To Sn : opt(i) = 0 : Next
		For i = 0 To 4 : option20(i) = 0 : Next : For i = 0 To Rn : resf1(i) = 0.0# : Next
		'
		FileOpen(2, FilExp, OpenMode.Input)
		'
		work1 = LineInput(2)
		' The header line gives the member-wide material indexes; adding 0.1 before CInt makes a
		' value such as 2.5 round to 3 rather than to the even 2.
		txt_to_val(work1, work2, work5, 4)
		n_big = CInt(work2(0) + 0.1)
		n_base = CInt(work2(4) + 0.1)
		n_top = CInt(work2(1) + 0.1)
		' opt(7) becomes 1 when n_top is 0 and 0 when n_top is 1; col_150 uses a nonzero opt(7) to
		' recompute the section modulus from the flanges alone.
		opt(7) = (n_top + 1) Mod 2
		'
		work1 = LineInput(2)
		txt_to_val(work1, work2, work5, 2)
		datf1(20) = work2(0)
		datf1(21) = work2(1)
		'
		box = CInt(work2(2) + 0.1)
		import = 1
		count = 0
		Do Until EOF(2)
			'
			title = LineInput(2)
			work1 = LineInput(2)
			txt_to_val(work1, work2, work5, 4)
			For i = 0 To 4
				' Each member is six text lines followed by four direction lines; a shorter file
				' makes LineInput fail partway through a member.
				memb_index(i) = CInt(work2(i) + 0.1)
			Next
			'
			work1 = LineInput(2)
			txt_to_val(work1, work2, work5, 12)
			' Column 0 of the size line is the section kind: below 2 is a built-up section, 2 a
			' rectangular tube, anything higher a pipe.
			shape = CInt(Int(work2(0)))
			n_big_w = n_big : n_base_w = n_base
			If work2(9) > 0.1 Then
				n_big_w = CInt(work2(9) + 0.1)
				' A per-member material in column 9 or 10 replaces the header value and is taken
				' one lower, so an entry of 3 gives index 2.
				n_big_w = n_big_w - 1
			End If
			If work2(10) > 0.1 Then
				n_base_w = CInt(work2(10) + 0.1)
				n_base_w = n_base_w - 1
			End If
			' opt(0) becomes dati(0) in col_150: 7 is mapped to shape 0, 4 to 13 and 5 to 14;
			' option20(0) becomes the material index there.
			If shape < 2 Then
				opt(0) = 7
				For i = 0 To 4 : datf2(i) = work2(i + 1) : Next
				opt(1) = shape
				option20(0) = n_base_w
			Else
				If shape = 2 Then
					opt(0) = 4
					For i = 0 To 3 : datf2(i) = work2(i + 1) : Next
				Else
					opt(0) = 5
					For i = 0 To 1 : datf2(i) = work2(i + 1) : Next
				End If
				option20(0) = n_big_w
			End If
			'
			work1 = LineInput(2)
			txt_to_val(work1, work3, work5, 14)
			work1 = LineInput(2)
			txt_to_val(work1, work4, work5, 14)
			If box = 0 Then
				datf1(66) = work2(6) : datf1(67) = work2(7)
			Else
				datf1(66) = work2(11) : datf1(67) = work2(12)
			End If
			' The stored length is the column length scaled by a percentage, e.g. 350 with a
			' factor of 80 gives 280; col_181 prints these as lkx and lky.
			datf1(0) = datf1(66) * work3(0) / 100.0#
			datf1(1) = datf1(67) * work4(0) / 100.0#
			If shape < 2 Then datf1(2) = work2(8)
			datf1(3) = work3(1)
			datf1(4) = work3(2)
			' The fourth and fifth input values trade places and the fifth changes sign; each
			' direction line below gets the same treatment.
			datf1(5) = -work3(4)
			datf1(6) = work3(3)
			datf1(7) = work3(5)
			datf1(8) = work3(6)
			datf1(9) = work4(2)
			datf1(10) = -work4(4)
			datf1(11) = work4(3)
			datf1(12) = work4(5)
			datf1(13) = work4(6)
			'
			work1 = LineInput(2)
			txt_to_val(work1, work2, work5, 7)
			' Eight flags go into opt(9) to opt(16).
			For i = 0 To 7
				opt(9 + i) = CInt(work2(i))
			Next
			'
			For i = 0 To 3
				work1 = LineInput(2)
				txt_to_val(work1, work2, work5, 10)
				' Each of the four load directions takes an 11-value block: block i starts at 22 +
				' 11 * i, so the blocks fill datf1(22) to datf1(65).
				datf1(22 + 11 * i) = work2(0)
				datf1(22 + 11 * i + 1) = work2(1)
				datf1(22 + 11 * i + 2) = -work2(3)
				datf1(22 + 11 * i + 3) = work2(2)
				datf1(22 + 11 * i + 4) = work2(4)
				datf1(22 + 11 * i + 5) = work2(5)
				datf1(22 + 11 * i + 6) = work2(6)
				datf1(22 + 11 * i + 7) = -work2(8)
				datf1(22 + 11 * i + 8) = work2(7)
				datf1(22 + 11 * i + 9) = work2(9)
				datf1(22 + 11 * i + 10) = work2(10)
			Next
			'
			count = count + 1
			' The count is raised before the check, so a member that col_150 rejects is still
			' counted and the import stops at it.
			If col_170(datf1, datf2, opt, option20, resf1, title, count) = 0 Then Exit Do
			'
		Loop
		'
		FileClose(2)
		import = 0
		Return count
		'
	End Function
	Function col_170(ByVal datf1() As Single, ByVal datf2() As Single, ByVal dati() As Integer, ByVal opt() As Integer, ByVal resf1() As Single, ByVal title As String, ByVal n As Integer) As Integer
		'
		Dim work3 As Byte = 0
		Dim ptr As Integer
		Dim i As Integer
		Dim work_i As Short
		Dim w As Integer
		'
		w = col_150(datf1, datf2, dati, opt, resf1)
		If w = 0 Then
			Return 0
		Else
			If mode = 0 Then
				' Records are 1-based slots: member n starts at byte (n - 1) * datsize + 1, e.g.
				' member 3 at 1245 when datsize is 622.
				ptr = (n - 1) * datsize + 1
			Else
				ptr = (ng_index(n) - 1) * datsize + 1
			End If
			Call title_fil(title, 0, ptr)
			For i = 0 To 4
				work_i = memb_index(i)
				FilePut(1, work_i)
			Next
			For i = 0 To 9
				work_i = err_index(i)
				FilePut(1, work_i)
			Next
			' A section code is written as an extra field (1 for tube, 2 for pipe, 0 otherwise);
			' col_ref reads it and discards it.
			If dati(0) = 4 Then
				work_i = 1
			ElseIf dati(0) = 5 Then
				work_i = 2
			Else
				work_i = 0
			End If
			FilePut(1, work_i)
			' Singles take 4 bytes and the Short copies 2, so the field order here must match
			' col_ref exactly.
			For i = 0 To Dn : FilePut(1, datf1(i)) : Next
			For i = 0 To 7 : FilePut(1, datf2(i)) : Next
			For i = 0 To Sn
				work_i = dati(i) : FilePut(1, work_i)
			Next
			For i = 0 To 4
				work_i = opt(i) : FilePut(1, work_i)
			Next
			For i = 0 To Rn : FilePut(1, resf1(i)) : Next
			' Six zero bytes pad the record to its full length.
			For i = 1 To 6 : FilePut(1, work3) : Next
			Return 1
		End If
		'
	End Function
	Function col_ref(ByRef datf1() As Single, ByRef datf2() As Single, _
		 ByRef dati() As Integer, ByRef opt() As Integer, ByRef resf1() As Single, _
		 ByRef title As String, ByVal n As Integer, Optional ByVal nPrn As Integer = 0) As Integer
		'
		Dim ptr As Integer
		Dim work_i As Short
		Dim i As Integer
		Dim work3 As Byte
		'
		If mode = 0 Or nPrn = 1 Then
			ptr = (n - 1) * datsize + 1
		Else
			ptr = (ng_index(n) - 1) * datsize + 1
		End If
		Call title_fil(title, 1, ptr)
		For i = 0 To 4
			FileGet(1, work_i)
			memb_index(i) = work_i
		Next
		For i = 0 To 9
			FileGet(1, work_i)
			err_index(i) = work_i
		Next
		' This value is the section code written by col_170; it is overwritten by the next read
		' and not kept.
		FileGet(1, work_i)
		For i = 0 To Dn : FileGet(1, datf1(i)) : Next
		For i = 0 To 7 : FileGet(1, datf2(i)) : Next
		For i = 0 To Sn : FileGet(1, work_i) : dati(i) = work_i : Next
		For i = 0 To 4 : FileGet(1, work_i) : opt(i) = work_i : Next
		For i = 0 To Rn : FileGet(1, resf1(i)) : Next
		For i = 1 To 6 : FileGet(1, work3) : Next
		Return 1
		'
	End Function
	Function col_150(ByRef datf10() As Single, ByRef datf2() As Single, _
		 ByRef dati() As Integer, ByRef opt() As Integer, ByRef resf() As Single) As Integer
		'
		Dim f_ai(6) As Single
		Dim Rate As Single
		Dim fc As Single
		Dim datf1(69) As Single
		Dim m_stl_f(4) As Single
		Dim aj(4, 1, 6) As Single
		Dim sng_tmp1 As Single
		Dim sng_tmp2 As Single
		Dim shape As Integer
		Dim i_mstl_B As Single
		Dim i_mstl_t As Single
		Dim ai As Integer
		Dim joint1 As Integer
		Dim err_k As Integer
		Dim Mf As Single
		Dim ratio_j As Single
		Dim ratio_x As Single
		Dim sngE(2) As Single
		Dim i As Integer
		Dim k As Integer
		Dim l As Integer
		Dim ans_m As Single
		Dim ans_n As Single
		'
		col_150 = 0
		' Unit conversion through kn_to_t is applied only to indexes 3 to 13 and 22 to 65, the
		' force values; lengths and factors keep their input values.
		For i = 0 To Dn : datf1(i) = datf10(i) : Next
		For i = 3 To 13 : datf1(i) = kn_to_t(datf1(i)) : Next : For i = 22 To 65 : datf1(i) = kn_to_t(datf1(i)) : Next
		' Sn is also used here as an index: datf1(19) is scaled by 10.
		datf1(Sn) = 10.0# * datf1(Sn)
		stl_mat = opt(0)
		err_k = 0
		' Codes 0 to 3 are used as they are; any code above 7, or 6, becomes shape 8.
		If dati(0) < 4 Then
			shape = dati(0)
		ElseIf dati(0) = 4 Then
			shape = 13 : ' 角形
		ElseIf dati(0) = 5 Then
			shape = 14 : ' 円形
		ElseIf dati(0) = 7 Then
			shape = 0 : ' H形
		Else
			shape = 8 : ' I形
		End If
		'
		If datf1(0) < EP Or datf1(1) < EP Then Call err_300("部材長") : Exit Function
		If datf1(20) < EP Then Call err_300("溶接の有効強度") : Exit Function
		'
		If shape <= 2 Or shape = 8 Then
			For i = 0 To 4 : m_stl_f(i) = datf2(i) : Next
		Else
			For i = 0 To 4
				m_stl_f(i) = datf2(i)
				' Tube and pipe sizes fail on a near-zero first or second dimension; shape 3 also
				' needs the third and fourth.
				If shape = 3 And i < 4 And m_stl_f(i) < EP Then
					err_k = 2
				ElseIf i < 2 And m_stl_f(i) < EP Then
					err_k = 2
				End If
			Next
		End If
		'
		If err_k = 0 Then
			If shape <= 2 Or shape = 8 Then
				Call hp_ai(m_stl_f, f_ai)
			ElseIf shape = 3 Then
				Call bh_ai(m_stl_f, f_ai)
			ElseIf shape = 13 Then
				' Tube width must exceed twice the thickness, e.g. 200 with thickness 9 passes
				' since 200 is not below 18.001.
				If m_stl_f(0) < (2.0# * m_stl_f(2)) + EP Then
					Call err_100(27, 0)
					Exit Function
				End If
				' A fourth dimension, when given, must be larger than the thickness in the third
				' dimension.
				If m_stl_f(3) > EP And m_stl_f(3) < m_stl_f(2) + EP Then
					Call err_100(MAX_RESF, 0)
					Exit Function
				End If
				Call bx_ai(m_stl_f, f_ai)
			ElseIf shape = 14 Then
				' Pipe diameter must exceed twice the wall thickness, as the error message names.
				If m_stl_f(0) < (2.0# * m_stl_f(1)) + EP Then
					Call err_400("直径", "板厚")
					Exit Function
				End If
				Call pi_ai(m_stl_f, f_ai)
			End If
		End If
		'
		If err_k > 0 Then
			If err_k = 1 Then
				Call err_200("部材を指定して下さい", 0)
			Else
				Call err_300("部材サイズ")
			End If
			Exit Function
		End If
		'
		' 剛性マトリックス入力
		'
		aj(0, 0, 0) = datf1(3)
		aj(0, 1, 0) = datf1(3)
		For ai = 0 To 1
			For joint1 = 0 To 4
				' Slots 1 to 5 take five values per axis: axis 0 from datf1(4) to datf1(8) and
				' axis 1 from datf1(9) to datf1(13).
				aj(0, ai, joint1 + 1) = datf1(4 + 5 * ai + joint1)
			Next
		Next
		For k = 0 To 3
			aj(k + 1, 0, 0) = datf1(22 + 11 * k)
			aj(k + 1, 1, 0) = datf1(22 + 11 * k)
			For ai = 0 To 1
				For joint1 = 0 To 4
					' Direction k uses datf1(23 + 11k) to datf1(27 + 11k) for axis 0 and the next
					' five for axis 1.
					aj(k + 1, ai, joint1 + 1) = datf1(23 + 11 * k + 5 * ai + joint1)
				Next
			Next
		Next
		'
		' 軸力の許容応力計算
		'
		Rate = stl_f(stl_mat) / 1.5#
		If (shape = 3 Or dati(0) = 7) And m_stl_f(3) > 40.0# Then
			Rate = stl_40(stl_mat) / 1.5# : ' tf>40
		ElseIf shape = 13 And m_stl_f(2) > 40.0# Then
			Rate = stl_40(stl_mat) / 1.5# : ' tf>40
		ElseIf shape = 14 And m_stl_f(1) > 40.0# Then
			Rate = stl_40(stl_mat) / 1.5# : ' tf>40
		End If
		If dati(1) = 0 Or shape >= 13 Then
			ans_m = 100.0# * datf1(0)
			ans_n = 100.0# * datf1(1)
		Else
			ans_n = 100.0# * datf1(0)
			ans_m = 100.0# * datf1(1)
		End If
		If shape <> 8 Then
			Call stl_fc1(shape, f_ai, m_stl_f(3), ans_m, ans_n, fc, sngE)
		Else
			' Shape is 8 in this branch, so the test comes down to dati(2) and datf1(19).
			If shape <= 3 Or dati(2) = 0 Or datf1(Sn) < EP Then
				sng_tmp1 = 0.1# * dati(5)
				sng_tmp2 = 0.1# * dati(6)
				Call stl_fc2(shape, f_ai, ans_m, ans_n, sng_tmp1, sng_tmp2, fc, sngE)
			Else
				fc = Rate
			End If
		End If
		' resf(38) and resf(39) are stored from sngE before the buckling loop reuses sngE as
		' scratch space.
		resf(MAX_RESF) = 1.5# * Rate
		resf(29) = 1.5# * fc
		If dati(1) = 0 Or shape >= 13 Then
			resf(38) = sngE(0)
			resf(39) = sngE(1)
		Else
			resf(38) = sngE(1)
			resf(39) = sngE(0)
		End If
		' Every case and axis starts with the base stress as its allowable bending stress; only
		' the buckling loop below lowers it.
		For ai = 0 To 4
			For joint1 = 0 To 1
				aj(ai, joint1, 6) = resf(MAX_RESF)
			Next
		Next
		' Only the strong axis, joint1 = dati(1), of non-tube sections with a positive datf1(2)
		' gets a reduced value.
		If shape < 13 And datf1(2) > EP Then
			For joint1 = 0 To 1
				If joint1 = dati(1) Then
					For ai = 1 To 4
						sng_tmp1 = aj(0, joint1, 1) + aj(ai, joint1, 1)
						sng_tmp2 = aj(0, joint1, 2) + aj(ai, joint1, 2)
						ratio_j = 0.0#
						If Math.Abs(sng_tmp1) < EP And Math.Abs(sng_tmp2) < EP Then
							sngE(0) = 1.0!
						Else
							' The ratio is the smaller moment over the larger, signs kept, so it
							' lies between -1 and 1.
							If Math.Abs(sng_tmp1) < Math.Abs(sng_tmp2) Then
								sng_tmp1 = sng_tmp1 / sng_tmp2
							Else
								sng_tmp1 = sng_tmp2 / sng_tmp1
							End If
							' Example: ratio 0.5 gives 1.75 - 0.525 + 0.075 = 1.3; ratio -0.5
							' gives 2.35, clipped to 2.3; two near-zero moments give 1.0 with
							' ratio 0.
							sngE(0) = 1.75# - (1.05# * sng_tmp1) + (0.3# * sng_tmp1 * sng_tmp1)
							If sngE(0) > 2.3# Then
								sngE(0) = 2.3!
							ElseIf sngE(0) < 1.0# Then
								sngE(0) = 1.0!
							End If
							ratio_j = sng_tmp1
						End If
						' stl_fb returns its stress in sngE(1), which is stored times 1.5 as this
						' case's allowable bending stress.
						Call stl_fb(shape, m_stl_f, f_ai, 100.0# * datf1(2), 0.0!, sngE(0), sngE(1), ratio_j)
						aj(ai, joint1, 6) = 1.5# * sngE(1)
					Next
				End If
			Next
		End If
		'
		' 断面性能の計算
		'
		If shape <= 3 Then
			' The flange-only value is dim1 * (H^3 - h^3) / 12 with Z = 2I / H; e.g. dims 400, 200
			' and 13 give H = 40, h = 37.4 and Z of about 973.9.
			If dati(7) <> 0 Then
				i_mstl_B = 0.1# * m_stl_f(0)
				i_mstl_t = 0.1# * (m_stl_f(0) - (2.0# * m_stl_f(3)))
				sng_tmp1 = 0.1# * m_stl_f(1)
				sng_tmp2 = sng_tmp1 * (i_mstl_B * i_mstl_B * i_mstl_B - i_mstl_t * i_mstl_t * i_mstl_t) / 12.0#
				f_ai(3) = 2.0# * sng_tmp2 / i_mstl_B
			ElseIf datf1(21) < 1.0# - EP Then
				i_mstl_t = 0.1# * (m_stl_f(0) - (2.0# * m_stl_f(3)))
				i_mstl_B = 0.1# * (1.0# - datf1(21)) * m_stl_f(2)
				f_ai(3) = f_ai(3) - (i_mstl_B * i_mstl_t * i_mstl_t / 6.0#)
			End If
		ElseIf shape = 8 Then
			' Shape 8 doubles the single section: area and moduli double, and the second moment
			' adds the area times the square of half the gap dati(5) / 10 plus f_ai(5).
			i_mstl_t = 0.1# * dati(5)
			i_mstl_B = (i_mstl_t / 2.0#) + f_ai(5)
			f_ai(2) = 2.0# * (f_ai(2) + (i_mstl_B * i_mstl_B * f_ai(0)))
			f_ai(4) = f_ai(2) / ((0.1# * m_stl_f(1)) + (i_mstl_t / 2.0#))
			f_ai(0) = 2.0# * f_ai(0)
			f_ai(1) = 2.0# * f_ai(1)
			f_ai(3) = 2.0# * f_ai(3)
		End If
		resf(40) = f_ai(0)
		' resf(41) and resf(42) are printed as Zex and Zey, so they swap with the strong axis like
		' the lengths.
		If dati(1) = 0 Or shape >= 13 Then
			resf(41) = f_ai(3)
			resf(42) = f_ai(4)
		Else
			resf(41) = f_ai(4)
			resf(42) = f_ai(3)
		End If
		'
		' 応力度の検定
		'
		Rate = resf(MAX_RESF) : fc = resf(29)
		For joint1 = 1 To 4
			For ai = 0 To 1
				If ai = 0 Then
					l = 1
				Else
					l = 0
				End If
				' The long-term load plus direction joint1 gives the axial stress; a positive
				' value is checked as compression against fc.
				sng_tmp1 = (aj(0, ai, 0) + aj(joint1, ai, 0)) / resf(40)
				For k = 0 To 2
					sng_tmp2 = 100.0# * Math.Abs(aj(0, ai, k + 1) + aj(joint1, ai, k + 1)) / resf(41 + ai)
					ratio_x = 100.0# * Math.Abs(aj(0, l, k + 1) + aj(joint1, l, k + 1)) / resf(41 + l)
					' The ratio is the larger of two combinations: compression gives stress/fc
					' plus bending over each axis's allowable, or (N - both bending) / base.
					If sng_tmp1 > EP Then
						ratio_j = (sng_tmp1 / fc) + (sng_tmp2 / (aj(joint1, ai, 6))) + (ratio_x / aj(joint1, l, 6))
						Mf = (sng_tmp1 / Rate) - (sng_tmp2 / Rate) - (ratio_x / Rate)
						If Mf > ratio_j Then ratio_j = Mf
						resf((joint1 - 1) * 7 + k) = ratio_j
					Else
						' In tension the axial stress is checked against the base stress with the
						' bending added; the other combination uses the reduced bending
						' allowables.
						ratio_j = (-sng_tmp1 / Rate) + (sng_tmp2 / Rate) + (ratio_x / Rate)
						Mf = (sng_tmp1 / (aj(joint1, ai, 6))) + (sng_tmp2 / (aj(joint1, ai, 6))) + (ratio_x / aj(joint1, l, 6))
						If Mf > ratio_j Then ratio_j = Mf
						resf((joint1 - 1) * 7 + k) = ratio_j
					End If
				Next
			Next
		Next
		'
		If shape <= 3 Then
			' Shear areas: for built-up shapes the web strip scaled by datf1(21) and 0.04/3 of the
			' flange product; tubes and pipes use half the total area on each axis.
			sngE(0) = 0.01# * m_stl_f(2) * (m_stl_f(0) - (2.0# * m_stl_f(3))) * datf1(21)
			sngE(1) = 0.04# * m_stl_f(1) * m_stl_f(3) / 3.0#
		ElseIf shape = 8 Then
			sngE(0) = 0.02# * m_stl_f(3) * (m_stl_f(0) - (2.0# * m_stl_f(3)))
			sngE(1) = 0.04# * m_stl_f(1) * m_stl_f(3) / 3.0#
		Else
			sngE(0) = f_ai(0) / 2.0#
			sngE(1) = sngE(0)
		End If
		If dati(1) = 1 Then
			sng_tmp1 = sngE(0)
			sngE(0) = sngE(1)
			sngE(1) = sng_tmp1
		End If
		' The allowable shear stress is the base stress over the square root of 3.
		ratio_j = resf(MAX_RESF) / 1.73205#
		For joint1 = 1 To 4
			For k = 0 To 1
				sng_tmp1 = aj(0, 0, k + 4) + aj(joint1, 0, k + 4)
				sng_tmp2 = aj(0, 1, k + 4) + aj(joint1, 1, k + 4)
				' Slots 4 and 5 give the shear ratios: k = 0 fills resf(3) and resf(4), k = 1
				' fills resf(5) and resf(6) within each seven-value block.
				resf(3 + (joint1 - 1) * 7 + 2 * k) = Math.Abs(sng_tmp1 / ratio_j / sngE(0))
				resf(4 + (joint1 - 1) * 7 + 2 * k) = Math.Abs(sng_tmp2 / ratio_j / sngE(1))
			Next
		Next
		'
		For joint1 = 0 To 3
			For ai = 0 To 1
				' resf(30) to resf(37) keep each direction's allowable bending stress per axis for
				' printing.
				resf(30 + (2 * joint1) + ai) = aj(joint1 + 1, ai, 6)
			Next
		Next
		err_index(0) = 0 : err_index(1) = 0
		For joint1 = 0 To 3
			For k = 0 To 2
				' Within each seven-value block, slots 0 to 2 are counted in err_index(0) and
				' slots 3 to 6 in err_index(1).
				If resf((7 * joint1) + k) > 1.0# Then err_index(0) = (err_index(0) + 1)
			Next
			For k = 3 To 6
				If resf((7 * joint1) + k) > 1.0# Then err_index(1) = (err_index(1) + 1)
			Next
		Next
		col_150 = 1
		'
	End Function
	Function get_steel_name(ByVal shape As Integer, ByVal mat As Integer) As String
		'
		Dim work As String
		'
		work = stl_c(mat)
		' Tube and pipe grades replace the table name only for materials 0 and 2; every other case
		' uses stl_c as it stands.
		If shape = 4 Then
			If mat = 0 Then
				work = "STKR400"
			ElseIf mat = 2 Then
				work = "STKR490"
			End If
		ElseIf shape = 5 Then
			If mat = 0 Then
				work = "STK400"
			ElseIf mat = 2 Then
				work = "STK490"
			End If
		End If
		get_steel_name = "(" & work & ")"
		'
	End Function
	Function col_180(ByVal g As System.Drawing.Graphics) As Integer
		'
		Dim n_data As Integer
		Dim i As Integer
		Dim datf1(Dn) As Single
		Dim datf2(7) As Single
		Dim dati(Sn) As Integer
		Dim opt(4) As Integer
		Dim resf1(Rn) As Single
		Dim title As String
		Dim line_count As Integer
		Dim page_count As Integer
		Dim data_count As Integer
		'
		page_count = pr_page_count : data_count = pr_data_count
		cur_x = origin_x : cur_y = origin_y
		Call pr_page(g, page_count)
		'
		line_count = 0 : page_count = 0
		For i = data_count To counter
			' 応力データファイルから１レコード読み込み
			n_data = col_ref(datf1, datf2, dati, opt, resf1, title, i, 1)
			If n_data > 0 Then
				Call col_181(g, datf1, datf2, dati, opt, resf1, title)
				line_count = line_count + 1
				' After pr_yn records, a page holding one column, or one whose second column is
				' full, returns the next index to resume from; otherwise output moves to the
				' second column.
				If i < counter And line_count = pr_yn Then
					line_count = 0
					If pr_xn = 1 Or page_count = 1 Then
						Return (i + 1)
					Else
						page_count = 1
					End If
				End If
				' A return of 0 means every record through counter was drawn or a read gave no
				' data.
				Call pr_set_info(page_count, line_count)
			Else
				Return 0
			End If
		Next i
		Return 0
		'
	End Function
	Private Sub col_181(ByVal g As System.Drawing.Graphics, ByVal datf1() As Single, _
			 ByVal datf2() As Single, ByVal dati() As Integer, ByVal opt() As Integer, _
			 ByVal resf1() As Single, ByVal title As String)
		'
		Dim i As Integer
		Dim ifshape As Integer
		Dim f_name As String
		Dim work(5) As String
		Dim fnt1 As System.Drawing.Font
		Dim pos As Single
		Dim wy1 As Single
		Dim wy2 As Single
		Dim wy3 As Single
		Dim wy4 As Single
		Dim wy5 As Single
		Dim wy6 As Single
		'
		' 印刷初期設定
		'
		fnt1 = New System.Drawing.Font(pr_font_name, pr_font_size1)
		' The six result columns sit 13 character widths apart starting at 14: 14, 27, 40, 53, 66
		' and 79.
		wy1 = 1.0# + 13.0#
		wy2 = wy1 + 13.0!
		wy3 = wy2 + 13.0!
		wy4 = wy3 + 13.0!
		wy5 = wy4 + 13.0!
		wy6 = wy5 + 13.0!
		'
		Call pr_print1(g, fnt1, 0, 2, title)
		' This shape mapping is only used to choose tube, pipe or the H-style size text.
		Select Case dati(0)
			Case 0, 1, 2, 3
				ifshape = dati(0)
			Case 4
				' 角形
				ifshape = 13
			Case 5
				' 円形
				ifshape = 14
			Case 6
				ifshape = 9
			Case 7
				ifshape = 15
		End Select
		f_name = get_steel_name(dati(0), opt(0))
		If ifshape = 13 Then
			Call pr_print2(g, fnt1, 1, 1, "部材断面", 15, shape_box(datf2) & f_name)
		ElseIf ifshape = 14 Then
			Call pr_print2(g, fnt1, 1, 1, "部材断面", 15, shape_pipe(datf2) & f_name)
		Else
			work(0) = (shape_h(datf2) & f_name) & " ( 強軸方向："
			If dati(1) = 0 Then
				work(0) = work(0) & " X )"
			Else
				work(0) = work(0) & " Y )"
			End If
			Call pr_print2(g, fnt1, 1, 1, "部材断面", 16, work(0))
		End If
		Call pr_print4(g, fnt1, 2, wy1 + 4.0!, "柱頭X", _
			wy2 + 4.0!, "柱頭Y", wy3 + 4.0!, "柱脚X", wy4 + 4.0!, "柱脚Y")
		Call pr_print2(g, fnt1, 2, wy5 + 4.0!, "中央X", wy6 + 4.0!, "中央Y")
		pos = 2.0!
		work(0) = col_n_182(datf1(3))
		Call pr_print2(g, fnt1, pp(pos), 1, "長期 N", wy1, work(0))
		work(0) = col_n_182(datf1(4)) + col_n_182(datf1(7))
		work(1) = col_n_182(datf1(9)) + col_n_182(datf1(12))
		work(2) = col_n_182(datf1(5)) + col_n_182(datf1(8))
		work(3) = col_n_182(datf1(10)) + col_n_182(datf1(13))
		work(4) = col_n_182(datf1(6))
		work(5) = col_n_182(datf1(11))
		Call pr_print4(g, fnt1, pp(pos), 6, "M  Q", _
			wy1, work(0), wy2, work(1), wy3, work(2))
		Call pr_print3(g, fnt1, pos, wy4, work(3), wy5, work(4), wy6, work(5))
		For i = 0 To 3
			If i = 0 Then
				work(0) = "X+"
			ElseIf i = 1 Then
				work(0) = "X-"
			ElseIf i = 2 Then
				work(0) = "Y+"
			Else
				work(0) = "Y-"
			End If
			'
			work(1) = col_n_182(datf1(22 + 11 * i))
			Call pr_print3(g, fnt1, pp(pos), 1, work(0), 6, "N  fb", _
				wy1, work(1))
			work(1) = num_out_f(resf1(30 + (2 * i)))
			' Values above 0.99 get two leading spaces before printing; each direction's two
			' allowables alternate across the six columns.
			If resf1(30 + (2 * i)) > 0.99 Then work(1) = "  " & work(1)
			work(2) = num_out_f(resf1(30 + (2 * i + 1)))
			If resf1(30 + (2 * i + 1)) > 0.99 Then work(2) = "  " & work(2)
			Call pr_print4(g, fnt1, pos, wy1 + 7.0!, work(1), _
				wy2 + 7.0!, work(2), wy3 + 7.0!, work(1), wy4 + 7.0!, _
				work(2))
			Call pr_print2(g, fnt1, pos, wy5 + 7.0!, work(1), wy6 + 7.0!, work(2))
			'
			work(0) = col_n_182(datf1(23 + 11 * i)) & col_n_183(resf1(7 * i))
			' datf1(28 + 11i) is the first axis-1 value of direction i and shares ratio resf(7i)
			' with the axis-0 value before it.
			work(1) = col_n_182(datf1(MAX_RESF + 11 * i)) & col_n_183(resf1(7 * i))
			work(2) = col_n_182(datf1(24 + 11 * i)) & col_n_183(resf1(7 * i + 1))
			work(3) = col_n_182(datf1(29 + 11 * i)) & col_n_183(resf1(7 * i + 1))
			work(4) = col_n_182(datf1(25 + 11 * i)) & col_n_183(resf1(7 * i + 2))
			work(5) = col_n_182(datf1(30 + 11 * i)) & col_n_183(resf1(7 * i + 2))
			Call pr_print4(g, fnt1, pp(pos), 6, "M (検定)", _
					wy1, work(0), wy2, work(1), wy3, work(2))
			Call pr_print3(g, fnt1, pos, wy4, work(3), wy5, work(4), wy6, work(5))
			' Shear rows pair slot 4 and slot 5 of each axis with ratios 3 to 6 in the order
			' col_150 computes them.
			work(0) = col_n_182(datf1(26 + 11 * i)) & col_n_183(resf1(7 * i + 3))
			work(1) = col_n_182(datf1(31 + 11 * i)) & col_n_183(resf1(7 * i + 4))
			work(2) = col_n_182(datf1(27 + 11 * i)) & col_n_183(resf1(7 * i + 5))
			work(3) = col_n_182(datf1(32 + 11 * i)) & col_n_183(resf1(7 * i + 6))
			Call pr_print4(g, fnt1, pp(pos), 6, "Q (検定)", _
					wy1, work(0), wy2, work(1), wy3, work(2))
			Call pr_print1(g, fnt1, pos, wy4, work(3))
		Next i
		work(0) = "断面性能 Ae  = " & Format(resf1(40), "########0.0")
		work(0) = work(0) & ", Zex = " & Format(resf1(41), "########0.0")
		work(0) = work(0) & ", Zey = " & Format(resf1(42), "########0.0")
		work(1) = "座屈長 lkx  = " & Format(datf1(0), "########0.00")
		work(1) = work(1) & ", lky = " & Format(datf1(1), "########0.00")
		Call pr_print1(g, fnt1, pp(pos), 1, work(0) & "  " & work(1))
		work(0) = "細長比 λx  = " & Format(resf1(38), "########0.0")
		work(0) = work(0) & ", λy = " & Format(resf1(39), "########0.0")
		work(1) = "許容圧縮応力度 fc = " & Trim(num_out_f(resf1(29)))
		Call pr_print1(g, fnt1, pp(pos), 1, work(0) & "  " & work(1))
		' The frame and rules are drawn last, at fixed line positions matching the rows filled
		' above.
		Call pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
		Call pr_line(g, 0, 3 * line_h, pr_xw * chrx, 3 * line_h, 0, 1)
		Call pr_line(g, 0, 5 * line_h, pr_xw * chrx, 5 * line_h, 0, 1)
		Call pr_line(g, 0, 8 * line_h, pr_xw * chrx, 8 * line_h, 0, 1)
		Call pr_line(g, 0, 11 * line_h, pr_xw * chrx, 11 * line_h, 0, 1)
		Call pr_line(g, 0, 14 * line_h, pr_xw * chrx, 14 * line_h, 0, 1)
		Call pr_line(g, 0, 17 * line_h, pr_xw * chrx, 17 * line_h, 0, 1)
		Call pr_line(g, (wy1 + 0.5) * chrx, 2 * line_h, pr_xw * chrx, 2 * line_h, _
				0, 1)
		Call pr_line(g, (wy1 + 0.5) * chrx, line_h, (wy1 + 0.5) * chrx, 17 * line_h, 0, 1)
		Call pr_line(g, (wy2 + 0.5) * chrx, 2 * line_h, (wy2 + 0.5) * chrx, _
				17 * line_h, 0, 1)
		Call pr_line(g, (wy3 + 0.5) * chrx, 2 * line_h, (wy3 + 0.5) * chrx, _
				17 * line_h, 0, 1)
		Call pr_line(g, (wy4 + 0.5) * chrx, 2 * line_h, (wy4 + 0.5) * chrx, _
				17 * line_h, 0, 1)
		Call pr_line(g, (wy5 + 0.5) * chrx, 2 * line_h, (wy5 + 0.5) * chrx, _
				17 * line_h, 0, 1)
		Call pr_line(g, (wy6 + 0.5) * chrx, 2 * line_h, (wy6 + 0.5) * chrx, _
			 17 * line_h, 0, 1)
		fnt1.Dispose()
		'
	End Sub
	Private Function col_n_182(ByVal w As Single) As String
		'
		Dim work_n As String
		' 
		If w > 9999.9# Or w < -999.9# Then
			Call num_out_60(w, work_n)
		Else
			Call num_out_41(w, work_n)
		End If
		' An empty formatted string is shown as a zero of the same width.
		If work_n = "" Then work_n = "   0.0"
		col_n_182 = work_n
		'
	End Function
	Private Function col_n_183(ByVal w As Single) As String
		'
		Dim work_n As String
		'
		Call num_out_22(w, work_n)
		' An empty ratio is shown as 0.00, and every ratio is printed in parentheses.
		If work_n = "" Then work_n = " 0.00"
		col_n_183 = "(" & work_n & ")"
		'
	End Function
	Private Function pp(ByRef k As Single) As Single
		'
		k = k + 1.0#
		Return k
		'
	End Function
	'
End Module
