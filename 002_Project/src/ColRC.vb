' Checks reinforced-concrete columns and keeps the results in a work file. Members are read from a
' text export, and the code works out bar counts, allowable and ultimate bending, shear, bond and
' limit checks for the column top (datf1/dati1/resf1) and bottom (datf2/dati2/resf2) in X and Y.
' Each member is stored as a fixed DATA_BYTE record in file number 1 and is later drawn as one
' printed table. Main chooses the mode by calc_stat: import only, view an existing file, a trial
' import followed by viewing, or print only. col_import parses ten lines per member, and col_170
' then runs col_150, which calls col_151 (or col_151_snow) once per section and merges the two
' sections before the record is written. col_151 sets the module state con_use, bar_use, bar_use_s
' and dt_s, which col_152, col_rna/col_rma, col_rqa and bar_dtf read, so those helpers must only
' run after it; col_180 reads records back through col_ref, which must mirror col_170's field
' order.
Imports System.IO

Module ColRC

    ''' <summary>
    ''' These counts also serve as literal array indices elsewhere in this module, for example
    ''' resf(MAX_DATF) is the Y tensile bar ratio and datf(RnmaxOld) the kept Y seismic moment, so
    ''' changing a value moves those slots too.
    ''' </summary>
    Public Const MAX_RESF = 41
    Public Const MAX_DATF = 33
    Public Const MAX_DATI = 7
    ''' <summary>
    ''' Dn is the stride between the X block (datf 0–13) and the Y block (datf 14–27); slot i of
    ''' direction j is datf(i + Dn*j), which many loops also write as 14*j.
    ''' </summary>
    Public Const Dn = 14                    '/* DATF+DATI のデータの数 */
    ''' <summary>
    ''' Dnmax is the highest datf index, so each datf array has 55 slots and col_170 and col_ref
    ''' move 55 Singles per section.
    ''' </summary>
    Public Const Dnmax = 54                        '/* DATF+DATI の最大データ数 */
    Public Const DnmaxOld = 27                       '/* DATF のデータ数（ＲＣ 一貫利用）*/
    Public Const Sn = 6                  '/* 鉄骨のときの DATI のデータ数（ＲＣ 一貫利用）*/
    ''' <summary>
    ''' Snmax is the highest dati index, so dati arrays hold 23 integers; dati(Snmax) is the value
    ''' col_151 passes to col_des as its snow flag.
    ''' </summary>
    Public Const Snmax = 22                   '/* DATI の最大データ */
    Public Const SnmaxOld = 11                    '/* DATI のデータ数（ＲＣ 一貫利用）*/
    ''' <summary>
    ''' Rn is the stride of resf between X (0–15) and Y (16–31); slots 32–41 hold per-direction
    ''' pairs and whole-section values written by col_151 and col_150.
    ''' </summary>
    Public Const Rn = 16                      '/* RESF のデータの数 */
    Public Const Rnmax = 41                            '/* RESF の最大データ数 */
    Public Const RnmaxOld = 31                         '/* RESF のデータ数（ＲＣ 一貫利用）*/
    ''' <summary>
    ''' Bytes per member record. After the title, col_170 writes 10+20+220+220+46+46+168+168+22+4+12
    ''' = 936 bytes of fields, and record n starts at (n-1)*DATA_BYTE+1, so any field added to
    ''' col_170 and col_ref must still fit in this size.
    ''' </summary>
    Public Const DATA_BYTE = 958

    '/* 変数型定義 */
    Public bar_ft(5, 2), bar_at(21) As Single, bar_m_c(5), bar_d_c(21) As String
    ''' <summary>
    ''' Each table holds 22 entries indexed like bar_d_c: 0–10 for the D bars and 11–21 for the R
    ''' bars, which is why callers add 11 (nal, xxx, SnmaxOld) for round bars. bar_dtf reads gbar
    ''' for cover depth, and col_153 divides by ybar.
    ''' </summary>
    Public gbar(SnmaxOld * 2 - 1), ybar(SnmaxOld * 2 - 1) As Integer

    '/* 計算用変数 */
    Public con_use As Single, con_mat As Integer, bar_use As Integer
    ''' <summary>
    ''' col_151 and col_151_snow reset bar_use, bar_use_s, con_use, con_mat and dt_s for each
    ''' section, from dati(12), dati(13), 10×datf(28), dati(14) and datf(29). col_152, bar_dtf,
    ''' col_rqa and the get_n calls read them, so they always describe the last section computed.
    ''' </summary>
    Public bar_use_s As Integer, dt_s As Single, con_g As Single
    ''' <summary>
    ''' col_import fills memb_index from each member's index line, and col_150/col_151 clear and
    ''' count err_index; col_170 and col_ref store and restore both with every record.
    ''' </summary>
    Public n_qd As Single, memb_index(4), err_index(9) As Integer
    ''' <summary>
    ''' datf_ind lists datf slot numbers; ext_def fills entries 0–17 of its 20.
    ''' </summary>
    Public datf_ind(19) As Integer
    Public b_act As Integer
    ''' <summary>
    ''' Set to 1 only while col_import is reading the export file.
    ''' </summary>
    Public import As Integer

    Public Const EP As Single = 0.001             '/* 誤差項 */
    Public Const PI As Single = 3.141592              '/* 円周率 */
    Public Const UNT1 As Single = (1 / 1000)        '/* 単位換算 (長さ） */
    ''' <summary>
    ''' UNT2 scales the moments col_rma and col_rma_en return, since those work on axial forces
    ''' multiplied by 1000.
    ''' </summary>
    Public Const UNT2 As Single = (1 / 100000)     '/* 単位換算 (力と長さ)*/

    '***************************************************************************
    ' 　　短期　長期許容曲げモーメント計算調書
    '***************************************************************************
    <STAThread()>
    Public Sub Main()
        Dim i As Integer
        Dim ct As Integer, cc As String

        i = set_env()      'ｶﾞｲﾄﾞﾌｧｲﾙの内容をRAM上にセットする
        ' A negative set_env result ends the program before any file is opened, and the code is
        ' shown in the message.
        If i < 0 Then
            MsgBox("ファイル情報に誤りがあります (" & CStr(i) & ") ", MsgBoxStyle.Critical, "致命的エラー")
            Application.Exit()
            Return
        End If

        ' Must run before any calculation: it fills the bar tables and datsize, on which every
        ' record position depends.
        Call ext_def()          '/* 外部変数の定義 */

        ' calc_stat 0 imports and computes with no window; 1 views the existing work file; 2 is a
        ' trial that rebuilds a fixed work file from a fixed export file and then shows it; 3
        ' shows an existing fixed work file without computing.
        If calc_stat = 0 Then
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            ' The number of members read replaces the incoming record count.
            counter = col_import()           '/* 数式計算を行う */
        ElseIf calc_stat = 1 Then
            ' A second running copy of this process exits at once, so a single viewer uses the
            ' work file and finally deletes it.
            cc = Process.GetCurrentProcess.ProcessName
            If Process.GetProcessesByName(cc).Length > 1 Then
                Application.Exit()
                Return
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
        ElseIf calc_stat = 2 Then       '/* 試算のとき */
            FilExp = "c:\temp\exp_col01.txt"
            FilWrk = "c:\temp\col0.wrk"   '/* 計算結果ファイルの指定 */
            ' The old work file is deleted first, so records from an earlier trial cannot remain
            ' past the new member count.
            If File.Exists(FilWrk) = True Then
                File.Delete(FilWrk)
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            counter = col_import()      '/* 数式計算を行う */
        ElseIf calc_stat = 3 Then       '/* プリントのみのとき */
            FilWrk = "c:\temp\col0.wrk"   '/* 計算結果ファイルの指定 */
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The count comes from the file length. The 10 added bytes let a file up to 10 bytes
            ' short of a whole record still count it: with datsize 958, a 1910-byte file gives
            ' (1910+10)\958 = 2.
            ct = CInt((FileLen(FilWrk) + 10) \ datsize)
            counter = ct
        End If

        ' Only the viewing modes start the window; mode 0 goes straight to closing the file.
        If calc_stat > 0 Then
            Application.EnableVisualStyles()
            Application.DoEvents()
            Application.Run(New frmMain)
        End If

        ' File 1 stays open for the whole window session, because col_170 and col_ref address it
        ' by number; it is closed only here.
        Dim ff(0) As Integer
        ff(0) = 1
        FileClose(ff)

        ' In viewing mode the work file is removed after the window closes.
        If calc_stat = 1 Then
            File.Delete(FilWrk)
        End If

    End Sub

    ''' <summary>
    ''' Fills the lookup tables that calculation and printing index by bar number and material, then
    ''' sets the record size and the print frame size.
    ''' </summary>
    Private Sub ext_def()

        '/* 鉄筋の材種呼び名 */
        bar_m_c(0) = "SD295"
        ' Indices 0–3 are deformed-bar grades chosen through kei_mat. Round bars use index 4 or 5
        ' directly, and main bars and hoops choose between them by bar_maru(6) with different
        ' tests.
        bar_m_c(1) = "SD345"
        bar_m_c(2) = "SD390"
        bar_m_c(3) = "SD490"
        bar_m_c(4) = "SR235"
        bar_m_c(5) = "SR295"

        '/* 鉄筋の呼び名 */
        bar_d_c(0) = "D10"
        ' Indices 0–10 are D bars and 11–21 are R bars. The R half is selected by adding SnmaxOld
        ' or 11 to the bar number when bar_maru(3) (main) or bar_maru(4) (hoop) is set.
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

        '/* 鉄筋断面積 */
        bar_at(0) = 0.71
        ' Area of one bar, in bar_d_c order. Multiplied by a bar count it gives the steel area
        ' that is divided by b×D, the circle area or b×spacing to get pt, pg and pw.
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


        ' Diameters bar_dtf adds to the cover (the main bar's halved) to reach the bar centre;
        ' same index layout as bar_d_c.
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

        ' Nominal diameters in the same layout. col_151 takes 0.314159 times an entry (π·d/10) as
        ' the round-bar perimeter, and col_153 divides the depth by it.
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

        ' Entries are datf slot numbers; several are written through Dn, RnmaxOld and MAX_DATF, so
        ' they follow those constants if they change.
        datf_ind(0) = 0
        datf_ind(1) = 1
        datf_ind(2) = Dn
        datf_ind(3) = CInt(15)
        datf_ind(4) = CInt(3)
        datf_ind(5) = CInt(17)
        datf_ind(6) = CInt(4)
        datf_ind(7) = CInt(18)
        datf_ind(8) = CInt(5)
        datf_ind(9) = CInt(19)
        datf_ind(10) = CInt(30)
        datf_ind(11) = CInt(RnmaxOld)
        datf_ind(12) = CInt(7)
        datf_ind(13) = CInt(21)
        datf_ind(14) = Dn * 2 + 4
        datf_ind(15) = MAX_DATF
        datf_ind(16) = CInt(34)
        datf_ind(17) = CInt(35)

        ' Every record offset (n-1)*datsize+1 in col_170 and col_ref depends on this value.
        datsize = DATA_BYTE

        ' Sets the frame col_181 draws: 85 columns wide and pr_yw-1 = 26 lines tall.
        pr_xw = 85
        pr_yw = DnmaxOld

    End Sub

    '/*-----------------------------------------------------------*/
    Private Function col_import() As Integer
        ' Reads FilExp: a kei_mat line, two direction header lines (X then Y), then ten lines per
        ' member. Those are title, indexes, section, top material, top forces, bottom material,
        ' bottom forces, two snow lines and beam settings. End of file is tested only before each
        ' title line.
        Dim cs As String, t As String
        Dim fdt(54), datf2(54) As Single
        Dim idt(22), dati2(22) As Integer
        Dim i, n, yy, rr, ss As Integer
        ' This local counter numbers the records; Main receives its final value as the return
        ' value.
        Dim counter As Integer
        Dim resf1(41), resf2(41) As Single
        ' Maps each main-bar number to a row of bar_ft and bar_m_c; it is read once from the first
        ' line and is the same for every member.
        Dim kei_mat(SnmaxOld - 1) As Integer
        Dim face(1), qs(1) As Integer
        Dim qnx(2), qny(2) As Single
        Dim pw(1), xb(1), xb0(1) As Single
        Dim water(17), water2(17) As Single
        Dim f As Single
        Dim ctl As Integer
        Dim ud(1) As Integer

        ' fdt/idt hold the top section and datf2/dati2 the bottom. They are zeroed only here, so
        ' each member overwrites just the slots its lines supply.
        For i = 0 To Dnmax
            fdt(i) = 0
            datf2(i) = 0
        Next
        For i = 0 To Snmax
            idt(i) = 0
            dati2(i) = 0
        Next
        For i = 0 To 41
            resf1(i) = 0 : resf2(i) = 0
        Next

        FileOpen(2, FilExp, OpenMode.Input)
        cs = LineInput(2)
        Call get_kei_mat(cs, kei_mat)

        ' Field 0 picks which material-line field holds the face length, field 1 is the shear
        ' method code, fields 2–4 are three factors and field 5 is the minimum pw. These apply to
        ' every member unless the member's own larger value overrides them in col_import_mat.
        For i = 0 To 1
            cs = LineInput(2)
            Call txt_to_val(cs, water, ctl, 5)
            face(i) = CInt(water(0) + 0.1)
            qs(i) = CInt(water(1) + 0.1)
            For n = 0 To 2
                If i = 0 Then
                    qnx(n) = water(2 + n)
                Else
                    qny(n) = water(2 + n)
                End If
            Next
            pw(i) = water(5)
        Next
        import = 1
        counter = 0
        Do While EOF(2) = False
            cs = LineInput(2)
            t = Trim(cs)

            ' Fields 0–4 go to memb_index, 5–6 to dati(20)/(21) (the X/Y limit tensile ratio
            ' switches), 7–8 to xb, the seismic multipliers col_import_str applies, and 9 to
            ' dati(22).
            cs = LineInput(2)
            Call txt_to_val(cs, water, ctl, 9)
            For i = 0 To 4
                memb_index(i) = CInt(water(i) + 0.1)
            Next

            idt(20) = CInt(water(5) + 0.1)
            idt(21) = CInt(water(6) + 0.1)
            dati2(20) = idt(20)
            dati2(21) = idt(21)
            xb(0) = water(7)   ' ﾌｪｲｽの長さ
            xb(1) = water(8)   ' ﾌｪｲｽの長さ
            idt(22) = CInt(water(9) + 0.1)
            dati2(22) = idt(22)

            ' Field 17 is saved in f, because the next read into water overwrites it.
            cs = LineInput(2)
            Call txt_to_val(cs, water, ctl, 17)
            f = water(17)

            ' Field 0 of 0 means a rectangle: width and depth come from fields 2 and 1, X/Y main
            ' bar counts from 9/10 (top) and 12/13 (bottom). Otherwise the section is circular:
            ' width is forced to 0, which col_151 later reads as ud = 1, and one count (field 11
            ' top, 14 bottom) serves both directions.
            If Int(water(0)) = 0 Then
                idt(15) = CInt(0)
                dati2(15) = CInt(0)
                fdt(0) = water(2)
                fdt(1) = water(1)
                datf2(0) = water(2)
                datf2(1) = water(1)
                idt(0) = CInt(water(9) + 0.1)
                idt(0 + 6) = CInt(water(10) + 0.1)
                dati2(0) = CInt(water(12) + 0.1)
                dati2(0 + 6) = CInt(water(13) + 0.1)
            Else                         '/* 円形断面 */
                idt(15) = 1
                dati2(15) = 1
                fdt(0) = 0
                datf2(0) = 0
                fdt(1) = water(1)
                datf2(1) = water(1)
                idt(0) = CInt(water(11) + 0.1)
                idt(0 + 6) = CInt(water(11) + 0.1)
                dati2(0) = CInt(water(14) + 0.1)
                dati2(0 + 6) = CInt(water(14) + 0.1)
            End If

            ' Main-bar and hoop bar numbers, used as indexes into bar_at and bar_d_c; hoop numbers
            ' above 10 use hi_bar_data instead.
            idt(12) = CInt(water(7) + 0.1)
            idt(13) = CInt(water(8) + 0.1)
            dati2(12) = idt(12)
            dati2(13) = idt(13)

            ' Hoops are packed as count×1000 + spacing, so 4150 gives 4 legs at 150; the spacing
            ' must stay below 1000.
            yy = CInt(water(15) + 0.1)
            idt(1) = yy \ 1000
            idt(2) = yy Mod 1000
            dati2(1) = idt(1)
            dati2(2) = idt(2)
            yy = CInt(water(16) + 0.1)
            idt(7) = yy \ 1000
            idt(8) = yy Mod 1000
            dati2(7) = idt(7)
            dati2(8) = idt(8)


            cs = LineInput(2)
            Call txt_to_val(cs, water, ctl, 17)
            ' When the saved field 17 exceeds 0.1, a tenth of it replaces field 12. col_import_mat
            ' stores that field as datf(29), the value bar_dtf adds the bar diameters to.
            If f > 0.1 Then
                water(12) = 0.1 * f
            End If
            Call col_import_mat(fdt, idt, face, qs, qnx, qny, pw, water)

            cs = LineInput(2)
            Call txt_to_val(cs, water, ctl, Dn)
            Call col_import_str(fdt, water, xb)

            cs = LineInput(2)
            Call txt_to_val(cs, water, ctl, 17)
            If f > 0.1 Then
                water(12) = 0.1 * f
            End If
            Call col_import_mat(datf2, dati2, face, qs, qnx, qny, pw, water)

            cs = LineInput(2)
            Call txt_to_val(cs, water, ctl, Dn)
            Call col_import_str(datf2, water, xb)

            ' Both snow lines are read before either is stored, because col_import_str_snow keeps
            ' fields 5–9 of each in datf(50–54) whatever snow_case is.
            cs = LineInput(2)
            Call txt_to_val(cs, water, ctl, Dn)
            cs = LineInput(2)
            Call txt_to_val(cs, water2, ctl, Dn)
            Call col_import_str_snow(fdt, water)
            Call col_import_str_snow(datf2, water2)

            ' In a snow run the snow lines replace the forces just stored. The zero multipliers in
            ' xb0 are floored to 1 by col_import_str, so snow forces are not amplified.
            If snow_case > 0 Then
                xb0(0) = 0 : xb0(1) = 0
                Call col_import_str(fdt, water, xb0)
                Call col_import_str(datf2, water2, xb0)
            End If

            ' For each end, flag 0 means the beam's shear governs: field 2 (X) or 5 (Y) goes to
            ' datf(9)/(10) or (23)/(24) with dati flag 1. Any other flag stores 0 and flag 0. rr
            ' is the top end and ss the bottom.
            cs = LineInput(2)
            Call txt_to_val(cs, water, ctl, 5)
            rr = CInt(water(0) + 0.1)
            ss = CInt(water(1) + 0.1)
            If rr = 0 Then
                idt(4) = CInt(1)
                fdt(9) = water(2)
            Else
                idt(4) = CInt(0)
                fdt(9) = 0
            End If
            If ss = 0 Then
                idt(5) = CInt(1)
                fdt(10) = water(2)
            Else
                idt(5) = CInt(0)
                fdt(10) = 0
            End If
            rr = CInt(water(3) + 0.1)
            ss = CInt(water(4) + 0.1)
            If rr = 0 Then
                idt(10) = CInt(1)
                fdt(14 + 9) = water(5)
            Else
                idt(10) = CInt(0)
                fdt(14 + 9) = 0
            End If
            If ss = 0 Then
                idt(11) = CInt(1)
                fdt(14 + 10) = water(5)
            Else
                idt(11) = CInt(0)
                fdt(14 + 10) = 0
            End If

            ' Beam settings are the same for both sections, so the bottom arrays get copies of the
            ' top values.
            datf2(9) = fdt(9) : datf2(10) = fdt(10)
            datf2(14 + 9) = fdt(14 + 9) : datf2(14 + 10) = fdt(14 + 10)
            dati2(4) = idt(4) : dati2(5) = idt(5)
            dati2(10) = idt(10) : dati2(11) = idt(11)

            ' Records are numbered from 1. col_170 writes nothing when col_150 returns 0, which
            ' leaves that slot as Main pre-sized it.
            counter += 1
            i = col_170(fdt, datf2, idt, dati2, resf1, resf2, ud, t, kei_mat, counter)
        Loop

        FileClose(2)
        import = 0
        Return counter
    End Function

    '/*-----------------------------------------------------------*/
    Private Sub col_import_mat(ByRef datf() As Single, ByRef dati() As Integer, ByRef face() As Integer,
                       ByRef qs() As Integer, ByRef qnx() As Single, ByRef qny() As Single, ByRef pw() As Single, ByVal f1() As Single)

        ' Maps a material line into one section: X/Y clear heights (fields 0 and 4) ÷100 into
        ' datf(11)/(25), the selected face lengths ÷100 into datf(34)/(35), fields 10–11 ÷100 into
        ' datf(38)/(39), field 8 into datf(28) (×10 is Fc in col_151), field 12 into datf(29) and
        ' field 13 into dati(14).
        datf(11) = f1(0) / 100
        datf(14 + 11) = f1(4) / 100
        ' face(0) = k reads field k for X and face(1) = k reads field 4+k for Y; a code of 0
        ' stores zero.
        If face(0) > 0 Then
            datf(2 * 14 + 6) = f1(face(0)) / 100
        Else
            datf(2 * 14 + 6) = 0
        End If
        If face(1) > 0 Then
            datf(2 * 14 + 7) = f1(4 + face(1)) / 100
        Else
            datf(2 * 14 + 7) = 0
        End If
        datf(2 * 14 + 10) = f1(10) / 100
        datf(2 * 14 + 11) = f1(11) / 100

        ' The header code is renumbered into dati(3)/(9): 0→2, 1→1, 2→3, 3→4, and any other value
        ' leaves the existing code. In col_151, 1 is end-moment shear over clear height, 2 is QL +
        ' factor×QE, 4 is QL + QE, 3 is the smaller of 1 and 2, and 0 is a separate case.
        Select Case qs(0)         '// ライン pos to code
            Case 0
                dati(3) = 2
            Case 1
                dati(3) = 1
            Case 2
                dati(3) = 3
            Case 3
                dati(3) = 4
        End Select
        Select Case qs(1)       '// ライン pos to code
            Case 0
                dati(9) = 2
            Case 1
                dati(9) = 1
            Case 2
                dati(9) = 3
            Case 3
                dati(9) = 4
        End Select
        ' A negative clear height switches that direction to code 2, which does not use the clear
        ' height.
        If datf(11) < 0 Then
            datf(11) = 0
            dati(3) = 2
        End If
        If datf(14 + 11) < 0 Then
            datf(14 + 11) = 0
            dati(9) = 2
        End If
        ' Factor 1 goes to datf(12)/(26), the multiplier on end-moment shear. Factor 2 goes to
        ' datf(13)/(27), the multiplier on |NE| in the ultimate-moment axial force. Factor 0 goes
        ' to datf(36)/(37), the QE factor.
        datf(12) = qnx(1)
        datf(2 * 14 + 8) = qnx(0)
        datf(13) = qnx(2)

        datf(14 + 12) = qny(1)
        datf(2 * 14 + 9) = qny(0)
        datf(DnmaxOld) = qny(2)

        If f1(14) > qnx(0) Then         '//入力値が大きいならそっちを優先
            datf(2 * 14 + 8) = f1(14)
        End If
        If f1(16) > qny(0) Then      '//入力値が大きいならそっちを優先
            datf(2 * 14 + 9) = f1(16)
        End If

        ' Minimum hoop ratio, compared in percent with 100×pw in col_151. dati(18)/(19) record
        ' whether the member's own value replaced the header value, which moves a shortfall from
        ' err_index(2) to err_index(8).
        datf(46) = pw(0)
        datf(47) = pw(1)
        dati(18) = 0 : dati(19) = 0
        If f1(15) > pw(0) Then
            datf(46) = f1(15)
            dati(18) = 1
        End If
        If f1(17) > pw(1) Then
            datf(47) = f1(17)
            dati(19) = 1
        End If
        datf(29) = f1(12)
        datf(28) = f1(8)
        dati(14) = CInt(f1(13) + 0.1)

    End Sub

    '/*-----------------------------------------------------------*/
    Private Sub col_import_str(ByRef datf() As Single, ByVal f1() As Single, ByVal qw() As Single)
        ' Field 0 is the long-term axial force datf(3), and fields 1–4 the absolute X/Y long-term
        ' moments and shears. Fields 5–10, the seismic axial, moment and shear for X and Y, are
        ' multiplied by the direction's factor. Fields 11–12 are divided by 10 into datf(42)/(43),
        ' and fields 13–14 are the orthogonal seismic moments used with calc_opt1.
        Dim fx, fy As Single

        datf(3) = f1(0)
        datf(5) = Math.Abs(f1(1))
        datf(Dn + 5) = Math.Abs(f1(2))
        datf(7) = Math.Abs(f1(3))
        datf(Dn + 7) = Math.Abs(f1(4))

        fx = qw(0)
        fy = qw(1)
        ' Factors below 1.001 count as 1, so zero leaves forces unscaled; qw(0) = 1.25 turns an
        ' input ME of 80 into 100.
        If fx < 1.001 Then fx = 1
        If fy < 1.001 Then fy = 1

        datf(4) = fx * Math.Abs(f1(5))
        datf(6) = fx * Math.Abs(f1(6))
        datf(2 * Dn + 4) = fx * Math.Abs(f1(7))
        datf(Dn + 4) = fy * Math.Abs(f1(8))
        datf(Dn + 6) = fy * Math.Abs(f1(9))
        datf(2 * Dn + 5) = fy * Math.Abs(f1(10))

        datf(3 * Dn) = f1(11) / 10
        datf(3 * Dn + 1) = f1(12) / 10

        ' The amplified ME is copied to datf(30)/(31), because col_151 replaces datf(6)/(20) with
        ' |ME − QE×face length| while col_150 still needs the original for its M/Q ratio.
        datf(30) = datf(6) : datf(RnmaxOld) = datf(Dn + 6)

        datf(48) = Math.Abs(f1(13))
        datf(49) = Math.Abs(f1(14))
        ' col_181 prints these factors as the seismic stress amplification.
        datf(40) = fx : datf(41) = fy

    End Sub

    '/*-----------------------------------------------------------*/
    Private Sub col_import_str_snow(ByRef datf() As Single, ByVal f1() As Single)

        ' Snow forces go to their own slots: field 5 (axial) as given and fields 6–9 as absolute
        ' values, in datf(50)–datf(54). col_des and col_151 subtract 0.35 times these when
        ' dati(22) is 2.
        datf(50) = f1(5)
        datf(51) = Math.Abs(f1(6))
        datf(52) = Math.Abs(f1(7))
        datf(53) = Math.Abs(f1(8))
        datf(Dnmax) = Math.Abs(f1(9))

    End Sub

    '/*-----------------------------------------------------------*/
    Public Function col_170(ByVal datf1() As Single, ByVal datf2() As Single, ByVal dati1() As Integer,
                     ByVal dati2() As Integer, ByVal resf1() As Single, ByVal resf2() As Single,
                     ByVal ud() As Integer, ByVal title As String, ByVal kei_mat() As Integer,
                     ByVal n As Integer) As Integer

        ' The field order here defines the record that col_ref reads back, so the two must change
        ' together; a member whose col_150 result is 0 gets no record.
        Dim fp As Integer
        Dim fs As Byte
        Dim ff As Integer
        Dim ii As Integer

        fp = col_150(datf1, datf2, dati1, dati2, resf1, resf2, ud, kei_mat)        '    /* 150 柱の断面の検定 */

        If fp = 0 Then
            '/* 計算を行わないとき */
            col_170 = 0
        Else
            ' mode 0 writes record n in file order; otherwise ng_index(n) gives the record number.
            ' With ng_index(3) = 7 and datsize 958, writing starts at byte 6×958+1 = 5749.
            If mode = 0 Then
                ff = (n - 1) * datsize + 1
            Else
                ff = (ng_index(n) - 1) * datsize + 1
            End If
            ' The FilePut calls below give no position, so they continue from wherever title_fil
            ' leaves file 1.
            Call title_fil(title, 0, ff)
            For ii = 0 To 4
                ' Integers are stored as 16-bit Short; CShort raises OverflowException outside
                ' −32768 to 32767.
                Dim short_ As Short = CShort(memb_index(ii))
                FilePut(1, short_)
            Next
            For ii = 0 To 9
                Dim short_ As Short = CShort(err_index(ii))
                FilePut(1, short_)
            Next
            For ii = 0 To Dnmax
                FilePut(1, datf1(ii))
            Next
            For ii = 0 To Dnmax
                FilePut(1, datf2(ii))
            Next
            For ii = 0 To Snmax
                Dim short_ As Short = CShort(dati1(ii))
                FilePut(1, short_)
            Next
            For ii = 0 To Snmax
                Dim short_ As Short = CShort(dati2(ii))
                FilePut(1, short_)
            Next
            For ii = 0 To 41
                FilePut(1, resf1(ii))
            Next
            For ii = 0 To 41
                FilePut(1, resf2(ii))
            Next
            For ii = 0 To 10
                Dim short_ As Short = CShort(kei_mat(ii))
                FilePut(1, short_)
            Next
            For ii = 0 To 1
                Dim short_ As Short = CShort(ud(ii))
                FilePut(1, short_)
            Next

            ' fs is never assigned, so these are 12 zero padding bytes; col_ref skips the same 12.
            For ii = 1 To 12
                FilePut(1, fs)
            Next

            col_170 = 1
        End If

    End Function

    '/*-----------------------------------------------------------*/
    Public Function col_ref(ByRef datf1() As Single, ByRef datf2() As Single,
                     ByRef dati1() As Integer, ByRef dati2() As Integer, ByRef resf1() As Single, ByRef resf2() As Single,
                     ByRef ud() As Integer, ByRef title As String, ByRef kei_mat() As Integer,
                     ByVal n As Integer, Optional ByVal nPrn As Integer = 0) As Integer

        ' Reads one record in exactly col_170's order and types, also restoring memb_index and
        ' err_index. nPrn = 1 forces file order even when mode is not 0, which col_180 relies on.
        Dim fs As Byte
        Dim ff As Integer
        Dim ii As Integer

        If mode = 0 Or nPrn = 1 Then
            ff = (n - 1) * datsize + 1
        Else
            ff = (ng_index(n) - 1) * datsize + 1
        End If
        Call title_fil(title, 1, ff)
        For ii = 0 To 4
            Dim short_ As Short
            FileGet(1, short_)
            memb_index(ii) = short_
        Next
        For ii = 0 To 9
            Dim short_ As Short
            FileGet(1, short_)
            err_index(ii) = short_
        Next
        For ii = 0 To Dnmax
            FileGet(1, datf1(ii))
        Next
        For ii = 0 To Dnmax
            FileGet(1, datf2(ii))
        Next
        For ii = 0 To Snmax
            Dim short_ As Short
            FileGet(1, short_)
            dati1(ii) = short_
        Next
        For ii = 0 To Snmax
            Dim short_ As Short
            FileGet(1, short_)
            dati2(ii) = short_
        Next
        For ii = 0 To 41
            FileGet(1, resf1(ii))
        Next
        For ii = 0 To 41
            FileGet(1, resf2(ii))
        Next
        For ii = 0 To 10
            Dim short_ As Short
            FileGet(1, short_)
            kei_mat(ii) = short_
        Next
        For ii = 0 To 1
            Dim short_ As Short
            FileGet(1, short_)
            ud(ii) = short_
        Next

        For ii = 1 To 12
            FileGet(1, fs)
        Next

        col_ref = 1

    End Function

    '/*-----------------------------------------------------------*/
    Public Function col_150(ByRef datf1() As Single, ByRef datf2() As Single, ByRef dati1() As Integer,
                     ByRef dati2() As Integer, ByRef resf1() As Single, ByRef resf2() As Single,
                     ByRef ud() As Integer, ByVal kei_mat() As Integer) As Integer

        ' Runs col_151 or col_151_snow on the top and then the bottom section. Outside snow it
        ' then merges their shear, bond and tensile-ratio results into resf1 and datf1, so the top
        ' arrays carry the member-level outcome. The value returned is the bottom section's
        ' result.
        Dim d_max, s_max As Single
        Dim mi, ii As Integer
        Dim mdr_g, ri As Integer
        Dim qq As Single
        Dim maxmq(1, 3) As Single
        Dim ret As Integer

        ' err_index is cleared once per member, so the counts from both col_151 calls add
        ' together.
        For ii = 0 To 9
            err_index(ii) = 0
        Next

        ' Per direction ii, over both sections: slot 0 is the larger |ML|, 1 is |ML|+|ME|
        ' (unreduced ME), 2 is |QL| and 3 is |QL|+|QE|, each ×0.1. They feed the M/(Q·d) ratios
        ' and the bond stress.
        For ii = 0 To 1
            maxmq(ii, 0) = Math.Abs(datf1(ii * Dn + 5))
            maxmq(ii, 1) = Math.Abs(datf1(ii * Dn + 5)) + Math.Abs(datf1(ii + 30))
            maxmq(ii, 2) = Math.Abs(datf1(ii * Dn + 7))
            maxmq(ii, 3) = Math.Abs(datf1(ii * Dn + 7)) + Math.Abs(datf1(ii + 32))
            If Math.Abs(datf2(ii * Dn + 5)) > maxmq(ii, 0) Then maxmq(ii, 0) = Math.Abs(datf2(ii * Dn + 5))
            If Math.Abs(datf2(ii * Dn + 5)) + Math.Abs(datf2(ii + 30)) > maxmq(ii, 1) Then
                maxmq(ii, 1) = Math.Abs(datf2(ii * Dn + 5)) + Math.Abs(datf2(ii + 30))
            End If
            If Math.Abs(datf2(ii * Dn + 7)) > maxmq(ii, 2) Then maxmq(ii, 2) = Math.Abs(datf2(ii * Dn + 7))
            If Math.Abs(datf2(ii * Dn + 7)) + Math.Abs(datf2(ii + 32)) > maxmq(ii, 3) Then
                maxmq(ii, 3) = Math.Abs(datf2(ii * Dn + 7)) + Math.Abs(datf2(ii + 32))
            End If
            For mi = 0 To 3
                maxmq(ii, mi) = 0.1 * maxmq(ii, mi)
            Next
        Next

        If snow_case = 0 Then
            ret = col_151(datf1, dati1, resf1, ud, kei_mat, maxmq)
        Else
            ret = col_151_snow(datf1, dati1, resf1, ud, kei_mat, maxmq)
        End If


        If snow_case = 0 Then
            ret = col_151(datf2, dati2, resf2, ud, kei_mat, maxmq)
        Else
            ret = col_151_snow(datf2, dati2, resf2, ud, kei_mat, maxmq)
        End If


        ' d_max is 1.5 times the bond limit, with Fc = 10×datf1(28): min(13.5 + 0.04·Fc, 0.1·Fc)
        ' for deformed bars and min(0.06·Fc, 13.5) for round bars. Fc 240 gives 23.1×1.5 = 34.65
        ' or 13.5×1.5 = 20.25.
        s_max = CSng(10 * datf1(28))
        If bar_maru(3) = 0 Then
            d_max = 13.5 + 0.04 * s_max
            If d_max > (0.1 * s_max) Then d_max = 0.1 * s_max
        Else
            d_max = 0.06 * s_max
            If d_max > 13.5 Then d_max = CSng(13.5)
        End If
        d_max = 1.5 * d_max

        If snow_case = 0 Then
            For mi = 0 To 1
                ' Only codes 0, 1 and 3 get here. qq is the shear from the top and bottom ultimate
                ' moments over the clear height, e.g. (30 + 26)/3.5 = 16. It can lower the design
                ' shear datf1(44+mi), and the ratio resf1(13) = QS/QA is then recomputed.
                If dati1(mi * 6 + 3) <> 2 And dati1(mi * 6 + 3) <> 4 Then
                    qq = (resf1(mi * 16 + 15) + resf2(mi * 16 + 15)) / datf1(mi * Dn + 11)
                    If resf1(mi * 16 + 11) >= 0.001F Then
                        ' With neither end beam-governed, the smaller of qq and col_151's value is
                        ' kept.
                        If (dati1(mi * 6 + 4) + dati1(mi * 6 + 5)) = 0 Then
                            If qq < datf1(44 + mi) Then
                                datf1(44 + mi) = qq
                                resf1(mi * 16 + 13) = datf1(44 + mi) / resf1(mi * 16 + 11)
                            End If
                        Else
                            ' Top end beam-governed: start from the bottom section's design shear
                            ' and ratio. Under code 1, a smaller qq replaces it and clears the
                            ' beam flag.
                            If dati1(mi * 6 + 4) = 1 And dati1(mi * 6 + 5) = 0 Then
                                datf1(44 + mi) = datf2(44 + mi)
                                resf1(mi * 16 + 13) = resf2(mi * 16 + 13)

                                If dati1(mi * 6 + 3) = 1 Then
                                    If qq < datf1(44 + mi) Then
                                        dati1(mi * 6 + 4) = 0
                                        datf1(44 + mi) = qq
                                        resf1(mi * 16 + 13) = datf1(44 + mi) / resf1(mi * 16 + 11)
                                    End If
                                End If

                            ElseIf dati1(mi * 6 + 4) = 0 And dati1(mi * 6 + 5) = 1 Then
                                ' Bottom end beam-governed: the top section's value stays unless
                                ' code 1 and a smaller qq apply. With both ends flagged nothing
                                ' changes.
                                If dati1(mi * 6 + 3) = 1 Then
                                    If qq < datf1(44 + mi) Then
                                        dati1(mi * 6 + 5) = 0
                                        datf1(44 + mi) = qq
                                        resf1(mi * 16 + 13) = datf1(44 + mi) / resf1(mi * 16 + 11)
                                    End If
                                End If

                            End If
                        End If
                    End If
                End If
                ' This counts for every code, including 2 and 4.
                If resf1(mi * 16 + 13) > 1.0 Then err_index(1) += 1
                ' resf(38+mi) enters as col_151's bond resistance term, and the smaller of the two
                ' sections is used: τ = 1000×maxmq(mi,3)/term is compared with d_max for
                ' err_index(7). τ×0.1 and d_max×0.1 are then kept for printing. Without both
                ' terms, or with skip_tau set, resf1 gets 0.
                If resf1(38 + mi) > 0.001 And resf2(38 + mi) > 0.001 And skip_tau = 0 Then
                    If resf1(38 + mi) > resf2(38 + mi) Then resf1(38 + mi) = resf2(38 + mi)
                    resf1(38 + mi) = CSng(1000 * maxmq(mi, 3) / resf1(38 + mi))
                    If resf1(38 + mi) > d_max Then
                        err_index(7) += 1
                    End If
                    resf1(38 + mi) = 0.1 * resf1(38 + mi)
                    resf2(38 + mi) = 0.1 * d_max
                Else
                    resf1(38 + mi) = 0
                End If
                ' err_index(9) already includes both sections' counts. With none counted, resf1
                ' keeps the larger pt (32/33) with its limit (34/35). Otherwise it keeps the
                ' section that exceeds its limit, and the bottom when both exceed and the bottom's
                ' pt is larger.
                If dati1(20 + mi) > 0 Then
                    If err_index(9) = 0 Then
                        If resf2(2 * 16) > resf1(2 * 16) Then
                            resf1(2 * 16) = resf2(2 * 16)
                            resf1(2 * 16 + 2) = resf2(2 * 16 + 2)
                        End If
                        If resf2(MAX_DATF) > resf1(MAX_DATF) Then
                            resf1(MAX_DATF) = resf2(MAX_DATF)
                            resf1(2 * 16 + 3) = resf2(2 * 16 + 3)
                        End If
                    Else
                        mdr_g = 0
                        ri = 0
                        If resf1(2 * 16 + 2) > 0.00001 And resf1(2 * 16) > resf1(2 * 16 + 2) Then mdr_g = 1
                        If resf2(2 * 16 + 2) > 0.00001 And resf2(2 * 16) > resf2(2 * 16 + 2) Then ri = 1
                        If mdr_g = 1 And ri = 1 And resf2(2 * 16) > resf1(2 * 16) Then mdr_g = 0
                        If ri = 1 And mdr_g = 0 Then
                            resf1(2 * 16) = resf2(2 * 16)
                            resf1(2 * 16 + 2) = resf2(2 * 16 + 2)
                            resf1(2 * 16) = resf2(2 * 16)
                            resf1(2 * 16 + 2) = resf2(2 * 16 + 2)
                        End If

                        mdr_g = 0
                        ri = 0
                        If resf1(2 * 16 + 3) > 0.00001 And resf1(MAX_DATF) > resf1(2 * 16 + 3) Then mdr_g = 1
                        If resf2(2 * 16 + 3) > 0.00001 And resf2(MAX_DATF) > resf2(2 * 16 + 3) Then ri = 1
                        If mdr_g = 1 And ri = 1 And resf2(MAX_DATF) > resf1(MAX_DATF) Then mdr_g = 0
                        If ri = 1 And mdr_g = 0 Then
                            resf1(MAX_DATF) = resf2(MAX_DATF)
                            resf1(2 * 16 + 3) = resf2(2 * 16 + 3)
                            resf1(MAX_DATF) = resf2(MAX_DATF)
                            resf1(2 * 16 + 3) = resf2(2 * 16 + 3)
                        End If
                    End If
                End If
            Next mi

            ' The merged design shear is converted once, after both directions, and copied so both
            ' sections' records hold it.
            datf1(44) = t_to_kn(datf1(44))
            datf1(45) = t_to_kn(datf1(45))
            datf2(44) = datf1(44)
            datf2(45) = datf1(45)
        End If

        Return ret

    End Function

    '/*-----------------------------------------------------------*/
    Private Function col_151(ByRef datf0() As Single, ByRef dati() As Integer, ByRef resf() As Single,
                     ByRef ud() As Integer, ByVal kei_mat() As Integer, ByVal maxmq(,) As Single) As Integer
        ' Works on a copy dtf0 converted by kn_to_t. It fills missing bars, then computes bending
        ' ratios, ultimate moment and design shear, hoop ratio, face shear, QA, pg, axial ratio
        ' and the tensile-ratio limit, counting failures in err_index. It returns 0 before any
        ' write-back when D−dt or Fc is unusable, a code-2 QE factor is under 0.99, or code 1
        ' lacks a clear height.
        Dim ap As Single
        Dim mi, ret As Integer
        Dim ap_x As Single
        Dim at, dt, sreb, ttb As Single
        Dim rrt_max, rrt_min As Single
        Dim rqa As Single
        Dim s1, mat As Single
        Dim sp(1) As Integer
        Dim nal, i, j As Integer
        Dim fx, fc, w As Single
        Dim smax, smin, ptx, delts_b, dtf1 As Single
        Dim bn1, bn2 As Single
        Dim alp As Single
        Dim xafx(1, 3) As Single
        Dim fsc(1), fc_l(1), fs(1) As Single
        Dim dtf0(54) As Single

        ' The caller's values stay untouched until the end, where only slots 2, 6, 14–17, 20, 44
        ' and 45 are written back.
        For i = 0 To Dnmax
            dtf0(i) = datf0(i)
        Next

        ' datf(28)×10 is the Fc the formulas use, so datf(28) = 24 gives 240 in con_use.
        dtf0(28) = 10 * dtf0(28)
        ' Force slots 3–10 and 17–24, seismic slots 30–33 and 48–54 pass through kn_to_t; slots
        ' 44/45 are zeroed because the design shear is rebuilt below.
        For j = 0 To 1
            For i = 3 To 10
                dtf0(i + 14 * j) = kn_to_t(dtf0(i + 14 * j))
            Next
        Next
        For i = 30 To MAX_DATF
            dtf0(i) = kn_to_t(dtf0(i))
        Next
        For i = 48 To Dnmax
            dtf0(i) = kn_to_t(dtf0(i))
        Next
        dtf0(44) = 0 : dtf0(45) = 0

        fsc(0) = 0 : fsc(1) = 0

        Call set_bar_ft1(bar_ft)

        For mi = 0 To 41
            resf(mi) = 0
        Next

        con_use = CSng(dtf0(28))               '/* コンクリートの Fc */
        dt_s = dtf0(29)
        bar_use = dati(12)
        bar_use_s = dati(13)
        con_mat = dati(14)
        ' at is the perimeter term in the bond resistance. For round bars it is π·d/10 from ybar
        ' (R16: 0.314159×16 ≈ 5.03); for deformed bars it is set to 3 plus the bar number.
        If bar_maru(3) = 0 Then       '/* 異形鉄筋のとき */
            at = CSng(3 + bar_use)
        Else              '/* 丸鋼の場合 */
            at = CSng(0.314159 * ybar(SnmaxOld + bar_use))
        End If

        ' ME is reduced by QE times the face length and kept as an absolute value: ME 100, QE 40
        ' and face 0.5 give 80.
        dtf0(6) = Math.Abs(dtf0(30) - dtf0(32) * dtf0(34))
        dtf0(20) = Math.Abs(dtf0(31) - dtf0(33) * dtf0(35))


        ' Unless dati(16) is set, the Y section is derived from X. A rectangle's width and depth
        ' are swapped, a circle gets width 0 and the same diameter, and the Y long-term axial
        ' force equals X's.
        If dati(16) = 0 Then
            If dati(15) = 0 Then
                dtf0(14) = dtf0(1)
                dtf0(15) = dtf0(0)
            Else
                dtf0(14) = 0
                dtf0(15) = dtf0(1)
            End If
            dtf0(17) = dtf0(3)
        End If

        ap_x = 1

        ' col_dtf uses dt_s, bar_use and bar_use_s, so it must follow their assignment above.
        col_dtf(dtf0)

        '    /***** x,y 方向の材料物性値の入力表示  *****/
        Call col_des(dtf0, dati(Snmax), resf)
        ' col_des has just put N+NE, N−NE and ML+ME into resf(16j+0..2); xafx(j,0..2) caches b, D
        ' and dt for direction j.
        Dim j2 As Integer
        For j2 = 0 To 1
            For i = 0 To 2
                xafx(j2, i) = dtf0(14 * j2 + i)
            Next
        Next
        ' ud(j) is −1 with no section or with NE, ML and ME all below 0.001 (that direction is not
        ' checked), 1 for a circle (width under 0.1) and 0 for a rectangle. Later steps may set
        ' −2.
        For j = 0 To 1
            ud(j) = 0
            If (dtf0(14 * j + 0) < 0.001F And dtf0(14 * j + 1) < 0.001F) Or (dtf0(14 * j + 4) < 0.001F And dtf0(14 * j + 5) < 0.001F And dtf0(14 * j + 6) < 0.001F) Then
                ud(j) = -1
            Else
                If dtf0(14 * j + 0) < 0.1 And dtf0(14 * j + 1) > 0.1 Then
                    ud(j) = 1
                End If

                ' D − dt must exceed 0.001 and Fc must be set; the message depends on whether D −
                ' 2·dt is also too small.
                If xafx(j, 1) - xafx(j, 2) < 0.001F Or con_use < 0.001F Then
                    If xafx(j, 1) - 2.0 * xafx(j, 2) < 0.001F Then
                        Call err_200("柱の有効せいが確保できません", 0)
                    Else
                        Call err_300("コンクリート強度")
                    End If
                    ret = 0
                    Return ret
                End If
                If dati(6 * j + 3) = 2 And dtf0(36 + j) < 0.99 Then
                    Call err_300("QEの割増率")
                    ret = 0
                    Return ret
                End If
                If dati(6 * j + 3) = 1 And dtf0(14 * j + 11) < 0.001F Then
                    Call err_200("内のり高さを入力して下さい", 0)
                    ret = 0
                    Return ret
                End If
            End If
        Next

        Dim j3 As Integer
        Dim fq(1), ft(1) As Single

        ' fq holds the concrete allowables Fc/3 and 2Fc/3 (80 and 160 for Fc 240), and ft the bar
        ' allowables from bar_ft columns 0 and 1. Index 0 serves the long-term check and 1 the
        ' short-term ones.
        fq(0) = CSng(con_use / 3)
        fq(1) = CSng(con_use * 2 / 3)

        If bar_maru(3) = 0 Then
            ft(0) = bar_ft(kei_mat(bar_use), 0)
            ' With user_mat 0 and main bar number 6 or above, the long-term bar allowable is fixed
            ' at 2000, or bar_si(6) when unit_si and unit_conv are both nonzero.
            If user_mat = 0 And bar_use >= 6 Then      '//主筋がSD490以上なら
                If unit_si = 0 Or unit_conv = 0 Then
                    ft(0) = CSng(2000)
                Else
                    ft(0) = bar_si(6)
                End If
            End If

            ft(1) = bar_ft(kei_mat(bar_use), 1)
            nal = 0
        Else
            ' Round main bars use bar_ft row 5, or row 4 when bar_maru(6) is 1; nal = 11 then
            ' selects the R half of bar_at.
            If bar_maru(6) <> 1 Then
                j3 = 5
            Else
                j3 = 4
            End If

            ft(0) = bar_ft(j3, 0)
            ft(1) = bar_ft(j3, 1)
            nal = 11
        End If


        ' Fills missing main-bar and hoop counts before they are used below; a direction it cannot
        ' size gets ud = −2 and 999 bars.
        Call col_152(dtf0, dati, resf, ud, fq, ft)


        '/* 鉄筋の検定 */
        For j = 0 To 1
            If ud(j) < 0 Then Continue For
            bn1 = dati(j * 6) * bar_at(nal + bar_use)             '/*  鉄筋の断面積 */

            ' Rectangle: pt = As/(b·D) goes to resf(32+j). With skip_tau 0, the bond resistance
            ' 0.875·at·n·(D−dt) goes to resf(38+j) for col_150.
            If ud(j) = 0 Then
                xafx(j, 3) = bn1 / (xafx(j, 0) * xafx(j, 1))
                fx = xafx(j, 0) : fc = xafx(j, 1)

                resf(2 * 16 + j) = xafx(j, 3)

                If skip_tau = 0 Then
                    resf(38 + j) = CSng(0.875 * at * dati(6 * j) * (xafx(j, 1) - xafx(j, 2)))
                End If

            Else
                ' Circle: pg uses the gross circle area, and fx = fc is the side of a square of
                ' equal area. Tension steel counts w bars: 2 up to 4 bars, then 2 + (n−4)/4, so 12
                ' bars give 4.
                xafx(j, 3) = CSng(bn1 / (PI * xafx(j, 1) * xafx(j, 1) / 4.0))
                fx = CSng(Math.Sqrt(PI * xafx(j, 1) * xafx(j, 1) / 4.0))
                fc = fx

                If dati(6 * j) <= 4 Then
                    w = 2
                Else
                    w = CSng(2 + (dati(6 * j) - 4) / 4)  '//5本以上なら
                End If

                bn1 = w * bar_at(nal + bar_use)

                resf(2 * 16 + j) = CSng(bn1 / (PI * xafx(j, 1) * xafx(j, 1) / 4.0))

            End If
            ' s1 = 1000·(N + factor×|NE|). Up to 0.4·b·D·Fc the ultimate moment is 0.8·As·ft(1)·D
            ' + ½·s1·D·(1 − s1/(b·D·Fc)); above that it is 0.8·As·ft(1)·D + 0.12·b·D²·Fc. The
            ' result is scaled by 0.00001 into resf(16j+15).
            s1 = CSng(1000.0 * (dtf0(3 + j * 14) + dtf0(13 + j * 14) * Math.Abs(dtf0(4 + j * 14))))
            If s1 <= CDbl(0.4) * fx * fc * con_use Then
                resf(16 * j + 15) = CSng(0.8 * bn1 * ft(1) * fc + 1 / 2 * s1 * fc * (1 - s1 / (fx * fc * con_use)))
            Else
                resf(16 * j + 15) = CSng(0.8 * bn1 * ft(1) * fc + 0.12 * fx * fc * fc * con_use)
            End If

            resf(16 * j + 15) *= 0.00001

            ' Design shear dtf0(44+j): code 0 is slot 8 minus resf(36+j), floored at 0; code 1
            ' uses bn1, codes 2 and 4 use bn2, and code 3 the smaller of the two.
            If dati(j * 6 + 3) = 0 Then
                dtf0(44 + j) = dtf0(8 + j * 14) - resf(36 + j)
                If dtf0(44 + j) < 0 Then dtf0(44 + j) = 0
            Else
                bn1 = 0 : bn2 = 0
                ' bn1 sums the two end values (the ultimate moment, or the slot 9/10 beam value
                ' when that end is flagged), divides by the clear height and multiplies by the
                ' slot 12/26 factor. Without a clear height it stays 0.
                If (dati(j * 6 + 3) = 1 Or dati(j * 6 + 3) = 3) And dtf0(11 + j * 14) > 0.001F Then
                    If dati(j * 6 + 4) = 0 Then
                        bn1 = resf(16 * j + 15)
                    Else
                        bn1 = dtf0(9 + 14 * j)  '/* 梁が負担する短期のQE */
                    End If

                    If dati(j * 6 + 5) = 0 Then
                        bn2 = resf(16 * j + 15)
                    Else
                        bn2 = dtf0(10 + 14 * j)  '/* 梁が負担する短期のQE */
                    End If
                    bn1 = (bn1 + bn2) / dtf0(11 + 14 * j)

                    If fsc(j) < 0.001F Then
                        bn1 = dtf0(12 + j * 14) * bn1
                    End If
                End If

                ' Code 4 adds QE once, other codes add QE times the slot 36/37 factor; with
                ' dati(22) = 2, 0.35 times the snow shear is taken off.
                If dati(j * 6 + 3) <> 1 Then
                    If dati(j * 6 + 3) = 4 Then
                        bn2 = dtf0(7 + 14 * j) + dtf0(32 + j)
                    Else
                        bn2 = dtf0(7 + 14 * j) + dtf0(36 + j) * dtf0(32 + j)
                    End If

                    If dati(Snmax) = 2 Then
                        bn2 = bn2 - 0.35 * dtf0(53 + j)
                    End If
                End If

                If dati(j * 6 + 3) = 1 Then
                    dtf0(44 + j) = bn1
                ElseIf dati(j * 6 + 3) = 2 Or dati(j * 6 + 3) = 4 Then
                    dtf0(44 + j) = bn2
                Else        '/* 設定が、両方の場合 */
                    If bn1 < bn2 Then
                        dtf0(44 + j) = bn1
                    Else
                        dtf0(44 + j) = bn2
                    End If
                End If

            End If

        Next j

        '**********************************************************
        '/* 終局曲げ耐力 */
        Dim bg As Single

        ' Long-term bending at NL. col_rna gives the axial range and break points, and col_rma the
        ' moment. NL outside the open range leaves bg 0 and the ratio at 99.999, which
        ' err_index(0) counts.
        For j = 0 To 1
            If ud(j) < 0 Then Continue For
            bn1 = dtf0(Dn * j + 3)
            bg = 0
            If ud(j) = 0 Then
                col_rna(xafx(j, 0), xafx(j, 1), xafx(j, 2), fq(0), ft(0), xafx(j, 3), smax, smin, sreb, rrt_max, rrt_min)
                If bn1 < rrt_max And bn1 > rrt_min Then
                    col_rma(xafx(j, 0), xafx(j, 1), xafx(j, 2), fq(0), ft(0), xafx(j, 3), bn1, smax, smin, sreb, bg)
                End If
            Else
                col_rna_en(xafx(j, 1), xafx(j, 2), fq(0), ft(0), xafx(j, 3), smax, smin, sreb, rrt_max, rrt_min, ttb)
                If bn1 < rrt_max And bn1 > rrt_min Then
                    col_rma_en(xafx(j, 1), xafx(j, 2), fq(0), ft(0), xafx(j, 3), bn1, smax, smin, sreb, ttb, bg)
                End If
            End If
            If bg > 0.001F Then
                resf(16 * j + 3) = bg
                resf(16 * j + 6) = Math.Abs(dtf0(14 * j + 5)) / bg
            Else
                resf(16 * j + 6) = 99.999
            End If
        Next j

        fc_l(0) = 0 : fc_l(1) = 0

        ' Short-term checks at N+NE (i = 0) and N−NE (i = 1) use fq(1)/ft(1). The moment goes to
        ' resf(16j+4+i) and MS/M to resf(16j+7+i).
        For j = 0 To 1
            If ud(j) < 0 Then Continue For
            For i = 0 To 1

                bn1 = resf(16 * j + i)
                bg = 0
                If ud(j) = 0 Then
                    ptx = xafx(j, 3)
                    col_rna(xafx(j, 0), xafx(j, 1), xafx(j, 2), fq(1), ft(1), ptx, smax, smin, sreb, rrt_max, rrt_min)
                    If bn1 < rrt_max And bn1 > rrt_min Then
                        col_rma(xafx(j, 0), xafx(j, 1), xafx(j, 2), fq(1), ft(1), ptx, bn1, smax, smin, sreb, bg)
                    End If
                Else
                    col_rna_en(xafx(j, 1), xafx(j, 2), fq(1), ft(1), xafx(j, 3), smax, smin, sreb, rrt_max, rrt_min, ttb)
                    If bn1 < rrt_max And bn1 > rrt_min Then
                        col_rma_en(xafx(j, 1), xafx(j, 2), fq(1), ft(1), xafx(j, 3), bn1, smax, smin, sreb, ttb, bg)
                    End If
                End If
                If bg > 0.001F Then
                    resf(16 * j + 4 + i) = bg
                    resf(16 * j + 7 + i) = Math.Abs(resf(16 * j + 2)) / bg
                    ' With calc_opt1 1, the other direction's (ME' + ML) over its own allowable at
                    ' the same axial force is added to the ratio.
                    If calc_opt1 = 1 Then
                        j2 = (j + 1) Mod 2
                        If ud(j) = 0 Then
                            ptx = xafx(j2, 3)
                            col_rna(xafx(j2, 0), xafx(j2, 1), xafx(j2, 2), fq(1), ft(1), ptx, smax, smin, sreb, rrt_max, rrt_min)
                            If bn1 < rrt_max And bn1 > rrt_min Then
                                col_rma(xafx(j2, 0), xafx(j2, 1), xafx(j2, 2), fq(1), ft(1), ptx, bn1, smax, smin, sreb, bg)
                            End If
                        Else
                            col_rna_en(xafx(j2, 1), xafx(j2, 2), fq(1), ft(1), xafx(j2, 3), smax, smin, sreb, rrt_max, rrt_min, ttb)
                            If bn1 < rrt_max And bn1 > rrt_min Then
                                col_rma_en(xafx(j2, 1), xafx(j2, 2), fq(1), ft(1), xafx(j2, 3), bn1, smax, smin, sreb, ttb, bg)
                            End If
                        End If
                        If bg > 0.001F Then
                            resf(16 * j + 7 + i) += (dtf0(48 + j2) + dtf0(14 * j2 + 5)) / bg
                        End If
                    End If
                Else
                    resf(16 * j + 7 + i) = 99.999
                End If
            Next i
        Next j

        '/**** 終局曲げ終了   *****/

        If bar_maru(4) = 0 Then
            nal = 0
        Else
            nal = 11
        End If

        ' smin is reused as the area of one hoop bar: hi_bar_data column 1 above 10, otherwise
        ' bar_at with the round-bar offset when bar_maru(4) is set.
        If bar_use_s > 10 Then
            smin = hi_bar_data(bar_use_s - 10, 1)
        Else
            smin = bar_at(nal + bar_use_s)
        End If

        For j = 0 To 1
            sp(j) = 0

            ' A missing hoop count or spacing sets ud(j) = −2, which skips that direction in every
            ' later step. pw = legs×area/(0.1·b·spacing): 2 × 0.71 at 100 with b 60 gives 1.42/600
            ' ≈ 0.0024.
            If dati(6 * j + 1) = 0 Or dati(6 * j + 2) = 0 Then
                ud(j) = -2
            End If
            If ud(j) >= 0 Then
                If ud(j) = 0 Then
                    resf(16 * j + 9) = dati(6 * j + 1) * smin / (0.1 * xafx(j, 0) * dati(6 * j + 2))
                Else
                    fx = CSng(Math.Sqrt(PI * xafx(j, 1) * xafx(j, 1) / 4.0))
                    resf(16 * j + 9) = CSng(dati(6 * j + 1) * smin / (0.1 * fx * dati(6 * j + 2)))
                End If

                If resf(16 * j + 9) < 0.0019 Then
                    sp(j) = 1
                End If
            End If
        Next j

        '/* フェイス部分のせん断検討 */

        Call con_fs(fs)
        ' Face shear capacity is 0.001·b·(D−dt)·0.875·α·fs(0), with α = 4/(M/(Q·d) + 1) held
        ' within 1–1.5 and d = 0.01·(D−dt). M/(Q·d) = 2 gives α = 4/3, while 0.5 gives 2.67, cut
        ' to 1.5. The ratio |QL|/capacity goes to slot 12 and α to slot 14.
        For j = 0 To 1
            If ud(j) < 0 Then Continue For
            If ud(j) = 0 Then
                fx = xafx(j, 0) : fc = xafx(j, 1)
            Else
                fx = CSng(Math.Sqrt(PI * xafx(j, 1) * xafx(j, 1) / 4.0))
                fc = fx
            End If
            dt = xafx(j, 2)

            ap_x = 1
            If maxmq(j, 2) > 0.001F Then
                ap_x = CSng(maxmq(j, 0) / (maxmq(j, 2) * 0.01 * (fc - dt)))
                ap_x = CSng(2 * 2 / (ap_x + 1))
                If ap_x < 1 Then
                    ap_x = 1
                ElseIf ap_x > 1.5 Then
                    ap_x = CSng(1.5)
                End If
            End If

            resf(16 * j + 10) = CSng(0.001 * CDbl(fx) * (CDbl(fc - dt)) * 0.875 * CDbl(ap_x) * fs(0))
            If resf(16 * j + 10) > 0.001F Then
                resf(16 * j + 12) = Math.Abs(dtf0(7 + j * 14)) / resf(16 * j + 10)
            End If
            resf(16 * j + 14) = ap_x
        Next j

        ' mat is the hoop allowable passed to col_rqa. High-strength hoops use hi_bar_data column
        ' 3 (×10 in SI). Otherwise it is 3000 when user_mat is 0 outside SI, and bar_ft column 1
        ' of the hoop's row in the other cases.
        If bar_use_s > 10 Then
            If unit_si = 0 Or unit_conv = 0 Then
                mat = hi_bar_data(bar_use_s - 10, 3)
            Else
                mat = CSng(10 * hi_bar_data(bar_use_s - 10, 3))
            End If
        Else
            If user_mat = 0 Then
                If unit_si = 0 Or unit_conv = 0 Then
                    mat = CSng(3000)
                Else
                    If bar_maru(4) = 0 Then
                        mat = bar_ft(kei_mat(bar_use_s), 1)
                    Else
                        If bar_maru(6) < 2 Then
                            mat = bar_ft(4, 1)
                        Else
                            mat = bar_ft(5, 1)
                        End If
                    End If
                End If
            Else
                mat = bar_ft(kei_mat(bar_use_s), 1)
            End If
        End If

        For j = 0 To 1
            If ud(j) < 0 Then Continue For
            If ud(j) = 0 Then
                fx = xafx(j, 0) : fc = xafx(j, 1)
            Else
                fx = CSng(Math.Sqrt(PI * xafx(j, 1) * xafx(j, 1) / 4.0))
                fc = fx
            End If
            dt = xafx(j, 2)

            ap_x = 1
            ' Only code 4 takes α from the seismic M/Q (maxmq 1 and 3); other codes pass 1.
            If dati(j * 6 + 3) = 4 Then
                If maxmq(j, 3) > 0.001F Then
                    ap_x = CSng(maxmq(j, 1) / (maxmq(j, 3) * 0.01 * (fc - dt)))
                    ap_x = CSng(2 * 2 / (ap_x + 1))
                    If ap_x < 1 Then
                        ap_x = 1
                    ElseIf ap_x > 1.5 Then
                        ap_x = CSng(1.5)
                    End If
                End If
            End If

            ' QA goes to resf(16j+11) and design shear/QA to resf(16j+13); when QA is 0.001 or
            ' less both stay 0.
            Call col_rqa(fx, fc, dt, fs(1), mat, resf(16 * j + 9), dati(j * 6 + 3), ap_x, rqa)
            If rqa > 0.001F Then
                resf(16 * j + 11) = CSng(rqa)
                resf(16 * j + 13) = dtf0(44 + j) / resf(16 * j + 11)
            End If
        Next j


        '**** せん断検討終了   *****/

        If calc_opt1 = 1 Then
            ' With calc_opt1, the X and Y long-term bending ratios are added and the sum is kept
            ' in both.
            resf(6) = resf(6) + resf(22)
            resf(22) = resf(6)
        End If

        resf(40) = col_pg(dtf0, dati)

        ' resf(41) = 1000·(N + larger |NE|)/(A·Fc), with A = b·D or πD²/4. For 300 + 100 on 60×60
        ' at Fc 240: 400000/864000 ≈ 0.46, which is above the 0.333 counted later.
        If dati(15) = 0 Then
            ap = dtf0(0) * dtf0(1)              '//  as = b*d
        Else
            ap = CSng(PI * dtf0(1) * dtf0(1) / 4.0)            '//  円形断面のとき
        End If

        If Math.Abs(dtf0(4)) > Math.Abs(dtf0(18)) Then
            bn1 = dtf0(3) + Math.Abs(dtf0(4))
        Else
            bn1 = dtf0(3) + Math.Abs(dtf0(18))
        End If

        resf(41) = CSng(1000.0 * bn1 / ap / dtf0(28))

        ' Limit tensile ratios are rebuilt for each section. Only deformed main bars on a
        ' rectangle, with the switch on and QL+QE positive, get one.
        resf(2 * 16 + 2) = 0
        resf(2 * 16 + 3) = 0

        For i = 0 To 1

            If bar_maru(3) = 0 And dati(20 + i) > 0 And ud(i) = 0 And dtf0(7 + i * 14) + dtf0(32 + i) > 0.001F Then
                ' bn1 = 100·(ML+ME)/((QL+QE)·D) is the shear span ratio, used only between 0.0001
                ' and 3. alp is 0.7 when the X and Y main counts add to 4, otherwise 0.6. col_153
                ' receives D and dt ×10, and Fc and the short-term main-bar allowable ×0.1.
                bn1 = CSng(100.0 * (dtf0(5 + i * 14) + dtf0(6 + i * 14)) / (dtf0(7 + i * 14) + dtf0(32 + i)) / dtf0(1 + i * 14))

                If 0.0001 < bn1 And bn1 < 3 Then
                    If dati(0) + dati(6) = 4 Then
                        alp = 0.7F
                    Else
                        alp = 0.6F
                    End If
                    resf(2 * 16 + 2 + i) = col_153(bn1, CSng(10 * dtf0(1 + i * 14)), CSng(10 * dtf0(2 + i * 14)), CSng(0.1 * dtf0(28)), CSng(0.1 * bar_ft(kei_mat(bar_use), 1)), alp, dati(12))
                End If
            End If

        Next i

        '/* 計算結果のチェック */
        For j = 0 To 1
            ' err_index(0) counts bending ratios over 1, (1) the face shear ratio, (2)/(8) pw
            ' below the minimum, (3) pg under 0.8, (4) slenderness, (5) axial ratio over 1/3, (6)
            ' hoop spacing over 100 and (9) pt above its limit.
            If ud(j) < 0 Then Continue For
            For i = 6 To 8
                If resf(16 * j + i) > 1.0 Then err_index(0) += 1
            Next i
            If resf(16 * j + 12) > 1.0 Then err_index(1) += 1

            If 100.0 * resf(16 * j + 9) < dtf0(46 + j) Then
                If dati(18 + j) = 0 Then
                    err_index(2) += 1
                Else
                    err_index(8) += 1
                End If
            End If
        Next

        If resf(40) < 0.8 Then err_index(3) += 1

        ' Slenderness is the smaller section side (D for a circle) over 100 times the larger
        ' stored clear height; 60 against 3.5 gives 60/350 ≈ 0.17, which passes both 1/15 and
        ' 1/10.
        If dati(15) = 0 Then
            If dtf0(0) < dtf0(1) Then
                delts_b = dtf0(0)
            Else
                delts_b = dtf0(1)
            End If
        Else
            delts_b = dtf0(1)      '//  円形断面のとき,D
        End If

        If dtf0(11) > dtf0(25) Then
            dtf1 = dtf0(11)
        Else
            dtf1 = dtf0(25)
        End If

        delts_b = CSng(delts_b / (100.0 * dtf1))

        If (dati(14) = 0) Then
            If delts_b < 0.0666 Then err_index(4) += 1
        Else
            If delts_b < 0.1 Then err_index(4) += 1
        End If
        If resf(41) > 0.333 Then err_index(5) += 1

        If dati(2) > 100 Or dati(8) > 100 Then err_index(6) += 1
        If dati(20) > 0 And resf(2 * 16 + 2) > 0.00001 And resf(2 * 16) > resf(2 * 16 + 2) Then
            err_index(9) += 1
        End If
        If dati(21) > 0 And resf(2 * 16 + 3) > 0.00001 And resf(MAX_DATF) > resf(2 * 16 + 3) Then
            err_index(9) += 1
        End If

        ' The derived dt and Y section, the reduced ME and the Y axial force are written back, the
        ' forces through t_to_kn. The design shear in 44/45 stays in the working unit until
        ' col_150 converts it.
        datf0(2) = dtf0(2)
        datf0(14) = dtf0(14)
        datf0(15) = dtf0(15)
        datf0(16) = dtf0(16)
        datf0(6) = t_to_kn(dtf0(6))
        datf0(20) = t_to_kn(dtf0(20))
        datf0(17) = t_to_kn(dtf0(17))
        datf0(44) = dtf0(44)
        datf0(45) = dtf0(45)
        Return 1

    End Function

    Private Function col_151_snow(ByRef datf0() As Single, ByRef dati() As Integer, ByRef resf() As Single,
         ByRef ud() As Integer, ByVal kei_mat() As Integer, ByVal maxmq(,) As Single) As Integer

        ' Snow version of col_151: the same working copy, but no input validation, short-term
        ' allowables for every check, col_des called with 0, and only bending and face shear
        ' computed. Only err_index(0) and (1) are counted.
        Dim mi As Integer
        Dim ap_x As Single
        Dim dt, sreb, ttb As Single
        Dim rrt_max, rrt_min As Single
        Dim sp(1) As Integer
        Dim nal, i, j As Integer
        Dim fx, fc, w As Single
        Dim smax, smin As Single
        Dim bn1 As Single
        Dim xafx(1, 3) As Single
        Dim fsc(1), fc_l(1), fs(1) As Single
        Dim dtf0(54) As Single


        For i = 0 To Dnmax
            dtf0(i) = datf0(i)
        Next

        dtf0(28) = 10 * dtf0(28)
        For j = 0 To 1
            For i = 3 To 10
                dtf0(i + 14 * j) = kn_to_t(dtf0(i + 14 * j))
            Next
        Next
        For i = 30 To MAX_DATF
            dtf0(i) = kn_to_t(dtf0(i))
        Next
        ' Only the orthogonal moments 48–49 are converted here; slots 50–54 stay as read.
        For i = 48 To 49
            dtf0(i) = kn_to_t(dtf0(i))
        Next
        dtf0(44) = 0 : dtf0(45) = 0

        fsc(0) = 0 : fsc(1) = 0

        Call set_bar_ft1(bar_ft)

        For mi = 0 To 41
            resf(mi) = 0
        Next

        con_use = CSng(dtf0(28))               '/* コンクリートの Fc */
        dt_s = dtf0(29)
        bar_use = dati(12)
        bar_use_s = dati(13)
        con_mat = dati(14)


        If dati(16) = 0 Then
            If dati(15) = 0 Then
                dtf0(14) = dtf0(1)
                dtf0(15) = dtf0(0)
            Else
                dtf0(14) = 0
                dtf0(15) = dtf0(1)
            End If
            dtf0(17) = dtf0(3)
        End If

        ap_x = 1


        col_dtf(dtf0)

        '    /***** x,y 方向の材料物性値の入力表示  *****/
        Call col_des(dtf0, 0, resf)
        Dim j2 As Integer
        For j2 = 0 To 1
            For i = 0 To 2
                xafx(j2, i) = dtf0(14 * j2 + i)
            Next
        Next
        ' Same direction classification as col_151, without the checks that stop the calculation.
        For j = 0 To 1
            ud(j) = 0
            If (dtf0(14 * j + 0) < 0.001F And dtf0(14 * j + 1) < 0.001F) Or (dtf0(14 * j + 4) < 0.001F And dtf0(14 * j + 5) < 0.001F And dtf0(14 * j + 6) < 0.001F) Then
                ud(j) = -1
            ElseIf dtf0(14 * j + 0) < 0.1 And dtf0(14 * j + 1) > 0.1 Then
                ud(j) = 1
            End If
        Next

        Dim j3 As Integer
        Dim fq(1), ft(1) As Single


        fq(1) = CSng(con_use * 2 / 3)

        If bar_maru(3) = 0 Then
            ft(1) = bar_ft(kei_mat(bar_use), 1)
            nal = 0
        Else
            If bar_maru(6) <> 1 Then
                j3 = 5
            Else
                j3 = 4
            End If

            ft(1) = bar_ft(j3, 1)
            nal = 11
        End If
        ' Both levels use the short-term allowables, so the single bending check runs the snow
        ' forces stored in the ordinary slots against 2Fc/3 and ft(1).
        fq(0) = fq(1)
        ft(0) = ft(1)
        Call col_152(dtf0, dati, resf, ud, fq, ft)

        '**********************************************************
        '/* 終局曲げ耐力 */
        Dim bg As Single

        For j = 0 To 1
            If ud(j) < 0 Then Continue For
            bn1 = dati(j * 6) * bar_at(nal + bar_use)             '/*  鉄筋の断面積 */

            If ud(j) = 0 Then
                xafx(j, 3) = bn1 / (xafx(j, 0) * xafx(j, 1))
                fx = xafx(j, 0) : fc = xafx(j, 1)

            Else
                xafx(j, 3) = CSng(bn1 / (PI * xafx(j, 1) * xafx(j, 1) / 4.0))
                fx = CSng(Math.Sqrt(PI * xafx(j, 1) * xafx(j, 1) / 4.0))
                fc = fx

                If dati(6 * j) <= 4 Then
                    w = 2
                Else
                    w = CSng(2 + (dati(6 * j) - 4) / 4)  '//5本以上なら
                End If

            End If
        Next j

        ' One bending check per direction at slot 3's axial force; in a snow run that slot and
        ' slot 5 hold the snow forces.
        For j = 0 To 1
            If ud(j) < 0 Then Continue For
            bn1 = dtf0(Dn * j + 3)
            bg = 0
            If ud(j) = 0 Then
                col_rna(xafx(j, 0), xafx(j, 1), xafx(j, 2), fq(0), ft(0), xafx(j, 3), smax, smin, sreb, rrt_max, rrt_min)
                If bn1 < rrt_max And bn1 > rrt_min Then
                    col_rma(xafx(j, 0), xafx(j, 1), xafx(j, 2), fq(0), ft(0), xafx(j, 3), bn1, smax, smin, sreb, bg)
                End If
            Else
                col_rna_en(xafx(j, 1), xafx(j, 2), fq(0), ft(0), xafx(j, 3), smax, smin, sreb, rrt_max, rrt_min, ttb)
                If bn1 < rrt_max And bn1 > rrt_min Then
                    col_rma_en(xafx(j, 1), xafx(j, 2), fq(0), ft(0), xafx(j, 3), bn1, smax, smin, sreb, ttb, bg)
                End If
            End If
            If bg > 0.001F Then
                resf(16 * j + 3) = bg
                resf(16 * j + 6) = Math.Abs(dtf0(14 * j + 5)) / bg
            Else
                resf(16 * j + 6) = 99.999
            End If
        Next j


        '/**** 終局曲げ終了   *****/

        If bar_maru(4) = 0 Then
            nal = 0
        Else
            nal = 11
        End If

        If bar_use_s > 10 Then
            smin = hi_bar_data(bar_use_s - 10, 1)
        Else
            smin = bar_at(nal + bar_use_s)
        End If

        For j = 0 To 1
            sp(j) = 0

            If dati(6 * j + 1) = 0 Or dati(6 * j + 2) = 0 Then
                ud(j) = -2
            End If
            If ud(j) >= 0 Then
                If ud(j) = 0 Then
                    resf(16 * j + 9) = dati(6 * j + 1) * smin / (0.1 * xafx(j, 0) * dati(6 * j + 2))
                Else
                    fx = CSng(Math.Sqrt(PI * xafx(j, 1) * xafx(j, 1) / 4.0))
                    resf(16 * j + 9) = CSng(dati(6 * j + 1) * smin / (0.1 * fx * dati(6 * j + 2)))
                End If

                If resf(16 * j + 9) < 0.0019 Then
                    sp(j) = 1
                End If
            End If
        Next j

        '/* フェイス部分のせん断検討 */

        Call con_fs(fs)
        ' fs(0) is overwritten with the short-term value, so face shear also uses it.
        fs(0) = fs(1)
        For j = 0 To 1
            If ud(j) < 0 Then Continue For
            If ud(j) = 0 Then
                fx = xafx(j, 0) : fc = xafx(j, 1)
            Else
                fx = CSng(Math.Sqrt(PI * xafx(j, 1) * xafx(j, 1) / 4.0))
                fc = fx
            End If
            dt = xafx(j, 2)

            ap_x = 1
            If maxmq(j, 2) > 0.001F Then
                ap_x = CSng(maxmq(j, 0) / (maxmq(j, 2) * 0.01 * (fc - dt)))
                ap_x = CSng(2 * 2 / (ap_x + 1))
                If ap_x < 1 Then
                    ap_x = 1
                ElseIf ap_x > 1.5 Then
                    ap_x = CSng(1.5)
                End If
            End If

            resf(16 * j + 10) = CSng(0.001 * CDbl(fx) * (CDbl(fc - dt)) * 0.875 * CDbl(ap_x) * fs(0))
            If resf(16 * j + 10) > 0.001F Then
                resf(16 * j + 12) = Math.Abs(dtf0(7 + j * 14)) / resf(16 * j + 10)
            End If
            resf(16 * j + 14) = ap_x

        Next j

        If calc_opt1 = 1 Then
            resf(6) = resf(6) + resf(22)
            resf(22) = resf(6)
        End If

        '/* 計算結果のチェック */
        For j = 0 To 1
            If ud(j) < 0 Then Continue For

            ' Only the bending ratio (slot 6) and the face shear ratio (slot 12) are counted.
            If resf(j * Rn + 6) > 1.0 Then
                err_index(0) += 1
            End If
            If resf(j * Rn + 12) > 1.0 Then
                err_index(1) += 1
            End If
        Next
        datf0(2) = dtf0(2)
        datf0(14) = dtf0(14)
        datf0(15) = dtf0(15)
        datf0(16) = dtf0(16)
        datf0(17) = t_to_kn(dtf0(17))
        Return 1

    End Function

    '/*-----------------------------------------------------------*/
    Private Sub col_152(ByRef datf() As Single, ByRef dati() As Integer, ByRef resf() As Single,
                ByVal ud() As Integer, ByVal fc() As Single, ByVal ft() As Single)
        ' Fills counts left at 0. The main-bar ratio is the largest of three found by col_rat or
        ' col_rat_en: NL with ML, then N+ and N− with MS. Hoop legs follow from slot 8 (22 for Y).
        ' A direction whose ratio cannot be found gets ud = −2 and 999 bars.
        Dim pt, pd, swr As Single
        Dim mi, ii As Integer
        Dim j As Integer
        Dim stam(0 To 2), fs(1) As Single
        Dim fss, stx As Single

        If bar_maru(3) = 0 Then       '/* 異形鉄筋のとき */
            ii = 0
        Else              '/* 丸鋼の場合 */
            ii = 11
        End If

        For mi = 0 To 1
            ' Directions with bars given, or already excluded by ud, are left alone.
            If dati(6 * mi) > 0 Or ud(mi) < 0 Then Continue For

            stam(0) = 0
            stam(1) = 0
            stam(2) = 0

            If ud(mi) = 0 Then
                j = col_rat(datf(Dn * mi), datf(1 + 14 * mi), datf(2 + 14 * mi), fc(0), ft(0), datf(3 + 14 * mi), Math.Abs(datf(5 + 14 * mi)), pt)
                If j = 0 Then ud(mi) = -2 Else stam(0) = pt

                j = col_rat(datf(Dn * mi), datf(1 + 14 * mi), datf(2 + 14 * mi), fc(1), ft(1), resf(16 * mi), resf(16 * mi + 2), pt)
                If j = 0 Then ud(mi) = -2 Else stam(1) = pt
                j = col_rat(datf(Dn * mi), datf(1 + 14 * mi), datf(2 + 14 * mi), fc(1), ft(1), resf(16 * mi + 1), resf(16 * mi + 2), pt)
                If j = 0 Then ud(mi) = -2 Else stam(2) = pt

            Else '//円形断面の時
                j = col_rat_en(datf(1 + 14 * mi), datf(2 + 14 * mi), fc(0), ft(0), datf(3 + 14 * mi), Math.Abs(datf(5 + 14 * mi)), pt)
                If j = 0 Then ud(mi) = -2 Else stam(0) = pt

                j = col_rat_en(datf(1 + 14 * mi), datf(2 + 14 * mi), fc(1), ft(1), resf(16 * mi), resf(16 * mi + 2), pt)
                If j = 0 Then ud(mi) = -2 Else stam(1) = pt
                j = col_rat_en(datf(1 + 14 * mi), datf(2 + 14 * mi), fc(1), ft(1), resf(16 * mi + 1), resf(16 * mi + 2), pt)
                If j = 0 Then ud(mi) = -2 Else stam(2) = pt
            End If

            If ud(mi) = -2 Then
                dati(6 * mi) = 999 : Continue For
            End If
            pt = stam(0)

            For j = 1 To 2
                If stam(j) > pt Then pt = stam(j)
            Next j

            If ud(mi) = 0 Then       '//一般
                ' Rectangles need As = pt·b·D, and circles at least pt 0.008 of the circle area.
                ' The count is Int(As/area) + 1: pt 0.008 on D 60 is 22.6, and 22.6/5.07 (D25) =
                ' 4.46 gives 5 bars.
                pd = pt * datf(14 * mi) * datf(1 + 14 * mi)
            Else                '//円形
                If pt < 0.008 Then
                    pt = CSng(0.008)
                End If
                pd = CSng(pt * PI * datf(1 + 14 * mi) * datf(1 + 14 * mi) / 4.0)
            End If
            dati(6 * mi) = CInt(Int(pd / bar_at(ii + bar_use)) + 1) ' /* 鉄筋の本数 */

        Next

        '    /* フープ筋の許容応力度 */
        Call con_fs(fs)

        If bar_maru(4) = 0 Then       '/* 異形鉄筋のとき */
            ii = 0
        Else            '/* 丸鋼の場合 */
            ii = 11
        End If

        For mi = 0 To 1
            ' Hoops are designed only when their count is 0; j = 7/8·(D − dt), and b is the side,
            ' or the equal-area square side for a circle.
            If ud(mi) < 0 Or dati(6 * mi + 1) > 0 Then Continue For

            If ud(mi) = 0 Then
                fss = datf(14 * mi) : stx = (datf(1 + 14 * mi) - datf(2 + 14 * mi)) * 7 / 8
            Else
                fss = CSng(Math.Sqrt(PI * datf(1 + 14 * mi) * datf(1 + 14 * mi) / 4.0))
                stx = (fss - datf(14 * mi + 2)) * 7 / 8
            End If

            If datf(8 + 14 * mi) > 0.001F Then
                ' pw = 2·(1000·Q − b·j·fs(1))/(b·j·3000) + 0.002, never below 0.002, and legs =
                ' Int(pw·b·0.1·spacing/area) + 1. With pw 0.002, b 60, spacing 100 and D10:
                ' 1.2/0.71 = 1.69 gives 2 legs.
                swr = CSng(2 * (1000 * datf(8 + 14 * mi) - CDbl(fss * stx * fs(1))))

                swr = CSng(swr / CDbl(fss * stx * 3000) + 0.002)

                If swr < 0.002 Then
                    swr = 0.002
                End If

                pd = CSng(swr * fss * 0.1 * dati(mi * 6 + 2) / bar_at(ii + bar_use_s))

                dati(mi * 6 + 1) = CInt(Int(pd) + 1)
            End If

            ' At least two legs are always set, also when no shear needs them.
            If dati(mi * 6 + 1) < 2 Then dati(mi * 6 + 1) = 2

        Next

    End Sub
    '/*-----------------------------------------------------------*/
    Private Function col_153(ByVal qd As Single, ByVal d As Single, ByVal dt As Single, ByVal fc As Single,
                     ByVal sy As Single, ByVal k As Single, ByVal nbar As Integer) As Single

        ' Limit tensile ratio. With qd the shear span ratio, xx = (qd·d − 0.5·qd·(d−dt))/d, and
        ' the result is 1/(sy/(3.14159·k·xx·√fc) + 1.27·d/db), db being ybar of bar nbar. qd 2, d
        ' 600 and dt 60 give xx = (1200 − 540)/600 = 1.1.
        Dim mat1, mat2, qdx, xx As Single

        mat1 = qd * d

        qdx = CSng(0.5 * qd * (d - dt))

        xx = (mat1 - qdx) / d

        mat2 = sy / (3.14159 * k * xx * Math.Sqrt(fc)) + 1.27 * d / ybar(nbar)

        mat2 = 1 / mat2

        col_153 = mat2

    End Function

    '/*-----------------------------------------------------------*/
    Private Sub col_des(ByRef datf() As Single, ByVal snow As Integer, ByRef resf() As Single)
        ' Combined short-term forces per direction are written to resf: N+NE, N−NE and ML+ME,
        ' where ME is the face-reduced value. A direction with neither NE nor ME keeps its zeros.
        ' With snow = 2, 0.35 times the snow axial force and that direction's snow moment are
        ' subtracted.
        Dim ii As Integer

        For ii = 0 To 1
            If datf(Dn * ii + 4) < 0.001F And datf(Dn * ii + 6) < 0.001F Then Continue For

            resf(16 * ii) = datf(14 * ii + 3) + datf(14 * ii + 4)
            resf(16 * ii + 1) = datf(14 * ii + 3) - datf(14 * ii + 4)
            resf(16 * ii + 2) = datf(14 * ii + 5) + datf(14 * ii + 6)
            If snow = 2 Then
                resf(16 * ii) = CSng(resf(16 * ii) - 0.35 * datf(50))
                resf(16 * ii + 1) = CSng(resf(16 * ii + 1) - 0.35 * datf(50))
                resf(16 * ii + 2) = CSng(resf(16 * ii + 2) - 0.35 * datf(50 + 1 + ii))
            End If

        Next ii

    End Sub

    '/*-----------------------------------------------------------*/
    Private Sub col_dtf(ByRef datf() As Single)

        ' Both directions share one depth to the bar centre; the 0,0 arguments mean no second
        ' layer.
        Dim dt As Single

        Call bar_dtf(0, 0, dt)

        datf(2) = dt
        datf(16) = dt

    End Sub

    '/*-----------------------------------------------------------*/
    Private Function col_rat(ByVal b As Single, ByVal d As Single, ByVal dt As Single,
                             ByVal fc As Single, ByVal ft As Single, ByVal nd As Single,
                             ByVal md As Single, ByRef pt As Single) As Integer

        ' Searches pt in 0–0.02 for the smallest ratio whose allowable moment at axial force nd
        ' exceeds md, halving until the bracket is at most 0.0001 (eight halvings). Returns 0 when
        ' even 0.02 leaves nd out of range or the moment below md.
        Dim pt1, pt2, dum, rat As Single
        Dim smax, smin, sreb, rrt_max, rrt_min As Single

        pt = 0
        pt1 = 0
        pt2 = CSng(0.02)
        dum = CSng(0.0001)

        Call col_rna(b, d, dt, fc, ft, pt1, smax, smin, sreb, rrt_max, rrt_min)

        ' If no bars already carry md, pt stays 0 and the search is skipped.
        If nd < rrt_max And nd > rrt_min Then
            col_rma(b, d, dt, fc, ft, pt1, nd, smax, smin, sreb, rat)
            If rat > md Then
                Return 1
            End If
        End If

        Call col_rna(b, d, dt, fc, ft, pt2, smax, smin, sreb, rrt_max, rrt_min)

        If nd > rrt_max Or nd < rrt_min Then
            Return 0
        End If

        col_rma(b, d, dt, fc, ft, pt2, nd, smax, smin, sreb, rat)

        If rat < md Then
            Return 0
        End If

        ' A midpoint with nd outside the axial range counts as too little steel. The upper bound
        ' always carries md, so it is the value returned.
        Do
            Dim pt3 As Single

            pt3 = CSng((pt1 + pt2) / 2)
            Call col_rna(b, d, dt, fc, ft, pt3, smax, smin, sreb, rrt_max, rrt_min)
            If nd > rrt_max Or nd < rrt_min Then
                pt1 = pt3
            Else
                col_rma(b, d, dt, fc, ft, pt3, nd, smax, smin, sreb, rat)
                If rat > md Then
                    pt2 = pt3
                Else
                    pt1 = pt3
                End If
            End If
        Loop Until (pt2 - pt1 <= dum)

        pt = pt2

        Return 1

    End Function

    '/*-----------------------------------------------------------*/
    Private Function col_rat_en(ByVal d As Single, ByVal dt As Single, ByVal fc As Single,
                                ByVal ft As Single, ByVal nd As Single, ByVal md As Single, ByRef pg As Single) As Integer

        ' Same search for circles, on pg in 0–0.04 with col_rna_en/col_rma_en; nine halvings reach
        ' 0.0001.
        Dim pg1, pg2, dum, rat As Single
        Dim smax, smin, ttb, sreb, rrt_max, rrt_min As Single

        pg = 0
        pg1 = 0
        pg2 = CSng(0.04)
        dum = CSng(0.0001)

        Call col_rna_en(d, dt, fc, ft, pg1, smax, smin, sreb, rrt_max, rrt_min, ttb)

        If nd < rrt_max And nd > rrt_min Then
            col_rma_en(d, dt, fc, ft, pg1, nd, smax, smin, sreb, ttb, rat)
            If rat > md Then
                Return 1
            End If
        End If

        Call col_rna_en(d, dt, fc, ft, pg2, smax, smin, sreb, rrt_max, rrt_min, ttb)

        If nd > rrt_max Or nd < rrt_min Then
            Return 0
        End If

        col_rma_en(d, dt, fc, ft, pg2, nd, smax, smin, sreb, ttb, rat)

        If rat < md Then
            Return 0
        End If

        Do
            Dim pg3 As Single
            pg3 = CSng((pg1 + pg2) / 2)
            Call col_rna_en(d, dt, fc, ft, pg3, smax, smin, sreb, rrt_max, rrt_min, ttb)

            If nd > rrt_max Or nd < rrt_min Then
                pg1 = pg3
            Else
                col_rma_en(d, dt, fc, ft, pg3, nd, smax, smin, sreb, ttb, rat)

                If rat > md Then
                    pg2 = pg3
                Else
                    pg1 = pg3
                End If
            End If

        Loop Until pg2 - pg1 <= dum

        pg = pg2
        Return 1

    End Function

    '/*-----------------------------------------------------------*/
    Private Sub col_rma(ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal fc As Single,
                        ByVal ft As Single, ByVal pt As Single, ByVal d1 As Single, ByVal b1 As Single,
                        ByVal b2 As Single, ByVal b3 As Single, ByRef rma As Single)

        ' Allowable moment of a rectangle at axial force d1, tested against b1, then b2, then b3
        ' from col_rna. The first two regions use the concrete stress fc, the third the steel
        ' stress ft with ft/n on the concrete side, and below b3 only the steel term remains. x1
        ' is the neutral-axis ratio and j1 = dt/d; forces are ×1000 and the result ×UNT2.
        Dim mb, mb1, sznu, szsd, sr_hyou, k1, x1, j1 As Single
        Dim n As Single

        n = get_n(con_use)  '/* 鉄筋とコンクリートのヤング係数比をNとする */

        mb1 = d1 * 1000
        sznu = b1 * 1000
        szsd = b2 * 1000
        sr_hyou = b3 * 1000

        j1 = dt / d
        mb = b * d
        k1 = b * d * d

        If mb1 > sznu Then
            x1 = CSng((0.5 + n * pt) / (1 + 2 * n * pt - mb1 / (mb * fc)))
            rma = CSng(fc * k1 * (x1 * x1 - x1 + 0.33 + (2 * x1 * x1 - 2 * x1 + 2 * j1 * j1 - 2 * j1 + 1) * n * pt) / x1 + (0.5 - x1) * mb1 * d)
        ElseIf mb1 > szsd Then
            Dim tt As Single
            tt = CSng(2 * n * pt - mb1 / (mb * fc))
            tt = CSng(tt * tt + 2 * n * pt)
            ' tt is floored at 0.001 so the square root always gets a positive argument.
            If tt < 0.001 Then
                tt = 0.001
            End If

            x1 = CSng(mb1 / (mb * fc) - 2 * n * pt + Math.Sqrt(CDbl(tt)))
            rma = CSng(fc * k1 * (0.33 * x1 * x1 * x1 + (2 * x1 * x1 - 2 * x1 + 2 * j1 * j1 - 2 * j1 + 1) * n * pt) / x1 + (0.5 - x1) * mb1 * d)
        ElseIf mb1 > sr_hyou Then
            Dim tt As Single
            tt = CSng(2 * n * pt + n * mb1 / (mb * ft))
            tt = CSng(tt * tt + 2 * (n * pt + 0.9 * n * mb1 / (mb * ft)))
            If tt < 0.001 Then
                tt = 0.001
            End If

            x1 = CSng(-n * mb1 / (mb * ft) - 2 * n * pt + Math.Sqrt(CDbl(tt)))
            rma = CSng(ft * k1 * (0.33 * x1 * x1 * x1 + (2 * x1 * x1 - 2 * x1 + 2 * j1 * j1 - 2 * j1 + 1) * n * pt) / (n * (1 - x1 - j1)) + (0.5 - x1) * mb1 * d)
        Else
            rma = CSng((1 - 2 * j1) * k1 * (pt * ft + 0.5 * mb1 / mb))
        End If

        rma = rma * UNT2

    End Sub

    '/*-----------------------------------------------------------*/
    Private Sub col_rma_en(ByVal d As Single, ByVal dt As Single, ByVal fc As Single, ByVal ft As Single,
                           ByVal pg As Single, ByVal d1 As Single, ByVal b1 As Single, ByVal b2 As Single,
                           ByVal b3 As Single, ByVal ttb As Single, ByRef rma As Single)

        ' Circular version, with k1 the radius and tau = (r − dt)/r. Above b1 a closed form is
        ' used. Between b2 and b1 the angle s1 is halved between ttb and π until the axial force
        ' from s1 is within 100 of d1 or the bracket drops under 0.00001. Between b3 and b2 the
        ' search runs from 0 to ttb on the ±100 test alone.
        Dim mb1, an, k1, k2, an_b, an_t, sr_hyou As Single
        Dim n, tau, c1, c2, s1, s2 As Single
        n = get_n(con_use)  '/* 鉄筋とコンクリートのヤング係数比をNとする */


        mb1 = d1 * 1000
        an_b = b1 * 1000
        an_t = b2 * 1000
        sr_hyou = b3 * 1000

        k1 = CSng(d / 2)
        tau = (k1 - dt) / k1

        If mb1 > an_b Then
            Dim t2 As Single
            t2 = CSng(-(1 + n * pg) / (mb1 / (fc * PI * k1 * k1) - n * pg - 1))
            rma = CSng(fc * k1 * k1 * k1 / t2 * (0.25 * PI * (1 + 2 * n * pg * tau * tau) + PI * (1 + n * pg) * (t2 - 1) * (t2 - 1)) - k1 * mb1 * (t2 - 1))
        ElseIf mb1 > an_t Then
            c1 = ttb : c2 = PI
            Do
                s1 = CSng((c1 + c2) / 2)
                s2 = CSng(Math.Cos(s1)) : k2 = CSng(Math.Sin(s1))
                an = CSng(fc * k1 * k1 / (1 - s2) * (0.33 * k2 * (2 + s2 * s2) - s1 * s2 - n * pg * PI * s2))

                If mb1 - an > 100 And c2 - c1 > 0.00001 Then
                    c1 = s1
                ElseIf mb1 - an < -100 And c2 - c1 > 0.00001 Then
                    c2 = s1
                Else
                    rma = CSng(fc * k1 * k1 * k1 / (1 - s2) * (s1 * (1 / 4 + s2 * s2) - k2 * s2 * (1.08 + 0.17 * s2 * s2) + n * PI * pg * (1 / 2 * tau * tau + s2 * s2)) + mb1 * k1 * s2)
                    Exit Do
                End If
            Loop
        ElseIf mb1 > sr_hyou Then
            c1 = 0 : c2 = ttb
            Do
                s1 = CSng((c1 + c2) / 2)
                s2 = CSng(Math.Cos(s1)) : k2 = CSng(Math.Sin(s1))
                an = CSng(ft * k1 * k1 / (n * (tau + s2)) * (0.33 * k2 * (2 + s2 * s2) - s1 * s2 - n * pg * PI * s2))

                If mb1 - an > 100 Then
                    c1 = s1
                ElseIf mb1 - an < -100 Then
                    c2 = s1
                Else
                    rma = CSng(ft * k1 * k1 * k1 / (n * (tau + s2)) * (s1 * (1 / 4 + s2 * s2) - k2 * s2 * (1.08 + 0.17 * s2 * s2) + n * PI * pg * (1 / 2 * tau * tau + s2 * s2)) + mb1 * k1 * s2)
                    Exit Do
                End If
            Loop
        Else
            rma = CSng(1.570796F * k1 * k1 * k1 * tau * (ft * pg + mb1 / (PI * k1 * k1)))
        End If

        rma = rma * UNT2

    End Sub

    '/*-----------------------------------------------------------*/
    Private Sub col_rna(ByVal b As Single, ByVal d As Single, ByVal dt As Single, ByVal fc As Single, ByVal ft As Single, ByVal pt As Single, ByRef bn1 As Single, ByRef bn2 As Single, ByRef bn3 As Single, ByRef rnc As Single, ByRef rnt As Single)

        ' Break points of a rectangle at pt. rnc uses the transformed area b·d·(1+2n·pt) with the
        ' smaller of fc and ft/n, rnt = −2·ft·b·d·pt and bn1 = fc·b·d·(½ + n·pt). bn2 sits at
        ' kasvn = (1 − dt/d)·n·fc/(ft + n·fc), which is 0.9×1200/3200 = 0.3375 for n 15, fc 80, ft
        ' 2000. bn3 = −ft·pt·b·d/(1 − dt/d); all are ×0.001.
        Dim amat, kasvn As Single
        Dim dmat As Single
        Dim n As Single

        n = get_n(con_use)  '/* 鉄筋とコンクリートのヤング係数比をNとする */

        amat = CSng(b * d * (2 * n * pt + 1))
        dmat = dt / d
        kasvn = CSng((1 - dmat) * n * fc / (ft + n * fc))

        If amat * fc < amat * ft / n Then
            rnc = amat * fc
        Else
            rnc = amat * ft / n
        End If

        rnt = CSng(-2 * ft * b * d * pt)
        dmat = dt / d
        bn1 = CSng(fc * b * d * (1 / 2 + n * pt))
        bn2 = CSng(fc * b * d * (1 / 2 * kasvn * kasvn + n * pt * (2 * kasvn - 1)) / kasvn)
        bn3 = CSng(-ft * pt * b * d / (1 - dmat))
        rnc = rnc * CSng(0.001)
        rnt = rnt * CSng(0.001)
        bn1 = bn1 * CSng(0.001)
        bn2 = bn2 * CSng(0.001)
        bn3 = bn3 * CSng(0.001)

    End Sub

    '/*-----------------------------------------------------------*/
    Private Sub col_rna_en(ByVal d As Single, ByVal dt As Single, ByVal fc As Single, ByVal ft As Single, ByVal pg As Single, ByRef bn1 As Single, ByRef bn2 As Single, ByRef bn3 As Single, ByRef rnc As Single, ByRef rnt As Single, ByRef ttb As Single)

        ' Circular break points: r = d/2, rnc = πr²(fc + pg·ft) and rnt = −πr²·pg·ft. kasvn is the
        ' balanced neutral axis measured from the centre, and ttb is the angle col_rma_en uses as
        ' a search bound. All forces are ×0.001.
        Dim kasvn, tau As Single
        Dim DD, cos_c1, sin_c1, dash As Single
        Dim n As Single

        n = get_n(con_use)  '/* 鉄筋とコンクリートのヤング係数比をNとする */

        DD = CSng(d / 2)
        tau = (DD - dt) / DD
        rnc = PI * DD * DD * (fc + pg * ft)
        rnt = -PI * DD * DD * pg * ft
        kasvn = CSng(DD - (1 - dt / d) * n * fc * d / (ft + n * fc))
        dash = CSng(Math.Sqrt(DD * DD - kasvn * kasvn))

        If kasvn > 0 Then
            ttb = CSng(Math.Atan(dash / kasvn))
        Else
            ttb = CSng(Math.Atan(-dash / kasvn) + 1.570796F)
        End If

        cos_c1 = CSng(Math.Cos(ttb))
        sin_c1 = CSng(Math.Sin(ttb))
        bn1 = CSng(0.5 * fc * PI * DD * DD * (n * pg + 1))
        bn2 = CSng(fc * DD * DD / (1 - cos_c1) * (0.33 * sin_c1 * (2 + cos_c1 * cos_c1) - ttb * cos_c1 - n * pg * PI * cos_c1))
        bn3 = CSng(-PI * DD * DD * ft * pg / (tau + 1))
        rnc = rnc * CSng(0.001)
        rnt = rnt * CSng(0.001)
        bn1 = bn1 * CSng(0.001)
        bn2 = bn2 * CSng(0.001)
        bn3 = bn3 * CSng(0.001)
    End Sub

    '/*-----------------------------------------------------------*/
    Private Sub col_rqa(ByVal b As Single, ByVal d As Single, ByVal dt As Single,
                        ByVal fs As Single, ByVal ft As Single, ByVal pw As Single,
                        ByVal method As Integer, ByVal alp As Single, ByRef rqa As Single)
        ' QA = 0.001·b·(d−dt)·0.875·(κ·α·fs + 0.5·ft·(pw − sy0)). Ordinary hoops use sy0 0.002 and
        ' cap pw at 0.012, and code 4 also sets κ = 0.667 and caps ft at 3900. High-strength hoops
        ' take sy0 and the cap (a percent) from hi_bar_data. pw 0.015 becomes 0.012, so the steel
        ' term is 0.5·ft·0.010.
        Dim kappa As Single = 1, sy0, pwu As Single

        If bar_use_s > 10 Then
            sy0 = hi_bar_data(bar_use_s - 10, 4)
            pwu = CSng(0.01 * hi_bar_data(bar_use_s - 10, 5))
        Else
            sy0 = 0.002 : pwu = 0.012
            If method = 4 Then
                kappa = 0.667
                If ft > 3900 Then ft = 3900
            End If
        End If

        If pw > pwu Then pw = pwu
        rqa = CSng(0.001 * b * (d - dt) * 0.875 * (kappa * alp * fs + 0.5 * ft * (pw - sy0)))

    End Sub

    '/*-----------------------------------------------------------*/
    Private Function col_pg(ByVal datf() As Single, ByVal dati() As Integer) As Single

        ' Main-bar ratio in percent. A rectangle counts 2·(nx + ny) − 4 bars, so 4 and 4 give 12;
        ' a circle counts the smaller of the two counts. A zero section area leaves the result 0.
        Dim i, a As Integer
        Dim as_ As Single

        If bar_maru(3) = 0 Then
            i = 0
        Else
            i = 11
        End If

        If dati(15) = 0 Then
            a = 2 * (dati(0) + dati(6)) - 4
            If datf(0) * datf(1) > 0.001F Then
                as_ = a * bar_at(i + dati(12))
                as_ = CSng(100.0 * as_ / (datf(0) * datf(1)))
            End If
        Else
            If dati(0) < dati(6) Then
                a = dati(0)
            Else
                a = dati(6)
            End If
            as_ = CSng(PI * datf(1) * datf(1) / 4.0)
            If as_ > 0.001F Then
                as_ = CSng(100.0 * a * bar_at(i + dati(12)) / as_)
            End If
        End If

        col_pg = as_

    End Function

    '/*-----------------------------------------------------------*/
    Private Sub bar_dtf(ByVal n1 As Integer, ByVal n2 As Integer, ByRef dt As Single)

        ' Depth to the main-bar centre: dt_s + 0.1×(hoop diameter + half the main diameter), with
        ' the hoop diameter from hi_bar_data column 0 above 10. dt_s 4 with D10 hoops (11) and D25
        ' mains (28) gives 4 + 0.1×(11 + 14) = 6.5. With n2 > 0, a second layer lies max(1.5·db,
        ' 31.25) plus one diameter (×0.1) deeper, and dt is the count-weighted mean.
        Dim dt1, dt2, dt3 As Single
        Dim xxx As Integer

        If bar_maru(4) = 0 Then
            xxx = 0
        Else
            xxx = 11
        End If

        If bar_use_s > 10 Then
            dt3 = hi_bar_data(bar_use_s - 10, 0)
        Else
            dt3 = gbar(xxx + bar_use_s)
        End If

        If bar_maru(3) = 0 Then
            xxx = 0          '/* 異形鉄筋*/
        Else
            xxx = 11        '/* 丸鋼*/
        End If

        dt1 = CSng(dt_s + 0.1 * (dt3 + 0.5 * gbar(xxx + bar_use)))

        If n2 > 0 Then
            dt2 = CSng(1.5 * ybar(xxx + bar_use))
            If dt2 < 31.25 Then dt2 = CSng(31.25)

            dt2 = CSng(dt1 + 0.1 * (dt2 + gbar(xxx + bar_use)))
            dt1 = (n1 * dt1 + n2 * dt2) / (n1 + n2)
        End If

        dt = dt1

    End Sub

    ' /*------------------------------------------------------*/
    Public Function col_180(ByVal g As Graphics) As Integer

        ' Draws one page, starting at record pr_data_count and reading records in file order
        ' through col_ref with nPrn = 1. It returns the record that starts the next page, or 0
        ' once record counter is drawn. pr_yn tables fill a column, and a page holds one column
        ' when pr_xn is 1, otherwise two.
        Dim i As Integer
        Dim datf1(54), datf2(54) As Single
        Dim dati1(Snmax), dati2(Snmax) As Integer, title As String

        Dim resf1(41), resf2(41) As Single
        Dim jmax As Integer
        Dim ud(1) As Integer
        Dim kei_mat(SnmaxOld - 1) As Integer

        Dim f1 As Integer
        Dim f2 As Integer

        Dim first_p As Integer

        first_p = pr_page_count

        jmax = pr_data_count

        cur_x = origin_x : cur_y = origin_y
        Call pr_page(g, first_p)

        f2 = 0 : f1 = 0

        For i = jmax To counter

            If col_ref(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, i, 1) <= 0 Then Return 0
            Call col_181(g, datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat)
            f1 += 1

            ' f1 counts tables in the current column and f2 marks the second column. With pr_yn 2,
            ' pr_xn 2 and a start of 1, records 1–4 are drawn and 5 is returned when more records
            ' exist.
            If i < counter And f1 = pr_yn Then
                f1 = 0
                If pr_xn = 1 Or f2 = 1 Then
                    Return (i + 1)
                End If
                f2 = 1
            End If
            Call pr_set_info(f2, f1)

        Next i

        Return 0

    End Function

    '/*-----------------------------------------------------------*/
    Private Sub col_181(ByVal g As Graphics, ByVal datf1() As Single, ByVal datf2() As Single,
                        ByVal dati1() As Integer, ByVal dati2() As Integer, ByVal resf1() As Single,
                        ByVal resf2() As Single, ByVal ud() As Integer, ByVal title As String,
                        ByVal kei_mat() As Integer)

        ' Draws one member's table: column 14/22 is X top/bottom and column 30/38 is Y top/bottom.
        ' In non-snow runs it also draws notes from column 48 on. Row numbers and grid lines are
        ' fixed, so adding a row means moving the pr_line calls too.
        Dim lp As Single
        Dim mat As Integer
        Dim ii, e_mat As Integer
        Dim buf(5), bufh As String
        Dim xafx(1, 3) As Single
        Dim font As Font

        font = New Font(pr_font_name, pr_font_size1)

        If snow_case = 0 Then
            pr_print1(g, font, 0, 2, title)
        Else
            pr_print1(g, font, 0, 2, title & "（積雪時）")
        End If

        ' The main-bar grade comes through kei_mat from the top section's bar number (SR names for
        ' round bars), the hoop grade likewise, and above 10 the hoop shows 高強度筋.
        buf(0) = "（ ｺﾝｸﾘｰﾄ：" & get_concrete_name(datf1(28), dati1(14))
        If bar_maru(3) = 0 Then
            bufh = bar_m_c(kei_mat(dati1(12)))
        ElseIf bar_maru(6) <> 1 Then
            bufh = bar_m_c(5)
        Else
            bufh = bar_m_c(4)
        End If
        buf(1) = ", 主筋：" & bufh

        If dati1(13) > 10 Then
            bufh = "高強度筋"
        Else
            If bar_maru(4) = 0 Then
                bufh = bar_m_c(kei_mat(dati1(13)))
            Else
                If bar_maru(6) < 2 Then
                    bufh = bar_m_c(4)
                Else
                    bufh = bar_m_c(5)
                End If
            End If
        End If
        buf(2) = ", HOOP：" & bufh & " ）"

        pr_print1(g, font, 0, 37, buf(0) & buf(1) & buf(2))

        If dati1(15) = 0 Then
            ' Sizes are shown ×10, with Dx from datf1(1) and Dy from datf1(0).
            buf(0) = "Dx = " & Format(10 * datf1(1), "#####0")
            buf(0) &= ", Dy = " & Format(10 * datf1(0), "#####0")
        Else
            buf(0) = "D = " & Format(10 * datf1(1), "#####0")     '//  円形断面のとき
        End If

        '/* 表の項目 */
        pr_print2(g, font, 1, 2, "部材断面", 16, buf(0))
        pr_print2(g, font, 2, 20, "X方向", 36, "Y方向")
        pr_print2(g, font, 3, 17, "柱頭    柱脚", 33, "柱頭    柱脚")
        If bar_maru(3) = 0 Then
            bufh = bar_d_c(dati1(12))
        Else
            bufh = bar_d_c(SnmaxOld + dati1(12))
        End If

        ' buf(0)/(1) hold the top section's X/Y main bars and buf(2)/(3) the bottom's; this order
        ' matches the print columns.
        For ii = 0 To 1
            e_mat = dati1(ii * 6)
            If e_mat < 10 Then
                buf(ii) = " " & Format(e_mat, "0")
            Else
                buf(ii) = Format(e_mat, "###")
            End If
            buf(ii) = " " & buf(ii) & "-" & bufh

            e_mat = dati2(ii * 6)
            If e_mat < 10 Then
                buf(2 + ii) = " " & Format(e_mat, "0")
            Else
                buf(2 + ii) = Format(e_mat, "###")
            End If
            buf(2 + ii) = " " & buf(2 + ii) & "-" & bufh
        Next

        pr_print5(g, font, 4, 2, "主筋", 14, buf(0), 22, buf(2), 30, buf(1), 38, buf(3))

        ' pg is one value per section, printed under both the X and Y columns.
        If snow_case = 0 Then
            num_out_42(resf1(40), buf(0))
            num_out_42(resf2(40), buf(1))
            pr_print5(g, font, 5, 7, "pg(%)", 14, buf(0), 22, buf(1), 30, buf(0), 38, buf(1))
        End If

        If dati1(13) > 10 Then
            bufh = hi_bar_name(dati1(13) - 10)
        Else
            If bar_maru(4) = 0 Then
                bufh = bar_d_c(dati1(13))
            Else
                bufh = bar_d_c(SnmaxOld + dati1(13))
            End If
        End If

        ' Hoops and pw come from the top section only; directions with ud < 0 print blank.
        For ii = 0 To 1
            If ud(ii) < 0 Then
                buf(ii) = ""
                buf(2 + ii) = ""
            Else
                buf(ii) = Format(dati1(ii * 6 + 1), "0") & "-" & bufh
                buf(ii) = buf(ii) & "@" & Format(dati1(ii * 6 + 2), "###")
                num_out_22(100 * resf1(ii * 16 + 9), buf(2 + ii))
            End If
        Next ii
        pr_print3(g, font, 6, 2, "HOOP", 17, buf(0), 33, buf(1))
        If snow_case = 0 Then
            pr_print3(g, font, 7, 7, "pw(%)", 16, buf(2), 32, buf(3))
        End If

        ' The long-term axial force is the same in X and Y, so buf(0) is printed twice.
        num_out_70(datf1(3), buf(0))
        If snow_case = 0 Then
            pr_print4(g, font, 8, 2, "長期", 9, "NL", 14, buf(0), 30, buf(0))
        Else
            pr_print4(g, font, 8, 2, "短期", 9, "NS", 14, buf(0), 30, buf(0))
        End If

        For ii = 0 To 1
            num_out_70(datf1(ii * Dn + 5), bufh)
            buf(ii) = bufh
            num_out_70(datf2(ii * Dn + 5), bufh)
            buf(2 + ii) = bufh
        Next

        If snow_case = 0 Then
            pr_print5(g, font, 9, 9, "ML", 14, buf(0), 22, buf(2), 30, buf(1), 38, buf(3))
        Else
            pr_print5(g, font, 9, 9, "MS", 14, buf(0), 22, buf(2), 30, buf(1), 38, buf(3))
        End If

        For ii = 0 To 1
            buf(ii) = ""
            num_out_22(resf1(ii * Rn + 6), bufh)
            If bufh <> "" Then
                buf(ii) = "(" & bufh & ")"
            End If
            buf(2 + ii) = ""
            num_out_22(resf2(ii * Rn + 6), bufh)
            If bufh <> "" Then
                buf(2 + ii) = "(" & bufh & ")"
            End If
        Next

        pr_print5(g, font, 10, 1, "(検定比)", 15, buf(0), 23, buf(2), 31, buf(1), 39, buf(3))

        If snow_case = 0 Then
            For ii = 0 To 1
                num_out_70(datf1(ii * Dn + 4), bufh)
                buf(ii) = bufh
            Next
            pr_print4(g, font, 11, 2, "短期", 9, "NE", 14, buf(0), 30, buf(1))

            For ii = 0 To 1
                num_out_70(datf1(ii * Dn + 6), bufh)
                buf(ii) = bufh
                num_out_70(datf2(ii * Dn + 6), bufh)
                buf(2 + ii) = bufh
            Next
            pr_print5(g, font, 12, 9, "ME", 14, buf(0), 22, buf(2), 30, buf(1), 38, buf(3))

            ' resf values are in the working unit, so they pass through t_to_kn; datf forces are
            ' printed as stored.
            For ii = 0 To 1
                num_out_70(t_to_kn(resf1(ii * Rn + 2)), bufh)
                buf(ii) = bufh
                num_out_70(t_to_kn(resf2(ii * Rn + 2)), bufh)
                buf(2 + ii) = bufh
            Next
            pr_print5(g, font, 13, 9, "MS", 14, buf(0), 22, buf(2), 30, buf(1), 38, buf(3))
            For mat = 0 To 1
                For ii = 0 To 1
                    num_out_70(t_to_kn(resf1(ii * Rn + mat)), bufh)
                    buf(ii) = bufh
                Next
                If mat = 0 Then
                    bufh = "NS+"
                Else
                    bufh = "NS-"
                End If
                pr_print3(g, font, Dn + mat, 9, bufh, 14, buf(0), 30, buf(1))
            Next

            ' ME' prints only with calc_opt1, the setting that also adds it into the ratios.
            If calc_opt1 = 1 Then

                For ii = 0 To 1
                    num_out_70(datf1(48 + ii), bufh)
                    buf(ii) = bufh
                    num_out_70(datf2(48 + ii), bufh)
                    buf(2 + ii) = bufh
                Next
            Else
                For ii = 0 To 3
                    buf(ii) = ""
                Next
            End If

            pr_print5(g, font, 16, 9, "ME'", 14, buf(0), 22, buf(2), 30, buf(1), 38, buf(3))

            For mat = 0 To 1
                For ii = 0 To 1
                    buf(ii) = ""
                    num_out_22(resf1(ii * Rn + 7 + mat), bufh) '/* 終局曲げの検定比 */
                    If bufh <> "" Then
                        buf(ii) = "(" & bufh & ")"
                    End If
                    buf(2 + ii) = ""
                    num_out_22(resf2(ii * Rn + 7 + mat), bufh) '/* 終局曲げの検定比 */
                    If bufh <> "" Then
                        buf(2 + ii) = "(" & bufh & ")"
                    End If
                Next

                If mat = 0 Then
                    bufh = "(検定比) +"
                Else
                    bufh = "         -"
                End If
                pr_print5(g, font, 17 + mat, 1, bufh, 15, buf(0), 23, buf(2), 31, buf(1), 39, buf(3))
            Next

        End If

        ' 長期荷重のせん断
        For ii = 0 To 1
            num_out_70(datf1(ii * Dn + 7), bufh)
            buf(ii) = bufh
            num_out_70(datf2(ii * Dn + 7), bufh)
            buf(2 + ii) = bufh
        Next
        If snow_case = 0 Then
            pr_print1(g, font, 19, 2, "長期")
            pr_print5(g, font, 19, 9, "QL", 14, buf(0), 22, buf(2), 30, buf(1), 38, buf(3))
        Else
            pr_print1(g, font, 19, 2, "短期")
            pr_print5(g, font, 19, 9, "QS", 14, buf(0), 22, buf(2), 30, buf(1), 38, buf(3))
        End If
        For ii = 0 To 1
            num_out_22(resf1(ii * Rn + 12), bufh) '/* せん断検定比 */
            buf(ii) = ""
            If bufh <> "" Then
                buf(ii) = "(" & bufh & ")"
            End If
            num_out_22(resf2(ii * Rn + 12), bufh)
            buf(2 + ii) = ""
            If bufh <> "" Then
                buf(2 + ii) = "(" & bufh & ")"
            End If
        Next

        pr_print5(g, font, 20, 1, "(検定比)", 15, buf(0), 23, buf(2), 31, buf(1), 39, buf(3))

        If snow_case = 0 Then
            For ii = 0 To 1
                num_out_70(datf1(32 + ii), bufh)
                buf(ii) = bufh
            Next
            pr_print4(g, font, 21, 2, "短期", 9, "QE", 14, buf(0), 30, buf(1))

            For ii = 0 To 1
                num_out_70(datf1(44 + ii), bufh)
                buf(ii) = bufh
            Next
            pr_print3(g, font, 22, 9, "QS", 14, buf(0), 30, buf(1))

            For ii = 0 To 1
                ' SnmaxOld (11) here is the resf slot of QA.
                num_out_70(t_to_kn(resf1(ii * Rn + SnmaxOld)), bufh)
                buf(ii) = bufh
            Next
            pr_print3(g, font, 23, 9, "QA", 14, buf(0), 30, buf(1))

            For ii = 0 To 1
                num_out_22(resf1(ii * Rn + 13), bufh)
                buf(ii) = ""
                If bufh <> "" Then
                    buf(ii) = "(" & bufh & ")"
                End If
            Next

            pr_print3(g, font, 24, 1, "(検定比)", 15, buf(0), 31, buf(1))

            ' τa1 is the bond stress col_150 stored ×0.1; it is blank when zero or when skip_tau
            ' is set.
            For ii = 0 To 1
                If resf1(38 + ii) > 0.001 And skip_tau = 0 Then
                    num_out_22(resf1(38 + ii), buf(ii))
                Else
                    buf(ii) = ""
                End If
            Next

            pr_print3(g, font, 25, 9, "τa1", 16, buf(0), 32, buf(1))

            lp = 1
            For ii = 0 To 1
                num_out_22(datf1(34 + ii), buf(ii))
                num_out_22(datf2(34 + ii), buf(2 + ii))
            Next
            pr_print1(g, font, pp(lp), 48, "フェイス長")
            pr_print2(g, font, pp(lp), 50, "X方向", 58, "柱頭：" & buf(0))
            pr_print1(g, font, lp, 69, "  柱脚：" & buf(2))
            pr_print2(g, font, pp(lp), 50, "Y方向", 58, "柱頭：" & buf(1))
            pr_print1(g, font, lp, 69, "  柱脚：" & buf(3))

            For ii = 0 To 1
                ' Clear heights are datf slots 11 (SnmaxOld) and 25, stored ÷100 by
                ' col_import_mat.
                num_out_22(datf1(ii * Dn + SnmaxOld), buf(ii))
            Next
            lp += 1


            pr_print1(g, font, pp(lp), 48, "内のり高さ")

            pr_print1(g, font, pp(lp), 50, "X方向：" & buf(0) & "  Y方向：" & buf(1))

            For ii = 0 To 1
                num_out_70(t_to_kn(resf1(ii * Rn + 15)), buf(ii))
                num_out_70(t_to_kn(resf2(ii * Rn + 15)), buf(2 + ii))
            Next

            For ii = 0 To 3
                buf(ii) = ""
            Next

            ' Code 2 prints nothing. Otherwise both ends show the column's ultimate moment, or a
            ' flagged end shows the beam value from slot 9/10 marked (梁). With both ends flagged
            ' nothing prints.
            For ii = 0 To 1
                If dati1(ii * 6 + 3) <> 2 Then
                    If dati1(ii * 6 + 4) + dati1(ii * 6 + 5) = 0 Then
                        num_out_70(t_to_kn(resf1(ii * Rn + 15)), bufh)
                        If (bufh = "") Then
                            bufh = "   -   "
                        End If
                        buf(2 * ii) = bufh & "(柱)"
                        num_out_70(t_to_kn(resf2(ii * Rn + 15)), bufh)
                        If (bufh = "") Then
                            bufh = "   -   "
                        End If
                        buf(2 * ii + 1) = bufh & "(柱)"
                    ElseIf dati1(ii * 6 + 4) = 1 And dati1(ii * 6 + 5) = 0 Then
                        num_out_70(datf1(ii * Dn + 9), bufh)
                        If bufh = "" Then
                            bufh = "   -   "
                        End If
                        buf(2 * ii) = bufh & "(梁)"
                        num_out_70(t_to_kn(resf2(ii * Rn + 15)), bufh)
                        If bufh = "" Then
                            bufh = "   -   "
                        End If
                        buf(2 * ii + 1) = bufh & "(柱)"
                    ElseIf dati1(ii * 6 + 4) = 0 And dati1(ii * 6 + 5) = 1 Then
                        num_out_70(t_to_kn(resf1(ii * Rn + 15)), bufh)
                        If bufh = "" Then
                            bufh = "   -   "
                        End If
                        buf(2 * ii) = bufh & "(柱)"
                        num_out_70(datf1(ii * Dn + 10), bufh)
                        If bufh = "" Then
                            bufh = "   -   "
                        End If
                        buf(2 * ii + 1) = bufh & "(梁)"
                    End If

                End If
            Next
            lp += 1
            pr_print1(g, font, pp(lp), 48, "終局曲げ耐力")
            pr_print2(g, font, pp(lp), 50, "X方向", 58, "柱頭：" & buf(0))
            pr_print1(g, font, pp(lp), 58, "柱脚：" & buf(1))
            pr_print2(g, font, pp(lp), 50, "Y方向", 58, "柱頭：" & buf(2))
            pr_print1(g, font, pp(lp), 58, "柱脚：" & buf(3))

            lp += 1
            pr_print1(g, font, pp(lp), 48, "地震時応力割増率")
            ' Factors under 0.99 show as 1, matching col_import_str's floor.
            If datf1(40) < 0.99 Then datf1(40) = 1
            If datf1(41) < 0.99 Then datf1(41) = 1
            num_out_22(datf1(40), buf(0))
            num_out_22(datf1(41), buf(1))
            pr_print1(g, font, pp(lp), 50, "X方向：" & buf(0) & "  Y方向：" & buf(1))

            '/* 圧縮応力度の検定 */
            lp += 1
            num_out_22(resf1(41), bufh)
            ' Compared with 0.333, the same limit col_151 counts in err_index(5).
            If (resf1(41) < 0.333) Then
                buf(0) = bufh & " < 1/3"
            Else
                buf(0) = bufh & " > 1/3"
            End If
            pr_print1(g, font, pp(lp), 48, "最大圧縮応力度/Fc = " & Trim(buf(0)))

            lp += 1
            If dati1(20) > 0 Or dati1(21) > 0 Then
                pr_print1(g, font, pp(lp), 48, "限界引張鉄筋比(%)")

                ' Limit and actual ratios are shown ×100, limit first, with > when the limit is
                ' larger.
                If dati1(20) > 0 And resf1(34) > 0.00001 Then
                    num_out_22(100 * resf1(34), buf(0))
                    num_out_22(100 * resf1(32), buf(1))
                    If resf1(34) > resf1(32) Then
                        buf(0) &= " >"
                    Else
                        buf(0) &= " <"
                    End If
                    buf(0) &= " pt ="
                    pr_print1(g, font, pp(lp), 50, "X方向：" & buf(0) & buf(1))

                End If

                If dati1(21) > 0 And resf1(35) > 0.00001 Then
                    num_out_22(100 * resf1(35), buf(0))
                    num_out_22(100 * resf1(MAX_DATF), buf(1))
                    If resf1(35) > resf1(MAX_DATF) Then
                        buf(0) &= " >"
                    Else
                        buf(0) &= " <"
                    End If
                    buf(0) &= " pt ="
                    pr_print1(g, font, pp(lp), 50, "Y方向：" & buf(0) & buf(1))

                End If
            End If

        End If

        '/* 罫線の描画 */
        pr_box(g, 0, line_h, pr_xw * chrx, line_h * (pr_yw - 1), 1)
        pr_line(g, 0, 4 * line_h, 47 * chrx, 4 * line_h, 0, 1)

        pr_line(g, 0, 6 * line_h, 47 * chrx, 6 * line_h, 0, 1)
        pr_line(g, 0, 8 * line_h, 47 * chrx, 8 * line_h, 0, 1)
        pr_line(g, 0, 11 * line_h, 47 * chrx, 11 * line_h, 0, 1)
        pr_line(g, 0, 19 * line_h, 47 * chrx, 19 * line_h, 0, 1)
        pr_line(g, 0, 21 * line_h, 47 * chrx, 21 * line_h, 0, 1)

        pr_line(g, 15 * chrx, 2 * line_h, 47 * chrx, 2 * line_h, 0, 1)
        pr_line(g, 15 * chrx, 3 * line_h, 47 * chrx, 3 * line_h, 0, 1)
        pr_line(g, 15 * chrx, 5 * line_h, 47 * chrx, 5 * line_h, 0, 1)
        pr_line(g, 15 * chrx, 7 * line_h, 47 * chrx, 7 * line_h, 0, 1)

        '/* 一番右側の列 */
        pr_line(g, 47 * chrx, line_h, 47 * chrx, (pr_yw - 1) * line_h, 0, 1)
        pr_line(g, 15 * chrx, line_h, 15 * chrx, (pr_yw - 1) * line_h, 0, 1)
        pr_line(g, 31 * chrx, 2 * line_h, 31 * chrx, (pr_yw - 1) * line_h, 0, 1)
        pr_line(g, 23 * chrx, 3 * line_h, 23 * chrx, (pr_yw - 1) * line_h, 0, 1)
        pr_line(g, 39 * chrx, 3 * line_h, 39 * chrx, (pr_yw - 1) * line_h, 0, 1)
        ' A new font is created for each member and disposed here.
        font.Dispose()

    End Sub

    '/*-----------------------------------------------------------*/
    Private Function num_bar(ByVal n As Integer) As String
        ' Count with a leading space below 10; "00" shows three digits for 100 or more.
        Dim st As String

        If n < 10 Then
            st = " " & Format(n, "0")
        Else
            st = Format(n, "00")
        End If

        Return st

    End Function

    '/*-----------------------------------------------------------*/
    Private Function pp(ByRef k As Single) As Single
        ' Advances the caller's line counter through ByRef and returns the new value, so pp(lp)
        ' both moves to and uses the next line.
        k = k + 1
        Return k
    End Function

End Module
