Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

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
        Me.txtDati12 = New System.Windows.Forms.NumericUpDown
        Me.txtDati13 = New System.Windows.Forms.NumericUpDown
        Me.txtDati14 = New System.Windows.Forms.NumericUpDown
        Me.txtDati15 = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtDati16 = New System.Windows.Forms.NumericUpDown
        Me.txtDati17 = New System.Windows.Forms.NumericUpDown
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblDatfB = New System.Windows.Forms.Label
        Me.lblDatfD = New System.Windows.Forms.Label
        Me.lblDatfQE = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblDatfML = New System.Windows.Forms.Label
        Me.lblDatfME = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblDatfQL = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboBar1 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown
        Me.txtDati6 = New System.Windows.Forms.NumericUpDown
        Me.txtDati7 = New System.Windows.Forms.NumericUpDown
        Me.txtDati8 = New System.Windows.Forms.NumericUpDown
        Me.txtDati9 = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.cboBar2 = New System.Windows.Forms.ComboBox
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown
        Me.txtDati10 = New System.Windows.Forms.NumericUpDown
        Me.txtDati11 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblDatPos = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblDatSpan = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LabelTanbu0 = New System.Windows.Forms.Label
        Me.LabelTanbu1 = New System.Windows.Forms.Label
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
        Me.lblDatfSpan1 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.LabelMode = New System.Windows.Forms.Label
        Me.PanelResult = New System.Windows.Forms.Panel
        Me.lblResf64 = New System.Windows.Forms.Label
        Me.lblResf63 = New System.Windows.Forms.Label
        Me.lblResf62 = New System.Windows.Forms.Label
        Me.lblResf60 = New System.Windows.Forms.Label
        Me.lblResf61 = New System.Windows.Forms.Label
        Me.lblResf59 = New System.Windows.Forms.Label
        Me.lblResf56 = New System.Windows.Forms.Label
        Me.lblResf58 = New System.Windows.Forms.Label
        Me.lblResf57 = New System.Windows.Forms.Label
        Me.lblResf55 = New System.Windows.Forms.Label
        Me.lblResf54 = New System.Windows.Forms.Label
        Me.lblResf53 = New System.Windows.Forms.Label
        Me.lblResf52 = New System.Windows.Forms.Label
        Me.lblResf50 = New System.Windows.Forms.Label
        Me.lblResf51 = New System.Windows.Forms.Label
        Me.lblResf49 = New System.Windows.Forms.Label
        Me.lblResf46 = New System.Windows.Forms.Label
        Me.lblResf48 = New System.Windows.Forms.Label
        Me.lblResf47 = New System.Windows.Forms.Label
        Me.lblResf45 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.lblResf44 = New System.Windows.Forms.Label
        Me.lblResf43 = New System.Windows.Forms.Label
        Me.lblResf42 = New System.Windows.Forms.Label
        Me.lblResf40 = New System.Windows.Forms.Label
        Me.lblResf41 = New System.Windows.Forms.Label
        Me.lblResf39 = New System.Windows.Forms.Label
        Me.lblResf36 = New System.Windows.Forms.Label
        Me.lblResf38 = New System.Windows.Forms.Label
        Me.lblResf37 = New System.Windows.Forms.Label
        Me.lblResf35 = New System.Windows.Forms.Label
        Me.LabelQLRCR = New System.Windows.Forms.Label
        Me.lblResf67 = New System.Windows.Forms.Label
        Me.LabelMSSR = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblResf34 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.lblResf66 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.LabelDelta = New System.Windows.Forms.Label
        Me.lblResf33 = New System.Windows.Forms.Label
        Me.lblResf32 = New System.Windows.Forms.Label
        Me.LabelrM0 = New System.Windows.Forms.Label
        Me.lblResf30 = New System.Windows.Forms.Label
        Me.lblResf31 = New System.Windows.Forms.Label
        Me.LabelPos3 = New System.Windows.Forms.Label
        Me.LabelPw = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.LabelsM0 = New System.Windows.Forms.Label
        Me.LabelTanki2 = New System.Windows.Forms.Label
        Me.LabelPos4 = New System.Windows.Forms.Label
        Me.LabelQSSR = New System.Windows.Forms.Label
        Me.lblResf29 = New System.Windows.Forms.Label
        Me.lblResf26 = New System.Windows.Forms.Label
        Me.lblResf28 = New System.Windows.Forms.Label
        Me.lblResf24 = New System.Windows.Forms.Label
        Me.lblResf27 = New System.Windows.Forms.Label
        Me.lblResf25 = New System.Windows.Forms.Label
        Me.lblResf23 = New System.Windows.Forms.Label
        Me.lblResf22 = New System.Windows.Forms.Label
        Me.lblResf21 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.lblResf17 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.LabelQLSR = New System.Windows.Forms.Label
        Me.LabelMSUR = New System.Windows.Forms.Label
        Me.LabelMLR = New System.Windows.Forms.Label
        Me.lblResfKentei = New System.Windows.Forms.Label
        Me.LabelQS = New System.Windows.Forms.Label
        Me.LabelMS = New System.Windows.Forms.Label
        Me.LabelTanki1 = New System.Windows.Forms.Label
        Me.LabelPos1 = New System.Windows.Forms.Label
        Me.LabelPos2 = New System.Windows.Forms.Label
        Me.LabelMSDR = New System.Windows.Forms.Label
        Me.LabelPos0 = New System.Windows.Forms.Label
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
        Me.lblResf20 = New System.Windows.Forms.Label
        Me.lblResf65 = New System.Windows.Forms.Label
        Me.btnCalc0 = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.PanelData = New System.Windows.Forms.Panel
        Me.LabelShape3 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.LabelShape2 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.LabelShape1 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.LabelShape0 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.LabelCurData = New System.Windows.Forms.Label
        Me.btnSection = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.LabelDatf19 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.PanelTool1.SuspendLayout()
        Me.PanelTool2.SuspendLayout()
        CType(Me.txtDati12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati11, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelTool2.Size = New System.Drawing.Size(672, 28)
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
        Me.ToolBar2.Size = New System.Drawing.Size(672, 28)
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
        'txtDati12
        '
        Me.txtDati12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati12.Location = New System.Drawing.Point(260, 176)
        Me.txtDati12.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati12.Name = "txtDati12"
        Me.txtDati12.Size = New System.Drawing.Size(36, 20)
        Me.txtDati12.TabIndex = 66
        Me.txtDati12.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati13
        '
        Me.txtDati13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati13.Location = New System.Drawing.Point(298, 176)
        Me.txtDati13.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati13.Name = "txtDati13"
        Me.txtDati13.Size = New System.Drawing.Size(36, 20)
        Me.txtDati13.TabIndex = 67
        Me.txtDati13.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati14
        '
        Me.txtDati14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati14.Location = New System.Drawing.Point(260, 198)
        Me.txtDati14.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati14.Name = "txtDati14"
        Me.txtDati14.Size = New System.Drawing.Size(36, 20)
        Me.txtDati14.TabIndex = 68
        Me.txtDati14.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati15
        '
        Me.txtDati15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati15.Location = New System.Drawing.Point(298, 198)
        Me.txtDati15.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati15.Name = "txtDati15"
        Me.txtDati15.Size = New System.Drawing.Size(36, 20)
        Me.txtDati15.TabIndex = 69
        Me.txtDati15.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(268, 156)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 12)
        Me.Label29.TabIndex = 53
        Me.Label29.Text = "1段"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(300, 156)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(23, 12)
        Me.Label30.TabIndex = 54
        Me.Label30.Text = "2段"
        '
        'txtDati16
        '
        Me.txtDati16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati16.Location = New System.Drawing.Point(260, 244)
        Me.txtDati16.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati16.Name = "txtDati16"
        Me.txtDati16.Size = New System.Drawing.Size(32, 20)
        Me.txtDati16.TabIndex = 78
        Me.txtDati16.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDati16.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati17
        '
        Me.txtDati17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati17.Location = New System.Drawing.Point(294, 244)
        Me.txtDati17.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati17.Name = "txtDati17"
        Me.txtDati17.Size = New System.Drawing.Size(44, 20)
        Me.txtDati17.TabIndex = 79
        Me.txtDati17.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 28)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "断面"
        '
        'lblDatfB
        '
        Me.lblDatfB.AutoSize = True
        Me.lblDatfB.Location = New System.Drawing.Point(44, 28)
        Me.lblDatfB.Name = "lblDatfB"
        Me.lblDatfB.Size = New System.Drawing.Size(13, 12)
        Me.lblDatfB.TabIndex = 6
        Me.lblDatfB.Text = "B"
        '
        'lblDatfD
        '
        Me.lblDatfD.AutoSize = True
        Me.lblDatfD.Location = New System.Drawing.Point(44, 44)
        Me.lblDatfD.Name = "lblDatfD"
        Me.lblDatfD.Size = New System.Drawing.Size(13, 12)
        Me.lblDatfD.TabIndex = 11
        Me.lblDatfD.Text = "D"
        '
        'lblDatfQE
        '
        Me.lblDatfQE.AutoSize = True
        Me.lblDatfQE.Location = New System.Drawing.Point(40, 112)
        Me.lblDatfQE.Name = "lblDatfQE"
        Me.lblDatfQE.Size = New System.Drawing.Size(20, 12)
        Me.lblDatfQE.TabIndex = 32
        Me.lblDatfQE.Text = "QE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(140, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "端"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(196, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "中央"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(304, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "端"
        '
        'lblDatfML
        '
        Me.lblDatfML.AutoSize = True
        Me.lblDatfML.Location = New System.Drawing.Point(40, 64)
        Me.lblDatfML.Name = "lblDatfML"
        Me.lblDatfML.Size = New System.Drawing.Size(20, 12)
        Me.lblDatfML.TabIndex = 17
        Me.lblDatfML.Text = "ML"
        '
        'lblDatfME
        '
        Me.lblDatfME.AutoSize = True
        Me.lblDatfME.Location = New System.Drawing.Point(40, 80)
        Me.lblDatfME.Name = "lblDatfME"
        Me.lblDatfME.Size = New System.Drawing.Size(21, 12)
        Me.lblDatfME.TabIndex = 22
        Me.lblDatfME.Text = "ME"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 64)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "応力"
        '
        'lblDatfQL
        '
        Me.lblDatfQL.AutoSize = True
        Me.lblDatfQL.Location = New System.Drawing.Point(40, 96)
        Me.lblDatfQL.Name = "lblDatfQL"
        Me.lblDatfQL.Size = New System.Drawing.Size(19, 12)
        Me.lblDatfQL.TabIndex = 27
        Me.lblDatfQL.Text = "QL"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 156)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "主筋"
        '
        'cboBar1
        '
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Location = New System.Drawing.Point(8, 176)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(60, 20)
        Me.cboBar1.TabIndex = 55
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(72, 180)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 56
        Me.Label18.Text = "上"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(72, 200)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "下"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(100, 156)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 12)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "1段"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(144, 156)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 12)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "2段"
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati0.Location = New System.Drawing.Point(96, 176)
        Me.txtDati0.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(36, 20)
        Me.txtDati0.TabIndex = 57
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(134, 176)
        Me.txtDati1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(36, 20)
        Me.txtDati1.TabIndex = 58
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati2.Location = New System.Drawing.Point(96, 198)
        Me.txtDati2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(36, 20)
        Me.txtDati2.TabIndex = 60
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(134, 198)
        Me.txtDati3.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(36, 20)
        Me.txtDati3.TabIndex = 61
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati6
        '
        Me.txtDati6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati6.Location = New System.Drawing.Point(180, 176)
        Me.txtDati6.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati6.Name = "txtDati6"
        Me.txtDati6.Size = New System.Drawing.Size(36, 20)
        Me.txtDati6.TabIndex = 62
        Me.txtDati6.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati7
        '
        Me.txtDati7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati7.Location = New System.Drawing.Point(218, 176)
        Me.txtDati7.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati7.Name = "txtDati7"
        Me.txtDati7.Size = New System.Drawing.Size(36, 20)
        Me.txtDati7.TabIndex = 63
        Me.txtDati7.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati8
        '
        Me.txtDati8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati8.Location = New System.Drawing.Point(180, 198)
        Me.txtDati8.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati8.Name = "txtDati8"
        Me.txtDati8.Size = New System.Drawing.Size(36, 20)
        Me.txtDati8.TabIndex = 64
        Me.txtDati8.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati9
        '
        Me.txtDati9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati9.Location = New System.Drawing.Point(218, 198)
        Me.txtDati9.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtDati9.Name = "txtDati9"
        Me.txtDati9.Size = New System.Drawing.Size(36, 20)
        Me.txtDati9.TabIndex = 65
        Me.txtDati9.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(188, 156)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(23, 12)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "1段"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(220, 156)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 12)
        Me.Label23.TabIndex = 52
        Me.Label23.Text = "2段"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 224)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 12)
        Me.Label15.TabIndex = 70
        Me.Label15.Text = "ST."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(96, 224)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 12)
        Me.Label20.TabIndex = 71
        Me.Label20.Text = "本数 - 間隔"
        '
        'cboBar2
        '
        Me.cboBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar2.Location = New System.Drawing.Point(8, 244)
        Me.cboBar2.Name = "cboBar2"
        Me.cboBar2.Size = New System.Drawing.Size(60, 20)
        Me.cboBar2.TabIndex = 73
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati4.Location = New System.Drawing.Point(96, 244)
        Me.txtDati4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(32, 20)
        Me.txtDati4.TabIndex = 74
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDati4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(130, 244)
        Me.txtDati5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(44, 20)
        Me.txtDati5.TabIndex = 75
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati10
        '
        Me.txtDati10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati10.Location = New System.Drawing.Point(180, 244)
        Me.txtDati10.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati10.Name = "txtDati10"
        Me.txtDati10.Size = New System.Drawing.Size(32, 20)
        Me.txtDati10.TabIndex = 76
        Me.txtDati10.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDati10.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati11
        '
        Me.txtDati11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati11.Location = New System.Drawing.Point(214, 244)
        Me.txtDati11.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati11.Name = "txtDati11"
        Me.txtDati11.Size = New System.Drawing.Size(44, 20)
        Me.txtDati11.TabIndex = 77
        Me.txtDati11.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Purple
        Me.Label11.Location = New System.Drawing.Point(164, 224)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 12)
        Me.Label11.TabIndex = 72
        Me.Label11.Text = "mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(60, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "mm"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Purple
        Me.Label22.Location = New System.Drawing.Point(60, 112)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 12)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "kN"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(60, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 12)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "kN･m"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(60, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "mm"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(60, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "kN"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(60, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 12)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "kN･m"
        '
        'lblDatPos
        '
        Me.lblDatPos.AutoSize = True
        Me.lblDatPos.Location = New System.Drawing.Point(8, 128)
        Me.lblDatPos.Name = "lblDatPos"
        Me.lblDatPos.Size = New System.Drawing.Size(53, 12)
        Me.lblDatPos.TabIndex = 37
        Me.lblDatPos.Text = "計算位置"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(92, 332)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 12)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "m"
        '
        'lblDatSpan
        '
        Me.lblDatSpan.AutoSize = True
        Me.lblDatSpan.Location = New System.Drawing.Point(8, 332)
        Me.lblDatSpan.Name = "lblDatSpan"
        Me.lblDatSpan.Size = New System.Drawing.Size(41, 12)
        Me.lblDatSpan.TabIndex = 42
        Me.lblDatSpan.Text = "部材長"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Location = New System.Drawing.Point(64, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 12)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "m"
        '
        'LabelTanbu0
        '
        Me.LabelTanbu0.Location = New System.Drawing.Point(76, 8)
        Me.LabelTanbu0.Name = "LabelTanbu0"
        Me.LabelTanbu0.Size = New System.Drawing.Size(60, 16)
        Me.LabelTanbu0.TabIndex = 0
        Me.LabelTanbu0.Text = "Tanbu0"
        Me.LabelTanbu0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTanbu1
        '
        Me.LabelTanbu1.Location = New System.Drawing.Point(240, 8)
        Me.LabelTanbu1.Name = "LabelTanbu1"
        Me.LabelTanbu1.Size = New System.Drawing.Size(60, 16)
        Me.LabelTanbu1.TabIndex = 3
        Me.LabelTanbu1.Text = "Tanbu1"
        Me.LabelTanbu1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf0
        '
        Me.LabelDatf0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf0.Location = New System.Drawing.Point(96, 28)
        Me.LabelDatf0.Name = "LabelDatf0"
        Me.LabelDatf0.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf0.TabIndex = 8
        Me.LabelDatf0.Text = "Datf0"
        Me.LabelDatf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf1
        '
        Me.LabelDatf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf1.Location = New System.Drawing.Point(96, 44)
        Me.LabelDatf1.Name = "LabelDatf1"
        Me.LabelDatf1.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf1.TabIndex = 13
        Me.LabelDatf1.Text = "Datf1"
        Me.LabelDatf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf2
        '
        Me.LabelDatf2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf2.Location = New System.Drawing.Point(180, 28)
        Me.LabelDatf2.Name = "LabelDatf2"
        Me.LabelDatf2.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf2.TabIndex = 9
        Me.LabelDatf2.Text = "Datf2"
        Me.LabelDatf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf3
        '
        Me.LabelDatf3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf3.Location = New System.Drawing.Point(180, 44)
        Me.LabelDatf3.Name = "LabelDatf3"
        Me.LabelDatf3.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf3.TabIndex = 14
        Me.LabelDatf3.Text = "Datf3"
        Me.LabelDatf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf4
        '
        Me.LabelDatf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf4.Location = New System.Drawing.Point(260, 28)
        Me.LabelDatf4.Name = "LabelDatf4"
        Me.LabelDatf4.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf4.TabIndex = 10
        Me.LabelDatf4.Text = "Datf4"
        Me.LabelDatf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf5
        '
        Me.LabelDatf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf5.Location = New System.Drawing.Point(260, 44)
        Me.LabelDatf5.Name = "LabelDatf5"
        Me.LabelDatf5.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf5.TabIndex = 15
        Me.LabelDatf5.Text = "Datf5"
        Me.LabelDatf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf6
        '
        Me.LabelDatf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf6.Location = New System.Drawing.Point(96, 64)
        Me.LabelDatf6.Name = "LabelDatf6"
        Me.LabelDatf6.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf6.TabIndex = 19
        Me.LabelDatf6.Text = "Datf6"
        Me.LabelDatf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf7
        '
        Me.LabelDatf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf7.Location = New System.Drawing.Point(180, 64)
        Me.LabelDatf7.Name = "LabelDatf7"
        Me.LabelDatf7.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf7.TabIndex = 20
        Me.LabelDatf7.Text = "Datf7"
        Me.LabelDatf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf8
        '
        Me.LabelDatf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf8.Location = New System.Drawing.Point(260, 64)
        Me.LabelDatf8.Name = "LabelDatf8"
        Me.LabelDatf8.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf8.TabIndex = 21
        Me.LabelDatf8.Text = "Datf8"
        Me.LabelDatf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf9
        '
        Me.LabelDatf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf9.Location = New System.Drawing.Point(96, 80)
        Me.LabelDatf9.Name = "LabelDatf9"
        Me.LabelDatf9.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf9.TabIndex = 24
        Me.LabelDatf9.Text = "Datf9"
        Me.LabelDatf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf10
        '
        Me.LabelDatf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf10.Location = New System.Drawing.Point(180, 80)
        Me.LabelDatf10.Name = "LabelDatf10"
        Me.LabelDatf10.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf10.TabIndex = 25
        Me.LabelDatf10.Text = "Datf10"
        Me.LabelDatf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf11
        '
        Me.LabelDatf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf11.Location = New System.Drawing.Point(260, 80)
        Me.LabelDatf11.Name = "LabelDatf11"
        Me.LabelDatf11.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf11.TabIndex = 26
        Me.LabelDatf11.Text = "Datf11"
        Me.LabelDatf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf12
        '
        Me.LabelDatf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf12.Location = New System.Drawing.Point(96, 96)
        Me.LabelDatf12.Name = "LabelDatf12"
        Me.LabelDatf12.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf12.TabIndex = 29
        Me.LabelDatf12.Text = "Datf12"
        Me.LabelDatf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf13
        '
        Me.LabelDatf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf13.Location = New System.Drawing.Point(260, 96)
        Me.LabelDatf13.Name = "LabelDatf13"
        Me.LabelDatf13.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf13.TabIndex = 31
        Me.LabelDatf13.Text = "Datf13"
        Me.LabelDatf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf14
        '
        Me.LabelDatf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf14.Location = New System.Drawing.Point(96, 112)
        Me.LabelDatf14.Name = "LabelDatf14"
        Me.LabelDatf14.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf14.TabIndex = 34
        Me.LabelDatf14.Text = "Datf14"
        Me.LabelDatf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf16
        '
        Me.LabelDatf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf16.Location = New System.Drawing.Point(96, 128)
        Me.LabelDatf16.Name = "LabelDatf16"
        Me.LabelDatf16.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf16.TabIndex = 39
        Me.LabelDatf16.Text = "Datf16"
        Me.LabelDatf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf17
        '
        Me.LabelDatf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf17.Location = New System.Drawing.Point(260, 128)
        Me.LabelDatf17.Name = "LabelDatf17"
        Me.LabelDatf17.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf17.TabIndex = 41
        Me.LabelDatf17.Text = "Datf17"
        Me.LabelDatf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf15
        '
        Me.LabelDatf15.Location = New System.Drawing.Point(52, 332)
        Me.LabelDatf15.Name = "LabelDatf15"
        Me.LabelDatf15.Size = New System.Drawing.Size(40, 16)
        Me.LabelDatf15.TabIndex = 44
        Me.LabelDatf15.Text = "Datf15"
        Me.LabelDatf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf18
        '
        Me.LabelDatf18.Location = New System.Drawing.Point(164, 332)
        Me.LabelDatf18.Name = "LabelDatf18"
        Me.LabelDatf18.Size = New System.Drawing.Size(40, 16)
        Me.LabelDatf18.TabIndex = 47
        Me.LabelDatf18.Text = "Datf18"
        Me.LabelDatf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDatfSpan1
        '
        Me.lblDatfSpan1.AutoSize = True
        Me.lblDatfSpan1.Location = New System.Drawing.Point(116, 332)
        Me.lblDatfSpan1.Name = "lblDatfSpan1"
        Me.lblDatfSpan1.Size = New System.Drawing.Size(47, 12)
        Me.lblDatfSpan1.TabIndex = 45
        Me.lblDatfSpan1.Text = "内のり長"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Purple
        Me.Label27.Location = New System.Drawing.Point(204, 332)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 12)
        Me.Label27.TabIndex = 46
        Me.Label27.Text = "m"
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Location = New System.Drawing.Point(180, 96)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 16)
        Me.Label31.TabIndex = 30
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Location = New System.Drawing.Point(180, 112)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 16)
        Me.Label32.TabIndex = 35
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Location = New System.Drawing.Point(260, 112)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 16)
        Me.Label33.TabIndex = 36
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Location = New System.Drawing.Point(180, 128)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 16)
        Me.Label34.TabIndex = 40
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(436, 64)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(61, 12)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "梁の種別 ："
        '
        'LabelMode
        '
        Me.LabelMode.Location = New System.Drawing.Point(504, 64)
        Me.LabelMode.Name = "LabelMode"
        Me.LabelMode.Size = New System.Drawing.Size(80, 16)
        Me.LabelMode.TabIndex = 9
        Me.LabelMode.Text = "一般"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.SystemColors.Control
        Me.PanelResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelResult.Controls.Add(Me.lblResf64)
        Me.PanelResult.Controls.Add(Me.lblResf63)
        Me.PanelResult.Controls.Add(Me.lblResf62)
        Me.PanelResult.Controls.Add(Me.lblResf60)
        Me.PanelResult.Controls.Add(Me.lblResf61)
        Me.PanelResult.Controls.Add(Me.lblResf59)
        Me.PanelResult.Controls.Add(Me.lblResf56)
        Me.PanelResult.Controls.Add(Me.lblResf58)
        Me.PanelResult.Controls.Add(Me.lblResf57)
        Me.PanelResult.Controls.Add(Me.lblResf55)
        Me.PanelResult.Controls.Add(Me.lblResf54)
        Me.PanelResult.Controls.Add(Me.lblResf53)
        Me.PanelResult.Controls.Add(Me.lblResf52)
        Me.PanelResult.Controls.Add(Me.lblResf50)
        Me.PanelResult.Controls.Add(Me.lblResf51)
        Me.PanelResult.Controls.Add(Me.lblResf49)
        Me.PanelResult.Controls.Add(Me.lblResf46)
        Me.PanelResult.Controls.Add(Me.lblResf48)
        Me.PanelResult.Controls.Add(Me.lblResf47)
        Me.PanelResult.Controls.Add(Me.lblResf45)
        Me.PanelResult.Controls.Add(Me.Label43)
        Me.PanelResult.Controls.Add(Me.Label41)
        Me.PanelResult.Controls.Add(Me.lblResf44)
        Me.PanelResult.Controls.Add(Me.lblResf43)
        Me.PanelResult.Controls.Add(Me.lblResf42)
        Me.PanelResult.Controls.Add(Me.lblResf40)
        Me.PanelResult.Controls.Add(Me.lblResf41)
        Me.PanelResult.Controls.Add(Me.lblResf39)
        Me.PanelResult.Controls.Add(Me.lblResf36)
        Me.PanelResult.Controls.Add(Me.lblResf38)
        Me.PanelResult.Controls.Add(Me.lblResf37)
        Me.PanelResult.Controls.Add(Me.lblResf35)
        Me.PanelResult.Controls.Add(Me.LabelQLRCR)
        Me.PanelResult.Controls.Add(Me.lblResf67)
        Me.PanelResult.Controls.Add(Me.LabelMSSR)
        Me.PanelResult.Controls.Add(Me.Label45)
        Me.PanelResult.Controls.Add(Me.lblResf34)
        Me.PanelResult.Controls.Add(Me.Label42)
        Me.PanelResult.Controls.Add(Me.lblResf66)
        Me.PanelResult.Controls.Add(Me.Label40)
        Me.PanelResult.Controls.Add(Me.LabelDelta)
        Me.PanelResult.Controls.Add(Me.lblResf33)
        Me.PanelResult.Controls.Add(Me.lblResf32)
        Me.PanelResult.Controls.Add(Me.LabelrM0)
        Me.PanelResult.Controls.Add(Me.lblResf30)
        Me.PanelResult.Controls.Add(Me.lblResf31)
        Me.PanelResult.Controls.Add(Me.LabelPos3)
        Me.PanelResult.Controls.Add(Me.LabelPw)
        Me.PanelResult.Controls.Add(Me.Label52)
        Me.PanelResult.Controls.Add(Me.LabelsM0)
        Me.PanelResult.Controls.Add(Me.LabelTanki2)
        Me.PanelResult.Controls.Add(Me.LabelPos4)
        Me.PanelResult.Controls.Add(Me.LabelQSSR)
        Me.PanelResult.Controls.Add(Me.lblResf29)
        Me.PanelResult.Controls.Add(Me.lblResf26)
        Me.PanelResult.Controls.Add(Me.lblResf28)
        Me.PanelResult.Controls.Add(Me.lblResf24)
        Me.PanelResult.Controls.Add(Me.lblResf27)
        Me.PanelResult.Controls.Add(Me.lblResf25)
        Me.PanelResult.Controls.Add(Me.lblResf23)
        Me.PanelResult.Controls.Add(Me.lblResf22)
        Me.PanelResult.Controls.Add(Me.lblResf21)
        Me.PanelResult.Controls.Add(Me.lblResf16)
        Me.PanelResult.Controls.Add(Me.lblResf17)
        Me.PanelResult.Controls.Add(Me.lblResf12)
        Me.PanelResult.Controls.Add(Me.lblResf9)
        Me.PanelResult.Controls.Add(Me.lblResf3)
        Me.PanelResult.Controls.Add(Me.LabelQLSR)
        Me.PanelResult.Controls.Add(Me.LabelMSUR)
        Me.PanelResult.Controls.Add(Me.LabelMLR)
        Me.PanelResult.Controls.Add(Me.lblResfKentei)
        Me.PanelResult.Controls.Add(Me.LabelQS)
        Me.PanelResult.Controls.Add(Me.LabelMS)
        Me.PanelResult.Controls.Add(Me.LabelTanki1)
        Me.PanelResult.Controls.Add(Me.LabelPos1)
        Me.PanelResult.Controls.Add(Me.LabelPos2)
        Me.PanelResult.Controls.Add(Me.LabelMSDR)
        Me.PanelResult.Controls.Add(Me.LabelPos0)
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
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.lblResf65)
        Me.PanelResult.Location = New System.Drawing.Point(8, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(348, 332)
        Me.PanelResult.TabIndex = 0
        '
        'lblResf64
        '
        Me.lblResf64.BackColor = System.Drawing.Color.White
        Me.lblResf64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf64.Location = New System.Drawing.Point(296, 284)
        Me.lblResf64.Name = "lblResf64"
        Me.lblResf64.Size = New System.Drawing.Size(44, 16)
        Me.lblResf64.TabIndex = 92
        Me.lblResf64.Text = "64"
        Me.lblResf64.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf63
        '
        Me.lblResf63.BackColor = System.Drawing.Color.White
        Me.lblResf63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf63.Location = New System.Drawing.Point(248, 284)
        Me.lblResf63.Name = "lblResf63"
        Me.lblResf63.Size = New System.Drawing.Size(44, 16)
        Me.lblResf63.TabIndex = 91
        Me.lblResf63.Text = "63"
        Me.lblResf63.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf62
        '
        Me.lblResf62.BackColor = System.Drawing.Color.White
        Me.lblResf62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf62.Location = New System.Drawing.Point(200, 284)
        Me.lblResf62.Name = "lblResf62"
        Me.lblResf62.Size = New System.Drawing.Size(44, 16)
        Me.lblResf62.TabIndex = 90
        Me.lblResf62.Text = "62"
        Me.lblResf62.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf60
        '
        Me.lblResf60.BackColor = System.Drawing.Color.White
        Me.lblResf60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf60.Location = New System.Drawing.Point(104, 284)
        Me.lblResf60.Name = "lblResf60"
        Me.lblResf60.Size = New System.Drawing.Size(44, 16)
        Me.lblResf60.TabIndex = 88
        Me.lblResf60.Text = "60"
        Me.lblResf60.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf61
        '
        Me.lblResf61.BackColor = System.Drawing.Color.White
        Me.lblResf61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf61.Location = New System.Drawing.Point(152, 284)
        Me.lblResf61.Name = "lblResf61"
        Me.lblResf61.Size = New System.Drawing.Size(44, 16)
        Me.lblResf61.TabIndex = 89
        Me.lblResf61.Text = "61"
        Me.lblResf61.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf59
        '
        Me.lblResf59.BackColor = System.Drawing.Color.White
        Me.lblResf59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf59.Location = New System.Drawing.Point(296, 264)
        Me.lblResf59.Name = "lblResf59"
        Me.lblResf59.Size = New System.Drawing.Size(44, 16)
        Me.lblResf59.TabIndex = 86
        Me.lblResf59.Text = "59"
        Me.lblResf59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf56
        '
        Me.lblResf56.BackColor = System.Drawing.Color.White
        Me.lblResf56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf56.Location = New System.Drawing.Point(152, 264)
        Me.lblResf56.Name = "lblResf56"
        Me.lblResf56.Size = New System.Drawing.Size(44, 16)
        Me.lblResf56.TabIndex = 83
        Me.lblResf56.Text = "56"
        Me.lblResf56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf58
        '
        Me.lblResf58.BackColor = System.Drawing.Color.White
        Me.lblResf58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf58.Location = New System.Drawing.Point(248, 264)
        Me.lblResf58.Name = "lblResf58"
        Me.lblResf58.Size = New System.Drawing.Size(44, 16)
        Me.lblResf58.TabIndex = 85
        Me.lblResf58.Text = "58"
        Me.lblResf58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf57
        '
        Me.lblResf57.BackColor = System.Drawing.Color.White
        Me.lblResf57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf57.Location = New System.Drawing.Point(200, 264)
        Me.lblResf57.Name = "lblResf57"
        Me.lblResf57.Size = New System.Drawing.Size(44, 16)
        Me.lblResf57.TabIndex = 84
        Me.lblResf57.Text = "57"
        Me.lblResf57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf55
        '
        Me.lblResf55.BackColor = System.Drawing.Color.White
        Me.lblResf55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf55.Location = New System.Drawing.Point(104, 264)
        Me.lblResf55.Name = "lblResf55"
        Me.lblResf55.Size = New System.Drawing.Size(44, 16)
        Me.lblResf55.TabIndex = 82
        Me.lblResf55.Text = "55"
        Me.lblResf55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf54
        '
        Me.lblResf54.BackColor = System.Drawing.Color.White
        Me.lblResf54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf54.Location = New System.Drawing.Point(296, 244)
        Me.lblResf54.Name = "lblResf54"
        Me.lblResf54.Size = New System.Drawing.Size(44, 16)
        Me.lblResf54.TabIndex = 80
        Me.lblResf54.Text = "54"
        Me.lblResf54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf53
        '
        Me.lblResf53.BackColor = System.Drawing.Color.White
        Me.lblResf53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf53.Location = New System.Drawing.Point(248, 244)
        Me.lblResf53.Name = "lblResf53"
        Me.lblResf53.Size = New System.Drawing.Size(44, 16)
        Me.lblResf53.TabIndex = 79
        Me.lblResf53.Text = "53"
        Me.lblResf53.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf52
        '
        Me.lblResf52.BackColor = System.Drawing.Color.White
        Me.lblResf52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf52.Location = New System.Drawing.Point(200, 244)
        Me.lblResf52.Name = "lblResf52"
        Me.lblResf52.Size = New System.Drawing.Size(44, 16)
        Me.lblResf52.TabIndex = 78
        Me.lblResf52.Text = "52"
        Me.lblResf52.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf50
        '
        Me.lblResf50.BackColor = System.Drawing.Color.White
        Me.lblResf50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf50.Location = New System.Drawing.Point(104, 244)
        Me.lblResf50.Name = "lblResf50"
        Me.lblResf50.Size = New System.Drawing.Size(44, 16)
        Me.lblResf50.TabIndex = 76
        Me.lblResf50.Text = "50"
        Me.lblResf50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf51
        '
        Me.lblResf51.BackColor = System.Drawing.Color.White
        Me.lblResf51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf51.Location = New System.Drawing.Point(152, 244)
        Me.lblResf51.Name = "lblResf51"
        Me.lblResf51.Size = New System.Drawing.Size(44, 16)
        Me.lblResf51.TabIndex = 77
        Me.lblResf51.Text = "51"
        Me.lblResf51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf49
        '
        Me.lblResf49.BackColor = System.Drawing.Color.White
        Me.lblResf49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf49.Location = New System.Drawing.Point(296, 224)
        Me.lblResf49.Name = "lblResf49"
        Me.lblResf49.Size = New System.Drawing.Size(44, 16)
        Me.lblResf49.TabIndex = 74
        Me.lblResf49.Text = "49"
        Me.lblResf49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf46
        '
        Me.lblResf46.BackColor = System.Drawing.Color.White
        Me.lblResf46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf46.Location = New System.Drawing.Point(152, 224)
        Me.lblResf46.Name = "lblResf46"
        Me.lblResf46.Size = New System.Drawing.Size(44, 16)
        Me.lblResf46.TabIndex = 71
        Me.lblResf46.Text = "46"
        Me.lblResf46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf48
        '
        Me.lblResf48.BackColor = System.Drawing.Color.White
        Me.lblResf48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf48.Location = New System.Drawing.Point(248, 224)
        Me.lblResf48.Name = "lblResf48"
        Me.lblResf48.Size = New System.Drawing.Size(44, 16)
        Me.lblResf48.TabIndex = 73
        Me.lblResf48.Text = "48"
        Me.lblResf48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf47
        '
        Me.lblResf47.BackColor = System.Drawing.Color.White
        Me.lblResf47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf47.Location = New System.Drawing.Point(200, 224)
        Me.lblResf47.Name = "lblResf47"
        Me.lblResf47.Size = New System.Drawing.Size(44, 16)
        Me.lblResf47.TabIndex = 72
        Me.lblResf47.Text = "47"
        Me.lblResf47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf45
        '
        Me.lblResf45.BackColor = System.Drawing.Color.White
        Me.lblResf45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf45.Location = New System.Drawing.Point(104, 224)
        Me.lblResf45.Name = "lblResf45"
        Me.lblResf45.Size = New System.Drawing.Size(44, 16)
        Me.lblResf45.TabIndex = 70
        Me.lblResf45.Text = "45"
        Me.lblResf45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.ForeColor = System.Drawing.Color.Green
        Me.Label43.Location = New System.Drawing.Point(52, 264)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(48, 16)
        Me.Label43.TabIndex = 81
        Me.Label43.Text = "sMd/M"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.ForeColor = System.Drawing.Color.Green
        Me.Label41.Location = New System.Drawing.Point(52, 204)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(48, 16)
        Me.Label41.TabIndex = 62
        Me.Label41.Text = "QS-RC"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf44
        '
        Me.lblResf44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf44.Location = New System.Drawing.Point(296, 204)
        Me.lblResf44.Name = "lblResf44"
        Me.lblResf44.Size = New System.Drawing.Size(44, 16)
        Me.lblResf44.TabIndex = 67
        Me.lblResf44.Text = "44"
        Me.lblResf44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf43
        '
        Me.lblResf43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf43.Location = New System.Drawing.Point(248, 204)
        Me.lblResf43.Name = "lblResf43"
        Me.lblResf43.Size = New System.Drawing.Size(44, 16)
        Me.lblResf43.TabIndex = 66
        Me.lblResf43.Text = "43"
        Me.lblResf43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf42
        '
        Me.lblResf42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf42.Location = New System.Drawing.Point(200, 204)
        Me.lblResf42.Name = "lblResf42"
        Me.lblResf42.Size = New System.Drawing.Size(44, 16)
        Me.lblResf42.TabIndex = 65
        Me.lblResf42.Text = "42"
        Me.lblResf42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf40
        '
        Me.lblResf40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf40.Location = New System.Drawing.Point(104, 204)
        Me.lblResf40.Name = "lblResf40"
        Me.lblResf40.Size = New System.Drawing.Size(44, 16)
        Me.lblResf40.TabIndex = 63
        Me.lblResf40.Text = "40"
        Me.lblResf40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf41
        '
        Me.lblResf41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf41.Location = New System.Drawing.Point(152, 204)
        Me.lblResf41.Name = "lblResf41"
        Me.lblResf41.Size = New System.Drawing.Size(44, 16)
        Me.lblResf41.TabIndex = 64
        Me.lblResf41.Text = "41"
        Me.lblResf41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf39
        '
        Me.lblResf39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf39.Location = New System.Drawing.Point(296, 184)
        Me.lblResf39.Name = "lblResf39"
        Me.lblResf39.Size = New System.Drawing.Size(44, 16)
        Me.lblResf39.TabIndex = 61
        Me.lblResf39.Text = "39"
        Me.lblResf39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf36
        '
        Me.lblResf36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf36.Location = New System.Drawing.Point(152, 184)
        Me.lblResf36.Name = "lblResf36"
        Me.lblResf36.Size = New System.Drawing.Size(44, 16)
        Me.lblResf36.TabIndex = 58
        Me.lblResf36.Text = "36"
        Me.lblResf36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf38
        '
        Me.lblResf38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf38.Location = New System.Drawing.Point(248, 184)
        Me.lblResf38.Name = "lblResf38"
        Me.lblResf38.Size = New System.Drawing.Size(44, 16)
        Me.lblResf38.TabIndex = 60
        Me.lblResf38.Text = "38"
        Me.lblResf38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf37
        '
        Me.lblResf37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf37.Location = New System.Drawing.Point(200, 184)
        Me.lblResf37.Name = "lblResf37"
        Me.lblResf37.Size = New System.Drawing.Size(44, 16)
        Me.lblResf37.TabIndex = 59
        Me.lblResf37.Text = "37"
        Me.lblResf37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf35
        '
        Me.lblResf35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf35.Location = New System.Drawing.Point(104, 184)
        Me.lblResf35.Name = "lblResf35"
        Me.lblResf35.Size = New System.Drawing.Size(44, 16)
        Me.lblResf35.TabIndex = 57
        Me.lblResf35.Text = "35"
        Me.lblResf35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQLRCR
        '
        Me.LabelQLRCR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQLRCR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQLRCR.ForeColor = System.Drawing.Color.Green
        Me.LabelQLRCR.Location = New System.Drawing.Point(52, 164)
        Me.LabelQLRCR.Name = "LabelQLRCR"
        Me.LabelQLRCR.Size = New System.Drawing.Size(48, 16)
        Me.LabelQLRCR.TabIndex = 50
        Me.LabelQLRCR.Text = "QL-RC"
        Me.LabelQLRCR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf67
        '
        Me.lblResf67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf67.Location = New System.Drawing.Point(248, 124)
        Me.lblResf67.Name = "lblResf67"
        Me.lblResf67.Size = New System.Drawing.Size(44, 16)
        Me.lblResf67.TabIndex = 42
        Me.lblResf67.Text = "67"
        Me.lblResf67.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelMSSR
        '
        Me.LabelMSSR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMSSR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMSSR.ForeColor = System.Drawing.Color.Green
        Me.LabelMSSR.Location = New System.Drawing.Point(52, 124)
        Me.LabelMSSR.Name = "LabelMSSR"
        Me.LabelMSSR.Size = New System.Drawing.Size(48, 16)
        Me.LabelMSSR.TabIndex = 38
        Me.LabelMSSR.Text = "MS-S"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Location = New System.Drawing.Point(104, 124)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 16)
        Me.Label45.TabIndex = 39
        '
        'lblResf34
        '
        Me.lblResf34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf34.Location = New System.Drawing.Point(296, 164)
        Me.lblResf34.Name = "lblResf34"
        Me.lblResf34.Size = New System.Drawing.Size(44, 16)
        Me.lblResf34.TabIndex = 55
        Me.lblResf34.Text = "34"
        Me.lblResf34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Location = New System.Drawing.Point(296, 124)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(44, 16)
        Me.Label42.TabIndex = 43
        '
        'lblResf66
        '
        Me.lblResf66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf66.Location = New System.Drawing.Point(152, 124)
        Me.lblResf66.Name = "lblResf66"
        Me.lblResf66.Size = New System.Drawing.Size(44, 16)
        Me.lblResf66.TabIndex = 40
        Me.lblResf66.Text = "66"
        Me.lblResf66.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Location = New System.Drawing.Point(200, 124)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(44, 16)
        Me.Label40.TabIndex = 41
        '
        'LabelDelta
        '
        Me.LabelDelta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDelta.ForeColor = System.Drawing.Color.Green
        Me.LabelDelta.Location = New System.Drawing.Point(4, 304)
        Me.LabelDelta.Name = "LabelDelta"
        Me.LabelDelta.Size = New System.Drawing.Size(96, 16)
        Me.LabelDelta.TabIndex = 93
        Me.LabelDelta.Text = "変位量 ( mm )"
        Me.LabelDelta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf33.Location = New System.Drawing.Point(248, 164)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(44, 16)
        Me.lblResf33.TabIndex = 54
        Me.lblResf33.Text = "33"
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf32
        '
        Me.lblResf32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf32.Location = New System.Drawing.Point(200, 164)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(44, 16)
        Me.lblResf32.TabIndex = 53
        Me.lblResf32.Text = "32"
        Me.lblResf32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelrM0
        '
        Me.LabelrM0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelrM0.ForeColor = System.Drawing.Color.Green
        Me.LabelrM0.Location = New System.Drawing.Point(52, 244)
        Me.LabelrM0.Name = "LabelrM0"
        Me.LabelrM0.Size = New System.Drawing.Size(48, 16)
        Me.LabelrM0.TabIndex = 75
        Me.LabelrM0.Text = "rMo"
        Me.LabelrM0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf30
        '
        Me.lblResf30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf30.Location = New System.Drawing.Point(104, 164)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(44, 16)
        Me.lblResf30.TabIndex = 51
        Me.lblResf30.Text = "30"
        Me.lblResf30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf31
        '
        Me.lblResf31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf31.Location = New System.Drawing.Point(152, 164)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(44, 16)
        Me.lblResf31.TabIndex = 52
        Me.lblResf31.Text = "31"
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelPos3
        '
        Me.LabelPos3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPos3.ForeColor = System.Drawing.Color.Green
        Me.LabelPos3.Location = New System.Drawing.Point(248, 4)
        Me.LabelPos3.Name = "LabelPos3"
        Me.LabelPos3.Size = New System.Drawing.Size(44, 16)
        Me.LabelPos3.TabIndex = 4
        Me.LabelPos3.Text = "右継手"
        Me.LabelPos3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelPw
        '
        Me.LabelPw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPw.ForeColor = System.Drawing.Color.Green
        Me.LabelPw.Location = New System.Drawing.Point(4, 284)
        Me.LabelPw.Name = "LabelPw"
        Me.LabelPw.Size = New System.Drawing.Size(96, 15)
        Me.LabelPw.TabIndex = 87
        Me.LabelPw.Text = "pw ( % )"
        Me.LabelPw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Location = New System.Drawing.Point(4, 4)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(96, 16)
        Me.Label52.TabIndex = 0
        '
        'LabelsM0
        '
        Me.LabelsM0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelsM0.ForeColor = System.Drawing.Color.Green
        Me.LabelsM0.Location = New System.Drawing.Point(52, 224)
        Me.LabelsM0.Name = "LabelsM0"
        Me.LabelsM0.Size = New System.Drawing.Size(48, 16)
        Me.LabelsM0.TabIndex = 69
        Me.LabelsM0.Text = "sMo"
        Me.LabelsM0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelTanki2
        '
        Me.LabelTanki2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTanki2.ForeColor = System.Drawing.Color.Green
        Me.LabelTanki2.Location = New System.Drawing.Point(4, 224)
        Me.LabelTanki2.Name = "LabelTanki2"
        Me.LabelTanki2.Size = New System.Drawing.Size(44, 56)
        Me.LabelTanki2.TabIndex = 68
        Me.LabelTanki2.Text = "短期耐力"
        '
        'LabelPos4
        '
        Me.LabelPos4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPos4.ForeColor = System.Drawing.Color.Green
        Me.LabelPos4.Location = New System.Drawing.Point(296, 4)
        Me.LabelPos4.Name = "LabelPos4"
        Me.LabelPos4.Size = New System.Drawing.Size(44, 16)
        Me.LabelPos4.TabIndex = 5
        Me.LabelPos4.Text = "右端"
        Me.LabelPos4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelQSSR
        '
        Me.LabelQSSR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQSSR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQSSR.ForeColor = System.Drawing.Color.Green
        Me.LabelQSSR.Location = New System.Drawing.Point(52, 184)
        Me.LabelQSSR.Name = "LabelQSSR"
        Me.LabelQSSR.Size = New System.Drawing.Size(48, 16)
        Me.LabelQSSR.TabIndex = 56
        Me.LabelQSSR.Text = "QS-S"
        Me.LabelQSSR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf29
        '
        Me.lblResf29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf29.Location = New System.Drawing.Point(296, 144)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(44, 16)
        Me.lblResf29.TabIndex = 49
        Me.lblResf29.Text = "29"
        Me.lblResf29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf26.Location = New System.Drawing.Point(152, 144)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(44, 16)
        Me.lblResf26.TabIndex = 46
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf28.Location = New System.Drawing.Point(248, 144)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(44, 16)
        Me.lblResf28.TabIndex = 48
        Me.lblResf28.Text = "28"
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf24.Location = New System.Drawing.Point(296, 104)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(44, 16)
        Me.lblResf24.TabIndex = 37
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf27.Location = New System.Drawing.Point(200, 144)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(44, 16)
        Me.lblResf27.TabIndex = 47
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf25.Location = New System.Drawing.Point(104, 144)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(44, 16)
        Me.lblResf25.TabIndex = 45
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf23.Location = New System.Drawing.Point(248, 104)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(44, 16)
        Me.lblResf23.TabIndex = 36
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf22.Location = New System.Drawing.Point(200, 104)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(44, 16)
        Me.lblResf22.TabIndex = 35
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf21.Location = New System.Drawing.Point(152, 104)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(44, 16)
        Me.lblResf21.TabIndex = 34
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf16.Location = New System.Drawing.Point(152, 84)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(44, 16)
        Me.lblResf16.TabIndex = 28
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf17.Location = New System.Drawing.Point(200, 84)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(44, 16)
        Me.lblResf17.TabIndex = 29
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf12.Location = New System.Drawing.Point(200, 64)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(44, 16)
        Me.lblResf12.TabIndex = 23
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf9.Location = New System.Drawing.Point(296, 44)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(44, 16)
        Me.lblResf9.TabIndex = 18
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf3.Location = New System.Drawing.Point(248, 24)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 11
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQLSR
        '
        Me.LabelQLSR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQLSR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQLSR.ForeColor = System.Drawing.Color.Green
        Me.LabelQLSR.Location = New System.Drawing.Point(52, 144)
        Me.LabelQLSR.Name = "LabelQLSR"
        Me.LabelQLSR.Size = New System.Drawing.Size(48, 16)
        Me.LabelQLSR.TabIndex = 44
        Me.LabelQLSR.Text = "QL-S"
        Me.LabelQLSR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMSUR
        '
        Me.LabelMSUR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMSUR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMSUR.ForeColor = System.Drawing.Color.Green
        Me.LabelMSUR.Location = New System.Drawing.Point(52, 84)
        Me.LabelMSUR.Name = "LabelMSUR"
        Me.LabelMSUR.Size = New System.Drawing.Size(48, 16)
        Me.LabelMSUR.TabIndex = 26
        Me.LabelMSUR.Text = "MS上"
        Me.LabelMSUR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMLR
        '
        Me.LabelMLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMLR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMLR.ForeColor = System.Drawing.Color.Green
        Me.LabelMLR.Location = New System.Drawing.Point(52, 64)
        Me.LabelMLR.Name = "LabelMLR"
        Me.LabelMLR.Size = New System.Drawing.Size(48, 16)
        Me.LabelMLR.TabIndex = 20
        Me.LabelMLR.Text = "ML"
        Me.LabelMLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResfKentei
        '
        Me.lblResfKentei.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResfKentei.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResfKentei.ForeColor = System.Drawing.Color.Green
        Me.lblResfKentei.Location = New System.Drawing.Point(4, 64)
        Me.lblResfKentei.Name = "lblResfKentei"
        Me.lblResfKentei.Size = New System.Drawing.Size(44, 156)
        Me.lblResfKentei.TabIndex = 19
        Me.lblResfKentei.Text = "検定比"
        '
        'LabelQS
        '
        Me.LabelQS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQS.ForeColor = System.Drawing.Color.Green
        Me.LabelQS.Location = New System.Drawing.Point(52, 44)
        Me.LabelQS.Name = "LabelQS"
        Me.LabelQS.Size = New System.Drawing.Size(48, 16)
        Me.LabelQS.TabIndex = 13
        Me.LabelQS.Text = "QS"
        Me.LabelQS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMS
        '
        Me.LabelMS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMS.ForeColor = System.Drawing.Color.Green
        Me.LabelMS.Location = New System.Drawing.Point(52, 24)
        Me.LabelMS.Name = "LabelMS"
        Me.LabelMS.Size = New System.Drawing.Size(48, 16)
        Me.LabelMS.TabIndex = 7
        Me.LabelMS.Text = "MS"
        Me.LabelMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelTanki1
        '
        Me.LabelTanki1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTanki1.ForeColor = System.Drawing.Color.Green
        Me.LabelTanki1.Location = New System.Drawing.Point(4, 24)
        Me.LabelTanki1.Name = "LabelTanki1"
        Me.LabelTanki1.Size = New System.Drawing.Size(44, 36)
        Me.LabelTanki1.TabIndex = 6
        Me.LabelTanki1.Text = "短期応力"
        '
        'LabelPos1
        '
        Me.LabelPos1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPos1.ForeColor = System.Drawing.Color.Green
        Me.LabelPos1.Location = New System.Drawing.Point(152, 4)
        Me.LabelPos1.Name = "LabelPos1"
        Me.LabelPos1.Size = New System.Drawing.Size(44, 16)
        Me.LabelPos1.TabIndex = 2
        Me.LabelPos1.Text = "左継手"
        Me.LabelPos1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelPos2
        '
        Me.LabelPos2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPos2.ForeColor = System.Drawing.Color.Green
        Me.LabelPos2.Location = New System.Drawing.Point(200, 4)
        Me.LabelPos2.Name = "LabelPos2"
        Me.LabelPos2.Size = New System.Drawing.Size(44, 16)
        Me.LabelPos2.TabIndex = 3
        Me.LabelPos2.Text = "中央"
        Me.LabelPos2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelMSDR
        '
        Me.LabelMSDR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMSDR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMSDR.ForeColor = System.Drawing.Color.Green
        Me.LabelMSDR.Location = New System.Drawing.Point(52, 104)
        Me.LabelMSDR.Name = "LabelMSDR"
        Me.LabelMSDR.Size = New System.Drawing.Size(48, 16)
        Me.LabelMSDR.TabIndex = 32
        Me.LabelMSDR.Text = "MS下"
        Me.LabelMSDR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPos0
        '
        Me.LabelPos0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPos0.ForeColor = System.Drawing.Color.Green
        Me.LabelPos0.Location = New System.Drawing.Point(104, 4)
        Me.LabelPos0.Name = "LabelPos0"
        Me.LabelPos0.Size = New System.Drawing.Size(44, 16)
        Me.LabelPos0.TabIndex = 1
        Me.LabelPos0.Text = "左端"
        Me.LabelPos0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf4.Location = New System.Drawing.Point(296, 24)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(44, 16)
        Me.lblResf4.TabIndex = 12
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf2.Location = New System.Drawing.Point(200, 24)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 10
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf1.Location = New System.Drawing.Point(152, 24)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(44, 16)
        Me.lblResf1.TabIndex = 9
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf0.Location = New System.Drawing.Point(104, 24)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 8
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf5.Location = New System.Drawing.Point(104, 44)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(44, 16)
        Me.lblResf5.TabIndex = 14
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf6.Location = New System.Drawing.Point(152, 44)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(44, 16)
        Me.lblResf6.TabIndex = 15
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf8.Location = New System.Drawing.Point(248, 44)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(44, 16)
        Me.lblResf8.TabIndex = 17
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf7.Location = New System.Drawing.Point(200, 44)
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
        Me.lblResf11.Location = New System.Drawing.Point(152, 64)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(44, 16)
        Me.lblResf11.TabIndex = 22
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf10.Location = New System.Drawing.Point(104, 64)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(44, 16)
        Me.lblResf10.TabIndex = 21
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf13.Location = New System.Drawing.Point(248, 64)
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
        Me.lblResf14.Location = New System.Drawing.Point(296, 64)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(44, 16)
        Me.lblResf14.TabIndex = 25
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf15.Location = New System.Drawing.Point(104, 84)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(44, 16)
        Me.lblResf15.TabIndex = 27
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf18.Location = New System.Drawing.Point(248, 84)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(44, 16)
        Me.lblResf18.TabIndex = 30
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf19.Location = New System.Drawing.Point(296, 84)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(44, 16)
        Me.lblResf19.TabIndex = 31
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf20.Location = New System.Drawing.Point(104, 104)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(44, 16)
        Me.lblResf20.TabIndex = 33
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf65
        '
        Me.lblResf65.BackColor = System.Drawing.Color.White
        Me.lblResf65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf65.Location = New System.Drawing.Point(104, 304)
        Me.lblResf65.Name = "lblResf65"
        Me.lblResf65.Size = New System.Drawing.Size(236, 16)
        Me.lblResf65.TabIndex = 94
        Me.lblResf65.Text = "65"
        '
        'btnCalc0
        '
        Me.btnCalc0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalc0.Location = New System.Drawing.Point(16, 424)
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
        Me.lblWarning.Size = New System.Drawing.Size(236, 16)
        Me.lblWarning.TabIndex = 6
        Me.lblWarning.Text = "なし"
        '
        'PanelData
        '
        Me.PanelData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelData.Controls.Add(Me.Label44)
        Me.PanelData.Controls.Add(Me.LabelDatf19)
        Me.PanelData.Controls.Add(Me.lblDatSpan)
        Me.PanelData.Controls.Add(Me.LabelShape3)
        Me.PanelData.Controls.Add(Me.Label49)
        Me.PanelData.Controls.Add(Me.LabelShape2)
        Me.PanelData.Controls.Add(Me.Label48)
        Me.PanelData.Controls.Add(Me.Label47)
        Me.PanelData.Controls.Add(Me.Label46)
        Me.PanelData.Controls.Add(Me.LabelShape1)
        Me.PanelData.Controls.Add(Me.Label36)
        Me.PanelData.Controls.Add(Me.LabelShape0)
        Me.PanelData.Controls.Add(Me.Label24)
        Me.PanelData.Controls.Add(Me.Label13)
        Me.PanelData.Controls.Add(Me.lblDatfQL)
        Me.PanelData.Controls.Add(Me.Label14)
        Me.PanelData.Controls.Add(Me.cboBar1)
        Me.PanelData.Controls.Add(Me.Label18)
        Me.PanelData.Controls.Add(Me.Label19)
        Me.PanelData.Controls.Add(Me.Label27)
        Me.PanelData.Controls.Add(Me.LabelDatf18)
        Me.PanelData.Controls.Add(Me.LabelDatf15)
        Me.PanelData.Controls.Add(Me.lblDatfSpan1)
        Me.PanelData.Controls.Add(Me.Label10)
        Me.PanelData.Controls.Add(Me.Label16)
        Me.PanelData.Controls.Add(Me.LabelDatf1)
        Me.PanelData.Controls.Add(Me.Label17)
        Me.PanelData.Controls.Add(Me.LabelDatf17)
        Me.PanelData.Controls.Add(Me.txtDati0)
        Me.PanelData.Controls.Add(Me.txtDati1)
        Me.PanelData.Controls.Add(Me.txtDati2)
        Me.PanelData.Controls.Add(Me.LabelDatf2)
        Me.PanelData.Controls.Add(Me.txtDati6)
        Me.PanelData.Controls.Add(Me.txtDati8)
        Me.PanelData.Controls.Add(Me.txtDati9)
        Me.PanelData.Controls.Add(Me.Label21)
        Me.PanelData.Controls.Add(Me.Label23)
        Me.PanelData.Controls.Add(Me.Label15)
        Me.PanelData.Controls.Add(Me.Label20)
        Me.PanelData.Controls.Add(Me.cboBar2)
        Me.PanelData.Controls.Add(Me.txtDati4)
        Me.PanelData.Controls.Add(Me.LabelDatf3)
        Me.PanelData.Controls.Add(Me.txtDati10)
        Me.PanelData.Controls.Add(Me.txtDati11)
        Me.PanelData.Controls.Add(Me.Label11)
        Me.PanelData.Controls.Add(Me.Label4)
        Me.PanelData.Controls.Add(Me.Label22)
        Me.PanelData.Controls.Add(Me.Label9)
        Me.PanelData.Controls.Add(Me.Label5)
        Me.PanelData.Controls.Add(Me.Label8)
        Me.PanelData.Controls.Add(Me.Label7)
        Me.PanelData.Controls.Add(Me.lblDatPos)
        Me.PanelData.Controls.Add(Me.Label12)
        Me.PanelData.Controls.Add(Me.LabelDatf0)
        Me.PanelData.Controls.Add(Me.LabelTanbu0)
        Me.PanelData.Controls.Add(Me.LabelDatf16)
        Me.PanelData.Controls.Add(Me.Label33)
        Me.PanelData.Controls.Add(Me.LabelDatf13)
        Me.PanelData.Controls.Add(Me.LabelDatf4)
        Me.PanelData.Controls.Add(Me.LabelDatf5)
        Me.PanelData.Controls.Add(Me.LabelTanbu1)
        Me.PanelData.Controls.Add(Me.LabelDatf9)
        Me.PanelData.Controls.Add(Me.txtDati13)
        Me.PanelData.Controls.Add(Me.Label31)
        Me.PanelData.Controls.Add(Me.Label34)
        Me.PanelData.Controls.Add(Me.LabelDatf11)
        Me.PanelData.Controls.Add(Me.Label28)
        Me.PanelData.Controls.Add(Me.LabelDatf14)
        Me.PanelData.Controls.Add(Me.LabelDatf12)
        Me.PanelData.Controls.Add(Me.LabelDatf10)
        Me.PanelData.Controls.Add(Me.LabelDatf6)
        Me.PanelData.Controls.Add(Me.txtDati12)
        Me.PanelData.Controls.Add(Me.Label32)
        Me.PanelData.Controls.Add(Me.txtDati14)
        Me.PanelData.Controls.Add(Me.txtDati15)
        Me.PanelData.Controls.Add(Me.Label29)
        Me.PanelData.Controls.Add(Me.Label30)
        Me.PanelData.Controls.Add(Me.txtDati16)
        Me.PanelData.Controls.Add(Me.txtDati17)
        Me.PanelData.Controls.Add(Me.txtDati3)
        Me.PanelData.Controls.Add(Me.txtDati7)
        Me.PanelData.Controls.Add(Me.lblDatfB)
        Me.PanelData.Controls.Add(Me.lblDatfD)
        Me.PanelData.Controls.Add(Me.lblDatfQE)
        Me.PanelData.Controls.Add(Me.Label3)
        Me.PanelData.Controls.Add(Me.Label6)
        Me.PanelData.Controls.Add(Me.Label25)
        Me.PanelData.Controls.Add(Me.txtDati5)
        Me.PanelData.Controls.Add(Me.LabelDatf7)
        Me.PanelData.Controls.Add(Me.lblDatfML)
        Me.PanelData.Controls.Add(Me.lblDatfME)
        Me.PanelData.Controls.Add(Me.Label26)
        Me.PanelData.Controls.Add(Me.LabelDatf8)
        Me.PanelData.Location = New System.Drawing.Point(360, 84)
        Me.PanelData.Name = "PanelData"
        Me.PanelData.Size = New System.Drawing.Size(348, 376)
        Me.PanelData.TabIndex = 3
        '
        'LabelShape3
        '
        Me.LabelShape3.Location = New System.Drawing.Point(224, 312)
        Me.LabelShape3.Name = "LabelShape3"
        Me.LabelShape3.Size = New System.Drawing.Size(56, 16)
        Me.LabelShape3.TabIndex = 90
        Me.LabelShape3.Text = "Shape3"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(188, 312)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(29, 12)
        Me.Label49.TabIndex = 89
        Me.Label49.Text = "右端"
        '
        'LabelShape2
        '
        Me.LabelShape2.Location = New System.Drawing.Point(136, 312)
        Me.LabelShape2.Name = "LabelShape2"
        Me.LabelShape2.Size = New System.Drawing.Size(44, 16)
        Me.LabelShape2.TabIndex = 88
        Me.LabelShape2.Text = "Shape2"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(100, 312)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 87
        Me.Label48.Text = "左端"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Purple
        Me.Label47.Location = New System.Drawing.Point(76, 312)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(14, 12)
        Me.Label47.TabIndex = 86
        Me.Label47.Text = "m"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(8, 312)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(65, 12)
        Me.Label46.TabIndex = 85
        Me.Label46.Text = "鉄骨継手長"
        '
        'LabelShape1
        '
        Me.LabelShape1.Location = New System.Drawing.Point(100, 292)
        Me.LabelShape1.Name = "LabelShape1"
        Me.LabelShape1.Size = New System.Drawing.Size(224, 16)
        Me.LabelShape1.TabIndex = 84
        Me.LabelShape1.Text = "Shape1"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(64, 292)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 12)
        Me.Label36.TabIndex = 83
        Me.Label36.Text = "中央"
        '
        'LabelShape0
        '
        Me.LabelShape0.Location = New System.Drawing.Point(100, 276)
        Me.LabelShape0.Name = "LabelShape0"
        Me.LabelShape0.Size = New System.Drawing.Size(224, 16)
        Me.LabelShape0.TabIndex = 82
        Me.LabelShape0.Text = "Shape0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(64, 276)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 81
        Me.Label24.Text = "端部"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 276)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 80
        Me.Label13.Text = "鉄骨断面"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(368, 64)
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
        Me.btnSection.Location = New System.Drawing.Point(104, 424)
        Me.btnSection.Name = "btnSection"
        Me.btnSection.Size = New System.Drawing.Size(76, 24)
        Me.btnSection.TabIndex = 2
        Me.btnSection.Text = "断面の変更"
        '
        'LabelDatf19
        '
        Me.LabelDatf19.Location = New System.Drawing.Point(116, 352)
        Me.LabelDatf19.Name = "LabelDatf19"
        Me.LabelDatf19.Size = New System.Drawing.Size(52, 16)
        Me.LabelDatf19.TabIndex = 91
        Me.LabelDatf19.Text = "Datf19"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(8, 352)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(101, 12)
        Me.Label44.TabIndex = 92
        Me.Label44.Text = "地震時応力割増率"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(718, 469)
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
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.LabelMode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "梁の設計(SRC)"
        Me.PanelTool1.ResumeLayout(False)
        Me.PanelTool1.PerformLayout()
        Me.PanelTool2.ResumeLayout(False)
        Me.PanelTool2.PerformLayout()
        CType(Me.txtDati12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelResult.ResumeLayout(False)
        Me.PanelData.ResumeLayout(False)
        Me.PanelData.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
