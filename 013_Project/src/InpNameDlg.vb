''' <summary>
''' Asks for a name: m_Info1 and m_Info2 are shown as two lines of text above a text box that
''' edits m_Name. SetData fills the controls; OK gives the edited name back in m_Name.
''' </summary>
Public Class InpNameDlg
    Inherits System.Windows.Forms.Form

    Public m_Info1 As String = ""
    Public m_Info2 As String = ""
    Public m_Name As String = ""

    Friend WithEvents LabelInfo1 As New Label With {.Location = New Point(12, 12), .AutoSize = True}
    Friend WithEvents LabelInfo2 As New Label With {.Location = New Point(12, 34), .AutoSize = True}
    Friend WithEvents txtName As New TextBox With {.Location = New Point(12, 60), .Width = 336}
    Friend WithEvents btnOK As New Button With {.Text = "OK", .Location = New Point(192, 96), .DialogResult = DialogResult.OK}
    Friend WithEvents btnCancel As New Button With {.Text = "キャンセル", .Location = New Point(273, 96), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Me.Text = "名前の入力"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(360, 132)
        Me.Controls.AddRange(New Control() {LabelInfo1, LabelInfo2, txtName, btnOK, btnCancel})
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    Public Sub SetData()
        LabelInfo1.Text = m_Info1
        LabelInfo2.Text = m_Info2
        txtName.Text = m_Name
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        m_Name = txtName.Text
    End Sub

End Class
