' Imports shear wall members from a text file and checks each one's allowable shear against its
' design shear. Inputs and results are stored as fixed-size binary records in a work file, which
' is later printed as a check sheet. Main calls set_env, fills the lookup tables in ext_def, then
' either imports (swall_import → swall_170 → swall_150) or opens the work file for frmMain.
' swall_170 writes a record and swall_ref reads it back in the same field order, so the two must
' change together. Shared state is file number 1, memb_index, err_index and the ext_def tables,
' which must be filled before any calculation or printing.
Option Strict Off
Option Explicit On

Module WallRC
	
	'定数宣言
	Public Const DATA_BYTE As Integer = 436 '1レコードのバイト数
	''' <summary>
	''' Values under this count as zero or negative; swall_150 rejects a member whose thickness,
	''' span or Fc is below it.
	''' </summary>
	Public Const EP As Single = 0.001 '誤差範囲
	''' <summary>
	''' Besides bounding resf, the value 13 is used as a plain index: resf(13) = ΣQc and slot 13 of
	''' the ext_def tables.
	''' </summary>
	Public Const MAX_RESF As Integer = 13 '計算結果の最大配列数
	''' <summary>
	''' MAX_DATF - 1 = 21 is the last index of bar_at, bar_d_c and gbar, and MAX_DATF - 4 = 18 sizes
	''' atf and kei; dati(22) uses the value as a plain index for the r3 flag.
	''' </summary>
	Public Const MAX_DATF As Integer = 22 'データ値の最大配列数
	''' <summary>
	''' Dn, Sn and Rn are the last indexes of datf, dati and resf stored per record, so each record
	''' carries 38, 31 and 37 values.
	''' </summary>
	Public Const Dn As Integer = 37
	Public Const Sn As Integer = 30
	Public Const Rn As Integer = 36
	
	'datf(0) - 壁厚 t
	'datf(1) - スパン長 L
	'datf(2) - 階高 h
	'datf(4) - 開口の幅 lop
	'datf(5) - 開口の高さ hop
	'datf(6) - 左柱 B
	'datf(7) - 左柱 D
	'datf(8) - 右柱 B
	'datf(9) - 右柱 D
	'datf(12) - Fc
	'datf(13) - 開口低減率計算用の壁の全せい l
	'datf(14) - lo
	'datf(15) - Σho
	'datf(16) - Σh
	'datf(17) - λ
	'datf(18) - r1
	'datf(19) - r2
	'datf(20) - r3
	'datf(21) - r
	
	'resf(0) - r1
	'resf(1) - r2
	'resf(2) - r3
	'resf(3) - r
	'resf(4) - l、耐力計算用の壁の全せい
	'resf(5) - le、有効せい
	'resf(6) - ps、計算上たてとよこ筋比が大きい方の値
	'resf(7) - Q1、壁の終局強度
	'resf(8) - Qw
	'resf(9) - 左柱の帯筋比
	'resf(10) - 右柱の帯筋比
	'resf(11) - Qc（左柱）
	'resf(12) - Qc（右柱）
	'resf(13) - ΣQc
	'resf(14) - Q2
	'resf(15) - Qa
	'resf(16) - r･Qa
	'resf(17) - Qd
	
	Public bar_ft(5, 2) As Single
	''' <summary>
	''' bar_at, bar_d_c and gbar share one index: 0 to 10 are D sizes and 11 to 21 R sizes, so
	''' callers add 11 to reach the R half.
	''' </summary>
	Public bar_at(MAX_DATF - 1) As Single
	''' <summary>
	''' atf and kei share the wall bar index, 0 to 8 for D and 9 to 17 for R; mixed entries such as
	''' D10D13 hold the mean area.
	''' </summary>
	Public atf(MAX_DATF - 4) As Single
	Public kei(MAX_DATF - 4) As String
	Public bar_m_c(5) As String
	Public bar_d_c(MAX_DATF - 1) As String
	Public gbar(MAX_DATF - 1) As Integer
	''' <summary>
	''' Filled from each member's index line during import and from each record by swall_ref;
	''' element 1 picks the f_dat row, so it must be 0 or 1.
	''' </summary>
	Public memb_index(4) As Integer '値を格納する配列
	''' <summary>
	''' Cleared and counted by swall_150; only elements 0 to 2 are incremented in this module, but
	''' all ten are stored per record.
	''' </summary>
	Public err_index(9) As Integer
	''' <summary>
	''' swall_150 sets con_use and con_mat right before calling con_fs; import is 1 only while
	''' swall_import runs.
	''' </summary>
	Public con_use, con_g As Single, con_mat, import As Integer
	
	<STAThread()> _
	Sub Main()
		
		' A negative result stops the program before the work file is opened.
		Dim err_num As Integer = set_env() '計算に必要な値を取得
		
		If err_num < 0 Then
			MsgBox("ファイル情報に誤りがあります (" & err_num & ") ", MsgBoxStyle.Critical, "致命的エラー")
			Application.Exit()
			Exit Sub
		Else
			ext_def() '定数の文字列を配列に格納する
			' Mode 0 imports without showing the form; 1 views an existing work file and deletes
			' it on exit; 2 imports from fixed paths into a fresh work file; 3 starts from an
			' empty work file.
			Select Case calc_stat
				Case 0
					FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
					' The file is made Count records long first, so that a member the import rejects, the
					' last one too, keeps a blank slot for the viewer.
					If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
					counter = swall_import()
				Case 1
					Dim BaseName As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
					' A second running instance with the same process name exits before touching
					' the work file.
					If System.Diagnostics.Process.GetProcessesByName(BaseName).Length > 1 Then
						Application.Exit()
						Exit Sub
					End If
					FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
				Case 2
					FilExp = "c:\temp\BLE37361.txt"
					FilWrk = "c:\temp\swall.wrk"
					If System.IO.File.Exists(FilWrk) Then
						System.IO.File.Delete(FilWrk)
					End If
					FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
					counter = swall_import()
				Case 3
					FilWrk = "c:\temp\swall.wrk"
					If System.IO.File.Exists(FilWrk) Then
						System.IO.File.Delete(FilWrk)
					End If
					FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
					' The +10 lets a file up to 10 bytes short of a whole record count it, e.g.
					' 862 bytes gives 872 \ 436 = 2; a file just recreated has length 0, so
					' counter starts at 0.
					counter = (FileLen(FilWrk) + 10) \ datsize
			End Select
			' Only modes 1 to 3 show frmMain; mode 0 ends right after the import.
			If calc_stat > 0 Then
				Application.EnableVisualStyles()
				Application.DoEvents()
				Application.Run(New frmMain)
			End If
		End If
		
		'後処理
		FileClose(1)
		' In mode 1 the work file is removed once the form has closed and file 1 is released.
		If calc_stat = 1 Then System.IO.File.Delete(FilWrk)
		
	End Sub
	
	''' <summary>
	''' Fills the bar size, area and material tables and sets the record and print box sizes;
	''' import, calculation and printing all index these tables.
	''' </summary>
	Sub ext_def()
		
		'bar_m_c(0)： SD295
		'    (1)： SD345
		'    (2)： SD390
		'    (3)： SD490
		'    (4)： SR235
		'    (5)： SR295
		
		'bar_d_c(0)： D10
		'    (1)： D13
		'    (2)： D16
		'    (3)： D19
		'    (4)： D22
		'    (5)： D25
		'    (6)： D29
		'    (7)： D32
		'    (8)： D35
		'    (9)： D38
		'    (10)： D41
		'    (11)： R9
		'    (12)： R13
		'    (13)： R16
		'    (14)： R19
		'    (15)： R22
		'    (16)： R25
		'    (17)： R28
		'    (18)： R32
		'    (19)： R35
		'    (20)： R38
		'    (21)： R41
		
		'bar_at(0)： D10
		'       (1)： D13
		'       (2)： D16
		'       (3)： D19
		'       (4)： D22
		'       (5)： D25
		'       (6)： D29
		'       (7)： D32
		'       (8)： D35
		'       (9)： D38
		'       (10)： D41
		'       (11)： R9
		'       (12)： R13
		'       (13)： R16
		'       (14)： R19
		'       (15)： R22
		'       (16)： R25
		'       (17)： R28
		'       (18)： R32
		'       (19)： R35
		'       (20)： R38
		'       (21)： R41
		
		bar_m_c(0) = "SD295"
		bar_m_c(1) = "SD345"
		bar_m_c(2) = "SD390"
		bar_m_c(3) = "SD490"
		bar_m_c(4) = "SR235"
		bar_m_c(5) = "SR295"
		
		bar_d_c(0) = "D10"
		bar_d_c(1) = "D13"
		bar_d_c(2) = "D16"
		bar_d_c(3) = "D19"
		bar_d_c(4) = "D22"
		bar_d_c(5) = "D25"
		bar_d_c(6) = "D29"
		bar_d_c(7) = "D32"
		bar_d_c(8) = "D35"
		bar_d_c(9) = "D38"
		bar_d_c(10) = "D41"
		bar_d_c(11) = "R9"
		bar_d_c(12) = "R13"
		' MAX_RESF only supplies index 13 here; likewise gbar(7), gbar(12) and gbar(15) receive
		' the values of Rn, MAX_RESF and MAX_DATF, that is 36, 13 and 22.
		bar_d_c(MAX_RESF) = "R16"
		bar_d_c(14) = "R19"
		bar_d_c(15) = "R22"
		bar_d_c(16) = "R25"
		bar_d_c(17) = "R28"
		bar_d_c(18) = "R32"
		bar_d_c(19) = "R35"
		bar_d_c(20) = "R38"
		bar_d_c(21) = "R41"
		
		bar_at(0) = 0.71
		bar_at(1) = 1.27
		bar_at(2) = 1.99
		bar_at(3) = 2.87
		bar_at(4) = 3.87
		bar_at(5) = 5.07
		bar_at(6) = 6.42
		bar_at(7) = 7.94
		bar_at(8) = 9.57
		bar_at(9) = 11.4
		bar_at(10) = 13.4
		bar_at(11) = 0.64
		bar_at(12) = 1.33
		bar_at(MAX_RESF) = 2.01
		bar_at(14) = 2.84
		bar_at(15) = 3.8
		bar_at(16) = 4.91
		bar_at(17) = 6.16
		bar_at(18) = 8.04
		bar_at(19) = 9.62
		bar_at(20) = 11.34
		bar_at(21) = 13.2
		
		' Entries are padded to six characters; swall_181 trims them before printing.
		kei(0) = "   D10"
		kei(1) = "D10D13"
		kei(2) = "   D13"
		kei(3) = "D13D16"
		kei(4) = "   D16"
		kei(5) = "D16D19"
		kei(6) = "   D19"
		kei(7) = "   D22"
		kei(8) = "   D25"
		kei(9) = "    R9"
		kei(10) = " R9R13"
		kei(11) = "   R13"
		kei(12) = "R13R16"
		kei(MAX_RESF) = "   R16"
		kei(14) = "R16R19"
		kei(15) = "   R19"
		kei(16) = "   R22"
		kei(17) = "   R25"
		
		atf(0) = 0.71
		' Mixed sizes take the mean of their two areas: (0.71+1.27)/2 = 0.99, 1.63, 2.43, and for
		' R 0.985, 1.67, 2.425.
		atf(1) = 0.99
		atf(2) = 1.27
		atf(3) = 1.63
		atf(4) = 1.99
		atf(5) = 2.43
		atf(6) = 2.87
		atf(7) = 3.87
		atf(8) = 5.07
		atf(9) = 0.64
		atf(10) = 0.985
		atf(11) = 1.33
		atf(12) = 1.67
		atf(MAX_RESF) = 2.01
		atf(14) = 2.425
		atf(15) = 2.84
		atf(16) = 3.8
		atf(17) = 4.91
		
		' bar_dtf scales these per-size integers by 0.1.
		gbar(0) = 11
		gbar(1) = 14
		gbar(2) = 18
		gbar(3) = 21
		gbar(4) = 25
		gbar(5) = 28
		gbar(6) = 33
		gbar(7) = Rn
		gbar(8) = 40
		gbar(9) = 43
		gbar(10) = 47
		gbar(11) = 9
		gbar(12) = MAX_RESF
		gbar(MAX_RESF) = 16
		gbar(14) = 19
		gbar(15) = MAX_DATF
		gbar(16) = 25
		gbar(17) = 28
		gbar(18) = 32
		gbar(19) = 35
		gbar(20) = 38
		gbar(21) = 41
		
		' datsize drives every record address; pr_box in swall_181 multiplies pr_xw by chrx and
		' pr_yw - 1 by line_h.
		datsize = DATA_BYTE
		pr_xw = 93
		pr_yw = 17
		
	End Sub
	
	''' <summary>
	''' Reads one header pair, then per member a title line, an index line and three data lines, and
	''' calculates and stores each member as record data_count. Returns how many members were read,
	''' stored or not.
	''' </summary>
	Function swall_import() As Integer
		
		Dim i, j As Integer
		Dim textline0, textline1, textline2 As String
		Dim datf(37) As Single
		Dim dati(30) As Integer '配列(全ての値)
		Dim f_dat(,), FLoad1(), FLoad2(), FLoad3() As Single
		Dim MsgChk, ina_use As Integer
		Dim resf(Rn) As Single '結果格納用
		Dim kei_mat() As Integer
		
		ReDim kei_mat(10)
		ReDim f_dat(1, 1)
		ReDim FLoad1(14)
		ReDim FLoad2(14)
		ReDim FLoad3(14)
		
		' The arrays are cleared once only, so each member inherits any slot the loop does not
		' assign, such as datf(24) from the header.
		For i = 0 To Dn
			datf(i) = 0.0
		Next
		' 2009/05/31 Sn->30へ
		For i = 0 To 30
			dati(i) = 0
		Next
		
		For i = 0 To Rn
			resf(i) = 0
		Next
		
		'開口低減率値を取り込む
		FileOpen(2, FilExp, OpenMode.Input)
		textline0 = LineInput(2)
		textline1 = LineInput(2)
		get_kei_mat(textline0, kei_mat)
		' The second header line holds six values: a 2x2 table whose row each member picks via
		' memb_index(1), the r3 flag for dati(22), and datf(24).
		txt_to_val(textline1, FLoad1, MsgChk, 5)
		
		f_dat(0, 0) = FLoad1(0)
		f_dat(0, 1) = FLoad1(1)
		f_dat(1, 0) = FLoad1(2)
		f_dat(1, 1) = FLoad1(3)
		
		' Adding 0.1 before the implicit Integer conversion pushes a half value up (2.5 becomes 3
		' instead of banker's-rounded 2); whole numbers are unchanged.
		dati(MAX_DATF) = FLoad1(4) + 0.1
		datf(24) = FLoad1(5)
		
		import = 1 '取り込み印刷時の終了処理用
		
		'取り込み開始
		Dim data_count As Integer = 0 'データ数
		Dim title As String
		Dim swall_import_result As Integer
		' Each member takes five lines; LineInput past the end of the file raises an error, so a
		' truncated last block stops the import.
		Do Until EOF(2)
			
			title = LineInput(2)
			textline1 = LineInput(2)
			txt_to_val(textline1, FLoad1, MsgChk, 4)
			For j = 0 To 4
				memb_index(j) = FLoad1(j) + 0.1
			Next j
			ina_use = memb_index(1)
			
			'第一、二、三行
			textline0 = LineInput(2)
			textline1 = LineInput(2)
			textline2 = LineInput(2)
			
			' Going by the indexes read below, the first line supplies 15 values and the other two
			' 12 each.
			txt_to_val(textline0, FLoad1, MsgChk, 14)
			txt_to_val(textline1, FLoad2, MsgChk, 11)
			txt_to_val(textline2, FLoad3, MsgChk, 11)
			
			datf(0) = FLoad1(0)
			datf(1) = FLoad1(1)
			datf(2) = FLoad1(2)
			datf(4) = FLoad1(3)
			datf(5) = FLoad1(4)
			dati(0) = FLoad1(5) + 0.1
			dati(1) = FLoad1(6) + 0.1
			datf(12) = FLoad1(7)
			dati(15) = FLoad1(8) + 0.1
			datf(10) = FLoad1(9)
			dati(19) = FLoad1(10) + 0.1
			dati(20) = FLoad1(11) + 0.1
			dati(16) = FLoad1(12) + 0.1
			'===========================
			dati(17) = FLoad1(MAX_RESF) + 0.1
			dati(18) = FLoad1(14) + 0.1
			'===========================
			datf(11) = f_dat(ina_use, 0)
			datf(23) = f_dat(ina_use, 1)
			
			' A negative value is kept as -1 instead of being rounded.
			If FLoad2(0) < 0 Then
				dati(25) = -1
			Else
				dati(25) = FLoad2(0) + 0.1
			End If
			dati(26) = FLoad2(1) + 0.1
			dati(27) = FLoad2(2) + 0.1
			' FLoad2(3..11) fill datf(13..21): l, lo, Σho, Σh, λ, r1, r2, r3 and r.
			For j = 0 To 8
				datf(MAX_RESF + j) = FLoad2(3 + j)
			Next j
			' Left column B and D come from positions 0-1 and right from 6-7; hoop count, size and
			' spacing come from 2-4 for the left and 8-10 for the right.
			datf(6) = FLoad3(0)
			datf(7) = FLoad3(1)
			datf(8) = FLoad3(6)
			datf(9) = FLoad3(7)
			dati(8) = FLoad3(2) + 0.1
			dati(9) = FLoad3(3) + 0.1
			dati(10) = FLoad3(4) + 0.1
			dati(23) = FLoad3(5) + 0.1
			dati(11) = FLoad3(8) + 0.1
			dati(12) = FLoad3(9) + 0.1
			dati(MAX_RESF) = FLoad3(10) + 0.1
			dati(24) = FLoad3(11) + 0.1
			
			'データーチェック計算書ファイルに書き込み
			data_count = data_count + 1
			' The result is ignored: a member that fails validation leaves its slot unwritten but
			' still advances data_count, keeping record numbers in input order.
			swall_import_result = swall_170(datf, dati, resf, title, kei_mat, data_count)
		Loop
		FileClose(2)
		import = 0
		
		swall_import = data_count
	End Function
	
	''' <summary>
	''' Runs the strength check and writes one record at n's slot only if it passes. Arrays passed
	''' ByVal still share their contents, so the resf that swall_150 fills is the one written here.
	''' </summary>
	Public Function swall_170(ByVal datf() As Single, ByVal dati() As Integer, ByVal resf() As Single, ByVal title As String, ByVal kei_mat() As Integer, ByVal n As Integer) As Integer
		
		'---------------------------------
		'0-configに書き出し
		'---------------------------------
		Dim addrs, i As Integer
		Dim io_buf As Short
		Dim swall_150_result As Integer = swall_150(datf, dati, resf, kei_mat)
		If swall_150_result = 0 Then
			swall_170 = 0
		Else
			'レコードindexの作成
			If mode = 0 Then '連番指定の場合
				' Byte positions are 1-based: n = 1 starts at byte 1, n = 2 at 437.
				addrs = (n - 1) * datsize + 1
			Else
				addrs = (ng_index(n) - 1) * datsize + 1
			End If
			
			'印刷表題の書き込み
			title_fil(title, 0, addrs)
			
			'部材情報およびエラー番号の書き込み
			For i = 0 To 4
				' Narrowing to Short overflows for values outside -32768 to 32767.
				io_buf = memb_index(i)
				FilePut(1, io_buf)
			Next 
			For i = 0 To 9
				io_buf = err_index(i)
				FilePut(1, io_buf)
			Next 
			
			'データ値（実数）の書き込み
			For i = 0 To Dn
				FilePut(1, datf(i))
			Next 
			
			'計算結果の書き込み
			For i = 0 To Rn
				FilePut(1, resf(i))
			Next 
			
			'データ値（整数）の書き込み
			For i = 0 To Sn
				io_buf = dati(i)
				FilePut(1, io_buf)
			Next 
			
			For i = 0 To 10
				io_buf = kei_mat(i)
				FilePut(1, io_buf)
			Next 
			swall_170 = 1
		End If
	End Function
	
	''' <summary>
	''' Reads one record in the order swall_170 writes it; nPrn = 1 forces sequential addressing
	''' whatever mode is. The caller's arrays need at least 38, 31, 37 and 11 elements. memb_index
	''' and err_index are overwritten with the record's values.
	''' </summary>
	Public Function swall_ref(ByRef datf() As Single, ByRef dati() As Integer, ByRef resf() As Single, ByRef title As String, ByRef kei_mat() As Integer, ByVal n As Integer, Optional ByVal nPrn As Integer = 0) As Integer
		
		'-----------------------------------------------------
		'0-configから読込み
		'nPrn=1:連番指定
		'-----------------------------------------------------
		Dim addrs, i As Integer
		Dim io_buf As Short
		'連番指定
		If mode = 0 Or nPrn = 1 Then
			addrs = (n - 1) * datsize + 1
		Else
			addrs = (ng_index(n) - 1) * datsize + 1
		End If
		
		'印刷表題文字列の読込み
		title_fil(title, 1, addrs)
		
		'部材情報5項目を読込む
		For i = 0 To 4
			FileGet(1, io_buf)
			memb_index(i) = io_buf
		Next 
		
		'エラー番号10項目
		For i = 0 To 9
			FileGet(1, io_buf)
			err_index(i) = io_buf
		Next 
		
		'データ値（実数）の読込み
		For i = 0 To Dn
			FileGet(1, datf(i))
		Next 
		
		'計算結果（実数）の読込み
		For i = 0 To Rn
			FileGet(1, resf(i))
		Next 
		
		'データーを読込む
		For i = 0 To Sn
			FileGet(1, io_buf)
			dati(i) = io_buf
		Next 
		
		'鉄筋材料の読込み11項目
		For i = 0 To 10
			FileGet(1, io_buf)
			kei_mat(i) = io_buf
		Next 
		
		swall_ref = 1
	End Function
	
	''' <summary>
	''' Computes Q1 from concrete and Q2 from wall bars plus column hoops, takes the larger as Qa,
	''' and compares r·Qa with Qd. Returns 0 with nothing computed on invalid t, L or Fc; otherwise
	''' returns 1 with err_index counts set.
	''' </summary>
	Function swall_150(ByRef datf0() As Single, ByRef dati() As Integer, ByRef resf() As Single, ByVal kei_mat() As Integer) As Integer
		
		'-----------------
		'   耐力計算
		'-----------------
		Dim i, nA0 As Integer
		Dim ps_min, ps_nm, fn, K, l_le, wref1, wref2, ps_c, w_ref As Single
		Dim f(1) As Single
		Dim datf(37) As Single
		'----------------------------------------------------
		'１．配列「datf」、「dati」を介して、値を取り込む -
		'----------------------------------------------------
		'エラー位置「err_index」初期化
		'----------------------------------
		For i = 0 To 9
			err_index(i) = 0
		Next 
		
		'寸法入力値
		'-----------------------------------------------
		For i = 0 To Dn
			datf(i) = datf0(i)
		Next 
		
		' The design shear goes through kn_to_t and Fc is scaled by 10, so all strengths below
		' share that unit and the printout converts back with t_to_kn.
		datf(10) = kn_to_t(datf(10)) '単位変換
		datf(12) = 10 * datf(12) '単位変換
		
		'----------------------------------------------------------------
		'２．耐力計算-
		'----------------------------------------------------------------
		If datf(0) < EP Or datf(1) < EP Or datf(12) < EP Then
			'*** 正の値がない部材があるか調べる！
			'------------------------------------------
			'dat(0) - t
			'dat(1) - L
			'dat(12) - Fc
			If datf(0) < EP Then
				err_300("壁厚")
			ElseIf datf(1) < EP Then 
				err_300("L")
			ElseIf datf(12) < EP Then 
				err_300("Fc")
			Else
				err_200("柱せいの合計がスパン長をこえています", 0)
			End If
			
			swall_150 = 0
		Else
			'0の値で初期化
			For i = 0 To Rn
				resf(i) = 0
			Next 
			resf(0) = datf(18)
			resf(1) = datf(19)
			resf(2) = datf(20)
			resf(3) = datf(21)
			
			' bar_ft must be filled before the material lookups below; f(1) from con_fs feeds both
			' Q1 and Qc.
			set_bar_ft1(bar_ft) '25-11-27修正
			
			con_use = datf(12)
			con_mat = dati(15)
			
			con_fs(f)
			
			If bar_maru(5) = 0 Then
				' Maps the kei position to a bar_d_c size, taking the smaller bar of a mixed pair,
				' e.g. 5 (D16D19) → 2 (D16) and 7 (D22) → 4. kei_mat then gives that size's
				' material and bar_ft its strength.
				If dati(0) < 2 Then
					ps_min = 0
				ElseIf dati(0) < 4 Then 
					ps_min = 1
				ElseIf dati(0) < 6 Then 
					ps_min = 2
				Else
					ps_min = dati(0) - 3
				End If
				ps_nm = bar_ft(kei_mat(ps_min), 1)
				nA0 = 0
			Else
				'メートル表示
				If bar_maru(6) < 2 Then
					ps_nm = bar_si(10)
				Else
					ps_nm = bar_si(12)
				End If
				' Offset 9 moves the atf lookups to the R half.
				nA0 = 9
			End If
			
			' l is the span in cm plus half the column depth on each side without an adjacent
			' wall, e.g. L = 6.0 with D = 60 on both sides gives 660.
			resf(4) = 100 * datf(1)
			
			If dati(19) = 0 Then
				resf(4) = resf(4) + 0.5 * datf(7)
			End If
			If dati(20) = 0 Then
				resf(4) = resf(4) + 0.5 * datf(9)
			End If
			' le always subtracts half of both depths, e.g. 600 - 60 = 540.
			resf(5) = 100 * datf(1) - 0.5 * (datf(7) + datf(9))
			
			'計算上たてとよこ筋比が大きい方の値ps(%) : resf(6)
			'---------------------------------------------
			If dati(1) > 0 Then
				' With double layers (dati(18) = 0), D10 at 200 and t = 18: 2 × 0.71 / (18 × 20) ≈
				' 0.0039. If dati(1) is 0, ps stays 0 from the clearing above.
				w_ref = dati(1) / 10
				If dati(18) = 0 Then
					wref1 = 2
				Else
					wref1 = 1
				End If
				resf(6) = wref1 * atf(nA0 + dati(0)) / (datf(0) * w_ref)
				w_ref = dati(17) / 10
				K = wref1 * atf(nA0 + dati(16)) / (datf(0) * w_ref)
				'1.2%を上限とする
				If resf(6) > 2 * K Then resf(6) = 2 * K
				If resf(6) > 0.012 Then resf(6) = 0.012
			End If
			
			'壁の終局強度Q1
			resf(7) = 0.001 * datf(0) * resf(4) * f(1)
			
			'よこ筋ps(%)より求めた終局強度
			resf(8) = 0.001 * resf(5) * datf(0) * resf(6) * ps_nm
			
			'柱の帯筋より求めた終局強度
			'resf(9)～resf(12)の計算
			If bar_maru(4) = 0 Then
				' Q1 and Qw above use the wall's ps_nm and nA0, so they must stay before this
				' point, which reuses both for the column hoops.
				nA0 = 0
			Else
				nA0 = 11
			End If
			
			For i = 0 To 1
				' The left side uses dati(8..10) and datf(6..7), the right dati(11..13) and
				' datf(8..9). A side with zero hoop count or spacing keeps its ratio and Qc at 0.
				If dati(8 + 3 * i) > 0 And dati(10 + 3 * i) > 0 Then
					' Sizes above 10 select a hi_bar_data row that supplies its own area, strength
					' and minimum ratio.
					If dati(9 + 3 * i) <= 10 Then
						fn = dati(8 + 3 * i) * bar_at(nA0 + dati(9 + 3 * i))
						If bar_maru(4) = 0 Then
							ps_nm = bar_ft(kei_mat(dati(9 + 3 * i)), 1)
						Else
							'メートル表示
							If bar_maru(6) < 2 Then
								ps_nm = bar_si(10)
							Else
								ps_nm = bar_si(12)
							End If
						End If
						ps_min = 0.002
					Else
						fn = dati(8 + 3 * i) * hi_bar_data(dati(9 + 3 * i) - 10, 1)
						ps_nm = hi_bar_data(dati(9 + 3 * i) - 10, 3)
						ps_min = hi_bar_data(dati(9 + 3 * i) - 10, 4)
					End If
					' E.g. 2 × D10 (0.71) at 100 with B = 60: 1.42 / (60 × 10) ≈ 0.0024, kept
					' within 0.002 to 0.012. Qc then uses 0.8·D as lever length.
					ps_c = fn / (datf(6 + 2 * i) * (dati(10 + 3 * i) / 10))
					
					If ps_c > 0.012 Then ps_c = 0.012 'ps≦1.2%
					If ps_c < 0.002 Then ps_c = 0.002 ' 0.2%以上であること
					resf(9 + i) = ps_c
					
					l_le = 0.8 * datf(7 + 2 * i)
					resf(11 + i) = 0.001 * datf(6 + 2 * i) * l_le * (1.5 * f(1) + 0.5 * ps_nm * _
																(ps_c - ps_min))
				End If
			Next 
			
			' wref1 is reused here: a column with an adjacent wall flag contributes half its Qc.
			If dati(19) = 0 Then wref1 = 1 Else wref1 = 0.5
			If dati(20) = 0 Then wref2 = 1 Else wref2 = 0.5
			
			'２．結果算出
			'-------------
			'ΣQc
			resf(MAX_RESF) = wref1 * resf(11) + wref2 * resf(12)
			
			'Q2 = Qw + ΣQc
			'-------------------
			resf(14) = resf(8) + resf(MAX_RESF)
			
			' Qa is the larger of Q1 and Q2; ties take Q2, the same value.
			If resf(7) > resf(14) Then
				resf(15) = resf(7)
			Else
				resf(15) = resf(14)
			End If
			
			resf(16) = resf(3) * resf(15)
			
			'Qd
			resf(17) = datf(10) * datf(11)
			
			' Error 0 counts r·Qa below Qd, error 1 ps below datf(23) percent (0.25 → 0.0025), and
			' error 2 a horizontal spacing over 450.
			If resf(16) < resf(17) Then
				err_index(0) = err_index(0) + 1
			End If
			
			If resf(6) < 0.01 * datf(23) Then
				err_index(1) = err_index(1) + 1
			End If
			If dati(1) > 450 Then
				err_index(2) = err_index(2) + 1
			End If
			swall_150 = 1
		End If
	End Function
	
	''' <summary>
	''' Returns d plus 0.1 × (full gbar value of nbar2 + half that of nbar1), e.g. d = 5, D13 and
	''' D10: 5 + 0.1 × (14 + 5.5) = 6.95. nbar2 above 10 reads hi_bar_data column 0 instead.
	''' </summary>
	Function bar_dtf(ByVal nbar1 As Integer, ByVal nbar2 As Integer, ByVal d As Single) As Single
		
		'ΣDd(t')の計算
		Dim wD1 As Single
		Dim wD2 As Single
		
		If nbar2 > 10 Then
			wD2 = hi_bar_data(nbar2 - 10, 0)
		Else
			If (bar_maru(4) = 0) Then
				wD2 = gbar(nbar2)
			Else
				wD2 = gbar(11 + nbar2)
			End If
		End If
		If (bar_maru(3) = 0) Then
			wD1 = d + 0.1 * (wD2 + 0.5 * gbar(nbar1))
		Else
			wD1 = d + 0.1 * (wD2 + 0.5 * gbar(11 + nbar1))
		End If
		bar_dtf = wD1
	End Function
	
	''' <summary>
	''' Prints records from pr_data_count to counter in one or two columns of pr_yn entries. Returns
	''' the next record number when the page fills with records left, or 0 when done.
	''' </summary>
	Function swall_180(ByVal g As Drawing.Graphics) As Integer
		
		'-----------------------------------------
		'計算書印刷
		'g       :drawing graphics object
		'-----------------------------------------
		Dim i, j As Integer
		Dim datf(37) As Single
		'結果格納用
		Dim dati(30) As Integer
		Dim resf(Rn) As Single
		Dim kei_mat(10) As Integer
		Dim n1 As Integer
		Dim title As String
		Dim dat(2) As Integer
		'メインの部分
		n1 = pr_page_count
		j = pr_data_count
		
		cur_x = origin_x
		cur_y = origin_y
		pr_page(g, n1)
		dat(0) = 0
		dat(1) = 0
		
		For i = j To counter
			If swall_ref(datf, dati, resf, title, kei_mat, i, 1) > 0 Then
				'データーチェック計算書の印刷
				swall_181(g, datf, dati, resf, title, kei_mat) '印刷データー
				dat(1) = dat(1) + 1
				' With pr_yn = 3 and pr_xn = 2, record 3 fills the first column and moves to the
				' second; record 6 fills the page and returns 7.
				If i < counter And dat(1) = pr_yn Then '縦列一杯になったとき
					dat(1) = 0
					If pr_xn = 1 Or dat(0) = 1 Then
						Return i + 1
					Else
						dat(0) = 1
					End If
				End If
				
				' Passes the column and row count on so the next entry is placed after this one.
				pr_set_info(dat(0), dat(1))
			Else
				'データー0件の時の処理
				Return 0
			End If
		Next 
		Return 0
	End Function
	
	''' <summary>
	''' Prints one record in fixed rows 0 to 15 and draws its frame; it reads only the passed
	''' arrays, so they must come from swall_ref.
	''' </summary>
	Private Sub swall_181(ByVal g As Drawing.Graphics, ByVal datf() As Single, ByVal dati() As Integer, ByVal resf() As Single, ByVal title As String, ByVal kei_mat() As Integer)
		
		Dim j As Integer
		Dim textline(5) As String
		Dim ss_bar_mat As String
		
		Dim gothic As New Drawing.Font(pr_font_name, pr_font_size1)
		pr_print1(g, gothic, 0, 2, title)
		
		textline(0) = "( ｺﾝｸﾘｰﾄ：" & get_concrete_name(datf(12), dati(15))
		If bar_maru(5) = 0 Then
			j = 0
			'デフォルト値
			Select Case dati(0)
				Case 0, 1 'D10
					j = 0
				Case 2, 3
					j = 1
				Case 4, 5
					j = 2
				Case 6
					j = 3
				Case 7
					j = 4
				Case 8
					j = 5
			End Select
			ss_bar_mat = bar_m_c(kei_mat(j))
		ElseIf bar_maru(6) < 2 Then 
			'メートルの時
			ss_bar_mat = bar_m_c(4)
		Else
			ss_bar_mat = bar_m_c(5)
		End If
		textline(1) = ", 壁筋：" & ss_bar_mat
		
		If dati(9) > 10 Then
			textline(2) = "高強度筋"
		Else
			If bar_maru(4) = 0 Then
				textline(2) = bar_m_c(kei_mat(dati(9)))
			Else
				'メートルの時
				If bar_maru(6) < 2 Then
					textline(2) = bar_m_c(4)
				Else
					textline(2) = bar_m_c(5)
				End If
			End If
		End If
		
		If dati(12) > 10 Then
			textline(3) = "高強度筋"
		Else
			If bar_maru(4) = 0 Then
				textline(3) = bar_m_c(kei_mat(dati(12)))
			Else
				'メートルの時
				If bar_maru(6) < 2 Then
					textline(3) = bar_m_c(4)
				Else
					textline(3) = bar_m_c(5)
				End If
			End If
		End If
		
		' Both hoop materials appear only when they differ.
		If textline(2) <> textline(3) Then
			textline(2) = textline(2) & "," & textline(3)
		End If
		
		textline(2) = ", HOOP：" & textline(2) & " )"
		pr_print1(g, gothic, 0, 44, textline(0) & textline(1) & textline(2))
		
		Dim w_fixpos As Single = 2
		
		'壁厚
		textline(0) = "壁厚 " & Format(10 * datf(0), "####0")
		textline(1) = ", スパン長（柱芯間） " & Format(datf(1), "##0.00") & "m"
		pr_print1(g, gothic, 1, w_fixpos, textline(0) & textline(1))
		
		If bar_maru(5) = 0 Then
			j = 0
		Else
			j = 9
		End If
		
		If dati(18) = 0 Then
			ss_bar_mat = "2-"
		Else
			ss_bar_mat = "1-"
		End If
		textline(0) = "壁横筋 " & ss_bar_mat & Trim(kei(j + dati(0))) & _
					"@" & Format(dati(1), "####0")
		textline(1) = ", 縦筋 " & ss_bar_mat & Trim(kei(j + dati(16))) & _
					"@" & Format(dati(17), "####0")
		textline(2) = " → ps = " & Format(100 * resf(6), "##0.00") & "%"
		textline(3) = Format(datf(23), "##0.00")
		' An exact tie prints "<".
		If 100 * resf(6) > datf(23) Then
			textline(3) = " > " & textline(3)
		Else
			textline(3) = " < " & textline(3)
		End If
		
		pr_print1(g, gothic, 2, w_fixpos, textline(0) & textline(1) & textline(2) & textline(3))
		
		If bar_maru(4) = 0 Then
			j = 0
		Else
			j = 11
		End If
		textline(0) = "左 B x D = " & Format(10 * datf(6), "####0") & _
					" x " & Format(10 * datf(7), "####0")
		If dati(9) > 10 Then
			ss_bar_mat = hi_bar_name(dati(9) - 10)
		Else
			ss_bar_mat = bar_d_c(j + dati(9))
		End If
		textline(1) = ", HOOP " & Format(dati(8), "##") & _
					"-" & ss_bar_mat & "@" & Format(dati(10), "###")
		If dati(19) = 1 Then
			textline(1) = textline(1) & " → 隣接する耐震壁があるので耐力を1/2にする"
		End If
		pr_print2(g, gothic, 3, w_fixpos, "柱断面", w_fixpos + 7, textline(0) & textline(1))
		
		textline(0) = "右 B x D = " & Format(10 * datf(8), "####0") & _
		" x " & Format(10 * datf(9), "####0")
		If dati(12) > 10 Then
			ss_bar_mat = hi_bar_name(dati(12) - 10)
		Else
			ss_bar_mat = bar_d_c(j + dati(12))
		End If
		textline(1) = ", HOOP " & Format(dati(11), "##") & _
		"-" & ss_bar_mat & "@" & Format(dati(MAX_RESF), "###")
		If dati(20) = 1 Then
			textline(1) = textline(1) & " → 隣接する耐震壁があるので耐力を1/2にする"
		End If
		pr_print1(g, gothic, 4, w_fixpos + 7, textline(0) & textline(1))
		
		'==========================
		'Q1の計算部【１】
		'==========================
		
		pr_print1(g, gothic, 6, w_fixpos, "開口低減率を考慮しない許容せん断力")
		
		textline(0) = "耐力計算用の壁の全せい l = " & Format(0.01 * resf(4), "##0.00") & "m"
		textline(1) = ", 有効せい le = " & Format(0.01 * resf(5), "##0.00") & "m"
		pr_print1(g, gothic, 7, w_fixpos, "  " & textline(0) & textline(1))
		
		
		textline(0) = "Q1 = " & Format(t_to_kn(resf(7)), "######0") & "kN"
		textline(1) = Format(t_to_kn(resf(8)), "######0")
		textline(2) = Format(t_to_kn(resf(11)), "######0")
		If dati(19) = 1 Then
			textline(2) = textline(2) & "/2"
		End If
		textline(3) = Format(t_to_kn(resf(12)), "######0")
		If dati(20) = 1 Then
			textline(3) = textline(3) & "/2"
		End If
		textline(4) = Format(t_to_kn(resf(14)), "######0")
		textline(1) = ", Q2 = Qw + ΣQc = " & textline(1) & " + " & textline(2) & " + " & textline(3) & " = " & textline(4) & "kN"
		textline(2) = " → Qa = " & Format(t_to_kn(resf(15)), "######0") & "kN"
		pr_print1(g, gothic, 8, w_fixpos, "  " & textline(0) & textline(1) & textline(2))
		
		textline(0) = "開口低減率の値"
		' Any value other than 1, including -1, prints as continuous span.
		If dati(25) = 1 Then
			textline(1) = "（単一スパンの壁として計算）"
		Else
			textline(1) = "（連続スパンの壁として計算）"
		End If
		pr_print1(g, gothic, 9, w_fixpos, textline(0) & textline(1))
		
		textline(0) = "開口低減率計算用の壁の全せい l = " & Format(datf(MAX_RESF), "##0.00") & "m"
		textline(1) = ", h = " & Format(datf(2), "##0.00") & "m"
		textline(2) = ", lop = " & Format(datf(4), "##0.00") & "m"
		textline(3) = ", hop = " & Format(datf(5), "##0.00") & "m"
		pr_print1(g, gothic, 10, w_fixpos, "  " & textline(0) & textline(1) & textline(2) & _
		textline(3))
		'====================================================================================
		' r1の計算部
		'====================================================================================
		textline(0) = "→  r1 = " & Format(resf(0), "#0.00")
		textline(1) = ", r2 = " & Format(resf(1), "#0.00")
		pr_print1(g, gothic, 11, w_fixpos, "  " & textline(0) & textline(1))
		
		textline(0) = "開口低減率r3の値："
		If dati(MAX_DATF) = 0 Then
			textline(0) = textline(0) & "考慮しない"
		Else
			If dati(26) = 0 Then
				textline(0) = textline(0) & "最下階の壁または下部に接続する耐震壁があるものとして適用"
			Else
				textline(0) = textline(0) & "下部に接続する耐震壁がない中間階の壁として適用"
			End If
		End If
		pr_print1(g, gothic, 12, w_fixpos, "  " & textline(0))
		
		' r3 details print only when the r3 flag is set, and lo and λ only when dati(26) is 0.
		If dati(MAX_DATF) > 0 Then
			'====================================================================================
			' r3の計算部
			'====================================================================================
			textline(0) = "Σho = " & Format(datf(15), "##0.00") & "m"
			textline(1) = ", Σh = " & Format(datf(16), "##0.00") & "m"
			textline(1) = textline(1) & " ( 層数 " & dati(27) & " )"
			textline(2) = ""
			textline(3) = ""
			If dati(26) = 0 Then
				textline(2) = ", lo = " & Format(datf(14), "##0.00") & "m"
				textline(3) = ", λ = " & Format(datf(17), "##0.00")
			End If
		
			textline(4) = "  →  r3 = " & Format(resf(2), "##0.00")
			pr_print1(g, gothic, 13, w_fixpos, "  " & textline(0) & textline(1) & textline(2) & textline(3) & _
			textline(4))
		End If
		
		' r(=(r1+r2)Xr3)の計算部
		textline(0) = "→  開口低減率 r = " & Format(resf(3), "##0.00")
		pr_print1(g, gothic, 14, w_fixpos, "  " & textline(0))
		
		' Qdの計算部
		textline(0) = "開口低減率を考慮した許容せん断力  r･Qa = " & Format(t_to_kn(resf(16)), "######0") & "kN"
		textline(1) = Format(datf(11), "##0.00") & " x " & Format(datf(10), "######0")
		textline(1) = textline(1) & " = " & Format(t_to_kn(resf(17)), "######0") & "kN"
		' A tie prints "<", while swall_150 counts error 0 only when r·Qa is strictly below Qd.
		If resf(16) > resf(17) Then
			textline(1) = "  >  Qd = " & textline(1)
		Else
			textline(1) = "  <  Qd = " & textline(1)
		End If
		pr_print1(g, gothic, 15, w_fixpos, textline(0) & textline(1))
		pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
		gothic.Dispose()
		
	End Sub
	
	''' <summary>
	''' Increments k in place and returns the new value.
	''' </summary>
	Private Function pp(ByRef k As Single) As Single
		
		'印刷用座標設定
		k = k + 1
		pp = k
		
	End Function
End Module
