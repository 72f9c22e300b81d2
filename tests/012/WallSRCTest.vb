Imports Project
Imports Xunit

Public Class WallSRCTest

    Private datf(WallSRC.Dnmax) As Single, dati(WallSRC.Snmax) As Integer, resf(WallSRC.Rnmax) As Single
    Private kei_mat(10) As Integer, title As String = ""

    ''' <summary>Reads member n of the work file (the imported sample unless given) back as the viewer does.</summary>
    Private Sub Read(ByVal n As Integer, Optional ByVal work As String = Nothing)
        If work Is Nothing Then work = ImportSample("012")
        WorkFile.OpenAs(GetType(WallSRC), work)
        Try
            datsize = WallSRC.DATA_BYTE : mode = 0
            WallSRC.swall_ref(datf, dati, resf, title, kei_mat, n, 1)
        Finally
            WorkFile.CloseAs(GetType(WallSRC))
        End Try
    End Sub

    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Read(2)
        Assert.Equal("SW2", title)
        ' SW2 has no steel in its columns: none of SW1's H-300x200x9x16 is carried over
        Assert.Equal(New Single(7) {}, datf.Skip(21).Take(8).ToArray())
        ' outer wall, r = 1: wQa1 = 12·500·10.5 kgf = 630 kN over wQa2 = ps·ft·t·l' + ΣcsQa/2 = 189 + 324 kN, both short of Qd 3000;
        ' single-layer D10 at 500 gives ps 0.12 % and a pitch over 450
        Assert.Equal(630.0!, resf(7), 1)
        Assert.Equal(512.9!, resf(6), 1)
        Assert.Equal({1, 1, 1}, WallSRC.err_index.Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub EachImportedWallTakesOnlyItsOwnSideFlags()
        ' SW2 (one side free: outer wall) before SW1 (all four sides bound: inner wall)
        Dim lines() As String = IO.File.ReadAllLines(SamplePath("012"))
        Dim work As String = ImportLines("012", lines.Take(2).Concat(lines.Skip(14)).Concat(lines.Skip(2).Take(12)))
        Read(2, work)
        Assert.Equal("SW1", title)
        Assert.Equal(0, dati(21))
        Assert.Equal(5324.0!, resf(6), 0)
    End Sub

    <Fact>
    Public Sub CheckFlagsPitchRatioAndTakesTheBraceBeforeThePlate()
        Read(2)
        Assert.Equal(-5, set_env())
        WallSRC.ext_def()
        ' 12 cm wall, 5.0 m span, 3.0 m storey: brace 500 mm2 gives β = 35·5·cosθ·sinθ/(100·12·5)
        datf(39) = 500 : datf(40) = 4.5 : dati(1) = 450 : dati(32) = 0 : datf(10) = 0
        Assert.Equal(1, WallSRC.swall_150(datf, dati, resf, kei_mat))
        Assert.Equal(0.01287!, resf(8), 4)
        Assert.Equal({0, 0, 0}, WallSRC.err_index.Take(3).ToArray())
        ' without the brace the 4.5 mm plate gives β = 1.5·4.5/12; 2-D10 at 460 gives ps 0.26 % but a pitch over 450
        datf(39) = 0 : dati(1) = 460
        WallSRC.swall_150(datf, dati, resf, kei_mat)
        Assert.Equal(0.5625!, resf(8), 4)
        Assert.Equal({0, 0, 1}, WallSRC.err_index.Take(3).ToArray())
        ' single-layer bars halve ps: 0.71 / (12 · 46) = 0.13 % < 0.25 %
        dati(32) = 1
        WallSRC.swall_150(datf, dati, resf, kei_mat)
        Assert.Equal(0.00129!, resf(4), 5)
        Assert.Equal(1, WallSRC.err_index(1))
    End Sub

End Class
