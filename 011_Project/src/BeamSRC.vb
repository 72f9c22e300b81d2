''' <summary>
''' Checks steel-reinforced concrete beams one member at a time and stores each member's inputs and
''' results as one fixed-size binary record in the work file open as file 1. Main picks the run
''' mode: importing a text export through beam_import, interactive work through frmMain, or
''' reopening the work file to print tables. For each member, beam_150 (or beam_150_snow when
''' snow_case is 1) derives design forces at five positions: left end, left joint, center, right
''' joint and right end. It then calls beam_151 for the steel part, beam_152 for the concrete part
''' and beam_153 for shear capacity, and turns the results into demand-to-capacity ratios that are
''' counted in err_index. beam_170 writes a record and beam_ref reads it back in the same field
''' order, while beam_180 and beam_181 draw records as printed tables. Module fields set in beam_152
''' (con_use, dt_s, bar_use, bar_use_s) are read later by beam_rma, bar_dtf and beam_153, so
''' beam_152 has to run before them for each member.
''' </summary>
Module BeamSRC
    ''' <summary>
    ''' Five values read from each imported member's index line; element 1 selects which of the two
    ''' floor-condition rows (0 or 1) beam_import applies, and all five are written at the head of
    ''' the member's record.
    ''' </summary>
    Public memb_index(4) As Integer         '部材ID
    ''' <summary>
    ''' Counters cleared at the start of each check; slots 0 and 1 count ratios above 1, slot 2
    ''' counts low stirrup ratios and slot 3 the deflection condition, and all ten slots are saved
    ''' with the record.
    ''' </summary>
    Public err_index(9) As Integer          '検定比の確認結果
    '
    Public con_use As Single                'コンクリート強度（実際に適用）
    Public con_mat As Integer               'コンクリート強度
    Public con_g As Single                  'コンクリートの重量
    ''' <summary>
    ''' Taken from datf1(31) in beam_152; bar_dtf uses it as the base of the distance from the
    ''' concrete face to the first layer of main bars.
    ''' </summary>
    Public dt_s As Single
    ''' <summary>
    ''' Copied from datf1(32) in beam_152; beam_150 rejects values below 0.999 before it gets this
    ''' far, and beam_150 also uses datf1(32) as a multiplier in one short-term shear option.
    ''' </summary>
    Public n_qd As Single                   'せん断力の割増し率
    Public b_act As Integer                 '鉄骨の有効数
    ''' <summary>
    ''' Filled by set_bar_ft1 at the start of beam_152; column 0 feeds the first (long-term) entry
    ''' of ks and column 1 the second, and rows are reached through kei_mat or, for round bars,
    ''' fixed rows 4 and 5.
    ''' </summary>
    Public bar_ft(5, 2) As Single           '各鉄筋規格の引張強度
    ''' <summary>
    ''' Indexed like bar_d_c: entries 0-10 belong to the D sizes and 11-21 to the R sizes, so every
    ''' round-bar lookup adds 11 to the type index.
    ''' </summary>
    Public bar_at(21) As Single             '鉄筋の断面積
    Public bar_use As Integer               '鉄筋の種類（実際に適用）
    ''' <summary>
    ''' Stirrup bar type from opt(13); a value above Dn1 (10) selects row bar_use_s - Dn1 of
    ''' hi_bar_data instead of the bar_at and gbar tables.
    ''' </summary>
    Public bar_use_s As Integer
    Public bar_m_c(5) As String             '鉄筋の種類名称
    Public bar_d_c(21) As String            '鉄筋の呼び名
    Public stl_f(5) As Single               '適用される鉄骨種類の基準せん断強度
    ''' <summary>
    ''' beam_151 uses this strength instead of stl_f when the section's b(3) dimension exceeds 40.
    ''' </summary>
    Public stl_40(5) As Single
    ''' <summary>
    ''' beam_151 turns an entry into a hole-loss length as 10 × blt_r + blt_h.
    ''' </summary>
    Public blt_r(4) As Single               'ボルトの欠損値
    Public stl_mat As Integer               '鉄骨の種類
    Public stl_c(5) As String               '鉄骨の種類名称
    Public blt_c(4) As String               'ボルトの呼び名
    Public htb_mat As Integer
    Public htb_c(2) As String               'ボルトの強度区分
    Public blt_d, blt_n, blt_p As Integer   'ボルトの径、本数、配置
    ''' <summary>
    ''' Set from datf1(36) in beam_151 and added to every bolt-hole loss computed there.
    ''' </summary>
    Public blt_h As Single
    ''' <summary>
    ''' Parallel to bar_d_c; bar_dtf scales these values by 0.1 when summing the cover and layer
    ''' distances for stirrups and main bars.
    ''' </summary>
    Public gbar(21) As Integer              '配筋の補正値
    ''' <summary>
    ''' Also parallel to bar_d_c; bar_dtf takes 1.5 times this value, but never less than 31.25, as
    ''' the clear spacing between the two bar layers.
    ''' </summary>
    Public ybar(21) As Integer
    ''' <summary>
    ''' Set to 1 while beam_import is processing the export file and reset to 0 when it ends.
    ''' </summary>
    Public import As Integer                'インポートフラグ

    Public Const MAX_RESF = 67
    Public Const MAX_DATF = 19
    Public Const MAX_DATI = 17
    '
    Public Const Dn1 = 10
    ''' <summary>
    ''' Stride between the left, center and right groups in datf1 (indices 0, 10, 20). It is also
    ''' the stirrup type above which a high-strength bar is meant, and the resf column (10) for the
    ''' bottom-face long-term concrete capacity.
    ''' </summary>
    Public Const Dn1max = 48
    ''' <summary>
    ''' Besides its role as a bound, used throughout as the datf1 index of the right joint length.
    ''' </summary>
    Public Const Dn1maxOld = 29
    Public Const Sn1 = 6
    Public Const Sn1max = 17
    Public Const Sn2 = 8
    ''' <summary>
    ''' Upper index of opt; also serves as the datf1 index of the right-end long-term moment and as
    ''' the resf column that holds the short-term steel share of a position.
    ''' </summary>
    Public Const OptMax = 23
    Public Const OptOld = 19
    ''' <summary>
    ''' Last resf column, used for the joint moment ratio, and also the datf1 index of the right
    ''' face length.
    ''' </summary>
    Public Const Rn = 28
    Public Const MaxPos = 4     '部材の考慮位置数
    '
    Public Const DATA_BYTE = 1068
    ''' <summary>
    ''' Tolerance below which lengths, moments, forces and capacities count as zero.
    ''' </summary>
    Public Const EP As Single = 0.001F

    Sub Main()
        Dim i As Integer, pname As String
        Dim pp() As Process

        ' set_env returns a negative code on failure; the code is shown in the message and the
        ' program exits before any file is opened.
        i = set_env()           '初期設定
        If i < 0 Then           'エラー
            MsgBox("ファイル情報に誤りがあります (" & CStr(i) & ") ", MsgBoxStyle.Critical, "致命的エラー")
            Application.Exit()
            Exit Sub
        End If
        '
        ext_def()               '定数の設定

        ' calc_stat selects the run: 0 only imports and exits without a window, 1 is interactive,
        ' 2 imports a fixed export file into a fresh work file and then opens the window, 3
        ' reopens an existing work file for table printing.
        If Project.calc_stat = 0 Then       'インポート
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            ' counter becomes the number of members read, failed checks included, because
            ' beam_import counts each member before calling beam_170.
            counter = beam_import()
        ElseIf Project.calc_stat = 1 Then   '通常入力
            ' Ends this copy when another process of the same name is running, so a second
            ' interactive copy leaves the open work file to the first one.
            pname = System.Diagnostics.Process.GetCurrentProcess.ProcessName        '起動中の場合終了
            pp = System.Diagnostics.Process.GetProcessesByName(pname)
            If pp.Length > 1 Then
                Application.Exit()
                Exit Sub
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
        ElseIf Project.calc_stat = 2 Then   '表作成用呼び出し
            FilExp = "c:\temp\ble47833-1.txt"
            FilWrk = "c:\temp\beam2.wrk"
            ' Removing the old work file first keeps stale records that lie past the end of the
            ' new import out of the table.
            If System.IO.File.Exists(FilWrk) Then
                System.IO.File.Delete(FilWrk)
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            counter = beam_import()
        ElseIf Project.calc_stat = 3 Then   '表印刷
            FilWrk = "c:\temp\beam2.wrk"
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The record count is rebuilt from the file length; the +10 lets a file a few bytes
            ' short of its last record still count it. Example: 3204 bytes gives (3204 + 10) \
            ' 1068 = 3, and 3200 bytes also gives 3.
            counter = (FileLen(FilWrk) + 10) \ datsize
        End If
        '
        If Project.calc_stat > 0 Then   '計算処理
            ' Only modes 1 to 3 show the main window; mode 0 drops straight through to closing the
            ' file.
            Application.EnableVisualStyles()
            Application.DoEvents()
            Application.Run(New frmMain())
        End If
        '
        FileClose(1)                'ファイルのクローズ
        ' In interactive mode the work file serves only this session and is removed on exit; the
        ' other modes leave it in place for later printing.
        If Project.calc_stat = 1 Then
            System.IO.File.Delete(FilWrk)
        End If
    End Sub

    ''' <summary>
    ''' Fills the bar tables once at start-up. bar_d_c, bar_at, gbar and ybar are parallel arrays:
    ''' entries 0-10 hold the D sizes and 11-21 the R sizes, which is why round-bar lookups
    ''' elsewhere add 11.
    ''' </summary>
    Private Sub ext_def()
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
        bar_at(13) = 2.01
        bar_at(14) = 2.84
        bar_at(15) = 3.8
        bar_at(16) = 4.91
        bar_at(17) = 6.16
        bar_at(18) = 8.04
        bar_at(19) = 9.62
        bar_at(20) = 11.34
        bar_at(21) = 13.2

        gbar(0) = 11
        gbar(1) = 14
        gbar(2) = 18
        gbar(3) = 21
        gbar(4) = 25
        gbar(5) = 28
        gbar(6) = 33
        gbar(7) = 36
        gbar(8) = 40
        gbar(9) = 43
        gbar(10) = 47
        gbar(11) = 9
        gbar(12) = 13
        gbar(13) = 16
        gbar(14) = 19
        gbar(15) = 22
        gbar(16) = 25
        gbar(17) = 28
        gbar(18) = 32
        gbar(19) = 35
        gbar(20) = 38
        gbar(21) = 41

        ybar(0) = 10
        ybar(1) = 13
        ybar(2) = 16
        ybar(3) = 19
        ybar(4) = 22
        ybar(5) = 25
        ybar(6) = 29
        ybar(7) = 32
        ybar(8) = 35
        ybar(9) = 38
        ybar(10) = 41
        ybar(11) = 9
        ybar(12) = 13
        ybar(13) = 16
        ybar(14) = 19
        ybar(15) = 22
        ybar(16) = 25
        ybar(17) = 28
        ybar(18) = 32
        ybar(19) = 35
        ybar(20) = 38
        ybar(21) = 41

        ' stl_def runs again at the top of beam_151, so the steel tables are refreshed before
        ' every member check as well.
        Call stl_def()          '鉄骨関連定数

        ' datsize has to match the record layout that beam_170 writes and beam_ref reads, since
        ' every record position is computed as (n - 1) × datsize + 1.
        datsize = DATA_BYTE     '総バイト数
        pr_xw = 82              '１ページの横幅
        pr_yw = 27              '１ページの縦幅
    End Sub


    ''' <summary>
    ''' Reads a text export: one material line, two floor-condition lines, two design-condition
    ''' lines, then, for each member, a title line followed by six data lines. Each member is
    ''' checked and stored through beam_170, and the return value is the member count. The working
    ''' arrays get their defaults once before the loop and are not cleared between members, so any
    ''' field a member's lines do not overwrite keeps the previous member's value.
    ''' </summary>
    Private Function beam_import() As Integer
        Dim opt(OptMax) As Integer, i, j, kk, u, w As Integer, nn As Integer, ret As Integer, cnt As Integer
        Dim cdata, dbuf1, dbuf2, dbuf3 As String
        Dim datf1(48) As Single, dati2(17) As Integer, dati3(8) As Integer, ud_set(4) As Integer
        Dim resf(4, 28) As Single
        Dim datf2(2, 7) As Single
        '
        Dim ws, t3, t4 As String, wn1, sel0, sel1 As Integer
        Dim buf1(18) As Single, buf2(18) As Single, buf3(18) As Single, buf4(18) As Single     'インポート関連入力データ
        Dim kei_mat(10) As Integer, ujou(1) As Integer
        Dim kei_h(1) As Integer, uite(1) As Integer

        For i = 0 To Dn1max
            datf1(i) = 0
        Next
        ' Defaults for datf1(31..36); beam_150 later forces datf1(33) to 1 and rejects datf1(32)
        ' below 0.999, so the default of 2 passes that check.
        datf1(31) = 4
        datf1(32) = 2
        datf1(33) = 1
        datf1(34) = 1
        datf1(35) = 1
        datf1(36) = 2

        For i = 0 To 2
            For j = 0 To 7
                datf2(i, j) = 0
            Next
        Next

        For i = 0 To 17
            dati2(i) = 0
        Next

        For i = 0 To 8
            dati3(i) = 0
        Next

        For i = 0 To OptMax
            opt(i) = 0
        Next
        ' opt(8) = 1 makes beam_150 copy the left-end steel section and kind to the right end.
        opt(8) = 1

        For i = 0 To 4
            For j = 0 To Rn
                resf(i, j) = 0
            Next
        Next

        ' The export is opened as file 2 for text input while file 1, the work file, stays open
        ' for beam_170 to write into.
        FileOpen(2, FilExp, OpenMode.Input, OpenAccess.Default)
        dbuf1 = LineInput(2)
        dbuf2 = LineInput(2)
        cdata = LineInput(2)

        ' get_kei_mat turns the first line into the material mapping that is written with every
        ' record and used to index bar_ft.
        Call get_kei_mat(dbuf1, kei_mat)
        '
        Call txt_to_val(dbuf2, buf1, u, 2)
        ' ujou, kei_h and uite hold one value per floor-condition line: index 0 comes from the
        ' second file line and index 1 from the third, and each member later picks one row through
        ' memb_index(1).
        ujou(0) = CInt(buf1(0) + 0.1)
        kei_h(0) = CInt(buf1(1) + 0.1)
        uite(0) = CInt(buf1(2) + 0.1)
        Call txt_to_val(cdata, buf1, u, 2)
        ujou(1) = CInt(buf1(0) + 0.1)
        kei_h(1) = CInt(buf1(1) + 0.1)
        uite(1) = CInt(buf1(2) + 0.1)

        dbuf1 = LineInput(2)                '設計条件
        Call txt_to_val(dbuf1, buf1, u, 1)
        dbuf2 = LineInput(2)
        Call txt_to_val(dbuf2, buf2, u, 5)
        opt(4) = CInt(buf1(0) + 0.1)
        opt(5) = CInt(buf1(1) + 0.1)
        ' nn and kk keep the file-wide steel types so that every member starts from them before
        ' applying its own override.
        nn = opt(4)
        kk = opt(5)
        datf1(33) = 1
        datf1(34) = buf2(1)
        datf1(35) = buf2(2)
        opt(6) = CInt(buf2(3) + 0.1)
        opt(7) = CInt(buf2(4) + 0.1)
        opt(20) = CInt(buf2(5) + 0.1)
        import = 1
        cnt = 0                '有効データのカウンター

        ' Each pass consumes exactly one title line and six data lines.
        Do Until EOF(2)
            dbuf1 = LineInput(2)                'タイトルと端部名称
            u = 0
            t3 = "" : ws = "" : t4 = ""
            ' Splits the title line at spaces: the first piece goes to t3, the second to ws, and
            ' the text left after the second split to t4. When get_sub_string reports no piece (w
            ' <= 0) the loop stops, so any missing pieces stay empty.
            Do
                Call get_sub_string(dbuf1, " ", dbuf2, cdata, w)
                If w <= 0 Then Exit Do
                If u = 0 Then
                    t3 = dbuf2
                ElseIf u = 1 Then
                    ws = dbuf2
                Else
                    Exit Do
                End If
                u = u + 1
                dbuf1 = cdata
                If u = 2 Then t4 = dbuf1
            Loop
            dbuf1 = LineInput(2)
            Call txt_to_val(dbuf1, buf1, u, 6)
            ' memb_index(1) has to be 0 or 1, because it indexes the two-entry ujou, kei_h and
            ' uite arrays below.
            For i = 0 To 4
                memb_index(i) = CInt(buf1(i) + 0.1)
            Next
            wn1 = memb_index(1)

            opt(14) = CInt(buf1(5) + 0.1)
            ' Any cantilever code above 1 is folded to 1; beam_150 only tests opt(14) against
            ' zero.
            If opt(14) > 1 Then opt(14) = 1
            opt(19) = CInt(buf1(6) + 0.1)

            dbuf1 = LineInput(2)
            Call txt_to_val(dbuf1, buf1, u, 16)
            ' With Dn1 = 10 this writes width and depth to datf1(0,1), (10,11) and (20,21), so all
            ' three positions get the same concrete section.
            For i = 0 To 2              '断面寸法
                datf1(i * Dn1) = buf1(0)
                datf1(i * Dn1 + 1) = buf1(1)
            Next
            opt(12) = CInt(buf1(2) + 0.1)
            opt(13) = CInt(buf1(3) + 0.1)
            u = 4
            ' Each bar field packs two counts as hundreds and units: 504 gives 5 bars in the first
            ' layer and 4 in the second. j = 0 fills the top pair and j = 1 the bottom pair of
            ' each group of six.
            For i = 0 To 2              '主筋本数、ST.
                For j = 0 To 1
                    w = CInt(buf1(u))
                    dati2(6 * i + 2 * j) = w \ 100
                    dati2(6 * i + 2 * j + 1) = w Mod 100
                    u = u + 1
                Next
                ' The stirrup field packs count and pitch as thousands and remainder: 2200 gives 2
                ' stirrups at a pitch of 200.
                w = CInt(buf1(Dn1 + i))
                dati2(4 + 6 * i) = w \ 1000
                dati2(5 + 6 * i) = w Mod 1000
            Next
            ' For code 2, sel0 and sel1 decide how the left bar group (entries 0-5) and the right
            ' group (12-17) relate: (0,1) keeps both, (0,0) copies left to right, (1,1) copies
            ' right to left, and any other pair swaps them.
            If Int(buf1(14) + 0.1) = 2 Then
                sel0 = CInt(buf1(15) + 0.1) : sel1 = CInt(buf1(16) + 0.1)
                If sel0 = 0 And sel1 = 1 Then
                ElseIf sel0 = 0 And sel1 = 0 Then
                    For i = 0 To 5
                        dati2(12 + i) = dati2(i)
                    Next
                ElseIf sel0 = 1 And sel1 = 1 Then
                    For i = 0 To 5
                        dati2(i) = dati2(12 + i)
                    Next
                Else
                    For i = 0 To 5
                        u = dati2(i) : dati2(i) = dati2(12 + i) : dati2(12 + i) = u
                    Next
                End If
            ElseIf Int(buf1(14) + 0.1) = 3 Then
                ' For code 3 the groups stay as read only for (1,0); every other pair swaps them.
                sel0 = CInt(buf1(15) + 0.1) : sel1 = CInt(buf1(16) + 0.1)
                If sel0 = 1 And sel1 = 0 Then
                Else
                    For i = 0 To 5
                        u = dati2(i) : dati2(i) = dati2(12 + i) : dati2(12 + i) = u
                    Next
                End If
            End If

            dbuf1 = LineInput(2)
            Call txt_to_val(dbuf1, buf1, u, 18)

            ' These entries reach beam_150 as dati2 and give the steel section kind for left,
            ' center and right; kind 4 routes beam_151 to hp_ai.
            For i = 0 To 2
                dati3(i) = 4
            Next

            ' Rows 0 and 2 of datf2 (left and right steel) get the same five dimensions, and row 1
            ' (center) gets the next five.
            For i = 0 To 4
                datf2(0, i) = buf1(i)
                datf2(2, i) = buf1(i)
            Next
            For i = 0 To 4
                datf2(1, i) = buf1(5 + i)
            Next
            ' datf1(9) and datf1(Dn1maxOld) are the left and right joint lengths; zero means that
            ' joint is not checked.
            datf1(9) = buf1(10)
            datf1(Dn1maxOld) = buf1(11)

            opt(4) = nn
            opt(5) = kk
            ' A positive per-member steel type replaces the file-wide one; the file value counts
            ' from 1, so 1 is subtracted to get the table index.
            If buf1(12) > 0.1 Then
                opt(4) = CInt(buf1(12) + 0.1)
                opt(4) = opt(4) - 1
            End If
            If buf1(13) > 0.1 Then
                opt(5) = CInt(buf1(13) + 0.1)
                opt(5) = opt(5) - 1
            End If
            opt(3) = CInt(buf1(14) + 0.1)            'ボルトの呼び径
            opt(18) = CInt(buf1(15) + 0.1)
            opt(21) = CInt(buf1(16) + 0.1)
            opt(22) = CInt(buf1(17) + 0.1)
            opt(23) = CInt(buf1(18) + 0.1)

            dbuf2 = LineInput(2)                   '設計用データ
            Call txt_to_val(dbuf2, buf2, u, 13)
            cdata = LineInput(2)
            dbuf3 = LineInput(2)
            Call txt_to_val(cdata, buf3, u, 9)
            Call txt_to_val(dbuf3, buf4, u, 9)
            ' When snow_case is set, the second load line supplies the first five values and the
            ' remaining five are cleared.
            If snow_case > 0 Then               '雪
                For i = 0 To 4
                    buf3(i) = buf4(i)
                Next
                For i = 5 To 9
                    buf3(i) = 0
                Next
            End If
            ' The first seven design values (member length and three pairs of end offsets) are
            ' divided by 100 into the units that datf1 keeps.
            For i = 0 To 6
                buf2(i) = buf2(i) / 100.0
            Next
            datf1(7) = buf2(0)
            ' datf1(37) and datf1(38) are the length minus two different offset pairs; datf1(37)
            ' is printed as the clear span and is the divisor of the mechanism shears in beam_150.
            datf1(37) = buf2(0) - buf2(3) - buf2(4)
            datf1(38) = buf2(0) - buf2(1) - buf2(2)
            ' The member's floor row in ujou chooses which of the three offset pairs becomes the
            ' left face (datf1(8)) and right face (datf1(Rn)); any other value leaves both faces
            ' at zero.
            If ujou(wn1) = 1 Then
                datf1(8) = buf2(1)
                datf1(Rn) = buf2(2)
            ElseIf ujou(wn1) = 2 Then
                datf1(8) = buf2(3)
                datf1(Rn) = buf2(4)
            ElseIf ujou(wn1) = 3 Then
                datf1(8) = buf2(5)
                datf1(Rn) = buf2(6)
            Else
                datf1(8) = 0
                datf1(Rn) = 0
            End If
            datf1(30) = buf2(7)
            datf1(31) = buf2(9)
            datf1(39) = buf2(8)
            opt(11) = uite(wn1)
            opt(17) = kei_h(wn1)
            opt(2) = CInt(buf2(10) + 0.1)
            opt(15) = CInt(buf2(11) + 0.1)
            opt(16) = CInt(buf2(12) + 0.1)
            ' datf1(47) is printed as the seismic increase factor and is applied to the short-term
            ' load values read next; it is never allowed below 1.
            datf1(47) = buf2(13)
            If datf1(47) < 1 Then datf1(47) = 1

            ' The left-end moment is stored negated, while shears are stored as magnitudes;
            ' datf1(OptMax), index 23, holds the right-end moment.
            datf1(3) = -buf3(0)
            datf1(13) = buf3(1)
            datf1(OptMax) = buf3(2)
            datf1(4) = datf1(47) * Math.Abs(buf3(5))
            datf1(14) = datf1(47) * Math.Abs(buf3(6))
            datf1(24) = datf1(47) * Math.Abs(buf3(7))
            datf1(5) = Math.Abs(buf3(3))
            datf1(25) = Math.Abs(buf3(4))
            datf1(6) = datf1(47) * Math.Abs(buf3(8))

            ' datf1(42..46) are filled only when opt(19) > 0, and beam_150 reads them only when
            ' opt(19) = 2.
            If opt(19) > 0 Then
                datf1(42) = -buf4(5)
                datf1(43) = buf4(6)
                datf1(44) = buf4(7)
                datf1(45) = Math.Abs(buf4(8))
                datf1(46) = Math.Abs(buf4(9))
            End If

            ' cnt rises before the check, so a member that beam_170 rejects still uses up its
            ' record number and its slot stays unwritten.
            cnt = cnt + 1                           'インポートデータの計算
            ret = beam_170(datf1, datf2, dati2, dati3, resf, opt, ud_set, t3, ws, t4, kei_mat, cnt)
        Loop

        FileClose(2)
        import = 0
        beam_import = cnt
    End Function

    ''' <summary>
    ''' Runs the check for member n and, when it succeeds, writes the member as one record; it
    ''' returns 0 without writing anything when beam_150 fails. The arrays are passed ByVal, but
    ''' arrays are reference types, so changes made by beam_150 reach the caller's arrays.
    ''' </summary>
    Function beam_170(ByVal datf1() As Single, ByVal datf2(,) As Single, ByVal dati1() As Integer, ByVal dati2() As Integer, _
                                    ByVal resf(,) As Single, ByVal opt() As Integer, ByVal ud() As Integer, ByVal title As String, _
                                    ByVal l_name As String, ByVal r_name As String, ByVal kei_mat() As Integer, ByVal n As Integer) As Integer
        Dim i, j, k As Integer
        Dim ret As Integer
        Dim errsend As Byte = 0

        ret = beam_150(datf1, datf2, dati1, dati2, resf, opt, ud, kei_mat)
        If ret = 0 Then         '計算不能
            beam_170 = 0
            Exit Function
        End If
        '
        If mode = 0 Then
            ' FilePut positions are one-based, so record n starts at (n - 1) × datsize + 1; with
            ' mode set, ng_index(n) supplies the record number instead. Example: n = 3 gives 2 ×
            ' 1068 + 1 = 2137.
            i = (n - 1) * datsize + 1
        Else
            i = (ng_index(n) - 1) * datsize + 1
        End If
        ' title_fil receives the record start; the FilePut calls after it pass no position, so
        ' they continue from wherever title_fil leaves the file pointer.
        Call title_fil(title, 0, i)     '入力データのタイトル
        '
        '計算出力値の書き込み
        For j = 0 To 4
            ' Integers are written as 2-byte Short values and Singles as 4 bytes; the fixed fields
            ' written here take 1036 bytes, and the title and the two names must fit in what is
            ' left of datsize.
            FilePut(1, CShort(memb_index(j)))
        Next
        For j = 0 To 9
            FilePut(1, CShort(err_index(j)))
        Next
        For j = 0 To Dn1max
            FilePut(1, datf1(j))
        Next
        For j = 0 To 2
            For k = 0 To 7
                FilePut(1, datf2(j, k))
            Next
        Next
        '
        For j = 0 To 4
            For k = 0 To Rn
                FilePut(1, resf(j, k))
            Next
        Next
        For j = 0 To 17
            FilePut(1, CShort(dati1(j)))
        Next
        For j = 0 To 8
            FilePut(1, CShort(dati2(j)))
        Next
        ' Only opt(0..19) are written here; opt(20..23) follow the two names at the end, and
        ' beam_ref reads them back in the same split.
        For j = 0 To 19
            FilePut(1, CShort(opt(j)))
        Next
        For j = 0 To 4
            FilePut(1, CShort(ud(j)))
        Next
        ' Dn1 (10) is used as the upper bound here, giving 11 kei_mat entries.
        For j = 0 To Dn1
            FilePut(1, CShort(kei_mat(j)))
        Next
        '
        Call name_fil(l_name, 0)
        Call name_fil(r_name, 0)
        For i = 20 To OptMax
            FilePut(1, CShort(opt(i)))
        Next
        beam_170 = 1

        Exit Function
    End Function

    ''' <summary>
    ''' Reads record n back into the caller's arrays in exactly the order beam_170 writes them, so a
    ''' change to either routine has to be mirrored in the other. nPrn = 1 skips ng_index and reads
    ''' by plain record number, which is how the printing loop calls it.
    ''' </summary>
    Function beam_ref(ByRef datf1() As Single, ByRef datf2(,) As Single, ByRef dati1() As Integer, ByRef dati2() As Integer, _
                                   ByRef resf(,) As Single, ByRef opt() As Integer, ByRef ud() As Integer, ByRef title As String, _
                                   ByRef l_name As String, ByRef r_name As String, ByRef kei_mat() As Integer, ByVal n As Integer, Optional ByVal nPrn As Integer = 0) As Integer
        Dim i, j, im As Integer
        Dim dati_s As Short

        If mode = 0 Or nPrn = 1 Then
            im = (n - 1) * datsize + 1
        Else
            im = (ng_index(n) - 1) * datsize + 1
        End If
        Call title_fil(title, 1, im) '入力データのタイトル
        '
        '計算出力値の読み込み
        For i = 0 To 4
            ' dati_s is a Short, so each 2-byte integer field is read at the width beam_170 wrote
            ' it before being widened into the Integer arrays.
            FileGet(1, dati_s)
            memb_index(i) = dati_s
        Next
        For i = 0 To 9
            FileGet(1, dati_s)
            err_index(i) = dati_s
        Next
        For i = 0 To Dn1max
            FileGet(1, datf1(i))
        Next
        For i = 0 To 2
            For j = 0 To 7
                FileGet(1, datf2(i, j))
            Next
        Next
        For i = 0 To 4
            For j = 0 To Rn
                FileGet(1, resf(i, j))
            Next
        Next
        For i = 0 To 17
            FileGet(1, dati_s)
            dati1(i) = dati_s
        Next
        For i = 0 To 8
            FileGet(1, dati_s)
            dati2(i) = dati_s
        Next
        ' OptMax - 4 = 19, which matches the 20 opt values written before the names.
        For i = 0 To OptMax - 4
            FileGet(1, dati_s)
            opt(i) = dati_s
        Next
        For i = 0 To 4
            FileGet(1, dati_s)
            ud(i) = dati_s
        Next
        For i = 0 To Dn1
            FileGet(1, dati_s)
            kei_mat(i) = dati_s
        Next
        '
        Call name_fil(l_name, 1)
        Call name_fil(r_name, 1)
        For i = 20 To OptMax
            FileGet(1, dati_s)
            opt(i) = dati_s
        Next
        beam_ref = 1
    End Function

    ''' <summary>
    ''' Checks one member and fills resf, whose five rows are the positions 0 left end, 1 left
    ''' joint, 2 center, 3 right joint and 4 right end; ud(i) = -1 marks a position that is skipped.
    ''' It returns 0 after reporting bad input or a failed sub-check, and 1 once all ratios and
    ''' err_index counts are set.
    ''' </summary>
    Function beam_150(ByRef datf1() As Single, ByRef datf2(,) As Single, ByRef dati1() As Integer, ByRef dati2() As Integer, _
                                    ByRef resf(,) As Single, ByRef opt() As Integer, ByRef ud() As Integer, ByRef kei_mat() As Integer) As Integer
        Dim i, j, k, kk As Integer
        Dim ret As Integer
        Dim err As Integer = 0
        Dim mo, fc, ft, c1, wc As Single
        Dim datk(7, 4) As Single, meff, alp, qt, sy, px, dd As Single
        Dim datt(2, 1) As Single, datg(2, 2) As Single

        ' Snow checks go through their own reduced routine and skip everything below.
        If snow_case = 1 Then           'case=1:積雪時
            beam_150 = beam_150_snow(datf1, datf2, dati1, dati2, resf, opt, ud, kei_mat)
        Else
            For i = 0 To 9
                err_index(i) = 0
            Next
            datf1(33) = 1
            '
            err = 0         '入力値エラー
            ' Steel dimensions 0-3 must be positive at every position; the right-end row is not
            ' checked when opt(1) = 1 because it is copied from the left a few steps later.
            For j = 0 To 2
                If j = 2 And opt(1) = 1 Then
                Else
                    For i = 0 To 3
                        If datf2(j, i) < EP Then
                            err = 2
                        End If
                    Next
                End If
            Next
            If err = 0 Then
                If datf1(7) < EP Then
                    err = 3
                ElseIf datf1(9) + datf1(Dn1maxOld) > datf1(7) Then
                    err = 4
                ElseIf datf1(33) < EP Then
                    err = 5
                ElseIf datf1(30) < EP Then
                    err = 6
                ElseIf datf1(32) < 0.999F Then
                    err = 7
                End If
            End If
            If err > 0 Then
                If err = 1 Or err = 2 Then Call err_300("部材サイズ")
                If err = 3 Then Call err_300("部材長")
                If err = 4 Then Call err_400("部材長", "継手長")
                If err = 5 Then Call err_300("溶接の有効強度")
                If err = 6 Then Call err_300("コンクリート強度")
                If err = 7 Then Call err_300("せん断力の割増し率")
                beam_150 = 0
                Exit Function
            End If
            '
            For i = 0 To 2
                ' Each group of six holds top first-layer count, top second-layer count, bottom
                ' first-layer count, bottom second-layer count, stirrup count and pitch.
                ' First-layer and stirrup counts are raised to at least 2, and a zero pitch
                ' becomes 200.
                If dati1(i * 6) < 2 Then dati1(i * 6) = 2
                If dati1(i * 6 + 2) < 2 Then dati1(i * 6 + 2) = 2
                If dati1(i * 6 + 4) < 2 Then dati1(i * 6 + 4) = 2
                If dati1(i * 6 + 5) = 0 Then dati1(i * 6 + 5) = 200
            Next
            ' opt(9) = 1 gives the center the left-end steel by copying dati2 entries 0→1 and 3→4
            ' and datf2 row 0 to row 1.
            If opt(9) = 1 Then
                dati2(1) = dati2(0) : dati2(4) = dati2(3)
                For j = 0 To 7
                    datf2(1, j) = datf2(0, j)
                Next
            End If

            If opt(8) = 1 Or opt(1) = 1 Then
                dati2(2) = dati2(0) : dati2(5) = dati2(3)
                For j = 0 To 7
                    datf2(2, j) = datf2(0, j)
                Next
            End If

            ' opt(1) = 1 makes the member symmetric: the right face takes the left face length,
            ' and further down the right end is skipped and takes the left-end values.
            If opt(1) = 1 Then
                datf1(Rn) = datf1(8)
            End If

            For j = 0 To 4
                For k = 0 To Rn
                    resf(j, k) = 0
                Next
            Next

            mo = datf1(7)
            For j = 0 To 4
                ud(j) = 0
            Next
            For i = 0 To 7
                For j = 0 To 4
                    datk(i, j) = 0
                Next
            Next

            If opt(1) = 1 Then
                ud(4) = -1
            End If
            If datf1(9) < EP Then       '左の継手長が0なら
                ud(1) = -1
            End If
            If datf1(Dn1maxOld) < EP Then
                ud(3) = -1
            End If
            ' A joint whose distance is shorter than the face length lies inside the support face
            ' and is skipped as well; the right side follows the same rule.
            If datf1(8) > EP And datf1(9) > EP And datf1(8) > datf1(9) Then
                ud(1) = -1
            End If
            If datf1(Rn) > EP And datf1(Dn1maxOld) > EP And datf1(Rn) > datf1(Dn1maxOld) Then
                ud(3) = -1
            End If

            ' datk rows: 0 long-term moment, 3 long-term shear, 1 and 2 the two faces' short-term
            ' moments once combined, 4 short-term shear, 5 |datf1(6)|, and 6 and 7 the moment and
            ' shear variant used when opt(19) = 2; the columns are the five positions.
            datk(0, 0) = datf1(3)
            datk(0, 2) = datf1(13)
            datk(3, 0) = datf1(5)
            If opt(1) = 0 Then
                datk(0, 4) = datf1(OptMax)
                datk(3, 4) = datf1(25)
            Else
                datk(0, 4) = datk(0, 0)
                datk(3, 4) = datk(3, 0)
            End If
            '
            If opt(14) = 0 Then             '両端固定梁の場合
                '
                alp = (2.0 * (datk(0, 4) - datk(0, 0)) + 4.0 * (datk(0, 2) + datk(0, 0))) / mo / mo
                ' alp, c1 and fc define M(x) = alp·x² + c1·x + fc, which gives datk(0,0) at x = 0,
                ' datk(0,4) at x = mo and minus datk(0,2) at mid-span, so the center value is
                ' negated afterwards. Example: end moments 10 and 10, center 5 and mo = 6 give alp
                ' = 1.667, c1 = -10 and M(3) = -5.
                c1 = (-4.0 * datk(0, 2) - 3.0 * datk(0, 0) - datk(0, 4)) / mo
                fc = datk(0, 0)
                If ud(1) <> -1 Then
                    meff = datf1(9)
                    datk(0, 1) = alp * meff * meff + c1 * meff + fc
                    ' The joint shear is interpolated linearly from datk(3,0) at the left to
                    ' -datk(3,4) at the right and kept as a magnitude. Example: 10 at both ends,
                    ' mo = 6 and a joint at 1 give |10 - 20/6| = 6.67.
                    datk(3, 1) = Math.Abs(datk(3, 0) - meff * (datk(3, 0) + datk(3, 4)) / mo)
                End If
                If ud(3) <> -1 Then
                    meff = mo - datf1(Dn1maxOld)
                    datk(0, 3) = alp * meff * meff + c1 * meff + fc
                    datk(3, 3) = Math.Abs(datk(3, 4) - meff * (datk(3, 0) + datk(3, 4)) / mo)
                End If

                ' For opt(19) = 2 the same parabola and interpolation are repeated on values
                ' reduced by 0.35 times datf1(42..46), filling rows 6 and 7.
                If opt(19) = 2 Then
                    datk(6, 0) = datk(0, 0) - 0.35 * datf1(42)
                    datk(6, 4) = datk(0, 4) - 0.35 * datf1(44)
                    datk(6, 2) = datk(0, 2) - 0.35 * datf1(43)
                    datk(7, 0) = datk(3, 0) - 0.35 * datf1(45)
                    datk(7, 4) = datk(3, 4) - 0.35 * datf1(46)

                    alp = (2.0 * (datk(6, 4) - datk(6, 0)) + 4.0 * (datk(6, 2) + datk(6, 0))) / mo / mo
                    c1 = (-4.0 * datk(6, 2) - 3.0 * datk(6, 0) - datk(6, 4)) / mo
                    fc = datk(6, 0)
                    If ud(1) <> -1 Then
                        meff = datf1(9)
                        datk(6, 1) = alp * meff * meff + c1 * meff + fc
                        datk(7, 1) = Math.Abs(datk(7, 0) - meff * (datk(7, 0) + datk(7, 4)) / mo)
                    End If
                    If ud(3) <> -1 Then
                        meff = mo - datf1(Dn1maxOld)
                        datk(6, 3) = alp * meff * meff + c1 * meff + fc
                        datk(7, 3) = Math.Abs(datk(7, 4) - meff * (datk(7, 0) + datk(7, 4)) / mo)
                    End If

                    datk(6, 2) = -datk(6, 2)
                End If

                datk(0, 2) = -datk(0, 2)
                datk(1, 0) = datf1(4)
                datk(1, 2) = datf1(14)
                If opt(1) = 0 Then
                    datk(1, 4) = datf1(24)
                Else
                    datk(1, 4) = datk(1, 0)
                End If
                ' wc is the seismic shear printed beside QE: datf1(6), or, when that is zero, the
                ' left plus right seismic end moments divided by the length.
                wc = datf1(6)
                If wc < EP Then wc = (datk(1, 0) + datk(1, 4)) / mo
                datk(4, 0) = wc
                datk(4, 2) = wc
                datk(4, 4) = wc
                ' At a joint the seismic moment drops by wc for each unit of distance from the
                ' end.
                If ud(1) <> -1 Then
                    datk(1, 1) = datk(1, 0) - wc * datf1(9)
                    datk(4, 1) = wc
                End If
                If ud(3) <> -1 Then
                    datk(1, 3) = datk(1, 4) - wc * datf1(Dn1maxOld)
                    datk(4, 3) = wc
                End If
                ' opt(10) = 0 moves the end seismic moments to the support face by subtracting wc
                ' times the face length; the right end is left alone when it is skipped.
                If opt(10) = 0 Then
                    datk(1, 0) = datk(1, 0) - wc * datf1(8)
                    If ud(4) <> -1 Then datk(1, 4) = datk(1, 4) - wc * datf1(Rn)
                End If
                '
                For j = 0 To 4
                    ' Combines long-term and seismic moments per position. A positive long-term
                    ' moment adds to the seismic one on the first face, and the second face gets
                    ' whatever seismic moment exceeds it, or 0; negative moments do the reverse.
                    ' Example: meff 3 and qt 5 give 8 and 2, while meff -3 and qt 2 give 0 and 5.
                    ' Row 4 becomes seismic plus long-term shear.
                    If ud(j) = -1 Then Continue For
                    If opt(19) <> 2 Then
                        meff = datk(0, j)
                        qt = Math.Abs(datk(1, j))
                        datk(4, j) = datk(4, j) + datk(3, j)
                    Else
                        meff = datk(6, j)
                        qt = Math.Abs(datk(1, j))
                        datk(4, j) = datk(4, j) + datk(7, j)
                    End If
                    If meff > EP Then
                        datk(1, j) = meff + qt
                        If meff > qt Then datk(2, j) = 0 Else datk(2, j) = qt - meff
                    Else
                        meff = -meff
                        datk(2, j) = meff + qt
                        If meff > qt Then datk(1, j) = 0 Else datk(1, j) = qt - meff
                    End If
                    '
                    datk(5, j) = Math.Abs(datf1(6))
                Next
            Else                            '片持梁
                ' A cantilever has no center check. A zero left-end moment marks the free end on
                ' the left, so the left end and joint are skipped and the right joint takes the
                ' right-end shear; otherwise the right side is skipped.
                ud(2) = -1
                If Math.Abs(datf1(3)) < EP Then
                    ud(0) = -1 : ud(1) = -1
                    datk(3, 3) = datk(3, 4)
                Else
                    ud(3) = -1 : ud(4) = -1
                    datk(3, 1) = datk(3, 0)
                End If
            End If
            '
            For j = 0 To 7
                For k = 0 To 4
                    datk(j, k) = kn_to_t(datk(j, k))
                Next
            Next
            For i = 0 To 2
                For j = 0 To 1
                    datt(i, j) = 0
                Next
            Next
            ' beam_151 fills the steel capacities (resf columns 7, 8, 16, 18 and 20) and returns
            ' the scaled steel width and depth of each section in datt.
            ret = beam_151(datf1, datf2, dati2, opt, resf, ud, datt)       '接合部応力算定
            If ret = 0 Then
                beam_150 = 0
                Exit Function
            End If
            For i = 0 To 2
                For j = 0 To 2
                    datg(i, j) = 0
                Next
            Next
            ' beam_152 fills the concrete moment capacities (columns 9-12 and 21) and datg with
            ' concrete width, depth and bar distance, and it sets the module fields that beam_153
            ' reads.
            ret = beam_152(datf1, dati1, opt, resf, ud, kei_mat, datg)         '梁の寸法より強度計算
            If ret = 0 Then
                beam_150 = 0
                Exit Function
            End If
            '
            For i = 0 To 2
                ' Steel that is wider or deeper than the concrete at an end or at the center stops
                ' the check with a message.
                If ud(2 * i) = -1 Then Continue For
                If datg(i, 0) < datt(i, 0) Then
                    Call err_200("梁のコンクリート幅が鉄骨の幅より小さくなっています", 0)
                    beam_150 = 0
                    Exit Function
                End If
                If datg(i, 1) < datt(i, 1) Then
                    Call err_200("梁のコンクリートせいが鉄骨せいより小さくなっています", 0)
                    beam_150 = 0
                    Exit Function
                End If
            Next
            '
            For i = 0 To 4
                If ud(i) = -1 Then Continue For
                For j = 0 To 2
                    resf(i, j) = datk(j, i)
                Next
                ' Splits the long-term shear by resf(i,22), where qt and wc are the steel and
                ' concrete moment capacities over the demand. If steel alone falls short its own
                ' ratio is used; if concrete alone falls short, steel takes the rest; otherwise
                ' the shares are proportional. Example: M 10, steel 15, concrete 20 give 1.5/(1.5
                ' + 2) = 0.43. With no moment the share is steel over steel plus the larger
                ' concrete capacity.
                If Math.Abs(resf(i, 0)) > EP Then
                    qt = resf(i, 7) / Math.Abs(resf(i, 0))
                    If resf(i, 0) > EP Then
                        mo = resf(i, 9)
                    Else
                        mo = resf(i, Dn1)
                    End If
                    wc = mo / Math.Abs(resf(i, 0))
                    If qt < 1.0 Then
                        resf(i, 22) = qt
                    ElseIf wc < 1.0 Then
                        resf(i, 22) = 1.0 - wc
                    Else
                        resf(i, 22) = qt / (qt + wc)
                    End If
                Else
                    If resf(i, 9) > resf(i, Dn1) Then
                        mo = resf(i, 9)
                    Else
                        mo = resf(i, Dn1)
                    End If
                    resf(i, 22) = resf(i, 7) / (resf(i, 7) + mo)
                End If
                resf(i, 3) = datk(3, i) * resf(i, 22)
                resf(i, 4) = datk(3, i) * (1.0 - resf(i, 22))
                '
                If opt(14) = 0 Then
                    ' Fixed beams repeat the split for the short-term moments in resf(i,OptMax),
                    ' using the larger face moment and its matching concrete capacity (column 11
                    ' or 12).
                    If Math.Abs(resf(i, 1) + resf(i, 2)) > EP Then
                        If resf(i, 1) > resf(i, 2) Then
                            qt = resf(i, 8) / resf(i, 1)
                            wc = resf(i, 11) / resf(i, 1)
                        Else
                            qt = resf(i, 8) / resf(i, 2)
                            wc = resf(i, 12) / resf(i, 2)
                        End If
                        If qt < 1.0 Then
                            resf(i, OptMax) = qt
                        ElseIf wc < 1.0 Then
                            resf(i, OptMax) = 1.0 - wc
                        Else
                            resf(i, OptMax) = qt / (qt + wc)
                        End If
                    Else
                        If resf(i, 11) > resf(i, 12) Then
                            mo = resf(i, 11)
                        Else
                            mo = resf(i, 12)
                        End If
                        resf(i, OptMax) = resf(i, 8) / (resf(i, 8) + mo)
                    End If
                    '
                    If opt(17) = 0 Then
                        ' When opt(17) is not zero, the steel short-term shear becomes twice the
                        ' left-end steel capacity over the clear span. Example: resf(0,8) = 30 and
                        ' a clear span of 5 give 12.
                        resf(i, 5) = datk(4, i) * resf(i, OptMax)
                    Else
                        resf(i, 5) = 2.0 * resf(0, 8) / datf1(37)
                    End If
                End If
            Next

            ' beam_153 fills the allowable shear capacities (columns 17 and 19) and the stirrup
            ' ratios (column 24); the code below also reads column 21 left by beam_152.
            ret = beam_153(datf1, dati1, opt, resf, ud, kei_mat, datt, datg)       '接合部終局応力算定
            If ret = 0 Then
                beam_150 = 0
                Exit Function
            End If

            ' wc is the sum of the two end bar capacities over the clear span and serves as the
            ' added concrete shear when opt(11) = 1.
            wc = (resf(0, 21) + resf(4, 21)) / datf1(37)
            For i = 0 To 4
                If ud(i) = -1 Then Continue For
                ' opt(11) picks the concrete short-term shear: 0 scales seismic-plus-long-term
                ' shear, 1 adds wc to the long-term share, and other values scale long-term shear
                ' plus datf1(32) times |datf1(6)|.
                If opt(11) = 0 Then
                    resf(i, 6) = datk(4, i) * (1.0 - resf(i, OptMax))
                ElseIf opt(11) = 1 Then
                    resf(i, 6) = datk(3, i) * (1.0 - resf(i, OptMax)) + wc
                Else
                    resf(i, 6) = (1.0 - resf(i, OptMax)) * (datk(3, i) + datf1(32) * datk(5, i))
                End If
            Next

            ' Short-term joint checks for fixed beams; the fc and ft factors are chosen by the end
            ' steel type opt(4).
            If opt(14) = 0 Then
                If opt(4) < 2 Then
                    fc = 0.59
                    ft = 1.2
                ElseIf opt(4) < 4 Then
                    fc = 0.66
                    ft = 1.1
                Else
                    fc = 0.7
                    ft = 1.1
                End If
                For i = 0 To 1
                    If i = 0 Then
                        j = 1 : kk = 0
                    Else
                        j = 3 : kk = 4
                    End If
                    ' resf(j,27) combines the short-term share of the joint moment plus half the
                    ' two end moments with ft times the drop in steel capacity toward the joint,
                    ' capped at fc·ft·resf(kk,8). resf(j,5) is capped the same way, using the
                    ' smaller of the end-capacity shear and resf(j,18).
                    If ud(j) <> -1 Then
                        meff = datk(0, j) + 0.5 * (datk(0, 0) + datk(0, 4))
                        qt = resf(kk, 8) - datf1(9) / datf1(7) * (resf(0, 8) + resf(4, 8))
                        resf(j, 27) = fc * (resf(kk, OptMax) * meff + ft * (resf(kk, 8) - qt))
                        If resf(j, 27) > fc * ft * resf(kk, 8) Then resf(j, 27) = fc * ft * resf(kk, 8)
                        qt = datk(3, j)
                        wc = ft * (resf(0, 8) + resf(4, 8)) / datf1(7)
                        resf(j, 5) = fc * (resf(kk, OptMax) * qt + wc)
                        dd = (resf(0, 8) + resf(4, 8)) / datf1(7)
                        If dd > resf(j, 18) Then dd = resf(j, 18)
                        If resf(j, 5) > fc * ft * dd Then resf(j, 5) = fc * ft * dd
                    End If
                Next
            End If

            ' Column 13 is long-term moment over steel plus the concrete capacity of the face in
            ' tension, chosen by sign, and 14 and 15 are the short-term moments. Columns 16-19
            ' turn from capacities into shear ratios, but only where the capacity exceeds 0.001.
            ' Rn is the joint moment ratio.
            For i = 0 To 4
                If ud(i) = -1 Then Continue For
                If resf(i, 0) > 0.0 Then
                    resf(i, 13) = resf(i, 0) / (resf(i, 7) + resf(i, 9))
                Else
                    resf(i, 13) = -resf(i, 0) / (resf(i, 7) + resf(i, Dn1))
                End If
                '
                For j = 0 To 1
                    resf(i, 14 + j) = resf(i, 1 + j) / (resf(i, 8) + resf(i, 11 + j))
                Next
                For j = 0 To 3
                    If resf(i, 16 + j) > 0.001 Then
                        resf(i, 16 + j) = resf(i, 3 + j) / resf(i, 16 + j)
                    End If
                Next
                If i = 1 Or i = 3 Then
                    resf(i, Rn) = resf(i, 27) / resf(i, 8)
                End If
            Next
            '
            If unit_si = 1 Then
                ' Only force and capacity columns are converted; the ratio columns stay unitless.
                For i = 0 To 4
                    For j = 0 To 12
                        resf(i, j) = t_to_kn(resf(i, j))
                    Next
                    resf(i, 21) = t_to_kn(resf(i, 21))
                    resf(i, 27) = t_to_kn(resf(i, 27))
                Next
            End If
            '
            meff = datf1(0) * datf1(1) * datf1(1) * datf1(1) / 12.0
            ' meff starts as b·D³/12 from the center section and is multiplied by a stiffness
            ' built from datf1(39) and datf1(30); qt is then set to 100 times the length.
            qt = 335 * ((datf1(39) - 1) / 24.0) ^ 2 * (datf1(30) / 60.0) ^ 0.33
            meff = qt * meff
            qt = 100.0 * datf1(7)
            ' Fixed beams take the end shear sum times 5·qt³/(384·meff) less an end-moment term
            ' over 16; cantilevers take the shear sum times qt³/(3·meff) with no moment term.
            If opt(14) = 0 Then
                sy = 5.0 * (datf1(5) + datf1(25)) * qt * qt * qt / (384.0 * meff)
                px = 100.0 * (datf1(3) + datf1(OptMax)) * qt * qt / (16.0 * meff)
            Else
                sy = (datf1(5) + datf1(25)) * qt * qt * qt / (3.0 * meff)
                px = 0
            End If
            ' resf(0,25) keeps 0.4 × (sy - px), and resf(0,26) keeps the length over that value,
            ' capped at 9999; beam_181 prints them as 10 × resf(0,25) in mm and as 1/n.
            resf(0, 25) = 4 * (sy - px)
            resf(0, 25) = 0.1 * resf(0, 25)
            If Math.Abs(resf(0, 25)) > 0.001 Then
                resf(0, 26) = qt / Math.Abs(resf(0, 25))
                If resf(0, 26) > 9999 Then resf(0, 26) = 9999
            End If

            ' wc is the depth over 100 × datf1(38), compared with 0.08333 in the deflection
            ' condition below.
            wc = datf1(1) / (100.0 * datf1(38))
            For i = 0 To 4
                If ud(i) = -1 Then Continue For
                For j = 13 To 15        'せん断力に対する検定
                    If resf(i, j) > 1 Then err_index(0) += 1
                Next
                For j = 16 To 19
                    If resf(i, j) > 1 Then err_index(1) += 1
                Next
                If i = 1 Or i = 3 Then
                    If resf(i, Rn) > 1 Then err_index(1) += 1
                End If

                ' Only ends and center carry a stirrup ratio; one below 0.001 counts in
                ' err_index(2).
                If i <> 1 And i <> 3 Then
                    If 100.0 * resf(i, 24) < 0.1 Then err_index(2) += 1
                End If
            Next

            ' err_index(3) counts a member whose depth ratio is below 0.08333 while its
            ' length-to-deflection ratio lies between 0.01 and 250.
            If wc < 0.08333 And resf(0, 26) > 0.01 And resf(0, 26) < 250 Then
                err_index(3) += 1
            End If
            '
            beam_150 = 1
        End If
    End Function

#Region "積雪時用"
    ''' <summary>
    ''' Snow-load variant of beam_150 with the same input checks, except that the length check uses
    ''' face lengths, and with no messages. It uses only long-term moments and shears, with no
    ''' seismic combination and no joint moment checks. beam_151, beam_152 and beam_153 raise their
    ''' allowables to short-term values because snow_case is 1, and beam_153 fills only shear column
    ''' 17. Only ratios 13, 16 and 17 are formed and counted.
    ''' </summary>
    Private Function beam_150_snow(ByRef datf1() As Single, ByRef datf2(,) As Single, ByRef dati1() As Integer, ByRef dati2() As Integer, _
                                        ByRef resf(,) As Single, ByRef opt() As Integer, ByRef ud() As Integer, ByRef kei_mat() As Integer) As Integer
        Dim i, j, k As Integer
        Dim ret As Integer
        Dim err As Integer = 0
        Dim mo, fc, c1, wc As Single
        Dim datk(5, 4) As Single, meff, alp, qt As Single
        Dim datt(2, 1) As Single, datg(2, 2) As Single

        For i = 0 To 9
            err_index(i) = 0
        Next
        datf1(33) = 1
        '
        err = 0         '入力値エラー
        For j = 0 To 2
            If j = 2 And opt(1) = 1 Then
            Else
                For i = 0 To 3
                    If datf2(j, i) < EP Then
                        err = 2
                    End If
                Next
            End If
        Next
        If err = 0 Then
            If datf1(7) < EP Then
                err = 3
            ElseIf datf1(8) + datf1(Rn) > datf1(7) Then
                err = 4
            ElseIf datf1(33) < EP Then
                err = 5
            ElseIf datf1(30) < EP Then
                err = 6
            ElseIf datf1(32) < 0.999F Then
                err = 7
            End If
        End If

        ' Errors end the snow check without a message; the caller only sees 0.
        If err > 0 Then
            beam_150_snow = 0
            Exit Function
        End If

        For i = 0 To 2
            If dati1(i * 6) < 2 Then dati1(i * 6) = 2
            If dati1(i * 6 + 2) < 2 Then dati1(i * 6 + 2) = 2
            If dati1(i * 6 + 4) < 2 Then dati1(i * 6 + 4) = 2
            If dati1(i * 6 + 5) = 0 Then dati1(i * 6 + 5) = 200
        Next
        If opt(9) = 1 Then
            dati2(1) = dati2(0) : dati2(4) = dati2(3)
            For j = 0 To 7
                datf2(1, j) = datf2(0, j)
            Next
        End If

        If opt(8) = 1 Or opt(1) = 1 Then
            dati2(2) = dati2(0) : dati2(5) = dati2(3)
            For j = 0 To 7
                datf2(2, j) = datf2(0, j)
            Next
        End If

        If opt(1) = 1 Then
            datf1(Rn) = datf1(8)
        End If

        For j = 0 To 4
            For k = 0 To OptMax
                resf(j, k) = 0
            Next
        Next

        mo = datf1(7)
        For j = 0 To 4
            ud(j) = 0
        Next

        For i = 0 To 5
            For j = 0 To 4
                datk(i, j) = 0
            Next
        Next

        ' Unlike beam_150, a joint lying inside the face is not dropped here; only zero joint
        ' lengths skip a joint.
        If opt(1) = 1 Then
            ud(4) = -1
        End If
        If datf1(9) < EP Then       '左の継手長が0なら
            ud(1) = -1
        End If
        If datf1(Dn1maxOld) < EP Then
            ud(3) = -1
        End If

        datk(0, 0) = datf1(3)
        datk(0, 2) = datf1(13)
        datk(3, 0) = datf1(5)
        If opt(1) = 0 Then
            datk(0, 4) = datf1(OptMax)
            datk(3, 4) = datf1(25)
        Else
            datk(0, 4) = datk(0, 0)
            datk(3, 4) = datk(3, 0)
        End If
        '
        If opt(14) = 0 Then             '両端固定梁の場合
            '
            alp = (2.0 * (datk(0, 4) - datk(0, 0)) + 4.0 * (datk(0, 2) + datk(0, 0))) / mo / mo
            c1 = (-4.0 * datk(0, 2) - 3.0 * datk(0, 0) - datk(0, 4)) / mo
            fc = datk(0, 0)
            If ud(1) <> -1 Then
                meff = datf1(9)
                datk(0, 1) = alp * meff * meff + c1 * datf1(9) + fc
                datk(3, 1) = Math.Abs(datk(3, 0) - meff * (datk(3, 0) + datk(3, 4)) / mo)
            End If
            If ud(3) <> -1 Then
                meff = mo - datf1(Dn1maxOld)
                datk(0, 3) = alp * meff * meff + c1 * meff + fc
                datk(3, 3) = Math.Abs(datk(3, 4) - meff * (datk(3, 0) + datk(3, 4)) / mo)
            End If
            datk(0, 2) = -datk(0, 2)
        Else                            '片持梁
            ud(2) = -1
            If Math.Abs(datf1(3)) < EP Then
                ud(0) = -1 : ud(1) = -1
                datk(3, 3) = datk(3, 4)
            Else
                ud(3) = -1 : ud(4) = -1
                datk(3, 1) = datk(3, 0)
            End If
        End If

        ' This variant's datk has only rows 0-5.
        For j = 0 To 5
            For k = 0 To 4
                datk(j, k) = kn_to_t(datk(j, k))
            Next
        Next
        For i = 0 To 2
            For j = 0 To 1
                datt(i, j) = 0
            Next
        Next
        ret = beam_151(datf1, datf2, dati2, opt, resf, ud, datt)       '接合部応力算定
        If ret = 0 Then
            beam_150_snow = 0
            Exit Function
        End If

        For i = 0 To 2
            For j = 0 To 2
                datg(i, j) = 0
            Next
        Next
        ret = beam_152(datf1, dati1, opt, resf, ud, kei_mat, datg)         '梁の寸法より強度計算
        If ret = 0 Then
            beam_150_snow = 0
            Exit Function
        End If

        '梁のコンクリート寸法は鉄骨寸法より大きいか？
        For i = 0 To 2
            If ud(2 * i) = -1 Then Continue For
            If datg(i, 0) < datt(i, 0) Then
                beam_150_snow = 0
                Exit Function
            End If
            If datg(i, 1) < datt(i, 1) Then
                beam_150_snow = 0
                Exit Function
            End If
        Next
        '
        For i = 0 To 4
            If ud(i) = -1 Then Continue For
            For j = 0 To 2
                resf(i, j) = datk(j, i)
            Next

            If Math.Abs(resf(i, 0)) > EP Then
                qt = resf(i, 7) / Math.Abs(resf(i, 0))
                If resf(i, 0) > EP Then
                    mo = resf(i, 9)
                Else
                    mo = resf(i, Dn1)
                End If
                wc = mo / Math.Abs(resf(i, 0))
                If qt < 1.0 Then
                    resf(i, 22) = qt
                ElseIf wc < 1.0 Then
                    resf(i, 22) = 1.0 - wc
                Else
                    resf(i, 22) = qt / (qt + wc)
                End If
            Else
                If resf(i, 9) > resf(i, Dn1) Then
                    mo = resf(i, 9)
                Else
                    mo = resf(i, Dn1)
                End If
                resf(i, 22) = resf(i, 7) / (resf(i, 7) + mo)
            End If
            resf(i, 3) = datk(3, i) * resf(i, 22)
            resf(i, 4) = datk(3, i) * (1.0 - resf(i, 22))
        Next

        '積雪時接合部終局強度の計算
        ret = beam_153(datf1, dati1, opt, resf, ud, kei_mat, datt, datg)       '接合部終局応力算定
        If ret = 0 Then
            beam_150_snow = 0
            Exit Function
        End If

        For i = 0 To 4
            If ud(i) = -1 Then Continue For
            If resf(i, 0) > 0.0 Then
                resf(i, 13) = resf(i, 0) / (resf(i, 7) + resf(i, 9))
            Else
                resf(i, 13) = -resf(i, 0) / (resf(i, 7) + resf(i, Dn1))
            End If
            ' Columns 16 and 17 change from shear capacities into the steel and concrete shear
            ' ratios.
            For j = 0 To 1
                resf(i, 16 + j) = resf(i, 3 + j) / resf(i, 16 + j)
            Next
        Next

        '
        If unit_si = 1 Then
            For i = 0 To 4
                For j = 0 To 12
                    resf(i, j) = t_to_kn(resf(i, j))
                Next
                resf(i, 21) = t_to_kn(resf(i, 21))
            Next
        End If
        '
        For i = 0 To 4
            If ud(i) = -1 Then Continue For
            If resf(i, 13) > 1 Then err_index(0) += 1
            For j = 16 To 17
                If resf(i, j) > 1 Then err_index(1) += 1
            Next
        Next
        beam_150_snow = 1
    End Function
