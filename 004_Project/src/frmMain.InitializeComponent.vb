Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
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
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblDatfML = New System.Windows.Forms.Label
        Me.lblDatfQL = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblDatPos = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LabelZakutsu1 = New System.Windows.Forms.Label
        Me.LabelDatf0 = New System.Windows.Forms.Label
        Me.LabelDatf1 = New System.Windows.Forms.Label
        Me.LabelDatf2 = New System.Windows.Forms.Label
        Me.LabelDatf3 = New System.Windows.Forms.Label
        Me.LabelDatf4 = New System.Windows.Forms.Label
        Me.LabelDatf5 = New System.Windows.Forms.Label
        Me.LabelDatf6 = New System.Windows.Forms.Label
        Me.LabelDatf7 = New System.Windows.Forms.Label
        Me.LabelDatf8 = New System.Windows.Forms.Label
        Me.LabelDatf9 = New System.Windows.Forms.Label
        Me.LabelDatf10 = New System.Windows.Forms.Label
        Me.LabelDatf11 = New System.Windows.Forms.Label
        Me.LabelDatf12 = New System.Windows.Forms.Label
        Me.LabelDatf13 = New System.Windows.Forms.Label
        Me.LabelD2 = New System.Windows.Forms.Label
        Me.LabelD1 = New System.Windows.Forms.Label
        Me.PanelResult1 = New System.Windows.Forms.Panel
        Me.LabelQY21 = New System.Windows.Forms.Label
        Me.LabelQY11 = New System.Windows.Forms.Label
        Me.LabelQX21 = New System.Windows.Forms.Label
        Me.LabelQX11 = New System.Windows.Forms.Label
        Me.LabelKenteiQ2 = New System.Windows.Forms.Label
        Me.LabelQY2 = New System.Windows.Forms.Label
        Me.lblResf36 = New System.Windows.Forms.Label
        Me.lblResf32 = New System.Windows.Forms.Label
        Me.lblResf29 = New System.Windows.Forms.Label
        Me.lblResf23 = New System.Windows.Forms.Label
        Me.LabelQY1 = New System.Windows.Forms.Label
        Me.LabelQX2 = New System.Windows.Forms.Label
        Me.LabelQX1 = New System.Windows.Forms.Label
        Me.LabelKenteiQ1 = New System.Windows.Forms.Label
        Me.lblResf24 = New System.Windows.Forms.Label
        Me.lblResf22 = New System.Windows.Forms.Label
        Me.lblResf21 = New System.Windows.Forms.Label
        Me.lblResf20 = New System.Windows.Forms.Label
        Me.lblResf25 = New System.Windows.Forms.Label
        Me.lblResf26 = New System.Windows.Forms.Label
        Me.lblResf28 = New System.Windows.Forms.Label
        Me.lblResf27 = New System.Windows.Forms.Label
        Me.lblResf31 = New System.Windows.Forms.Label
        Me.lblResf30 = New System.Windows.Forms.Label
        Me.lblResf33 = New System.Windows.Forms.Label
        Me.lblResf34 = New System.Windows.Forms.Label
        Me.lblResf35 = New System.Windows.Forms.Label
        Me.LabelFb = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.LabelMY2 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.lblResf17 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.LabelMY1 = New System.Windows.Forms.Label
        Me.LabelMX2 = New System.Windows.Forms.Label
        Me.LabelMX1 = New System.Windows.Forms.Label
        Me.LabelKenteiM = New System.Windows.Forms.Label
        Me.lblPos1 = New System.Windows.Forms.Label
        Me.LabelPos2 = New System.Windows.Forms.Label
        Me.lblPos0 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.lblResf18 = New System.Windows.Forms.Label
        Me.lblResf19 = New System.Windows.Forms.Label
        Me.btnCalc0 = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.PanelData = New System.Windows.Forms.Panel
        Me.LabelD31 = New System.Windows.Forms.Label
        Me.LabelD32 = New System.Windows.Forms.Label
        Me.LabelD33 = New System.Windows.Forms.Label
        Me.LabelD34 = New System.Windows.Forms.Label
        Me.LabelD30 = New System.Windows.Forms.Label
        Me.LabelD26 = New System.Windows.Forms.Label
        Me.LabelD27 = New System.Windows.Forms.Label
        Me.LabelD28 = New System.Windows.Forms.Label
        Me.LabelD29 = New System.Windows.Forms.Label
        Me.LabelD25 = New System.Windows.Forms.Label
        Me.LabelD21 = New System.Windows.Forms.Label
        Me.LabelD22 = New System.Windows.Forms.Label
        Me.LabelD23 = New System.Windows.Forms.Label
        Me.LabelD24 = New System.Windows.Forms.Label
        Me.LabelD20 = New System.Windows.Forms.Label
        Me.LabelD16 = New System.Windows.Forms.Label
        Me.LabelD17 = New System.Windows.Forms.Label
        Me.LabelD18 = New System.Windows.Forms.Label
        Me.LabelD19 = New System.Windows.Forms.Label
        Me.LabelD15 = New System.Windows.Forms.Label
        Me.LabelD11 = New System.Windows.Forms.Label
        Me.LabelD12 = New System.Windows.Forms.Label
        Me.LabelD13 = New System.Windows.Forms.Label
        Me.LabelD14 = New System.Windows.Forms.Label
        Me.LabelD10 = New System.Windows.Forms.Label
        Me.LabelD6 = New System.Windows.Forms.Label
        Me.LabelD7 = New System.Windows.Forms.Label
        Me.LabelD8 = New System.Windows.Forms.Label
        Me.LabelD9 = New System.Windows.Forms.Label
        Me.LabelDatf57 = New System.Windows.Forms.Label
        Me.LabelDatf58 = New System.Windows.Forms.Label
        Me.LabelDatf54 = New System.Windows.Forms.Label
        Me.LabelDatf55 = New System.Windows.Forms.Label
        Me.LabelDatf56 = New System.Windows.Forms.Label
        Me.LabelDatf53 = New System.Windows.Forms.Label
        Me.LabelDatf52 = New System.Windows.Forms.Label
        Me.LabelDatf51 = New System.Windows.Forms.Label
        Me.LabelDatf47 = New System.Windows.Forms.Label
        Me.LabelDatf49 = New System.Windows.Forms.Label
        Me.LabelDatf50 = New System.Windows.Forms.Label
        Me.LabelDatf48 = New System.Windows.Forms.Label
        Me.LabelDatf44 = New System.Windows.Forms.Label
        Me.LabelDatf45 = New System.Windows.Forms.Label
        Me.LabelDatf46 = New System.Windows.Forms.Label
        Me.LabelDatf43 = New System.Windows.Forms.Label
        Me.LabelDatf42 = New System.Windows.Forms.Label
        Me.LabelDatf41 = New System.Windows.Forms.Label
        Me.LabelDatf37 = New System.Windows.Forms.Label
        Me.LabelDatf39 = New System.Windows.Forms.Label
        Me.LabelDatf40 = New System.Windows.Forms.Label
        Me.LabelDatf38 = New System.Windows.Forms.Label
        Me.LabelDatf34 = New System.Windows.Forms.Label
        Me.LabelDatf35 = New System.Windows.Forms.Label
        Me.LabelDatf36 = New System.Windows.Forms.Label
        Me.LabelDatf33 = New System.Windows.Forms.Label
        Me.LabelDatf32 = New System.Windows.Forms.Label
        Me.LabelDatf31 = New System.Windows.Forms.Label
        Me.lblDatfNY2 = New System.Windows.Forms.Label
        Me.lblDatfNY1 = New System.Windows.Forms.Label
        Me.lblDatfNX2 = New System.Windows.Forms.Label
        Me.lblDatfNX1 = New System.Windows.Forms.Label
        Me.lblDatfNL = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LabelY2 = New System.Windows.Forms.Label
        Me.lblDatfQY2 = New System.Windows.Forms.Label
        Me.lblDatfMY2 = New System.Windows.Forms.Label
        Me.LabelD5 = New System.Windows.Forms.Label
        Me.LabelDatf27 = New System.Windows.Forms.Label
        Me.LabelDatf29 = New System.Windows.Forms.Label
        Me.LabelDatf30 = New System.Windows.Forms.Label
        Me.LabelDatf28 = New System.Windows.Forms.Label
        Me.LabelDatf24 = New System.Windows.Forms.Label
        Me.LabelDatf25 = New System.Windows.Forms.Label
        Me.LabelDatf26 = New System.Windows.Forms.Label
        Me.LabelX2 = New System.Windows.Forms.Label
        Me.lblDatfQX2 = New System.Windows.Forms.Label
        Me.lblDatfMX2 = New System.Windows.Forms.Label
        Me.LabelX1 = New System.Windows.Forms.Label
        Me.lblDatfQX1 = New System.Windows.Forms.Label
        Me.lblDatfMX1 = New System.Windows.Forms.Label
        Me.LabelDatf23 = New System.Windows.Forms.Label
        Me.LabelDatf22 = New System.Windows.Forms.Label
        Me.LabelDatf21 = New System.Windows.Forms.Label
        Me.LabelDatf17 = New System.Windows.Forms.Label
        Me.LabelDatf19 = New System.Windows.Forms.Label
        Me.LabelDatf20 = New System.Windows.Forms.Label
        Me.LabelDatf18 = New System.Windows.Forms.Label
        Me.LabelDatf14 = New System.Windows.Forms.Label
        Me.LabelDatf15 = New System.Windows.Forms.Label
        Me.LabelDatf16 = New System.Windows.Forms.Label
        Me.LabelL = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.LabelShape1 = New System.Windows.Forms.Label
        Me.LabelD3 = New System.Windows.Forms.Label
        Me.LabelD4 = New System.Windows.Forms.Label
        Me.lblDatfMY1 = New System.Windows.Forms.Label
        Me.lblDatfQY1 = New System.Windows.Forms.Label
        Me.LabelY1 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.LabelCurData = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.btnSection = New System.Windows.Forms.Button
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
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "表示する部材の種類"
        '
        'cboMode
        '
        Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMode.Items.AddRange(New Object() {"出力指定がある全部材", "ＮＧ部材のみ"})
        Me.cboMode.Location = New System.Drawing.Point(128, 36)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(144, 20)
        Me.cboMode.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(288, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "表示している部材"
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.Location = New System.Drawing.Point(384, 36)
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(144, 20)
        Me.cboTitle.TabIndex = 11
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
        Me.Label3.Location = New System.Drawing.Point(128, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "( X )"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(212, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(28, 12)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "( Y )"
        '
        'lblDatfML
        '
        Me.lblDatfML.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfML.Location = New System.Drawing.Point(48, 124)
        Me.lblDatfML.Name = "lblDatfML"
        Me.lblDatfML.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfML.TabIndex = 30
        Me.lblDatfML.Text = "M"
        Me.lblDatfML.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfQL
        '
        Me.lblDatfQL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQL.Location = New System.Drawing.Point(48, 140)
        Me.lblDatfQL.Name = "lblDatfQL"
        Me.lblDatfQL.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfQL.TabIndex = 37
        Me.lblDatfQL.Text = "Q"
        Me.lblDatfQL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(168, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "kN"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(128, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "kN･m"
        '
        'lblDatPos
        '
        Me.lblDatPos.AutoSize = True
        Me.lblDatPos.Location = New System.Drawing.Point(8, 44)
        Me.lblDatPos.Name = "lblDatPos"
        Me.lblDatPos.Size = New System.Drawing.Size(65, 12)
        Me.lblDatPos.TabIndex = 8
        Me.lblDatPos.Text = "座屈長倍率"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(48, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "m"
        '
        'LabelZakutsu1
        '
        Me.LabelZakutsu1.AutoSize = True
        Me.LabelZakutsu1.Location = New System.Drawing.Point(8, 28)
        Me.LabelZakutsu1.Name = "LabelZakutsu1"
        Me.LabelZakutsu1.Size = New System.Drawing.Size(41, 12)
        Me.LabelZakutsu1.TabIndex = 2
        Me.LabelZakutsu1.Text = "座屈長"
        '
        'LabelDatf0
        '
        Me.LabelDatf0.Location = New System.Drawing.Point(76, 28)
        Me.LabelDatf0.Name = "LabelDatf0"
        Me.LabelDatf0.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf0.TabIndex = 4
        Me.LabelDatf0.Text = "Datf0"
        Me.LabelDatf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf1
        '
        Me.LabelDatf1.Location = New System.Drawing.Point(160, 28)
        Me.LabelDatf1.Name = "LabelDatf1"
        Me.LabelDatf1.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf1.TabIndex = 6
        Me.LabelDatf1.Text = "Datf1"
        Me.LabelDatf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf2
        '
        Me.LabelDatf2.Location = New System.Drawing.Point(76, 44)
        Me.LabelDatf2.Name = "LabelDatf2"
        Me.LabelDatf2.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf2.TabIndex = 9
        Me.LabelDatf2.Text = "Datf2"
        Me.LabelDatf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf3
        '
        Me.LabelDatf3.Location = New System.Drawing.Point(160, 44)
        Me.LabelDatf3.Name = "LabelDatf3"
        Me.LabelDatf3.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf3.TabIndex = 11
        Me.LabelDatf3.Text = "Datf3"
        Me.LabelDatf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf4
        '
        Me.LabelDatf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf4.Location = New System.Drawing.Point(72, 108)
        Me.LabelDatf4.Name = "LabelDatf4"
        Me.LabelDatf4.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf4.TabIndex = 24
        Me.LabelDatf4.Text = "Datf4"
        Me.LabelDatf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf5
        '
        Me.LabelDatf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf5.Location = New System.Drawing.Point(72, 124)
        Me.LabelDatf5.Name = "LabelDatf5"
        Me.LabelDatf5.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf5.TabIndex = 31
        Me.LabelDatf5.Text = "Datf5"
        Me.LabelDatf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf6
        '
        Me.LabelDatf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf6.Location = New System.Drawing.Point(124, 124)
        Me.LabelDatf6.Name = "LabelDatf6"
        Me.LabelDatf6.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf6.TabIndex = 32
        Me.LabelDatf6.Text = "Datf6"
        Me.LabelDatf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf7
        '
        Me.LabelDatf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf7.Location = New System.Drawing.Point(176, 124)
        Me.LabelDatf7.Name = "LabelDatf7"
        Me.LabelDatf7.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf7.TabIndex = 33
        Me.LabelDatf7.Text = "Datf7"
        Me.LabelDatf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf8
        '
        Me.LabelDatf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf8.Location = New System.Drawing.Point(228, 124)
        Me.LabelDatf8.Name = "LabelDatf8"
        Me.LabelDatf8.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf8.TabIndex = 34
        Me.LabelDatf8.Text = "Datf8"
        Me.LabelDatf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf9
        '
        Me.LabelDatf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf9.Location = New System.Drawing.Point(280, 124)
        Me.LabelDatf9.Name = "LabelDatf9"
        Me.LabelDatf9.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf9.TabIndex = 35
        Me.LabelDatf9.Text = "Datf9"
        Me.LabelDatf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf10
        '
        Me.LabelDatf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf10.Location = New System.Drawing.Point(332, 124)
        Me.LabelDatf10.Name = "LabelDatf10"
        Me.LabelDatf10.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf10.TabIndex = 36
        Me.LabelDatf10.Text = "Datf10"
        Me.LabelDatf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf11
        '
        Me.LabelDatf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf11.Location = New System.Drawing.Point(72, 140)
        Me.LabelDatf11.Name = "LabelDatf11"
        Me.LabelDatf11.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf11.TabIndex = 38
        Me.LabelDatf11.Text = "Datf11"
        Me.LabelDatf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf12
        '
        Me.LabelDatf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf12.Location = New System.Drawing.Point(124, 140)
        Me.LabelDatf12.Name = "LabelDatf12"
        Me.LabelDatf12.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf12.TabIndex = 39
        Me.LabelDatf12.Text = "Datf12"
        Me.LabelDatf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf13
        '
        Me.LabelDatf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf13.Location = New System.Drawing.Point(176, 140)
        Me.LabelDatf13.Name = "LabelDatf13"
        Me.LabelDatf13.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf13.TabIndex = 40
        Me.LabelDatf13.Text = "Datf13"
        Me.LabelDatf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelD2
        '
        Me.LabelD2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD2.Location = New System.Drawing.Point(176, 108)
        Me.LabelD2.Name = "LabelD2"
        Me.LabelD2.Size = New System.Drawing.Size(48, 16)
        Me.LabelD2.TabIndex = 26
        '
        'LabelD1
        '
        Me.LabelD1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD1.Location = New System.Drawing.Point(124, 108)
        Me.LabelD1.Name = "LabelD1"
        Me.LabelD1.Size = New System.Drawing.Size(48, 16)
        Me.LabelD1.TabIndex = 25
        '
        'PanelResult1
        '
        Me.PanelResult1.BackColor = System.Drawing.SystemColors.Control
        Me.PanelResult1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelResult1.Controls.Add(Me.LabelQY21)
        Me.PanelResult1.Controls.Add(Me.LabelQY11)
        Me.PanelResult1.Controls.Add(Me.LabelQX21)
        Me.PanelResult1.Controls.Add(Me.LabelQX11)
        Me.PanelResult1.Controls.Add(Me.LabelKenteiQ2)
        Me.PanelResult1.Controls.Add(Me.LabelQY2)
        Me.PanelResult1.Controls.Add(Me.lblResf36)
        Me.PanelResult1.Controls.Add(Me.lblResf32)
        Me.PanelResult1.Controls.Add(Me.lblResf29)
        Me.PanelResult1.Controls.Add(Me.lblResf23)
        Me.PanelResult1.Controls.Add(Me.LabelQY1)
        Me.PanelResult1.Controls.Add(Me.LabelQX2)
        Me.PanelResult1.Controls.Add(Me.LabelQX1)
        Me.PanelResult1.Controls.Add(Me.LabelKenteiQ1)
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
        Me.PanelResult1.Size = New System.Drawing.Size(240, 336)
        Me.PanelResult1.TabIndex = 0
        '
        'LabelQY21
        '
        Me.LabelQY21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQY21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQY21.ForeColor = System.Drawing.Color.Green
        Me.LabelQY21.Location = New System.Drawing.Point(56, 252)
        Me.LabelQY21.Name = "LabelQY21"
        Me.LabelQY21.Size = New System.Drawing.Size(28, 16)
        Me.LabelQY21.TabIndex = 51
        Me.LabelQY21.Text = "Y -"
        Me.LabelQY21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQY11
        '
        Me.LabelQY11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQY11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQY11.ForeColor = System.Drawing.Color.Green
        Me.LabelQY11.Location = New System.Drawing.Point(56, 232)
        Me.LabelQY11.Name = "LabelQY11"
        Me.LabelQY11.Size = New System.Drawing.Size(28, 16)
        Me.LabelQY11.TabIndex = 47
        Me.LabelQY11.Text = "Y +"
        Me.LabelQY11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQX21
        '
        Me.LabelQX21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQX21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQX21.ForeColor = System.Drawing.Color.Green
        Me.LabelQX21.Location = New System.Drawing.Point(56, 212)
        Me.LabelQX21.Name = "LabelQX21"
        Me.LabelQX21.Size = New System.Drawing.Size(28, 16)
        Me.LabelQX21.TabIndex = 43
        Me.LabelQX21.Text = "X -"
        Me.LabelQX21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQX11
        '
        Me.LabelQX11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQX11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQX11.ForeColor = System.Drawing.Color.Green
        Me.LabelQX11.Location = New System.Drawing.Point(56, 192)
        Me.LabelQX11.Name = "LabelQX11"
        Me.LabelQX11.Size = New System.Drawing.Size(28, 16)
        Me.LabelQX11.TabIndex = 39
        Me.LabelQX11.Text = "X +"
        Me.LabelQX11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelKenteiQ2
        '
        Me.LabelKenteiQ2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelKenteiQ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelKenteiQ2.ForeColor = System.Drawing.Color.Green
        Me.LabelKenteiQ2.Location = New System.Drawing.Point(4, 192)
        Me.LabelKenteiQ2.Name = "LabelKenteiQ2"
        Me.LabelKenteiQ2.Size = New System.Drawing.Size(48, 76)
        Me.LabelKenteiQ2.TabIndex = 38
        Me.LabelKenteiQ2.Text = "せん断"
        '
        'LabelQY2
        '
        Me.LabelQY2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQY2.ForeColor = System.Drawing.Color.Green
        Me.LabelQY2.Location = New System.Drawing.Point(56, 168)
        Me.LabelQY2.Name = "LabelQY2"
        Me.LabelQY2.Size = New System.Drawing.Size(28, 16)
        Me.LabelQY2.TabIndex = 34
        Me.LabelQY2.Text = "Y -"
        Me.LabelQY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf36
        '
        Me.lblResf36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf36.Location = New System.Drawing.Point(184, 168)
        Me.lblResf36.Name = "lblResf36"
        Me.lblResf36.Size = New System.Drawing.Size(44, 16)
        Me.lblResf36.TabIndex = 37
        Me.lblResf36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf32
        '
        Me.lblResf32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf32.Location = New System.Drawing.Point(184, 252)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(44, 16)
        Me.lblResf32.TabIndex = 54
        Me.lblResf32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf29
        '
        Me.lblResf29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf29.Location = New System.Drawing.Point(184, 192)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(44, 16)
        Me.lblResf29.TabIndex = 42
        Me.lblResf29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf23.Location = New System.Drawing.Point(136, 212)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(44, 16)
        Me.lblResf23.TabIndex = 45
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
        Me.LabelQY1.TabIndex = 30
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
        Me.LabelQX2.TabIndex = 26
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
        Me.LabelQX1.TabIndex = 22
        Me.LabelQX1.Text = "X +"
        Me.LabelQX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelKenteiQ1
        '
        Me.LabelKenteiQ1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelKenteiQ1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelKenteiQ1.ForeColor = System.Drawing.Color.Green
        Me.LabelKenteiQ1.Location = New System.Drawing.Point(4, 108)
        Me.LabelKenteiQ1.Name = "LabelKenteiQ1"
        Me.LabelKenteiQ1.Size = New System.Drawing.Size(48, 76)
        Me.LabelKenteiQ1.TabIndex = 21
        Me.LabelKenteiQ1.Text = "せん断"
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf24.Location = New System.Drawing.Point(88, 232)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(44, 16)
        Me.lblResf24.TabIndex = 48
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf22.Location = New System.Drawing.Point(88, 212)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(44, 16)
        Me.lblResf22.TabIndex = 44
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf21.Location = New System.Drawing.Point(136, 192)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(44, 16)
        Me.lblResf21.TabIndex = 41
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf20.Location = New System.Drawing.Point(88, 192)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(44, 16)
        Me.lblResf20.TabIndex = 40
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf25.Location = New System.Drawing.Point(136, 232)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(44, 16)
        Me.lblResf25.TabIndex = 49
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf26.Location = New System.Drawing.Point(88, 252)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(44, 16)
        Me.lblResf26.TabIndex = 52
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.White
        Me.lblResf28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf28.Location = New System.Drawing.Point(56, 276)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(172, 16)
        Me.lblResf28.TabIndex = 56
        Me.lblResf28.Text = "28"
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf27.Location = New System.Drawing.Point(136, 252)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(44, 16)
        Me.lblResf27.TabIndex = 53
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf31
        '
        Me.lblResf31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf31.Location = New System.Drawing.Point(184, 232)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(44, 16)
        Me.lblResf31.TabIndex = 50
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf30
        '
        Me.lblResf30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf30.Location = New System.Drawing.Point(184, 212)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(44, 16)
        Me.lblResf30.TabIndex = 46
        Me.lblResf30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf33.Location = New System.Drawing.Point(184, 108)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(44, 16)
        Me.lblResf33.TabIndex = 25
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf34
        '
        Me.lblResf34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf34.Location = New System.Drawing.Point(184, 128)
        Me.lblResf34.Name = "lblResf34"
        Me.lblResf34.Size = New System.Drawing.Size(44, 16)
        Me.lblResf34.TabIndex = 29
        Me.lblResf34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf35
        '
        Me.lblResf35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf35.Location = New System.Drawing.Point(184, 148)
        Me.lblResf35.Name = "lblResf35"
        Me.lblResf35.Size = New System.Drawing.Size(44, 16)
        Me.lblResf35.TabIndex = 33
        Me.lblResf35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelFb
        '
        Me.LabelFb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFb.ForeColor = System.Drawing.Color.Green
        Me.LabelFb.Location = New System.Drawing.Point(4, 276)
        Me.LabelFb.Name = "LabelFb"
        Me.LabelFb.Size = New System.Drawing.Size(48, 16)
        Me.LabelFb.TabIndex = 55
        Me.LabelFb.Text = "fc"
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
        Me.LabelMY2.TabIndex = 17
        Me.LabelMY2.Text = "Y -"
        Me.LabelMY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf16.Location = New System.Drawing.Point(88, 148)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(44, 16)
        Me.lblResf16.TabIndex = 31
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf17.Location = New System.Drawing.Point(136, 148)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(44, 16)
        Me.lblResf17.TabIndex = 32
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf12.Location = New System.Drawing.Point(88, 108)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(44, 16)
        Me.lblResf12.TabIndex = 23
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf9.Location = New System.Drawing.Point(88, 84)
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
        Me.lblResf3.Location = New System.Drawing.Point(88, 44)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 10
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
        Me.LabelMY1.TabIndex = 13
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
        Me.LabelMX2.TabIndex = 9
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
        Me.LabelMX1.TabIndex = 5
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
        Me.LabelKenteiM.TabIndex = 4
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
        Me.lblPos1.Text = "柱脚"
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
        Me.lblPos0.Text = "柱頭"
        Me.lblPos0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf4.Location = New System.Drawing.Point(136, 44)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(44, 16)
        Me.lblResf4.TabIndex = 11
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
        Me.lblResf2.TabIndex = 8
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
        Me.lblResf1.TabIndex = 7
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
        Me.lblResf0.TabIndex = 6
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf5.Location = New System.Drawing.Point(184, 44)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(44, 16)
        Me.lblResf5.TabIndex = 12
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf6.Location = New System.Drawing.Point(88, 64)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(44, 16)
        Me.lblResf6.TabIndex = 14
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf8.Location = New System.Drawing.Point(184, 64)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(44, 16)
        Me.lblResf8.TabIndex = 16
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf7.Location = New System.Drawing.Point(136, 64)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(44, 16)
        Me.lblResf7.TabIndex = 15
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf11.Location = New System.Drawing.Point(184, 84)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(44, 16)
        Me.lblResf11.TabIndex = 20
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf10.Location = New System.Drawing.Point(136, 84)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(44, 16)
        Me.lblResf10.TabIndex = 19
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf13.Location = New System.Drawing.Point(136, 108)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(44, 16)
        Me.lblResf13.TabIndex = 24
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf14.Location = New System.Drawing.Point(88, 128)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(44, 16)
        Me.lblResf14.TabIndex = 27
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf15.Location = New System.Drawing.Point(136, 128)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(44, 16)
        Me.lblResf15.TabIndex = 28
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf18.Location = New System.Drawing.Point(88, 168)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(44, 16)
        Me.lblResf18.TabIndex = 35
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf19.Location = New System.Drawing.Point(136, 168)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(44, 16)
        Me.lblResf19.TabIndex = 36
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
        Me.lblWarning.Size = New System.Drawing.Size(132, 16)
        Me.lblWarning.TabIndex = 6
        Me.lblWarning.Text = "なし"
        '
        'PanelData
        '
        Me.PanelData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelData.Controls.Add(Me.LabelD31)
        Me.PanelData.Controls.Add(Me.LabelD32)
        Me.PanelData.Controls.Add(Me.LabelD33)
        Me.PanelData.Controls.Add(Me.LabelD34)
        Me.PanelData.Controls.Add(Me.LabelD30)
        Me.PanelData.Controls.Add(Me.LabelD26)
        Me.PanelData.Controls.Add(Me.LabelD27)
        Me.PanelData.Controls.Add(Me.LabelD28)
        Me.PanelData.Controls.Add(Me.LabelD29)
        Me.PanelData.Controls.Add(Me.LabelD25)
        Me.PanelData.Controls.Add(Me.LabelD21)
        Me.PanelData.Controls.Add(Me.LabelD22)
        Me.PanelData.Controls.Add(Me.LabelD23)
        Me.PanelData.Controls.Add(Me.LabelD24)
        Me.PanelData.Controls.Add(Me.LabelD20)
        Me.PanelData.Controls.Add(Me.LabelD16)
        Me.PanelData.Controls.Add(Me.LabelD17)
        Me.PanelData.Controls.Add(Me.LabelD18)
        Me.PanelData.Controls.Add(Me.LabelD19)
        Me.PanelData.Controls.Add(Me.LabelD15)
        Me.PanelData.Controls.Add(Me.LabelD11)
        Me.PanelData.Controls.Add(Me.LabelD12)
        Me.PanelData.Controls.Add(Me.LabelD13)
        Me.PanelData.Controls.Add(Me.LabelD14)
        Me.PanelData.Controls.Add(Me.LabelD10)
        Me.PanelData.Controls.Add(Me.LabelD6)
        Me.PanelData.Controls.Add(Me.LabelD7)
        Me.PanelData.Controls.Add(Me.LabelD8)
        Me.PanelData.Controls.Add(Me.LabelD9)
        Me.PanelData.Controls.Add(Me.LabelDatf57)
        Me.PanelData.Controls.Add(Me.LabelDatf58)
        Me.PanelData.Controls.Add(Me.LabelDatf54)
        Me.PanelData.Controls.Add(Me.LabelDatf55)
        Me.PanelData.Controls.Add(Me.LabelDatf56)
        Me.PanelData.Controls.Add(Me.LabelDatf53)
        Me.PanelData.Controls.Add(Me.LabelDatf52)
        Me.PanelData.Controls.Add(Me.LabelDatf51)
        Me.PanelData.Controls.Add(Me.LabelDatf47)
        Me.PanelData.Controls.Add(Me.LabelDatf49)
        Me.PanelData.Controls.Add(Me.LabelDatf50)
        Me.PanelData.Controls.Add(Me.LabelDatf48)
        Me.PanelData.Controls.Add(Me.LabelDatf44)
        Me.PanelData.Controls.Add(Me.LabelDatf45)
        Me.PanelData.Controls.Add(Me.LabelDatf46)
        Me.PanelData.Controls.Add(Me.LabelDatf43)
        Me.PanelData.Controls.Add(Me.LabelDatf42)
        Me.PanelData.Controls.Add(Me.LabelDatf41)
        Me.PanelData.Controls.Add(Me.LabelDatf37)
        Me.PanelData.Controls.Add(Me.LabelDatf39)
        Me.PanelData.Controls.Add(Me.LabelDatf40)
        Me.PanelData.Controls.Add(Me.LabelDatf38)
        Me.PanelData.Controls.Add(Me.LabelDatf34)
        Me.PanelData.Controls.Add(Me.LabelDatf35)
        Me.PanelData.Controls.Add(Me.LabelDatf36)
        Me.PanelData.Controls.Add(Me.LabelDatf33)
        Me.PanelData.Controls.Add(Me.LabelDatf32)
        Me.PanelData.Controls.Add(Me.LabelDatf31)
        Me.PanelData.Controls.Add(Me.lblDatfNY2)
        Me.PanelData.Controls.Add(Me.lblDatfNY1)
        Me.PanelData.Controls.Add(Me.lblDatfNX2)
        Me.PanelData.Controls.Add(Me.lblDatfNX1)
        Me.PanelData.Controls.Add(Me.lblDatfNL)
        Me.PanelData.Controls.Add(Me.Label21)
        Me.PanelData.Controls.Add(Me.Label20)
        Me.PanelData.Controls.Add(Me.Label19)
        Me.PanelData.Controls.Add(Me.Label12)
        Me.PanelData.Controls.Add(Me.Label9)
        Me.PanelData.Controls.Add(Me.Label6)
        Me.PanelData.Controls.Add(Me.LabelY2)
        Me.PanelData.Controls.Add(Me.lblDatfQY2)
        Me.PanelData.Controls.Add(Me.lblDatfMY2)
        Me.PanelData.Controls.Add(Me.LabelD5)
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
        Me.PanelData.Controls.Add(Me.Label16)
        Me.PanelData.Controls.Add(Me.Label14)
        Me.PanelData.Controls.Add(Me.Label13)
        Me.PanelData.Controls.Add(Me.LabelShape1)
        Me.PanelData.Controls.Add(Me.lblDatfQL)
        Me.PanelData.Controls.Add(Me.LabelDatf1)
        Me.PanelData.Controls.Add(Me.LabelDatf2)
        Me.PanelData.Controls.Add(Me.LabelDatf3)
        Me.PanelData.Controls.Add(Me.Label8)
        Me.PanelData.Controls.Add(Me.Label7)
        Me.PanelData.Controls.Add(Me.lblDatPos)
        Me.PanelData.Controls.Add(Me.Label10)
        Me.PanelData.Controls.Add(Me.LabelZakutsu1)
        Me.PanelData.Controls.Add(Me.LabelDatf0)
        Me.PanelData.Controls.Add(Me.LabelDatf13)
        Me.PanelData.Controls.Add(Me.LabelDatf4)
        Me.PanelData.Controls.Add(Me.LabelDatf5)
        Me.PanelData.Controls.Add(Me.LabelDatf9)
        Me.PanelData.Controls.Add(Me.LabelD1)
        Me.PanelData.Controls.Add(Me.LabelDatf11)
        Me.PanelData.Controls.Add(Me.Label28)
        Me.PanelData.Controls.Add(Me.LabelDatf12)
        Me.PanelData.Controls.Add(Me.LabelDatf10)
        Me.PanelData.Controls.Add(Me.LabelDatf6)
        Me.PanelData.Controls.Add(Me.Label3)
        Me.PanelData.Controls.Add(Me.Label25)
        Me.PanelData.Controls.Add(Me.LabelDatf7)
        Me.PanelData.Controls.Add(Me.lblDatfML)
        Me.PanelData.Controls.Add(Me.LabelDatf8)
        Me.PanelData.Controls.Add(Me.LabelD2)
        Me.PanelData.Controls.Add(Me.LabelD3)
        Me.PanelData.Controls.Add(Me.LabelD4)
        Me.PanelData.Controls.Add(Me.lblDatfMY1)
        Me.PanelData.Controls.Add(Me.lblDatfQY1)
        Me.PanelData.Controls.Add(Me.LabelY1)
        Me.PanelData.Location = New System.Drawing.Point(256, 84)
        Me.PanelData.Name = "PanelData"
        Me.PanelData.Size = New System.Drawing.Size(392, 376)
        Me.PanelData.TabIndex = 3
        '
        'LabelD31
        '
        Me.LabelD31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD31.Location = New System.Drawing.Point(280, 316)
        Me.LabelD31.Name = "LabelD31"
        Me.LabelD31.Size = New System.Drawing.Size(48, 16)
        Me.LabelD31.TabIndex = 116
        '
        'LabelD32
        '
        Me.LabelD32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD32.Location = New System.Drawing.Point(332, 316)
        Me.LabelD32.Name = "LabelD32"
        Me.LabelD32.Size = New System.Drawing.Size(48, 16)
        Me.LabelD32.TabIndex = 117
        '
        'LabelD33
        '
        Me.LabelD33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD33.Location = New System.Drawing.Point(280, 348)
        Me.LabelD33.Name = "LabelD33"
        Me.LabelD33.Size = New System.Drawing.Size(48, 16)
        Me.LabelD33.TabIndex = 130
        '
        'LabelD34
        '
        Me.LabelD34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD34.Location = New System.Drawing.Point(332, 348)
        Me.LabelD34.Name = "LabelD34"
        Me.LabelD34.Size = New System.Drawing.Size(48, 16)
        Me.LabelD34.TabIndex = 0
        '
        'LabelD30
        '
        Me.LabelD30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD30.Location = New System.Drawing.Point(228, 316)
        Me.LabelD30.Name = "LabelD30"
        Me.LabelD30.Size = New System.Drawing.Size(48, 16)
        Me.LabelD30.TabIndex = 115
        '
        'LabelD26
        '
        Me.LabelD26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD26.Location = New System.Drawing.Point(280, 296)
        Me.LabelD26.Name = "LabelD26"
        Me.LabelD26.Size = New System.Drawing.Size(48, 16)
        Me.LabelD26.TabIndex = 108
        '
        'LabelD27
        '
        Me.LabelD27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD27.Location = New System.Drawing.Point(332, 296)
        Me.LabelD27.Name = "LabelD27"
        Me.LabelD27.Size = New System.Drawing.Size(48, 16)
        Me.LabelD27.TabIndex = 109
        '
        'LabelD28
        '
        Me.LabelD28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD28.Location = New System.Drawing.Point(124, 316)
        Me.LabelD28.Name = "LabelD28"
        Me.LabelD28.Size = New System.Drawing.Size(48, 16)
        Me.LabelD28.TabIndex = 113
        '
        'LabelD29
        '
        Me.LabelD29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD29.Location = New System.Drawing.Point(176, 316)
        Me.LabelD29.Name = "LabelD29"
        Me.LabelD29.Size = New System.Drawing.Size(48, 16)
        Me.LabelD29.TabIndex = 114
        '
        'LabelD25
        '
        Me.LabelD25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD25.Location = New System.Drawing.Point(280, 264)
        Me.LabelD25.Name = "LabelD25"
        Me.LabelD25.Size = New System.Drawing.Size(48, 16)
        Me.LabelD25.TabIndex = 95
        '
        'LabelD21
        '
        Me.LabelD21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD21.Location = New System.Drawing.Point(332, 244)
        Me.LabelD21.Name = "LabelD21"
        Me.LabelD21.Size = New System.Drawing.Size(48, 16)
        Me.LabelD21.TabIndex = 88
        '
        'LabelD22
        '
        Me.LabelD22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD22.Location = New System.Drawing.Point(124, 264)
        Me.LabelD22.Name = "LabelD22"
        Me.LabelD22.Size = New System.Drawing.Size(48, 16)
        Me.LabelD22.TabIndex = 92
        '
        'LabelD23
        '
        Me.LabelD23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD23.Location = New System.Drawing.Point(176, 264)
        Me.LabelD23.Name = "LabelD23"
        Me.LabelD23.Size = New System.Drawing.Size(48, 16)
        Me.LabelD23.TabIndex = 93
        '
        'LabelD24
        '
        Me.LabelD24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD24.Location = New System.Drawing.Point(228, 264)
        Me.LabelD24.Name = "LabelD24"
        Me.LabelD24.Size = New System.Drawing.Size(48, 16)
        Me.LabelD24.TabIndex = 94
        '
        'LabelD20
        '
        Me.LabelD20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD20.Location = New System.Drawing.Point(280, 244)
        Me.LabelD20.Name = "LabelD20"
        Me.LabelD20.Size = New System.Drawing.Size(48, 16)
        Me.LabelD20.TabIndex = 87
        '
        'LabelD16
        '
        Me.LabelD16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD16.Location = New System.Drawing.Point(176, 212)
        Me.LabelD16.Name = "LabelD16"
        Me.LabelD16.Size = New System.Drawing.Size(48, 16)
        Me.LabelD16.TabIndex = 71
        '
        'LabelD17
        '
        Me.LabelD17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD17.Location = New System.Drawing.Point(228, 212)
        Me.LabelD17.Name = "LabelD17"
        Me.LabelD17.Size = New System.Drawing.Size(48, 16)
        Me.LabelD17.TabIndex = 72
        '
        'LabelD18
        '
        Me.LabelD18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD18.Location = New System.Drawing.Point(280, 212)
        Me.LabelD18.Name = "LabelD18"
        Me.LabelD18.Size = New System.Drawing.Size(48, 16)
        Me.LabelD18.TabIndex = 73
        '
        'LabelD19
        '
        Me.LabelD19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD19.Location = New System.Drawing.Point(332, 212)
        Me.LabelD19.Name = "LabelD19"
        Me.LabelD19.Size = New System.Drawing.Size(48, 16)
        Me.LabelD19.TabIndex = 74
        '
        'LabelD15
        '
        Me.LabelD15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD15.Location = New System.Drawing.Point(124, 212)
        Me.LabelD15.Name = "LabelD15"
        Me.LabelD15.Size = New System.Drawing.Size(48, 16)
        Me.LabelD15.TabIndex = 70
        '
        'LabelD11
        '
        Me.LabelD11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD11.Location = New System.Drawing.Point(280, 160)
        Me.LabelD11.Name = "LabelD11"
        Me.LabelD11.Size = New System.Drawing.Size(48, 16)
        Me.LabelD11.TabIndex = 50
        '
        'LabelD12
        '
        Me.LabelD12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD12.Location = New System.Drawing.Point(332, 160)
        Me.LabelD12.Name = "LabelD12"
        Me.LabelD12.Size = New System.Drawing.Size(48, 16)
        Me.LabelD12.TabIndex = 51
        '
        'LabelD13
        '
        Me.LabelD13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD13.Location = New System.Drawing.Point(280, 192)
        Me.LabelD13.Name = "LabelD13"
        Me.LabelD13.Size = New System.Drawing.Size(48, 16)
        Me.LabelD13.TabIndex = 64
        '
        'LabelD14
        '
        Me.LabelD14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD14.Location = New System.Drawing.Point(332, 192)
        Me.LabelD14.Name = "LabelD14"
        Me.LabelD14.Size = New System.Drawing.Size(48, 16)
        Me.LabelD14.TabIndex = 65
        '
        'LabelD10
        '
        Me.LabelD10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD10.Location = New System.Drawing.Point(228, 160)
        Me.LabelD10.Name = "LabelD10"
        Me.LabelD10.Size = New System.Drawing.Size(48, 16)
        Me.LabelD10.TabIndex = 49
        '
        'LabelD6
        '
        Me.LabelD6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD6.Location = New System.Drawing.Point(280, 140)
        Me.LabelD6.Name = "LabelD6"
        Me.LabelD6.Size = New System.Drawing.Size(48, 16)
        Me.LabelD6.TabIndex = 42
        '
        'LabelD7
        '
        Me.LabelD7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD7.Location = New System.Drawing.Point(332, 140)
        Me.LabelD7.Name = "LabelD7"
        Me.LabelD7.Size = New System.Drawing.Size(48, 16)
        Me.LabelD7.TabIndex = 43
        '
        'LabelD8
        '
        Me.LabelD8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD8.Location = New System.Drawing.Point(124, 160)
        Me.LabelD8.Name = "LabelD8"
        Me.LabelD8.Size = New System.Drawing.Size(48, 16)
        Me.LabelD8.TabIndex = 47
        '
        'LabelD9
        '
        Me.LabelD9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD9.Location = New System.Drawing.Point(176, 160)
        Me.LabelD9.Name = "LabelD9"
        Me.LabelD9.Size = New System.Drawing.Size(48, 16)
        Me.LabelD9.TabIndex = 48
        '
        'LabelDatf57
        '
        Me.LabelDatf57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf57.Location = New System.Drawing.Point(176, 348)
        Me.LabelDatf57.Name = "LabelDatf57"
        Me.LabelDatf57.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf57.TabIndex = 128
        Me.LabelDatf57.Text = "Datf57"
        Me.LabelDatf57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf58
        '
        Me.LabelDatf58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf58.Location = New System.Drawing.Point(228, 348)
        Me.LabelDatf58.Name = "LabelDatf58"
        Me.LabelDatf58.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf58.TabIndex = 129
        Me.LabelDatf58.Text = "Datf58"
        Me.LabelDatf58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf54
        '
        Me.LabelDatf54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf54.Location = New System.Drawing.Point(332, 332)
        Me.LabelDatf54.Name = "LabelDatf54"
        Me.LabelDatf54.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf54.TabIndex = 124
        Me.LabelDatf54.Text = "Datf54"
        Me.LabelDatf54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf55
        '
        Me.LabelDatf55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf55.Location = New System.Drawing.Point(72, 348)
        Me.LabelDatf55.Name = "LabelDatf55"
        Me.LabelDatf55.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf55.TabIndex = 126
        Me.LabelDatf55.Text = "Datf55"
        Me.LabelDatf55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf56
        '
        Me.LabelDatf56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf56.Location = New System.Drawing.Point(124, 348)
        Me.LabelDatf56.Name = "LabelDatf56"
        Me.LabelDatf56.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf56.TabIndex = 127
        Me.LabelDatf56.Text = "Datf56"
        Me.LabelDatf56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf53
        '
        Me.LabelDatf53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf53.Location = New System.Drawing.Point(280, 332)
        Me.LabelDatf53.Name = "LabelDatf53"
        Me.LabelDatf53.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf53.TabIndex = 123
        Me.LabelDatf53.Text = "Datf53"
        Me.LabelDatf53.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf52
        '
        Me.LabelDatf52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf52.Location = New System.Drawing.Point(228, 332)
        Me.LabelDatf52.Name = "LabelDatf52"
        Me.LabelDatf52.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf52.TabIndex = 122
        Me.LabelDatf52.Text = "Datf52"
        Me.LabelDatf52.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf51
        '
        Me.LabelDatf51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf51.Location = New System.Drawing.Point(176, 332)
        Me.LabelDatf51.Name = "LabelDatf51"
        Me.LabelDatf51.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf51.TabIndex = 121
        Me.LabelDatf51.Text = "Datf51"
        Me.LabelDatf51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf47
        '
        Me.LabelDatf47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf47.Location = New System.Drawing.Point(228, 296)
        Me.LabelDatf47.Name = "LabelDatf47"
        Me.LabelDatf47.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf47.TabIndex = 107
        Me.LabelDatf47.Text = "Datf47"
        Me.LabelDatf47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf49
        '
        Me.LabelDatf49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf49.Location = New System.Drawing.Point(72, 332)
        Me.LabelDatf49.Name = "LabelDatf49"
        Me.LabelDatf49.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf49.TabIndex = 119
        Me.LabelDatf49.Text = "Datf49"
        Me.LabelDatf49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf50
        '
        Me.LabelDatf50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf50.Location = New System.Drawing.Point(124, 332)
        Me.LabelDatf50.Name = "LabelDatf50"
        Me.LabelDatf50.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf50.TabIndex = 120
        Me.LabelDatf50.Text = "Datf50"
        Me.LabelDatf50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf48
        '
        Me.LabelDatf48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf48.Location = New System.Drawing.Point(72, 316)
        Me.LabelDatf48.Name = "LabelDatf48"
        Me.LabelDatf48.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf48.TabIndex = 112
        Me.LabelDatf48.Text = "Datf48"
        Me.LabelDatf48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf44
        '
        Me.LabelDatf44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf44.Location = New System.Drawing.Point(72, 296)
        Me.LabelDatf44.Name = "LabelDatf44"
        Me.LabelDatf44.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf44.TabIndex = 104
        Me.LabelDatf44.Text = "Datf44"
        Me.LabelDatf44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf45
        '
        Me.LabelDatf45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf45.Location = New System.Drawing.Point(124, 296)
        Me.LabelDatf45.Name = "LabelDatf45"
        Me.LabelDatf45.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf45.TabIndex = 105
        Me.LabelDatf45.Text = "Datf45"
        Me.LabelDatf45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf46
        '
        Me.LabelDatf46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf46.Location = New System.Drawing.Point(176, 296)
        Me.LabelDatf46.Name = "LabelDatf46"
        Me.LabelDatf46.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf46.TabIndex = 106
        Me.LabelDatf46.Text = "Datf46"
        Me.LabelDatf46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf43
        '
        Me.LabelDatf43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf43.Location = New System.Drawing.Point(332, 280)
        Me.LabelDatf43.Name = "LabelDatf43"
        Me.LabelDatf43.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf43.TabIndex = 102
        Me.LabelDatf43.Text = "Datf43"
        Me.LabelDatf43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf42
        '
        Me.LabelDatf42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf42.Location = New System.Drawing.Point(280, 280)
        Me.LabelDatf42.Name = "LabelDatf42"
        Me.LabelDatf42.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf42.TabIndex = 101
        Me.LabelDatf42.Text = "Datf42"
        Me.LabelDatf42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf41
        '
        Me.LabelDatf41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf41.Location = New System.Drawing.Point(228, 280)
        Me.LabelDatf41.Name = "LabelDatf41"
        Me.LabelDatf41.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf41.TabIndex = 100
        Me.LabelDatf41.Text = "Datf41"
        Me.LabelDatf41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf37
        '
        Me.LabelDatf37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf37.Location = New System.Drawing.Point(72, 264)
        Me.LabelDatf37.Name = "LabelDatf37"
        Me.LabelDatf37.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf37.TabIndex = 91
        Me.LabelDatf37.Text = "Datf37"
        Me.LabelDatf37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf39
        '
        Me.LabelDatf39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf39.Location = New System.Drawing.Point(124, 280)
        Me.LabelDatf39.Name = "LabelDatf39"
        Me.LabelDatf39.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf39.TabIndex = 98
        Me.LabelDatf39.Text = "Datf39"
        Me.LabelDatf39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf40
        '
        Me.LabelDatf40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf40.Location = New System.Drawing.Point(176, 280)
        Me.LabelDatf40.Name = "LabelDatf40"
        Me.LabelDatf40.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf40.TabIndex = 99
        Me.LabelDatf40.Text = "Datf40"
        Me.LabelDatf40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf38
        '
        Me.LabelDatf38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf38.Location = New System.Drawing.Point(72, 280)
        Me.LabelDatf38.Name = "LabelDatf38"
        Me.LabelDatf38.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf38.TabIndex = 97
        Me.LabelDatf38.Text = "Datf38"
        Me.LabelDatf38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf34
        '
        Me.LabelDatf34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf34.Location = New System.Drawing.Point(124, 244)
        Me.LabelDatf34.Name = "LabelDatf34"
        Me.LabelDatf34.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf34.TabIndex = 84
        Me.LabelDatf34.Text = "Datf34"
        Me.LabelDatf34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf35
        '
        Me.LabelDatf35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf35.Location = New System.Drawing.Point(176, 244)
        Me.LabelDatf35.Name = "LabelDatf35"
        Me.LabelDatf35.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf35.TabIndex = 85
        Me.LabelDatf35.Text = "Datf35"
        Me.LabelDatf35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf36
        '
        Me.LabelDatf36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf36.Location = New System.Drawing.Point(228, 244)
        Me.LabelDatf36.Name = "LabelDatf36"
        Me.LabelDatf36.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf36.TabIndex = 86
        Me.LabelDatf36.Text = "Datf36"
        Me.LabelDatf36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf33
        '
        Me.LabelDatf33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf33.Location = New System.Drawing.Point(72, 244)
        Me.LabelDatf33.Name = "LabelDatf33"
        Me.LabelDatf33.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf33.TabIndex = 83
        Me.LabelDatf33.Text = "Datf33"
        Me.LabelDatf33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf32
        '
        Me.LabelDatf32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf32.Location = New System.Drawing.Point(332, 228)
        Me.LabelDatf32.Name = "LabelDatf32"
        Me.LabelDatf32.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf32.TabIndex = 81
        Me.LabelDatf32.Text = "Datf32"
        Me.LabelDatf32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf31
        '
        Me.LabelDatf31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf31.Location = New System.Drawing.Point(280, 228)
        Me.LabelDatf31.Name = "LabelDatf31"
        Me.LabelDatf31.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf31.TabIndex = 80
        Me.LabelDatf31.Text = "Datf31"
        Me.LabelDatf31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDatfNY2
        '
        Me.lblDatfNY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfNY2.Location = New System.Drawing.Point(48, 316)
        Me.lblDatfNY2.Name = "lblDatfNY2"
        Me.lblDatfNY2.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfNY2.TabIndex = 111
        Me.lblDatfNY2.Text = "N"
        Me.lblDatfNY2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfNY1
        '
        Me.lblDatfNY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfNY1.Location = New System.Drawing.Point(48, 264)
        Me.lblDatfNY1.Name = "lblDatfNY1"
        Me.lblDatfNY1.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfNY1.TabIndex = 90
        Me.lblDatfNY1.Text = "N"
        Me.lblDatfNY1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfNX2
        '
        Me.lblDatfNX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfNX2.Location = New System.Drawing.Point(48, 212)
        Me.lblDatfNX2.Name = "lblDatfNX2"
        Me.lblDatfNX2.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfNX2.TabIndex = 68
        Me.lblDatfNX2.Text = "N"
        Me.lblDatfNX2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfNX1
        '
        Me.lblDatfNX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfNX1.Location = New System.Drawing.Point(48, 160)
        Me.lblDatfNX1.Name = "lblDatfNX1"
        Me.lblDatfNX1.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfNX1.TabIndex = 45
        Me.lblDatfNX1.Text = "N"
        Me.lblDatfNX1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfNL
        '
        Me.lblDatfNL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfNL.Location = New System.Drawing.Point(48, 108)
        Me.lblDatfNL.Name = "lblDatfNL"
        Me.lblDatfNL.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfNL.TabIndex = 23
        Me.lblDatfNL.Text = "N"
        Me.lblDatfNL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(332, 88)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 16)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "中央Y"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Location = New System.Drawing.Point(280, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 16)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "中央X"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Location = New System.Drawing.Point(228, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 16)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "柱脚Y"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(176, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 16)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "柱脚X"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(124, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 16)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "柱頭Y"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(72, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "柱頭X"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelY2
        '
        Me.LabelY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelY2.Location = New System.Drawing.Point(12, 316)
        Me.LabelY2.Name = "LabelY2"
        Me.LabelY2.Size = New System.Drawing.Size(32, 48)
        Me.LabelY2.TabIndex = 110
        Me.LabelY2.Text = "Y -"
        Me.LabelY2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfQY2
        '
        Me.lblDatfQY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQY2.Location = New System.Drawing.Point(48, 348)
        Me.lblDatfQY2.Name = "lblDatfQY2"
        Me.lblDatfQY2.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfQY2.TabIndex = 125
        Me.lblDatfQY2.Text = "Q"
        Me.lblDatfQY2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfMY2
        '
        Me.lblDatfMY2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfMY2.Location = New System.Drawing.Point(48, 332)
        Me.lblDatfMY2.Name = "lblDatfMY2"
        Me.lblDatfMY2.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfMY2.TabIndex = 118
        Me.lblDatfMY2.Text = "M"
        Me.lblDatfMY2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelD5
        '
        Me.LabelD5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD5.Location = New System.Drawing.Point(332, 108)
        Me.LabelD5.Name = "LabelD5"
        Me.LabelD5.Size = New System.Drawing.Size(48, 16)
        Me.LabelD5.TabIndex = 29
        '
        'LabelDatf27
        '
        Me.LabelDatf27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf27.Location = New System.Drawing.Point(72, 228)
        Me.LabelDatf27.Name = "LabelDatf27"
        Me.LabelDatf27.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf27.TabIndex = 76
        Me.LabelDatf27.Text = "Datf27"
        Me.LabelDatf27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf29
        '
        Me.LabelDatf29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf29.Location = New System.Drawing.Point(176, 228)
        Me.LabelDatf29.Name = "LabelDatf29"
        Me.LabelDatf29.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf29.TabIndex = 78
        Me.LabelDatf29.Text = "Datf29"
        Me.LabelDatf29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf30
        '
        Me.LabelDatf30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf30.Location = New System.Drawing.Point(228, 228)
        Me.LabelDatf30.Name = "LabelDatf30"
        Me.LabelDatf30.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf30.TabIndex = 79
        Me.LabelDatf30.Text = "Datf30"
        Me.LabelDatf30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf28
        '
        Me.LabelDatf28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf28.Location = New System.Drawing.Point(124, 228)
        Me.LabelDatf28.Name = "LabelDatf28"
        Me.LabelDatf28.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf28.TabIndex = 77
        Me.LabelDatf28.Text = "Datf28"
        Me.LabelDatf28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf24
        '
        Me.LabelDatf24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf24.Location = New System.Drawing.Point(176, 192)
        Me.LabelDatf24.Name = "LabelDatf24"
        Me.LabelDatf24.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf24.TabIndex = 62
        Me.LabelDatf24.Text = "Datf24"
        Me.LabelDatf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf25
        '
        Me.LabelDatf25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf25.Location = New System.Drawing.Point(228, 192)
        Me.LabelDatf25.Name = "LabelDatf25"
        Me.LabelDatf25.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf25.TabIndex = 63
        Me.LabelDatf25.Text = "Datf25"
        Me.LabelDatf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf26
        '
        Me.LabelDatf26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf26.Location = New System.Drawing.Point(72, 212)
        Me.LabelDatf26.Name = "LabelDatf26"
        Me.LabelDatf26.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf26.TabIndex = 69
        Me.LabelDatf26.Text = "Datf26"
        Me.LabelDatf26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelX2
        '
        Me.LabelX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelX2.Location = New System.Drawing.Point(12, 212)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(32, 48)
        Me.LabelX2.TabIndex = 66
        Me.LabelX2.Text = "X -"
        Me.LabelX2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfQX2
        '
        Me.lblDatfQX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQX2.Location = New System.Drawing.Point(48, 244)
        Me.lblDatfQX2.Name = "lblDatfQX2"
        Me.lblDatfQX2.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfQX2.TabIndex = 82
        Me.lblDatfQX2.Text = "Q"
        Me.lblDatfQX2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfMX2
        '
        Me.lblDatfMX2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfMX2.Location = New System.Drawing.Point(48, 228)
        Me.lblDatfMX2.Name = "lblDatfMX2"
        Me.lblDatfMX2.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfMX2.TabIndex = 75
        Me.lblDatfMX2.Text = "M"
        Me.lblDatfMX2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelX1
        '
        Me.LabelX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelX1.Location = New System.Drawing.Point(12, 160)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(32, 48)
        Me.LabelX1.TabIndex = 44
        Me.LabelX1.Text = "X +"
        Me.LabelX1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfQX1
        '
        Me.lblDatfQX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQX1.Location = New System.Drawing.Point(48, 192)
        Me.lblDatfQX1.Name = "lblDatfQX1"
        Me.lblDatfQX1.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfQX1.TabIndex = 59
        Me.lblDatfQX1.Text = "Q"
        Me.lblDatfQX1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfMX1
        '
        Me.lblDatfMX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfMX1.Location = New System.Drawing.Point(48, 176)
        Me.lblDatfMX1.Name = "lblDatfMX1"
        Me.lblDatfMX1.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfMX1.TabIndex = 52
        Me.lblDatfMX1.Text = "M"
        Me.lblDatfMX1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelDatf23
        '
        Me.LabelDatf23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf23.Location = New System.Drawing.Point(124, 192)
        Me.LabelDatf23.Name = "LabelDatf23"
        Me.LabelDatf23.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf23.TabIndex = 61
        Me.LabelDatf23.Text = "Datf23"
        Me.LabelDatf23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf22
        '
        Me.LabelDatf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf22.Location = New System.Drawing.Point(72, 192)
        Me.LabelDatf22.Name = "LabelDatf22"
        Me.LabelDatf22.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf22.TabIndex = 60
        Me.LabelDatf22.Text = "Datf22"
        Me.LabelDatf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf21
        '
        Me.LabelDatf21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf21.Location = New System.Drawing.Point(332, 176)
        Me.LabelDatf21.Name = "LabelDatf21"
        Me.LabelDatf21.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf21.TabIndex = 58
        Me.LabelDatf21.Text = "Datf21"
        Me.LabelDatf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf17
        '
        Me.LabelDatf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf17.Location = New System.Drawing.Point(124, 176)
        Me.LabelDatf17.Name = "LabelDatf17"
        Me.LabelDatf17.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf17.TabIndex = 54
        Me.LabelDatf17.Text = "Datf17"
        Me.LabelDatf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf19
        '
        Me.LabelDatf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf19.Location = New System.Drawing.Point(228, 176)
        Me.LabelDatf19.Name = "LabelDatf19"
        Me.LabelDatf19.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf19.TabIndex = 56
        Me.LabelDatf19.Text = "Datf19"
        Me.LabelDatf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf20
        '
        Me.LabelDatf20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf20.Location = New System.Drawing.Point(280, 176)
        Me.LabelDatf20.Name = "LabelDatf20"
        Me.LabelDatf20.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf20.TabIndex = 57
        Me.LabelDatf20.Text = "Datf20"
        Me.LabelDatf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf18
        '
        Me.LabelDatf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf18.Location = New System.Drawing.Point(176, 176)
        Me.LabelDatf18.Name = "LabelDatf18"
        Me.LabelDatf18.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf18.TabIndex = 55
        Me.LabelDatf18.Text = "Datf18"
        Me.LabelDatf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf14
        '
        Me.LabelDatf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf14.Location = New System.Drawing.Point(228, 140)
        Me.LabelDatf14.Name = "LabelDatf14"
        Me.LabelDatf14.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf14.TabIndex = 41
        Me.LabelDatf14.Text = "Datf14"
        Me.LabelDatf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf15
        '
        Me.LabelDatf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf15.Location = New System.Drawing.Point(72, 160)
        Me.LabelDatf15.Name = "LabelDatf15"
        Me.LabelDatf15.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf15.TabIndex = 46
        Me.LabelDatf15.Text = "Datf15"
        Me.LabelDatf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf16
        '
        Me.LabelDatf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf16.Location = New System.Drawing.Point(72, 176)
        Me.LabelDatf16.Name = "LabelDatf16"
        Me.LabelDatf16.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf16.TabIndex = 53
        Me.LabelDatf16.Text = "Datf16"
        Me.LabelDatf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelL
        '
        Me.LabelL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelL.Location = New System.Drawing.Point(12, 108)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(32, 48)
        Me.LabelL.TabIndex = 22
        Me.LabelL.Text = "長期"
        Me.LabelL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 68)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 12)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "各荷重時の設計応力"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(212, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 12)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "( Y )"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(128, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(28, 12)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "( X )"
        '
        'LabelShape1
        '
        Me.LabelShape1.Location = New System.Drawing.Point(72, 8)
        Me.LabelShape1.Name = "LabelShape1"
        Me.LabelShape1.Size = New System.Drawing.Size(304, 16)
        Me.LabelShape1.TabIndex = 1
        Me.LabelShape1.Text = "Shape1"
        '
        'LabelD3
        '
        Me.LabelD3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD3.Location = New System.Drawing.Point(228, 108)
        Me.LabelD3.Name = "LabelD3"
        Me.LabelD3.Size = New System.Drawing.Size(48, 16)
        Me.LabelD3.TabIndex = 27
        '
        'LabelD4
        '
        Me.LabelD4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelD4.Location = New System.Drawing.Point(280, 108)
        Me.LabelD4.Name = "LabelD4"
        Me.LabelD4.Size = New System.Drawing.Size(48, 16)
        Me.LabelD4.TabIndex = 28
        '
        'lblDatfMY1
        '
        Me.lblDatfMY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfMY1.Location = New System.Drawing.Point(48, 280)
        Me.lblDatfMY1.Name = "lblDatfMY1"
        Me.lblDatfMY1.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfMY1.TabIndex = 96
        Me.lblDatfMY1.Text = "M"
        Me.lblDatfMY1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDatfQY1
        '
        Me.lblDatfQY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQY1.Location = New System.Drawing.Point(48, 296)
        Me.lblDatfQY1.Name = "lblDatfQY1"
        Me.lblDatfQY1.Size = New System.Drawing.Size(20, 16)
        Me.lblDatfQY1.TabIndex = 103
        Me.lblDatfQY1.Text = "Q"
        Me.lblDatfQY1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelY1
        '
        Me.LabelY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelY1.Location = New System.Drawing.Point(12, 264)
        Me.LabelY1.Name = "LabelY1"
        Me.LabelY1.Size = New System.Drawing.Size(32, 48)
        Me.LabelY1.TabIndex = 89
        Me.LabelY1.Text = "Y +"
        Me.LabelY1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(264, 64)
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
        Me.LabelCurData.TabIndex = 12
        Me.LabelCurData.Text = "-"
        '
        'btnSection
        '
        Me.btnSection.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSection.Location = New System.Drawing.Point(96, 432)
        Me.btnSection.Name = "btnSection"
        Me.btnSection.Size = New System.Drawing.Size(76, 24)
        Me.btnSection.TabIndex = 2
        Me.btnSection.Text = "断面の変更"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(658, 468)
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
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "柱の設計(S)"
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
