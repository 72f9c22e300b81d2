Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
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
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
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
        Me.LabelDatf14 = New System.Windows.Forms.Label
        Me.LabelDatf16 = New System.Windows.Forms.Label
        Me.LabelDatf17 = New System.Windows.Forms.Label
        Me.LabelDatf15 = New System.Windows.Forms.Label
        Me.LabelDatf18 = New System.Windows.Forms.Label
        Me.LabelDatf19 = New System.Windows.Forms.Label
        Me.LabelDatf20 = New System.Windows.Forms.Label
        Me.LabelDatf22 = New System.Windows.Forms.Label
        Me.LabelDatf21 = New System.Windows.Forms.Label
        Me.PanelResult = New System.Windows.Forms.Panel
        Me.LinkShowGraph = New System.Windows.Forms.LinkLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblResf43 = New System.Windows.Forms.Label
        Me.lblResf42 = New System.Windows.Forms.Label
        Me.lblResf41 = New System.Windows.Forms.Label
        Me.lblResf40 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.LabelShyukyoku2 = New System.Windows.Forms.Label
        Me.LabelNd3 = New System.Windows.Forms.Label
        Me.LabelQa2 = New System.Windows.Forms.Label
        Me.LabelShyukyoku1 = New System.Windows.Forms.Label
        Me.LabelQd2 = New System.Windows.Forms.Label
        Me.LabelMa2 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.LabelMa4 = New System.Windows.Forms.Label
        Me.lblResf31 = New System.Windows.Forms.Label
        Me.lblResf29 = New System.Windows.Forms.Label
        Me.LabelQa3 = New System.Windows.Forms.Label
        Me.lblResf34 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.lblResf35 = New System.Windows.Forms.Label
        Me.lblResf32 = New System.Windows.Forms.Label
        Me.lblResf39 = New System.Windows.Forms.Label
        Me.LabelTanki1 = New System.Windows.Forms.Label
        Me.LabelMd3 = New System.Windows.Forms.Label
        Me.LabelTanki2 = New System.Windows.Forms.Label
        Me.LabelQd4 = New System.Windows.Forms.Label
        Me.lblResf36 = New System.Windows.Forms.Label
        Me.lblResf37 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.LabelQa1 = New System.Windows.Forms.Label
        Me.LabelMa1 = New System.Windows.Forms.Label
        Me.LabelQa4 = New System.Windows.Forms.Label
        Me.lblResf30 = New System.Windows.Forms.Label
        Me.LabelPosY1 = New System.Windows.Forms.Label
        Me.lblPosX1 = New System.Windows.Forms.Label
        Me.lblResf4 = New System.Windows.Forms.Label
        Me.lblResf2 = New System.Windows.Forms.Label
        Me.lblResf1 = New System.Windows.Forms.Label
        Me.lblResf0 = New System.Windows.Forms.Label
        Me.lblResf5 = New System.Windows.Forms.Label
        Me.lblResf6 = New System.Windows.Forms.Label
        Me.lblResf8 = New System.Windows.Forms.Label
        Me.lblResf7 = New System.Windows.Forms.Label
        Me.lblResf11 = New System.Windows.Forms.Label
        Me.LabelNd1 = New System.Windows.Forms.Label
        Me.LabelMd1 = New System.Windows.Forms.Label
        Me.LabelQd1 = New System.Windows.Forms.Label
        Me.lblResf10 = New System.Windows.Forms.Label
        Me.lblResf38 = New System.Windows.Forms.Label
        Me.LabelNd2 = New System.Windows.Forms.Label
        Me.LabelMd2 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf14 = New System.Windows.Forms.Label
        Me.lblResf13 = New System.Windows.Forms.Label
        Me.lblResf33 = New System.Windows.Forms.Label
        Me.lblResf15 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.lblResf17 = New System.Windows.Forms.Label
        Me.lblResf18 = New System.Windows.Forms.Label
        Me.lblResf23 = New System.Windows.Forms.Label
        Me.lblResf24 = New System.Windows.Forms.Label
        Me.LabelMa3 = New System.Windows.Forms.Label
        Me.lblResf22 = New System.Windows.Forms.Label
        Me.lblResf19 = New System.Windows.Forms.Label
        Me.LabelQd3 = New System.Windows.Forms.Label
        Me.lblResf21 = New System.Windows.Forms.Label
        Me.lblResf20 = New System.Windows.Forms.Label
        Me.LabelNd4 = New System.Windows.Forms.Label
        Me.lblResf25 = New System.Windows.Forms.Label
        Me.lblResf26 = New System.Windows.Forms.Label
        Me.lblResf27 = New System.Windows.Forms.Label
        Me.lblResf28 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.PanelData = New System.Windows.Forms.Panel
        Me.LabelDatf35 = New System.Windows.Forms.Label
        Me.LabelDatf34 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.LabelDatf33 = New System.Windows.Forms.Label
        Me.LabelDatf32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.LabelDatf31 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LabelDatf30 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.LabelDatf29 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LabelDatf28 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.LabelDatf27 = New System.Windows.Forms.Label
        Me.LabelDatf26 = New System.Windows.Forms.Label
        Me.LabelDatf25 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.LabelDatf24 = New System.Windows.Forms.Label
        Me.LabelDatf23 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.LabelShape2 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.LabelShape1 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.LabelCurData = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Label25 = New System.Windows.Forms.Label
        Me.PanelTool1.SuspendLayout()
        Me.PanelTool2.SuspendLayout()
        Me.PanelResult.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelData.SuspendLayout()
        Me.SuspendLayout()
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
        Me.PanelTool2.Size = New System.Drawing.Size(648, 28)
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
        Me.ToolBar2.Size = New System.Drawing.Size(648, 28)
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
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "表示する部材の種類"
        '
        'cboMode
        '
        Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMode.Items.AddRange(New Object() {"出力指定がある全部材", "ＮＧ部材のみ"})
        Me.cboMode.Location = New System.Drawing.Point(128, 36)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(144, 20)
        Me.cboMode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(288, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "表示している部材"
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.Location = New System.Drawing.Point(384, 36)
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(144, 20)
        Me.cboTitle.TabIndex = 3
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
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(16, 128)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 12)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Mmax"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Purple
        Me.Label22.Location = New System.Drawing.Point(44, 164)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 12)
        Me.Label22.TabIndex = 53
        Me.Label22.Text = "kN"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(56, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 12)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "kN･m"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(44, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "kN"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Location = New System.Drawing.Point(44, 244)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 12)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "kN･m"
        '
        'LabelDatf0
        '
        Me.LabelDatf0.Location = New System.Drawing.Point(212, 44)
        Me.LabelDatf0.Name = "LabelDatf0"
        Me.LabelDatf0.Size = New System.Drawing.Size(28, 16)
        Me.LabelDatf0.TabIndex = 6
        Me.LabelDatf0.Text = "Datf0"
        '
        'LabelDatf1
        '
        Me.LabelDatf1.Location = New System.Drawing.Point(92, 96)
        Me.LabelDatf1.Name = "LabelDatf1"
        Me.LabelDatf1.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf1.TabIndex = 8
        Me.LabelDatf1.Text = "Datf1"
        Me.LabelDatf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf2
        '
        Me.LabelDatf2.Location = New System.Drawing.Point(92, 112)
        Me.LabelDatf2.Name = "LabelDatf2"
        Me.LabelDatf2.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf2.TabIndex = 9
        Me.LabelDatf2.Text = "Datf2"
        Me.LabelDatf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf3
        '
        Me.LabelDatf3.Location = New System.Drawing.Point(92, 128)
        Me.LabelDatf3.Name = "LabelDatf3"
        Me.LabelDatf3.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf3.TabIndex = 24
        Me.LabelDatf3.Text = "Datf3"
        Me.LabelDatf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf4
        '
        Me.LabelDatf4.Location = New System.Drawing.Point(136, 96)
        Me.LabelDatf4.Name = "LabelDatf4"
        Me.LabelDatf4.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf4.TabIndex = 25
        Me.LabelDatf4.Text = "Datf4"
        Me.LabelDatf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf5
        '
        Me.LabelDatf5.Location = New System.Drawing.Point(136, 112)
        Me.LabelDatf5.Name = "LabelDatf5"
        Me.LabelDatf5.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf5.TabIndex = 28
        Me.LabelDatf5.Text = "Datf5"
        Me.LabelDatf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf6
        '
        Me.LabelDatf6.Location = New System.Drawing.Point(136, 128)
        Me.LabelDatf6.Name = "LabelDatf6"
        Me.LabelDatf6.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf6.TabIndex = 29
        Me.LabelDatf6.Text = "Datf6"
        Me.LabelDatf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf7
        '
        Me.LabelDatf7.Location = New System.Drawing.Point(180, 96)
        Me.LabelDatf7.Name = "LabelDatf7"
        Me.LabelDatf7.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf7.TabIndex = 32
        Me.LabelDatf7.Text = "Datf7"
        Me.LabelDatf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf8
        '
        Me.LabelDatf8.Location = New System.Drawing.Point(180, 112)
        Me.LabelDatf8.Name = "LabelDatf8"
        Me.LabelDatf8.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf8.TabIndex = 34
        Me.LabelDatf8.Text = "Datf8"
        Me.LabelDatf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf9
        '
        Me.LabelDatf9.Location = New System.Drawing.Point(180, 128)
        Me.LabelDatf9.Name = "LabelDatf9"
        Me.LabelDatf9.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf9.TabIndex = 33
        Me.LabelDatf9.Text = "Datf9"
        Me.LabelDatf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf10
        '
        Me.LabelDatf10.Location = New System.Drawing.Point(224, 96)
        Me.LabelDatf10.Name = "LabelDatf10"
        Me.LabelDatf10.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf10.TabIndex = 35
        Me.LabelDatf10.Text = "Datf10"
        Me.LabelDatf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf11
        '
        Me.LabelDatf11.Location = New System.Drawing.Point(224, 112)
        Me.LabelDatf11.Name = "LabelDatf11"
        Me.LabelDatf11.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf11.TabIndex = 38
        Me.LabelDatf11.Text = "Datf11"
        Me.LabelDatf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf12
        '
        Me.LabelDatf12.Location = New System.Drawing.Point(224, 128)
        Me.LabelDatf12.Name = "LabelDatf12"
        Me.LabelDatf12.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf12.TabIndex = 40
        Me.LabelDatf12.Text = "Datf12"
        Me.LabelDatf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf13
        '
        Me.LabelDatf13.Location = New System.Drawing.Point(92, 164)
        Me.LabelDatf13.Name = "LabelDatf13"
        Me.LabelDatf13.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf13.TabIndex = 39
        Me.LabelDatf13.Text = "Datf13"
        Me.LabelDatf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf14
        '
        Me.LabelDatf14.Location = New System.Drawing.Point(92, 180)
        Me.LabelDatf14.Name = "LabelDatf14"
        Me.LabelDatf14.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf14.TabIndex = 41
        Me.LabelDatf14.Text = "Datf14"
        Me.LabelDatf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf16
        '
        Me.LabelDatf16.Location = New System.Drawing.Point(92, 212)
        Me.LabelDatf16.Name = "LabelDatf16"
        Me.LabelDatf16.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf16.TabIndex = 51
        Me.LabelDatf16.Text = "Datf16"
        Me.LabelDatf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf17
        '
        Me.LabelDatf17.Location = New System.Drawing.Point(92, 228)
        Me.LabelDatf17.Name = "LabelDatf17"
        Me.LabelDatf17.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf17.TabIndex = 54
        Me.LabelDatf17.Text = "Datf17"
        Me.LabelDatf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf15
        '
        Me.LabelDatf15.Location = New System.Drawing.Point(92, 196)
        Me.LabelDatf15.Name = "LabelDatf15"
        Me.LabelDatf15.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf15.TabIndex = 50
        Me.LabelDatf15.Text = "Datf15"
        Me.LabelDatf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf18
        '
        Me.LabelDatf18.Location = New System.Drawing.Point(92, 244)
        Me.LabelDatf18.Name = "LabelDatf18"
        Me.LabelDatf18.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf18.TabIndex = 55
        Me.LabelDatf18.Text = "Datf18"
        Me.LabelDatf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf19
        '
        Me.LabelDatf19.Location = New System.Drawing.Point(92, 260)
        Me.LabelDatf19.Name = "LabelDatf19"
        Me.LabelDatf19.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf19.TabIndex = 44
        Me.LabelDatf19.Text = "Datf19"
        Me.LabelDatf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf20
        '
        Me.LabelDatf20.Location = New System.Drawing.Point(136, 180)
        Me.LabelDatf20.Name = "LabelDatf20"
        Me.LabelDatf20.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf20.TabIndex = 46
        Me.LabelDatf20.Text = "Datf20"
        Me.LabelDatf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf22
        '
        Me.LabelDatf22.Location = New System.Drawing.Point(136, 212)
        Me.LabelDatf22.Name = "LabelDatf22"
        Me.LabelDatf22.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf22.TabIndex = 47
        Me.LabelDatf22.Text = "Datf22"
        Me.LabelDatf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf21
        '
        Me.LabelDatf21.Location = New System.Drawing.Point(136, 196)
        Me.LabelDatf21.Name = "LabelDatf21"
        Me.LabelDatf21.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf21.TabIndex = 45
        Me.LabelDatf21.Text = "Datf21"
        Me.LabelDatf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.SystemColors.Control
        Me.PanelResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelResult.Controls.Add(Me.LinkShowGraph)
        Me.PanelResult.Controls.Add(Me.Panel1)
        Me.PanelResult.Controls.Add(Me.LabelShyukyoku2)
        Me.PanelResult.Controls.Add(Me.LabelNd3)
        Me.PanelResult.Controls.Add(Me.LabelQa2)
        Me.PanelResult.Controls.Add(Me.LabelShyukyoku1)
        Me.PanelResult.Controls.Add(Me.LabelQd2)
        Me.PanelResult.Controls.Add(Me.LabelMa2)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.LabelMa4)
        Me.PanelResult.Controls.Add(Me.lblResf31)
        Me.PanelResult.Controls.Add(Me.lblResf29)
        Me.PanelResult.Controls.Add(Me.LabelQa3)
        Me.PanelResult.Controls.Add(Me.lblResf34)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf35)
        Me.PanelResult.Controls.Add(Me.lblResf32)
        Me.PanelResult.Controls.Add(Me.lblResf39)
        Me.PanelResult.Controls.Add(Me.LabelTanki1)
        Me.PanelResult.Controls.Add(Me.LabelMd3)
        Me.PanelResult.Controls.Add(Me.LabelTanki2)
        Me.PanelResult.Controls.Add(Me.LabelQd4)
        Me.PanelResult.Controls.Add(Me.lblResf36)
        Me.PanelResult.Controls.Add(Me.lblResf37)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.LabelQa1)
        Me.PanelResult.Controls.Add(Me.LabelMa1)
        Me.PanelResult.Controls.Add(Me.LabelQa4)
        Me.PanelResult.Controls.Add(Me.lblResf30)
        Me.PanelResult.Controls.Add(Me.LabelPosY1)
        Me.PanelResult.Controls.Add(Me.lblPosX1)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.LabelNd1)
        Me.PanelResult.Controls.Add(Me.LabelMd1)
        Me.PanelResult.Controls.Add(Me.LabelQd1)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.lblResf38)
        Me.PanelResult.Controls.Add(Me.LabelNd2)
        Me.PanelResult.Controls.Add(Me.LabelMd2)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf33)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.lblResf23)
        Me.PanelResult.Controls.Add(Me.lblResf24)
        Me.PanelResult.Controls.Add(Me.LabelMa3)
        Me.PanelResult.Controls.Add(Me.lblResf22)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.LabelQd3)
        Me.PanelResult.Controls.Add(Me.lblResf21)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.LabelNd4)
        Me.PanelResult.Controls.Add(Me.lblResf25)
        Me.PanelResult.Controls.Add(Me.lblResf26)
        Me.PanelResult.Controls.Add(Me.lblResf27)
        Me.PanelResult.Controls.Add(Me.lblResf28)
        Me.PanelResult.Location = New System.Drawing.Point(12, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(352, 404)
        Me.PanelResult.TabIndex = 9
        '
        'LinkShowGraph
        '
        Me.LinkShowGraph.Location = New System.Drawing.Point(16, 352)
        Me.LinkShowGraph.Name = "LinkShowGraph"
        Me.LinkShowGraph.Size = New System.Drawing.Size(96, 16)
        Me.LinkShowGraph.TabIndex = 15
        Me.LinkShowGraph.TabStop = True
        Me.LinkShowGraph.Text = "耐力線を表示する"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblResf43)
        Me.Panel1.Controls.Add(Me.lblResf42)
        Me.Panel1.Controls.Add(Me.lblResf41)
        Me.Panel1.Controls.Add(Me.lblResf40)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Location = New System.Drawing.Point(8, 272)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(332, 68)
        Me.Panel1.TabIndex = 74
        '
        'lblResf43
        '
        Me.lblResf43.Location = New System.Drawing.Point(188, 44)
        Me.lblResf43.Name = "lblResf43"
        Me.lblResf43.Size = New System.Drawing.Size(40, 16)
        Me.lblResf43.TabIndex = 82
        Me.lblResf43.Text = "43"
        Me.lblResf43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf42
        '
        Me.lblResf42.Location = New System.Drawing.Point(80, 44)
        Me.lblResf42.Name = "lblResf42"
        Me.lblResf42.Size = New System.Drawing.Size(52, 16)
        Me.lblResf42.TabIndex = 81
        Me.lblResf42.Text = "42"
        Me.lblResf42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf41
        '
        Me.lblResf41.Location = New System.Drawing.Point(188, 24)
        Me.lblResf41.Name = "lblResf41"
        Me.lblResf41.Size = New System.Drawing.Size(40, 16)
        Me.lblResf41.TabIndex = 80
        Me.lblResf41.Text = "41"
        Me.lblResf41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf40
        '
        Me.lblResf40.Location = New System.Drawing.Point(80, 24)
        Me.lblResf40.Name = "lblResf40"
        Me.lblResf40.Size = New System.Drawing.Size(52, 16)
        Me.lblResf40.TabIndex = 79
        Me.lblResf40.Text = "40"
        Me.lblResf40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(140, 24)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(48, 12)
        Me.Label63.TabIndex = 78
        Me.Label63.Text = "α・Mp ="
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(140, 44)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(48, 12)
        Me.Label62.TabIndex = 77
        Me.Label62.Text = "α・Mp ="
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(48, 24)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(30, 12)
        Me.Label61.TabIndex = 76
        Me.Label61.Text = "Mu ="
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(48, 44)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(30, 12)
        Me.Label60.TabIndex = 75
        Me.Label60.Text = "Mu ="
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.Green
        Me.Label52.Location = New System.Drawing.Point(8, 44)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(36, 12)
        Me.Label52.TabIndex = 74
        Me.Label52.Text = "Y方向"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Green
        Me.Label21.Location = New System.Drawing.Point(8, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(133, 12)
        Me.Label21.TabIndex = 73
        Me.Label21.Text = "保有耐力接合部の判定"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Green
        Me.Label35.Location = New System.Drawing.Point(8, 24)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(36, 12)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "X方向"
        '
        'LabelShyukyoku2
        '
        Me.LabelShyukyoku2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelShyukyoku2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelShyukyoku2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelShyukyoku2.ForeColor = System.Drawing.Color.Green
        Me.LabelShyukyoku2.Location = New System.Drawing.Point(8, 208)
        Me.LabelShyukyoku2.Name = "LabelShyukyoku2"
        Me.LabelShyukyoku2.Size = New System.Drawing.Size(56, 56)
        Me.LabelShyukyoku2.TabIndex = 72
        Me.LabelShyukyoku2.Text = "負荷重"
        Me.LabelShyukyoku2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNd3
        '
        Me.LabelNd3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNd3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNd3.ForeColor = System.Drawing.Color.Green
        Me.LabelNd3.Location = New System.Drawing.Point(68, 148)
        Me.LabelNd3.Name = "LabelNd3"
        Me.LabelNd3.Size = New System.Drawing.Size(68, 16)
        Me.LabelNd3.TabIndex = 55
        Me.LabelNd3.Text = " Nd"
        '
        'LabelQa2
        '
        Me.LabelQa2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQa2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQa2.ForeColor = System.Drawing.Color.Green
        Me.LabelQa2.Location = New System.Drawing.Point(68, 124)
        Me.LabelQa2.Name = "LabelQa2"
        Me.LabelQa2.Size = New System.Drawing.Size(32, 16)
        Me.LabelQa2.TabIndex = 50
        Me.LabelQa2.Text = " Qa"
        '
        'LabelShyukyoku1
        '
        Me.LabelShyukyoku1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelShyukyoku1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelShyukyoku1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelShyukyoku1.ForeColor = System.Drawing.Color.Green
        Me.LabelShyukyoku1.Location = New System.Drawing.Point(8, 148)
        Me.LabelShyukyoku1.Name = "LabelShyukyoku1"
        Me.LabelShyukyoku1.Size = New System.Drawing.Size(56, 56)
        Me.LabelShyukyoku1.TabIndex = 71
        Me.LabelShyukyoku1.Text = "正荷重"
        Me.LabelShyukyoku1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelQd2
        '
        Me.LabelQd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQd2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQd2.ForeColor = System.Drawing.Color.Green
        Me.LabelQd2.Location = New System.Drawing.Point(104, 124)
        Me.LabelQd2.Name = "LabelQd2"
        Me.LabelQd2.Size = New System.Drawing.Size(32, 16)
        Me.LabelQd2.TabIndex = 47
        Me.LabelQd2.Text = " QS"
        '
        'LabelMa2
        '
        Me.LabelMa2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMa2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMa2.ForeColor = System.Drawing.Color.Green
        Me.LabelMa2.Location = New System.Drawing.Point(68, 104)
        Me.LabelMa2.Name = "LabelMa2"
        Me.LabelMa2.Size = New System.Drawing.Size(32, 16)
        Me.LabelMa2.TabIndex = 42
        Me.LabelMa2.Text = " Ma"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.ForeColor = System.Drawing.Color.Green
        Me.Label27.Location = New System.Drawing.Point(104, 228)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 16)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = " Md"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMa4
        '
        Me.LabelMa4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMa4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMa4.ForeColor = System.Drawing.Color.Green
        Me.LabelMa4.Location = New System.Drawing.Point(68, 228)
        Me.LabelMa4.Name = "LabelMa4"
        Me.LabelMa4.Size = New System.Drawing.Size(32, 16)
        Me.LabelMa4.TabIndex = 4
        Me.LabelMa4.Text = " Mu"
        Me.LabelMa4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf31
        '
        Me.lblResf31.BackColor = System.Drawing.Color.White
        Me.lblResf31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf31.Location = New System.Drawing.Point(244, 168)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(52, 16)
        Me.lblResf31.TabIndex = 18
        Me.lblResf31.Text = "31"
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf29
        '
        Me.lblResf29.BackColor = System.Drawing.Color.White
        Me.lblResf29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf29.Location = New System.Drawing.Point(196, 248)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(40, 16)
        Me.lblResf29.TabIndex = 13
        Me.lblResf29.Text = "29"
        Me.lblResf29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQa3
        '
        Me.LabelQa3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQa3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQa3.ForeColor = System.Drawing.Color.Green
        Me.LabelQa3.Location = New System.Drawing.Point(68, 188)
        Me.LabelQa3.Name = "LabelQa3"
        Me.LabelQa3.Size = New System.Drawing.Size(32, 16)
        Me.LabelQa3.TabIndex = 5
        Me.LabelQa3.Text = " Qu"
        Me.LabelQa3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf34
        '
        Me.lblResf34.BackColor = System.Drawing.Color.White
        Me.lblResf34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf34.Location = New System.Drawing.Point(300, 188)
        Me.lblResf34.Name = "lblResf34"
        Me.lblResf34.Size = New System.Drawing.Size(40, 16)
        Me.lblResf34.TabIndex = 41
        Me.lblResf34.Text = "34"
        Me.lblResf34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf9.Location = New System.Drawing.Point(196, 124)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(40, 16)
        Me.lblResf9.TabIndex = 32
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf35
        '
        Me.lblResf35.BackColor = System.Drawing.Color.White
        Me.lblResf35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf35.Location = New System.Drawing.Point(244, 208)
        Me.lblResf35.Name = "lblResf35"
        Me.lblResf35.Size = New System.Drawing.Size(96, 16)
        Me.lblResf35.TabIndex = 44
        Me.lblResf35.Text = "35"
        Me.lblResf35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf32
        '
        Me.lblResf32.BackColor = System.Drawing.Color.White
        Me.lblResf32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf32.Location = New System.Drawing.Point(300, 168)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(40, 16)
        Me.lblResf32.TabIndex = 20
        Me.lblResf32.Text = "32"
        Me.lblResf32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf39
        '
        Me.lblResf39.BackColor = System.Drawing.Color.White
        Me.lblResf39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf39.ForeColor = System.Drawing.Color.Black
        Me.lblResf39.Location = New System.Drawing.Point(300, 248)
        Me.lblResf39.Name = "lblResf39"
        Me.lblResf39.Size = New System.Drawing.Size(40, 16)
        Me.lblResf39.TabIndex = 57
        Me.lblResf39.Text = "39"
        Me.lblResf39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTanki1
        '
        Me.LabelTanki1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTanki1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTanki1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTanki1.ForeColor = System.Drawing.Color.Green
        Me.LabelTanki1.Location = New System.Drawing.Point(8, 24)
        Me.LabelTanki1.Name = "LabelTanki1"
        Me.LabelTanki1.Size = New System.Drawing.Size(56, 56)
        Me.LabelTanki1.TabIndex = 0
        Me.LabelTanki1.Text = "正荷重"
        Me.LabelTanki1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMd3
        '
        Me.LabelMd3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMd3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMd3.ForeColor = System.Drawing.Color.Green
        Me.LabelMd3.Location = New System.Drawing.Point(104, 168)
        Me.LabelMd3.Name = "LabelMd3"
        Me.LabelMd3.Size = New System.Drawing.Size(32, 16)
        Me.LabelMd3.TabIndex = 3
        Me.LabelMd3.Text = " Md"
        Me.LabelMd3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelTanki2
        '
        Me.LabelTanki2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTanki2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTanki2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTanki2.ForeColor = System.Drawing.Color.Green
        Me.LabelTanki2.Location = New System.Drawing.Point(8, 84)
        Me.LabelTanki2.Name = "LabelTanki2"
        Me.LabelTanki2.Size = New System.Drawing.Size(56, 56)
        Me.LabelTanki2.TabIndex = 63
        Me.LabelTanki2.Text = "負荷重"
        Me.LabelTanki2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelQd4
        '
        Me.LabelQd4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQd4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQd4.ForeColor = System.Drawing.Color.Green
        Me.LabelQd4.Location = New System.Drawing.Point(104, 248)
        Me.LabelQd4.Name = "LabelQd4"
        Me.LabelQd4.Size = New System.Drawing.Size(32, 16)
        Me.LabelQd4.TabIndex = 10
        Me.LabelQd4.Text = " Qd"
        Me.LabelQd4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf36
        '
        Me.lblResf36.BackColor = System.Drawing.Color.White
        Me.lblResf36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf36.Location = New System.Drawing.Point(244, 228)
        Me.lblResf36.Name = "lblResf36"
        Me.lblResf36.Size = New System.Drawing.Size(52, 16)
        Me.lblResf36.TabIndex = 46
        Me.lblResf36.Text = "36"
        Me.lblResf36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf37
        '
        Me.lblResf37.BackColor = System.Drawing.Color.White
        Me.lblResf37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf37.Location = New System.Drawing.Point(300, 228)
        Me.lblResf37.Name = "lblResf37"
        Me.lblResf37.Size = New System.Drawing.Size(40, 16)
        Me.lblResf37.TabIndex = 52
        Me.lblResf37.Text = "37"
        Me.lblResf37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf3.Location = New System.Drawing.Point(140, 64)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(52, 16)
        Me.lblResf3.TabIndex = 14
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQa1
        '
        Me.LabelQa1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQa1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQa1.ForeColor = System.Drawing.Color.Green
        Me.LabelQa1.Location = New System.Drawing.Point(68, 64)
        Me.LabelQa1.Name = "LabelQa1"
        Me.LabelQa1.Size = New System.Drawing.Size(32, 16)
        Me.LabelQa1.TabIndex = 21
        Me.LabelQa1.Text = " Qa"
        Me.LabelQa1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMa1
        '
        Me.LabelMa1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMa1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMa1.ForeColor = System.Drawing.Color.Green
        Me.LabelMa1.Location = New System.Drawing.Point(68, 44)
        Me.LabelMa1.Name = "LabelMa1"
        Me.LabelMa1.Size = New System.Drawing.Size(32, 16)
        Me.LabelMa1.TabIndex = 11
        Me.LabelMa1.Text = " Ma"
        Me.LabelMa1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelQa4
        '
        Me.LabelQa4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQa4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQa4.ForeColor = System.Drawing.Color.Green
        Me.LabelQa4.Location = New System.Drawing.Point(68, 248)
        Me.LabelQa4.Name = "LabelQa4"
        Me.LabelQa4.Size = New System.Drawing.Size(32, 16)
        Me.LabelQa4.TabIndex = 65
        Me.LabelQa4.Text = " Qu"
        '
        'lblResf30
        '
        Me.lblResf30.BackColor = System.Drawing.Color.White
        Me.lblResf30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf30.Location = New System.Drawing.Point(244, 148)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(96, 16)
        Me.lblResf30.TabIndex = 15
        Me.lblResf30.Text = "30"
        Me.lblResf30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelPosY1
        '
        Me.LabelPosY1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPosY1.ForeColor = System.Drawing.Color.Green
        Me.LabelPosY1.Location = New System.Drawing.Point(244, 4)
        Me.LabelPosY1.Name = "LabelPosY1"
        Me.LabelPosY1.Size = New System.Drawing.Size(96, 16)
        Me.LabelPosY1.TabIndex = 2
        Me.LabelPosY1.Text = "Y方向"
        Me.LabelPosY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPosX1
        '
        Me.lblPosX1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPosX1.ForeColor = System.Drawing.Color.Green
        Me.lblPosX1.Location = New System.Drawing.Point(140, 4)
        Me.lblPosX1.Name = "lblPosX1"
        Me.lblPosX1.Size = New System.Drawing.Size(96, 16)
        Me.lblPosX1.TabIndex = 1
        Me.lblPosX1.Text = "X方向"
        Me.lblPosX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf4.Location = New System.Drawing.Point(196, 64)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(40, 16)
        Me.lblResf4.TabIndex = 17
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf2.Location = New System.Drawing.Point(196, 44)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(40, 16)
        Me.lblResf2.TabIndex = 10
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf1.Location = New System.Drawing.Point(140, 44)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(52, 16)
        Me.lblResf1.TabIndex = 12
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf0.Location = New System.Drawing.Point(140, 24)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(96, 16)
        Me.lblResf0.TabIndex = 9
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf5.Location = New System.Drawing.Point(140, 84)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(96, 16)
        Me.lblResf5.TabIndex = 19
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf6.Location = New System.Drawing.Point(140, 104)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(52, 16)
        Me.lblResf6.TabIndex = 28
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf8.Location = New System.Drawing.Point(140, 124)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(52, 16)
        Me.lblResf8.TabIndex = 29
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf7.Location = New System.Drawing.Point(196, 104)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(40, 16)
        Me.lblResf7.TabIndex = 31
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf11.Location = New System.Drawing.Point(244, 44)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(52, 16)
        Me.lblResf11.TabIndex = 23
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelNd1
        '
        Me.LabelNd1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNd1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNd1.ForeColor = System.Drawing.Color.Green
        Me.LabelNd1.Location = New System.Drawing.Point(68, 24)
        Me.LabelNd1.Name = "LabelNd1"
        Me.LabelNd1.Size = New System.Drawing.Size(68, 16)
        Me.LabelNd1.TabIndex = 8
        Me.LabelNd1.Text = " NS"
        Me.LabelNd1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMd1
        '
        Me.LabelMd1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMd1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMd1.ForeColor = System.Drawing.Color.Green
        Me.LabelMd1.Location = New System.Drawing.Point(104, 44)
        Me.LabelMd1.Name = "LabelMd1"
        Me.LabelMd1.Size = New System.Drawing.Size(32, 16)
        Me.LabelMd1.TabIndex = 16
        Me.LabelMd1.Text = " MS"
        Me.LabelMd1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelQd1
        '
        Me.LabelQd1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQd1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQd1.ForeColor = System.Drawing.Color.Green
        Me.LabelQd1.Location = New System.Drawing.Point(104, 64)
        Me.LabelQd1.Name = "LabelQd1"
        Me.LabelQd1.Size = New System.Drawing.Size(32, 16)
        Me.LabelQd1.TabIndex = 24
        Me.LabelQd1.Text = " QS"
        Me.LabelQd1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf10.Location = New System.Drawing.Point(244, 24)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(96, 16)
        Me.lblResf10.TabIndex = 22
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf38
        '
        Me.lblResf38.BackColor = System.Drawing.Color.White
        Me.lblResf38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf38.Location = New System.Drawing.Point(244, 248)
        Me.lblResf38.Name = "lblResf38"
        Me.lblResf38.Size = New System.Drawing.Size(52, 16)
        Me.lblResf38.TabIndex = 54
        Me.lblResf38.Text = "38"
        Me.lblResf38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelNd2
        '
        Me.LabelNd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNd2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNd2.ForeColor = System.Drawing.Color.Green
        Me.LabelNd2.Location = New System.Drawing.Point(68, 84)
        Me.LabelNd2.Name = "LabelNd2"
        Me.LabelNd2.Size = New System.Drawing.Size(68, 16)
        Me.LabelNd2.TabIndex = 34
        Me.LabelNd2.Text = " NS"
        '
        'LabelMd2
        '
        Me.LabelMd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMd2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMd2.ForeColor = System.Drawing.Color.Green
        Me.LabelMd2.Location = New System.Drawing.Point(104, 104)
        Me.LabelMd2.Name = "LabelMd2"
        Me.LabelMd2.Size = New System.Drawing.Size(32, 16)
        Me.LabelMd2.TabIndex = 37
        Me.LabelMd2.Text = " MS"
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.White
        Me.lblResf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf12.Location = New System.Drawing.Point(300, 44)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(40, 16)
        Me.lblResf12.TabIndex = 35
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.White
        Me.lblResf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf14.Location = New System.Drawing.Point(300, 64)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(40, 16)
        Me.lblResf14.TabIndex = 36
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.White
        Me.lblResf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf13.Location = New System.Drawing.Point(244, 64)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(52, 16)
        Me.lblResf13.TabIndex = 38
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.White
        Me.lblResf33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf33.Location = New System.Drawing.Point(244, 188)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(52, 16)
        Me.lblResf33.TabIndex = 39
        Me.lblResf33.Text = "33"
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.White
        Me.lblResf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf15.Location = New System.Drawing.Point(244, 84)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(96, 16)
        Me.lblResf15.TabIndex = 40
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.White
        Me.lblResf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf16.Location = New System.Drawing.Point(244, 104)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(52, 16)
        Me.lblResf16.TabIndex = 43
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.White
        Me.lblResf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf17.Location = New System.Drawing.Point(300, 104)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(40, 16)
        Me.lblResf17.TabIndex = 45
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.White
        Me.lblResf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf18.Location = New System.Drawing.Point(244, 124)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(52, 16)
        Me.lblResf18.TabIndex = 48
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf23.Location = New System.Drawing.Point(140, 188)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(52, 16)
        Me.lblResf23.TabIndex = 58
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf24.Location = New System.Drawing.Point(196, 188)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(40, 16)
        Me.lblResf24.TabIndex = 61
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelMa3
        '
        Me.LabelMa3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMa3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMa3.ForeColor = System.Drawing.Color.Green
        Me.LabelMa3.Location = New System.Drawing.Point(68, 168)
        Me.LabelMa3.Name = "LabelMa3"
        Me.LabelMa3.Size = New System.Drawing.Size(32, 16)
        Me.LabelMa3.TabIndex = 60
        Me.LabelMa3.Text = " Mu"
        Me.LabelMa3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf22.Location = New System.Drawing.Point(196, 168)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(40, 16)
        Me.lblResf22.TabIndex = 56
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.White
        Me.lblResf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf19.Location = New System.Drawing.Point(300, 124)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(40, 16)
        Me.lblResf19.TabIndex = 51
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQd3
        '
        Me.LabelQd3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQd3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQd3.ForeColor = System.Drawing.Color.Green
        Me.LabelQd3.Location = New System.Drawing.Point(104, 188)
        Me.LabelQd3.Name = "LabelQd3"
        Me.LabelQd3.Size = New System.Drawing.Size(32, 16)
        Me.LabelQd3.TabIndex = 66
        Me.LabelQd3.Text = " Qd"
        Me.LabelQd3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf21.Location = New System.Drawing.Point(140, 168)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(52, 16)
        Me.lblResf21.TabIndex = 53
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf20.Location = New System.Drawing.Point(140, 148)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(96, 16)
        Me.lblResf20.TabIndex = 49
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelNd4
        '
        Me.LabelNd4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNd4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNd4.ForeColor = System.Drawing.Color.Green
        Me.LabelNd4.Location = New System.Drawing.Point(68, 208)
        Me.LabelNd4.Name = "LabelNd4"
        Me.LabelNd4.Size = New System.Drawing.Size(68, 16)
        Me.LabelNd4.TabIndex = 69
        Me.LabelNd4.Text = " Nd"
        Me.LabelNd4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.White
        Me.lblResf25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf25.Location = New System.Drawing.Point(140, 208)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(96, 16)
        Me.lblResf25.TabIndex = 62
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.White
        Me.lblResf26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf26.Location = New System.Drawing.Point(140, 228)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(52, 16)
        Me.lblResf26.TabIndex = 67
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.White
        Me.lblResf27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf27.Location = New System.Drawing.Point(196, 228)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(40, 16)
        Me.lblResf27.TabIndex = 68
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.White
        Me.lblResf28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf28.Location = New System.Drawing.Point(140, 248)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(52, 16)
        Me.lblResf28.TabIndex = 70
        Me.lblResf28.Text = "28"
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(72, 64)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(39, 12)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "警告 ："
        '
        'lblWarning
        '
        Me.lblWarning.Location = New System.Drawing.Point(116, 64)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(220, 16)
        Me.lblWarning.TabIndex = 7
        Me.lblWarning.Text = "なし"
        '
        'PanelData
        '
        Me.PanelData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelData.Controls.Add(Me.Label36)
        Me.PanelData.Controls.Add(Me.LabelDatf35)
        Me.PanelData.Controls.Add(Me.LabelDatf34)
        Me.PanelData.Controls.Add(Me.Label31)
        Me.PanelData.Controls.Add(Me.Label18)
        Me.PanelData.Controls.Add(Me.LabelDatf33)
        Me.PanelData.Controls.Add(Me.LabelDatf32)
        Me.PanelData.Controls.Add(Me.Label34)
        Me.PanelData.Controls.Add(Me.Label30)
        Me.PanelData.Controls.Add(Me.Label29)
        Me.PanelData.Controls.Add(Me.Label24)
        Me.PanelData.Controls.Add(Me.LabelDatf31)
        Me.PanelData.Controls.Add(Me.Label23)
        Me.PanelData.Controls.Add(Me.Label15)
        Me.PanelData.Controls.Add(Me.LabelDatf30)
        Me.PanelData.Controls.Add(Me.Label10)
        Me.PanelData.Controls.Add(Me.Label7)
        Me.PanelData.Controls.Add(Me.Label59)
        Me.PanelData.Controls.Add(Me.Label58)
        Me.PanelData.Controls.Add(Me.Label57)
        Me.PanelData.Controls.Add(Me.Label56)
        Me.PanelData.Controls.Add(Me.Label33)
        Me.PanelData.Controls.Add(Me.Label55)
        Me.PanelData.Controls.Add(Me.Label32)
        Me.PanelData.Controls.Add(Me.Label54)
        Me.PanelData.Controls.Add(Me.LabelDatf29)
        Me.PanelData.Controls.Add(Me.Label53)
        Me.PanelData.Controls.Add(Me.Label6)
        Me.PanelData.Controls.Add(Me.LabelDatf28)
        Me.PanelData.Controls.Add(Me.Label51)
        Me.PanelData.Controls.Add(Me.LabelDatf27)
        Me.PanelData.Controls.Add(Me.LabelDatf16)
        Me.PanelData.Controls.Add(Me.LabelDatf15)
        Me.PanelData.Controls.Add(Me.LabelDatf14)
        Me.PanelData.Controls.Add(Me.LabelDatf13)
        Me.PanelData.Controls.Add(Me.LabelDatf26)
        Me.PanelData.Controls.Add(Me.LabelDatf25)
        Me.PanelData.Controls.Add(Me.LabelDatf12)
        Me.PanelData.Controls.Add(Me.Label50)
        Me.PanelData.Controls.Add(Me.LabelDatf10)
        Me.PanelData.Controls.Add(Me.LabelDatf11)
        Me.PanelData.Controls.Add(Me.LabelDatf8)
        Me.PanelData.Controls.Add(Me.Label49)
        Me.PanelData.Controls.Add(Me.LabelDatf7)
        Me.PanelData.Controls.Add(Me.LabelDatf9)
        Me.PanelData.Controls.Add(Me.Label48)
        Me.PanelData.Controls.Add(Me.LabelDatf6)
        Me.PanelData.Controls.Add(Me.Label47)
        Me.PanelData.Controls.Add(Me.Label5)
        Me.PanelData.Controls.Add(Me.Label46)
        Me.PanelData.Controls.Add(Me.Label45)
        Me.PanelData.Controls.Add(Me.Label44)
        Me.PanelData.Controls.Add(Me.Label3)
        Me.PanelData.Controls.Add(Me.Label43)
        Me.PanelData.Controls.Add(Me.Label42)
        Me.PanelData.Controls.Add(Me.LabelDatf24)
        Me.PanelData.Controls.Add(Me.LabelDatf23)
        Me.PanelData.Controls.Add(Me.Label12)
        Me.PanelData.Controls.Add(Me.Label4)
        Me.PanelData.Controls.Add(Me.Label11)
        Me.PanelData.Controls.Add(Me.LabelShape2)
        Me.PanelData.Controls.Add(Me.Label20)
        Me.PanelData.Controls.Add(Me.Label19)
        Me.PanelData.Controls.Add(Me.LabelShape1)
        Me.PanelData.Controls.Add(Me.Label16)
        Me.PanelData.Controls.Add(Me.Label17)
        Me.PanelData.Controls.Add(Me.Label13)
        Me.PanelData.Controls.Add(Me.Label14)
        Me.PanelData.Controls.Add(Me.LabelDatf17)
        Me.PanelData.Controls.Add(Me.LabelDatf3)
        Me.PanelData.Controls.Add(Me.LabelDatf2)
        Me.PanelData.Controls.Add(Me.LabelDatf1)
        Me.PanelData.Controls.Add(Me.Label22)
        Me.PanelData.Controls.Add(Me.Label9)
        Me.PanelData.Controls.Add(Me.Label8)
        Me.PanelData.Controls.Add(Me.Label26)
        Me.PanelData.Controls.Add(Me.LabelDatf22)
        Me.PanelData.Controls.Add(Me.LabelDatf4)
        Me.PanelData.Controls.Add(Me.LabelDatf18)
        Me.PanelData.Controls.Add(Me.LabelDatf5)
        Me.PanelData.Controls.Add(Me.LabelDatf19)
        Me.PanelData.Controls.Add(Me.LabelDatf21)
        Me.PanelData.Controls.Add(Me.LabelDatf20)
        Me.PanelData.Controls.Add(Me.Label28)
        Me.PanelData.Controls.Add(Me.LabelDatf0)
        Me.PanelData.Location = New System.Drawing.Point(368, 84)
        Me.PanelData.Name = "PanelData"
        Me.PanelData.Size = New System.Drawing.Size(284, 404)
        Me.PanelData.TabIndex = 10
        '
        'LabelDatf35
        '
        Me.LabelDatf35.Location = New System.Drawing.Point(136, 276)
        Me.LabelDatf35.Name = "LabelDatf35"
        Me.LabelDatf35.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf35.TabIndex = 109
        Me.LabelDatf35.Text = "Datf35"
        Me.LabelDatf35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf34
        '
        Me.LabelDatf34.Location = New System.Drawing.Point(92, 276)
        Me.LabelDatf34.Name = "LabelDatf34"
        Me.LabelDatf34.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf34.TabIndex = 108
        Me.LabelDatf34.Text = "Datf34"
        Me.LabelDatf34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(16, 276)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(89, 12)
        Me.Label36.TabIndex = 107
        Me.Label36.Text = "地震時応力割増"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Green
        Me.Label31.Location = New System.Drawing.Point(208, 64)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 12)
        Me.Label31.TabIndex = 62
        Me.Label31.Text = "終局"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(124, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "短期"
        '
        'LabelDatf33
        '
        Me.LabelDatf33.Location = New System.Drawing.Point(156, 384)
        Me.LabelDatf33.Name = "LabelDatf33"
        Me.LabelDatf33.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf33.TabIndex = 106
        Me.LabelDatf33.Text = "Datf33"
        '
        'LabelDatf32
        '
        Me.LabelDatf32.Location = New System.Drawing.Point(60, 384)
        Me.LabelDatf32.Name = "LabelDatf32"
        Me.LabelDatf32.Size = New System.Drawing.Size(56, 16)
        Me.LabelDatf32.TabIndex = 65
        Me.LabelDatf32.Text = "Datf32"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(20, 384)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(36, 12)
        Me.Label34.TabIndex = 105
        Me.Label34.Text = "Y方向"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(20, 368)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(36, 12)
        Me.Label30.TabIndex = 104
        Me.Label30.Text = "X方向"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 296)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(81, 12)
        Me.Label29.TabIndex = 103
        Me.Label29.Text = "終局時の検定"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Green
        Me.Label24.Location = New System.Drawing.Point(184, 244)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 12)
        Me.Label24.TabIndex = 102
        Me.Label24.Text = "梁フェイス位置"
        '
        'LabelDatf31
        '
        Me.LabelDatf31.Location = New System.Drawing.Point(156, 368)
        Me.LabelDatf31.Name = "LabelDatf31"
        Me.LabelDatf31.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf31.TabIndex = 99
        Me.LabelDatf31.Text = "Datf31"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Green
        Me.Label23.Location = New System.Drawing.Point(184, 228)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 101
        Me.Label23.Text = "節点位置"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(136, 164)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 16)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "-"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf30
        '
        Me.LabelDatf30.Location = New System.Drawing.Point(60, 368)
        Me.LabelDatf30.Name = "LabelDatf30"
        Me.LabelDatf30.Size = New System.Drawing.Size(56, 16)
        Me.LabelDatf30.TabIndex = 98
        Me.LabelDatf30.Text = "Datf30"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(44, 212)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 12)
        Me.Label10.TabIndex = 97
        Me.Label10.Text = "kN"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 12)
        Me.Label7.TabIndex = 96
        Me.Label7.Text = "NE"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Green
        Me.Label59.Location = New System.Drawing.Point(232, 80)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(36, 12)
        Me.Label59.TabIndex = 95
        Me.Label59.Text = "Y方向"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Green
        Me.Label58.Location = New System.Drawing.Point(188, 80)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(36, 12)
        Me.Label58.TabIndex = 94
        Me.Label58.Text = "X方向"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.Color.Green
        Me.Label57.Location = New System.Drawing.Point(144, 80)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(36, 12)
        Me.Label57.TabIndex = 93
        Me.Label57.Text = "Y方向"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.Green
        Me.Label56.Location = New System.Drawing.Point(100, 80)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(36, 12)
        Me.Label56.TabIndex = 92
        Me.Label56.Text = "X方向"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(126, 384)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(27, 12)
        Me.Label33.TabIndex = 64
        Me.Label33.Text = "α ="
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(124, 328)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(27, 12)
        Me.Label55.TabIndex = 90
        Me.Label55.Text = "γ ="
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(126, 368)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(27, 12)
        Me.Label32.TabIndex = 63
        Me.Label32.Text = "α ="
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(20, 328)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(36, 12)
        Me.Label54.TabIndex = 88
        Me.Label54.Text = "Y方向"
        '
        'LabelDatf29
        '
        Me.LabelDatf29.Location = New System.Drawing.Point(156, 328)
        Me.LabelDatf29.Name = "LabelDatf29"
        Me.LabelDatf29.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf29.TabIndex = 87
        Me.LabelDatf29.Text = "Datf29"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(124, 312)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(27, 12)
        Me.Label53.TabIndex = 86
        Me.Label53.Text = "γ ="
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 352)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 12)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "保有耐力接合部の判定"
        '
        'LabelDatf28
        '
        Me.LabelDatf28.Location = New System.Drawing.Point(60, 328)
        Me.LabelDatf28.Name = "LabelDatf28"
        Me.LabelDatf28.Size = New System.Drawing.Size(56, 16)
        Me.LabelDatf28.TabIndex = 85
        Me.LabelDatf28.Text = "Datf28"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(20, 312)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(36, 12)
        Me.Label51.TabIndex = 84
        Me.Label51.Text = "X方向"
        '
        'LabelDatf27
        '
        Me.LabelDatf27.Location = New System.Drawing.Point(156, 312)
        Me.LabelDatf27.Name = "LabelDatf27"
        Me.LabelDatf27.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf27.TabIndex = 82
        Me.LabelDatf27.Text = "Datf27"
        '
        'LabelDatf26
        '
        Me.LabelDatf26.Location = New System.Drawing.Point(60, 312)
        Me.LabelDatf26.Name = "LabelDatf26"
        Me.LabelDatf26.Size = New System.Drawing.Size(56, 16)
        Me.LabelDatf26.TabIndex = 81
        Me.LabelDatf26.Text = "Datf26"
        '
        'LabelDatf25
        '
        Me.LabelDatf25.Location = New System.Drawing.Point(136, 260)
        Me.LabelDatf25.Name = "LabelDatf25"
        Me.LabelDatf25.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf25.TabIndex = 80
        Me.LabelDatf25.Text = "Datf25"
        Me.LabelDatf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.Green
        Me.Label50.Location = New System.Drawing.Point(144, 148)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(36, 12)
        Me.Label50.TabIndex = 79
        Me.Label50.Text = "Y方向"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Purple
        Me.Label49.Location = New System.Drawing.Point(44, 260)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 12)
        Me.Label49.TabIndex = 78
        Me.Label49.Text = "kN"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(16, 260)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(20, 12)
        Me.Label48.TabIndex = 77
        Me.Label48.Text = "QE"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(16, 244)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(27, 12)
        Me.Label47.TabIndex = 76
        Me.Label47.Text = "ME’"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(44, 228)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 12)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "kN･m"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(16, 228)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(21, 12)
        Me.Label46.TabIndex = 75
        Me.Label46.Text = "ME"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(16, 196)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(19, 12)
        Me.Label45.TabIndex = 74
        Me.Label45.Text = "QL"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(16, 180)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(20, 12)
        Me.Label44.TabIndex = 73
        Me.Label44.Text = "ML"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(100, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 12)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "X方向"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(16, 164)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 12)
        Me.Label43.TabIndex = 71
        Me.Label43.Text = "NL"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(8, 148)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(57, 12)
        Me.Label42.TabIndex = 70
        Me.Label42.Text = "設計応力"
        '
        'LabelDatf24
        '
        Me.LabelDatf24.Location = New System.Drawing.Point(136, 244)
        Me.LabelDatf24.Name = "LabelDatf24"
        Me.LabelDatf24.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf24.TabIndex = 14
        Me.LabelDatf24.Text = "Datf24"
        Me.LabelDatf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf23
        '
        Me.LabelDatf23.Location = New System.Drawing.Point(136, 228)
        Me.LabelDatf23.Name = "LabelDatf23"
        Me.LabelDatf23.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf23.TabIndex = 12
        Me.LabelDatf23.Text = "Datf23"
        Me.LabelDatf23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 12)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "露出柱脚の耐力"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(100, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(109, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "( 露出柱脚リスト番号"
        '
        'LabelShape2
        '
        Me.LabelShape2.Location = New System.Drawing.Point(72, 24)
        Me.LabelShape2.Name = "LabelShape2"
        Me.LabelShape2.Size = New System.Drawing.Size(200, 16)
        Me.LabelShape2.TabIndex = 2
        Me.LabelShape2.Text = "Shape2"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 96)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 12)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Nmax"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 12)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Nmin"
        '
        'LabelShape1
        '
        Me.LabelShape1.Location = New System.Drawing.Point(72, 8)
        Me.LabelShape1.Name = "LabelShape1"
        Me.LabelShape1.Size = New System.Drawing.Size(200, 16)
        Me.LabelShape1.TabIndex = 1
        Me.LabelShape1.Text = "Shape1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Label16.Location = New System.Drawing.Point(44, 180)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 12)
        Me.Label16.TabIndex = 43
        Me.Label16.Text = "kN･m"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.Location = New System.Drawing.Point(56, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 12)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "kN"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.Location = New System.Drawing.Point(56, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 12)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "kN"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(240, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(9, 12)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = ")"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(368, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 12)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "基本データ"
        '
        'LabelCurData
        '
        Me.LabelCurData.Location = New System.Drawing.Point(536, 40)
        Me.LabelCurData.Name = "LabelCurData"
        Me.LabelCurData.Size = New System.Drawing.Size(84, 16)
        Me.LabelCurData.TabIndex = 4
        Me.LabelCurData.Text = "-"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(12, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 12)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "計算結果"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(659, 495)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.PanelResult)
        Me.Controls.Add(Me.LabelCurData)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.PanelData)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.cboTitle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboMode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PanelTool2)
        Me.Controls.Add(Me.PanelTool1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "露出柱脚の設計"
        Me.PanelTool1.ResumeLayout(False)
        Me.PanelTool1.PerformLayout()
        Me.PanelTool2.ResumeLayout(False)
        Me.PanelTool2.PerformLayout()
        Me.PanelResult.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelData.ResumeLayout(False)
        Me.PanelData.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
