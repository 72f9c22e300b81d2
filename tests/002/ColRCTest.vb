Imports System.Reflection
Imports Project
Imports Xunit

Public Class ColRCTest

    Private datf1(ColRC.Dnmax), datf2(ColRC.Dnmax), resf1(ColRC.Rnmax), resf2(ColRC.Rnmax) As Single
    Private dati1(ColRC.Snmax), dati2(ColRC.Snmax), ud(1), kei_mat(10) As Integer
    Private title As String = ""

    ''' <summary>Imports the sample, or the sample with its lines changed, through the program.</summary>
    Private Function Import(ByVal edit As Func(Of String(), String()), ByVal ParamArray settings() As String) As String
        If edit Is Nothing Then Return ImportSample("002", settings)
        Return ImportLines("002", edit(IO.File.ReadAllLines(SamplePath("002"))), settings)
    End Function

    ''' <summary>Reads member n of the work file back as the viewer does.</summary>
    Private Sub Read(ByVal work As String, ByVal n As Integer)
        WorkFile.OpenAs(GetType(ColRC), work)
        Try
            datsize = ColRC.DATA_BYTE : mode = 0
            ColRC.col_ref(datf1, datf2, dati1, dati2, resf1, resf2, ud, title, kei_mat, n)
        Finally
            WorkFile.CloseAs(GetType(ColRC))
        End Try
    End Sub

    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Dim work As String = Import(Nothing)
        Read(work, 1)
        Assert.Equal("C1 1F X1Y1", title)
        Assert.Equal(New Integer(9) {}, ColRC.err_index)
        ' 2-D13@100 in b = 60 cm
        Assert.Equal(2 * 1.27! / 600, resf1(9), 5)
        Read(work, 2)
        Assert.Equal("C2 1F X2Y1", title)
        Assert.True(ColRC.err_index(0) > 0)
    End Sub

    <Fact>
    Public Sub MaterialLinePwAboveTheHeaderIsTheWingWallLimitOfThatMemberOnly()
        ' C1's material lines ask pw 0.6 % (X) and 0.8 % (Y); the header asks 0.2 %
        Dim work As String = Import(Function(l) l.Select(Function(s, i) If(i = 6 Or i = 8, s.Substring(0, s.Length - 5) & "0.6,0,0.8", s)).ToArray())
        Read(work, 1)
        Assert.Equal({0.6!, 0.8!}, {datf1(46), datf1(47)})
        Assert.Equal({1, 1}, {dati1(18), dati1(19)})
        ' pw 0.42 % is short of both: reported as the wing-wall shortfall
        Assert.Equal(0, ColRC.err_index(2))
        Assert.True(ColRC.err_index(8) > 0)
        ' C2 (2-D10@150, pw 0.19 %) keeps the header limit and the plain message
        Read(work, 2)
        Assert.Equal({0.2!, 0.2!}, {datf1(46), datf1(47)})
        Assert.True(ColRC.err_index(2) > 0)
        Assert.Equal(0, ColRC.err_index(8))
    End Sub

    <Fact>
    Public Sub RoundBarsAndHighStrengthHoopsFollowTheHostSettings()
        Read(Import(Nothing, "BarR3=1", "BarR4=1"), 1)
        ' 2-R13@100: 1.33 cm2 a bar
        Assert.Equal(2 * 1.33! / 600, resf1(9), 5)
        ' C1's hoop code 11 is the first bar of the host's high-strength list (2.0 cm2)
        Read(Import(Function(l) l.Select(Function(s, i) If(i = 5, s.Replace("0,5,1,5", "0,5,11,5"), s)).ToArray(),
                    "BarUse=1", "BarName1=S785", "BarMat10=16", "BarMat11=2", "BarMat13=590", "BarMat14=0.002", "BarMat15=1.2"), 1)
        Assert.Equal(11, dati1(13))
        Assert.Equal(2 * 2.0! / 600, resf1(9), 5)
    End Sub

    <Fact>
    Public Sub DesigningAMemberThatCannotBeDesignedShowsTheMarker()
        Dim work As String = Import(Nothing)
        Assert.Equal(-5, set_env())
        GetType(ColRC).GetMethod("ext_def", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        WorkFile.OpenAs(GetType(ColRC), work)
        Try
            ' a collection while Mono opens its first X connection can make the open fail
            GC.Collect()
            Using f As New frmMain()
                f.Show()
                f.cboTitle.SelectedIndex = 1
                ' C2's forces exceed what 500 x 500 can carry with any bars: 999 bars marks it
                f.btnCalc1.PerformClick()
                Assert.Equal({999D, 999D, 999D, 999D}, {f.txtDati0.Value, f.txtDati3.Value, f.txtDati6.Value, f.txtDati7.Value})
            End Using
        Finally
            WorkFile.CloseAs(GetType(ColRC))
        End Try
    End Sub

End Class
