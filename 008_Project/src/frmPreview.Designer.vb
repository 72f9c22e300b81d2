Partial Class frmPreview
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナ で生成されたコード "

    'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents ImageList2 As ImageList

    Friend WithEvents PanelTool1 As System.Windows.Forms.Panel
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents btnBefore As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnZoomIn As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnZoomOut As System.Windows.Forms.ToolBarButton
    Friend WithEvents radData1 As System.Windows.Forms.RadioButton
    Friend WithEvents radData2 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelTool2 As System.Windows.Forms.Panel
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    '
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreview))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelTool1 = New System.Windows.Forms.Panel
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.btnPrint = New System.Windows.Forms.ToolBarButton
        Me.btnBefore = New System.Windows.Forms.ToolBarButton
        Me.btnNext = New System.Windows.Forms.ToolBarButton
        Me.btnZoomIn = New System.Windows.Forms.ToolBarButton
        Me.btnZoomOut = New System.Windows.Forms.ToolBarButton
        Me.PanelTool2 = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.radData2 = New System.Windows.Forms.RadioButton
        Me.radData1 = New System.Windows.Forms.RadioButton
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.PanelTool1.SuspendLayout()
        Me.PanelTool2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList1.Images.SetKeyName(0, "Print1.bmp")
        Me.ImageList1.Images.SetKeyName(1, "Before3.bmp")
        Me.ImageList1.Images.SetKeyName(2, "Next3.bmp")
        Me.ImageList1.Images.SetKeyName(3, "ZoomIn1.bmp")
        Me.ImageList1.Images.SetKeyName(4, "ZoomOut1.bmp")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList2.Images.SetKeyName(0, "1Page1.bmp")
        Me.ImageList2.Images.SetKeyName(1, "2Page1.bmp")
        '
        'PanelTool1
        '
        Me.PanelTool1.Controls.Add(Me.ToolBar1)
        Me.PanelTool1.Location = New System.Drawing.Point(0, 0)
        Me.PanelTool1.Name = "PanelTool1"
        Me.PanelTool1.Size = New System.Drawing.Size(132, 32)
        Me.PanelTool1.TabIndex = 4
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnPrint, Me.btnBefore, Me.btnNext, Me.btnZoomIn, Me.btnZoomOut})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(132, 28)
        Me.ToolBar1.TabIndex = 0
        '
        'btnPrint
        '
        Me.btnPrint.ImageIndex = 0
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ToolTipText = "印刷"
        '
        'btnBefore
        '
        Me.btnBefore.ImageIndex = 1
        Me.btnBefore.Name = "btnBefore"
        Me.btnBefore.ToolTipText = "前のページを表示"
        '
        'btnNext
        '
        Me.btnNext.ImageIndex = 2
        Me.btnNext.Name = "btnNext"
        Me.btnNext.ToolTipText = "次のページを表示"
        '
        'btnZoomIn
        '
        Me.btnZoomIn.ImageIndex = 3
        Me.btnZoomIn.Name = "btnZoomIn"
        Me.btnZoomIn.ToolTipText = "拡大表示"
        '
        'btnZoomOut
        '
        Me.btnZoomOut.ImageIndex = 4
        Me.btnZoomOut.Name = "btnZoomOut"
        Me.btnZoomOut.ToolTipText = "縮小表示"
        '
        'PanelTool2
        '
        Me.PanelTool2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTool2.Controls.Add(Me.btnClose)
        Me.PanelTool2.Controls.Add(Me.radData2)
        Me.PanelTool2.Controls.Add(Me.radData1)
        Me.PanelTool2.Location = New System.Drawing.Point(132, 0)
        Me.PanelTool2.Name = "PanelTool2"
        Me.PanelTool2.Size = New System.Drawing.Size(456, 32)
        Me.PanelTool2.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Location = New System.Drawing.Point(232, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 24)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "閉じる"
        '
        'radData2
        '
        Me.radData2.Appearance = System.Windows.Forms.Appearance.Button
        Me.radData2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.radData2.ImageIndex = 1
        Me.radData2.ImageList = Me.ImageList2
        Me.radData2.Location = New System.Drawing.Point(116, 4)
        Me.radData2.Name = "radData2"
        Me.radData2.Size = New System.Drawing.Size(96, 24)
        Me.radData2.TabIndex = 1
        Me.radData2.Tag = "2"
        Me.radData2.Text = "2ページ表示"
        Me.radData2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'radData1
        '
        Me.radData1.Appearance = System.Windows.Forms.Appearance.Button
        Me.radData1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.radData1.ImageIndex = 0
        Me.radData1.ImageList = Me.ImageList2
        Me.radData1.Location = New System.Drawing.Point(12, 4)
        Me.radData1.Name = "radData1"
        Me.radData1.Size = New System.Drawing.Size(96, 24)
        Me.radData1.TabIndex = 0
        Me.radData1.Tag = "1"
        Me.radData1.Text = "1ページ表示"
        Me.radData1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 32)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(588, 416)
        Me.PrintPreviewControl1.TabIndex = 6
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 450)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(588, 20)
        Me.StatusBar1.TabIndex = 7
        Me.StatusBar1.Text = "Page : 1"
        '
        'frmPreview
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(588, 470)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.PanelTool2)
        Me.Controls.Add(Me.PanelTool1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmPreview"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "印刷プレビュー"
        Me.PanelTool1.ResumeLayout(False)
        Me.PanelTool1.PerformLayout()
        Me.PanelTool2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
