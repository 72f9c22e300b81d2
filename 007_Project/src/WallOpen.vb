' Imports wall-with-opening member data from a text export into a binary work file of fixed-size
' records. It checks each member's opening against the strength around it and draws the results
' page by page. Main picks a path by calc_stat (import only, view an existing work file, or two
' debug variants) and closes file number 1 on every path. swall_import parses each member into
' datf/dati arrays, swall_150 (with swall_151 for strip widths) fills resf and err_index, and
' swall_170 writes the record; swall_ref reads that same layout back for swall_180 and swall_181.
' ext_def must run before any calculation or printing, and file 1 must be open for every record
' read or write.
Option Strict Off
Option Explicit On
Imports System.IO

Module WallOpen
    
    Public con_use As Single
    Public con_mat As Integer
    Public con_g As Single
    
    ''' <summary>
    ''' Set to 1 by swall_import while its read loop runs and reset to 0 after it.
    ''' </summary>
    Public import As Integer
    Public bar_m_c(5) As String
    ''' <summary>
    ''' bar_d_c and bar_at are parallel 22-entry tables: entries 0 to 10 are the D sizes and 11 to
    ''' 21 the R sizes, so code adds 11 to a bar code to reach the R half.
    ''' </summary>
    Public bar_d_c(21) As String
    ''' <summary>
    ''' kei and atf are parallel 18-entry tables with the R entries starting at 9; a two-size entry
    ''' such as D10D13 gets an atf value between those of its sizes, e.g. atf(1) = 0.99 between 0.71
    ''' and 1.27.
    ''' </summary>
    Public kei(17) As String
    
    Public gbar(21) As Integer 'テキスト出力用鉄筋の記号設定
    Public bar_at(21) As Single
    Public atf(17) As Single
    ''' <summary>
    ''' Filled by set_bar_ft1 in swall_150; only column 1 is read here, with the row chosen through
    ''' kei_mat.
    ''' </summary>
    Public bar_ft(5, 2) As Single
    ''' <summary>
    ''' Five whole numbers from each member's first numeric line; element 1 picks which of two value
    ''' sets the import uses, and all five are stored in the record.
    ''' </summary>
    Public memb_index(4) As Integer
    ''' <summary>
    ''' Per-member check counters, cleared and set by swall_150 (elements 0 to 2 there) and stored
    ''' in every record.
    ''' </summary>
    Public err_index(9) As Integer
    ''' <summary>
    ''' Strip widths at or below this value skip the wall-bar term in swall_150.
    ''' </summary>
    Public Const EP As Single = 0.001 '微小数
    Public Const MAX_RESF As Integer = 28
    Public Const MAX_DATF As Integer = 22
    Public Const Dn As Integer = 29
    Public Const Sn As Integer = 39
    Public Const Rn As Integer = 49
    ''' <summary>
    ''' Record length in bytes: the numeric fields of swall_170 take 452 of them (15 Shorts, 80
    ''' Singles, then 51 Shorts), and the other 22 are not written by those loops.
    ''' </summary>
    Public Const DATA_BYTE As Integer = 474

    <STAThread()>
    Sub Main()
        Dim ret As Integer
        Dim ffp As String
        ' A negative result aborts before any file is opened.
        ret = set_env()
        If ret < 0 Then
            MsgBox("ファイル情報に誤りがあります (" & CStr(ret) & ") ", MsgBoxStyle.Critical, "致命的エラー")
            Application.Exit()
            Exit Sub
        End If
        ext_def()
        ' Mode 0 only imports and never shows the window; 1 opens an existing work file for
        ' viewing and deletes it on exit; 2 and 3 are debug variants with fixed paths.
        If calc_stat = 0 Then
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            counter = swall_import()
        ElseIf calc_stat = 1 Then
            ' Only one viewing instance may run: a second process with the same name exits before
            ' touching the work file.
            ffp = System.Diagnostics.Process.GetCurrentProcess().ProcessName
            If System.Diagnostics.Process.GetProcessesByName(ffp).Length > 1 Then
                Application.Exit()
                Exit Sub
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
        ElseIf calc_stat = 2 Then
            'デバック用
            FilExp = "c:\temp\BLE60633.txt"
            FilWrk = "c:\temp\swall.wrk"
            ' Deleting first keeps records from an earlier run from lying past the new count.
            If File.Exists(FilWrk) Then
                File.Delete(FilWrk)
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            counter = swall_import()
        ElseIf calc_stat = 3 Then
            'デバック用
            FilWrk = "c:\temp\swall.wrk"
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' Counts whole records; the +10 still counts a last record up to 10 bytes short, e.g.
            ' a length of 938 gives (938 + 10) \ 474 = 2.
            counter = (FileLen(FilWrk) + 10) \ datsize
        End If

        ' The window runs only in viewing modes; once it closes, file 1 is closed whatever the
        ' mode.
        If calc_stat > 0 Then
            Application.EnableVisualStyles()
            Application.DoEvents()
            Application.Run(New frmMain())
        End If

        FileClose(1)
        If calc_stat = 1 Then
            File.Delete(FilWrk)
        End If
        
    End Sub

    ''' <summary>
    ''' Fills the lookup tables and the record size; Main calls it before any import or print, so
    ''' later indexing into these arrays finds values.
    ''' </summary>
    Sub ext_def()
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
        bar_d_c(13) = "R16"
        bar_d_c(14) = "R19"
        bar_d_c(15) = "R22"
        bar_d_c(16) = "R25"
        bar_d_c(17) = "R28"
        bar_d_c(18) = "R32"
        bar_d_c(19) = "R35"
        bar_d_c(20) = "R38"
        bar_d_c(21) = "R41"

        ' bar_at(k) belongs to bar_d_c(k).
        bar_at(0) = 0.71 : bar_at(1) = 1.27 : bar_at(2) = 1.99 : bar_at(3) = 2.87
        bar_at(4) = 3.87 : bar_at(5) = 5.07 : bar_at(6) = 6.42 : bar_at(7) = 7.94
        bar_at(8) = 9.57 : bar_at(9) = 11.4 : bar_at(10) = 13.4
        bar_at(11) = 0.64 : bar_at(12) = 1.33 : bar_at(13) = 2.01 : bar_at(14) = 2.84
        bar_at(15) = 3.8 : bar_at(16) = 4.91 : bar_at(17) = 6.16 : bar_at(18) = 8.04
        bar_at(19) = 9.62 : bar_at(20) = 11.34 : bar_at(21) = 13.2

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
        kei(13) = "   R16"
        kei(14) = "R16R19"
        kei(15) = "   R19"
        kei(16) = "   R22"
        kei(17) = "   R25"

        atf(0) = 0.71 : atf(1) = 0.99 : atf(2) = 1.27 : atf(3) = 1.63 : atf(4) = 1.99
        atf(5) = 2.43 : atf(6) = 2.87 : atf(7) = 3.87 : atf(8) = 5.07 : atf(9) = 0.64
        atf(10) = 0.985 : atf(11) = 1.33 : atf(12) = 1.67 : atf(13) = 2.01
        atf(14) = 2.425 : atf(15) = 2.84 : atf(16) = 3.8 : atf(17) = 4.91

        gbar(0) = 11 : gbar(1) = 14 : gbar(2) = 18 : gbar(3) = 21 : gbar(4) = 25
        gbar(5) = 28 : gbar(6) = 33 : gbar(7) = 36 : gbar(8) = 40 : gbar(9) = 43
        gbar(10) = 47
        gbar(11) = 9 : gbar(12) = 13 : gbar(13) = 16 : gbar(14) = 19 : gbar(15) = 22
        gbar(16) = 25 : gbar(17) = 28 : gbar(18) = 32 : gbar(19) = 35 : gbar(20) = 38
        gbar(21) = 41

        ' datsize must be set here before Main sizes or positions any record.
        datsize = DATA_BYTE
        pr_xw = 96
        pr_yw = 18
    End Sub

    ''' <summary>
    ''' Reads FilExp and writes one record per member, returning the number of members read. The
    ''' header is two lines (material codes for kei_mat, then two values kept in resf4); each member
    ''' then takes six lines, a title and five numeric lines. EOF is tested only before a title
    ''' line, so the file must end on a complete member.
    ''' </summary>
    Function swall_import() As Integer
        Dim rec_buf As String, rec_txt1 As String, rec_txt2 As String
        Dim num_data As Integer, i As Integer
        Dim datf(29) As Single
        Dim dati(39) As Integer
        Dim kei_mat(10) As Integer
        Dim datf1(17) As Single, datf2(17) As Single
        Dim datf3(17) As Single
        Dim resf(49) As Single, resf4(1) As Single, log_txt As String
        Dim ret As Integer
        Dim ipos As Integer

        ' Zeroed once; slots the import never assigns, such as datf(19) and dati(22), therefore
        ' stay 0 in every record.
        For i = 0 To 29
            datf(i) = 0
        Next
        For i = 0 To 39
            dati(i) = 0
        Next
        For i = 0 To 49
            resf(i) = 0
        Next
        FileOpen(2, FilExp, OpenMode.Input)
        rec_txt1 = LineInput(2)  '一行目
        rec_txt2 = LineInput(2)
        get_kei_mat(rec_txt1, kei_mat)
        txt_to_val(rec_txt2, datf1, ipos, 1)
        ' Only two values are kept; datf(17) later picks one by memb_index(1), which must
        ' therefore be 0 or 1.
        resf4(0) = datf1(0) : resf4(1) = datf1(1)
        import = 1 '部材リスト出力中
        num_data = 0
        Do While EOF(2) = False
            log_txt = LineInput(2)
            rec_txt1 = LineInput(2) '数値データの1行目の読込
            txt_to_val(rec_txt1, datf1, ipos, 4)
            For i = 0 To 4
                ' Adding 0.1 before the implicit rounding to Integer turns 2.5 into 3 instead of
                ' the banker's-rounded 2, and leaves whole numbers unchanged.
                memb_index(i) = datf1(i) + 0.1
            Next i
            ' ret serves as an index offset: with ret = 1 the column depths come from elements 1
            ' and 6 instead of 0 and 5.
            ret = memb_index(1)
            rec_txt1 = LineInput(2)
            rec_txt2 = LineInput(2)
            rec_buf = LineInput(2)
            ' The last argument matches the highest index read from that array afterwards, e.g. 9
            ' for datf1(0..9).
            txt_to_val(rec_txt1, datf1, ipos, 9)
            txt_to_val(rec_txt2, datf2, ipos, 7)
            txt_to_val(rec_buf, datf3, ipos, 10)

            ' These lengths are multiplied by 10 when stored; datf(16) and datf(17) below are
            ' stored unscaled.
            datf(3) = 10 * datf1(ret)
            datf(4) = 10 * datf1(5 + ret)
            dati(10) = datf1(2 + ret) + 0.1
            dati(11) = datf1(4) + 0.1
            dati(12) = datf1(7 + ret) + 0.1
            dati(13) = datf1(9) + 0.1

            datf(5) = 10 * datf2(4) '上
            dati(14) = datf2(1) + 0.1  '下
            dati(15) = datf2(3) + 0.1
            dati(16) = datf2(6) + 0.1 '上
            dati(17) = datf2(7) + 0.1

            datf(18) = 10 * datf2(0)

            ' dati(0) and dati(1) are the horizontal wall bar code and spacing, dati(2) and
            ' dati(3) the vertical ones, and dati(4..9) the count and code of the vertical,
            ' horizontal and diagonal opening bars, as swall_181 prints them.
            For i = 0 To 3
                dati(i) = datf3(i) + 0.1
            Next i
            For i = 0 To 5
                dati(4 + i) = datf3(5 + i) + 0.1
            Next i
            dati(18) = datf3(4) + 0.1
            rec_txt1 = LineInput(2)
            txt_to_val(rec_txt1, datf1, ipos, 17)
            ' Then datf(6..9) get lo, ho, l1, h1 of the first opening and datf(10..13) those of
            ' the second, with lop and hop in datf(14) and datf(15).
            datf(0) = 10 * datf1(0)
            datf(1) = 10 * datf1(1)
            datf(2) = 10 * datf1(3)
            For i = 0 To 9
                datf(6 + i) = 10 * datf1(4 + i)
            Next i
            datf(16) = datf1(14)
            datf(17) = resf4(ret)
            '寸法
            dati(19) = datf1(16) + 0.1
            dati(20) = datf1(15) + 0.1
            dati(21) = datf1(17) + 0.1
            num_data = num_data + 1
            ' The return is not used; num_data counts every member read, so a member whose record
            ' is not written still keeps its slot.
            ret = swall_170(datf, dati, resf, log_txt, kei_mat, num_data)
        Loop
        FileClose(2)
        import = 0
        swall_import = num_data
    End Function

    ''' <summary>
    ''' Runs the check for one member and, if swall_150 returns nonzero, writes the record at slot n
    ''' (or at slot ng_index(n) when mode isn't 0); returns 1 when written, else 0. The write order
    ''' must match the read order in swall_ref exactly. Each Integer is narrowed to Short, so a
    ''' value outside -32768..32767 makes the conversion throw.
    ''' </summary>
    Function swall_170(ByVal datf() As Single, ByVal dati() As Integer, _
        ByVal resf() As Single, ByVal title As String, _
        ByVal kei_mat() As Integer, ByVal n As Integer) As Integer
        Dim pos As Integer, i As Integer
        Dim ret As Integer, dat_val As Short

        ret = swall_150(datf, dati, resf, kei_mat)
        If ret = 0 Then
            swall_170 = 0
            Exit Function
        End If

        If mode = 0 Then
            ' FilePut positions are 1-based: member 3 starts at byte 2 * 474 + 1 = 949.
            pos = (n - 1) * datsize + 1
        Else
            pos = (ng_index(n) - 1) * datsize + 1
        End If
        ' Called with 0 for writing at the record start; the fields below follow at the file
        ' position it leaves.
        title_fil(title, 0, pos)
        For i = 0 To 4
            dat_val = memb_index(i)
            FilePut(1, dat_val)
        Next
        For i = 0 To 9
            dat_val = err_index(i)
            FilePut(1, dat_val)
        Next

        For i = 0 To 29
            FilePut(1, datf(i))
        Next
        For i = 0 To 49
            FilePut(1, resf(i))
        Next
        For i = 0 To 39
            dat_val = dati(i)
            FilePut(1, dat_val)
        Next
        For i = 0 To 10
            dat_val = kei_mat(i)
            FilePut(1, dat_val)
        Next

        swall_170 = 1
    End Function

    ''' <summary>
    ''' Reads record n back in the layout swall_170 writes, into the caller's arrays and into the
    ''' global memb_index and err_index. nPrn = 1 forces plain slot n even when mode isn't 0, as the
    ''' printer needs. Returns 1.
    ''' </summary>
    Function swall_ref(ByRef datf() As Single, ByRef dati() As Integer, _
        ByRef resf() As Single, ByRef title As String, _
        ByRef kei_mat() As Integer, ByVal n As Integer, _
        Optional ByVal nPrn As Integer = 0) As Integer
        Dim pos As Integer, i As Integer
        Dim dat_val As Short

        If mode = 0 Or nPrn = 1 Then
            pos = (n - 1) * datsize + 1
        Else
            pos = (ng_index(n) - 1) * datsize + 1
        End If

        title_fil(title, 1, pos)

        For i = 0 To 4
            FileGet(1, dat_val)
            memb_index(i) = dat_val
        Next
        For i = 0 To 9
            FileGet(1, dat_val)
            err_index(i) = dat_val
        Next
        For i = 0 To 29
            FileGet(1, datf(i))
        Next
        For i = 0 To 49
            FileGet(1, resf(i))
        Next
        For i = 0 To 39
            FileGet(1, dat_val)
            dati(i) = dat_val
        Next
        For i = 0 To 10
            FileGet(1, dat_val)
            kei_mat(i) = dat_val
        Next
        swall_ref = 1
    End Function

    ''' <summary>
    ''' Checks one member: takes the strip widths beside the opening, decides which bars count on
    ''' each side, and fills resf with areas, forces, demands and capacities, then sets err_index.
    ''' swall_181 prints these exact slots, so both must change together.
    ''' </summary>
    Function swall_150(ByRef datf() As Single, ByRef dati() As Integer, ByRef resf() As Single, _
            kei_mat() As Integer) As Integer
        Dim i As Integer
        Dim Ns As Single
        Dim pl(1) As Integer, pr(1) As Integer, pu(1) As Integer
        Dim nopu(1) As Integer
        Dim X As Single, Y As Single, z As Integer, Sm As Single, Sr As Single, tm As Single
        Dim Sx As Single, bs As Single, SrP As Single, atS As Integer, SmP As Single
        Dim fSx As Single, fbs As Single, ftm As Single
        Dim fcl As Single, fcr As Single, fbd As Single, fbu As Single
        Dim Acl As Single, Acr As Single, Abd As Single, Abu As Single
        Dim Xe As Single, mb1 As Single, mb2 As Single

        ' The arrays carry over from the previous member, and the flag code below only sets flags,
        ' so these outputs must be cleared first.
        For i = 0 To 9
            err_index(i) = 0
        Next i
        For i = 0 To 49
            resf(i) = 0
        Next i
        For i = 20 To 23
            datf(i) = 0
        Next
        For i = 25 To 36
            dati(i) = 0
        Next
        ' 無開口時の断面積の計算 (左)
        Ns = datf(1) - 0.5 * (datf(3) + datf(4)) 'datf(1)はスパン長
        ' Ns is the clear span between column faces and Y the height below the upper beam; both
        ' are rounded to Integer when passed to swall_151.
        Y = datf(2) - datf(5)                    'datf(2)は階高
        ' With one opening the second opening is passed as zeros; otherwise dati(21) swaps the
        ' order, and the opening passed first, as l1, lo, h1, ho, is the one checked.
        If dati(19) = 1 Then
            swall_151(Ns, Y, datf(3), datf(4), datf(18), datf(5), dati(19), _
                     datf(8), datf(6), datf(9), datf(7), 0, 0, 0, 0, _
                     pl, pr, nopu, pu)
        Else
            If dati(21) = 0 Then
                swall_151(Ns, Y, datf(3), datf(4), datf(18), datf(5), dati(19), _
                     datf(8), datf(6), datf(9), datf(7), datf(12), datf(10), datf(13), datf(11), _
                     pl, pr, nopu, pu)
            Else
                swall_151(Ns, Y, datf(3), datf(4), datf(18), datf(5), dati(19), _
                     datf(12), datf(10), datf(13), datf(11), datf(8), datf(6), datf(9), datf(7), _
                     pl, pr, nopu, pu)
            End If
        End If

        ' Saves the wall-strip width of each side (left, right, up, down) for printing and for the
        ' bar count below.
        datf(20) = pl(0) : datf(21) = pr(0) : datf(22) = pu(0) : datf(23) = nopu(0)
        ' dati(25..36) hold three flags per side (left, right, up, down), each as opening bars,
        ' wall bars, frame main bars. A strip lying only in the wall counts the opening bars, a
        ' wall part wider than one bar spacing counts wall bars, and a strip reaching into the
        ' frame counts its main bars.
        If pl(0) > 0 Then
            If pl(0) > dati(3) Then
                dati(26) = 1 '柱断面小
            End If
            If pl(1) = 0 Then
                dati(25) = 1 '左柱設定
            End If
        End If
        If pl(1) > 0 Then
            dati(27) = 1
        End If
        If pr(0) > 0 Then
            If pr(0) > dati(3) Then
                dati(29) = 1 '柱断面小
            End If
            If pr(1) = 0 Then
                dati(28) = 1
            End If
        End If
        If pr(1) > 0 Then
            dati(30) = 1
        End If
        ' Up and down compare against the horizontal-bar spacing dati(1) instead of dati(3).
        If pu(0) > 0 Then
            If pu(0) > dati(1) Then
                dati(32) = 1 '梁断面小
            End If
            If pu(1) = 0 Then
                dati(31) = 1
            End If
        End If
        If pu(1) > 0 Then
            dati(33) = 1
        End If
        If nopu(0) > 0 Then
            If nopu(0) > dati(1) Then
                dati(35) = 1
            End If
            If nopu(1) = 0 Then
                dati(34) = 1
            End If
        End If
        If nopu(1) > 0 Then
            dati(36) = 1
        End If

        ' resf(0) adds half of each column depth to the span and is printed as l; resf(1) is
        ' printed as Qd in kN.
        resf(0) = datf(1) + 0.5 * (datf(3) + datf(4))
        resf(1) = datf(16) * datf(17)

        Call set_bar_ft1(bar_ft)
        '制約がある場合
        If bar_maru(5) = 0 Then
            If dati(0) < 2 Then
                z = 0
            ElseIf dati(0) < 4 Then
                z = 1
            ElseIf dati(0) < 6 Then
                z = 2
            Else
                z = dati(0) - 3
            End If
            SrP = 0.1 * bar_ft(kei_mat(z), 1)
            If dati(2) < 2 Then
                z = 0
            ElseIf dati(2) < 4 Then
                z = 1
            ElseIf dati(2) < 6 Then
                z = 2
            Else
                z = dati(2) - 3
            End If
            SmP = 0.1 * bar_ft(kei_mat(z), 1)
            atS = 0
        Else
            ' In this branch both wall strengths come from one bar_si value, and atS moves atf to
            ' its R half.
            If bar_maru(6) < 2 Then
                SmP = 0.1 * bar_si(10)
            Else
                SmP = 0.1 * bar_si(12)
            End If
            SrP = SmP
            atS = 9
        End If

        If dati(18) = 0 Then
            z = 2
        Else
            z = 1
        End If
        ' z is the number of layers, 2 when dati(18) is 0. E.g. two layers of code 0 at spacing
        ' 200 in a wall 150 thick give Sm = 100 * 2 * 0.71 = 142 and resf(2) = 142 / (150 * 200) ≈
        ' 0.0047, printed as 0.47%.
        Sm = 100 * z * atf(atS + dati(0))
        Sr = 100 * z * atf(atS + dati(2))
        resf(2) = Sm / (datf(0) * dati(1))
        resf(3) = Sr / (datf(0) * dati(3))  '横筋を追加

        '開口補強筋
        If bar_maru(5) = 0 Then
            fSx = 0.1 * bar_ft(kei_mat(dati(5)), 1)
            fbs = 0.1 * bar_ft(kei_mat(dati(7)), 1)
            ftm = 0.1 * bar_ft(kei_mat(dati(9)), 1)
        Else
            ' atS becomes 11 because bar_at's R half starts at 11, not 9 as in atf; the column and
            ' beam areas below use the same offset.
            fSx = SmP : fbs = SmP : ftm = SmP : atS = 11
        End If

        Sx = 100 * dati(4) * bar_at(atS + dati(5))
        bs = 100 * dati(6) * bar_at(atS + dati(7))
        tm = 100 * dati(8) * bar_at(atS + dati(9))
        If bar_maru(3) = 0 Then
            'main.up  cm.bar.ft( col0.main-1 )
            fcl = 0.1 * bar_ft(kei_mat(dati(11)), 1)
            'main.up  cm.bar.ft( col1.main-1 )
            fcr = 0.1 * bar_ft(kei_mat(dati(13)), 1)
        Else
            If bar_maru(6) = 1 Then
                fcl = 0.1 * bar_si(10)
            Else
                fcl = 0.1 * bar_si(12)
            End If
            fcr = fcl
        End If
        If bar_maru(1) = 0 Then
            'main.up  cm.bar.ft( bea0.main-1 )
            fbd = 0.1 * bar_ft(kei_mat(dati(15)), 1)
            'main.up  cm.bar.ft( bea1.main-1 )
            fbu = 0.1 * bar_ft(kei_mat(dati(17)), 1)
        Else
            fbd = fcl : fbu = fcl
        End If

        ' Areas of the frame main bars that may count: left and right columns, lower and upper
        ' beams.
        Acl = 100 * dati(10) * bar_at(atS + dati(11))
        Acr = 100 * dati(12) * bar_at(atS + dati(13))
        Abd = 100 * dati(14) * bar_at(atS + dati(15))
        Abu = 100 * dati(16) * bar_at(atS + dati(17))

        '無開口時の断面積 (左)
        If dati(25) > 0 Then
            resf(10) = Sx : resf(11) = 0.001 * Sx * fSx
        End If
        If dati(26) > 0 And datf(20) > EP Then
            ' Wall bars inside the strip, rounded down: a 450 strip at 200 spacing counts 2 bars.
            z = Int(datf(20) / dati(3))
            resf(12) = z * Sr : resf(13) = 0.001 * SmP * resf(12)
        End If
        If dati(27) > 0 Then
            resf(14) = Acl : resf(15) = 0.001 * Acl * fcl
        End If

        '無開口時の断面積 (右)
        If dati(28) > 0 Then
            resf(16) = Sx : resf(17) = 0.001 * Sx * fSx
        End If

        If dati(29) > 0 And datf(21) > EP Then
            z = Int(datf(21) / dati(3))
            resf(18) = z * Sr : resf(19) = 0.001 * SmP * resf(18)
        End If
        If dati(30) > 0 Then
            resf(20) = Acr : resf(21) = 0.001 * Acr * fcr
        End If

        '無開口時の断面積 (上)
        If dati(31) > 0 Then
            resf(22) = bs : resf(23) = 0.001 * bs * fbs
        End If
        If dati(32) > 0 And datf(22) > EP Then
            z = Int(datf(22) / dati(1))
            resf(24) = z * Sm : resf(25) = 0.001 * SrP * resf(24)
        End If
        If dati(33) > 0 Then
            resf(26) = Abu : resf(27) = 0.001 * Abu * fbu
        End If

        '無開口時の断面積 (下)
        If dati(34) > 0 Then
            resf(28) = bs : resf(29) = 0.001 * bs * fbs
        End If
        If dati(35) > 0 And datf(23) > EP Then
            z = Int(datf(23) / dati(1))
            resf(30) = z * Sm : resf(31) = 0.001 * SrP * resf(30)
        End If
        If dati(36) > 0 Then
            resf(32) = Abd : resf(33) = 0.001 * Abd * fbd
        End If

        ' X and Y now take the width and height of the opening being checked; Y no longer holds
        ' the clear height.
        If dati(21) = 0 Then   '開口の存在する方向
            X = datf(6) : Y = datf(7)
        Else
            X = datf(10) : Y = datf(11)
        End If
        resf(5) = (X + Y) * resf(1) / (2.8284 * resf(0)) 'ns0
        resf(6) = 0.001 * tm * ftm

        ' Each corner adds the forces of its two adjoining sides (left top: left and up; left
        ' bottom: left and down; right top: right and up; right bottom: right and down), weighted
        ' by 0.707, plus the full diagonal-bar force resf(6).
        resf(34) = resf(11) + resf(13) + resf(15) + resf(23) + resf(25) + resf(27)
        resf(34) = resf(6) + 0.707 * resf(34)
        resf(35) = resf(11) + resf(13) + resf(15) + resf(29) + resf(31) + resf(33)
        resf(35) = resf(6) + 0.707 * resf(35)
        resf(36) = resf(17) + resf(19) + resf(21) + resf(23) + resf(25) + resf(27)
        resf(36) = resf(6) + 0.707 * resf(36)
        resf(37) = resf(17) + resf(19) + resf(21) + resf(29) + resf(31) + resf(33)
        resf(37) = resf(6) + 0.707 * resf(37)

        '最小の付加斜張力を採用
        resf(45) = resf(34)
        For i = 35 To 37
            If resf(45) > resf(i) Then resf(45) = resf(i)
        Next i  'i
        '開口の隅角部  tme
        resf(38) = Sx
        ' Sn is 39, so the three opening bar areas sit in resf(38..40) for printing.
        resf(Sn) = bs
        resf(40) = tm
        'ns1
        resf(41) = 0.001 * resf(1) * Y / 2 '左右
        ' Left/right moment capacity: mb1 from the opening bars over the effective span, mb2 from
        ' the vertical wall bars, divided by 8, or by 12 when two openings together are wider than
        ' lop.
        Xe = resf(0) - datf(14)  '有効スパン長
        mb1 = 0.000001 * Xe * (0.707 * tm * ftm + Sx * fSx)
        z = 1
        If dati(19) = 2 Then   '開口が2つの場合
            If datf(6) + datf(10) > datf(14) Then z = 2
        End If
        mb2 = 0.000001 * datf(0) * Xe * Xe * resf(3) * _
                      SmP / (4.0 * (z + 1))
        resf(42) = mb1 + mb2
        'ns2
        resf(43) = 0.001 * resf(1) * X * datf(2) / (2.0 * resf(0))
        ' Up/down capacity uses the horizontal wall bars with divisor 4z; z gains 1 when there is
        ' no wall below, so it runs 1 to 3, e.g. 4 * 3 = 12 for two openings without wall below.
        Xe = datf(2) - Y  '有効階高
        mb1 = 0.000001 * Xe * (0.707 * tm * ftm + bs * fbs)
        z = 1
        If dati(19) = 2 Then   '開口が2つ
            If datf(7) + datf(11) > datf(15) Then z = 2
        End If
        If dati(20) = 1 Then z = z + 1 ' 下階に壁がない場合
        mb2 = 0.000001 * datf(0) * Xe * Xe * resf(2) * SrP / (4.0 * z)
        resf(44) = mb1 + mb2

        ' err_index(0) counts failed capacity checks (0 to 3), err_index(1) flags an opening bar
        ' with code 0, and err_index(2) a two-layer wall with fewer than 2 of any opening bar.
        If resf(45) < resf(5) Then
            err_index(0) += 1
        End If
        If resf(42) < resf(41) Then
            err_index(0) += 1
        End If
        If resf(44) < resf(43) Then
            err_index(0) += 1
        End If
        If dati(5) < 1 Or dati(7) < 1 Or dati(9) < 1 Then
            err_index(1) += 1
        End If
        If dati(18) = 0 AndAlso (dati(4) < 2 Or dati(6) < 2 Or dati(8) < 2) Then
            err_index(2) += 1
        End If
        swall_150 = 1
        Exit Function
    End Function

    ''' <summary>
    ''' Finds, for each side of the opening, the strip acting with it: half of (distance to the
    ''' frame plus frame depth), capped at 500. Element 0 is the part in the wall and element 1 the
    ''' part reaching into the column or beam. eu is ByVal, but its array elements are still written
    ''' for the caller.
    ''' </summary>
    Sub swall_151(ByVal lw As Integer, ByVal hw As Integer, _
            ByVal cl As Integer, ByVal cr As Integer, ByVal gd As Integer, ByVal gu As Integer, _
            ByVal nop As Integer, ByVal a1 As Integer, ByVal b1 As Integer, ByVal c1 As Integer, _
            ByVal d1 As Integer, ByVal a2 As Integer, ByVal b2 As Integer, ByVal c2 As Integer, _
            ByVal d2 As Integer, ByRef el() As Integer, ByRef er() As Integer, _
            ByRef ed() As Integer, ByVal eu() As Integer)
        Dim x0 As Integer
        Dim zz As Integer, i As Integer

        For i = 0 To 1
            el(i) = 0 '各開口に対する左右上下の柱の幅
            er(i) = 0
            ed(i) = 0
            eu(i) = 0
        Next i  'i

        ' Example: a1 = 300 and cl = 600 give x0 = 450, so el(0) = 300 in the wall and el(1) = 150
        ' into the column; with a1 = 600, el(0) = 450 and el(1) = 0.
        x0 = (a1 + cl) \ 2
        If x0 > 500 Then x0 = 500
        If a1 > x0 Then
            el(0) = x0
        Else
            el(0) = a1
            el(1) = x0 - a1
        End If
        ' Distance from the opening's right edge to the right column face, floored at 0.
        zz = lw - a1 - b1
        If zz < 0 Then zz = 0
        x0 = (zz + cr) \ 2
        If x0 > 500 Then x0 = 500
        If zz > x0 Then
            er(0) = x0
        Else
            er(0) = zz
            er(1) = x0 - zz
        End If
        x0 = (c1 + gd) \ 2
        If x0 > 500 Then x0 = 500
        If c1 > x0 Then
            ed(0) = x0
        Else
            ed(0) = c1
            ed(1) = x0 - c1
        End If
        ' The upper side is measured from the opening top to hw, the height below the upper beam.
        x0 = hw - c1 - d1
        If x0 < 0 Then x0 = 0
        zz = (x0 + gu) \ 2
        If zz > 500 Then zz = 500
        If x0 > zz Then
            eu(0) = zz
        Else
            eu(0) = x0
            eu(1) = zz - x0
        End If

        '2005-04-11...v.0.5.2追加。復帰可
        If nop > 1 Then '２つの開口
            '開口が横に並んでいる場合
            If a1 > a2 AndAlso c1 <= c2 + d2 AndAlso c1 + d1 >= c2 Then
                ' The other opening lies to the left with overlapping heights, so the left strip
                ' is half the gap and has no frame part, e.g. a1 = 2000, a2 = 500, b2 = 700 give
                ' (2000 - 500 - 700) \ 2 = 400.
                x0 = (a1 - a2 - b2) \ 2
                If x0 > 500 Then x0 = 500
                el(0) = x0
                el(1) = 0
            End If
            '開口が横に並んでいる場合
            If a1 + b1 < a2 AndAlso c1 <= c2 + d2 AndAlso c1 + d1 >= c2 Then
                ' Same limit on the right when the other opening lies to the right.
                x0 = (a2 - a1 - b1) \ 2
                If x0 > 500 Then x0 = 500
                er(0) = x0
                er(1) = 0
            End If
            '開口が縦に並んでいる場合
            If c1 > c2 AndAlso a1 <= a2 + b2 AndAlso a1 + b1 >= a2 Then
                ' Other opening below with overlapping widths: the lower strip is half the
                ' vertical gap.
                x0 = (c1 - c2 - d2) \ 2
                If x0 > 500 Then x0 = 500
                ed(0) = x0
                ed(1) = 0
            End If
            '開口が縦に並んでいる場合
            If c1 + d1 < c2 AndAlso a1 <= a2 + b2 AndAlso a1 + b1 >= a2 Then
                ' Other opening above: the upper strip is half the vertical gap.
                x0 = (c2 - c1 - d1) \ 2
                If x0 > 500 Then x0 = 500
                eu(0) = x0
                eu(1) = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws one page starting at member pr_data_count and returns the member the next page starts
    ''' at, or 0 once the last member is drawn.
    ''' </summary>
    Function swall_180(ByVal g As System.Drawing.Graphics) As Integer
        Dim datf(29) As Single
        Dim dati(39) As Integer
        Dim resf(49) As Single, title As String
        Dim kei_mat(10) As Integer
        Dim n As Integer
        Dim n_page As Integer, ndat As Integer
        Dim flg As Integer, yct As Integer

        n_page = pr_page_count
        ndat = pr_data_count

        cur_x = origin_x  '新しい部材の先頭を印字する位置
        cur_y = origin_y  'cur_にローカルな座標を入れる
        pr_page(g, n_page)
        flg = 0 : yct = 0
        ' Records are read by plain slot (nPrn = 1), so printing walks slots
        ' pr_data_count..counter whatever the mode.
        For n = ndat To counter
            If swall_ref(datf, dati, resf, title, kei_mat, n, 1) > 0 Then
                swall_181(g, datf, dati, resf, title, kei_mat)
                yct += 1
                ' After pr_yn members the first block is full; a second block is allowed only when
                ' pr_xn isn't 1, and once it fills the page ends. The n < counter test keeps a
                ' next-page start from going past the last member.
                If n < counter And yct = pr_yn Then
                    yct = 0
                    If pr_xn = 1 Or flg = 1 Then
                        swall_180 = n + 1 : Exit Function
                    End If
                    flg = 1
                End If
                pr_set_info(flg, yct)
            Else
                swall_180 = 0
                Exit Function
            End If
        Next n
        swall_180 = 0
    End Function

    ''' <summary>
    ''' Draws one member's result box on 17 text rows: title, dimensions, wall and opening bars,
    ''' opening shapes, the area table and the three checks, reading the slots swall_150 fills.
    ''' </summary>
    Private Sub swall_181(ByVal g As System.Drawing.Graphics, _
                     ByVal datf() As Single, ByVal dati() As Integer, ByVal resf() As Single, _
                     ByVal title As String, ByVal kei_mat() As Integer)
        Dim str(5) As String, cod As Integer
        Dim n As Integer, i As Integer
        Dim ft As New Drawing.Font(pr_font_name, pr_font_size1)
        Dim X As Single, fmat As String
        X = 2

        pr_print1(g, ft, 0, 2, title)
        str(0) = "スパン長 " & Format(0.001 * datf(1), "##0.00") & "m"
        str(1) = ", 階高 " & Format(0.001 * datf(2), "##0.00") & "m"
        str(2) = ", 柱せい 左 " & Format(datf(3), "#####0 右 ") & _
                Format(datf(4), "#####0")
        str(3) = ", 梁せい 上 " & Format(datf(5), "#####0 下 ") & _
                Format(datf(18), "#####0")

        pr_print1(g, ft, 1, X, str(0) & str(1) & str(2) & str(3) & str(4))
        str(0) = "壁厚 " & Format(datf(0), "####0")
        ' cod moves kei to its R half (offset 9); below it moves bar_d_c to its R half (offset
        ' 11).
        If bar_maru(5) = 0 Then
            cod = 0
        Else
            cod = 9
        End If
        ' fmat holds the layer prefix for the bar text here and is reused later for number
        ' strings.
        If dati(18) = 0 Then
            fmat = "2-"
        Else
            fmat = "1-"  '2006.8.17
        End If
        str(1) = ", 縦筋 " & fmat & Trim(kei(cod + dati(2))) & "@" & _
                            Format(dati(3), "####0")
        str(1) = str(1) & " ( ps = " & Format(100.0 * resf(3), "##0.00") & "% )"
        str(2) = ", 横筋 " & fmat & Trim(kei(cod + dati(0))) & "@" & _
                            Format(dati(1), "####0")
        str(2) = str(2) & " ( ps = " & Format(100.0 * resf(2), "##0.00") & "% )"
        pr_print1(g, ft, 2, X, str(0) & str(1) & str(2))
        If bar_maru(5) = 0 Then
            cod = 0
        Else
            cod = 11
        End If

        str(0) = "開口補強筋 縦筋 " & CStr(dati(4)) & "-" & bar_d_c(cod + dati(5))
        str(0) = str(0) & " ( A = " & Format(resf(38), "#####0") & " )"
        str(1) = ", 横筋 " & CStr(dati(6)) & "-" & bar_d_c(cod + dati(7))
        str(1) = str(1) & " ( A = " & Format(resf(39), "#####0") & " )"
        str(2) = ", 斜め筋 " & CStr(dati(8)) & "-" & bar_d_c(cod + dati(9))
        str(2) = str(2) & " ( A = " & Format(resf(40), "#####0") & " )"
        pr_print1(g, ft, 3, X, str(0) & str(1) & str(2))

        If bar_maru(3) = 0 Then
            cod = 0
        Else
            cod = 11
        End If
        str(0) = "開口部の耐力に算入可能な主筋  左の柱 " & _
        CStr(dati(10)) & "-" & bar_d_c(cod + dati(11)) & "  右の柱 " & _
        CStr(dati(12)) & "-" & bar_d_c(cod + dati(13))
        If bar_maru(1) = 0 Then
            cod = 0
        Else
            cod = 11
        End If
        str(1) = ", 上の梁 " & CStr(dati(16)) & "-" & bar_d_c(cod + dati(17)) & _
            "  下の梁 " & CStr(dati(14)) & "-" & bar_d_c(cod + dati(15))
        pr_print1(g, ft, 4, X, str(0) & str(1))

        For cod = 0 To 3
            ' The opening shown as checked is the first unless there are two and dati(21) is 1,
            ' the same choice swall_150 makes.
            If dati(19) = 1 Or dati(21) = 0 Then  'アルゴリズム変更
                num_out_50(datf(6 + cod), str(cod))
            Else
                num_out_50(datf(10 + cod), str(cod))
            End If
        Next cod
        str(0) = "計算対象とする開口の形状  lo = " & str(0)
        str(1) = ", ho = " & str(1)
        str(2) = ", l1 = " & str(2)
        str(3) = ", h1 = " & str(3)
        pr_print1(g, ft, 5, X, str(0) & str(1) & str(2) & str(3))

        If dati(19) = 1 Then
            pr_print1(g, ft, 6, X, "計算対象以外の開口 : なし")
        Else
            For cod = 0 To 3
                If dati(21) = 1 Then  'アルゴリズム変更
                    num_out_50(datf(6 + cod), str(cod))
                Else
                    num_out_50(datf(10 + cod), str(cod))
                End If
            Next cod
            str(0) = "計算対象以外の開口の形状  lo = " & str(0)
            str(1) = ", ho = " & str(1)
            str(2) = ", l1 = " & str(2)
            str(3) = ", h1 = " & str(3)
            pr_print1(g, ft, 6, X, str(0) & str(1) & str(2) & str(3))
        End If

        str(0) = "→ l = " & Format(resf(0), "#####0")
        str(1) = ", lop = " & Format(datf(14), "#####0")
        str(2) = ", hop = " & Format(datf(15), "#####0")
        str(3) = ", Qd = " & Format(datf(17), "#0.00") & " x " & _
                Format(datf(16), "#####0")
        str(3) = str(3) & " = " & Format(resf(1), "#####0") & "kN"
        pr_print1(g, ft, 7, X + 2, str(0) & str(1) & str(2) & str(3))
        pr_print1(g, ft, 8, X, "開口部の耐力に算入する鉄筋断面積(mm2)")
        pr_print4(g, ft, 9, X + 23, "開口左側", X + 39, "開口右側", X + 55, _
            "開口上側", X + 71, "開口下側")
        pr_print1(g, ft, 10, X + 2, "開口補強筋")
        pr_print1(g, ft, 11, X + 2, "壁筋 (壁の有効幅)")
        pr_print1(g, ft, 12, X + 2, "柱または梁の主筋")

        For n = 0 To 2
            For i = 0 To 3
                ' Row n, column i reads flag dati(25 + n + 3i) and value resf(10 + 2n + 6i), e.g.
                ' wall bars of the upper side: dati(32), resf(24), strip width datf(22).
                If dati(25 + n + 3 * i) > 0 Then 'アルゴリズム変更
                    num_out_50(resf(10 + 2 * n + 6 * i), str(i))
                    If n = 1 Then
                        str(i) = str(i) & " (" & Format(datf(20 + i), "####0") & ")"
                    End If
                Else
                    str(i) = "  -  "
                End If
            Next i
            pr_print4(g, ft, 10 + n, X + 22, str(0), X + 38, str(1), X + 54, str(2), X + 70, str(3))
        Next n
        num_out_60(resf(45), fmat)
        str(0) = "開口隅角部の付加斜張力に関する耐力  " & fmat
        ' Equal values print as "<".
        If resf(45) > resf(5) Then
            str(1) = " > "
        Else
            str(1) = " < "
        End If
        str(1) = str(1) & Format(resf(5), "#####0") & "kN"
        pr_print1(g, ft, 13, X, str(0) & str(1))
        For i = 0 To 3
            str(i) = Format(resf(34 + i), "#####0")
        Next i
        str(0) = "各隅角部における耐力  左上 " & str(0)
        str(1) = ", 左下 " & str(1)
        str(2) = ", 右上 " & str(2)
        str(3) = ", 右下 " & str(3)
        pr_print1(g, ft, 14, X + 2, str(0) & str(1) & str(2) & str(3))
        num_out_60(resf(42), fmat)
        str(0) = "開口左右の付加曲げモーメントに関する耐力  " & fmat
        If resf(42) > resf(41) Then
            str(1) = " > "
        Else
            str(1) = " < "
        End If
        str(1) = str(1) & Format(resf(41), "#####0") & "kN･m"

        pr_print1(g, ft, 15, X, str(0) & str(1))
        num_out_60(resf(44), fmat)
        str(0) = "開口上下の付加曲げモーメントに関する耐力  " & fmat
        If resf(44) > resf(43) Then
            str(1) = " > "
        Else
            str(1) = " < "
        End If
        str(1) = str(1) & Format(resf(43), "#####0") & "kN･m"
        If dati(20) = 1 Then '下階に壁がない場合
            str(1) = str(1) & " ( 下階に壁がない単層壁とする )"
        End If
        pr_print1(g, ft, 16, X, str(0) & str(1))
        '枠の印字
        pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        ft.Dispose()
    End Sub

End Module
