''' <summary>
''' Shows a print preview that the user can page through, zoom in fixed steps, lay out in columns
''' and confirm for printing. Load restores window geometry, column count and zoom step from the
''' shared prev_ fields, and Closed writes them back, so each opening resumes the last layout. The
''' shared frm_act flag is 1 while Load sets up the controls, and the event handlers return early
''' while it is set. Toolbar clicks change page_num or zoom_num and then call set_stat, which
''' applies the value and updates the buttons.
''' </summary>
Public Class frmPreview

    Public Sub New()
        MyBase.New()

        'Windows フォーム デザイナ サポートのために必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加します。

    End Sub

    ''' <summary>
    ''' Last valid index of zoom_value, so zoom_num runs from 0 to 4.
    ''' </summary>
    Const MAX_ZOOM As Integer = 4
    Private zoom_value As Single() = New Single(4) {0.2, 0.3, 0.5, 0.7, 1.0}

    Private page_num As Integer
    Private zoom_num As Integer
    Private data_num As Integer
    '
    ' アクティブ設定
    '
    Private Sub set_stat(ByVal nAct As Integer)
        ' With nAct 0 it applies page_num and the previous/next buttons. With any other value it
        ' applies zoom_num and the zoom buttons.
        Dim fVis As Boolean
        Dim buf As String

        If nAct = 0 Then
            PrintPreviewControl1.StartPage = page_num
            ' With pr_page_count at 0, max_page only rises to the highest page reached; otherwise
            ' each page step adds one. Next is disabled once page_num equals max_page.
            If pr_page_count = 0 Then
                If (max_page < page_num) Then max_page = page_num
            Else
                max_page = max_page + 1
            End If
            '
            ' ボタンの設定
            '
            If page_num = 0 Then
                fVis = False
            Else
                fVis = True
            End If
            ToolBar1.Buttons.Item(1).Enabled = fVis 'btnBefore
            '
            If page_num = max_page Then
                fVis = False
            Else
                fVis = True
            End If
            ToolBar1.Buttons.Item(2).Enabled = fVis 'btnNext
            '
            ' ステータスの設定
            '
            buf = " Page : " & CStr(page_num + 1)
            ' page_num is zero-based, so the first page reads Page : 1.
            StatusBar1.Text = buf
        Else
            PrintPreviewControl1.Zoom = zoom_value(zoom_num)
            '
            ' ボタンの設定
            '
            If zoom_num = MAX_ZOOM Then
                ' At zoom_num 4 the factor is 1.0 and zoom-in is disabled; at 0 it is 0.2 and
                ' zoom-out is disabled.
                fVis = False
            Else
                fVis = True
            End If
            ToolBar1.Buttons.Item(3).Enabled = fVis 'btnZoomIn
            '
            If zoom_num = 0 Then
                fVis = False
            Else
                fVis = True
            End If
            ToolBar1.Buttons.Item(4).Enabled = fVis 'btnZoomOut
        End If
    End Sub

    Private Sub frmPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lHight As Integer = 0
        Dim lLeft, lTop As Integer
        Dim lWidth As Integer = 0
        '
        lLeft = 0 : lTop = 0
        page_num = 0
        max_page = 0
        frm_act = 1

        lLeft = prev_left
        lTop = prev_top
        lWidth = prev_width
        lHight = prev_height

        data_num = prev_data_num
        zoom_num = prev_zoom_num

        ' Setting Checked raises CheckedChanged, which is ignored here because frm_act is still 1.
        If data_num = 1 Then
            radData1.Checked = True
        Else
            radData2.Checked = True
        End If
        ' 
        ' 大きさ設定
        '
        If lWidth = 0 Or lHight = 0 Then
            ' A zero width or height means there is no saved size. For a 1000 by 800 working area
            ' this gives an 800 by 640 form at left 100, top 80.
            lHight = System.Windows.Forms.Screen.GetWorkingArea(Me).Height * 0.8
            lWidth = System.Windows.Forms.Screen.GetWorkingArea(Me).Width * 0.8
            lTop = System.Windows.Forms.Screen.GetWorkingArea(Me).Height * 0.1
            lLeft = System.Windows.Forms.Screen.GetWorkingArea(Me).Width * 0.1
        End If

        Me.Left = lLeft
        Me.Top = lTop
        Me.Width = lWidth
        Me.Height = lHight

        frm_act = 0
        PrintPreviewControl1.StartPage = page_num
        PrintPreviewControl1.Zoom = zoom_value(zoom_num)

        PrintPreviewControl1.Columns = data_num
        ' The preview opens on page 0, so Previous starts disabled.
        ToolBar1.Buttons.Item(1).Enabled = False 'btnBefore
        set_stat(1)

    End Sub
    '
    ' Form Close
    '
    Private Sub frmPreview_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim lHight As Integer = 0
        Dim lLeft, lTop As Integer
        Dim lWidth As Integer = 0

        lLeft = 0 : lTop = 0
        '
        ' フォーム位置の保管
        '
        If Me.WindowState = FormWindowState.Maximized Then
        Else
            ' When maximized, the last saved normal size and position are kept instead.
            prev_height = Me.Height
            prev_width = Me.Width
            prev_top = Me.Top
            prev_left = Me.Left
        End If
        '
        prev_data_num = data_num
        prev_zoom_num = zoom_num
        ' The preview leaves its own print controller on the document; a later Print must go to
        ' the printer again.
        PrintPreviewControl1.Document.PrintController = New System.Drawing.Printing.StandardPrintController()

    End Sub
    '
    ' プレビュー サイズの切り替え
    '
    Private Sub radData1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radData1.CheckedChanged, radData2.CheckedChanged
        '
        If frm_act = 1 Then Exit Sub

        ' Both radio buttons share this handler, and the column count comes from the sender's Tag.
        data_num = sender.Tag
        PrintPreviewControl1.Columns = data_num

    End Sub
    ''
    '' Tool Button Click
    ''
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        '
        If frm_act = 1 Then Exit Sub

        ' Buttons are matched by their position in ToolBar1.Buttons, the same indexes set_stat
        ' uses.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0 'btnPrint
                ' Setting DialogResult closes a form shown modally and returns OK to its caller.
                Me.DialogResult = DialogResult.OK
            Case 1 'btnBefore
                page_num = page_num - 1
                set_stat(0)
            Case 2 'btnNext
                page_num = page_num + 1
                set_stat(0)
            Case 3 'btnZoomIn
                zoom_num = zoom_num + 1
                set_stat(1)
            Case 4 'btnZoomOut
                zoom_num = zoom_num - 1
                set_stat(1)
        End Select

    End Sub

End Class
