''' <summary>
''' Reads beam members from a text export, checks each for bending, shear, combined stress,
''' deflection, width-thickness rank and optional ultimate-strength items, and stores one fixed
''' record of datsize bytes per member in work file number 1, which beam_180 and beam_181 later
''' print. Main opens the work file according to calc_stat, fills it through beam_import, and for
''' calc_stat above 0 hands control to frmMain. beam_import parses each member into datf1, datf2,
''' dati and wai and passes them to beam_170, which runs beam_150 and writes the record only when
''' beam_150 accepts the input. beam_150 calls beam_151, beam_152 and beam_154 for the optional
''' checks and leaves its results in resf and resi. beam_ref reads a record back in exactly the
''' field order beam_170 writes it. The module-level datfh and resfh and the public err_index and
''' memb_index carry data between these routines outside their parameter lists, so a record holds
''' whatever the same member's import and check left in them.
''' </summary>
Module BeamS
    ''' <summary>
    ''' Highest index of datf1 as declared in beam_import and beam_180; beam_170 and beam_ref move
    ''' indices 0 to 30 of it.
    ''' </summary>
    Public Const MAX_RESF As Integer = 30
    ''' <summary>
    ''' Used both as a datf1 index filled from the header line and as the dati index of the
    ''' foundation-beam flag, so changing it moves both fields at once.
    ''' </summary>
    Public Const MAX_DATF As Integer = 13
    Public Const Dn As Integer = 30
    ''' <summary>
    ''' One more than the top index of dati; a record holds 16 dati values stored as Short.
    ''' </summary>
    Public Const DnOld As Integer = 16
    ''' <summary>
    ''' Upper bound of the dati clearing loop in beam_import, equal to the last dati index.
    ''' </summary>
    Public Const Sn As Integer = 15
    Public Const SnOld As Integer = 10
    Public Const Rn As Integer = 67
    Public Const RnOld As Integer = 55
    Public Const Optmax As Integer = 10
    ''' <summary>
    ''' Size in bytes of one member record; ext_def copies it to datsize, which every record offset
    ''' and the record count in Main depend on. The fixed fields beam_170 writes besides title_fil
    ''' and name_fil take 768 of these bytes.
    ''' </summary>
    Public Const DATA_BYTE As Integer = 800
    ''' <summary>
    ''' Top index of datfh and resfh, so a member can have at most 20 lateral braces, giving 21
    ''' segments.
    ''' </summary>
    Public Const MaxHogo As Integer = 20
    ''' <summary>
    ''' Tolerance for treating a length, size or value as zero throughout beam_150.
    ''' </summary>
    Public Const EP As Single = 0.001
    ''' <summary>
    ''' Selections copied out of opt by beam_150 before the capacity routines run; beam_rnk reads
    ''' stl_mat to pick the strength for its limits.
    ''' </summary>
    Public stl_mat, blt_n, htb_mat, blt_d, blt_p As Integer
    Public blt_h, delta As Single
    ''' <summary>
    ''' Set to 1 by beam_import only while the first member of a file is being checked, and back to
    ''' 0 afterwards.
    ''' </summary>
    Public import As Integer
    Public con_use As Single
    Public con_mat As Integer
    ''' <summary>
    ''' Rank limit for the width-thickness count in beam_150; beam_import sets it to 0 for every
    ''' member, so any rank above 0 (FA) counts as a failure.
    ''' </summary>
    Public nKanwa As Integer
    ''' <summary>
    ''' Tables indexed by opt entries; stl_f(opt(0)) is the strength used throughout beam_150,
    ''' beam_151, beam_152 and beam_154.
    ''' </summary>
    Public stl_f(5), stl_40(5), blt_r(4), c0(5) As Single
    Public stl_c(5) As String
    Public blt_c(4), htb_c(2) As String
    ''' <summary>
    ''' memb_index holds five values from the member's index line and err_index the failure counts
    ''' from beam_150; both are written into the record by beam_170 and restored by beam_ref.
    ''' </summary>
    Public memb_index(4), err_index(9) As Integer
    ''' <summary>
    ''' Lateral-brace segment lengths (datfh) and their allowed lengths (resfh) for the current
    ''' member. They travel through module state, so beam_import must fill datfh before beam_170
    ''' runs, and the record gets whatever resfh holds when it is written.
    ''' </summary>
    Private datfh(MaxHogo), resfh(MaxHogo) As Single


    ''' <summary>
    ''' Opens work file number 1 in the way calc_stat asks, imports members when required, runs the
    ''' main form for interactive modes, and closes the file on the way out.
    ''' </summary>
    Sub Main()

        Dim wret As Integer
        ' A negative result means the setup failed; the code is shown in the message and the
        ' program stops before any file is opened.
        wret = set_env()
        If wret < 0 Then
            MsgBox("ファイル情報に誤りがあります (" & CStr(wret) & ") ", MsgBoxStyle.Critical, "致命的エラー")
            Application.Exit()
            Exit Sub
        End If
        ' ext_def must run before any import or read so datsize holds the record size used for
        ' every offset.
        ext_def()
        ' calc_stat 0 imports into the work file and never shows a window.
        If calc_stat = 0 Then
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            counter = beam_import()
        ElseIf calc_stat = 1 Then
            Dim appname As String
            ' With calc_stat 1 a second running copy of the same program exits at once, so only
            ' one instance owns the work file it later deletes.
            appname = System.Diagnostics.Process.GetCurrentProcess().ProcessName
            Dim ps() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName(appname)
            If (ps.Length > 1) Then
                Application.Exit()
                Exit Sub
            End If
            ' The work file is opened as it is; the form reads the records already there.
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
        ElseIf calc_stat = 2 Then
            ' calc_stat 2 uses fixed export and work paths and deletes any old work file first, so
            ' a fresh import never mixes with old records.
            FilExp = "c:\temp\ble30243-1.txt"
            FilWrk = "c:\temp\beam1.wrk"
            If System.IO.File.Exists(FilWrk) Then
                System.IO.File.Delete(FilWrk)
            End If
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            counter = beam_import()
        ElseIf calc_stat = 3 Then
            FilWrk = "c:\temp\beam1.wrk"
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' Record count from the file length with 10 bytes of slack: a 7990-byte file gives
            ' (7990+10)\800 = 10 records, as does an 8000-byte one.
            counter = (FileLen(FilWrk) + CLng(10)) \ CLng(datsize)
        End If
        ' Only the interactive modes start the form; Run returns when it closes.
        If calc_stat > 0 Then
            System.Windows.Forms.Application.EnableVisualStyles()
            System.Windows.Forms.Application.DoEvents()
            Dim myform As New frmMain
            System.Windows.Forms.Application.Run(myform)
        End If
        ' FileClose takes an array of file numbers; releasing number 1 here lets mode 1 delete the
        ' file next.
        Dim wf(0) As Integer
        wf(0) = 1
        FileClose(wf)
        ' In mode 1 the work file lasts only as long as the session.
        If calc_stat = 1 Then
            System.IO.File.Delete(FilWrk)
        End If

    End Sub
    ''' <summary>
    ''' Sets the record size and the block size beam_181 frames against: pr_xw characters wide and
    ''' pr_yw lines high. stl_def runs first.
    ''' </summary>
    Public Sub ext_def()

        stl_def()
        datsize = DATA_BYTE
        new_fb = 1
        pr_xw = 76
        pr_yw = 22

    End Sub

    ''' <summary>
    ''' Reads FilExp, converts each member's text block into the arrays beam_150 expects and writes
    ''' one record per member through beam_170. Returns the number of members read, which also
    ''' counts members beam_150 rejected.
    ''' </summary>
    Public Function beam_import() As Integer
        Dim wm As String, wl As String
        Dim r_name As String, l_name As String, title As String
        ' datf1, datf2, dati, wai and DATA2 are reused for every member, so any entry not
        ' rewritten in the member loop keeps the value the previous member left.
        Dim datf1(MAX_RESF) As Single, datf2(2, 7) As Single
        Dim dati(DnOld - 1), rnn, wnnn, i, j As Integer
        Dim wnn, snn As String
        Dim ptr_wk, ptr, cnt As Integer
        Dim wfa(), wfb(), wfc(), wfd(), wfe() As Single
        Dim fe, n_hogo As Integer
        Dim wai(), wbi() As Integer
        Dim rst As String
        Dim DATA2(67) As Single  '0.. n_hogo
        Dim wfg As Single
        ReDim wai(10), wbi(5)
        ' wfa to wfe receive parsed numbers; 24 slots cover the longest line, whose highest index
        ' is 23.
        ReDim wfa(23), wfb(23), wfc(23), wfd(23), wfe(23)

        ' datf1 indices 13 to 16 start at 1 and the others from 7 up at 0; the header and member
        ' lines then overwrite most of them.
        For i = 7 To MAX_RESF
            If i < MAX_DATF Or i > DnOld Then
                datf1(i) = 0
            Else
                datf1(i) = 1
            End If
        Next i
        ' datf1(17) becomes blt_h in beam_150, where it is added to 10*blt_r(...) to form each
        ' hole width deducted at a joint.
        datf1(17) = 2
        For i = 0 To 2
            For j = 0 To 7
                datf2(i, j) = 0
            Next
        Next
        For i = 0 To Sn
            dati(i) = 0
        Next i
        For i = 0 To 10
            wai(i) = 0
        Next i
        ' wai is opt in beam_150: wai(2) stays 1 for every member, while wai(4) is replaced from
        ' each member's line.
        wai(2) = 1
        wai(4) = 2
        For i = 0 To 67
            DATA2(i) = 0
        Next i
        ' Ranks start at -1, which the printout shows as empty brackets and the rank count never
        ' exceeds nKanwa.
        For i = 0 To 5
            wbi(i) = -1
        Next i

        For i = 0 To MaxHogo
            datfh(i) = 0
            resfh(i) = 0
        Next i
        ' Two header lines come first; every later group of seven lines is one member.
        FileOpen(2, FilExp, OpenMode.Input)
        wm = LineInput(2)
        wl = LineInput(2)
        ' The last argument matches the highest index used from the array afterwards.
        txt_to_val(wm, wfa, ptr, 3)
        ' Adding 0.1 before the conversion to Integer lifts half values past the round-to-even
        ' rule: 2.5 becomes 3 rather than 2.
        wai(0) = wfa(0) + 0.1
        wai(5) = wfa(1) + 0.1
        ' n_hogo equal to 1 switches on the reduction of datf1(9) and datf1(10) applied to every
        ' member.
        n_hogo = wfa(2) + 0.1
        wai(6) = wfa(3) + 0.1
        txt_to_val(wl, wfb, ptr, 4)
        ' Header values shared by all members: beam_150 rejects datf1(13) below EP and divides the
        ' end bending ratios by it, and compares datf1(14) and datf1(15) with 0.999 as web and
        ' joint factors.
        datf1(MAX_DATF) = wfb(0)
        datf1(14) = wfb(1)
        datf1(15) = wfb(2)
        dati(9) = wfb(3) + 0.1
        dati(10) = wfb(4) + 0.1
        ' Adding 1 then taking Mod 2 swaps 0 and 1, so an input 0 becomes 1; beam_150 tests these
        ' swapped values.
        dati(9) += 1
        dati(10) += 1
        dati(9) = dati(9) Mod 2
        dati(10) = dati(10) Mod 2
        import = 1
        cnt = 0
        ' Header defaults for opt(0) and opt(5), restored before each member so one member's
        ' override does not carry into the next.
        ptr_wk = wai(0)
        fe = wai(5)

        While Not EOF(2)
            wm = LineInput(2)
            ptr = 0
            title = ""
            l_name = ""
            r_name = ""
            ' Splits the name line on spaces: the first token is the title, the second the
            ' left-end name, and everything after the second token becomes the right-end name.
            Do
                get_sub_string(wm, " ", wl, rst, wnnn)
                If wnnn <= 0 Then Exit Do
                If ptr = 0 Then
                    title = wl
                ElseIf ptr = 1 Then
                    l_name = wl
                Else
                    Exit Do
                End If
                ptr += 1
                wm = rst
                If ptr = 2 Then
                    r_name = wm
                End If
            Loop
            wm = LineInput(2)
            txt_to_val(wm, wfa, ptr, 7)
            ' The first five values go straight to the public memb_index, which beam_170 writes
            ' into this member's record.
            For i = 0 To 4
                memb_index(i) = wfa(i) + 0.1
            Next i
            dati(12) = wfa(5) + 0.1   '片持梁
            dati(11) = wfa(6) + 0.1
            dati(MAX_DATF) = wfa(7) + 0.1   '基礎梁
            ' nKanwa 0 makes any width-thickness rank above 0 count in err_index(2).
            nKanwa = 0
            wm = LineInput(2)
            wl = LineInput(2)
            rst = LineInput(2)
            wnn = LineInput(2)
            snn = LineInput(2)
            ' The next five lines in order: section and geometry data (24 values), length and
            ' reduction values, the forces for datf1(6) to datf1(16), the snow or foundation-beam
            ' forces, and the brace data.
            txt_to_val(wm, wfa, ptr, 23)
            txt_to_val(wl, wfb, ptr, 2)
            txt_to_val(rst, wfc, ptr, 9)
            txt_to_val(wnn, wfd, ptr, 9)
            '積雪時
            If snow_case > 0 Then
                ' In the snow case the fourth line's first five values replace the third line's
                ' and the rest are zeroed, so datf1(9), datf1(10) and datf1(16) become 0.
                For i = 0 To 4
                    wfc(i) = wfd(i)
                Next
                For i = 5 To 9
                    wfc(i) = 0
                Next
            End If
            '
            For i = 0 To 2
                ' All three sections are forced to type 5, so beam_150 builds each one with hp_ai
                ' from the first five datf2 values.
                dati(i) = 5
            Next i
            ' Both end sections take the first five values and the centre section the next five.
            For i = 0 To 4
                datf2(0, i) = wfa(i)
                datf2(2, i) = wfa(i)
            Next i
            For i = 0 To 4
                datf2(1, i) = wfa(5 + i)
            Next i
            datf1(1) = wfa(10)
            datf1(2) = wfa(11)
            ' A positive member value overrides the header default, stored one less than given: 3
            ' becomes 2.
            wai(0) = ptr_wk
            wai(5) = fe
            If wfa(12) > 0.1 Then
                wai(0) = wfa(12) + 0.1
                wai(0) = wai(0) - 1
            End If
            If wfa(13) > 0.1 Then
                wai(5) = wfa(13) + 0.1
                wai(5) = wai(5) - 1
            End If
            For i = 0 To 2
                datf1(3 + i) = wfa(14 + i)
            Next
            ' wai(7) to wai(10) set the hole-count multiplier, the hole count, the hole size index
            ' and the halving switch used for the joint reduction in beam_150.
            wai(4) = wfa(17) + 0.1
            wai(7) = wfa(18) + 0.1
            wai(8) = wfa(19) + 0.1
            wai(9) = wfa(20) + 0.1
            wai(10) = wfa(21) + 0.1
            datf1(29) = wfa(22)
            datf1(30) = wfa(23)
            ' A positive datf1(29) marks the member as having joint strength data; dati(15) then
            ' selects the wai(7) to wai(10) layout in beam_150 and allows beam_154.
            If datf1(29) > 0.1 Then dati(15) = 1 Else dati(15) = 0
            ' Length is given in hundredths: 600 becomes 6.0. Joint lengths that together exceed
            ' it are dropped: 3.5 plus 3.0 on a 6.0 length sets both to 0.
            datf1(0) = wfb(0) / 100
            If datf1(1) + datf1(2) > datf1(0) Then
                datf1(1) = 0
                datf1(2) = 0
            End If
            ' The left value's sign is flipped; beam_150 fits its moment curve through datf1(6),
            ' datf1(7) and datf1(8) as left, centre and right values.
            datf1(6) = -wfc(0)
            datf1(7) = wfc(1)
            datf1(8) = wfc(2)
            datf1(9) = Math.Abs(wfc(5))
            datf1(10) = Math.Abs(wfc(7))
            datf1(11) = Math.Abs(wfc(3))
            datf1(12) = Math.Abs(wfc(4))
            datf1(16) = Math.Abs(wfc(8))
            ' datf1(21) and datf1(22) keep the values before the n_hogo reduction below.
            datf1(21) = datf1(9)
            datf1(22) = datf1(10)
            ' A foundation-beam member also stores the second force set; beam_150 uses it only
            ' when the flag equals 2.
            If dati(MAX_DATF) > 0 Then    '基礎梁
                datf1(24) = -wfd(5)
                datf1(25) = wfd(6)
                datf1(26) = wfd(7)
                datf1(27) = Math.Abs(wfd(8))
                datf1(28) = Math.Abs(wfd(9))
            End If
            ' The reduction is datf1(16) times wfb(1) or wfb(2) in hundredths: datf1(16)=10 and
            ' wfb(1)=50 lower datf1(9) by 5, and the result is kept as a magnitude.
            If n_hogo = 1 Then
                datf1(9) = Math.Abs(datf1(9) - 0.01 * datf1(16) * wfb(1))
                datf1(10) = Math.Abs(datf1(10) - 0.01 * datf1(16) * wfb(2))
            End If
            ' Brace data is read only outside the snow case; in the snow case dati(6), dati(7),
            ' dati(8), dati(14) and datfh keep the previous member's values.
            If snow_case = 0 Then
                txt_to_val(snn, wfe, ptr, 23)
                dati(6) = wfe(0) + 0.1
                dati(7) = wfe(1) + 0.1
                dati(14) = wfe(2) + 0.1
                ' The joint check dati(14) is switched off for cantilevers and for members without
                ' joints.
                If dati(12) = 1 Then
                    dati(14) = 0
                ElseIf datf1(1) + datf1(2) < 0.1 Then
                    dati(14) = 0
                End If
                dati(8) = wfe(3) + 0.1
                ' Brace positions arrive as cumulative distances; each segment is the difference
                ' from the previous one in hundredths, and the last runs to the member end. Length
                ' 6.0 with braces at 200 and 400 gives 2, 2, 2. dati(8) above MaxHogo would run
                ' past wfe and datfh.
                wfg = 0
                For i = 1 To dati(8)
                    datfh(i - 1) = (0.01 * (wfe(i + 3) - wfg))
                    wfg = wfe(i + 3)
                Next
                datfh(dati(8)) = datf1(0) - (0.01 * wfg)
            End If
            ' cnt is the member number and so its record slot; it advances even when beam_170
            ' writes nothing.
            cnt += 1
            rnn = beam_170(datf1, datf2, dati, wai, DATA2, wbi, title, l_name, r_name, cnt)
            import = 0
        End While
        FileClose(2)
        import = 0
        beam_import = cnt

    End Function
    ''' <summary>
    ''' Checks one member with beam_150 and, only if that succeeds, writes its inputs and results as
    ''' record n of file 1. Returns 0 on rejection and 1 after writing.
    ''' </summary>
    Public Function beam_170(ByVal datf1 As Single(), ByVal datf2 As Single(,), ByVal dati() As Integer, ByVal opt() As Integer, ByVal resf As Single(), _
                             ByVal resi() As Integer, ByVal title As String, ByVal l_name As String, ByVal r_name As String, ByVal n As Integer) As Integer
        Dim rs As Byte = 0
        Dim ptr0, i, j As Integer


        beam_170 = beam_150(datf1, datf2, dati, opt, resf, resi)
        If beam_170 = 0 Then Exit Function
        ' mode 0 stores record n at its own slot, other modes remap it through ng_index. With
        ' datsize 800, n=3 starts at byte 1601.
        If mode = 0 Then
            ptr0 = (n - 1) * datsize + 1
        Else
            ptr0 = (ng_index(n) - 1) * datsize + 1
        End If
        ' title_fil is given the start position; every FilePut after it has no position and
        ' continues where the last write ended, so this order must match beam_ref exactly.
        title_fil(title, 0, ptr0)
        '
        For i = 0 To 4
            ' Integer arrays are stored as Short; CShort fails on values outside -32768 to 32767.
            FilePut(1, CShort(memb_index(i)))
        Next i
        For i = 0 To 9
            FilePut(1, CShort(err_index(i)))
        Next i
        ' datf1 holds the input as read, because beam_150 converts only its own copy.
        For i = 0 To 30
            FilePut(1, datf1(i))
        Next i
        For i = 0 To 2
            For j = 0 To 7
                FilePut(1, datf2(i, j))
            Next j
        Next i
        For i = 0 To 15
            FilePut(1, CShort(dati(i)))
        Next i
        For i = 0 To 67
            FilePut(1, resf(i))
        Next i
        For i = 0 To 5
            FilePut(1, CShort(resi(i)))
        Next i
        For i = 0 To 10
            FilePut(1, CShort(opt(i)))
        Next i
        name_fil(l_name, 0)
        name_fil(r_name, 0)
        ' datfh and resfh come from module state, so they belong to whichever member last set
        ' them.
        For i = 0 To MaxHogo
            FilePut(1, datfh(i))
        Next i
        For i = 0 To MaxHogo
            FilePut(1, resfh(i))
        Next i
        ' Twelve padding bytes end the record.
        For i = 1 To 12
            FilePut(1, rs)    'vacant data
        Next i
        beam_170 = 1

    End Function
    ''' <summary>
    ''' Reads record n into the caller's arrays in the order beam_170 writes them; the arrays must
    ''' already be sized as in beam_import. nPrn 1 ignores mode and reads slot n directly, as
    ''' beam_180 does when printing.
    ''' </summary>
    Public Function beam_ref(ByRef datf1 As Single(), ByRef datf2 As Single(,), ByRef dati As Integer(), ByRef opt As Integer(), ByRef resf() As Single, _
                        ByRef resi As Integer(), ByRef title As String, ByRef l_name As String, ByRef r_name As String, ByVal n As Integer, _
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
        '
        For i = 0 To 4
            FileGet(1, ws)
            memb_index(i) = ws
        Next i
        For i = 0 To 9
            FileGet(1, ws)
            err_index(i) = ws
        Next i
        For i = 0 To 30
            FileGet(1, datf1(i))
        Next i
        For i = 0 To 2
            For j = 0 To 7
                FileGet(1, datf2(i, j))
            Next j
        Next i
        For i = 0 To 15
            FileGet(1, ws)
            dati(i) = ws
        Next i
        For i = 0 To 67
            FileGet(1, resf(i))
        Next i
        For i = 0 To 5
            FileGet(1, ws)
            resi(i) = ws
        Next i
        For i = 0 To 10
            FileGet(1, ws)
            opt(i) = ws
        Next i
        name_fil(l_name, 1)
        name_fil(r_name, 1)
        ' Reading overwrites the module-level datfh and resfh and the public memb_index and
        ' err_index, so after this call they describe record n.
        For i = 0 To MaxHogo
            FileGet(1, datfh(i))
        Next i
        For i = 0 To MaxHogo
            FileGet(1, resfh(i))
        Next i
        For i = 1 To 12
            FileGet(1, rs)    'vacant data
        Next i
        beam_ref = 1

    End Function
    ''' <summary>
    ''' Checks one member: validates the input, builds moments and shears at the ends, joints and
    ''' centre, derives allowable stresses and section moduli for each section, and fills resf with
    ''' ratios, capacities, deflection and optional results, counting exceeded checks in err_index.
    ''' Reports one input error and returns 0, otherwise returns 1.
    ''' </summary>
    Public Function beam_150(ByRef datf10 As Single(), ByRef datf2 As Single(,), ByRef dati As Integer(), ByRef opt As Integer(), _
                             ByRef resf As Single(), ByRef resi As Integer()) As Integer

        Dim aa, aaa, bb, bbb, cc, ccc As Single
        Dim ewa, ewb, ewc, ewd, exl, exm As Single
        Dim ei, sgb, tmp, fbv, appm, appmm, checka As Single
        Dim mayr, mays, mayb As Single
        Dim c(6), datf(30) As Single
        Dim sb(4), selA(4), selB(4), bft(4) As Single
        Dim Mnp(2), Mres(8), dc(2), Snp(1) As Single
        Dim ALF(1, 2), MUE(1, 2) As Single
        Dim rnk(1) As Integer
        Dim krs, icase, ijk, dby1, i, j, ii As Integer


        ' Cleared first so err_index counts only this member.
        For i = 0 To 9
            err_index(i) = 0
        Next i
        set_young(ei)
        stl_def()
        ' Works on a copy so datf10, and the record written from it, keep the input units while
        ' datf passes through kn_to_t.
        For i = 0 To 30
            datf(i) = datf10(i)
        Next i
        For i = 6 To 12
            datf(i) = kn_to_t(datf(i))
        Next i
        For i = 24 To 28
            datf(i) = kn_to_t(datf(i))
        Next i
        datf(16) = kn_to_t(datf(16))
        datf(18) = kn_to_t(datf(18))
        datf(19) = kn_to_t(datf(19))

        ' Settings are copied to module variables for the capacity routines; blt_h comes from
        ' datf(17), which beam_import sets to 2.
        blt_n = opt(1)
        htb_mat = opt(2)
        blt_p = opt(3)
        blt_d = opt(4)
        blt_h = datf(17)
        dby1 = opt(6)
        '
        krs = 0

        ' Cleared on every call, so any result not computed for this member stays 0, or -1 for
        ' ranks.
        For i = 0 To 67
            resf(i) = 0
        Next i
        For i = 0 To 5
            resi(i) = -1
        Next i
        ' For each section (left end, centre, right end): types 3 and 5 need the first four datf2
        ' sizes above EP, other types need a nonzero dati(i+3). A later section's failure
        ' overwrites an earlier one's code.
        For i = 0 To 2
            If dati(i) <> 3 And dati(i) <> 5 Then
                If dati(i + 3) = 0 Then krs = 1
            Else
                For j = 0 To 3
                    If datf2(i, j) < EP Then krs = 2
                Next j
            End If
        Next i

        ' Further checks run only if all sections passed, in order: zero length, joints longer
        ' than the member (except type 4), zero datf(13), and type 4 mixed with another type. Type
        ' 4 is accepted only when all three entries are 4, their sum then being 12.
        If krs = 0 Then
            If datf(0) < EP Then
                krs = 3
            ElseIf datf(1) + datf(2) > datf(0) And dati(0) <> 4 Then
                krs = 4
            ElseIf datf(13) < EP Then
                krs = 5
            ElseIf (dati(0) = 4 Or dati(1) = 4 Or dati(2) = 4) And (dati(0) + dati(1) + dati(2) <> 12) Then
                krs = 6
            End If
        End If
        If krs > 0 Then
            Select Case krs
                Case 1
                    err_200("部材を指定して下さい", 0)
                Case 2
                    err_300("部材サイズ")
                Case 3
                    err_300("部材長")
                Case 4
                    err_400("部材長", "継手長")
                Case 5
                    err_300("溶接の有効強度")
                Case 6
                    err_200("部材種別の混用はできません", 0)
            End Select
            beam_150 = 0
            Exit Function
        End If

        '--------
        'aa-bb-cc
        aa = (2 * (datf(8) - datf(6)) + 4 * (datf(7) + datf(6))) / datf(0) / datf(0)
        ' aa, bb and cc fit M(x) = aa*x^2 + bb*x + cc with M(0) = datf(6), M(L/2) = -datf(7) and
        ' M(L) = datf(8). For L=4, datf(6)=-8, datf(7)=4, datf(8)=-8 this gives aa=-1, bb=4,
        ' cc=-8, so M(2)=-4 and M(4)=-8.
        bb = (-4 * datf(7) - 3 * datf(6) - datf(8)) / datf(0)
        cc = datf(6)
        ' ewb is the shear datf(16); it is the slope of the second moment set and is added to
        ' every shear in resf(17) to resf(20).
        ewb = datf(16)
        '
        resf(0) = datf(6)
        ' resf(0) to resf(4) are moments at left end, left joint, centre, right joint and right
        ' end; resf(5) to resf(8) and resf(9) to resf(12) are the ME and MS rows, which skip the
        ' centre; resf(13) to resf(16) and resf(17) to resf(20) the QL and QS rows.
        resf(2) = -datf(7)
        resf(4) = datf(8)
        resf(5) = datf(9)
        resf(8) = datf(10)
        resf(9) = datf(6) + datf(9)
        resf(12) = datf(8) + datf(10)
        resf(13) = datf(11)
        resf(16) = datf(12)
        resf(17) = datf(11) + ewb
        resf(20) = datf(12) + ewb

        ' Foundation beams outside the snow case subtract 0.35 times datf(24) to datf(28) and
        ' refit the curve as aaa, bbb, ccc; only the summed results resf(9), resf(12), resf(17),
        ' resf(20) and their joint values use them.
        If snow_case = 0 And dati(13) = 2 Then  '基礎梁
            ewa = datf(6) - 0.35 * datf(24)
            ewc = datf(7) - 0.35 * datf(25)
            ewd = datf(8) - 0.35 * datf(26)
            aaa = (2 * (ewd - ewa) + 4 * (ewc + ewa)) / datf(0) / datf(0)
            bbb = (-4 * ewc - 3 * ewa - ewd) / datf(0)
            ccc = ewa
            exl = datf(11) - 0.35 * datf(27)
            exm = datf(12) - 0.35 * datf(28)
            resf(9) = ewa + datf(9)
            resf(12) = ewd + datf(10)
            resf(17) = exl + ewb
            resf(20) = exm + ewb
        End If
        '-------

        If datf(1) > EP Then
            ' Left joint at x = datf(1). With dati(12)=0 the moment follows the curve and the
            ' second moment falls by ewb per unit length from the end; dati(12)=1 scales resf(0)
            ' to zero at the far end; any other value scales resf(4) from zero at x=0.
            If dati(12) = 0 Then
                sgb = datf(1)
                resf(1) = aa * sgb * sgb + bb * sgb + cc
                resf(6) = resf(5) - ewb * sgb
                resf(10) = Math.Abs(resf(1)) + resf(6)
                ' Shear at the joint runs linearly from datf(11) at the left to -datf(12) at the
                ' right and is kept as a magnitude.
                resf(14) = Math.Abs(resf(13) - sgb * (datf(11) + datf(12)) / datf(0))
                resf(18) = resf(14) + ewb
                If snow_case = 0 And dati(13) = 2 Then
                    resf(10) = Math.Abs(aaa * sgb * sgb + bbb * sgb + ccc) + resf(6)
                    resf(18) = Math.Abs(exl - sgb * (exl + exm) / datf(0)) + ewb
                End If
            ElseIf dati(12) = 1 Then
                resf(1) = resf(0) * (datf(0) - datf(1)) / datf(0)
                resf(14) = Math.Abs(resf(13)) * (datf(0) - datf(1)) / datf(0)
            Else
                resf(1) = resf(4) * datf(1) / datf(0)
                resf(14) = Math.Abs(resf(16)) * datf(1) / datf(0)
            End If
        End If
        '
        If datf(2) > EP Then
            ' Right joint at x = L - datf(2), mirroring the left joint.
            If dati(12) = 0 Then
                sgb = datf(0) - datf(2)
                resf(3) = aa * sgb * sgb + bb * sgb + cc
                resf(7) = resf(8) - ewb * datf(2)
                resf(11) = Math.Abs(resf(3)) + resf(7)
                resf(15) = Math.Abs(resf(16) - datf(2) * (datf(11) + datf(12)) / datf(0))
                resf(19) = resf(15) + ewb
                If snow_case = 0 And dati(13) = 2 Then
                    resf(11) = Math.Abs(aaa * sgb * sgb + bbb * sgb + ccc) + resf(7)
                    resf(19) = Math.Abs(exm - datf(2) * (exl + exm) / datf(0)) + ewb
                End If
            ElseIf dati(12) = 1 Then
                resf(3) = resf(0) * datf(2) / datf(0)
                resf(15) = Math.Abs(resf(13)) * datf(2) / datf(0)
            Else
                resf(3) = resf(4) * (datf(0) - datf(2)) / datf(0)
                resf(15) = Math.Abs(resf(16)) * (datf(0) - datf(2)) / datf(0)
            End If
        End If

        ' Row 0 of ALF and MUE uses the first moments and row 1 the sums with the second moments;
        ' column 0 is the left unbraced length datf(3), column 2 the right datf(5). Column 1 is
        ' never set, so the clamp makes it 1.
        For i = 0 To 1
            For j = 0 To 2
                ALF(i, j) = 0
                MUE(i, j) = 0
            Next
        Next
        '
        If datf(3) > EP Then
            sgb = datf(3)
            sgb = aa * sgb * sgb + bb * sgb + cc

            ' tmp is the moment at distance datf(3) over the end moment, inverted when above 1 so
            ' that its size is at most 1; a zero end moment gives 0. Then tmp 0 gives ALF 1.75,
            ' tmp 1 gives 1.0 and tmp -1 gives 3.1.
            If Math.Abs(resf(0)) < EP Then
                tmp = 0
            Else
                tmp = sgb / resf(0)
                If Math.Abs(tmp) > 1 Then tmp = 1 / tmp
            End If
            ALF(0, 0) = 1.75 - 1.05 * tmp + 0.3 * tmp * tmp
            MUE(0, 0) = tmp
            sgb = sgb + resf(5) - ewb * datf(3)
            If Math.Abs(resf(9)) < EP Then
                tmp = 0
            Else
                tmp = sgb / resf(9)
                If Math.Abs(tmp) > 1 Then tmp = 1 / tmp
            End If
            ALF(1, 0) = 1.75 - 1.05 * tmp + 0.3 * tmp * tmp
            MUE(1, 0) = tmp
        End If
        If datf(5) > EP Then
            sgb = datf(0) - datf(5)
            sgb = aa * sgb * sgb + bb * sgb + cc
            If Math.Abs(resf(4)) < EP Then
                tmp = 0
            Else
                tmp = sgb / resf(4)
                If Math.Abs(tmp) > 1 Then tmp = 1 / tmp
            End If
            ALF(0, 2) = 1.75 - 1.05 * tmp + 0.3 * tmp * tmp
            MUE(0, 2) = tmp
            sgb = sgb + resf(8) - ewb * datf(5)
            If Math.Abs(resf(12)) < EP Then
                tmp = 0
            Else
                tmp = sgb / resf(12)
                If Math.Abs(tmp) > 1 Then tmp = 1 / tmp
            End If
            ALF(1, 2) = 1.75 - 1.05 * tmp + 0.3 * tmp * tmp
            MUE(1, 2) = tmp
        End If

        ' ALF is kept between 1 and 2.3, so tmp -1 ends at 2.3.
        For i = 0 To 1
            For j = 0 To 2
                If ALF(i, j) > 2.3 Then
                    ALF(i, j) = 2.3
                ElseIf ALF(i, j) < 1 Then
                    ALF(i, j) = 1
                End If
            Next
        Next
        For i = 0 To 4
            bft(i) = 0
        Next i
        appm = 0
        ' icase is the type itself for types 0 to 3, 13 for type 4, which also forces the centre
        ' material opt(5) to opt(0), and 0 for type 5.
        For ii = 0 To 2
            If dati(ii) <= 3 Then
                icase = dati(ii)
            ElseIf dati(ii) = 4 Then
                icase = 13
                opt(5) = opt(0)
            Else
                icase = 0
            End If
            ' Types 3 and 5 load sb from datf2 and build c with bh_ai or hp_ai; sb(0) to sb(3) are
            ' used below as depth, width, web thickness and flange thickness.
            If dati(ii) = 3 Then
                For j = 0 To 3
                    sb(j) = datf2(ii, j)
                Next
                bh_ai(sb, c)
            ElseIf dati(ii) = 5 Then
                For j = 0 To 4
                    sb(j) = datf2(ii, j)
                Next
                hp_ai(sb, c)
            End If
            ' Ends use material opt(0) and the centre opt(5); selA and selB both end up holding
            ' the centre section.
            If ii <> 1 Then
                stl_mat = opt(0)
            Else
                stl_mat = opt(5)
                For j = 0 To 4
                    selA(j) = sb(j)
                Next
            End If
            ' resf(38+ii) gets the first allowable bending stress for each section from stl_fb
            ' with 100 times the unbraced length datf(3+ii) and row 0 of ALF and MUE.
            stl_fb(icase, sb, c, 100 * datf(3 + ii), 0, ALF(0, ii), fbv, MUE(0, ii))
            resf(38 + ii) = fbv
            ' Ends also get 1.5 times the row 1 value, in resf(41) for ii=0 and resf(42) for ii=2,
            ' since ii/2 is 0 or 1 there.
            If ii <> 1 Or icase > 3 Then
                stl_fb(icase, sb, c, 100 * datf(3 + ii), 0, ALF(1, ii), fbv, MUE(1, ii))
                resf(41 + ii / 2) = 1.5 * fbv
            ElseIf opt(0) = opt(5) Then
                ' With one material throughout, the centre section is also rated at the left
                ' unbraced length and caps resf(38) and resf(41), so the left end's allowables
                ' never exceed what the centre section allows there.
                stl_fb(icase, sb, c, 100 * datf(3), 0, ALF(0, 0), mayr, MUE(0, 0))
                stl_fb(icase, sb, c, 100 * datf(3), 0, ALF(1, 0), tmp, MUE(1, 0))
                If resf(38) > mayr Then resf(38) = mayr 'fb1i
                If resf(41) > 1.5 * tmp Then resf(41) = 1.5 * tmp 'fs1i

                stl_fb(icase, sb, c, 100 * datf(5), 0, ALF(0, 2), mayr, MUE(0, 2))
                stl_fb(icase, sb, c, 100 * datf(5), 0, ALF(1, 2), tmp, MUE(1, 2))
            End If
            If ii = 2 And icase <= 3 And opt(0) = opt(5) Then
                If resf(40) > mayr Then resf(40) = mayr
                If resf(42) > 1.5 * tmp Then resf(42) = 1.5 * tmp
            ElseIf ii = 1 Then
                For j = 0 To 4
                    selB(j) = sb(j)
                Next
            End If
            'sectional properties
            If icase <= 3 Then
                ' dati(9) above 0 replaces the modulus with a flange-only value
                ' 2*B*(H^3-h^3)/(12*H), sizes scaled by 0.1: H=400, B=200, tf=13 give 40, 37.4 and
                ' 20 and a modulus of about 974.
                If dati(9) > 0 Then
                    mayr = 0.1 * sb(0)
                    tmp = 0.1 * (sb(0) - 2 * sb(3))
                    mays = 0.1 * sb(1)
                    mayb = mays * (mayr * mayr * mayr - tmp * tmp * tmp) / 12
                    c(3) = 2 * mayb / mayr
                Else
                    ' End sections otherwise lose part of the web: dby1=0 subtracts (1-datf(14))
                    ' of the web term tw*h^2/6, and dby1=1 rebuilds the modulus from the flanges
                    ' plus the web depth beyond 7 after scaling.
                    If ii <> 1 Then
                        If dby1 = 0 And datf(14) < 0.999 Then
                            mayr = 0.1 * (sb(0) - 2 * sb(3))
                            tmp = 0.1 * (1 - datf(14)) * sb(2)
                            c(3) = c(3) - tmp * mayr * mayr / 6
                        ElseIf dby1 = 1 Then
                            mayr = 0.1 * sb(0)
                            tmp = 0.1 * (sb(0) - 2 * sb(3))
                            mays = 0.1 * sb(1)
                            mayb = mays * (mayr * mayr * mayr - tmp * tmp * tmp) / 12
                            tmp -= 7
                            If tmp > 0 Then
                                mays = 0.1 * sb(2) * tmp * tmp * tmp / 12
                                mayb = mayb + 0.1 * sb(2) * tmp * tmp * tmp / 12
                            End If
                            c(3) = 2 * mayb / mayr
                        End If
                    End If
                End If
                ' bft(0), bft(2) and bft(4) get each section's web area; beam_rnk gives the flange
                ' and web ratios and ranks, stored in resf(48) to resf(53) and resi(0) to resi(5).
                bft(2 * ii) = 0.01 * sb(2) * (sb(0) - 2 * sb(3))
                beam_rnk(sb, Snp, rnk)
                For j = 0 To 1
                    resf(48 + 2 * ii + j) = Snp(j)
                    resi(2 * ii + j) = rnk(j)
                Next
            Else
                bft(2 * ii) = 0.02 * sb(0) * sb(3)
            End If
            ' resf(43), resf(45) and resf(47) hold the left-end, centre and right-end moduli; type
            ' 4 doubles c(3).
            If icase <= 3 Then
                resf(43 + 2 * ii) = c(3)
            Else
                resf(43 + 2 * ii) = 2 * c(3)
            End If
            ' Only the centre sets resf(60) through stl_fc1 when datf(18) or datf(19) is nonzero,
            ' fills Mnp from c(0) and c(1), and sets appm = depth/(1000*length): 400 on 6.0 gives
            ' 0.0667.
            If ii = 1 Then
                If (Math.Abs(datf(18)) + Math.Abs(datf(19))) > 0.001 And dati(ii) <> 4 Then
                    mayr = 100 * datf(0)
                    If datf(20) > 0.001 Then
                        tmp = 100 * datf(20)
                    Else
                        tmp = mayr
                    End If
                    stl_fc1(icase, c, sb(3), mayr, tmp, mays, dc)
                    resf(60) = mays
                End If
                If dati(ii) <> 4 Then
                    Mnp(0) = c(0)
                    Mnp(1) = c(1)
                    Mnp(2) = c(0)
                Else
                    Mnp(0) = 2 * c(0)
                    Mnp(1) = 2 * c(1)
                    Mnp(2) = 2 * c(0)
                End If
                appm = sb(0) / (1000 * datf(0))
            End If
        Next
        dc(0) = 0
        dc(1) = 0
        ' checka is the joint factor datf(15); with joint data it becomes the web depth left after
        ' opt(8) holes (halved when opt(10) exceeds 1) over the full depth: depth 374 with four
        ' holes of 22 gives 286/374 = 0.765. If the holes take the whole depth, datf(15) stays.
        checka = datf(15)
        If dati(15) = 1 Then
            mayr = selB(0) - 2 * selB(3)
            ijk = opt(8)
            If opt(10) > 1 Then ijk = ijk \ 2
            tmp = 10 * blt_r(opt(9)) + blt_h
            mays = (mayr - ijk * tmp) / mayr
            If mays > 0 Then checka = mays
        End If

        ' The joint modulus starts from the centre modulus resf(45) and web area bft(2), using
        ' selB, the centre section.
        If dati(0) <= 3 Or dati(0) = 5 Then
            mays = resf(45)
            mayb = bft(2)
            ' dati(10)=0 deducts holes of width 10*blt_r(blt_d)+blt_h; the multiplier is 2, 4 or
            ' 2.75 by flange width below, above or at 300 without joint data, or by opt(7) below
            ' 2, equal to 2 or above with it. The modulus loses 0.001*width*tf*(H-tf) per unit.
            If dati(10) = 0 Then
                mayr = 10 * blt_r(blt_d) + blt_h
                If dati(15) = 0 Then
                    If selB(1) < 299.999 Then
                        mayr = 2 * mayr
                    ElseIf selB(1) > 300.001 Then
                        mayr = 4 * mayr
                    Else
                        mayr = 2.75 * mayr
                    End If
                ElseIf opt(7) < 2 Then
                    mayr = 2 * mayr
                ElseIf opt(7) = 2 Then
                    mayr = 4 * mayr
                Else
                    mayr = 2.75 * mayr
                End If
                mays = mays - (0.001 * mayr * selB(3) * (selB(0) - selB(3)))
                dc(0) = 0.002 * mayr * (selB(3))
            End If
            ' The web reduction by (1-checka) is taken from the modulus only when dati(9)=0, as a
            ' flange-only modulus has no web term, but always from the web area.
            If dati(9) = 0 AndAlso checka < 0.999 Then
                mayr = 0.1 * (selB(0) - 2 * selB(3))
                tmp = 0.1 * (1 - checka) * selB(2)
                mays = mays - (tmp * mayr * mayr / 6)
            End If
            If checka < 0.999 Then
                mayr = 0.1 * (selB(0) - 2 * selB(3))
                tmp = 0.1 * (1 - checka) * selB(2)
                mayb -= tmp * mayr
                dc(1) = mayr * 0.1 * selB(2) * (1 - checka)
            End If
            ' Joint results are stored only for joints present; a missing joint keeps modulus 0
            ' and is skipped by the ratio loop.
            If datf(1) > EP Then
                resf(44) = mays
                bft(1) = mayb
            End If
            If datf(2) > EP Then
                resf(46) = mays
                bft(3) = mayb
            End If
            If datf(1) + datf(2) > EP Then
                Mnp(2) = Mnp(2) - dc(0) - dc(1)
            End If
        End If
        ' Bending ratios resf(21+ii) = |100*M/Ze/fb| with the first moments for every position
        ' with a modulus; positions other than the centre also get resf(26) to resf(29) from the
        ' summed moments and resf(41) or resf(42). Joints use the adjacent end's fb, scaled by
        ' stl_f(opt(5))/stl_f(opt(0)) when the materials differ.
        For ii = 0 To 4
            If resf(43 + ii) > EP Then
                If ii < 2 Then
                    fbv = resf(38)
                ElseIf ii = 2 Then
                    fbv = resf(39)
                Else
                    fbv = resf(40)
                End If
                If (ii Mod 2) = 1 And (opt(0) <> opt(5)) Then
                    fbv = fbv * stl_f(opt(5)) / stl_f(opt(0))
                End If
                resf(21 + ii) = Math.Abs(100 * resf(ii) / resf(43 + ii) / fbv)
                Mres(ii) = resf(21 + ii) * fbv
                If ii < 2 Then
                    resf(26 + ii) = Math.Abs(100 * resf(9 + ii) / resf(43 + ii) / resf(41))
                    Mres(5 + ii) = resf(26 + ii) * resf(41)
                ElseIf ii > 2 Then
                    resf(25 + ii) = Math.Abs(100 * resf(8 + ii) / resf(43 + ii) / resf(42))
                    Mres(4 + ii) = resf(25 + ii) * resf(42)
                End If
            End If
        Next
        ' A factor datf(13) below 1 raises only the end ratios: 0.8 with datf(13)=0.9 becomes
        ' 0.889.
        If datf(13) < 0.999 Then
            resf(21) = resf(21) / datf(13)
            resf(25) = resf(25) / datf(13)
            resf(26) = resf(26) / datf(13)
            resf(29) = resf(29) / datf(13)
        End If

        ' Allowable shear is the strength over 1.5 over sqrt(3), 1.73205 being sqrt(3); type 4
        ' also caps it by 6000*(tf/H)^2 and uses it at the joints too, otherwise joints use the
        ' opt(5) value when the materials differ.
        tmp = stl_f(opt(0)) / 1.5 / 1.73205
        If dati(0) = 4 Then
            mayr = 6000 * selB(3) * selB(3) / (selB(0) * selB(0))
            If mayr < tmp Then tmp = mayr
            mays = tmp
        Else
            If opt(0) <> opt(5) Then
                mays = stl_f(opt(5)) / 1.5 / 1.73205
            Else
                mays = tmp
            End If
        End If
        ' Shear ratios for ends and joints, ii 0, 1, 3, 4 mapping to ijk 0 to 3; the centre and
        ' positions without web area are skipped. resf(30+ijk) uses the first shears, resf(34+ijk)
        ' the summed shears against 1.5 times the allowable.
        For ii = 0 To 4
            If Not (ii = 2 Or bft(ii) < EP) Then

                If ii = 0 Or ii = 4 Then
                    appmm = tmp
                Else
                    appmm = mays
                End If
                If ii < 2 Then
                    ijk = ii
                Else
                    ijk = ii - 1
                End If

                ' At the ends the ratio is divided by a web factor: datf(14) when dby1=0, or with
                ' dby1=1 the web beyond 70, e.g. (374-70)/374 = 0.813 for a 374 web.
                mayr = 1
                If (ii = 0 Or ii = 4) And dby1 = 0 And datf(14) < 0.999 And datf(14) > EP Then
                    mayr = datf(14)
                ElseIf (ii = 0 Or ii = 4) And dby1 = 1 Then
                    mayb = sb(0) - 2 * sb(3)
                    If mayb > 70 Then
                        mayr = (mayb - 70) / mayb
                    End If
                End If
                resf(30 + ijk) = Math.Abs(resf(13 + ijk) / (appmm * bft(ii))) / mayr
                resf(34 + ijk) = Math.Abs((resf(17 + ijk) / (appmm * bft(ii) * 1.5))) / mayr
            End If
        Next
        ' Combined ratio sqrt(sigma^2 + 3*tau^2)/(strength/1.5) at the left end (i=0) and right
        ' end (i=1), with sigma and tau rebuilt as ratio times allowable; resf(54) keeps the
        ' larger. appmm is whatever the shear loop set last.
        mayr = stl_f(opt(0)) / 1.5
        For i = 0 To 1
            tmp = resf(21 + 4 * i) * resf(38 + 2 * i)
            tmp = tmp * tmp / mayr / mayr
            mays = resf(30 + 3 * i) * appmm
            mays = 3 * mays * mays / mayr / mayr
            If tmp + mays > EP Then
                bft(i) = Math.Sqrt(tmp + mays)
            Else
                bft(i) = 0
            End If
        Next
        If bft(0) > bft(1) Then
            resf(54) = bft(0)
        Else
            resf(54) = bft(1)
        End If
        ' The same combination with the summed-force ratios and 1.5 times both allowables, kept in
        ' resf(55).
        mayr = 1.5 * mayr
        appmm = 1.5 * appmm
        For i = 0 To 1
            tmp = resf(26 + 3 * i) * resf(41 + i)
            tmp = tmp * tmp / mayr / mayr
            mays = resf(34 + 3 * i) * appmm
            mays = 3 * mays * mays / mayr / mayr
            If tmp + mays > EP Then
                bft(i) = Math.Sqrt(tmp + mays)
            Else
                bft(i) = 0
            End If
        Next
        If bft(0) > bft(1) Then
            resf(55) = bft(0)
        Else
            resf(55) = bft(1)
        End If

        ' Deflection with the length in hundredths: a non-cantilever uses 5*W*L^3/(384*ei*Mnp(1))
        ' with W = datf(11)+datf(12), less the end-moment term
        ' 100*(datf(6)+datf(8))*L^2/(16*ei*Mnp(1)); a cantilever uses W*L^3/(3*ei*Mnp(1)).
        mayr = 100 * datf(0)
        If dati(12) = 0 Then
            tmp = 5 * (datf(11) + datf(12)) * mayr * mayr * mayr / (384 * ei * Mnp(1))
            mays = 100 * (datf(6) + datf(8)) * mayr * mayr / (16 * ei * Mnp(1))
        Else
            tmp = (datf(11) + datf(12)) * mayr * mayr * mayr / (3 * ei * Mnp(1))
            mays = 0
        End If
        resf(56) = tmp - mays
        ' resf(57) is length over deflection, capped at 9999 and left 0 when the deflection is
        ' within 0.001.
        If Math.Abs(resf(56)) > 0.001 Then
            resf(57) = mayr / Math.Abs(resf(56))
            If resf(57) > 9999 Then resf(57) = 9999
        End If

        ' Optional checks: beam_151 for dati(6)=1, beam_152 for any positive dati(7), beam_154
        ' when both dati(14) and dati(15) are 1.
        If dati(6) = 1 Then
            beam_151(opt, sb, resf)
        End If
        If dati(7) > 0 Then
            beam_152(datf, dati, opt, sb, selA, resf)
        End If
        If dati(14) = 1 And dati(15) = 1 Then
            beam_154(datf, opt, sb, resf)
        End If
        ' In the snow case the first ratios are divided by 1.5 and the first allowables multiplied
        ' by 1.5; resf(55) is left as it is.
        If snow_case = 1 Then
            For ii = 21 To 25
                resf(ii) = resf(ii) / 1.5
            Next
            For ii = 30 To 33
                resf(ii) = resf(ii) / 1.5
            Next
            For ii = 38 To 40
                resf(ii) = 1.5 * resf(ii)
            Next
            resf(54) = resf(54) / 1.5
        End If

        ' Cantilevers have no second force set, so all summed moments, shears and their ratios are
        ' cleared.
        If dati(12) > 0 Then
            For i = 9 To 12
                resf(i) = 0
            Next
            For i = 17 To 20
                resf(i) = 0
            Next
            For i = 26 To 29
                resf(i) = 0
            Next
            For i = 34 To 37
                resf(i) = 0
            Next
        End If
        ' err_index counts: 0 bending ratios over 1; 1 shear and combined ratios; 2 ranks above
        ' nKanwa for non-cantilevers with dati(11)=0; 3 members with appm under 1/15 and length
        ' over deflection under 250; 4 to 7 the optional checks. The snow case counts only the
        ' first bending and shear ratios.
        If snow_case = 0 Then
            For i = 21 To 29
                If resf(i) > 1 Then err_index(0) += 1
            Next i
            For i = 30 To 37
                If resf(i) > 1 Then err_index(1) += 1
            Next i
            For i = 54 To 55
                If resf(i) > 1 Then err_index(1) += 1
            Next i
            If dati(12) = 0 And dati(11) = 0 Then
                For i = 0 To 5
                    If resi(i) > nKanwa Then err_index(2) += 1
                Next i
            End If
            '
            If appm < 0.06667 And resf(56) > 0.01 And resf(57) < 250 Then err_index(3) += 1
            If dati(6) = 1 AndAlso resf(58) > resf(59) Then err_index(4) += 1
            ' dati(7)=1 fails when the required brace count resf(61) exceeds the given dati(8);
            ' dati(7)=2 fails when beam_152 flagged a segment in resf(62).
            If dati(7) = 1 Then
                mayr = dati(8) + 0.001
                If resf(61) > mayr Then err_index(5) += 1
            ElseIf dati(7) = 2 AndAlso resf(62) > 0.1 Then
                err_index(5) += 1
            End If
            If dati(14) = 1 Then
                If dati(15) = 0 Then
                    err_index(6) += 1
                ElseIf datf(29) < resf(64) Or datf(30) < resf(65) Then
                    err_index(7) += 1
                End If
            End If
        Else  '積雪時
            For i = 21 To 25
                If resf(i) > 1 Then err_index(0) += 1
            Next i
            For i = 30 To 33
                If resf(i) > 1 Then err_index(1) += 1
            Next i
            For i = 54 To 55
                If resf(i) > 1 Then err_index(1) += 1
            Next i
        End If
        beam_150 = 1

    End Function
    ''' <summary>
    ''' Compares a scaled plastic moment resf(58), fby*Zp/100 times 1.3 for opt(0) below 2 or 1.2
    ''' otherwise, with resf(59), a flange part tf*B*bbf*(H-tf) plus a web part over the web depth
    ''' less 70, sizes scaled by 0.1 and both passed through t_to_kn. beam_150 counts resf(58) &gt;
    ''' resf(59) in err_index(4).
    ''' </summary>
    Private Sub beam_151(ByVal opt() As Integer, ByVal sp() As Single, ByRef resf() As Single)

        Dim Zp, fby, sgb, mbu, bbf, s, d, e, Mpf, muv, bas As Single
        '
        fby = stl_f(opt(0))
        '
        Call sh_zp(sp, Zp)
        resf(58) = fby * Zp / 100
        If opt(0) < 2 Then
            resf(58) = 1.3 * resf(58)
        Else
            resf(58) = 1.2 * resf(58)
        End If

        s = 0.1 * sp(0)
        sgb = 0.1 * sp(1)
        e = 0.1 * sp(2)
        d = 0.1 * sp(3)
        mbu = 0.1 * (sp(0) - 2 * sp(3) - 70)
        ' bbf steps with the material index: 4 for 0 and 1, 4.9 for 2 and 3, 5.2 for 4 and 5.9
        ' above.
        If opt(0) < 2 Then
            bbf = 4
        ElseIf opt(0) < 4 Then
            bbf = 4.9
        ElseIf opt(0) = 4 Then
            bbf = 5.2
        Else
            bbf = 5.9
        End If
        ' Web size used is 0.75*tw, never below 0.6: tw 6 gives 0.45, raised to 0.6.
        bas = 0.75 * e
        If bas < 0.6 Then bas = 0.6
        Mpf = d * sgb * bbf
        muv = 0.7 * bas * 2 * mbu * bbf / 1.73205
        Mpf = Mpf * (s - d) / 100
        muv = muv * mbu / 4 / 100
        resf(59) = Mpf + muv
        resf(58) = t_to_kn(resf(58))
        resf(59) = t_to_kn(resf(59))

    End Sub
    ''' <summary>
    ''' Lateral bracing check; sp1 is the section beam_150 handled last and sp2 the centre section,
    ''' and fci holds sqrt(c(2)/c(6)) for each. dati(7)=1 computes a slenderness and a required
    ''' brace count; dati(7)=2 checks every brace segment against an allowed length.
    ''' </summary>
    Private Sub beam_152(ByVal datf() As Single, ByVal dati() As Integer, ByVal opt() As Integer, ByVal sp1() As Single, _
                         ByVal sp2() As Single, ByRef resf() As Single)

        Dim fci(1), appA(1), Aw(1), Mp(1) As Single, i As Integer
        Dim L(1), c0(1), sp(21), appbb(21) As Single
        Dim cs(6) As Single
        Dim gc, fc, tmp1, tmp2, dmp, s As Single
        Dim nr As Integer, ns As Integer

        ' resfh is cleared so segments left unchecked report 0.
        For i = 0 To MaxHogo
            resfh(i) = 0
        Next i
        resf(60) = 0
        resf(61) = 0
        resf(62) = 0
        If dati(0) = 3 Then
            Call bh_ai(sp1, cs)
        Else
            hp_ai(sp1, cs)
        End If
        fci(0) = Math.Sqrt(cs(2) / cs(6))
        Mp(0) = stl_f(opt(0)) * cs(3) / 100
        If dati(1) = 3 Then
            bh_ai(sp2, cs)
        Else
            hp_ai(sp2, cs)
        End If
        fci(1) = Math.Sqrt(cs(2) / cs(6))
        '
        If dati(7) = 1 Then
            ' Slenderness is 100*L over the smaller fci, the required count (value-170)/20, or
            ' (value-130)/20 for opt(5) of 2 and above, never below 0: L=6 and fci=3 give 200 and
            ' 1.5.
            If fci(0) < fci(1) Then
                resf(60) = fci(0)
            Else
                resf(60) = fci(1)
            End If
            resf(60) = 100 * datf(0) / resf(60)
            If opt(5) < 2 Then
                resf(61) = (resf(60) - 170) / 20
            Else
                resf(61) = (resf(60) - 130) / 20
            End If
            If resf(61) < 0 Then resf(61) = 0
        ElseIf dati(7) = 2 Then
            Call sh_zp(sp1, s)
            Mp(1) = stl_f(opt(0)) * s / 100
            If opt(0) < 2 Then
                Mp(1) = 1.2 * Mp(1)
            Else
                Mp(1) = 1.1 * Mp(1)
            End If
            appA(0) = 0.01 * sp1(1) * sp1(3)
            appA(1) = 0.01 * sp2(1) * sp2(3)
            Aw(0) = 0.1 * sp1(0)
            Aw(1) = 0.1 * sp2(0)
            If opt(0) < 2 Then
                L(0) = 250
                c0(0) = 65
            Else
                L(0) = 200
                c0(0) = 50
            End If
            If opt(5) < 2 Then
                L(1) = 250
                c0(1) = 65
            Else
                L(1) = 200
                c0(1) = 50
            End If
            ' The moment runs linearly from Mp(1) through zero to -Mp(1), dmp being its slope, and
            ' sp holds its magnitude at each brace: L=6 with segments of 2 gives dmp = Mp/3 and sp
            ' = Mp, Mp/3, Mp/3, Mp.
            nr = dati(8)
            sp(0) = Mp(1)
            sp(nr + 1) = Mp(1)
            dmp = 2 * Mp(1) / datf(0)
            For i = 1 To nr
                sp(i) = Math.Abs(sp(i - 1) - dmp * datfh(i - 1))
            Next i
            gc = 0
            fc = 0
            ' Only segments with an end moment above Mp(0) are checked; gc and fc are the
            ' segment's start and end. The centre section (ns=1) is used when either lies strictly
            ' between the joints, and only if both joints are at least 0.1.
            For i = 0 To nr
                fc = gc + datfh(i)
                If sp(i) > Mp(0) Or sp(i + 1) > Mp(0) Then
                    ns = 0
                    If datf(1) < 0.1 Or datf(2) < 0.1 Then
                    ElseIf datf(1) < gc And gc < datf(0) - datf(2) Then
                        ns = 1
                    ElseIf datf(1) < fc And fc < datf(0) - datf(2) Then
                        ns = 1
                    End If
                    ' Allowed length is the smaller of L*Af/Aw and c0*fci, times 0.01.
                    tmp1 = L(ns) * appA(ns) / Aw(ns)
                    tmp2 = c0(ns) * fci(ns)
                    If tmp1 < tmp2 Then resfh(i) = 0.01 * tmp1 Else resfh(i) = 0.01 * tmp2
                    ' The first segment that is too long stops the check: resf(62) is its 1-based
                    ' number plus 0.1, with the allowed and actual lengths in resf(60) and
                    ' resf(61).
                    If resfh(i) < datfh(i) And resf(62) < 0.1 Then
                        resf(62) = i + 1.1
                        resf(60) = resfh(i)
                        resf(61) = datfh(i)
                        Exit Sub
                    End If
                End If
                gc = fc
            Next
            ' If none fails, the longer of the first and last segments is reported with its
            ' allowed length.
            If resf(62) < 0.1 Then
                If datfh(0) > datfh(nr) Then
                    resf(60) = resfh(0)
                    resf(61) = datfh(0)
                Else
                    resf(60) = resfh(nr)
                    resf(61) = datfh(nr)
                End If
            End If
        End If

    End Sub
    Private Sub beam_153(ByVal sp() As Single, ByRef eiy As Single, ByRef eiw As Single, ByRef gj As Single)

        Dim c(6) As Single

        hp_ai(sp, c)
        eiy = 10000 * c(2)
        eiw = eiy * sp(0) * sp(0) / 4
        gj = 0.67 * sp(1) * sp(3) * sp(3) * sp(3) + 0.33 * (sp(0) - 2 * sp(3)) * sp(2) * sp(2) * sp(2)
        eiy = 205000 * eiy
        eiw = 205000 * eiw
        gj = 79000 * gj

    End Sub
    ''' <summary>
    ''' Joint ultimate check: resf(63) is the plastic moment times 1.3 or 1.2, resf(65) =
    ''' 2*resf(63)/L the matching shear, and resf(64) the moment the joint must carry. beam_150
    ''' counts a failure when datf(29) &lt; resf(64) or datf(30) &lt; resf(65).
    ''' </summary>
    Private Sub beam_154(ByVal datf1() As Single, ByVal opt() As Integer, ByVal sp() As Single, ByRef resf() As Single)
        Dim fby, Zp, tmp70, lb As Single
        fby = stl_f(opt(0))

        Call sh_zp(sp, Zp)
        tmp70 = t_to_kn(fby * Zp / 100)
        If opt(0) < 2 Then
            resf(63) = 1.3 * tmp70
        Else
            resf(63) = 1.2 * tmp70
        End If
        resf(65) = 2 * resf(63) / datf1(0)
        ' lb is the shorter of the joint distances that are present.
        lb = datf1(1)
        If lb < 0.1 Then
            lb = datf1(2)
        ElseIf datf1(2) > 0.1 And datf1(2) < lb Then
            lb = datf1(2)
        End If
        ' A joint within 2*sp(0) of the end (lb scaled by 1000) or within a tenth of the length
        ' takes 1.2 or 1.1 times Mp and resf(66)=1.1 for the printout. Otherwise the demand falls
        ' linearly: resf(63)=300, L=6, lb=1.5, sp(0)=400 give resf(65)=100 and resf(64)=150.
        If 1000 * lb < 2 * sp(0) Or lb < 0.1 * datf1(0) Then
            If opt(0) < 2 Then
                resf(64) = 1.2 * tmp70
            Else
                resf(64) = 1.1 * tmp70
            End If
            resf(66) = 1.1
        Else
            resf(64) = Math.Abs(resf(63) - resf(65) * lb)
        End If

    End Sub
    ''' <summary>
    ''' hr(0) = B/(2*tf) and hr(1) = (H-2*tf)/tw are compared with limits 9, 11, 15.5 and 60, 65, 71
    ''' scaled by sqrt(2.35/g). The rank is the first limit not exceeded (0 to 2), or 3 above all:
    ''' at g=2.35 a flange ratio of 10 gives 1 and a web ratio of 72 gives 3.
    ''' </summary>
    Private Sub beam_rnk(ByVal sp() As Single, ByRef hr() As Single, ByRef rnk() As Integer)

        Dim g, power As Single
        Dim Rank(2) As Single
        Dim mat(1, 2) As Single

        mat(0, 0) = 9
        mat(0, 1) = 11
        mat(0, 2) = 15.5
        mat(1, 0) = 60
        mat(1, 1) = 65
        mat(1, 2) = 71
        hr(0) = sp(1) / 2 / sp(3)
        hr(1) = (sp(0) - 2 * sp(3)) / sp(2)
        g = stl_f(stl_mat)
        ' The narrow band around 2.35 keeps the scale exactly 1 despite floating-point noise in g.
        If g > 2.34 And g < 2.36 Then
            power = 1
        Else
            power = Math.Sqrt(2.35 / g)
        End If
        For i As Integer = 0 To 2
            Rank(i) = power * mat(0, i)
        Next
        If hr(0) <= Rank(2) Then
            For i As Integer = 0 To 2
                If hr(0) <= Rank(i) Then
                    rnk(0) = i
                    Exit For
                End If
            Next
        Else
            rnk(0) = 3
        End If
        For i As Integer = 0 To 2
            Rank(i) = power * mat(1, i)
        Next
        If hr(1) <= Rank(2) Then
            For i As Integer = 0 To 2
                If hr(1) <= Rank(i) Then
                    rnk(1) = i
                    Exit For
                End If
            Next
        Else
            rnk(1) = 3
        End If

    End Sub
    ''' <summary>
    ''' Prints records from pr_data_count to counter onto page g, reading each by slot number
    ''' (nPrn=1). After pr_yn records a single-column layout or a filled second column ends the page
    ''' and returns the next record number; otherwise printing moves to the second column. Returns 0
    ''' when all records fit.
    ''' </summary>
    Public Function beam_180(ByVal g As System.Drawing.Graphics) As Integer
        Dim datf1(MAX_RESF) As Single, datf2(2, 7) As Single
        Dim dati(DnOld - 1), i As Integer
        Dim wai(), wbi() As Integer
        Dim DATA2(67) As Single  '0.. n_hogo
        Dim TITLE1, r_name, l_name As String
        Dim DF, DL As Integer


        ReDim wai(10), wbi(5)
        DF = pr_page_count
        DL = pr_data_count
        cur_x = origin_x
        cur_y = origin_y
        pr_page(g, DF)
        Dim pr_rec As Integer, pr_line As Integer = 0
        For i = DL To counter
            If beam_ref(datf1, datf2, dati, wai, DATA2, wbi, TITLE1, l_name, r_name, i, 1) <= 0 Then
                Exit Function
            End If
            beam_181(g, datf1, datf2, dati, wai, DATA2, wbi, TITLE1, l_name, r_name)
            pr_line = pr_line + 1
            If i < counter And pr_line = pr_yn Then
                pr_line = 0
                If pr_xn = 1 Or pr_rec = 1 Then
                    Return i + 1
                Else
                    pr_rec = 1
                End If
            End If
            ' pr_set_info receives the column and line for the next block.
            pr_set_info(pr_rec, pr_line)
        Next
        '
        Return 0
    End Function

    ''' <summary>
    ''' Draws one member block: title and sections, then rows of moduli, moments, allowables and
    ''' ratios in five columns (left end, left joint, centre, right joint, right end), then lines
    ''' for combined ratios, ranks, deflection and optional checks, and the frame. resf values pass
    ''' through t_to_kn because beam_150 stored them converted; datf1 values print as read.
    ''' </summary>
    Private Sub beam_181(ByVal g As System.Drawing.Graphics, ByVal datf1() As Single, ByVal datf2(,) As Single, ByVal dati() As Integer, ByVal opt() As Integer, ByVal resf() As Single, _
                         ByVal resi() As Integer, ByVal title As String, ByVal l_name As String, ByVal r_name As String)

        Dim hp(7) As Single, line(5) As String, i, j As Integer
        Dim mayr As String, wn As Single, k As Integer
        Dim hpai(6) As Single
        Dim Font1 As New System.Drawing.Font(pr_font_name, pr_font_size1)


        '1.............
        line(0) = Trim(title)
        ' Cantilever and snow cases are marked in the title line.
        If dati(12) > 0 Then line(0) = line(0) & "（片持梁）"
        If snow_case > 0 Then line(0) = line(0) & "（積雪時）"
        pr_print1(g, Font1, 0, 2, line(0))
        For i = 0 To 1
            For j = 0 To 7
                hp(j) = datf2(i, j)
            Next j
            ' i=0 shows the end section with material opt(0), i=1 the centre section with opt(5).
            line(i) = shape_h(hp) & "(" & stl_c(opt(5 * i)) & ")"
        Next i
        line(2) = "" : line(3) = ""
        If datf1(1) + datf1(2) > EP Then
            '
            line(2) = "継手長 左："
            If datf1(1) > EP Then
                num_out_22(datf1(1), mayr)
            Else
                mayr = " 0.00"
            End If
            line(2) = line(2) & mayr
            line(2) = line(2) & ", 右："
            If datf1(2) > EP Then
                num_out_22(datf1(2), mayr)
            Else
                mayr = " 0.00"
            End If
            line(2) = line(2) & mayr
            If dati(10) = 0 Then line(3) = "継手部のボルト径：" & blt_c(opt(4))
        End If

        pr_print3(g, Font1, 1, 2, "部材断面", 12, "端部  " & line(0), 47, line(2))
        pr_print2(g, Font1, 2, 12, "中央  " & line(1), 47, line(3))
        pr_print5(g, Font1, 3, 19, "端", 28, "左継手", 41, "中  央", 54, "右継手", 71, "端")
        pr_print2(g, Font1, 3, 15, l_name, 67, r_name)

        '2.............
        For k = 0 To 4
            num_out_51(resf(43 + k), mayr)
            line(k) = mayr
        Next
        pr_print4(g, Font1, 4, 2, "Ze", 16, line(0), 29, line(1), 42, line(2))
        pr_print2(g, Font1, 4, 55, line(3), 68, line(4))

        '3.............
        For j = 0 To 4
            line(j) = beam_182(t_to_kn(resf(j)))
        Next j
        If snow_case = 0 Then
            pr_print4(g, Font1, 5, 2, "ML", 11, line(0), 24, line(1), 37, line(2))
        Else
            pr_print4(g, Font1, 5, 2, "MS", 11, line(0), 24, line(1), 37, line(2))
        End If
        pr_print2(g, Font1, 5, 50, line(3), 63, line(4))

        '4.............
        For j = 0 To 4
            ' Columns 0 and 1 show the left allowable resf(38) with unbraced length datf1(3),
            ' column 2 the centre and columns 3 and 4 the right.
            If j <= 2 Then
                k = j \ 2
            Else
                k = 2
            End If
            line(j) = num_out_f(resf(38 + k))
            num_out_22(datf1(3 + k), mayr)
            line(j) = line(j) & " " & mayr
        Next
        pr_print4(g, Font1, 6, 2, "fb  lb", 14, line(0), 27, line(1), 40, line(2))
        pr_print2(g, Font1, 6, 53, line(3), 66, line(4))

        '5.............
        For j = 0 To 4
            num_out_22(resf(21 + j), mayr)
            If mayr = "" Then mayr = " 0.00"
            line(j) = "(" & mayr & ")"
        Next
        pr_print4(g, Font1, 7, 1, "(検定比)", 11, line(0), 24, line(1), 37, line(2))
        pr_print2(g, Font1, 7, 50, line(3), 63, line(4))

        '6.............
        If snow_case = 0 And dati(12) = 0 Then
            ' These rows have no centre column and are printed only when beam_150 formed the
            ' summed values, outside cantilevers and the snow case.
            For j = 0 To 3
                line(j) = beam_182(t_to_kn(resf(5 + j)))
            Next j
            pr_print4(g, Font1, 8, 2, "ME", 11, line(0), 24, line(1), 50, line(2))
            pr_print1(g, Font1, 8, 63, line(3))
            For j = 0 To 3
                line(j) = beam_182(t_to_kn(resf(9 + j)))
            Next j
            pr_print4(g, Font1, 8, 6, "MS", 17, line(0), 30, line(1), 56, line(2))
            pr_print1(g, Font1, 8, 69, line(3))
            For j = 0 To 3
                line(j) = num_out_f(resf(41 + j \ 2))
            Next
            pr_print3(g, Font1, 9, 2, "fb", 14, line(0), 27, line(1))
            pr_print2(g, Font1, 9, 53, line(2), 66, line(3))
            For j = 0 To 3
                num_out_22(resf(26 + j), mayr)
                If mayr = "" Then mayr = " 0.00"
                line(j) = "(" & mayr & ")"
            Next
            pr_print5(g, Font1, 10, 1, "(検定比)", 11, line(0), 24, line(1), 50, line(2), 63, line(3))
        End If
        '7.............
        For j = 0 To 3
            line(j) = beam_182(t_to_kn(resf(13 + j)))
        Next j
        If snow_case = 0 Then
            pr_print3(g, Font1, 11, 2, "QL", 11, line(0), 24, line(1))
        Else
            pr_print3(g, Font1, 11, 2, "QS", 11, line(0), 24, line(1))
        End If
        pr_print2(g, Font1, 11, 50, line(2), 63, line(3))
        For j = 0 To 3
            num_out_22(resf(30 + j), mayr)
            If mayr = "" Then mayr = " 0.00"
            line(j) = "(" & mayr & ")"
        Next
        pr_print5(g, Font1, 12, 1, "(検定比)", 11, line(0), 24, line(1), 50, line(2), 63, line(3))
        '8.............
        If snow_case = 0 And dati(12) = 0 Then
            ' datf1(16) is a single shear value, so the same figure fills all four columns.
            line(0) = beam_182(datf1(16))
            For j = 1 To 3
                line(j) = line(0)
            Next
            pr_print3(g, Font1, 13, 2, "QE", 11, line(0), 24, line(1))
            pr_print2(g, Font1, 13, 50, line(2), 63, line(3))
            For j = 0 To 3
                line(j) = beam_182(t_to_kn(resf(17 + j)))
            Next j
            pr_print3(g, Font1, 13, 6, "QS", 17, line(0), 30, line(1))
            pr_print2(g, Font1, 13, 56, line(2), 69, line(3))
            For j = 0 To 3
                num_out_22(resf(34 + j), mayr)
                If mayr = "" Then mayr = " 0.00"
                line(j) = "(" & mayr & ")"
            Next
            pr_print5(g, Font1, 14, 1, "(検定比)", 11, line(0), 24, line(1), 50, line(2), 63, line(3))
        End If

        '9.............
        line(0) = "曲げ・せん断の合成応力の検定比"
        num_out_22(resf(54), mayr)
        If mayr = "" Then mayr = " 0.00"
        line(0) = line(0) & mayr & " (長期) "
        num_out_22(resf(55), mayr)
        If mayr = "" Then mayr = " 0.00"
        line(0) = line(0) & ", " & mayr & " (短期)"
        pr_print1(g, Font1, 15, 2, line(0))

        '10.............
        For j = 0 To 2
            line(j) = ""
        Next
        If dati(12) = 0 Then
            If dati(0) <> 4 Then
                For j = 0 To 1
                    For k = 0 To 1
                        ' Ranks 0 to 3 print as FA to FD; the -1 left for unchecked sections
                        ' prints as empty brackets.
                        num_out_31(resf(48 + 2 * j + k), mayr)
                        line(j) = line(j) & mayr
                        If resi(j * 2 + k) = 0 Then
                            mayr = "(FA)"
                        ElseIf resi(j * 2 + k) = 1 Then
                            mayr = "(FB)"
                        ElseIf resi(j * 2 + k) = 2 Then
                            mayr = "(FC)"
                        ElseIf resi(j * 2 + k) = 3 Then
                            mayr = "(FD)"
                        Else
                            mayr = "(  )"
                        End If
                        line(j) = line(j) & mayr
                        If k = 0 Then line(j) = line(j) & "/"
                    Next
                Next
            End If
            pr_print1(g, Font1, 16, 2, "幅厚比  端部： " & Trim(line(0)) & ",  中央： " & Trim(line(1)))
        End If
        '11.............
        num_out_32(datf1(0), mayr)
        line(0) = "部材長" & mayr & "m"
        If dati(12) = 0 Then
            line(0) = line(0) & ", 中央部の変位量"
        Else
            line(0) = line(0) & ", 先端の変位量"
        End If
        If resf(56) > 0.001 Then
            ' resf(56) times 10 gives the printed mm figure, followed by 1/resf(57) when that is
            ' above 0.01.
            num_out_41(10 * resf(56), mayr)
            line(0) = line(0) & " " & Trim(mayr) & "mm"
            If resf(57) > 0.01 Then line(0) = line(0) & " (1/" & float_to_int_to_str(resf(57)) & ")"
        Else
            line(0) = line(0) & "  -"
        End If
        pr_print1(g, Font1, 17, 2, line(0))
        If snow_case = 0 Then
            '12.............
            line(0) = "保有耐力仕口部の検定"
            If dati(6) = 1 Then
                line(0) = line(0) & "  Mu = " & float_to_int_to_str(resf(59))
                If resf(59) > resf(58) Then
                    line(0) = line(0) & " >"
                Else
                    line(0) = line(0) & " <"
                End If
                If opt(0) < 2 Then
                    line(0) = line(0) & " 1.3"
                Else
                    line(0) = line(0) & " 1.2"
                End If
                line(0) = line(0) & "Mp = " & float_to_int_to_str(resf(58))
            End If
            pr_print1(g, Font1, 18, 2, line(0))
            '13.............
            line(0) = "保有耐力横補剛の検定"
            If dati(7) = 1 Then
                line(0) = line(0) & "  横補剛数 " & CStr(dati(8))
                ' The 0.0001 puts an exact match between given and required count on the '>' side:
                ' 2 against 2.0 prints '>'.
                wn = dati(8) + 0.0001
                If wn > resf(61) Then
                    line(0) = line(0) & " > "
                Else
                    line(0) = line(0) & " < "
                End If
                num_out_31(resf(61), mayr)
                If mayr = "" Then mayr = "0"
                line(0) = line(0) & "必要数 " & Trim(mayr)
                line(0) = line(0) & " （λy = " & float_to_int_to_str(resf(60)) & "）"
            ElseIf dati(7) = 2 Then
                If resf(62) > 0.1 Then
                    line(0) = line(0) & "  横補剛間隔 " & Format(resf(61), "##0.00")
                    line(0) = line(0) & " > 最大間隔 " & Format(resf(60), "##0.00")
                    line(0) = line(0) & "m（左から"
                    line(0) = line(0) & float_to_int_to_str(resf(62))
                    line(0) = line(0) & "番目）"
                Else
                    line(0) = line(0) & "  横補剛間隔 " & Format(resf(61), "##0.00")
                    line(0) = line(0) & " < 最大間隔 " & Format(resf(60), "##0.00") & "m"
                End If
            End If
            pr_print1(g, Font1, 19, 2, line(0))
            '-----------------------
            line(0) = "保有耐力接合部の検定"
            If dati(14) = 1 And datf1(29) > 0.1 Then
                line(0) = line(0) & "  Mu = " & float_to_int_to_str(datf1(29))
                If datf1(29) > resf(64) Then
                    line(0) = line(0) & " > "
                Else
                    line(0) = line(0) & " < "
                End If
                line(0) = line(0) & float_to_int_to_str(resf(64))
                ' resf(66) is 1.1 only when beam_154 found the joint inside the plastic zone; it
                ' is 0 otherwise.
                If resf(66) < 1 Then
                    line(0) = line(0) & " (塑性化領域外)"
                Else
                    line(0) = line(0) & " (塑性化領域内)"
                End If
                line(0) = line(0) & ",  Qu = " & float_to_int_to_str(datf1(30))
                If datf1(30) > resf(65) Then
                    line(0) = line(0) & " > "
                Else
                    line(0) = line(0) & " < "
                End If
                line(0) = line(0) & float_to_int_to_str(resf(65))
            End If
            pr_print1(g, Font1, 20, 2, line(0))
        End If
        ' Horizontal rules separate the row groups, and the verticals at 11, 24, 37, 50 and 63
        ' character widths line up with the text columns used above.
        pr_box(g, 0, line_h, pr_xw * chrx, (pr_yw - 1) * line_h, 1)
        pr_line(g, 0, 4 * line_h, pr_xw * chrx, 4 * line_h, 0, 1)
        pr_line(g, 0, 5 * line_h, pr_xw * chrx, 5 * line_h, 0, 1)
        pr_line(g, 0, 8 * line_h, pr_xw * chrx, 8 * line_h, 0, 1)
        pr_line(g, 0, 11 * line_h, pr_xw * chrx, 11 * line_h, 0, 1)
        pr_line(g, 0, 13 * line_h, pr_xw * chrx, 13 * line_h, 0, 1)
        pr_line(g, 0, 15 * line_h, pr_xw * chrx, 15 * line_h, 0, 1)
        pr_line(g, 0, 18 * line_h, pr_xw * chrx, 18 * line_h, 0, 1)
        pr_line(g, 11 * chrx, 3 * line_h, pr_xw * chrx, 3 * line_h, 0, 1)
        pr_line(g, 11 * chrx, line_h, 11 * chrx, 15 * line_h, 0, 1)
        For i = 0 To 3
            pr_line(g, (24 + 13 * i) * chrx, 3 * line_h, (24 + 13 * i) * chrx, 15 * line_h, 0, 1)
        Next
        Font1.Dispose()

    End Sub
    ''' <summary>
    ''' Formats a force as a magnitude; the sign is dropped before num_out_60.
    ''' </summary>
    Private Function beam_182(ByVal w As Single) As String
        Dim ww As Single
        Dim wa As String
        ww = Math.Abs(w)
        num_out_60(ww, wa)
        beam_182 = wa
    End Function
    Private Function pp(ByRef k As Single) As Single
        k = k + 1
        pp = k
    End Function

End Module
