Option Strict Off
Option Explicit On
''' <summary>
''' 鉄骨共通モジュール: steel grades, section properties, allowable stresses and designations
''' shared by the steel programs (001, 003, 004, 005, 010, 011, 012, 014). Units are tonnes and
''' centimetres: stresses in t/cm², sp() in mm, ai() in cm units, lengths in cm. The steel tables
''' stl_f, stl_40, stl_c, blt_r, blt_c, htb_c, stl_mat and blt_h belong to each caller module.
''' </summary>
Module ModS

    ''' <summary>
    ''' stl_fb uses the λb lateral-buckling formula only when this equals 1; any other value selects
    ''' the compression-flange formula in its Else branch.
    ''' </summary>
    Public new_fb As Integer                ' 許容曲げ応力度の算定式 (1: λb による式)
    Public svf2(5) As Single                ' 断面変更ダイアログの受け渡し (鉄骨2)
    Public svf3(1) As Single                ' 断面変更ダイアログの受け渡し (継手長さ)

    Private Const YOUNG As Single = 2050.0!     ' E (t/cm²) = 205000 N/mm²
    Private Const SHEAR_G As Single = 790.0!    ' G (t/cm²) = 79000 N/mm²
    Private Const PI As Double = Math.PI
    Private Const FIL_A As Single = 0.2146!     ' 隅肉 (1 - π/4) r² の面積係数
    Private Const FIL_Y As Single = 0.2234!     ' 隅肉の図心までの距離係数
    Private Const FIL_I As Single = 0.00755!    ' 隅肉の図心まわりの断面二次モーメント係数

    ' 鋼材・ボルトの設定 (0-1: 400級, 2-3: 490級, 4: 520級, 5: 590級)
    Public Sub stl_def()
        ' Index i is the same grade in f, f40 and c. stl_fc1 and stl_fb pick f40 for plates
        ' thicker than 40 mm.
        Dim f() As Single = {2.35!, 2.35!, 3.25!, 3.25!, 3.55!, 4.4!}
        Dim f40() As Single = {2.15!, 2.15!, 2.95!, 2.95!, 3.35!, 4.4!}
        Dim c() As String = {"SS400", "SN400B", "SM490A", "SN490B", "SM520B", "SA440B"}
        Dim r() As Single = {1.6!, 2.0!, 2.2!, 2.4!, 2.7!}
        Dim rc() As String = {"M16", "M20", "M22", "M24", "M27"}
        Dim h() As String = {"F8T", "F10T", "S10T"}
        ' stl_def fills indices 0–5 and stl_def_add fills 6–8, so neither overwrites the other's
        ' entries.
        For i As Integer = 0 To 5
            stl_f(i) = f(i) : stl_40(i) = f40(i) : stl_c(i) = c(i)
        Next
        For i As Integer = 0 To 4
            blt_r(i) = r(i) : blt_c(i) = rc(i)
        Next
        For i As Integer = 0 To 2
            htb_c(i) = h(i)
        Next
    End Sub

    ' 柱用鋼材の追加 (6: 400級, 7: 490級, 8: 冷間成形角形鋼管)
    Public Sub stl_def_add()
        Dim f() As Single = {2.35!, 3.25!, 2.95!}
        Dim f40() As Single = {2.15!, 2.95!, 2.95!}
        Dim c() As String = {"BCP235", "BCP325", "BCR295"}
        For i As Integer = 0 To 2
            stl_f(6 + i) = f(i) : stl_40(6 + i) = f40(i) : stl_c(6 + i) = c(i)
        Next
    End Sub

    ' ヤング係数 (t/cm²)
    Public Sub set_young(ByRef e As Single)
        e = YOUNG
    End Sub

    ' 圧延H形鋼の断面性能 (板 + フィレット4箇所)
    Public Sub hp_ai(ByVal sp() As Single, ByRef ai() As Single)
        ' sp is in mm and 0.1 converts it to cm, so ai(0) comes out in cm² and ai(1), ai(2) in
        ' cm⁴.
        Dim h As Single = 0.1! * sp(0), b As Single = 0.1! * sp(1)
        Dim tw As Single = 0.1! * sp(2), tf As Single = 0.1! * sp(3), r As Single = 0.1! * sp(4)
        ' hw is the clear web height between the flanges; fa and fi are the area and own inertia
        ' of one fillet.
        Dim hw As Single = h - 2 * tf, fa As Single = FIL_A * r * r, fi As Single = FIL_I * r * r * r * r
        ' The fillets sit inside the flange faces and outside the web faces, hence minus along the
        ' depth and plus across the width.
        Dim dx As Single = hw / 2 - FIL_Y * r, dy As Single = tw / 2 + FIL_Y * r
        ' Example: H-300x300x10x15 with r = 0 gives 2·30·1.5 + 27·1.0 = 117 cm².
        ai(0) = 2 * b * tf + hw * tw + 4 * fa
        ' The full b·h³ block minus the two side voids (b − tw)·hw³, plus the parallel-axis terms
        ' of the four fillets.
        ai(1) = (b * h * h * h - (b - tw) * hw * hw * hw) / 12 + 4 * (fa * dx * dx + fi)
        ai(2) = (2 * tf * b * b * b + hw * tw * tw * tw) / 12 + 4 * (fa * dy * dy + fi)
        ' ai(5) is set per shape: b/2 here, the inner area for box and pipe. stl_fc2 adds it to
        ' gap/2.
        set_z(ai, h, b, b / 2)
    End Sub

    ' 組立H形鋼の断面性能 (板のみ)
    Public Sub bh_ai(ByVal sp() As Single, ByRef ai() As Single)
        Dim h As Single = 0.1! * sp(0), b As Single = 0.1! * sp(1)
        Dim tw As Single = 0.1! * sp(2), tf As Single = 0.1! * sp(3)
        Dim hw As Single = h - 2 * tf
        ai(0) = 2 * b * tf + hw * tw
        ai(1) = (b * h * h * h - (b - tw) * hw * hw * hw) / 12
        ai(2) = (2 * tf * b * b * b + hw * tw * tw * tw) / 12
        set_z(ai, h, b, b / 2)
    End Sub

    ' 角形鋼管の断面性能 (外角半径 sp(3), 内角半径 sp(3) - t)
    Public Sub bx_ai(ByVal sp() As Single, ByRef ai() As Single)
        Dim x As Single = 0.1! * sp(0), y As Single = 0.1! * sp(1), t As Single = 0.1! * sp(2)
        Dim ro As Single = 0.1! * sp(3), ri As Single = 0
        ' When the outer radius is not more than t, the inner corners stay square (ri = 0).
        If ro > t Then ri = ro - t
        Dim o(2), n(2) As Single
        rect_ai(x, y, ro, o)
        ' The hollow is the outer outline shrunk by t on every side; subtracting it leaves the
        ' wall.
        rect_ai(x - 2 * t, y - 2 * t, ri, n)
        ai(0) = o(0) - n(0)
        ai(1) = o(1) - n(1)
        ai(2) = o(2) - n(2)
        set_z(ai, x, y, n(0))
    End Sub

    ' 円形鋼管の断面性能
    Public Sub pi_ai(ByVal sp() As Single, ByRef ai() As Single)
        ' Example ○-318.5x9: d = 31.85 cm and di = 30.05 cm, so the area is π(1014.42 − 903.00)/4
        ' ≈ 87.51 cm².
        Dim d As Single = 0.1! * sp(0), di As Single = 0.1! * (sp(0) - 2 * sp(1))
        ai(0) = PI * (d * d - di * di) / 4
        ai(1) = PI * (d * d * d * d - di * di * di * di) / 64
        ' A circle has the same inertia about both axes.
        ai(2) = ai(1)
        set_z(ai, d, d, PI * di * di / 4)
    End Sub

    ' 角の丸い長方形 (x: せい, y: 幅, r: 角半径) の面積と断面二次モーメント
    Private Sub rect_ai(ByVal x As Single, ByVal y As Single, ByVal r As Single, ByRef a() As Single)
        Dim fa As Single = FIL_A * r * r, fi As Single = FIL_I * r * r * r * r
        ' The corner pieces are cut away from the outer faces, so their centroids lie inward of
        ' x/2 and y/2.
        Dim dx As Single = x / 2 - FIL_Y * r, dy As Single = y / 2 - FIL_Y * r
        a(0) = x * y - 4 * fa
        a(1) = y * x * x * x / 12 - 4 * (fa * dx * dx + fi)
        a(2) = x * y * y * y / 12 - 4 * (fa * dy * dy + fi)
    End Sub

    ' 断面係数と ai(5), ai(6)
    Private Sub set_z(ByRef ai() As Single, ByVal depth As Single, ByVal width As Single, ByVal a5 As Single)
        ' Zeroing first leaves Z at 0, instead of a division by zero, when depth or width is 0.
        ai(3) = 0 : ai(4) = 0
        If depth > 0 Then ai(3) = 2 * ai(1) / depth
        If width > 0 Then ai(4) = 2 * ai(2) / width
        ai(5) = a5
        ai(6) = ai(0)
    End Sub

    ' H形鋼の強軸まわり塑性断面係数 (cm³)
    Public Sub sh_zp(ByVal sp() As Single, ByRef zp As Single)
        Dim h As Single = 0.1! * sp(0), b As Single = 0.1! * sp(1)
        Dim tw As Single = 0.1! * sp(2), tf As Single = 0.1! * sp(3), r As Single = 0.1! * sp(4)
        Dim hw As Single = h - 2 * tf
        ' With r = 0, H-300x300x10x15 gives 30·1.5·28.5 + 1.0·27²/4 = 1282.5 + 182.25 = 1464.75
        ' cm³.
        zp = b * tf * (h - tf) + tw * hw * hw / 4 + 0.4292! * r * r * (hw - 0.4467! * r)
    End Sub

    ' 許容圧縮応力度 (長期, t/cm²): 細長比 λ と限界細長比 Λ による
    Private Function fc_lam(ByVal f As Single, ByVal lam As Single) As Single
        ' e = (λ/Λ)² with Λ² = π²E/(0.6F). For F = 2.35, Λ ≈ 119.8; λ = 60 gives e ≈ 0.251 and fc
        ' ≈ 0.8996·2.35/1.667 ≈ 1.268.
        Dim e As Single = (lam * lam) / (PI * PI * YOUNG / (0.6! * f))
        ' At e = 1 both branches give about 0.277F, so the curve is continuous at λ = Λ.
        If e <= 1 Then
            fc_lam = (1 - 0.4! * e) * f / (1.5! + 2 * e / 3)
        Else
            fc_lam = 0.277! * f / e
        End If
    End Function

    ' 細長比 (断面二次モーメントが 0 のときは 0)
    Private Function slender(ByVal lk As Single, ByVal i As Single, ByVal a As Single) As Single
        slender = 0
        If i > 0 And a > 0 Then slender = lk / Math.Sqrt(i / a)
    End Function

    ' 単一材の許容圧縮応力度: F は t > 40mm で stl_40 (t を板厚として渡すH形のみ)
    Public Sub stl_fc1(ByVal shape As Integer, ByVal ai() As Single, ByVal t As Single, ByVal lk1 As Single, ByVal lk2 As Single, ByRef fc As Single, ByRef lam() As Single)
        Dim f As Single = stl_f(stl_mat)
        ' Only shapes numbered below 13 use the thick-plate value; t is compared in mm.
        If shape < 13 And t > 40 Then f = stl_40(stl_mat)
        lam(0) = slender(lk1, ai(1), ai(0))
        lam(1) = slender(lk2, ai(2), ai(0))
        ' The larger slenderness of the two axes governs.
        fc = fc_lam(f, Math.Max(lam(0), lam(1)))
    End Sub

    ' 2材を間隔 gap (cm) で組んだ組立圧縮材 (綴り材間隔 l1 cm) の許容圧縮応力度
    Public Sub stl_fc2(ByVal shape As Integer, ByVal ai() As Single, ByVal lk1 As Single, ByVal lk2 As Single, ByVal gap As Single, ByVal l1 As Single, ByRef fc As Single, ByRef lam() As Single)
        Dim d As Single = gap / 2 + ai(5)
        ' lam1 is the slenderness of one member between batten points, about its weaker axis.
        Dim lam1 As Single = slender(l1, Math.Min(ai(1), ai(2)), ai(0))
        lam(0) = slender(lk1, ai(1), ai(0))
        ' About the axis between the two members, each adds its own Iy plus A·d², and the area
        ' doubles.
        lam(1) = slender(lk2, 2 * (ai(2) + d * d * ai(0)), 2 * ai(0))
        ' Example: λy 50 and λ1 30 combine to √(2500 + 900) ≈ 58.3. A λ1 of 20 or less is ignored.
        If lam1 > 20 Then lam(1) = Math.Sqrt(lam(1) * lam(1) + lam1 * lam1)
        ' Unlike stl_fc1, no thickness check is made here, so stl_f is always used.
        fc = fc_lam(stl_f(stl_mat), Math.Max(lam(0), lam(1)))
    End Sub

    ' 許容曲げ応力度 (長期, t/cm²): lb 横座屈長さ (cm), c 補正係数, r 端部モーメント比
    Public Sub stl_fb(ByVal shape As Integer, ByVal sp() As Single, ByVal ai() As Single, ByVal lb As Single, ByVal l2 As Single, ByVal c As Single, ByRef fb As Single, ByVal r As Single)
        Dim f As Single = stl_f(stl_mat)
        If shape < 13 And sp(3) > 40 Then f = stl_40(stl_mat)
        ' This f/1.5 stays the result for shapes ≥ 13, lb ≤ 0 or Iy ≤ 0.
        fb = f / 1.5!
        If shape >= 13 Or lb <= 0 Or ai(2) <= 0 Then Exit Sub
        Dim h As Single = 0.1! * sp(0), b As Single = 0.1! * sp(1)
        Dim tw As Single = 0.1! * sp(2), tf As Single = 0.1! * sp(3)
        If new_fb = 1 Then
            ' The warping stiffness is taken as EIy·h²/4, from the flanges h apart.
            Dim eiy As Double = YOUNG * ai(2), eiw As Double = eiy * h * h / 4
            ' The torsion constant sums bt³/3 over the two flanges and the web.
            Dim gj As Double = SHEAR_G * (2 * b * tf * tf * tf + (h - 2 * tf) * tw * tw * tw) / 3
            Dim mel As Double = c * Math.Sqrt(PI ^ 4 * eiy * eiw / lb ^ 4 + PI * PI * eiy * gj / (lb * lb))
            ' λb = √(F·Zx/Me), with Zx taken from ai(3) as set by set_z.
            Dim lamb As Double = Math.Sqrt(f * ai(3) / mel)
            Dim elamb As Double = 1 / Math.Sqrt(0.6)
            ' The plastic limit falls as r rises: r = 1 gives 0.3, r = −1 gives 0.9.
            Dim plamb As Double = 0.6 - 0.3 * r
            ' ν rises from 1.5 to 1.5 + 2/3 as λb approaches eλb.
            Dim nu As Double = 1.5 + (lamb / elamb) ^ 2 * 2 / 3
            If lamb <= plamb Then
                fb = f / nu
            ElseIf lamb <= elamb Then
                fb = (1 - 0.4 * (lamb - plamb) / (elamb - plamb)) * f / nu
            Else
                fb = f / (2.17 * lamb * lamb)
            End If
        Else
            ' 圧縮フランジ + ウェブ 1/6 の断面二次半径と Af = B·tf による式
            Dim hw As Single = h - 2 * tf
            ' The radius of gyration uses the compression flange plus one sixth of the web, about
            ' the weak axis.
            Dim i As Double = Math.Sqrt((tf * b * b * b / 12 + hw / 6 * tw * tw * tw / 12) / (b * tf + hw / 6 * tw))
            Dim lam2 As Double = PI * PI * YOUNG / (0.6 * f)
            Dim f1 As Double = (1 - 0.4 * (lb / i) ^ 2 / (c * lam2)) * f / 1.5
            Dim f2 As Double = 890 / (lb * h / (b * tf))
            ' The larger of f1 and f2 is taken, but never above f/1.5.
            fb = Math.Min(Math.Max(f1, f2), f / 1.5)
        End If
    End Sub

    ' 断面の表記
    Public Function shape_h(ByVal sp() As Single) As String
        shape_h = "H-" & dims(sp, 4)
    End Function

    Public Function shape_box(ByVal sp() As Single) As String
        shape_box = "□-" & dims(sp, 3)
    End Function

    Public Function shape_pipe(ByVal sp() As Single) As String
        shape_pipe = "○-" & dims(sp, 2)
    End Function

    ' H形鋼 (sp(4) が 0 でなければフィレット半径も)
    Public Function shape_steel(ByVal sp() As Single) As String
        shape_steel = shape_h(sp)
        ' The tolerance keeps a Single that is near zero from printing as a fillet radius.
        If Math.Abs(sp(4)) > 0.001 Then shape_steel = shape_steel & "x" & float_to_str(sp(4))
    End Function

    Private Function dims(ByVal sp() As Single, ByVal n As Integer) As String
        dims = float_to_str(sp(0), 2)
        For i As Integer = 1 To n - 1
            dims = dims & "x" & float_to_str(sp(i), 2)
        Next
    End Function

    ' 許容応力度 (t/cm²) を N/mm² で表示 (####.#)
    Public Function num_out_f(ByVal f As Single) As String
        ' A zero stress prints blank; 100 t/cm² or more would overflow the field, so a fixed
        ' 9999.9 is shown.
        If Math.Abs(f) < 0.001 Then
            num_out_f = ""
        ElseIf f >= 100 Then
            num_out_f = "9999.9"
        Else
            ' ×100 converts t/cm² to N/mm², as with YOUNG. For example, 2.35 becomes " 235.0",
            ' padded to six characters.
            num_out_f = Format(100 * f, "##0.0").PadLeft(6)
        End If
    End Function

End Module
