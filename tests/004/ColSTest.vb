Imports Project
Imports Xunit

Public Class ColSTest

    Private Shared work As String
    Private datf1(ColS.Dn) As Single, datf2(7) As Single, resf(ColS.Rn) As Single
    Private dati(ColS.Sn) As Integer, opt(4) As Integer, title As String = ""

    ' Imports the sample once (import and check) and reads member n as the viewer does.
    Private Sub Load(ByVal n As Integer)
        If work Is Nothing Then work = ImportSample("004")
        WorkFile.OpenAs(GetType(ColS), work)
        Try
            ColS.ext_def()
            ColS.col_ref(datf1, datf2, dati, opt, resf, title, n, 0)
        Finally
            WorkFile.CloseAs(GetType(ColS))
        End Try
    End Sub

    ' Member 1 with another section, checked again by the program's own col_150.
    Private Sub Recalc(ByVal shape As Integer, ByVal sp() As Single, ByVal lkx As Single, ByVal lky As Single)
        Load(1)
        dati(0) = shape
        For i As Integer = 0 To 4 : datf2(i) = sp(i) : Next
        datf1(0) = lkx : datf1(1) = lky
        Assert.Equal(1, ColS.col_150(datf1, datf2, dati, opt, resf))
    End Sub

    Private Shared Sub Near(ByVal expected As Double, ByVal actual As Single)
        Assert.InRange(actual, expected * 0.999, expected * 1.001)
    End Sub

    <Fact>
    Public Sub ImportChecksEveryMemberIntoTheWorkFile()
        Load(1)
        Assert.Equal("C3-H", title)
        Near(46.78, resf(40))           ' A of H-300x150x6.5x9 (r 13)
        Near(1.193, resf(29))           ' 1.5 fc, λy = 350 / 3.294 = 106.3
        Load(2)
        Assert.Equal("C3-PIPE", title)
        Near(87.51, resf(40))           ' A of ○-318.5x9
    End Sub

    ' A, Zx, Zy (cm², cm³) by hand: rolled H with four fillets (0.2146 r², 0.2234 r from the
    ' corner), box with rounded corners (inner radius R - t), pipe.
    <Theory>
    <InlineData(7, 400, 200, 8, 13, 16, 84.12, 1185.2, 173.64)>
    <InlineData(4, 300, 300, 12, 30, 0, 133.30, 1203.6, 1203.6)>
    <InlineData(5, 318.5, 9, 0, 0, 0, 87.51, 658.52, 658.52)>
    Public Sub SectionPropertiesAreThoseOfTheShape(ByVal shape As Integer, ByVal d0 As Single, ByVal d1 As Single, ByVal d2 As Single, ByVal d3 As Single, ByVal d4 As Single, ByVal a As Double, ByVal zx As Double, ByVal zy As Double)
        Recalc(shape, {d0, d1, d2, d3, d4}, 3.5, 3.5)
        Near(a, resf(40))
        Near(zx, resf(41))
        Near(zy, resf(42))
    End Sub

    ' fc (short term, 1.5 fc) on both sides of λ = Λ = 119.8 (F 2.35, iy 4.543 cm), and with a
    ' 50 mm flange, where F drops to the over-40 mm value 2.15 (resf(28) = F).
    <Theory>
    <InlineData(400, 200, 8, 13, 16, 5.4, 2.35, 0.991)>
    <InlineData(400, 200, 8, 13, 16, 5.5, 2.35, 0.9561)>
    <InlineData(400, 400, 30, 50, 22, 5.0, 2.15, 1.8988)>
    Public Sub CompressionStrengthFollowsSlendernessAndThickness(ByVal h As Single, ByVal b As Single, ByVal tw As Single, ByVal tf As Single, ByVal r As Single, ByVal lky As Single, ByVal f As Double, ByVal fc As Double)
        Recalc(7, {h, b, tw, tf, r}, 1, lky)
        Near(f, resf(28))
        Near(fc, resf(29))
    End Sub

End Class
