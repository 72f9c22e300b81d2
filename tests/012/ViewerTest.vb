Imports Project
Imports Xunit

Public Class ViewerTest

    <Fact>
    Public Sub NextMemberShowsNoSteelOrOpeningLeftFromTheMemberBefore()
        Dim work As String = ImportSample("012")
        ' On the runner's command line, set_env returns -5 but still loads the host settings.
        Assert.Equal(-5, set_env())
        WallSRC.ext_def()
        WorkFile.OpenAs(GetType(WallSRC), work)
        Try
            Using f As New frmMain()
                f.Show()
                Assert.StartsWith("H-300", f.LabelDatf9.Text)
                Assert.StartsWith("H-500", f.LabelDatf15.Text)
                Assert.Equal("6.00", f.LabelDatf22.Text)
                ' Choosing the second title loads SW2, so every steel and opening label must now
                ' be blank rather than still showing SW1's values.
                f.cboTitle.SelectedIndex = 1
                Assert.Equal("2 / 2", f.LabelCurData.Text)
                Assert.Equal("無開口耐震壁", f.LabelDatf21.Text)
                Assert.Equal({"", "", "", "", ""}, {f.LabelDatf9.Text, f.LabelDatf10.Text, f.LabelDatf15.Text, f.LabelDatf22.Text, f.LabelDatf27.Text})
            End Using
        Finally
            WorkFile.CloseAs(GetType(WallSRC))
        End Try
    End Sub

End Class
