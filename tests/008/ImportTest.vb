Imports Project
Imports Xunit

Public Class ImportTest

    Private datf(BeamRC.Dnmax) As Single, resf(BeamRC.Rnmax) As Single
    Private dati(BeamRC.Snmax) As Integer, opt(9) As Integer, ud(2) As Integer, kei_mat(10) As Integer
    Private title As String = ""

    ' Reads member n of a work file as the viewer does.
    Private Sub Read(ByVal work As String, ByVal n As Integer)
        WorkFile.OpenAs(GetType(BeamRC), work)
        Try
            datsize = BeamRC.DATA_BYTE
            mode = 0
            BeamRC.beam_ref(datf, dati, resf, opt, ud, title, kei_mat, n)
        Finally
            WorkFile.CloseAs(GetType(BeamRC))
        End Try
    End Sub

    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Dim work As String = ImportSample("008")
        Read(work, 1)
        Assert.Equal("WG1", title)
        ' seismic bending ratio at the left end, as the viewer shows it
        Assert.InRange(resf(7), 0.295!, 0.305!)
        Read(work, 2)
        Assert.Equal("WG2 東側壁梁", title)
    End Sub

    ' A section given without bar counts is sized for its own long-term moment: WG1's centre with
    ' 600 kN·m needs 61.2 t·m / (2200 × 7/8 × (150 - 6.35)) = 22.1 cm², 6 D22 at the bottom, 2 at
    ' the top.
    <Fact>
    Public Sub EachSectionWithoutBarCountsIsSizedForItsOwnMoments()
        Dim lines() As String = IO.File.ReadAllLines(SamplePath("008"))
        lines(4) = lines(4).Replace(" 400 400 402 ", " 400 0 0 ")
        lines(6) = lines(6).Replace("-100 60 100", "-100 600 100")
        Read(ImportLines("008", lines), 1)
        Assert.Equal({2, 6}, {dati(6), dati(8)})
    End Sub

    <Fact>
    Public Sub EveryMemberTheHostCountsHasASlotThoughNoRecordIsWritten()
        Dim work As String = ImportSample("008", "Count=3")
        Assert.Equal(3 * BeamRC.DATA_BYTE, CInt(New System.IO.FileInfo(work).Length))
    End Sub

End Class
