' Shared helpers and global state for a reinforced-concrete design program: allowable-stress
' formulas that read BeamRC, unit conversion switched by unit_si and unit_conv, fixed-width
' number-to-text formatters, backslash-terminated text fields on file number 1, space or comma
' parsing into Single arrays, modal error messages, and printing primitives. set_env must run
' first: it loads registry values, turns the command line into calc_stat and fills bar_si, which
' set_bar_ft1 later copies. Printing starts with pr_init, which measures the font and computes the
' origin and rows per page from pr_yw. pr_set_info then moves the cur_x/cur_y cursor, and the
' pr_print, pr_box and pr_line calls draw relative to it.
Imports System.IO
Imports Microsoft.Win32

Module ModRC
    Public Const MAX_ERR_INDEX As Integer = 9

    ''' <summary>
    ''' Field widths for title_fil and title_fil_w include the NAME_END terminator, so a 22-position
    ''' title field holds at most 21 characters of text before the terminator position.
    ''' </summary>
    Public Const TITLE_LEN As Integer = 22
    Public Const TITLE_LEN_W As Integer = 32
    ''' <summary>
    ''' name_fil reads NAME_LEN - 1 = 4 characters of text and puts the terminator in the fifth
    ''' position.
    ''' </summary>
    Public Const NAME_LEN As Integer = 5
    ''' <summary>
    ''' Backslash written after each stored name or title; on reading, the text is cut at its first
    ''' occurrence so the padding is dropped.
    ''' </summary>
    Public Const NAME_END As String = "\"
    ''' <summary>
    ''' t_to_kn and kn_to_t choose between these two factors by unit_conv: 0 selects 9.80665 and any
    ''' other value the rounded factor 10.
    ''' </summary>
    Public Const CONV_SI As Single = 9.80665!
    Public Const CONV_SI10 As Single = 10.0!
    ''' <summary>
    ''' Serves three roles below: the loop upper bound in get_kei_mat (11 characters, 0 to 10), the
    ''' scale factor for every bar_si entry in set_env, and the threshold of 10 for padding in
    ''' num_out_30.
    ''' </summary>
    Public Const MAX_BAR_LIST As Integer = 10

    ''' <summary>
    ''' set_env opens the first key when flag_wrc is 0 and the second otherwise, both under the
    ''' current user's registry hive.
    ''' </summary>
    Public Const KEY_IMPORT As String = "Software\Structure\BuildingEditor5.2\Import"
    Public Const KEY_IMPORT_W As String = "Software\Structure\BuildingEditorW1.1\Import"
    Public Const REG_IMPORT As String = "Import"
    Public Const REG_EXPORT As String = "Export"
    Public Const REG_WORK As String = "Work"
    Public Const REG_TEMP As String = "Temp"
    Public Const REG_COUNT As String = "Count"
    Public Const REG_UNIT As String = "Unit"
    ''' <summary>
    ''' BarName and BarMat are prefixes; set_env appends the list index, and for BarMat also a
    ''' column index, to form value names such as BarName1 or BarMat12.
    ''' </summary>
    Public Const REG_BAR_NAME As String = "BarName"
    Public Const REG_BAR_USE As String = "BarUse"
    Public Const REG_BAR_MAT As String = "BarMat"
    Public Const REG_OPT1 As String = "Opt1"
    Public Const REG_OPT2 As String = "Opt2"
    Public Const REG_OPT3 As String = "Opt3"
    Public Const REG_SNOW As String = "Snow"
    Public Const REG_DELTA As String = "Delta"
    Public Const REG_BAR_MARU1 As String = "BarR1"
    Public Const REG_BAR_MARU2 As String = "BarR2"
    Public Const REG_BAR_MARU3 As String = "BarR3"
    Public Const REG_BAR_MARU4 As String = "BarR4"
    Public Const REG_BAR_MARU5 As String = "BarR5"
    Public Const REG_BAR_MARU6 As String = "BarR6"

    ' 印刷用定数・外部変数
    Public pr_page_num As Integer = 1       ' 印刷ﾍﾟｰｼﾞ数開始値
    Public pr_page_print As Integer = 1     ' ﾍﾟｰｼﾞ印字（0:印刷しない,1:印刷する）
    Public pr_font_size1 As Integer = 9     ' 印刷文字ｻｲｽﾞ
    Public pr_font_size2 As Integer = 9     ' 印刷文字ｻｲｽﾞ
    Public pr_font_name As String = "ＭＳ 明朝"    ' 印刷文字ﾌｫﾝﾄ
    ''' <summary>
    ''' pr_print0, pr_box and pr_line multiply raw coordinates by these factors; pr_print1 does not,
    ''' because it positions in character and line units.
    ''' </summary>
    Public pr_scale_x As Single = 1         ' 印刷座標倍率
    Public pr_scale_y As Single = 1         ' 印刷座標倍率
    Public pr_xw As Integer       ' ﾍﾟｰｼﾞ当たりｾｸｼｮﾝ数
    ''' <summary>
    ''' Number of lines in one printed block; pr_init divides by it and pr_set_info advances cur_y
    ''' by that many lines, so it must be non-zero before pr_init runs.
    ''' </summary>
    Public pr_yw As Integer       ' ﾍﾟｰｼﾞ当たりｾｸｼｮﾝ数
    ''' <summary>
    ''' Set by pr_init: chry is the font line height on the print Graphics and chrx is half of it,
    ''' used as the column unit in pr_print1 and pr_page.
    ''' </summary>
    Public chrx As Single         ' 文字寸法（X方向）
    Public chry As Single         ' 文字寸法（Y方向）
    ''' <summary>
    ''' Selects where pr_page puts the number: 0 top right, 1 bottom right, 2 top centre, any other
    ''' value bottom centre; pr_init resets it to 0.
    ''' </summary>
    Public pr_page_pos As Integer          ' ﾍﾟｰｼﾞ印字位置
    Public pr_caption As String   ' ﾀｲﾄﾙ
    Public origin_left As Single
    Public origin_top As Single
    Public origin_height As Single
    Public origin_width As Single
    Public line_h As Single        ' 行間隔
    ''' <summary>
    ''' origin_x/origin_y is the top-left of the printable area after the margins; cur_x/cur_y is
    ''' the current block origin that every draw call offsets from.
    ''' </summary>
    Public origin_x As Single
    Public origin_y As Single
    Public section_x As Single
    Public cur_x As Single
    Public cur_y As Single
    Public pr_xn As Integer       ' X方向のページ数
    Public pr_yn As Integer       ' Y方向のページ数
    Public pr_caption_style As Integer     ' ﾀｲﾄﾙの年号スタイル(0:西暦 1:和暦 W1.1
    ''' <summary>
    ''' Multiplies millimetres into drawing units, so the 15 mm margins in pr_init become 15 × 3.937
    ''' = 59.055 units.
    ''' </summary>
    Public Const MM_TO_INCH As Single = 3.937!
    Public pr_line_width As Single        ' 最小罫線幅
    Public pr_page_count As Integer      ' ページ数
    Public pr_data_count As Integer      ' データ数

    ' プレビュー用定数・外部変数
    Public prev_zoom_num As Integer = 3     ' 倍率の初期値
    Public prev_left As Integer
    Public prev_top As Integer
    Public prev_width As Integer
    Public prev_height As Integer
    Public prev_data_num As Integer = 1     ' 出力データの初期値
    Public max_page As Integer

    ''' <summary>
    ''' set_env sets this from the command line: 0 for /S=0, 1 for /S=1, 2 for /S=2, 3 for /S=3; any
    ''' other argument leaves it unchanged.
    ''' </summary>
    Public calc_stat As Integer
    Public flag_wrc As Integer = 0
    Public unit_conv As Integer = 1
    ''' <summary>
    ''' With 0, values stay in their input units; any other value switches con_name, get_n,
    ''' kgcm2_to_nmm2, t_to_kn and kn_to_t to their converting or stepped branches.
    ''' </summary>
    Public unit_si As Integer = 1
    ''' <summary>
    ''' Seventeen entries, 0 to 16, filled and scaled by set_env; set_bar_ft1 copies selected pairs
    ''' from it.
    ''' </summary>
    Public bar_si(16) As Integer
    Public bar_maru(6) As Integer
    ''' <summary>
    ''' set_env indexes rows from 1 and reads columns 0 to 5, so row 0 here and element 0 of
    ''' hi_bar_name are never filled by this module.
    ''' </summary>
    Public hi_bar_data(4, 7) As Single
    Public hi_bar_name(4) As String
    Public tawami As Single
    Public snow_case As Integer
    Public hi_bar_list As Integer

    Public job_name As String
    ''' <summary>
    ''' set_env reads these paths from the registry; under /S=1 FilWrk is redirected to the
    ''' temporary copy it makes.
    ''' </summary>
    Public FilWrk As String
    Public FilExp As String
    ''' <summary>
    ''' Read from the registry Count value with a default of -1; under /S=1 set_env treats zero or
    ''' below as no data.
    ''' </summary>
    Public counter As Integer            'データ個数
    Public rel_num As Integer            '関連データ個数
    Public mode As Integer
    Public user_mat As Integer
    Public datsize As Integer            'データ格納バイト数
    Public current As Integer

    Public ng_count As Integer
    Public ng_index() As Integer
    Public frm_act As Integer

    Public job_flg As Integer
    Public svf1(5) As Single
    Public skip_tau As Integer
    Public q_beam As Integer
    Public calc_opt1 As Integer            '昭和60年基準動的解析法を採用


    ' 設計基準強度から許容応力度計算
    Public Sub con_fa(ByRef fa() As Single)

        ' fa(0) is con_use/10 capped at 13.5 + con_use/25, and fa(1) is 1.5 times that. For
        ' con_use 240 the raw 24 exceeds the cap of 23.1, so fa(0) is 23.1 and fa(1) is 34.65; fa
        ' needs at least two elements.
        fa(0) = BeamRC.con_use / 10

        ' 一般用コンクリート（平成13年国交省告示第1024号）
        If (fa(0) > 13.5 + BeamRC.con_use / 25) Then
            fa(0) = 13.5 + BeamRC.con_use / 25
        End If
        fa(1) = 1.5 * fa(0)

    End Sub

    ' 設計基準強度から許容応力度計算
    Public Sub con_fs(ByRef fs() As Single)

        ' fs(0) is con_use/30 capped at 4.9 + con_use/100, then cut by 10% when con_mat is 1. For
        ' con_use 240 the raw 8 is capped to 7.3, which becomes 6.57 for con_mat 1.
        fs(0) = BeamRC.con_use / 30

        ' 一般用コンクリート（平成13年国交省告示第1024号）
        If (fs(0) > 4.9 + BeamRC.con_use / 100) Then
            fs(0) = 4.9 + BeamRC.con_use / 100

        End If

        ' 軽量コンクリート
        If BeamRC.con_mat = 1 Then
            fs(0) = fs(0) * 0.9
        End If

        ' The 1.5 factor is applied after the lightweight reduction, so fs(1) carries the same 0.9
        ' cut.
        fs(1) = 1.5 * fs(0)

    End Sub

    ' 種別記号の取得
    ' name = ModRC.CON_NAME(fc, gamma) 
    Public Function con_name(ByVal fc As Single, ByVal gamma As Single) As String

        Dim buf As String

        ' The unit-weight threshold is 2.1 in non-SI mode and 21.0 otherwise, and gamma must
        ' exceed it by more than 0.001 to get the Fc prefix, so a gamma exactly at the threshold
        ' gives Lc. For fc 24 and gamma 23 in SI mode the result is Fc24.
        Dim gamma_th As Single
        If unit_si = 0 Then
            gamma_th = 2.1!
        Else
            gamma_th = 21.0!
        End If

        ' Fc:普通コンクリート
        If gamma > gamma_th + 0.001! Then
            buf = "Fc" & Format(fc, "####")
            ' Lc:軽量コンクリート    Lc----
        Else
            buf = "Lc" & Format(fc, "####")
        End If
        con_name = buf

    End Function

    ' コンクリートの名称
    Public Function get_concrete_name(ByVal fc As Single, ByVal n As Integer) As String

        Dim buf As String

        ' Unlike con_name, the prefix comes straight from the caller's flag: n = 0 gives Fc and
        ' any other value gives Lc, with no unit-weight test.
        If n = 0 Then
            buf = "Fc" & Format(fc, "####")
        Else
            buf = "Lc" & Format(fc, "####")
        End If
        get_concrete_name = buf

    End Function

    'エラーメッセージ
    Public Sub err_100(ByVal errno As Integer, Optional ByVal nOpt As Integer = 0)

        ' Maps an error code to a fixed message and shows it modally; any code not listed falls to
        ' a blank padded message. nOpt 0 shows a critical box and any other value an exclamation
        ' box with the warning title.
        Dim message As String

        ' メッセージの取得
        Select Case errno
            Case 1 : ' データが不正
                message = " データが不正です "
            Case 2 ' ファイルオープンエラー
                message = " ファイルのオープンに失敗しました "
            Case 3 : ' ファイルパスエラー
                message = " パスの指定が違います "
            Case 4 : ' ファイルがありません
                message = " ファイルがありません "
            Case 5 : ' ドライブの準備が出来ていません
                message = " ドライブの準備が出来ていません "
            Case 6 : ' ファィル名が不正です
                message = " ファィル名が不正です "
            Case 7 : ' 辺長比が適用外です
                message = " 辺長比が適用外です "
            Case 9 : ' ファイルがありません
                message = " RC7W.TBLがありません "
            Case 12 : ' 確定データーがありません
                message = " 確定データがありません "
            Case 13 : ' 印字行(column>left+right)
                message = " 出力文字列の右桁が印字範囲外です "
            Case 14 : ' 印字行(row>top+bottom)
                message = " 出力文字列の下行が印字範囲外です "
            Case 15 ' ディスク容量不足
                message = " ディスクの空き容量が不足です "
            Case 16
                message = " つり合い鉄筋比を超えています "
            Case 29
                message = " 設計曲げが負（上引張り）になります "
            Case 30 : ' e/lがエラー
                message = " e/lの値が1/2を超えています "
            Case 31 : ' 設計未実行
                message = " 「計算」を実行して下さい "
            Case 35 ' 設計未実行
                message = " 「計算結果」画面から実行して下さい "
            Case 36 ' 未保存
                message = " 「名前をつけて保存」を実行して下さい "
            Case 37 ' データ不正
                message = " データファイルの書式に誤りがあります "
            Case 38 ' Ver.6以前のデータは読み込み不可
                message = " Ver.6より以前のデータを読込むことはできません "
            Case 50 ' プリンター
                message = " 使用可能なプリンタがインストールされていません "
            Case 60 ' 描画不可
                message = " 入力データに誤りがあるため描画できません "
            Case 70 ' 高強度スターラップの設定
                message = " 高強度せん断補強筋が使用可能になっていません "
            Case 80 ' インポート先データ読込失敗
                message = " 読込み可能なデータがありません "
            Case 81 ' XML文書読込失敗
                message = " XML文書の読み込み中にエラーが発生しました "
            Case 82 ' ファイル読込失敗
                message = " ファイルの読み込み中にエラーが発生しました "
            Case 83 ' ファイル書込失敗
                message = " ファイルの書き込み中にエラーが発生しました "
            Case 99 ' 体験版では使えない機能
                message = " 体験版ではこの機能は使用できません "
            Case Else
                message = "                          "
        End Select

        ' メッセージの表示
        If nOpt = 0 Then
            MsgBox(message, MsgBoxStyle.Critical, "エラー")
        Else
            MsgBox(message, MsgBoxStyle.Exclamation, "警告")
        End If

    End Sub

    ' エラーメッセージ
    Public Sub err_200(ByVal message As String, Optional ByVal nOpt As Integer = 0)

        ' Uses the same modal display rule as err_100, but with text supplied by the caller.
        If nOpt = 0 Then
            MsgBox(message, MsgBoxStyle.Critical, "エラー")
        Else
            MsgBox(message, MsgBoxStyle.Exclamation, "警告")
        End If

    End Sub

    ' エラーメッセージ
    Public Sub err_300(ByVal message As String)

        ' Wraps the field name in brackets ahead of a fixed "value is wrong" sentence and always
        ' shows it as a critical error.
        MsgBox(" [ " & message & " ] " & "の値が誤っています ", MsgBoxStyle.Critical, "エラー")

    End Sub

    ' 入力エラーメッセージ
    Public Sub err_400(ByVal mes1 As String, ByVal mes2 As String)

        ' Joins two bracketed field names with "or", in the same form as err_300.
        MsgBox(" [ " & mes1 & " ] " & "または" & " [ " & mes2 & " ] " & "の値が誤っています ", MsgBoxStyle.Critical, "エラー")

    End Sub

    ' single型からstring型への変換
    ' ・小数点以下の不要な0を表示しない
    Public Function float_to_str(ByVal f As Single, Optional ByVal nOpt As Integer = 0) As String

        ' The result starts empty, so values within ±0.001 return empty text unless nOpt is 2,
        ' which returns "0"; nOpt 1 switches to whole-number rounding through float_to_int_to_str.
        float_to_str = ""
        If nOpt = 1 Then
            float_to_str = float_to_int_to_str(f)

        ElseIf f > 0.001 Or f < -0.001 Then
            ' The value is scaled to thousandths and rounded into an Integer, and the trailing
            ' zeros of that integer choose the number of decimals. For example, 2.5 becomes 2500,
            ' which is a multiple of 100 but not 1000, so it prints as 2.5, while 1.234 gives 1234
            ' and prints three decimals. Magnitudes beyond about 2.1 million overflow the Integer
            ' conversion and throw.
            Dim tmp As Integer = 1000.0 * f
            If tmp Mod 1000 = 0 Then
                float_to_str = Format(f, "########0")
            ElseIf tmp Mod 100 = 0 Then
                float_to_str = Format(f, "########0.0")
            ElseIf tmp Mod 10 = 0 Then
                float_to_str = Format(f, "########0.00")
            Else
                float_to_str = Format(f, "########0.000")
            End If

        Else
            If nOpt = 2 Then
                float_to_str = "0"
            End If
        End If

    End Function

    ' single型からstring型への変換
    ' ・0.01未満の値を表示しない
    Public Function float_to_int_to_str(ByVal f As Single) As String

        ' The ±0.01 window returns empty text only for tiny values; values that pass it are still
        ' rounded by CInt, halves to even, so 0.4 returns "0" and 2.5 returns "2".
        If f > 0.01 Or f < -0.01 Then
            float_to_int_to_str = CInt(f)
        Else
            float_to_int_to_str = ""
        End If

    End Function

    ' 鉄筋種別選択
    Public Sub get_kei_mat(ByVal str_bar As String, ByRef kei_mat() As Integer)

        Dim n As Integer
        ' An empty string falls back to an 11-character default. Each character is converted to an
        ' Integer, so every position must be a digit, the string needs at least MAX_BAR_LIST + 1
        ' characters, and kei_mat must hold 11 elements.
        If str_bar = "" Then
            str_bar = "00011111111"
        End If
        For n = 0 To MAX_BAR_LIST
            kei_mat(n) = str_bar.Substring(n, 1)
        Next n

    End Sub

    ' 追加付着量
    Public Function get_n(ByVal fc As Single) As Single

        ' Non-SI mode always returns 15. In SI mode fc picks a step: below 270.1 gives 15, below
        ' 360.1 gives 13, below 480.1 gives 11 and anything higher gives 9, so fc 300 returns 13.
        If unit_si = 0 Then
            get_n = 15
        Else
            If fc < 270.1 Then
                get_n = 15
            ElseIf fc < 360.1 Then
                get_n = 13
            ElseIf fc < 480.1 Then
                get_n = 11
            Else
                get_n = 9
            End If
        End If

    End Function

    ' [kg/cm2]->[N/mm2]
    Public Function kgcm2_to_nmm2(ByVal s As Single) As Single

        ' Returns the input unchanged in non-SI mode; otherwise it passes through t_to_kn and
        ' divides by 100, so 240 becomes 24 when unit_conv is non-zero and about 23.54 when
        ' unit_conv is 0.
        If unit_si = 0 Then
            kgcm2_to_nmm2 = s
        Else
            kgcm2_to_nmm2 = t_to_kn(s) / 100.0
        End If

    End Function

    ' [tf/cm2]->[kN/mm2]
    Public Function t_to_kn(ByVal s As Single) As Single

        ' kn_to_t divides by the same factor choice, so a round trip returns the input apart from
        ' Single rounding.
        If unit_si = 0 Then
            t_to_kn = s
        ElseIf unit_conv = 0 Then
            t_to_kn = s * ModRC.CONV_SI
        Else
            t_to_kn = s * ModRC.CONV_SI10
        End If

    End Function

    ' [kN/mm2]->[tf/cm2]
    Public Function kn_to_t(ByVal s As Single) As Single

        If unit_si = 0 Then
            kn_to_t = s
        ElseIf unit_conv = 0 Then
            kn_to_t = s / ModRC.CONV_SI
        Else
            kn_to_t = s / ModRC.CONV_SI10
        End If

    End Function

    ' Name.fil の読込み/書込み
    Public Sub name_fil(ByRef str_name As String, ByVal io As Integer)

        ' Reads or writes a name field at the current position of file number 1, which must
        ' already be open; io 0 writes and any other value reads.
        Dim buf1, buf2 As String

        buf2 = "1"
        ' Head is read once so the text and the terminator are both placed relative to the same
        ' start.
        Dim Head As Integer = Seek(1)

        If io = 0 Then
            '書込み
            buf1 = Trim(str_name) & NAME_END
            ' The trimmed name plus a terminator goes at Head and a second terminator at Head + 4,
            ' so a reader finds a backslash inside the field; "AB" writes AB\ at Head and \ at
            ' Head + 4.
            FilePut(1, buf1, Head)
            FilePut(1, NAME_END, Head + NAME_LEN - 1)

        Else
            '読込み
            buf1 = Space(NAME_LEN - 1)
            FileGet(1, buf1, Head)
            Dim n As Integer = InStr(buf1, NAME_END)
            If n > 0 Then
                buf1 = Left(buf1, n - 1)

            End If
            ' buf2 holds one character, so this read consumes exactly the final terminator and
            ' leaves the file position after the whole field for the next read; the value read is
            ' discarded.
            FileGet(1, buf2, Head + NAME_LEN - 1)
            str_name = buf1
        End If

    End Sub

    ' 数値文字化 (***m)
    Public Sub num_out_00(ByVal n As Single, ByRef num As String)

        '小さい数
        If Math.Abs(n) < 0.001 Then
            ' Magnitudes below 0.001 give empty text; anything else is rounded by CInt with halves
            ' to even, so 2.5 gives "2" and 3.5 gives "4".
            num = ""
        Else
            num = CInt(n)
        End If

    End Sub

    ' 数値文字化 (##.#)
    Public Sub num_out_21(ByVal n As Single, ByRef num As String)

        ' Builds a field at least 4 characters wide. Near-zero values give empty text, values
        ' above 100 or below -10 become fixed limit strings, and other values get one decimal and
        ' left padding with spaces, so 3.14 becomes " 3.1" while 50 stays "50.0" with no padding.
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 100 Then
            num = "99.9"
            '負の大きい数
        ElseIf n < -10 Then
            num = "-9.9"
        Else
            num = Format(n, "#0.0")
            ' The padding count is the width minus the formatted length; when the text is already
            ' that long or longer the loop runs zero times and nothing is cut.
            bug_len = 4 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 (##.##)
    Public Sub num_out_22(ByVal n As Single, ByRef num As String)

        ' Follows the same scheme as num_out_21 with two decimals and width 5, so 3.14159 becomes
        ' " 3.14".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 100 Then
            num = "99.99"
            '負の大きい数
        ElseIf n < -10 Then
            num = "-9.99"
        Else
            num = Format(n, "#0.00")
            bug_len = 5 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 (##.###)
    Public Sub num_out_23(ByVal n As Single, ByRef num As String)

        ' Uses three decimals and width 6 in the ordinary range, so 1.5 becomes " 1.500". Values
        ' above 100 go through the pattern 000.00 instead of a fixed limit string, so 123.456
        ' gives "123.46".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 100 Then
            num = Format(n, "000.00")
            '負の大きい数
        ElseIf n < -10 Then
            num = "-9.999"
        Else
            num = Format(n, "#0.000")
            bug_len = 6 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 ####
    Public Sub num_out_30(ByVal n As Integer, ByRef num As String)

        '小さい数
        If n <= 0 Then
            ' Builds an integer field 3 wide: zero or below gives empty text and above 999 gives
            ' 999. Padding is chosen by magnitude, with MAX_BAR_LIST as the threshold of 10, so 7
            ' becomes "  7" and 42 becomes " 42".
            num = ""
            '大きい数
        ElseIf n > 999 Then
            num = "999"
        Else
            If n < MAX_BAR_LIST Then
                num = "  " & Format(n, "0")
            ElseIf n < 100 Then
                num = " " & Format(n, "00")
            Else
                num = Format(n, "000")
            End If
        End If

    End Sub


    ' 数値文字化 ###.#
    Public Sub num_out_31(ByVal n As Single, ByRef num As String)

        ' Uses one decimal, width 5 and limits of 999.9 and -99.9, so 12.34 becomes " 12.3".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 1000 Then
            num = "999.9"
            '負の大きい数
        ElseIf n < -100 Then
            num = "-99.9"
        Else
            num = Format(n, "##0.0")
            bug_len = 5 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 (###.##)
    Public Sub num_out_32(ByVal n As Single, ByRef num As String)

        ' Uses two decimals, width 6 and limits of 999.99 and -99.99, so 12.3 becomes " 12.30".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 1000 Then
            num = "999.99"
            '負の大きい数
        ElseIf n < -100 Then
            num = "-99.99"
        Else
            num = Format(n, "##0.00")
            bug_len = 6 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 (###.###)
    Public Sub num_out_33(ByVal n As Single, ByRef num As String)

        ' Uses three decimals and width 7, so 1.5 becomes "  1.500".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 1000 Then
            num = "999.999"
            '負の大きい数
        ElseIf n < -100 Then
            num = "-99.999"
        Else
            num = Format(n, "##0.000")
            bug_len = 7 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 (####.#)
    Public Sub num_out_41(ByVal n As Single, ByRef num As String)

        ' Uses one decimal and width 6, with limit strings beyond 10000 and -1000, so 123.4
        ' becomes " 123.4".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 10000 Then
            num = "9999.9"
            '負の大きい数
        ElseIf n < -1000 Then
            num = "-999.9"
        Else
            num = Format(n, "###0.0")
            bug_len = 6 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 (####.##)
    Public Sub num_out_42(ByVal n As Single, ByRef num As String)

        ' Uses two decimals and width 7, so 5 becomes "   5.00".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 10000 Then
            num = "9999.99"
            '負の大きい数
        ElseIf n < -1000 Then
            num = "-999.99"
        Else
            num = Format(n, "###0.00")
            bug_len = 7 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 (#####.#)
    Public Sub num_out_51(ByVal n As Single, ByRef num As String)

        ' Uses one decimal and width 7, so 1234.5 becomes " 1234.5".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 100000 Then
            num = "99999.9"
            '負の大きい数
        ElseIf n < -10000 Then
            num = "-9999.9"
        Else
            num = Format(n, "####0.0")
            bug_len = 7 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 integer形(#####)
    Public Sub num_out_50(ByVal n As Single, ByRef num As String)

        ' Builds a 5-wide whole-number field on float_to_int_to_str. That helper blanks values
        ' within ±0.01, so an input of 0.005 passes the 0.001 test here but yields five spaces,
        ' while 123.6 yields "  124".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 99999 Then
            num = "99999"
            '負の大きい数
        ElseIf n < -9999 Then
            num = "-9999"
        Else
            num = float_to_int_to_str(n)
            bug_len = 5 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 integer形 (######)
    Public Sub num_out_60(ByVal n As Single, ByRef num As String)

        ' Same whole-number scheme as num_out_50 with width 6, so -42 becomes "   -42".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 999999 Then
            num = "999999"
            '負の大きい数
        ElseIf n < -99999 Then
            num = "-99999"
        Else
            num = float_to_int_to_str(n)
            bug_len = 6 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 (######.#)
    Public Sub num_out_61(ByVal n As Single, ByRef num As String)

        ' Uses one decimal and width 8, so 12345.6 becomes " 12345.6".
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 1000000 Then
            num = "999999.9"
            '負の大きい数
        ElseIf n < -100000 Then
            num = "-99999.9"
        Else
            num = Format(n, "#####0.0")
            bug_len = 8 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' 数値文字化 (#######)
    Public Sub num_out_70(ByVal n As Single, ByRef num As String)

        ' Same whole-number scheme as num_out_50 with width 7, clamped at 9999999 and -999999.
        Dim bug_len As Integer

        '小さい数
        If Math.Abs(n) < 0.001 Then
            num = ""
            '大きい数
        ElseIf n > 9999999 Then
            num = "9999999"
            '負の大きい数
        ElseIf n < -999999 Then
            num = "-999999"
        Else
            num = float_to_int_to_str(n)
            bug_len = 7 - Len(num)
            For i As Integer = 1 To bug_len
                num = " " & num
            Next i
        End If

    End Sub

    ' タイトルファイルの読込み/書込み
    Public Sub title_fil(ByRef title As String, ByVal io As Integer, ByVal head As Integer)

        ' Uses the same field layout as name_fil with TITLE_LEN positions. A negative head means
        ' the current position of file 1; otherwise the caller's absolute position is used, so a
        ' known position can be targeted without seeking first.
        Dim buf1, buf2 As String

        buf2 = "1"
        If head < 0 Then
            head = Seek(1)
        End If

        If io = 0 Then
            '書込み
            buf1 = Trim(title) & NAME_END
            FilePut(1, buf1, head)
            FilePut(1, NAME_END, head + TITLE_LEN - 1)

        Else
            '読込み
            buf1 = Space(TITLE_LEN - 1)
            FileGet(1, buf1, head)
            Dim n As Integer = InStr(buf1, NAME_END)
            If n > 0 Then
                buf1 = Left(buf1, n - 1)

            End If
            ' Reading the final terminator moves the file position past the 22-position field.
            FileGet(1, buf2, head + TITLE_LEN - 1)
            title = buf1
        End If

    End Sub

    ' タイトルファイルの読込み/書込み
    Public Sub title_fil_w(ByRef title As String, ByVal io As Integer, ByVal head As Integer)

        ' Uses the same logic as title_fil with TITLE_LEN_W, so 31 characters are read and the
        ' terminator sits at head + 31.
        Dim buf1, buf2 As String

        buf2 = "1"
        If head < 0 Then
            head = Seek(1)
        End If

        If io = 0 Then
            '書込み
            buf1 = Trim(title) & NAME_END
            FilePut(1, buf1, head)
            FilePut(1, NAME_END, head + TITLE_LEN_W - 1)

        Else
            '読込み
            buf1 = Space(TITLE_LEN_W - 1)
            FileGet(1, buf1, head)
            Dim n As Integer = InStr(buf1, NAME_END)
            If n > 0 Then
                buf1 = Left(buf1, n - 1)

            End If
            FileGet(1, buf2, head + TITLE_LEN_W - 1)
            title = buf1
        End If

    End Sub

    ' 文字列をカンマまたはスペースで区切った浮動小数点配列への変換
    Public Sub txt_to_val(ByVal strLine As String, ByRef r() As Single, ByRef m As Integer, ByVal nIndex As Integer)

        ' m ends as the index of the last field parsed, so the field count is m + 1, and empty
        ' input still leaves m at 0 with r(0) = 0. r must hold nIndex + 1 elements; it is zeroed
        ' first so unparsed slots read as 0.
        m = 0

        ' 配列の初期化
        For n As Integer = 0 To nIndex
            r(n) = 0
        Next n

        ' スペースのトリム
        Dim buf As String = Trim(strLine)

        ' カンマをスペースに置き換える
        buf = buf.Replace(",", " ")

        ' 文字列の切り出し
        Dim str_lef, str_rig As String
        Dim str_pos As Integer
        ' Each pass splits off the text before the first space, and get_sub_string trims the rest
        ' so runs of spaces collapse. For "1.5, 2 3" the comma becomes a space, giving fields 1.5,
        ' 2 and 3 with m = 2. Text beyond nIndex + 1 fields is ignored.
        For n As Integer = 0 To nIndex
            get_sub_string(buf, " ", str_lef, str_rig, str_pos)
            r(n) = str_to_float(str_lef)
            m = n
            buf = str_rig
            ' A negative position means the last field has just been consumed, so the loop stops
            ' instead of parsing empty text into further slots.
            If str_pos < 0 Then
                Exit For
            End If
        Next n

    End Sub

    ' サブ文字列を取り出す
    '   nPos : strVal 内の strKey の位置
    Public Sub get_sub_string(ByVal strVal As String, ByVal strKey As String, ByRef strVal1 As String, ByRef strVal2 As String, ByRef nPos As Integer)

        ' nPos is the zero-based index from IndexOf, or -1 when the key is absent; in that case
        ' the whole input goes to strVal1 and strVal2 stays empty. The remainder starts one
        ' character after the key, matching the one-character separator that txt_to_val passes.
        strVal1 = ""
        strVal2 = ""

        '区切り位置の取得
        nPos = strVal.IndexOf(strKey)
        If nPos = -1 Then
            strVal1 = strVal
        Else
            strVal1 = strVal.Substring(0, nPos)
            strVal2 = strVal.Substring(nPos + 1)
        End If
        strVal1 = Trim(strVal1)
        strVal2 = Trim(strVal2)

    End Sub

    ' 文字列の浮動小数点への変換
    Public Function str_to_float(ByVal buf As String) As Single

        ' Blank input returns 0. Val reads only the leading numeric part, so "12abc" gives 12 and
        ' "abc" gives 0; its Double result is narrowed to Single, and any exception also yields 0.
        str_to_float = 0

        buf = Trim(buf)
        If buf <> "" Then
            Try
                str_to_float = Val(buf)
            Catch
                str_to_float = 0
            End Try
        End If

    End Function

    '
    ' サブルーチン名: ModRC.set_bar_ft1
    ' 機能: 鉄筋の種別に応じた材料強度
    ' 引数:
    '
    '   入力   : 鉄筋の種別
    '   出力　 : ft(材料強度)
    '   機能説明: 鉄筋種別に応じた材料強度を配列にｾｯﾄする
    '   NOTE: ft()はメニュー及び計算シートで使用
    '
    '   Function Prototype:
    '      ModRC.set_bar_ft1(ft As Single)
    '
    '      ft(6,1) As Single: 材料強度
    '
    '   CALLER:
    '      Public Sub pr_KEISAN(ByVal q_row As Integer, Optional ByVal kei_row As Integer = 0)
    '      Private Sub dlg_init(ByVal nOpt As Integer)
    '
    ' 作成日 : [23/02/10]
    '
    Public Sub set_bar_ft1(ByRef ft(,) As Single)

        ' --------------------------------------------------------------
        ' [23/02/10]
        ' --------------------------------------------------------------
        ft(0, 0) = bar_si(0)
        ' Copies six pairs from bar_si into rows 0 to 5 of ft, and the pairs are not consecutive:
        ' rows 0 to 2 take entries 0 to 5, row 3 takes 15 and 16, row 4 takes 9 and 10, and row 5
        ' takes 11 and 12. set_env must have run first, so these are the scaled values, for
        ' example 2950 in ft(0, 1).
        ft(0, 1) = bar_si(1)

        ft(1, 0) = bar_si(2)
        ft(1, 1) = bar_si(3)

        ft(2, 0) = bar_si(4)
        ft(2, 1) = bar_si(5)

        ft(3, 0) = bar_si(15)
        ft(3, 1) = bar_si(16)

        ft(4, 0) = bar_si(9)
        ft(4, 1) = bar_si(10)

        ft(5, 0) = bar_si(11)
        ft(5, 1) = bar_si(12)

    End Sub

    '
    ' サブルーチン名: ModRC.set_env()
    ' 機能: レジストリから必要な値を取得する
    ' 引数:
    '
    '   入力   : 無し
    '   出力　 : 戻り値    0:成功，-1:レジストリにアクセスの失敗
    '   機能説明:
    '
    '   Function Prototype:
    '      dcl rtn as integer ModRC.set_env()
    '
    '   CALLER:
    '      Private Sub dlg_init(ByVal nOpt As Integer)
    '
    ' 作成日 : [11/16/99]
    ' 修正日 : [23/02/10]
    ' 修正日 : [1.1.0]   60年基準動的解析法を採用
    '
    Public Function set_env() As Integer

        ' ローカル定数/ローカル変数の定義
        Dim str_name As String                '検索するキーの名前
        ' Returns 0 on success, -1 when the registry values cannot be read, -2 to -4 for missing
        ' files or data under /S=0 and /S=1, and -5 for an unrecognised command line. Only the -1
        ' path returns early; every other outcome still runs the bar strength setup at the end.
        Dim str_key As String                '読み込むキー
        Dim strWk As String
        Dim str_cmd As String                'コマンドライン

        Dim i As Integer
        Dim j As Integer

        Dim rkey As RegistryKey = Nothing

        ' リターン値の設定 0:成功
        set_env = 0

        If flag_wrc = 0 Then
            str_key = KEY_IMPORT
        Else
            str_key = KEY_IMPORT_W
        End If
        ' --------------------------------------------------------------
        ' [23/02/10]
        ' --------------------------------------------------------------
        ' VB -> VB.NET急ぎ変更
        ' --------------------------------------------------------------
        ' レジストリへのアクセス
        Try
            ' OpenSubKey returns Nothing when the key does not exist, so the first GetValue then
            ' throws and control lands in the Catch with -1. The same happens if any stored value
            ' cannot be converted to its target type.
            rkey = Registry.CurrentUser.OpenSubKey(str_key, True)

            ' 計算実行データファイル名
            FilExp = rkey.GetValue(REG_EXPORT, "")

            ' 過去２回分の実行を記録するファイル
            FilWrk = rkey.GetValue(REG_WORK, "")

            ' RC5登録用のワークファイル
            strWk = rkey.GetValue(REG_TEMP, "")

            ' データ登録数
            counter = rkey.GetValue(REG_COUNT, -1)

            snow_case = rkey.GetValue(REG_SNOW, 0)

            tawami = rkey.GetValue(REG_DELTA, 8)

            calc_opt1 = rkey.GetValue(REG_OPT1, 1)
            skip_tau = rkey.GetValue(REG_OPT2, 0)
            q_beam = rkey.GetValue(REG_OPT3, 0)

            bar_maru(1) = rkey.GetValue(REG_BAR_MARU1, 0)
            bar_maru(2) = rkey.GetValue(REG_BAR_MARU2, 0)
            bar_maru(3) = rkey.GetValue(REG_BAR_MARU3, 0)
            bar_maru(4) = rkey.GetValue(REG_BAR_MARU4, 0)
            bar_maru(5) = rkey.GetValue(REG_BAR_MARU5, 0)
            bar_maru(6) = rkey.GetValue(REG_BAR_MARU6, 0)

            ' The stored count drives the loop from 1, and the arrays reach only index 4, so a
            ' count above 4 throws and also ends in the Catch with -1. Value names join the prefix
            ' and the indices, so list entry 2, column 3 reads BarMat23.
            hi_bar_list = rkey.GetValue(REG_BAR_USE, 0)
            For i = 1 To hi_bar_list
                hi_bar_name(i) = rkey.GetValue(REG_BAR_NAME & i, "")
                For j = 0 To 5
                    str_name = REG_BAR_MAT & i & j
                    hi_bar_data(i, j) = rkey.GetValue(str_name, 0)
                Next j
            Next i

            ' レジストリとの接続を閉じる
            rkey.Close()
        Catch
            ' レジストリへのアクセスの失敗
            If Not rkey Is Nothing Then
                rkey.Close()
            End If
            set_env = -1
            Exit Function
        End Try

        ' コマンドラインの取得
        str_cmd = Trim(Command())

        ' After trimming, the command line must match one of four exact strings, including case,
        ' so "/s=0" falls through to -5.
        If str_cmd = "/S=0" Then
            ' 設計実行の停止
            calc_stat = 0

            ' 実行ファイルは存在するか？
            If FilExp = "" Or Not (File.Exists(FilExp)) Then
                ' Under /S=0 the old work file is deleted even when -2 is returned.
                set_env = -2
            End If

            '旧作業ファイルが存在したら削除
            If File.Exists(FilWrk) Then
                File.Delete(FilWrk)
            End If

        ElseIf str_cmd = "/S=1" Then
            ' 設計実行開始
            calc_stat = 1

            ' ワークファイルは存在するか？
            If FilWrk = "" Or Not (File.Exists(FilWrk)) Then
                set_env = -3
            Else
                If (counter <= 0) Then
                    ' データがない
                    set_env = -4
                Else
                    '旧テンポラリファイルが存在したら削除
                    If File.Exists(strWk) Then
                        ' File.Copy below does not overwrite, so an existing temporary file must
                        ' be removed first or the copy throws.
                        File.Delete(strWk)
                    End If
                    ' After the copy, FilWrk points at the temporary file, so later uses of FilWrk
                    ' address the copy and not the registered work file.
                    File.Copy(FilWrk, strWk)            'データをバックアップする
                    FilWrk = strWk
                End If
            End If

        ElseIf str_cmd = "/S=2" Then
            ' 動的解析実行開始
            calc_stat = 2

        ElseIf str_cmd = "/S=3" Then
            ' 小梁の解析実行開始
            calc_stat = 3
        Else
            ' 未定義
            set_env = -5
        End If

        ' 鉄筋強度の設定
        bar_si(0) = 195
        bar_si(1) = 295
        bar_si(2) = 215
        bar_si(3) = 345
        bar_si(4) = 215
        bar_si(5) = 390
        bar_si(6) = 195
        bar_si(7) = 195
        bar_si(8) = 295
        bar_si(9) = 155
        bar_si(10) = 235
        bar_si(11) = 155
        bar_si(12) = 295
        bar_si(13) = 155
        bar_si(14) = 195
        bar_si(15) = 215
        bar_si(16) = 490

        ' 値の調整
        For i = 0 To 16
            ' Every entry is multiplied by MAX_BAR_LIST, which is 10, so 295 is stored as 2950.
            bar_si(i) = MAX_BAR_LIST * bar_si(i)
        Next i

    End Function

    '
    '   g : 印刷用DC
    Public Sub pr_init(ByRef g As System.Drawing.Graphics, ByVal page_width As Single, ByVal page_height As Single)

        ' 余白 (mm)
        Dim pr_left_margin As Integer = 15
        ' All four margins are 15 mm. pr_init sets the font metrics, the origin and the rows per
        ' page that every later print call relies on, so it must run before pr_set_info, pr_page
        ' or any pr_print call, and pr_yw must already be non-zero.
        Dim pr_right_margin As Integer = 15
        Dim pr_top_margin As Integer = 15
        Dim pr_bottom_margin As Integer = 15

        ' 局所変数宣言
        Dim fnt2 As System.Drawing.Font
        Dim i_pr_yn As Integer

        ' グローバル定数セット
        pr_page_print = 1
        pr_page_pos = 0

        ' NOTE: DRNCM.MOD 参照
        pr_caption_style = 0

        'NOTE: (1) pr_font_size の導入により, pr_init() 以降のフォントサイズ設定は
        '       不要．
        '      (2) Caption フォントについては 9 固定
        fnt2 = New System.Drawing.Font(pr_font_name, pr_font_size1)
        ' chry is the font height measured on the target Graphics in its page units; chrx is half
        ' of it as one character column, and one line is one font height.
        chry = fnt2.GetHeight(g)
        fnt2.Dispose()

        chrx = chry / 2
        line_h = 1.0 * chry
        pr_line_width = 0.2

        ' 改行からセクションまでの間隔
        Dim line_sec_h As Single

        ' Always one block across the page, so pr_xn ends as 1.
        Dim i_pr_xn As Integer = 1
        '
        ' 原点は計算領域の左上
        '
        origin_width = page_width
        origin_height = page_height

        origin_x = MM_TO_INCH * pr_left_margin
        origin_y = MM_TO_INCH * pr_top_margin
        cur_x = origin_x
        cur_y = origin_y

        line_sec_h = MM_TO_INCH * pr_bottom_margin

        ' Rows of blocks per page are the usable height, after the top and bottom margins and a
        ' reserve of four lines, divided by the block height pr_yw × line_h and truncated. With
        ' height 1100, chry 15 and pr_yw 4: (1100 − 59.055 − 59.055 − 60) / 60 ≈ 15.36, giving 15.
        i_pr_yn = Int((origin_height - origin_y - line_sec_h - 4 * chry) / (pr_yw * line_h))
        ' This test compares the whole page height with the rows' total height and drops a row
        ' only when less than 2 units remain; in the example 1100 − 900 = 200, so 15 stays.
        If Int(origin_height) - i_pr_yn * pr_yw * line_h < 2 Then
            i_pr_yn = i_pr_yn - 1
        End If

        '
        pr_xn = i_pr_xn
        pr_yn = i_pr_yn

    End Sub

    ''' <summary>
    ''' Moves the block cursor. With xn and yn both 0, cur_y returns to the top and cur_x is left
    ''' unchanged. Otherwise yn 0 returns to the top and a non-zero yn advances one block of pr_yw
    ''' lines, while xn 0 returns to the left margin and a non-zero xn jumps to section_x. With
    ''' pr_yw 4 and line_h 15, each advancing call adds 60 to cur_y.
    ''' </summary>
    Public Sub pr_set_info(ByVal xn As Integer, ByVal yn As Integer)

        If xn = 0 And yn = 0 Then
            '次のページへ
            cur_y = origin_y
        Else
            If yn = 0 Then
                cur_y = origin_y
            Else
                cur_y = cur_y + pr_yw * line_h
            End If
            If xn = 0 Then
                cur_x = origin_x
            Else
                cur_x = section_x
            End If
        End If

    End Sub

    '
    ' ページ
    '
    Public Sub pr_page(ByRef g As System.Drawing.Graphics, ByVal page_num As Integer)

        ' Draws the page number 10 mm from the edges in a fixed 9-point font, independent of
        ' pr_font_size1. The number shown is pr_page_num + page_num − 1, so a start of 1 and page
        ' 3 prints "(3)".
        Dim page_no As String
        Dim len_no As Integer
        Dim no_x As Single
        Dim no_y As Single
        Dim fnt As System.Drawing.Font

        ' DRNCM.MOD 参照
        Dim wk As Integer = 10

        ' The font is created before the pr_page_print test, so it is disposed on both the early
        ' exit and the normal path.
        fnt = New System.Drawing.Font(pr_font_name, 9)

        If pr_page_print = 0 Then
            fnt.Dispose()
            Exit Sub
        End If

        ' ページ番号出力
        page_no = "(" & CStr(pr_page_num + page_num - 1) & ")"
        ' ページ番号の文字列長
        len_no = Len(page_no) + 1

        ' 印字位置　上部
        If pr_page_pos = 0 Or pr_page_pos = 2 Then
            no_y = wk * MM_TO_INCH
        Else
            no_y = origin_height - wk * MM_TO_INCH - chry
        End If

        ' 印字位置　右寄せ
        If pr_page_pos = 0 Or pr_page_pos = 1 Then
            ' len_no counts one character more than the text, which leaves a one-column gap for
            ' right-aligned numbers; centring subtracts half the estimated width from the page
            ' midpoint. Widths are estimated from chrx, not measured.
            no_x = origin_width - wk * MM_TO_INCH - len_no * chrx
        Else
            no_x = origin_width / 2 - len_no * chrx / 2
        End If

        g.DrawString(page_no, fnt, System.Drawing.Brushes.Black, no_x, no_y)
        fnt.Dispose()

    End Sub

    ' 文字出力
    Public Sub pr_print1(ByRef g As System.Drawing.Graphics, ByVal fnt As System.Drawing.Font, ByVal y As Single, ByVal x1 As Single, ByVal buf As String)
        ' x1 is in character columns of chrx and y is in lines of line_h, both from the block
        ' cursor. With chrx 7.5 and line_h 15, x1 10 and y 2 draw at cur_x + 75, cur_y + 30.
        g.DrawString(buf, fnt, System.Drawing.Brushes.Black, cur_x + x1 * chrx, cur_y + y * line_h)
    End Sub

    ''' <summary>
    ''' Draws several strings on the same line y at different column offsets; each goes through
    ''' pr_print1, so they share its column and line units.
    ''' </summary>
    Public Sub pr_print2(ByRef g As System.Drawing.Graphics, ByVal fnt As System.Drawing.Font, ByVal y As Single, ByVal x1 As Single, ByVal buf1 As String, ByVal x2 As Single, ByVal buf2 As String)
        pr_print1(g, fnt, y, x1, buf1)
        pr_print1(g, fnt, y, x2, buf2)

    End Sub

    Public Sub pr_print3(ByRef g As System.Drawing.Graphics, ByVal fnt As System.Drawing.Font, ByVal y As Single, ByVal x1 As Single, ByVal buf1 As String, ByVal x2 As Single, ByVal buf2 As String, ByVal x3 As Single, ByVal buf3 As String)
        pr_print1(g, fnt, y, x1, buf1)
        pr_print1(g, fnt, y, x2, buf2)
        pr_print1(g, fnt, y, x3, buf3)

    End Sub

    Public Sub pr_print4(ByRef g As System.Drawing.Graphics, ByVal fnt As System.Drawing.Font, ByVal y As Single, ByVal x1 As Single, ByVal buf1 As String, ByVal x2 As Single, ByVal buf2 As String, ByVal x3 As Single, ByVal buf3 As String, ByVal x4 As Single, ByVal buf4 As String)
        pr_print1(g, fnt, y, x1, buf1)
        pr_print1(g, fnt, y, x2, buf2)
        pr_print1(g, fnt, y, x3, buf3)
        pr_print1(g, fnt, y, x4, buf4)

    End Sub

    Public Sub pr_print5(ByRef g As System.Drawing.Graphics, ByVal fnt As System.Drawing.Font, ByVal y As Single, ByVal x1 As Single, ByVal buf1 As String, ByVal x2 As Single, ByVal buf2 As String, ByVal x3 As Single, ByVal buf3 As String, ByVal x4 As Single, ByVal buf4 As String, ByVal x5 As Single, ByVal buf5 As String)
        pr_print1(g, fnt, y, x1, buf1)
        pr_print1(g, fnt, y, x2, buf2)
        pr_print1(g, fnt, y, x3, buf3)
        pr_print1(g, fnt, y, x4, buf4)
        pr_print1(g, fnt, y, x5, buf5)

    End Sub

    ''' <summary>
    ''' Unlike pr_print1, coordinates here are raw drawing units scaled by pr_scale_x and
    ''' pr_scale_y, matching pr_box and pr_line.
    ''' </summary>
    Public Sub pr_print0(ByRef g As System.Drawing.Graphics, ByVal fnt As System.Drawing.Font, ByVal x As Single, ByVal y As Single, ByVal buf As String)
        g.DrawString(buf, fnt, System.Drawing.Brushes.Black, cur_x + pr_scale_x * x, cur_y + pr_scale_y * y)
    End Sub

    ' 四角
    Public Sub pr_box(ByRef g As System.Drawing.Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, Optional ByVal nWidth As Integer = 1)

        ' The rectangle is anchored at (x1, y1) and sized by the absolute spans, so corner order
        ' matters: (10, 10) to (0, 0) draws a 10 × 10 box starting at 10, 10 rather than at 0, 0.
        ' Pen width is nWidth × pr_line_width, which is 0.2 after pr_init.
        Dim pn As New System.Drawing.Pen(System.Drawing.Color.Black)
        Dim dx As Single = pr_scale_x * Math.Abs(x2 - x1)
        Dim dy As Single = pr_scale_y * Math.Abs(y2 - y1)
        pn.Width = nWidth * pr_line_width
        g.DrawRectangle(pn, cur_x + pr_scale_x * x1, cur_y + pr_scale_y * y1, dx, dy)
        pn.Dispose()

    End Sub

    ' 直線
    Public Sub pr_line(ByRef g As System.Drawing.Graphics, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, Optional ByVal nStyle As Integer = 0, Optional ByVal nWidth As Integer = 1)

        ' nStyle 1 draws a dashed line, 2 a dotted line and any other value a solid line; both
        ' endpoints are scaled and offset from the cursor as in pr_box.
        Dim pn As New System.Drawing.Pen(System.Drawing.Color.Black)
        If nStyle = 1 Then
            pn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        ElseIf nStyle = 2 Then
            pn.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        End If
        pn.Width = nWidth * pr_line_width
        g.DrawLine(pn, cur_x + pr_scale_x * x1, cur_y + pr_scale_y * y1, cur_x + pr_scale_x * x2, cur_y + pr_scale_y * y2)
        pn.Dispose()

    End Sub

End Module
