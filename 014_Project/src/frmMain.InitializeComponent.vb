Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナ で生成されたコード "

    '開発時に必要です。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelTool1 = New System.Windows.Forms.Panel()
        Me.ToolBar1 = New System.Windows.Forms.ToolBar()
        Me.btnPrint = New System.Windows.Forms.ToolBarButton()
        Me.btnPreview = New System.Windows.Forms.ToolBarButton()
        Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelTool2 = New System.Windows.Forms.Panel()
        Me.ToolBar2 = New System.Windows.Forms.ToolBar()
        Me.btnBefore = New System.Windows.Forms.ToolBarButton()
        Me.btnNext = New System.Windows.Forms.ToolBarButton()
        Me.btnClose = New System.Windows.Forms.ToolBarButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboMode = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboTitle = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblDatfML = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblDatfQL = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDatPos = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblDatSpan = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelTanbu2 = New System.Windows.Forms.Label()
        Me.LabelTanbu1 = New System.Windows.Forms.Label()
        Me.LabelDatf0 = New System.Windows.Forms.Label()
        Me.LabelDatf1 = New System.Windows.Forms.Label()
        Me.LabelDatf2 = New System.Windows.Forms.Label()
        Me.LabelDatf3 = New System.Windows.Forms.Label()
        Me.LabelDatf4 = New System.Windows.Forms.Label()
        Me.LabelDatf5 = New System.Windows.Forms.Label()
        Me.LabelDatf6 = New System.Windows.Forms.Label()
        Me.LabelDatf7 = New System.Windows.Forms.Label()
        Me.LabelDatf8 = New System.Windows.Forms.Label()
        Me.LabelDatf9 = New System.Windows.Forms.Label()
        Me.LabelDatf10 = New System.Windows.Forms.Label()
        Me.LabelDatf11 = New System.Windows.Forms.Label()
        Me.LabelDatf12 = New System.Windows.Forms.Label()
        Me.LabelDatf13 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.LabelMode = New System.Windows.Forms.Label()
        Me.PanelResult1 = New System.Windows.Forms.Panel()
        Me.lblResf43 = New System.Windows.Forms.Label()
        Me.lblResf44 = New System.Windows.Forms.Label()
        Me.lblResf42 = New System.Windows.Forms.Label()
        Me.lblResf41 = New System.Windows.Forms.Label()
        Me.lblResf40 = New System.Windows.Forms.Label()
        Me.lblResf45 = New System.Windows.Forms.Label()
        Me.lblResf46 = New System.Windows.Forms.Label()
        Me.lblResf47 = New System.Windows.Forms.Label()
        Me.LabelFY2 = New System.Windows.Forms.Label()
        Me.LabelFY1 = New System.Windows.Forms.Label()
        Me.LabelFX2 = New System.Windows.Forms.Label()
        Me.LabelFX1 = New System.Windows.Forms.Label()
        Me.LabelQY2 = New System.Windows.Forms.Label()
        Me.lblResf36 = New System.Windows.Forms.Label()
        Me.lblResf37 = New System.Windows.Forms.Label()
        Me.lblResf32 = New System.Windows.Forms.Label()
        Me.lblResf29 = New System.Windows.Forms.Label()
        Me.lblResf23 = New System.Windows.Forms.Label()
        Me.LabelQY1 = New System.Windows.Forms.Label()
        Me.LabelQX2 = New System.Windows.Forms.Label()
        Me.LabelQX1 = New System.Windows.Forms.Label()
        Me.LabelKenteiQ = New System.Windows.Forms.Label()
        Me.lblResf24 = New System.Windows.Forms.Label()
        Me.lblResf22 = New System.Windows.Forms.Label()
        Me.lblResf21 = New System.Windows.Forms.Label()
        Me.lblResf20 = New System.Windows.Forms.Label()
        Me.lblResf25 = New System.Windows.Forms.Label()
        Me.lblResf26 = New System.Windows.Forms.Label()
        Me.lblResf28 = New System.Windows.Forms.Label()
        Me.lblResf27 = New System.Windows.Forms.Label()
        Me.lblResf31 = New System.Windows.Forms.Label()
        Me.lblResf30 = New System.Windows.Forms.Label()
        Me.lblResf33 = New System.Windows.Forms.Label()
        Me.lblResf34 = New System.Windows.Forms.Label()
        Me.lblResf35 = New System.Windows.Forms.Label()
        Me.lblResf38 = New System.Windows.Forms.Label()
        Me.lblResf39 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.LabelFb = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.LabelMY2 = New System.Windows.Forms.Label()
        Me.lblResf16 = New System.Windows.Forms.Label()
        Me.lblResf17 = New System.Windows.Forms.Label()
        Me.lblResf12 = New System.Windows.Forms.Label()
        Me.lblResf9 = New System.Windows.Forms.Label()
        Me.lblResf3 = New System.Windows.Forms.Label()
        Me.LabelMY1 = New System.Windows.Forms.Label()
        Me.LabelMX2 = New System.Windows.Forms.Label()
        Me.LabelMX1 = New System.Windows.Forms.Label()
        Me.LabelKenteiM = New System.Windows.Forms.Label()
        Me.lblPos1 = New System.Windows.Forms.Label()
        Me.LabelPos2 = New System.Windows.Forms.Label()
        Me.lblPos0 = New System.Windows.Forms.Label()
        Me.lblResf4 = New System.Windows.Forms.Label()
        Me.lblResf2 = New System.Windows.Forms.Label()
        Me.lblResf1 = New System.Windows.Forms.Label()
        Me.lblResf0 = New System.Windows.Forms.Label()
        Me.lblResf5 = New System.Windows.Forms.Label()
        Me.lblResf6 = New System.Windows.Forms.Label()
        Me.lblResf8 = New System.Windows.Forms.Label()
        Me.lblResf7 = New System.Windows.Forms.Label()
        Me.lblResf11 = New System.Windows.Forms.Label()
        Me.lblResf10 = New System.Windows.Forms.Label()
        Me.lblResf13 = New System.Windows.Forms.Label()
        Me.lblResf14 = New System.Windows.Forms.Label()
        Me.lblResf15 = New System.Windows.Forms.Label()
        Me.lblResf18 = New System.Windows.Forms.Label()
        Me.lblResf19 = New System.Windows.Forms.Label()
        Me.btnCalc0 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.PanelData = New System.Windows.Forms.Panel()
        Me.LabelY2 = New System.Windows.Forms.Label()
        Me.lblDatfQY2 = New System.Windows.Forms.Label()
        Me.lblDatfMY2 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LabelDatf27 = New System.Windows.Forms.Label()
        Me.LabelDatf29 = New System.Windows.Forms.Label()
        Me.LabelDatf30 = New System.Windows.Forms.Label()
        Me.LabelDatf28 = New System.Windows.Forms.Label()
        Me.LabelDatf24 = New System.Windows.Forms.Label()
        Me.LabelDatf25 = New System.Windows.Forms.Label()
        Me.LabelDatf26 = New System.Windows.Forms.Label()
        Me.LabelX2 = New System.Windows.Forms.Label()
        Me.lblDatfQX2 = New System.Windows.Forms.Label()
        Me.lblDatfMX2 = New System.Windows.Forms.Label()
        Me.LabelX1 = New System.Windows.Forms.Label()
        Me.lblDatfQX1 = New System.Windows.Forms.Label()
        Me.lblDatfMX1 = New System.Windows.Forms.Label()
        Me.LabelDatf23 = New System.Windows.Forms.Label()
        Me.LabelDatf22 = New System.Windows.Forms.Label()
        Me.LabelDatf21 = New System.Windows.Forms.Label()
        Me.LabelDatf17 = New System.Windows.Forms.Label()
        Me.LabelDatf19 = New System.Windows.Forms.Label()
        Me.LabelDatf20 = New System.Windows.Forms.Label()
        Me.LabelDatf18 = New System.Windows.Forms.Label()
        Me.LabelDatf14 = New System.Windows.Forms.Label()
        Me.LabelDatf15 = New System.Windows.Forms.Label()
        Me.LabelDatf16 = New System.Windows.Forms.Label()
        Me.LabelL = New System.Windows.Forms.Label()
        Me.LabelMat2 = New System.Windows.Forms.Label()
        Me.LabelMat1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelShape2 = New System.Windows.Forms.Label()
        Me.LabelShape1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblDatfMY1 = New System.Windows.Forms.Label()
        Me.lblDatfQY1 = New System.Windows.Forms.Label()
        Me.LabelY1 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LabelCurData = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.btnSection = New System.Windows.Forms.Button()
        Me.PanelTool1.SuspendLayout()
        Me.PanelTool2.SuspendLayout()
        Me.PanelResult1.SuspendLayout()
        Me.PanelData.SuspendLayout()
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
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "表示する部材の種類"
        '
        'cboMode
        '
        Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMode.Items.AddRange(New Object() {"出力指定がある全部材", "ＮＧ部材のみ"})
        Me.cboMode.Location = New System.Drawing.Point(128, 36)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(144, 20)
        Me.cboMode.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(288, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "表示している部材"
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.Location = New System.Drawing.Point(384, 36)
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(144, 20)
        Me.cboTitle.TabIndex = 13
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
        Me.Label3.Location = New System.Drawing.Point(68, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "左端"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(68, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "中央"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(160, 96)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "右端"
        '
        'lblDatfML
        '
        Me.lblDatfML.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfML.Location = New System.Drawing.Point(48, 192)
        Me.lblDatfML.Name = "lblDatfML"
        Me.lblDatfML.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfML.TabIndex = 31
        Me.lblDatfML.Text = "M"
        Me.lblDatfML.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(68, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "端部"
        '
        'lblDatfQL
        '
        Me.lblDatfQL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQL.Location = New System.Drawing.Point(48, 208)
        Me.lblDatfQL.Name = "lblDatfQL"
        Me.lblDatfQL.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfQL.TabIndex = 35
        Me.lblDatfQL.Text = "Q"
        Me.lblDatfQL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(168, 152)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "kN"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(128, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 12)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "kN･m"
        '
        'lblDatPos
        '
        Me.lblDatPos.AutoSize = True
        Me.lblDatPos.Location = New System.Drawing.Point(8, 96)
        Me.lblDatPos.Name = "lblDatPos"
        Me.lblDatPos.Size = New System.Drawing.Size(41, 12)
        Me.lblDatPos.TabIndex = 10
        Me.lblDatPos.Text = "継手長"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(48, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "m"
        '
        'lblDatSpan
        '
        Me.lblDatSpan.AutoSize = True
        Me.lblDatSpan.Location = New System.Drawing.Point(8, 76)
        Me.lblDatSpan.Name = "lblDatSpan"
        Me.lblDatSpan.Size = New System.Drawing.Size(41, 12)
        Me.lblDatSpan.TabIndex = 7
        Me.lblDatSpan.Text = "部材長"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Location = New System.Drawing.Point(48, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 12)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "m"
        '
        'LabelTanbu2
        '
        Me.LabelTanbu2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTanbu2.Location = New System.Drawing.Point(200, 172)
        Me.LabelTanbu2.Name = "LabelTanbu2"
        Me.LabelTanbu2.Size = New System.Drawing.Size(60, 16)
        Me.LabelTanbu2.TabIndex = 29
        Me.LabelTanbu2.Text = "Tanbu2"
        Me.LabelTanbu2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelTanbu1
        '
        Me.LabelTanbu1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTanbu1.Location = New System.Drawing.Point(72, 172)
        Me.LabelTanbu1.Name = "LabelTanbu1"
        Me.LabelTanbu1.Size = New System.Drawing.Size(60, 16)
        Me.LabelTanbu1.TabIndex = 27
        Me.LabelTanbu1.Text = "Tanbu1"
        Me.LabelTanbu1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelDatf0
        '
        Me.LabelDatf0.Location = New System.Drawing.Point(68, 76)
        Me.LabelDatf0.Name = "LabelDatf0"
        Me.LabelDatf0.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf0.TabIndex = 9
        Me.LabelDatf0.Text = "Datf0"
        '
        'LabelDatf1
        '
        Me.LabelDatf1.Location = New System.Drawing.Point(104, 96)
        Me.LabelDatf1.Name = "LabelDatf1"
        Me.LabelDatf1.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf1.TabIndex = 13
        Me.LabelDatf1.Text = "Datf1"
        '
        'LabelDatf2
        '
        Me.LabelDatf2.Location = New System.Drawing.Point(196, 96)
        Me.LabelDatf2.Name = "LabelDatf2"
        Me.LabelDatf2.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf2.TabIndex = 15
        Me.LabelDatf2.Text = "Datf2"
        '
        'LabelDatf3
        '
        Me.LabelDatf3.Location = New System.Drawing.Point(104, 116)
        Me.LabelDatf3.Name = "LabelDatf3"
        Me.LabelDatf3.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf3.TabIndex = 19
        Me.LabelDatf3.Text = "Datf3"
        '
        'LabelDatf4
        '
        Me.LabelDatf4.Location = New System.Drawing.Point(104, 132)
        Me.LabelDatf4.Name = "LabelDatf4"
        Me.LabelDatf4.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf4.TabIndex = 23
        Me.LabelDatf4.Text = "Datf4"
        '
        'LabelDatf5
        '
        Me.LabelDatf5.Location = New System.Drawing.Point(196, 116)
        Me.LabelDatf5.Name = "LabelDatf5"
        Me.LabelDatf5.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf5.TabIndex = 21
        Me.LabelDatf5.Text = "Datf5"
        '
        'LabelDatf6
        '
        Me.LabelDatf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf6.Location = New System.Drawing.Point(72, 192)
        Me.LabelDatf6.Name = "LabelDatf6"
        Me.LabelDatf6.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf6.TabIndex = 32
        Me.LabelDatf6.Text = "Datf6"
        Me.LabelDatf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf7
        '
        Me.LabelDatf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf7.Location = New System.Drawing.Point(136, 192)
        Me.LabelDatf7.Name = "LabelDatf7"
        Me.LabelDatf7.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf7.TabIndex = 33
        Me.LabelDatf7.Text = "Datf7"
        Me.LabelDatf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf8
        '
        Me.LabelDatf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf8.Location = New System.Drawing.Point(200, 192)
        Me.LabelDatf8.Name = "LabelDatf8"
        Me.LabelDatf8.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf8.TabIndex = 34
        Me.LabelDatf8.Text = "Datf8"
        Me.LabelDatf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf9
        '
        Me.LabelDatf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf9.Location = New System.Drawing.Point(72, 208)
        Me.LabelDatf9.Name = "LabelDatf9"
        Me.LabelDatf9.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf9.TabIndex = 36
        Me.LabelDatf9.Text = "Datf9"
        Me.LabelDatf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf10
        '
        Me.LabelDatf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf10.Location = New System.Drawing.Point(200, 208)
        Me.LabelDatf10.Name = "LabelDatf10"
        Me.LabelDatf10.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf10.TabIndex = 38
        Me.LabelDatf10.Text = "Datf10"
        Me.LabelDatf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf11
        '
        Me.LabelDatf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf11.Location = New System.Drawing.Point(72, 228)
        Me.LabelDatf11.Name = "LabelDatf11"
        Me.LabelDatf11.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf11.TabIndex = 41
        Me.LabelDatf11.Text = "Datf11"
        Me.LabelDatf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf12
        '
        Me.LabelDatf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf12.Location = New System.Drawing.Point(136, 228)
        Me.LabelDatf12.Name = "LabelDatf12"
        Me.LabelDatf12.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf12.TabIndex = 42
        Me.LabelDatf12.Text = "Datf12"
        Me.LabelDatf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf13
        '
        Me.LabelDatf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf13.Location = New System.Drawing.Point(200, 228)
        Me.LabelDatf13.Name = "LabelDatf13"
        Me.LabelDatf13.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf13.TabIndex = 43
        Me.LabelDatf13.Text = "Datf13"
        Me.LabelDatf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Purple
        Me.Label27.Location = New System.Drawing.Point(28, 116)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 12)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "m"
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Location = New System.Drawing.Point(136, 172)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 16)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "中央"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Location = New System.Drawing.Point(136, 244)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 16)
        Me.Label33.TabIndex = 46
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Location = New System.Drawing.Point(136, 208)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 16)
        Me.Label34.TabIndex = 37
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(428, 64)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(61, 12)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "梁の種別 ："
        '
        'LabelMode
        '
        Me.LabelMode.Location = New System.Drawing.Point(496, 64)
        Me.LabelMode.Name = "LabelMode"
        Me.LabelMode.Size = New System.Drawing.Size(80, 16)
        Me.LabelMode.TabIndex = 9
        Me.LabelMode.Text = "一般"
        '
        'PanelResult1
        '
        Me.PanelResult1.BackColor = System.Drawing.SystemColors.Control
        Me.PanelResult1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelResult1.Controls.Add(Me.lblResf43)
        Me.PanelResult1.Controls.Add(Me.lblResf44)
        Me.PanelResult1.Controls.Add(Me.lblResf42)
        Me.PanelResult1.Controls.Add(Me.lblResf41)
        Me.PanelResult1.Controls.Add(Me.lblResf40)
        Me.PanelResult1.Controls.Add(Me.lblResf45)
        Me.PanelResult1.Controls.Add(Me.lblResf46)
        Me.PanelResult1.Controls.Add(Me.lblResf47)
        Me.PanelResult1.Controls.Add(Me.LabelFY2)
        Me.PanelResult1.Controls.Add(Me.LabelFY1)
        Me.PanelResult1.Controls.Add(Me.LabelFX2)
        Me.PanelResult1.Controls.Add(Me.LabelFX1)
        Me.PanelResult1.Controls.Add(Me.LabelQY2)
        Me.PanelResult1.Controls.Add(Me.lblResf36)
        Me.PanelResult1.Controls.Add(Me.lblResf37)
        Me.PanelResult1.Controls.Add(Me.lblResf32)
        Me.PanelResult1.Controls.Add(Me.lblResf29)
        Me.PanelResult1.Controls.Add(Me.lblResf23)
        Me.PanelResult1.Controls.Add(Me.LabelQY1)
        Me.PanelResult1.Controls.Add(Me.LabelQX2)
        Me.PanelResult1.Controls.Add(Me.LabelQX1)
        Me.PanelResult1.Controls.Add(Me.LabelKenteiQ)
        Me.PanelResult1.Controls.Add(Me.lblResf24)
        Me.PanelResult1.Controls.Add(Me.lblResf22)
        Me.PanelResult1.Controls.Add(Me.lblResf21)
        Me.PanelResult1.Controls.Add(Me.lblResf20)
        Me.PanelResult1.Controls.Add(Me.lblResf25)
        Me.PanelResult1.Controls.Add(Me.lblResf26)
        Me.PanelResult1.Controls.Add(Me.lblResf28)
        Me.PanelResult1.Controls.Add(Me.lblResf27)
        Me.PanelResult1.Controls.Add(Me.lblResf31)
        Me.PanelResult1.Controls.Add(Me.lblResf30)
        Me.PanelResult1.Controls.Add(Me.lblResf33)
        Me.PanelResult1.Controls.Add(Me.lblResf34)
        Me.PanelResult1.Controls.Add(Me.lblResf35)
        Me.PanelResult1.Controls.Add(Me.lblResf38)
        Me.PanelResult1.Controls.Add(Me.lblResf39)
        Me.PanelResult1.Controls.Add(Me.Label5)
        Me.PanelResult1.Controls.Add(Me.Label4)
        Me.PanelResult1.Controls.Add(Me.Label45)
        Me.PanelResult1.Controls.Add(Me.Label43)
        Me.PanelResult1.Controls.Add(Me.Label42)
        Me.PanelResult1.Controls.Add(Me.Label40)
        Me.PanelResult1.Controls.Add(Me.LabelFb)
        Me.PanelResult1.Controls.Add(Me.Label52)
        Me.PanelResult1.Controls.Add(Me.LabelMY2)
        Me.PanelResult1.Controls.Add(Me.lblResf16)
        Me.PanelResult1.Controls.Add(Me.lblResf17)
        Me.PanelResult1.Controls.Add(Me.lblResf12)
        Me.PanelResult1.Controls.Add(Me.lblResf9)
        Me.PanelResult1.Controls.Add(Me.lblResf3)
        Me.PanelResult1.Controls.Add(Me.LabelMY1)
        Me.PanelResult1.Controls.Add(Me.LabelMX2)
        Me.PanelResult1.Controls.Add(Me.LabelMX1)
        Me.PanelResult1.Controls.Add(Me.LabelKenteiM)
        Me.PanelResult1.Controls.Add(Me.lblPos1)
        Me.PanelResult1.Controls.Add(Me.LabelPos2)
        Me.PanelResult1.Controls.Add(Me.lblPos0)
        Me.PanelResult1.Controls.Add(Me.lblResf4)
        Me.PanelResult1.Controls.Add(Me.lblResf2)
        Me.PanelResult1.Controls.Add(Me.lblResf1)
        Me.PanelResult1.Controls.Add(Me.lblResf0)
        Me.PanelResult1.Controls.Add(Me.lblResf5)
        Me.PanelResult1.Controls.Add(Me.lblResf6)
        Me.PanelResult1.Controls.Add(Me.lblResf8)
        Me.PanelResult1.Controls.Add(Me.lblResf7)
        Me.PanelResult1.Controls.Add(Me.lblResf11)
        Me.PanelResult1.Controls.Add(Me.lblResf10)
        Me.PanelResult1.Controls.Add(Me.lblResf13)
        Me.PanelResult1.Controls.Add(Me.lblResf14)
        Me.PanelResult1.Controls.Add(Me.lblResf15)
        Me.PanelResult1.Controls.Add(Me.lblResf18)
        Me.PanelResult1.Controls.Add(Me.lblResf19)
        Me.PanelResult1.Location = New System.Drawing.Point(8, 84)
        Me.PanelResult1.Name = "PanelResult1"
        Me.PanelResult1.Size = New System.Drawing.Size(340, 336)
        Me.PanelResult1.TabIndex = 0
        '
        'lblResf43
        '
        Me.lblResf43.BackColor = System.Drawing.Color.White
        Me.lblResf43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf43.Location = New System.Drawing.Point(184, 232)
        Me.lblResf43.Name = "lblResf43"
        Me.lblResf43.Size = New System.Drawing.Size(44, 16)
        Me.lblResf43.TabIndex = 67
        Me.lblResf43.Text = "43"
        Me.lblResf43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf44
        '
        Me.lblResf44.BackColor = System.Drawing.Color.White
        Me.lblResf44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf44.Location = New System.Drawing.Point(232, 232)
        Me.lblResf44.Name = "lblResf44"
        Me.lblResf44.Size = New System.Drawing.Size(92, 16)
        Me.lblResf44.TabIndex = 68
        Me.lblResf44.Text = "44"
        Me.lblResf44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf42
        '
        Me.lblResf42.BackColor = System.Drawing.Color.White
        Me.lblResf42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf42.Location = New System.Drawing.Point(88, 232)
        Me.lblResf42.Name = "lblResf42"
        Me.lblResf42.Size = New System.Drawing.Size(92, 16)
        Me.lblResf42.TabIndex = 66
        Me.lblResf42.Text = "42"
        Me.lblResf42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf41
        '
        Me.lblResf41.BackColor = System.Drawing.Color.White
        Me.lblResf41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf41.Location = New System.Drawing.Point(232, 212)
        Me.lblResf41.Name = "lblResf41"
        Me.lblResf41.Size = New System.Drawing.Size(92, 16)
        Me.lblResf41.TabIndex = 64
        Me.lblResf41.Text = "41"
        Me.lblResf41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf40
        '
        Me.lblResf40.BackColor = System.Drawing.Color.White
        Me.lblResf40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf40.Location = New System.Drawing.Point(184, 212)
        Me.lblResf40.Name = "lblResf40"
        Me.lblResf40.Size = New System.Drawing.Size(44, 16)
        Me.lblResf40.TabIndex = 63
        Me.lblResf40.Text = "40"
        Me.lblResf40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf45
        '
        Me.lblResf45.BackColor = System.Drawing.Color.White
        Me.lblResf45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf45.Location = New System.Drawing.Point(88, 252)
        Me.lblResf45.Name = "lblResf45"
        Me.lblResf45.Size = New System.Drawing.Size(92, 16)
        Me.lblResf45.TabIndex = 70
        Me.lblResf45.Text = "45"
        Me.lblResf45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf46
        '
        Me.lblResf46.BackColor = System.Drawing.Color.White
        Me.lblResf46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf46.Location = New System.Drawing.Point(184, 252)
        Me.lblResf46.Name = "lblResf46"
        Me.lblResf46.Size = New System.Drawing.Size(44, 16)
        Me.lblResf46.TabIndex = 71
        Me.lblResf46.Text = "46"
        Me.lblResf46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf47
        '
        Me.lblResf47.BackColor = System.Drawing.Color.White
        Me.lblResf47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf47.Location = New System.Drawing.Point(232, 252)
        Me.lblResf47.Name = "lblResf47"
        Me.lblResf47.Size = New System.Drawing.Size(92, 16)
        Me.lblResf47.TabIndex = 72
        Me.lblResf47.Text = "47"
        Me.lblResf47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelFY2
        '
        Me.LabelFY2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFY2.ForeColor = System.Drawing.Color.Green
        Me.LabelFY2.Location = New System.Drawing.Point(56, 252)
        Me.LabelFY2.Name = "LabelFY2"
        Me.LabelFY2.Size = New System.Drawing.Size(28, 16)
        Me.LabelFY2.TabIndex = 69
        Me.LabelFY2.Text = "Y -"
        Me.LabelFY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelFY1
        '
        Me.LabelFY1.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFY1.ForeColor = System.Drawing.Color.Green
        Me.LabelFY1.Location = New System.Drawing.Point(56, 232)
        Me.LabelFY1.Name = "LabelFY1"
        Me.LabelFY1.Size = New System.Drawing.Size(28, 16)
        Me.LabelFY1.TabIndex = 65
        Me.LabelFY1.Text = "Y +"
        Me.LabelFY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelFX2
        '
        Me.LabelFX2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFX2.ForeColor = System.Drawing.Color.Green
        Me.LabelFX2.Location = New System.Drawing.Point(56, 212)
        Me.LabelFX2.Name = "LabelFX2"
        Me.LabelFX2.Size = New System.Drawing.Size(28, 16)
        Me.LabelFX2.TabIndex = 61
        Me.LabelFX2.Text = "X -"
        Me.LabelFX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelFX1
        '
        Me.LabelFX1.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFX1.ForeColor = System.Drawing.Color.Green
        Me.LabelFX1.Location = New System.Drawing.Point(56, 192)
        Me.LabelFX1.Name = "LabelFX1"
        Me.LabelFX1.Size = New System.Drawing.Size(28, 16)
        Me.LabelFX1.TabIndex = 57
        Me.LabelFX1.Text = "X +"
        Me.LabelFX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQY2
        '
        Me.LabelQY2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQY2.ForeColor = System.Drawing.Color.Green
        Me.LabelQY2.Location = New System.Drawing.Point(56, 168)
        Me.LabelQY2.Name = "LabelQY2"
        Me.LabelQY2.Size = New System.Drawing.Size(28, 16)
        Me.LabelQY2.TabIndex = 50
        Me.LabelQY2.Text = "Y -"
        Me.LabelQY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf36
        '
        Me.lblResf36.BackColor = System.Drawing.Color.White
        Me.lblResf36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf36.Location = New System.Drawing.Point(88, 192)
        Me.lblResf36.Name = "lblResf36"
        Me.lblResf36.Size = New System.Drawing.Size(92, 16)
        Me.lblResf36.TabIndex = 58
        Me.lblResf36.Text = "36"
        Me.lblResf36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf37
        '
        Me.lblResf37.BackColor = System.Drawing.Color.White
        Me.lblResf37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf37.Location = New System.Drawing.Point(184, 192)
        Me.lblResf37.Name = "lblResf37"
        Me.lblResf37.Size = New System.Drawing.Size(44, 16)
        Me.lblResf37.TabIndex = 59
        Me.lblResf37.Text = "37"
        Me.lblResf37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf32
        '
        Me.lblResf32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf32.Location = New System.Drawing.Point(88, 168)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(44, 16)
        Me.lblResf32.TabIndex = 51
        Me.lblResf32.Text = "32"
        Me.lblResf32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf29
        '
        Me.lblResf29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf29.Location = New System.Drawing.Point(136, 148)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(44, 16)
        Me.lblResf29.TabIndex = 46
        Me.lblResf29.Text = "29"
        Me.lblResf29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf23.Location = New System.Drawing.Point(280, 108)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(44, 16)
        Me.lblResf23.TabIndex = 37
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQY1
        '
        Me.LabelQY1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQY1.ForeColor = System.Drawing.Color.Green
        Me.LabelQY1.Location = New System.Drawing.Point(56, 148)
        Me.LabelQY1.Name = "LabelQY1"
        Me.LabelQY1.Size = New System.Drawing.Size(28, 16)
        Me.LabelQY1.TabIndex = 44
        Me.LabelQY1.Text = "Y +"
        Me.LabelQY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQX2
        '
        Me.LabelQX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQX2.ForeColor = System.Drawing.Color.Green
        Me.LabelQX2.Location = New System.Drawing.Point(56, 128)
        Me.LabelQX2.Name = "LabelQX2"
        Me.LabelQX2.Size = New System.Drawing.Size(28, 16)
        Me.LabelQX2.TabIndex = 38
        Me.LabelQX2.Text = "X -"
        Me.LabelQX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQX1
        '
        Me.LabelQX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQX1.ForeColor = System.Drawing.Color.Green
        Me.LabelQX1.Location = New System.Drawing.Point(56, 108)
        Me.LabelQX1.Name = "LabelQX1"
        Me.LabelQX1.Size = New System.Drawing.Size(28, 16)
        Me.LabelQX1.TabIndex = 32
        Me.LabelQX1.Text = "X +"
        Me.LabelQX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelKenteiQ
        '
        Me.LabelKenteiQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelKenteiQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelKenteiQ.ForeColor = System.Drawing.Color.Green
        Me.LabelKenteiQ.Location = New System.Drawing.Point(4, 108)
        Me.LabelKenteiQ.Name = "LabelKenteiQ"
        Me.LabelKenteiQ.Size = New System.Drawing.Size(48, 76)
        Me.LabelKenteiQ.TabIndex = 31
        Me.LabelKenteiQ.Text = "せん断"
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf24.Location = New System.Drawing.Point(88, 128)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(44, 16)
        Me.lblResf24.TabIndex = 39
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf22.Location = New System.Drawing.Point(232, 108)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(44, 16)
        Me.lblResf22.TabIndex = 36
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf21.Location = New System.Drawing.Point(136, 108)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(44, 16)
        Me.lblResf21.TabIndex = 34
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf20.Location = New System.Drawing.Point(88, 108)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(44, 16)
        Me.lblResf20.TabIndex = 33
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf25.Location = New System.Drawing.Point(136, 128)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(44, 16)
        Me.lblResf25.TabIndex = 40
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf26.Location = New System.Drawing.Point(232, 128)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(44, 16)
        Me.lblResf26.TabIndex = 42
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf28.Location = New System.Drawing.Point(88, 148)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(44, 16)
        Me.lblResf28.TabIndex = 45
        Me.lblResf28.Text = "28"
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf27.Location = New System.Drawing.Point(280, 128)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(44, 16)
        Me.lblResf27.TabIndex = 43
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf31
        '
        Me.lblResf31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf31.Location = New System.Drawing.Point(280, 148)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(44, 16)
        Me.lblResf31.TabIndex = 49
        Me.lblResf31.Text = "31"
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf30
        '
        Me.lblResf30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf30.Location = New System.Drawing.Point(232, 148)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(44, 16)
        Me.lblResf30.TabIndex = 48
        Me.lblResf30.Text = "30"
        Me.lblResf30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf33.Location = New System.Drawing.Point(136, 168)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(44, 16)
        Me.lblResf33.TabIndex = 52
        Me.lblResf33.Text = "33"
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf34
        '
        Me.lblResf34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf34.Location = New System.Drawing.Point(232, 168)
        Me.lblResf34.Name = "lblResf34"
        Me.lblResf34.Size = New System.Drawing.Size(44, 16)
        Me.lblResf34.TabIndex = 54
        Me.lblResf34.Text = "34"
        Me.lblResf34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf35
        '
        Me.lblResf35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf35.Location = New System.Drawing.Point(280, 168)
        Me.lblResf35.Name = "lblResf35"
        Me.lblResf35.Size = New System.Drawing.Size(44, 16)
        Me.lblResf35.TabIndex = 55
        Me.lblResf35.Text = "35"
        Me.lblResf35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf38
        '
        Me.lblResf38.BackColor = System.Drawing.Color.White
        Me.lblResf38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf38.Location = New System.Drawing.Point(232, 192)
        Me.lblResf38.Name = "lblResf38"
        Me.lblResf38.Size = New System.Drawing.Size(92, 16)
        Me.lblResf38.TabIndex = 60
        Me.lblResf38.Text = "38"
        Me.lblResf38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf39
        '
        Me.lblResf39.BackColor = System.Drawing.Color.White
        Me.lblResf39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf39.Location = New System.Drawing.Point(88, 212)
        Me.lblResf39.Name = "lblResf39"
        Me.lblResf39.Size = New System.Drawing.Size(92, 16)
        Me.lblResf39.TabIndex = 62
        Me.lblResf39.Text = "39"
        Me.lblResf39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(280, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "右端"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(232, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "右継手"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Location = New System.Drawing.Point(184, 128)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 16)
        Me.Label45.TabIndex = 41
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Location = New System.Drawing.Point(184, 168)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 16)
        Me.Label43.TabIndex = 53
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Location = New System.Drawing.Point(184, 148)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(44, 16)
        Me.Label42.TabIndex = 47
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Location = New System.Drawing.Point(184, 108)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(44, 16)
        Me.Label40.TabIndex = 35
        '
        'LabelFb
        '
        Me.LabelFb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFb.ForeColor = System.Drawing.Color.Green
        Me.LabelFb.Location = New System.Drawing.Point(4, 192)
        Me.LabelFb.Name = "LabelFb"
        Me.LabelFb.Size = New System.Drawing.Size(48, 76)
        Me.LabelFb.TabIndex = 56
        Me.LabelFb.Text = "fb"
        Me.LabelFb.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Location = New System.Drawing.Point(4, 4)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(80, 16)
        Me.Label52.TabIndex = 0
        '
        'LabelMY2
        '
        Me.LabelMY2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMY2.ForeColor = System.Drawing.Color.Green
        Me.LabelMY2.Location = New System.Drawing.Point(56, 84)
        Me.LabelMY2.Name = "LabelMY2"
        Me.LabelMY2.Size = New System.Drawing.Size(28, 16)
        Me.LabelMY2.TabIndex = 25
        Me.LabelMY2.Text = "Y -"
        Me.LabelMY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf16.Location = New System.Drawing.Point(136, 84)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(44, 16)
        Me.lblResf16.TabIndex = 27
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf17.Location = New System.Drawing.Point(184, 84)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(44, 16)
        Me.lblResf17.TabIndex = 28
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf12.Location = New System.Drawing.Point(184, 64)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(44, 16)
        Me.lblResf12.TabIndex = 22
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf9.Location = New System.Drawing.Point(280, 44)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(44, 16)
        Me.lblResf9.TabIndex = 18
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf3.Location = New System.Drawing.Point(232, 24)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 11
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelMY1
        '
        Me.LabelMY1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMY1.ForeColor = System.Drawing.Color.Green
        Me.LabelMY1.Location = New System.Drawing.Point(56, 64)
        Me.LabelMY1.Name = "LabelMY1"
        Me.LabelMY1.Size = New System.Drawing.Size(28, 16)
        Me.LabelMY1.TabIndex = 19
        Me.LabelMY1.Text = "Y +"
        Me.LabelMY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMX2
        '
        Me.LabelMX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMX2.ForeColor = System.Drawing.Color.Green
        Me.LabelMX2.Location = New System.Drawing.Point(56, 44)
        Me.LabelMX2.Name = "LabelMX2"
        Me.LabelMX2.Size = New System.Drawing.Size(28, 16)
        Me.LabelMX2.TabIndex = 13
        Me.LabelMX2.Text = "X -"
        Me.LabelMX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMX1
        '
        Me.LabelMX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMX1.ForeColor = System.Drawing.Color.Green
        Me.LabelMX1.Location = New System.Drawing.Point(56, 24)
        Me.LabelMX1.Name = "LabelMX1"
        Me.LabelMX1.Size = New System.Drawing.Size(28, 16)
        Me.LabelMX1.TabIndex = 7
        Me.LabelMX1.Text = "X +"
        Me.LabelMX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelKenteiM
        '
        Me.LabelKenteiM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelKenteiM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelKenteiM.ForeColor = System.Drawing.Color.Green
        Me.LabelKenteiM.Location = New System.Drawing.Point(4, 24)
        Me.LabelKenteiM.Name = "LabelKenteiM"
        Me.LabelKenteiM.Size = New System.Drawing.Size(48, 76)
        Me.LabelKenteiM.TabIndex = 6
        Me.LabelKenteiM.Text = "曲げ"
        '
        'lblPos1
        '
        Me.lblPos1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPos1.ForeColor = System.Drawing.Color.Green
        Me.lblPos1.Location = New System.Drawing.Point(136, 4)
        Me.lblPos1.Name = "lblPos1"
        Me.lblPos1.Size = New System.Drawing.Size(44, 16)
        Me.lblPos1.TabIndex = 2
        Me.lblPos1.Text = "左継手"
        Me.lblPos1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelPos2
        '
        Me.LabelPos2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPos2.ForeColor = System.Drawing.Color.Green
        Me.LabelPos2.Location = New System.Drawing.Point(184, 4)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Size = New System.Drawing.Size(44, 16)
        Me.LabelPos2.TabIndex = 3
        Me.LabelPos2.Text = "中央"
        Me.LabelPos2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos0
        '
        Me.lblPos0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPos0.ForeColor = System.Drawing.Color.Green
        Me.lblPos0.Location = New System.Drawing.Point(88, 4)
        Me.lblPos0.Name = "lblPos0"
        Me.lblPos0.Size = New System.Drawing.Size(44, 16)
        Me.lblPos0.TabIndex = 1
        Me.lblPos0.Text = "左端"
        Me.lblPos0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf4.Location = New System.Drawing.Point(280, 24)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(44, 16)
        Me.lblResf4.TabIndex = 12
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf2.Location = New System.Drawing.Point(184, 24)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 10
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf1.Location = New System.Drawing.Point(136, 24)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(44, 16)
        Me.lblResf1.TabIndex = 9
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf0.Location = New System.Drawing.Point(88, 24)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 8
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf5.Location = New System.Drawing.Point(88, 44)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(44, 16)
        Me.lblResf5.TabIndex = 14
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf6.Location = New System.Drawing.Point(136, 44)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(44, 16)
        Me.lblResf6.TabIndex = 15
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf8.Location = New System.Drawing.Point(232, 44)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(44, 16)
        Me.lblResf8.TabIndex = 17
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf7.Location = New System.Drawing.Point(184, 44)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(44, 16)
        Me.lblResf7.TabIndex = 16
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf11.Location = New System.Drawing.Point(136, 64)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(44, 16)
        Me.lblResf11.TabIndex = 21
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf10.Location = New System.Drawing.Point(88, 64)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(44, 16)
        Me.lblResf10.TabIndex = 20
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf13.Location = New System.Drawing.Point(232, 64)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(44, 16)
        Me.lblResf13.TabIndex = 23
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf14.Location = New System.Drawing.Point(280, 64)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(44, 16)
        Me.lblResf14.TabIndex = 24
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf15.Location = New System.Drawing.Point(88, 84)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(44, 16)
        Me.lblResf15.TabIndex = 26
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf18.Location = New System.Drawing.Point(232, 84)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(44, 16)
        Me.lblResf18.TabIndex = 29
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf19.Location = New System.Drawing.Point(280, 84)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(44, 16)
        Me.lblResf19.TabIndex = 30
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCalc0
        '
        Me.btnCalc0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalc0.Location = New System.Drawing.Point(12, 432)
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
        Me.Label37.TabIndex = 4
        Me.Label37.Text = "計算結果"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(72, 64)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(39, 12)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "警告 ："
        '
        'lblWarning
        '
        Me.lblWarning.Location = New System.Drawing.Point(116, 64)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(228, 16)
        Me.lblWarning.TabIndex = 6
        Me.lblWarning.Text = "なし"
        '
        'PanelData
        '
        Me.PanelData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelData.Controls.Add(Me.LabelY2)
        Me.PanelData.Controls.Add(Me.lblDatfQY2)
        Me.PanelData.Controls.Add(Me.lblDatfMY2)
        Me.PanelData.Controls.Add(Me.Label22)
        Me.PanelData.Controls.Add(Me.LabelDatf27)
        Me.PanelData.Controls.Add(Me.LabelDatf29)
        Me.PanelData.Controls.Add(Me.LabelDatf30)
        Me.PanelData.Controls.Add(Me.LabelDatf28)
        Me.PanelData.Controls.Add(Me.LabelDatf24)
        Me.PanelData.Controls.Add(Me.LabelDatf25)
        Me.PanelData.Controls.Add(Me.LabelDatf26)
        Me.PanelData.Controls.Add(Me.LabelX2)
        Me.PanelData.Controls.Add(Me.lblDatfQX2)
        Me.PanelData.Controls.Add(Me.lblDatfMX2)
        Me.PanelData.Controls.Add(Me.LabelX1)
        Me.PanelData.Controls.Add(Me.lblDatfQX1)
        Me.PanelData.Controls.Add(Me.lblDatfMX1)
        Me.PanelData.Controls.Add(Me.LabelDatf23)
        Me.PanelData.Controls.Add(Me.LabelDatf22)
        Me.PanelData.Controls.Add(Me.LabelDatf21)
        Me.PanelData.Controls.Add(Me.LabelDatf17)
        Me.PanelData.Controls.Add(Me.LabelDatf19)
        Me.PanelData.Controls.Add(Me.LabelDatf20)
        Me.PanelData.Controls.Add(Me.LabelDatf18)
        Me.PanelData.Controls.Add(Me.LabelDatf14)
        Me.PanelData.Controls.Add(Me.LabelDatf15)
        Me.PanelData.Controls.Add(Me.LabelDatf16)
        Me.PanelData.Controls.Add(Me.LabelL)
        Me.PanelData.Controls.Add(Me.LabelMat2)
        Me.PanelData.Controls.Add(Me.LabelMat1)
        Me.PanelData.Controls.Add(Me.Label16)
        Me.PanelData.Controls.Add(Me.Label15)
        Me.PanelData.Controls.Add(Me.Label14)
        Me.PanelData.Controls.Add(Me.Label13)
        Me.PanelData.Controls.Add(Me.Label11)
        Me.PanelData.Controls.Add(Me.LabelShape2)
        Me.PanelData.Controls.Add(Me.LabelShape1)
        Me.PanelData.Controls.Add(Me.lblDatfQL)
        Me.PanelData.Controls.Add(Me.LabelDatf1)
        Me.PanelData.Controls.Add(Me.LabelDatf2)
        Me.PanelData.Controls.Add(Me.Label27)
        Me.PanelData.Controls.Add(Me.LabelDatf3)
        Me.PanelData.Controls.Add(Me.Label8)
        Me.PanelData.Controls.Add(Me.Label7)
        Me.PanelData.Controls.Add(Me.lblDatPos)
        Me.PanelData.Controls.Add(Me.Label10)
        Me.PanelData.Controls.Add(Me.lblDatSpan)
        Me.PanelData.Controls.Add(Me.Label12)
        Me.PanelData.Controls.Add(Me.LabelDatf0)
        Me.PanelData.Controls.Add(Me.LabelTanbu2)
        Me.PanelData.Controls.Add(Me.LabelDatf13)
        Me.PanelData.Controls.Add(Me.LabelDatf4)
        Me.PanelData.Controls.Add(Me.LabelDatf5)
        Me.PanelData.Controls.Add(Me.LabelTanbu1)
        Me.PanelData.Controls.Add(Me.LabelDatf9)
        Me.PanelData.Controls.Add(Me.Label34)
        Me.PanelData.Controls.Add(Me.LabelDatf11)
        Me.PanelData.Controls.Add(Me.Label28)
        Me.PanelData.Controls.Add(Me.LabelDatf12)
        Me.PanelData.Controls.Add(Me.LabelDatf10)
        Me.PanelData.Controls.Add(Me.LabelDatf6)
        Me.PanelData.Controls.Add(Me.Label32)
        Me.PanelData.Controls.Add(Me.Label3)
        Me.PanelData.Controls.Add(Me.Label6)
        Me.PanelData.Controls.Add(Me.Label25)
        Me.PanelData.Controls.Add(Me.LabelDatf7)
        Me.PanelData.Controls.Add(Me.lblDatfML)
        Me.PanelData.Controls.Add(Me.Label26)
        Me.PanelData.Controls.Add(Me.LabelDatf8)
        Me.PanelData.Controls.Add(Me.Label33)
        Me.PanelData.Controls.Add(Me.Label18)
        Me.PanelData.Controls.Add(Me.Label17)
        Me.PanelData.Controls.Add(Me.lblDatfMY1)
        Me.PanelData.Controls.Add(Me.lblDatfQY1)
        Me.PanelData.Controls.Add(Me.LabelY1)
        Me.PanelData.Location = New System.Drawing.Point(352, 84)
        Me.PanelData.Name = "PanelData"
        Me.PanelData.Size = New System.Drawing.Size(272, 376)
        Me.PanelData.TabIndex = 3
        '
        'LabelY2
        '
        Me.LabelY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelY2.Location = New System.Drawing.Point(12, 336)
        Me.LabelY2.Name = "LabelY2"
        Me.LabelY2.Size = New System.Drawing.Size(32, 32)
        Me.LabelY2.TabIndex = 66
        Me.LabelY2.Text = "Y -"
        Me.LabelY2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfQY2
        '
        Me.lblDatfQY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQY2.Location = New System.Drawing.Point(48, 352)
        Me.lblDatfQY2.Name = "lblDatfQY2"
        Me.lblDatfQY2.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfQY2.TabIndex = 71
        Me.lblDatfQY2.Text = "Q"
        Me.lblDatfQY2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfMY2
        '
        Me.lblDatfMY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfMY2.Location = New System.Drawing.Point(48, 336)
        Me.lblDatfMY2.Name = "lblDatfMY2"
        Me.lblDatfMY2.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfMY2.TabIndex = 67
        Me.lblDatfMY2.Text = "M"
        Me.lblDatfMY2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Location = New System.Drawing.Point(136, 352)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 16)
        Me.Label22.TabIndex = 73
        '
        'LabelDatf27
        '
        Me.LabelDatf27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf27.Location = New System.Drawing.Point(136, 336)
        Me.LabelDatf27.Name = "LabelDatf27"
        Me.LabelDatf27.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf27.TabIndex = 69
        Me.LabelDatf27.Text = "Datf27"
        Me.LabelDatf27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf29
        '
        Me.LabelDatf29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf29.Location = New System.Drawing.Point(72, 352)
        Me.LabelDatf29.Name = "LabelDatf29"
        Me.LabelDatf29.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf29.TabIndex = 72
        Me.LabelDatf29.Text = "Datf29"
        Me.LabelDatf29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf30
        '
        Me.LabelDatf30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf30.Location = New System.Drawing.Point(200, 352)
        Me.LabelDatf30.Name = "LabelDatf30"
        Me.LabelDatf30.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf30.TabIndex = 74
        Me.LabelDatf30.Text = "Datf30"
        Me.LabelDatf30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf28
        '
        Me.LabelDatf28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf28.Location = New System.Drawing.Point(200, 336)
        Me.LabelDatf28.Name = "LabelDatf28"
        Me.LabelDatf28.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf28.TabIndex = 70
        Me.LabelDatf28.Text = "Datf28"
        Me.LabelDatf28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf24
        '
        Me.LabelDatf24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf24.Location = New System.Drawing.Point(72, 316)
        Me.LabelDatf24.Name = "LabelDatf24"
        Me.LabelDatf24.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf24.TabIndex = 63
        Me.LabelDatf24.Text = "Datf24"
        Me.LabelDatf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf25
        '
        Me.LabelDatf25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf25.Location = New System.Drawing.Point(200, 316)
        Me.LabelDatf25.Name = "LabelDatf25"
        Me.LabelDatf25.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf25.TabIndex = 65
        Me.LabelDatf25.Text = "Datf25"
        Me.LabelDatf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf26
        '
        Me.LabelDatf26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf26.Location = New System.Drawing.Point(72, 336)
        Me.LabelDatf26.Name = "LabelDatf26"
        Me.LabelDatf26.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf26.TabIndex = 68
        Me.LabelDatf26.Text = "Datf26"
        Me.LabelDatf26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelX2
        '
        Me.LabelX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelX2.Location = New System.Drawing.Point(12, 264)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(32, 32)
        Me.LabelX2.TabIndex = 48
        Me.LabelX2.Text = "X -"
        Me.LabelX2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfQX2
        '
        Me.lblDatfQX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQX2.Location = New System.Drawing.Point(48, 280)
        Me.lblDatfQX2.Name = "lblDatfQX2"
        Me.lblDatfQX2.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfQX2.TabIndex = 53
        Me.lblDatfQX2.Text = "Q"
        Me.lblDatfQX2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfMX2
        '
        Me.lblDatfMX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfMX2.Location = New System.Drawing.Point(48, 264)
        Me.lblDatfMX2.Name = "lblDatfMX2"
        Me.lblDatfMX2.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfMX2.TabIndex = 49
        Me.lblDatfMX2.Text = "M"
        Me.lblDatfMX2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelX1
        '
        Me.LabelX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelX1.Location = New System.Drawing.Point(12, 228)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(32, 32)
        Me.LabelX1.TabIndex = 39
        Me.LabelX1.Text = "X +"
        Me.LabelX1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfQX1
        '
        Me.lblDatfQX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQX1.Location = New System.Drawing.Point(48, 244)
        Me.lblDatfQX1.Name = "lblDatfQX1"
        Me.lblDatfQX1.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfQX1.TabIndex = 44
        Me.lblDatfQX1.Text = "Q"
        Me.lblDatfQX1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfMX1
        '
        Me.lblDatfMX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfMX1.Location = New System.Drawing.Point(48, 228)
        Me.lblDatfMX1.Name = "lblDatfMX1"
        Me.lblDatfMX1.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfMX1.TabIndex = 40
        Me.lblDatfMX1.Text = "M"
        Me.lblDatfMX1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelDatf23
        '
        Me.LabelDatf23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf23.Location = New System.Drawing.Point(200, 300)
        Me.LabelDatf23.Name = "LabelDatf23"
        Me.LabelDatf23.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf23.TabIndex = 61
        Me.LabelDatf23.Text = "Datf23"
        Me.LabelDatf23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf22
        '
        Me.LabelDatf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf22.Location = New System.Drawing.Point(136, 300)
        Me.LabelDatf22.Name = "LabelDatf22"
        Me.LabelDatf22.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf22.TabIndex = 60
        Me.LabelDatf22.Text = "Datf22"
        Me.LabelDatf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf21
        '
        Me.LabelDatf21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf21.Location = New System.Drawing.Point(72, 300)
        Me.LabelDatf21.Name = "LabelDatf21"
        Me.LabelDatf21.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf21.TabIndex = 59
        Me.LabelDatf21.Text = "Datf21"
        Me.LabelDatf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf17
        '
        Me.LabelDatf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf17.Location = New System.Drawing.Point(136, 264)
        Me.LabelDatf17.Name = "LabelDatf17"
        Me.LabelDatf17.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf17.TabIndex = 51
        Me.LabelDatf17.Text = "Datf17"
        Me.LabelDatf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf19
        '
        Me.LabelDatf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf19.Location = New System.Drawing.Point(72, 280)
        Me.LabelDatf19.Name = "LabelDatf19"
        Me.LabelDatf19.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf19.TabIndex = 54
        Me.LabelDatf19.Text = "Datf19"
        Me.LabelDatf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf20
        '
        Me.LabelDatf20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf20.Location = New System.Drawing.Point(200, 280)
        Me.LabelDatf20.Name = "LabelDatf20"
        Me.LabelDatf20.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf20.TabIndex = 56
        Me.LabelDatf20.Text = "Datf20"
        Me.LabelDatf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf18
        '
        Me.LabelDatf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf18.Location = New System.Drawing.Point(200, 264)
        Me.LabelDatf18.Name = "LabelDatf18"
        Me.LabelDatf18.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf18.TabIndex = 52
        Me.LabelDatf18.Text = "Datf18"
        Me.LabelDatf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf14
        '
        Me.LabelDatf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf14.Location = New System.Drawing.Point(72, 244)
        Me.LabelDatf14.Name = "LabelDatf14"
        Me.LabelDatf14.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf14.TabIndex = 45
        Me.LabelDatf14.Text = "Datf14"
        Me.LabelDatf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf15
        '
        Me.LabelDatf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf15.Location = New System.Drawing.Point(200, 244)
        Me.LabelDatf15.Name = "LabelDatf15"
        Me.LabelDatf15.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf15.TabIndex = 47
        Me.LabelDatf15.Text = "Datf15"
        Me.LabelDatf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf16
        '
        Me.LabelDatf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf16.Location = New System.Drawing.Point(72, 264)
        Me.LabelDatf16.Name = "LabelDatf16"
        Me.LabelDatf16.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf16.TabIndex = 50
        Me.LabelDatf16.Text = "Datf16"
        Me.LabelDatf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelL
        '
        Me.LabelL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelL.Location = New System.Drawing.Point(12, 192)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(32, 32)
        Me.LabelL.TabIndex = 30
        Me.LabelL.Text = "長期"
        Me.LabelL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelMat2
        '
        Me.LabelMat2.Location = New System.Drawing.Point(104, 56)
        Me.LabelMat2.Name = "LabelMat2"
        Me.LabelMat2.Size = New System.Drawing.Size(156, 16)
        Me.LabelMat2.TabIndex = 6
        Me.LabelMat2.Text = "Mat2"
        '
        'LabelMat1
        '
        Me.LabelMat1.Location = New System.Drawing.Point(104, 24)
        Me.LabelMat1.Name = "LabelMat1"
        Me.LabelMat1.Size = New System.Drawing.Size(156, 16)
        Me.LabelMat1.TabIndex = 3
        Me.LabelMat1.Text = "Mat1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 152)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 12)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "各荷重時の設計応力"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(68, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "中央"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(160, 116)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "右端"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(68, 116)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "左端"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "lb"
        '
        'LabelShape2
        '
        Me.LabelShape2.Location = New System.Drawing.Point(104, 40)
        Me.LabelShape2.Name = "LabelShape2"
        Me.LabelShape2.Size = New System.Drawing.Size(156, 16)
        Me.LabelShape2.TabIndex = 5
        Me.LabelShape2.Text = "Shape2"
        '
        'LabelShape1
        '
        Me.LabelShape1.Location = New System.Drawing.Point(104, 8)
        Me.LabelShape1.Name = "LabelShape1"
        Me.LabelShape1.Size = New System.Drawing.Size(156, 16)
        Me.LabelShape1.TabIndex = 2
        Me.LabelShape1.Text = "Shape1"
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Location = New System.Drawing.Point(136, 280)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 16)
        Me.Label18.TabIndex = 55
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Location = New System.Drawing.Point(136, 316)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 16)
        Me.Label17.TabIndex = 64
        '
        'lblDatfMY1
        '
        Me.lblDatfMY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfMY1.Location = New System.Drawing.Point(48, 300)
        Me.lblDatfMY1.Name = "lblDatfMY1"
        Me.lblDatfMY1.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfMY1.TabIndex = 58
        Me.lblDatfMY1.Text = "M"
        Me.lblDatfMY1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfQY1
        '
        Me.lblDatfQY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQY1.Location = New System.Drawing.Point(48, 316)
        Me.lblDatfQY1.Name = "lblDatfQY1"
        Me.lblDatfQY1.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfQY1.TabIndex = 62
        Me.lblDatfQY1.Text = "Q"
        Me.lblDatfQY1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelY1
        '
        Me.LabelY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelY1.Location = New System.Drawing.Point(12, 300)
        Me.LabelY1.Name = "LabelY1"
        Me.LabelY1.Size = New System.Drawing.Size(32, 32)
        Me.LabelY1.TabIndex = 57
        Me.LabelY1.Text = "Y +"
        Me.LabelY1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(360, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 12)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "基本データ"
        '
        'LabelCurData
        '
        Me.LabelCurData.Location = New System.Drawing.Point(536, 40)
        Me.LabelCurData.Name = "LabelCurData"
        Me.LabelCurData.Size = New System.Drawing.Size(64, 16)
        Me.LabelCurData.TabIndex = 14
        Me.LabelCurData.Text = "-"
        '
        'btnSection
        '
        Me.btnSection.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSection.Location = New System.Drawing.Point(100, 432)
        Me.btnSection.Name = "btnSection"
        Me.btnSection.Size = New System.Drawing.Size(76, 24)
        Me.btnSection.TabIndex = 2
        Me.btnSection.Text = "断面の変更"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(630, 468)
        Me.Controls.Add(Me.btnSection)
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
        Me.Controls.Add(Me.PanelResult1)
        Me.Controls.Add(Me.btnCalc0)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.LabelMode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "梁の設計(S)"
        Me.PanelTool1.ResumeLayout(False)
        Me.PanelTool1.PerformLayout()
        Me.PanelTool2.ResumeLayout(False)
        Me.PanelTool2.PerformLayout()
        Me.PanelResult1.ResumeLayout(False)
        Me.PanelData.ResumeLayout(False)
        Me.PanelData.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
