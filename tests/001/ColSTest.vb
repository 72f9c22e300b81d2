Imports System.IO
Imports Project
Imports Xunit

Public Class ColSTest

    Private datf1(ColS.Dn) As Single, datf2(7) As Single, resf1(ColS.Rn) As Single
    Private dati(ColS.Sn) As Integer, title As String = ""

    ' Reads member n of a work file as the viewer does.
    Private Sub Load(ByVal work As String, ByVal n As Integer)
        WorkFile.OpenAs(GetType(ColS), work)
        Try
            datsize = ColS.DATA_BYTE
            ColS.base_ref(datf1, datf2, dati, resf1, title, n, 0)
        Finally
            WorkFile.CloseAs(GetType(ColS))
        End Try
    End Sub

    ' Sample curves, X pair / Y pair: (-500, 0) (-300, 80/60) (0, 100/70) (300, 80/60) (1000, 0).
    ' Ma interpolates between (300, 80/60) and (1000, 0): X at NS 350 gives 74.29, Y at 340 gives
    ' 56.57.
    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Load(ImportSample("001"), 1)
        Assert.Equal("C1-A1", title)
        Assert.Equal(74.29, resf1(1), 2)
        Assert.Equal(56.57, resf1(11), 2)
        ' The column curve ends at the squash load of the H-300x300x10x15 (SS400), 2 × 30 × 1.5 +
        ' 1 × 27 = 117 cm².
        Assert.Equal(117 * 23.5, resf1(41), 0)
    End Sub

    ' An H with strong axis Y takes the X pair for Y (all five points: 80 - 80·40/700 = 75.43)
    ' and the Y pair for X (60 - 60·50/700 = 55.71); a pipe after it keeps X for X.
    <Fact>
    Public Sub CurvesFollowTheStrongAxisOfTheMember()
        Dim s() As String = File.ReadAllLines(SamplePath("001"))
        Dim work As String = ImportLines("001", {s(0), "C1-Y", s(2), "1" & s(3).Substring(1), s(4), s(5), s(6),
                                                 "C1-P", s(8), "3,318.5,9,0,0,0,0,1,4,24,235,1,1,1,1", s(4), s(5), s(6)})
        Load(work, 1)
        Assert.Equal(55.71, resf1(1), 2)
        Assert.Equal(75.43, resf1(11), 2)
        Load(work, 2)
        Assert.Equal(74.29, resf1(1), 2)
        Assert.Equal(56.57, resf1(11), 2)
    End Sub

End Class
