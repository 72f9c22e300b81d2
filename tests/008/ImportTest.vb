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

    <Fact>
    Public Sub EveryMemberTheHostCountsHasASlotThoughNoRecordIsWritten()
        Dim work As String = ImportSample("008", "Count=3")
        Assert.Equal(3 * BeamRC.DATA_BYTE, CInt(New System.IO.FileInfo(work).Length))
    End Sub

End Class
