' Checks steel column sections member by member and stores the results in a binary work file of
' fixed-size records, which a window and a page printer read back. Main picks a start mode from
' calc_stat: import a text export through col_import, reopen an existing work file, or both, and
' it runs frmMain only when the mode is above zero. For each member, col_import fills the datf10,
' datf2, dati and opt arrays. col_170 then runs col_150, which calls col_151 once with the moments
' at datf10 7/8 and once with those at 9/10, and writes the record only if the check succeeds.
' col_ref reads a record back in exactly the order col_170 writes it, and col_180 with col_181 lay
' records out on printed pages. Module state such as stl_mat, memb_index, err_index and nKanwa is
' set by one step and read by the next, so this call order matters.
Option Strict Off
Option Explicit On

Module ColS
	''' <summary>
	''' Used as a result index: resf(43) holds the first width-thickness ratio and resf(44) the
	''' second.
	''' </summary>
	Public Const MAX_RESF As Integer = 44
	''' <summary>
	''' Used only as an index: datf10(26) holds |ds(13)|, which col_150 passes as the second extra
	''' moment for its first run.
	''' </summary>
	Public Const MAX_DATF As Integer = 26
	''' <summary>
	''' Highest index of datf10 (41 Singles, 0 to 40). It also serves as resf index 40, the
	''' short-term bending allowance for the second direction.
	''' </summary>
	Public Const Dn As Integer = 40
    ''' <summary>
    ''' Used as an index: datf10(21) comes from the header's second line and scales the web term of
    ''' the section modulus and the shear area for flanged shapes.
    ''' </summary>
    Public Const DnOld As Integer = 21
	''' <summary>
	''' Highest index of dati (13 entries). dati(12) also acts as the switch that brings in the
	''' hs/rs values.
	''' </summary>
	Public Const Sn As Integer = 12
	''' <summary>
	''' Used only as SnOld + 4, which addresses resf(12) and resf(13), the short-term shears.
	''' </summary>
	Public Const SnOld As Integer = 8
	''' <summary>
	''' Highest index of resf1 and resf2 (58 Singles each).
	''' </summary>
	Public Const Rn As Integer = 57
	''' <summary>
	''' RnOld + 1 to RnOld + 4 address resf(54) to resf(57), the combined bending and shear ratios.
	''' </summary>
	Public Const RnOld As Integer = 53
	''' <summary>
	''' Record length in bytes. The fields written after the title take 738 bytes (36 Shorts, 165
	''' Singles, 6 filler Bytes), so the title area handled by title_fil can use at most 22 bytes
	''' before it runs into the next record.
	''' </summary>
	Public Const DATA_BYTE As Integer = 760
    ''' <summary>
    ''' Tolerance treated as zero for lengths, strengths, dimensions and stresses throughout the
    ''' checks.
    ''' </summary>
    Public Const EP As Single = 0.001
    Public Const UNT1 As Single = 0.001
    Public Const UNT2 As Single = 0.00001
    Public bar_ft(3, 2) As Single
    Public bar_at(11) As Single
    Public bar_m_c(3) As String
    Public bar_d_c(11) As String
    Public datf_ind(19) As Integer
    ''' <summary>
    ''' Indexed by stl_mat. col_151 takes stl_f over 1.5 as the base allowance, and stl_40 replaces
    ''' stl_f when the governing plate thickness exceeds 40. col_rnk scales its rank limits from
    ''' stl_f.
    ''' </summary>
    Public stl_f(8) As Single
    Public stl_40(8) As Single
    Public blt_r(4) As Single
    ''' <summary>
    ''' Material names indexed by stl_mat, shown by get_steel_name unless the tube shapes override
    ''' them.
    ''' </summary>
    Public stl_c(8) As String
    Public blt_c(4) As String
    Public htb_c(2) As String
    Public bar_use As Integer
    Public bar_use_s As Integer
    Public con_use As Single
    Public con_mat As Integer
    Public con_g As Single
    Public dt_s As Single
    Public n_qd As Single
    Public b_act As Integer
    ''' <summary>
    ''' Set by col_151 from opt(0) and read afterwards by col_rnk through stl_f, so col_rnk must run
    ''' after it within the same check.
    ''' </summary>
    Public stl_mat As Integer
    Public blt_n As Integer
    Public htb_mat As Integer
    Public blt_d As Integer
    Public blt_p As Integer
    Public blt_h As Single
    ''' <summary>
    ''' Set to 1 only while col_import's read loop runs.
    ''' </summary>
    Public import As Integer
    ''' <summary>
    ''' Rank limit for the width-thickness count: err_index(2) rises when either rank exceeds it.
    ''' col_import resets it to 0 for each member.
    ''' </summary>
    Public nKanwa As Integer
    ''' <summary>
    ''' Five member identifiers from each member's index line. col_170 writes whatever they hold and
    ''' col_ref reloads them, so they describe the record last written or read.
    ''' </summary>
    Public memb_index(4) As Integer
    ''' <summary>
    ''' Failure counters for one member. They are cleared at the start of col_150 and accumulate
    ''' across both of its col_151 runs: 0 counts stress ratios, 1 shear and combined ratios, 2
    ''' width-thickness ranks, 3 slenderness.
    ''' </summary>
    Public err_index(9) As Integer
    
    <STAThread()> _
    Public Sub Main()
        Dim res As Integer
        Dim pName As String
        
        ' A negative result from set_env stops start-up with an error box that shows the code.
        res = set_env()
        If res < 0 Then
            MsgBox("ファイル情報に誤りがあります (" & res & ") ", MsgBoxStyle.Critical, "致命的エラー")
            System.Windows.Forms.Application.Exit()
            Exit Sub
        End If
        
        ' ext_def must run before any import or record access, because it sets datsize, from which
        ' every record position is computed.
        Call ext_def()
        ' calc_stat 0 imports without showing a window; 1 reopens an existing work file; 2
        ' rebuilds the work file from the fixed export; 3 reopens the fixed work file as it
        ' stands.
        If calc_stat = 0 Then
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            ' counter becomes the number of member blocks read, including any whose check failed
            ' and so left their slot unwritten.
            counter = col_import()
        ElseIf calc_stat = 1 Then
            ' Mode 1 refuses to run a second copy: if another process with the same name exists,
            ' this one quits before opening the work file.
            pName = System.Diagnostics.Process.GetCurrentProcess.ProcessName
            If (System.Diagnostics.Process.GetProcessesByName(pName).Length > 1) Then
                System.Windows.Forms.Application.Exit()
                Exit Sub
            End If
            
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
        ElseIf calc_stat = 2 Then
            FilExp = "c:\temp\ble49106.txt"
            FilWrk = "c:\temp\col1.wrk"
            
            ' Deleting first keeps records from an earlier run from lingering past the new member
            ' count.
            If System.IO.File.Exists(FilWrk) Then
                System.IO.File.Delete(FilWrk)
            End If
            
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            
            counter = col_import()
        ElseIf calc_stat = 3 Then
            FilWrk = "c:\temp\col1.wrk"
            
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            
            ' The record count comes from the file length, rounding up when the file is up to 10
            ' bytes short of a whole record: 1520 bytes gives 1530 \ 760 = 2, and so does 1510.
            counter = ((FileLen(FilWrk) + 10) \ datsize)
        End If
        
        ' Only modes above 0 show the window. Application.Run returns when frmMain closes, and
        ' channel 1 is closed after that.
        If calc_stat > 0 Then
            System.Windows.Forms.Application.EnableVisualStyles()
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.Run(New frmMain)
        End If
        
        FileClose(1)
        
        ' Mode 1 treats the work file as temporary and removes it on exit.
        If calc_stat = 1 Then
            System.IO.File.Delete(FilWrk)
        End If
    End Sub
    
    ''' <summary>
    ''' Loads the steel tables and fixes the record size and print frame before anything reads or
    ''' writes records. pr_xw and pr_yw are the frame width in characters and height in lines that
    ''' col_181 uses for its outer box.
    ''' </summary>
    Private Sub ext_def()
        Call stl_def()
        Call stl_def_add()
        
        datsize = DATA_BYTE
        
        new_fb = 1
        pr_xw = 90
        pr_yw = 22
    End Sub
	
	''' <summary>
	''' Reads the text export on channel 2 and turns each member's block of seven lines into the
	''' arrays col_170 expects, returning how many blocks were read. Two header lines come first.
	''' After them, each block is a title line, an index line, a member line and four 17-value rows
	''' (ds, hs, ns, rs). The loop runs until end of file, so a block cut short raises an error from
	''' LineInput.
	''' </summary>
	Private Function col_import() As Integer
        Dim mb As String
        Dim title As String
        Dim counter2, i As Integer
        Dim datf10(Dn) As Single
        Dim datf2(7) As Single
        Dim dati(12) As Integer
        Dim opt(4) As Integer
		Dim kj_t(), ds(), hs(), ns(), rs() As Single
		Dim resf1(Rn) As Single, resf2(Rn) As Single
		Dim resi(1) As Integer
		Dim n_dat, n_sp, cc, lk_opt, l_kj, cc2, bang, l_st0, l_st1, res As Integer
        ' Each parse target holds indices 0 to 17, the highest index read from ds, hs, ns and rs.
        ReDim kj_t(17), ds(17), ns(17), hs(17), rs(17)
		
		' Everything starts at zero. dati entries the loop never assigns (2, 3, 4, 5, 6, 8, 10)
		' therefore stay 0 for every imported member, so col_151 never takes its concrete-filled
		' route or its single-direction bending branch from here.
		For i = 0 To Dn
			datf10(i) = 0#
		Next 
		For i = 0 To 7
			datf2(i) = 0#
		Next 
		For i = 0 To Sn
			dati(i) = 0
		Next 
		For i = 0 To 4
			opt(i) = 0
		Next 
		For i = 0 To Rn
			resf1(i) = 0#
			resf2(i) = 0#
		Next 
		For i = 0 To 1
			resi(i) = 0
		Next 
		
        FileOpen(2, FilExp, OpenMode.Input)
        
        mb = LineInput(2)
		txt_to_val(mb, kj_t, n_dat, 4)
        n_sp = kj_t(0) + 0.1
        bang = kj_t(4) + 0.1
        cc2 = kj_t(1) + 0.1
        ' cc2 = 0 gives dati(7) = 1 and cc2 = 1 gives 0. A nonzero dati(7) makes col_151 rebuild
        ' the strong-axis modulus from the two outer plates alone.
        dati(7) = (cc2 + 1) Mod 2
        cc = kj_t(3) + 0.1
        
        mb = LineInput(2)
		txt_to_val(mb, kj_t, n_dat, 2)
		datf10(20) = kj_t(0)
        datf10(DnOld) = kj_t(1)
        lk_opt = kj_t(2) + 0.1
        ' With dati(9) fixed at 0, the kn = 1 branch of col_151 and its check of datf10(22) are
        ' never reached from an import.
        dati(9) = 0
        datf10(22) = 1
		
        import = 1
		counter2 = 0
		' counter2 numbers members from 1 in file order and is the record number passed to
		' col_170, so in mode 0 record n belongs to the nth block.
		Do While Not EOF(2)
            title = LineInput(2)
			
            mb = LineInput(2)
			txt_to_val(mb, kj_t, n_dat, 6)
			
			' memb_index is module state, and col_170 writes whatever it holds when the record is
			' stored.
			For i = 0 To 4
                memb_index(i) = kj_t(i) + 0.1
            Next 
			
            ' dati(11) = 0 turns on the width-thickness rank count in col_151. A dati(12) above 0
            ' loads extra hs/rs values into datf10(31..37), and a value of 2 also subtracts 0.35
            ' times them from forces.
            dati(11) = kj_t(5) + 0.1
            dati(Sn) = kj_t(6) + 0.1
			
			nKanwa = 0
			
            mb = LineInput(2)
			txt_to_val(mb, kj_t, n_dat, Sn)
            
			' Int truncates the member kind. Below 2 gives dati(0) = 7 with five dimensions and
			' dati(1) = l_kj as the strong-axis direction; 2 gives dati(0) = 4 with four
			' dimensions; anything above gives 5 with two.
			l_kj = Int(kj_t(0))

            l_st0 = n_sp
            l_st1 = bang
            ' A member-specific material in kj_t(9) or kj_t(10) is 1-based and replaces the header
            ' default: 3.0 gives 3.1, then 3, then index 2. Values at or below 0.1 keep the
            ' default.
            If kj_t(9) > 0.1 Then
                l_st0 = kj_t(9) + 0.1
				l_st0 = l_st0 - 1
			End If
            If kj_t(10) > 0.1 Then
                l_st1 = kj_t(10) + 0.1
				l_st1 = l_st1 - 1
			End If
			If l_kj < 2 Then
				dati(0) = 7
				For i = 0 To 4
					datf2(i) = kj_t(i + 1)
				Next 
                dati(1) = l_kj
				opt(0) = l_st1
			Else
				If l_kj = 2 Then
					dati(0) = 4
					For i = 0 To 3
						datf2(i) = kj_t(i + 1)
					Next 
				Else
					dati(0) = 5
					For i = 0 To 1
						datf2(i) = kj_t(i + 1)
					Next 
				End If
                opt(0) = l_st0
            End If

            mb = LineInput(2)
            txt_to_val(mb, ds, n_dat, 17)
			
            mb = LineInput(2)
			txt_to_val(mb, hs, n_dat, 17)
			' In the snow case the first five values of ds and ns come from hs and rs instead, so
			' every force taken from indices 1 to 5 below uses them.
			If snow_case = 1 Then
                For i = 1 To 5
                    ds(i) = hs(i)
                Next 
            End If
			
            mb = LineInput(2)
			txt_to_val(mb, ns, n_dat, 17)
			
            mb = LineInput(2)
            txt_to_val(mb, rs, n_dat, 17)
			If snow_case = 1 Then
                For i = 1 To 5
                    ns(i) = rs(i)
                Next 
            End If

            ' lk_opt 0 takes the length factors from kj_t(6) and kj_t(7); any other value takes
            ' them from kj_t(11) and kj_t(12).
            If lk_opt = 0 Then
                datf10(29) = kj_t(6)
                datf10(30) = kj_t(7)
            Else
                datf10(29) = kj_t(11)
                datf10(30) = kj_t(Sn)
            End If
			
			'断面固有
            datf10(0) = datf10(29) * ds(0) / 100
            ' Each buckling length is the factor times ds(0) or ns(0), divided by 100: factor 1.0
            ' with 350 gives 3.5. col_151 multiplies this back by 100, and col_181 prints it as
            ' lkx or lky.
            datf10(1) = datf10(30) * ns(0) / 100
            datf10(2) = 0
            ' The unbraced length datf10(2) is set only for kinds below 2. Zero there makes
            ' col_151 keep the plain bending allowance.
            If l_kj < 2 Then datf10(2) = kj_t(8)
			
            ' ds fills the odd slots and ns the even ones, with labels as col_181 prints them: 3/4
            ' NL, 5/6 NE+, 38/39 NE-, 7/8 and 9/10 ML under column top and base, 11 to 14 ME,
            ' 15/16 QL, 17/18 QE.
            datf10(3) = ds(1)
            datf10(4) = ns(1)
            datf10(5) = ds(6)
            datf10(6) = ns(6)
            datf10(7) = Math.Abs(ds(2))
            datf10(8) = Math.Abs(ns(2))
            datf10(9) = Math.Abs(ds(3))
            datf10(10) = Math.Abs(ns(3))
            datf10(11) = Math.Abs(ds(7))
            datf10(12) = Math.Abs(ns(7))
            datf10(13) = Math.Abs(ds(8))
            datf10(14) = Math.Abs(ns(8))
			' Of two shear values, the one with the larger magnitude is kept: 4 and -6 give 6.
			If Math.Abs(ds(4)) > Math.Abs(ds(5)) Then
                datf10(15) = Math.Abs(ds(4))
            Else
                datf10(15) = Math.Abs(ds(5))
            End If
			If Math.Abs(ns(4)) > Math.Abs(ns(5)) Then
                datf10(16) = Math.Abs(ns(4))
            Else
                datf10(16) = Math.Abs(ns(5))
            End If
			datf10(17) = Math.Abs(ds(9))
			datf10(18) = Math.Abs(ns(9))
			
            ' Slots 23/24 keep the base seismic moments before the cc adjustment below changes
            ' 13/14.
            datf10(23) = datf10(13)
            datf10(24) = datf10(14)
            datf10(38) = ds(17)
            datf10(39) = ns(17)
            ' The extra hs/rs values are loaded only when dati(12) is above 0. Otherwise this
            ' member does not write slots 31 to 37.
            If dati(Sn) > 0 Then
                datf10(31) = hs(6)
                datf10(32) = Math.Abs(hs(7))
                datf10(33) = Math.Abs(rs(7))
                datf10(34) = Math.Abs(hs(8))
                datf10(35) = Math.Abs(rs(8))
                If Math.Abs(hs(9)) > Math.Abs(hs(10)) Then
                    datf10(36) = Math.Abs(hs(9))
                Else
                    datf10(36) = Math.Abs(hs(10))
                End If
                If Math.Abs(rs(9)) > Math.Abs(rs(10)) Then
                    datf10(37) = Math.Abs(rs(9))
                Else
                    datf10(37) = Math.Abs(rs(10))
                End If
            End If
            ' cc = 1 reduces the base seismic moment by the seismic shear times ds(12)/100 (ns(12)
            ' for the other slot): moment 100, shear 20 and ds(12) = 50 give |100 - 10| = 90.
            If cc = 1 Then
                datf10(13) = Math.Abs(datf10(13) - 0.01 * datf10(17) * ds(Sn))
                datf10(14) = Math.Abs(datf10(14) - 0.01 * datf10(18) * ns(Sn))
            End If
			' Slots 25 to 28 hold the moments col_181 prints as ME': 25/27 come from ns and 26/28
			' from ds. col_150 passes 25/26 to its first run and 27/28 to its second.
			datf10(25) = Math.Abs(ns(13))
            datf10(27) = Math.Abs(ns(14))
            datf10(MAX_DATF) = Math.Abs(ds(13))
            datf10(28) = Math.Abs(ds(14))
			
            '共通データ
            opt(1) = Int(100 * ds(15) + 0.1)
            opt(2) = Int(100 * ds(16) + 0.1)
            opt(3) = Int(100 * ns(15) + 0.1)
            opt(4) = Int(100 * ns(16) + 0.1)
			
            ' The counter advances before the check, so a member that col_170 rejects still uses
            ' up its record number.
            counter2 = counter2 + 1
			' res is not inspected; a rejected member is simply not written.
			res = col_170(datf10, datf2, dati, opt, resf1, resf2, resi, title, counter2)
		Loop 
		
		FileClose(2)
        import = 0
        ' Returns the number of members read, not the number stored.
        col_import = counter2
	End Function
	
    ''' <summary>
    ''' Checks one member through col_150 and, if that returns nonzero, writes it as record n of
    ''' channel 1. Returns 1 when written and 0 otherwise. The arrays are passed ByVal but are still
    ''' the caller's arrays, so results filled by col_150 land in the caller's resf1, resf2 and
    ''' resi. The field order here is the record layout and must stay identical to col_ref.
    ''' </summary>
    Function col_170(ByVal datf1() As Single, ByVal datf2() As Single, ByVal dati() As Integer, ByVal opt() As Integer, ByVal resf1() As Single, ByVal resf2() As Single, ByVal resi() As Integer, ByVal title As String, ByVal n As Integer) As Integer
		Dim i, fig_ptr, j As Integer
		Dim dummy As Byte
		
		Dim st3 As Short
		
		dummy = 0
		
        j = col_150(datf1, datf2, dati, opt, resf1, resf2, resi)
		If j = 0 Then
            col_170 = 0
            Exit Function
		End If
		
        ' Mode 0 stores records in member order; other modes map member n through ng_index.
        ' Positions are 1-based bytes, so n = 3 starts at 2 * 760 + 1 = 1521.
        If mode = 0 Then
            fig_ptr = (n - 1) * datsize + 1
        Else
            fig_ptr = (ng_index(n) - 1) * datsize + 1
        End If
		
        ' title_fil gets the record start. The FilePut calls below carry no position and continue
        ' from the current position of channel 1.
        title_fil(title, 0, fig_ptr)
		
        ' Every integer field is narrowed to a 2-byte Short before writing, so a value outside
        ' -32768 to 32767 raises an overflow here.
        For i = 0 To 4
            st3 = memb_index(i)
            FilePut(1, st3)
        Next 
        For i = 0 To 9
            st3 = err_index(i)
            FilePut(1, st3)
        Next 
        ' One Short records the section family (1 for dati(0) = 4, 2 for 5, 0 otherwise). col_ref
        ' reads past it without keeping it.
        If dati(0) = 4 Then
            st3 = 1
        ElseIf dati(0) = 5 Then 
            st3 = 2
        Else
            st3 = 0
        End If
        FilePut(1, st3)

        For i = 0 To Dn
            FilePut(1, datf1(i))
        Next 
        For i = 0 To 7
            FilePut(1, datf2(i))
        Next 
        For i = 0 To Sn
            st3 = dati(i)
            FilePut(1, st3)
        Next 
        For i = 0 To 4
            st3 = opt(i)
            FilePut(1, st3)
        Next 
        For i = 0 To Rn
            FilePut(1, resf1(i))
        Next 
        For i = 0 To Rn
            FilePut(1, resf2(i))
        Next 
        For i = 0 To 1
            st3 = resi(i)
            FilePut(1, st3)
        Next 
        ' Six zero bytes end the fields.
        For i = 1 To 6
            FilePut(1, dummy)
        Next 
		
        col_170 = 1
	End Function
	
	''' <summary>
	''' Reads record n back into the caller's arrays (ByRef) in the exact order col_170 wrote it,
	''' also reloading memb_index and err_index. It always returns 1. nPrn = 1 forces plain
	''' sequential numbering, which col_180 uses when printing.
	''' </summary>
	Function col_ref(ByRef datf1() As Single, ByRef datf2() As Single, ByRef dati() As Integer, ByRef opt() As Integer, ByRef resf1() As Single, ByRef resf2() As Single, ByRef resi() As Integer, ByRef title As String, ByVal n As Integer, Optional ByVal nPrn As Integer = 0) As Integer
		Dim i, fig_ptr As Integer
		Dim dummy As Byte
		Dim st3 As Short
		
        If mode = 0 Or nPrn = 1 Then
            fig_ptr = (n - 1) * datsize + 1
        Else
            fig_ptr = (ng_index(n) - 1) * datsize + 1
        End If

        title_fil(title, 1, fig_ptr)

        For i = 0 To 4
            FileGet(1, st3)
            memb_index(i) = st3
        Next 
        For i = 0 To 9
            FileGet(1, st3)
            err_index(i) = st3
        Next 

        ' The section-family Short is read only to step past it; where it is needed, the family is
        ' rebuilt from dati(0).
        FileGet(1, st3)
        For i = 0 To Dn
            FileGet(1, datf1(i))
        Next 
        For i = 0 To 7
            FileGet(1, datf2(i))
        Next 
        For i = 0 To Sn
            FileGet(1, st3)
            dati(i) = st3
        Next 
        For i = 0 To 4
            FileGet(1, st3)
            opt(i) = st3
        Next 
        For i = 0 To Rn
            FileGet(1, resf1(i))
        Next 
        For i = 0 To Rn
            FileGet(1, resf2(i))
        Next 
        For i = 0 To 1
            FileGet(1, st3)
            resi(i) = st3
        Next 
        For i = 1 To 6
            FileGet(1, dummy)
        Next 
		
        col_ref = 1
	End Function
	
	''' <summary>
	''' Runs col_151 twice on the same input. The first run uses td = 0, reads the moments at datf10
	''' 7/8 and the extra moments 25/26, and fills resf1. The second uses td = 1, reads 9/10 and
	''' 27/28, and fills resf2. col_181 prints the two under column top and column base. err_index
	''' is cleared only here, so both runs add to the same counts. resi ends with the second run's
	''' ranks, and only the second run's result is returned.
	''' </summary>
	Public Function col_150(ByRef datf1() As Single, ByRef datf2() As Single, ByRef dati() As Integer, ByRef opt() As Integer, ByRef resf1() As Single, ByRef resf2() As Single, ByRef resi() As Integer) As Integer
        Dim ft2(1) As Single
		Dim i, res_ch As Integer
		Dim td(1) As Integer
		
		'フラグ初期化
		For i = 0 To 9
            err_index(i) = 0
		Next 
		
		'計算断面特定用
		td(0) = 0
		td(1) = 0
		ft2(0) = datf1(25)
		ft2(1) = datf1(MAX_DATF)
		
        'X軸
        res_ch = col_151(datf1, datf2, ft2, dati, opt, resf1, resi, td)

		'計算断面特定用
		td(0) = 1
		td(1) = 1
		ft2(0) = datf1(27)
		ft2(1) = datf1(28)
		
        'Y軸
        res_ch = col_151(datf1, datf2, ft2, dati, opt, resf2, resi, td)
		col_150 = res_ch
		
	End Function
	
    ''' <summary>
    ''' Checks one section and fills resf with allowances, forces, section properties and ratios.
    ''' Returns 0 right after calling an err_ routine for the first bad input, else 1. It works on a
    ''' local copy dat of datf10, so the caller's input keeps its original units, while datf3 is
    ''' converted in place. Later steps read resf slots written by earlier ones, so the order of the
    ''' blocks below must be kept.
    ''' </summary>
    Private Function col_151(ByRef datf10() As Single, ByRef datf2() As Single, ByRef datf3() As Single, ByRef dati() As Integer, ByRef opt() As Integer, ByRef resf() As Single, ByRef resi() As Integer, ByRef td() As Integer) As Integer
		Dim i, p_no, flange_ch, i2, j, kn As Integer
		Dim ai(6), sp(4), lb1 As Single
		Dim ft1, ft2, ft1f, lb, fc1, ckb, mr As Single
        Dim dia1, dia2, zeon, drn_ch As Single
        Dim zg(1, 1), av(1, 1) As Single
		Dim c_f(2) As Single
        Dim dat(40) As Single

		'入力値(断面以外)、変換
		For i = 0 To Dn
			dat(i) = datf10(i)
		Next 
		
        '*** modify kn to T
        For i = 3 To 18
            dat(i) = kn_to_t(dat(i))
        Next i

        For i = 38 To 39
            dat(i) = kn_to_t(dat(i))
        Next i

        For i = 0 To 1
            datf3(i) = kn_to_t(datf3(i))
        Next i
        ' m2/T
        dat(19) = 10 * dat(19)
		
        For i = 31 To 37
            dat(i) = kn_to_t(dat(i))
        Next
		' stl_mat must be set here, before col_rnk reads it through stl_f.
		stl_mat = opt(0)
		
		'部材形状番号決定
		flange_ch = 0
		' dati(0) values 0-3 keep their number, 4 becomes 13, 5 becomes 14, 7 becomes 0, and any
		' other value becomes 8. Imported members therefore arrive as 0, 13 or 14.
		If dati(0) < 4 Then
            p_no = dati(0)
		ElseIf dati(0) = 4 Then 
            p_no = 13
		ElseIf dati(0) = 5 Then 
            p_no = 14
        ElseIf dati(0) = 7 Then
            p_no = 0
		Else
            p_no = 8
		End If
		
		'フラグチェック
        If dat(0) < EP Or dat(1) < EP Then
            err_300("部材長")
            col_151 = 0
            Exit Function
        ElseIf dat(20) < EP Then
            err_300("溶接の有効強度")
            col_151 = 0
            Exit Function
        ElseIf dati(0) = 4 And dati(9) = 1 And dat(22) < 0.99 Then
            err_300("冷間成形鋼管の応力割増し率")
            col_151 = 0
            Exit Function
        End If
		
		'部材断面チェック
		If p_no <= 2 Or p_no = 8 Then
			For j = 0 To 4
				sp(j) = datf2(j)
			Next 
            hp_ai(sp, ai)
		Else
			For j = 0 To 4
                sp(j) = datf2(j)
                If p_no = 3 And j < 4 Then
                    If sp(j) < EP Then
                        flange_ch = 2
                    End If
                Else
                    If j < 2 Then
                        If sp(j) < EP Then
                            flange_ch = 2
                        End If
                    End If
                End If
            Next j
			If flange_ch = 0 Then
				 If p_no = 3 Then
                    bh_ai(sp, ai)
                ElseIf p_no = 13 Then 
                    ' p_no 13 requires sp(0) to exceed twice sp(2), and a nonzero sp(3) to exceed
                    ' sp(2). p_no 14 requires sp(0) to exceed twice sp(1). Each failure reports
                    ' and returns before section properties are built.
                    If (sp(0) < 2 * sp(2) + EP) Then
                        err_100(27, 0)
                        col_151 = 0
                        Exit Function
                    End If
                    If (sp(3) > EP And sp(3) < sp(2) + EP) Then
                        err_100(28, 0)
                        col_151 = 0
                        Exit Function
                    End If
                    bx_ai(sp, ai)
				ElseIf p_no = 14 Then 
                    If sp(0) < 2 * sp(1) + EP Then
                        err_400("直径", "板厚")
                        col_151 = 0
                        Exit Function
                    End If
                    pi_ai(sp, ai)
				End If
			End If
		End If
		'部材応力度計算
		If flange_ch > 0 Then
            If flange_ch = 1 Then
                err_200("部材を指定して下さい", 0)
            Else
                err_300("部材サイズ")
            End If
            col_151 = 0
            Exit Function
        End If
        ' kn = 1 only for dati(0) = 4 with dati(9) = 1; dat(22) then scales the seismic parts of
        ' the forces.
        If dati(0) = 4 And dati(9) = 1 Then
            kn = 1
        Else
            kn = 0
        End If
        ' The base allowance is the material strength over 1.5. It switches to the stl_40 table
        ' when the thickness that governs the shape (sp(3), sp(2) or sp(1)) exceeds 40.
        lb1 = stl_f(stl_mat) / 1.5
        If (p_no = 3 Or dati(0) = 7) And sp(3) > 40 Then
            lb1 = stl_40(stl_mat) / 1.5
        ElseIf p_no = 13 And sp(2) > 40 Then
            lb1 = stl_40(stl_mat) / 1.5
        ElseIf p_no = 14 And sp(1) > 40 Then
            lb1 = stl_40(stl_mat) / 1.5
        End If
        ' With dati(1) = 1 on flanged shapes, the two lengths swap before stl_fc1. resf(41)/(42)
        ' swap back, so they stay in the order of datf10(0) and datf10(1).
        If (dati(1) = 0) Or (p_no >= 13) Then
            ft1 = 100 * dat(0)
            ft2 = 100 * dat(1)
        Else
            ft2 = 100 * dat(0)
            ft1 = 100 * dat(1)
        End If
        If p_no <> 8 Then
            stl_fc1(p_no, ai, sp(3), ft1, ft2, fc1, c_f)
        Else
            If p_no <= 3 Or dati(2) = 0 Or dat(19) < EP Then
                '鋼管でない、またはコンクリートを充填していない
                dia1 = 0.1 * dati(5)
                dia2 = 0.1 * dati(6)
                stl_fc2(p_no, ai, ft1, ft2, dia1, dia2, fc1, c_f)
            Else
                fc1 = lb1
            End If
        End If
        ' resf(34) to resf(36) hold the base, long-term compressive and short-term compressive
        ' allowances. Slots 37/38 start at the base value for both directions.
        resf(34) = lb1
        resf(35) = fc1
        resf(36) = 1.5 * fc1
        If (dati(1) = 0) Or (p_no >= 13) Then
            resf(41) = c_f(0)
            resf(42) = c_f(1)
        Else
            resf(41) = c_f(1)
            resf(42) = c_f(0)
        End If
        resf(37) = resf(34)
        resf(38) = resf(34)

        ' Only the strong-axis direction (j = dati(1)) of a flanged shape with a positive unbraced
        ' length gets a reduced allowance from stl_fb. ckb comes from the smaller-over-larger
        ' end-moment ratio, negative for opposite signs, and is kept between 1.0 and 2.3. Moments
        ' 100 and 50 of the same sign give 1.75 - 0.525 + 0.075 = 1.3; with opposite signs, -0.5
        ' gives 2.35, which is limited to 2.3.
        If p_no < 13 And dat(2) > EP Then
            For j = 0 To 1
                If j = dati(1) Then
                    dia1 = Math.Abs(dat(7 + j))
                    dia2 = Math.Abs(dat(9 + j))
                    mr = 0
                    If dia1 < EP And dia2 < EP Then
                        ckb = 1
                    Else
                        If dia1 < dia2 Then
                            dia1 = dia1 / dia2
                        Else
                            dia1 = dia2 / dia1
                        End If
                        If (dat(7 + j) * dat(9 + j)) < 0 Then
                            dia1 = -1 * dia1
                        End If
                        ckb = 1.75 - 1.05 * dia1 + 0.3 * dia1 * dia1
                        If ckb > 2.3 Then
                            ckb = 2.3
                        ElseIf ckb < 1.0 Then
                            ckb = 1.0
                        End If
                        mr = dia1
                    End If
                    If p_no <> 8 Then
                        stl_fb(p_no, sp, ai, 100 * dat(2), 0, ckb, lb, mr)
                    Else
                        stl_fb(13, sp, ai, 100 * dat(2), 0.1 * dati(6), ckb, lb, mr)
                    End If
                    resf(37 + j) = lb
                End If
            Next j
        End If
        ' Short-term bending allowances start at 1.5 times the base and are refined the same way.
        ' Here the end moments add the seismic moments to the long-term ones, but the sign test
        ' uses only the seismic pair.
        resf(39) = 1.5 * resf(34)
        resf(Dn) = resf(39)
        If p_no < 13 And dat(2) > EP Then
            For j = 0 To 1
                If j = dati(1) Then
                    dia1 = Math.Abs(dat(7 + j)) + Math.Abs(dat(11 + j))
                    dia2 = Math.Abs(dat(9 + j)) + Math.Abs(dat(13 + j))
                    mr = 0
                    If dia1 < EP And dia2 < EP Then
                        ckb = 1
                    Else
                        If dia1 < dia2 Then
                            dia1 = dia1 / dia2
                        Else
                            dia1 = dia2 / dia1
                        End If
                        If (dat(11 + j) * dat(13 + j)) < 0 Then
                            dia1 = -1 * dia1
                        End If
                        ckb = 1.75 - 1.05 * dia1 + 0.3 * dia1 * dia1
                        If ckb > 2.3 Then
                            ckb = 2.3
                        ElseIf ckb < 1.0 Then
                            ckb = 1.0
                        End If
                        mr = dia1
                    End If
                    If p_no <> 8 Then
                        stl_fb(p_no, sp, ai, 100 * dat(2), 0, ckb, lb, mr)
                    Else
                        stl_fb(13, sp, ai, 100 * dat(2), 0.1 * dati(6), ckb, lb, mr)
                    End If
                    resf(39 + j) = 1.5 * lb
                End If
            Next j
        End If
        '断面性能補正
		If p_no <= 3 Then
			If dati(7) <> 0 Then
                dia1 = 0.1 * sp(0)
                dia2 = 0.1 * (sp(0) - 2 * sp(3))
                lb1 = 0.1 * sp(1)
                lb = lb1 * (dia1 * dia1 * dia1 - dia2 * dia2 * dia2) / 12
                ai(3) = 2 * lb / dia1
			ElseIf dat(DnOld) < 1.0 - EP Then
                dia1 = 0.1 * (sp(0) - 2 * sp(3))
                dia2 = 0.1 * (1 - dat(DnOld)) * sp(2)
                ai(3) = ai(3) - dia2 * dia1 * dia1 / 6
            End If
        ElseIf p_no = 8 Then
            dia1 = 0.1 * dati(5)
            dia2 = dia1 / 2 + ai(5)
            ai(2) = 2 * (ai(2) + dia2 * dia2 * ai(0))
            ai(4) = ai(2) / (0.1 * sp(1) + dia1 / 2)
            ai(0) = 2 * ai(0)
            ai(1) = 2 * ai(1)
            ai(3) = 2 * ai(3)
        End If
        '出力
        resf(45) = ai(0)
        If (dati(1) = 0) Or (p_no >= 13) Then
            resf(46) = ai(3)
            resf(47) = ai(4)
        Else
            resf(46) = ai(4)
            resf(47) = ai(3)
        End If
        ' resf(0)/(1) are the long axial forces. Slots 2/3 add NE+ and 4/5 add NE-, with dat(22)
        ' scaling the seismic part when kn = 1, and dati(12) = 2 lowers all four by 0.35 *
        ' dat(31).
        For j = 0 To 1
            resf(j) = dat(3 + j)
        Next j
        If kn = 0 Then
            resf(2) = dat(3) + dat(5)
            resf(3) = dat(4) + dat(6)
            resf(4) = dat(3) + dat(38)
            resf(5) = dat(4) + dat(39)
        Else
            resf(2) = dat(3) + dat(22) * dat(5)
            resf(3) = dat(4) + dat(22) * dat(6)
            resf(4) = dat(3) + dat(22) * dat(38)
            resf(5) = dat(4) + dat(22) * dat(39)
        End If
        If dati(Sn) = 2 Then
            For j = 2 To 5
                resf(j) = resf(j) - 0.35 * dat(31)
            Next j
        End If
		' For the section chosen by td, slots 6/7 take the long moments, 8/9 add the seismic ones,
		' 10/11 take the long shears and 12/13 add the seismic shears. With td = 1 the moment
		' indices move from 7/8 and 11/12 to 9/10 and 13/14.
		For j = 0 To 1
				resf(6 + j) = Math.Abs(dat(7 + 2 * td(j) + j))
				If kn = 0 Then
					resf(8 + j) = resf(6 + j) + Math.Abs(dat(11 + 2 * td(j) + j))
				Else
                    resf(8 + j) = resf(6 + j) + dat(22) * Math.Abs(dat(11 + 2 * td(j) + j))
				End If
				resf(10 + j) = Math.Abs(dat(15 + j))
				If kn = 0 Then
					resf(SnOld + 4 + j) = resf(10 + j) + Math.Abs(dat(17 + j))
				Else
                    resf(SnOld + 4 + j) = resf(10 + j) + dat(22) * Math.Abs(dat(17 + j))
				End If
				'積雪時の局部応力を考慮する
				If dati(Sn) = 2 Then
                    resf(8 + j) = resf(8 + j) - 0.35 * Math.Abs(dat(32 + 2 * td(j) + j))
                    resf(SnOld + 4 + j) = resf(SnOld + 4 + j) - 0.35 * Math.Abs(dat(36 + j))
				End If
			Next j
			For i = 0 To 1
                i2 = (i + 1) Mod 2
                ' Long-term check per direction i. The bending ratio is 100 M / Z / fb, plus the
                ' other direction's term when dati(8) = 0, all divided by dat(20); the axial ratio
                ' is N / Ae / fc; their sum goes to 18/19. For example, M = 2, Z = 500 and fb =
                ' 1.6 give 0.25. The col_152 route applies only to p_no 13/14 with dati(2) = 1 and
                ' dat(19) above EP.
                If p_no >= 13 And dati(2) = 1 And dat(19) > EP Then
                    Call col_152(ai, resf(34), dat(19) / 3, resf(i), resf(6 + i), resf(6 + i2), dati(8), c_f)
                    resf(14 + i) = c_f(0)
                    resf(14 + i) = resf(14 + i) / dat(20)
                    resf(16 + i) = c_f(1)
                    resf(18 + i) = c_f(2)
                Else
                    resf(14 + i) = 100 * resf(6 + i) / resf(46 + i) / resf(37 + i)
                    If dati(8) = 0 Then
                        resf(14 + i) = resf(14 + i) + 100 * resf(6 + i2) / resf(46 + i2) / resf(37 + i2)
                    End If
                    resf(14 + i) = resf(14 + i) / dat(20)
                    resf(16 + i) = resf(i) / resf(45) / resf(35)
                    resf(18 + i) = resf(14 + i) + resf(16 + i)
                End If
            Next i

		' Short-term check for NE+ (i = 0) and NE- (i = 1). For positive ft2 it compares ft2/fc1 +
		' ft1f/ft1 with (ft2 - ft1f)/lb1; for other values it compares (ft1f - ft2)/lb1 with (ft2
		' + ft1f)/ft1. The pair with the larger sum is stored: the axial part in 22/23 or 26/27,
		' the bending part in 20/21, and the sum in 24/25 or 28/29. Slots 20/21 end with the NE-
		' values.
		lb1 = 1.5 * resf(34)
		fc1 = resf(36)
		For i = 0 To 1
			For j = 0 To 1
				i2 = (j + 1) Mod 2
                If p_no >= 13 And dati(2) = 1 And dat(19) > EP Then
                    Call col_152(ai, lb1, dat(19) * 2 / 3, resf(2 + 2 * i + j), resf(8 + j), dat(7 + 2 * td(j) + i2), dati(8), c_f)
                    resf(20 + j) = c_f(0)
                    resf(22 + 4 * i + j) = c_f(1)
                    resf(24 + 4 * i + j) = c_f(2)
                Else
                    ft1 = resf(39 + j)
                    ft2 = resf(2 + 2 * i + j) / resf(45)
                    ft1f = 100 * resf(8 + j) / resf(46 + j)
                    c_f(0) = 0
                    c_f(1) = 0
                    c_f(2) = 0
                    ' c_f carries the other direction's long-term moment as a stress and as ratios
                    ' to its short-term allowance and to lb1. These are added to the bending part
                    ' only when dati(8) = 0.
                    If dati(8) = 0 Then
                        c_f(0) = 100 * dat(7 + 2 * td(j) + i2) / resf(46 + i2)
                        c_f(1) = c_f(0) / resf(39 + i2)
                        c_f(2) = c_f(0) / lb1
                    End If
                    If (ft2 > EP) Then
                        zeon = ft2 / fc1 + ft1f / ft1
                        drn_ch = ft2 / lb1 - ft1f / lb1

                        If (zeon > drn_ch) Then
                            resf(22 + 4 * i + j) = ft2 / fc1
                            resf(20 + j) = ft1f / ft1 + c_f(1)
                        Else
                            resf(22 + 4 * i + j) = ft2 / lb1 / dat(20)
                            resf(20 + j) = ft1f / lb1 + c_f(2)
                        End If
                    Else
                        zeon = -ft2 / lb1 + ft1f / lb1
                        drn_ch = ft2 / ft1 + ft1f / ft1

                        If (zeon > drn_ch) Then
                            resf(22 + 4 * i + j) = -ft2 / lb1 / dat(20)
                            resf(20 + j) = ft1f / lb1 + c_f(2)
                        Else
                            resf(22 + 4 * i + j) = ft2 / ft1 / dat(20)
                            resf(20 + j) = ft1f / ft1 + c_f(1)
                        End If
                    End If
                    resf(20 + j) = resf(20 + j) / dat(20)
                    resf(24 + 4 * i + j) = resf(20 + j) + resf(22 + 4 * i + j)
                End If
            Next j
		Next i
        ' Normal-stress sums for the combined check. zg(·,0) uses the long forces; zg(0,1) uses
        ' the NE+ force with the short X moment and the long Y moment; zg(1,1) uses the same force
        ' with the long X moment and the short Y moment.
        zg(0, 0) = resf(0) / resf(45) + 100 * resf(6) / resf(46) + 100 * resf(7) / resf(47)
        zg(1, 0) = zg(0, 0)
        zg(0, 1) = resf(2) / resf(45) + 100 * resf(8) / resf(46) + 100 * resf(7) / resf(47)
        zg(1, 1) = resf(2) / resf(45) + 100 * resf(6) / resf(46) + 100 * resf(9) / resf(47)


		' Shear areas per direction. For p_no 0-3, c_f(0) is 0.01 sp(2)(sp(0) - 2sp(3)) dat(21)
		' and c_f(1) is 0.04 sp(1) sp(3)/3. Other shapes split ai(0) in halves. The two swap when
		' dati(1) = 1.
		If p_no <= 3 Then
			c_f(0) = 0.01 * sp(2) * (sp(0) - 2 * sp(3)) * dat(DnOld)
			c_f(1) = 0.04 * sp(1) * sp(3) / 3
		ElseIf p_no = 8 Then 
			c_f(0) = 0.02 * sp(3) * (sp(0) - 2 * sp(3))
			c_f(1) = 0.04 * sp(1) * sp(3) / 3
		Else
            c_f(0) = ai(0) / 2
            c_f(1) = c_f(0)
        End If
        If dati(1) = 1 Then
            ft1 = c_f(0)
            c_f(0) = c_f(1)
            c_f(1) = ft1
        End If

        ' The shear allowance is the base over 1.73205; a base of 1.6 gives about 0.924. Ratios
        ' 30/31 are long-term and 32/33 short-term, using 1.5 times that allowance.
        lb = resf(34) / 1.73205
        For i = 0 To 1
            resf(30 + i) = resf(10 + i) / lb / c_f(i)
            resf(32 + i) = resf(12 + i) / (1.5 * lb) / c_f(i)
        Next
		
        av(0, 0) = resf(10) / c_f(0)
        av(1, 0) = resf(11) / c_f(1)
        av(0, 1) = resf(SnOld + 4) / c_f(0)
        av(1, 1) = resf(13) / c_f(1)
        ' The ratios sqrt(σ^2 + 3τ^2) over the base (long) or 1.5 times the base (short) go to
        ' slots 54-57, and only outside the snow case.
        If snow_case = 0 Then
            For i = 0 To 1
                resf(54 + i) = zg(i, 0) * zg(i, 0) + 3 * av(i, 0) * av(i, 0)
                resf(54 + i) = Math.Sqrt(resf(54 + i)) / resf(34)
                resf(56 + i) = zg(i, 1) * zg(i, 1) + 3 * av(i, 1) * av(i, 1)
                resf(56 + i) = Math.Sqrt(resf(56 + i)) / resf(34) / 1.5
            Next i
        End If

		'幅厚比ランク
        If p_no <> 8 Then
            col_rnk(p_no, sp, c_f, resi)
            resf(43) = c_f(0)
            resf(MAX_RESF) = c_f(1)
		Else
			resf(43) = 0
			resf(MAX_RESF) = 0
			resi(0) = -1
			resi(1) = -1
		End If
		'スカラップを考慮する
        If calc_opt1 = 1 Then
            resf(24) = resf(24) + 100 * datf3(1) / resf(47) / resf(Dn)
            resf(25) = resf(25) + 100 * datf3(0) / resf(46) / resf(39)
            resf(28) = resf(28) + 100 * datf3(1) / resf(47) / resf(Dn)
            resf(29) = resf(29) + 100 * datf3(0) / resf(46) / resf(39)
        End If
        ' In the snow case every result was computed against long-term allowances. Dividing ratios
        ' 14-19 and 30/31 by 1.5, and raising allowances 35, 37 and 38 by 1.5, restates them as
        ' short-term: a ratio of 0.9 becomes 0.6.
        If snow_case = 1 Then
            For i = 14 To 19
                resf(i) = resf(i) / 1.5
            Next i
            For i = 30 To 31
                resf(i) = resf(i) / 1.5
            Next i
            resf(35) = 1.5 * resf(35)
            resf(37) = 1.5 * resf(37)
            resf(38) = 1.5 * resf(38)
        End If
        ' Outside the snow case, ratios above 1.0 are counted: 14-29 into err_index(0), and 30-33
        ' plus 54-57 into err_index(1). Ranks above nKanwa go into err_index(2), only when
        ' dati(11) = 0, and slenderness above 200 into err_index(3). The snow case counts only
        ' 14-19 and 30/31, all into err_index(0).
        If snow_case = 0 Then
            For i = 14 To 29
                If resf(i) > 1.0 Then err_index(0) = err_index(0) + 1
            Next
            For i = 30 To 33
                If resf(i) > 1.0 Then err_index(1) = err_index(1) + 1
            Next

            If dati(11) = 0 Then
                If resi(0) > nKanwa Or resi(1) > nKanwa Then err_index(2) = err_index(2) + 1
            End If
            If resf(41) > 200 Or resf(42) > 200 Then err_index(3) = err_index(3) + 1
            For i = 1 To 4
                If resf(RnOld + i) > 1.0 Then err_index(1) = err_index(1) + 1
            Next
        Else
            For i = 14 To 19
                If resf(i) > 1.0 Then err_index(0) = err_index(0) + 1
            Next
            For i = 30 To 31
                If resf(i) > 1.0 Then err_index(0) = err_index(0) + 1
            Next
        End If

        col_151 = 1
    End Function
	
    ''' <summary>
    ''' Route for filled tubes. wk(0) is 100 (md1 + md2) / ai(3) / ft, or uses md1 alone when i2 is
    ''' nonzero. Axial force up to nd2 = 0.001 fc ai(5) adds nothing. Only the part above nd2, or
    ''' the magnitude of a negative force, is divided by ai(0) ft to give wk(1); for example, nd = 5
    ''' with nd2 = 8 gives wk(1) = 0. wk(2) is the sum.
    ''' </summary>
    Private Sub col_152(ByVal ai() As Single, ByVal ft As Single, ByVal fc As Single, ByVal nd As Single, ByVal md1 As Single, ByVal md2 As Single, ByVal i2 As Integer, ByRef wk() As Single)
        Dim nd2 As Single
        wk(1) = 0
        If (i2 = 0) Then
            wk(0) = 100.0 * (md1 + md2) / ai(3) / ft
        Else
            wk(0) = 100.0 * md1 / ai(3) / ft
        End If
        nd2 = 0.001 * fc * ai(5)
        If (nd > nd2) Then
            wk(1) = (nd - nd2) / (ai(0) * ft)
        ElseIf (nd < 0) Then
            wk(1) = -nd / (ai(0) * ft)
        End If
        wk(2) = wk(0) + wk(1)
    End Sub

    ''' <summary>
    ''' Ranks width-thickness ratios as 0 to 3, shown as FA to FD. Each ratio is compared with three
    ''' limits scaled by fb: the first limit it does not exceed gives the rank, and exceeding the
    ''' third gives 3. fb is sqrt(2.35 / F) from stl_f, but an F within 0.01 of 2.35 uses exactly 1,
    ''' and p_no 14 uses 2.35 / F without the root. Example: F = 2.35 and a flange ratio of 10
    ''' exceed 9.5 but not 12, giving rank 1.
    ''' </summary>
    Private Sub col_rnk(ByVal snb As Integer, ByVal sp() As Single, ByRef hr() As Single, ByRef rnk() As Integer)
        Dim k, sh As Integer
        Dim F_t As Single
        Dim frk(2) As Single
        Dim rank(3, 2) As Single
        Dim fb As Single

        rank(0, 0) = 9.5
        rank(0, 1) = 12
        rank(0, 2) = 15.5
        rank(1, 0) = 43
        rank(1, 1) = 45
        rank(1, 2) = 48
        rank(2, 0) = 33
        rank(2, 1) = 37
        rank(2, 2) = 48
        rank(3, 0) = 50
        rank(3, 1) = 70
        rank(3, 2) = 100

        F_t = stl_f(stl_mat)
        fb = 1
        ' p_no 0-3 rank two ratios: sp(1)/2/sp(3) against row 0, and (sp(0) - 2sp(3))/sp(2)
        ' against row 1.
        If snb <= 3 Then
            If (2.34 < F_t) And (F_t < 2.36) Then
                fb = 1.0
            Else
                fb = Math.Sqrt(2.35 / F_t)
            End If

            hr(0) = sp(1) / 2 / sp(3)
            hr(1) = (sp(0) - 2 * sp(3)) / sp(2)
            For k = 0 To 2
                frk(k) = fb * rank(0, k)
            Next k
            If hr(0) <= frk(2) Then
                For k = 0 To 2
                    If hr(0) <= frk(k) Then
                        rnk(0) = k
                        Exit For
                    End If
                Next k
            Else
                rnk(0) = 3
            End If
            For k = 0 To 2
                frk(k) = fb * rank(1, k)
            Next k
            If hr(1) <= frk(2) Then
                For k = 0 To 2
                    If hr(1) <= frk(k) Then
                        rnk(1) = k
                        Exit For
                    End If
                Next k
            Else
                rnk(1) = 3
            End If
        Else
            ' Tubes rank one ratio. p_no 13 takes the larger of sp(0) and sp(1) over sp(2) against
            ' row 2; 14 takes sp(0)/sp(1) against row 3. The second ratio is set to 0 and its rank
            ' to -1.
            If snb = 13 Then
                If sp(0) > sp(1) Then
                    hr(0) = sp(0) / sp(2)
                Else
                    hr(0) = sp(1) / sp(2)
                End If
                If (2.34 < F_t) And (F_t < 2.36) Then
                    fb = 1.0
                Else
                    fb = Math.Sqrt(2.35 / F_t)
                End If
                sh = 2
            Else
                hr(0) = sp(0) / sp(1)
                If (2.34 < F_t) And (F_t < 2.36) Then
                    fb = 1.0
                Else
                    fb = 2.35 / F_t
                End If
                sh = 3
            End If
            For k = 0 To 2
                frk(k) = fb * rank(sh, k)
            Next k
            If hr(0) <= frk(2) Then
                For k = 0 To 2
                    If hr(0) <= frk(k) Then
                        rnk(0) = k
                        Exit For
                    End If
                Next k
            Else
                rnk(0) = 3
            End If
            hr(1) = 0
            rnk(1) = -1
        End If

    End Sub
	
    ''' <summary>
    ''' Prints one page of records starting at pr_data_count. Returns the record where the next page
    ''' starts, or 0 once every record up to counter is printed. Records are read with nPrn = 1, so
    ''' numbering is sequential in any mode. A column holds pr_yn records; a page has one column
    ''' when pr_xn = 1 and two otherwise, and after the last slot it returns zz + 1.
    ''' </summary>
    Function col_180(ByVal g As System.Drawing.Graphics) As Integer
		Dim n_pg, n_sm, n_end, n_tt, zz As Integer
		Dim datf10(Dn), datf2(7) As Single
		Dim dati(Sn) As Integer
		Dim opt(4) As Integer
        Dim resf1(Rn), resf2(Rn) As Single
		Dim resi(1) As Integer
        Dim title As String
		
		n_pg = pr_page_count
		n_sm = pr_data_count
		cur_x = origin_x
		cur_y = origin_y
        pr_page(g, n_pg)
		
		n_tt = 0
		n_end = 0
		For zz = n_sm To counter
            If col_ref(datf10, datf2, dati, opt, resf1, resf2, resi, title, zz, 1) > 0 Then
                col_181(g, datf10, datf2, dati, opt, resf1, resf2, resi, title)
                n_end = n_end + 1

                If zz < counter And n_end = pr_yn Then
                    n_end = 0
                    If pr_xn = 1 Or n_tt = 1 Then
                        col_180 = zz + 1
                        Exit Function
                    Else
                        n_tt = 1
                    End If
                End If
                ' The parentheses pass copies of n_tt and n_end, so pr_set_info cannot change the
                ' loop's counters.
                pr_set_info((n_tt), (n_end))
            Else
                col_180 = 0
                Exit Function
            End If
        Next zz

        col_180 = 0
		
	End Function
	
    ''' <summary>
    ''' Draws one record as a table: a left grid of forces and ratios at character columns 15, 23,
    ''' 31 and 39, then a right-hand list of section properties, then the ruling lines. resf forces
    ''' were converted by kn_to_t in col_151, so they print through t_to_kn, while datf10 values
    ''' print as stored.
    ''' </summary>
    Private Sub col_181(ByVal g As System.Drawing.Graphics, ByVal datf10() As Single, ByVal datf2() As Single, ByVal dati() As Integer, ByVal opt() As Integer, ByVal resf1() As Single, ByVal resf2() As Single, ByVal resi() As Integer, ByVal title As String)
		Dim i, j, shape_no As Integer
		Dim zeon, bang As String
		Dim msg(5) As String
        Dim fnt As System.Drawing.Font
        Dim memb16, m_sel As Single
        Dim moment, mmt2 As Single
        
		' memb16 becomes 48 for the right-hand text and 47 for the rule between the two panes.
		memb16 = 46
		
		fnt = New System.Drawing.Font(pr_font_name, pr_font_size1)
		' 柱名 セット
        If (snow_case = 0) Then
            pr_print1(g, fnt, 0, 2, title)
        Else
            pr_print1(g, fnt, 0, 2, Trim(title) & " (積雪時)")
        End If
		
		' shape_no follows dati(0) as col_151's p_no does, except that 6 becomes 9 and 7 becomes
		' 15. A shape_no of 9 suppresses the combined-ratio and width-thickness lines below.
		Select Case dati(0)
            Case 0, 1, 2, 3
                shape_no = dati(0)
            Case 4
                shape_no = 13
            Case 5
                shape_no = 14
            Case 6
                shape_no = 9
            Case 7
                shape_no = 15
		End Select
        bang = get_steel_name(dati(0), opt(0))
		If shape_no = 13 Then
            pr_print2(g, fnt, 1, 2, "部材断面", 17, shape_box(datf2) & bang)
        ElseIf shape_no = 14 Then
            pr_print2(g, fnt, 1, 2, "部材断面", 17, shape_pipe(datf2) & bang)
        Else
            pr_print2(g, fnt, 1, 2, "部材断面", 17, shape_h(datf2) & bang)
        End If

        msg(1) = "X方向"
        msg(2) = "Y方向"

        ' Only flanged shapes mark which direction is the strong axis.
        If shape_no <= 3 Or shape_no = 15 Then
            For j = 0 To 1
                If j = dati(1) Then
                    msg(j + 1) = msg(j + 1) & "(強軸)"
                Else
                    msg(j + 1) = msg(j + 1) & "(弱軸)"
                End If
            Next j
        Else
            msg(1) = "   " & msg(1)
            msg(2) = "   " & msg(2)
        End If
		pr_print2(g, fnt, 2, 17, msg(1), 33, msg(2))
		pr_print4(g, fnt, 3, 17, "柱頭", 25, "柱脚", 33, "柱頭", 41, "柱脚")
		For j = 0 To 1
			Call num_out_70(t_to_kn(resf1(j)), bang)
			msg(j) = bang
		Next j
        ' In the snow case rows 7-15 and 18-20 are not printed, and the long-term rows carry the
        ' short-term label instead.
        If snow_case = 0 Then
            pr_print4(g, fnt, 4, 2, "長期", 9, "NL", 14, msg(0), 30, msg(1))
        Else
            pr_print4(g, fnt, 4, 2, "短期", 9, "NS", 14, msg(0), 30, msg(1))
        End If
		For j = 0 To 3
			Call num_out_70(datf10(7 + j), bang)
			msg(j) = bang
		Next 
        If snow_case = 0 Then
            pr_print5(g, fnt, 5, 9, "ML", 14, msg(0), 22, msg(2), 30, msg(1), 38, msg(3))
        Else
            pr_print5(g, fnt, 5, 9, "MS", 14, msg(0), 22, msg(2), 30, msg(1), 38, msg(3))
        End If
		' num_out_22 can return an empty string, and then the bracketed ratio is left out.
		For j = 0 To 1
			msg(j) = ""
			Call num_out_22(resf1(18 + j), bang)
			If bang <> "" Then msg(j) = "(" & bang & ")"
			msg(2 + j) = ""
			Call num_out_22(resf2(18 + j), bang)
			If bang <> "" Then msg(2 + j) = "(" & bang & ")"
		Next 
		pr_print5(g, fnt, 6, 1, "(検定比)", 15, msg(0), 23, msg(2), 31, msg(1), 39, msg(3))

        If (snow_case = 0) Then
            For j = 0 To 1
                Call num_out_70(datf10(5 + j), bang)
                msg(j) = bang
                Call num_out_70(datf10(38 + j), bang)
                msg(2 + j) = bang
            Next
            pr_print4(g, fnt, 7, 2, "短期", 9, "NE+", 14, msg(0), 30, msg(1))
            pr_print3(g, fnt, 8, 9, "NE-", 14, msg(2), 30, msg(3))
            For j = 0 To 3
                Call num_out_70(datf10(11 + j), bang)
                msg(j) = bang
            Next

            pr_print5(g, fnt, 9, 9, "ME", 14, msg(0), 22, msg(2), 30, msg(1), 38, msg(3))
            For j = 0 To 1
                Call num_out_70(t_to_kn(resf1(8 + j)), bang)
                msg(j) = bang
                Call num_out_70(t_to_kn(resf2(8 + j)), bang)
                msg(2 + j) = bang
            Next

            pr_print5(g, fnt, 10, 9, "MS", 14, msg(0), 22, msg(2), 30, msg(1), 38, msg(3))

            For i = 0 To 1
                For j = 0 To 1
                    Call num_out_70(t_to_kn(resf1(2 + 2 * i + j)), bang)
                    msg(j) = bang
                Next
                If i = 0 Then
                    zeon = "NS+"
                Else
                    zeon = "NS-"
                End If
                pr_print3(g, fnt, 11 + i, 9, zeon, 14, msg(0), 30, msg(1))
            Next i

            For i = 0 To 3
                Call num_out_70(datf10(25 + i), bang)
                ' With calc_opt1 = 1, an empty ME' value still prints as 0, because these moments
                ' were added to the ratios.
                If calc_opt1 = 1 And bang = "" Then
                    bang = "      0"
                End If
                msg(i) = bang
            Next

            pr_print5(g, fnt, 13, 9, "ME'", 14, msg(0), 22, msg(2), 30, msg(1), 38, msg(3))

            For i = 0 To 1
                For j = 0 To 1
                    msg(j) = ""
                    Call num_out_22(resf1(24 + 4 * i + j), bang)
                    If bang <> "" Then msg(j) = "(" & bang & ")"
                    msg(2 + j) = ""
                    Call num_out_22(resf2(24 + 4 * i + j), bang)
                    If bang <> "" Then msg(2 + j) = "(" & bang & ")"
                Next j
                If i = 0 Then
                    zeon = "(検定比) +"
                Else
                    zeon = "         -"
                End If
                pr_print5(g, fnt, 14 + i, 1, zeon, 15, msg(0), 23, msg(2), 31, msg(1), 39, msg(3))
            Next i
        End If
		
		For j = 0 To 1
			Call num_out_70(t_to_kn(resf1(10 + j)), bang)
			msg(j) = bang
		Next 
        If snow_case = 0 Then
            pr_print4(g, fnt, 16, 2, "長期", 9, "QL", 14, msg(0), 30, msg(1))
        Else
            pr_print4(g, fnt, 16, 2, "短期", 9, "QS", 14, msg(0), 30, msg(1))
        End If
		For j = 0 To 1
			Call num_out_22(resf1(30 + j), bang)
			msg(j) = ""
			If bang <> "" Then msg(j) = "(" & bang & ")"
		Next 
		pr_print3(g, fnt, 17, 1, "(検定比)", 15, msg(0), 31, msg(1))
		
        If snow_case = 0 Then
            For j = 0 To 1
                Call num_out_70(datf10(17 + j), bang)
                msg(j) = bang
            Next j
            pr_print4(g, fnt, 18, 2, "短期", 9, "QE", 14, msg(0), 30, msg(1))
            For j = 0 To 1
                Call num_out_70(t_to_kn(resf1(12 + j)), bang)
                msg(j) = bang
            Next
            pr_print3(g, fnt, 19, 9, "QS", 14, msg(0), 30, msg(1))
            For j = 0 To 1
                Call num_out_22(resf1(32 + j), bang)
                msg(j) = ""
                If bang <> "" Then msg(j) = "(" & bang & ")"
            Next
            pr_print3(g, fnt, 20, 1, "(検定比)", 15, msg(0), 31, msg(1))

        End If
        memb16 = memb16 + 2

		' pp raises m_sel and returns it, so each right-hand line takes the next row, starting
		' from row 2.
		m_sel = 1
		pr_print1(g, fnt, pp(m_sel), memb16, "断面性能")
		msg(0) = "Ae = " & Format(resf1(45), "########0.0")
		msg(0) = msg(0) & ", Zex = " & Format(resf1(46), "#########0")
		msg(0) = msg(0) & ", Zey = " & Format(resf1(47), "#########0")
		pr_print1(g, fnt, pp(m_sel), memb16 + 2, msg(0))
		pr_print1(g, fnt, pp(m_sel), memb16, "細長比")
        Call num_out_32(datf10(0), bang)
        msg(0) = "lkx =" & bang
        Call num_out_41(resf1(41), bang)
        msg(0) = msg(0) & ", λx =" & bang
        pr_print1(g, fnt, pp(m_sel), memb16 + 2, msg(0))
        Call num_out_32(datf10(1), bang)
        msg(0) = "lky =" & bang
        Call num_out_41(resf1(42), bang)
        msg(0) = msg(0) & ", λy =" & bang
        pr_print1(g, fnt, pp(m_sel), memb16 + 2, msg(0))
		pr_print1(g, fnt, pp(m_sel), memb16, "許容圧縮応力度")
        If (snow_case = 0) Then
            msg(0) = "長期："
            msg(1) = ", 短期："
            For j = 0 To 1
                msg(j) = msg(j) & num_out_f(resf1(35 + j))
            Next
        Else
            msg(0) = "短期：" & num_out_f(resf1(35))
            msg(1) = ""
        End If
        pr_print1(g, fnt, pp(m_sel), memb16 + 2, msg(0) & msg(1))
        msg(0) = "許容曲げ応力度"
        If dati(0) <> 4 And dati(0) <> 5 Then
            msg(0) = msg(0) & " ( lb = " & Format(datf10(2), "##0.00") & " )"
        End If
        pr_print1(g, fnt, pp(m_sel), memb16, msg(0))

        If (snow_case = 0) Then
            msg(0) = "長期：" & num_out_f(resf1(37)) & "(X)"
            msg(0) = msg(0) & ", " & num_out_f(resf1(38)) & "(Y)"
            msg(1) = "短期：" & num_out_f(resf1(39)) & "(X)"
            msg(1) = msg(1) & ", " & num_out_f(resf1(39 + 1)) & "(Y)"

            pr_print1(g, fnt, pp(m_sel), memb16 + 2, msg(0))
            pr_print1(g, fnt, pp(m_sel), memb16 + 2, msg(1))
        Else
            msg(0) = "短期：" & num_out_f(resf1(37)) & "(X)"
            msg(0) = msg(0) & ", " & num_out_f(resf1(38)) & "(Y)"
            pr_print1(g, fnt, pp(m_sel), memb16 + 2, msg(0))
        End If

        If ((snow_case = 0) And (shape_no <> 9)) Then
            msg(0) = "曲げ・せん断の合成検定比"
            pr_print1(g, fnt, pp(m_sel), memb16, msg(0))
            ' For each direction, the combined ratios shown are the larger of resf1 and resf2.
            If (resf1(54) > resf2(54)) Then
                moment = resf1(54)
            Else
                moment = resf2(54)
            End If
            If (resf1(55) > resf2(55)) Then
                mmt2 = resf1(55)
            Else
                mmt2 = resf2(55)
            End If
            bang = Format(moment, "#0.00")
            msg(0) = "長期：" & bang & "(X)"
            bang = Format(mmt2, "#0.00")
            msg(0) = msg(0) & ", " & bang & "(Y)"
            pr_print1(g, fnt, pp(m_sel), memb16 + 2, msg(0))
            If (resf1(56) > resf2(56)) Then
                moment = resf1(56)
            Else
                moment = resf2(56)
            End If
            If (resf1(57) > resf2(57)) Then
                mmt2 = resf1(57)
            Else
                mmt2 = resf2(57)
            End If
            bang = Format(moment, "#0.00")
            msg(0) = "短期：" & bang & "(X)"
            bang = Format(mmt2, "#0.00")
            msg(0) = msg(0) & ", " & bang & "(Y)"
            pr_print1(g, fnt, pp(m_sel), memb16 + 2, msg(0))
            ' Ranks 0-3 show as FA to FD; -1 or any other value shows as empty brackets.
            For j = 0 To 1
                If (resi(j) = 0) Then
                    msg(j + 1) = "(FA)"
                ElseIf resi(j) = 1 Then
                    msg(j + 1) = "(FB)"
                ElseIf resi(j) = 2 Then
                    msg(j + 1) = "(FC)"
                ElseIf resi(j) = 3 Then
                    msg(j + 1) = "(FD)"
                Else
                    msg(j + 1) = "(  )"
                End If
            Next
            msg(0) = "幅厚比 "
            If shape_no <= 3 Or shape_no = 15 Then
                msg(0) = msg(0) & "フランジ"
            End If
            Call num_out_41(resf1(43), bang)
            msg(0) = msg(0) & bang & msg(1)
            pr_print1(g, fnt, pp(m_sel), memb16, msg(0))
            If shape_no <= 3 Or shape_no = 15 Then
                msg(0) = "ウェブ  "
                Call num_out_41(resf1(MAX_RESF), bang)
                msg(0) = msg(0) & bang & msg(2)
                pr_print1(g, fnt, pp(m_sel), memb16 + 7, msg(0))
            End If
        End If

        ' Printed only when some of opt(1) to opt(4) is nonzero. Equal pairs print once; unequal
        ' pairs print only opt(2) or opt(4) with the column-base label.
        If ((opt(1) + opt(2) + opt(3) + opt(4) > 0 And snow_case = 0)) Then
            pr_print1(g, fnt, pp(m_sel), memb16, "冷間成形角形鋼管の応力割増率")
            If opt(1) = opt(2) Then
                msg(0) = Format(opt(1) / 100, "#0.00") & "(X方向)"
            Else
                msg(0) = Format(opt(2) / 100, "#0.00") & "(X方向柱脚)"
            End If
            msg(0) = msg(0) & ", "
            If opt(3) = opt(4) Then
                msg(0) = msg(0) & Format(opt(3) / 100, "#0.00") & "(Y方向)"
            Else
                msg(0) = msg(0) & Format(opt(4) / 100, "#0.00") & "(Y方向柱脚)"
            End If
            pr_print1(g, fnt, pp(m_sel), memb16 + 2, msg(0))
        End If

        memb16 = memb16 - 1
        pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        pr_line(g, 0, 4 * line_h, memb16 * chrx, 4 * line_h, 0, 1)
        pr_line(g, 0, 7 * line_h, memb16 * chrx, 7 * line_h, 0, 1)
        pr_line(g, 0, 16 * line_h, memb16 * chrx, 16 * line_h, 0, 1)
        pr_line(g, 0, 18 * line_h, memb16 * chrx, 18 * line_h, 0, 1)
        pr_line(g, 15 * chrx, 2 * line_h, memb16 * chrx, 2 * line_h, 0, 1)
        pr_line(g, 15 * chrx, 3 * line_h, memb16 * chrx, 3 * line_h, 0, 1)
        pr_line(g, memb16 * chrx, line_h, memb16 * chrx, (pr_yw - 1) * line_h, 0, 1)
        pr_line(g, 15 * chrx, line_h, 15 * chrx, (pr_yw - 1) * line_h, 0, 1)
        pr_line(g, 31 * chrx, 2 * line_h, 31 * chrx, (pr_yw - 1) * line_h, 0, 1)
        pr_line(g, 23 * chrx, 3 * line_h, 23 * chrx, (pr_yw - 1) * line_h, 0, 1)
        pr_line(g, 39 * chrx, 3 * line_h, 39 * chrx, (pr_yw - 1) * line_h, 0, 1)
        fnt.Dispose()
	End Sub
	''' <summary>
	''' Increments k in place (ByRef) and returns the new value.
	''' </summary>
	Private Function pp(ByRef k As Single) As Single
        k = k + 1
        pp = k
	End Function
    ''' <summary>
    ''' Returns the material name in brackets. Shapes 4 and 5 with material 0 or 2 use fixed tube
    ''' grade names in place of stl_c.
    ''' </summary>
    Function get_steel_name(ByVal shape As Integer, ByVal mat As Integer) As String
        Dim sb, tstr As String
        tstr = stl_c(mat)
        If shape = 4 Then
            If mat = 0 Then
                tstr = "STKR400"
            ElseIf mat = 2 Then
                tstr = "STKR490"
            End If
        ElseIf shape = 5 Then
            If mat = 0 Then
                tstr = "STK400"
            ElseIf mat = 2 Then
                tstr = "STK490"
            End If
        End If
        sb = "(" & tstr & ")"
        get_steel_name = sb
    End Function
End Module
