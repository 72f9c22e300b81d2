' Reads a text export of reinforced-concrete beam members, checks each member's sections, and
' writes one fixed-size binary record per member to the work file open as file number 1; the same
' module later reads records back and prints them. Main uses calc_stat to choose between
' importing, reopening an existing work file, or both, and closes file 1 after frmMain exits. For
' each member, beam_import fills the input arrays in_f, in_d and opt, and beam_170 runs beam_150
' before writing the record. beam_150 calls beam_des, beam_dtf and beam_151, then the capacity
' helpers beam_rma and beam_rqa. beam_ref must read the fields in exactly the order beam_170
' writes them, and beam_180 pages through the records with beam_ref and draws each one with
' beam_181. Module-level values such as bar_use, bar_use_s, b_act, memb_index and err_index carry
' state between these calls, so beam_150 must run for a member before anything reads them for that
' member.
Imports System.IO

Module BeamRC

    Public Const MAX_RESF As Integer = 31
    Public Const MAX_DATF As Integer = 21
    Public Const MAX_DATI As Integer = 17

    ''' <summary>
    ''' Dn sizes opt (indexes 0 to Dn - 1) and kei_mat (0 to Dn). Dnmax, Snmax and Rnmax are the top
    ''' indexes of the datf (45 values), dati (25) and resf (90) arrays stored in each record.
    ''' </summary>
    Public Const Dn As Integer = 10
    Public Const Dnmax As Integer = 44
    Public Const Sn As Integer = 6
    Public Const Snmax As Integer = 24
    ''' <summary>
    ''' In beam_import, slots 0 to SnmaxOld get a default of 2 where the index Mod Sn is 4 (slots 4,
    ''' 10 and 16); every other slot starts at 0.
    ''' </summary>
    Public Const SnmaxOld As Integer = 17
    Public Const Rn As Integer = 21
    Public Const Rnmax As Integer = 89
    ''' <summary>
    ''' Bytes per member record in the work file; the fields beam_170 writes after the title take
    ''' 678 of them.
    ''' </summary>
    Public Const DATA_BYTE As Integer = 710
    ''' <summary>
    ''' Values below EP count as zero or absent in the checks; for example, a width under 0.001
    ''' fails the effective-depth test.
    ''' </summary>
    Public Const EP As Single = 0.001

    ''' <summary>
    ''' Set by beam_150 from the member being processed: con_use is ten times datf(30), dt_s comes
    ''' from datf(31) and is the base offset bar_dtf adds to, and n_qd copies datf(32).
    ''' </summary>
    Public con_use, dt_s, n_qd, con_g As Single
    ''' <summary>
    ''' bar_ft rows are picked through kei_mat, with column 0 feeding fs(0) and column 1 feeding
    ''' fs(1). bar_at is indexed like bar_d_c and is the per-bar value multiplied by bar counts.
    ''' </summary>
    Public bar_ft(5, 2), bar_at(11) As Single
    ''' <summary>
    ''' bar_use and bar_use_s copy dati(18) and dati(19); a bar_use_s above 10 selects row bar_use_s
    ''' - 10 of hi_bar_data instead of bar_at.
    ''' </summary>
    Public con_mat, bar_use, bar_use_s As Integer
    Public bar_m_c(3), bar_d_c(11) As String

    ''' <summary>
    ''' Maps input item numbers to in_f positions and is filled by ext_def. Items 0 to 5 are width
    ''' and depth for the three sections, at offsets 0, 10 and 20.
    ''' </summary>
    Public datf_ind(17) As Integer
    ''' <summary>
    ''' memb_index and err_index are the first two blocks of every record. beam_import and beam_150
    ''' fill them before beam_170 writes, and beam_ref overwrites them, so after a read they hold
    ''' the values of that record.
    ''' </summary>
    Public memb_index(5), err_index(9) As Integer
    ''' <summary>
    ''' import is 1 only while beam_import runs. b_act copies opt(7), which beam_import caps at 1;
    ''' it switches beam_150 between its two deflection formulas and turns off several short-term
    ''' checks.
    ''' </summary>
    Public import, b_act As Integer

    Sub Main()
        Dim path As String
        Dim i As Integer

        flag_wrc = 1

        ' A negative set_env result ends the program before any file is opened.
        i = set_env()
        If i < 0 Then
            MsgBox("ファイル情報に誤りがあります (" & i & ") ", MsgBoxStyle.Critical, "致命的エラー")
            Application.Exit()
            Exit Sub
        End If
        Call ext_def()      '初期値のセット

        ' calc_stat 0 imports without showing frmMain; 1 reopens an existing work file for the
        ' form and deletes it afterwards; 2 starts a fresh work file and imports into it; 3
        ' reopens the work file and derives the record count from its length.
        If calc_stat = 0 Then
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            ' counter becomes the number of members read, including members beam_150 rejected,
            ' because beam_import counts each member before handing it on.
            counter = beam_import()
        ElseIf calc_stat = 1 Then
            ' Counts the processes that have this process's name; more than one ends this copy
            ' before it opens the work file.
            path = System.Diagnostics.Process.GetCurrentProcess.ProcessName
            If (System.Diagnostics.Process.GetProcessesByName(path).Length > 1) Then
                'すでに起動していると判断する
                Application.Exit()
                Exit Sub
            End If

            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
        ElseIf calc_stat = 2 Then
            FilExp = "c:\temp\BLE52280.txt"
            FilWrk = "c:\temp\beam0.wrk"
            ' Deleting first makes the work file start empty, so records beyond the new count
            ' cannot survive from an earlier run.
            If File.Exists(FilWrk) Then
                File.Delete(FilWrk)
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            counter = beam_import()
        ElseIf calc_stat = 3 Then
            FilWrk = "c:\temp\beam0.wrk"
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' Integer division by the record size: a length up to 10 bytes short of a whole record
            ' still counts that record.
            counter = (FileLen(FilWrk) + 10) \ datsize
        End If
        ' Only modes 1 to 3 run frmMain. Application.Run blocks until the form closes, so file 1
        ' stays open for the whole session.
        If calc_stat > 0 Then   '*暫定
            Application.EnableVisualStyles()
            Application.DoEvents()
            Application.Run(New frmMain)
        End If

        FileClose(1)

        ' Only mode 1 removes the work file, after the form has closed and file 1 is shut.
        If calc_stat = 1 Then
            File.Delete(FilWrk)
        End If
    End Sub
    ''' <summary>
    ''' Fills the fixed tables used by the calculation and the printout, and Main calls it once
    ''' before any import or read. bar_m_c and the bar_ft rows are indexed by material number, while
    ''' bar_d_c and bar_at are parallel tables indexed by bar size.
    ''' </summary>
    Private Sub ext_def()
        bar_m_c(0) = "SD295"
        bar_m_c(1) = "SD345"
        bar_m_c(2) = "SD390"

        bar_ft(0, 0) = 2000
        bar_ft(0, 1) = 3000
        bar_ft(1, 0) = 2200
        bar_ft(1, 1) = 3500
        bar_ft(2, 0) = 2200
        bar_ft(2, 1) = 4000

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

        ' Entry k tells beam_import where input item k goes in in_f. For example, entry 15 is 8,
        ' so the first value of the second line lands in in_f(8), and entries 6 to 8 place one
        ' value per section at 3, 13 and 23.
        datf_ind(0) = 0
        datf_ind(1) = 1
        datf_ind(2) = 10
        datf_ind(3) = 11
        datf_ind(4) = 20
        datf_ind(5) = 21
        datf_ind(6) = 3
        datf_ind(7) = 13
        datf_ind(8) = 23
        datf_ind(9) = 7
        datf_ind(10) = 17
        datf_ind(11) = 27
        datf_ind(12) = 5
        datf_ind(13) = 25
        datf_ind(14) = 6
        datf_ind(15) = 8
        datf_ind(16) = 9
        datf_ind(17) = 29

        datsize = DATA_BYTE

        ' pr_xw by pr_yw sets the frame beam_181 draws: pr_xw characters wide and pr_yw - 1 lines
        ' high.
        pr_xw = 80
        pr_yw = 20
    End Sub
    ''' <summary>
    ''' Reads the export opened as file 2 and returns how many members it handed to beam_170. The
    ''' first two lines are a header, and each member then takes six lines: a name, an index line
    ''' and four value lines.
    ''' </summary>
    Private Function beam_import() As Integer
        Dim no, s1, s2, s3, s4, FilBak As String
        Dim s As Integer
        Dim count, ix, iy, wk_index, ret As Integer
        Dim in_f(44) As Single
        Dim in_d(24) As Integer
        Dim val_1(16), val_2(16), val_3(16), val_4(16) As Single

        Dim pos, kei_mat(10) As Integer
        Dim top_index(1), bar_type(1) As Integer
        Dim fc(1), fs(1) As Single
        Dim resf(Rnmax) As Single
        Dim opt(Dn - 1), ud(2) As Integer

        ' in_f, in_d, opt, ud and resf are created once and reused for every member, so any slot
        ' the loop does not assign keeps its value from the previous member. The defaults set here
        ' only matter for the first member.
        For ix = 0 To Dnmax
            in_f(ix) = 0
        Next

        in_f(31) = 4
        in_f(32) = 1
        in_f(33) = 1

        For ix = 0 To Snmax
            If ix <= SnmaxOld Then
                If (ix Mod Sn) = 4 Then
                    in_d(ix) = 2
                Else
                    in_d(ix) = 0
                End If
            Else
                in_d(ix) = 0
            End If
        Next
        in_d(18) = 4

        For ix = 0 To Rnmax
            resf(ix) = 0
        Next

        For ix = 0 To 9
            opt(ix) = 0
        Next

        ' opt(1) and opt(2) bound the spacing search in beam_150, which steps down from 200 by 25
        ' to no less than 100. opt(3) = 1 makes the centre section use the direct moment formula.
        ' Leaving opt(4), opt(5) and opt(8) at 0 makes beam_des subtract the shear term from
        ' datf(4), makes dt be rebuilt from bar sizes, and makes section 0's width and depth be
        ' copied to the other sections.
        opt(1) = 100
        opt(2) = 200
        opt(3) = 1
        opt(4) = 0


        FileOpen(2, FilExp, OpenMode.Input)

        'フラットファイルの内容をdatに送る
        no = LineInput(2)
        s1 = LineInput(2)

        ' The header's first line goes to get_kei_mat, which fills kei_mat. kei_mat maps bar
        ' indexes to bar_ft and bar_m_c rows for every member.
        Call get_kei_mat(no, kei_mat)
        Call txt_to_val(s1, val_1, pos, 4)

        ' Adding 0.1 before CInt makes a value like 2.5, which CInt alone rounds to the even 2,
        ' come out as 3. The two values kept in fc and the one kept in fs are reused for every
        ' member.
        top_index(0) = CInt(val_1(0) + 0.1)
        bar_type(0) = CInt(val_1(1) + 0.1)
        fc(0) = val_1(2)
        fc(1) = val_1(3)
        fs(0) = val_1(4)

        import = 1  '*BM_DATの取り扱いに追加

        count = 0
        '
        ' データチェック
        '
        Do While EOF(2) = False
            ' FilBak keeps the name line, which becomes the record title.
            no = LineInput(2)
            pos = 0
            FilBak = no

            s1 = ""
            s2 = ""

            s1 = LineInput(2)
            Call txt_to_val(s1, val_1, pos, 7)

            ' The first six values become memb_index, written at the head of the record. The
            ' seventh value, capped at 1, becomes opt(7) and later b_act. The eighth becomes
            ' opt(9), where 0 means snow values are not used.
            For ix = 0 To 5
                memb_index(ix) = CInt(val_1(ix) + 0.1)
            Next
            wk_index = memb_index(1)    '中央スパン情報

            opt(7) = CInt(val_1(6) + 0.1)
            If opt(7) > 1 Then
                opt(7) = 1
            End If
            opt(9) = CInt(val_1(7) + 0.1)

            s1 = LineInput(2)
            s2 = LineInput(2)
            s3 = LineInput(2)
            s4 = LineInput(2)

            Call txt_to_val(s1, val_1, pos, 16)
            Call txt_to_val(s2, val_2, pos, Dn + 3)
            Call txt_to_val(s3, val_3, pos, Dn)
            Call txt_to_val(s4, val_4, pos, 9)

            ' ix Mod 2 alternates between the first two values, so width and depth are copied into
            ' the three section slots 0/1, 10/11 and 20/21.
            For ix = 0 To 5
                in_f(datf_ind(ix)) = val_1(ix Mod 2)
            Next
            ' in_d(18) selects the main bar size and in_d(19) the stirrup size for every later
            ' step.
            in_d(18) = CInt(val_1(2) + 0.1)
            in_d(19) = CInt(val_1(3) + 0.1)

            ' Values 4 to 9 hold two bar counts each as a * 100 + b (403 gives 4 and 3), filling
            ' slots 0 to 3 of each six-slot section block. Values 10 to 12 hold a * 1000 + b (2200
            ' gives 2 and 200) for slots 4 and 5.
            pos = 4
            For ix = 0 To 2
                For iy = 0 To 1
                    s = CInt(val_1(pos))
                    in_d(6 * ix + 2 * iy) = s \ 100
                    in_d(6 * ix + 2 * iy + 1) = s Mod 100
                    pos = pos + 1
                Next
                s = CInt(val_1(10 + ix))
                in_d(4 + 6 * ix) = s \ 1000
                in_d(5 + 6 * ix) = s Mod 1000
            Next

            ' Only the first seven values of the second line are scaled by 1/1000. Value 0 becomes
            ' the length in in_f(8), and values 1 to 4 are subtracted from it in pairs to give
            ' in_f(34) and in_f(37). in_f(37) is the span divisor for the design shear and is
            ' printed as L.
            For ix = 0 To 6
                val_2(ix) = val_2(ix) / 1000
            Next

            in_f(datf_ind(15)) = val_2(0)
            in_f(34) = val_2(0) - val_2(1) - val_2(2)
            in_f(37) = val_2(0) - val_2(3) - val_2(4)
            in_f(30) = val_2(7)
            ' A val_1(13) of at least 0.1 overrides in_f(31), which beam_150 uses as dt_s, with a
            ' tenth of itself; for example, 40 gives 4.
            If val_1(13) < 0.1 Then
                in_f(31) = val_2(9)
            Else
                in_f(31) = 0.1 * val_1(13)
            End If

            ' These three values come from the header and are the same for every member. beam_150
            ' rejects an in_f(32) or in_f(33) below 1 unless opt(0) exempts it.
            in_f(32) = fc(0)
            in_f(33) = fc(1)
            in_f(36) = fs(0)

            opt(1) = 100
            opt(2) = 200
            ' opt(0) picks the design-shear method in beam_150: 1 uses only the factor path, 2
            ' uses only the capacity path, and any other value uses the smaller of the two.
            opt(0) = bar_type(0) + 1

            opt(6) = CInt(val_2(10) + 0.1)

            in_d(22) = CInt(val_2(11) + 0.1)
            in_d(23) = CInt(val_2(12) + 0.1)
            in_d(24) = CInt(val_2(8) + 0.1)

            ' The three moments are stored with their sign reversed, while the other third-line
            ' values are stored as magnitudes; beam_des reads the moment signs to pick the tension
            ' side ud.
            in_f(datf_ind(6)) = -val_3(0)
            in_f(datf_ind(7)) = val_3(1)
            in_f(datf_ind(8)) = val_3(2)

            in_f(datf_ind(9)) = Math.Abs(val_3(5))
            in_f(datf_ind(10)) = Math.Abs(val_3(6))
            in_f(datf_ind(11)) = Math.Abs(val_3(7))

            in_f(datf_ind(12)) = Math.Abs(val_3(3))
            in_f(datf_ind(13)) = Math.Abs(val_3(4))
            in_f(datf_ind(14)) = Math.Abs(val_3(8))

            in_f(43) = val_3(10)

            ' Slots 38 to 42 are assigned only when opt(9) > 0. With opt(9) = 0 they keep earlier
            ' values, but beam_150 and beam_181 use them only for opt(9) of 1 or 2.
            If opt(9) > 0 Then
                in_f(38) = -val_4(0)
                in_f(39) = val_4(1)
                in_f(40) = val_4(2)
                in_f(41) = Math.Abs(val_4(3))
                in_f(42) = Math.Abs(val_4(4))
            End If

            ' in_f(35) keeps the signed sum of the two values taken without Math.Abs at slots 5
            ' and 25 above; beam_150 uses it as the load term for the deflection.
            in_f(35) = val_3(3) + val_3(4)

            ' count is the 1-based record number, so member k is written to slot k.
            count = count + 1

            ret = beam_170(in_f, in_d, resf, opt, ud, FilBak, kei_mat, count) '断面算定＆ファイル書込み
        Loop

        FileClose(2)
        import = 0
        beam_import = count
    End Function
    ''' <summary>
    ''' Runs beam_150 on one member and writes the record for slot n only if it succeeds; a failed
    ''' member returns 0 and leaves its slot untouched. The field order here is the record layout
    ''' and must match beam_ref.
    ''' </summary>
    Public Function beam_170(datf As Single(), dati() As Integer,
                             resf() As Single, opt() As Integer,
                             ud() As Integer, title As String, kei_mat() As Integer,
                             n As Integer) As Integer

        Dim i, ws As Integer
        Dim dummy As Byte = 0

        i = beam_150(datf, dati, resf, opt, ud, kei_mat)

        If i = 0 Then
            beam_170 = 0
            Exit Function
        End If

        ' Record n starts at byte (n - 1) * datsize + 1 because Binary-mode positions count from
        ' 1; record 3 starts at 2 * 710 + 1 = 1421. When mode is not 0, ng_index(n) gives the slot
        ' instead.
        If mode = 0 Then
            ws = (n - 1) * datsize + 1
        Else
            ws = (ng_index(n) - 1) * datsize + 1
        End If

        'オブジェクトに名称を設定する。
        Call title_fil_w(title, 0, ws)

        Dim j As Integer
        Dim buf As Short

        ' FilePut without a position writes at the current file position, so these fields follow
        ' on from wherever title_fil_w left the file. Integer values are narrowed to Short (2
        ' bytes each), and values outside the Short range throw an OverflowException.
        For j = 0 To 5
            buf = memb_index(j)
            FilePut(1, buf)
        Next

        For j = 0 To 9
            buf = err_index(j)
            FilePut(1, buf)
        Next

        For j = 0 To Rnmax
            FilePut(1, resf(j))
        Next

        For j = 0 To Dnmax
            FilePut(1, datf(j))
        Next

        For j = 0 To Snmax
            buf = dati(j)
            FilePut(1, buf)
        Next

        For j = 0 To 9
            buf = opt(j)
            FilePut(1, buf)
        Next

        For j = 0 To 2
            buf = ud(j)
            FilePut(1, buf)
        Next

        For j = 0 To Dn
            buf = kei_mat(j)
            FilePut(1, buf)
        Next

        ' Eight zero bytes close the record, and beam_ref reads the same eight.
        For j = 1 To 8
            FilePut(1, dummy)
        Next


        beam_170 = 1

    End Function
    ''' <summary>
    ''' Reads record n back into the caller's arrays and into the module's memb_index and err_index,
    ''' in the order beam_170 wrote them. nPrn = 1 ignores mode and reads slot n directly. As shown,
    ''' it always returns 1.
    ''' </summary>
    Public Function beam_ref(ByRef datf() As Single, ByRef dati() As Integer,
                             ByRef resf() As Single, ByRef opt() As Integer,
                             ByRef ud() As Integer, ByRef title As String, ByRef kei_mat() As Integer,
                             n As Integer, Optional nPrn As Integer = 0) As Integer

        Dim ws As Integer
        Dim dummy As Byte

        If mode = 0 Or nPrn = 1 Then
            ws = (n - 1) * datsize + 1
        Else
            ws = (ng_index(n) - 1) * datsize + 1
        End If

        Call title_fil_w(title, 1, ws)

        Dim i As Integer
        ' Each Short read is widened back into the Integer arrays.
        Dim buf As Short

        For i = 0 To 5
            FileGet(1, buf)
            memb_index(i) = buf
        Next

        For i = 0 To 9
            FileGet(1, buf)
            err_index(i) = buf
        Next

        For i = 0 To Rnmax
            FileGet(1, resf(i))
        Next

        For i = 0 To Dnmax
            FileGet(1, datf(i))
        Next

        For i = 0 To Snmax
            FileGet(1, buf)
            dati(i) = buf
        Next

        For i = 0 To 9
            FileGet(1, buf)
            opt(i) = buf
        Next

        For i = 0 To 2
            FileGet(1, buf)
            ud(i) = buf
        Next

        ' kei_mat is read into slots 0 to 10, matching the 0 to Dn loop that wrote it.
        For i = 0 To 10
            FileGet(1, buf)
            kei_mat(i) = buf
        Next

        For i = 1 To 8
            FileGet(1, dummy)
        Next

        beam_ref = 1

    End Function
    ''' <summary>
    ''' Checks one member. It validates the inputs, fills resf with capacities, ratios and
    ''' deflection, sets the err_index counts, may fill in bar counts and stirrup spacing in dati,
    ''' and returns 1. On the first failed input check it reports the failure and returns 0. resf
    ''' holds 21 entries per section i (0 left, 1 centre, 2 right) starting at 21 * i, then
    ''' deflection at 63 and 64 and snow results from 73 to 89.
    ''' </summary>
    Public Function beam_150(ByRef datf0 As Single(), ByRef dati() As Integer,
                             ByRef resf() As Single, ByRef opt() As Integer,
                             ByRef ud() As Integer, kei_mat() As Integer) As Integer
        Dim dt, sa, ef, rows, qmaxx, qby As Single
        Dim dum, fc(1), fs(1), datf(Dnmax) As Single
        Dim lc, i, j As Integer
        Dim rx_c2, dd, u_p, rmu, rmu_dt, qd_cnst, qa, c_dum As Single
        Dim dd_h(2) As Single
        Dim r_fb As Single
        Dim tr(2) As Single
        Dim rx, ry, rd As Single
        Dim rmua(2, 2), rqa(2, 3) As Single
        Dim ddt(2, 1) As Single

        ' err_index is cleared first because the checks at the end only ever increment it.
        For i = 0 To 9
            err_index(i) = 0
        Next


        For i = 0 To Dnmax
            datf(i) = datf0(i)
        Next

        ' Work is done on the local copy datf. Slots 3 to 7 of each ten-slot section block, the
        ' snow values 38 to 42 and the deflection load 35 go through kn_to_t; only a few values
        ' are written back to datf0 at the end, through t_to_kn.
        For j = 0 To 2
            For i = 3 To 7
                datf(j * 10 + i) = kn_to_t(datf(j * 10 + i))
            Next
        Next

        For j = 38 To 42
            datf(j) = kn_to_t(datf(j))
        Next

        datf(35) = kn_to_t(datf(35))

        ' datf(30) is scaled by 10 into con_use; the deflection step reads datf0(30) to get the
        ' unscaled value.
        datf(30) = 10 * datf(30)

        Call set_bar_ft1(bar_ft)
        con_use = datf(30)
        dt_s = datf(31)

        n_qd = datf(32)

        bar_use = dati(18)
        bar_use_s = dati(19)
        con_mat = opt(6)
        b_act = opt(7)

        ' qd_cnst grows with the main bar index (bar_use 3 gives 6). It multiplies bar counts into
        ' rqa(i, 2 + j), whose tension-side value is kept in resf(21 * i + 20).
        qd_cnst = 3 + bar_use

        ' beam 形状
        If opt(8) = 0 Then
            For i = 0 To 1
                datf(10 + i) = datf(i)
                datf(20 + i) = datf(i)
            Next
        End If

        ' With opt(5) = 0, dt is cleared here and beam_dtf rebuilds it from bar sizes, so any dt
        ' from the input is not used.
        If opt(5) = 0 Then
            For i = 0 To 2
                datf(i * 10 + 2) = 0
            Next
        End If

        For i = 0 To Rnmax
            resf(i) = 0
        Next

        ' Order matters here: beam_des sets ud and the short-term moments resf(21 * i) and resf(21
        ' * i + 1), and beam_dtf needs ud to choose the tension bars for dt.
        Call beam_des(datf, dati, resf, opt, ud)

        Call beam_dtf(datf, dati, opt, ud, rx_c2, dd)

        ' rows tracks the smallest ratio D / (100 * datf(34)) over the sections, starting at 1.
        ' For example, D 60 with datf(34) 6 gives 0.1, which together with a large deflection
        ' raises err_index(7).
        rows = 1
        For i = 0 To 2
            If ud(i) >= 0 Then
                rmua(i, 0) = datf(10 * i)
                rmua(i, 1) = datf(10 * i + 1)
                rmua(i, 2) = datf(10 * i + 2)

                ' A section fails when its width is under EP or when its depth minus twice dt is;
                ' D 10 with dt 5 gives 0 and stops the member.
                If rmua(i, 0) < EP Or (rmua(i, 1) - 2 * rmua(i, 2)) < EP Then
                    If i = 0 Then
                        err_200("梁の有効せいが確保出来ません（左端）", 0)
                    ElseIf i = 1 Then
                        err_200("梁の有効せいが確保出来ません（中央）", 0)
                    Else
                        err_200("梁の有効せいが確保出来ません（右端）", 0)
                    End If
                    Return 0
                End If
                If (rmua(i, 1) / (100 * datf(34))) < rows Then
                    rows = rmua(i, 1) / (100 * datf(34))
                End If
            End If
        Next

        If con_use < EP Then
            err_300("コンクリート強度")
            Return 0
        End If

        If ud(0) < 0 And ud(2) < 0 Then
            err_200(" 端部のデータを入力して下さい", 0)
            Return 0
        End If

        ' opt(0) = 1 skips the length check and the α check, and opt(0) = 2 skips the n check.
        If opt(0) <> 1 And datf(8) < EP Then
            err_200(" 部材長を入力して下さい", 0)
            Return 0
        End If

        If opt(0) <> 2 And datf(32) < 1 Then
            err_300("せん断力の割増率ｎ")
            Return 0
        End If

        If opt(0) <> 1 And datf(33) < 1 Then
            err_300("せん断力の割増率α")
            Return 0
        End If

        ' Index 0 of fc and fs serves the checks against the first moments datf(10 * i + 3), and
        ' index 1 serves the combined moments from beam_des. fc is a third or two thirds of
        ' con_use, and fs comes from the bar_ft row that kei_mat maps the main bar to.
        fc(0) = con_use / 3.0
        fs(0) = bar_ft(kei_mat(bar_use), 0)
        ' Without user materials, main bar indexes 6 and up use 2000, or bar_si(6) in SI units
        ' when unit conversion is on.
        If user_mat = 0 And bar_use >= 6 Then
            If unit_si = 0 Or unit_conv = 0 Then
                fs(0) = 2000
            Else
                fs(0) = bar_si(6)
            End If
        End If

        fc(1) = con_use * 2.0 / 3.0
        fs(1) = bar_ft(kei_mat(bar_use), 1)

        ' beam_151 runs with these allowables and may overwrite the main bar counts in dati before
        ' they are used below.
        Call beam_151(datf, dati, resf, opt, ud, fc, fs)

        dum = 0
        For i = 0 To 2
            If ud(i) >= 0 Then
                For j = 0 To 1
                    ' sa is the total of both rows of layer j times the per-bar value; rqa(i, j)
                    ' turns it into a ratio over b * (d - dt).
                    sa = (dati(6 * i + 2 * j) + dati(6 * i + 2 * j + 1)) * bar_at(bar_use)
                    rqa(i, j) = sa / (rmua(i, 0) * (rmua(i, 1) - rmua(i, 2)))

                    ' When b_act = 1 or opt(0) = 1, the capacity sums in resf(21 * i + 16 + j)
                    ' stay 0.
                    If b_act = 1 Or opt(0) = 1 Then

                    Else
                        If dati(20) > 0 Then
                            sa = sa + dum * Math.Cos(resf(63))
                        End If
                        ' The capacity sum is 0.9 * area * fs(1) * (d - dt), plus, for the top
                        ' layer, the extra bars dati(22) of size dati(23), scaled by 0.00001. It
                        ' stays in this scale until the end of the function, because the design
                        ' shear and α steps read it before t_to_kn converts it.
                        resf(i * 21 + 16 + j) = 0.9 * sa * fs(1) * (rmua(i, 1) - rmua(i, 2))
                        If j = 0 And dati(22) > 0 Then
                            sa = dati(22) * bar_at(dati(23))
                            resf(i * 21 + 16 + j) = resf(i * 21 + 16 + j) _
                       + 0.9 * sa * bar_ft(kei_mat(dati(23)), 1) * (rmua(i, 1) - rmua(i, 2))
                        End If
                        resf(i * 21 + 16 + j) = resf(i * 21 + 16 + j) * 0.00001
                    End If

                    rqa(i, 2 + j) = (dati(6 * i + 2 * j) + dati(6 * i + 2 * j + 1)) * qd_cnst
                    rqa(i, 2 + j) = 0.875 * rqa(i, 2 + j) * (rmua(i, 1) - rmua(i, 2))
                Next

                ' resf(21 * i + 2) keeps the tension-side ratio selected by ud(i). The end
                ' sections also keep the matching rqa(i, 2 + ud(i)), which the shear loop later
                ' turns into 1000 * design shear / value.
                resf(i * 21 + 2) = rqa(i, ud(i))
                If i <> 1 Then
                    resf(i * 21 + 20) = rqa(i, 2 + ud(i))
                End If

            End If
        Next

        ' opt(9) = 1 adds the full snow values to the section moments and end shears in slots 85
        ' to 89. opt(9) = 2 adds 0.3 of them and also stores M - 0.35 * snow in slots 73 to 75.
        If opt(9) = 1 Then
            For i = 0 To 2
                resf(85 + i) = datf(10 * i + 3) + datf(38 + i)
            Next
            resf(88) = datf(5) + datf(41)
            resf(89) = datf(25) + datf(42)
        ElseIf opt(9) = 2 Then
            For i = 0 To 2
                resf(85 + i) = datf(10 * i + 3) + 0.3 * datf(38 + i)
            Next
            resf(88) = datf(5) + 0.3 * datf(41)
            resf(89) = datf(25) + 0.3 * datf(42)

            For i = 0 To 2
                resf(73 + i) = datf(10 * i + 3) - 0.35 * datf(38 + i)
            Next
        End If

        ' rmu is the tension-side ratio and dd is the other side's ratio over it. beam_rma's
        ' result depends only on b, d, dt, rmu and fs(0), the same formula as the centre branch.
        ' resf(21 * i + 6) is |M| / capacity and stays 0 when the capacity is not above EP.
        For i = 0 To 2
            If ud(i) >= 0 Then
                rmu = rqa(i, ud(i))
                dd = rqa(i, (ud(i) + 1) Mod 2) / rqa(i, ud(i))
                If i <> 1 Or opt(3) = 0 Then
                    Call beam_rma(rmua(i, 0), rmua(i, 1), rmua(i, 2), rmua(i, 2), rmu, dd, fc(0), fs(0), c_dum, rmu_dt)
                Else
                    rmu_dt = rmu * rmua(i, 0) * (rmua(i, 1) - rmua(i, 2))
                    rmu_dt = 0.00001 * rmu_dt * fs(0) * (rmua(i, 1) - rmua(i, 2)) * 7 / 8
                End If

                If rmu_dt > EP Then
                    resf(21 * i + 3) = rmu_dt
                    resf(21 * i + 6) = Math.Abs(datf(10 * i + 3) / rmu_dt)
                End If
            End If
        Next

        ' The short-term capacity of each layer j uses fc(1) and fs(1), with the other layer's
        ' ratio capped at 1, and resf(21 * i + 7 + j) compares it with beam_des's moment resf(21 *
        ' i + j). The whole loop is skipped when b_act = 1 and opt(9) = 0.
        For i = 0 To 2
            If b_act = 1 And opt(9) = 0 Then

            Else
                If ud(i) >= 0 Then

                    For j = 0 To 1
                        rmu = rqa(i, j)
                        dd = rqa(i, (j + 1) Mod 2) / rqa(i, j)
                        If dd > 1 Then
                            dd = 1
                        End If
                        Call beam_rma(rmua(i, 0), rmua(i, 1), rmua(i, 2), rmua(i, 2), rmu, dd, fc(1), fs(1), c_dum, rmu_dt)

                        If rmu_dt > EP Then
                            resf(21 * i + 4 + j) = rmu_dt
                            resf(21 * i + 7 + j) = resf(21 * i + j) / rmu_dt
                        End If
                    Next

                End If
            End If
        Next

        ' Snow ratios divide the |snow moment| by a short-term capacity: the left end by its top
        ' capacity resf(4), the centre by the larger of its two, and the right end by its top
        ' capacity resf(46).
        If opt(9) > 0 Then
            If resf(4) > EP Then
                resf(80) = Math.Abs(resf(85)) / resf(4)
            End If

            If resf(25) > EP Then
                If resf(25) > resf(26) Then
                    resf(81) = Math.Abs(resf(86)) / resf(25)
                Else
                    resf(81) = Math.Abs(resf(86)) / resf(26)
                End If
            End If

            If resf(46) > EP Then
                resf(82) = Math.Abs(resf(87)) / resf(46)
            End If

        End If

        ' con_fs replaces fc for the shear checks. The stirrup allowables then come from
        ' hi_bar_data columns 2 and 3 (times 10 in SI mode) for indexes above 10, and otherwise
        ' from fixed defaults or bar_ft.
        Call con_fs(fc)

        If bar_use_s > 10 Then
            If unit_si = 0 Or unit_conv = 0 Then
                fs(0) = hi_bar_data(bar_use_s - 10, 2)
                fs(1) = hi_bar_data(bar_use_s - 10, 3)
            Else
                fs(0) = 10 * hi_bar_data(bar_use_s - 10, 2)
                fs(1) = 10 * hi_bar_data(bar_use_s - 10, 3)
            End If
        Else
            If user_mat = 0 Then
                If unit_si = 0 Or unit_conv = 0 Then
                    fs(0) = 2000
                    fs(1) = 3000
                Else
                    fs(0) = bar_si(7)
                    fs(1) = bar_ft(kei_mat(bar_use_s), 1)
                End If
            Else
                fs(0) = bar_ft(kei_mat(bar_use_s), 0)
                fs(1) = bar_ft(kei_mat(bar_use_s), 1)
            End If
        End If

        ' tr is the section shear, reduced at the ends by 0.35 of the snow shear when opt(9) = 2.
        For i = 0 To 2
            tr(i) = datf(10 * i + 5)
            If opt(9) = 2 Then
                If i = 0 Then
                    tr(i) = tr(i) - 0.35 * datf(41)
                ElseIf i = 2 Then
                    tr(i) = tr(i) - 0.35 * datf(42)
                End If
            End If
        Next

        ' With b_act = 0, the design shear resf(19 + 21 * i) is built from two candidates. 100000
        ' marks a candidate that was not computed, so the minimum picks the other one.
        If b_act = 0 Then
            For i = 0 To 2
                For j = 0 To 1
                    ddt(i, j) = 100000
                Next
            Next

            If opt(0) <> 2 Then
                For i = 0 To 2
                    If ud(i) <> -1 Then
                        ' Factor path: tr + datf(43) * datf(32) * datf(6).
                        ddt(i, 0) = tr(i) + datf(43) * datf(32) * datf(6)
                    End If
                Next
            End If

            ' Capacity path: resf(18) is the larger of (left top + right bottom) and (left bottom
            ' + right top) capacity sums, divided by the span datf(37). Each sum falls back to
            ' left top + left bottom when the right-end value is not above EP. For example, sums
            ' of 30 + 20 and 25 + 25 over a span of 5 give 50 / 5 = 10.
            If opt(0) <> 1 And datf(37) > EP Then
                If resf(59) > EP Then
                    qmaxx = resf(16) + resf(59)
                Else
                    qmaxx = resf(16) + resf(17)
                End If

                If resf(58) > EP Then
                    qby = resf(17) + resf(58)
                Else
                    qby = resf(16) + resf(17)
                End If

                If qmaxx > qby Then
                    resf(18) = qmaxx / datf(37)
                Else
                    resf(18) = qby / datf(37)
                End If

                For i = 0 To 2
                    If ud(i) <> -1 Then
                        ddt(i, 1) = tr(i) + datf(33) * resf(18)
                    End If
                Next
            End If

            For i = 0 To 2
                ' End sections with dati(20) > 0 keep resf(19 + 21 * i) at 0. opt(0) of 1 or 2
                ' forces one path; otherwise the smaller candidate wins.
                If dati(20) > 0 And i <> 1 Then
                ElseIf opt(0) = 1 Then
                    resf(19 + i * 21) = ddt(i, 0)
                ElseIf opt(0) = 2 Then
                    resf(19 + i * 21) = ddt(i, 1)
                Else
                    If ddt(i, 0) < ddt(i, 1) Then
                        resf(19 + i * 21) = ddt(i, 0)
                    Else
                        resf(19 + i * 21) = ddt(i, 1)
                    End If
                End If
            Next
        End If

        ' rqa is reused for α, with 1000 as the default ratio; 4 / (1000 + 1) is then clamped up
        ' to 1, so sections without data get α = 1. At each end the ratio is M / (Q * d') with d'
        ' = 0.01 * (d - dt), and α = 4 / (ratio + 1) clamped to the range 1 to 2. A ratio of 1
        ' gives 2, and a ratio of 3 gives 1.
        rqa(1, 0) = 1000
        rqa(1, 1) = 1000
        For i = 0 To 2 Step 2
            rqa(i, 0) = 1000
            rqa(i, 1) = 1000

            If ud(i) <> -1 Then
                dd = 0.01 * (rmua(i, 1) - rmua(i, 2))
                If datf(10 * i + 5) > EP Then
                    rqa(i, 0) = Math.Abs(datf(10 * i + 3)) / (datf(10 * i + 5) * dd)
                End If

                If b_act = 0 Then
                    ' The second ratio uses |M| + |seismic M| over (tr + datf(6)) when opt(0) = 1,
                    ' and otherwise the larger capacity sum over tr + resf(18). It is not computed
                    ' when b_act = 1.
                    If opt(0) = 1 And tr(i) + datf(6) > EP Then
                        rqa(i, 1) = Math.Abs(datf(10 * i + 3)) + Math.Abs(datf(10 * i + 4))
                        rqa(i, 1) = rqa(i, 1) / ((tr(i) + datf(6)) * dd)
                    ElseIf opt(0) <> 1 And resf(18) > EP Then
                        If resf(21 * i + 16) > resf(21 * i + 17) Then
                            qmaxx = resf(21 * i + 16)
                        Else
                            qmaxx = resf(21 * i + 17)
                        End If
                        rqa(i, 1) = qmaxx / ((tr(i) + resf(18)) * dd)
                    End If
                End If

                For j = 0 To 1
                    rqa(i, j) = 4 / (rqa(i, j) + 1)
                    If rqa(i, j) < 1 Then
                        rqa(i, j) = 1
                    ElseIf rqa(i, j) > 2 Then
                        rqa(i, j) = 2
                    End If
                Next

            End If
        Next

        ' The centre takes the smaller α of the two ends, layer by layer; with b_act = 1 the
        ' second α is not stored.
        For i = 0 To 2
            If ud(i) <> -1 Then
                For j = 0 To 1
                    If b_act = 1 And j = 1 Then

                    ElseIf i <> 1 Then
                        resf(21 * i + 14 + j) = rqa(i, j)
                    ElseIf rqa(0, j) > rqa(2, j) Then
                        resf(21 * i + 14 + j) = rqa(2, j)
                    Else
                        resf(21 * i + 14 + j) = rqa(0, j)
                    End If
                Next
            End If
        Next

        ' dt now holds the stirrup per-bar value, taken from hi_bar_data column 1 for indexes
        ' above 10.
        If bar_use_s > 10 Then
            dt = hi_bar_data(bar_use_s - 10, 1)
        Else
            dt = bar_at(bar_use_s)
        End If

        ' When no spacing was given (slot 5 of the section block ≤ 0), the required ratio is
        ' solved from the shear as 2 * (1000 * Q - α * b * j * fc) / (b * j * fs) + rx, with j =
        ' 7/8 (d - dt). The larger of the two cases is taken, with a minimum of 0.002. The limit
        ' count * dt / (b * ratio) is then rounded down to a step of 25 between opt(1) and opt(2):
        ' a limit of 16.37 gives 163, and lc steps 200, 175, 150. Below opt(1) nothing is written.
        For i = 0 To 2
            If dati(5 + 6 * i) <= 0 AndAlso ud(i) <> -1 Then
                For j = 0 To 1
                    dd_h(j) = 0

                    If (b_act = 1 And j = 1) Then

                    Else
                        r_fb = (rmua(i, 1) - rmua(i, 2)) * 7 / 8

                        If j = 0 Then
                            u_p = 1000 * datf(10 * i + 5)
                        Else
                            u_p = 1000 * resf(21 * i + 19)
                        End If

                        If u_p > EP Then
                            If j = 1 And bar_use_s > 10 Then
                                rx = hi_bar_data(bar_use_s - 10, 4)
                            Else
                                rx = 0.002
                            End If
                            dd_h(j) = 2 * (u_p - resf(21 * i + 14 + j) * rmua(i, 0) * r_fb * fc(j))
                            dd_h(j) = dd_h(j) / (rmua(i, 0) * r_fb * fs(j)) + rx
                        End If
                    End If
                Next

                If dd_h(0) > dd_h(1) Then
                    dd_h(2) = dd_h(0)
                Else
                    dd_h(2) = dd_h(1)
                End If

                If dd_h(2) < 0.002 Then
                    dd_h(2) = 0.002
                End If

                rx = dati(4 + 6 * i) * dt / (rmua(i, 0) * dd_h(2))
                If Int(rx * 10) >= opt(1) Then
                    lc = opt(2)
                    While lc > opt(1)
                        If lc <= Int(rx * 10) Then Exit While
                        lc = lc - 25
                    End While
                    dati(5 + 6 * i) = lc
                End If
            End If
        Next

        ' resf(21 * i + 9) is the stirrup ratio count * dt / (0.1 * b * spacing). For example, 2
        ' bars of 0.71 at 200 with b = 30 give 1.42 / 600 ≈ 0.00237. Sections with a zero count or
        ' zero spacing are skipped here and in the next loop.
        For i = 0 To 2
            If dati(6 * i + 4) = 0 Or dati(6 * i + 5) = 0 Then
            ElseIf ud(i) <> -1 Then
                resf(21 * i + 9) = dati(6 * i + 4) * dt / (0.1 * rmua(i, 0) * dati(6 * i + 5))
            End If
        Next

        For i = 0 To 2
            If dati(6 * i + 4) = 0 Or dati(6 * i + 5) = 0 Then
            ElseIf (ud(i) <> -1) Then
                For j = 0 To 1
                    If (b_act = 1 And j = 1) Then

                    Else
                        ' beam_rqa receives fc(j) as its fs argument and fs(j) as its ft argument.
                        ' resf(21 * i + 12) compares the section shear with the first allowable,
                        ' and resf(21 * i + 13) compares the design shear resf(21 * i + 19) with
                        ' the second.
                        Call beam_rqa(rmua(i, 0), rmua(i, 1), rmua(i, 2), fc(j), fs(j), resf(21 * i + 14 + j), resf(21 * i + 9), j, qa)

                        If qa > EP Then
                            resf(21 * i + 10 + j) = qa
                            If j = 0 Then
                                resf(21 * i + 12) = datf(10 * i + 5) / qa
                            Else
                                resf(21 * i + 13) = resf(21 * i + 19) / qa
                            End If
                        End If
                    End If
                Next

                ' With snow, the ends also get a short-term allowable using the first α, stored in
                ' slots 78 and 79, along with the snow-shear ratios in 83 and 84.
                If (opt(9) > 0) And (i <> 1) Then
                    Call beam_rqa(rmua(i, 0), rmua(i, 1), rmua(i, 2), fc(1), fs(1), resf(21 * i + 14), resf(21 * i + 9), 1, qa)
                    If qa > EP Then
                        If i = 0 Then
                            resf(78) = qa
                            resf(83) = Math.Abs(resf(88)) / qa
                        Else
                            resf(79) = qa
                            resf(84) = Math.Abs(resf(89)) / qa
                        End If
                    End If
                End If

                ' resf(20 + 21 * i) is replaced by 1000 * design shear / the stored bar sum, and
                ' is scaled by 0.1 at the end of the function.
                If (resf(20 + 21 * i) > EP) Then
                    resf(20 + 21 * i) = 1000 * resf(19 + 21 * i) / resf(20 + 21 * i)
                End If
            End If
        Next

        ' resf(67) is min(9 + 0.0266 * con_use, con_use / 15) times 1.5; con_use 210 gives
        ' min(14.586, 14) * 1.5 = 21.
        resf(67) = 9 + 0.0266 * con_use
        If resf(67) > con_use / 15 Then
            resf(67) = con_use / 15
        End If

        resf(67) = 1.5 * resf(67)
        ' Deflection uses the centre section's b * D^3 / 12, multiplied by a modulus built from
        ' dati(24) and the unscaled datf0(30); the span rx is 100 * datf(8).
        ef = datf(10) * datf(11) * datf(11) * datf(11) / 12.0
        rx = 335 * ((dati(24) - 1) / 24.0) ^ 2 * (datf0(30) / 60.0) ^ 0.33
        ef = rx * ef

        rx = 100.0 * datf(8)

        ' With b_act = 0, an end-moment term rd is subtracted from the load term ry. With b_act =
        ' 1, ry is datf(35) * L^3 / (3 * ef) and there is no end term. tawami multiplies the
        ' difference.
        If b_act = 0 Then
            ry = 5 * datf(35) * rx * rx * rx / (384 * ef) '集中荷重として
            rd = 100 * (datf(3) + datf(23)) * rx * rx / (16 * ef)
        Else '鉛直方向変位は小梁としての変位で考える(2000/12/18)
            ry = datf(35) * rx * rx * rx / (3 * ef)
            rd = 0
        End If

        resf(63) = tawami * (ry - rd)

        ' resf(64) is span / |deflection|, capped at 9999, and left at 0 for deflections of 0.001
        ' or less; a span of 600 with a deflection of 1.5 gives 400.
        If Math.Abs(resf(63)) > 0.001 Then
            resf(64) = rx / Math.Abs(resf(63))
            If resf(64) > 9999 Then
                resf(64) = 9999
            End If
        End If

        ' Each err_index slot counts the ratios above 1, or the shortfalls, of one kind: 0 first
        ' moments, 2 short-term moments, 1 first shears and snow moments, 3 design shears and snow
        ' shears, 6 stirrup ratios below datf(36) percent, 7 deflection, and 4 a zero main bar
        ' index.
        For i = 0 To 2
            If ud(i) <> -1 Then

                If resf(6 + 21 * i) > 1 Then
                    err_index(0) = err_index(0) + 1
                End If

                If resf(7 + 21 * i) > 1 Then
                    err_index(2) = err_index(2) + 1
                End If
                If resf(8 + 21 * i) > 1 Then
                    err_index(2) = err_index(2) + 1
                End If
                If resf(12 + 21 * i) > 1 Then
                    err_index(1) = err_index(1) + 1
                End If
                If resf(13 + 21 * i) > 1 Then
                    err_index(3) = err_index(3) + 1
                End If
                If resf(9 + 21 * i) * 100 < datf(36) Then
                    err_index(6) = err_index(6) + 1
                End If
            End If
        Next

        For i = 80 To 82
            If resf(i) > 1 Then
                err_index(1) = err_index(1) + 1
            End If
        Next

        For i = 83 To 84
            If resf(i) > 1 Then
                err_index(3) = err_index(3) + 1
            End If
        Next

        ' err_index(7) needs all three conditions: rows under about 0.1, a deflection above 0.01,
        ' and span / deflection under 250.
        If rows < 0.1001 And resf(63) > 0.01 And resf(64) < 250 Then
            err_index(7) = err_index(7) + 1
        End If

        If dati(18) = 0 Then
            err_index(4) = err_index(4) + 1
        End If

        ' Only dt, the derived forces in slots 4, 6 and 24, and the changes to dati reach the
        ' caller; everything else in datf stays local.
        For i = 0 To 2
            datf0(10 * i + 2) = datf(10 * i + 2)
        Next

        datf0(6) = t_to_kn(datf(6))
        datf0(4) = t_to_kn(datf(4))
        datf0(24) = t_to_kn(datf(24))

        ' The capacity sums are converted only now, after the design shear and α steps have used
        ' them in internal units; resf(21 * i + 20) is scaled by 0.1.
        For i = 0 To 2
            If ud(i) >= 0 Then
                For j = 0 To 1
                    resf(21 * i + 16 + j) = t_to_kn(resf(21 * i + 16 + j))
                Next
                resf(21 * i + 20) = 0.1 * resf(21 * i + 20)
            End If
        Next

        beam_150 = 1

    End Function
    ''' <summary>
    ''' Fills in main bar counts for a section whose first top count or first bottom count is not
    ''' positive. For each moment it solves the required steel pt * d * (s - a), taking the largest
    ''' across the first moment and, for b_act = 0, the two short-term moments. It stores Int(area /
    ''' per-bar value) + 1, at least 2, as the first-row count and sets the second row to 0. An area
    ''' of 7.3 with a per-bar value of 2.87 gives 3. Both layers are replaced, not only the missing
    ''' one.
    ''' </summary>
    Private Sub beam_151(ByRef datf() As Single, ByRef dati() As Integer, ByRef resf() As Single, opt() As Integer, ud() As Integer,
                         fc() As Single, ft() As Single)

        Dim ix, ret As Integer
        Dim d, pt As Single
        Dim rm(3, 2), s, r, a As Single

        For i = 0 To 2
            If dati(6 * i) > 0 And dati(6 * i + 2) > 0 Then

            ElseIf ud(i) >= 0 Then
                d = datf(10 * i)
                s = datf(10 * i + 1)
                a = datf(10 * i + 2)

                For j = 0 To 2
                    For k = 0 To 1
                        rm(j, k) = 0
                    Next
                Next

                r = 0
                ' pt = 100000 * |M| / (ft * (s - a) * 7/8) / (d * (s - a)), so pt * d * (s - a)
                ' below is the area needed.
                pt = 100000 * Math.Abs(datf(3 + 10 * i)) / (ft(0) * (s - a) * 7 / 8)
                pt = pt / (d * (s - a))

                If i <> 1 Then
                    If pt < 0.02 Then
                        ix = 1
                    Else
                        ix = 0
                    End If
                End If

                ' r is 0, so only the tension side ud(i) gets a requirement from the first moment;
                ' short-term case 1 loads layer 0 and case 2 loads layer 1.
                rm(0, ud(i)) = pt * d * (s - a)
                rm(0, (ud(i) + 1) Mod 2) = r * pt * d * (s - a)

                If b_act = 0 And ud(i) >= 0 Then

                    r = 0
                    pt = 100000 * Math.Abs(resf(21 * i)) / (ft(1) * (s - a) * 7 / 8)
                    pt = pt / (d * (s - a))

                    rm(1, 0) = pt * d * (s - a)
                    rm(1, 1) = r * pt * d * (s - a)

                    pt = 100000 * Math.Abs(resf(1 + 21 * i)) / (ft(1) * (s - a) * 7 / 8)
                    pt = pt / (d * (s - a))
                    rm(2, 0) = r * pt * d * (s - a)
                    rm(2, 1) = pt * d * (s - a)
                End If

                For j = 1 To 2
                    If ud(i) <> -2 Then
                        For k = 0 To 1
                            If rm(0, k) < rm(j, k) Then
                                rm(0, k) = rm(j, k)
                            End If
                        Next
                    End If
                Next

                For j = 0 To 1
                    If ud(i) >= 0 Then
                        ret = Int(rm(0, j) / bar_at(bar_use)) + 1
                        If ret < 2 Then ret = 2
                    Else
                        ret = 99
                    End If

                    dati(6 * i + 2 * j) = ret
                    dati(6 * i + 2 * j + 1) = 0
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Computes dt from table sizes: d1 = dt_s + 0.1 * (stirrup size + half the main size), and d2
    ''' = d1 + 0.1 * (gap + main size), where the gap is 1.5 * dc_b with a minimum of 31.25. dt is
    ''' the count-weighted mean of d1 and d2. With bar_use 3, bar_use_s 1, dt_s 4 and counts 4 and
    ''' 2: d1 = 6.45, d2 = 11.675, and dt = 49.15 / 6 ≈ 8.19.
    ''' </summary>
    Private Sub bar_dtf(n1 As Integer, n2 As Integer, ByRef dt As Single, ByRef d1 As Single, ByRef d2 As Single)
        Dim dc, dt_a As Single
        Dim dt_b(10), dc_b(10) As Integer

        dt_b(0) = 11 : dt_b(1) = 14 : dt_b(2) = 18 : dt_b(3) = 21 : dt_b(4) = 25 : dt_b(5) = 28
        dt_b(6) = 33 : dt_b(7) = 36 : dt_b(8) = 40 : dt_b(9) = 43 : dt_b(10) = 47
        dc_b(0) = 10 : dc_b(1) = 13 : dc_b(2) = 16 : dc_b(3) = 19 : dc_b(4) = 22 : dc_b(5) = 25
        dc_b(6) = 29 : dc_b(7) = 32 : dc_b(8) = 35 : dc_b(9) = 38 : dc_b(10) = 41

        If bar_use_s > 10 Then
            dt_a = hi_bar_data(bar_use_s - 10, 0)
        Else
            dt_a = dt_b(bar_use_s)
        End If

        d1 = dt_s + 0.1 * (dt_a + 0.5 * dt_b(bar_use))

        dc = 1.5 * dc_b(bar_use)
        If dc < 31.25 Then
            dc = 31.25
        End If

        d2 = d1 + 0.1 * (dc + dt_b(bar_use))

        ' With no second-row bars, dt is just d1, so a zero first-row count never reaches the
        ' divisor.
        If n2 > 0 Then
            dt = (n1 * d1 + n2 * d2) / (n1 + n2)
        Else
            dt = d1
        End If
    End Sub
    ''' <summary>
    ''' Derives the missing forces and sets ud and the short-term moments. For b_act = 0 it fills
    ''' datf(28) from the length, fills datf(6) from the end moments when it is zero, and sets
    ''' datf(4) and datf(24) from datf(7) and datf(27), subtracting datf(6) times datf(9) or
    ''' datf(29) when opt(4) = 0.
    ''' </summary>
    Private Sub beam_des(ByRef datf() As Single, ByRef dati() As Integer, ByRef resf() As Single, ByRef opt() As Integer,
                         ByRef ud() As Integer)
        Dim i, j As Integer
        Dim dum As Single

        If b_act = 0 Then
            If datf(27) < EP And datf(29) < EP Then
                datf(28) = datf(8) - 2 * datf(9)
            Else
                datf(28) = datf(8) - datf(9) - datf(29)
            End If
            If datf(28) < EP Then
                datf(28) = 0
            End If

            If datf(6) < EP And datf(8) > EP Then
                If datf(27) < EP Then
                    datf(6) = 2 * datf(7) / datf(8)
                Else
                    datf(6) = (datf(7) + datf(27)) / datf(8)
                End If

            End If

            If opt(4) = 0 Then
                datf(4) = Math.Abs(datf(7) - datf(6) * datf(9))
                datf(24) = Math.Abs(datf(27) - datf(6) * datf(29))
            Else
                datf(4) = Math.Abs(datf(7))
                datf(24) = Math.Abs(datf(27))
            End If

            datf(14) = Math.Abs(datf(17))
        End If

        '  雪荷重を別に考える場合（短期・長期の区別がある場合）
        For i = 0 To 2
            ' ud(i) picks the tension layer. It is 0 by default and when the section has no
            ' forces, and 1 for a positive centre moment or for an end moment below EP; every
            ' ud(i) ends as 0 or 1.
            ud(i) = 0
            If (Math.Abs(datf(3 + i * 10)) < EP And Math.Abs(datf(4 + i * 10)) < EP) Then
            ElseIf datf(3 + i * 10) > EP And i = 1 Then
                ud(i) = 1
            ElseIf datf(3 + i * 10) < EP And i <> 1 Then
                ud(i) = 1
            End If

            dum = datf(10 * i + 3)
            If opt(9) = 2 Then
                dum = dum - 0.35 * datf(38 + i)
            End If

            ' The short-term moment of each layer adds or subtracts datf(43) times the seismic
            ' moment, with the roles swapped at the centre, and negative results are cut to 0. An
            ' end with moment -10, factor 1 and seismic 30 gives 20 and 40.
            If b_act <> 1 Then
                If i <> 1 Then
                    resf(21 * i) = dum + datf(43) * datf(4 + i * 10)
                    resf(21 * i + 1) = datf(43) * datf(4 + i * 10) - dum
                Else
                    resf(21 * i + 1) = dum + datf(43) * datf(4 + i * 10)
                    resf(21 * i) = datf(43) * datf(4 + i * 10) - dum
                End If

                For j = 0 To 1
                    If resf(21 * i + j) < EP Then
                        resf(21 * i + j) = 0
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' With opt(5) = 0, recomputes dt for every section from both rows of its tension layer ud(i);
    ''' d1 and d2 return the last section's values.
    ''' </summary>
    Private Sub beam_dtf(ByRef datf() As Single, ByRef dati() As Integer, opt() As Integer, ud() As Integer,
                         ByRef d1 As Single, ByRef d2 As Single)
        Dim i As Integer
        Dim dt As Single
        Dim n1, n2 As Integer

        For i = 0 To 2
            If ud(i) >= 0 Then
                If (opt(5) = 0) Then
                    n1 = dati(6 * i + 2 * ud(i))
                    n2 = dati(6 * i + 2 * ud(i) + 1)
                    Call bar_dtf(n1, n2, dt, d1, d2)
                    datf(10 * i + 2) = dt
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Gives rm = 0.00001 * b * du * pt * ft * du * 7/8 with du = d - dt; dc, r, fc and c are not
    ''' read. With b 30, d 60, dt 7, pt 0.01 and ft 2000: du = 53, the area is 15.9, and rm ≈ 14.75.
    ''' </summary>
    Private Sub beam_rma(ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal dc As Single, ByVal pt As Single, ByVal r As Single, ByVal fc As Single, ByVal ft As Single, ByVal c As Single, ByRef rm As Single)
        Dim du, sa As Single

        du = d - dt
        sa = b * du * pt
        rm = 0.00001 * sa * ft * du * 7 / 8
    End Sub

    ''' <summary>
    ''' The allowable shear is 0.001 * b * (d - dt) * 0.875 * (alp * fs + 0.5 * ft * p), where p is
    ''' pw capped at pwmax, minus dy, and dropped to 0 below 0.001. For l_case 1 with bar_use_s
    ''' above 10, dy and pwmax are hi_bar_data columns 4 and 5 times 0.01; otherwise they are 0.002
    ''' and 0.012. pw 0.004 gives p = 0.002, while pw 0.0025 gives 0.0005 and therefore p = 0.
    ''' </summary>
    Private Sub beam_rqa(ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal fs As Single, ByVal ft As Single, ByVal alp As Single, ByVal pw As Single, ByVal l_case As Integer, ByRef rqa As Single)
        Dim dy, p, pwmax As Single

        If l_case = 1 And bar_use_s > 10 Then
            dy = 0.01 * hi_bar_data(bar_use_s - 10, 4)
            pwmax = 0.01 * hi_bar_data(bar_use_s - 10, 5)
        Else
            dy = 0.002
            pwmax = 0.012
        End If

        If pw > pwmax Then
            p = pwmax
        Else
            p = pw
        End If
        p = p - dy
        If p < 0.001 Then
            p = 0
        End If
        rqa = 0.001 * b * (d - dt) * 0.875 * (alp * fs + 0.5 * ft * p)
    End Sub
    ''' <summary>
    ''' Draws one page of records starting at pr_data_count and returns the record the next page
    ''' should start from, or 0 once all records up to counter are drawn. Rows fill pr_yn per
    ''' column; with pr_xn = 1 a full column ends the page, otherwise a second column (xn1 = 1) is
    ''' used first. With pr_yn 2, two columns and a start of 1, records 1 and 2 fill column 0, 3 and
    ''' 4 fill column 1, and the call returns 5.
    ''' </summary>
    Public Function beam_180(ByVal g As Graphics) As Integer

        Dim i As Integer
        Dim in_f(44) As Single, in_d(24) As Integer
        Dim out_f(89) As Single, out_d(9) As Integer
        Dim trs As String
        Dim js(2), kei_mat(10) As Integer
        Dim page_count, data_count, xn1, yn As Integer

        page_count = pr_page_count
        data_count = pr_data_count
        cur_x = origin_x
        cur_y = origin_y

        Call pr_page(g, page_count)

        xn1 = 0
        yn = 0
        For i = data_count To counter
            ' nPrn = 1 makes beam_ref read slot i directly, regardless of mode.
            If (beam_ref(in_f, in_d, out_f, out_d, js, trs, kei_mat, i, 1) > 0) Then
                Call beam_181(g, in_f, in_d, out_f, out_d, js, trs, kei_mat)
                yn = yn + 1
                If i < counter And yn = pr_yn Then
                    yn = 0
                    If pr_xn = 1 Or xn1 = 1 Then
                        Return (i + 1)
                    Else
                        xn1 = 1
                    End If
                End If
                Call pr_set_info(xn1, yn)
            Else
                Return (0)
            End If
        Next
        Return (0)
    End Function
    ''' <summary>
    ''' Prints one record as rows 0 to 18 inside an 80-character frame: title, materials, section
    ''' size and span, then columns at 20, 40 and 60 for the left, centre and right sections, with
    ''' ratios in parentheses. Values kept in internal units in resf (short-term moments, design
    ''' shears and snow results) go through t_to_kn first.
    ''' </summary>
    Private Sub beam_181(g As Graphics, datf() As Single, dati() As Integer, resf() As Single, opt() As Integer,
                         ud() As Integer, title As String, kei_mat() As Integer)

        Dim data_in(3), no As String
        Dim ix As Single
        Dim f As Font = New Font(pr_font_name, pr_font_size1)

        ' **** Title ****
        data_in(0) = Trim(title)
        pr_print1(g, f, 0, 2, data_in(0))

        ' **** fc & fs ****
        data_in(0) = "( ｺﾝｸﾘｰﾄ：" + get_concrete_name(datf(30), opt(6))

        data_in(1) = ", 主筋：" + bar_m_c(kei_mat(dati(18)))

        If dati(19) > 10 Then
            data_in(2) = "高強度筋"
        Else
            data_in(2) = bar_m_c(kei_mat(dati(19)))
        End If

        data_in(2) = ", ST：" + data_in(2) + " )"
        pr_print1(g, f, 0, 37, data_in(0) + data_in(1) + data_in(2))

        '
        '断面部材長
        '
        data_in(0) = "B x D = " + Format(10 * datf(0), "#####0") + " x " + Format(10 * datf(1), "#####0")
        data_in(1) = ", L = " + Format(1000 * datf(37), "######0")

        pr_print2(g, f, 1, 2, "断面, 部材長", 22, data_in(0) + data_in(1))

        '
        ' left spn center right
        '

        pr_print3(g, f, 2, 28, "左端", 48, "中央", 68, "右端")

        '
        ' 上下筋 data_input
        '
        For ix = 0 To 2
            ' Main bars print as first/second row counts plus size for the top layer, then the
            ' same for the bottom layer; a section with ud below 0 stays blank.
            If ud(ix) >= 0 Then
                data_in(ix) = num_bar(dati(ix * 6)) + "/" _
                            + num_bar(dati(ix * 6 + 1)) + "-" + bar_d_c(dati(18))
                data_in(ix) = data_in(ix) + "  " + num_bar(dati(ix * 6 + 2)) + "/" _
                            + num_bar(dati(ix * 6 + 3)) + "-" + bar_d_c(dati(18))
            Else
                data_in(ix) = ""
            End If
        Next
        pr_print5(g, f, 3, 2, "主筋", 7, "上  下", 21, data_in(0), 41, data_in(1), 61, data_in(2))

        '
        ' self resistance
        '
        For ix = 0 To 2
            If ud(ix) >= 0 Then
                If dati(19) > 10 Then
                    no = hi_bar_name(dati(19) - 10)
                Else
                    no = bar_d_c(dati(19))
                End If
                ' Stirrups print as count-size@spacing, followed by the ratio resf(21 * i + 9) as
                ' a percentage.
                data_in(ix) = Format(dati(ix * 6 + 4), "0") + "-" + no + "@" + Format(dati(ix * 6 + 5), "###")
                Call num_out_32(100 * resf(ix * 21 + 9), no)
                data_in(ix) = data_in(ix) + no + "%"
            Else
                data_in(ix) = ""
            End If
        Next

        pr_print5(g, f, 4, 2, "ST.", 7, "pw(%)", 21, data_in(0), 41, data_in(1), 61, data_in(2))

        For ix = 0 To 2
            data_in(ix) = Format(10 * datf(ix * 10 + 2), "#####0")
        Next
        pr_print4(g, f, 5, 2, "dt", 21, data_in(0), 41, data_in(1), 61, data_in(2))

        ' **** moment & force ****(C)
        '
        For ix = 0 To 2
            Call num_out_51(datf(ix * 10 + 3), data_in(ix))
            If ix <> 1 Then
                Call num_out_51(datf(ix * 10 + 5), no)
                data_in(ix) = data_in(ix) + " " + no
            End If
        Next

        pr_print5(g, f, 6, 2, "常時", 10, "M   Q", 20, data_in(0), 40, data_in(1), 60, data_in(2))

        '
        ' **** moment & force ****(H)
        '
        For ix = 0 To 2
            If ix <> 1 Then
                Call num_out_51(datf(ix * 10 + 4), data_in(ix))
                Call num_out_51(datf(6), no)
                data_in(ix) = data_in(ix) + " " + no
            Else
                data_in(ix) = ""
            End If
        Next

        pr_print5(g, f, 7, 2, "地震時", 10, "M   Q", 20, data_in(0), 40, data_in(1), 60, data_in(2))

        '
        ' **** moment & force ****(雪)
        '
        For ix = 0 To 2
            If opt(9) > 0 Then
                Call num_out_51(datf(38 + ix), data_in(ix))
                If ix = 0 Then
                    Call num_out_51(datf(41), no)
                    data_in(ix) = data_in(ix) + " " + no
                ElseIf ix = 2 Then
                    Call num_out_51(datf(42), no)
                    data_in(ix) = data_in(ix) + " " + no
                End If
            Else
                data_in(ix) = ""
            End If
        Next

        pr_print5(g, f, 8, 2, "積雪時", 10, "M   Q", 20, data_in(0), 40, data_in(1), 60, data_in(2))

        '
        ' **** moment & force ****(Y)
        '
        For ix = 0 To 2
            Call num_out_51(datf(ix * 10 + 3), data_in(ix))
            If ix <> 1 Then
                Call num_out_51(datf(ix * 10 + 5), no)
                data_in(ix) = data_in(ix) + " " + no
            End If
        Next
        pr_print5(g, f, 9, 2, "長期", 10, "Md  Qd", 20, data_in(0), 40, data_in(1), 60, data_in(2))

        '
        ' **** kentei_hi_h(C)
        '
        For ix = 0 To 2
            data_in(ix) = " " + num_kentei(resf(ix * 21 + 6))
            If ix <> 1 Then
                data_in(ix) = data_in(ix) + " " + num_kentei(resf(ix * 21 + 12))
            End If
        Next
        pr_print4(g, f, 10, 9, "(検定比)", 20, data_in(0), 40, data_in(1), 60, data_in(2))

        '
        ' **** kentei_hi_h(H)
        '
        For ix = 0 To 2
            If ix <> 1 Then
                Call num_out_51(t_to_kn(resf(ix * 21)), data_in(ix))
                ' An empty first value is padded to seven spaces so the second value keeps its
                ' column.
                If data_in(ix) = "" Then
                    data_in(ix) = "       "
                End If
                Call num_out_51(t_to_kn(resf(ix * 21 + 1)), no)
                data_in(ix) = data_in(ix) + " " + no
            Else
                data_in(ix) = ""
            End If
        Next
        pr_print5(g, f, 11, 2, "短期", 10, "Md 上 下", 20, data_in(0), 40, data_in(1), 60, data_in(2))
        For ix = 0 To 2
            If ix <> 1 Then
                data_in(ix) = " " + num_kentei(resf(ix * 21 + 7))
                data_in(ix) = data_in(ix) + " " + num_kentei(resf(ix * 21 + 8))
            Else
                data_in(ix) = ""
            End If
        Next
        pr_print5(g, f, 12, 2, "地震時", 9, "(検定比)", 20, data_in(0), 40, data_in(1), 60, data_in(2))

        ' **** kentei_hi_h(Q)
        '
        For ix = 0 To 2
            If ix <> 1 Then
                Call num_out_51(t_to_kn(resf(ix * 21 + 19)), data_in(ix))
                ' α is appended only when the design shear printed something.
                If data_in(ix) <> "" Then
                    Call num_out_42(resf(ix * 21 + 15), no)
                    data_in(ix) = data_in(ix) + " " + no
                End If
            Else
                data_in(ix) = ""
            End If
        Next
        pr_print4(g, f, 13, 10, "Qd  α", 20, data_in(0), 40, data_in(1), 60, data_in(2))
        For ix = 0 To 2
            If ix <> 1 Then
                data_in(ix) = " " + num_kentei(resf(ix * 21 + 13))
            Else
                data_in(ix) = ""
            End If
        Next
        pr_print4(g, f, 14, 9, "(検定比)", 20, data_in(0), 40, data_in(1), 60, data_in(2))

        '
        ' **** kentei_hi_sb(H)
        '
        For ix = 0 To 2
            If opt(9) > 0 Then
                Call num_out_51(t_to_kn(resf(85 + ix)), data_in(ix))
                If ix = 0 Then
                    Call num_out_51(t_to_kn(resf(88)), no)
                    data_in(ix) = data_in(ix) + " " + no
                ElseIf ix = 2 Then
                    Call num_out_51(t_to_kn(resf(89)), no)
                    data_in(ix) = data_in(ix) + " " + no
                End If
            Else
                data_in(ix) = ""
            End If
        Next

        pr_print5(g, f, 15, 2, "短期", 10, "Md  Qd", 20, data_in(0), 40, data_in(1), 60, data_in(2))
        '
        ' **** kentei_ratio_sb(單)
        '
        For ix = 0 To 2
            If opt(9) > 0 Then
                data_in(ix) = " " + num_kentei(resf(80 + ix))
                If ix = 0 Then
                    data_in(ix) = data_in(ix) + " " + num_kentei(resf(83))
                ElseIf ix = 2 Then
                    data_in(ix) = data_in(ix) + " " + num_kentei(resf(84))
                End If
            Else
                data_in(ix) = ""
            End If
        Next

        pr_print5(g, f, 16, 2, "積雪時", 9, "(検定比)", 20, data_in(0), 40, data_in(1), 60, data_in(2))

        data_in(0) = "積雪の考慮："
        If opt(9) = 0 Then
            data_in(0) = data_in(0) + "なし "
        ElseIf opt(9) = 1 Then
            data_in(0) = data_in(0) + "一般区域 "
        Else
            data_in(0) = data_in(0) + "多雪区域 "
        End If
        data_in(1) = ", 建物の偏心を考慮した地震時応力の補正係数：" + Format(datf(43), "###0.00")
        pr_print1(g, f, 17, 2, data_in(0) + data_in(1))

        '
        ' **** delta_max
        '
        data_in(0) = "最大変位量(mm)：" + Format(10 * resf(63), "###0.00")

        ' The 1/n ratio is shown only for deflections above 0.01, the same threshold the
        ' err_index(7) check uses.
        If resf(63) > 0.01 Then
            data_in(0) = data_in(0) + " (1/" + CStr(CInt(resf(64))) + ")"
        End If

        pr_print1(g, f, 18, 2, data_in(0))

        ' Draws the frame, horizontal rules between the row groups, and vertical rules at columns
        ' 20, 40 and 60 from row 2 down to row 17.
        pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)

        For ix = 3 To 8
            pr_line(g, 0, ix * (line_h), 80 * (chrx), ix * (line_h), 0, 1)
        Next
        pr_line(g, 0, 9 * (line_h), 80 * (chrx), 9 * (line_h), 0, 1)
        pr_line(g, 0, 11 * (line_h), 80 * (chrx), 11 * (line_h), 0, 1)
        pr_line(g, 0, 15 * (line_h), 80 * (chrx), 15 * (line_h), 0, 1)
        pr_line(g, 0, 17 * (line_h), 80 * (chrx), 17 * (line_h), 0, 1)

        pr_line(g, 20 * (chrx), 2 * (line_h), 80 * (chrx), 2 * (line_h), 0, 1)
        pr_line(g, 20 * (chrx), (line_h), 20 * (chrx), (17 * line_h), 0, 1)
        pr_line(g, 40 * (chrx), 2 * (line_h), 40 * (chrx), (17 * line_h), 0, 1)
        pr_line(g, 60 * (chrx), 2 * (line_h), 60 * (chrx), (17 * line_h), 0, 1)
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Formats a bar count as plain digits for the main-bar strings.
    ''' </summary>
    Private Function num_bar(ByVal n As Integer) As String

        If n < 10 Then
            num_bar = Format(n, "0")
        Else
            num_bar = Format(n, "00")
        End If

    End Function

    ''' <summary>
    ''' Wraps num_out_22's text in parentheses and shows ( 0.00) when that text is empty.
    ''' </summary>
    Private Function num_kentei(ByVal s As Single) As String
        Dim t, t1 As String

        Call num_out_22(s, t)

        If t = "" Then
            t = " 0.00"
        End If
        t1 = "(" + t + ")"
        Return (t1)
    End Function
    ''' <summary>
    ''' Increments k in place through ByRef and returns the new value.
    ''' </summary>
    Private Function pp(ByRef k As Single) As Single
        k = k + 1
        pp = k
    End Function


End Module
