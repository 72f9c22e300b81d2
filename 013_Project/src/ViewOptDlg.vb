''' <summary>
''' The view options of the data list: show folders, and open a default folder at start. SetData
''' fills the controls from the fields; OK gives the chosen values back, the default folder being
''' the current folder (m_strExDir) when chosen and empty when not. Cancel changes nothing.
''' </summary>
Public Class ViewOptDlg
    Inherits System.Windows.Forms.Form

    Public m_strDefaultExDir As String = ""
    Public m_strExDir As String = ""
    Public m_bShowFolder As Boolean
    Public m_bDefaultExDir As Boolean

    Friend WithEvents ChkShowFolder As New CheckBox With {.Text = "フォルダを表示する", .Location = New Point(12, 12), .AutoSize = True}
    Friend WithEvents ChkDefaultExDir As New CheckBox With {.Text = "起動時に現在のフォルダを表示する", .Location = New Point(12, 40), .AutoSize = True}
    Friend WithEvents LabelExDir As New Label With {.Location = New Point(30, 66), .Size = New Size(380, 36)}
    Friend WithEvents btnOK As New Button With {.Text = "OK", .Location = New Point(254, 110), .DialogResult = DialogResult.OK}
    Friend WithEvents btnCancel As New Button With {.Text = "キャンセル", .Location = New Point(335, 110), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Me.Text = "表示オプション"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(422, 146)
        Me.Controls.AddRange(New Control() {ChkShowFolder, ChkDefaultExDir, LabelExDir, btnOK, btnCancel})
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    Public Sub SetData()
        ChkShowFolder.Checked = m_bShowFolder
        ChkDefaultExDir.Checked = m_bDefaultExDir
        LabelExDir.Text = m_strExDir
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        m_bShowFolder = ChkShowFolder.Checked
        m_bDefaultExDir = ChkDefaultExDir.Checked
        If m_bDefaultExDir Then
            m_strDefaultExDir = m_strExDir
        Else
            m_strDefaultExDir = ""
        End If
    End Sub

End Class
