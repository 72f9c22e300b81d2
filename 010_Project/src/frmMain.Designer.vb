<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
#Region "Windows フォーム デザイナにより生成されたコード "

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
		Me.PanelTool1 = New System.Windows.Forms.Panel
		Me.ToolBar1 = New System.Windows.Forms.ToolBar
		Me.btnPrint = New System.Windows.Forms.ToolBarButton
		Me.btnPreview = New System.Windows.Forms.ToolBarButton
		Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
		Me.PanelTool2 = New System.Windows.Forms.Panel
		Me.ToolBar2 = New System.Windows.Forms.ToolBar
		Me.btnBefore = New System.Windows.Forms.ToolBarButton
		Me.btnNext = New System.Windows.Forms.ToolBarButton
		Me.btnClose = New System.Windows.Forms.ToolBarButton
		Me.Label1 = New System.Windows.Forms.Label
		Me.cboMode = New System.Windows.Forms.ComboBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.cboTitle = New System.Windows.Forms.ComboBox
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.LabelInfo = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.LabelDatf0 = New System.Windows.Forms.Label
		Me.LabelDatf1 = New System.Windows.Forms.Label
		Me.LabelDatf2 = New System.Windows.Forms.Label
		Me.LabelDatf3 = New System.Windows.Forms.Label
		Me.LabelDatf4 = New System.Windows.Forms.Label
		Me.LabelDatf5 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.LabelMcr = New System.Windows.Forms.Label
		Me.lblResf3 = New System.Windows.Forms.Label
		Me.lblResf5 = New System.Windows.Forms.Label
		Me.lblResf4 = New System.Windows.Forms.Label
		Me.lblResf2 = New System.Windows.Forms.Label
		Me.lblResf1 = New System.Windows.Forms.Label
		Me.LabelT = New System.Windows.Forms.Label
		Me.lblResf0 = New System.Windows.Forms.Label
		Me.btnCalc0 = New System.Windows.Forms.Button
		Me.Label37 = New System.Windows.Forms.Label
		Me.Label38 = New System.Windows.Forms.Label
		Me.lblWarning = New System.Windows.Forms.Label
		Me.PanelData = New System.Windows.Forms.Panel
		Me.Label20 = New System.Windows.Forms.Label
		Me.LabelMat = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label39 = New System.Windows.Forms.Label
		Me.LabelCurData = New System.Windows.Forms.Label
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Panel1Result = New System.Windows.Forms.Panel
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.PanelTool1.SuspendLayout()
		Me.PanelTool2.SuspendLayout()
		Me.PanelData.SuspendLayout()
		Me.Panel1Result.SuspendLayout()
		Me.SuspendLayout()
		'
		'ImageList1
		'
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.Silver
		Me.ImageList1.Images.SetKeyName(0, "")
		Me.ImageList1.Images.SetKeyName(1, "")
		Me.ImageList1.Images.SetKeyName(2, "")
		Me.ImageList1.Images.SetKeyName(3, "")
		Me.ImageList1.Images.SetKeyName(4, "")
		'
		'ImageList2
		'
		Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList2.TransparentColor = System.Drawing.Color.Silver
		Me.ImageList2.Images.SetKeyName(0, "")
		Me.ImageList2.Images.SetKeyName(1, "")
		Me.ImageList2.Images.SetKeyName(2, "")
		Me.ImageList2.Images.SetKeyName(3, "")
		'
		'PanelTool1
		'
		Me.PanelTool1.Controls.Add(Me.ToolBar1)
		Me.PanelTool1.Location = New System.Drawing.Point(4, 4)
		Me.PanelTool1.Name = "PanelTool1"
		Me.PanelTool1.Size = New System.Drawing.Size(60, 28)
		Me.PanelTool1.TabIndex = 4
		'
		'ToolBar1
		'
		Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
		Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnPrint, Me.btnPreview})
		Me.ToolBar1.DropDownArrows = True
		Me.ToolBar1.ImageList = Me.ImgTool
		Me.ToolBar1.Location = New System.Drawing.Point(0, 0)
		Me.ToolBar1.Name = "ToolBar1"
		Me.ToolBar1.ShowToolTips = True
		Me.ToolBar1.Size = New System.Drawing.Size(60, 28)
		Me.ToolBar1.TabIndex = 0
		'
		'btnPrint
		'
		Me.btnPrint.ImageIndex = 0
		Me.btnPrint.Name = "btnPrint"
		Me.btnPrint.ToolTipText = "印刷"
		'
		'btnPreview
		'
		Me.btnPreview.ImageIndex = 1
		Me.btnPreview.Name = "btnPreview"
		Me.btnPreview.ToolTipText = "印刷プレビュー"
		'
		'ImgTool
		'
		Me.ImgTool.ImageStream = CType(resources.GetObject("ImgTool.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImgTool.TransparentColor = System.Drawing.Color.Fuchsia
		Me.ImgTool.Images.SetKeyName(0, "Print1.bmp")
		Me.ImgTool.Images.SetKeyName(1, "Preview2.bmp")
		Me.ImgTool.Images.SetKeyName(2, "Before2.bmp")
		Me.ImgTool.Images.SetKeyName(3, "Next2.bmp")
		Me.ImgTool.Images.SetKeyName(4, "Close1.bmp")
		'
		'PanelTool2
		'
		Me.PanelTool2.Controls.Add(Me.ToolBar2)
		Me.PanelTool2.Location = New System.Drawing.Point(64, 4)
		Me.PanelTool2.Name = "PanelTool2"
		Me.PanelTool2.Size = New System.Drawing.Size(592, 28)
		Me.PanelTool2.TabIndex = 8
		'
		'ToolBar2
		'
		Me.ToolBar2.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
		Me.ToolBar2.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnBefore, Me.btnNext, Me.btnClose})
		Me.ToolBar2.DropDownArrows = True
		Me.ToolBar2.ImageList = Me.ImgTool
		Me.ToolBar2.Location = New System.Drawing.Point(0, 0)
		Me.ToolBar2.Name = "ToolBar2"
		Me.ToolBar2.ShowToolTips = True
		Me.ToolBar2.Size = New System.Drawing.Size(592, 28)
		Me.ToolBar2.TabIndex = 0
		Me.ToolBar2.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
		'
		'btnBefore
		'
		Me.btnBefore.ImageIndex = 2
		Me.btnBefore.Name = "btnBefore"
		Me.btnBefore.Text = "前のデータ"
		'
		'btnNext
		'
		Me.btnNext.ImageIndex = 3
		Me.btnNext.Name = "btnNext"
		Me.btnNext.Text = "次のデータ"
		'
		'btnClose
		'
		Me.btnClose.ImageIndex = 4
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Text = " 閉じる"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(12, 40)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(106, 12)
		Me.Label1.TabIndex = 7
		Me.Label1.Text = "表示する部材の種類"
		'
		'cboMode
		'
		Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboMode.Items.AddRange(New Object() {"出力指定がある全部材", "ＮＧ部材のみ"})
		Me.cboMode.Location = New System.Drawing.Point(128, 36)
		Me.cboMode.Name = "cboMode"
		Me.cboMode.Size = New System.Drawing.Size(144, 20)
		Me.cboMode.TabIndex = 8
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(288, 40)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(90, 12)
		Me.Label2.TabIndex = 9
		Me.Label2.Text = "表示している部材"
		'
		'cboTitle
		'
		Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboTitle.Location = New System.Drawing.Point(384, 36)
		Me.cboTitle.Name = "cboTitle"
		Me.cboTitle.Size = New System.Drawing.Size(144, 20)
		Me.cboTitle.TabIndex = 10
		'
		'Label28
		'
		Me.Label28.AutoSize = True
		Me.Label28.Location = New System.Drawing.Point(8, 8)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(53, 12)
		Me.Label28.TabIndex = 0
		Me.Label28.Text = "断面形状"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(68, 68)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(101, 12)
		Me.Label3.TabIndex = 10
		Me.Label3.Text = "最小断面二次半径"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(68, 28)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(141, 12)
		Me.Label6.TabIndex = 4
		Me.Label6.Text = "引張力に対する有効断面積"
		'
		'Label25
		'
		Me.Label25.AutoSize = True
		Me.Label25.Location = New System.Drawing.Point(8, 92)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(41, 12)
		Me.Label25.TabIndex = 13
		Me.Label25.Text = "座屈長"
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.Location = New System.Drawing.Point(68, 8)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(41, 12)
		Me.Label26.TabIndex = 1
		Me.Label26.Text = "断面積"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.ForeColor = System.Drawing.Color.Purple
		Me.Label8.Location = New System.Drawing.Point(64, 140)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(19, 12)
		Me.Label8.TabIndex = 19
		Me.Label8.Text = "kN"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.ForeColor = System.Drawing.Color.Purple
		Me.Label7.Location = New System.Drawing.Point(216, 28)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(26, 12)
		Me.Label7.TabIndex = 5
		Me.Label7.Text = "cm2"
		'
		'LabelInfo
		'
		Me.LabelInfo.AutoSize = True
		Me.LabelInfo.Location = New System.Drawing.Point(132, 164)
		Me.LabelInfo.Name = "LabelInfo"
		Me.LabelInfo.Size = New System.Drawing.Size(24, 12)
		Me.LabelInfo.TabIndex = 21
		Me.LabelInfo.Text = "Info"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.ForeColor = System.Drawing.Color.Purple
		Me.Label10.Location = New System.Drawing.Point(112, 8)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(26, 12)
		Me.Label10.TabIndex = 2
		Me.Label10.Text = "cm2"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.ForeColor = System.Drawing.Color.Purple
		Me.Label12.Location = New System.Drawing.Point(176, 68)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(20, 12)
		Me.Label12.TabIndex = 11
		Me.Label12.Text = "cm"
		'
		'LabelDatf0
		'
		Me.LabelDatf0.Location = New System.Drawing.Point(144, 8)
		Me.LabelDatf0.Name = "LabelDatf0"
		Me.LabelDatf0.Size = New System.Drawing.Size(60, 16)
		Me.LabelDatf0.TabIndex = 3
		Me.LabelDatf0.Text = "Datf0"
		'
		'LabelDatf1
		'
		Me.LabelDatf1.Location = New System.Drawing.Point(248, 28)
		Me.LabelDatf1.Name = "LabelDatf1"
		Me.LabelDatf1.Size = New System.Drawing.Size(48, 16)
		Me.LabelDatf1.TabIndex = 6
		Me.LabelDatf1.Text = "Datf1"
		'
		'LabelDatf2
		'
		Me.LabelDatf2.Location = New System.Drawing.Point(248, 48)
		Me.LabelDatf2.Name = "LabelDatf2"
		Me.LabelDatf2.Size = New System.Drawing.Size(48, 16)
		Me.LabelDatf2.TabIndex = 9
		Me.LabelDatf2.Text = "Datf2"
		'
		'LabelDatf3
		'
		Me.LabelDatf3.Location = New System.Drawing.Point(200, 68)
		Me.LabelDatf3.Name = "LabelDatf3"
		Me.LabelDatf3.Size = New System.Drawing.Size(48, 16)
		Me.LabelDatf3.TabIndex = 12
		Me.LabelDatf3.Text = "Datf3"
		'
		'LabelDatf4
		'
		Me.LabelDatf4.Location = New System.Drawing.Point(72, 92)
		Me.LabelDatf4.Name = "LabelDatf4"
		Me.LabelDatf4.Size = New System.Drawing.Size(48, 16)
		Me.LabelDatf4.TabIndex = 15
		Me.LabelDatf4.Text = "Datf4"
		'
		'LabelDatf5
		'
		Me.LabelDatf5.Location = New System.Drawing.Point(88, 140)
		Me.LabelDatf5.Name = "LabelDatf5"
		Me.LabelDatf5.Size = New System.Drawing.Size(56, 16)
		Me.LabelDatf5.TabIndex = 21
		Me.LabelDatf5.Text = "Datf5"
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.ForeColor = System.Drawing.Color.Purple
		Me.Label27.Location = New System.Drawing.Point(52, 92)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(14, 12)
		Me.Label27.TabIndex = 14
		Me.Label27.Text = "m"
		'
		'LabelMcr
		'
		Me.LabelMcr.AutoSize = True
		Me.LabelMcr.BackColor = System.Drawing.Color.White
		Me.LabelMcr.ForeColor = System.Drawing.Color.Green
		Me.LabelMcr.Location = New System.Drawing.Point(8, 52)
		Me.LabelMcr.Name = "LabelMcr"
		Me.LabelMcr.Size = New System.Drawing.Size(109, 12)
		Me.LabelMcr.TabIndex = 5
		Me.LabelMcr.Text = "圧縮力に対する検定 "
		'
		'lblResf3
		'
		Me.lblResf3.BackColor = System.Drawing.Color.White
		Me.lblResf3.Location = New System.Drawing.Point(156, 72)
		Me.lblResf3.Name = "lblResf3"
		Me.lblResf3.Size = New System.Drawing.Size(48, 16)
		Me.lblResf3.TabIndex = 9
		Me.lblResf3.Text = "3"
		'
		'lblResf5
		'
		Me.lblResf5.BackColor = System.Drawing.Color.White
		Me.lblResf5.Location = New System.Drawing.Point(136, 96)
		Me.lblResf5.Name = "lblResf5"
		Me.lblResf5.Size = New System.Drawing.Size(44, 16)
		Me.lblResf5.TabIndex = 13
		Me.lblResf5.Text = "5"
		'
		'lblResf4
		'
		Me.lblResf4.BackColor = System.Drawing.Color.White
		Me.lblResf4.Location = New System.Drawing.Point(68, 96)
		Me.lblResf4.Name = "lblResf4"
		Me.lblResf4.Size = New System.Drawing.Size(44, 16)
		Me.lblResf4.TabIndex = 11
		Me.lblResf4.Text = "4"
		'
		'lblResf2
		'
		Me.lblResf2.BackColor = System.Drawing.Color.White
		Me.lblResf2.Location = New System.Drawing.Point(44, 72)
		Me.lblResf2.Name = "lblResf2"
		Me.lblResf2.Size = New System.Drawing.Size(52, 16)
		Me.lblResf2.TabIndex = 7
		Me.lblResf2.Text = "2"
		'
		'lblResf1
		'
		Me.lblResf1.BackColor = System.Drawing.Color.White
		Me.lblResf1.Location = New System.Drawing.Point(156, 28)
		Me.lblResf1.Name = "lblResf1"
		Me.lblResf1.Size = New System.Drawing.Size(48, 16)
		Me.lblResf1.TabIndex = 4
		Me.lblResf1.Text = "1"
		'
		'LabelT
		'
		Me.LabelT.AutoSize = True
		Me.LabelT.BackColor = System.Drawing.Color.White
		Me.LabelT.ForeColor = System.Drawing.Color.Green
		Me.LabelT.Location = New System.Drawing.Point(8, 8)
		Me.LabelT.Name = "LabelT"
		Me.LabelT.Size = New System.Drawing.Size(109, 12)
		Me.LabelT.TabIndex = 0
		Me.LabelT.Text = "引張力に対する検定 "
		'
		'lblResf0
		'
		Me.lblResf0.BackColor = System.Drawing.Color.White
		Me.lblResf0.Location = New System.Drawing.Point(44, 28)
		Me.lblResf0.Name = "lblResf0"
		Me.lblResf0.Size = New System.Drawing.Size(52, 16)
		Me.lblResf0.TabIndex = 2
		Me.lblResf0.Text = "0"
		'
		'btnCalc0
		'
		Me.btnCalc0.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.btnCalc0.Location = New System.Drawing.Point(16, 252)
		Me.btnCalc0.Name = "btnCalc0"
		Me.btnCalc0.Size = New System.Drawing.Size(76, 24)
		Me.btnCalc0.TabIndex = 1
		Me.btnCalc0.Text = "計算"
		'
		'Label37
		'
		Me.Label37.AutoSize = True
		Me.Label37.ForeColor = System.Drawing.Color.Blue
		Me.Label37.Location = New System.Drawing.Point(12, 64)
		Me.Label37.Name = "Label37"
		Me.Label37.Size = New System.Drawing.Size(53, 12)
		Me.Label37.TabIndex = 3
		Me.Label37.Text = "計算結果"
		'
		'Label38
		'
		Me.Label38.AutoSize = True
		Me.Label38.Location = New System.Drawing.Point(72, 64)
		Me.Label38.Name = "Label38"
		Me.Label38.Size = New System.Drawing.Size(39, 12)
		Me.Label38.TabIndex = 4
		Me.Label38.Text = "警告 ："
		'
		'lblWarning
		'
		Me.lblWarning.Location = New System.Drawing.Point(116, 64)
		Me.lblWarning.Name = "lblWarning"
		Me.lblWarning.Size = New System.Drawing.Size(132, 16)
		Me.lblWarning.TabIndex = 5
		Me.lblWarning.Text = "なし"
		'
		'PanelData
		'
		Me.PanelData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.PanelData.Controls.Add(Me.Label20)
		Me.PanelData.Controls.Add(Me.LabelMat)
		Me.PanelData.Controls.Add(Me.Label16)
		Me.PanelData.Controls.Add(Me.Label15)
		Me.PanelData.Controls.Add(Me.Label14)
		Me.PanelData.Controls.Add(Me.Label13)
		Me.PanelData.Controls.Add(Me.LabelDatf1)
		Me.PanelData.Controls.Add(Me.LabelDatf2)
		Me.PanelData.Controls.Add(Me.Label27)
		Me.PanelData.Controls.Add(Me.LabelDatf3)
		Me.PanelData.Controls.Add(Me.Label8)
		Me.PanelData.Controls.Add(Me.Label7)
		Me.PanelData.Controls.Add(Me.LabelInfo)
		Me.PanelData.Controls.Add(Me.Label10)
		Me.PanelData.Controls.Add(Me.Label12)
		Me.PanelData.Controls.Add(Me.LabelDatf0)
		Me.PanelData.Controls.Add(Me.LabelDatf4)
		Me.PanelData.Controls.Add(Me.LabelDatf5)
		Me.PanelData.Controls.Add(Me.Label28)
		Me.PanelData.Controls.Add(Me.Label3)
		Me.PanelData.Controls.Add(Me.Label6)
		Me.PanelData.Controls.Add(Me.Label25)
		Me.PanelData.Controls.Add(Me.Label26)
		Me.PanelData.Location = New System.Drawing.Point(252, 84)
		Me.PanelData.Name = "PanelData"
		Me.PanelData.Size = New System.Drawing.Size(340, 192)
		Me.PanelData.TabIndex = 2
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.ForeColor = System.Drawing.Color.Purple
		Me.Label20.Location = New System.Drawing.Point(216, 48)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(26, 12)
		Me.Label20.TabIndex = 8
		Me.Label20.Text = "cm2"
		'
		'LabelMat
		'
		Me.LabelMat.Location = New System.Drawing.Point(72, 116)
		Me.LabelMat.Name = "LabelMat"
		Me.LabelMat.Size = New System.Drawing.Size(72, 16)
		Me.LabelMat.TabIndex = 17
		Me.LabelMat.Text = "Mat"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Location = New System.Drawing.Point(68, 48)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(141, 12)
		Me.Label16.TabIndex = 7
		Me.Label16.Text = "圧縮力に対する有効断面積"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Location = New System.Drawing.Point(8, 164)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(115, 12)
		Me.Label15.TabIndex = 20
		Me.Label15.Text = "圧縮力に対する検定 ："
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Location = New System.Drawing.Point(8, 140)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(53, 12)
		Me.Label14.TabIndex = 18
		Me.Label14.Text = "短期軸力"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Location = New System.Drawing.Point(8, 116)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(53, 12)
		Me.Label13.TabIndex = 16
		Me.Label13.Text = "使用材料"
		'
		'Label39
		'
		Me.Label39.AutoSize = True
		Me.Label39.ForeColor = System.Drawing.Color.Blue
		Me.Label39.Location = New System.Drawing.Point(256, 64)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(57, 12)
		Me.Label39.TabIndex = 6
		Me.Label39.Text = "基本データ"
		'
		'LabelCurData
		'
		Me.LabelCurData.Location = New System.Drawing.Point(536, 40)
		Me.LabelCurData.Name = "LabelCurData"
		Me.LabelCurData.Size = New System.Drawing.Size(60, 16)
		Me.LabelCurData.TabIndex = 11
		Me.LabelCurData.Text = "-"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.Color.White
		Me.Label9.ForeColor = System.Drawing.Color.Green
		Me.Label9.Location = New System.Drawing.Point(20, 28)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(19, 12)
		Me.Label9.TabIndex = 1
		Me.Label9.Text = "Na"
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.Color.White
		Me.Label19.ForeColor = System.Drawing.Color.Green
		Me.Label19.Location = New System.Drawing.Point(104, 28)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(47, 12)
		Me.Label19.TabIndex = 3
		Me.Label19.Text = "Nd / Na"
		'
		'Panel1Result
		'
		Me.Panel1Result.BackColor = System.Drawing.Color.White
		Me.Panel1Result.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel1Result.Controls.Add(Me.Label18)
		Me.Panel1Result.Controls.Add(Me.Label17)
		Me.Panel1Result.Controls.Add(Me.Label11)
		Me.Panel1Result.Controls.Add(Me.Label5)
		Me.Panel1Result.Controls.Add(Me.Label4)
		Me.Panel1Result.Controls.Add(Me.LabelT)
		Me.Panel1Result.Controls.Add(Me.Label9)
		Me.Panel1Result.Controls.Add(Me.lblResf0)
		Me.Panel1Result.Controls.Add(Me.Label19)
		Me.Panel1Result.Controls.Add(Me.lblResf1)
		Me.Panel1Result.Controls.Add(Me.lblResf2)
		Me.Panel1Result.Controls.Add(Me.LabelMcr)
		Me.Panel1Result.Controls.Add(Me.lblResf3)
		Me.Panel1Result.Controls.Add(Me.lblResf4)
		Me.Panel1Result.Controls.Add(Me.lblResf5)
		Me.Panel1Result.Location = New System.Drawing.Point(8, 84)
		Me.Panel1Result.Name = "Panel1Result"
		Me.Panel1Result.Size = New System.Drawing.Size(236, 156)
		Me.Panel1Result.TabIndex = 0
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.ForeColor = System.Drawing.Color.Green
		Me.Label18.Location = New System.Drawing.Point(184, 96)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(9, 12)
		Me.Label18.TabIndex = 14
		Me.Label18.Text = ")"
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.ForeColor = System.Drawing.Color.Green
		Me.Label17.Location = New System.Drawing.Point(116, 96)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(15, 12)
		Me.Label17.TabIndex = 12
		Me.Label17.Text = "fc"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.ForeColor = System.Drawing.Color.Green
		Me.Label11.Location = New System.Drawing.Point(12, 96)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(49, 12)
		Me.Label11.TabIndex = 10
		Me.Label11.Text = "( 細長比"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.ForeColor = System.Drawing.Color.Green
		Me.Label5.Location = New System.Drawing.Point(104, 72)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(47, 12)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "Nd / Na"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.ForeColor = System.Drawing.Color.Green
		Me.Label4.Location = New System.Drawing.Point(20, 72)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(19, 12)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "Na"
		'
		'frmMain
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.ClientSize = New System.Drawing.Size(602, 288)
		Me.Controls.Add(Me.Panel1Result)
		Me.Controls.Add(Me.LabelCurData)
		Me.Controls.Add(Me.Label39)
		Me.Controls.Add(Me.PanelData)
		Me.Controls.Add(Me.lblWarning)
		Me.Controls.Add(Me.Label38)
		Me.Controls.Add(Me.Label37)
		Me.Controls.Add(Me.cboTitle)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.cboMode)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.PanelTool2)
		Me.Controls.Add(Me.PanelTool1)
		Me.Controls.Add(Me.btnCalc0)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMain"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "ブレースの設計"
		Me.PanelTool1.ResumeLayout(False)
		Me.PanelTool1.PerformLayout()
		Me.PanelTool2.ResumeLayout(False)
		Me.PanelTool2.PerformLayout()
		Me.PanelData.ResumeLayout(False)
		Me.PanelData.PerformLayout()
		Me.Panel1Result.ResumeLayout(False)
		Me.Panel1Result.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PanelTool1 As System.Windows.Forms.Panel
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents btnPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolBarButton
    Friend WithEvents PanelTool2 As System.Windows.Forms.Panel
    Friend WithEvents ToolBar2 As System.Windows.Forms.ToolBar
    Friend WithEvents btnBefore As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf0 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf1 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf2 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf3 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf4 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf5 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LabelMcr As System.Windows.Forms.Label
    Friend WithEvents btnCalc0 As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents PanelData As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents LabelCurData As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents LabelMat As System.Windows.Forms.Label
    Friend WithEvents Panel1Result As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents Label18 As System.Windows.Forms.Label

#End Region
End Class
