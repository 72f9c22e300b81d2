Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports Project
Imports Xunit

Public Class BeamSRCTest

    Private Shared work As String
    Private datf1(BeamSRC.Dn1max) As Single, datf2(2, 7) As Single, resf(4, BeamSRC.Rn) As Single
    Private dati1(BeamSRC.Sn1max) As Integer, dati2(BeamSRC.Sn2) As Integer, opt(BeamSRC.OptMax) As Integer
    Private ud(4) As Integer, kei_mat(10) As Integer
    Private title As String = "", l_name As String = "", r_name As String = ""

    ' Imports the sample once (import and check), sets the host settings and tables as Main does
    ' (set_env gives -5 on the runner's command line) and opens the work file as the program's
    ' file 1, then reads member n.
    Private Sub Open(ByVal n As Integer)
        If work Is Nothing Then work = ImportSample("011")
        set_env()
        GetType(BeamSRC).GetMethod("ext_def", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        mode = 0
        snow_case = 0
        counter = 2
        WorkFile.OpenAs(GetType(BeamSRC), work)
        BeamSRC.beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud, title, l_name, r_name, kei_mat, n, 0)
    End Sub

    ' Reads member n as the viewer shows it and closes the work file.
    Private Sub Read(ByVal n As Integer)
        Try
            Open(n)
        Finally
            WorkFile.CloseAs(GetType(BeamSRC))
        End Try
    End Sub

    Private Shared Function RMo(ByVal resf(,) As Single, ByVal j As Integer) As Single
        Return Math.Max(resf(j, 11), resf(j, 12))
    End Function

    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Try
            Open(1)
            Assert.Equal({"G1", "A", "B"}, {title, l_name, r_name})
            Assert.Equal({0, 0, 0, 0, 0}, ud)
            Assert.InRange(RMo(resf, 2), 386.5!, 387.5!)     ' centre rMo (kN·m)
            BeamSRC.beam_ref(datf1, datf2, dati1, dati2, resf, opt, ud, title, l_name, r_name, kei_mat, 2, 0)
            Assert.Equal("G2", title)
            Assert.Equal({0, -1, 0, -1, 0}, ud)             ' no joints
            Assert.True(err_index(0) > 0)                    ' ML 250 kN·m on 300 x 500: 曲げ耐力が不足
        Finally
            WorkFile.CloseAs(GetType(BeamSRC))
        End Try
    End Sub

    ' Without a left joint the centre keeps its effective depth: rMo stays 387 (it became 456).
    <Fact>
    Public Sub CentreDepthDoesNotDependOnTheLeftJoint()
        Read(1)
        datf1(9) = 0
        Assert.Equal(1, BeamSRC.beam_150(datf1, datf2, dati1, dati2, resf, opt, ud, kei_mat))
        Assert.Equal(-1, ud(1))
        Assert.InRange(RMo(resf, 2), 386.5!, 387.5!)
    End Sub

    ' The RC part's long-term allowable shear takes α = 4/(M/(Q·d)+1) within 1..2: G1 is above 1, so
    ' ten times its long-term moments lowers the allowable.
    <Fact>
    Public Sub ShearAllowableFallsAsMOverQdGrows()
        Read(1)
        Dim before As Single = resf(0, 4) / resf(0, 17)
        For Each k As Integer In {3, 13, BeamSRC.OptMax}
            datf1(k) *= 10
        Next
        BeamSRC.beam_150(datf1, datf2, dati1, dati2, resf, opt, ud, kei_mat)
        Assert.True(before > 1.1 * resf(0, 4) / resf(0, 17))
    End Sub

    ' Each check starts from cleared results: a member without long-term load after G1 has no
    ' span over deflection.
    <Fact>
    Public Sub EachCheckStartsFromClearedResults()
        Read(1)
        Assert.True(resf(0, 26) > 0)
        For Each k As Integer In {3, 5, BeamSRC.OptMax, 25}
            datf1(k) = 0
        Next
        BeamSRC.beam_150(datf1, datf2, dati1, dati2, resf, opt, ud, kei_mat)
        Assert.Equal(0.0!, resf(0, 26))
    End Sub

    ' G1's centre and left joint have a bottom-face short-term moment (60 and 190 kN·m) and none on
    ' the top face: the sheet prints them, so taking them off changes the page.
    <Fact>
    Public Sub SheetPrintsABottomFaceShortTermMomentWithoutATopFaceOne()
        Read(1)
        Dim sheet = Function() As Byte()
                        Using bmp As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(bmp), png As New MemoryStream()
                            g.Clear(Color.White)
                            pr_init(g, 850, 1100)
                            GetType(BeamSRC).GetMethod("beam_181", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, {g, datf1, datf2, dati1, dati2, resf, opt, ud, title, l_name, r_name, kei_mat})
                            bmp.Save(png, Imaging.ImageFormat.Png)
                            Return png.ToArray()
                        End Using
                    End Function
        Dim printed As Byte() = sheet()
        Assert.Equal(0.0!, resf(2, 1))
        resf(1, 2) = 0 : resf(2, 2) = 0
        Assert.NotEqual(printed, sheet())
    End Sub

    ' The viewer shows each joint's full plastic ratio in its own column (66 left, 67 right).
    <Fact>
    Public Sub ViewerShowsEachJointUnderItsColumn()
        Try
            Open(1)
            Using f As New frmMain()
                GetType(frmMain).GetMethod("frmMain_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
                Assert.Equal(Format(resf(1, 28), "##0.00"), f.lblResf66.Text)
                Assert.Equal(Format(resf(3, 28), "##0.00"), f.lblResf67.Text)
                Assert.NotEqual(f.lblResf66.Text, f.lblResf67.Text)
            End Using
        Finally
            WorkFile.CloseAs(GetType(BeamSRC))
        End Try
    End Sub

End Class
