Imports System.Reflection
Imports Project
Imports Xunit

Public Class PanelTest

    Private datf(BeamRC.Dn) As Single, dati(BeamRC.Sn) As Integer, resf(BeamRC.Rn) As Single
    Private kei_mat(10) As Integer, title As String = ""

    ' Imports the sample as the host does, then readies the module as Main does before the
    ' viewer (host settings, bar tables) and opens the work file as the program's file 1.
    Private Sub Open(ByVal ParamArray settings() As String)
        Dim work As String = ImportSample("016", settings)
        set_env()
        GetType(BeamRC).GetMethod("ext_def", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        mode = 0
        WorkFile.OpenAs(GetType(BeamRC), work)
    End Sub

    Private Sub Ref(ByVal n As Integer)
        Assert.Equal(1, BeamRC.panel_ref(datf, dati, resf, title, kei_mat, n))
    End Sub

    <Fact>
    Public Sub ImportChecksEveryJointIntoTheWorkFile()
        Open()
        Try
            Ref(1)
            Assert.Equal("J1 X1Y1", title)
            Assert.Equal(0, err_index.Sum())
            Assert.True(resf(11) > resf(5))     ' QAj > QDj
            Ref(2)
            Assert.Equal("J2 X2Y1", title)
            Assert.True(err_index(0) > 0)       ' QAj short of QDj
            Assert.True(resf(11) < resf(5))
        Finally
            WorkFile.CloseAs(GetType(BeamRC))
        End Try
    End Sub

    ' Round main and slab bars: BarR6=1 takes SR235 for both, 2 takes SR295 (rows 4 and 5 of the
    ' strength table, after SD490 in row 3), so the yield shear sum of J1 scales by 235 / 295.
    <Fact>
    Public Sub RoundBarsTakeTheRoundBarStrengths()
        Dim q(1) As Single
        For k As Integer = 0 To 1
            Open("BarR1=1", "BarR5=1", "BarR6=" & (k + 1))
            Try
                Ref(1)
                q(k) = resf(12)
            Finally
                WorkFile.CloseAs(GetType(BeamRC))
            End Try
        Next
        Assert.InRange(q(0) / q(1), 235 / 295 - 0.0005, 235 / 295 + 0.0005)
    End Sub

    ' The viewer opens on J1, whose design shear comes from the beams' yield moments, without
    ' saving it again (round bars set now would change a recalculated J1); J3's comes from the
    ' raised column shear.
    <Fact>
    Public Sub ViewerShowsTheShearCaseWithoutRewritingTheJoint()
        Open()
        Try
            Ref(1)
            Dim stored As Single = resf(12)
            bar_maru(1) = 1
            Using f As New frmMain
                f.Show()
                Assert.Equal("梁の降伏曲げによる", f.lblResf0.Text)
                Ref(1)
                Assert.Equal(stored, resf(12))
                f.cboTitle.SelectedIndex = 2
                Assert.Equal("3 / 3", f.LabelCurData.Text)
                Assert.Equal("柱のせん断力の割増しによる", f.lblResf0.Text)
            End Using
        Finally
            WorkFile.CloseAs(GetType(BeamRC))
        End Try
    End Sub

End Class
