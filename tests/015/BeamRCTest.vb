Imports System.Reflection
Imports Project
Imports Xunit

Public Class BeamRCTest

    Private datf(BeamRC.Dnmax) As Single, resf(BeamRC.Rnmax) As Single
    Private dati(BeamRC.Snmax) As Integer, opt(9) As Integer, ud(2) As Integer, kei_mat(10) As Integer
    Private title As String = "", l_name As String = "", r_name As String = ""

    ' Imports the sample as the host does, then readies the module as Main does before the
    ' viewer (host settings, bar tables) and opens the work file as the program's file 1.
    Private Sub Open(ByVal ParamArray settings() As String)
        Dim work As String = ImportSample("015", settings)
        set_env()
        GetType(BeamRC).GetMethod("ext_def", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        mode = 0
        WorkFile.OpenAs(GetType(BeamRC), work)
    End Sub

    Private Sub Ref(ByVal n As Integer)
        Assert.Equal(1, BeamRC.beam_ref(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, n))
    End Sub

    ' The long-term moments (left end, sign turned), G1's long-term bending ratio and G2's
    ' bending shortfall come from the stress line; with Snow=1 the snow line (all zero in the
    ' sample) takes its place.
    <Theory>
    <InlineData("Snow=0", 500.0!, 0.58!, True)>
    <InlineData("Snow=1", 0.0!, 0.0!, False)>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile(ByVal snow As String, ByVal ml As Single, ByVal ratio As Single, ByVal ng As Boolean)
        Open(snow)
        Try
            Ref(1)
            Assert.Equal({"G1", "C1", "C2"}, {title, l_name, r_name})
            Assert.Equal(0, err_index.Sum())
            Assert.InRange(resf(6), ratio - 0.005!, ratio + 0.005!)
            Ref(2)
            Assert.Equal({"G2", "C2", "C3"}, {title, l_name, r_name})
            Assert.Equal(ml, datf(3))
            Assert.Equal(ng, err_index(0) > 0)
        Finally
            WorkFile.CloseAs(GetType(BeamRC))
        End Try
    End Sub

    ' Snow: the concrete carries two thirds of its share, so a 50 kN shear at G1's left end,
    ' with no pitch given, leaves the pitch at 175 mm, as with no shear at all.
    <Fact>
    Public Sub SnowStirrupPitchCountsTwoThirdsOfTheConcrete()
        Open("Snow=1")
        Try
            Ref(1)
            datf(5) = 50 : dati(5) = 0
            BeamRC.beam_150(datf, dati, resf, opt, ud, kei_mat)
            Assert.Equal(175, dati(5))
        Finally
            WorkFile.CloseAs(GetType(BeamRC))
        End Try
    End Sub

    ' Two top bars left at G2's left end raise the bond stress past the allowable: the check
    ' counts it and the viewer marks it red, though beam_150 stores the stresses scaled by 0.1.
    <Fact>
    Public Sub BondStressOverTheAllowableIsCountedAndMarked()
        Open()
        Try
            Ref(2)
            dati(0) = 2 : dati(1) = 0
            Assert.Equal(1, BeamRC.beam_170(datf, dati, resf, opt, ud, title, l_name, r_name, kei_mat, 2))
            Assert.True(err_index(8) > 0)
            Using f As New frmMain
                f.Show()
                f.cboTitle.SelectedIndex = 1
                Assert.Equal("2 / 3", f.LabelCurData.Text)
                Assert.Equal(Color.Red, f.lblResf21.ForeColor)
                Assert.Equal(Color.Black, f.lblResf23.ForeColor)
                Assert.Equal(Color.Red, f.lblResf24.ForeColor)     ' mean bond stress, left end
                Assert.Equal(Color.Black, f.lblResf25.ForeColor)
            End Using
        Finally
            WorkFile.CloseAs(GetType(BeamRC))
        End Try
    End Sub

End Class
