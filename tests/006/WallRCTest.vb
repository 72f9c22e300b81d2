Imports System.Drawing
Imports Project
Imports Xunit

Public Class WallRCTest

    Private datf(WallRC.Dn) As Single, resf(WallRC.Rn) As Single
    Private dati(WallRC.Sn) As Integer, kei_mat(10) As Integer
    Private title As String = ""

    Shared Sub New()
        ' the bar tables are scaled in place, so once for the run
        WallRC.ext_def()
    End Sub

    ''' <summary>Imports the sample through the program and opens its work file as the viewer does.</summary>
    Private Sub Import()
        Dim work As String = ImportSample("006")
        WorkFile.OpenAs(GetType(WallRC), work)
        mode = 0
        counter = 2
    End Sub

    <Fact>
    Public Sub ImportChecksEveryWallIntoTheWorkFile()
        Import()
        Try
            WallRC.swall_ref(datf, dati, resf, title, kei_mat, 1)
            Assert.Equal("W1 1F X1", title)
            Assert.Equal(517.4!, resf(4), 1)
            Assert.Equal(800.0! / 517.4!, resf(5), 2)
            Assert.Equal({0, 0, 0, 1, 0}, WallRC.err_index.Take(5).ToArray())
            WallRC.swall_ref(datf, dati, resf, title, kei_mat, 2)
            ' the title slot keeps 31 characters
            Assert.Equal("W2 2F X1 LONG-NAME-ABCDEFGHIJKL", title)
            Assert.Equal(1, WallRC.err_index(1))
        Finally
            WorkFile.CloseAs(GetType(WallRC))
        End Try
    End Sub

    <Fact>
    Public Sub RecalculationFollowsTheBendingBarsAndWallBarLayers()
        Import()
        Try
            WallRC.swall_ref(datf, dati, resf, title, kei_mat, 2)
        Finally
            WorkFile.CloseAs(GetType(WallRC))
        End Try
        ' 6-D25 instead of 2-D19, as edited in the viewer
        dati(4) = 6 : dati(5) = 5
        Assert.Equal(1, WallRC.swall_150(datf, dati, resf, kei_mat))
        Assert.Equal(2398.2!, resf(12), 0)
        Assert.Equal(1710.5!, resf(20), 0)
        Assert.Equal(0, WallRC.err_index(0))
        ' 1-D19 is below 95 % of the minimum 2-D19
        dati(4) = 1 : dati(5) = 3
        WallRC.swall_150(datf, dati, resf, kei_mat)
        Assert.Equal(1, WallRC.err_index(0))
        ' single layer 1-D10@250 in t = 180, then double
        Assert.Equal(71.5! / (180 * 250), resf(0), 6)
        Assert.Equal(1, WallRC.err_index(1))
        dati(9) = 0
        WallRC.swall_150(datf, dati, resf, kei_mat)
        Assert.Equal(2 * 71.5! / (180 * 250), resf(0), 6)
        Assert.Equal(0, WallRC.err_index(1))
        ' with 6-D25, the upper-end moment alone beyond Ma is a bending failure too
        dati(4) = 6 : dati(5) = 5 : datf(7) = 100000 : datf(8) = 0
        WallRC.swall_150(datf, dati, resf, kei_mat)
        Assert.Equal(1, WallRC.err_index(2))
    End Sub

    <Fact>
    Public Sub PrintingInNgOnlyModeReadsEveryRecordInOrder()
        Import()
        mode = 1
        ng_count = 1
        ng_index = {0, 2, 0}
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

End Class
