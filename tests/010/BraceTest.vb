Imports Project
Imports Xunit

Public Class BraceTest

    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Dim work As String = ImportSample("010")
        Dim datf(Brace.Dn) As Single, dati(Brace.Sn) As Integer, resf(Brace.Rn) As Single
        Dim title As String = ""
        WorkFile.OpenAs(GetType(Brace), work)
        Try
            datsize = Brace.DATA_BYTE
            ' This reads member 2 of the work file, which the import titles BR2.
            Brace.brace_ref(datf, dati, resf, title, 2, 1)
        Finally
            WorkFile.CloseAs(GetType(Brace))
        End Try
        Assert.Equal("BR2", title)
        Assert.Equal(6, Brace.memb_index(4))
        ' Na = 8 cm2 x 3.25 t/cm2 (490 class) = 26 t = 260 kN < Nd 300: tension, compression and λ 417 > 250 all NG
        Assert.Equal(260.0!, resf(0), 1)
        Assert.Equal({1, 1, 1}, Brace.err_index.Take(3).ToArray())
    End Sub

    ''' <summary>fc (resf(5) = 100 x 1.5 fc) on both sides of Λ = 119.8 (400 class), λ = 0, and no compression check.</summary>
    <Theory>
    <InlineData(1, 5.0!, 0.0!, 235.0!, 0)>
    <InlineData(1, 5.0!, 3.0!, 190.2!, 0)>
    <InlineData(1, 2.5!, 4.0!, 54.7!, 0)>
    <InlineData(1, 1.6!, 4.0!, 22.4!, 0)>
    <InlineData(1, 1.5!, 4.0!, 19.7!, 1)>
    <InlineData(0, 1.5!, 4.0!, 0.0!, 0)>
    Public Sub CompressionCheckFollowsTheBucklingRule(check As Integer, i As Single, lk As Single, fc100 As Single, slender As Integer)
        ' i (index 3) and lk (index 4) set the slenderness: lk 3 with i 5 gives λ 60, and lk 4
        ' with i 1.6 gives exactly 250, which is not flagged, while i 1.5 gives 266.7, which is
        ' flagged.
        Dim datf() As Single = {0, 15, 18, i, lk, 50, 0, 0, 0, 0}
        Dim dati() As Integer = {check, 0, 0, 0, 0}
        Dim resf(Brace.Rn) As Single
        Assert.Equal(1, Brace.brace_150(datf, dati, resf))
        ' The tensile value stays 352.5 in every case: 15 cm² × 2.35 t/cm² = 35.25 t.
        Assert.Equal(352.5!, resf(0), 1)
        Assert.Equal(fc100, resf(5), 1)
        Assert.Equal(slender, Brace.err_index(2))
        ' The ratio divides the force 50 by 18 × fc, for example 50 / (18 × 19.02) = 0.146 at λ
        ' 60.
        If check = 1 Then Assert.Equal(50 / (18 * fc100 / 10), resf(3), 2)
    End Sub

End Class
