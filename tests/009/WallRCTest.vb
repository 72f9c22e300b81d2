Imports System.Drawing
Imports Project
Imports Xunit

Public Class WallRCTest

    Private datf(WallRC.Dn) As Single, resf(WallRC.Rn) As Single
    Private dati(WallRC.Sn) As Integer, kei_mat(10) As Integer
    Private title As String = ""

    ''' <summary>Opens the work file as the viewer does, with the host settings of its import.</summary>
    Private Sub Open(ByVal work As String)
        Assert.Equal(-5, set_env())
        WallRC.ext_def()
        mode = 0
        WorkFile.OpenAs(GetType(WallRC), work)
    End Sub

    ''' <summary>Reads wall n of the work file back.</summary>
    Private Sub Read(ByVal work As String, ByVal n As Integer)
        Open(work)
        Try
            WallRC.swall_ref(datf, dati, resf, title, kei_mat, n)
        Finally
            WorkFile.CloseAs(GetType(WallRC))
        End Try
    End Sub

    <Fact>
    Public Sub ImportChecksEveryWallIntoTheWorkFile()
        Dim work As String = ImportSample("009")
        Read(work, 1)
        Assert.Equal("EW1 1F Y1", title)
        ' 2-D10@200 in t = 18 cm; r·Qa 2627 kN over Qd = 2.0 × 800 kN
        Assert.Equal(2 * 0.71! / (18 * 20), resf(6), 5)
        Assert.Equal(2627.0!, t_to_kn(resf(16)), 0)
        Assert.Equal({0, 0, 0}, WallRC.err_index.Take(3).ToArray())
        Read(work, 2)
        Assert.Equal("EW2 2F Y2 opening", title)
        ' opening r = 0.8: 0.8 × 1334 kN is short of 1.5 × 1500 kN
        Assert.Equal(1067.0!, t_to_kn(resf(16)), 0)
        Assert.Equal({1, 0, 0}, WallRC.err_index.Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub RecalculationFollowsTheHorizontalBarAndPitch()
        Read(ImportSample("009"), 2)
        ' 1-D19@150 in t = 15 cm is 1.28 %, held to twice the vertical 1-D13@300 (0.28 %)
        dati(0) = 6 : dati(1) = 150
        Assert.Equal(1, WallRC.swall_150(datf, dati, resf, kei_mat))
        Assert.Equal(2 * 1.27! / (15 * 30), resf(6), 5)
        Assert.Equal(1607.0!, t_to_kn(resf(8)), 0)
        ' 1-D10@460: ps 0.10 % below 0.20 % and a pitch over 450
        dati(0) = 0 : dati(1) = 460
        WallRC.swall_150(datf, dati, resf, kei_mat)
        Assert.Equal(0.71! / (15 * 46), resf(6), 5)
        Assert.Equal({1, 1, 1}, WallRC.err_index.Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub RoundBarsAndHighStrengthHoopsFollowTheHostSettings()
        Dim lines() As String = IO.File.ReadAllLines(SamplePath("009"))
        lines(6) = "60,60,4,11,100,0,60,60,4,1,100,0"
        Dim work As String = ImportLines("009", lines, "BarR4=1", "BarR5=1", "BarUse=1", "BarName1=S785", "BarMat11=1.5", "BarMat13=590", "BarMat14=0.002")
        Read(work, 1)
        ' 2-R9@200: 0.64 cm2 a bar
        Assert.Equal(2 * 0.64! / (18 * 20), resf(6), 5)
        ' left column hoops 4-S785@100 in B = 60 cm (1.5 cm2 a bar), right 4-R13@100
        Assert.Equal(4 * 1.5! / 600, resf(9), 5)
        Assert.Equal(4 * 1.33! / 600, resf(10), 5)
    End Sub

    <Fact>
    Public Sub PrintingInNgOnlyModeReadsEveryRecordInOrder()
        Open(ImportSample("009"))
        mode = 1 : ng_count = 1 : ng_index = {0, 2, 0}
        Try
            Using bmp As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(bmp)
                pr_init(g, 850, 1100)
                pr_page_count = 1
                pr_data_count = 1
                Assert.Equal(0, WallRC.swall_180(g))
            End Using
        Finally
            mode = 0
            WorkFile.CloseAs(GetType(WallRC))
        End Try
    End Sub

    <Fact>
    Public Sub ViewerNamesTheVerticalBarsFromTheHostsBarList()
        Open(ImportSample("009", "BarR5=1"))
        Try
            ' a collection while Mono opens its first X connection can make the open fail
            GC.Collect()
            Using f As New frmMain()
                f.Show()
                Assert.Equal("R9", Trim(f.cboBar1.Text))
                Assert.Equal("2-R9@200", f.LabelDatf3.Text)
            End Using
        Finally
            WorkFile.CloseAs(GetType(WallRC))
        End Try
    End Sub

End Class
