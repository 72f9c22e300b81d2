Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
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
        Me.lblDatfMET = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblDatfQE = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblDatfML = New System.Windows.Forms.Label()
        Me.lblDatfME = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblDatfQL = New System.Windows.Forms.Label()
        Me.lblDatfNE = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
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
        Me.LabelDatf14 = New System.Windows.Forms.Label()
        Me.LabelDatf16 = New System.Windows.Forms.Label()
        Me.LabelDatf17 = New System.Windows.Forms.Label()
        Me.LabelDatf15 = New System.Windows.Forms.Label()
        Me.LabelDatf18 = New System.Windows.Forms.Label()
        Me.LabelDatf19 = New System.Windows.Forms.Label()
        Me.LabelDatf20 = New System.Windows.Forms.Label()
        Me.LabelDatf22 = New System.Windows.Forms.Label()
        Me.LabelDatf21 = New System.Windows.Forms.Label()
        Me.PanelResult = New System.Windows.Forms.Panel()
        Me.lblResf44 = New System.Windows.Forms.Label()
        Me.lblResf43 = New System.Windows.Forms.Label()
        Me.lblResf40 = New System.Windows.Forms.Label()
        Me.LabelNMSR2 = New System.Windows.Forms.Label()
        Me.LabelMSR2 = New System.Windows.Forms.Label()
        Me.LabelNSR2 = New System.Windows.Forms.Label()
        Me.LabelNMSR1 = New System.Windows.Forms.Label()
        Me.lblResf42 = New System.Windows.Forms.Label()
        Me.lblResf41 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblResf39 = New System.Windows.Forms.Label()
        Me.lblResf36 = New System.Windows.Forms.Label()
        Me.lblResf34 = New System.Windows.Forms.Label()
        Me.lblResf37 = New System.Windows.Forms.Label()
        Me.lblResf35 = New System.Windows.Forms.Label()
        Me.lblResf32 = New System.Windows.Forms.Label()
        Me.lblResf30 = New System.Windows.Forms.Label()
        Me.lblResf31 = New System.Windows.Forms.Label()
        Me.LabelChoki = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.LabelFb = New System.Windows.Forms.Label()
        Me.LabelFc = New System.Windows.Forms.Label()
        Me.lblResf29 = New System.Windows.Forms.Label()
        Me.lblResf9 = New System.Windows.Forms.Label()
        Me.lblResf3 = New System.Windows.Forms.Label()
        Me.LabelQLR = New System.Windows.Forms.Label()
        Me.LabelMLR = New System.Windows.Forms.Label()
        Me.LabelPosY = New System.Windows.Forms.Label()
        Me.lblPosX = New System.Windows.Forms.Label()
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
        Me.lblResf38 = New System.Windows.Forms.Label()
        Me.LabelNLR = New System.Windows.Forms.Label()
        Me.LabelNMLR = New System.Windows.Forms.Label()
        Me.LabelMQLR = New System.Windows.Forms.Label()
        Me.LabelTanki = New System.Windows.Forms.Label()
        Me.LabelNSR1 = New System.Windows.Forms.Label()
        Me.LabelMSR1 = New System.Windows.Forms.Label()
        Me.lblResf12 = New System.Windows.Forms.Label()
        Me.lblResf14 = New System.Windows.Forms.Label()
        Me.lblResf13 = New System.Windows.Forms.Label()
        Me.lblResf33 = New System.Windows.Forms.Label()
        Me.lblResf15 = New System.Windows.Forms.Label()
        Me.lblResf16 = New System.Windows.Forms.Label()
        Me.lblResf17 = New System.Windows.Forms.Label()
        Me.lblResf18 = New System.Windows.Forms.Label()
        Me.lblResf20 = New System.Windows.Forms.Label()
        Me.lblResf21 = New System.Windows.Forms.Label()
        Me.lblResf19 = New System.Windows.Forms.Label()
        Me.lblResf22 = New System.Windows.Forms.Label()
        Me.lblResf23 = New System.Windows.Forms.Label()
        Me.LabelQSR = New System.Windows.Forms.Label()
        Me.LabelTanki2 = New System.Windows.Forms.Label()
        Me.lblResf24 = New System.Windows.Forms.Label()
        Me.lblResf25 = New System.Windows.Forms.Label()
        Me.LabelRamda = New System.Windows.Forms.Label()
        Me.lblResf26 = New System.Windows.Forms.Label()
        Me.lblResf27 = New System.Windows.Forms.Label()
        Me.LabelFW = New System.Windows.Forms.Label()
        Me.lblResf28 = New System.Windows.Forms.Label()
        Me.btnCalc0 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.PanelData = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelReikan2 = New System.Windows.Forms.Label()
        Me.LabelReikan1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelShape2 = New System.Windows.Forms.Label()
        Me.LabelShape1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblDatfQLD = New System.Windows.Forms.Label()
        Me.lblDatfQLU = New System.Windows.Forms.Label()
        Me.lblDatfMETD = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblDatfNL = New System.Windows.Forms.Label()
        Me.LabelDatf23 = New System.Windows.Forms.Label()
        Me.LabelDatf24 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LabelCurData = New System.Windows.Forms.Label()
        Me.btnSection = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.LabelDatf25 = New System.Windows.Forms.Label()
        Me.LabelDatf26 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PanelTool1.SuspendLayout()
        Me.PanelTool2.SuspendLayout()
        Me.PanelResult.SuspendLayout()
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
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "表示する部材の種類"
        '
        'cboMode
        '
        Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMode.Items.AddRange(New Object() {"出力指定がある全部材", "ＮＧ部材のみ"})
        Me.cboMode.Location = New System.Drawing.Point(128, 36)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(144, 20)
        Me.cboMode.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(288, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "表示している部材"
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.Location = New System.Drawing.Point(384, 36)
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(144, 20)
        Me.cboTitle.TabIndex = 12
        '
        'lblDatfMET
        '
        Me.lblDatfMET.AutoSize = True
        Me.lblDatfMET.Location = New System.Drawing.Point(12, 252)
        Me.lblDatfMET.Name = "lblDatfMET"
        Me.lblDatfMET.Size = New System.Drawing.Size(23, 12)
        Me.lblDatfMET.TabIndex = 42
        Me.lblDatfMET.Text = "ME'"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "断面形状"
        '
        'lblDatfQE
        '
        Me.lblDatfQE.AutoSize = True
        Me.lblDatfQE.Location = New System.Drawing.Point(12, 292)
        Me.lblDatfQE.Name = "lblDatfQE"
        Me.lblDatfQE.Size = New System.Drawing.Size(20, 12)
        Me.lblDatfQE.TabIndex = 52
        Me.lblDatfQE.Text = "QE"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(76, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "X方向"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(184, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Y方向"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatfML
        '
        Me.lblDatfML.AutoSize = True
        Me.lblDatfML.Location = New System.Drawing.Point(12, 212)
        Me.lblDatfML.Name = "lblDatfML"
        Me.lblDatfML.Size = New System.Drawing.Size(20, 12)
        Me.lblDatfML.TabIndex = 30
        Me.lblDatfML.Text = "ML"
        '
        'lblDatfME
        '
        Me.lblDatfME.AutoSize = True
        Me.lblDatfME.Location = New System.Drawing.Point(12, 232)
        Me.lblDatfME.Name = "lblDatfME"
        Me.lblDatfME.Size = New System.Drawing.Size(21, 12)
        Me.lblDatfME.TabIndex = 36
        Me.lblDatfME.Text = "ME"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 112)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 12)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "設計応力"
        '
        'lblDatfQL
        '
        Me.lblDatfQL.AutoSize = True
        Me.lblDatfQL.Location = New System.Drawing.Point(12, 272)
        Me.lblDatfQL.Name = "lblDatfQL"
        Me.lblDatfQL.Size = New System.Drawing.Size(19, 12)
        Me.lblDatfQL.TabIndex = 48
        Me.lblDatfQL.Text = "QL"
        '
        'lblDatfNE
        '
        Me.lblDatfNE.AutoSize = True
        Me.lblDatfNE.Location = New System.Drawing.Point(12, 172)
        Me.lblDatfNE.Name = "lblDatfNE"
        Me.lblDatfNE.Size = New System.Drawing.Size(26, 12)
        Me.lblDatfNE.TabIndex = 26
        Me.lblDatfNE.Text = "NE+"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Purple
        Me.Label22.Location = New System.Drawing.Point(40, 292)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 12)
        Me.Label22.TabIndex = 53
        Me.Label22.Text = "kN"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(40, 232)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 12)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "kN･m"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(40, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "kN"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(40, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 12)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "kN･m"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Location = New System.Drawing.Point(52, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 12)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "m"
        '
        'LabelDatf0
        '
        Me.LabelDatf0.Location = New System.Drawing.Point(120, 48)
        Me.LabelDatf0.Name = "LabelDatf0"
        Me.LabelDatf0.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf0.TabIndex = 6
        Me.LabelDatf0.Text = "Datf0"
        '
        'LabelDatf1
        '
        Me.LabelDatf1.Location = New System.Drawing.Point(212, 48)
        Me.LabelDatf1.Name = "LabelDatf1"
        Me.LabelDatf1.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf1.TabIndex = 8
        Me.LabelDatf1.Text = "Datf1"
        '
        'LabelDatf2
        '
        Me.LabelDatf2.Location = New System.Drawing.Point(52, 88)
        Me.LabelDatf2.Name = "LabelDatf2"
        Me.LabelDatf2.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf2.TabIndex = 9
        Me.LabelDatf2.Text = "Datf2"
        '
        'LabelDatf3
        '
        Me.LabelDatf3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf3.Location = New System.Drawing.Point(76, 152)
        Me.LabelDatf3.Name = "LabelDatf3"
        Me.LabelDatf3.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf3.TabIndex = 24
        Me.LabelDatf3.Text = "Datf3"
        Me.LabelDatf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf4
        '
        Me.LabelDatf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf4.Location = New System.Drawing.Point(184, 152)
        Me.LabelDatf4.Name = "LabelDatf4"
        Me.LabelDatf4.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf4.TabIndex = 25
        Me.LabelDatf4.Text = "Datf4"
        Me.LabelDatf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf5
        '
        Me.LabelDatf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf5.Location = New System.Drawing.Point(76, 172)
        Me.LabelDatf5.Name = "LabelDatf5"
        Me.LabelDatf5.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf5.TabIndex = 28
        Me.LabelDatf5.Text = "Datf5"
        Me.LabelDatf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf6
        '
        Me.LabelDatf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf6.Location = New System.Drawing.Point(184, 172)
        Me.LabelDatf6.Name = "LabelDatf6"
        Me.LabelDatf6.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf6.TabIndex = 29
        Me.LabelDatf6.Text = "Datf6"
        Me.LabelDatf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf7
        '
        Me.LabelDatf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf7.Location = New System.Drawing.Point(76, 212)
        Me.LabelDatf7.Name = "LabelDatf7"
        Me.LabelDatf7.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf7.TabIndex = 32
        Me.LabelDatf7.Text = "Datf7"
        Me.LabelDatf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf8
        '
        Me.LabelDatf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf8.Location = New System.Drawing.Point(184, 212)
        Me.LabelDatf8.Name = "LabelDatf8"
        Me.LabelDatf8.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf8.TabIndex = 34
        Me.LabelDatf8.Text = "Datf8"
        Me.LabelDatf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf9
        '
        Me.LabelDatf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf9.Location = New System.Drawing.Point(128, 212)
        Me.LabelDatf9.Name = "LabelDatf9"
        Me.LabelDatf9.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf9.TabIndex = 33
        Me.LabelDatf9.Text = "Datf9"
        Me.LabelDatf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf10
        '
        Me.LabelDatf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf10.Location = New System.Drawing.Point(236, 212)
        Me.LabelDatf10.Name = "LabelDatf10"
        Me.LabelDatf10.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf10.TabIndex = 35
        Me.LabelDatf10.Text = "Datf10"
        Me.LabelDatf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf11
        '
        Me.LabelDatf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf11.Location = New System.Drawing.Point(76, 232)
        Me.LabelDatf11.Name = "LabelDatf11"
        Me.LabelDatf11.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf11.TabIndex = 38
        Me.LabelDatf11.Text = "Datf11"
        Me.LabelDatf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf12
        '
        Me.LabelDatf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf12.Location = New System.Drawing.Point(184, 232)
        Me.LabelDatf12.Name = "LabelDatf12"
        Me.LabelDatf12.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf12.TabIndex = 40
        Me.LabelDatf12.Text = "Datf12"
        Me.LabelDatf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf13
        '
        Me.LabelDatf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf13.Location = New System.Drawing.Point(128, 232)
        Me.LabelDatf13.Name = "LabelDatf13"
        Me.LabelDatf13.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf13.TabIndex = 39
        Me.LabelDatf13.Text = "Datf13"
        Me.LabelDatf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf14
        '
        Me.LabelDatf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf14.Location = New System.Drawing.Point(236, 232)
        Me.LabelDatf14.Name = "LabelDatf14"
        Me.LabelDatf14.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf14.TabIndex = 41
        Me.LabelDatf14.Text = "Datf14"
        Me.LabelDatf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf16
        '
        Me.LabelDatf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf16.Location = New System.Drawing.Point(184, 272)
        Me.LabelDatf16.Name = "LabelDatf16"
        Me.LabelDatf16.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf16.TabIndex = 51
        Me.LabelDatf16.Text = "Datf16"
        Me.LabelDatf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf17
        '
        Me.LabelDatf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf17.Location = New System.Drawing.Point(76, 292)
        Me.LabelDatf17.Name = "LabelDatf17"
        Me.LabelDatf17.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf17.TabIndex = 54
        Me.LabelDatf17.Text = "Datf17"
        Me.LabelDatf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf15
        '
        Me.LabelDatf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf15.Location = New System.Drawing.Point(76, 272)
        Me.LabelDatf15.Name = "LabelDatf15"
        Me.LabelDatf15.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf15.TabIndex = 50
        Me.LabelDatf15.Text = "Datf15"
        Me.LabelDatf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf18
        '
        Me.LabelDatf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf18.Location = New System.Drawing.Point(184, 292)
        Me.LabelDatf18.Name = "LabelDatf18"
        Me.LabelDatf18.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf18.TabIndex = 55
        Me.LabelDatf18.Text = "Datf18"
        Me.LabelDatf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf19
        '
        Me.LabelDatf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf19.Location = New System.Drawing.Point(76, 252)
        Me.LabelDatf19.Name = "LabelDatf19"
        Me.LabelDatf19.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf19.TabIndex = 44
        Me.LabelDatf19.Text = "Datf19"
        Me.LabelDatf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf20
        '
        Me.LabelDatf20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf20.Location = New System.Drawing.Point(184, 252)
        Me.LabelDatf20.Name = "LabelDatf20"
        Me.LabelDatf20.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf20.TabIndex = 46
        Me.LabelDatf20.Text = "Datf20"
        Me.LabelDatf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf22
        '
        Me.LabelDatf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf22.Location = New System.Drawing.Point(236, 252)
        Me.LabelDatf22.Name = "LabelDatf22"
        Me.LabelDatf22.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf22.TabIndex = 47
        Me.LabelDatf22.Text = "Datf22"
        Me.LabelDatf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf21
        '
        Me.LabelDatf21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf21.Location = New System.Drawing.Point(128, 252)
        Me.LabelDatf21.Name = "LabelDatf21"
        Me.LabelDatf21.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf21.TabIndex = 45
        Me.LabelDatf21.Text = "Datf21"
        Me.LabelDatf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.SystemColors.Control
        Me.PanelResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelResult.Controls.Add(Me.lblResf44)
        Me.PanelResult.Controls.Add(Me.lblResf43)
        Me.PanelResult.Controls.Add(Me.lblResf40)
        Me.PanelResult.Controls.Add(Me.LabelNMSR2)
        Me.PanelResult.Controls.Add(Me.LabelMSR2)
        Me.PanelResult.Controls.Add(Me.LabelNSR2)
        Me.PanelResult.Controls.Add(Me.LabelNMSR1)
        Me.PanelResult.Controls.Add(Me.lblResf42)
        Me.PanelResult.Controls.Add(Me.lblResf41)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.Label25)
        Me.PanelResult.Controls.Add(Me.Label24)
        Me.PanelResult.Controls.Add(Me.Label23)
        Me.PanelResult.Controls.Add(Me.lblResf39)
        Me.PanelResult.Controls.Add(Me.lblResf36)
        Me.PanelResult.Controls.Add(Me.lblResf34)
        Me.PanelResult.Controls.Add(Me.lblResf37)
        Me.PanelResult.Controls.Add(Me.lblResf35)
        Me.PanelResult.Controls.Add(Me.lblResf32)
        Me.PanelResult.Controls.Add(Me.lblResf30)
        Me.PanelResult.Controls.Add(Me.lblResf31)
        Me.PanelResult.Controls.Add(Me.LabelChoki)
        Me.PanelResult.Controls.Add(Me.Label52)
        Me.PanelResult.Controls.Add(Me.LabelFb)
        Me.PanelResult.Controls.Add(Me.LabelFc)
        Me.PanelResult.Controls.Add(Me.lblResf29)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.LabelQLR)
        Me.PanelResult.Controls.Add(Me.LabelMLR)
        Me.PanelResult.Controls.Add(Me.LabelPosY)
        Me.PanelResult.Controls.Add(Me.lblPosX)
        Me.PanelResult.Controls.Add(Me.lblResf4)
        Me.PanelResult.Controls.Add(Me.lblResf2)
        Me.PanelResult.Controls.Add(Me.lblResf1)
        Me.PanelResult.Controls.Add(Me.lblResf0)
        Me.PanelResult.Controls.Add(Me.lblResf5)
        Me.PanelResult.Controls.Add(Me.lblResf6)
        Me.PanelResult.Controls.Add(Me.lblResf8)
        Me.PanelResult.Controls.Add(Me.lblResf7)
        Me.PanelResult.Controls.Add(Me.lblResf11)
        Me.PanelResult.Controls.Add(Me.lblResf10)
        Me.PanelResult.Controls.Add(Me.lblResf38)
        Me.PanelResult.Controls.Add(Me.LabelNLR)
        Me.PanelResult.Controls.Add(Me.LabelNMLR)
        Me.PanelResult.Controls.Add(Me.LabelMQLR)
        Me.PanelResult.Controls.Add(Me.LabelTanki)
        Me.PanelResult.Controls.Add(Me.LabelNSR1)
        Me.PanelResult.Controls.Add(Me.LabelMSR1)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf33)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.lblResf21)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.lblResf22)
        Me.PanelResult.Controls.Add(Me.lblResf23)
        Me.PanelResult.Controls.Add(Me.LabelQSR)
        Me.PanelResult.Controls.Add(Me.LabelTanki2)
        Me.PanelResult.Controls.Add(Me.lblResf24)
        Me.PanelResult.Controls.Add(Me.lblResf25)
        Me.PanelResult.Controls.Add(Me.LabelRamda)
        Me.PanelResult.Controls.Add(Me.lblResf26)
        Me.PanelResult.Controls.Add(Me.lblResf27)
        Me.PanelResult.Controls.Add(Me.LabelFW)
        Me.PanelResult.Controls.Add(Me.lblResf28)
        Me.PanelResult.Location = New System.Drawing.Point(8, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(332, 396)
        Me.PanelResult.TabIndex = 0
        '
        'lblResf44
        '
        Me.lblResf44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf44.Location = New System.Drawing.Point(220, 328)
        Me.lblResf44.Name = "lblResf44"
        Me.lblResf44.Size = New System.Drawing.Size(100, 16)
        Me.lblResf44.TabIndex = 65
        Me.lblResf44.Text = "44"
        Me.lblResf44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf43
        '
        Me.lblResf43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf43.Location = New System.Drawing.Point(112, 328)
        Me.lblResf43.Name = "lblResf43"
        Me.lblResf43.Size = New System.Drawing.Size(100, 16)
        Me.lblResf43.TabIndex = 64
        Me.lblResf43.Text = "43"
        Me.lblResf43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf40
        '
        Me.lblResf40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf40.Location = New System.Drawing.Point(272, 288)
        Me.lblResf40.Name = "lblResf40"
        Me.lblResf40.Size = New System.Drawing.Size(48, 16)
        Me.lblResf40.TabIndex = 59
        Me.lblResf40.Text = "40"
        Me.lblResf40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelNMSR2
        '
        Me.LabelNMSR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNMSR2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNMSR2.ForeColor = System.Drawing.Color.Green
        Me.LabelNMSR2.Location = New System.Drawing.Point(64, 288)
        Me.LabelNMSR2.Name = "LabelNMSR2"
        Me.LabelNMSR2.Size = New System.Drawing.Size(40, 16)
        Me.LabelNMSR2.TabIndex = 55
        Me.LabelNMSR2.Text = "N+M"
        '
        'LabelMSR2
        '
        Me.LabelMSR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMSR2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMSR2.ForeColor = System.Drawing.Color.Green
        Me.LabelMSR2.Location = New System.Drawing.Point(64, 268)
        Me.LabelMSR2.Name = "LabelMSR2"
        Me.LabelMSR2.Size = New System.Drawing.Size(40, 16)
        Me.LabelMSR2.TabIndex = 50
        Me.LabelMSR2.Text = "M"
        '
        'LabelNSR2
        '
        Me.LabelNSR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNSR2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNSR2.ForeColor = System.Drawing.Color.Green
        Me.LabelNSR2.Location = New System.Drawing.Point(64, 248)
        Me.LabelNSR2.Name = "LabelNSR2"
        Me.LabelNSR2.Size = New System.Drawing.Size(40, 16)
        Me.LabelNSR2.TabIndex = 47
        Me.LabelNSR2.Text = "N ( - )"
        '
        'LabelNMSR1
        '
        Me.LabelNMSR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNMSR1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNMSR1.ForeColor = System.Drawing.Color.Green
        Me.LabelNMSR1.Location = New System.Drawing.Point(64, 228)
        Me.LabelNMSR1.Name = "LabelNMSR1"
        Me.LabelNMSR1.Size = New System.Drawing.Size(40, 16)
        Me.LabelNMSR1.TabIndex = 42
        Me.LabelNMSR1.Text = "N+M"
        '
        'lblResf42
        '
        Me.lblResf42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf42.Location = New System.Drawing.Point(220, 128)
        Me.lblResf42.Name = "lblResf42"
        Me.lblResf42.Size = New System.Drawing.Size(100, 16)
        Me.lblResf42.TabIndex = 26
        Me.lblResf42.Text = "42"
        Me.lblResf42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf41
        '
        Me.lblResf41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf41.Location = New System.Drawing.Point(112, 128)
        Me.lblResf41.Name = "lblResf41"
        Me.lblResf41.Size = New System.Drawing.Size(100, 16)
        Me.lblResf41.TabIndex = 25
        Me.lblResf41.Text = "41"
        Me.lblResf41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.ForeColor = System.Drawing.Color.Green
        Me.Label27.Location = New System.Drawing.Point(272, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 16)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "柱脚"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.ForeColor = System.Drawing.Color.Green
        Me.Label25.Location = New System.Drawing.Point(164, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 16)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "柱脚"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.ForeColor = System.Drawing.Color.Green
        Me.Label24.Location = New System.Drawing.Point(220, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 16)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "柱頭"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.ForeColor = System.Drawing.Color.Green
        Me.Label23.Location = New System.Drawing.Point(112, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "柱頭"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf39
        '
        Me.lblResf39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf39.ForeColor = System.Drawing.Color.Black
        Me.lblResf39.Location = New System.Drawing.Point(164, 288)
        Me.lblResf39.Name = "lblResf39"
        Me.lblResf39.Size = New System.Drawing.Size(48, 16)
        Me.lblResf39.TabIndex = 57
        Me.lblResf39.Text = "39"
        Me.lblResf39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf36
        '
        Me.lblResf36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf36.Location = New System.Drawing.Point(272, 228)
        Me.lblResf36.Name = "lblResf36"
        Me.lblResf36.Size = New System.Drawing.Size(48, 16)
        Me.lblResf36.TabIndex = 46
        Me.lblResf36.Text = "36"
        Me.lblResf36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf34
        '
        Me.lblResf34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf34.Location = New System.Drawing.Point(272, 208)
        Me.lblResf34.Name = "lblResf34"
        Me.lblResf34.Size = New System.Drawing.Size(48, 16)
        Me.lblResf34.TabIndex = 41
        Me.lblResf34.Text = "34"
        Me.lblResf34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf37
        '
        Me.lblResf37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf37.Location = New System.Drawing.Point(164, 268)
        Me.lblResf37.Name = "lblResf37"
        Me.lblResf37.Size = New System.Drawing.Size(48, 16)
        Me.lblResf37.TabIndex = 52
        Me.lblResf37.Text = "37"
        Me.lblResf37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf35
        '
        Me.lblResf35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf35.Location = New System.Drawing.Point(164, 228)
        Me.lblResf35.Name = "lblResf35"
        Me.lblResf35.Size = New System.Drawing.Size(48, 16)
        Me.lblResf35.TabIndex = 44
        Me.lblResf35.Text = "35"
        Me.lblResf35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf32
        '
        Me.lblResf32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf32.Location = New System.Drawing.Point(272, 88)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(48, 16)
        Me.lblResf32.TabIndex = 20
        Me.lblResf32.Text = "32"
        Me.lblResf32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf30
        '
        Me.lblResf30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf30.Location = New System.Drawing.Point(272, 68)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(48, 16)
        Me.lblResf30.TabIndex = 15
        Me.lblResf30.Text = "30"
        Me.lblResf30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf31
        '
        Me.lblResf31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf31.Location = New System.Drawing.Point(164, 88)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(48, 16)
        Me.lblResf31.TabIndex = 18
        Me.lblResf31.Text = "31"
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelChoki
        '
        Me.LabelChoki.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelChoki.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelChoki.ForeColor = System.Drawing.Color.Green
        Me.LabelChoki.Location = New System.Drawing.Point(4, 48)
        Me.LabelChoki.Name = "LabelChoki"
        Me.LabelChoki.Size = New System.Drawing.Size(56, 96)
        Me.LabelChoki.TabIndex = 7
        Me.LabelChoki.Text = "長期"
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Location = New System.Drawing.Point(4, 4)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(100, 36)
        Me.Label52.TabIndex = 0
        '
        'LabelFb
        '
        Me.LabelFb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFb.ForeColor = System.Drawing.Color.Green
        Me.LabelFb.Location = New System.Drawing.Point(4, 168)
        Me.LabelFb.Name = "LabelFb"
        Me.LabelFb.Size = New System.Drawing.Size(100, 16)
        Me.LabelFb.TabIndex = 30
        Me.LabelFb.Text = "fb （長期）"
        Me.LabelFb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelFc
        '
        Me.LabelFc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFc.ForeColor = System.Drawing.Color.Green
        Me.LabelFc.Location = New System.Drawing.Point(4, 148)
        Me.LabelFc.Name = "LabelFc"
        Me.LabelFc.Size = New System.Drawing.Size(100, 16)
        Me.LabelFc.TabIndex = 27
        Me.LabelFc.Text = "fc （長期）"
        Me.LabelFc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf29
        '
        Me.lblResf29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf29.Location = New System.Drawing.Point(164, 68)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(48, 16)
        Me.lblResf29.TabIndex = 13
        Me.lblResf29.Text = "29"
        Me.lblResf29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf9.Location = New System.Drawing.Point(220, 168)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(100, 16)
        Me.lblResf9.TabIndex = 32
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf3.Location = New System.Drawing.Point(220, 68)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(48, 16)
        Me.lblResf3.TabIndex = 14
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQLR
        '
        Me.LabelQLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQLR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQLR.ForeColor = System.Drawing.Color.Green
        Me.LabelQLR.Location = New System.Drawing.Point(64, 108)
        Me.LabelQLR.Name = "LabelQLR"
        Me.LabelQLR.Size = New System.Drawing.Size(40, 16)
        Me.LabelQLR.TabIndex = 21
        Me.LabelQLR.Text = "QL"
        Me.LabelQLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMLR
        '
        Me.LabelMLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMLR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMLR.ForeColor = System.Drawing.Color.Green
        Me.LabelMLR.Location = New System.Drawing.Point(64, 68)
        Me.LabelMLR.Name = "LabelMLR"
        Me.LabelMLR.Size = New System.Drawing.Size(40, 16)
        Me.LabelMLR.TabIndex = 11
        Me.LabelMLR.Text = "ML"
        Me.LabelMLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPosY
        '
        Me.LabelPosY.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPosY.ForeColor = System.Drawing.Color.Green
        Me.LabelPosY.Location = New System.Drawing.Point(220, 4)
        Me.LabelPosY.Name = "LabelPosY"
        Me.LabelPosY.Size = New System.Drawing.Size(100, 16)
        Me.LabelPosY.TabIndex = 2
        Me.LabelPosY.Text = "Y方向"
        Me.LabelPosY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPosX
        '
        Me.lblPosX.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPosX.ForeColor = System.Drawing.Color.Green
        Me.lblPosX.Location = New System.Drawing.Point(112, 4)
        Me.lblPosX.Name = "lblPosX"
        Me.lblPosX.Size = New System.Drawing.Size(100, 16)
        Me.lblPosX.TabIndex = 1
        Me.lblPosX.Text = "X方向"
        Me.lblPosX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf4.Location = New System.Drawing.Point(112, 88)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(48, 16)
        Me.lblResf4.TabIndex = 17
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf2.Location = New System.Drawing.Point(220, 48)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(100, 16)
        Me.lblResf2.TabIndex = 10
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf1.Location = New System.Drawing.Point(112, 68)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(48, 16)
        Me.lblResf1.TabIndex = 12
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf0.Location = New System.Drawing.Point(112, 48)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(100, 16)
        Me.lblResf0.TabIndex = 9
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf5.Location = New System.Drawing.Point(220, 88)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(48, 16)
        Me.lblResf5.TabIndex = 19
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf6.Location = New System.Drawing.Point(112, 148)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(100, 16)
        Me.lblResf6.TabIndex = 28
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf8.Location = New System.Drawing.Point(220, 148)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(100, 16)
        Me.lblResf8.TabIndex = 29
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf7.Location = New System.Drawing.Point(112, 168)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(100, 16)
        Me.lblResf7.TabIndex = 31
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf11.Location = New System.Drawing.Point(220, 108)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(100, 16)
        Me.lblResf11.TabIndex = 23
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf10.Location = New System.Drawing.Point(112, 108)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(100, 16)
        Me.lblResf10.TabIndex = 22
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf38
        '
        Me.lblResf38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf38.Location = New System.Drawing.Point(272, 268)
        Me.lblResf38.Name = "lblResf38"
        Me.lblResf38.Size = New System.Drawing.Size(48, 16)
        Me.lblResf38.TabIndex = 54
        Me.lblResf38.Text = "38"
        Me.lblResf38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelNLR
        '
        Me.LabelNLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNLR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNLR.ForeColor = System.Drawing.Color.Green
        Me.LabelNLR.Location = New System.Drawing.Point(64, 48)
        Me.LabelNLR.Name = "LabelNLR"
        Me.LabelNLR.Size = New System.Drawing.Size(40, 16)
        Me.LabelNLR.TabIndex = 8
        Me.LabelNLR.Text = "N"
        Me.LabelNLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNMLR
        '
        Me.LabelNMLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNMLR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNMLR.ForeColor = System.Drawing.Color.Green
        Me.LabelNMLR.Location = New System.Drawing.Point(64, 88)
        Me.LabelNMLR.Name = "LabelNMLR"
        Me.LabelNMLR.Size = New System.Drawing.Size(40, 16)
        Me.LabelNMLR.TabIndex = 16
        Me.LabelNMLR.Text = "N+M"
        Me.LabelNMLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMQLR
        '
        Me.LabelMQLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMQLR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMQLR.ForeColor = System.Drawing.Color.Green
        Me.LabelMQLR.Location = New System.Drawing.Point(64, 128)
        Me.LabelMQLR.Name = "LabelMQLR"
        Me.LabelMQLR.Size = New System.Drawing.Size(40, 16)
        Me.LabelMQLR.TabIndex = 24
        Me.LabelMQLR.Text = "M+Q"
        Me.LabelMQLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelTanki
        '
        Me.LabelTanki.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTanki.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTanki.ForeColor = System.Drawing.Color.Green
        Me.LabelTanki.Location = New System.Drawing.Point(4, 188)
        Me.LabelTanki.Name = "LabelTanki"
        Me.LabelTanki.Size = New System.Drawing.Size(56, 156)
        Me.LabelTanki.TabIndex = 33
        Me.LabelTanki.Text = "短期"
        '
        'LabelNSR1
        '
        Me.LabelNSR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNSR1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNSR1.ForeColor = System.Drawing.Color.Green
        Me.LabelNSR1.Location = New System.Drawing.Point(64, 188)
        Me.LabelNSR1.Name = "LabelNSR1"
        Me.LabelNSR1.Size = New System.Drawing.Size(40, 16)
        Me.LabelNSR1.TabIndex = 34
        Me.LabelNSR1.Text = "N ( + )"
        '
        'LabelMSR1
        '
        Me.LabelMSR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMSR1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMSR1.ForeColor = System.Drawing.Color.Green
        Me.LabelMSR1.Location = New System.Drawing.Point(64, 208)
        Me.LabelMSR1.Name = "LabelMSR1"
        Me.LabelMSR1.Size = New System.Drawing.Size(40, 16)
        Me.LabelMSR1.TabIndex = 37
        Me.LabelMSR1.Text = "M"
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf12.Location = New System.Drawing.Point(112, 188)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(100, 16)
        Me.lblResf12.TabIndex = 35
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf14.Location = New System.Drawing.Point(220, 188)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(100, 16)
        Me.lblResf14.TabIndex = 36
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf13.Location = New System.Drawing.Point(112, 208)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(48, 16)
        Me.lblResf13.TabIndex = 38
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf33.Location = New System.Drawing.Point(164, 208)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(48, 16)
        Me.lblResf33.TabIndex = 39
        Me.lblResf33.Text = "33"
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf15.Location = New System.Drawing.Point(220, 208)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(48, 16)
        Me.lblResf15.TabIndex = 40
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf16.Location = New System.Drawing.Point(112, 228)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(48, 16)
        Me.lblResf16.TabIndex = 43
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf17.Location = New System.Drawing.Point(220, 228)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(48, 16)
        Me.lblResf17.TabIndex = 45
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf18.Location = New System.Drawing.Point(112, 248)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(100, 16)
        Me.lblResf18.TabIndex = 48
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf20.Location = New System.Drawing.Point(220, 248)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(100, 16)
        Me.lblResf20.TabIndex = 49
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf21.Location = New System.Drawing.Point(220, 268)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(48, 16)
        Me.lblResf21.TabIndex = 53
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf19.Location = New System.Drawing.Point(112, 268)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(48, 16)
        Me.lblResf19.TabIndex = 51
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf22.Location = New System.Drawing.Point(112, 288)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(48, 16)
        Me.lblResf22.TabIndex = 56
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf23.Location = New System.Drawing.Point(220, 288)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(48, 16)
        Me.lblResf23.TabIndex = 58
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQSR
        '
        Me.LabelQSR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQSR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQSR.ForeColor = System.Drawing.Color.Green
        Me.LabelQSR.Location = New System.Drawing.Point(64, 308)
        Me.LabelQSR.Name = "LabelQSR"
        Me.LabelQSR.Size = New System.Drawing.Size(40, 16)
        Me.LabelQSR.TabIndex = 60
        Me.LabelQSR.Text = "Q"
        Me.LabelQSR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelTanki2
        '
        Me.LabelTanki2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTanki2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTanki2.ForeColor = System.Drawing.Color.Green
        Me.LabelTanki2.Location = New System.Drawing.Point(64, 328)
        Me.LabelTanki2.Name = "LabelTanki2"
        Me.LabelTanki2.Size = New System.Drawing.Size(40, 16)
        Me.LabelTanki2.TabIndex = 63
        Me.LabelTanki2.Text = "M+Q"
        Me.LabelTanki2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf24.Location = New System.Drawing.Point(112, 308)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(100, 16)
        Me.lblResf24.TabIndex = 61
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf25.Location = New System.Drawing.Point(220, 308)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(100, 16)
        Me.lblResf25.TabIndex = 62
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelRamda
        '
        Me.LabelRamda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRamda.ForeColor = System.Drawing.Color.Green
        Me.LabelRamda.Location = New System.Drawing.Point(4, 348)
        Me.LabelRamda.Name = "LabelRamda"
        Me.LabelRamda.Size = New System.Drawing.Size(100, 15)
        Me.LabelRamda.TabIndex = 66
        Me.LabelRamda.Text = "細長比"
        Me.LabelRamda.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.White
        Me.lblResf26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf26.Location = New System.Drawing.Point(112, 348)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(100, 16)
        Me.lblResf26.TabIndex = 67
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.White
        Me.lblResf27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf27.Location = New System.Drawing.Point(220, 348)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(100, 16)
        Me.lblResf27.TabIndex = 68
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelFW
        '
        Me.LabelFW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFW.ForeColor = System.Drawing.Color.Green
        Me.LabelFW.Location = New System.Drawing.Point(4, 368)
        Me.LabelFW.Name = "LabelFW"
        Me.LabelFW.Size = New System.Drawing.Size(100, 16)
        Me.LabelFW.TabIndex = 69
        Me.LabelFW.Text = "幅厚比"
        Me.LabelFW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.White
        Me.lblResf28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf28.Location = New System.Drawing.Point(112, 368)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(208, 16)
        Me.lblResf28.TabIndex = 70
        Me.lblResf28.Text = "28"
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnCalc0
        '
        Me.btnCalc0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalc0.Location = New System.Drawing.Point(348, 452)
        Me.btnCalc0.Name = "btnCalc0"
        Me.btnCalc0.Size = New System.Drawing.Size(76, 24)
        Me.btnCalc0.TabIndex = 1
        Me.btnCalc0.Text = "検定計算"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(12, 64)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 12)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "計算結果"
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
        Me.PanelData.Controls.Add(Me.Label29)
        Me.PanelData.Controls.Add(Me.Label10)
        Me.PanelData.Controls.Add(Me.LabelDatf26)
        Me.PanelData.Controls.Add(Me.LabelDatf25)
        Me.PanelData.Controls.Add(Me.Label5)
        Me.PanelData.Controls.Add(Me.Label4)
        Me.PanelData.Controls.Add(Me.LabelReikan2)
        Me.PanelData.Controls.Add(Me.LabelReikan1)
        Me.PanelData.Controls.Add(Me.Label20)
        Me.PanelData.Controls.Add(Me.Label19)
        Me.PanelData.Controls.Add(Me.Label18)
        Me.PanelData.Controls.Add(Me.Label15)
        Me.PanelData.Controls.Add(Me.Label14)
        Me.PanelData.Controls.Add(Me.Label11)
        Me.PanelData.Controls.Add(Me.LabelShape2)
        Me.PanelData.Controls.Add(Me.LabelShape1)
        Me.PanelData.Controls.Add(Me.Label21)
        Me.PanelData.Controls.Add(Me.lblDatfQLD)
        Me.PanelData.Controls.Add(Me.lblDatfQLU)
        Me.PanelData.Controls.Add(Me.lblDatfMETD)
        Me.PanelData.Controls.Add(Me.Label16)
        Me.PanelData.Controls.Add(Me.Label17)
        Me.PanelData.Controls.Add(Me.Label13)
        Me.PanelData.Controls.Add(Me.lblDatfNL)
        Me.PanelData.Controls.Add(Me.lblDatfQL)
        Me.PanelData.Controls.Add(Me.lblDatfNE)
        Me.PanelData.Controls.Add(Me.LabelDatf17)
        Me.PanelData.Controls.Add(Me.LabelDatf3)
        Me.PanelData.Controls.Add(Me.Label22)
        Me.PanelData.Controls.Add(Me.Label9)
        Me.PanelData.Controls.Add(Me.Label8)
        Me.PanelData.Controls.Add(Me.Label7)
        Me.PanelData.Controls.Add(Me.LabelDatf16)
        Me.PanelData.Controls.Add(Me.LabelDatf15)
        Me.PanelData.Controls.Add(Me.LabelDatf22)
        Me.PanelData.Controls.Add(Me.LabelDatf13)
        Me.PanelData.Controls.Add(Me.LabelDatf4)
        Me.PanelData.Controls.Add(Me.LabelDatf18)
        Me.PanelData.Controls.Add(Me.LabelDatf5)
        Me.PanelData.Controls.Add(Me.LabelDatf9)
        Me.PanelData.Controls.Add(Me.LabelDatf19)
        Me.PanelData.Controls.Add(Me.LabelDatf21)
        Me.PanelData.Controls.Add(Me.LabelDatf11)
        Me.PanelData.Controls.Add(Me.LabelDatf14)
        Me.PanelData.Controls.Add(Me.LabelDatf12)
        Me.PanelData.Controls.Add(Me.LabelDatf10)
        Me.PanelData.Controls.Add(Me.LabelDatf6)
        Me.PanelData.Controls.Add(Me.LabelDatf20)
        Me.PanelData.Controls.Add(Me.lblDatfMET)
        Me.PanelData.Controls.Add(Me.lblDatfQE)
        Me.PanelData.Controls.Add(Me.Label3)
        Me.PanelData.Controls.Add(Me.Label6)
        Me.PanelData.Controls.Add(Me.LabelDatf7)
        Me.PanelData.Controls.Add(Me.lblDatfML)
        Me.PanelData.Controls.Add(Me.lblDatfME)
        Me.PanelData.Controls.Add(Me.LabelDatf8)
        Me.PanelData.Controls.Add(Me.Label26)
        Me.PanelData.Controls.Add(Me.Label28)
        Me.PanelData.Controls.Add(Me.Label12)
        Me.PanelData.Controls.Add(Me.LabelDatf0)
        Me.PanelData.Controls.Add(Me.LabelDatf1)
        Me.PanelData.Controls.Add(Me.LabelDatf2)
        Me.PanelData.Controls.Add(Me.LabelDatf23)
        Me.PanelData.Controls.Add(Me.LabelDatf24)
        Me.PanelData.Location = New System.Drawing.Point(348, 84)
        Me.PanelData.Name = "PanelData"
        Me.PanelData.Size = New System.Drawing.Size(296, 360)
        Me.PanelData.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(32, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 12)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "m"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "lb"
        '
        'LabelReikan2
        '
        Me.LabelReikan2.AutoSize = True
        Me.LabelReikan2.Location = New System.Drawing.Point(12, 332)
        Me.LabelReikan2.Name = "LabelReikan2"
        Me.LabelReikan2.Size = New System.Drawing.Size(11, 12)
        Me.LabelReikan2.TabIndex = 57
        Me.LabelReikan2.Text = "-"
        '
        'LabelReikan1
        '
        Me.LabelReikan1.AutoSize = True
        Me.LabelReikan1.Location = New System.Drawing.Point(8, 316)
        Me.LabelReikan1.Name = "LabelReikan1"
        Me.LabelReikan1.Size = New System.Drawing.Size(171, 12)
        Me.LabelReikan1.TabIndex = 56
        Me.LabelReikan1.Text = "冷間成形角形鋼管の応力割増率"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(172, 68)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 12)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Y方向"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(172, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 12)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Y方向"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(80, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 12)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "X方向"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "座屈長倍率"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(80, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 12)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "X方向"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "座屈長"
        '
        'LabelShape2
        '
        Me.LabelShape2.Location = New System.Drawing.Point(72, 28)
        Me.LabelShape2.Name = "LabelShape2"
        Me.LabelShape2.Size = New System.Drawing.Size(200, 16)
        Me.LabelShape2.TabIndex = 2
        Me.LabelShape2.Text = "Shape2"
        '
        'LabelShape1
        '
        Me.LabelShape1.Location = New System.Drawing.Point(72, 12)
        Me.LabelShape1.Name = "LabelShape1"
        Me.LabelShape1.Size = New System.Drawing.Size(200, 16)
        Me.LabelShape1.TabIndex = 1
        Me.LabelShape1.Text = "Shape1"
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(76, 128)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 16)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "柱頭"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatfQLD
        '
        Me.lblDatfQLD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQLD.Location = New System.Drawing.Point(128, 128)
        Me.lblDatfQLD.Name = "lblDatfQLD"
        Me.lblDatfQLD.Size = New System.Drawing.Size(48, 16)
        Me.lblDatfQLD.TabIndex = 19
        Me.lblDatfQLD.Text = "柱脚"
        Me.lblDatfQLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatfQLU
        '
        Me.lblDatfQLU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQLU.Location = New System.Drawing.Point(184, 128)
        Me.lblDatfQLU.Name = "lblDatfQLU"
        Me.lblDatfQLU.Size = New System.Drawing.Size(48, 16)
        Me.lblDatfQLU.TabIndex = 20
        Me.lblDatfQLU.Text = "柱頭"
        Me.lblDatfQLU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatfMETD
        '
        Me.lblDatfMETD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfMETD.Location = New System.Drawing.Point(236, 128)
        Me.lblDatfMETD.Name = "lblDatfMETD"
        Me.lblDatfMETD.Size = New System.Drawing.Size(48, 16)
        Me.lblDatfMETD.TabIndex = 21
        Me.lblDatfMETD.Text = "柱脚"
        Me.lblDatfMETD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Label16.Location = New System.Drawing.Point(40, 252)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 12)
        Me.Label16.TabIndex = 43
        Me.Label16.Text = "kN･m"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.Location = New System.Drawing.Point(40, 172)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 12)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "kN"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.Location = New System.Drawing.Point(40, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 12)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "kN"
        '
        'lblDatfNL
        '
        Me.lblDatfNL.AutoSize = True
        Me.lblDatfNL.Location = New System.Drawing.Point(12, 152)
        Me.lblDatfNL.Name = "lblDatfNL"
        Me.lblDatfNL.Size = New System.Drawing.Size(19, 12)
        Me.lblDatfNL.TabIndex = 22
        Me.lblDatfNL.Text = "NL"
        '
        'LabelDatf23
        '
        Me.LabelDatf23.Location = New System.Drawing.Point(120, 68)
        Me.LabelDatf23.Name = "LabelDatf23"
        Me.LabelDatf23.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf23.TabIndex = 12
        Me.LabelDatf23.Text = "Datf23"
        '
        'LabelDatf24
        '
        Me.LabelDatf24.Location = New System.Drawing.Point(212, 68)
        Me.LabelDatf24.Name = "LabelDatf24"
        Me.LabelDatf24.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf24.TabIndex = 14
        Me.LabelDatf24.Text = "Datf24"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(352, 64)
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
        Me.LabelCurData.TabIndex = 13
        Me.LabelCurData.Text = "-"
        '
        'btnSection
        '
        Me.btnSection.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSection.Location = New System.Drawing.Point(432, 452)
        Me.btnSection.Name = "btnSection"
        Me.btnSection.Size = New System.Drawing.Size(76, 24)
        Me.btnSection.TabIndex = 2
        Me.btnSection.Text = "断面の変更"
        '
        'LabelDatf25
        '
        Me.LabelDatf25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf25.Location = New System.Drawing.Point(76, 192)
        Me.LabelDatf25.Name = "LabelDatf25"
        Me.LabelDatf25.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf25.TabIndex = 60
        Me.LabelDatf25.Text = "Datf25"
        Me.LabelDatf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf26
        '
        Me.LabelDatf26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf26.Location = New System.Drawing.Point(184, 192)
        Me.LabelDatf26.Name = "LabelDatf26"
        Me.LabelDatf26.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf26.TabIndex = 61
        Me.LabelDatf26.Text = "Datf26"
        Me.LabelDatf26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 192)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 12)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "NE-"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Purple
        Me.Label29.Location = New System.Drawing.Point(40, 192)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 12)
        Me.Label29.TabIndex = 63
        Me.Label29.Text = "kN"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(654, 488)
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
        Me.Controls.Add(Me.PanelResult)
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
        Me.PanelResult.ResumeLayout(False)
        Me.PanelData.ResumeLayout(False)
        Me.PanelData.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
