Imports Microsoft.Win32
Imports Project
Imports Xunit

Public Class ModRCTest

    <Fact>
    Public Sub SetEnvReadsTheHostKeyAndRejectsAnyOtherCommandLine()
        flag_wrc = 1
        ' With the host key removed and flag_wrc set to 1, set_env reports -1 before it reads
        ' anything.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_IMPORT_W, False)
        Assert.Equal(-1, set_env())

        ' set_env is expected to copy these values: Count into counter, Snow into snow_case,
        ' BarName1 into hi_bar_name(1) and BarMat12 into hi_bar_data(1, 2).
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(KEY_IMPORT_W)
            key.SetValue("Count", 2)
            key.SetValue("Snow", 1)
            key.SetValue("BarUse", 1)
            key.SetValue("BarName1", "USD685")
            key.SetValue("BarMat12", 6850)
        End Using
        ' the test runner's command line is neither /S=0 nor /S=1
        Assert.Equal(-5, set_env())
        Assert.Equal(2, counter)
        Assert.Equal(1, snow_case)
        Assert.Equal("USD685", hi_bar_name(1))
        Assert.Equal(6850, hi_bar_data(1, 2))
        Assert.Equal(2950, bar_si(1))
        ' Removing the key again keeps these settings out of any later test that calls set_env.
        Registry.CurrentUser.DeleteSubKeyTree(KEY_IMPORT_W, False)
    End Sub

    <Fact>
    Public Sub ConcreteAllowableStressesFollowTheCapsAndLightweightFactor()
        Dim fa(1), fs(1) As Single
        BeamRC.con_mat = 0
        BeamRC.con_use = 180
        ' Fc 180 gives a long-term fa of 18 and a short-term fa of 27 (1.5 × 18); at Fc 240 the
        ' values are capped, so fa is 23.1 instead of 24.
        con_fa(fa) : con_fs(fs)
        Assert.Equal(18.0!, fa(0), 3)
        Assert.Equal(27.0!, fa(1), 3)
        Assert.Equal(6.0!, fs(0), 3)
        BeamRC.con_use = 240
        con_fa(fa) : con_fs(fs)
        Assert.Equal(23.1!, fa(0), 3)
        Assert.Equal(7.3!, fs(0), 3)
        BeamRC.con_mat = 1
        ' The lightweight case scales fs by 0.9, so 7.3 becomes 6.57, and the short-term value is
        ' 1.5 × 6.57 = 9.855.
        con_fs(fs)
        Assert.Equal(6.57!, fs(0), 3)
        Assert.Equal(9.855!, fs(1), 3)
    End Sub

    <Fact>
    Public Sub BarStrengthRowsAndGradeStringFollowTheStrengthTable()
        Dim ft(5, 1) As Single
        For i As Integer = 0 To 16
            ' With bar_si(i) = 10·i, each ft entry shows which index it came from: rows 0 to 2
            ' read 0 to 5, row 3 reads 15 and 16, and rows 4 and 5 read 9 to 12.
            bar_si(i) = 10 * i
        Next
        set_bar_ft1(ft)
        Assert.Equal({0!, 10!, 20!, 30!, 40!, 50!, 150!, 160!, 90!, 100!, 110!, 120!}, ft.Cast(Of Single)().ToArray())

        Dim kei_mat(10) As Integer
        ' An empty grade string sets the first three kei_mat entries to 0 and the remaining eight
        ' to 1.
        get_kei_mat("", kei_mat)
        Assert.Equal({0, 0, 0, 1, 1, 1, 1, 1, 1, 1, 1}, kei_mat)
    End Sub

    <Fact>
    Public Sub ExportLinesSplitOnSpacesAndCommas()
        Dim r(4) As Single, m As Integer
        ' Three values are read and the unused slots stay 0; m returns 2, the index of the last
        ' value read.
        txt_to_val(" 1.5, 2  3 ", r, m, 4)
        Assert.Equal({1.5!, 2!, 3!, 0!, 0!}, r)
        Assert.Equal(2, m)
    End Sub

End Class