#End Region

    ''' <summary>
    ''' Computes steel capacities for the three sections (left end, center, right end in resf rows
    ''' 0, 2, 4) and the reduced values at the joints. Moment capacity is the strength times the
    ''' modulus a(3), taken from bh_ai or hp_ai or rebuilt here. Shear capacity is the shear
    ''' strength times the web area pay. wk returns the scaled steel width and depth of each
    ''' section.
    ''' </summary>
    Private Function beam_151(ByRef datf1() As Single, ByRef datf2(,) As Single, ByRef dati2() As Integer, ByRef opt() As Integer, _
                                        ByRef resf(,) As Single, ByRef ud() As Integer, ByRef wk(,) As Single) As Integer
        Dim d As Integer, ip As Integer, q As Single
        Dim a(6) As Single, tc As Single, i As Integer, j As Integer, k As Integer
        Dim b(4) As Single, bs(4) As Single, ts(4) As Single, pay(4) As Single
        Dim qsf, b0, d1, t, ix, qt, st As Single
        '
        Call stl_def()          '鉄骨関連定数
        blt_d = opt(3)          '継手用ボルト径のインデックス
        blt_h = datf1(36)

        j = opt(20)             '継手工法（ボルトの配置）
        d = 0
        For i = 0 To 4
            pay(i) = 0
        Next
        ' dati2(i) selects the section routine: kind 3 uses bh_ai with four dimensions and kind 4
        ' uses hp_ai with five, and either fills a().
        For i = 0 To 2
            If i = 2 & opt(1) = 1 Then Exit For
            If dati2(i) <= 3 Then
                ip = dati2(i)
            Else
                ip = 0
            End If
            If dati2(i) = 3 Then
                For k = 0 To 3
                    b(k) = datf2(i, k)
                Next
                Call bh_ai(b, a)
            ElseIf dati2(i) = 4 Then
                For k = 0 To 4
                    b(k) = datf2(i, k)
                Next
                Call hp_ai(b, a)
            End If
            '
            If i <> 1 Then
                stl_mat = opt(4)
            Else
                stl_mat = opt(5)
            End If
            ' Sections whose b(3) exceeds 40 use the stl_40 strength; datf1(33) has just been set
            ' to 1 by both beam_150 and beam_150_snow.
            q = stl_f(stl_mat)           '基準せん断強度
            If b(3) > 40 Then q = stl_40(stl_mat)
            q = datf1(33) * q
            '
            If opt(6) = 0 Then
                ' opt(6) = 0 replaces a(3) with 2·ix/depth, where ix = b(1)·(depth³ - clear
                ' depth³)/12 and the clear depth is the depth less two b(3). Example: b(0) = 600,
                ' b(1) = 200, b(3) = 20 give 60 and 56, ix = 67306.7 and a(3) = 2243.6.
                qsf = 0.1 * b(0)
                d1 = 0.1 * (b(0) - 2.0 * b(3))
                t = 0.1 * b(1)
                ix = t * (qsf * qsf * qsf - d1 * d1 * d1) / 12.0     'webのみ
                a(3) = 2.0 * ix / qsf
            Else
                ' Ends only. Joint method j = 0 with datf1(34) below 1 subtracts from a(3) a
                ' b(2)-thick strip of the clear depth, scaled by 1 - datf1(34). j = 1 rebuilds ix
                ' and adds a b(2) strip whose depth is the clear depth less 7.
                If i <> 1 Then
                    If j = 0 And datf1(34) < 0.999F Then
                        qsf = 0.1 * (b(0) - 2.0 * b(3))
                        tc = 0.1 * (1.0 - datf1(34)) * b(2)           'フランジ欠損部
                        a(3) = a(3) - tc * qsf * qsf / 6.0
                    ElseIf j = 1 Then
                        qsf = 0.1 * b(0)
                        d1 = 0.1 * (b(0) - 2.0 * b(3))
                        t = 0.1 * b(1)
                        ix = t * (qsf * qsf * qsf - d1 * d1 * d1) / 12.0 'ウェブのみ
                        d1 = d1 - 7
                        If d1 > 0 Then
                            ix = ix + 0.1 * b(2) * d1 * d1 * d1 / 12.0
                        End If
                        a(3) = 2.0 * ix / qsf
                    End If
                End If
            End If
            '
            pay(2 * i) = 0.01 * b(2) * (b(0) - 2.0 * b(3))
            ' Column 20 keeps the modulus a(3) so joint capacities can be scaled against it;
            ' pay(2i), set just above, is the web area b(2) × clear depth scaled by 0.01.
            resf(2 * i, 20) = a(3)
            ' The long-term moment capacity is the short-term one divided by 1.5, and for snow it
            ' is raised back to the short-term value.
            resf(2 * i, 7) = 0.01 * q * a(3) / 1.5      '長期
            resf(2 * i, 8) = 0.01 * q * a(3)            '短期
            If snow_case = 1 Then
                resf(2 * i, 7) = 1.5 * resf(2 * i, 7)
            End If

            wk(i, 0) = 0.1 * b(1)
            wk(i, 1) = 0.1 * b(0)
            ' The center section is kept in bs for the joint reductions below.
            If i = 1 Then
                For k = 0 To 4
                    bs(k) = b(k)
                Next
            End If
        Next
        ' t is the remaining fraction of the web at a joint: datf1(35), or, with opt(18) > 0, the
        ' clear depth less d bolt holes over the clear depth. Example: clear depth 560, d = 4 and
        ' a hole of 22 give (560 - 88)/560 = 0.843.
        t = datf1(35)
        If opt(18) > 0 Then
            qsf = bs(0) - 2.0 * bs(3)

            If opt(23) > 1 Then
                d = opt(21) \ 2
            Else
                d = opt(21)
            End If
            b0 = 10.0 * blt_r(opt(22)) + blt_h      'ボルト径による断面欠損量(mm)
            d1 = (qsf - d * b0) / qsf
            If d1 > 0 Then t = d1
        End If
        ts(0) = 0
        ts(1) = 0
        tc = resf(2, 20)
        d1 = pay(2)
        If ud(1) <> -1 Or ud(3) <> -1 Then
            ' opt(7) = 1 removes bolt holes from the joint modulus. The hole length is doubled,
            ' quadrupled or multiplied by 2.75, chosen by the center b(1) against 250 when opt(18)
            ' = 0 and by opt(18) otherwise.
            If opt(7) = 1 Then                  '継手部のボルトによる欠損
                qsf = 10.0 * blt_r(blt_d) + blt_h  'ボルト径による断面欠損量(mm)
                '
                If opt(18) = 0 Then
                    If bs(1) < 249.999F Then
                        qsf = 2.0 * qsf
                    ElseIf bs(1) > 250.001F Then
                        qsf = 4.0 * qsf
                    Else        '250
                        qsf = 2.75 * qsf
                    End If
                Else
                    If opt(18) < 2 Then     'タイプＡ
                        qsf = 2.0 * qsf
                    ElseIf opt(18) = 2 Then     'タイプＢ
                        qsf = 4.0 * qsf
                    Else
                        qsf = 2.75 * qsf
                    End If
                End If
                ' tc drops by the hole length × b(3) × (depth - b(3)), scaled by 0.001.
                tc = tc - 0.001 * qsf * bs(3) * (bs(0) - bs(3))
                ts(0) = 0.002 * qsf * bs(3)
            End If

            If opt(6) = 1 And t < 0.999F Then
                qsf = 0.1 * (bs(0) - 2.0 * bs(3))
                b0 = 0.1 * (1.0 - t) * bs(2)
                tc = tc - b0 * qsf * qsf / 6.0
            End If
            ' A partly remaining web also reduces the joint shear area d1 by the missing b(2)
            ' strip.
            If t < 0.999F Then
                qsf = 0.1 * (bs(0) - 2.0 * bs(3))
                b0 = 0.1 * (1.0 - t) * bs(2)
                d1 = d1 - b0 * qsf

                ts(1) = qsf * 0.1 * bs(2) * (1.0 - t)
            End If
            '
            If ud(1) <> -1 Then
                ' Joint capacities scale the center ones by the ratio of reduced to full modulus.
                ' Example: a center short-term capacity of 50 with tc/resf(2,20) = 0.8 gives 40.
                resf(1, 20) = tc
                resf(1, 7) = resf(2, 7) * tc / resf(2, 20)
                resf(1, 8) = resf(2, 8) * tc / resf(2, 20)
                pay(1) = d1
            End If
            If ud(3) <> -1 Then
                resf(3, 20) = tc
                resf(3, 7) = resf(2, 7) * tc / resf(2, 20)
                resf(3, 8) = resf(2, 8) * tc / resf(2, 20)

                pay(3) = d1
            End If
        End If

        ' 許容せん断強度
        tc = stl_f(opt(4)) / 1.73205
        ' The allowable shear strength is the steel strength over 1.73205, the square root of 3;
        ' opt(4) applies at the ends and opt(5) at the center and joints.
        If opt(4) <> opt(5) Then
            qt = stl_f(opt(5)) / 1.73205
        Else
            qt = tc
        End If

        For i = 0 To 4
            If ud(i) = -1 Then Continue For
            If i = 0 Or i = 4 Then  '梁端部
                st = tc
            Else
                st = qt
            End If
            ' At the ends t reduces the web: datf1(34) for j = 0, or, for j = 1 with a clear depth
            ' over 70, (clear - 70)/clear. The b() read here is the last one loaded by the section
            ' loop.
            t = 1
            If i = 0 Or i = 4 Then
                If j = 0 And datf1(34) < 0.999F And datf1(34) > EP Then
                    t = datf1(34)
                ElseIf j = 1 Then
                    qsf = b(0) - 2.0 * b(3)
                    If qsf > 70 Then
                        t = (qsf - 70.0) / qsf
                    End If
                End If
            End If
            ' Shear capacity is strength × web area × t, divided by 1.5 for the long-term column
            ' 16, with the short-term value in column 18; snow lifts the long-term value to the
            ' short-term one.
            resf(i, 16) = st * pay(i) * t / 1.5             '長期
            resf(i, 18) = st * pay(i) * t               '短期
            If snow_case = 1 Then resf(i, 16) = 1.5 * resf(i, 16)
        Next
        beam_151 = 1
    End Function

    ''' <summary>
    ''' Computes concrete-side data for the three sections. It sets the module fields from datf1 and
    ''' opt, finds the bar distance dt for each section, and derives bar tension ratios and long-
    ''' and short-term moment capacities (resf columns 9-12) through beam_rma. It also stores the
    ''' end bar capacities in column 21. wk1 returns width, depth and dt per section, and the
    ''' function returns 0 with a message when a section has no effective depth.
    ''' </summary>
    Private Function beam_152(ByRef datf1() As Single, _
                                    ByRef dati1() As Integer, ByRef opt() As Integer, ByRef resf(,) As Single, _
                                    ByRef ud() As Integer, ByRef kei_mat() As Integer, ByRef wk1(,) As Single) As Integer

        Dim j1, j, i, k, barn As Integer
        Dim tp0(2, 1) As Single, dt, d1m As Single, pa, tc, am, qt As Single
        Dim tsi(2, 1) As Single, kc(1) As Single, ks(1) As Single

        '
        Call set_bar_ft1(bar_ft)
        con_use = datf1(30)     'コンクリート強度
        ' The strength is scaled by 10 here, and kc below takes one third and two thirds of the
        ' scaled value.
        con_use = 10.0 * con_use
        dt_s = datf1(31)
        n_qd = datf1(32)
        bar_use = opt(12)       '主筋の種類
        bar_use_s = opt(13)     'ST.の種類
        con_mat = opt(2)        'コンクリートの材料
        b_act = 0

        ' opt(0) = 0 makes the center and right concrete sizes equal to the left ones.
        If opt(0) = 0 Then
            For j = 0 To 1
                datf1(Dn1 + j) = datf1(j)
                datf1(20 + j) = datf1(j)
            Next
        End If
        '
        For i = 0 To 2
            ' dt entries are cleared first so skipped positions keep 0; beam_dtf fills the rest.
            datf1(i * Dn1 + 2) = 0
        Next
        Call beam_dtf(datf1, dati1, opt, ud, dt, d1m)
        '
        For i = 0 To 2
            If ud(i * 2) = -1 Then Continue For
            wk1(i, 0) = datf1(Dn1 * i)
            wk1(i, 1) = datf1(Dn1 * i + 1)
            wk1(i, 2) = datf1(Dn1 * i + 2)
            ' A section needs a positive width and a depth greater than twice dt.
            If wk1(i, 0) < EP Or wk1(i, 1) - 2.0 * wk1(i, 2) < EP Then
                If i = 0 Then
                    Call err_200("梁の有効せいが確保出来ません（左端）", 0)
                ElseIf i = 1 Then
                    Call err_200("梁の有効せいが確保出来ません（中央）", 0)
                Else
                    Call err_200("梁の有効せいが確保出来ません（右端）", 0)
                End If
                beam_152 = 0
                Exit Function
            End If
        Next
        '
        kc(0) = con_use / 3.0
        kc(1) = con_use * 2.0 / 3.0
        ' Deformed main bars take their strengths from bar_ft through kei_mat; with user_mat = 0
        ' and types 6 and up, the long-term value is 2000 or bar_si(6). Round bars use bar_ft row
        ' 5 or 4 by bar_maru(6), and barn = 11 moves area lookups to the R entries.
        If bar_maru(1) = 0 Then
            ks(0) = bar_ft(kei_mat(bar_use), 0)
            If user_mat = 0 And bar_use >= 6 Then
                If unit_si = 0 Or unit_conv = 0 Then
                    ks(0) = 2000
                Else
                    ks(0) = bar_si(6)
                End If
            End If
            ks(1) = bar_ft(kei_mat(bar_use), 1)
            barn = 0
        Else
            If bar_maru(6) <> 1 Then
                j1 = 5
            Else
                j1 = 4
            End If
            ks(0) = bar_ft(j1, 0)
            ks(1) = bar_ft(j1, 1)
            barn = 11
        End If
        ' Under snow the long-term case uses the short-term allowables.
        If snow_case = 1 Then
            kc(0) = kc(1)
            ks(0) = ks(1)
        End If
        For i = 0 To 2
            If ud(i * 2) = -1 Then Continue For
            For j = 0 To 1
                ' pa is the total bar area of one face, and tp0 is its ratio to b·(D - dt). tsi is
                ' 0.9·pa·ks(1)·(D - dt) scaled by 1e-5. Example: pa 15.48, ks(1) 3000 and D - dt
                ' 60 give 25.08.
                pa = (dati1(i * 6 + 2 * j) + dati1(i * 6 + 2 * j + 1)) * bar_at(barn + bar_use)
                tp0(i, j) = pa / (wk1(i, 0) * (wk1(i, 1) - wk1(i, 2)))
                '
                tsi(i, j) = 0.9 * pa * ks(1) * (wk1(i, 1) - wk1(i, 2))
                tsi(i, j) = tsi(i, j) * 0.00001
            Next
        Next
        ' Column 21 keeps the left end's bottom-bar capacity and the right end's top-bar capacity;
        ' when opt(1) = 1 the right end takes the left end's top bars.
        If opt(1) = 0 Then
            resf(0, 21) = tsi(0, 1)
            resf(4, 21) = tsi(2, 0)
        Else
            resf(0, 21) = tsi(0, 1)
            resf(4, 21) = tsi(0, 0)
        End If
        ' am is the opposite face's bar ratio over this face's, capped at 1. Face j and load case
        ' k go to resf column 9 + 2k + j (9 top long-term, 10 bottom long-term, 11 top short-term,
        ' 12 bottom short-term), and only positive values are stored.
        For i = 0 To 2
            If ud(i * 2) = -1 Then Continue For
            For j = 0 To 1
                tc = tp0(i, j)
                If j = 0 Then
                    am = tp0(i, 1) / tc
                Else
                    am = tp0(i, 0) / tc
                End If
                If am > 1.0 Then am = 1
                '
                For k = 0 To 1
                    Call beam_rma(wk1(i, 0), wk1(i, 1), wk1(i, 2), wk1(i, 2), tc, am, kc(k), ks(k), dt, qt)
                    If qt > EP Then resf(i * 2, 9 + 2 * k + j) = qt
                Next
            Next
        Next
        '
        If ud(1) <> -1 Then
            ' Each joint takes its adjacent end's moment capacities.
            For i = 9 To 12
                resf(1, i) = resf(0, i)
            Next
        End If
        If ud(3) <> -1 Then
            For i = 9 To 12
                resf(3, i) = resf(4, i)
            Next
        End If
        beam_152 = 1
    End Function

    ''' <summary>
    ''' Computes allowable shear capacities. It finds stirrup strengths, the factor kca from the
    ''' moment-to-shear ratio and the stirrup ratio (column 24), then calls beam_rqa for the
    ''' long-term (column 17) and short-term (column 19) capacities. It relies on bar_use_s, bar_use
    ''' and the unit flags left by beam_152. wk0 holds the steel sizes from beam_151 and wk1 the
    ''' concrete sizes from beam_152.
    ''' </summary>
    Private Function beam_153(ByRef datf1() As Single, _
                                    ByRef dati1() As Integer, ByRef opt() As Integer, ByRef resf(,) As Single, _
                                    ByRef ud() As Integer, ByRef kei_mat() As Integer, ByRef wk0(,) As Single, ByRef wk1(,) As Single) As Integer

        Dim j1, j, i As Integer
        Dim tc, dt As Single
        Dim kc1(1) As Single, ks1(1) As Single, kca(2, 2) As Single, vt, vs, vl As Single
        '
        Call con_fs(kc1)        'コンクリートの許容強度
        ' Types above Dn1 read their strengths from hi_bar_data columns 2 and 3, multiplied by 10
        ' under SI conversion.
        If bar_use_s > Dn1 Then
            If unit_si = 0 Or unit_conv = 0 Then
                ks1(0) = hi_bar_data(bar_use_s - Dn1, 2)
                ks1(1) = hi_bar_data(bar_use_s - Dn1, 3)
            Else
                ks1(0) = 10.0 * hi_bar_data(bar_use_s - Dn1, 2)
                ks1(1) = 10.0 * hi_bar_data(bar_use_s - Dn1, 3)
            End If
        Else
            If user_mat = 0 Then
                If unit_si = 0 Or unit_conv = 0 Then    '普通強度
                    ks1(0) = 2000
                    ks1(1) = 3000
                Else
                    If bar_maru(2) = 0 Then
                        ks1(0) = bar_si(7)
                        ks1(1) = bar_ft(kei_mat(bar_use_s), 1)
                    Else
                        If bar_maru(6) < 2 Then
                            ks1(0) = bar_si(13)
                            ks1(1) = bar_ft(4, 1)
                        Else
                            ks1(0) = bar_si(14)
                            ks1(1) = bar_ft(5, 1)
                        End If
                    End If
                End If
            Else
                ks1(0) = bar_ft(kei_mat(bar_use_s), 0)
                ks1(1) = bar_ft(kei_mat(bar_use_s), 1)
            End If
        End If
        If snow_case = 1 Then
            kc1(0) = kc1(1)
            ks1(0) = ks1(1)
        End If
        ' vt is the smaller of the left and right effective depths, scaled by 0.01.
        vs = 0.01 * (wk1(0, 1) - wk1(0, 2))
        vl = 0.01 * (wk1(2, 1) - wk1(2, 2))
        If vs < vl Then vt = vs Else vt = vl
        For i = 0 To 2
            For j = 0 To 2
                kca(i, j) = 1
            Next
        Next

        ' kca(0,0) = 4/(M/(Q·vt) + 1), clamped to 1..2, where M is the largest long-term moment at
        ' ends or center and Q the larger end shear. Example: M 30, Q 20 and vt 0.6 give 30/12 =
        ' 2.5 and 4/3.5 = 1.14.
        vs = Math.Abs(datf1(3))
        If vs < Math.Abs(datf1(13)) Then vs = Math.Abs(datf1(13))
        If vs < Math.Abs(datf1(OptMax)) Then vs = Math.Abs(datf1(OptMax))
        vl = Math.Abs(datf1(5))
        If vl < Math.Abs(datf1(25)) Then vl = Math.Abs(datf1(25))
        ' When the shear is 0.1 or less the factor stays at 1.
        If vl > 0.1 Then
            tc = vs / (vl * vt)
            tc = 4.0 / (tc + 1.0)
            If tc < 1.0 Then
                tc = 1
            ElseIf tc > 2.0 Then
                tc = 2
            End If
            kca(0, 0) = tc
        End If

        ' Fixed beams repeat the factor for short-term values, adding the seismic moments to the
        ' end moments and datf1(6) to the shear.
        If snow_case = 0 And opt(14) = 0 Then       '両端固定なら
            vs = Math.Abs(datf1(3)) + Math.Abs(datf1(4))
            If vs < Math.Abs(datf1(OptMax)) + Math.Abs(datf1(24)) Then vs = Math.Abs(datf1(OptMax)) + Math.Abs(datf1(24))
            vl = Math.Abs(datf1(5))
            If vl < Math.Abs(datf1(25)) Then vl = Math.Abs(datf1(25))
            vl = vl + datf1(6)
            If vl > 0.1 Then
                tc = vs / (vl * vt)
                tc = 4.0 / (tc + 1.0)
                If tc < 1.0 Then
                    tc = 1
                ElseIf tc > 2.0 Then
                    tc = 2
                End If
                kca(0, 1) = tc
                kca(0, 2) = tc
            End If
        End If
        ' All three sections share the factors computed for row 0.
        For i = 1 To 2
            For j = 0 To 2
                kca(i, j) = kca(0, j)
            Next
        Next

        If bar_maru(2) = 0 Then       'ST.
            j1 = 0
        Else
            j1 = 11
        End If
        If bar_use_s > Dn1 Then
            dt = hi_bar_data(bar_use_s - Dn1, 1)
        Else
            dt = bar_at(j1 + bar_use_s)
        End If
        '
        For i = 0 To 2              'せん断補強筋比
            If ud(i * 2) = -1 Then Continue For
            ' pw = stirrup count × bar area / (0.1 × width × pitch). Example: 2 bars of 0.71,
            ' width 40 and pitch 200 give 1.42/800 = 0.00178.
            resf(i * 2, 24) = dati1(i * 6 + 4) * dt / (0.1 * wk1(i, 0) * dati1(i * 6 + 5))
        Next
        '
        For i = 0 To 2
            If ud(i * 2) = -1 Then Continue For
            Call beam_rqa(wk1(i, 0), wk1(i, 1), wk1(i, 2), wk0(i, 0), kc1(0), ks1(0), kca(i, 0), resf(2 * i, 24), 0, tc)
            resf(i * 2, 17) = tc
            If snow_case = 0 And opt(14) = 0 Then       '両端固定の場合
                ' Both branches pass factor column 1 or 2, which were set to the same value above.
                If opt(11) <> 1 Then
                    Call beam_rqa(wk1(i, 0), wk1(i, 1), wk1(i, 2), wk0(i, 0), kc1(1), ks1(1), kca(i, 1), resf(i * 2, 24), 1, tc)
                    resf(i * 2, 19) = tc
                Else
                    Call beam_rqa(wk1(i, 0), wk1(i, 1), wk1(i, 2), wk0(i, 0), kc1(1), ks1(1), kca(i, 2), resf(i * 2, 24), 1, tc)
                    resf(i * 2, 19) = tc
                End If
            End If
        Next
        ' Each joint takes its adjacent end's shear capacities.
        If ud(1) <> -1 Then
            resf(1, 17) = resf(0, 17)      '継手
            resf(1, 19) = resf(0, 19)
        End If
        If ud(3) <> -1 Then
            resf(3, 17) = resf(4, 17)
            resf(3, 19) = resf(4, 19)
        End If

        beam_153 = 1
    End Function

    ''' <summary>
    ''' Distance from the concrete face to the centroid of the main bars. The first layer sits at
    ''' dt_s plus 0.1 × (stirrup size + half the main size); the second adds 0.1 × (spacing + main
    ''' size), with the spacing 1.5·ybar but at least 31.25. dt is the count-weighted mean. Example:
    ''' dt_s 4, stirrup 11, main gbar 25, ybar 22 and counts 4 and 2 give 6.35, 12.15 and 8.28.
    ''' </summary>
    Private Sub bar_dtf(ByVal n1 As Integer, ByVal n2 As Integer, ByRef dt As Single, ByRef d1 As Single, ByRef d2 As Single)
        'n1=上段の本数, n2=下段の本数
        'dtは２段の加重平均をとる
        Dim wr As Single, j As Integer
        If bar_maru(2) = 0 Then       'ST.
            j = 0
        Else
            j = 11
        End If
        If bar_use_s > Dn1 Then
            wr = hi_bar_data(bar_use_s - Dn1, 0)
        Else
            wr = gbar(j + bar_use_s)
        End If
        '
        If bar_maru(1) = 0 Then         '主筋異形、丸鋼
            j = 0
        Else
            j = 11
        End If

        ' j is 0 or 11 so the gbar and ybar lookups land on the D or R entries.
        d1 = dt_s + 0.1 * (wr + 0.5 * gbar(j + bar_use))
        d2 = 1.5 * ybar(j + bar_use)
        If d2 < 31.25 Then d2 = 31.25
        d2 = d1 + 0.1 * (d2 + gbar(j + bar_use))
        '
        If n2 > 0 Then
            dt = (n1 * d1 + n2 * d2) / (n1 + n2)
        Else
            dt = d1
        End If
        '
    End Sub

    ''' <summary>
    ''' For each section that is not skipped, takes the face with more main bars (top only on a
    ''' strict majority, otherwise bottom) and stores its dt at datf(i·Dn1 + 2). d1 and d2 return
    ''' the layer distances of the last section processed.
    ''' </summary>
    Private Sub beam_dtf(ByRef datf() As Single, ByRef dati() As Integer, ByVal opt() As Integer, ByVal ud() As Integer, _
                                            ByRef d1 As Single, ByRef d2 As Single)
        Dim i, j, k As Integer
        Dim dt As Single
        '
        For i = 0 To 2
            If ud(i * 2) = -1 Then Continue For
            ' Ties go to the bottom face.
            If dati(i * 6) + dati(i * 6 + 1) > dati(i * 6 + 2) + dati(i * 6 + 3) Then
                k = dati(i * 6) : j = dati(i * 6 + 1)
            Else
                k = dati(i * 6 + 2) : j = dati(i * 6 + 3)
            End If
            '
            Call bar_dtf(k, j, dt, d1, d2)
            datf(i * Dn1 + 2) = dt
        Next
    End Sub

    ''' <summary>
    ''' Finds, for a required moment md, the compression-to-tension ratio r and tension ratio pt.
    ''' The capacities at the r = 0 and r = 1 limits come from beam_rma using the pt given by the
    ''' closed form. Below the first limit pt is solved with r = 0 and above the second with r = 1;
    ''' otherwise r is bisected on [0,1] to within 0.0001 and the upper bound returned.
    ''' </summary>
    Private Function beam_rag(ByVal md As Single, ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal dc As Single, ByVal fc As Single, ByVal ft As Single, _
                              ByRef r As Single, ByRef pt As Single) As Integer
        Dim b1 As Single, c0c1 As Single, r1, r2 As Single, rl As Integer
        Dim a0, a1, n1, ps, cm, x, y, mda, mdb As Single

        If md < EP Then
            r = 0
            pt = 0
            beam_rag = 1
            Exit Function
        End If

        '
        r1 = 0
        r2 = 1.0
        x = 0.0001  'range
        a1 = get_n(con_use)
        b1 = ft / fc
        c0c1 = dc / (d - dt)
        a0 = 1.0 / (2.0 * (1.0 + b1 / a1) * b1)
        Call beam_rma(b, d, dt, dc, a0, 0, fc, ft, cm, mda)      'mdaの計算
        n1 = 1.0 / (2.0 * (1.0 + b1 / a1) * (b1 * (1.0 + c0c1) - a1 * (1.0 - c0c1)))
        Call beam_rma(b, d, dt, dc, n1, 1, fc, ft, cm, mdb)      'mdbの計算
        ' The return value comes from beam_rat in the two outer cases and is 1 after bisection.
        If md < mda Then
            rl = beam_rat(md, b, d, dt, dc, fc, ft, 0, ps)
            r = 0
        ElseIf md > mdb Then
            rl = beam_rat(md, b, d, dt, dc, fc, ft, 1, ps)
            r = 1
        Else
            Do
                y = (r1 + r2) / 2.0
                ps = 1.0 / (2.0 * (1.0 + b1 / a1) * (b1 * (1.0 + y * c0c1) - a1 * y * (1.0 - c0c1)))
                Call beam_rma(b, d, dt, dc, ps, y, fc, ft, cm, mdb)
                If mdb > md Then
                    r2 = y
                Else
                    r1 = y
                End If
            Loop While r2 - r1 > x
            r = r2
            rl = 1
        End If
        pt = ps
        beam_rag = rl
    End Function

    ''' <summary>
    ''' Bisects the tension ratio pt on [0, 0.02] until the interval is 0.0001 wide and returns its
    ''' upper end; returns 0 without setting pt when even 0.02 gives less than md.
    ''' </summary>
    Private Function beam_rat(ByVal md As Single, ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal dc As Single, ByVal fc As Single, ByVal ft As Single, _
                              ByVal r As Single, ByRef pt As Single) As Integer
        Dim r0 As Single
        Dim r1 As Single = 0.0
        Dim r2 As Single = 0.02
        Dim x As Single = 0.0001  'range
        Dim y, mdb As Single

        If md < EP Then
            pt = 0
            beam_rat = 1
            Exit Function
        End If
        Call beam_rma(b, d, dt, dc, r2, r, fc, ft, r0, mdb)      'mdbの計算
        If md > mdb Then
            beam_rat = 0
            Exit Function
        End If

        Do
            y = (r1 + r2) / 2.0
            Call beam_rma(b, d, dt, dc, y, r, fc, ft, r0, mdb)
            If mdb > md Then
                r2 = y
            Else
                r1 = y
            End If
        Loop While r2 - r1 > x
        pt = r2
        beam_rat = 1
    End Function

    ''' <summary>
    ''' Allowable moment of a doubly reinforced section. c1 is the neutral-axis depth ratio from n =
    ''' get_n(con_use), pt and r, and a0 is a factor shared by both limits. The concrete-governed
    ''' coefficient n·pt·fc·a0/(3·c1) is compared with the bar-governed pt·ft·a0/(3·(1 - c1)), and
    ''' the smaller times b·(d - dt)², scaled by 1e-5, is returned in rm. c is ByVal and only used
    ''' locally.
    ''' </summary>
    Private Sub beam_rma(ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal dc As Single, ByVal pt As Single, ByVal r As Single, ByVal fc As Single, ByVal ft As Single, ByVal c As Single, ByRef rm As Single)
        Dim md, n3 As Single, a0, a1, b1, c1 As Single
        n3 = get_n(con_use)
        a1 = d - dt
        b1 = 1.0 + r
        ' Positive root of the neutral-axis quadratic; pt must be positive, since it divides
        ' inside the square root.
        c1 = n3 * pt * (Math.Sqrt(b1 * b1 + 2.0 * (1.0 + r * dc / a1) / (n3 * pt)) - b1)
        a0 = (1.0 - c1) * (3.0 - c1) - r * (c1 - dc / a1) * (3.0 * dc / a1 - c1)
        md = n3 * pt * fc / (3.0 * c1) * a0
        b1 = pt * ft / (3.0 * (1.0 - c1)) * a0
        '
        If md < b1 Then c = md Else c = b1
        rm = c * b * a1 * a1 * 0.00001
    End Sub

    ''' <summary>
    ''' Allowable shear is the smaller of 0.001·b·(d - dt)·0.875·(alp·fs + 0.5·ft·pt) and the same
    ''' with 2·((b - bs)/b)·fs + ft·pt, bs being the steel width. Example: b 40, d - dt 60, alp
    ''' 1.14, fs 7, ft 2000, pw 0.00178 and bs 20 give 20.5 and 22.2, so 20.5.
    ''' </summary>
    Private Sub beam_rqa(ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal bs As Single, ByVal fs As Single, ByVal ft As Single, ByVal alp As Single, _
                         ByVal pw As Single, ByVal l_case As Integer, ByRef rqa As Single)

        Dim Qa, Qa1 As Single, pt As Single
        Dim ptmax As Single = 0.006  'range

        ' Stirrup ratios above 0.006 are counted only up to 0.006.
        If pw > ptmax Then
            pt = ptmax
        Else
            pt = pw
        End If
        '
        Qa = 0.001 * b * (d - dt) * 0.875 * (alp * fs + 0.5 * ft * pt)
        Qa1 = 0.001 * b * (d - dt) * 0.875 * (2.0 * ((b - bs) / b) * fs + ft * pt)
        If Qa < Qa1 Then rqa = Qa Else rqa = Qa1
    End Sub


    ''' <summary>
    ''' Draws one page of records from pr_data_count onward, pr_yn rows per column and one or two
    ''' columns depending on pr_xn. It returns the record number to resume from when the page fills
    ''' with records left, and 0 when every record up to counter has been drawn.
    ''' </summary>
    Function beam_180(ByVal g As Graphics) As Integer
        Dim r_data, l_data As Integer
        Dim datf1(48) As Single, datf2(2, 7) As Single, dati1(17) As Integer, dati2(8) As Integer
        Dim i As Integer
        Dim resf(4, 28) As Single, ud_set(4) As Integer, kei_mat(10) As Integer
        Dim opt(OptMax) As Integer, ws, t3, t4 As String
        Dim ph As Integer, pw As Integer

        ph = pr_page_count                      '何行目から加算するか
        r_data = pr_data_count                  '1ページに何データか

        cur_x = origin_x
        cur_y = origin_y
        Call pr_page(g, ph)                        '用紙の設定

        pw = 0                                  '横位置カウンター
        ph = 0                                  '縦位置カウンター

        For i = r_data To counter
            ' nPrn = 1 reads by plain record number, bypassing ng_index; the title lands in t4,
            ' the left name in ws and the right name in t3.
            l_data = beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud_set, t4, ws, t3, kei_mat, i, 1)

            If l_data > 0 Then
                Call beam_181(g, datf1, datf2, dati1, dati2, resf, opt, ud_set, t4, ws, t3, kei_mat)

                ph = ph + 1
                ' The page is full after pr_yn rows in the only column or in the second one; a
                ' full first column carries on into the second.
                If i < counter And ph = pr_yn Then
                    ph = 0
                    If pr_xn = 1 Or pw = 1 Then
                        beam_180 = i + 1
                        Exit Function
                    Else
                        pw = 1
                    End If
                End If
                Call pr_set_info(pw, ph)
            Else
                beam_180 = 0
                Exit Function
            End If
        Next
        beam_180 = 0
        Exit Function
    End Function

    ''' <summary>
    ''' Draws one member's table: header and materials, section, bars and steel, position labels,
    ''' then one row per quantity with a column for each of the five positions, followed by lengths,
    ''' deflection and the grid lines. Skipped positions leave their cells blank.
    ''' </summary>
    Private Sub beam_181(ByVal g As Graphics, ByVal datf1() As Single, ByVal datf2(,) As Single, ByVal dati1() As Integer, ByVal dati2() As Integer, _
                                    ByVal resf(,) As Single, ByVal opt() As Integer, ByVal ud() As Integer, ByVal title As String, _
                                    ByVal l_name As String, ByVal r_name As String, ByVal kei_mat() As Integer)

        Dim tb(7) As Single, hi(5) As Single, s(5) As String, bs(5) As String, ft As System.Drawing.Font, pp As Single
        Dim i, j, u As Integer, c1, qs As String
        Dim bar_h0 As Integer = 13, hi0, txt_h As Single

        ft = New System.Drawing.Font(pr_font_name, pr_font_size1)

        s(0) = Trim(title)
        If opt(14) > 0 Then s(0) = s(0) & "（片持梁）"
        If snow_case > 0 Then s(0) = s(0) & "（積雪時）"
        Call pr_print1(g, ft, 0, 2, s(0))

        s(0) = "（ ｺﾝｸﾘｰﾄ：" & get_concrete_name(datf1(30), opt(2))
        If bar_maru(1) = 0 Then
            c1 = bar_m_c(kei_mat(opt(12)))        '主筋の種類
        Else
            If bar_maru(6) <> 1 Then
                c1 = bar_m_c(5)
            Else
                c1 = bar_m_c(4)
            End If
        End If
        s(1) = ", 主筋：" & c1
        If opt(13) > Dn1 Then     'STが高強度なら
            c1 = "高強度筋"
        ElseIf bar_maru(2) = 0 Then
            c1 = bar_m_c(kei_mat(opt(13)))
        Else
            If bar_maru(6) < 2 Then
                c1 = bar_m_c(4)
            Else
                c1 = bar_m_c(5)
            End If
        End If
        s(2) = ", ST：" & c1 & " ）"      'ST材料

        Call pr_print1(g, ft, 0, 36, s(0) & s(1) & s(2))

        ' hi0 sets where the row labels' values start; hi(1) places the second label five units
        ' further right.
        hi0 = 13 : hi(0) = 4 : hi(1) = hi(0) + 5

        Call pr_print1(g, ft, 1, 2, "断面")
        Call pr_print1(g, ft, 2, 2, "主筋")
        Call pr_print1(g, ft, 3, 2, "ST.")
        Call pr_print1(g, ft, 4, 2, "鉄骨部材")

        If snow_case = 0 Then
            Call pr_print1(g, ft, 7, 0.3, "長")
            Call pr_print1(g, ft, 8, 0.3, "期")
            Call pr_print1(g, ft, 13, 0.3, "短")
            Call pr_print1(g, ft, 14, 0.3, "期")
            Call pr_print2(g, ft, 7, hi(0), " ML", hi(1), "(検定)")
            Call pr_print2(g, ft, 8, hi(0), "sMo,", hi(1), "rMo")
            Call pr_print1(g, ft, 9, hi(0), " QL")
            Call pr_print2(g, ft, 10, hi(0), "sQa,", hi(1), "rQa")
            Call pr_print2(g, ft, 11, hi(0), "sQd", hi(1), "(検定)")
            Call pr_print2(g, ft, 12, hi(0), "rQd", hi(1), "(検定)")
            Call pr_print1(g, ft, 13, hi(0), " ME")
            Call pr_print2(g, ft, 14, hi(0), "sMo", hi(1), "(検定)")
            Call pr_print1(g, ft, 15, hi(0), "rMo上")
            Call pr_print1(g, ft, 16, hi(0), "rMo下")
            Call pr_print2(g, ft, 17, hi(0), " MS上", hi(1), "(検定)")
            Call pr_print2(g, ft, 18, hi(0), " MS下", hi(1), "(検定)")
            Call pr_print2(g, ft, 19, hi(0), " QS,", hi(1), " QE")
            Call pr_print2(g, ft, 20, hi(0), "sQa,", hi(1), "rQa")
            Call pr_print2(g, ft, 21, hi(0), "sQd", hi(1), "(検定)")
            Call pr_print2(g, ft, 22, hi(0), "rQd", hi(1), "(検定)")
            Call pr_print1(g, ft, 23, hi(0), "sMd/M")
        Else
            Call pr_print1(g, ft, 7, 0.5, "短")
            Call pr_print1(g, ft, 8, 0.5, "期")
            Call pr_print2(g, ft, 7, hi(0), " MS", hi(1), "(検定)")
            Call pr_print2(g, ft, 8, hi(0), "sMo,", hi(1), "rMo")
            Call pr_print1(g, ft, 9, hi(0), " QS")
            Call pr_print2(g, ft, 10, hi(0), "sQa,", hi(1), "rQa")
            Call pr_print2(g, ft, 11, hi(0), "sQd", hi(1), "(検定)")
            Call pr_print2(g, ft, 12, hi(0), "rQd", hi(1), "(検定)")
        End If

        pp = 0
        '
        bs(0) = Format(10.0 * datf1(0), "#####0") & " x " & Format(10.0 * datf1(1), "#####0")
        ' The sizes are printed at ten times the datf1 values.
        Call pr_print1(g, ft, pp_set(pp), hi0 + 5, bs(0))         '断面

        If bar_maru(1) = 0 Then                       '主筋径
            c1 = bar_d_c(opt(12))
        Else
            c1 = bar_d_c(11 + opt(12))
        End If

        ' Bars print as first/second layer for top and bottom followed by the bar name, with a
        ' second-layer count shown only when it is non-zero.
        For i = 0 To 2       '上下端主筋
            If ud(i * 2) = -1 Then
                bs(i) = ""
            Else
                bs(i) = dati1(i * 6)
                If dati1(i * 6 + 1) > 0 Then
                    bs(i) = bs(i) & "/" & dati1(i * 6 + 1)
                End If

                bs(i) = bs(i) & "(上)"
                bs(i) = bs(i) & dati1(i * 6 + 2)
                If dati1(i * 6 + 3) > 0 Then
                    bs(i) = bs(i) & "/" & dati1(i * 6 + 3)
                End If
                bs(i) = bs(i) & "(下)" & "-" & c1
            End If
        Next
        Call pr_print3(g, ft, pp_set(pp), hi0 + 5, bs(0), 39, bs(1), 60, bs(2))
        '
        If opt(13) > Dn1 Then     'ST.
            c1 = hi_bar_name(opt(13) - Dn1)
        ElseIf bar_maru(2) = 0 Then
            c1 = bar_d_c(opt(13))
        Else
            c1 = bar_d_c(11 + opt(13))
        End If

        For i = 0 To 2
            If ud(i * 2) = -1 Then
                bs(i) = ""
            Else
                bs(i) = dati1(i * 6 + 4)
                bs(i) = bs(i) & "-" & c1
                bs(i) = bs(i) & "@" & dati1(i * 6 + 5)
            End If
        Next
        Call pr_print3(g, ft, pp_set(pp), hi0 + 5, bs(0), 39, bs(1), 60, bs(2))
        '
        For i = 0 To 1
            ' The end steel is shown when either end is checked, taken from datf2 row 0; the
            ' center uses row 1.
            If i = 0 Then                         '端部、中央
                If ud(0) <> -1 Then
                    u = 0
                Else
                    u = 4
                End If
            Else
                u = 2
            End If
            If ud(u) <> -1 Then
                For j = 0 To 7
                    tb(j) = datf2(i, j)
                Next

                bs(i) = shape_h(tb) & "(" & stl_c(opt(4 + i)) & ")"
            Else
                bs(i) = ""
            End If
        Next
        '
        bs(2) = "" : bs(3) = ""
        If ud(1) <> -1 Or ud(3) <> -1 Then
            bs(2) = "継手長 左 : "
            If ud(1) <> -1 Then
                bs(2) = bs(2) & Format(datf1(9), "###0.00")
            Else
                bs(2) = bs(2) & "なし"
            End If
            bs(2) = bs(2) & ", 右 : "
            If ud(3) <> -1 Then
                bs(2) = bs(2) & Format(datf1(Dn1maxOld), "###0.00")
            Else
                bs(2) = bs(2) & "なし"
            End If
            If opt(7) = 1 Then
                bs(3) = "継手部のボルト径 : " & blt_c(opt(3))
            End If
        End If
        Call pr_print2(g, ft, pp_set(pp), hi0 + 5, "端部 " & bs(0), 52, bs(2))
        Call pr_print2(g, ft, pp_set(pp), hi0 + 5, "中央 " & bs(1), 52, bs(3))
        '
        For i = 0 To 4
            If ud(i) <> -1 Then
                If i = 0 Then
                    bs(i) = Trim(l_name) : If bs(i) = "" Then bs(i) = "左"
                    bs(i) = bs(i) & "端"
                ElseIf i = 4 Then
                    bs(i) = Trim(r_name) : If bs(i) = "" Then bs(i) = "右"
                    bs(i) = bs(i) & "端"
                ElseIf i = 2 Then
                    bs(i) = "中央"
                Else
                    bs(i) = "継手"
                End If
            Else
                bs(i) = ""
            End If
        Next
        Call pr_print5(g, ft, pp_set(pp), hi0 + 7, bs(0), 33, bs(1), 46, bs(2), 59, bs(3), 72, bs(4))
        ' Position i is printed at 16 + 13i, between the vertical lines drawn at 30 + 13i, since
        ' bar_h0 is 13.
        txt_h = hi0 + 3

        pp = pp + 1
        For i = 0 To 4
            If ud(i) <> -1 Then
                ' The long-term moment magnitude with its ratio in parentheses.
                bs(i) = beam_182(Math.Abs(resf(i, 0))) & beam_183(resf(i, 13))
                Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))         ' M
            End If
        Next
        '
        pp = pp + 1
        ' Steel long-term capacity, then the concrete capacity of the face in tension by the
        ' moment's sign.
        For i = 0 To 4
            If ud(i) <> -1 Then
                bs(i) = beam_182(resf(i, 7)) & ","
                If resf(i, 0) > 0.0 Then
                    bs(i) = bs(i) & beam_184(resf(i, 9))
                Else
                    bs(i) = bs(i) & beam_184(resf(i, Dn1))
                End If
                Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))
            End If
        Next
        pp = pp + 1
        Call pr_print1(g, ft, pp, txt_h, beam_182(datf1(5)))
        Call pr_print1(g, ft, pp, txt_h + bar_h0 * 4, beam_182(datf1(25)))
        '
        pp = pp + 1
        For i = 0 To 4
            If ud(i) <> -1 And i <> 2 Then
                ' Columns 16 and 17 now hold ratios, so demand divided by ratio gives back the
                ' capacity; this is printed only when both ratios are positive.
                If resf(i, 16) > EP And resf(i, 17) > EP Then
                    bs(i) = beam_182(resf(i, 3) / resf(i, 16)) & "," & beam_184(resf(i, 4) / resf(i, 17))
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))
                End If
            End If
        Next

        pp = pp + 1
        For i = 0 To 4
            If ud(i) <> -1 And i <> 2 Then
                bs(i) = beam_182(resf(i, 3)) & beam_183(resf(i, 16))            ' sQd
                Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))
            End If
        Next

        pp = pp + 1
        For i = 0 To 4
            If ud(i) <> -1 And i <> 2 Then
                bs(i) = beam_182(resf(i, 4)) & beam_183(resf(i, 17))            ' rQd
                Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))
            End If
        Next
        '
        If snow_case = 0 And opt(14) = 0 Then
            pp = pp + 1
            ' Seismic moments exist only for ends and center, so the 2·i step puts them under
            ' positions 0, 2 and 4.
            For i = 0 To 2
                If ud(i * 2) <> -1 Then
                    bs(i) = beam_182(datf1(4 + i * Dn1))
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * 2 * i, bs(i))
                End If
            Next

            pp = pp + 1
            For i = 0 To 4
                If ud(i) <> -1 Then
                    c1 = beam_182(resf(i, 8))
                    If i = 1 Or i = 3 Then
                        c1 = c1 & beam_183(resf(i, Rn))
                    End If
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, c1)   'sMo
                End If
            Next

            pp = pp + 1
            For i = 0 To 4
                If ud(i) <> -1 Then
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, beam_182(resf(i, 11)))       'rMo上
                End If
            Next

            pp = pp + 1
            For i = 0 To 4
                If ud(i) <> -1 Then
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, beam_182(resf(i, 12)))       'rMo下
                End If
            Next

            pp = pp + 1
            For i = 0 To 4
                If ud(i) <> -1 And resf(i, 1) > EP Then
                    bs(i) = beam_182(resf(i, 1)) & beam_183(resf(i, 14))    'MS上
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))
                End If
            Next

            pp = pp + 1
            For i = 0 To 4
                If ud(i) <> -1 And resf(i, 2) > EP Then
                    bs(i) = beam_182(resf(i, 2)) & beam_183(resf(i, 15))    'MS下
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))
                End If
            Next

            '
            pp = pp + 1
            For i = 0 To 4
                If ud(i) <> -1 Then
                    ' Total short-term shear is the steel share plus the concrete share; the left
                    ' cell also shows datf1(6).
                    bs(i) = beam_182(resf(i, 5) + resf(i, 6))
                    If i = 0 Then bs(i) = bs(i) & "," & beam_184(datf1(6))
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))
                End If
            Next

            pp = pp + 1
            For i = 0 To 4
                If ud(i) <> -1 And resf(i, 18) > EP And resf(i, 19) > EP Then
                    ' Again demand over ratio gives back the short-term capacities from columns 18
                    ' and 19.
                    bs(i) = beam_182(resf(i, 5) / resf(i, 18)) & "," & beam_184(resf(i, 6) / resf(i, 19))
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))
                End If
            Next

            pp = pp + 1
            For i = 0 To 4
                If ud(i) <> -1 Then
                    bs(i) = beam_182(resf(i, 5)) & beam_183(resf(i, 18))    'sQd
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))
                End If
            Next

            pp = pp + 1
            For i = 0 To 4
                If ud(i) <> -1 Then
                    bs(i) = beam_182(resf(i, 6)) & beam_183(resf(i, 19))    'rQd
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, bs(i))
                End If
            Next

            pp = pp + 1
            For i = 0 To 4
                If ud(i) <> -1 Then
                    Call num_out_32(resf(i, OptMax), c1)
                    Call pr_print1(g, ft, pp, txt_h + bar_h0 * i, c1)       'sMd/M
                End If
            Next

            bs(0) = "部材長 : " & Format(datf1(7), "###0.00")
            bs(0) = bs(0) & "  フェイス長 左 : " & Format(datf1(8), "###0.00")
            bs(0) = bs(0) & ", 右 : " & Format(datf1(Rn), "###0.00")
            bs(0) = bs(0) & "  内のり長さ : " & Format(datf1(37), "###0.00")
            Call pr_print1(g, ft, pp_set(pp), 2, bs(0))         ' 部材長さ
        Else
            ' Skipping the short-term block sets pp so that the next pp_set call lands on row 25.
            pp = 24
        End If

        If snow_case = 0 Then
            If opt(14) = 0 Then
                bs(0) = "地震時応力割増率 : " & Format(datf1(47), "###0.00")
                bs(0) = bs(0) & ", 中央部の変位量 : "
            Else
                bs(0) = "先端の変位量 : "
            End If
            ' resf(0,25) is multiplied by 10 to print in mm; the 1/n span ratio appears only when
            ' it exceeds 0.01.
            If 10 * resf(0, 25) > 0.001 Then
                Call num_out_41(10 * resf(0, 25), qs)
                bs(0) = bs(0) & Trim(qs) & "mm"
                If resf(0, 26) > 0.01 Then
                    bs(0) = bs(0) & " " & "(1/" & float_to_int_to_str(resf(0, 26)) & ")"
                End If
            Else
                bs(0) = bs(0) & "  -"
            End If
            '
            Call pr_print1(g, ft, pp_set(pp), 2, bs(0))            ' 変位量
        End If

        ' The frame and grid use the same row and column units as the text.
        Call pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)            ' 外枠

        Call pr_line(g, 0, 4 * line_h, pr_xw * chrx, 4 * line_h, 0, 1)            '上段項目横線
        Call pr_line(g, 0, 7 * line_h, pr_xw * chrx, 7 * line_h, 0, 1)            '下段項目横線
        Call pr_line(g, 0, 13 * line_h, pr_xw * chrx, 13 * line_h, 0, 1)
        Call pr_line(g, 0, 24 * line_h, pr_xw * chrx, 24 * line_h, 0, 1)            '変位量の横線

        Call pr_line(g, 17 * chrx, 6 * line_h, pr_xw * chrx, 6 * line_h, 0, 1)

        Call pr_line(g, 3 * chrx, 9 * line_h, pr_xw * chrx, 9 * line_h, 0, 1)
        Call pr_line(g, 3 * chrx, 19 * line_h, pr_xw * chrx, 19 * line_h, 0, 1)
        Call pr_line(g, 17 * chrx, line_h, 17 * chrx, 24 * line_h, 0, 1)            '上段項目縦線
        Call pr_line(g, 3 * chrx, 7 * line_h, 3 * chrx, 24 * line_h, 0, 1)            '左端項目縦線
        '
        For i = 0 To 3
            Call pr_line(g, (30 + 13 * i) * chrx, 6 * line_h, (30 + 13 * i) * chrx, 24 * line_h, 0, 1)
        Next
        ft.Dispose()
    End Sub

    ''' <summary>
    ''' Formats a force with num_out_60; an empty result prints as a padded 0 so the cell is never
    ''' blank.
    ''' </summary>
    Private Function beam_182(ByVal s As Single) As String
        Dim st As String
        Call num_out_60(s, st)
        If st = "" Then st = "     0"
        beam_182 = st
        Exit Function
    End Function

    ''' <summary>
    ''' Wraps a ratio from num_out_22 in parentheses, or returns nothing when the formatted text is
    ''' empty.
    ''' </summary>
    Private Function beam_183(ByVal s As Single) As String
        Dim st As String
        Call num_out_22(s, st)
        If st = "" Then
            beam_183 = ""
        Else
            beam_183 = "(" & st & ")"
        End If
        Exit Function
    End Function

    ''' <summary>
    ''' Uses num_out_50 inside (-10000, 100000) and num_out_60 outside it; an empty result prints as
    ''' a padded 0.
    ''' </summary>
    Private Function beam_184(ByVal s As Single) As String
        Dim st As String
        If -10000.0 < s And s < 100000.0 Then
            Call num_out_50(s, st)
        Else
            Call num_out_60(s, st)
        End If
        If st = "" Then st = "    0"
        beam_184 = st
        Exit Function
    End Function

    ''' <summary>
    ''' Advances k first and returns the new value, so each call moves the caller's row counter to
    ''' the next row.
    ''' </summary>
    Private Function pp_set(ByRef k As Single) As Single
        k = k + 1 : pp_set = k
    End Function

End Module
