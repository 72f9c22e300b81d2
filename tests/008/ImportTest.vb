Imports System.Reflection
Imports Project
Imports Xunit

Public Class ImportTest

    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Dim work As String = ImportSample("008")
        Dim datf(BeamRC.Dnmax) As Single, resf(BeamRC.Rnmax) As Single
        Dim dati(BeamRC.Snmax) As Integer, opt(9) As Integer, ud(2) As Integer, kei_mat(10) As Integer
        Dim title As String = ""
        WorkFile.OpenAs(GetType(BeamRC), work)
        Try
            datsize = BeamRC.DATA_BYTE
            mode = 0
            BeamRC.beam_ref(datf, dati, resf, opt, ud, title, kei_mat, 1)
            Assert.Equal("WG1", title)
            ' seismic bending ratio at the left end, as the viewer shows it
            Assert.InRange(resf(7), 0.295!, 0.305!)
            BeamRC.beam_ref(datf, dati, resf, opt, ud, title, kei_mat, 2)
            Assert.Equal("WG2 東側壁梁", title)
        Finally
            WorkFile.CloseAs(GetType(BeamRC))
        End Try
    End Sub

    ' Bar counts left at 0 are sized for each section's own moments: WG1's centre, with none,
    ' takes the minimum of two bars a face, however many its ends need.
    <Fact>
    Public Sub EachSectionWithoutBarCountsIsSizedForItsOwnMoments()
        Dim work As String = ImportSample("008")
        Dim datf(BeamRC.Dnmax) As Single, resf(BeamRC.Rnmax) As Single
        Dim dati(BeamRC.Snmax) As Integer, opt(9) As Integer, ud(2) As Integer, kei_mat(10) As Integer
        GetType(BeamRC).GetMethod("ext_def", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        WorkFile.OpenAs(GetType(BeamRC), work)
        Try
            datsize = BeamRC.DATA_BYTE
            mode = 0
            BeamRC.beam_ref(datf, dati, resf, opt, ud, "", kei_mat, 1)
        Finally
            WorkFile.CloseAs(GetType(BeamRC))
        End Try
        datf(13) = 0
        For i As Integer = 0 To 17 Step 2
            dati(i) = 0
        Next
        BeamRC.beam_150(datf, dati, resf, opt, ud, kei_mat)
        Assert.True(dati(0) > 2, $"left end {dati(0)}")
        Assert.Equal({2, 2}, {dati(6), dati(8)})
    End Sub

    <Fact>
    Public Sub EveryMemberTheHostCountsHasASlotThoughNoRecordIsWritten()
        Dim work As String = ImportSample("008", "Count=3")
        Assert.Equal(3 * BeamRC.DATA_BYTE, CInt(New System.IO.FileInfo(work).Length))
    End Sub

End Class
