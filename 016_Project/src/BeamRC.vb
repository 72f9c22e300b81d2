''' <summary>
''' Reads beam–column joint data from a text export, checks each joint's shear strength against its
''' design shear, stores one fixed-size binary record per joint in a work file, and prints those
''' records. Main fills the lookup tables in ext_def, then, depending on calc_stat, imports the text
''' file, reopens an existing work file, or does both, and shows frmMain. panel_import parses each
''' joint into the datf/dati arrays and hands them to panel_170, which runs the check in panel_150
''' and writes the record. panel_ref reads a record back in the same field order, and
''' panel_180/panel_181 lay out printed pages from it. The module-level tables and the globals
''' memb_index, err_index, dt_s, bar_use, bar_use_s, con_use and con_mat are shared state that
''' callers set before calling the helpers that read them.
''' </summary>
Module BeamRC
    '
    Public Const MAX_RESF As Integer = 10
    Public Const MAX_DATF As Integer = 24
    Public Const MAX_DATI As Integer = 19
    '
    Public Const Dn As Integer = 29
    ''' <summary>
    ''' Dn, Sn and Rn are used as upper bounds of 29, so datf, dati and resf each hold 30 entries
    ''' and each record stores 30 of each.
    ''' </summary>
    Public Const Sn As Integer = 29
    Public Const Rn As Integer = 29
    Public Const MAX_TYPE As Integer = 9
    '
    Public Const BEAM_L As Integer = 0
    Public Const BEAM_R As Integer = 1
    Public Const COL_B As Integer = 2
    Public Const COL_T As Integer = 3
    '
    Public Const DATA_BYTE As Integer = 380
    ''' <summary>
    ''' Below this threshold a Single counts as zero in the input checks of panel_150 and panel_181.
    ''' </summary>
    Public Const EP As Single = 0.001
    '
    Public bar_ft(5, 2) As Single
    ''' <summary>
    ''' bar_at, bar_d_c, gbar and ybar share one index: 0 to 10 are the D-series sizes and 11 to 21
    ''' the R-series. Code adds an offset of 11 (nret or mem_diff) when a bar_maru switch selects
    ''' the R-series.
    ''' </summary>
    Public bar_at(21) As Single
    Public bar_m_c(5) As String
    Public bar_d_c(21) As String
    Public gbar(21) As Integer
    Public ybar(21) As Integer
    ''' <summary>
    ''' There are nine joint types by four members, and a 1 means that member is present. dati(0)
    ''' selects the row, which panel_import finds by matching the four presence flags read from the
    ''' file.
    ''' </summary>
    Public type_ind(8, 3) As Integer
    ''' <summary>
    ''' panel_import sets this per joint, panel_170 writes it into the record, and panel_ref refills
    ''' it.
    ''' </summary>
    Public memb_index(4) As Integer
    ''' <summary>
    ''' panel_150 clears this at its start. Slot 0 counts an allowable-strength shortfall and slot 1
    ''' an ultimate-strength shortfall for the joint just checked.
    ''' </summary>
    Public err_index(9) As Integer
    '
    Public bar_use As Integer
    Public bar_use_s As Integer
    '
    Public import As Integer
    '
    Public dt_s As Single
    '
    Public n_qd As Single
    Public b_act As Integer
    '
    Public con_use As Single
    Public con_mat As Integer
    Public con_g As Single
    '
    Sub Main()
        Dim strErr As String
        Dim retV As Integer
        '
        retV = set_env()
        If retV < 0 Then
            MsgBox("ファイル情報に誤りがあります " & "(" & retV & ") ", MsgBoxStyle.Critical, "致命的エラー")
            Application.Exit()
            Exit Sub
        End If
        '
        Call ext_def()
        '
        If calc_stat = 0 Then
            ' calc_stat 0 imports into the work file without showing a window. The work file is
            ' always file number 1, which panel_170 and panel_ref address through ff = 1, and the
            ' datsize used for the padding comes from ext_def.
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            ' The imported count replaces counter; panel_import returns how many joints it read,
            ' whether or not each one was written.
            counter = panel_import()
        ElseIf calc_stat = 1 Then
            ' calc_stat 1 only opens the existing work file, and quits at once if another process
            ' with the same name is already running.
            strErr = System.Diagnostics.Process.GetCurrentProcess.ProcessName
            If System.Diagnostics.Process.GetProcessesByName(strErr).Length > 1 Then
                Application.Exit()
                Exit Sub
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
        ElseIf calc_stat = 2 Then
            ' calc_stat 2 uses fixed paths and deletes any old work file, so the import starts
            ' from an empty file.
            FilExp = "c:\temp\ble47725-1.txt"
            FilWrk = "c:\temp\panel0.wrk"
            If System.IO.File.Exists(FilWrk) Then
                System.IO.File.Delete(FilWrk)
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            counter = panel_import()
        ElseIf calc_stat = 3 Then
            FilWrk = "c:\temp\panel0.wrk"
            ' calc_stat 3 reuses the fixed work file as it is. For example, a 759-byte file gives
            ' (759 + 10) \ 380 = 2 records.
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The +10 lets a file a few bytes short of whole records still count each one.
            counter = (FileLen(FilWrk) + 10) \ datsize
        End If
        '
        If calc_stat > 0 Then
            ' Only a calc_stat above 0 shows the window. Application.Run returns when frmMain
            ' closes, and only then is file 1 closed.
            Application.EnableVisualStyles()
            Application.DoEvents()
            Application.Run(New frmMain)
        End If
        '
        FileClose(1)
        '
        If calc_stat = 1 Then
            ' With calc_stat 1 the work file is deleted once the window has closed.
            System.IO.File.Delete(FilWrk)
        End If
        '
    End Sub
    '
    Private Sub ext_def()
        '
        bar_m_c(0) = "SD295"
        ' The grade names are indexed like the rows of bar_ft, so panel_181 prints the name for
        ' the same index that get_bar_ft uses as the strength row.
        bar_m_c(1) = "SD345"
        bar_m_c(2) = "SD390"
        bar_m_c(3) = "SD490"
        bar_m_c(4) = "SR235" : bar_m_c(5) = "SR295"
        '
        bar_ft(0, 0) = 2000 : bar_ft(0, 1) = 3000
        ' Only rows 0 to 2 are set here; panel_150 passes the table to set_bar_ft1 each time
        ' before any lookup.
        bar_ft(1, 0) = 2200 : bar_ft(1, 1) = 3500
        bar_ft(2, 0) = 2200 : bar_ft(2, 1) = 4000
        '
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
        '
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
        '
        bar_at(0) = 0.71 : bar_at(1) = 1.27 : bar_at(2) = 1.99
        ' This is the area per bar, indexed like bar_d_c; panel_150 multiplies it by a bar count
        ' and a strength and divides by 100.
        bar_at(3) = 2.87 : bar_at(4) = 3.87 : bar_at(5) = 5.07
        bar_at(6) = 6.42 : bar_at(7) = 7.94 : bar_at(8) = 9.57
        bar_at(9) = 11.4 : bar_at(10) = 13.4
        '
        bar_at(11) = 0.64 : bar_at(12) = 1.33
        bar_at(13) = 2.01 : bar_at(14) = 2.84 : bar_at(15) = 3.8
        bar_at(16) = 4.91 : bar_at(17) = 6.16 : bar_at(18) = 8.04
        bar_at(19) = 9.62 : bar_at(20) = 11.34 : bar_at(21) = 13.2
        '
        gbar(0) = 11 : gbar(1) = 14 : gbar(2) = 18 : gbar(3) = 21
        ' gbar and ybar are the per-size values that bar_dtf sums: gbar enters both the
        ' first-layer distance and the layer spacing, while ybar enters only the spacing.
        gbar(4) = 25 : gbar(5) = 28 : gbar(6) = 33 : gbar(7) = 36
        gbar(8) = 40 : gbar(9) = 43 : gbar(10) = 47
        gbar(11) = 9 : gbar(12) = 13 : gbar(13) = 16 : gbar(14) = 19
        gbar(15) = 22 : gbar(16) = 25 : gbar(17) = 28 : gbar(18) = 32
        gbar(19) = 35 : gbar(20) = 38 : gbar(21) = 41
        '
        ybar(0) = 10 : ybar(1) = 13 : ybar(2) = 16 : ybar(3) = 19
        ybar(4) = 22 : ybar(5) = 25 : ybar(6) = 29 : ybar(7) = 32
        ybar(8) = 35 : ybar(9) = 38 : ybar(10) = 41
        ybar(11) = 9 : ybar(12) = 13 : ybar(13) = 16 : ybar(14) = 19
        ybar(15) = 22 : ybar(16) = 25 : ybar(17) = 28 : ybar(18) = 32
        ybar(19) = 35 : ybar(20) = 38 : ybar(21) = 41
        '
        type_ind(0, 0) = 1 : type_ind(0, 1) = 1
        ' Row 0 has all four members. Rows 1 to 4 each drop one member, in the order left beam,
        ' right beam, lower column, upper column. Rows 5 to 8 each drop one beam and one column.
        ' panel_181 prints a matching box-drawing symbol for each row.
        type_ind(0, 2) = 1 : type_ind(0, 3) = 1
        type_ind(1, 0) = 0 : type_ind(1, 1) = 1
        type_ind(1, 2) = 1 : type_ind(1, 3) = 1
        type_ind(2, 0) = 1 : type_ind(2, 1) = 0
        type_ind(2, 2) = 1 : type_ind(2, 3) = 1
        type_ind(3, 0) = 1 : type_ind(3, 1) = 1
        type_ind(3, 2) = 0 : type_ind(3, 3) = 1
        type_ind(4, 0) = 1 : type_ind(4, 1) = 1
        type_ind(4, 2) = 1 : type_ind(4, 3) = 0
        type_ind(5, 0) = 0 : type_ind(5, 1) = 1
        type_ind(5, 2) = 1 : type_ind(5, 3) = 0
        type_ind(6, 0) = 1 : type_ind(6, 1) = 0
        type_ind(6, 2) = 1 : type_ind(6, 3) = 0
        type_ind(7, 0) = 0 : type_ind(7, 1) = 1
        type_ind(7, 2) = 0 : type_ind(7, 3) = 1
        type_ind(8, 0) = 1 : type_ind(8, 1) = 0
        type_ind(8, 2) = 0 : type_ind(8, 3) = 1
        '
        datsize = DATA_BYTE
        ' datsize sets the record stride for every read and write; pr_xw and pr_yw size the box
        ' panel_181 draws around each printed joint.
        pr_xw = 90
        pr_yw = 16

    End Sub
    '
    Private Function panel_import() As Integer
        Dim buf, buf1, buf2, buf3 As String
        Dim li As Integer
        ' datf and dati are reused for every joint, so any slot a joint does not set keeps the
        ' value the previous joint left there.
        Dim datf(Dn) As Single
        Dim dati(Dn) As Integer
        Dim val() As Single
        Dim icol() As Integer
        Dim s_offset As Integer
        Dim btyp() As Integer
        Dim i, j, n As Integer
        Dim q_sl_mu As Single
        Dim n1, n2 As Integer
        Dim resf(Rn) As Single
        Dim title As String
        '
        ReDim icol(10)
        ' icol receives the 11 material indexes from the file header, and panel_170 stores them
        ' with every record as kei_mat.
        ReDim btyp(3)
        ' val holds up to 20 parsed numbers; the widest lines use indexes 0 to 19.
        ReDim val(19)
        '
        For i = 0 To Dn
            datf(i) = 0
        Next i
        ' datf(22) is 1 for every imported joint. panel_150 rejects values below 0.99 and
        ' multiplies the beam-based design shear by this factor.
        datf(22) = 1
        For i = 0 To Dn
            dati(i) = 0
        Next i
        For i = 0 To Rn
            resf(i) = 0
        Next i
        '
        FileOpen(2, FilExp, OpenMode.Input)
        ' The first line is a header, parsed once. Every joint after it takes seven lines: a
        ' title, two lines of joint-level values, then one line each for the left beam, right
        ' beam, lower column and upper column.
        buf = LineInput(2)
        Call get_kei_mat(buf, icol)
        '
        import = 1
        li = 0
        ' Each pass consumes exactly seven lines, so the file is expected to hold whole joints
        ' after the header.
        Do While EOF(2) = False
            title = LineInput(2)
            buf = LineInput(2)
            Call txt_to_val(buf, val, j, 8)
            For i = 0 To 4
                memb_index(i) = val(i) + 0.1
            Next i
            '
            n = val(5) + 0.1
            ' A count above 1 sets dati(16), which makes panel_150 use φ = 1 instead of 0.85 in
            ' the ultimate check.
            If n > 1 Then
                dati(16) = 1 'bmr_diff
            Else
                dati(16) = 0 'bmr_diff
            End If
            ' dati(24) = 1 turns on the ultimate-strength check in panel_150 and its printed
            ' lines. dati(28) = 1 makes the QL + n·QE formula supply the design shear instead of
            ' the beam-yield one.
            dati(24) = val(6) + 0.1 'original_flag
            dati(28) = val(7) + 0.1 'Q_pc_flag
            datf(28) = val(8) 'pc_coe
            '
            buf = LineInput(2)
            ' The second joint line holds the four member presence flags, the slab offset, the
            ' concrete strength, the Fc/Lc switch and the load values.
            Call txt_to_val(buf, val, j, 9)
            For i = 0 To 3
                btyp(i) = val(i) + 0.1
            Next i
            '
            For i = 0 To 8
                ' The four flags are matched against the rows of type_ind. If no row matches,
                ' dati(0) keeps its previous value (0 for the first joint).
                If type_ind(i, 0) = btyp(0) And type_ind(i, 1) = btyp(1) And type_ind(i, 2) = btyp(2) And type_ind(i, 3) = btyp(3) Then
                    dati(0) = i
                    Exit For
                End If
            Next i
            '
            s_offset = val(4) + 0.1 'slab_offset
            datf(23) = val(5) 'fc
            dati(29) = val(6) + 0.1 'lc_flag
            q_sl_mu = val(7) 'QL/Mu
            datf(27) = val(8) 'QE
            ' datf(26) keeps q_sl_mu as read; panel_150 uses it as dt_s for column bars, and
            ' datf(24)/datf(25) fall back to it when a beam line gives no value of its own.
            datf(26) = q_sl_mu
            datf(29) = val(9) 'n    for pc_board
            dati(27) = 0
            ' dati(27) sends the ultimate check down the column-based branch. It is set only when
            ' that check is on and the type is 3 or 4, where one column is missing.
            If dati(24) = 1 Then
                If dati(0) = 3 Or dati(0) = 4 Then
                    dati(27) = 1 'flag
                End If
            End If
            '
            buf = LineInput(2)
            buf1 = LineInput(2)
            buf2 = LineInput(2)
            buf3 = LineInput(2)
            '
            For i = 13 To 20
                datf(i) = 0
            Next i
            '
            If btyp(0) > 0 Then
                Call txt_to_val(buf, val, j, 18)
                datf(13) = 0.01 * val(15) 'dj/l
                datf(14) = 0.01 * val(18) 'dj/l up
                If datf(14) < 0.1 Then
                    datf(14) = datf(13)
                End If
                datf(BEAM_L) = 10 * val(BEAM_L) 'width
                datf(1) = 10 * val(BEAM_R) 'depth
                dati(9) = val(2) + 0.1 'bar_m
                dati(22) = val(3) + 0.1 'bar_s
                ' val(14) chooses which pair of fields holds the top and bottom bar counts: 0 uses
                ' 8 and 9, and 1 uses 4 and 5. Larger values use 4 and 5 only when there is no
                ' right beam.
                n = val(14) + 0.1 'bar_taiyou_input
                If n = 0 Then
                    n1 = 8 : n2 = 9 'ss,sl
                ElseIf n = 1 Then '一段配筋 : main
                    n1 = 4 : n2 = 5
                ElseIf btyp(1) = 0 Then
                    n1 = 4 : n2 = 5 'ss,sl
                Else
                    n1 = 8 : n2 = 9
                End If
                ' Each count field packs two numbers as hundreds and remainder, so 403 gives 4 in
                ' dati(1) and 3 in dati(18). panel_150 adds them as the total bar count, and
                ' bar_dtf weights them as two groups.
                n1 = val(n1) + 0.1
                n2 = val(n2) + 0.1
                dati(1) = n1 \ 100 'nt1
                dati(18) = n1 Mod 100 'nt2
                dati(2) = n2 \ 100 'nb1
                dati(19) = n2 Mod 100 'nb2
                '
                If val(13) < 0.1 Then
                    datf(24) = q_sl_mu
                Else
                    datf(24) = val(13)
                End If
                ' dati(3) and dati(10) are the slab bar count and size; a count of 0 leaves slab
                ' bars out of both the strength and the printout.
                dati(3) = val(16) + 0.1
                dati(10) = val(17) + 0.1
            End If
            '
            If btyp(1) > 0 Then
                ' The right beam follows the same layout into the right-beam slots. Here the
                ' counts come from fields 4 and 5 when val(14) is below 2 or there is no left
                ' beam.
                Call txt_to_val(buf1, val, j, 18)
                datf(15) = 0.01 * val(15) 'dj/l
                datf(16) = 0.01 * val(18) 'dj/l up
                If datf(16) < 0.1 Then
                    datf(16) = datf(15)
                End If
                datf(3) = 10 * val(BEAM_L) 'width
                datf(4) = 10 * val(BEAM_R) 'depth
                dati(11) = val(2) + 0.1 'bar_m
                dati(23) = val(3) + 0.1 'bar_s
                n = val(14) + 0.1
                If n < 2 Then
                    n1 = 4 : n2 = 5
                ElseIf btyp(0) = 0 Then
                    n1 = 4 : n2 = 5
                Else
                    n1 = 8 : n2 = 9
                End If
                n1 = val(n1) + 0.1
                n2 = val(n2) + 0.1
                dati(4) = n1 \ 100 'nt1
                dati(20) = n1 Mod 100 'nt2
                dati(5) = n2 \ 100 'nb1
                dati(21) = n2 Mod 100 'nb2
                '
                If val(13) < 0.1 Then
                    datf(25) = q_sl_mu
                Else
                    datf(25) = val(13)
                End If
                dati(6) = val(16) + 0.1
                dati(12) = val(17) + 0.1
            End If
            '
            If btyp(2) > 0 Then
                ' For the lower column, val(0) = 0 means a rectangular section, where s_offset
                ' picks the width from val(1) or val(2) and the bar count from val(9) or val(10).
                ' Otherwise width stays 0 and val(1) is the diameter of a round section.
                Call txt_to_val(buf2, val, j, 19)
                dati(13) = val(7) + 0.1 'bar_mum
                dati(25) = val(8) + 0.1 'bar_mum sline
                n = val(0) + 0.1
                If n = 0 Then
                    If s_offset = 0 Then
                        n1 = 2 : n2 = 1 : dati(7) = val(9) + 0.1
                    Else
                        n1 = 1 : n2 = 2 : dati(7) = val(10) + 0.1
                    End If
                    datf(6) = 10 * val(n1) : datf(7) = 10 * val(n2) 'ds1,ds2
                Else
                    datf(6) = 0
                    datf(7) = 10 * val(BEAM_R)
                    dati(7) = val(11) + 0.1
                End If
                '
                datf(17) = 0.01 * val(18)
                datf(18) = 0.01 * val(19)
                If datf(18) < 0.1 Then
                    datf(18) = datf(17)
                End If
            End If
            '
            If btyp(3) > 0 Then
                ' The upper column mirrors the lower one, taking its bar count from val(12),
                ' val(13) or val(14).
                Call txt_to_val(buf3, val, j, 19)
                dati(14) = val(7) + 0.1
                dati(26) = val(8) + 0.1
                n = val(0) + 0.1
                If n = 0 Then
                    If s_offset = 0 Then
                        n1 = 2 : n2 = 1 : dati(8) = val(12) + 0.1
                    Else
                        n1 = 1 : n2 = 2 : dati(8) = val(13) + 0.1
                    End If
                    datf(9) = 10 * val(n1) : datf(10) = 10 * val(n2)
                Else
                    datf(9) = 0
                    datf(10) = 10 * val(BEAM_R)
                    dati(8) = val(14) + 0.1
                End If
                datf(19) = 0.01 * val(18)
                datf(20) = 0.01 * val(19)
                If datf(20) < 0.1 Then
                    datf(20) = datf(19)
                End If
            End If
            ' li is the joint's 1-based position and becomes its record number. It advances even
            ' when panel_170 rejects the joint, so numbering follows the order in the file.
            li = li + 1
            n = panel_170(datf, dati, resf, title, icol, li)
        Loop
        '
        FileClose(2)
        ' The count returned covers every joint read, including those panel_150 rejected.
        import = 0
        '
        panel_import = li
        '
    End Function
    '
    Public Function panel_170(ByVal datf As Single(), ByVal dati As Integer(), ByVal resf As Single(), ByVal title As String, ByVal kei_mat As Integer(), ByVal n As Integer) As Integer
        '
        Dim m As Integer = 3
        Dim bsize As Integer = DATA_BYTE
        Dim ff As Integer = 1
        Dim len_b As Byte = 0
        Dim line_len As Integer = 0
        Dim dno As Integer
        Dim imem As Short
        Dim ret, stat As Integer
        Dim i As Integer
        '
        ret = panel_150(datf, dati, resf, kei_mat)
        If ret = 0 Then
            panel_170 = 0
            Exit Function
        End If
        ' With mode 0, joint n goes to slot n; for example, n = 3 starts at byte 2 * 380 + 1 =
        ' 761. Otherwise the slot number comes from ng_index(n).
        If mode = 0 Then
            line_len = (n - 1) * datsize + 1
        Else
            line_len = (ng_index(n) - 1) * datsize + 1
        End If
        ' The fields after title_fil are written at the current file position, so their order and
        ' types must match panel_ref exactly.
        Call title_fil(title, 0, line_len)
        ' Every integer field is written as a 2-byte Short, so a value outside the Short range
        ' cannot be converted.
        For i = 0 To 4
            imem = memb_index(i)
            FilePut(ff, imem)
        Next i
        For i = 0 To 9
            imem = err_index(i)
            FilePut(ff, imem)
        Next i
        For i = 0 To Dn
            FilePut(ff, datf(i))
        Next i
        For i = 0 To Dn
            imem = dati(i)
            FilePut(ff, imem)
        Next i
        For i = 0 To Sn
            FilePut(ff, resf(i))
        Next i
        For i = 0 To 10
            imem = kei_mat(i)
            FilePut(ff, imem)
        Next i
        ' Six padding bytes end the written fields.
        For i = 1 To 6
            FilePut(ff, len_b) 'dummy
        Next i
        panel_170 = 1
        '
    End Function
    '
    Public Function panel_ref(ByRef datf As Single(), ByRef dati As Integer(), ByRef resf As Single(), ByRef title As String, ByRef kei_mat As Integer(), ByVal n As Integer, Optional ByVal nPrn As Integer = 0) As Integer
        '
        Dim m As Integer = 2
        Dim bsize As Integer = DATA_BYTE
        Dim ff As Integer = 1
        Dim len_b As Byte
        Dim line_len As Integer
        Dim dno As Integer
        Dim imem As Short
        Dim ii As Integer
        Dim i As Integer
        Dim ret, stat As Integer
        '
        If mode = 0 Or nPrn = 1 Then
            line_len = (n - 1) * datsize + 1
        Else
            line_len = (ng_index(n) - 1) * datsize + 1
        End If
        ' Fields are read back in exactly panel_170's order; Shorts are widened into the Integer
        ' arrays, and the shared memb_index and err_index are refilled.
        Call title_fil(title, 1, line_len)
        For i = 0 To 4
            FileGet(ff, imem)
            memb_index(i) = imem
        Next i
        For i = 0 To 9
            FileGet(ff, imem)
            err_index(i) = imem
        Next i
        For i = 0 To Dn
            FileGet(ff, datf(i))
        Next i
        For i = 0 To Dn
            FileGet(ff, imem)
            dati(i) = imem
        Next i
        For i = 0 To Sn
            FileGet(ff, resf(i))
        Next i
        For i = 0 To 10
            FileGet(ff, imem)
            kei_mat(i) = imem
        Next i
        For i = 1 To 6
            FileGet(ff, len_b)
        Next i
        panel_ref = 1
        '
    End Function
    '
    Public Function panel_150(ByRef datf0 As Single(), ByRef dati As Integer(), ByRef resf As Single(), ByVal kei_mat As Integer()) As Integer
        '
        Dim datf(29) As Single
        Dim g_typ, nret As Integer
        Dim pc(3), qc(3) As Single
        Dim err_flag As Integer
        Dim i, j As Integer
        Dim h_d_min, h_d_max, dtf_c As Single
        Dim a_b, b_j, dtf1 As Single
        Dim h_c(1) As Single
        '
        For i = 0 To 9
            ' err_index is cleared on each call, so after a check it reflects only this joint.
            err_index(i) = 0
        Next i
        ' Setting datf0(21) changes the caller's array. This 0.75 factor is applied to the column
        ' depth when only one beam is present.
        datf0(21) = 0.75
        For i = 0 To 29
            ' The method works on a copy, so the scaling below does not reach the array panel_170
            ' writes; slots 0 to 11 were stored times 10 and are brought back here.
            datf(i) = datf0(i)
        Next i
        '
        For i = 0 To 11
            datf(i) = 0.1 * datf(i)
        Next i
        For i = 0 To 29
            resf(i) = 0
        Next i
        '
        g_typ = dati(0) Mod 9
        ' Mod 9 keeps g_typ within the nine type_ind rows. A later failing check overwrites
        ' err_flag, so the last failure decides the message.
        err_flag = 0
        If type_ind(g_typ, 0) > 0 Then
            If datf(0) < EP Or datf(1) < EP Then
                err_flag = 1
            ElseIf dati(1) = 0 Or dati(2) = 0 Then
                err_flag = 2
            End If
        End If
        If type_ind(g_typ, 1) > 0 Then
            If datf(3) < EP Or datf(4) < EP Then
                err_flag = 1
            ElseIf dati(4) = 0 Or dati(5) = 0 Then
                err_flag = 2
            End If
        End If
        '
        If type_ind(g_typ, 2) > 0 Then
            ' A column needs a width or a diameter. When only the diameter is given, width and
            ' depth both become the side of a square of equal area; for example, diameter 60 gives
            ' sqrt(3.14159 * 30 * 30) ≈ 53.2.
            If datf(6) < EP And datf(7) < EP Then
                err_flag = 3
            ElseIf datf(6) < EP Then
                dtf_c = datf(7) / 2
                datf(6) = Math.Sqrt(3.14159 * dtf_c * dtf_c)
                datf(7) = datf(6)
            End If
        End If
        If type_ind(g_typ, 3) > 0 Then
            If datf(9) < EP And datf(10) < EP Then
                err_flag = 3
            ElseIf datf(9) < EP Then
                dtf_c = datf(10) / 2
                datf(9) = Math.Sqrt(3.14159 * dtf_c * dtf_c)
                datf(10) = datf(9)
            End If
        End If
        '
        If err_flag = 0 Then
            ' Spans and heights are checked only when the sections passed, and the factor and
            ' concrete strength only after that.
            If type_ind(g_typ, 0) > 0 Then
                If datf(13) < EP Then
                    err_flag = 6
                End If
            End If
            If type_ind(g_typ, 1) > 0 Then
                If datf(15) < EP Then
                    err_flag = 6
                End If
            End If
            If type_ind(g_typ, 2) > 0 Then
                If datf(17) < EP Then
                    err_flag = 7
                End If
            End If
            If type_ind(g_typ, 3) > 0 Then
                If datf(19) < EP Then
                    err_flag = 7
                End If
            End If
        End If
        '
        If err_flag = 0 Then
            If datf(22) < 0.99 Then
                err_flag = 8
            End If
            If datf(23) < EP Then
                err_flag = 9
            End If
        End If
        '
        If err_flag > 0 Then
            ' Each code names the member data in the message, and the joint is then not computed,
            ' so panel_170 writes no record for it.
            Select Case err_flag
                Case 1
                    Call err_300("梁断面")
                Case 2
                    Call err_300("梁主筋")
                Case 3
                    Call err_300("柱断面")
                Case 6
                    Call err_300("梁のスパン長")
                Case 7
                    Call err_300("柱の高さ")
                Case 8
                    Call err_300("応力割増し率")
                Case 9
                    Call err_300("コンクリート強度")
            End Select
            panel_150 = 0
            Exit Function
        End If
        '
        For i = 0 To 3
            pc(i) = 0
            qc(i) = 0
        Next i
        ' A nonzero bar_maru(1) shifts main-bar lookups to the R-series half of the tables.
        If bar_maru(1) = 0 Then
            nret = 0
        Else
            nret = 11
        End If
        ' set_bar_ft1 receives the strength table before any get_bar_ft call reads it.
        Call set_bar_ft1(bar_ft)
        '
        If type_ind(g_typ, 0) > 0 Then
            ' Each pc term is bar count × bar area × strength. pc(0) and pc(1) add up one bending
            ' direction (left-beam top bars plus slab bars, and right-beam bottom bars); pc(2) and
            ' pc(3) add up the other.
            pc(0) = ((dati(1) + dati(18)) * bar_at(nret + dati(9))) * get_bar_ft(kei_mat, dati(9))
            pc(0) = pc(0) + (dati(3) * bar_at(nret + dati(10))) * get_bar_ft(kei_mat, dati(10), 1)
            pc(2) = ((dati(2) + dati(19)) * bar_at(nret + dati(9))) * get_bar_ft(kei_mat, dati(9))
        End If
        If type_ind(g_typ, 1) > 0 Then
            pc(1) = ((dati(5) + dati(21)) * bar_at(nret + dati(11))) * get_bar_ft(kei_mat, dati(11))
            pc(3) = ((dati(4) + dati(20)) * bar_at(nret + dati(11))) * get_bar_ft(kei_mat, dati(11))
            pc(3) = pc(3) + (dati(6) * bar_at(nret + dati(12))) * get_bar_ft(kei_mat, dati(12), 1)
        End If
        For i = 0 To 3
            pc(i) = pc(i) / 100
        Next i
        a_b = 0
        b_j = 0
        If type_ind(g_typ, 0) > 0 Then
            ' For each beam the larger of the top and bottom dt is used. Since qc = 0.9·pc·d /
            ' (0.875·d) with d = depth − dt, d cancels and qc = pc × 0.9 / 0.875; for example, pc
            ' = 350 gives qc = 360. resf(17) and resf(18) keep dt × 10 for printing.
            dt_s = 0.1 * datf(24)
            bar_use = dati(9)
            bar_use_s = dati(22)
            Call bar_dtf(dati(1), dati(18), dtf1, h_d_min, h_d_max)
            Call bar_dtf(dati(2), dati(19), dtf_c, h_d_min, h_d_max)
            If dtf_c > dtf1 Then
                dtf1 = dtf_c
            End If
            qc(0) = 0.9 * pc(0) * (datf(1) - dtf1) / 100
            qc(2) = 0.9 * pc(2) * (datf(1) - dtf1) / 100
            a_b = 0.875 * (datf(1) - dtf1) / 100
            qc(0) = qc(0) / a_b
            qc(2) = qc(2) / a_b
            resf(17) = 10 * dtf1
        End If
        If type_ind(g_typ, 1) > 0 Then
            dt_s = 0.1 * datf(25)
            bar_use = dati(11)
            bar_use_s = dati(23)
            Call bar_dtf(dati(4), dati(20), dtf1, h_d_min, h_d_max)
            Call bar_dtf(dati(5), dati(21), dtf_c, h_d_min, h_d_max)
            If dtf_c > dtf1 Then
                dtf1 = dtf_c
            End If
            qc(1) = 0.9 * pc(1) * (datf(4) - dtf1) / 100
            qc(3) = 0.9 * pc(3) * (datf(4) - dtf1) / 100
            b_j = 0.875 * (datf(4) - dtf1) / 100
            qc(1) = qc(1) / b_j
            qc(3) = qc(3) / b_j
            resf(18) = 10 * dtf1
        End If
        '
        If (qc(0) + qc(1)) > (qc(2) + qc(3)) Then
            ' resf(12) takes the larger direction sum, and resf(19) and resf(20) turn each beam's
            ' share back into a moment by multiplying by that beam's j.
            resf(12) = qc(0) + qc(1)
            resf(19) = qc(0) * a_b
            resf(20) = qc(1) * b_j
        Else
            resf(12) = qc(2) + qc(3)
            resf(19) = qc(2) * a_b
            resf(20) = qc(3) * b_j
        End If
        ' The j values of the present beams are averaged; a single beam's j is used as is. b_j
        ' becomes the average column height, halved when only one column exists, and dtf1 becomes
        ' the average beam span.
        If a_b < EP Then
            a_b = b_j
        ElseIf b_j > EP Then
            a_b = (a_b + b_j) / 2
        End If
        If type_ind(g_typ, 2) > 0 And type_ind(g_typ, 3) > 0 Then
            b_j = (datf(17) + datf(19)) / 2
        ElseIf type_ind(g_typ, 2) > 0 Then
            b_j = datf(17) / 2
        Else
            b_j = datf(19) / 2
        End If
        If type_ind(g_typ, 0) > 0 And type_ind(g_typ, 1) > 0 Then
            dtf1 = (datf(13) + datf(15)) / 2
        ElseIf type_ind(g_typ, 0) > 0 Then
            dtf1 = datf(13)
        Else
            dtf1 = datf(15)
        End If
        If type_ind(g_typ, 2) > 0 Then
            dtf_c = 0.01 * datf(7)
        Else
            dtf_c = 0.01 * datf(10)
        End If
        ' ξ = j / (H × (1 − D/L)), with D the column depth × 0.01; for example, j = 0.7, H = 3.5
        ' and D/L = 0.1 give ξ ≈ 0.222. dati(28) picks the beam-yield or the QL + n·QE value as
        ' QDj in resf(5), which is copied before the ultimate branch reuses resf(24) and resf(25).
        resf(13) = a_b / (b_j * (1 - dtf_c / dtf1))
        resf(24) = datf(22) * resf(12) * (1 - resf(13))
        resf(25) = (datf(29) + datf(27) * datf(28)) * (1 - resf(13)) / resf(13)
        If dati(28) = 1 Then
            resf(5) = resf(25)
        Else
            resf(5) = resf(24)
        End If
        ' κA (resf(14)) and χ (resf(6)) depend on the joint type: 10 and 1 for type 0, 7 and 0.7
        ' for types 3 and 4, 5 and 0.7 for types 1 and 2, and 3 and 0.4 for the rest.
        Select Case g_typ
            Case 0
                resf(14) = 10
                resf(6) = 1
            Case 3, 4
                resf(14) = 7
                resf(6) = 0.7
            Case 1, 2
                resf(14) = 5
                resf(6) = 0.7
            Case Else
                resf(14) = 3
                resf(6) = 0.4
        End Select
        '
        con_use = datf(23)
        con_use = 10 * con_use
        con_mat = dati(29)
        Call con_fs(h_c)
        h_c(0) = 0.1 * h_c(0)
        h_c(1) = 0.1 * h_c(1)
        ' Dj (resf(10)) is the column depth, reduced by datf(21) = 0.75 when exactly one beam
        ' frames in; b_j starts as the column width.
        If type_ind(g_typ, 2) > 0 Then
            resf(10) = datf(7)
            b_j = datf(6)
        Else
            resf(10) = datf(10)
            b_j = datf(9)
        End If
        If type_ind(g_typ, 0) + type_ind(g_typ, 1) = 1 Then
            resf(10) = datf(21) * resf(10)
        End If
        ' bj is the beam width plus, on each side, the smaller of a quarter of the column's
        ' overhang and a quarter of Dj; for example, beam 40, column 60 and Dj 60 give 40 + 5 + 5
        ' = 50. A column narrower than the beam is taken as the beam width, giving an overhang of
        ' 0.
        If type_ind(g_typ, 0) + type_ind(g_typ, 1) = 2 Then
            If datf(BEAM_L) > datf(3) Then
                pc(0) = datf(BEAM_L)
            Else
                pc(0) = datf(3)
            End If
        ElseIf type_ind(g_typ, 0) = 1 Then
            pc(0) = datf(BEAM_L)
        ElseIf type_ind(g_typ, 1) = 1 Then
            pc(0) = datf(3)
        End If
        If b_j < pc(0) Then
            b_j = pc(0)
        End If
        dtf_c = resf(10) / 4
        If 0.25 * (b_j - pc(0)) < dtf_c Then
            pc(1) = 0.25 * (b_j - pc(0))
        Else
            pc(1) = dtf_c
        End If
        pc(2) = pc(1)
        resf(9) = pc(0) + pc(1) + pc(2)
        If type_ind(g_typ, 2) > 0 Then
            dtf1 = datf(7)
        Else
            dtf1 = datf(10)
        End If
        ' QAj = 0.1 × κA × (fs − 0.5) × bj × the unreduced column depth; resf(15) keeps fs for
        ' printing.
        resf(11) = 0.1 * resf(14) * (h_c(1) - 0.5) * resf(9) * dtf1
        resf(15) = h_c(1)
        ' The ultimate check runs only when dati(24) = 1. φ is 1 or 0.85 depending on dati(16), Fj
        ' = 0.8 × Fc^0.7 (Fc 24 gives about 7.40), and Vju = 0.001 × 100 × χ × φ × Fj × bj × Dj.
        If dati(24) = 1 Then
            If dati(16) = 1 Then
                resf(7) = 1
            Else
                resf(7) = 0.85
            End If
            resf(8) = 0.8 * datf(23) ^ 0.7
            resf(21) = 100 * resf(6) * resf(7) * resf(8) * resf(9) * resf(10)
            resf(21) = 0.001 * resf(21)
            ' In the beam-based branch, each beam moment is scaled by its span ratio, summed, and
            ' doubled over the sum of column heights to give Qcu (resf(22)); QDju = 1.1 × (ΣMy/j −
            ' Qcu), floored at 0.
            If dati(27) = 0 Then
                a_b = 0
                If type_ind(g_typ, 0) > 0 Then
                    a_b = a_b + resf(19) * datf(13) / datf(14)
                End If
                If type_ind(g_typ, 1) > 0 Then
                    a_b = a_b + resf(20) * datf(15) / datf(16)
                End If
                dtf_c = datf(17) + datf(19)
                resf(22) = 2 * a_b / dtf_c
                resf(23) = 1.1 * (resf(12) - resf(22))
                If resf(23) < 0 Then
                    resf(23) = 0
                End If
            Else
                ' In the column-based branch, column bar forces become moments that are scaled by
                ' the height ratios and doubled over the sum of beam spans to give Qcu. QDju = 1.1
                ' × (column bar forces − Qcu) × column depth / the deeper beam depth, floored at
                ' 0.
                a_b = 0
                If bar_maru(3) = 0 Then
                    nret = 0
                Else
                    nret = 11
                End If
                If type_ind(g_typ, 2) > 0 Then
                    resf(2) = (dati(7) * bar_at(nret + dati(13))) * get_bar_ft(kei_mat, dati(13), 2)
                    If datf(6) < 0.1 Then
                        resf(2) = 0.25 * resf(2)
                    End If
                    resf(2) = resf(2) / 100
                    dt_s = 0.1 * datf(26)
                    bar_use = dati(13)
                    bar_use_s = dati(25)
                    ' With n2 = 0, bar_dtf returns the first-layer distance only.
                    Call bar_dtf(2, 0, dtf1, h_d_min, h_d_max)
                    dtf_c = datf(7)
                    If datf(6) < 0.1 Then
                        dtf_c = 0.886 * dtf_c
                    End If
                    resf(24) = 0.9 * resf(2) * (dtf_c - dtf1) / 100
                    a_b = a_b + resf(24) * datf(17) / datf(18)
                End If
                If type_ind(g_typ, 3) > 0 Then
                    resf(3) = (dati(8) * bar_at(nret + dati(14))) * get_bar_ft(kei_mat, dati(14), 2)
                    If datf(9) < 0.1 Then
                        resf(3) = 0.25 * resf(3)
                    End If
                    resf(3) = resf(3) / 100
                    dt_s = 0.1 * datf(26)
                    bar_use = dati(14)
                    bar_use_s = dati(26)
                    Call bar_dtf(2, 0, dtf1, h_d_min, h_d_max)
                    dtf_c = datf(10)
                    If datf(9) < 0.1 Then
                        dtf_c = 0.886 * dtf_c
                    End If
                    resf(25) = 0.9 * resf(3) * (dtf_c - dtf1) / 100
                    a_b = a_b + resf(25) * datf(19) / datf(20)
                End If
                dtf_c = datf(13) + datf(15)
                resf(22) = 2 * a_b / dtf_c
                resf(23) = 1.1 * (resf(2) + resf(3) - resf(22))
                If type_ind(g_typ, 2) > 0 Then
                    a_b = datf(7)
                Else
                    a_b = datf(10)
                End If
                If type_ind(g_typ, 0) > 0 And type_ind(g_typ, 1) > 0 Then
                    If datf(1) > datf(4) Then
                        dtf_c = datf(1)
                    Else
                        dtf_c = datf(4)
                    End If
                ElseIf type_ind(g_typ, 0) > 0 Then
                    dtf_c = datf(1)
                Else
                    dtf_c = datf(4)
                End If
                resf(23) = resf(23) * a_b / dtf_c
                If resf(23) < 0 Then
                    resf(23) = 0
                End If
            End If
        End If
        ' err_index(0) counts QAj below QDj and err_index(1) counts Vju below QDju; the joint
        ' still returns 1 and its record is written.
        If resf(11) < resf(5) Then
            err_index(0) = err_index(0) + 1
        End If
        If dati(24) = 1 Then
            If resf(21) < resf(23) Then
                err_index(1) = err_index(1) + 1
            End If
        End If
        panel_150 = 1
    End Function

    ''' <summary>
    ''' Returns dt, the count-weighted mean of two layer distances, using the globals dt_s, bar_use
    ''' and bar_use_s set by the caller. d1 = dt_s + 0.1 × (stirrup value + half the main value); d2
    ''' adds 0.1 × (spacing + main value), where the spacing is 1.5 × ybar but at least 31.25. For
    ''' example, n1 = 4 at d1 = 6 and n2 = 2 at d2 = 10 give (24 + 20) / 6 ≈ 7.33.
    ''' </summary>
    Private Sub bar_dtf(ByVal n1 As Integer, ByVal n2 As Integer, ByRef dt As Single, ByRef d1 As Single, ByRef d2 As Single)
        '
        Dim w_s As Single
        '
        Dim mem_diff As Integer
        '
        If bar_maru(2) = 0 Then
            mem_diff = 0
        Else
            mem_diff = 11
        End If
        ' A stirrup index above 10 reads row bar_use_s − 10 of hi_bar_data instead of gbar.
        ' Stirrup sizes take their R-series offset from bar_maru(2), and main sizes from
        ' bar_maru(1).
        If bar_use_s > 10 Then
            w_s = hi_bar_data(bar_use_s - 10, 0)
        Else
            w_s = gbar(mem_diff + bar_use_s)
        End If
        If bar_maru(1) = 0 Then
            mem_diff = 0
        Else
            mem_diff = 11
        End If
        d1 = dt_s + 0.1 * (w_s + 0.5 * gbar(mem_diff + bar_use))
        d2 = 1.5 * ybar(mem_diff + bar_use)
        If d2 < 31.25 Then
            d2 = 31.25
        End If
        d2 = d1 + 0.1 * (d2 + gbar(mem_diff + bar_use))
        ' With n2 = 0 the result is d1 alone, which also avoids a zero divisor when both counts
        ' are 0.
        If n2 > 0 Then
            dt = (n1 * d1 + n2 * d2) / (n1 + n2)
        Else
            dt = d1
        End If
    End Sub
    '
    Public Function panel_180(ByVal g As Graphics) As Integer
        '
        Dim i, i_page, n_start As Integer
        Dim datf(Dn) As Single
        Dim dati(Dn) As Integer
        Dim resf(Rn) As Single
        Dim title As String
        Dim kei_mat() As Integer
        Dim nSeq, nRow As Integer
        '
        ReDim kei_mat(10)
        ' Printing resumes from record pr_data_count on page pr_page_count. The result is the next
        ' record for the following page, or 0 once records up to counter are done.
        i_page = pr_page_count
        n_start = pr_data_count
        '
        cur_x = origin_x
        cur_y = origin_y
        Call pr_page(g, i_page)
        nSeq = 0
        nRow = 0
        ' Records are read with nPrn = 1, so printing follows slot order whatever the mode.
        For i = n_start To counter
            If panel_ref(datf, dati, resf, title, kei_mat, i, 1) > 0 Then
                Call panel_181(g, datf, dati, resf, title, kei_mat)
                nRow = nRow + 1
                ' pr_yn joints fill one column. When a column fills with records left, a
                ' one-column layout (pr_xn = 1) or a filled second column ends the page; otherwise
                ' printing moves on to the second column (nSeq = 1).
                If i < counter And nRow = pr_yn Then
                    nRow = 0
                    If pr_xn = 1 Or nSeq = 1 Then
                        panel_180 = i + 1
                        Exit Function
                    Else
                        nSeq = 1
                    End If
                End If
                ' pr_set_info receives the column and row of the next joint.
                pr_set_info(nSeq, nRow)
            Else
                panel_180 = 0
                Exit Function
            End If
        Next i
        panel_180 = 0
    End Function
    '
    Private Sub panel_181(ByVal g As Graphics, ByVal datf As Single(), ByVal dati As Integer(), ByVal resf As Single(), ByVal title As String, ByVal kei_mat As Integer())
        '
        Dim w_title(3) As String
        ' Writes one joint into fixed text rows (0 to 7 for input, 9 to 14 for results) and draws
        ' a box around them; the font created here is disposed at the end.
        Dim pr_font As Font = New Font(pr_font_name, pr_font_size1)
        Dim gtyp As Integer
        Dim i As Integer
        Dim val As String
        Dim m1, m2, m3 As Integer
        '
        w_title(0) = Trim(title)
        Call pr_print1(g, pr_font, 0, 2, w_title(0))
        '
        gtyp = dati(0) Mod 9
        w_title(0) = "接合部の形式： "
        Select Case gtyp
            Case 0 : w_title(1) = "┼"
            Case 1 : w_title(1) = "├"
            Case 2 : w_title(1) = "┤"
            Case 3 : w_title(1) = "┴"
            Case 4 : w_title(1) = "┬"
            Case 5 : w_title(1) = "┌"
            Case 6 : w_title(1) = "┐"
            Case 7 : w_title(1) = "└"
            Case 8 : w_title(1) = "┘"
        End Select
        Call pr_print1(g, pr_font, 1, 2, w_title(0) & w_title(1))
        '
        w_title(0) = "左の梁："
        w_title(2) = ""
        If type_ind(gtyp, 0) = 0 Then
            w_title(1) = "  －"
        Else
            ' The printed sizes are the stored values, which are ten times the input.
            Call num_out_50(datf(0), val)
            w_title(1) = val
            Call num_out_50(datf(1), val)
            w_title(1) = w_title(1) & " x" & val
            '
            w_title(2) = " ( 主筋 上 " & get_bar_str(dati(1), dati(18), dati(9))
            w_title(2) = w_title(2) & " 下 " & get_bar_str(dati(2), dati(19), dati(9))
            If dati(3) > 0 Then
                w_title(2) = w_title(2) & ", スラブ筋 " & get_bar_str(dati(3), 0, dati(10), 1)
            End If
            val = Format(resf(17), "####0")
            w_title(2) = w_title(2) & ", dt = " & val & " )"
        End If
        Call pr_print1(g, pr_font, 2, 2, w_title(0) & w_title(1) & w_title(2))
        '
        w_title(0) = "右の梁："
        w_title(2) = ""
        If type_ind(gtyp, 1) = 0 Then
            w_title(1) = "  －"
        Else
            Call num_out_50(datf(3), val)
            w_title(1) = val
            Call num_out_50(datf(4), val)
            w_title(1) = w_title(1) & " x" & val
            '
            w_title(2) = " ( 主筋 上 " & get_bar_str(dati(4), dati(20), dati(11))
            w_title(2) = w_title(2) & " 下 " & get_bar_str(dati(5), dati(21), dati(11))
            If dati(6) > 0 Then
                w_title(2) = w_title(2) & ", スラブ筋 " & get_bar_str(dati(6), 0, dati(12), 1)
            End If
            val = Format(resf(18), "####0")
            w_title(2) = w_title(2) & ", dt = " & val & " )"
        End If
        Call pr_print1(g, pr_font, 3, 2, w_title(0) & w_title(1) & w_title(2))
        '
        w_title(0) = "下の柱："
        w_title(2) = ""
        If type_ind(gtyp, 2) = 0 Then
            w_title(1) = "  －"
        Else
            ' A width above EP means a rectangular column; otherwise only the diameter is printed,
            ' marked with φ.
            If datf(6) > EP Then
                Call num_out_50(datf(6), val)
                w_title(1) = val
                Call num_out_50(datf(7), val)
                w_title(1) = w_title(1) & " x" & val
            Else
                Call num_out_50(datf(7), val)
                w_title(1) = val & "φ"
            End If
        End If
        Call pr_print1(g, pr_font, 4, 2, w_title(0) & w_title(1) & w_title(2))
        '
        w_title(0) = "上の柱："
        w_title(2) = ""
        If type_ind(gtyp, 3) = 0 Then
            w_title(1) = "  －"
        Else
            If datf(9) > EP Then
                Call num_out_50(datf(9), val)
                w_title(1) = val
                Call num_out_50(datf(10), val)
                w_title(1) = w_title(1) & " x" & val
            Else
                Call num_out_50(datf(10), val)
                w_title(1) = val & "φ"
            End If

        End If
        Call pr_print1(g, pr_font, 5, 2, w_title(0) & w_title(1) & w_title(2))
        '
        For i = 0 To 3
            w_title(i) = ""
        Next i
        If type_ind(gtyp, BEAM_L) > 0 Then
            w_title(0) = "左の梁： "
            val = Format(datf(13), "##0.00")
            w_title(0) = w_title(0) & val
        End If
        If type_ind(gtyp, BEAM_R) > 0 Then
            w_title(1) = "右の梁： "
            If type_ind(gtyp, BEAM_L) > 0 Then
                w_title(1) = ", " & w_title(1)
            End If
            val = Format(datf(15), "##0.00")
            w_title(1) = w_title(1) & val
        End If
        If type_ind(gtyp, COL_B) > 0 Then
            w_title(2) = ", 下の柱： "
            val = Format(datf(17), "##0.00")
            w_title(2) = w_title(2) & val
        End If
        If type_ind(gtyp, COL_T) > 0 Then
            w_title(3) = ", 上の柱： "
            val = Format(datf(19), "##0.00")
            w_title(3) = w_title(3) & val
        End If
        Call pr_print1(g, pr_font, 6, 2, "部材長(m) " & w_title(0) & w_title(1) & w_title(2) & w_title(3))
        '
        If dati(29) = 0 Then
            w_title(0) = "Fc"
        Else
            w_title(0) = "Lc"
        End If
        w_title(0) = "コンクリート：" & w_title(0) & Int(datf(23) + 0.1)
        w_title(1) = ", 梁主筋："
        w_title(2) = ""
        ' −1 marks a grade not yet set. A missing side copies the other side's grade, and a
        ' right-beam slab grade replaces the left beam's in m3.
        m1 = -1 : m2 = -1 : m3 = -1
        If type_ind(gtyp, BEAM_L) > 0 Then
            m1 = kei_mat(dati(9))
            If dati(3) > 0 Then
                m3 = kei_mat(dati(10))
            End If
        End If
        If type_ind(gtyp, BEAM_R) > 0 Then
            m2 = kei_mat(dati(11))
            If dati(6) > 0 Then
                m3 = kei_mat(dati(12))
            End If
        End If
        If m1 = -1 Then
            m1 = m2
        End If
        If m2 = -1 Then
            m2 = m1
        End If
        ' Grade names follow the same selection as get_bar_ft: the kei_mat entry when the switch
        ' is 0, otherwise index 4 or 5 chosen by bar_maru(6).
        If bar_maru(1) = 0 Then
            If m1 = m2 Then
                w_title(1) = w_title(1) & bar_m_c(m1)
            Else
                w_title(1) = w_title(1) & bar_m_c(m1) & "(左)" & bar_m_c(m2) & "(右)"
            End If
        Else
            If bar_maru(6) <> 1 Then
                w_title(1) = w_title(1) & bar_m_c(5)
            Else
                w_title(1) = w_title(1) & bar_m_c(4)
            End If
        End If
        If m3 <> -1 Then
            w_title(2) = ", スラブ筋："
            If bar_maru(5) = 0 Then
                w_title(2) = w_title(2) & bar_m_c(m3)
            Else
                If bar_maru(6) < 2 Then
                    w_title(2) = w_title(2) & bar_m_c(4)
                Else
                    w_title(2) = w_title(2) & bar_m_c(5)
                End If
            End If
        End If
        Call pr_print1(g, pr_font, 7, 2, w_title(0) & w_title(1) & w_title(2))
        '
        w_title(0) = "設計せん断力QDjの算定 : "
        Call num_out_60(resf(5), val)
        w_title(1) = "  QDj  =" & val & "kN"
        w_title(1) = w_title(1) & " ( ξ = " & Format(resf(13), "##0.000")
        ' The QDj heading names the formula that dati(28) chose in panel_150; empty number strings
        ' are shown as 0.
        If dati(28) = 1 Then
            w_title(0) = w_title(0) & "柱のせん断力の割増しによる（RC規準15.12式）"
            Call num_out_00(datf(29), w_title(2))
            Call num_out_00(datf(27), w_title(3))
            If w_title(2) = "" Then
                w_title(2) = "0"
            End If
            If w_title(3) = "" Then
                w_title(3) = "0"
            End If
            w_title(1) = w_title(1) & ", QL = " & w_title(2) & ", QE = " & w_title(3) & ", n = " & Format(datf(28), "#0.00") & " )"
        Else
            w_title(0) = w_title(0) & "梁の降伏曲げによる（RC規準15.11式）"
            Call num_out_00(resf(12), val)
            w_title(1) = w_title(1) & ", ΣMy/j = " & val & " )"
        End If
        Call pr_print1(g, pr_font, 9, 2, w_title(0))
        Call pr_print1(g, pr_font, 10, 2, w_title(1))
        '
        Call num_out_60(resf(11), val)
        w_title(0) = "  QAj  =" & val & "kN"
        w_title(0) = w_title(0) & " ( κA = " & Str(Int(resf(14) + 0.1))
        Call num_out_22(resf(15), val)
        w_title(0) = w_title(0) & ", fs = " & Trim(val)
        Call num_out_60(10 * resf(9), val)
        w_title(0) = w_title(0) & ", bj = " & Trim(val) & " )"
        ' Equal values print "<", while err_index(0) counts only QAj strictly below QDj.
        If resf(11) > resf(5) Then
            w_title(1) = "  >  QDj"
        Else
            w_title(1) = "  <  QDj"
        End If
        Call pr_print1(g, pr_font, 11, 2, w_title(0) & w_title(1))
        '
        If dati(24) = 1 Then
            Call pr_print1(g, pr_font, 12, 2, "日本建築学会「靭性保証型耐震設計指針」による終局強度の検討")
            w_title(0) = "  QDju ="
            Call num_out_60(resf(23), val)
            val = val & "kN"
            w_title(0) = w_title(0) & val
            If dati(27) = 0 Then
                w_title(1) = " ( 梁降伏型. "
            Else
                w_title(1) = " ( 柱降伏型. "
            End If
            w_title(1) = w_title(1) & " α = 1.1"
            w_title(1) = w_title(1) & ", Qcu = " & Format(resf(22), "########0") & " )"
            Call pr_print1(g, pr_font, 13, 2, w_title(0) & w_title(1))
            '
            w_title(0) = "  Vju  ="
            Call num_out_60(resf(21), val)
            w_title(0) = w_title(0) & val & "kN"
            w_title(1) = " ( χ = " & Format(resf(6), "##0.0")
            w_title(1) = w_title(1) & ", φ = " & Format(resf(7), "##0.00")
            w_title(1) = w_title(1) & ", Dj = " & Format(10 * resf(10), "#####0") & " )"
            If resf(21) > resf(23) Then
                w_title(1) = w_title(1) & "  >  QDju"
            Else
                w_title(1) = w_title(1) & "  <  QDju"
            End If
            Call pr_print1(g, pr_font, 14, 2, w_title(0) & w_title(1))
        End If
        '
        Call pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        '
        pr_font.Dispose()
    End Sub

    ''' <summary>
    ''' Builds text such as "4/2-D25" for n1 = 4, n2 = 2, nbar = 5. The second count appears only
    ''' when above 0, and an n1 of 0 gives an empty string. A bar_maru(1) (main) or bar_maru(5)
    ''' (slab) of 1 selects the R-series names.
    ''' </summary>
    Public Function get_bar_str(ByVal n1 As Integer, ByVal n2 As Integer, ByVal nbar As Integer, Optional ByVal nSlab As Integer = 0) As String
        '
        Dim ret As String
        Dim mem_diff As Integer
        '
        ret = ""
        mem_diff = 0
        If nSlab = 0 Then
            If bar_maru(1) = 1 Then
                mem_diff = 11
            End If
        Else
            If bar_maru(5) = 1 Then
                mem_diff = 11
            End If
        End If
        If n1 > 0 Then
            ret = CStr(n1)
            If n2 > 0 Then
                ret = ret & "/" & CStr(n2)
            End If
            ret = ret & "-" & bar_d_c(mem_diff + nbar)
        End If
        get_bar_str = ret
        '
    End Function
    '
    Private Function get_bar_ft(ByVal kei_mat As Integer(), ByVal nBar As Integer, Optional ByVal nMemb As Integer = 0) As Single
        '
        Select Case nMemb
            ' nMemb 0 means beam main bars, 1 slab bars, and any other value column bars
            ' (panel_150 passes 2), each with its own bar_maru switch. When the switch is 0, the
            ' kei_mat entry for the size picks the row; otherwise bar_maru(6) picks row 4 or 5,
            ' with slab bars testing < 2 instead of <> 1.
            Case 0
                If bar_maru(1) = 0 Then
                    get_bar_ft = bar_ft(kei_mat(nBar), 1)
                Else
                    If bar_maru(6) <> 1 Then
                        get_bar_ft = bar_ft(5, 1)
                    Else
                        get_bar_ft = bar_ft(4, 1)
                    End If
                End If
            Case 1
                If bar_maru(5) = 0 Then
                    get_bar_ft = bar_ft(kei_mat(nBar), 1)
                Else
                    If bar_maru(6) < 2 Then
                        get_bar_ft = bar_ft(4, 1)
                    Else
                        get_bar_ft = bar_ft(5, 1)
                    End If
                End If
            Case Else
                If bar_maru(3) = 0 Then
                    get_bar_ft = bar_ft(kei_mat(nBar), 1)
                Else
                    If bar_maru(6) <> 1 Then
                        get_bar_ft = bar_ft(5, 1)
                    Else
                        get_bar_ft = bar_ft(4, 1)
                    End If
                End If
        End Select
        '
    End Function

End Module
