' Shows a print preview window that restores its last size, position, zoom step and column count
' from the shared prev_* values and saves them back when it closes. Toolbar buttons 1 and 2 step
' through pages and 3 and 4 step through the zoom table, each through set_stat, which updates the
' preview control and enables or disables the step buttons at their limits. frm_act stays 1 while
' loading, so the radio and toolbar handlers ignore events raised during setup.
Option Strict Off
Option Explicit On

Public Class frmPreview

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Last index of zoom_value, which has five entries (0 to 4), so the two must stay in step.
    ''' </summary>
    Const MAX_ZOOM As Integer = 4

    Dim zoom_value() As Single = {0.2!, 0.3!, 0.5!, 0.7!, 1.0!}
    Dim page_num As Integer
    Dim zoom_num As Integer
    Dim data_num As Integer

    ''' <summary>
    ''' nAct 0 applies page_num; any other value applies zoom_num. In page mode, when pr_page_count
    ''' is 0, max_page tracks the highest page reached; otherwise each call adds 1. Next is enabled
    ''' only while page_num differs from max_page.
    ''' </summary>
    Private Sub set_stat(ByVal nAct As Integer)
        Dim bFlg As Boolean
        If nAct = 0 Then
            PrintPreviewControl1.StartPage = page_num

            '最大ページ数を求める
            '  全ページ印刷で使用します
            If pr_page_count = 0 Then
                If max_page < page_num Then
                    max_page = page_num

                End If
            Else
                max_page = max_page + 1
            End If

            If page_num = 0 Then
                bFlg = False
            Else
                bFlg = True
            End If
            ToolBar1.Buttons(1).Enabled = bFlg
            If page_num = max_page Then
                bFlg = False
            Else
                bFlg = True
            End If
            ToolBar1.Buttons(2).Enabled = bFlg

            Dim strView As String

            ' The display is one-based, so page_num 0 shows " Page : 1".
            strView = " Page : " & page_num + 1
            StatusBar1.Text = strView

        Else

            ' zoom_num 2 gives Zoom 0.5; zoom in is disabled at MAX_ZOOM and zoom out at 0.
            PrintPreviewControl1.Zoom = zoom_value(zoom_num)

            If zoom_num = MAX_ZOOM Then
                bFlg = False
            Else
                bFlg = True
            End If
            ToolBar1.Buttons(3).Enabled = bFlg

            If zoom_num = 0 Then
                bFlg = False
            Else
                bFlg = True
            End If
            ToolBar1.Buttons(4).Enabled = bFlg

        End If

    End Sub

    Private Sub frmPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ht As Integer = 0
        Dim wd As Integer = 0
        Dim lc As Integer = 0
        Dim tp As Integer = 0

        page_num = 0
        max_page = 0
        frm_act = 1

        '前回の大きさ・表示位置を復帰
        lc = prev_left
        tp = prev_top
        wd = prev_width
        ht = prev_height
        data_num = prev_data_num
        zoom_num = prev_zoom_num

        If data_num = 1 Then
            radData1.Checked = True
        Else
            radData2.Checked = True
        End If

        ' With no saved size, the form takes 80% of the working area, offset 10% from each edge.
        ' For example, an area 1000 high gives a height of 800 and a top of 100.
        If wd = 0 Or ht = 0 Then

            ht = Screen.GetWorkingArea(Me).Height() * 0.8
            wd = Screen.GetWorkingArea(Me).Width() * 0.8

            tp = Screen.GetWorkingArea(Me).Height() * 0.1
            lc = Screen.GetWorkingArea(Me).Width() * 0.1
        End If
        Left = lc
        Top = tp
        Width = wd
        Height = ht

        frm_act = 0

        PrintPreviewControl1.StartPage = page_num
        PrintPreviewControl1.Zoom = zoom_value(zoom_num)
        PrintPreviewControl1.Columns = data_num
        ' Previous starts disabled because the preview opens at page 0; set_stat(1) then applies
        ' the zoom and its button states.
        ToolBar1.Buttons(1).Enabled = False

        set_stat(1)

    End Sub

    Private Sub frmPreview_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        Dim ht As Integer = 0
        Dim wd As Integer = 0
        Dim lc As Integer = 0
        Dim tp As Integer = 0

        ' Bounds are saved only when the form is not maximized, so the restored size stays a
        ' normal window size.
        If WindowState <> FormWindowState.Maximized Then

            '次回のために大きさ・表示位置を保存
            prev_height = Me.Height
            prev_width = Me.Width
            prev_top = Me.Top
            prev_left = Me.Left

        End If

        prev_data_num = data_num
        prev_zoom_num = zoom_num
        ' The preview leaves its own print controller on the document; a later Print must go to
        ' the printer again.
        PrintPreviewControl1.Document.PrintController = New System.Drawing.Printing.StandardPrintController()

    End Sub

    Private Sub radData1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radData1.CheckedChanged, radData2.CheckedChanged

        If frm_act = 1 Then Return

        ' Each radio button's Tag holds its column count; with Option Strict Off, it converts to
        ' Integer implicitly.
        data_num = sender.Tag
        PrintPreviewControl1.Columns = data_num

    End Sub


    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

        If frm_act = 1 Then Return
        ' Setting DialogResult closes the form when it was shown with ShowDialog.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                MyClass.DialogResult = System.Windows.Forms.DialogResult.OK
            Case 1
                page_num = page_num - 1
                set_stat(0)
            Case 2
                page_num = page_num + 1
                set_stat(0)
            Case 3
                zoom_num = zoom_num + 1
                set_stat(1)
            Case 4
                zoom_num = zoom_num - 1
                set_stat(1)
        End Select

    End Sub
End Class
