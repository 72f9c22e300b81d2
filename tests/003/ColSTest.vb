Imports System.Reflection
Imports Project
Imports Xunit

Public Class ColSTest

    Private datf1(ColS.Dn) As Single, datf2(7) As Single, resf1(ColS.Rn) As Single, resf2(ColS.Rn) As Single
    Private dati(ColS.Sn) As Integer, opt(4) As Integer, resi(1) As Integer, title As String = ""

    ' Reads member n of a work file as the viewer does.
    Private Sub Load(ByVal work As String, ByVal n As Integer)
        WorkFile.OpenAs(GetType(ColS), work)
        Try
            datsize = ColS.DATA_BYTE
            ColS.col_ref(datf1, datf2, dati, opt, resf1, resf2, resi, title, n, 0)
        Finally
            WorkFile.CloseAs(GetType(ColS))
        End Try
    End Sub

    Private Shared Sub Near(ByVal expected As Double, ByVal actual As Single)
        Assert.InRange(actual, expected * 0.999, expected * 1.001)
    End Sub

    ' H-300x150x6.5x9 (r 13): fc long = 0.7953 (λy 106.3); fb about X with lb 3.5 m, end
    ' moments 30 and 20 (r = 2/3, C = 1.183, λb = 0.799 between pλb 0.4 and eλb 1.291) = 1.0989;
    ' Y stays F/1.5. The box □-300x300x12 (R 30): fc = 1.4856 (λ 30.1), no lateral buckling.
    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Dim work As String = ImportSample("003")
        Load(work, 1)
        Assert.Equal("C2-H", title)
        Near(0.7953, resf1(35))
        Near(1.0989, resf1(37))
        Near(2.35 / 1.5, resf1(38))
        Load(work, 2)
        Assert.Equal("C2-BOX", title)
        Near(1.4856, resf1(35))
        Near(2.35 / 1.5, resf1(37))
    End Sub

    ' Snow mode: snow forces take the long-term places and the allowables are short term
    ' (1.5 fc, 1.5 fb with C = 1 for the zero snow moments).
    <Fact>
    Public Sub SnowModeChecksWithShortTermAllowables()
        Load(ImportSample("003", "Snow=1"), 1)
        Near(1.193, resf1(35))
        Near(1.6511, resf1(37))
    End Sub

    ' The scallop term (ColS.vb, calc_opt1 = 1) follows the host's Opt1 setting.
    <Fact>
    Public Sub ScallopTermFollowsTheHostSetting()
        Load(ImportSample("003", "Opt1=0"), 1)
        Dim without As Single = resf1(24)
        Load(ImportSample("003", "Opt1=1"), 1)
        Assert.True(resf1(24) > without + 0.01, $"{resf1(24)} vs {without}")
    End Sub

    ' fb (long term) about the strong axis by the λb rule, recalculated by col_150: lb = 0 gives
    ' F/1.5, then the plastic, inelastic and elastic ranges (C = 1.183, pλb = 0.4).
    <Theory>
    <InlineData(0, 1.5667)>
    <InlineData(1.0, 1.5416)>
    <InlineData(3.5, 1.0989)>
    <InlineData(10.0, 0.3656)>
    Public Sub BendingStrengthFollowsLateralBuckling(ByVal lb As Single, ByVal fb As Double)
        Load(ImportSample("003"), 1)
        stl_def() : stl_def_add() : new_fb = 1
        datf1(2) = lb
        Assert.Equal(1, ColS.col_150(datf1, datf2, dati, opt, resf1, resf2, resi))
        Near(fb, resf1(37))
    End Sub

    ' 断面の変更: an H section entered without its fifth value, the corner radius, has none.
    <Fact>
    Public Sub SectionDialogStoresAnOmittedRadiusAsZero()
        job_flg = 3
        svf1(4) = 13
        Using f As New frmSection()
            f.txtSection.Text = "300*150*6.5*9"
            GetType(frmSection).GetMethod("btnOk_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
        End Using
        Assert.Equal({300.0F, 150.0F, 6.5F, 9.0F, 0.0F}, svf1.Take(5).ToArray())
    End Sub

End Class
