' Checks reinforced-concrete beam members and stores each one as a fixed-size record in a binary
' work file. Main chooses a start mode from calc_stat, opens the work file as unit 1 and may
' import members from a text file on unit 2 before handing control to frmMain. beam_import builds
' the input arrays for one member at a time and passes them to beam_170, which runs beam_150 (or
' beam_150_snow when snow_case is 1) and writes the inputs, results and error counts as one
' record; beam_ref reads a record back in the same field order, and beam_180 and beam_181 print
' records. The calculation routines share module-level state: the bar tables that ext_def fills
' once, and the per-member values such as con_use, bar_use and b_act that beam_150 sets before it
' calls its helpers. Section quantities use fixed strides of 10 in datf, 6 in dati and 21 in resf
' for sections 0, 1 and 2, which the error messages name as left end, centre and right end.
Option Strict Off
Option Explicit On 
Module BeamRC

	'ストレスの最大値
	Public Const MAX_RESF As Integer = 33
	'材料強度と入力値の最大数
	Public Const MAX_DATF As Integer = 19
	'主筋と入力値の最大数
	Public Const MAX_DATI As Integer = 17
	'新データ配置
	Public Const Dn As Integer = 10, Dnmax As Integer = 44
	''' <summary>
	''' Dn and Rn are the section strides of datf and resf, so section r starts at r * 10 and r *
	''' 21, while dati uses a literal stride of 6. Dnmax, Snmax and Rnmax are the upper bounds of
	''' datf, dati and resf, and so they fix how many values each record stores.
	''' </summary>
	Public Const DnmaxOld As Integer = 29
	Public Const Sn As Integer = 6, Snmax As Integer = 24
	Public Const SnmaxOld As Integer = 17
	Public Const Rn As Integer = 21, Rnmax As Integer = 72
	Public Const RnmaxOld As Integer = 62

	'使用される変数
	Public con_use, con_g As Single
	''' <summary>
	''' beam_150 and beam_150_snow reload con_use, dt_s, n_qd, bar_use, bar_use_s, con_mat and b_act
	''' for each member, and bar_dtf, beam_rma, beam_rqa and beam_151 read them, so those helpers
	''' depend on one of the two having run first.
	''' </summary>
	Public con_mat As Integer
	Public bar_use, bar_use_s As Integer
	Public dt_s As Single
	''' <summary>
	''' set_bar_ft1 fills this table at the start of every calculation. The first index is a
	''' material slot, either kei_mat(bar index) or the fixed slots 4 and 5, and column 0 or 1 gives
	''' the value used with fc(0) or fc(1).
	''' </summary>
	Public bar_ft(5, 2) As Single
	''' <summary>
	''' bar_at, gbar and ybar share one 22-slot layout set in ext_def: slots 0 to 10 match the D
	''' names in bar_d_c and slots 11 to 21 the R names. Callers add bar_wid = 11 when bar_maru
	''' selects the second group.
	''' </summary>
	Public bar_at(21) As Single
	Public n_qd As Single
	''' <summary>
	''' beam_150 copies b_act from opt(7), which the import clamps to at most 1, and beam_150_snow
	''' forces it to 1. When it is 1, beam_des, beam_151 and the moment and shear loops skip the
	''' second case (n = 1 or s = 1).
	''' </summary>
	Public b_act As Integer
	''' <summary>
	''' Maps an input slot to its datf position, so that one imported value can reach every section;
	''' see the loop in beam_import that writes through entries 0 to 5.
	''' </summary>
	Public datf_ind(17) As Integer
	''' <summary>
	''' Set to 1 only while beam_import reads members and reset to 0 when it ends.
	''' </summary>
	Public import As Integer

	'鉄筋データと文字列
	Public bar_m_c(5) As String
	Public bar_d_c(21) As String
	''' <summary>
	''' Holds five header values of the member last imported or read; beam_170 writes them first in
	''' each record, beam_ref restores them, and beam_import uses element 1 as the row (0 or 1) into
	''' the two header lines.
	''' </summary>
	Public memb_index(4) As Integer
	Public gbar(21), ybar(21) As Integer

	''' <summary>
	''' Failure counters, one per check category; beam_150 and beam_150_snow clear all ten before
	''' each member, and the record stores them right after memb_index.
	''' </summary>
	Public err_index(9) As Integer

	''' <summary>
	''' Record length in bytes. The fields that beam_170 writes apart from the title and the two
	''' names come to 608 bytes (64 Short values, 118 Single values and 8 padding bytes), and record
	''' n starts at byte (n - 1) * datsize + 1.
	''' </summary>
	Public Const DATA_BYTE As Integer = 640 'データの長さ を指定
	''' <summary>
	''' Threshold used throughout for treating a length, moment, stress or area as zero.
	''' </summary>
	Public Const EP As Single = 0.001

	''' <summary>
	''' Entry point. A negative set_env result ends the program at once. Otherwise the work file
	''' stays open as unit 1 for the whole run, because beam_170 and beam_ref address records
	''' through that unit number, and it is closed only after the form returns.
	''' </summary>
	<STAThread()>
	Sub Main()
		Dim ret As Integer
		Dim fn As String
		ret = set_env()
		If ret < 0 Then
			MsgBox("ファイル情報に誤りがあります (" & ret & ") ", MsgBoxStyle.Critical, "致命的エラー")
			System.Windows.Forms.Application.Exit()
			Exit Sub
		End If
		'   初期値の設定
		ext_def()
		' By this point ext_def has set datsize and the bar tables that both the record arithmetic
		' and the import need. Mode 0 imports and ends without showing a form, mode 1 opens an
		' existing work file and deletes it on exit, mode 2 rebuilds the work file from the import
		' text, and mode 3 reopens the work file without importing.
		If calc_stat = 0 Then
			FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
			' The file is made Count records long first, so that a member the import rejects, the
			' last one too, keeps a blank slot for the viewer.
			If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
			'        インポート
			counter = beam_import()
		ElseIf calc_stat = 1 Then
			'    スタンドアロンで二重起動は出来ない
			fn = System.Diagnostics.Process.GetCurrentProcess.ProcessName
			' GetProcessesByName includes the current process, so a count above 1 means another
			' copy with the same process name is already running, and this one quits before
			' touching the work file.
			If System.Diagnostics.Process.GetProcessesByName(fn).Length > 1 Then
				System.Windows.Forms.Application.Exit()
				Exit Sub
			End If
			FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
		ElseIf calc_stat = 2 Then
			'    スタンドアロンのインポート

			FilExp = "c:\temp\BLE34640.txt"
			FilWrk = "c:\temp\beam0.wrk"
			' Binary mode would otherwise keep the old records beyond the new count, so the file
			' is deleted before the import rewrites it from record 1.
			If System.IO.File.Exists(FilWrk) Then
				System.IO.File.Delete(FilWrk)
			End If
			FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
			'        インポート
			counter = beam_import()
		ElseIf calc_stat = 3 Then
			'    スタンドアロンのインポート無し

			FilWrk = "c:\temp\beam0.wrk"
			FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
			' Integer division counts whole records. Adding 10 lets a length a few bytes short of
			' a full record still count, so 1270 bytes gives 1280 \ 640 = 2.
			counter = (FileLen(FilWrk) + 10) \ datsize
		End If

		' Mode 0 never reaches the form, so its imported records are left in the work file for
		' whatever reads it next.
		If calc_stat > 0 Then
			System.Windows.Forms.Application.EnableVisualStyles()
			System.Windows.Forms.Application.DoEvents()
			System.Windows.Forms.Application.Run(New frmMain)
		End If
		FileClose(1)

		' Only mode 1 treats the work file as temporary; modes 2 and 3 leave it in place for a
		' later mode-3 start.
		If calc_stat = 1 Then
			' remove temp file
			System.IO.File.Delete(FilWrk)
		End If

	End Sub

	''' <summary>
	''' Fills the tables that all the calculations and printing read by index: material names, bar
	''' names, bar areas and the two per-size lengths gbar and ybar, each in the shared 0–10 / 11–21
	''' layout. It also sets datsize and the print box size, and it has to run before any record is
	''' read or written.
	''' </summary>
	Private Sub ext_def()

		'    錬鉄情報の設定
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
		' Named constants appear in these tables only for their numbers: Dn is slot 10, MAX_DATF
		' slot 19 and Rn slot 21, and as stored values Rn, MAX_RESF, MAX_DATF and DnmaxOld give
		' 21, 33, 19 and 29.
		bar_d_c(Dn) = "D41"
		bar_d_c(11) = "R9"
		bar_d_c(12) = "R13"
		bar_d_c(13) = "R16"
		bar_d_c(14) = "R19"
		bar_d_c(15) = "R22"
		bar_d_c(16) = "R25"
		bar_d_c(17) = "R28"
		bar_d_c(18) = "R32"
		bar_d_c(MAX_DATF) = "R35"
		bar_d_c(20) = "R38"
		bar_d_c(Rn) = "R41"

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
		bar_at(Dn) = 13.4

		bar_at(11) = 0.64
		bar_at(12) = 1.33
		bar_at(13) = 2.01
		bar_at(14) = 2.84
		bar_at(15) = 3.8
		bar_at(16) = 4.91
		bar_at(17) = 6.16
		bar_at(18) = 8.04
		bar_at(MAX_DATF) = 9.62
		bar_at(20) = 11.34
		bar_at(Rn) = 13.2

		gbar(0) = 11
		gbar(1) = 14
		gbar(2) = 18
		gbar(3) = Rn
		gbar(4) = 25
		gbar(5) = 28
		gbar(6) = MAX_RESF
		gbar(7) = 36
		gbar(8) = 40
		gbar(9) = 43
		gbar(Dn) = 47
		gbar(11) = 9
		gbar(12) = 13
		gbar(13) = 16
		gbar(14) = MAX_DATF
		gbar(15) = 22
		gbar(16) = 25
		gbar(17) = 28
		gbar(18) = 32
		gbar(MAX_DATF) = 35
		gbar(20) = 38
		gbar(Rn) = 41

		ybar(0) = Dn
		ybar(1) = 13
		ybar(2) = 16
		ybar(3) = MAX_DATF
		ybar(4) = 22
		ybar(5) = 25
		ybar(6) = DnmaxOld
		ybar(7) = 32
		ybar(8) = 35
		ybar(9) = 38
		ybar(Dn) = 41
		ybar(11) = 9
		ybar(12) = 13
		ybar(13) = 16
		ybar(14) = MAX_DATF
		ybar(15) = 22
		ybar(16) = 25
		ybar(17) = 28
		ybar(18) = 32
		ybar(MAX_DATF) = 35
		ybar(20) = 38
		ybar(Rn) = 41

		' Entries 0 to 5 point at datf 0, 1, 10, 11, 20 and 21, entries 6 to 8 at 3, 13 and 23,
		' entries 9 to 11 at 7, 17 and 27, entries 12 and 13 at 5 and 25, and entries 14 to 17 at
		' 6, 8, 9 and 29.
		datf_ind(0) = 0
		datf_ind(1) = 1
		datf_ind(2) = Dn
		datf_ind(3) = 11
		datf_ind(4) = 20
		datf_ind(5) = Rn
		datf_ind(6) = 3
		datf_ind(7) = 13
		datf_ind(8) = 23
		datf_ind(9) = 7
		datf_ind(Dn) = 17
		datf_ind(11) = 27
		datf_ind(12) = 5
		datf_ind(13) = 25
		datf_ind(14) = 6
		datf_ind(15) = 8
		datf_ind(16) = 9
		datf_ind(17) = DnmaxOld

		' Every record offset in beam_170, beam_ref and Main uses datsize, so it must stay equal
		' to the bytes actually written per record.
		datsize = DATA_BYTE

		' beam_181 draws its outer box pr_xw characters wide and pr_yw - 1 lines tall.
		pr_xw = 92
		pr_yw = 22

	End Sub

	''' <summary>
	''' Reads the import text (three header lines, then six lines per member), turns each member
	''' into the datf, dati, opt and resf arrays that beam_150 expects, and writes it through
	''' beam_170 as record l_count. The same arrays are reused for every member, so a slot is fresh
	''' only where this loop assigns it. The result is the number of members read, counting members
	''' whose calculation fails.
	''' </summary>
	Private Function beam_import() As Integer

		Dim d_f(Dnmax) As Single
		Dim d_i(Snmax) As Integer
		Dim r_f(72) As Single
		Dim opt_i(9) As Integer
		Dim ud(2) As Integer
		Dim mem_mat(Dn) As Integer
		Dim s_m_i(1), s_m_c(1) As Integer
		Dim s_m_f(1, 1) As Single
		Dim r_reac(1) As Single
		Dim d_f_l(16), d_f2(16), d_f_s(16), d_f_s10(16) As Single

		Dim n, ipow, retcode As Integer
		Dim sty, stx As Integer

		'ファイル操作用
		Dim line As String
		Dim sub_line As String
		Dim next_line As String
		Dim w1 As String
		Dim l_count As Integer
		Dim title As String, l_name As String, r_name As String

		Dim memb_index_a As Integer
		Dim w1_i As Integer

		'全てゼロにする
		For n = 0 To Dnmax
			d_f(n) = 0
		Next
		' Slots 31 to 33 start at 4, 1 and 1; the member loop overwrites all three for each
		' member.
		d_f(31) = 4
		d_f(32) = 1
		d_f(33) = 1

		' n Mod 6 = 4 picks slots 4, 10 and 16, the stirrup count of each section, which default
		' to 2. Slot 18 then defaults to 4.
		For n = 0 To Snmax
			If n <= 17 Then
				If (n Mod 6 = 4) Then
					d_i(n) = 2
				Else
					d_i(n) = 0
				End If
			Else
				d_i(n) = 0
			End If
		Next
		d_i(18) = 4

		For n = 0 To Rnmax
			r_f(n) = 0
		Next

		For n = 0 To 9
			opt_i(n) = 0
		Next
		' opt_i(1) and opt_i(2) are the lower and upper bounds of the stirrup pitch search in
		' beam_150, which steps down from opt(2) in 25s; the member loop sets them again to the
		' same values.
		opt_i(1) = 100
		opt_i(2) = 200
		opt_i(3) = 1
		opt_i(4) = 0 'depreciated option

		'接頭情報のファイル
		FileOpen(2, FilExp, OpenMode.Input)

		'モデル情報の読込み
		line = LineInput(2)
		sub_line = LineInput(2)
		next_line = LineInput(2)
		get_kei_mat(line, mem_mat)
		txt_to_val(sub_line, d_f_l, retcode, 4)

		' Assigning a Single to an Integer rounds to the nearest whole number, so adding 0.1 makes
		' a whole value such as 2.0 give 2, and it also lifts a value just under a half, such as
		' 2.45, to 3.
		s_m_i(0) = d_f_l(0) + 0.1
		s_m_c(0) = d_f_l(1) + 0.1
		s_m_f(0, 0) = d_f_l(2)
		s_m_f(0, 1) = d_f_l(3)
		r_reac(0) = d_f_l(4)

		txt_to_val(next_line, d_f_l, retcode, 4)

		s_m_i(1) = d_f_l(0) + 0.1
		s_m_c(1) = d_f_l(1) + 0.1
		s_m_f(1, 0) = d_f_l(2)
		s_m_f(1, 1) = d_f_l(3)
		r_reac(1) = d_f_l(4)

		import = 1

		'帖金上の接合部から部材を読み込む
		l_count = 0

		' Every member takes six lines, a name line followed by five number lines, and each
		' LineInput reads one of them. A file that ends partway through a member makes LineInput
		' fail rather than ending the loop.
		Do While EOF(2) = False
			line = LineInput(2)
			retcode = 0

			title = ""
			l_name = ""
			r_name = ""

			' retcode first counts the pieces split off at spaces: the first piece becomes title,
			' the second l_name, and whatever is left after the second split is kept whole as
			' r_name. When w1_i is not positive, the split found nothing, and the names read so
			' far stay.
			Do
				get_sub_string(line, " ", sub_line, next_line, w1_i)
				If w1_i <= 0 Then Exit Do
				If retcode = 0 Then
					title = sub_line
				ElseIf retcode = 1 Then
					l_name = sub_line
				Else
					Exit Do
				End If
				retcode = retcode + 1
				line = next_line
				If retcode = 2 Then
					r_name = line
				End If
			Loop

			line = LineInput(2)

			'部材データをテキストでもらう
			txt_to_val(line, d_f_l, retcode, 7)

			'部材情報の設定
			For n = 0 To 4
				' memb_index(1) indexes s_m_i, s_m_c, s_m_f and r_reac, which only have rows 0 and
				' 1, so any other value in that field raises an index error for the member.
				memb_index(n) = d_f_l(n) + 0.1
			Next

			memb_index_a = memb_index(1)

			opt_i(7) = d_f_l(5) + 0.1
			' Clamping opt_i(7) to 1 keeps b_act at 0 or 1 for values of 1 and above.
			If opt_i(7) > 1 Then
				opt_i(7) = 1
			End If
			d_i(Rn) = d_f_l(6) + 0.1
			opt_i(9) = d_f_l(7) + 0.1

			'内部データの設定
			line = LineInput(2)
			sub_line = LineInput(2)
			next_line = LineInput(2)
			w1 = LineInput(2)
			'部材データをテキストでもらう
			txt_to_val(line, d_f_l, retcode, 16)
			txt_to_val(sub_line, d_f2, retcode, 14)
			txt_to_val(next_line, d_f_s, retcode, 9)
			txt_to_val(w1, d_f_s10, retcode, 9)
			' In the snow case the second load line takes over: its first five values replace the
			' normal ones, and slots 5 to 9 are cleared so that the seismic terms below become
			' zero.
			If snow_case > 0 Then
				For n = 0 To 4
					d_f_s(n) = d_f_s10(n)
				Next
				For n = 5 To 9
					d_f_s(n) = 0
				Next
			End If

			' n Mod 2 alternates 0 and 1, so width d_f_l(0) goes to datf 0, 10 and 20 and depth
			' d_f_l(1) to datf 1, 11 and 21; every section starts with the same cross-section.
			For n = 0 To 5
				d_f(datf_ind(n)) = d_f_l(n Mod 2)
			Next

			d_i(18) = d_f_l(2) + 0.1
			d_i(MAX_DATF) = d_f_l(3) + 0.1

			' Each bar count arrives packed: values 4 to 9 hold two counts as hundreds and
			' remainder, for example 1203 gives 12 and 3, and values 10 to 12 hold the stirrup
			' count and pitch as thousands and remainder, for example 2150 gives 2 and 150.
			retcode = 4
			For n = 0 To 2
				For ipow = 0 To 1
					w1_i = CInt(d_f_l(retcode))
					d_i(6 * n + 2 * ipow) = w1_i \ 100
					d_i(6 * n + 2 * ipow + 1) = w1_i Mod 100
					retcode = retcode + 1
				Next ipow
				w1_i = CInt(d_f_l(10 + n))
				d_i(4 + 6 * n) = w1_i \ 1000
				d_i(5 + 6 * n) = w1_i Mod 1000
			Next n

			' When value 14 is 2 or 3, sty and stx decide how the left group (dati 0 to 5) and the
			' right group (dati 12 to 17) are arranged: left is copied to right, right to left,
			' the two are swapped, or they are kept as read. With value 3, only sty = 1 and stx =
			' 0 keeps them as read.
			If Int(d_f_l(14) + 0.1) = 2 Then
				' ばねせっ剛の場合
				sty = d_f_l(15) + 0.1
				stx = d_f_l(16) + 0.1
				If sty = 0 And stx = 1 Then
				ElseIf sty = 0 And stx = 0 Then
					'左端と右端が同じ
					For n = 0 To 5
						d_i(12 + n) = d_i(n)
					Next
				ElseIf sty = 1 And stx = 1 Then
					'左端と右端が同じ
					For n = 0 To 5
						d_i(n) = d_i(12 + n)
					Next
				Else
					For n = 0 To 5
						retcode = d_i(n)
						d_i(n) = d_i(12 + n)
						d_i(12 + n) = retcode
					Next
				End If
			ElseIf Int(d_f_l(14) + 0.1) = 3 Then
				' 剛接合の場合
				sty = d_f_l(15) + 0.1
				stx = d_f_l(16) + 0.1
				If sty = 1 And stx = 0 Then
				Else
					For n = 0 To 5
						retcode = d_i(n)
						d_i(n) = d_i(12 + n)
						d_i(12 + n) = retcode
					Next
				End If
			End If

			' Only the first seven values are divided by 100; values 7 to 14 keep their imported
			' scale.
			For n = 0 To 6
				d_f2(n) = d_f2(n) / 100
			Next
			' datf(8) is the whole length, and datf(34) and datf(37) subtract the two face lengths
			' of the first and second pair, for example 6.0 - 0.3 - 0.3 = 5.4.
			d_f(datf_ind(15)) = d_f2(0)
			d_f(34) = d_f2(0) - d_f2(1) - d_f2(2)    ' 上がゼロの場合
			d_f(37) = d_f2(0) - d_f2(3) - d_f2(4)    ' 下がゼロの場合
			' s_m_i of the member's header row decides which face-length pair goes into datf(9)
			' and datf(29); any value other than 1, 2 or 3 leaves both at 0.
			If s_m_i(memb_index_a) = 1 Then
				d_f(datf_ind(16)) = d_f2(1)
				d_f(datf_ind(17)) = d_f2(2)
			ElseIf s_m_i(memb_index_a) = 2 Then
				't coordinates of left face
				d_f(datf_ind(16)) = d_f2(3)
				d_f(datf_ind(17)) = d_f2(4)
			ElseIf s_m_i(memb_index_a) = 3 Then
				't coordinates of right face
				d_f(datf_ind(16)) = d_f2(5)
				d_f(datf_ind(17)) = d_f2(6)
			Else
				d_f(datf_ind(16)) = 0
				d_f(datf_ind(17)) = 0
			End If

			d_f(30) = d_f2(7)
			' A value of at least 0.1 in slot 13 overrides the default from d_f2(9) after scaling
			' by 0.1.
			If d_f_l(13) < 0.1 Then
				d_f(31) = d_f2(9)
			Else
				d_f(31) = 0.1 * d_f_l(13)
			End If
			' Slots 32, 33 and 36 come from the header row that memb_index(1) selects, so members
			' sharing a row share these values.
			d_f(32) = s_m_f(memb_index_a, 0)
			d_f(MAX_RESF) = s_m_f(memb_index_a, 1)
			d_f(36) = r_reac(memb_index_a)

			opt_i(1) = 100
			opt_i(2) = 200
			' opt_i(0) is the header code plus 1 and picks the case in beam_150; the two checks
			' below can force it to 1.
			opt_i(0) = s_m_c(memb_index_a) + 1

			opt_i(6) = d_f2(10) + 0.1
			d_i(22) = d_f2(11) + 0.1
			d_i(23) = d_f2(12) + 0.1
			d_i(Snmax) = d_f2(8) + 0.1

			'カンチレバーでないが内部的にカンチレバーとしてきている
			If memb_index(3) = 0 And q_beam = 1 Then
				opt_i(0) = 1 ' As Cantilever
			End If

			' A datf(37) under 0.1 forces case 1; otherwise datf(32) is raised to at least
			' d_f2(13).
			If d_f(37) < 0.1 Then
				opt_i(0) = 1
			Else
				If d_f2(13) > d_f(32) Then
					d_f(32) = d_f2(13)
				End If
			End If

			' 地震時応力割増率
			d_f(43) = d_f2(14)
			' The factor is never below 1, and it multiplies only the seismic terms written to
			' datf 7, 17, 27 and 6 below.
			If d_f(43) < 1 Then
				d_f(43) = 1
			End If

			' The first term is negated and the seismic and shear terms are made non-negative with
			' Math.Abs; datf(43) scales four of them.
			d_f(datf_ind(6)) = -d_f_s(0)
			d_f(datf_ind(7)) = d_f_s(1)
			d_f(datf_ind(8)) = d_f_s(2)
			d_f(datf_ind(9)) = d_f(43) * Math.Abs(d_f_s(5))
			d_f(datf_ind(Dn)) = d_f(43) * Math.Abs(d_f_s(6))
			d_f(datf_ind(11)) = d_f(43) * Math.Abs(d_f_s(7))
			d_f(datf_ind(12)) = Math.Abs(d_f_s(3))
			d_f(datf_ind(13)) = Math.Abs(d_f_s(4))
			d_f(datf_ind(14)) = d_f(43) * Math.Abs(d_f_s(8))

			' 積雪時
			If opt_i(9) > 0 Then
				' Slots 38 to 42 are set only when opt_i(9) is positive; otherwise they keep
				' whatever the previous member left in them.
				d_f(38) = -d_f_s10(5)
				d_f(39) = d_f_s10(6)
				d_f(40) = d_f_s10(7)
				d_f(41) = Math.Abs(d_f_s10(8))
				d_f(42) = Math.Abs(d_f_s10(9))
			End If

			' datf(35) is the sum of the two shear terms before Math.Abs, and beam_150 later uses
			' it in the centre displacement.
			d_f(35) = d_f_s(3) + d_f_s(4)

			' l_count goes up before beam_170 even when the member later fails, so a rejected
			' member keeps its slot number and leaves that record unwritten.
			l_count = l_count + 1

			retcode = beam_170(d_f, d_i, r_f, opt_i, ud, title, l_name, r_name, mem_mat, l_count)

		Loop

		FileClose(2)
		import = 0

		' This count is the number of members read, including rejected ones, and Main uses it as
		' the record count.
		beam_import = l_count

	End Function

	''' <summary>
	''' Calculates one member with beam_150 and, on success, writes it as record n (or record
	''' ng_index(n) when mode is not 0). It returns 0 without writing when the calculation fails.
	''' The field order here must match beam_ref exactly, because records carry no field markers.
	''' </summary>
	Function beam_170(ByVal datf As Single(), ByVal dati As Integer(), ByVal resf As Single(), ByVal opt As Integer(), ByVal ud As Integer(), ByVal title As String, ByVal l_name As String, ByVal r_name As String, ByVal kei_mat As Integer(), ByVal n As Integer) As Integer

		Dim dummy As Byte = 0
		Dim rec_nu, n_work, i As Integer

		beam_170 = beam_150(datf, dati, resf, opt, ud, kei_mat)

		If (beam_170 = 0) Then Return 0

		' Record positions are 1-based byte offsets; with datsize 640, record 3 starts at byte
		' 1281.
		If mode = 0 Then
			rec_nu = (n - 1) * datsize + 1
		Else
			rec_nu = (ng_index(n) - 1) * datsize + 1
		End If

		' The FilePut calls below carry no position, so each one continues from wherever title_fil
		' left unit 1.
		Call title_fil(title, 0, rec_nu)

		' Integer fields are stored as Short, so values outside the Short range make CShort raise
		' an overflow.
		For i = 0 To 4
			n_work = memb_index(i)
			FilePut(1, CShort(n_work))
		Next i

		For i = 0 To 9
			n_work = err_index(i)
			FilePut(1, CShort(n_work))
		Next i

		For i = 0 To Dnmax
			FilePut(1, datf(i))
		Next

		For i = 0 To Snmax
			n_work = dati(i)
			FilePut(1, CShort(n_work))
		Next i

		For i = 0 To Rnmax
			FilePut(1, resf(i))
		Next

		For i = 0 To 9
			n_work = opt(i)
			FilePut(1, CShort(n_work))
		Next i

		For i = 0 To 2
			n_work = ud(i)
			FilePut(1, CShort(n_work))
		Next i

		For i = 0 To Dn
			n_work = kei_mat(i)
			FilePut(1, CShort(n_work))
		Next i

		Call name_fil(l_name, 0)
		Call name_fil(r_name, 0)

		' Eight zero bytes end the record; beam_ref reads the same eight.
		For i = 1 To 8
			FilePut(1, dummy)
		Next i

		' Reached only after beam_150 succeeded and every field was written.
		beam_170 = 1

	End Function

	''' <summary>
	''' Reads record n back into the caller's arrays, in the field order beam_170 writes, and also
	''' restores the module arrays memb_index and err_index. It always returns 1.
	''' </summary>
	Function beam_ref(ByRef datf As Single(), ByRef dati As Integer(), ByRef resf As Single(), ByRef opt As Integer(), ByRef ud As Integer(), ByRef title As String, ByRef l_name As String, ByRef r_name As String, ByRef kei_mat As Integer(), ByVal n As Integer, Optional ByVal nPrn As Integer = 0) As Integer

		Dim dummy As Byte
		Dim rec_nu, i As Integer
		Dim n_work As Short

		' nPrn = 1 forces plain record numbering even when mode is not 0; beam_180 uses this to
		' print records in file order.
		If (mode = 0) Or (nPrn = 1) Then
			rec_nu = (n - 1) * datsize + 1
		Else
			rec_nu = (ng_index(n) - 1) * datsize + 1
		End If
		' Like beam_170, the reads below continue from the position title_fil leaves, so the two
		' routines must stay in step field by field.
		Call title_fil(title, 1, rec_nu)

		For i = 0 To 4
			FileGet(1, n_work)
			memb_index(i) = CInt(n_work)
		Next i

		For i = 0 To 9
			FileGet(1, n_work)
			err_index(i) = CInt(n_work)
		Next i

		For i = 0 To Dnmax
			FileGet(1, datf(i))
		Next

		For i = 0 To Snmax
			FileGet(1, n_work)
			dati(i) = CInt(n_work)
		Next i

		For i = 0 To Rnmax
			FileGet(1, resf(i))
		Next

		For i = 0 To 9
			FileGet(1, n_work)
			opt(i) = CInt(n_work)
		Next i

		For i = 0 To 2
			FileGet(1, n_work)
			ud(i) = CInt(n_work)
		Next i

		For i = 0 To Dn
			FileGet(1, n_work)
			kei_mat(i) = CInt(n_work)
		Next i

		Call name_fil(l_name, 1)
		Call name_fil(r_name, 1)

		' Reads past the eight padding bytes so the file position ends where the next record
		' begins.
		For i = 1 To 8
			FileGet(1, dummy)
		Next i
		beam_ref = 1

	End Function

	''' <summary>
	''' Runs the full check for one member. It works on a local copy of datf0 and returns 1 on
	''' success, or 0 after reporting through err_200 or err_300. resf is cleared and refilled, dati
	''' may receive computed bar counts and stirrup pitches, and only datf0 slots r * 10 + 2, 4, 6
	''' and 24 are written back. Order matters: beam_des sets ud and the moments, beam_dtf the
	''' effective depths, beam_151 any missing bar counts, and only then the capacity, shear and
	''' displacement checks run.
	''' </summary>
	Function beam_150(ByRef datf0 As Single(), ByRef dati As Integer(), ByRef resf As Single(), ByRef opt As Integer(), ByRef ud As Integer(), ByVal kei_mat As Integer()) As Integer

		Dim dt, ds As Single
		Dim bar_wid, bar_mtyp As Integer
		Dim s, r, i As Integer
		Dim c0 As Single
		Dim fc(1), ft1(1) As Single
		Dim pt(2, 2), a_s1(2, 3) As Single
		Dim datf(44), sgm_a(2), ss(2) As Single
		Dim n, j, ib As Integer
		Dim dtf, qa, qa1 As Single
		Dim md, bar_diameter, bar_mm, bar_pt, bar_pt1, bar_as As Single
		Dim q_d As Single
		Dim rat As Single
		Dim fct, sk As Single

		Dim ed(2, 1) As Single

		beam_150 = 0

		' Snow members go to a separate routine, which does its own validation and fills fewer
		' results.
		If snow_case = 1 Then
			beam_150 = beam_150_snow(datf0, dati, resf, opt, ud, kei_mat)
			Return beam_150
		End If

		' エラーコードの初期化
		For n = 0 To 9
			err_index(n) = 0
		Next

		' Changes to this local datf stay local, apart from the explicit write-back at the end;
		' the kn_to_t and scaling steps below affect only the copy.
		For j = 0 To Dnmax
			datf(j) = datf0(j)
		Next

		' kn_to_t is applied to slots 3 to 7 of every section, slots 38 to 42 and slot 35, and
		' t_to_kn turns slots 4, 6 and 24 back before they are written to datf0.
		For i = 0 To 2
			For j = 3 To 7
				datf(i * Dn + j) = kn_to_t(datf(i * Dn + j))
			Next
		Next

		For n = 38 To 42
			datf(n) = kn_to_t(datf(n))
		Next

		datf(35) = kn_to_t(datf(35))

		datf(30) = 10 * datf(30)

		' These module values must be set before beam_des, beam_dtf, beam_151, beam_rma and
		' beam_rqa run, since those read them instead of taking parameters.
		Call set_bar_ft1(bar_ft)
		con_use = datf(30)
		dt_s = datf(31)
		n_qd = datf(32)
		bar_use = dati(18)
		bar_use_s = dati(MAX_DATF) '2-1-(9)
		con_mat = opt(6)
		b_act = opt(7)
		' dtf is a per-bar factor that later gives a_s1(r, 2) and a_s1(r, 3); the second formula
		' applies when bar_maru(1) selects the bar group from slot 11 on.
		If bar_maru(1) = 0 Then
			dtf = 3 + bar_use
		Else
			dtf = 0.314159 * ybar(11 + bar_use)
		End If

		' With opt(8) = 0, sections 1 and 2 take width and depth from section 0, whatever the
		' import put there.
		If opt(8) = 0 Then
			For j = 0 To 1
				datf(Dn + j) = datf(j)
				datf(20 + j) = datf(j)
			Next
		End If

		' With opt(5) = 0, each dt is cleared here so that beam_dtf recomputes it from the bar
		' layout.
		If opt(5) = 0 Then
			For n = 0 To 2
				datf(n * Dn + 2) = 0
			Next
		End If

		For n = 0 To Rnmax
			resf(n) = 0
		Next

		' beam_des sets each ud(r) to 0 or 1 (the tension side) and the combined moments in resf;
		' beam_dtf needs ud to pick the tension-bar counts.
		Call beam_des(datf, dati, resf, opt, ud)
		Call beam_dtf(datf, dati, opt, ud, dt, ds)

		rat = 1
		' rat ends as the smallest depth-to-length ratio depth / (100 * datf(34)) among the active
		' sections, starting from 1; it feeds error 6.
		For r = 0 To 2
			If ud(r) >= 0 Then
				pt(r, 0) = datf(Dn * r)
				pt(r, 1) = datf(Dn * r + 1)
				pt(r, 2) = datf(Dn * r + 2)

				' A width under EP, or a depth not more than twice dt, leaves no effective depth;
				' the member is rejected with a message naming the section.
				If pt(r, 0) < EP Or (pt(r, 1) - 2 * pt(r, 2)) < EP Then
					If r = 0 Then
						Call err_200("梁の有効せいが確保出来ません（左端）", 0)
					ElseIf r = 1 Then
						Call err_200("梁の有効せいが確保出来ません（中央）", 0)
					Else
						Call err_200("梁の有効せいが確保出来ません（右端）", 0)
					End If
					Return 0
				End If
				If pt(r, 1) / (100 * datf(34)) < rat Then
					rat = pt(r, 1) / (100 * datf(34))
				End If
			End If
		Next
		' Checks run in order and the first failure returns 0, so only one message is shown. The
		' length and both factor checks are skipped for the cases in opt(0) where they do not
		' apply.
		If con_use < EP Then
			Call err_300("コンクリート強度")
			Return 0
		ElseIf ud(0) < 0 And ud(2) < 0 Then
			Call err_200(" 端部のデータを入力して下さい", 0)
			Return 0
		ElseIf opt(0) <> 1 And datf(8) < EP Then
			Call err_200(" 部材長を入力して下さい", 0)
			Return 0
		ElseIf opt(0) <> 2 And datf(32) < 1 Then
			Call err_300("せん断力の割増率ｎ")
			Return 0
		ElseIf opt(0) <> 1 And datf(MAX_RESF) < 1 Then
			Call err_300("せん断力の割増率α")
			Return 0
		End If

		For r = 0 To 2
			For n = 0 To 3
				a_s1(r, n) = 0
			Next
		Next

		' Index 0 of fc and ft1 feeds the first, sustained case and index 1 the second, short
		' case.
		fc(0) = con_use / 3
		fc(1) = con_use * 2 / 3

		'        鉄筋材料の曲げ許容強度
		If (bar_maru(1) = 0) Then
			ft1(0) = bar_ft(kei_mat(bar_use), 0)
			If (user_mat = 0) And (bar_use >= 6) Then
				If (unit_si = 0) Or (unit_conv = 0) Then
					ft1(0) = 2000
				Else
					ft1(0) = bar_si(6)
				End If
			End If
			ft1(1) = bar_ft(kei_mat(bar_use), 1)
			bar_wid = 0
		Else
			If bar_maru(6) <> 1 Then
				bar_mtyp = 5
			Else
				bar_mtyp = 4
			End If
			ft1(0) = bar_ft(bar_mtyp, 0)
			ft1(1) = bar_ft(bar_mtyp, 1)
			bar_wid = 11
		End If

		' beam_151 fills in bar counts for sections without them and may set ud(d) to -2 when no
		' arrangement is found.
		Call beam_151(datf, dati, resf, opt, ud, fc, ft1)

		' qa is still 0 in this loop, so the dati(20) term adds nothing to bar_mm here.
		qa = 0
		For r = 0 To 2
			If ud(r) >= 0 Then
				For n = 0 To 1
					' Bars of both rows on face n multiplied by the single-bar area give the steel
					' area, and dividing by b * (d - dt) gives the ratio a_s1(r, n).
					bar_mm = (dati(r * 6 + 2 * n) + dati(r * 6 + 2 * n + 1)) * bar_at(bar_wid + bar_use)
					a_s1(r, n) = bar_mm / (pt(r, 0) * (pt(r, 1) - pt(r, 2)))
					' Slots 16 and 17 of each section get a capacity only in cases other than
					' b_act = 1 and opt(0) = 1 or 4; for sections 0 and 2 they are resf 16, 17 and
					' 58, 59, which the shear demand below reads.
					If (b_act = 1) Or (opt(0) = 1) Or (opt(0) = 4) Then
					Else
						If dati(20) > 0 Then
							bar_mm = bar_mm + qa * Math.Cos(resf(63))
						End If
						resf(r * Rn + 16 + n) = 0.9 * bar_mm * ft1(1) * (pt(r, 1) - pt(r, 2))
						If (n = 0) And (dati(22) > 0) Then
							If bar_maru(5) = 0 Then
								bar_mm = dati(22) * bar_at(dati(23))
								resf(r * Rn + 16 + n) = resf(r * Rn + 16 + n) + 0.9 * bar_mm * bar_ft(kei_mat(dati(23)), 1) * (pt(r, 1) - pt(r, 2))
							Else
								' SD295 & SD345
								bar_mm = dati(22) * bar_at(bar_wid + dati(23))
								If bar_maru(6) < 2 Then
									bar_mtyp = 4
								Else
									bar_mtyp = 5
								End If
								resf(r * Rn + 16 + n) = resf(r * Rn + 16 + n) + 0.9 * bar_mm * bar_ft(bar_mtyp, 1) * (pt(r, 1) - pt(r, 2))
							End If
						End If
						' The 0.00001 factor matches the one beam_rma applies to its moments, so
						' both come out at the same scale.
						resf(r * Rn + 16 + n) = resf(r * Rn + 16 + n) * 0.00001
					End If
					' a_s1(r, 2) and a_s1(r, 3) are filled only from here on, after the ratios,
					' and beam_150 reads them later as divisors for the bond values in resf slot
					' 20, 68 and 69.
					a_s1(r, 2 + n) = (dati(r * 6 + 2 * n) + dati(r * 6 + 2 * n + 1)) * dtf
					a_s1(r, 2 + n) = (0.875 * a_s1(r, 2 + n) * (pt(r, 1) - pt(r, 2)))
				Next n
				' resf slot 2 of each section stores the tension-side ratio, which is printed as
				' pt(%) and compared in errors 3 and 7.
				resf(r * Rn + 2) = a_s1(r, ud(r))
			End If
		Next r

		'         長期許容曲げモーメントの計算
		For r = 0 To 2
			If ud(r) >= 0 Then
				fct = a_s1(r, ud(r))
				' sk is the compression-to-tension ratio; a section with no tension bars makes
				' this a division by zero.
				sk = a_s1(r, (ud(r) + 1) Mod 2) / a_s1(r, ud(r))
				' When opt(3) is set, the centre section uses the closed form ratio * b * (d -
				' dt)^2 * ft * 7/8 * 0.00001 instead of beam_rma.
				If (r <> 1) Or (opt(3) = 0) Then
					Call beam_rma(pt(r, 0), pt(r, 1), pt(r, 2), pt(r, 2), fct, sk, fc(0), ft1(0), c0, md)
				Else
					md = fct * pt(r, 0) * (pt(r, 1) - pt(r, 2))
					md = 0.00001 * md * ft1(0) * (pt(r, 1) - pt(r, 2)) * 7 / 8
				End If
				' A capacity of EP or less leaves slots 3 and 6 at 0, so that section never counts
				' toward error 0.
				If md > EP Then
					resf(Rn * r + 3) = md
					resf(Rn * r + 6) = Math.Abs(datf(Dn * r + 3) / md)
				End If
			End If
		Next r

		' The second case checks both faces against the two moments from beam_des; sk is capped at
		' 1 so the compression side never counts more than the tension side.
		For r = 0 To 2
			If (b_act <> 1) Then
				If (ud(r) >= 0) Then
					For n = 0 To 1
						If (dati(20) = 0) Or (r = 1) Then
							fct = a_s1(r, n)
							sk = a_s1(r, (n + 1) Mod 2) / a_s1(r, n)
						Else
							bar_mm = qa * Math.Cos(resf(63)) / (pt(r, 0) * (pt(r, 1) - pt(r, 2)))
							fct = a_s1(r, n) + bar_mm
							sk = (a_s1(r, (n + 1) Mod 2) + bar_mm) / fct
						End If
						If sk > 1 Then
							sk = 1
						End If
						Call beam_rma(pt(r, 0), pt(r, 1), pt(r, 2), pt(r, 2), fct, sk, fc(1), ft1(1), c0, md)
						If md > EP Then
							resf(Rn * r + 4 + n) = md
							' Slots 7 and 8 are demand over capacity, for example 12 / 15 = 0.8;
							' values above 1 count toward error 0.
							resf(Rn * r + 7 + n) = resf(Rn * r + n) / md
						End If
					Next n
				End If
			End If
		Next r

		'       増打ちコンクリートの許容曲げ強度
		Call con_fs(fc)
		' From here fc holds the values con_fs set, and bar_wid now follows bar_maru(2), the
		' stirrup group, instead of the main-bar group.
		If (bar_maru(2) = 0) Then
			bar_wid = 0
		Else
			bar_wid = 11
		End If

		' bar_use_s above Dn selects a row of hi_bar_data at bar_use_s - Dn, and the SI path
		' multiplies its columns by 10.
		If bar_use_s > Dn Then
			If (unit_si = 0) Or (unit_conv = 0) Then
				ft1(0) = hi_bar_data(bar_use_s - Dn, 2)
				ft1(1) = hi_bar_data(bar_use_s - Dn, 3)
			Else
				ft1(0) = 10 * hi_bar_data(bar_use_s - Dn, 2)
				ft1(1) = 10 * hi_bar_data(bar_use_s - Dn, 3)
			End If
		Else
			If (user_mat = 0) Then
				If (unit_si = 0) Or (unit_conv = 0) Then
					ft1(0) = 2000
					ft1(1) = 3000
				Else
					If (bar_maru(2) = 0) Then
						ft1(0) = bar_si(7)
						ft1(1) = bar_ft(kei_mat(bar_use_s), 1)
					Else
						If bar_maru(6) < 2 Then
							ft1(0) = bar_si(13)
							bar_mtyp = 4
						Else
							ft1(0) = bar_si(14)
							bar_mtyp = 5
						End If
						ft1(1) = bar_ft(bar_mtyp, 1)
					End If
				End If
			Else
				ft1(0) = bar_ft(kei_mat(bar_use_s), 0)
				ft1(1) = bar_ft(kei_mat(bar_use_s), 1)
			End If
		End If

		' With opt(9) = 2, the end shears lose 0.35 times snow slots 41 and 42; the centre is
		' unchanged.
		For r = 0 To 2
			sgm_a(r) = datf(r * Dn + 5)
			If (opt(9) = 2) Then
				If r = 0 Then
					sgm_a(r) = sgm_a(r) - 0.35 * datf(41)
				ElseIf r = 2 Then
					sgm_a(r) = sgm_a(r) - 0.35 * datf(42)
				End If
			End If
		Next

		'        増打ちコンクリートのせん断応力度を計算する
		If (b_act = 0) Then
			' 100000 marks a case that was not computed, so the smaller-of-two choice below always
			' falls to the computed one.
			For r = 0 To 2
				For n = 0 To 1
					ed(r, n) = 100000
				Next
			Next

			' ed(r, 0) is the shear plus datf(32) times datf(6), except in case 4, where datf(6)
			' is added unscaled.
			If opt(0) <> 2 Then
				For r = 0 To 2
					If Not (ud(r) = -1) Then
						If (dati(20) = 0) Or (r = 1) Then
							If opt(0) <> 4 Then
								ed(r, 0) = sgm_a(r) + datf(32) * datf(6)
							Else
								ed(r, 0) = sgm_a(r) + datf(6)
							End If
						End If
					End If
				Next

			End If
			' The demand uses the larger of the two end-capacity sums over the clear length
			' datf(37). With slots 16 = 12, 17 = 8, 58 = 5 and 59 = 9, bar_mm = 21 and bar_pt =
			' 13, so resf(18) = 21 / datf(37).
			If (opt(0) <> 1) And (opt(0) <> 4) And datf(37) > EP Then
				If resf(59) > EP Then
					bar_mm = resf(16) + resf(59)
				Else
					bar_mm = resf(16) + resf(17)
				End If
				If resf(58) > EP Then
					bar_pt = resf(17) + resf(58)
				Else
					bar_pt = resf(16) + resf(17)
				End If
				If bar_mm > bar_pt Then
					resf(18) = bar_mm / datf(37)
				Else
					resf(18) = bar_pt / datf(37)
				End If

				For r = 0 To 2
					If Not (ud(r) = -1) Then
						If (dati(20) = 0) Or (r = 1) Then
							ed(r, 1) = sgm_a(r) + datf(MAX_RESF) * resf(18)
						End If
					End If
				Next
			End If
			' Cases 1 and 4 take ed(r, 0), case 2 takes ed(r, 1), and the others take the smaller
			' one; ends with dati(20) set keep their previous value.
			For r = 0 To 2
				If (dati(20) > 0) And (r <> 1) Then
				ElseIf (opt(0) = 1) Or (opt(0) = 4) Then
					resf(r * Rn + MAX_DATF) = ed(r, 0)
				ElseIf opt(0) = 2 Then
					resf(r * Rn + MAX_DATF) = ed(r, 1)
				Else
					If ed(r, 0) < ed(r, 1) Then
						resf(r * Rn + MAX_DATF) = ed(r, 0)
					Else
						resf(r * Rn + MAX_DATF) = ed(r, 1)
					End If
				End If

			Next

		End If

		' bar_diameter is reused here for 0.01 times the smaller effective depth of the two ends.
		bar_mm = 0.01 * (pt(0, 1) - pt(0, 2))
		bar_pt = 0.01 * (pt(2, 1) - pt(2, 2))
		If bar_mm < bar_pt Then
			bar_diameter = bar_mm
		Else
			bar_diameter = bar_pt
		End If

		' The factor is 4 / (M / (Q * d) + 1) with the largest moment and the largest end shear. M
		' / (Q * d) = 1 gives 2, and 3 gives 1.
		bar_mm = Math.Abs(datf(3))
		If bar_mm < Math.Abs(datf(13)) Then
			bar_mm = Math.Abs(datf(13))
		End If
		If bar_mm < Math.Abs(datf(23)) Then
			bar_mm = Math.Abs(datf(23))
		End If

		bar_pt = Math.Abs(sgm_a(0))
		If bar_pt < Math.Abs(sgm_a(2)) Then
			bar_pt = Math.Abs(sgm_a(2))
		End If

		' When both end shears are zero this divides by zero; the second factor below is guarded
		' by its EP test.
		bar_mm = bar_mm / (bar_pt * bar_diameter)
		a_s1(0, 0) = 4 / (bar_mm + 1)

		bar_mm = Math.Abs(datf(3)) + Math.Abs(datf(4))

		If (bar_mm < Math.Abs(datf(13))) Then
			bar_mm = Math.Abs(datf(13))
		End If

		If (bar_mm < Math.Abs(datf(23)) + Math.Abs(datf(Snmax))) Then
			bar_mm = Math.Abs(datf(23)) + Math.Abs(datf(Snmax))
		End If

		' The second factor uses moment plus seismic moment and shear plus seismic shear, so it is
		' usually the smaller of the two.
		bar_pt = Math.Abs(sgm_a(0)) + Math.Abs(datf(6))
		If (bar_pt < Math.Abs(sgm_a(2)) + Math.Abs(datf(6))) Then
			bar_pt = Math.Abs(sgm_a(2)) + Math.Abs(datf(6))
		End If
		If (bar_pt <= EP) Then
		Else
			bar_mm = bar_mm / (bar_pt * bar_diameter)
			a_s1(0, 1) = 4.0 / (bar_mm + 1)
		End If
		' Both factors are clamped to the range 1 to 2 and then copied to every section, so all
		' three sections share them.
		For i = 0 To 1
			If (a_s1(0, i) < 1) Then
				a_s1(0, i) = 1
			ElseIf (a_s1(0, i) > 2) Then
				a_s1(0, i) = 2
			End If
		Next i
		For r = 1 To 2
			For n = 0 To 1
				a_s1(r, n) = a_s1(0, n)
			Next n
		Next r
		' They are stored in slots 14 and 15; with b_act = 1 slot 15 stays 0.
		For r = 0 To 2
			If ud(r) <> -1 Then
				For n = 0 To 1
					If (b_act = 1) And (n = 1) Then
					Else
						resf(r * Rn + 14 + n) = a_s1(r, n)
					End If
				Next n
			End If
		Next r

		' bar_as is one stirrup's area, from hi_bar_data for high-strength stirrups or from bar_at
		' otherwise.
		If bar_use_s > Dn Then
			bar_as = hi_bar_data(bar_use_s - Dn, 1)
		Else
			bar_as = bar_at(bar_wid + bar_use_s)
		End If

		' A missing pitch (dati slot 5 not positive) is computed here: ss(s) is the stirrup ratio
		' needed for each case, ss(2) takes the larger one, never below 0.002, and qa1 turns it
		' into a spacing.
		For r = 0 To 2
			If (dati(r * 6 + 5) <= 0) Then
				If ud(r) <> -1 Then
					For s = 0 To 1
						ss(s) = 0
						' In case 4 the concrete share is scaled by 0.667.
						If (opt(0) = 4) Then
							bar_pt = 0.667
						Else
							bar_pt = 1
						End If

						If (b_act = 1) And (s = 1) Then
						Else

							bar_diameter = (pt(r, 1) - pt(r, 2)) * 7 / 8

							If s = 0 Then
								bar_mm = 1000 * datf(r * Dn + 5)
							Else
								bar_mm = 1000 * resf(r * Rn + MAX_DATF)
							End If

							If (bar_mm > EP) Then

								If s = 1 And bar_use_s > Dn Then
									bar_pt1 = hi_bar_data(bar_use_s - Dn, 4)
								Else
									bar_pt1 = 0.002
								End If

								'               引張鉄筋の許容応力度
								ss(s) = 2 * (bar_mm - bar_pt * resf(r * Rn + 14 + s) * pt(r, 0) * bar_diameter * fc(s))
								' Dividing by b * j * ft gives a ratio, and bar_pt1 (0.002 or the
								' high-strength table value) is added as a base amount.
								ss(s) = ss(s) / (pt(r, 0) * bar_diameter * ft1(s)) + bar_pt1

							End If
						End If
					Next s

					' ss(2) governs and is then raised to at least 0.002, so the spacing below is
					' always finite.
					If ss(0) > ss(1) Then
						ss(2) = ss(0)
					Else
						ss(2) = ss(1)
					End If

					If ss(2) < 0.002 Then
						ss(2) = 0.002
					End If

					'               先端部付着に対するコンクリートの許容付着応力度

					qa1 = dati(r * 6 + 4) * bar_as / (pt(r, 0) * ss(2))

					'               最小定着長さ

					If Int(qa1 * 10) >= opt(1) Then
						' The pitch steps down from opt(2) in 25s to the first value not above
						' Int(qa1 * 10); with the defaults 200 and 100 and a limit of 160 it tries
						' 200 and 175 and stops at 150. For limits 100 to 124 the loop runs out
						' and ib ends at 100. Limits below opt(1) leave the pitch unset.
						For ib = opt(2) To opt(1) + 1 Step -25
							If ib <= Int(qa1 * 10) Then
								Exit For
							End If
						Next ib
						' The computed pitch is written into the caller's dati, so it is saved in
						' the record and shown on the print.
						dati(r * 6 + 5) = ib
					End If

				End If
			End If
		Next r

		' Stirrup ratio = count * area / (0.1 * b * pitch); 2 bars of 0.71 at pitch 150 in width
		' 30 give 1.42 / 450 ≈ 0.0032, printed as 0.32%.
		For r = 0 To 2
			If (dati(6 * r + 4) = 0) Or (dati(6 * r + 5) = 0) Then
			ElseIf ud(r) <> -1 Then
				'                   付着応力度

				qa1 = dati(6 * r + 4) * bar_as / (0.1 * pt(r, 0) * dati(6 * r + 5))
				resf(Rn * r + 9) = qa1
			End If
		Next r
		'       付着およびコーンブリテイングに対する検定，すべり変位に対する検討

		'        付着に対して
		For r = 0 To 2
			' Sections lacking a stirrup count or pitch get no shear capacity, so slots 10 to 13
			' stay 0 for them.
			If (dati(6 * r + 4) = 0) Or (dati(6 * r + 5) = 0) Then
			ElseIf Not (ud(r) = -1) Then
				For s = 0 To 1
					If (b_act = 1) And (s = 1) Then
					Else
						' beam_rqa leaves its result in qa, so qa now holds the last computed
						' capacity instead of 0.
						Call beam_rqa(pt(r, 0), pt(r, 1), pt(r, 2), fc(s), ft1(s), resf(Rn * r + 14 + s), resf(Rn * r + 9), opt(0), s, qa)
						If qa > EP Then
							resf(Rn * r + Dn + s) = qa

							If s = 0 Then
								resf(Rn * r + 12) = datf(Dn * r + 5) / qa
							Else
								resf(Rn * r + 13) = resf(Rn * r + MAX_DATF) / qa
							End If
						End If
					End If
				Next s
				' Slot 20 divides 1000 times shear plus seismic shear by a_s1(r, 2 + ud(r)), the
				' bar-based value from the capacity loop; it is compared with the limit in
				' resf(67) for error 8.
				If ((a_s1(r, (2 + ud(r))) > EP)) Then
					resf(r * Rn + 20) = 1000 * (sgm_a(r) + datf(6)) / a_s1(r, (2 + ud(r)))
				End If
			End If
		Next r
		'	最大付着応力度

		If bar_maru(1) = 0 Then
			resf(67) = 9 + 0.0266 * con_use
			If resf(67) > con_use / 15 Then
				resf(67) = con_use / 15
			End If
		Else
			resf(67) = 0.04 * con_use
			If resf(67) > 9 Then
				resf(67) = 9
			End If
		End If
		resf(67) = 1.5 * resf(67)
		'	端部で生じる付着応力度
		If a_s1(0, (2 + ud(0))) > EP Then
			' The bond at the two ends uses sgm_a alone, without the seismic term, and is scaled
			' by 0.1 before return.
			resf(68) = (1000 * sgm_a(0)) / a_s1(0, (2 + ud(0)))
		End If

		If (a_s1(2, (2 + ud(2))) > EP) Then
			resf(69) = (1000 * sgm_a(2)) / a_s1(2, (2 + ud(2)))
		End If

		'       梁の弾性変形量
		q_d = datf(Dn) * datf(11) * datf(11) * datf(11) / 12

		' The stiffness factor uses dati(24) and the unscaled datf0(30), not the local datf(30)
		' that was multiplied by 10.
		qa = 335 * ((dati(Snmax) - 1) / 24) ^ 2 * (datf0(30) / 60) ^ 0.33
		q_d = qa * q_d          '増打コンクリートは計算に入っていない

		' b_act selects one of two expressions in the span bar_pt = 100 * datf(8); the first also
		' subtracts a term from the section moments.
		bar_pt = 100 * datf(8)
		If (b_act = 0) Then
			'両端ヒンジ
			qa = 5 * datf(35) * bar_pt * bar_pt * bar_pt / (384 * q_d)
			qa1 = 100 * (datf(3) + datf(23)) * bar_pt * bar_pt / (16 * q_d)
		Else
			qa = datf(35) * bar_pt * bar_pt * bar_pt / (3 * q_d)
			qa1 = 0
		End If

		' The ratio span / displacement is kept only when the displacement exceeds 0.001, and is
		' capped at 9999; a span of 600 with a displacement of 0.5 gives 1200.
		resf(63) = tawami * (qa - qa1)
		If Math.Abs(resf(63)) > 0.001 Then
			resf(64) = bar_pt / Math.Abs(resf(63))
			If resf(64) > 9999 Then
				resf(64) = 9999
			End If
		End If


		'       限界引張鉄筋比
		If bar_maru(1) = 0 And dati(Rn) = 1 And Math.Abs(datf(5)) + Math.Abs(datf(6)) > 0.1 And Math.Abs(datf(25)) + Math.Abs(datf(6)) > 0.1 Then
			'SD295以外の限界鉄筋比はここでは求めていない
			resf(65) = 0
			resf(66) = 0

			' This runs only for the first bar group with dati(21) = 1 and non-zero end shears.
			' The smaller of the two end ratios must lie between 0.001 and 3 before beam_152 is
			' called.
			bar_pt = 100 * (Math.Abs(datf(3)) + Math.Abs(datf(4))) / (Math.Abs(datf(5)) + Math.Abs(datf(6))) / datf(1)
			bar_pt1 = 100 * (Math.Abs(datf(23)) + Math.Abs(datf(Snmax))) / (Math.Abs(datf(25)) + Math.Abs(datf(6))) / datf(1)

			If bar_pt < bar_pt1 Then
				bar_mm = bar_pt
			Else
				bar_mm = bar_pt1
			End If


			If (0.001 < bar_mm) And (bar_mm < 3) Then

				'温度鉄筋の有無を決める
				If (dati(0) + dati(1) + dati(2) + dati(3)) = 4 Then
					' When the four bar counts of a face add up to exactly 4, the factor is 0.7
					' instead of 0.6.
					bar_pt = 0.7
				Else
					bar_pt = 0.6
				End If

				resf(65) = beam_152(bar_mm, 10 * datf(1), 10 * datf(2), 0.1 * datf(30), 0.1 * bar_ft(kei_mat(bar_use), 1), bar_pt, dati(18))

				'温度鉄筋の有無を決める
				If (dati(12) + dati(13) + dati(14) + dati(15)) = 4 Then
					bar_pt = 0.7
				Else
					bar_pt = 0.6
				End If

				resf(66) = beam_152(bar_mm, 10 * datf(1), 10 * datf(22), 0.1 * datf(30), 0.1 * bar_ft(kei_mat(bar_use), 1), bar_pt, dati(18))

			End If
		End If
		' The counters add up per section: error 0 for moment ratios above 1, error 1 for shear
		' ratios above 1, error 2 for a stirrup ratio under datf(36), and error 8 for bond above
		' the limit.
		For r = 0 To 2
			If Not (ud(r) = -1) Then
				For n = 6 To 8
					If resf(r * Rn + n) > 1 Then
						err_index(0) = err_index(0) + 1
					End If
				Next n
				For n = 12 To 13
					If resf(r * Rn + n) > 1 Then
						err_index(1) = err_index(1) + 1
					End If
				Next n

				If 100 * resf(r * Rn + 9) < datf(36) Then
					err_index(2) = err_index(2) + 1
				End If

				' Error 3 counts a section whose sustained moment ratio exceeds 0.75, is the
				' largest of the three, and has a tension ratio under 0.004.
				If resf(r * Rn + 6) > 0.75 And resf(r * Rn + 6) > resf(r * Rn + 7) And resf(r * Rn + 6) > resf(r * Rn + 8) And resf(r * Rn + 2) < 0.004 Then
					err_index(3) = err_index(3) + 1
				End If

				' The pitch limit is half of 10 * depth, capped at 250: depth 40 gives 200 and
				' depth 60 gives 250; a pitch above it counts toward error 5.
				n = Int(10 * datf(1) / 2 + 0.1)
				If (n > 250) Then n = 250
				If dati(6 * r + 5) > n Then err_index(5) = err_index(5) + 1

				If (skip_tau = 0) Then
					If (resf(r * Rn + 20) > resf(67)) Then
						err_index(8) = err_index(8) + 1
					End If
				End If
			End If
		Next
		' skip_tau turns off every bond comparison, both per section and at the two ends.
		If (skip_tau = 0) Then
			If (resf(68) > resf(67) / 1.5) Then
				err_index(8) = err_index(8) + 1
			End If
			If (resf(69) > resf(67) / 1.5) Then
				err_index(8) = err_index(8) + 1
			End If
		End If
		' Error 6 needs a shallow member (rat up to 0.1001), a displacement over 0.01 and a span
		' ratio under 250.
		If (rat < 0.1001) And (resf(63) > 0.01) And (resf(64) < 250) Then
			err_index(6) = err_index(6) + 1
		End If
		If (dati(18) = 0) Then
			err_index(4) = err_index(4) + 1
		End If
		' Error 7 compares the left limit with resf(2) and the right limit with resf(44); the
		' right side is tested only when the left does not fail.
		If (dati(Rn) = 1) Then
			If (resf(65) > 0.00001) And (resf(2) > resf(65)) Then
				err_index(7) = err_index(7) + 1
			ElseIf resf(66) > 0.00001 And resf(Dnmax) > resf(66) Then
				err_index(7) = err_index(7) + 1
			End If
		End If

		' Only dt and the three moments that beam_des derived return to the caller; the other
		' local changes are dropped.
		For r = 0 To 2
			datf0(r * Dn + 2) = datf(r * Dn + 2)
		Next

		datf0(6) = t_to_kn(datf(6))
		datf0(4) = t_to_kn(datf(4))
		datf0(Snmax) = t_to_kn(datf(Snmax))

		' Slots 16 and 17 go back through t_to_kn and slot 20 is scaled by 0.1 only for active
		' sections, which is the form that beam_181 prints.
		For r = 0 To 2
			If (ud(r) >= 0) Then
				For n = 0 To 1
					resf(r * Rn + 16 + n) = t_to_kn(resf(r * Rn + 16 + n))
				Next n
				resf(r * Rn + 20) = 0.1 * resf(r * Rn + 20)
			End If
		Next r

		For i = 0 To 1
			resf(i + 68) = 0.1 * resf(i + 68)
		Next
		' Reaching here means every check ran; the err_index counts, not this value, show whether
		' any failed.
		beam_150 = 1

	End Function

	'積雪時計算
	Private Function beam_150_snow(ByRef datf0 As Single(), ByRef dati As Integer(), ByRef resf As Single(), ByRef opt As Integer(), ByRef ud As Integer(), ByVal kei_mat As Integer()) As Integer

		' Snow-case version of beam_150. It uses the same validation and bar, pitch and shear
		' steps, but only the short values: fc(0) and ft1(0) are made equal to index 1, b_act is
		' forced to 1, and only errors 0 and 1 are counted. Of datf0 only the dt slots are written
		' back, and the displacement, bond and limit-ratio results stay 0.
		Dim dt, ds As Single
		Dim bar_wid, bar_mtyp As Integer
		Dim s, r, i As Integer
		Dim c0 As Single
		Dim fc(1), ft1(1) As Single
		Dim pt(2, 2), a_s1(2, 1) As Single
		Dim datf(44), sgm_a(2) As Single
		Dim n, j, ib As Integer
		Dim dtf, qa, qa1, md, sk As Single
		Dim bar_diameter, bar_mm, bar_pt, bar_pt1 As Single

		Dim ed(2, 1) As Single

		beam_150_snow = 0

		For n = 0 To 9
			err_index(n) = 0
		Next

		For j = 0 To Dnmax
			datf(j) = datf0(j)
		Next

		For i = 0 To 2
			For j = 3 To 7
				datf(i * Dn + j) = kn_to_t(datf(i * Dn + j))
			Next
		Next

		datf(30) = 10 * datf(30)

		Call set_bar_ft1(bar_ft)

		con_use = datf(30)
		dt_s = datf(31)
		n_qd = datf(32)
		bar_use = dati(18)
		bar_use_s = dati(MAX_DATF)
		con_mat = opt(6)
		' b_act stays 1 at module level after this member, and every (b_act = 1) And (s = 1) test
		' below skips the second case.
		b_act = 1

		If opt(8) = 0 Then
			For j = 0 To 1
				datf(Dn + j) = datf(j)
				datf(20 + j) = datf(j)
			Next
		End If

		If opt(5) = 0 Then
			For n = 0 To 2
				datf(n * Dn + 2) = 0
			Next
		End If

		For n = 0 To Rnmax
			resf(n) = 0
		Next

		Call beam_des(datf, dati, resf, opt, ud)
		Call beam_dtf(datf, dati, opt, ud, dt, ds)

		For r = 0 To 2
			If ud(r) >= 0 Then
				pt(r, 0) = datf(Dn * r)
				pt(r, 1) = datf(Dn * r + 1)
				pt(r, 2) = datf(Dn * r + 2)
				If pt(r, 0) < EP Or (pt(r, 1) - 2 * pt(r, 2)) < EP Then
					If r = 0 Then
						Call err_200("梁の有効せいが確保出来ません（左端）", 0)
					ElseIf r = 1 Then
						Call err_200("梁の有効せいが確保出来ません（中央）", 0)
					Else
						Call err_200("梁の有効せいが確保出来ません（右端）", 0)
					End If
					Return 0
				End If
			End If
		Next

		If con_use < EP Then
			Call err_300("コンクリート強度")
			Return 0
		ElseIf ud(0) < 0 And ud(2) < 0 Then
			Call err_200(" 端部のデータを入力して下さい", 0)
			Return 0
		End If

		' Both fc slots and both ft1 slots take the short values, so the index-0 steps below use
		' short values too.
		fc(1) = con_use * 2 / 3
		'        鉄筋材料の曲げ許容強度
		If (bar_maru(1) = 0) Then
			'SD295
			ft1(1) = bar_ft(kei_mat(bar_use), 1)
			bar_wid = 0
		Else
			If bar_maru(6) <> 1 Then
				bar_mtyp = 5
			Else
				bar_mtyp = 4
			End If
			ft1(1) = bar_ft(bar_mtyp, 1)
			bar_wid = 11
		End If
		fc(0) = fc(1)
		ft1(0) = ft1(1)

		For r = 0 To 2
			For n = 0 To 1
				a_s1(r, n) = 0
			Next
		Next

		Call beam_151(datf, dati, resf, opt, ud, fc, ft1)

		' a_s1 has only the two ratio columns here; no bar-based columns are needed because bond
		' is not checked.
		For r = 0 To 2
			If ud(r) >= 0 Then
				For n = 0 To 1
					bar_mm = (dati(r * 6 + 2 * n) + dati(r * 6 + 2 * n + 1)) * bar_at(bar_wid + bar_use)
					a_s1(r, n) = bar_mm / (pt(r, 0) * (pt(r, 1) - pt(r, 2)))
				Next
				resf(r * Rn + 2) = a_s1(r, ud(r))
			End If
		Next r

		'         短期許容曲げモーメントの計算
		For r = 0 To 2
			If ud(r) >= 0 Then
				bar_pt = a_s1(r, ud(r))
				sk = a_s1(r, (ud(r) + 1) Mod 2) / a_s1(r, ud(r))
				If (r <> 1) Or (opt(3) = 0) Then
					Call beam_rma(pt(r, 0), pt(r, 1), pt(r, 2), pt(r, 2), bar_pt, sk, fc(0), ft1(0), c0, md)
				Else
					md = bar_pt * pt(r, 0) * (pt(r, 1) - pt(r, 2))
					md = 0.00001 * md * ft1(0) * (pt(r, 1) - pt(r, 2)) * 7 / 8
				End If

				If md > EP Then
					resf(Rn * r + 3) = md
					resf(Rn * r + 6) = Math.Abs(datf(Dn * r + 3) / md)

				End If
			End If


		Next r

		'       増打ちコンクリートの許容曲げ強度
		Call con_fs(fc)

		If (bar_maru(2) = 0) Then
			bar_wid = 0
		Else
			bar_wid = 11
		End If

		If bar_use_s > Dn Then
			If (unit_si = 0) Or (unit_conv = 0) Then

				ft1(1) = hi_bar_data(bar_use_s - Dn, 3)
			Else
				ft1(1) = 10 * hi_bar_data(bar_use_s - Dn, 3)
			End If
		Else
			If (user_mat = 0) Then
				If (unit_si = 0) Or (unit_conv = 0) Then
					ft1(1) = 3000
				Else
					If (bar_maru(2) = 0) Then
						ft1(1) = bar_ft(kei_mat(bar_use_s), 1)
					Else
						If bar_maru(6) < 2 Then
							bar_mtyp = 4
						Else
							bar_mtyp = 5
						End If
						ft1(1) = bar_ft(bar_mtyp, 1)
					End If
				End If
			Else
				ft1(1) = bar_ft(kei_mat(bar_use_s), 1)
			End If
		End If
		' After con_fs and the stirrup choice, index 0 is again set equal to index 1.
		fc(0) = fc(1)
		ft1(0) = ft1(1)

		bar_mm = 0.01 * (pt(0, 1) - pt(0, 2))
		bar_pt = 0.01 * (pt(2, 1) - pt(2, 2))
		If bar_mm < bar_pt Then
			bar_diameter = bar_mm
		Else
			bar_diameter = bar_pt
		End If
		bar_mm = Math.Abs(datf(3))
		If bar_mm < Math.Abs(datf(13)) Then
			bar_mm = Math.Abs(datf(13))
		End If
		If bar_mm < Math.Abs(datf(23)) Then
			bar_mm = Math.Abs(datf(23))
		End If

		bar_pt = Math.Abs(datf(5))

		If bar_pt < Math.Abs(datf(25)) Then
			bar_pt = Math.Abs(datf(25))
		End If

		' Only a_s1(0, 1) receives the ratio formula; a_s1(0, 0) stays 0, and the clamp below
		' raises it to 1.
		If (bar_pt > EP) Then

			bar_pt1 = bar_mm / (bar_pt * bar_diameter)
			a_s1(0, 1) = 4.0 / (bar_pt1 + 1)
		End If

		For i = 0 To 1
			If (a_s1(0, i) < 1) Then
				a_s1(0, i) = 1
			ElseIf (a_s1(0, i) > 2) Then
				a_s1(0, i) = 2
			End If
		Next i
		For r = 1 To 2
			For n = 0 To 1
				a_s1(r, n) = a_s1(0, n)
			Next n
		Next r
		For r = 0 To 2
			If ud(r) <> -1 Then
				For n = 0 To 1
					If (b_act = 1) And (n = 1) Then
					Else
						resf(r * Rn + 14 + n) = a_s1(r, n)
					End If
				Next n
			End If
		Next r

		' dtf is reused here for one stirrup's area.
		If bar_use_s > Dn Then
			dtf = hi_bar_data(bar_use_s - Dn, 1)
		Else
			dtf = bar_at(bar_wid + bar_use_s)
		End If
		For r = 0 To 2
			If (dati(r * 6 + 5) <= 0) Then
				If ud(r) <> -1 Then
					' sgm_a is reused here as the required-ratio array that beam_150 calls ss,
					' with the same factor 0.667 on the concrete share.
					For s = 0 To 1
						sgm_a(s) = 0
						If (b_act = 1) And (s = 1) Then
						Else
							bar_diameter = (pt(r, 1) - pt(r, 2)) * 7 / 8
							If s = 0 Then
								bar_mm = 1000 * datf(r * Dn + 5)
							Else
								bar_mm = 1000 * resf(r * Rn + MAX_DATF)
							End If
							If (bar_mm > EP) Then
								If s = 1 And bar_use_s > Dn Then
									bar_pt = hi_bar_data(bar_use_s - Dn, 4)
								Else
									bar_pt = 0.002
								End If
								'               引張鉄筋の許容応力度
								sgm_a(s) = 2 * (bar_mm - 0.667 * resf(r * Rn + 14 + s) * pt(r, 0) * bar_diameter * fc(s))
								sgm_a(s) = sgm_a(s) / (pt(r, 0) * bar_diameter * ft1(s)) + bar_pt
							End If
						End If
					Next s
					If sgm_a(0) > sgm_a(1) Then
						sgm_a(2) = sgm_a(0)
					Else
						sgm_a(2) = sgm_a(1)
					End If

					' As in beam_150, a minimum of 0.002 keeps the spacing finite.
					If sgm_a(2) < 0.002 Then
						sgm_a(2) = 0.002

					End If

					'               先端部付着に対するコンクリートの許容付着応力度

					qa1 = dati(r * 6 + 4) * dtf / (pt(r, 0) * sgm_a(2))

					'               最小定着長さ

					If Int(qa1 * 10) >= opt(1) Then
						' The same step-down search as in beam_150, with the same bounds opt(1)
						' and opt(2).
						For ib = opt(2) To opt(1) + 1 Step -25
							If ib <= Int(qa1 * 10) Then
								Exit For
							End If
						Next ib
						dati(r * 6 + 5) = ib
					End If
				End If
			End If
		Next r

		For r = 0 To 2
			If (dati(6 * r + 4) = 0) Or (dati(6 * r + 5) = 0) Then
			ElseIf ud(r) <> -1 Then
				'                   付着応力度
				qa1 = dati(6 * r + 4) * dtf / (0.1 * pt(r, 0) * dati(6 * r + 5))
				resf(Rn * r + 9) = qa1
			End If
		Next r
		'       付着およびコーンブリテイングに対する検定，すべり変位に対する検討

		'        付着に対して
		For r = 0 To 2
			If (dati(6 * r + 4) = 0) Or (dati(6 * r + 5) = 0) Then
			ElseIf Not (ud(r) = -1) Then
				For s = 0 To 1
					If (b_act = 1) And (s = 1) Then
					Else
						' method is always 4 here, so beam_rqa applies its 0.667 factor and its
						' 3900 cap in the short case.
						Call beam_rqa(pt(r, 0), pt(r, 1), pt(r, 2), fc(s), ft1(s), resf(Rn * r + 14 + s), resf(Rn * r + 9), 4, s, qa)
						If qa > EP Then
							resf(Rn * r + Dn + s) = qa
							If s = 0 Then
								resf(Rn * r + 12) = datf(Dn * r + 5) / qa
							Else
								resf(Rn * r + 13) = resf(Rn * r + MAX_DATF) / qa
							End If
						End If
					End If
				Next s
			End If
		Next r

		' Only moment (error 0) and shear (error 1) ratios above 1 are counted.
		For r = 0 To 2
			If Not (ud(r) = -1) Then
				For n = 6 To 8
					If resf(r * Rn + n) > 1 Then
						err_index(0) = err_index(0) + 1
					End If
				Next n
				For n = 12 To 13
					If resf(r * Rn + n) > 1 Then
						err_index(1) = err_index(1) + 1
					End If
				Next n
			End If
		Next
		' Only the dt slots return to datf0; the moments stay as imported.
		For r = 0 To 2
			datf0(r * Dn + 2) = datf(r * Dn + 2)
		Next
		beam_150_snow = 1
	End Function

	''' <summary>
	''' Fills bar counts for each section whose first or third dati slot is not positive. beam_rag
	''' gives the required ratio for the moment in slot 3 and, when b_act = 0, for the two moments
	''' from beam_des; the larger area on each face wins. A failed search sets ud(d) to -2 and the
	''' counts to 99. ud is passed ByVal, but it is an array, so that change reaches the caller's
	''' ud.
	''' </summary>
	Private Sub beam_151(ByRef datf As Single(), ByRef dati As Integer(), ByRef resf As Single(), ByVal opt As Integer(), ByVal ud As Integer(), ByVal fc As Single(), ByVal ft As Single())

		Dim bar_wid, bar_total As Integer
		Dim r, cd, d, s As Integer
		Dim w0, t0, b0 As Single
		Dim r_K_Over, p_t As Single
		Dim a_s1(3, 2) As Single

		If bar_maru(1) = 0 Then
			bar_wid = 0
		Else
			bar_wid = 11
		End If

		For d = 0 To 2
			' Sections that already have counts on both faces are left untouched.
			If dati(d * 6) <= 0 Or dati(d * 6 + 2) <= 0 Then
				If ud(d) >= 0 Then
					w0 = datf(d * Dn)
					t0 = datf(d * Dn + 1)
					b0 = datf(d * Dn + 2)
					For r = 0 To 2
						For s = 0 To 1
							a_s1(r, s) = 0
						Next s
					Next r

					' When opt(3) is set, the centre uses the closed-form ratio and succeeds only
					' when it is under 0.02.
					If d <> 1 Or opt(3) = 0 Then
						cd = beam_rag(Math.Abs(datf(d * Dn + 3)), w0, t0, b0, b0, fc(0), ft(0), r_K_Over, p_t)
					Else
						r_K_Over = 0
						p_t = 100000 * Math.Abs(datf(d * Dn + 3)) / (ft(0) * (t0 - b0) * 7 / 8)
						p_t = p_t / (w0 * (t0 - b0))
						If p_t < 0.02 Then
							cd = 1
						Else
							cd = 0
						End If
					End If

					If cd = 0 Then
						ud(d) = -2
					Else
						a_s1(0, ud(d)) = p_t * w0 * (t0 - b0)
						a_s1(0, (ud(d) + 1) Mod 2) = r_K_Over * p_t * w0 * (t0 - b0)
						' With b_act = 1 and a ratio under 0.004, the tension area is raised by a
						' factor of 1.333.
						If b_act = 1 And p_t < 0.004 Then
							a_s1(0, ud(d)) = a_s1(0, ud(d)) * 1.333
						End If
					End If

					' The second-case areas use the two moments from beam_des in resf slots 0 and
					' 1; note that the slot order is reversed for the second moment.
					If (b_act = 0) And (ud(d) >= 0) Then
						cd = beam_rag(resf(d * Rn), w0, t0, b0, b0, fc(1), ft(1), r_K_Over, p_t)
						If cd = 0 Then
							ud(d) = -2
						Else
							a_s1(1, 0) = p_t * w0 * (t0 - b0)
							a_s1(1, 1) = r_K_Over * p_t * w0 * (t0 - b0)
						End If
						cd = beam_rag(resf(d * Rn + 1), w0, t0, b0, b0, fc(1), ft(1), r_K_Over, p_t)
						If cd = 0 Then
							ud(d) = -2
						Else
							a_s1(2, 0) = r_K_Over * p_t * w0 * (t0 - b0)
							a_s1(2, 1) = p_t * w0 * (t0 - b0)

						End If
					End If

					' Column-wise maximum of the three areas; a failed section keeps -2 and skips
					' it.
					For r = 1 To 2
						If ud(d) <> -2 Then
							For s = 0 To 1
								If a_s1(0, s) < a_s1(r, s) Then
									a_s1(0, s) = a_s1(r, s)
								End If
							Next
						End If
					Next r
					For s = 0 To 1
						If ud(d) >= 0 Then
							' Count = whole bars plus one, at least 2; an area of 5.0 with bars of
							' 1.99 gives Int(2.51) + 1 = 3. All bars go in the first row, and the
							' second row count is set to 0.
							bar_total = Int(a_s1(0, s) / bar_at(bar_wid + bar_use)) + 1
							If bar_total < 2 Then
								bar_total = 2
							End If
						Else
							bar_total = 99
						End If
						dati(d * 6 + 2 * s) = bar_total
						dati(d * 6 + 2 * s + 1) = 0
					Next
				End If
			End If
		Next d 'bar_place
	End Sub

	''' <summary>
	''' Returns the reciprocal of a sum of two terms, where j is derived from qd, d and dt; nbar
	''' indexes ybar directly, so it must lie in 0 to 21. beam_150 calls it with values already
	''' scaled by 10 or 0.1.
	''' </summary>
	Private Function beam_152(ByVal qd As Single, ByVal d As Single, ByVal dt As Single, ByVal fc As Single, ByVal sy As Single, ByVal k As Single, ByVal nbar As Integer) As Single

		Dim p As Single, j As Single, bs As Single, e As Single

		p = qd * d

		e = 0.5 * qd * (d - dt)
		j = (p - e) / d

		' A zero k, j or fc makes the first term divide by zero.
		bs = sy / (3.14159 * k * j * Math.Sqrt(fc)) + 1.27 * d / (ybar(nbar))

		bs = 1 / bs

		beam_152 = bs

	End Function

	''' <summary>
	''' Computes dt, the depth to the centroid of n1 first-row and n2 second-row bars. d1 is the
	''' first-row depth and d2 the second-row depth, both from cover dt_s and the gbar and ybar
	''' tables.
	''' </summary>
	Private Sub bar_dtf(ByVal n1 As Integer, ByVal n2 As Integer, ByRef dt As Single, ByRef d1 As Single, ByRef d2 As Single)

		Dim t0 As Single, bar_wid As Integer
		If (bar_maru(2) = 0) Then
			bar_wid = 0
		Else
			bar_wid = 11
		End If
		' The stirrup size comes from the bar_maru(2) group or from hi_bar_data, and the main bar
		' from the bar_maru(1) group, so bar_wid is set twice.
		If bar_use_s > Dn Then
			t0 = hi_bar_data(bar_use_s - Dn, 0)
		Else
			t0 = gbar(bar_wid + bar_use_s)
		End If
		If (bar_maru(1) = 0) Then
			bar_wid = 0
		Else
			bar_wid = 11
		End If
		d1 = dt_s + 0.1 * (t0 + 0.5 * gbar(bar_wid + bar_use))
		d2 = 1.5 * ybar(bar_wid + bar_use)
		' The row spacing is at least 31.25 before the bar size is added.
		If d2 < 31.25 Then d2 = 31.25
		d2 = d1 + 0.1 * (d2 + gbar(bar_wid + bar_use))
		' The result is the weighted average: n1 = 4, n2 = 2, d1 = 5 and d2 = 9 give 38 / 6 ≈
		' 6.33; with no second row, dt is d1.
		If n2 > 0 Then
			dt = (n1 * d1 + n2 * d2) / (n1 + n2)
		Else
			dt = d1
		End If

	End Sub
	''' <summary>
	''' Derives clear length, shear and end moments for b_act = 0, then for each section sets ud to
	''' the tension side and, unless b_act is 1, stores the two combined moments in resf slots 0 and
	''' 1.
	''' </summary>
	Private Sub beam_des(ByRef datf As Single(), ByRef dati As Integer(), ByRef resf As Single(), ByRef opt As Integer(), ByRef ud As Integer())

		Dim n, j, k As Integer
		Dim t As Single

		' The clear length is the whole length minus both face lengths, using twice the left one
		' when slots 27 and 29 are both zero, and is clamped at 0.
		If b_act = 0 Then
			If datf(27) < EP And datf(29) < EP Then
				datf(28) = datf(8) - 2 * datf(9)
			Else
				datf(28) = datf(8) - datf(9) - datf(29)
			End If

			If datf(28) < EP Then datf(28) = 0
			' A missing shear is derived from slot 7 (and 27) over the length, but only when the
			' length is positive.
			If datf(6) < EP And datf(8) > EP Then
				If datf(27) < EP Then
					datf(6) = 2 * datf(7) / datf(8)
				Else
					datf(6) = (datf(7) + datf(27)) / datf(8)
				End If
			End If

			' opt(4) = 0 reduces each end moment by shear times face length; otherwise the raw
			' values are used.
			If opt(4) = 0 Then
				datf(4) = Math.Abs(datf(7) - datf(6) * datf(9))
				datf(Snmax) = Math.Abs(datf(27) - datf(6) * datf(DnmaxOld))
			Else
				datf(4) = Math.Abs(datf(7))
				datf(Snmax) = Math.Abs(datf(27))
			End If
			datf(14) = Math.Abs(datf(17))
		End If

		' ud starts at 0 and becomes 1 when the centre moment is positive or an end moment is not
		' positive; moments of zero leave it at 0.
		For n = 0 To 2
			ud(n) = 0
			If Math.Abs(datf(n * Dn + 3)) < EP And Math.Abs(datf(n * Dn + 4)) < EP Then
			ElseIf datf(n * Dn + 3) > EP And n = 1 Then
				ud(n) = 1
			ElseIf datf(n * Dn + 3) < EP And n <> 1 Then
				ud(n) = 1
			End If
			'       力の釣合 Working stress
			k = Dn * n + 3
			t = datf(k)
			' With opt(9) = 2, 0.35 times the snow slot of the same section is taken off the
			' moment first.
			If (opt(9) = 2) Then
				t = t - 0.35 * datf(38 + n)
			End If
			' The two combinations are moment plus and minus slot 4, in swapped order for the
			' centre, and negative results are clamped to 0. For example, 5 and 8 give 13 and 3,
			' while 10 and 8 give 18 and 0.
			If (b_act <> 1) Then
				If n <> 1 Then
					resf(Rn * n + 0) = t + datf(Dn * n + 4)
					resf(Rn * n + 1) = datf(Dn * n + 4) - t
				Else
					resf(Rn * n + 1) = t + datf(Dn * n + 4)
					resf(Rn * n + 0) = datf(Dn * n + 4) - t
				End If

				For j = 0 To 1
					If resf(Rn * n + j) < EP Then
						resf(Rn * n + j) = 0
					End If
				Next
			End If
		Next
	End Sub

	''' <summary>
	''' When opt(5) = 0, replaces dt for each active section with the centroid depth of its
	''' tension-side bars from bar_dtf; d1 and d2 end with the values from the last section
	''' computed.
	''' </summary>
	Private Sub beam_dtf(ByRef datf As Single(), ByRef dati As Integer(), ByVal opt As Integer(), ByVal ud As Integer(), ByRef d1 As Single, ByRef d2 As Single)

		Dim n, m, dt As Integer
		Dim t As Single

		For n = 0 To 2
			If ud(n) >= 0 Then
				' 釣合い鉄筋の最遠縁までの距離
				If opt(5) = 0 Then
					' The tension side ud(n) picks dati slot 0 or 2 and the slot after it, the
					' first and second rows of that face.
					m = dati(n * 6 + 2 * ud(n))
					dt = dati(n * 6 + 2 * ud(n) + 1)
					Call bar_dtf(m, dt, t, d1, d2)
					datf(Dn * n + 2) = t
				End If

			End If
		Next

	End Sub
	''' <summary>
	''' Finds the compression-to-tension ratio r and tension ratio pt needed for moment md. It
	''' returns 1 when found and 0 when beam_rat cannot reach md even at ratio 0.02. A moment under
	''' EP needs no steel.
	''' </summary>
	Private Function beam_rag(ByVal md As Single, ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal dc As Single, ByVal fc As Single, ByVal ft As Single, ByRef r As Single, ByRef pt As Single) As Integer

		Dim rm As Single

		Dim r_lower_limit, r_upper_limit, r_middle, r_width As Single
		Dim n_kai As Integer

		Dim rm1, rm2, lamda, rat, alpha, alpha1, alpha2, n_value As Single

		If md < EP Then
			r = 0
			pt = 0
			Return 1
		End If

		r_lower_limit = 0.0
		r_upper_limit = 1.0
		r_width = 0.0001
		n_value = get_n(con_use)

		' rm1 and rm2 are the moments at the ratio where both materials reach their limits, with r
		' = 0 and r = 1, and they set which search applies.
		lamda = ft / fc
		rat = dc / (d - dt)

		alpha = 1 / (2 * (1 + lamda / n_value) * lamda)
		Call beam_rma(b, d, dt, dc, alpha, 0, fc, ft, rm, rm1)
		alpha2 = 1 / (2 * (1 + lamda / n_value) * (lamda * (1 + rat) - n_value * (1 - rat)))
		Call beam_rma(b, d, dt, dc, alpha2, 1, fc, ft, rm, rm2)


		' Below rm1 no compression steel is needed and beam_rat searches pt with r = 0; above rm2,
		' with r = 1.
		If md < rm1 Then
			n_kai = beam_rat(md, b, d, dt, dc, fc, ft, 0, alpha1)
			r = 0

		ElseIf md > rm2 Then
			n_kai = beam_rat(md, b, d, dt, dc, fc, ft, 1, alpha1)
			r = 1

		Else
			' Between them the loop halves r in 0 to 1 until the interval is under 0.0001, 14
			' halvings, using the balanced ratio for each trial r, and keeps the upper end.
			Do
				r_middle = (r_lower_limit + r_upper_limit) / 2
				alpha1 = 1 / (2 * (1 + lamda / n_value) * (lamda * (1 + r_middle * rat) - n_value * r_middle * (1 - rat)))

				Call beam_rma(b, d, dt, dc, alpha1, r_middle, fc, ft, rm, rm2)
				If rm2 > md Then
					r_upper_limit = r_middle
				Else
					r_lower_limit = r_middle
				End If
			Loop While r_upper_limit - r_lower_limit > r_width
			r = r_upper_limit

			n_kai = 1

		End If

		' alpha1 is the last ratio from the bisection, or the ratio that beam_rat returned.
		pt = alpha1
		beam_rag = n_kai

	End Function
	''' <summary>
	''' Bisects the tension ratio in 0 to 0.02 for a fixed r until the interval is under 0.0001
	''' (eight halvings) and returns the upper end. It returns 0 when even 0.02 gives less than md.
	''' </summary>
	Private Function beam_rat(ByVal md As Single, ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal dc As Single, ByVal fc As Single, ByVal ft As Single, ByVal r As Single, ByRef pt As Single) As Integer

		Dim r_lower_limit, r_upper_limit, r_width, r_middle As Single

		Dim rm, c As Single

		r_lower_limit = 0
		r_upper_limit = 0.02
		r_width = 0.0001
		If md < EP Then
			pt = 0
			Return 1
		End If
		Call beam_rma(b, d, dt, dc, r_upper_limit, r, fc, ft, c, rm)
		If md > rm Then
			Return 0
		End If

		Do
			r_middle = (r_lower_limit + r_upper_limit) / 2
			Call beam_rma(b, d, dt, dc, r_middle, r, fc, ft, c, rm)

			' Taking the upper end means the returned ratio always gives at least md.
			If rm > md Then
				r_upper_limit = r_middle
			Else
				r_lower_limit = r_middle
			End If
		Loop While r_upper_limit - r_lower_limit > r_width
		pt = r_upper_limit
		Return 1

	End Function

	''' <summary>
	''' Returns in rm the moment capacity for ratio pt and compression ratio r: the smaller of the
	''' concrete-governed and steel-governed coefficients, times b * (d - dt)^2 * 0.00001. c is
	''' ByVal, so the chosen coefficient does not reach the caller.
	''' </summary>
	Private Sub beam_rma(ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal dc As Single, ByVal pt As Single, ByVal r As Single, ByVal fc As Single, ByVal ft As Single, ByVal c As Single, ByRef rm As Single)

		Dim j_x As Single, dd As Single, ss As Single, ff As Single, x As Single, n_value, rr As Single

		n_value = get_n(con_use)

		dd = d - dt
		rr = 1 + r
		' x is the positive root of the depth equation for these ratios; a pt of 0 divides by zero
		' inside the square root.
		x = n_value * pt * (Math.Sqrt(((rr * rr) + 2 * (1 + r * dc / dd) / (n_value * pt))) - rr)

		j_x = (1 - x) * (3 - x) - r * (x - dc / dd) * (3 * dc / dd - x)

		ss = n_value * pt * fc / (3 * x) * j_x
		ff = pt * ft / (3 * (1 - x)) * j_x

		' Whichever material reaches its limit first governs.
		If ss < ff Then
			c = ss
		Else
			c = ff

		End If
		rm = c * b * dd * dd * 0.00001

	End Sub

	''' <summary>
	''' Returns the shear capacity 0.001 * b * (d - dt) * 0.875 * (pt2 * alp * fs + 0.5 * ft *
	''' (min(pw, pt1) - t_ft)). alp is the factor from slots 14 and 15, and pw the stirrup ratio
	''' from slot 9.
	''' </summary>
	Private Sub beam_rqa(ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal fs As Single, ByVal ft As Single, ByVal alp As Single, ByVal pw As Single, ByVal method As Integer, ByVal l_case As Integer, ByRef rqa As Single)

		Dim t_ft, pt1, pt2 As Single

		t_ft = 0.002
		pt2 = 1.0

		' High-strength stirrups in the second case take the base and cap ratios from hi_bar_data
		' columns 4 and 5, divided by 100.
		If l_case = 1 And bar_use_s > Dn Then
			t_ft = 0.01 * hi_bar_data(bar_use_s - Dn, 4)
			pt1 = 0.01 * hi_bar_data(bar_use_s - Dn, 5)
		Else
			' long term
			If l_case = 0 Then
				' The stirrup ratio is capped at 0.006 in the first case and 0.012 in the second;
				' method 4 also scales the concrete share by 0.667 and limits ft to 3900.
				pt1 = 0.006
			Else
				' short term
				pt1 = 0.012
				If method = 4 Then
					pt2 = 0.667
					If ft > 3900 Then
						ft = 3900
					End If
				End If
			End If
		End If

		Dim pt0 As Single
		' A stirrup ratio of 0.01 in the first case counts only as 0.006.
		If pw > pt1 Then
			pt0 = pt1
		Else
			pt0 = pw
		End If

		' A stirrup ratio below t_ft makes the steel term negative.
		rqa = 0.001 * b * (d - dt) * 0.875 * (pt2 * alp * fs + 0.5 * ft * (pt0 - t_ft))

	End Sub

	''' <summary>
	''' Prints records from pr_data_count on, up to pr_yn per column and pr_xn columns (at most two)
	''' per page. It returns the next record number when the page is full and more remain, or 0 when
	''' every record up to counter has been printed.
	''' </summary>
	Function beam_180(ByVal g As System.Drawing.Graphics) As Integer

		Dim ya As Integer

		Dim d_f(Dnmax) As Single
		Dim d_i(Snmax) As Integer
		Dim r_f(72) As Single

		'追加情報の読み込み
		Dim ud(2) As Integer
		Dim r_i(9) As Integer

		Dim title As String, l_name As String, r_name As String
		Dim pline As Integer      '印字開始行
		Dim pgi As Integer, pr As Integer, p_site As Integer
		Dim mem_mat(Dn) As Integer

		' pr_page_count and pr_data_count carry the position between pages, so the caller calls
		' this once per page.
		pline = pr_page_count
		pgi = pr_data_count
		cur_x = origin_x
		cur_y = origin_y

		pr_page(g, pline)

		p_site = 0
		ya = 0

		' Records are read with nPrn = 1, so printing follows file order whatever mode is.
		For pr = pgi To counter
			If beam_ref(d_f, d_i, r_f, r_i, ud, title, l_name, r_name, mem_mat, pr, 1) > 0 Then
				beam_181(g, d_f, d_i, r_f,
				   r_i, ud, title, l_name, r_name, mem_mat)
				ya = ya + 1

				' With pr_yn = 2 and pr_xn = 2, records 1 and 2 fill column 0, records 3 and 4
				' column 1, and the call returns 5.
				If pr < counter And ya = pr_yn Then
					ya = 0

					If pr_xn = 1 Or p_site = 1 Then
						Return pr + 1
					End If
					p_site = 1
				End If

				' pr_set_info gets the column and the row within it, which place the next record's
				' box.
				Call pr_set_info(p_site, ya)
			Else
				Return 0
			End If
		Next pr

		Return 0

	End Function

	''' <summary>
	''' Draws one member's table: a title with case suffixes, materials, section and bars, then rows
	''' of moment and shear results per section, a side column of lengths and displacement, and grid
	''' lines. Which rows appear depends on snow_case and opt(7).
	''' </summary>
	Private Sub beam_181(ByVal g As System.Drawing.Graphics, ByVal datf As Single(), ByVal dati As Integer(), ByVal resf As Single(), ByVal opt As Integer(), ByVal ud As Integer(), ByVal title As String, ByVal l_name As String, ByVal r_name As String, ByVal kei_mat As Integer())
		Dim big As Font
		Dim na(2) As String
		Dim w1, i, r As Single
		Dim mem As String

		' The font is created for each member and disposed at the end of this routine.
		big = New Font(pr_font_name, CSng(pr_font_size1))

		' オプション名（タイトル)

		na(0) = Trim(title)
		' Slot 7 of opt marks the cantilever case and snow_case the snow case; both can apply
		' together.
		If opt(7) > 0 Then
			na(0) = na(0) + "（片持梁）"
		End If
		If snow_case > 0 Then
			na(0) = na(0) + "（積雪時）"
		End If

		Call pr_print1(g, big, 0, 2, na(0))

		na(0) = "（ ｺﾝｸﾘｰﾄ：" + get_concrete_name(datf(30), opt(6))
		' The main-bar name comes from kei_mat of the bar size for the first group, or is fixed by
		' bar_maru(6) for the second.
		If bar_maru(1) = 0 Then
			mem = bar_m_c(kei_mat(dati(18)))
		Else
			' SD345 & SD295
			If bar_maru(6) <> 1 Then
				mem = bar_m_c(5)
			Else
				mem = bar_m_c(4)
			End If
		End If
		na(1) = ", 主筋：" + mem

		' A stirrup index above Dn means a high-strength stirrup, named from hi_bar_name instead
		' of bar_m_c.
		If dati(MAX_DATF) > Dn Then
			mem = "高強度筋"
		ElseIf bar_maru(2) = 0 Then
			mem = bar_m_c(kei_mat(dati(MAX_DATF)))
		Else
			' SD345 & SD295
			If bar_maru(6) < 2 Then
				mem = bar_m_c(4)
			Else
				mem = bar_m_c(5)
			End If
		End If
		na(2) = ", ST：" + mem + " ）"
		Call pr_print1(g, big, 0, 44, na(0) + na(1) + na(2))

		' Width and depth are printed at 10 times their stored values.
		na(0) = "B = " + Format(10 * datf(0), "#####0") + ", D = " + Format(10 * datf(1), "#####0")

		Call pr_print2(g, big, 1, 2, "部材断面", 20, na(0))

		Call pr_print3(g, big, 2, 26, "端", 39, "中央", 56, "端")

		Call pr_print2(g, big, 2, 22, l_name, 52, r_name)

		' The second group's names start at slot 11, the same offset that bar_wid gives in the
		' calculations.
		If bar_maru(1) = 0 Then
			mem = bar_d_c(dati(18))
		Else
			mem = bar_d_c(11 + dati(18))
		End If
		' i = 0 prints the top face (dati slots 0 and 1) and i = 1 the bottom face (2 and 3); a
		' section with a negative ud prints blank.
		For i = 0 To 1
			For r = 0 To 2
				If ud(r) >= 0 Then
					na(r) = num_bar(dati(r * 6 + 2 * i)) + "/" + num_bar(dati(r * 6 + 2 * i + 1)) + "-" + mem
				Else
					na(r) = ""
				End If
			Next
			If i = 0 Then
				Call pr_print5(g, big, 3, 2, "主筋", 10, "上", 19, na(0), 34, na(1), 49, na(2))
			Else
				Call pr_print4(g, big, 4, 10, "下", 19, na(0), 34, na(1), 49, na(2))
			End If
		Next

		' The ratio is stored as a fraction and shown as a percentage.
		For i = 0 To 2
			If ud(i) >= 0 Then

				Call num_out_22(100 * resf(i * Rn + 2), na(i))
			Else
				na(i) = ""
			End If
		Next
		Call pr_print4(g, big, 5, 7, "pt(%)", 20, na(0), 35, na(1), 50, na(2))

		'Printing Stirrup
		If dati(MAX_DATF) > Dn Then
			' Each stirrup cell reads count, bar name and pitch, for example "2-D10@150".
			mem = hi_bar_name(dati(MAX_DATF) - Dn)
		ElseIf bar_maru(2) = 0 Then
			mem = bar_d_c(dati(MAX_DATF))
		Else

			mem = bar_d_c(11 + dati(MAX_DATF))
		End If

		For i = 0 To 2
			If ud(i) >= 0 Then
				na(i) = Format(dati(i * 6 + 4), "0") + "-" + mem + "@" + Format(dati(i * 6 + 5), "###")
			Else
				na(i) = ""
			End If
		Next
		Call pr_print4(g, big, 6, 2, "ST.", 20, na(0), 35, na(1), 50, na(2))

		For i = 0 To 2
			If ud(i) >= 0 Then
				Call num_out_22(100 * resf(i * Rn + 9), na(i))
			Else
				na(i) = ""
			End If
		Next
		Call pr_print4(g, big, 7, 7, "pw(%)", 20, na(0), 35, na(1), 50, na(2))
		For i = 0 To 2
			' The datf stride is written as the literal 10 here, the same value as Dn.
			Call num_out_70(10 * datf(i * 10 + 2), na(i))
		Next
		Call pr_print4(g, big, 8, 7, "dt", 18, na(0), 33, na(1), 48, na(2))

		For i = 0 To 2
			Call num_out_70(datf(i * 10 + 3), na(i))
		Next

		If snow_case = 0 Then
			Call pr_print5(g, big, 9, 2, "長期", 7, "ML", 18, na(0), 33, na(1), 48, na(2))
		Else
			Call pr_print5(g, big, 9, 2, "短期", 7, "MS", 18, na(0), 33, na(1), 48, na(2))
		End If

		' Each capacity is passed through t_to_kn for display and followed by its ratio; a blank
		' ratio prints as 0.00.
		For i = 0 To 2
			Call num_out_70(t_to_kn(resf(i * Rn + 3)), na(i))
			Call num_out_22(resf(i * Rn + 6), mem)
			If mem = "" Then
				mem = " 0.00"
			End If
			na(i) = na(i) + " (" + mem + ")"
		Next
		Call pr_print4(g, big, 10, 7, "MA (検定比)", 18, na(0), 33, na(1), 48, na(2))

		' The seismic rows and the side column are printed only for normal, non-cantilever
		' members; the centre column stays blank.
		If snow_case = 0 And opt(7) = 0 Then

			For i = 0 To 2
				If (i <> 1) Then
					Call num_out_70(datf(i * 10 + 4), na(i))
				Else
					na(i) = ""
				End If
			Next
			Call pr_print5(g, big, 11, 2, "短期", 7, "ME", 18, na(0), 33, na(1), 48, na(2))

			' The two moments from beam_des are printed side by side, and seven spaces stand in
			' for a blank first value to keep the second aligned.
			For i = 0 To 2
				If (i <> 1) Then
					Call num_out_70(t_to_kn(resf(i * Rn)), na(i))
					If na(i) = "" Then
						na(i) = "       "
					End If
					Call num_out_70(t_to_kn(resf(i * Rn + 1)), mem)
					na(i) = na(i) + mem

				Else
					na(i) = ""
				End If
			Next

			Call pr_print5(g, big, 12, 7, "MS", 10, "上 下", 18, na(0), 33, na(1), 48, na(2))

			For i = 0 To 2
				If (i <> 1) Then
					Call num_out_70(t_to_kn(resf(i * Rn + 4)), na(i))
					If na(i) = "" Then
						na(i) = "       "
					End If
					Call num_out_70(t_to_kn(resf(i * Rn + 5)), mem)
					na(i) = na(i) + mem
				Else
					na(i) = ""
				End If
			Next

			Call pr_print5(g, big, 13, 7, "MA", 10, "上 下", 18, na(0), 33, na(1), 48, na(2))
			For i = 0 To 2
				If (i <> 1) Then
					Call num_out_22(resf(i * Rn + 7), mem)
					If mem = "" Then
						mem = " 0.00"
					End If
					na(i) = " (" + mem + ")"
					Call num_out_22(resf(i * Rn + 8), mem)
					If mem = "" Then
						mem = " 0.00"
					End If
					na(i) = na(i) + "(" + mem + ")"

				Else
					na(i) = ""
				End If
			Next

			Call pr_print5(g, big, 14, 1, "(検定比)", 10, "上 下", 18, na(0), 33, na(1), 48, na(2))
		End If


		'       せん断許容応力度
		For i = 0 To 2
			' Shear and the factor from slot 14 are printed only for the ends.
			If i <> 1 Then
				Call num_out_70(datf(i * 10 + 5), na(i))
				If Not (na(i) = "") Then

					Call num_out_42(resf(i * Rn + 14), mem)

					na(i) = na(i) + mem
				End If
			Else
				na(i) = ""
			End If
		Next
		If snow_case = 0 Then
			Call pr_print5(g, big, 15, 2, "長期", 7, "QL α", 18, na(0), 33, na(1), 48, na(2))
			' The end bond values in resf 68 and 69 appear only in the normal case.
			Call num_out_42(resf(68), na(0))
			Call num_out_42(resf(69), na(1))
			na(0) = "       " + na(0)
			na(1) = "       " + na(1)
			Call pr_print3(g, big, 16, 7, "   τa1", 18, na(0), 48, na(1))

		Else
			Call pr_print5(g, big, 15, 2, "短期", 7, "QS α", 18, na(0), 33, na(1), 48, na(2))
		End If

		For i = 0 To 2
			If (i <> 1) Then
				Call num_out_70(t_to_kn(resf(i * Rn + 10)), na(i))
				If na(i) = "" Then
					na(i) = "       "
				End If
				Call num_out_22(resf(i * Rn + 12), mem)
				If mem = "" Then
					mem = " 0.00"
				End If
				na(i) = na(i) + " (" + mem + ")"
			Else
				na(i) = ""
			End If
		Next

		Call pr_print4(g, big, 17, 7, "QA (検定比)", 18, na(0), 33, na(1), 48, na(2))

		If snow_case = 0 And opt(7) = 0 Then
			For i = 0 To 2
				If (i <> 1) Then
					Call num_out_70(datf(6), na(i))

					If Not (na(i) = "") Then

						Call num_out_42(resf(i * Rn + 15), mem)

						na(i) = na(i) + mem

					End If
				Else
					na(i) = ""
				End If
			Next
			Call pr_print5(g, big, 18, 2, "短期", 7, "QE α", 18, na(0), 33, na(1), 48, na(2))

			' The slot-20 bond value is appended only when it is above 0.001 and skip_tau is 0.
			For i = 0 To 2
				Call num_out_70(t_to_kn(resf(i * Rn + 19)), na(i))
				If Not (i = 1) And Not (na(i) = "") And resf(i * Rn + 20) > 0.001 Then
					If skip_tau = 0 Then

						Call num_out_42(resf(i * Rn + 20), mem)

						na(i) = na(i) + mem
					End If
				End If

			Next

			Call pr_print4(g, big, 19, 7, "QS τa1", 18, na(0), 33, na(1), 48, na(2))

			For i = 0 To 2
				Call num_out_70(t_to_kn(resf(i * Rn + 11)), na(i))
				If na(i) = "" Then
					na(i) = "       "
				End If
				Call num_out_22(resf(i * Rn + 13), mem)
				If mem = "" Then
					mem = " 0.00"
				End If
				na(i) = na(i) + " (" + mem + ")"
			Next
			Call pr_print4(g, big, 20, 7, "QA (検定比)", 18, na(0), 33, na(1), 48, na(2))

			' w1 is the side-column row; each pp call moves it down one line and returns the new
			' row.
			w1 = 1
			Call num_out_22(datf(8), na(0))
			Call pr_print1(g, big, pp(w1), 65, "部材長：" + na(0))
			Call num_out_22(datf(9), na(0))
			Call num_out_22(datf(DnmaxOld), na(1))
			Call pr_print1(g, big, pp(w1), 65, "フェイス長")
			' Uses w1 without pp, so the left face length shares the row of its heading.
			Call pr_print1(g, big, w1, 76, " 左：" + na(0))
			Call pr_print1(g, big, pp(w1), 76, " 右：" + na(1))

			Call num_out_22(datf(37), na(0))
			Call pr_print1(g, big, pp(w1), 65, "内のり長さ：" + na(0))

			Call pr_print1(g, big, pp(w1), 65, "地震時応力割増率： " + Format(datf(43), "##0.00"))


			' bar_place
			If resf(16) > EP Then
				' The capacities are printed only when resf(16) is above EP; resf 16 and 17 are
				' the left end and 58 and 59 the right end.
				w1 = w1 + 1
				For i = 0 To 1
					Call num_out_70(resf(16 + i), na(i))
				Next
				Call pr_print1(g, big, pp(w1), 65, "終局曲げ耐力")
				Call pr_print1(g, big, pp(w1), 67, "左端 上：" + na(0))
				Call pr_print1(g, big, pp(w1), 67, "     下：" + na(1))
				For i = 0 To 1
					Call num_out_70(resf(58 + i), na(i))
				Next
				Call pr_print1(g, big, pp(w1), 67, "右端 上：" + na(0))
				Call pr_print1(g, big, pp(w1), 67, "     下：" + na(1))
			End If
			w1 = w1 + 1
			Call pr_print1(g, big, pp(w1), 65, "中央部の変位量")
			na(0) = Format(10 * resf(63), "####0.0") + "mm"
			If resf(63) > 0.01 Then
				na(0) = na(0) + " (1/" + CStr(CInt(resf(64))) + ")"
			End If
			Call pr_print1(g, big, pp(w1), 67, na(0))

			' The limit ratios appear only when dati(21) is set and beam_150 stored at least one
			' of them; "<" means the pt value exceeds the limit.
			If dati(Rn) > 0 And resf(65) + resf(66) > 0.00001 Then
				w1 = w1 + 1
				Call pr_print1(g, big, pp(w1), 65, "限界引張鉄筋比(%)")
				na(0) = "左端"
				Call num_out_22(100 * resf(65), na(1))
				Call num_out_22(100 * resf(2), na(2))
				If resf(65) < resf(2) Then
					na(1) = na(1) + " <"
				Else
					na(1) = na(1) + " >"
				End If
				Call pr_print1(g, big, pp(w1), 67, na(0) + na(1) + na(2))
				na(0) = "右端"
				Call num_out_22(100 * resf(66), na(1))
				Call num_out_22(100 * resf(Dnmax), na(2))
				If resf(66) < resf(Dnmax) Then
					na(1) = na(1) + " <"
				Else
					na(1) = na(1) + " >"
				End If
				Call pr_print1(g, big, pp(w1), 67, na(0) + na(1) + na(2))
			End If

		ElseIf snow_case = 0 And opt(7) = 1 Then


			w1 = 1

			Call pr_print1(g, big, pp(w1), 65, "先端の変位量")
			na(0) = Format(10 * resf(63), "####0.0") + "mm"
			If resf(63) > 0.01 Then
				na(0) = na(0) + " (1/" + CStr(CInt(resf(64))) + ")"
			End If
			Call pr_print1(g, big, pp(w1), 67, na(0))

		End If

		' The grid depends on pr_xw, pr_yw, chrx and line_h; the fixed columns 19, 34, 49 and 64
		' match the text positions used above.
		pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
		pr_line(g, 0, 3 * line_h, 64 * chrx, 3 * line_h, 0, 1)
		pr_line(g, 0, 6 * line_h, 64 * chrx, 6 * line_h, 0, 1)

		pr_line(g, 0, 8 * line_h, 64 * chrx, 8 * line_h, 0, 1)
		pr_line(g, 0, 9 * line_h, 64 * chrx, 9 * line_h, 0, 1)
		pr_line(g, 0, 11 * line_h, 64 * chrx, 11 * line_h, 0, 1)

		pr_line(g, 0, 15 * line_h, 64 * chrx, 15 * line_h, 0, 1)

		pr_line(g, 0, 18 * line_h, 64 * chrx, 18 * line_h, 0, 1)

		pr_line(g, 19 * chrx, 2 * line_h, 64 * chrx, 2 * line_h, 0, 1)
		pr_line(g, 19 * chrx, 5 * line_h, 64 * chrx, 5 * line_h, 0, 1)
		pr_line(g, 19 * chrx, 7 * line_h, 64 * chrx, 7 * line_h, 0, 1)
		pr_line(g, 19 * chrx, line_h, 19 * chrx, (pr_yw - 1) * line_h, 0, 1)
		pr_line(g, 64 * chrx, line_h, 64 * chrx, (pr_yw - 1) * line_h, 0, 1)
		pr_line(g, 34 * chrx, 2 * line_h, 34 * chrx, (pr_yw - 1) * line_h, 0, 1)
		pr_line(g, 49 * chrx, 2 * line_h, 49 * chrx, (pr_yw - 1) * line_h, 0, 1)
		' Disposing the font here frees the font this routine created.
		big.Dispose()


	End Sub
	''' <summary>
	''' Pads counts below Dn (10) with a leading space so that cells line up: 5 becomes " 5" and 12
	''' becomes "12". The failure count 99 from beam_151 prints as "99".
	''' </summary>
	Private Function num_bar(ByVal n As Integer) As String

		If n < Dn Then
			num_bar = " " + Format(n, "0")
		Else
			num_bar = Format(n, "00")
		End If

	End Function

	''' <summary>
	''' Advances the caller's row counter by one and returns the new value; because k is ByRef, w1
	''' in beam_181 changes with every call.
	''' </summary>
	Private Function pp(ByRef k As Single) As Single
		k = k + 1
		pp = k
	End Function

End Module
