' Reads brace members from a text export, checks each for tension and, where asked, for
' compression, stores inputs and results as fixed-size records in a binary work file, and draws
' them as printed pages. Main picks the start-up path from calc_stat. Paths 0 and 2 fill the work
' file through brace_import, which hands each member to brace_170. brace_170 runs brace_150 and
' writes the record, brace_ref reads one back in the same field order, and brace_180 pages through
' the records, drawing each with brace_181. memb_index and err_index are shared module state, so a
' record must be written or read right after brace_150 or brace_ref fills them.
Option Strict Off
Option Explicit On
Module Brace
    
    Public Const MAX_RESF As Integer = 5
    Public Const MAX_DATF As Integer = 5
    ''' <summary>
    ''' Upper bounds of the datf, dati and resf arrays, which hold 10, 5 and 10 values and match the
    ''' loop bounds used to write and read a record.
    ''' </summary>
    Public Const Dn As Integer = 9
    Public Const Sn As Integer = 4
    Public Const Rn As Integer = 9
    ''' <summary>
    ''' Record length in the work file; the fields written after the title take 120 of these bytes
    ''' (20 Shorts and 20 Singles).
    ''' </summary>
    Public Const DATA_BYTE As Integer = 142
    Public stl_mat As Integer                      ' 鋼材材質
    Public blt_n As Integer              ' ボルト本数
    Public htb_mat As Integer                  ' 高力ボルト材質
    Public blt_d As Integer                     ' ボルト径
    Public blt_p As Integer               ' ピッチ数
    Public blt_h As Single                   ' 高力ボルトの引張り応力度
    Public c0(5) As Single
    Public stl_f(5) As Single    ' 鋼材材質別基準強さ
    Public stl_40(5) As Single    ' 40mm以下の部材に対する基準強さ
    Public blt_r(MAX_RESF - 1) As Single
    Public delta As Single
    Public stl_c(5) As String
    Public blt_c(4) As String
    Public htb_c(2) As String
    ''' <summary>
    ''' Filled by brace_import or brace_ref and written by brace_170, so its values belong to
    ''' whichever record was handled last.
    ''' </summary>
    Public memb_index(4) As Integer
    ''' <summary>
    ''' Zeroed and counted up by brace_150, one slot per failed check: 0 tension, 1 compression, 2
    ''' slenderness over 250.
    ''' </summary>
    Public err_index(9) As Integer
    Public import As Integer
    Public con_use As Single
    Public con_mat As Integer
    ''' <summary>
    ''' Slenderness below this is treated as zero, which skips the buckling formula.
    ''' </summary>
    Public Const EP As Single = 0.001
    Sub Main()

        Dim rc As Integer
        rc = set_env()
        If rc < 0 Then
            MsgBox("ファイル情報に誤りがあります (" & rc & ") ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "致命的エラー")
            Application.Exit()
            Exit Sub
        End If

        Call ext_def()

        ' Path 0 builds the work file and opens no window, because only calc_stat above 0 reaches
        ' Application.Run.
        If calc_stat = 0 Then
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The file is made Count records long first, so that a member the import rejects, the
            ' last one too, keeps a blank slot for the viewer.
            If counter > 0 Then FilePut(1, CByte(0), counter * datsize)
            counter = brace_import()
        ElseIf calc_stat = 1 Then
            Dim processName As String = Diagnostics.Process.GetCurrentProcess().ProcessName

            ' Another process with the same name is already running, so this one quits before it
            ' opens or later deletes the work file.
            If Diagnostics.Process.GetProcessesByName(processName).Length > 1 Then
                Application.Exit()
                Exit Sub
            End If

            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)


        ElseIf calc_stat = 2 Then ' 計算書出力
            FilExp = "c:\temp\exp_brace.txt"
            FilWrk = "c:\temp\brace.wrk"
            ' The old work file is removed so that records beyond the new count do not stay in it.
            If System.IO.File.Exists(FilWrk) Then System.IO.File.Delete(FilWrk)
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            counter = brace_import()
        ElseIf calc_stat = 3 Then
            FilWrk = "c:\temp\brace.wrk"
            FileOpen(1, FilWrk, OpenMode.Binary, OpenAccess.ReadWrite)
            ' The +10 lets a file up to 10 bytes short still count its last record.
            counter = (FileLen(FilWrk) + 10) \ datsize

        End If

        If calc_stat > 0 Then
            'コントロールの外観をWindowsのスタイルに設定する
            Application.EnableVisualStyles()
            Application.DoEvents()
            '通常の起動処理
            Application.Run(New frmMain)

        End If
        FileClose(1)
        '終了処理
        If calc_stat = 1 Then System.IO.File.Delete(FilWrk)
    End Sub
    Public Sub ext_def()
        Call stl_def()
        ' datsize must be set here, before brace_import or any record address uses it.
        datsize = DATA_BYTE
        pr_xw = 76
        pr_yw = 10
    End Sub
    Public Function brace_import() As Integer

        Dim inpbuf As String
        Dim counter As Integer
        Dim n As Integer
        Dim datf(9) As Single
        Dim dati(4) As Integer
        Dim resf(9) As Single
        Dim val_f(8) As Single
        Dim val_i As Integer
        Dim title As String
        Dim index As Integer

        For n = 0 To 9
            datf(n) = 0#
        Next n

        For n = 0 To 4
            dati(n) = 0
        Next n
        For n = 0 To 9
            resf(n) = 0#
        Next n
        FileOpen(2, FilExp, OpenMode.Input)

        import = 1
        counter = 0
        ' Each member takes three lines: a title, five member indexes and nine values, so a file
        ' whose line count is not a multiple of three makes LineInput read past the end.
        While Not EOF(2)

            title = LineInput(2)

            inpbuf = LineInput(2)
            Call txt_to_val(inpbuf, val_f, val_i, 4)

            For n = 0 To 4
                ' The added 0.1 rounds a value stored slightly low, so 2.9999 becomes 3 and not 2.
                memb_index(n) = CInt(val_f(n) + 0.1)
            Next n

            inpbuf = LineInput(2)
            Call txt_to_val(inpbuf, val_f, val_i, 8)
            For n = 0 To 5
                datf(n) = val_f(n)
            Next n

            ' The last three values on the line become flags and codes; dati(1) picks the steel
            ' grade, so it must lie within 0 to 5 for stl_f.
            dati(0) = Int(val_f(6) + 0.1)
            dati(1) = Int(val_f(7) + 0.1)
            dati(2) = Int(val_f(8) + 0.1)
            counter = counter + 1
            index = brace_170(datf, dati, resf, title, counter)
            ' import is 1 only while the first member is being processed.
            import = 0
        End While

        FileClose(2)
        import = 0

        ' Counts every member read, whatever brace_170 returned for it.
        brace_import = counter

    End Function
    Public Function brace_170(ByVal datf() As Single, ByVal dati() As Integer _
                    , ByVal resf() As Single, ByVal title As String, ByVal n As Integer) _
             As Integer
        Dim m As Integer
        Dim program_memb As Byte
        Dim title_adr As Integer
        Dim index As Integer
        program_memb = 0

        index = brace_150(datf, dati, resf)

        ' A zero from brace_150 leaves the slot unwritten.
        If index = 0 Then Return 0
        '作業ファイルへの出力

        If mode = 0 Then
            ' Slot n starts at (n - 1) * datsize + 1, so member 3 with 142-byte records starts at
            ' byte 285; in any other mode ng_index maps n to its slot.
            title_adr = (n - 1) * datsize + 1

        Else
            title_adr = (ng_index(n) - 1) * datsize + 1
        End If
        Call title_fil(title, 0, title_adr)

        ' Each FilePut without a position continues from where title_fil left off, so this order
        ' must match brace_ref field for field.
        For m = 0 To 4
            FilePut(1, CShort(memb_index(m)))
        Next m

        For m = 0 To 9
            FilePut(1, CShort(err_index(m)))
        Next m

        For m = 0 To 9
            FilePut(1, datf(m))
        Next m

        For m = 0 To 4
            FilePut(1, CShort(dati(m)))
        Next m
        For m = 0 To 9
            FilePut(1, resf(m))
        Next m

        Return 1

    End Function
    Public Function brace_ref(ByRef datf() As Single, ByRef dati() As Integer _
                        , ByRef resf() As Single, ByRef title As String _
                        , ByVal n As Integer, Optional ByVal nPrn As Integer = 0) As Integer
        Dim title_adr As Integer, m As Integer
        Dim dati_buf As Short

        '作業ファイルからの入力

        If mode = 0 Or nPrn = 1 Then
            ' nPrn = 1 forces plain slot numbering even when mode is not 0, which brace_180 uses
            ' to print every record in file order.
            title_adr = (n - 1) * datsize + 1
        Else
            title_adr = (ng_index(n) - 1) * datsize + 1
        End If
        Call title_fil(title, 1, title_adr)

        For m = 0 To 4
            FileGet(1, dati_buf)
            memb_index(m) = dati_buf
        Next m
        For m = 0 To 9
            FileGet(1, dati_buf)
            err_index(m) = dati_buf
        Next m

        For m = 0 To 9
            FileGet(1, datf(m))
        Next m
        For m = 0 To 4
            FileGet(1, dati_buf)
            dati(m) = dati_buf
        Next m
        For m = 0 To 9
            FileGet(1, resf(m))
        Next m

        ' Returns 1 in every case, after reading the title and all fields.
        brace_ref = 1

    End Function
    Public Function brace_150(ByRef datf() As Single, ByRef dati() As Integer _
                       , ByRef resf() As Single) As Integer
        Dim m As Integer
        Dim sgma_a As Single

        For m = 0 To 9
            err_index(m) = 0
        Next m
        For m = 0 To 9
            resf(m) = 0
        Next m

        Call stl_def()
        '鋼材の基準強さstl_f(I)の設定
        stl_mat = dati(1)
        sgma_a = stl_f(stl_mat)
        ' Allowable tensile force from the effective area datf(1) and the grade strength; resf(1)
        ' is the design force datf(5) divided by it, and above 1 the member fails.
        resf(0) = t_to_kn(datf(1) * sgma_a)
        resf(1) = datf(5) / resf(0)
        If resf(1) > 1 Then err_index(0) = err_index(0) + 1

        If dati(0) = 1 Then
            Dim Es As Single
            Call set_young(Es)
            'fcの決定
            Dim lp As Single
            Dim e As Single
            Dim fc As Single
            sgma_a = stl_f(stl_mat)
            ' Limit slenderness from pi squared (9.8696), Young's modulus and 0.6 times the grade
            ' strength.
            lp = Math.Sqrt(9.8696F * Es / (0.6 * sgma_a))
            ' Slenderness is buckling length over radius of gyration; the 100 turns lk, in metres,
            ' into the centimetres of i.
            resf(4) = 100 * datf(4) / datf(3)
            If resf(4) < EP Then
                fc = sgma_a / 1.5
            Else
                ' With e as the squared ratio to the limit, both branches meet there: at e = 1, ny
                ' = 2.1667 and (1 - 0.4) / 2.1667 gives 0.277 times the strength, as the second
                ' branch does.
                e = (resf(4) ^ 2) / (lp ^ 2)
                Dim ny As Single
                ny = 1.5 + 2 * e / 3
                If resf(4) <= lp Then
                    fc = ((1 - 0.4 * e) * sgma_a) / ny
                Else
                    fc = (0.277 * sgma_a) / e
                End If
            End If
            resf(5) = 1.5 * fc
            resf(2) = t_to_kn(datf(2) * resf(5))
            resf(3) = datf(5) / resf(2)
            ' Scaled by 100 only after resf(2) has used the unscaled value, since this form is
            ' only used for printing.
            resf(5) = 100 * resf(5)
            If resf(3) > 1 Then err_index(1) = err_index(1) + 1
            If resf(4) > 250 Then err_index(2) = err_index(2) + 1
        End If
        Return 1

    End Function

    Public Function brace_180(ByVal g As System.Drawing.Graphics) As Integer
        Dim datf(Dn) As Single
        Dim dati(Sn) As Integer
        Dim n As Integer
        Dim resf(Rn) As Single
        Dim i As Integer, j As Integer
        Dim title As String
        i = pr_page_count
        n = pr_data_count
        cur_x = origin_x
        cur_y = origin_y
        Call pr_page(g, i)
        Dim new_page As Integer
        new_page = 0
        j = 0
        ' Prints from pr_data_count through counter; a returned index is where the next page
        ' starts, and 0 means all records are done.
        For i = n To counter
            If brace_ref(datf, dati, resf, title, i, 1) > 0 Then
                Call brace_181(g, datf, dati, resf, title)
                j = j + 1
                ' When pr_xn is not 1, a full set of pr_yn records sets new_page and printing
                ' continues, so one call draws at most 2 * pr_yn records.
                If i < counter And j = pr_yn Then
                    j = 0
                    If pr_xn = 1 Or new_page = 1 Then
                        'ノーマルプリントの場合
                        Return i + 1
                    Else
                        new_page = 1
                    End If

                End If
                Call pr_set_info(new_page, j)

            Else
                Return 0

            End If
        Next i

        Return 0

    End Function
    Private Sub brace_181(ByVal g As System.Drawing.Graphics, ByVal datf() As Single _
                         , ByVal dati() As Integer, ByVal resf() As Single, ByVal title As String)
        Dim fnt As System.Drawing.Font, i As Single, cdat As String

        fnt = New System.Drawing.Font(pr_font_name, pr_font_size1)
        Call pr_print1(g, fnt, 0, 2, title & " ( 使用鋼材：" & stl_c(dati(1)) & " )")
        i = 2

        Call pr_print1(g, fnt, 1, i, "引張力に対する検定")
        cdat = "Ae = " & float_to_str(datf(1), 0) & "cm2"

        Call pr_print1(g, fnt, 2, i + 2, cdat)


        cdat = "Na = " & Format(resf(0), "#######0.0")
        ' A ratio below 1 means capacity exceeds demand, shown as ">"; exactly 1 prints "<".
        If resf(1) < 1 Then
            cdat = cdat & " > "
        Else
            cdat = cdat & " < "
        End If
        cdat = cdat & "Nd = " & Format(datf(5), "#######0.0")
        Call pr_print1(g, fnt, 3, i + 2, cdat)

        cdat = "圧縮力に対する検定"
        If dati(0) = 0 Then
            cdat = cdat & " : 行わない"
            Call pr_print1(g, fnt, 5, i, cdat)
        Else
            Call pr_print1(g, fnt, 5, i, cdat)

            cdat = "Ae = " & float_to_str(datf(2), 0) & "cm2"
            cdat = cdat & ", i = " & float_to_str(datf(3), 0) & "cm"
            cdat = cdat & ", lk = " & Format(datf(4), "##0.00") & "m"
            cdat = cdat & " → λ= " & Format(resf(4), "#####0.0")
            Call pr_print1(g, fnt, 6, i + 2, cdat)

            cdat = "fc = " & float_to_int_to_str(resf(5))
            Call pr_print1(g, fnt, 7, i + 2, cdat)


            cdat = "Na = " & Format(resf(2), "#######0.0")
            If resf(3) < 1 Then
                cdat = cdat & " > "
            Else
                cdat = cdat & " < "
            End If
            cdat = cdat & "Nd = " & Format(datf(5), "#######0.0")
            Call pr_print1(g, fnt, 8, i + 2, cdat)
        End If

        ' The box spans nine line heights, covering the rows drawn above, and is pr_xw characters
        ' wide.
        Call pr_box(g, 0, line_h, pr_xw * chrx, 9 * line_h, 1)
        fnt.Dispose()

    End Sub
    ''' <summary>
    ''' Adds 1 to k in place and returns the new value, so a caller can advance a counter and use it
    ''' in one expression.
    ''' </summary>
    Private Function pp(ByRef k As Single) As Single
        k = k + 1
        Return k
    End Function

End Module
