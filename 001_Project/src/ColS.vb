' Reads column-base member data from a text export, works out allowable and ultimate moment and
' shear capacities for each member, and prints the results. Main sets up the environment and opens
' the binary work file as file 1, which stays open for the whole run. Base_import turns each
' member's text into datf1, datf2, dati and resf1 arrays. For each member it calls base_170, which
' first has base_150 compute the capacities (through set_mn, get_m and get_q) and then writes a
' fixed-size record. base_180 reads records back with base_ref and draws each one with Base_181.
' The module-level arrays memb_index and err_index carry the current record's indices and failure
' counts between base_150, base_170 and base_ref, so one record must be finished before the next
' is started.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing
Module ColS

    '**********************************************************************
    '*  軸力－モーメント角度、モーメント－剛性比関係線図
    '**********************************************************************

    Public Const MAX_RESF = 43  '部材応力項目数（-1）
    ''' <summary>
    ''' MAX_DATF is also used in base_150 as the plain index 35 of resf1, the axial force of the
    ''' Y-direction negative ultimate case.
    ''' </summary>
    Public Const MAX_DATF = 35  '柱脚取合い部材断面性能項目数（-1）
    ''' <summary>
    ''' Dn, Sn and Rn are upper bounds, so datf1 holds Dn+1 = 65 values, dati holds Sn+1 = 15 and
    ''' resf1 holds Rn+1 = 60, and each array is written to a record whole; Sn is also used as the
    ''' literal index 14 of datf1, resf1 and txtf.
    ''' </summary>
    Public Const Dn = 64 '断面性能テーブル数（-1）
    Public Const Sn = 14 'コード数(-1)
    Public Const Rn = 59 '断面検定計算結果テーブル数（-1）
    ''' <summary>
    ''' After title_fil, base_170 writes 16 Shorts (32 bytes), 65 Singles (260), 8 Singles (32), 15
    ''' Shorts (30), 60 Singles (240) and 8 Bytes, which is 602 bytes of each 624-byte record.
    ''' </summary>
    Public Const DATA_BYTE = 624  'ランダムファイル1レコードのサイズ
    Public Const MAX_POS = 4

    '******* 柱ベースパラメータ
    Public Const EP As Single = 0.001
    Public Const UNT1 As Single = 0.001
    Public Const UNT2 As Single = 0.00001

    '*******　ベースパラメータ
    Public bar_use As Integer        'スチフナー使用チェック 0:しない 1:片側 2:両側
    Public bar_use_s As Integer      '短辺側スチフナー使用チェック 0:しない 1:片側 
    Public bar_ft(3, 2) As Single   'スチフナー鋼材f値
    Public bar_at(11) As Single    'スチフナー鋼材断面積資料
    Public bar_m_c(3) As String     'スチフナー鋼材種類コメント
    Public bar_d_c(11) As String    'スチフナー寸法コメント
    Public stl_mat As Integer         '底板鋼材の材質
    Public stl_f(8) As Single       '底板鋼材f値
    Public stl_40(8) As Single      '継手FL=40の場合用 f値
    Public stl_c(8) As String       '底板鋼材種類コメント
    Public blt_n As Integer           '固定ピン本数  
    Public blt_d As Integer           '固定ピン径
    Public blt_r(4) As Single        'アンカーボルトリスト断面積
    Public blt_c(4) As String       'アンカーボルトリストコメント
    Public blt_p As Integer           'アンカーボルト等級
    Public con_use As Single        'コンクリートブラケット有無
    Public con_mat As Integer         'コンクリート材料
    Public con_g As Single          'コンクリート定着長さ
    ''' <summary>
    ''' Set to 1 only while Base_import is looping over members, and reset to 0 once the export file
    ''' is closed.
    ''' </summary>
    Public import As Integer          '旧柱脚資料変換()       
    Public b_act As Integer           '応力算定期保存フラグ

    '*******　ベースディフォルトパラメータ
    Public dt_s As Single           '底板厚
    Public datf_ind(19) As Integer  '基本データ係数インデックス
    Public htb_mat As Integer
    Public htb_c(2) As String
    Public blt_h As Single  'アンカーボルト必要孔径


    Public n_qd As Single                    '圧縮支圧力度の低減係数
    ''' <summary>
    ''' Filled for each member by Base_import, written into the record by base_170 and refilled by
    ''' base_ref; it is module-level so these values travel with the record currently being handled.
    ''' </summary>
    Public memb_index(4) As Integer 'トレース用部材リスト番号等

    '******** 部材設計用
    Public err_index(9) As Integer      '断面検定表の項目選択リスト

    '*******　2009.01.16
    Public mn_curve0(1, 4, 1) As Single
    Public mn_curve1(1, 4, 1) As Single
    Public mn_curve2(1, 4, 1) As Single
    Public mn_stress(1, 1, 1) As Single

    ''' <summary>
    ''' calc_stat selects the run mode: 0 imports into the existing work file with no window; 1
    ''' opens an existing work file for a single instance and deletes it on exit; 2 imports into
    ''' freshly recreated fixed paths; 3 reopens the fixed work file and derives the record count
    ''' from its length.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()

        Dim ret As Integer
        Dim MyName As String
        Dim mypList() As Process

        ' A negative set_env result stops the program before any file is opened.
        ret = set_env()
        If ret < 0 Then
            MsgBox("ファイル情報に誤りがあります (" & ret & ") ", MsgBoxStyle.Critical, "致命的エラー")
            Application.Exit()
            Exit Sub
        End If

        ' ext_def has to run before any record I/O because it sets datsize, which every record
        ' position depends on.
        Call ext_def()

        If calc_stat = 0 Then
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            ' The count that Base_import returns, one for each member in the export, replaces the
            ' module-level record count.
            counter = Base_import()
        ElseIf calc_stat = 1 Then
            MyName = Process.GetCurrentProcess.ProcessName
            mypList = Process.GetProcessesByName(MyName)
            ' A second copy running under the same process name exits here before it opens the
            ' work file or reaches the delete below.
            If mypList.Length > 1 Then
                Application.Exit()
                Exit Sub
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
        ElseIf calc_stat = 2 Then
            ' The export and work paths are fixed in this mode, and any old work file is deleted
            ' so the import writes into an empty file.
            FilExp = "c:\temp\ble38995.txt"
            FilWrk = "c:\temp\base1.wrk"
            If System.IO.File.Exists(FilWrk) Then System.IO.File.Delete(FilWrk)
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            counter = Base_import()
        ElseIf calc_stat = 3 Then
            FilWrk = "c:\temp\base1.wrk"
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' Adding 10 lets a last record that is up to 10 bytes short still count: 3744 bytes
            ' gives (3744+10)\624 = 6 and 3734 bytes still gives 6, while 3733 bytes gives 5.
            counter = (FileLen(FilWrk) + 10) \ datsize
        End If

        ' Only modes 1 to 3 show the window; mode 0 imports, closes the file and ends.
        If calc_stat > 0 Then
            Application.EnableVisualStyles()
            Application.DoEvents()
            Application.Run(New frmMain)
        End If

        FileClose(1)

        ' File 1 is closed first, so the mode-1 work file can be deleted once the window has been
        ' closed.
        If calc_stat = 1 Then
            System.IO.File.Delete(FilWrk)
        End If

    End Sub

    ''' <summary>
    ''' Loads the steel tables, then fixes the record size at 624 bytes and the print frame at 92
    ''' character columns by 20 lines, which Base_181 uses for its outline box.
    ''' </summary>
    Private Sub ext_def()

        '鋼材データ設定
        Call stl_def()
        Call stl_def_add()

        datsize = DATA_BYTE
        pr_xw = 92
        pr_yw = 20

    End Sub

    ''' <summary>
    ''' Parses the export as one header line followed by seven lines per member (title, member
    ''' indices, section, two curve lines, stresses), fills the arrays and hands each member to
    ''' base_170 as record number 1, 2, 3 and so on.
    ''' </summary>
    Private Function Base_import() As Integer

        'ベースモデル作成専用呼び出し関数


        Dim import_filpath As String
        Dim base_type, i, c_no As Integer
        Dim l_str As String
        Dim title As String
        Dim counter As Integer
        Dim datf1(Dn), datf2(7) As Single
        Dim dati(Sn) As Integer
        Dim resf1(Rn) As Single
        Dim txtf(19) As Single
        Dim mat As Integer
        Dim x As Integer

        ' The arrays are cleared only once, before the loop; inside the loop each member
        ' overwrites just the datf2 slots its own shape uses.
        For i = 0 To Dn
            datf1(i) = 0
        Next
        For i = 0 To 7
            datf2(i) = 0
        Next
        For i = 0 To Sn
            dati(i) = 0
        Next
        For i = 0 To Rn
            resf1(i) = 0
        Next

        FileOpen(2, FilExp, OpenMode.Input)

        l_str = LineInput(2)
        ' The last argument of txt_to_val matches the highest txtf index read afterwards (6 here,
        ' then 4, 14, 19, 19 and 12).
        Call txt_to_val(l_str, txtf, mat, 6)

        ' txtf holds Singles; each integer code is taken from txtf plus 0.1 through the implicit
        ' conversion of Option Strict Off, so 3.0 becomes 3.
        dati(4) = txtf(0) + 0.1
        dati(5) = txtf(1) + 0.1
        ' The header gives the ultimate-check flags for X and Y (dati(4), dati(5)), the factors γ
        ' for X and Y (datf1(13), datf1(14)), the joint-check flags (dati(8), dati(9)) and c_no,
        ' and all of these apply to every member that follows.
        datf1(13) = txtf(2)
        datf1(Sn) = txtf(3)
        dati(8) = txtf(4) + 0.1
        dati(9) = txtf(5) + 0.1
        c_no = txtf(6) + 0.1


        import = 1
        counter = 0
        ' EOF is checked only before each member, so the export must contain exactly seven lines
        ' for every member.
        Do While EOF(2) = False

            '各部材データの呼び出し
            title = LineInput(2)
            l_str = LineInput(2)
            Call txt_to_val(l_str, txtf, mat, 4)
            For i = 0 To 4
                memb_index(i) = txtf(i) + 0.1
            Next i

            l_str = LineInput(2)
            Call txt_to_val(l_str, txtf, mat, Sn)
            ' The shape code chooses the section: below 2 is H (dati(0)=7, five dimensions, with
            ' the code kept in dati(1) as the axis), 2 is box (dati(0)=4, four dimensions), and
            ' anything else is pipe (dati(0)=5, two dimensions).
            base_type = txtf(0) + 0.1
            If base_type < 2 Then
                dati(0) = 7
                For i = 0 To 4
                    datf2(i) = txtf(i + 1)
                Next
                dati(1) = base_type
            ElseIf base_type = 2 Then
                dati(0) = 4
                For i = 0 To 3
                    datf2(i) = txtf(i + 1)
                Next
            Else
                dati(0) = 5
                For i = 0 To 1
                    datf2(i) = txtf(i + 1)
                Next
            End If

            ' dati(2) indexes the steel tables in set_mn and get_steel_name, dati(3) is printed as
            ' the list number, and dati(6) and dati(7) are passed to get_q as its bn and br
            ' arguments.
            dati(2) = txtf(6) + 0.1
            dati(3) = txtf(7) + 0.1

            dati(6) = txtf(8) + 0.1
            dati(7) = txtf(9) + 0.1

            ' datf1(17) becomes the f argument of get_q; datf1(60) to datf1(63) are the factors
            ' that base_150 multiplies in pairs, 60×62 for X and 61×63 for Y.
            datf1(17) = txtf(10)
            datf1(60) = txtf(11)
            datf1(61) = txtf(12)
            datf1(62) = txtf(13)
            datf1(63) = txtf(Sn)

            l_str = LineInput(2)
            Call txt_to_val(l_str, txtf, mat, 19)
            For i = 0 To 19
                ' Each curve line holds five points of four values, so point k of a set starts at
                ' datf1(20+4k) for the first line and at datf1(40+4k) for the second.
                datf1(20 + i) = txtf(i)
            Next

            l_str = LineInput(2)
            Call txt_to_val(l_str, txtf, mat, 19)
            For i = 0 To 19
                datf1(40 + i) = txtf(i)
            Next

            l_str = LineInput(2)
            Call txt_to_val(l_str, txtf, mat, 12)

            ' The stress line is X: NL, ML, QL, NE, ME, QE, reduction, then Y: ML, QL, NE, ME, QE,
            ' reduction; the reduced moments ME' go into datf1(5) and datf1(11).
            datf1(0) = txtf(0)
            For i = 1 To 4
                datf1(i) = txtf(i)
                datf1(6 + i) = txtf(6 + i)
            Next
            datf1(6) = txtf(5)
            datf1(5) = datf1(4)
            If txtf(6) > 0.1 Then
                ' ME' = ME − 0.001·reduction·QE, clamped at 0; for example ME=50, reduction=200
                ' and QE=100 give 50 − 20 = 30.
                datf1(5) = datf1(4) - 0.001 * txtf(6) * datf1(6)
                If datf1(5) < 0 Then datf1(5) = 0
            End If

            datf1(12) = txtf(11)
            datf1(11) = datf1(10)
            If txtf(12) > 0.1 Then
                datf1(11) = datf1(10) - 0.001 * txtf(12) * datf1(12)
                If datf1(11) < 0 Then datf1(11) = 0
            End If

            ' α (datf1(15), datf1(16)) is 1.3 for material codes 0, 1 and 6, also 1.3 for code 8
            ' when the header's c_no is 1, and 1.2 in every other case.
            If dati(2) = 8 Then
                If c_no = 1 Then
                    datf1(15) = 1.3
                    datf1(16) = 1.3
                Else
                    datf1(15) = 1.2
                    datf1(16) = 1.2
                End If
            ElseIf dati(2) <= 1 Or dati(2) = 6 Then
                datf1(15) = 1.3
                datf1(16) = 1.3
            Else
                datf1(15) = 1.2
                datf1(16) = 1.2
            End If


            '最低 1 とする項目
            For i = 60 To 63
                ' The factors are raised to at least 1, so the amplified earthquake terms in
                ' base_150 are never smaller than the plain ones.
                If datf1(i) < 1 Then datf1(i) = 1
            Next

            ' counter goes up before base_170 whatever base_170 returns, so record slot n always
            ' belongs to the n-th member in the export.
            counter = counter + 1
            x = base_170(datf1, datf2, dati, resf1, title, counter)

        Loop


        FileClose(2)
        import = 0

        Return counter

    End Function

    ''' <summary>
    ''' Computes the member with base_150, then writes the title, memb_index, err_index, a shape
    ''' code and all four arrays as one record at slot n, or at slot ng_index(n) when mode is
    ''' nonzero.
    ''' </summary>
    Public Function base_170(ByVal datf1() As Single, _
                             ByVal datf2() As Single, _
                             ByVal dati() As Integer, _
                             ByVal resf1() As Single, _
                             ByVal title As String, _
                             ByVal n As Integer) As Integer

        'データファイル書き出し

        Dim i As Integer
        Dim c_no As Byte = 0
        Dim x As Integer
        Dim p As Integer
        Dim count_half As Short

        ' This has to come first because base_150 fills resf1 and err_index, and both are written
        ' below.
        x = base_150(datf1, datf2, dati, resf1)

        If x = 0 Then
            Base_170 = 0
            Exit Function
        End If

        If mode = 0 Then
            ' File positions start at 1, so record n begins at (n−1)*624+1; record 3 starts at
            ' byte 1249.
            p = (n - 1) * datsize + 1
        Else
            p = (ng_index(n) - 1) * datsize + 1
        End If
        ' title_fil receives the position p; the FilePut calls that follow give no position, so
        ' they carry on from wherever the file pointer stands after it.
        Call title_fil(title, 0, p)

        For i = 0 To 4

            '文字情報

            count_half = memb_index(i)
            FilePut(1, count_half)

        Next i

        For i = 0 To 9
            count_half = err_index(i)
            FilePut(1, count_half)
        Next

        ' The stored shape code is 1 for a box, 2 for a pipe and 0 otherwise, the same mapping as
        ' n_type_offset in base_150.
        If dati(0) = 4 Then
            count_half = 1
        ElseIf dati(0) = 5 Then
            count_half = 2
        Else
            count_half = 0
        End If
        FilePut(1, count_half)

        For i = 0 To Dn
            FilePut(1, datf1(i))
        Next
        For i = 0 To 7
            FilePut(1, datf2(i))
        Next
        For i = 0 To Sn
            count_half = dati(i)
            FilePut(1, count_half)
        Next
        For i = 0 To Rn
            FilePut(1, resf1(i))
        Next i

        ' Eight zero bytes end the record.
        For i = 1 To 8
            FilePut(1, c_no)
        Next

        Return 1

    End Function

    ''' <summary>
    ''' Reads back exactly the layout that base_170 writes, filling the caller's arrays and the
    ''' module-level memb_index and err_index.
    ''' </summary>
    Public Function base_ref(ByRef datf1() As Single, _
                             ByRef datf2() As Single, _
                             ByRef dati() As Integer, _
                             ByRef resf1() As Single, _
                             ByRef title As String, _
                             ByVal n As Integer, _
                             Optional ByVal nPrn As Integer = 0) As Integer

        'データファイル読み込み

        Dim i As Integer
        Dim count_half As Short
        Dim c_no As Byte
        Dim p As Integer

        ' Passing nPrn = 1, as base_180 does, reads slot n directly even when mode would otherwise
        ' map it through ng_index.
        If mode = 0 Or nPrn = 1 Then
            p = (n - 1) * datsize + 1
        Else
            p = (ng_index(n) - 1) * datsize + 1
        End If
        Call title_fil(title, 1, p)

        For i = 0 To 4
            FileGet(1, count_half)
            memb_index(i) = count_half
        Next i
        For i = 0 To 9
            FileGet(1, count_half)
            err_index(i) = count_half
        Next
        ' The shape code is read only to move past it; dati(0) still carries the shape.
        FileGet(1, count_half)

        For i = 0 To Dn
            FileGet(1, datf1(i))
        Next
        For i = 0 To 7
            FileGet(1, datf2(i))
        Next
        For i = 0 To Sn
            FileGet(1, count_half)
            dati(i) = count_half
        Next
        For i = 0 To Rn
            FileGet(1, resf1(i))
        Next i

        ' The eight padding bytes are skipped in the same way.
        For i = 1 To 8
            FileGet(1, c_no)
        Next

        Return 1


    End Function

    ''' <summary>
    ''' Fills resf1 in groups of five values (N, allowable M, design M, allowable Q, design Q):
    ''' groups 0–3 are the short-term X+, X−, Y+, Y− cases, and groups 4–7 (indices 20–39) are the
    ''' ultimate cases. It then counts failures into err_index.
    ''' </summary>
    Public Function base_150(ByRef datf1() As Single, _
                             ByRef datf2() As Single, _
                             ByRef dati() As Integer, _
                             ByRef resf1() As Single) As Integer

        Dim i, n_type_offset As Integer
        Dim base_type As Integer
        Dim mat As Integer
        Dim qd_h As Integer
        Dim qd_v As Single
        Dim anc_m(4), anc_nu(4) As Single
        Dim anc_coefficent As Single

        ' Everything is cleared first, so a skipped ultimate direction leaves its resf1 entries at
        ' 0.
        For i = 0 To Rn : resf1(i) = 0.0 : Next

        For i = 0 To 9
            err_index(i) = 0
        Next i

        '**************************************************
        '   柱脚アンカーボルトの検定
        '**************************************************

        For i = 0 To 4 : anc_m(i) = 0 : anc_nu(i) = 0 : Next

        '回転端かどうか。
        base_type = 0
        ' For a box the axis is chosen by comparing its two sides; a pipe always uses 0; an H
        ' section uses the axis code stored in dati(1).
        If dati(0) = 4 Then
            If datf2(1) > datf2(0) + 0.1 Then base_type = 1
        ElseIf dati(0) <> 5 Then
            base_type = dati(1)
        End If

        n_type_offset = 0
        If dati(0) = 4 Then
            n_type_offset = 1
        ElseIf dati(0) = 5 Then
            n_type_offset = 2
        End If

        mat = dati(6)
        qd_h = dati(7)
        qd_v = datf1(17)

        '安全率
        anc_coefficent = datf1(60) * datf1(62)

        ' The short-term X cases add or subtract the amplified earthquake stress; with factor 1.5,
        ' NL=100 and NE=40, N is 160 for the positive case and 40 for the negative case.
        resf1(0) = datf1(0) + anc_coefficent * datf1(3)
        resf1(2) = datf1(1) + anc_coefficent * datf1(5)
        resf1(4) = datf1(2) + anc_coefficent * datf1(6)

        ' 圧縮側の保有耐力の計算
        ' 圧縮力はボルト負担、側圧は底板負担

        anc_nu(0) = datf1(20 + 2 * base_type)
        ' Point k takes its N from datf1(20+4k+2·base_type) and its M from the next slot, so
        ' base_type 0 reads the first pair of each point and 1 reads the second; anc_m(0) and
        ' anc_m(4) stay 0.
        anc_nu(1) = datf1(24 + 2 * base_type)
        anc_nu(2) = datf1(28 + 2 * base_type)
        anc_nu(3) = datf1(32 + 2 * base_type)
        anc_nu(4) = datf1(36 + 2 * base_type)

        anc_m(1) = datf1(25 + 2 * base_type)
        anc_m(2) = datf1(29 + 2 * base_type)
        anc_m(3) = datf1(33 + 2 * base_type)

        ' The allowable moment is read off the N–M curve at the case's axial force.
        resf1(1) = get_m(anc_nu, anc_m, 4, resf1(0))

        ' datf1(36), the last N point of the first pair, serves as the axial capacity nu when
        ' working out the shear capacity.
        resf1(3) = get_q(datf1(36), resf1(0), mat, qd_h, qd_v, 0)

        resf1(5) = datf1(0) - anc_coefficent * datf1(3)
        resf1(7) = datf1(1) + anc_coefficent * datf1(5)
        resf1(9) = datf1(2) + anc_coefficent * datf1(6)

        resf1(6) = get_m(anc_nu, anc_m, 4, resf1(5))

        resf1(8) = get_q(datf1(36), resf1(5), mat, qd_h, qd_v, 0)

        ' 引張側の保有耐力の計算
        ' 引張力はボルト負担

        anc_coefficent = datf1(61) * datf1(63)

        ' The Y-direction short-term cases use factors 61×63 and Y stresses, and read the opposite
        ' pair of curve values from the X cases (22−2·base_type).
        resf1(10) = datf1(0) + anc_coefficent * datf1(9)
        resf1(12) = datf1(7) + anc_coefficent * datf1(11)
        resf1(Sn) = datf1(8) + anc_coefficent * datf1(12)

        anc_nu(0) = datf1(22 - 2 * base_type)
        anc_nu(1) = datf1(26 - 2 * base_type)
        anc_nu(2) = datf1(30 - 2 * base_type)
        anc_nu(3) = datf1(34 - 2 * base_type)
        anc_nu(4) = datf1(38 - 2 * base_type)

        anc_m(1) = datf1(27 - 2 * base_type)
        anc_m(2) = datf1(31 - 2 * base_type)
        anc_m(3) = datf1(35 - 2 * base_type)

        resf1(11) = get_m(anc_nu, anc_m, 4, resf1(10))

        resf1(13) = get_q(datf1(36), resf1(10), mat, qd_h, qd_v, 0)

        resf1(15) = datf1(0) - anc_coefficent * datf1(9)
        resf1(17) = datf1(7) + anc_coefficent * datf1(11)
        resf1(19) = datf1(8) + anc_coefficent * datf1(12)

        resf1(16) = get_m(anc_nu, anc_m, 4, resf1(15))

        resf1(18) = get_q(datf1(36), resf1(15), mat, qd_h, qd_v, 0)

        ' 仮引張時の(N-M)関係式用係数の設定 2002.05.01

        set_mn(n_type_offset, base_type, datf2, dati(2), anc_m, anc_nu)

        '******************************
        '   Ｍu:引張時の曲げ保有耐力
        '******************************

        resf1(20) = datf1(0) + datf1(13) * datf1(3)
        ' The ultimate cases amplify the earthquake stress by γ instead of the short-term factors.
        resf1(22) = datf1(1) + datf1(13) * datf1(5)
        resf1(24) = datf1(2) + datf1(13) * datf1(6)

        ' These are the negative X ultimate case; the curve used from here on is the one set_mn
        ' built from the column section.
        resf1(25) = datf1(0) - datf1(13) * datf1(3)
        resf1(27) = datf1(1) + datf1(13) * datf1(5)
        resf1(29) = datf1(2) + datf1(13) * datf1(6)

        'get_m関数のためにベースタイプデータ転送
        resf1(40) = anc_m(1)
        ' These save the plateau moment, the full axial capacity and the plateau's end point of
        ' the curve set_mn just built.
        resf1(41) = anc_nu(4)
        resf1(42) = anc_nu(3)

        ' resf1(46) and (49) hold the column's own moment capacity Mp at the ultimate axial
        ' forces, and α times each is stored next to it.
        resf1(46) = get_m(anc_nu, anc_m, 4, resf1(20))
        resf1(49) = get_m(anc_nu, anc_m, 4, resf1(25))


        resf1(47) = datf1(15) * resf1(46)           '押し抜きせん断
        resf1(50) = datf1(15) * resf1(49)           '押し抜きせん断

        ' Only when the X ultimate check is on does this reload the second curve set from
        ' datf1(40..59), giving Mu and Qu; otherwise resf1(21), (23), (26) and (28) stay 0.
        If dati(4) > 0 Then
            anc_nu(0) = datf1(40 + 2 * base_type)
            anc_nu(1) = datf1(44 + 2 * base_type)
            anc_nu(2) = datf1(48 + 2 * base_type)
            anc_nu(3) = datf1(52 + 2 * base_type)
            anc_nu(4) = datf1(56 + 2 * base_type)

            anc_m(1) = datf1(45 + 2 * base_type)
            anc_m(2) = datf1(49 + 2 * base_type)
            anc_m(3) = datf1(53 + 2 * base_type)

            resf1(21) = get_m(anc_nu, anc_m, 4, resf1(20))

            resf1(23) = get_q(datf1(56), resf1(20), mat, qd_h, qd_v, 1)

            ' A copy of Mu is kept in slot 48 (and in slot 51 for the negative case) beside α·Mp
            ' for the joint check.
            resf1(48) = resf1(21)     'アンカーフレームの+なしの耐力

            resf1(26) = get_m(anc_nu, anc_m, 4, resf1(25))

            resf1(28) = get_q(datf1(56), resf1(25), mat, qd_h, qd_v, 1)

            resf1(51) = resf1(26)  'アンカーフレームの-なしの耐力

        End If

        '******************************
        '   Ｍd:圧縮時の曲げ保有耐力
        '******************************

        'ベースパネルの場合の対応(2008.4.13-START)
        If base_type = 0 Then
            ' The Y ultimate curve is built about the other axis: dir 0 becomes 1 and 1 becomes 0.
            i = 1
        Else
            i = 0
        End If

        set_mn(n_type_offset, i, datf2, dati(2), anc_m, anc_nu)
        'ベースパネルの場合の対応(2008.4.13-E N D )


        resf1(30) = datf1(0) + datf1(Sn) * datf1(9)
        ' The Y ultimate cases use γ from datf1(14) and the Y earthquake stresses.
        resf1(32) = datf1(7) + datf1(Sn) * datf1(11)
        resf1(34) = datf1(8) + datf1(Sn) * datf1(12)

        resf1(MAX_DATF) = datf1(0) - datf1(Sn) * datf1(9)
        resf1(37) = datf1(7) + datf1(Sn) * datf1(11)
        resf1(39) = datf1(8) + datf1(Sn) * datf1(12)

        'get_m関数のためにベースタイプデータ転送
        resf1(MAX_RESF) = anc_m(1)
        ' These are the same three curve values as resf1(40..42), taken from the second set_mn
        ' curve.
        resf1(44) = anc_nu(4)
        resf1(45) = anc_nu(3)

        ' Mp for Y (slots 52 and 55) and α·Mp (slots 53 and 56) follow the X layout shifted by 6.
        resf1(52) = get_m(anc_nu, anc_m, 4, resf1(30))
        resf1(55) = get_m(anc_nu, anc_m, 4, resf1(MAX_DATF))


        resf1(53) = datf1(16) * resf1(52)           '押し抜きせん断
        resf1(56) = datf1(16) * resf1(55)           '押し抜きせん断

        ' The Y ultimate check mirrors X but reads the opposite pair of the second curve set.
        If dati(5) > 0 Then

            anc_nu(0) = datf1(42 - 2 * base_type)
            anc_nu(1) = datf1(46 - 2 * base_type)
            anc_nu(2) = datf1(50 - 2 * base_type)
            anc_nu(3) = datf1(54 - 2 * base_type)
            anc_nu(4) = datf1(58 - 2 * base_type)

            anc_m(1) = datf1(47 - 2 * base_type)
            anc_m(2) = datf1(51 - 2 * base_type)
            anc_m(3) = datf1(55 - 2 * base_type)

            resf1(31) = get_m(anc_nu, anc_m, 4, resf1(30))

            resf1(33) = get_q(datf1(56), resf1(30), mat, qd_h, qd_v, 1)

            resf1(54) = resf1(31)     'アンカーフレームの+なしの耐力

            resf1(36) = get_m(anc_nu, anc_m, 4, resf1(MAX_DATF))

            resf1(38) = get_q(datf1(56), resf1(MAX_DATF), mat, qd_h, qd_v, 1)

            resf1(57) = resf1(36)  'アンカーフレームの-なしの耐力

        End If

        ' err_index(0) counts short-term cases where the allowable moment is below the design
        ' moment, and err_index(1) counts the same for shear.
        For i = 0 To 3
            If resf1(5 * i + 1) < resf1(5 * i + 2) Then
                err_index(0) = err_index(0) + 1
            End If
            If resf1(5 * i + 3) < resf1(5 * i + 4) Then
                err_index(1) = err_index(1) + 1
            End If
        Next i

        ' err_index(2) and err_index(3) add up moment and shear failures of the ultimate cases,
        ' for X and Y together.
        If dati(4) > 0 Then
            For i = 0 To 1
                If resf1(5 * i + 21) < resf1(5 * i + 22) Then
                    err_index(2) = err_index(2) + 1
                End If
                If resf1(5 * i + 23) < resf1(5 * i + 24) Then
                    err_index(3) = err_index(3) + 1
                End If
            Next
        End If

        If dati(5) > 0 Then
            For i = 0 To 1
                If resf1(5 * i + 31) < resf1(5 * i + 32) Then
                    err_index(2) = err_index(2) + 1
                End If
                If resf1(5 * i + 33) < resf1(5 * i + 34) Then
                    err_index(3) = err_index(3) + 1
                End If
            Next
        End If

        ' err_index(4) counts joint failures where Mu < α·Mp, together with the ultimate shear
        ' failures again, for each direction whose flag is set.
        If dati(8) > 0 Then
            For i = 0 To 1
                If resf1(3 * i + 48) < resf1(3 * i + 47) Then
                    err_index(4) = err_index(4) + 1
                End If
                If resf1(5 * i + 23) < resf1(5 * i + 24) Then
                    err_index(4) = err_index(4) + 1
                End If
            Next
        End If

        If dati(9) > 0 Then
            For i = 0 To 1
                If resf1(3 * i + 54) < resf1(3 * i + 53) Then
                    err_index(4) = err_index(4) + 1
                End If
                If resf1(5 * i + 33) < resf1(5 * i + 34) Then
                    err_index(4) = err_index(4) + 1
                End If
            Next
        End If

        Return 1

    End Function

    ''' <summary>
    ''' Walks the points in order and interpolates within the first segment whose upper N is above
    ''' nd; the points must rise in N. For N = −100, −20, 0, 20, 100 with M = 0, 10, 10, 10, 0,
    ''' nd=60 gives 10 + (0−10)·40/80 = 5.
    ''' </summary>
    Private Function get_m(ByVal n_val() As Single, _
                           ByVal m_val() As Single, _
                           ByVal max_point As Integer, _
                           ByVal nd As Single) As Single
        '***************************************************************
        '  データ点数 max_point の軸力-曲げモーメント関係曲線上で
        '  軸力= nd に対する曲げモーメント値を線形補間によって求める
        '***************************************************************
        Dim i As Integer
        Dim nd1, nd2, md1, md2, m_dat As Single

        get_m = 0.0
        ' If nd lies outside the curve, the result is 0; so is nd exactly equal to the last point,
        ' because no n_val is ever greater than it.
        If nd < n_val(0) Or nd > n_val(max_point) Then Exit Function

        For i = 1 To max_point
            If nd < n_val(i) Then
                nd1 = n_val(i - 1)
                nd2 = n_val(i)
                md1 = m_val(i - 1)
                md2 = m_val(i)
                ' If a segment is narrower than 0.1 in N, the moment is left at 0 instead of
                ' dividing by a near-zero width.
                If nd2 - nd1 < 0.1 Then Exit For
                m_dat = md1 + (md2 - md1) * (nd - nd1) / (nd2 - nd1)
                Exit For
            End If
        Next i

        get_m = m_dat

    End Function

    ''' <summary>
    ''' Returns the larger of a friction-like term (angle·N) and a bolt-shear term, where the bolt
    ''' shear is reduced as the axial force uses up the bolts' capacity NA.
    ''' </summary>
    Private Function get_q(ByVal nu As Single, _
                           ByVal nd As Single, _
                           ByVal bn As Integer, _
                           ByVal br As Integer, _
                           ByVal f As Single, _
                           ByVal stat As Integer) As Single

        Dim y, x, dy As Single
        Dim qda, qd As Single
        Dim NA As Single
        Dim sin As Single
        Dim angle As Single

        ' NA = bn·(π·br²/4)·f/2, scaled by 0.001; stat 0 (short-term) then takes 80% of it and
        ' uses the angle 0.4 instead of 0.5.
        NA = bn * (3.14159 * br * br / 4) * f / 2 '(kg)
        NA = 0.001 * NA
        angle = 0.5

        If stat = 0 Then
            NA = 0.8 * NA
            angle = 0.4
        End If

        qda = NA / 1.73205

        x = 0
        y = 0
        ' Worked case with stat 1, NA=10, nu=50 and nd=20: x = 0.5·30 = 15 (the cap is 20), dy =
        ' 20 capped at 10, so the root is 0 and y = 10/√3 ≈ 5.77, which makes qd 15.
        If nd > nu - NA Then
            x = angle * nd
            y = 2 * qda
        Else
            If nd > -NA Then
                x = angle * (nd + NA)
                If x > angle * (nu - NA) Then x = angle * (nu - NA)
                dy = nu - NA - nd
                If dy > NA Then dy = NA
                sin = dy / NA
                sin = Math.Sqrt(1 - sin * sin)
                y = qda * (1 + sin)
            Else
                dy = -NA - nd
                sin = dy / NA
                sin = Math.Sqrt(1 - sin * sin)
                y = qda * (1 + sin)
            End If
        End If

        If x > y Then
            qd = x
        Else
            qd = y
        End If

        get_q = qd

    End Function

    ''' <summary>
    ''' Builds a symmetric trapezoidal N–M curve for the column section: N runs −nu, −n3, 0, n3, nu,
    ''' and M is 0 at both ends with a flat plateau of 0.01·ft·Z in between.
    ''' </summary>
    Private Sub set_mn(ByVal shape As Integer, _
                       ByVal dir As Integer, _
                       ByVal datf() As Single, _
                       ByVal mat As Integer, _
                       ByRef m() As Single, _
                       ByRef n() As Single)

        '柱脚取合い部材 (公式には単位変換が行われているため)
        '　係数は 0.01 を乗じる

        Dim i As Integer
        Dim ax, ay As Single
        Dim p, ix, q, b, t, d As Single
        Dim hb, base_i As Single
        Dim ft As Single
        Dim nu As Single

        ' ft is ten times the steel table value for the material, so the section capacities come
        ' out with the unit change.
        ft = 10 * stl_f(mat)

        ' The middle point always sits at N=0, and the two ends always carry zero moment.
        n(2) = 0 '軸力無し
        m(0) = 0
        m(4) = 0
        q = 0

        ' Dimensions arrive in mm and are multiplied by 0.1 to get cm; for an H section hb is the
        ' depth between the flanges.
        If shape = 0 Then
            '力の単位は (kg), 断面長さ単位は (cm) として計算
            d = 0.1 * datf(0) '(cm)
            b = 0.1 * datf(1) '(cm)
            t = 0.1 * datf(2) '(cm)
            ax = 0.1 * datf(3) '(cm)
            ay = 0.1 * datf(4) '(cm)
            hb = d - 2 * ax

            ' 断面係数ZP
            If dir = 0 Then
                ' X方向
                ix = b * ax * (d - ax) + hb * hb * t / 4 + 0.4292 * ay * ay * (hb - 0.4467 * ay)
                p = 2 * b * ax + t * hb
                nu = p * ft
                base_i = t * hb
                n(4) = nu
                ' The X axis takes half of the web's share of the full axial capacity as the
                ' plateau end, while the Y axis takes the whole share.
                n(3) = nu * base_i / (2 * p)
                q = ft * ix
            Else
                ' Y方向
                ix = b * b * ax / 2 + hb * t * t + 0.4292 * ay * ay * (t + 0.4467 * ay)
                p = 2 * b * ax + t * hb
                nu = p * ft
                base_i = t * hb
                n(4) = nu
                n(3) = nu * base_i / p
                q = ft * ix
            End If
        ElseIf shape = 1 Then
            'ボックス断面
            b = 0.1 * datf(0) '(cm)
            t = 0.1 * datf(1) '(cm)
            If Math.Abs(datf(0) - datf(1)) >= 0.1 Then
                If dir = 0 Then
                    If datf(0) < datf(1) Then
                        b = 0.1 * datf(1)
                        t = 0.1 * datf(0)
                    End If
                Else
                    If datf(0) > datf(1) Then
                        b = 0.1 * datf(1)
                        t = 0.1 * datf(0)
                    End If
                End If
            End If

            ax = 0.1 * datf(2) '(cm)
            ay = 0.1 * datf(2) '(cm)
            d = 0.1 * datf(3) '(cm)
            hb = b - 2 * ax

            ' The modulus is the outer solid minus the inner solid, each reduced by the corner
            ' term when the corner size is over 0.1 mm.
            ix = t * b * b / 4
            base_i = (t - 2 * ax) * hb * hb / 4
            If d > 0.1 Then
                ix = ix - 0.4292 * d * d * (b - 0.4467 * d)
                base_i = base_i - 0.4292 * (d - ay) * (d - ay) * (hb - 0.4467 * (d - ay))
            End If
            ix = ix - base_i

            p = 2 * t * ay + 2 * ax * hb
            nu = p * ft
            hb = 2 * ax * hb
            base_i = hb
            n(4) = nu
            ' hb was reassigned to 2·ax·hb just above, so the plateau end is nu times that area
            ' over twice the total area.
            n(3) = nu * base_i / (2 * p)
            q = ft * ix
        Else
            '円形鋼管
            d = 0.1 * datf(0) '(cm)
            t = 0.1 * datf(1) '(cm)
            ' For a pipe, ax is the mean radius; with d=200 mm and t=10 mm, ax=9.5 cm and the area
            ' is 6.283·9.5·1 ≈ 59.7 cm².
            ax = (d - t) / 2
            p = 1 + t / (2 * ax)
            ay = 1 - t / (2 * ax)
            ix = 1.3333 * ax * ax * ax * (p * p * p - ay * ay * ay)
            Dim aaa As Single
            aaa = 6.283 * ax * t
            nu = aaa * ft
            n(4) = nu
            ' For a pipe the plateau ends at a fixed 20% of the full axial capacity.
            n(3) = 0.2 * nu
            q = ft * ix
        End If

        ' The negative half mirrors the positive half.
        n(0) = -n(4)
        n(1) = -n(3)

        ' All three inner points take the same moment, which is what makes the curve flat between
        ' −n3 and n3.
        For i = 1 To 3
            m(i) = 0.01 * q
        Next i

    End Sub

    ''' <summary>
    ''' Prints records from pr_data_count onward until a page fills, and returns the next record
    ''' number to print, or 0 when there are no more. With pr_yn=2, pr_xn=2 and a start at 1,
    ''' records 1–2 fill column 0, records 3–4 fill column 1, and the call returns 5.
    ''' </summary>
    Public Function base_180(ByVal g As Graphics) As Integer

        Dim datf1(Dn), datf2(7) As Single
        Dim dati(Sn) As Integer
        Dim resf1(Rn) As Single
        Dim x_index, i, page, page_eject, page_count As Integer
        Dim title As String = ""

        page_count = pr_page_count
        page = pr_data_count

        cur_x = origin_x
        cur_y = origin_y
        pr_page(g, page_count)

        x_index = 0
        page_eject = 0

        ' Records are read by their direct slot (nPrn=1), whatever mode is.
        For i = page To counter
            If base_ref(datf1, datf2, dati, resf1, title, i, 1) > 0 Then
                Call Base_181(g, datf1, datf2, dati, resf1, title)
                page_eject = page_eject + 1
                ' When a column is full and records remain, the page ends if there is only one
                ' column or the second column is already in use; otherwise printing moves to
                ' column 1.
                If i < counter And page_eject = pr_yn Then
                    page_eject = 0
                    If pr_xn = 1 Or x_index = 1 Then
                        Return i + 1
                    Else
                        '列を変える
                        x_index = 1
                    End If

                End If
                pr_set_info(x_index, page_eject)
            Else
                Return 0
            End If
        Next i
        Return 0
    End Function

    ''' <summary>
    ''' Draws one record as a block of rows: the title and section, the X and Y stresses, four
    ''' short-term rows, one or two ultimate rows for each direction, and two joint rows. The
    ''' tallest block uses rows 0–18, which is 19 rows and matches the (pr_yw−1)-line box drawn at
    ''' the end.
    ''' </summary>
    Private Sub Base_181(ByVal g As Graphics, _
                            ByVal datf1() As Single, _
                            ByVal datf2() As Single, _
                            ByVal dati() As Integer, _
                            ByVal resf1() As Single, _
                            ByVal title As String)

        Dim i, j, x_index As Integer
        Dim data_txt(12) As String
        Dim print_txt, sss As String

        Dim spc As String
        Dim f As Font = New System.Drawing.Font(pr_font_name, pr_font_size1)
        Dim bas_type As Integer
        Dim a As Integer

        Call pr_print1(g, f, 0, 2, title)

        ' The box and pipe codes 4 and 5 are moved to 13 and 14 so that every H code stays below
        ' 13.
        Select Case dati(0)
            Case 4
                bas_type = 13
            Case 5
                bas_type = 14
            Case Else
                bas_type = dati(0)
        End Select

        data_txt(0) = "柱断面 : "
        If bas_type = 13 Then
            data_txt(0) = data_txt(0) & shape_box(datf2)
        ElseIf bas_type = 14 Then
            data_txt(0) = data_txt(0) & shape_pipe(datf2)
        Else
            data_txt(0) = data_txt(0) & shape_h(datf2)
        End If

        data_txt(0) = data_txt(0) & " " & get_steel_name(dati(0), dati(2))

        If bas_type < 13 Then
            If dati(1) = 0 Then
                data_txt(0) = data_txt(0) & " (強軸方向 X)"
            Else
                data_txt(0) = data_txt(0) & " (強軸方向 Y)"
            End If
        End If
        data_txt(1) = ", 露出柱脚リスト番号 : " & dati(3)
        Call pr_print1(g, f, 1, 2, data_txt(0) & data_txt(1))

        ' Axial forces (indices 0, 3 and 9) are formatted with num_out_60, and the other values
        ' with num_out_50.
        For i = 0 To 12
            If i = 0 Or i = 3 Or i = 9 Then
                Call num_out_60(datf1(i), sss)
            Else
                Call num_out_50(datf1(i), sss)
            End If
            data_txt(i) = sss
        Next

        print_txt = "NL =" & data_txt(0) & ", ML =" & data_txt(1) & ", QL =" & data_txt(2)
        Call pr_print3(g, f, 2, 2, "X方向の応力", 15, "常時", 24, print_txt)
        print_txt = "NE =" & data_txt(3) & ", ME =" & data_txt(4) & ", QE =" & data_txt(6) & ", ME' =" & data_txt(5)
        print_txt = print_txt & " ( 応力割増率 " & Format(datf1(60) * datf1(62), "#0.00") & " )"
        Call pr_print2(g, f, 3, 15, "地震時", 24, print_txt)

        print_txt = "NL =" & data_txt(0) & ", ML =" & data_txt(7) & ", QL =" & data_txt(8)
        Call pr_print3(g, f, 4, 2, "Y方向の応力", 15, "常時", 24, print_txt)
        print_txt = "NE =" & data_txt(9) & ", ME =" & data_txt(10) & ", QE =" & data_txt(12) & ", ME' =" & data_txt(11)
        print_txt = print_txt & " ( 応力割増率 " & Format(datf1(61) * datf1(63), "#0.00") & " )"
        Call pr_print2(g, f, 5, 15, "地震時", 24, print_txt)

        Call pr_print1(g, f, 6, 2, "短期の検定")

        For i = 0 To 3
            Select Case i
                Case 0
                    print_txt = "X方向正荷重"
                Case 1
                    print_txt = "X方向負荷重"
                Case 2
                    print_txt = "Y方向正荷重"
                Case 3
                    print_txt = "Y方向負荷重"
            End Select

            Call pr_print1(g, f, 7 + i, 4, print_txt)

            For j = 0 To 4
                If j = 0 Then
                    Call num_out_60(resf1(5 * i + j), sss)
                Else
                    Call num_out_50(resf1(5 * i + j), sss)
                End If
                data_txt(j) = sss
            Next
            print_txt = "NS =" & data_txt(0)
            print_txt = print_txt & ", Ma =" & data_txt(1)
            ' The symbol shows ">" only when capacity exceeds demand; a tie prints "<".
            If resf1(5 * i + 1) > resf1(5 * i + 2) Then
                print_txt = print_txt & " > "
            Else
                print_txt = print_txt & " < "
            End If

            print_txt = print_txt & "MS =" & data_txt(2) & ", Qa =" & data_txt(3)

            If resf1(5 * i + 3) > resf1(5 * i + 4) Then
                print_txt = print_txt & " > "
            Else
                print_txt = print_txt & " < "
            End If

            print_txt = print_txt & "QS =" & data_txt(4)

            Call pr_print1(g, f, 7 + i, 17, print_txt)
        Next

        Call pr_print1(g, f, 11, 2, "終局時の検定")
        x_index = 11

        For i = 0 To 1
            If i = 0 Then
                spc = "X方向"
            Else
                spc = "Y方向"
            End If

            ' A direction whose ultimate flag is off takes one row; otherwise it takes two rows,
            ' for the positive and the negative case.
            If dati(4 + i) = 0 Then
                print_txt = spc & " : 行わない"
                x_index = x_index + 1
                Call pr_print1(g, f, x_index, 4, print_txt)

            Else
                For j = 0 To 1
                    If j = 0 Then
                        print_txt = spc & "正荷重"
                    Else
                        print_txt = spc & "負荷重"
                    End If

                    x_index = x_index + 1
                    Call pr_print1(g, f, x_index, 4, print_txt)

                    For a = 0 To 4
                        If a = 0 Then
                            Call num_out_60(resf1(20 + 10 * i + 5 * j + a), sss)
                        Else
                            Call num_out_50(resf1(20 + 10 * i + 5 * j + a), sss)
                        End If
                        data_txt(a) = sss
                    Next
                    print_txt = "Nd =" & data_txt(0)
                    print_txt = print_txt & ", Mu =" & data_txt(1)
                    If resf1(20 + 10 * i + 5 * j + 1) > resf1(20 + 10 * i + 5 * j + 2) Then
                        print_txt = print_txt & " > "
                    Else
                        print_txt = print_txt & " < "
                    End If

                    print_txt = print_txt & "Md =" & data_txt(2) & ", Qu =" & data_txt(3)

                    If resf1(20 + 10 * i + 5 * j + 3) > resf1(20 + 10 * i + 5 * j + 4) Then
                        print_txt = print_txt & " > "
                    Else
                        print_txt = print_txt & " < "
                    End If

                    print_txt = print_txt & "Qd =" & data_txt(4)
                    print_txt = print_txt & " ( γ = " & Format(datf1(13 + i), "##0.00") & " )"
                    Call pr_print1(g, f, x_index, 17, print_txt)
                Next
            End If
        Next

        x_index = x_index + 1
        Call pr_print1(g, f, x_index, 2, "保有耐力接合部の判定")

        For i = 0 To 1
            If i = 0 Then
                spc = "X方向"
            Else
                spc = "Y方向"
            End If

            x_index = x_index + 1
            If dati(8 + i) = 0 Then
                print_txt = spc & " : 行わない"
                Call pr_print1(g, f, x_index, 4, print_txt)
            Else
                Call pr_print1(g, f, x_index, 4, spc)
                j = 0
                ' The negative case is printed instead when both α·Mp values exceed 0.1 and its
                ' Mu/(α·Mp) ratio is lower, so the less favourable side is shown.
                If resf1(47 + 6 * i) > 0.1 And resf1(50 + 6 * i) > 0.1 Then
                    If resf1(51 + 6 * i) / resf1(50 + 6 * i) < resf1(48 + 6 * i) / resf1(47 + 6 * i) Then
                        j = 1
                    End If
                End If
                Call num_out_50(resf1(48 + 6 * i + 3 * j), data_txt(0))
                Call num_out_50(resf1(47 + 6 * i + 3 * j), data_txt(1))
                Call num_out_50(resf1(46 + 6 * i + 3 * j), data_txt(2))
                print_txt = "Mu =" & data_txt(0)
                If resf1(47 + 6 * i + 3 * j) < resf1(48 + 6 * i + 3 * j) Then
                    print_txt = print_txt & " > "
                Else
                    print_txt = print_txt & " < "
                End If
                print_txt = print_txt & "α･Mp =" & data_txt(1)
                print_txt = print_txt & " ( α = " & Format(datf1(15 + i), "##0.00")
                print_txt = print_txt & ", Mp =" & data_txt(2) & " )"

                Call pr_print1(g, f, x_index, 11, print_txt)
            End If
        Next

        ' The outline is pr_xw characters wide and pr_yw−1 lines tall, starting one line down.
        Call pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        f.Dispose()

    End Sub

    ''' <summary>
    ''' Increments k in place and returns the new value.
    ''' </summary>
    Private Function pp(ByRef k As Single) As Single
        k = k + 1
        pp = k
    End Function

    ''' <summary>
    ''' Uses the material's table name, but for a box or pipe with material 0 or 2 substitutes the
    ''' section-specific grade, and wraps the result in parentheses.
    ''' </summary>
    Public Function get_steel_name(ByVal shape As Integer, ByVal mat As Integer) As String

        'shape:柱断面形状
        '0-3:H形鋼
        '4:STKR　ボックスコラム
        '5:STK   鋼管コラム

        Dim st As String
        st = stl_c(mat)

        If shape = 4 Then
            If mat = 0 Then
                st = "STKR400"
            ElseIf mat = 2 Then
                st = "STKR490"
            End If
        ElseIf shape = 5 Then
            If mat = 0 Then
                st = "STK400"
            ElseIf mat = 2 Then
                st = "STK490"
            End If
        End If

        get_steel_name = "(" & st & ")"

    End Function

End Module
