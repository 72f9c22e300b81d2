Imports Project
Imports Xunit

Public Class ImportTest

    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Dim work As String = ImportSample("014")
        Dim datf1(39) As Single, datf2(2, 7) As Single, resf(109) As Single
        Dim dati(19) As Integer, opt(10) As Integer
        Dim title As String = "", l_name As String = "", r_name As String = ""
        WorkFile.OpenAs(GetType(BeamS), work)
        Try
            datsize = BeamS.DATA_BYTE
            BeamS.beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, 1, 1)
            Assert.Equal("大梁G1", title)
            Assert.Equal("C2", r_name)
            ' The wind case X+ line "80 0 80 -26.7 26.7": the left end moment changes sign.
            Assert.Equal({-80.0F, 0F, 80.0F, -26.7F, 26.7F}, datf1.Skip(16).Take(5).ToArray())
            Assert.Equal(0, err_index(0))
            BeamS.beam_ref(datf1, datf2, dati, opt, resf, title, l_name, r_name, 2, 1)
            Assert.Equal("G2", title)
            ' X+ at the right end and X- at the left end bend beyond the allowable.
            Assert.Equal(2, err_index(0))
            Assert.True(resf(4) > 1 And resf(9) > 1)
        Finally
            WorkFile.CloseAs(GetType(BeamS))
        End Try
    End Sub

End Class
