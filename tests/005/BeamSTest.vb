Imports System.Reflection
Imports Project
Imports Xunit

Public Class BeamSTest

    Private Shared work As String
    Private datf1(BeamS.Dn) As Single, datf2(2, 7) As Single, dati(BeamS.Sn) As Integer
    Private opt(BeamS.Optmax) As Integer, resf(BeamS.Rn) As Single, resi(5) As Integer
    Private title As String = "", l_name As String = "", r_name As String = ""

    ' Imports the sample once (import and check) and reads member n as the viewer does.
    Private Sub Load(ByVal n As Integer)
        If work Is Nothing Then work = ImportSample("005")
        WorkFile.OpenAs(GetType(BeamS), work)
        Try
            BeamS.ext_def()
            mode = 0
            snow_case = 0
            BeamS.beam_ref(datf1, datf2, dati, opt, resf, resi, title, l_name, r_name, n, 0)
        Finally
            WorkFile.CloseAs(GetType(BeamS))
        End Try
    End Sub

    Private Shared Sub Near(ByVal expected As Double, ByVal actual As Single)
        Assert.InRange(actual, expected * 0.999, expected * 1.001)
    End Sub

    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Load(1)
        Assert.Equal({"G1", "C1", "C2"}, {title, l_name, r_name})
        Near(1185.2, resf(43))              ' Ze of H-400x200x8x13 (r 16) at the left end
        Near(0.2740, resf(21))              ' ML 50 kN·m / 1185.2 / fb 153.9 N/mm²
        Load(2)
        Assert.Equal("G2", title)
        ' only the joint check fails: Mu 300 < |1.3Mp - Q·lb| = 488
        Assert.Equal({0, 0, 0, 0, 0, 0, 0, 1, 0, 0}, err_index)
        Near(487.6, resf(64))
    End Sub

    ' The warning names the joint check when it alone fails (err_index 6 or 7).
    <Fact>
    Public Sub WarningNamesTheJointCheck()
        Load(2)
        Using f As New frmMain()
            Dim show_err As MethodInfo = GetType(frmMain).GetMethod("show_err", BindingFlags.NonPublic Or BindingFlags.Instance)
            show_err.Invoke(f, Nothing)
            Assert.Equal("保有耐力接合部の規定を満足しない", f.lblWarning.Text)
            err_index(7) = 0 : err_index(6) = 1
            show_err.Invoke(f, Nothing)
            Assert.Equal("保有耐力接合部の検討は行われません", f.lblWarning.Text)
        End Using
    End Sub

    ' 断面の変更 then 計算: end H-450x200x9x14 (1.3Mp = 504.6 kN·m, Q = 2 × 504.6 / 8 m), centre
    ' H-400x200x8x13. A joint 2 m out needs 1.3Mp - Q·lb; one within 2H of the end needs 1.2Mp.
    <Theory>
    <InlineData(2.0, 252.3, 0.0)>
    <InlineData(0.5, 465.8, 1.1)>
    Public Sub SectionChangeIsCheckedAgainWithTheJointRule(ByVal joint As Single, ByVal need As Double, ByVal inside As Single)
        Load(2)
        For i As Integer = 0 To 4
            datf2(0, i) = {450, 200, 9, 14, 13}(i)
            datf2(2, i) = datf2(0, i)
            datf2(1, i) = {400, 200, 8, 13, 13}(i)
        Next
        datf1(1) = joint : datf1(2) = joint
        Assert.Equal(1, BeamS.beam_150(datf1, datf2, dati, opt, resf, resi))
        Near(504.6, resf(63))
        Near(need, resf(64))
        Assert.Equal(inside, resf(66))
    End Sub

    ' End shears 60 and 40 kN over 8 m with joints 2 m in: the left joint takes 60 - 2 × 100 / 8 =
    ' 35, the right one, measured from its own end, 40 - 25 = 15.
    <Fact>
    Public Sub EachJointShearIsMeasuredFromItsOwnEnd()
        Load(2)
        datf1(1) = 2 : datf1(2) = 2 : datf1(11) = 60 : datf1(12) = 40
        BeamS.beam_150(datf1, datf2, dati, opt, resf, resi)
        Near(resf(14) * 15 / 35, resf(15))
    End Sub

    ' G2 (capacity value 300) before G1 (none): G1 is checked without G2's capacity flag.
    <Fact>
    Public Sub CapacityFlagIsReadForEachMember()
        Dim lines() As String = IO.File.ReadAllLines(SamplePath("005"))
        Try
            work = ImportLines("005", lines.Take(2).Concat(lines.Skip(9)).Concat(lines.Skip(2).Take(7)))
            Load(2)
            Assert.Equal("G1", title)
            Assert.Equal(0, dati(15))
        Finally
            work = Nothing
        End Try
    End Sub

    ' Snow: ratios are divided by 1.5 and fb raised by 1.5.
    <Fact>
    Public Sub SnowCaseUsesShortTermAllowables()
        Load(1)
        BeamS.beam_150(datf1, datf2, dati, opt, resf, resi)
        Dim ratio As Single = resf(21), fb As Single = resf(38)
        snow_case = 1
        Try
            BeamS.beam_150(datf1, datf2, dati, opt, resf, resi)
        Finally
            snow_case = 0
        End Try
        Near(ratio / 1.5, resf(21))
        Near(fb * 1.5, resf(38))
    End Sub

End Class
