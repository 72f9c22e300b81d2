''' <summary>
''' 梁の設計(S)：風荷重時. Imports the host's export, checks every steel beam for the long-term
''' forces plus each of the four wind cases X+, X-, Y+, Y-, keeps one record a member in the work
''' file and prints the results. Forces arrive in kN and kN·m and are
''' checked in t and t·m (kn_to_t); section properties, fb and grade names come from ModS.
''' </summary>
Module BeamS
    Public Const DATA_BYTE As Integer = 832
    Public Const EP As Single = 0.001
    Public stl_mat As Integer
    Public blt_h As Single
    Public stl_f(5), stl_40(5), blt_r(4) As Single
    Public stl_c(5) As String
    Public blt_c(4), htb_c(2) As String
    Public memb_index(4), err_index(9) As Integer
    ' ModRC's con_fa and con_fs read these through the alias BeamRC; this program has no concrete.
    Public con_use As Single
    Public con_mat As Integer

    ' Position of each bending position's fb (left end, left joint, centre, right joint, right end
    ' take the left-end, centre and right-end fb) and of each shear position among the five.
    Private ReadOnly FB_POS() As Integer = {0, 0, 1, 2, 2}
    Private ReadOnly Q_POS() As Integer = {0, 1, 3, 4}
    Private ReadOnly CASE_NAME() As String = {"X+", "X-", "Y+", "Y-"}

    Sub Main()

        Dim wret As Integer
        wret = set_env()
        If wret < 0 Then
            MsgBox("ファイル情報に誤りがあります (" & CStr(wret) & ") ", MsgBoxStyle.Critical, "致命的エラー")
            Application.Exit()
            Exit Sub
        End If
        ext_def()
        If calc_stat = 0 Then
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            counter = beam_import()
        ElseIf calc_stat = 1 Then
            Dim appname As String = System.Diagnostics.Process.GetCurrentProcess().ProcessName
            ' A second copy of the viewer exits before it opens the work file.
            If System.Diagnostics.Process.GetProcessesByName(appname).Length > 1 Then
                Application.Exit()
                Exit Sub
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            System.Windows.Forms.Application.EnableVisualStyles()
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.Run(New frmMain)
        End If
        FileClose(1)
        ' The viewer works on the Temp copy, which lasts only for this session.
        If calc_stat = 1 Then
            System.IO.File.Delete(FilWrk)
        End If

    End Sub
    Public Sub ext_def()

        stl_def()
        datsize = DATA_BYTE
        new_fb = 1
        pr_xw = 76
        pr_yw = 26

    End Sub

    ''' <summary>
    ''' Reads the export file FilExp and checks each member into the work file; returns the number
    ''' of members read. Numbers are separated by spaces or commas. The file holds two header lines:
    '''   1: end steel, centre steel (grade numbers from 0), (not used), web at the ends for opt(6):
    '''      0 = the share on line 2, 1 = all but 70 mm
    '''   2: weld efficiency, web share at the ends, web share at the joints, web counted in Z (1, 0 =
    '''      flanges only), bolt holes deducted at the joints (1, 0 = none)
    ''' then nine lines a member:
    '''   1: title, left name, right name (space separated; the right name is the rest of the line)
    '''   2: member indices 1-5, cantilever (0 = none, 1 = fixed at the left, 2 = fixed at the right)
    '''   3: end section H, B, tw, tf, r and centre section H, B, tw, tf, r (mm), joint lengths from
    '''      the left and the right end (m), end and centre steel (from 1, 0 = the header's), lb at the
    '''      left end, the centre and the right end (m), bolt (0 = M16, 1 = M20, 2 = M22 ...)
    '''   4: length (cm)
    '''   5: long-term M left, centre, right (kN·m), Q left, right (kN)
    '''   6-9: the wind cases X+, X-, Y+, Y-, each as line 5 (long-term plus the case is checked)
    ''' M are the host's member-end moments and the centre moment, sagging positive: the left end
    ''' changes sign here, so both ends keep hogging positive. Q are end reactions, upward positive.
    ''' </summary>
    Public Function beam_import() As Integer
        Dim datf1(39) As Single, datf2(2, 7) As Single, dati(19) As Integer, opt(10) As Integer
        Dim resf(109) As Single
        Dim title As String = "", l_name As String = "", r_name As String = "", rst As String = ""
        Dim wf(23) As Single
        Dim ptr, mat0, mat1, i, k, j, cnt As Integer

        FileOpen(2, FilExp, OpenMode.Input)
        txt_to_val(LineInput(2), wf, ptr, 3)
        ' Adding 0.1 keeps a whole code from rounding down.
        mat0 = wf(0) + 0.1
        mat1 = wf(1) + 0.1
        opt(6) = wf(3) + 0.1
        txt_to_val(LineInput(2), wf, ptr, 4)
        datf1(13) = wf(0)
        datf1(14) = wf(1)
        datf1(15) = wf(2)
        ' The record keeps the opposite of the file's two flags: dati(9) = 1 counts the flanges
        ' only, dati(10) = 1 deducts no holes.
        dati(9) = (CInt(wf(3) + 0.1) + 1) Mod 2
        dati(10) = (CInt(wf(4) + 0.1) + 1) Mod 2
        ' Hole clearance over the bolt diameter (mm).
        datf1(36) = 2
        cnt = 0

        While Not EOF(2)
            get_sub_string(LineInput(2), " ", title, rst, ptr)
            get_sub_string(rst, " ", l_name, r_name, ptr)
            txt_to_val(LineInput(2), wf, ptr, 5)
            For i = 0 To 4
                memb_index(i) = wf(i) + 0.1
            Next i
            dati(15) = wf(5) + 0.1
            txt_to_val(LineInput(2), wf, ptr, 17)
            For i = 0 To 4
                datf2(0, i) = wf(i)
                datf2(1, i) = wf(5 + i)
                datf2(2, i) = wf(i)
            Next i
            datf1(1) = wf(10)
            datf1(2) = wf(11)
            opt(0) = mat0
            opt(5) = mat1
            If wf(12) > 0.1 Then opt(0) = CInt(wf(12) + 0.1) - 1
            If wf(13) > 0.1 Then opt(5) = CInt(wf(13) + 0.1) - 1
            For i = 0 To 2
                datf1(3 + i) = wf(14 + i)
            Next i
            opt(4) = wf(17) + 0.1
            txt_to_val(LineInput(2), wf, ptr, 0)
            ' Length in cm kept in m. Joints longer than the member together are dropped.
            datf1(0) = wf(0) / 100
            If datf1(1) + datf1(2) > datf1(0) Then
                datf1(1) = 0
                datf1(2) = 0
            End If
            ' Long-term forces go to 6-8 and 11-12, wind case k to 16 + 5(k - 1) onward.
            For k = 0 To 4
                txt_to_val(LineInput(2), wf, ptr, 4)
                j = 11 + 5 * k
                If k = 0 Then j = 6
                datf1(j) = -wf(0)
                datf1(j + 1) = wf(1)
                datf1(j + 2) = wf(2)
                If k = 0 Then j = 8
                datf1(j + 3) = wf(3)
                datf1(j + 4) = wf(4)
            Next k
            cnt += 1
            ' A member beam_150 rejects keeps its record number; its slot stays unwritten.
            beam_170(datf1, datf2, dati, opt, resf, title, l_name, r_name, cnt)
        End While
        FileClose(2)
        beam_import = cnt

    End Function
    ''' <summary>
    ''' Checks member n and writes its record: the title (TITLE_LEN bytes), memb_index and
    ''' err_index as Shorts, datf1(39), datf2(2, 7), dati(19) as Shorts, resf(109), opt(10) as
    ''' Shorts, the two names (NAME_LEN bytes each) and 12 vacant bytes, DATA_BYTE in all. beam_ref
    ''' reads the same fields in the same order.
    ''' </summary>
    Public Function beam_170(ByVal datf1 As Single(), ByVal datf2 As Single(,), ByVal dati() As Integer, ByVal opt() As Integer, ByVal resf As Single(), _
                             ByVal title As String, ByVal l_name As String, ByVal r_name As String, ByVal n As Integer) As Integer
        Dim rs As Byte = 0
        Dim ptr0, i, j As Integer

        beam_170 = beam_150(datf1, datf2, dati, opt, resf)
        If beam_170 = 0 Then Exit Function
        If mode = 0 Then
            ptr0 = (n - 1) * datsize + 1
        Else
            ptr0 = (ng_index(n) - 1) * datsize + 1
        End If
        title_fil(title, 0, ptr0)
        For i = 0 To 4
            FilePut(1, CShort(memb_index(i)))
        Next i
        For i = 0 To 9
            FilePut(1, CShort(err_index(i)))
        Next i
        For i = 0 To 39
            FilePut(1, datf1(i))
        Next i
        For i = 0 To 2
            For j = 0 To 7
                FilePut(1, datf2(i, j))
            Next j
        Next i
        For i = 0 To 19
            FilePut(1, CShort(dati(i)))
        Next i
        For i = 0 To 109
            FilePut(1, resf(i))
        Next i
        For i = 0 To 10
            FilePut(1, CShort(opt(i)))
        Next i
        name_fil(l_name, 0)
        name_fil(r_name, 0)
        For i = 1 To 12
            FilePut(1, rs)    'vacant data
        Next i
        beam_170 = 1

    End Function
    ''' <summary>
    ''' Reads back the record of member n written by beam_170. With nPrn = 1 the record is taken by
    ''' its plain number even when only NG members are listed (mode 1), as printing needs.
    ''' </summary>
    Public Function beam_ref(ByRef datf1 As Single(), ByRef datf2 As Single(,), ByRef dati As Integer(), ByRef opt As Integer(), ByRef resf() As Single, _
                             ByRef title As String, ByRef l_name As String, ByRef r_name As String, ByVal n As Integer, _
                             Optional ByVal nPrn As Integer = 0) As Integer
        Dim rs As Byte
        Dim ws As Short
        Dim ptr0, i, j As Integer

        If mode = 0 Or nPrn = 1 Then
            ptr0 = (n - 1) * datsize + 1
        Else
            ptr0 = (ng_index(n) - 1) * datsize + 1
        End If
        title_fil(title, 1, ptr0)
        For i = 0 To 4
            FileGet(1, ws)
            memb_index(i) = ws
        Next i
        For i = 0 To 9
            FileGet(1, ws)
            err_index(i) = ws
        Next i
        For i = 0 To 39
            FileGet(1, datf1(i))
        Next i
        For i = 0 To 2
            For j = 0 To 7
                FileGet(1, datf2(i, j))
            Next j
        Next i
        For i = 0 To 19
            FileGet(1, ws)
            dati(i) = ws
        Next i
        For i = 0 To 109
            FileGet(1, resf(i))
        Next i
        For i = 0 To 10
            FileGet(1, ws)
            opt(i) = ws
        Next i
        name_fil(l_name, 1)
        name_fil(r_name, 1)
        For i = 1 To 12
            FileGet(1, rs)    'vacant data
        Next i
        beam_ref = 1

    End Function
    ''' <summary>
    ''' Checks one member for four load cases: long-term plus wind X+, X-, Y+, Y-.
    ''' Rejects bad input with a message and return 0. resf holds, for wind case i = 0-3, bending
    ''' ratios at the left end, left joint, centre, right joint, right end in 9i + 0..4 and shear
    ''' ratios at the left end, left joint, right joint, right end in 9i + 5..8; short-term fb of
    ''' case i at the left end, centre, right end in 39 + 3i + 0..2; Ze at the five positions in
    ''' 60-64; and M at the five positions (t·m) in 65 + 9i + 0..4 and Q at the four shear
    ''' positions (t) in 65 + 9i + 5..8. err_index(0) counts bending ratios above 1, err_index(1)
    ''' shear ratios.
    ''' </summary>
    Public Function beam_150(ByRef datf10 As Single(), ByRef datf2 As Single(,), ByRef dati As Integer(), ByRef opt As Integer(), _
                             ByRef resf As Single()) As Integer

        Dim datf(39), sb(4), sc(4), c(6), cc(6) As Single
        Dim ze(4), aw(4), m(4), q(3), alf(1), mue(1), fb(2) As Single
        Dim hw, hweb, zj, awj, hole, f, fs, eff, sf As Single
        Dim krs, cs, ii, j, p, base As Integer

        For i As Integer = 0 To 9
            err_index(i) = 0
        Next i
        stl_def()
        ' Works on a copy, so the caller keeps the kN values that beam_170 stores.
        For i As Integer = 0 To 39
            datf(i) = datf10(i)
        Next i
        For i As Integer = 6 To 12
            datf(i) = kn_to_t(datf(i))
        Next i
        For i As Integer = 16 To 35
            datf(i) = kn_to_t(datf(i))
        Next i
        blt_h = datf(36)

        krs = 0
        For ii = 0 To 2
            For j = 0 To 3
                If datf2(ii, j) < EP Then krs = 2
            Next j
        Next ii
        If krs = 0 Then
            If datf(0) < EP Then
                krs = 3
            ElseIf datf(1) + datf(2) > datf(0) Then
                krs = 4
            ElseIf datf(13) < EP Then
                krs = 5
            End If
        End If
        If krs > 0 Then
            Select Case krs
                Case 2
                    err_300("部材サイズ")
                Case 3
                    err_300("部材長")
                Case 4
                    err_400("部材長", "継手長")
                Case 5
                    err_300("溶接の有効強度")
            End Select
            Return 0
        End If

        For i As Integer = 0 To 109
            resf(i) = 0
        Next i

        ' Ze (cm³) and web area (cm²) at the ends (rows 0 and 2 of datf2) and the centre (row 1).
        For ii = 0 To 2
            For j = 0 To 4
                sb(j) = datf2(ii, j)
            Next j
            hp_ai(sb, c)
            hw = 0.1 * (sb(0) - 2 * sb(3))
            If dati(9) > 0 Then
                c(3) = beam_153(sb, 0)
            ElseIf ii <> 1 And opt(6) = 0 And datf(14) < 0.999 Then
                ' Only the share datf(14) of the web counts at the ends.
                c(3) = c(3) - 0.1 * (1 - datf(14)) * sb(2) * hw * hw / 6
            ElseIf ii <> 1 And opt(6) = 1 Then
                ' The web counts less 70 mm.
                c(3) = beam_153(sb, hw - 7)
            End If
            ze(2 * ii) = c(3)
            aw(2 * ii) = 0.1 * sb(2) * hw
        Next ii
        ' Joints take the centre section less the bolt holes in the flanges (two holes a flange
        ' below B = 300, four above, 2.75 at 300) and less the web share datf(15).
        For j = 0 To 4
            sc(j) = datf2(1, j)
        Next j
        zj = ze(2)
        awj = aw(2)
        hw = 0.1 * (sc(0) - 2 * sc(3))
        If dati(10) = 0 Then
            hole = 10 * blt_r(opt(4)) + blt_h
            If sc(1) < 299.999 Then
                hole = 2 * hole
            ElseIf sc(1) > 300.001 Then
                hole = 4 * hole
            Else
                hole = 2.75 * hole
            End If
            zj = zj - 0.001 * hole * sc(3) * (sc(0) - sc(3))
        End If
        If datf(15) < 0.999 Then
            If dati(9) = 0 Then zj = zj - 0.1 * (1 - datf(15)) * sc(2) * hw * hw / 6
            awj = awj - 0.1 * (1 - datf(15)) * sc(2) * hw
        End If
        If datf(1) > EP Then
            ze(1) = zj
            aw(1) = awj
        End If
        If datf(2) > EP Then
            ze(3) = zj
            aw(3) = awj
        End If
        For p = 0 To 4
            resf(60 + p) = ze(p)
        Next p

        hp_ai(sc, cc)
        ' Short-term allowables are 1.5 times the long-term ones.
        sf = 1.5
        For cs = 1 To 4
            beam_151(datf, dati, cs, m, q, alf, mue)
            ' fb at the left end, centre and right end, lb = datf(3..5), C and M2/M1 from this
            ' case's moments. An end takes the lesser of its own section's fb and the centre
            ' section's over the same lb when both sections are of one grade.
            For ii = 0 To 2
                For j = 0 To 4
                    sb(j) = datf2(ii, j)
                Next j
                hp_ai(sb, c)
                If ii = 1 Then stl_mat = opt(5) Else stl_mat = opt(0)
                If ii = 1 Then
                    stl_fb(0, sb, c, 100 * datf(4), 0, 1, fb(1), 0)
                Else
                    stl_fb(0, sb, c, 100 * datf(3 + ii), 0, alf(ii \ 2), fb(ii), mue(ii \ 2))
                    If opt(0) = opt(5) Then
                        stl_fb(0, sc, cc, 100 * datf(3 + ii), 0, alf(ii \ 2), f, mue(ii \ 2))
                        If f < fb(ii) Then fb(ii) = f
                    End If
                End If
                resf(39 + 3 * (cs - 1) + ii) = sf * fb(ii)
            Next ii

            base = 9 * (cs - 1)
            For p = 0 To 4
                resf(65 + base + p) = m(p)
                If ze(p) > EP Then
                    f = sf * fb(FB_POS(p))
                    ' At a joint of a centre section of another grade, fb scales by the grades'
                    ' strengths.
                    If (p Mod 2) = 1 And opt(0) <> opt(5) Then f = f * stl_f(opt(5)) / stl_f(opt(0))
                    ' 100 turns t·m into t·cm.
                    resf(base + p) = Math.Abs(100 * m(p) / ze(p) / f)
                    ' Weld efficiency below 1 raises the end ratios.
                    If (p = 0 Or p = 4) And datf(13) < 0.999 Then resf(base + p) = resf(base + p) / datf(13)
                End If
            Next p

            ' Allowable shear F/1.5/√3, the centre grade's at the joints.
            For j = 0 To 3
                p = Q_POS(j)
                resf(65 + base + 5 + j) = q(j)
                If aw(p) > EP Then
                    If (p Mod 2) = 1 Then
                        fs = sf * stl_f(opt(5)) / 1.5 / 1.73205
                    Else
                        fs = sf * stl_f(opt(0)) / 1.5 / 1.73205
                    End If
                    ' At the ends only the effective web carries shear.
                    eff = 1
                    If p <> 1 And p <> 3 Then
                        If opt(6) = 0 And datf(14) < 0.999 And datf(14) > EP Then
                            eff = datf(14)
                        ElseIf opt(6) = 1 Then
                            hweb = datf2(p \ 2, 0) - 2 * datf2(p \ 2, 3)
                            If hweb > 70 Then eff = (hweb - 70) / hweb
                        End If
                    End If
                    resf(base + 5 + j) = Math.Abs(q(j) / (fs * aw(p))) / eff
                End If
            Next j

            For p = 0 To 4
                If resf(base + p) > 1 Then err_index(0) += 1
            Next p
            For j = 5 To 8
                If resf(base + j) > 1 Then err_index(1) += 1
            Next j
        Next cs
        beam_150 = 1

    End Function
    ''' <summary>
    ''' Forces of load case cs (1-4: long-term plus wind X+, X-, Y+, Y-) in t·m and t:
    ''' m at the left end, left joint, centre, right joint, right end (ends hogging positive, the
    ''' centre as -M so one parabola runs through all three), q at the left end, left joint, right
    ''' joint, right end; alf(0), alf(1) the fb factor C and mue the moment ratio at lb from the left
    ''' and the right end. A joint with no length keeps 0.
    ''' </summary>
    Private Sub beam_151(ByVal datf() As Single, ByVal dati() As Integer, ByVal cs As Integer, ByRef m() As Single, ByRef q() As Single, _
                         ByRef alf() As Single, ByRef mue() As Single)

        Dim ml, mc, mr, ql, qr, aa, bb, l, x, r As Single
        Dim j As Integer

        l = datf(0)
        ml = datf(6)
        mc = datf(7)
        mr = datf(8)
        ql = datf(11)
        qr = datf(12)
        j = 11 + 5 * cs
        ml = ml + datf(j)
        mc = mc + datf(j + 1)
        mr = mr + datf(j + 2)
        ql = ql + datf(j + 3)
        qr = qr + datf(j + 4)
        aa = (2 * (mr - ml) + 4 * (mc + ml)) / l / l
        bb = (-4 * mc - 3 * ml - mr) / l
        m(0) = ml
        m(1) = 0
        m(2) = -mc
        m(3) = 0
        m(4) = mr
        q(0) = ql
        q(1) = 0
        q(2) = 0
        q(3) = qr
        For j = 0 To 1
            If datf(1 + j) > EP Then
                If j = 0 Then x = datf(1) Else x = l - datf(2)
                If dati(15) = 0 Then
                    m(1 + 2 * j) = aa * x * x + bb * x + ml
                    q(1 + j) = Math.Abs(ql - x * (ql + qr) / l)
                ElseIf dati(15) = 1 Then
                    ' Fixed at the left: both fall linearly to 0 at the free right end.
                    m(1 + 2 * j) = ml * (l - x) / l
                    q(1 + j) = Math.Abs(ql) * (l - x) / l
                Else
                    m(1 + 2 * j) = mr * x / l
                    q(1 + j) = Math.Abs(qr) * x / l
                End If
            End If
        Next j
        ' C = 1.75 - 1.05r + 0.3r² within 1 to 2.3, r the moment at lb over the end moment (the
        ' smaller over the larger).
        For j = 0 To 1
            alf(j) = 1
            mue(j) = 0
            If datf(3 + 2 * j) > EP Then
                If j = 0 Then x = datf(3) Else x = l - datf(5)
                r = 0
                If Math.Abs(m(4 * j)) >= EP Then
                    r = (aa * x * x + bb * x + ml) / m(4 * j)
                    If Math.Abs(r) > 1 Then r = 1 / r
                End If
                alf(j) = 1.75 - 1.05 * r + 0.3 * r * r
                If alf(j) > 2.3 Then alf(j) = 2.3
                If alf(j) < 1 Then alf(j) = 1
                mue(j) = r
            End If
        Next j

    End Sub
    ''' <summary>
    ''' Strong-axis Z (cm³) of an H section sp (mm) from its flanges and hw (cm) of its web; hw = 0
    ''' counts the flanges only.
    ''' </summary>
    Private Function beam_153(ByVal sp() As Single, ByVal hw As Single) As Single
        Dim h, t, ix As Single

        h = 0.1 * sp(0)
        t = 0.1 * (sp(0) - 2 * sp(3))
        ix = 0.1 * sp(1) * (h * h * h - t * t * t) / 12
        If hw > 0 Then ix = ix + 0.1 * sp(2) * hw * hw * hw / 12
        beam_153 = 2 * ix / h

    End Function
    ''' <summary>
    ''' Prints members from pr_data_count on. Returns the next member when the page is full, 0 when
    ''' all are printed.
    ''' </summary>
    Public Function beam_180(ByVal g As System.Drawing.Graphics) As Integer
        Dim datf1(39) As Single, datf2(2, 7) As Single, dati(19) As Integer, opt(10) As Integer
        Dim resf(109) As Single
        Dim title As String = "", l_name As String = "", r_name As String = ""
        Dim pr_rec As Integer = 0, pr_line As Integer = 0

        cur_x = origin_x
        cur_y = origin_y
        pr_page(g, pr_page_count)
        For i As Integer = pr_data_count To counter
            If beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, i, 1) <= 0 Then Return 0
            beam_181(g, datf1, datf2, dati, opt, resf, title, l_name, r_name)
            pr_line = pr_line + 1
            If i < counter And pr_line = pr_yn Then
                pr_line = 0
                If pr_xn = 1 Or pr_rec = 1 Then
                    Return i + 1
                Else
                    pr_rec = 1
                End If
            End If
            pr_set_info(pr_rec, pr_line)
        Next
        Return 0
    End Function

    ''' <summary>
    ''' One member's block: sections, Ze, then for each load case M, fb and lb, bending ratios, Q
    ''' and shear ratios at the left end, left joint, centre, right joint and right end.
    ''' </summary>
    Private Sub beam_181(ByVal g As System.Drawing.Graphics, ByVal datf1() As Single, ByVal datf2(,) As Single, ByVal dati() As Integer, ByVal opt() As Integer, _
                         ByVal resf() As Single, ByVal title As String, ByVal l_name As String, ByVal r_name As String)

        Dim hp(4) As Single, line(4) As String, mayr As String = ""
        Dim i, j, cs, y, base As Integer
        Dim Font1 As New System.Drawing.Font(pr_font_name, pr_font_size1)

        line(0) = Trim(title)
        If dati(15) > 0 Then line(0) = line(0) & "（片持梁）"
        num_out_32(datf1(0), mayr)
        pr_print2(g, Font1, 0, 2, line(0), 47, "部材長" & mayr & "m")
        For i = 0 To 1
            For j = 0 To 4
                hp(j) = datf2(i, j)
            Next j
            line(i) = shape_h(hp) & "(" & stl_c(opt(5 * i)) & ")"
        Next i
        line(2) = ""
        line(3) = ""
        If datf1(1) + datf1(2) > EP Then
            line(2) = "継手長 左：" & Format(datf1(1), "0.00") & ", 右：" & Format(datf1(2), "0.00")
            If dati(10) = 0 Then line(3) = "継手部のボルト径：" & blt_c(opt(4))
        End If
        pr_print3(g, Font1, 1, 2, "部材断面", 12, "端部  " & line(0), 47, line(2))
        pr_print2(g, Font1, 2, 12, "中央  " & line(1), 47, line(3))
        pr_print5(g, Font1, 3, 15, "端", 28, "左継手", 41, "中  央", 54, "右継手", 67, "端")
        pr_print2(g, Font1, 3, 17, l_name, 69, r_name)

        For j = 0 To 4
            num_out_51(resf(60 + j), mayr)
            line(j) = mayr
        Next j
        pr_print4(g, Font1, 4, 2, "Ze", 14, line(0), 27, line(1), 40, line(2))
        pr_print2(g, Font1, 4, 53, line(3), 66, line(4))

        For cs = 0 To 3
            base = 9 * cs
            y = 5 + 5 * cs
            For j = 0 To 4
                line(j) = beam_182(t_to_kn(resf(65 + base + j)))
            Next j
            pr_print4(g, Font1, y, 1, CASE_NAME(cs), 7, "M", 11, line(0), 24, line(1))
            pr_print3(g, Font1, y, 37, line(2), 50, line(3), 63, line(4))
            For j = 0 To 4
                line(j) = num_out_f(resf(39 + 3 * cs + FB_POS(j)))
                num_out_22(datf1(3 + FB_POS(j)), mayr)
                line(j) = line(j) & " " & mayr
            Next j
            pr_print4(g, Font1, y + 1, 2, "fb  lb", 12, line(0), 25, line(1), 38, line(2))
            pr_print2(g, Font1, y + 1, 51, line(3), 64, line(4))
            For j = 0 To 4
                line(j) = beam_183(resf(base + j))
            Next j
            pr_print4(g, Font1, y + 2, 1, "(検定比)", 11, line(0), 24, line(1), 37, line(2))
            pr_print2(g, Font1, y + 2, 50, line(3), 63, line(4))
            For j = 0 To 3
                line(j) = beam_182(t_to_kn(resf(65 + base + 5 + j)))
            Next j
            pr_print3(g, Font1, y + 3, 7, "Q", 11, line(0), 24, line(1))
            pr_print2(g, Font1, y + 3, 50, line(2), 63, line(3))
            For j = 0 To 3
                line(j) = beam_183(resf(base + 5 + j))
            Next j
            pr_print5(g, Font1, y + 4, 1, "(検定比)", 11, line(0), 24, line(1), 50, line(2), 63, line(3))
        Next cs

        pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        pr_line(g, 11 * chrx, 3 * line_h, pr_xw * chrx, 3 * line_h, 0, 1)
        pr_line(g, 0, 4 * line_h, pr_xw * chrx, 4 * line_h, 0, 1)
        For i = 5 To 20 Step 5
            pr_line(g, 0, i * line_h, pr_xw * chrx, i * line_h, 0, 1)
        Next
        pr_line(g, 11 * chrx, line_h, 11 * chrx, 25 * line_h, 0, 1)
        For i = 0 To 3
            pr_line(g, (24 + 13 * i) * chrx, 3 * line_h, (24 + 13 * i) * chrx, 25 * line_h, 0, 1)
        Next
        Font1.Dispose()

    End Sub
    ''' <summary>
    ''' A force without its sign, as a whole number.
    ''' </summary>
    Private Function beam_182(ByVal w As Single) As String
        Dim wa As String = ""
        num_out_60(Math.Abs(w), wa)
        beam_182 = wa
    End Function
    ''' <summary>
    ''' A ratio in brackets, 0 as " 0.00".
    ''' </summary>
    Private Function beam_183(ByVal w As Single) As String
        Dim wa As String = ""
        num_out_22(w, wa)
        If wa = "" Then wa = " 0.00"
        beam_183 = "(" & wa & ")"
    End Function

End Module
