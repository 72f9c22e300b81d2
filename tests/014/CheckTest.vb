Imports Project
Imports Xunit

''' <summary>beam_150's rule: long-term plus each wind case, checked at the five positions.</summary>
Public Class CheckTest

    ' H-400x200x8x13 without fillets, SS400, 6 m: Z = 1148.24 cm³, web 29.92 cm²; lb = 0 gives fb =
    ' F/1.5 = 1.567 (long-term), 2.35 t/cm² (short-term); fs short-term = 1.357 t/cm².
    ' Long-term M 50 / 40 / 50, Q 45 / 45; wind X+ M -60 / 0 / 60, Q -20 / 20 (X- the opposite),
    ' Y+ M -30 / 10 / 30, Q -10 / 10 (kN·m, kN, as stored).
    Private datf1(39), datf2(2, 7), resf(109) As Single
    Private dati(19), opt(10) As Integer

    Public Sub New()
        BeamS.ext_def()
        For i As Integer = 0 To 2
            datf2(i, 0) = 400 : datf2(i, 1) = 200 : datf2(i, 2) = 8 : datf2(i, 3) = 13
        Next
        Dim forces() As Single = {50, 40, 50, 0, 0, 45, 45, 1, 1, 1,
                                  -60, 0, 60, -20, 20, 60, 0, -60, 20, -20, -30, 10, 30, -10, 10}
        For i As Integer = 0 To forces.Length - 1
            datf1(6 + i) = forces(i)
        Next
        ' Weld efficiency, web shares 1 (datf1(13..15) above); 6 m; no bolt holes.
        datf1(0) = 6
        dati(10) = 1
    End Sub

    <Fact>
    Public Sub EachWindCaseAddsToTheLongTermForces()
        Assert.Equal(1, BeamS.beam_150(datf1, datf2, dati, opt, resf))
        ' X+: left 50 - 60, centre 40, right 50 + 60; Q left 45 - 20, right 45 + 20.
        Assert.Equal(0.03706, resf(0), 3)
        Assert.Equal(0.14824, resf(2), 3)
        Assert.Equal(0.40765, resf(4), 3)
        Assert.Equal(0.06158, resf(5), 3)
        Assert.Equal(0.16012, resf(8), 3)
        ' X- mirrors X+.
        Assert.Equal(0.40765, resf(9), 3)
        Assert.Equal(0.03706, resf(13), 3)
        ' Y+: the wind's centre moment adds to the centre too.
        Assert.Equal(0.07412, resf(18), 3)
        Assert.Equal(0.1853, resf(20), 3)
        Assert.Equal(0.29648, resf(22), 3)
        ' The short-term fb shown.
        Assert.Equal(2.35, resf(39), 3)
        Assert.Equal(0, err_index(0) + err_index(1))
        ' Long-term 190 alone would exceed F/1.5 (1.06); only the four wind cases are checked, and
        ' X- (250) stays within the short-term fb.
        datf1(6) = 190
        BeamS.beam_150(datf1, datf2, dati, opt, resf)
        Assert.Equal(0.92649, resf(9), 3)
        Assert.Equal(0, err_index(0))
    End Sub

    <Fact>
    Public Sub JointForcesFollowTheParabolaOrTheCantilever()
        datf1(1) = 1.5
        BeamS.beam_150(datf1, datf2, dati, opt, resf)
        ' X+ at 1.5 m on the parabola through -1, -4, 11 t·m: -4.75 t·m; Q |2.5 - 1.5 × 9 / 6| t.
        Assert.Equal(0.17603, resf(1), 3)
        Assert.Equal(0.00616, resf(6), 3)
        dati(15) = 1
        BeamS.beam_150(datf1, datf2, dati, opt, resf)
        ' Fixed at the left: M and Q fall linearly from the left end, 4.5 / 6 of -1 t·m and 2.5 t.
        Assert.Equal(0.02779, resf(1), 3)
        Assert.Equal(0.04619, resf(6), 3)
    End Sub

    <Fact>
    Public Sub FbTakesEachCasesOwnMomentGradient()
        datf1(3) = 3 : datf1(5) = 3
        BeamS.beam_150(datf1, datf2, dati, opt, resf)
        ' X+ and X- mirror each other, so their left and right fb swap and differ from each other.
        Assert.Equal(resf(39), resf(44), 3)
        Assert.Equal(resf(41), resf(42), 3)
        Assert.NotEqual(resf(39), resf(42))
    End Sub

End Class
