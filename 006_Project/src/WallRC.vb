' Checks reinforced-concrete wall members. Each member's sizes, forces and bar choices are read
' from a text file, checked for shear, for bending under two axial cases and for axial force, and
' stored as fixed-size binary records in a work file that the print routines read back and lay out
' page by page. Main picks import, view or both from calc_stat, and ext_def must run first because
' it fills the bar tables that swall_150 and swall_181 index. The module-level memb_index and
' err_index carry one member's indices and check flags from import through writing, reading and
' printing, so they only ever hold the latest member.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Module WallRC

    '耐震壁(0)
    Public Const MAX_RESF As Integer = 14
    Public Const MAX_DATF As Integer = 10
    Public Const Dn As Integer = 19
    Public Const Sn As Integer = 14
    Public Const Rn As Integer = 34

    ''' <summary>
    ''' Size of one record slot in the work file; the fields swall_170 writes after the title take
    ''' 308 bytes of it: 42 Short values, 55 Single values and 4 trailing bytes.
    ''' </summary>
    Public Const DATA_BYTE As Integer = 340
    ''' <summary>
    ''' Width, depth or Fc below this value makes swall_150 reject the member.
    ''' </summary>
    Public Const EP As Single = 0.001
    ''' <summary>
    ''' Rows follow the grade order of bar_m_c; swall_150 reads only column 1.
    ''' </summary>
    Public bar_ft(5, 2) As Single
    ''' <summary>
    ''' Parallel to bar_d_c; both are indexed by the same bar-size code.
    ''' </summary>
    Public bar_at(11) As Single
    ''' <summary>
    ''' Parallel to kei; dati(0) and dati(2) index both arrays, so their codes must stay within 0 to
    ''' 8.
    ''' </summary>
    Public atf(8) As Single
    Public kei(9) As String
    Public bar_m_c(3) As String
    Public bar_d_c(11) As String
    Public memb_index(5) As Integer
    ''' <summary>
    ''' Set by swall_150; only entries 0 to 4 are ever raised, and the rest stay 0.
    ''' </summary>
    Public err_index(9) As Integer
    Public con_use As Single
    Public con_mat As Integer
    Public con_g As Single
    ''' <summary>
    ''' Holds 1 only while swall_import is reading the input file.
    ''' </summary>
    Public import As Integer

    <STAThread()>
    Public Sub Main()
        flag_wrc = 1
        Dim code As Integer
        ' A negative code from set_env stops the program before any file is opened.
        code = set_env()
        If code < 0 Then
            MsgBox("ファイル情報に誤りがあります (" & code & ") ", MsgBoxStyle.Critical, "致命的エラー")
            Application.Exit()
            Exit Sub
        End If

        Call ext_def()

        ' Mode 0 imports without showing a window; 1 shows an existing work file; 2 imports into a
        ' fresh test file and then shows it; 3 shows the test file as it stands.
        If calc_stat = 0 Then
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            ' counter becomes the number of members read, rejected ones included.
            counter = swall_import()
        ElseIf calc_stat = 1 Then
            Dim myProcessName As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
            ' A second running copy of the viewer quits at once, so two instances never share one
            ' work file.
            If System.Diagnostics.Process.GetProcessesByName(myProcessName).Length > 1 Then
                Application.Exit()
                Exit Sub
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
        ElseIf calc_stat = 2 Then
            FilExp = "c:\temp\WCol_test.txt"
            FilWrk = "c:\temp\col0.wrk"

            ' Deleting the old file first keeps records from a longer earlier run from showing up
            ' after the new ones.
            If System.IO.File.Exists(FilWrk) Then System.IO.File.Delete(FilWrk)
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)

            counter = swall_import()
        ElseIf calc_stat = 3 Then
            FilWrk = "c:\temp\col0.wrk"
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)

            ' Adding 10 lets a last slot that is up to 10 bytes short still count: a 670-byte file
            ' gives 680 \ 340 = 2 records.
            counter = (FileLen(FilWrk) + 10) \ datsize
        End If

        If calc_stat > 0 Then
            Application.EnableVisualStyles()
            Application.DoEvents()
            Application.Run(New frmMain)

        End If

        Dim fn(0) As Integer
        fn(0) = 1
        FileClose(fn)
        ' The mode 1 work file is removed only after the window closes and channel 1 is shut.
        If calc_stat = 1 Then
            System.IO.File.Delete(FilWrk)
        End If

    End Sub
    Public Sub ext_def()
        bar_m_c(0) = "SD295"
        bar_m_c(1) = "SD345"
        bar_m_c(2) = "SD390"

        bar_ft(0, 0) = 195
        bar_ft(0, 1) = 295
        bar_ft(1, 0) = 215
        bar_ft(1, 1) = 345
        bar_ft(2, 0) = 215
        bar_ft(2, 1) = 390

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
        bar_d_c(MAX_DATF) = "D41"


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
        bar_at(MAX_DATF) = 13.4
        ' Areas are scaled by 100, so D10 goes from 0.71 to 71; swall_150 multiplies them by bar
        ' counts to get resf(1) and resf(2).
        For i As Integer = 0 To MAX_DATF
            bar_at(i) = 100.0 * bar_at(i)
        Next

        kei(0) = "   D10"
        kei(1) = "D10D13"
        kei(2) = "   D13"
        kei(3) = "D13D16"
        kei(4) = "   D16"
        kei(5) = "D16D19"
        kei(6) = "   D19"
        kei(7) = "   D22"
        kei(8) = "   D25"

        atf(0) = 0.715
        atf(1) = 0.985
        atf(2) = 1.27
        atf(3) = 1.63
        atf(4) = 1.99
        atf(5) = 2.43
        atf(6) = 2.87
        atf(7) = 3.87
        atf(8) = 5.07


        ' Same scaling for the shear-bar table: atf(0) becomes 71.5 before swall_150 divides it by
        ' thickness times pitch.
        For i As Integer = 0 To 8
            atf(i) = 100.0 * atf(i)
        Next


        ' datsize must be set here before Main or swall_170 compute any slot position.
        datsize = DATA_BYTE

        pr_xw = 76 '全幅行数
        pr_yw = 18
    End Sub
    ''' <summary>
    ''' Reads a header of two lines, then blocks of four lines per member (title, six indices, 13
    ''' values, 7 values). Each block is repacked into the g, resf and k arrays and passed to
    ''' swall_170.
    ''' </summary>
    Public Function swall_import() As Integer

        Dim s1, s2 As String
        Dim code, cn As Integer
        Dim g(19) As Single
        Dim resf(14) As Integer
        Dim r(12), d(12) As Single
        Dim ntemp As Integer
        Dim k(34) As Single
        Dim idat(10) As Integer
        Dim title As String


        For i As Integer = 0 To 19 : g(i) = 0 : Next
        For i As Integer = 0 To 14 : resf(i) = 0 : Next
        For i As Integer = 0 To Rn : k(i) = 0 : Next

        FileOpen(2, FilExp, OpenMode.Input)
        s1 = LineInput(2) : s2 = LineInput(2)
        Call get_kei_mat(s1, idat) : Call txt_to_val(s2, d, ntemp, 1)
        ' The first value on the second header line goes into g(9) and is used for every member,
        ' because the loop never overwrites it.
        g(9) = d(0)

        import = 1
        cn = 0

        While Not EOF(2)
            title = LineInput(2)
            s1 = LineInput(2) : Call txt_to_val(s1, d, ntemp, 5)
            ' 0.1 is added before each value is stored as an integer, as it is for the codes
            ' below.
            For i As Integer = 0 To 5 : memb_index(i) = d(i) + 0.1 : Next
            s1 = LineInput(2)
            s2 = LineInput(2) : Call txt_to_val(s1, d, ntemp, 12)
            Call txt_to_val(s2, r, ntemp, 6)
            ' The local resf here is the integer array that swall_170 receives as dati; d(3) lands
            ' in slot 8 and d(12) in slot 9, so the order of the input fields does not match the
            ' slot order.
            g(0) = d(0) : g(1) = d(1) : g(2) = d(2) : resf(8) = d(3) + 0.1
            resf(0) = d(4) + 0.1 : resf(1) = d(5) + 0.1
            resf(2) = d(6) + 0.1 : resf(3) = d(7) + 0.1 : resf(4) = d(8) + 0.1
            resf(5) = d(9) + 0.1 : resf(6) = d(10) + 0.1
            resf(7) = d(11) + 0.1 : resf(9) = d(12) + 0.1
            g(4) = r(0) : g(5) = r(1) : g(6) = r(2)
            g(7) = r(3) : g(8) = r(4) : g(10) = r(5) : g(11) = r(6)

            ' cn counts every block, so the slot number of a member equals its position in the
            ' file even when swall_170 rejects it.
            cn = cn + 1

            code = swall_170(g, resf, k, title, idat, cn)

        End While

        Dim fn(0) As Integer
        fn(0) = 2
        FileClose(fn)
        import = 0
        swall_import = cn

    End Function


    ''' <summary>
    ''' Runs the check and, if it passes, writes one record into the slot for member n. When mode is
    ''' nonzero, ng_index maps n to the slot. A rejected member writes nothing and leaves its slot
    ''' blank.
    ''' </summary>
    Public Function swall_170(ByVal datf() As Single, ByVal dati() As Integer, ByVal resf() As Single, ByVal title As String, ByVal kei_mat() As Integer, ByVal n As Integer) As Integer
        Dim err As Byte = 0
        Dim code, np As Integer
        Dim nn As Short
        code = swall_150(datf, dati, resf, kei_mat)
        If code = 0 Then
            swall_170 = 0
        Else
            If mode = 0 Then
                np = (n - 1) * datsize + 1
            Else
                np = (ng_index(n) - 1) * datsize + 1
            End If
            ' The FilePut calls that follow pass no position, so they continue from wherever
            ' title_fil_w leaves the file pointer.
            Call title_fil_w(title, 0, np)
            For i As Integer = 0 To 5
                nn = memb_index(i)
                FilePut(1, nn)
            Next
            For i As Integer = 0 To 9
                nn = err_index(i)
                FilePut(1, nn)
            Next
            For i As Integer = 0 To Rn
                FilePut(1, resf(i))
            Next
            For i As Integer = 0 To Dn
                FilePut(1, datf(i))
            Next

            For i As Integer = 0 To Sn
                nn = dati(i)
                FilePut(1, nn)
            Next
            For i As Integer = 0 To MAX_DATF
                nn = kei_mat(i)
                FilePut(1, nn)
            Next
            ' Four zero bytes end the record; swall_ref does not read them back.
            For i As Integer = 1 To 4
                FilePut(1, err)
            Next
            swall_170 = 1
        End If
    End Function
    ''' <summary>
    ''' Reads back one record in the same field order swall_170 writes, also refreshing memb_index
    ''' and err_index. nPrn = 1 forces the plain (n-1)*datsize slot regardless of mode. It returns 1
    ''' whether or not the slot holds data.
    ''' </summary>
    Public Function swall_ref(ByRef datf() As Single, ByRef dati() As Integer, ByRef resf() As Single, ByRef title As String, ByRef kei_mat() As Integer, ByVal n As Integer, Optional ByVal nPrn As Integer = 0) As Integer
        Dim np As Integer
        Dim nn As Short
        If mode = 0 Or nPrn = 1 Then
            np = (n - 1) * datsize + 1
        Else
            np = (ng_index(n) - 1) * datsize + 1
        End If

        Call title_fil_w(title, 1, np)
        For i As Integer = 0 To 5
            FileGet(1, nn)
            memb_index(i) = nn
        Next
        For i As Integer = 0 To 9
            FileGet(1, nn)
            err_index(i) = nn
        Next
        For i As Integer = 0 To Rn
            FileGet(1, resf(i))
        Next
        For i As Integer = 0 To Dn
            FileGet(1, datf(i))
        Next
        For i As Integer = 0 To Sn
            FileGet(1, nn)
            dati(i) = nn
        Next
        For i As Integer = 0 To MAX_DATF
            FileGet(1, nn)
            kei_mat(i) = nn
        Next
        swall_ref = 1

    End Function

    ''' <summary>
    ''' Works on a local copy of the member data and fills resf with derived values and err_index
    ''' with check flags. It returns 0 without touching resf when width, depth or Fc is missing, and
    ''' 1 otherwise.
    ''' </summary>
    Public Function swall_150(ByRef datf0() As Single, ByRef dati() As Integer, ByRef resf() As Single, ByVal kei_mat() As Integer) As Integer

        Dim ft, c1, c2, c, ma As Single

        Dim g(1) As Single
        Dim dat(19) As Single

        For i As Integer = 0 To 9 : err_index(i) = 0 : Next
        For i As Integer = 0 To Dn
            dat(i) = datf0(i)
        Next i
        Dim isnL As Integer
        Dim pn, ds As Single

        swall_150 = 0
        If dat(0) < EP Then
            Call err_300("耐力厚の幅") : Exit Function
        ElseIf dat(1) < EP Then
            Call err_300("耐力壁のせい") : Exit Function
        ElseIf dat(2) < EP Then
            Call err_300("Fc") : Exit Function
        End If

        For i As Integer = 0 To Rn : resf(i) = 0 : Next

        ' g(0) is Fc/30, capped at 0.49 + Fc/100: Fc = 24 gives 0.8, which is capped to 0.73,
        ' while Fc = 21 gives 0.7 at both.
        g(0) = dat(2) / 30.0
        If g(0) > 0.49 + dat(2) / 100.0 Then : g(0) = 0.49 + dat(2) / 100.0 : End If
        ' When dati(8) is 1, g(0) is cut to 90 percent before g(1) is derived from it.
        If dati(8) = 1 Then : g(0) = 0.9 * g(0) : End If

        g(1) = 1.5 * g(0)
        pn = dat(2) / (1.5)
        ' The grade row comes from kei_mat indexed by the bending-bar size code dati(5).
        ft = bar_ft(kei_mat(dati(5)), 1)

        ' dati(9) = 0 means two bars per set, which doubles the shear-bar area in a1 and a2.
        If dati(9) = 0 Then : isnL = 2 : Else : isnL = 1 : End If

        ' a1 and a2 are the bar area over thickness times pitch; with 2 × 71.5, t = 150 and a
        ' pitch of 200 this gives 0.00477, and the smaller direction is kept.
        Dim a1 As Single = (isnL * atf(dati(0)) / (dat(0) * dati(1)))
        Dim a2 As Single = (isnL * atf(dati(2)) / (dat(0) * dati(3)))
        If a1 < a2 Then
            resf(0) = a1
        Else
            resf(0) = a2
        End If
        resf(1) = dati(4) * bar_at(dati(5)) 'Asc

        resf(2) = dati(6) * bar_at(dati(7))
        ' Plain ratio of bar area to wall area; it is passed to swall_ma as pt.
        resf(24) = resf(1) / (dat(0) * dat(1)) '引張鉄筋比 pt(%)
        resf(3) = dat(9) * dat(MAX_DATF) * dat(6) '短期せん断力
        ' With t = 150, l = 1000 and Fc = 24: 0.001 × 1.095 × 150000 × 0.7875 ≈ 129.3.
        resf(4) = 0.001 * g(1) * dat(0) * dat(1) * 0.7875 '許容せん断力
        resf(5) = resf(3) / resf(4)  'せん断に対する検討結果
        resf(6) = dat(MAX_DATF) * dat(7) '短期設計用曲げモーメントMd
        resf(7) = dat(MAX_DATF) * dat(8)
        ' resf(8) and resf(16) are the two axial cases, with the seismic part added and
        ' subtracted.
        resf(8) = dat(4) + dat(MAX_DATF) * dat(5)
        resf(16) = dat(4) - dat(MAX_DATF) * dat(5)

        resf(25) = 0.001 * pn * dat(0) * dat(1) * 0.4 '許容軸力

        For i As Integer = 0 To 1
            If i = 0 Then
                ' The factor 1000 brings the axial force into the units of stress times area used
                ' in swall_ma.
                ds = 1000.0 * resf(8)
            Else
                ds = 1000.0 * resf(16)
            End If

            Call swall_ma(dat(0), dat(1), pn, ft, resf(24), ds, c1, c2, c, ma)
            If i = 0 Then
                resf(9) = c1 : resf(10) = c2 : resf(11) = c : resf(12) = ma
                ' Moment capacities of 0.1 or less give ratios of 99.9 instead of dividing by a
                ' near-zero value, which also raises err_index(2).
                If ma > 0.1 Then
                    resf(13) = resf(6) / ma : resf(14) = resf(7) / ma
                Else
                    resf(13) = 99.9 : resf(14) = 99.9
                End If

                resf(15) = resf(8) / resf(25)

            Else
                resf(17) = c1 : resf(18) = c2 : resf(19) = c : resf(20) = ma
                If ma > 0.1 Then
                    resf(21) = resf(6) / ma : resf(22) = resf(7) / ma
                Else
                    resf(21) = 99.9 : resf(22) = 99.9
                End If

                resf(23) = resf(16) / resf(25)
            End If


        Next i
        ' Flags: 0 means the provided bars are under 95 percent of the minimum, 1 means the
        ' shear-bar ratio is low, 2 means any moment ratio is over 1, 3 means shear is over 1, and
        ' 4 means either axial ratio is over 1.
        If resf(1) < 0.95 * resf(2) Then : err_index(0) = 1 : End If
        If 100.0 * resf(0) < 0.95 * dat(11) Then : err_index(1) = 1 : End If
        If resf(13) > 1 Or resf(14) > 1 Or resf(21) > 1 Or resf(22) > 1 Then : err_index(2) = 1 : End If
        If resf(5) > 1 Then : err_index(3) = 1 : End If
        If resf(15) > 1 Or resf(23) > 1 Then : err_index(4) = 1 : End If
        swall_150 = 1

    End Function


    ''' <summary>
    ''' Computes two coefficients from the axial force ns, keeps the smaller one and turns it into
    ''' the moment capacity ma. ka falls and kb rises as compression grows relative to t × l × fc.
    ''' </summary>
    Public Sub swall_ma(ByVal t As Single, ByVal l As Single, ByVal fc As Single, ByVal ft As Single, ByVal pt As Single, ByVal ns As Single, ByRef c1 As Single, ByRef c2 As Single, ByRef c As Single, ByRef ma As Single)
        Dim ka, kb As Single

        '暫定式
        ka = 1 - 1.2 * ns / (t * l * fc)
        kb = 1 + 1.2 * ns / (t * l * fc)
        c1 = (13.3303 * ka * pt + 0.0667 * kb) * fc
        c2 = (0.8 * pt + 0.37 * ns / (t * l * ft)) * ft

        ' A negative c2 means a net axial force that the second formula cannot carry, so both c2
        ' and ma are reported as zero.
        If c2 < 0 Then
            c2 = 0
            ma = 0
            Exit Sub
        End If

        If c1 < c2 Then 'c2,c-base
            c = c1
        Else
            c = c2
        End If
        ' Dividing by 1000 squared scales c × t × l²; with c = 1, t = 150 and l = 1000 this gives
        ' ma = 150.
        ma = c * t * l * l / 1000 ^ 2

    End Sub
    ''' <summary>
    ''' Prints records from pr_data_count up to counter on one page. It returns the next record
    ''' number when the page fills, or 0 when the run ends or a read fails.
    ''' </summary>
    Public Function swall_180(ByVal g As Drawing.Graphics) As Integer


        Dim temp(19) As Single, iidat(14) As Integer, iires As Integer, idat(10) As Integer
        Dim noPrn As Integer
        Dim res(34) As Single
        Dim title As String
        Dim kei_mat(2) As Integer
        Dim flag As Integer

        noPrn = pr_page_count
        flag = pr_data_count

        cur_x = origin_x
        cur_y = origin_y

        Call pr_page(g, noPrn)

        Dim flg_disp As Integer = 0
        Dim nn As Integer = 0
        ' Records are read with nPrn = 1, so printing follows slot order even when mode is
        ' nonzero.
        For k As Integer = flag To counter
            iires = swall_ref(temp, iidat, res, title, idat, k, 1)
            If iires > 0 Then
                Call swall_181(g, temp, iidat, res, title, idat)
                nn = nn + 1 '枠内

                ' After pr_yn members a frame is full: a single-column layout, or a full second
                ' column, ends the page; otherwise flg_disp moves output to the second column.
                If k < counter And nn = pr_yn Then
                    nn = 0
                    If pr_xn = 1 Or flg_disp = 1 Then
                        Return k + 1
                    Else
                        flg_disp = 1
                    End If

                End If
                Call pr_set_info(flg_disp, nn)
            Else
                Return 0
            End If

        Next k
        Return 0
    End Function
    ''' <summary>
    ''' Lays out one member as rows 0 to 16 of text, then draws a 17-row box around them.
    ''' </summary>
    Private Sub swall_181(ByVal g As Drawing.Graphics, ByVal datf() As Single, _
                           ByVal dati() As Integer, ByVal resf() As Single, ByVal title As String, ByVal kei_mat() As Integer)

        Dim title1(5) As String, ctmp As Single
        Dim fnt As New Drawing.Font(pr_font_name, pr_font_size1)
        Call pr_print1(g, fnt, 0, 2, title)

        title1(0) = "( ｺﾝｸﾘｰﾄ：" & get_concrete_name(datf(2), dati(8))
        title1(1) = ", 曲げ補強筋：" & bar_m_c(kei_mat(dati(5))) & " )"

        Call pr_print1(g, fnt, 0, 39, title1(0) & title1(1))
        Dim y As Single = 2
        title1(0) = "耐力壁の断面  " + Format(datf(0), "####0") & "(幅)"
        title1(1) = " x " & Format(datf(1), "####0") & "(せい) mm"

        Call pr_print1(g, fnt, 1, y, title1(0) & title1(1))

        ' Same rule as isnL in swall_150: dati(9) = 0 prints two bars per set.
        If dati(9) = 0 Then : title1(4) = "2-" : Else : title1(4) = "1-" : End If
        title1(0) = "せん断補強筋  縦 " & title1(4) & Trim(kei(dati(0))) & "@" & dati(1)
        title1(1) = ", 横 " & title1(4) & Trim(kei(dati(2))) & "@" & dati(3)

        title1(2) = " → pw(%) = " & Format(100.0 * resf(0), "####0.00")
        ' The pw value is shown as a percent (100 × resf(0)) next to the limit datf(11).
        If 100.0 * resf(0) > datf(11) Then
            title1(3) = " > "
        Else
            title1(3) = " < "
        End If

        title1(3) = title1(3) & Format(datf(11), "####0.00")


        Call pr_print1(g, fnt, 2, y, title1(0) & title1(1) & title1(2) & title1(3))

        title1(0) = "曲げ補強筋  " & dati(4) & "-" & bar_d_c(dati(5))
        title1(1) = " ( 学会規準に定める曲げ補強筋の最小量 " & dati(6) & "-" & bar_d_c(dati(7)) & " )"


        Call pr_print1(g, fnt, 3, y, title1(0) & title1(1))


        title1(0) = "応力　NL = " & Format(datf(4), "####0.0")
        title1(1) = ", NE = " & Format(datf(5), "####0.0")
        title1(2) = ", QE = " & Format(datf(6), "####0.0")
        title1(3) = ", ME上 = " & Format(datf(7), "####0.0")
        title1(3) = title1(3) & ", ME下 = " & Format(datf(8), "####0.0")

        Call pr_print1(g, fnt, 4, y, title1(0) & title1(1) & title1(2) & title1(3))

        title1(0) = "建物の偏心を考慮した地震時応力の補正係数 " & Format(datf(MAX_DATF), "####0.00")

        Call pr_print1(g, fnt, 5, y, title1(0))

        Call pr_print1(g, fnt, 7, y, "短期せん断力に関する検定結果")

        title1(0) = "Qa = " & Format(resf(4), "######0.0")
        If resf(4) > resf(3) Then
            title1(1) = " > "
        Else
            title1(1) = " < "
        End If

        title1(2) = "Qd = " & Format(datf(9), "##0.00") & " x QE = " & Format(resf(3), "######0.0")

        Call pr_print1(g, fnt, 8, y + 2, title1(0) & title1(1) & title1(2))

        Call pr_print1(g, fnt, 9, y, "正荷重時の短期曲げ関する検定結果")

        title1(0) = "Nd = " & Format(resf(8), "#####0.0")
        title1(1) = ", Md上 = " & Format(resf(6), "#####0.0") & ", Md下 = " & Format(resf(7), "#####0.0")
        Call pr_print1(g, fnt, 10, y + 2, title1(0) & title1(1))
        title1(0) = "Ma = " & Format(resf(12), "#####0.0")
        ' resf(MAX_DATF) is resf(10), the c2 value from the positive-load case.
        title1(1) = " ( C1 = " & Format(resf(9), "##0.00") & ", C2 = " & Format(resf(MAX_DATF), "##0.00") & " )"
        title1(2) = " Md上/Ma = " & Format(resf(13), "##0.00") & ", Md下/Ma = " & Format(resf(14), "##0.00")
        Call pr_print1(g, fnt, 11, y + 2, title1(0) & title1(1) & title1(2))


        Call pr_print1(g, fnt, 12, y, "負荷重時の短期曲げ関する検定結果")

        title1(0) = "Nd = " & Format(resf(16), "#####0.0")
        title1(1) = ", Md上 = " & Format(resf(6), "#####0.0") & ", Md下 = " & Format(resf(7), "#####0.0")
        Call pr_print1(g, fnt, 13, y + 2, title1(0) & title1(1))
        title1(0) = "Ma = " & Format(resf(20), "#####0.0")
        title1(1) = " ( C1 = " & Format(resf(17), "##0.00") & ", C2 = " & Format(resf(18), "##0.00") & " )"
        title1(2) = " Md上/Ma = " & Format(resf(21), "##0.00") & ", Md下/Ma = " & Format(resf(22), "##0.00")
        Call pr_print1(g, fnt, 14, y + 2, title1(0) & title1(1) & title1(2))


        Call pr_print1(g, fnt, 15, y, "短期軸力に関する検定結果")

        ' Ndmax is the larger of the two axial cases, and it is compared with Na for the printed
        ' sign.
        If resf(8) > resf(16) Then
            ctmp = resf(8)
        Else
            ctmp = resf(16)
        End If
        title1(0) = "Na = " & Format(resf(25), "#####0.0")

        If resf(25) > ctmp Then
            title1(1) = " > "
        Else
            title1(1) = " < "
        End If

        title1(2) = "Ndmax = " & Format(ctmp, "#####0.0")

        Call pr_print1(g, fnt, 16, y + 2, title1(0) & title1(1) & title1(2))

        Call pr_box(g, 0, line_h, pr_xw * chrx, 17 * line_h, 1)
        fnt.Dispose()

    End Sub
    ''' <summary>
    ''' Adds 1 to k in place and returns the new value.
    ''' </summary>
    Private Function pp(ByRef k As Single) As Single
        k = k + 1
        pp = k
    End Function
End Module
