' Shows a print preview window whose page, zoom and column count are driven by a five-button
' toolbar and two radio buttons. Load restores position, size, column count and zoom index from
' shared prev_ values and falls back to a centred default size. set_stat then syncs the preview
' control, the status bar and the enabled state of each button after every page or zoom change.
' Closed writes the settings back for the next opening. The shared frm_act flag is 1 while Load
' runs, and the event handlers ignore input while it is set.
Option Strict Off
Option Explicit On
Public Class frmPreview
	
	'------------------------------
	' 定数宣言
	'------------------------------
	
	' 定数定義
	Private Const MAX_ZOOM As Integer = 4 '拡大縮小MAX
	
	''' <summary>
	''' Zoom index 0 to 4 selects one of these factors, so MAX_ZOOM must stay equal to the last
	''' index.
	''' </summary>
	Private zoom_value() As Single = New Single() {0.2, 0.3, 0.5, 0.7, 1.0} '拡大縮小パーセント

	''' <summary>
	''' Zero-based index of the shown page; the status bar displays it plus one.
	''' </summary>
	Dim page_num As Integer 'ページ数
	Dim zoom_num As Integer '拡大縮小番号
	''' <summary>
	''' Number of preview columns, 1 or 2, taken from the checked radio button's Tag.
	''' </summary>
	Dim data_num As Integer '印刷プレビューデータ数
	
	'******************************************************************************
	' 機能      : ページ、拡大縮小の状態を設定する
	'
	' 返り値    : なし
	'
	' 機能説明  : 表示ページ、拡大率とツールバーボタンのON/OFFを設定する
	'******************************************************************************
    Private Sub set_stat(ByVal nAct As Integer)
        
        Dim btn As Boolean
        
        ' nAct 0 refreshes the page display and buttons 1 and 2; any other value refreshes the
        ' zoom and buttons 3 and 4.
        If nAct = 0 Then
            With PrintPreviewControl1
                .StartPage = page_num
            End With
            
            'ページ数
            If pr_page_count = 0 Then
                ' When pr_page_count is 0, max_page only grows to the furthest page visited;
                ' otherwise each navigation adds one.
                If max_page < page_num Then
                    max_page = page_num
                End If
            Else
                max_page = max_page + 1
            End If

            'Before Buttun ON/OFF
            If page_num = 0 Then
                btn = False
            Else
                btn = True
            End If
            ToolBar1.Buttons(1).Enabled = btn
            
            'Next Buttun ON/OFF
            If page_num = max_page Then
                ' Next is enabled only while page_num differs from max_page.
                btn = False
            Else
                btn = True
            End If
            ToolBar1.Buttons(2).Enabled = btn
            
            '画面下部のステータスバー
            Dim strPage As String
            ' The + binds before &, so page_num 0 shows " Page : 1".
            strPage = " Page : " & page_num + 1
            StatusBar1.Text = strPage
            
        Else
            '拡大縮小
            PrintPreviewControl1.Zoom = zoom_value(zoom_num)

            '拡大Buttun ON/OFF
            If zoom_num = MAX_ZOOM Then
                ' Buttons 3 and 4 are disabled at the ends of the range, so a click can never step
                ' zoom_num outside 0 to 4.
                btn = False
            Else
                btn = True
            End If
            ToolBar1.Buttons(3).Enabled = btn
            
            '縮小Buttun ON/OFF
            If zoom_num = 0 Then
                btn = False
            Else
                btn = True
            End If
            ToolBar1.Buttons(4).Enabled = btn
            
        End If
        
        
    End Sub
	
	
	'******************************************************************************
	' 機能      : ツールバーボタンの処理
	'
	' 返り値    : なし
	'
	' 機能説明  : 印刷（戻り値OK）、ページ移動、拡大縮小を行う
	'******************************************************************************
	Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        
        ' Ignores clicks while Load is still setting up the form.
        If frm_act = 1 Then Exit Sub
	
        Select Case ToolBar1.Buttons.IndexOf(e.Button) '選択されたツールバーボタン
            Case 0 '印刷
	            
                ' Setting DialogResult on a modally shown form closes it and reports OK to the
                ' caller.
                DialogResult = Windows.Forms.DialogResult.OK
                Exit Sub
                
            Case 1 '以前のページ
                
                page_num = page_num - 1
                Call set_stat(0)
                
            Case 2 '次のページ
                
                page_num = page_num + 1
                Call set_stat(0)
                
            Case 3 '拡大
                
                zoom_num = zoom_num + 1
                Call set_stat(1)
                
            Case 4 '縮小
                
                zoom_num = zoom_num - 1
                Call set_stat(1)
            
        End Select
                    
                    
	End Sub
	
	'******************************************************************************
	' 機能      : 位置、大きさ、印刷プレビューNo.を設定する
	'
	' 返り値    : なし
	'
	' 機能説明  : プレビュー画面に位置、大きさ、印刷プレビューNo.を設定する
	'******************************************************************************
    Private Sub frmPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        
        Dim sW, sH, sX, sY As Integer
            
        sH = 0
        sW = 0
        sX = 0
        sY = 0
        page_num = 0
        max_page = 0
        
        ' Checking a radio button below raises CheckedChanged; frm_act = 1 makes that handler
        ' return without changing data_num.
        frm_act = 1
        sX = prev_left
        sY = prev_top
        sW = prev_width
        sH = prev_height
        data_num = prev_data_num
        zoom_num = prev_zoom_num
        
        '印刷プレビューデータ数に応じてラジオボタンがONになる 
        If data_num = 1 Then
            radData1.Checked = True
        Else
            radData2.Checked = True
        End If
        
        '初期の大きさが決まってない時 
        If sW = 0 Or sH = 0 Then
            ' For example, a 1000x800 working area gives a 640 high, 800 wide window at top 80 and
            ' left 100; Option Strict Off lets the Double results round into Integer.
            sH = Screen.GetWorkingArea(Me).Height * 0.8 '高さを画面の80%
            sW = Screen.GetWorkingArea(Me).Width * 0.8 '幅を画面の80%
            sY = Screen.GetWorkingArea(Me).Height * 0.1 '位置（左上の座標）を画面の10%
            sX = Screen.GetWorkingArea(Me).Width * 0.1
        End If
        
        '位置と大きさを設定 
        Me.Left = sX
        Me.Top = sY
        Me.Width = sW
        Me.Height = sH
        
        ' From here on, handlers react to user input.
        frm_act = 0
        
        'プレビュー画面に表示 
        PrintPreviewControl1.StartPage = page_num
        PrintPreviewControl1.Zoom = zoom_value(zoom_num)
        PrintPreviewControl1.Columns = data_num
        ' Page 0 is shown first, so Previous starts disabled.
        ToolBar1.Buttons(1).Enabled = False '以前のページボタンはOFF
        
        ' Applies the zoom and sets the zoom buttons for the restored zoom_num.
        Call set_stat(1)
    End Sub
	
	'******************************************************************************
	' 機能      : 印刷プレビューデータを記録
	'
	' 返り値    : なし
	'
	' 機能説明  : 現在の大きさを記録しておく
	'******************************************************************************
    Private Sub frmPreview_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        
        ' Bounds are not saved while maximized, so the next opening gets the last normal size.
        If Not Me.WindowState = FormWindowState.Maximized Then
            prev_height = Me.Height
            prev_width = Me.Width
            prev_top = Me.Top
            prev_left = Me.Left
        End If
        
        ' Columns and zoom are kept whether or not the window was maximized.
        prev_data_num = data_num
        prev_zoom_num = zoom_num
        ' The preview leaves its own print controller on the document; a later Print must go to
        ' the printer again.
        PrintPreviewControl1.Document.PrintController = New System.Drawing.Printing.StandardPrintController()
	End Sub
	
	'******************************************************************************
	' 機能      : 表示するページ数を決定
	'
	' 返り値    : なし
	'
	' 機能説明  : 印刷プレビューで1ページ表示か2ページ表示か選択する
	'******************************************************************************
    Private Sub radData1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles radData1.CheckedChanged, radData2.CheckedChanged

        ' Skips the events raised while Load checks a radio button.
        If frm_act = 1 Then
            Exit Sub
        End If
        
        '印刷プレビューデータ数
	    data_num = CInt(sender.Tag)
	    ' Shows data_num pages side by side.
	    PrintPreviewControl1.Columns = data_num
	End Sub
	
	
End Class
