' Computes the allowable shear force of reinforced-concrete walls framed by two columns and two
' beams, which may also carry steel sections, a brace or a steel plate. Main checks the
' environment and fills the lookup tables, then, depending on calc_stat, imports a text export
' into a binary work file of fixed-size records or opens an existing work file, and shows frmMain.
' Per member, swall_import parses the text lines into the datf/dati arrays. swall_170 then runs
' swall_150, which calls swall_151 once for each column and beam, and writes the record to its
' slot; swall_ref reads records back in the same field order for swall_180 and swall_181 to print.
' File number 1 must be open before any of these run, and memb_index, err_index and con_use are
' shared through module globals.
Imports System.Math
Imports System.Drawing
Module WallSRC
    Public Const MAX_RESF = 15
    Public Const MAX_DATF = 31
    ''' <summary>
    ''' Upper bounds of datf (55 Singles), dati (35 values) and resf (30 Singles); the record layout
    ''' in swall_170 and swall_ref depends on all three.
    ''' </summary>
    Public Const Dnmax As Integer = 54
    Public Const Snmax As Integer = 34
    Public Const Rnmax As Integer = 29 '規定数
    ''' <summary>
    ''' Record size in bytes. The numeric fields written after the title take 468 of these bytes: 10
    ''' + 20 + 220 + 120 + 70 + 22 + 6.
    ''' </summary>
    Public Const DATA_BYTE As Integer = 490
    ''' <summary>
    ''' Given in percent, so it is compared with 100 * ps, never with the raw ratio.
    ''' </summary>
    Public Const MIN_PW As Single = 0.25 '最小鉄筋比
    ''' <summary>
    ''' Tolerance below which a length, strength or area counts as absent.
    ''' </summary>
    Public Const EP As Single = 0.001

    '---------------------------------------------
    '   所要の変数の定義
    '---------------------------------------------
    '**  宣言（壁）
    Public bar_ft(5, 2) As Single, bar_m_c(5) As String
    ''' <summary>
    ''' In bar_d_c, bar_at and gbar, indices 0 to 10 hold deformed bars and 11 to 21 round bars, so
    ''' round lookups add 11. In kei and atf, 0 to 8 are deformed and 9 to 17 round, so round
    ''' lookups add 9.
    ''' </summary>
    Public bar_at(21) As Single, bar_d_c(21) As String, kei(17) As String, atf(17) As Single
    Public con_use As Single, con_mat As Integer ' 計算用コンクリートの上限強度に対する補正値
    Public gbar(21) As Integer '鉄筋の呼び名の和を制定する場合の呼び径
    Public stl_mat As Integer, stl_f(5) As Single, stl_40(5) As Single

    ''' <summary>
    ''' memb_index is filled from each imported member and from each record read back; err_index
    ''' counts the check failures of the current member and is cleared at the start of swall_150.
    ''' </summary>
    Public memb_index(4) As Integer, err_index(9) As Integer
    Public blt_h As Single '内蔵鋼板/ブレースの長さ
    Public blt_r(4) As Single '内蔵鋼板/ブレースの内法
    Public con_g As Single '内蔵鋼板/ブレースの内法高さ
    Public stl_c(5) As String, blt_c(4) As String, htb_c(2) As String
    Public import As Integer ' 0-->普通の計算 , 1-->取り込み

    '**  SWALLのメインルーチン  **
    <STAThread()>
    Sub Main()
        Dim strName As String
        Dim i As Integer

        ' A negative result is shown to the user as the error code, and nothing else runs.
        i = set_env() ' 環境変数のチェックとクリティカルなファイルのチェック
        If i < 0 Then
            MsgBox("ファイル情報に誤りがあります (" & i & ") ", MsgBoxStyle.Critical, "致命的エラー")
            Application.Exit()
            Exit Sub
        Else
            ' Must run before any import or record access, because it sets datsize, which every
            ' record position is computed from.
            ext_def() '定数のセット
        End If

        '計算実行中の制御を行う変数などのセット
        If calc_stat = 0 Then '普通の計算表起動時
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            ' counter becomes the number of member blocks read, rejected members included, so slot
            ' numbers match block order.
            counter = swall_import()
        ElseIf calc_stat = 1 Then
            strName = System.Diagnostics.Process.GetCurrentProcess.ProcessName
            ' A second running copy of the same executable ends at once, leaving the shared work
            ' file to the first copy.
            If System.Diagnostics.Process.GetProcessesByName(strName).Length > 1 Then
                Application.Exit()
                Exit Sub
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
        ElseIf calc_stat = 2 Then '開発中のプロジェクトからすぐに呼び出して印刷するとき
            FilExp = "c:\temp\exp_swall_src_new.txt"
            FilWrk = "c:\temp\swall.wrk"
            ' The old work file is removed so that records beyond the new member count cannot
            ' survive from an earlier run.
            If System.IO.File.Exists(FilWrk) Then System.IO.File.Delete(FilWrk)
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            counter = swall_import()
        ElseIf calc_stat = 3 Then '開発中のプロジェクトからすぐに呼び出して印刷するとき
            FilWrk = "c:\temp\swall.wrk"
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The extra 10 bytes let a file a few bytes short of its last full record still count
            ' it, e.g. 970 bytes gives (970 + 10) \ 490 = 2 records.
            counter = (FileLen(FilWrk) + 10) \ datsize
        End If

        ' Only modes 1 to 3 open the window; mode 0 goes straight to closing the file.
        If calc_stat > 0 Then
            Application.EnableVisualStyles()
            Application.DoEvents()
            Application.Run(New frmMain)
        End If

        FileClose(1)
        ' In mode 1 the work file lives only for the session and is deleted once the window has
        ' closed.
        If calc_stat = 1 Then System.IO.File.Delete(FilWrk)
    End Sub

    ''' <summary>
    ''' Fills the material and bar tables used by the calculation and printing routines, then sets
    ''' the record size and the print page dimensions.
    ''' </summary>
    Sub ext_def()
        '定数の定義
        '  bar_m_c:鉄筋材料の記号,      bar_d_c:鉄筋の呼び方の記号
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
        '*** 定数 : 鉄筋の断面積（ cm^2 ）
        bar_at(0) = 0.71 '- D10
        bar_at(1) = 1.27 '- D13
        bar_at(2) = 1.99 '- D16
        bar_at(3) = 2.87 '- D19
        bar_at(4) = 3.87 '- D22
        bar_at(5) = 5.07 '- D25
        bar_at(6) = 6.42 '- D29
        bar_at(7) = 7.94 '- D32
        bar_at(8) = 9.57 '- D35
        bar_at(9) = 11.4 '- D38
        bar_at(10) = 13.4 '- D41
        bar_at(11) = 0.64 '- R9
        bar_at(12) = 1.33 '- R13
        bar_at(13) = 2.01 '- R16
        bar_at(14) = 2.84 '- R19
        bar_at(15) = 3.8 '- R22
        bar_at(16) = 4.91 '- R25
        bar_at(17) = 6.16 '- R28
        bar_at(18) = 8.04 '- R32
        bar_at(19) = 9.62 '- R35
        bar_at(20) = 11.34 '- R38
        bar_at(21) = 13.2 '- R41
        ' Wall bar choices; odd entries 1, 3 and 5, and 10, 12 and 14, are two-size pairs laid
        ' alternately.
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
        ' A pair's area is the mean of its two bars, e.g. D10D13 gives (0.71 + 1.27) / 2 = 0.99
        ' cm^2.
        atf(0) = 0.71 '- D10
        atf(1) = 0.99 '- D10D13
        atf(2) = 1.27 '- D13
        atf(3) = 1.63 '- D13D16
        atf(4) = 1.99 '- D16
        atf(5) = 2.43 '- D16D19
        atf(6) = 2.87 '- D19
        atf(7) = 3.87 '- D22
        atf(8) = 5.07 '- D25
        atf(9) = 0.64 '- R9
        atf(10) = 0.985 '- R9R13
        atf(11) = 1.33 '- R13
        atf(12) = 1.67 '- R13R16
        atf(13) = 2.01 '- R16
        atf(14) = 2.425 '- R16R19
        atf(15) = 2.84 '- R19
        atf(16) = 3.8 '- R22
        atf(17) = 4.91 '- R25
        ' Used by bar_dtf as bar diameters in mm, scaled by 0.1 to cm there.
        gbar(0) = 11 '- D10
        gbar(1) = 14 '- D13
        gbar(2) = 18 '- D16
        gbar(3) = 21 '- D19
        gbar(4) = 25 '- D22
        gbar(5) = 28 '- D25
        gbar(6) = 33 '- D29
        gbar(7) = 36 '- D32
        gbar(8) = 40 '- D35
        gbar(9) = 43 '- D38
        gbar(10) = 47 '- D41
        gbar(11) = 9 '- R9
        gbar(12) = 13 '- R13
        gbar(13) = 16 '- R16
        gbar(14) = 19 '- R19
        gbar(15) = 22 '- R22
        gbar(16) = 25 '- R25
        gbar(17) = 28 '- R28
        gbar(18) = 32 '- R32
        gbar(19) = 35 '- R35
        gbar(20) = 38 '- R38
        gbar(21) = 41 '- R41
        stl_def() '鉄骨の材料強度表を作成する

        datsize = DATA_BYTE
        pr_xw = 93 '印刷時のページ幅（文字数）
        pr_yw = 20 '印刷時の１ページあたりのデータ数
    End Sub

    ''' <summary>
    ''' Reads the export file FilExp and, for each member block in it, fills datf and dati and hands
    ''' them to swall_170, which checks, calculates and writes that member's record. It returns the
    ''' number of blocks read. The first two lines hold settings shared by every member; each later
    ''' block has exactly 11 lines in a fixed order, and a short block makes LineInput fail at end
    ''' of file.
    ''' </summary>
    Function swall_import() As Integer
        Dim str1 As String, title As String
        Dim resf(Rnmax) As Single
        Dim datf(Dnmax) As Single, dati(Snmax) As Integer
        Dim kei_mat() As Integer, nc As Integer, k As Integer
        Dim i As Integer, n As Integer, val_f(16) As Single
        Dim bt_ht(1) As Single, blt_rho As Integer, beam_mat As Integer
        Dim ml As Integer, indx As Integer, s_indx As Integer

        '変数の初期化
        For i = 0 To Dnmax
            datf(i) = 0
        Next
        For i = 0 To Snmax
            dati(i) = 0
        Next
        For i = 0 To Rnmax
            resf(i) = 0
        Next

        ' Eleven entries, 0 to 10, matching the 11 values swall_170 writes for kei_mat.
        ReDim kei_mat(10)

        FileOpen(2, FilExp, OpenMode.Input)
        str1 = LineInput(2)
        get_kei_mat(str1, kei_mat)

        str1 = LineInput(2)
        ' Shared settings: the beam-level values per direction, the r3 flag, the bar cover, the
        ' default steel materials for columns and beams, and the brace steel material.
        Call txt_to_val(str1, val_f, ml, 7)
        bt_ht(0) = val_f(0) : bt_ht(1) = val_f(1)
        dati(22) = val_f(2) + 0.1
        datf(19) = val_f(3)
        blt_rho = val_f(4) + 0.1
        beam_mat = val_f(5) + 0.1
        indx = val_f(6) + 0.1
        dati(31) = val_f(7) + 0.1
        ' Set for the duration of the import and cleared once the file has been read.
        import = 1

        nc = 0
        Do Until EOF(2)
            title = LineInput(2)
            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 4)
            For i = 0 To 4
                memb_index(i) = val_f(i) + 0.1
            Next
            ' The direction index must be 0 or 1, since it selects bt_ht and the branches of
            ' col_import_rc and col_import_s.
            s_indx = memb_index(1)

            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 5)
            ' Left column (lr = 0) in RC and then S form; the right column (lr = 1) follows in the
            ' same order.
            col_import_rc(datf, dati, val_f, s_indx, 0)

            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 10)
            col_import_s(datf, dati, val_f, blt_rho, s_indx, 0)

            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 5)
            col_import_rc(datf, dati, val_f, s_indx, 1)

            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 10)
            col_import_s(datf, dati, val_f, blt_rho, s_indx, 1)

            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 4)
            ' The first pair of beam lines fills slot 1 of the beam fields, and the next pair
            ' fills slot 0.
            beam_import_rc(datf, dati, val_f, 1)

            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 4)
            beam_import_s(datf, dati, val_f, beam_mat, 1)

            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 4)
            beam_import_rc(datf, dati, val_f, 0) '上下端筋情報の取り込み

            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 4)
            beam_import_s(datf, dati, val_f, beam_mat, 0) '上下端鉄骨情報の取り込み

            '"9 : WALL属性データ"
            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 16)

            datf(0) = val_f(0) : datf(1) = val_f(1) : datf(2) = val_f(2)
            ' Opening sizes are scaled by 0.01 here and then printed in metres as lop and hop.
            datf(4) = 0.01 * val_f(3) : datf(5) = 0.01 * val_f(4)

            dati(0) = val_f(5) + 0.1 'Hoop_n
            dati(1) = val_f(6) + 0.1 'Hoop_p

            datf(18) = val_f(7) : dati(20) = val_f(8) + 0.1

            datf(10) = val_f(9)
            dati(2) = 0 : dati(3) = 0 : dati(21) = 0
            If val_f(10) > 0.1 Then dati(2) = 1
            If val_f(11) > 0.1 Then dati(3) = 1
            n = 0
            If val_f(12) > 0.1 Then n = 1
            k = 0
            If val_f(13) > 0.1 Then k = 1
            ' The wall counts as interior (dati(21) = 0) only when all four flags are set; any
            ' clear flag makes it exterior.
            If dati(2) + dati(3) + n + k < 4 Then dati(21) = 1

            If indx = 0 Then
                datf(39) = val_f(14)
            Else
                datf(39) = val_f(14)
            End If

            dati(32) = val_f(15) + 0.1 'mode16

            ' *** スパン長（柱芯間） l
            datf(3) = val_f(2)

            ' Multiplier taken from the shared line by direction; swall_150 multiplies it by
            ' datf(10) to get Qd.
            datf(11) = bt_ht(s_indx)

            ' *** 戻り : 計算結果データ
            str1 = LineInput(2)
            Call txt_to_val(str1, val_f, ml, 11)
            ' Span type, r3 case and storey count, as later printed by swall_181.
            dati(4) = val_f(0) + 0.1 : dati(5) = val_f(1) + 0.1
            dati(6) = val_f(2) + 0.1
            ' Fills datf(41) to datf(49); datf(46) to datf(49) are the opening reduction factors
            ' that swall_150 copies into resf(0) to resf(3).
            For i = 0 To 8
                datf(41 + i) = val_f(3 + i)
            Next
            ' nc grows even when swall_170 rejects the member, so a rejected member's slot stays
            ' blank and later members keep their positions.
            nc = nc + 1
            n = swall_170(datf, dati, resf, title, kei_mat, nc)
        Loop
        FileClose(2)
        import = 0
        swall_import = nc
    End Function

    ''' <summary>
    ''' Stores one column's width, depth, bar numbers and hoop count and pitch. The hoop value is
    ''' packed as count * 1000 + pitch, e.g. 2100 gives 2 hoops at 100. For direction 0 the first
    ''' two values are swapped and the packed value is read from f1(4) instead of f1(5).
    ''' </summary>
    Private Sub col_import_rc(ByRef datf() As Single, ByRef dati() As Integer, ByVal f1() As Single, ByVal xy As Integer, ByVal lr As Integer)
        Dim i0 As Integer
        If xy = 0 Then
            datf(6 + 2 * lr) = f1(1) : datf(7 + 2 * lr) = f1(0)
            i0 = f1(4) + 0.1
            dati(8 + 3 * lr) = i0 \ 1000
            dati(10 + 3 * lr) = i0 Mod 1000
        Else
            datf(6 + 2 * lr) = f1(0) : datf(7 + 2 * lr) = f1(1)
            i0 = f1(5) + 0.1
            dati(8 + 3 * lr) = i0 \ 1000
            dati(10 + 3 * lr) = i0 Mod 1000
        End If
        ' dati(27 + lr) is the main bar number, used by bar_dtf; dati(9 + 3 * lr) is the hoop bar
        ' number, used for the hoop ratio.
        dati(27 + lr) = f1(2) + 0.1
        dati(9 + 3 * lr) = f1(3) + 0.1
    End Sub

    Private Sub col_import_s(ByRef datf() As Single, ByRef dati() As Integer, ByVal f1() As Single, ByVal mat_def As Integer, ByVal xy As Integer, ByVal lr As Integer)
        Dim i1 As Integer, i2 As Integer, i As Integer

        '断面形状の取り込み
        If f1(10) > 0.1 Then
            dati(23 + lr) = f1(10) + 0.1
            dati(23 + lr) = dati(23 + lr) - 1
        Else
            dati(23 + lr) = mat_def
        End If
        i1 = f1(0) + 0.1
        i2 = f1(1) + 0.1
        ' The four shape values are cleared first, so a column without steel in the chosen
        ' direction keeps zeros; swall_151 and the printout both test for this.
        For i = 0 To 3 : datf(21 + 4 * lr + i) = 0 : Next
        ' i1 and i2 flag steel in each direction. The section for the calculation direction is
        ' copied in, and datf(37 + lr) takes a value from the other direction when that direction
        ' has steel, or else from this one.
        If xy = 0 Then
            If i1 > 0 Then
                For i = 0 To 3
                    datf(21 + 4 * lr + i) = f1(2 + i)
                Next
                If i2 > 0 Then
                    datf(37 + lr) = f1(6)
                Else
                    datf(37 + lr) = f1(3)
                End If
            Else
                datf(37 + lr) = f1(6)
            End If
        Else
            If i2 > 0 Then
                For i = 0 To 3
                    datf(21 + 4 * lr + i) = f1(6 + i)
                Next
                If i1 > 0 Then
                    datf(37 + lr) = f1(2)
                Else
                    datf(37 + lr) = f1(7)
                End If
            Else
                datf(37 + lr) = f1(2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Beam counterpart of col_import_rc with no direction swap, e.g. a packed value of 2200 gives
    ''' 2 stirrups at 200.
    ''' </summary>
    Private Sub beam_import_rc(ByRef datf() As Single, ByRef dati() As Integer, ByVal f1() As Single, ByVal ud As Integer)
        Dim i0 As Integer
        datf(12 + 2 * ud) = f1(0)
        datf(13 + 2 * ud) = f1(1)
        dati(29 + ud) = f1(2) + 0.1
        dati(15 + 3 * ud) = f1(3) + 0.1
        i0 = f1(4) + 0.1
        dati(14 + 3 * ud) = i0 \ 1000
        dati(16 + 3 * ud) = i0 Mod 1000
    End Sub

    ''' <summary>
    ''' Stores a beam's four steel shape values and its material code, counted from 1 in the file
    ''' and stored from 0, with 0 meaning the shared default.
    ''' </summary>
    Private Sub beam_import_s(ByRef datf() As Single, ByRef dati() As Integer, ByVal f1() As Single, ByVal mat_def As Integer, ByVal ud As Integer)
        Dim i As Integer
        If f1(4) > 0.1 Then
            dati(25 + ud) = f1(4) + 0.1
            dati(25 + ud) = dati(25 + ud) - 1
        Else
            dati(25 + ud) = mat_def
        End If
        For i = 0 To 3
            datf(29 + 4 * ud + i) = f1(i)
        Next
    End Sub

    ''' <summary>
    ''' Runs swall_150 on one member and, only if it is accepted, writes the record into slot n, or
    ''' into slot ng_index(n) when mode is not 0. It returns 0 for a rejected member, and nothing is
    ''' written then.
    ''' </summary>
    Function swall_170(ByVal datf() As Single, ByVal dati() As Integer, ByVal resf() As Single, ByVal title As String, ByVal kei_mat() As Integer, ByVal n As Integer) As Integer
        Dim i As Integer, ret As Integer, fil_p As Integer
        Dim dat As Short, pit As Byte = 0

        ret = swall_150(datf, dati, resf, kei_mat)
        If ret = 0 Then
            swall_170 = 0
            Exit Function
        End If

        If mode = 0 Then
            ' Binary positions start at 1, e.g. record 2 begins at byte 491.
            fil_p = (n - 1) * datsize + 1
        Else
            fil_p = (ng_index(n) - 1) * datsize + 1
        End If
        title_fil(title, 0, fil_p)
        ' The write order (title, memb_index, err_index, datf, resf, dati, kei_mat, 6 pad bytes)
        ' must match swall_ref exactly; each integer value is stored as a 2-byte Short.
        For i = 0 To 4 : dat = memb_index(i) : FilePut(1, dat) : Next
        For i = 0 To 9 : dat = err_index(i) : FilePut(1, dat) : Next
        For i = 0 To Dnmax : FilePut(1, datf(i)) : Next
        For i = 0 To Rnmax : FilePut(1, resf(i)) : Next
        For i = 0 To Snmax : dat = dati(i) : FilePut(1, dat) : Next
        For i = 0 To 10 : dat = kei_mat(i) : FilePut(1, dat) : Next
        For i = 1 To 6 : FilePut(1, pit) : Next
        swall_170 = 1
    End Function

    ''' <summary>
    ''' Reads record n back into the caller's arrays and globals, in the same order swall_170 wrote
    ''' it. nPrn = 1 forces direct slot numbering even when mode would map n through ng_index.
    ''' </summary>
    Function swall_ref(ByRef datf() As Single, ByRef dati() As Integer, ByRef resf() As Single, ByRef title As String, ByRef kei_mat() As Integer, ByVal n As Integer, Optional ByVal nPrn As Integer = 0) As Integer
        Dim i As Integer, dat As Short, pit As Byte, fil_p As Integer

        If mode = 0 Or nPrn = 1 Then
            fil_p = (n - 1) * datsize + 1
        Else
            fil_p = (ng_index(n) - 1) * datsize + 1
        End If

        title_fil(title, 1, fil_p)
        For i = 0 To 4 : FileGet(1, dat) : memb_index(i) = dat : Next
        For i = 0 To 9 : FileGet(1, dat) : err_index(i) = dat : Next
        For i = 0 To Dnmax : FileGet(1, datf(i)) : Next
        For i = 0 To Rnmax : FileGet(1, resf(i)) : Next
        For i = 0 To Snmax : FileGet(1, dat) : dati(i) = dat : Next
        For i = 0 To 10 : FileGet(1, dat) : kei_mat(i) = dat : Next
        ' Skips the six pad bytes so the read ends on the record boundary.
        For i = 1 To 6 : FileGet(1, pit) : Next
        swall_ref = 1
    End Function

    ''' <summary>
    ''' Checks one member and computes its allowable shear into resf. It works on a local copy of
    ''' datf, so scaling the brace area never changes the caller's array. It returns 0, with the
    ''' error already reported, when thickness, span or concrete strength is missing; otherwise it
    ''' returns 1 with resf filled and err_index counting failed checks.
    ''' </summary>
    Function swall_150(ByRef datf0() As Single, ByRef dati() As Integer, ByRef resf() As Single, ByRef kei_mat() As Integer) As Integer
        Dim datf(Dnmax) As Single, i As Integer, nbar As Integer
        Dim sita As Single, pw_as As Single, ag As Single
        Dim hoop_mat As Integer
        Dim fsd As Single, j As Integer
        Dim fs(1) As Single, k As Single

        'エラーのチェック
        For i = 0 To 9
            err_index(i) = 0
        Next
        For i = 0 To Dnmax
            datf(i) = datf0(i)
        Next

        datf(39) = 0.01 * datf(39)
        nbar = 0
        ' Only the first missing value is reported, in the order thickness, span, concrete
        ' strength.
        If datf(0) < EP Then
            nbar = 1
        ElseIf datf(1) < EP Then
            nbar = 2
        ElseIf datf(18) < EP Then
            nbar = 6
        End If
        If nbar > 0 Then
            Select Case nbar
                Case 1 : err_300("壁厚")
                Case 2 : err_300("L")
                Case 6 : err_300("コンクリート強度")
            End Select
            swall_150 = 0
            Exit Function
        End If

        For i = 0 To Rnmax
            resf(i) = 0
        Next

        '*** 壁のコンクリート強度
        con_use = datf(18)
        con_mat = dati(20)
        ' The input is in MPa, and the formulas below use this tenfold value.
        con_use = 10 * con_use '  單位を kgf/cm^2 に戻す(入力は Mpa単位)

        '*** 材料強度等の呼び出し
        Call set_bar_ft1(bar_ft)
        Call con_fs(fs)
        stl_def()
        ' Clear length between column faces in cm, e.g. L = 6.00 m with 60 cm columns gives 600 -
        ' 30 - 30 = 540.
        ag = 100 * datf(1) - datf(7) / 2 - datf(9) / 2

        '*** 鉄骨・内蔵鋼板による補強による補正項
        fsd = 1000 * stl_f(dati(23)) / 1.73205
        ' Columns are passed with memb = 0 and beams with memb = 1; datf(19), the shared cover
        ' value, goes to bar_dtf inside swall_151.
        resf(9) = swall_151(0, datf(6), datf(7), datf(21), datf(22), datf(23), _
                datf(24), datf(37), dati(8), dati(9), dati(10), dati(27), datf(19), fs(1), fsd, kei_mat)
        fsd = 1000 * stl_f(dati(24)) / 1.73205
        resf(10) = swall_151(0, datf(8), datf(9), datf(25), datf(26), datf(27), _
                datf(28), datf(38), dati(11), dati(12), dati(13), dati(28), datf(19), fs(1), fsd, kei_mat)
        fsd = 1000 * stl_f(dati(25)) / 1.73205
        resf(11) = swall_151(1, datf(12), datf(13), datf(29), datf(30), datf(31), _
                datf(32), datf(30), dati(14), dati(15), dati(16), dati(29), datf(19), fs(1), fsd, kei_mat)
        fsd = 1000 * stl_f(dati(26)) / 1.73205
        resf(12) = swall_151(1, datf(14), datf(15), datf(33), datf(34), datf(35), _
                datf(36), datf(34), dati(17), dati(18), dati(19), dati(30), datf(19), fs(1), fsd, kei_mat)

        For i = 0 To 3
            resf(i) = datf(46 + i)
        Next
        If bar_maru(5) = 0 Then
            j = 0
        Else
            j = 9 'maru
        End If
        ' Wall bar ratio: the pitch in mm becomes cm, and the area counts two layers unless
        ' dati(32) is set. E.g. t = 18 cm, D10D13 at 200 in two layers gives 1.98 / (18 * 20) =
        ' 0.0055, printed as 0.55%.
        If dati(1) > 0 Then
            sita = dati(1) / 10
            If dati(32) = 0 Then
                pw_as = 2 * atf(j + dati(0))
            Else
                pw_as = 1 * atf(j + dati(0))
            End If
            resf(4) = pw_as / (datf(0) * sita)
        End If

        ' A brace takes priority over a steel plate. θ = atan(h / L) sets both the β term and the
        ' brace's horizontal strength.
        If datf(39) > EP Then
            sita = Atan(datf(2) / datf(1))
            resf(8) = 35 * datf(39) * Cos(sita) * Sin(sita) / (100 * datf(0) * datf(1))
            resf(17) = datf(39) * 1000 * stl_f(dati(31)) * Cos(sita)
        ElseIf datf(40) > EP Then
            resf(8) = 1.5 * datf(40) / datf(0)
            sita = 1000 * stl_f(dati(31)) / 1.73205 'fy/(3^0.5)
            resf(17) = sita * 0.1 * datf(40) * ag
        End If

        ' wQa1 = r * t * l * fs * (1 + β), with the span turned from metres to cm.
        resf(5) = resf(3) * datf(0) * 100 * datf(1) * fs(1) * (1# + resf(8))

        ' Sum of the column shears, and sum of the beam shears scaled by l / h; half of the
        ' smaller of the two is used.
        resf(13) = resf(9) + resf(10)
        resf(14) = (resf(11) + resf(12)) * datf(1) / datf(2)

        'csQa or ΣbsQa・l/h = 少ない方
        If resf(13) < resf(14) Then
            resf(15) = 0.5 * resf(13)
        Else
            resf(15) = 0.5 * resf(14)
        End If

        ' Concrete term capped at 0.3 Fc, e.g. con_use 240 gives 3.51 * 15.49 = 54.4, under the
        ' cap of 72, while con_use 100 gives 35.1, which is capped to 30.
        resf(16) = 3.51 * Sqrt(con_use)
        If resf(16) > 0.3 * con_use Then resf(16) = 0.3 * con_use

        ' Maps the wall bar choice to a bar number so its kei_mat material can be found; a pair
        ' uses its smaller bar, e.g. D13D16 maps to 1 (D13) and D19 maps to 3.
        If bar_maru(5) = 0 Then
            If dati(0) < 2 Then
                hoop_mat = 0
            ElseIf dati(0) < 4 Then
                hoop_mat = 1
            ElseIf dati(0) < 6 Then
                hoop_mat = 2
            Else
                hoop_mat = dati(0) - 3
            End If
            k = bar_ft(kei_mat(hoop_mat), 1)
        Else
            If bar_maru(6) < 2 Then
                k = bar_si(10)
            Else
                k = bar_si(12)
            End If
        End If

        ' Interior walls use the concrete term; exterior walls use the bar ratio times the bar
        ' strength.
        If dati(21) = 0 Then '内部耐震壁
            resf(18) = resf(3) * resf(16) * datf(0) * ag + resf(15)
        Else
            resf(18) = resf(3) * resf(4) * k * datf(0) * ag + resf(15)
        End If

        resf(6) = resf(18) + resf(17)

        ' wQa is the larger of wQa1 and wQa2.
        If resf(5) > resf(6) Then
            resf(7) = resf(5)
        Else
            resf(7) = resf(6)
        End If

        ' Index 16 is a stress and gets its own conversion; the force entries are scaled by 0.001
        ' and passed through t_to_kn. resf(19) is set after this loop and is not converted.
        For i = 0 To Rnmax

            If i = 16 Then
                resf(i) = kgcm2_to_nmm2(resf(i))

            ElseIf (5 <= i And i <= 7) Or (9 <= i And i <= 18) Or i = 20 Or i = 23 Then
                resf(i) = t_to_kn(0.001 * resf(i))
            End If
        Next i

        ' Qd = datf(10) * datf(11). The ratio Qd / wQa is formed only when Qd exceeds 0.1, so a
        ' member without a load keeps ratio 0.
        resf(19) = datf(10) * datf(11)
        If resf(19) > 0.1 Then
            resf(20) = resf(19) / resf(7)
        End If
        ' err_index(0) counts Qd above wQa, (1) a wall bar ratio under 0.25%, and (2) a wall bar
        ' pitch over 450.
        If resf(20) > 1 Then err_index(0) = err_index(0) + 1
        If 100 * resf(4) < 0.25 Then err_index(1) = err_index(1) + 1
        If dati(1) > 450 Then err_index(2) = err_index(2) + 1
        swall_150 = 1
    End Function

    ''' <summary>
    ''' Allowable shear of one column (memb = 0) or beam (memb = 1), from its width b, its lever arm
    ''' of 7/8 of the effective depth, and its hoop ratio, plus a steel web term when a steel
    ''' section is present. Bar numbers above 10 take their strength from hi_bar_data.
    ''' </summary>
    Private Function swall_151(ByVal memb As Integer, ByVal b As Single, ByVal d As Single, _
            ByVal sd As Single, ByVal sb As Single, ByVal tw As Single, ByVal tf As Single, ByVal sb1 As Single, _
            ByVal n As Integer, ByVal nbar2 As Integer, ByVal pitch As Integer, ByVal nbar1 As Integer, _
            ByVal dts As Single, ByVal fs As Single, ByVal sfs As Single, ByVal kei_mat() As Integer) As Single
        Dim sgy As Single, ps As Single, ju As Single
        Dim sig2 As Single, sig1 As Single, ssd As Single
        Dim dtf As Single, j As Integer

        dtf = bar_dtf(nbar1, nbar2, dts)

        '縦筋のfy,fs等の決定
        If nbar2 > 10 Then
            sgy = 10 * hi_bar_data(nbar2 - 10, 3)
        ElseIf bar_maru(4) = 0 Then
            sgy = bar_ft(kei_mat(nbar2), 1)
        Else
            If bar_maru(6) < 2 Then
                sgy = bar_ft(4, 1)
            Else
                sgy = bar_ft(5, 1)
            End If
            j = 11 'maru
        End If

        ssd = 0.0#
        ' A zero pitch is treated as 100 so the hoop ratio never divides by zero.
        If pitch = 0 Then pitch = 100
        ju = (d - dtf) * 7 / 8
        ' Hoop ratio, with the pitch in mm turned to cm, e.g. 2-D10 at 100 in b = 60 gives 2 *
        ' 0.71 / 600 = 0.0024.
        ps = n * bar_at(j + nbar2) / (0.1 * b * pitch)

        ' The RC-only formula is used when the shape is incomplete and sb1 is zero; it caps ps at
        ' 0.012 and subtracts 0.002 from it.
        If (sd < EP Or sb < EP Or tw < EP Or tf < EP) And sb1 < EP Then
            If ps > 0.012 Then ps = 0.012
            If memb = 0 Then
                sig1 = 1.5 * fs
            Else
                sig1 = 2.0 * fs
            End If
            ssd = b * ju * (sig1 + 0.5 * sgy * (ps - 0.002))
        Else '内蔵鋼板の影響の考慮もある場合
            ' Web shear term: the web height between the flanges times the web thickness, with
            ' mm^2 turned to cm^2 by 0.01.
            ssd = 0.01 * (sd - 2 * tf) * tw * sfs
            If memb = 0 Then '縦筋
                sig1 = 1.5 * fs + 0.5 * ps * sgy
            Else
                sig1 = 2.0 * fs + 0.5 * ps * sgy
            End If

            ' Where steel is present, the concrete-and-hoop term is the smaller of two limits. The
            ' second limit uses only the width left beside the steel; when no width is left, that
            ' limit is 0.
            If b - 0.1 * sb1 > 0.0# Then
                sig2 = 2 * (b - 0.1 * sb1) / b * fs + ps * sgy
            Else
                sig2 = 0.0#
            End If
            If sig1 > sig2 Then sig1 = sig2
            ssd = ssd + b * ju * sig1
        End If

        swall_151 = ssd
    End Function

    ''' <summary>
    ''' Distance in cm from the face to the main bar centre: the cover plus the hoop diameter plus
    ''' half the main bar diameter, each diameter scaled by 0.1. E.g. 4 cm cover, D10 hoop (11) and
    ''' D22 main bar (25) gives 4 + 0.1 * (11 + 12.5) = 6.35.
    ''' </summary>
    Function bar_dtf(ByVal nbar1 As Integer, ByVal nbar2 As Integer, ByVal d As Single) As Single
        Dim dt As Single, dtf As Single
        If nbar2 > 10 Then
            dt = hi_bar_data(nbar2 - 10, 0)
        Else
            If bar_maru(4) = 0 Then
                dt = gbar(nbar2)
            Else
                dt = gbar(11 + nbar2)
            End If
        End If
        If bar_maru(3) = 0 Then
            dtf = d + 0.1 * (dt + 0.5 * gbar(nbar1))
        Else
            dtf = d + 0.1 * (dt + 0.5 * gbar(11 + nbar1))
        End If
        bar_dtf = dtf
    End Function

    ''' <summary>
    ''' Prints one page, starting at record pr_data_count, in one column or two (pr_xn), with pr_yn
    ''' records per column. It returns the first record of the next page when the page fills before
    ''' the last record, or 0 when every record is printed.
    ''' </summary>
    Function swall_180(ByVal g As System.Drawing.Graphics) As Integer
        Dim j As Integer, irt As Integer
        Dim datf(Dnmax) As Single, dati(Snmax) As Integer
        Dim kei_mat() As Integer
        Dim ip As Integer, np As Integer
        Dim resf(Rnmax) As Single
        Dim j0(9) As Integer
        Dim i0 As String
        Dim j2(2) As Integer
        Dim nData As Integer

        ReDim kei_mat(10)
        '次のページのデータ数
        np = pr_page_count
        '前のページまでのデータ数
        nData = pr_data_count
        cur_x = origin_x : cur_y = origin_y '*** 印刷位置を初期化

        pr_page(g, np) '改頁してタイトルを印字

        ip = 0
        irt = 0

        For j = nData To counter
            If swall_ref(datf, dati, resf, i0, kei_mat, j) > 0 Then
                swall_181(g, datf, dati, resf, i0, kei_mat)
                irt = irt + 1
                ' When a column fills and records remain, the page ends if only one column is used
                ' or the second column is already full; otherwise printing moves to the second
                ' column.
                If j < counter And irt = pr_yn Then
                    irt = 0
                    If pr_xn = 1 Or ip = 1 Then swall_180 = j + 1 : Exit Function
                    ip = 1
                End If

                pr_set_info(ip, irt)
            Else
                swall_180 = 0
                Exit Function
            End If
        Next j
        swall_180 = 0
    End Function

    '------------------------------------------------------
    ' *** SWALLの印刷用のルーチン
    '      入力 -->  datf(),dati():入力データ, resf():計算結果
    '   kei_mat:鉄筋の材料種類の取扱い配列,
    '  title：計算時のタイトル
    '------------------------------------------------------
    Private Sub swall_181(ByVal g As System.Drawing.Graphics, ByVal datf() As Single, _
                      ByVal dati() As Integer, ByVal resf() As Single, ByVal title As String, ByVal kei_mat() As Integer)
        ' Lays out one record as fixed rows: the title, the material line, the sizes and bars, the
        ' opening factors and the three allowable shears against Qd. A box is drawn around the
        ' rows.
        Dim str(5) As String, i As Integer, k As Integer, j As Integer
        Dim w As Single, str1 As String, fbar(4) As Single, font_1 As System.Drawing.Font

        font_1 = New System.Drawing.Font(pr_font_name, pr_font_size1)
        pr_print1(g, font_1, 0.0F, 2.0F, title)
        str(0) = "( ｺﾝｸﾘｰﾄ：" & get_concrete_name(datf(18), dati(20))
        If bar_maru(5) = 0 Then
            j = 0
            ' Same bar-choice-to-bar-number mapping as in swall_150, so the printed material
            ' matches the one used in the calculation.
            Select Case dati(0)
                Case 0, 1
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
            str1 = bar_m_c(kei_mat(j))
        Else
            If bar_maru(6) < 2 Then
                str1 = bar_m_c(4)
            Else
                str1 = bar_m_c(5)
            End If
        End If
        str(1) = ", 壁筋：" & str1
        Call swall_182(dati(9), kei_mat, str(2))
        Call swall_182(dati(12), kei_mat, str(3))
        ' Left and right materials are shown separately only when they differ.
        If str(2) <> str(3) Then str(2) = str(2) & "," & str(3)
        str(2) = ", HOOP：" & str(2)
        Call swall_182(dati(15), kei_mat, str(4))
        Call swall_182(dati(18), kei_mat, str(5))
        If str(4) <> str(5) Then str(4) = str(4) & "," & str(5)
        str(4) = ", ST：" & str(4) & " )"

        pr_print1(g, font_1, 0.0F, 34.0F, str(0) & str(1) & str(2) & str(4))

        '----- データ（初行）---------
        w = 2.0
        ' Thickness is stored in cm and printed in mm.
        str(0) = "壁厚 " & Format(10.0 * datf(0), "####0")
        str(1) = ", スパン長（柱芯間） " & Format(datf(1), "##0.00") & "m"
        str(2) = ", 構造階高（梁芯間） " & Format(datf(2), "##0.00") & "m"

        pr_print1(g, font_1, 1.0, w, str(0) & str(1) & str(2))
        If bar_maru(5) = 0 Then
            j = 0
        Else
            j = 9
        End If
        If dati(32) = 0 Then
            str1 = "2-"
        Else
            str1 = "1-"
        End If
        str(0) = "壁横筋 " & str1 & Trim(kei(j + dati(0))) & "@" & Format(dati(1), "####0")
        str(1) = " → ps = " & Format(100 * resf(4), "##0.00") & "%"
        str(2) = Format(MIN_PW, "##0.00")
        ' Compares the ratio as a percentage with MIN_PW.
        If 100 * resf(4) > MIN_PW Then
            str(2) = " > " & str(2)
        Else
            str(2) = " < " & str(2)
        End If
        pr_print1(g, font_1, 2.0, w, str(0) & str(1) & str(2))

        If bar_maru(4) = 0 Then
            j = 0
        Else
            j = 11 'maru
        End If

        For i = 0 To 1
            If i = 0 Then
                str(0) = "柱断面 左"
            Else
                str(0) = "       右"
            End If
            str(0) = str(0) & " B x D = " & Format(10 * datf(6 + 2 * i), "####0") & " x " _
                    & Format(10 * datf(7 + 2 * i), "####0")
            ' Bar numbers above 10 are high-strength bars, named through hi_bar_name.
            If dati(9 + 3 * i) > 10 Then
                str1 = hi_bar_name(dati(9 + 3 * i) - 10)
            Else
                str1 = bar_d_c(j + dati(9 + 3 * i))
            End If

            str(1) = ", HOOP " & Format(dati(8 + 3 * i), "##") & "-" & str1 & "@" & Format(dati(10 + 3 * i), "###")

            For k = 0 To 3
                fbar(k) = datf(21 + 4 * i + k)
            Next
            fbar(4) = 0
            ' Steel is printed only when the first shape value is present, matching the zeros left
            ' by col_import_s.
            If fbar(0) > 0.1 Then
                str(2) = ", 鉄骨 " & shape_steel(fbar) & "(" & stl_c(dati(23 + i)) & ")"
            Else
                str(2) = ""
            End If
            pr_print1(g, font_1, 3 + i, w, str(0) & str(1) & str(2))
        Next i

        If bar_maru(2) = 0 Then
            j = 0
        Else
            j = 11 'maru
        End If

        For i = 0 To 1
            If i = 0 Then
                str(0) = "梁断面 上"
            Else
                str(0) = "       下"
            End If
            str(0) = str(0) & " B x D = " & Format(10 * datf(12 + 2 * i), "####0") _
                    & " x " & Format(10 * datf(13 + 2 * i), "####0")

            If dati(15 + 3 * i) > 10 Then
                str1 = hi_bar_name(dati(15 + 3 * i) - 10)
            Else
                str1 = bar_d_c(j + dati(15 + 3 * i))
            End If
            str(1) = ", ST. " & Format(dati(14 + 3 * i), "##") & "-" & str1 _
                    & "@" & Format(dati(16 + 3 * i), "###")

            For k = 0 To 3
                fbar(k) = datf(29 + 4 * i + k)
            Next
            fbar(4) = 0

            If fbar(0) > 0.1 Then
                str(2) = ", 鉄骨 " & shape_steel(fbar) & "(" & stl_c(dati(25 + i)) & ")"
            Else
                str(2) = ""
            End If
            pr_print1(g, font_1, 5 + i, w, str(0) & str(1) & str(2))
        Next i

        ' As in swall_150, a brace takes priority over a plate when both are present.
        If datf(39) < 0.1 And datf(40) < 0.1 Then
            str(0) = "内蔵ブレース・内蔵鋼板：なし"
        ElseIf datf(39) > 0.1 Then
            str(0) = "内蔵ブレースの断面積  "
            str(0) = str(0) & Format(datf(39), "######0") & "mm2"
        Else
            str(0) = "内蔵鋼板の厚さ  "
            str(0) = str(0) & Format(datf(40), "######0") & "mm"
        End If
        str(1) = ", 内部耐震壁・外部耐震壁の別："
        If dati(21) = 0 Then
            str(2) = "内部耐震壁"
        Else
            str(2) = "外部耐震壁"
        End If

        pr_print1(g, font_1, 7.0, w, str(0) & str(1) & str(2))

        str(0) = "開口低減率の値"
        If dati(4) = 1 Then
            str(1) = "（単一スパンの壁として計算）"
        Else
            str(1) = "（連続スパンの壁として計算）"
        End If
        pr_print1(g, font_1, 9.0, w, str(0) & str(1))

        str(0) = "開口低減率計算用の壁の全せい l = " & Format(datf(41), "##0.00") & "m"
        str(1) = ", h = " & Format(datf(3), "##0.00") & "m"
        str(2) = ", lop = " & Format(datf(4), "##0.00") & "m"
        str(3) = ", hop = " & Format(datf(5), "##0.00") & "m"
        pr_print1(g, font_1, 10.0, w, "  " & str(0) & str(1) & str(2) & str(3))

        str(0) = "→  r1 = " & Format(resf(0), "#0.00")
        str(1) = ", r2 = " & Format(resf(1), "#0.00")

        pr_print1(g, font_1, 11.0, w, "  " & str(0) & str(1))
        str(0) = "開口低減率r3の値："
        ' dati(22) is the shared r3 flag from the import; the r3 detail row below is printed only
        ' when it is set.
        If dati(22) = 0 Then
            str(0) = str(0) & "考慮しない"
        ElseIf dati(5) = 0 Then
            str(0) = str(0) & "最下階の壁または下部に接続する耐震壁があるものとして適用"
        Else
            str(0) = str(0) & "下部に接続する耐震壁がない中間階の壁として適用"
        End If
        pr_print1(g, font_1, 12.0, w, "  " & str(0))

        If dati(22) > 0 Then
            str(0) = "Σho = " & Format(datf(43), "##0.00") & "m"
            str(1) = ", Σh = " & Format(datf(44), "##0.00") & "m"
            str(1) = str(1) & " ( 層数 " & dati(6) & " )"
            str(2) = ""
            str(3) = ""
            If dati(5) = 0 Then
                str(2) = ", lo = " & Format(datf(42), "##0.00") & "m"
                str(3) = ", λ = " & Format(datf(45), "##0.00")
            End If
            str(4) = "  →  r3 = " & Format(resf(2), "##0.00")
            pr_print1(g, font_1, 13.0, w, "  " & str(0) & str(1) & str(2) & str(3) & str(4))
        End If

        str(0) = "→  開口低減率 r = " & Format(resf(3), "##0.00")
        pr_print1(g, font_1, 14.0, w, "  " & str(0))

        pr_print1(g, font_1, 15.0, w, "開口低減率を考慮した許容せん断力")

        num_out_70(resf(5), str1)
        str(0) = "wQa1 =" & str1 & "kN"
        str(1) = "  ( β = " & Format(resf(8), "####0.00") & " )"
        pr_print1(g, font_1, 16.0, w, "  " & str(0) & str(1))

        num_out_70(resf(6), str1)
        str(0) = "wQa2 =" & str1 & "kN"
        str(1) = "  ( ΣcsQa = " & Format(resf(13), "######0")
        str(1) = str(1) & ", ΣbsQa･l/h = " & Format(resf(14), "######0")
        str(1) = str(1) & ", sQa = " & Format(resf(17), "######0") & " )"
        pr_print1(g, font_1, 17.0, w, "  " & str(0) & str(1))

        num_out_70(resf(7), str1)
        str(0) = "wQa  =" & str1 & "kN"
        ' The sign reads as a check of wQa against Qd: below 1 means wQa exceeds Qd.
        If resf(20) < 1 Then
            str(1) = "  >  Qd = "
        Else
            str(1) = "  <  Qd = "
        End If
        str(1) = str(1) & Format(datf(11), "#0.00") & " x "
        str(1) = str(1) & Format(datf(10), "######0") & " = "
        str(1) = str(1) & Format(resf(19), "######0") & "kN"

        pr_print1(g, font_1, 18.0, w, "  " & str(0) & str(1))
        pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        font_1.Dispose()
    End Sub

    '材料の印字
    '   nBar:取扱い上の鉄筋の番号
    '   kei_mat:鉄筋の材料種類の取扱い配列
    'strMat：材料の名前を格納する変数
    '
    Private Sub swall_182(ByVal nBar As Integer, ByVal kei_mat() As Integer, ByRef strMat As String)
        ' Bar numbers above 10 print as high-strength bars; round-bar settings pick SR235 or SR295
        ' from bar_maru(6).
        If nBar > 10 Then
            strMat = "高強度筋"
        Else
            If bar_maru(4) = 0 Then
                strMat = bar_m_c(kei_mat(nBar))
            Else
                If bar_maru(6) < 2 Then
                    strMat = bar_m_c(4)
                Else
                    strMat = bar_m_c(5)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Increments k in the caller and returns the new value, e.g. k = 2 becomes 3 and 3 is
    ''' returned.
    ''' </summary>
    Private Function pp(ByRef k As Single) As Single
        k = k + 1 : pp = k
    End Function

End Module
