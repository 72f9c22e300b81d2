Imports System.Reflection
Imports Project
Imports Xunit

Public Class SectionTest

    ' 断面の変更: a section entered without its fifth value, the corner radius, has none, neither
    ' the one it had nor the one the other section was given.
    <Fact>
    Public Sub SectionDialogStoresAnOmittedRadiusAsZero()
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        svf2(4) = 13
        Using f As New frmSection()
            GetType(frmSection).GetMethod("frmSection_Load", flags).Invoke(f, {Nothing, EventArgs.Empty})
            f.txtShape0.Text = "400*200*8*13*16"
            f.txtShape1.Text = "400*200*8*13"
            GetType(frmSection).GetMethod("btnOk_Click", flags).Invoke(f, {Nothing, EventArgs.Empty})
        End Using
        Assert.Equal(16.0F, svf1(4))
        Assert.Equal(0.0F, svf2(4))
    End Sub

End Class
