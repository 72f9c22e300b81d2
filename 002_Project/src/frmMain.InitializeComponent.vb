Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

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
        Me.lblDatfMET = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblDatfB = New System.Windows.Forms.Label
        Me.lblDatfD = New System.Windows.Forms.Label
        Me.lblDatfQE = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblDatfML = New System.Windows.Forms.Label
        Me.lblDatfME = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblDatfQL = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboBar1 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblDatfNE = New System.Windows.Forms.Label
        Me.txtDati0 = New System.Windows.Forms.NumericUpDown
        Me.txtDati3 = New System.Windows.Forms.NumericUpDown
        Me.txtDati6 = New System.Windows.Forms.NumericUpDown
        Me.txtDati7 = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.cboBar2 = New System.Windows.Forms.ComboBox
        Me.txtDati1 = New System.Windows.Forms.NumericUpDown
        Me.txtDati2 = New System.Windows.Forms.NumericUpDown
        Me.txtDati4 = New System.Windows.Forms.NumericUpDown
        Me.txtDati5 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblDatfPos = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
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
        Me.lblDatfSpan1 = New System.Windows.Forms.Label
        Me.LabelDatf19 = New System.Windows.Forms.Label
        Me.LabelDatf20 = New System.Windows.Forms.Label
        Me.LabelDatf22 = New System.Windows.Forms.Label
        Me.LabelDatf21 = New System.Windows.Forms.Label
        Me.btnCalc1 = New System.Windows.Forms.Button
        Me.PanelResult = New System.Windows.Forms.Panel
        Me.LabelTau = New System.Windows.Forms.Label
        Me.lblResf41 = New System.Windows.Forms.Label
        Me.lblResf40 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblResf39 = New System.Windows.Forms.Label
        Me.LabelNS2 = New System.Windows.Forms.Label
        Me.LabelNS1 = New System.Windows.Forms.Label
        Me.lblResf36 = New System.Windows.Forms.Label
        Me.lblResf34 = New System.Windows.Forms.Label
        Me.lblResf37 = New System.Windows.Forms.Label
        Me.lblResf35 = New System.Windows.Forms.Label
        Me.lblResf33 = New System.Windows.Forms.Label
        Me.lblResf32 = New System.Windows.Forms.Label
        Me.LabelPt = New System.Windows.Forms.Label
        Me.lblResf30 = New System.Windows.Forms.Label
        Me.lblResf31 = New System.Windows.Forms.Label
        Me.LabelDt = New System.Windows.Forms.Label
        Me.LabelLpt = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.LabelMy = New System.Windows.Forms.Label
        Me.LabelPg = New System.Windows.Forms.Label
        Me.LabelPw = New System.Windows.Forms.Label
        Me.LabelQSR = New System.Windows.Forms.Label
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
        Me.LabelQLR = New System.Windows.Forms.Label
        Me.LabelMSR1 = New System.Windows.Forms.Label
        Me.LabelMLR = New System.Windows.Forms.Label
        Me.lblResfKentei = New System.Windows.Forms.Label
        Me.LabelQS = New System.Windows.Forms.Label
        Me.LabelMSU = New System.Windows.Forms.Label
        Me.LabelStr = New System.Windows.Forms.Label
        Me.LabelPosY = New System.Windows.Forms.Label
        Me.LabelMSR2 = New System.Windows.Forms.Label
        Me.lblPosX = New System.Windows.Forms.Label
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
        Me.lblResf38 = New System.Windows.Forms.Label
        Me.btnCalc0 = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.PanelData = New System.Windows.Forms.Panel
        Me.LabelDatf33 = New System.Windows.Forms.Label
        Me.LabelDatf32 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.LabelDatf27 = New System.Windows.Forms.Label
        Me.LabelDatf26 = New System.Windows.Forms.Label
        Me.LabelDatf25 = New System.Windows.Forms.Label
        Me.LabelDatf24 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.LabelDatf23 = New System.Windows.Forms.Label
        Me.lblDatfQLD = New System.Windows.Forms.Label
        Me.lblDatfQLU = New System.Windows.Forms.Label
        Me.LabelDatf31 = New System.Windows.Forms.Label
        Me.LabelDatf30 = New System.Windows.Forms.Label
        Me.LabelDatf29 = New System.Windows.Forms.Label
        Me.LabelDatf28 = New System.Windows.Forms.Label
        Me.lblDatfMETD = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblDatfNL = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.LabelCurData = New System.Windows.Forms.Label
        Me.btnSection = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PanelTool1.SuspendLayout()
        Me.PanelTool2.SuspendLayout()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelResult.SuspendLayout()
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
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "表示する部材の種類"
        '
        'cboMode
        '
        Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMode.Items.AddRange(New Object() {"出力指定がある全部材", "ＮＧ部材のみ"})
        Me.cboMode.Location = New System.Drawing.Point(128, 36)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(144, 20)
        Me.cboMode.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(288, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "表示している部材"
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.Location = New System.Drawing.Point(384, 36)
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(144, 20)
        Me.cboTitle.TabIndex = 8
        '
        'lblDatfMET
        '
        Me.lblDatfMET.AutoSize = True
        Me.lblDatfMET.Location = New System.Drawing.Point(40, 172)
        Me.lblDatfMET.Name = "lblDatfMET"
        Me.lblDatfMET.Size = New System.Drawing.Size(23, 12)
        Me.lblDatfMET.TabIndex = 53
        Me.lblDatfMET.Text = "ME'"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 48)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "断面"
        '
        'lblDatfB
        '
        Me.lblDatfB.AutoSize = True
        Me.lblDatfB.Location = New System.Drawing.Point(44, 48)
        Me.lblDatfB.Name = "lblDatfB"
        Me.lblDatfB.Size = New System.Drawing.Size(13, 12)
        Me.lblDatfB.TabIndex = 6
        Me.lblDatfB.Text = "B"
        '
        'lblDatfD
        '
        Me.lblDatfD.AutoSize = True
        Me.lblDatfD.Location = New System.Drawing.Point(44, 68)
        Me.lblDatfD.Name = "lblDatfD"
        Me.lblDatfD.Size = New System.Drawing.Size(13, 12)
        Me.lblDatfD.TabIndex = 11
        Me.lblDatfD.Text = "D"
        '
        'lblDatfQE
        '
        Me.lblDatfQE.AutoSize = True
        Me.lblDatfQE.Location = New System.Drawing.Point(40, 212)
        Me.lblDatfQE.Name = "lblDatfQE"
        Me.lblDatfQE.Size = New System.Drawing.Size(20, 12)
        Me.lblDatfQE.TabIndex = 32
        Me.lblDatfQE.Text = "QE"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(112, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "X方向"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(216, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Y方向"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatfML
        '
        Me.lblDatfML.AutoSize = True
        Me.lblDatfML.Location = New System.Drawing.Point(40, 132)
        Me.lblDatfML.Name = "lblDatfML"
        Me.lblDatfML.Size = New System.Drawing.Size(20, 12)
        Me.lblDatfML.TabIndex = 17
        Me.lblDatfML.Text = "ML"
        '
        'lblDatfME
        '
        Me.lblDatfME.AutoSize = True
        Me.lblDatfME.Location = New System.Drawing.Point(40, 152)
        Me.lblDatfME.Name = "lblDatfME"
        Me.lblDatfME.Size = New System.Drawing.Size(21, 12)
        Me.lblDatfME.TabIndex = 22
        Me.lblDatfME.Text = "ME"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 92)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 12)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "応力"
        '
        'lblDatfQL
        '
        Me.lblDatfQL.AutoSize = True
        Me.lblDatfQL.Location = New System.Drawing.Point(40, 192)
        Me.lblDatfQL.Name = "lblDatfQL"
        Me.lblDatfQL.Size = New System.Drawing.Size(19, 12)
        Me.lblDatfQL.TabIndex = 27
        Me.lblDatfQL.Text = "QL"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 300)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "主筋"
        '
        'cboBar1
        '
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Location = New System.Drawing.Point(8, 320)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(60, 20)
        Me.cboBar1.TabIndex = 55
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(108, 300)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 12)
        Me.Label18.TabIndex = 56
        Me.Label18.Text = "柱頭"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(108, 324)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 57
        Me.Label19.Text = "柱脚"
        '
        'lblDatfNE
        '
        Me.lblDatfNE.AutoSize = True
        Me.lblDatfNE.Location = New System.Drawing.Point(40, 112)
        Me.lblDatfNE.Name = "lblDatfNE"
        Me.lblDatfNE.Size = New System.Drawing.Size(20, 12)
        Me.lblDatfNE.TabIndex = 50
        Me.lblDatfNE.Text = "NE"
        '
        'txtDati0
        '
        Me.txtDati0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati0.Location = New System.Drawing.Point(144, 296)
        Me.txtDati0.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati0.Name = "txtDati0"
        Me.txtDati0.Size = New System.Drawing.Size(44, 20)
        Me.txtDati0.TabIndex = 58
        Me.txtDati0.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati3
        '
        Me.txtDati3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati3.Location = New System.Drawing.Point(216, 296)
        Me.txtDati3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati3.Name = "txtDati3"
        Me.txtDati3.Size = New System.Drawing.Size(44, 20)
        Me.txtDati3.TabIndex = 61
        Me.txtDati3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati6
        '
        Me.txtDati6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati6.Location = New System.Drawing.Point(144, 320)
        Me.txtDati6.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati6.Name = "txtDati6"
        Me.txtDati6.Size = New System.Drawing.Size(44, 20)
        Me.txtDati6.TabIndex = 62
        Me.txtDati6.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati7
        '
        Me.txtDati7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati7.Location = New System.Drawing.Point(216, 320)
        Me.txtDati7.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati7.Name = "txtDati7"
        Me.txtDati7.Size = New System.Drawing.Size(44, 20)
        Me.txtDati7.TabIndex = 63
        Me.txtDati7.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 348)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 12)
        Me.Label15.TabIndex = 70
        Me.Label15.Text = "HOOP"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(108, 348)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 12)
        Me.Label20.TabIndex = 71
        Me.Label20.Text = "本数 - 間隔"
        '
        'cboBar2
        '
        Me.cboBar2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar2.Location = New System.Drawing.Point(8, 368)
        Me.cboBar2.Name = "cboBar2"
        Me.cboBar2.Size = New System.Drawing.Size(60, 20)
        Me.cboBar2.TabIndex = 73
        '
        'txtDati1
        '
        Me.txtDati1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati1.Location = New System.Drawing.Point(108, 368)
        Me.txtDati1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati1.Name = "txtDati1"
        Me.txtDati1.Size = New System.Drawing.Size(36, 20)
        Me.txtDati1.TabIndex = 74
        Me.txtDati1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDati1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati2
        '
        Me.txtDati2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati2.Location = New System.Drawing.Point(148, 368)
        Me.txtDati2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati2.Name = "txtDati2"
        Me.txtDati2.Size = New System.Drawing.Size(52, 20)
        Me.txtDati2.TabIndex = 75
        Me.txtDati2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtDati4
        '
        Me.txtDati4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati4.Location = New System.Drawing.Point(216, 368)
        Me.txtDati4.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati4.Name = "txtDati4"
        Me.txtDati4.Size = New System.Drawing.Size(36, 20)
        Me.txtDati4.TabIndex = 76
        Me.txtDati4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDati4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtDati5
        '
        Me.txtDati5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDati5.Location = New System.Drawing.Point(256, 368)
        Me.txtDati5.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtDati5.Name = "txtDati5"
        Me.txtDati5.Size = New System.Drawing.Size(56, 20)
        Me.txtDati5.TabIndex = 77
        Me.txtDati5.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Purple
        Me.Label11.Location = New System.Drawing.Point(176, 348)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 12)
        Me.Label11.TabIndex = 72
        Me.Label11.Text = "mm"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(64, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "mm"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Purple
        Me.Label22.Location = New System.Drawing.Point(64, 212)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 12)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "kN"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(64, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 12)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "kN･m"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(64, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "mm"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(64, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "kN"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(64, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 12)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "kN･m"
        '
        'lblDatfPos
        '
        Me.lblDatfPos.AutoSize = True
        Me.lblDatfPos.Location = New System.Drawing.Point(8, 232)
        Me.lblDatfPos.Name = "lblDatfPos"
        Me.lblDatfPos.Size = New System.Drawing.Size(53, 12)
        Me.lblDatfPos.TabIndex = 37
        Me.lblDatfPos.Text = "計算位置"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(64, 252)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 12)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "m"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Location = New System.Drawing.Point(64, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 12)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "m"
        '
        'LabelDatf0
        '
        Me.LabelDatf0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf0.Location = New System.Drawing.Point(112, 48)
        Me.LabelDatf0.Name = "LabelDatf0"
        Me.LabelDatf0.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf0.TabIndex = 8
        Me.LabelDatf0.Text = "Datf0"
        Me.LabelDatf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf1
        '
        Me.LabelDatf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf1.Location = New System.Drawing.Point(112, 68)
        Me.LabelDatf1.Name = "LabelDatf1"
        Me.LabelDatf1.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf1.TabIndex = 13
        Me.LabelDatf1.Text = "Datf1"
        Me.LabelDatf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf2
        '
        Me.LabelDatf2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf2.Location = New System.Drawing.Point(216, 48)
        Me.LabelDatf2.Name = "LabelDatf2"
        Me.LabelDatf2.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf2.TabIndex = 9
        Me.LabelDatf2.Text = "Datf2"
        Me.LabelDatf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf3
        '
        Me.LabelDatf3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf3.Location = New System.Drawing.Point(216, 68)
        Me.LabelDatf3.Name = "LabelDatf3"
        Me.LabelDatf3.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf3.TabIndex = 14
        Me.LabelDatf3.Text = "Datf3"
        Me.LabelDatf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf4
        '
        Me.LabelDatf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf4.Location = New System.Drawing.Point(112, 92)
        Me.LabelDatf4.Name = "LabelDatf4"
        Me.LabelDatf4.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf4.TabIndex = 10
        Me.LabelDatf4.Text = "Datf4"
        Me.LabelDatf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf5
        '
        Me.LabelDatf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf5.Location = New System.Drawing.Point(216, 92)
        Me.LabelDatf5.Name = "LabelDatf5"
        Me.LabelDatf5.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf5.TabIndex = 15
        Me.LabelDatf5.Text = "Datf5"
        Me.LabelDatf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf6
        '
        Me.LabelDatf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf6.Location = New System.Drawing.Point(112, 112)
        Me.LabelDatf6.Name = "LabelDatf6"
        Me.LabelDatf6.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf6.TabIndex = 19
        Me.LabelDatf6.Text = "Datf6"
        Me.LabelDatf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf7
        '
        Me.LabelDatf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf7.Location = New System.Drawing.Point(216, 112)
        Me.LabelDatf7.Name = "LabelDatf7"
        Me.LabelDatf7.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf7.TabIndex = 20
        Me.LabelDatf7.Text = "Datf7"
        Me.LabelDatf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf8
        '
        Me.LabelDatf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf8.Location = New System.Drawing.Point(112, 132)
        Me.LabelDatf8.Name = "LabelDatf8"
        Me.LabelDatf8.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf8.TabIndex = 21
        Me.LabelDatf8.Text = "Datf8"
        Me.LabelDatf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf9
        '
        Me.LabelDatf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf9.Location = New System.Drawing.Point(216, 132)
        Me.LabelDatf9.Name = "LabelDatf9"
        Me.LabelDatf9.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf9.TabIndex = 24
        Me.LabelDatf9.Text = "Datf9"
        Me.LabelDatf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf10
        '
        Me.LabelDatf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf10.Location = New System.Drawing.Point(112, 152)
        Me.LabelDatf10.Name = "LabelDatf10"
        Me.LabelDatf10.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf10.TabIndex = 25
        Me.LabelDatf10.Text = "Datf10"
        Me.LabelDatf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf11
        '
        Me.LabelDatf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf11.Location = New System.Drawing.Point(216, 152)
        Me.LabelDatf11.Name = "LabelDatf11"
        Me.LabelDatf11.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf11.TabIndex = 26
        Me.LabelDatf11.Text = "Datf11"
        Me.LabelDatf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf12
        '
        Me.LabelDatf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf12.Location = New System.Drawing.Point(112, 192)
        Me.LabelDatf12.Name = "LabelDatf12"
        Me.LabelDatf12.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf12.TabIndex = 29
        Me.LabelDatf12.Text = "Datf12"
        Me.LabelDatf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf13
        '
        Me.LabelDatf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf13.Location = New System.Drawing.Point(216, 192)
        Me.LabelDatf13.Name = "LabelDatf13"
        Me.LabelDatf13.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf13.TabIndex = 31
        Me.LabelDatf13.Text = "Datf13"
        Me.LabelDatf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf14
        '
        Me.LabelDatf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf14.Location = New System.Drawing.Point(112, 212)
        Me.LabelDatf14.Name = "LabelDatf14"
        Me.LabelDatf14.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf14.TabIndex = 34
        Me.LabelDatf14.Text = "Datf14"
        Me.LabelDatf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf16
        '
        Me.LabelDatf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf16.Location = New System.Drawing.Point(112, 232)
        Me.LabelDatf16.Name = "LabelDatf16"
        Me.LabelDatf16.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf16.TabIndex = 39
        Me.LabelDatf16.Text = "Datf16"
        Me.LabelDatf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf17
        '
        Me.LabelDatf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf17.Location = New System.Drawing.Point(216, 232)
        Me.LabelDatf17.Name = "LabelDatf17"
        Me.LabelDatf17.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf17.TabIndex = 41
        Me.LabelDatf17.Text = "Datf17"
        Me.LabelDatf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf15
        '
        Me.LabelDatf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf15.Location = New System.Drawing.Point(216, 212)
        Me.LabelDatf15.Name = "LabelDatf15"
        Me.LabelDatf15.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf15.TabIndex = 44
        Me.LabelDatf15.Text = "Datf15"
        Me.LabelDatf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf18
        '
        Me.LabelDatf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf18.Location = New System.Drawing.Point(164, 132)
        Me.LabelDatf18.Name = "LabelDatf18"
        Me.LabelDatf18.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf18.TabIndex = 47
        Me.LabelDatf18.Text = "Datf18"
        Me.LabelDatf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDatfSpan1
        '
        Me.lblDatfSpan1.AutoSize = True
        Me.lblDatfSpan1.Location = New System.Drawing.Point(8, 252)
        Me.lblDatfSpan1.Name = "lblDatfSpan1"
        Me.lblDatfSpan1.Size = New System.Drawing.Size(47, 12)
        Me.lblDatfSpan1.TabIndex = 45
        Me.lblDatfSpan1.Text = "内のり高"
        '
        'LabelDatf19
        '
        Me.LabelDatf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf19.Location = New System.Drawing.Point(268, 132)
        Me.LabelDatf19.Name = "LabelDatf19"
        Me.LabelDatf19.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf19.TabIndex = 30
        Me.LabelDatf19.Text = "Datf19"
        Me.LabelDatf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf20
        '
        Me.LabelDatf20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf20.Location = New System.Drawing.Point(164, 152)
        Me.LabelDatf20.Name = "LabelDatf20"
        Me.LabelDatf20.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf20.TabIndex = 35
        Me.LabelDatf20.Text = "Datf20"
        Me.LabelDatf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf22
        '
        Me.LabelDatf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf22.Location = New System.Drawing.Point(164, 192)
        Me.LabelDatf22.Name = "LabelDatf22"
        Me.LabelDatf22.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf22.TabIndex = 36
        Me.LabelDatf22.Text = "Datf22"
        Me.LabelDatf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf21
        '
        Me.LabelDatf21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf21.Location = New System.Drawing.Point(268, 152)
        Me.LabelDatf21.Name = "LabelDatf21"
        Me.LabelDatf21.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf21.TabIndex = 40
        Me.LabelDatf21.Text = "Datf21"
        Me.LabelDatf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCalc1
        '
        Me.btnCalc1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalc1.Location = New System.Drawing.Point(96, 460)
        Me.btnCalc1.Name = "btnCalc1"
        Me.btnCalc1.Size = New System.Drawing.Size(76, 24)
        Me.btnCalc1.TabIndex = 2
        Me.btnCalc1.Text = "算定計算"
        '
        'PanelResult
        '
        Me.PanelResult.BackColor = System.Drawing.SystemColors.Control
        Me.PanelResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelResult.Controls.Add(Me.LabelTau)
        Me.PanelResult.Controls.Add(Me.lblResf41)
        Me.PanelResult.Controls.Add(Me.lblResf40)
        Me.PanelResult.Controls.Add(Me.Label27)
        Me.PanelResult.Controls.Add(Me.Label25)
        Me.PanelResult.Controls.Add(Me.Label24)
        Me.PanelResult.Controls.Add(Me.Label23)
        Me.PanelResult.Controls.Add(Me.lblResf39)
        Me.PanelResult.Controls.Add(Me.LabelNS2)
        Me.PanelResult.Controls.Add(Me.LabelNS1)
        Me.PanelResult.Controls.Add(Me.lblResf36)
        Me.PanelResult.Controls.Add(Me.lblResf34)
        Me.PanelResult.Controls.Add(Me.lblResf37)
        Me.PanelResult.Controls.Add(Me.lblResf35)
        Me.PanelResult.Controls.Add(Me.lblResf33)
        Me.PanelResult.Controls.Add(Me.lblResf32)
        Me.PanelResult.Controls.Add(Me.LabelPt)
        Me.PanelResult.Controls.Add(Me.lblResf30)
        Me.PanelResult.Controls.Add(Me.lblResf31)
        Me.PanelResult.Controls.Add(Me.LabelDt)
        Me.PanelResult.Controls.Add(Me.LabelLpt)
        Me.PanelResult.Controls.Add(Me.Label52)
        Me.PanelResult.Controls.Add(Me.LabelMy)
        Me.PanelResult.Controls.Add(Me.LabelPg)
        Me.PanelResult.Controls.Add(Me.LabelPw)
        Me.PanelResult.Controls.Add(Me.LabelQSR)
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
        Me.PanelResult.Controls.Add(Me.LabelQLR)
        Me.PanelResult.Controls.Add(Me.LabelMSR1)
        Me.PanelResult.Controls.Add(Me.LabelMLR)
        Me.PanelResult.Controls.Add(Me.lblResfKentei)
        Me.PanelResult.Controls.Add(Me.LabelQS)
        Me.PanelResult.Controls.Add(Me.LabelMSU)
        Me.PanelResult.Controls.Add(Me.LabelStr)
        Me.PanelResult.Controls.Add(Me.LabelPosY)
        Me.PanelResult.Controls.Add(Me.LabelMSR2)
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
        Me.PanelResult.Controls.Add(Me.lblResf13)
        Me.PanelResult.Controls.Add(Me.lblResf14)
        Me.PanelResult.Controls.Add(Me.lblResf15)
        Me.PanelResult.Controls.Add(Me.lblResf18)
        Me.PanelResult.Controls.Add(Me.lblResf19)
        Me.PanelResult.Controls.Add(Me.lblResf20)
        Me.PanelResult.Controls.Add(Me.lblResf38)
        Me.PanelResult.Location = New System.Drawing.Point(8, 84)
        Me.PanelResult.Name = "PanelResult"
        Me.PanelResult.Size = New System.Drawing.Size(332, 368)
        Me.PanelResult.TabIndex = 0
        '
        'LabelTau
        '
        Me.LabelTau.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTau.ForeColor = System.Drawing.Color.Green
        Me.LabelTau.Location = New System.Drawing.Point(4, 244)
        Me.LabelTau.Name = "LabelTau"
        Me.LabelTau.Size = New System.Drawing.Size(100, 16)
        Me.LabelTau.TabIndex = 70
        Me.LabelTau.Text = "τa1"
        Me.LabelTau.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf41
        '
        Me.lblResf41.BackColor = System.Drawing.Color.White
        Me.lblResf41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf41.Location = New System.Drawing.Point(220, 244)
        Me.lblResf41.Name = "lblResf41"
        Me.lblResf41.Size = New System.Drawing.Size(100, 16)
        Me.lblResf41.TabIndex = 69
        Me.lblResf41.Text = "41"
        Me.lblResf41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf40
        '
        Me.lblResf40.BackColor = System.Drawing.Color.White
        Me.lblResf40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf40.Location = New System.Drawing.Point(112, 244)
        Me.lblResf40.Name = "lblResf40"
        Me.lblResf40.Size = New System.Drawing.Size(100, 16)
        Me.lblResf40.TabIndex = 68
        Me.lblResf40.Text = "40"
        Me.lblResf40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.ForeColor = System.Drawing.Color.Green
        Me.Label27.Location = New System.Drawing.Point(272, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 16)
        Me.Label27.TabIndex = 67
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
        Me.Label25.TabIndex = 66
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
        Me.Label24.TabIndex = 65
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
        Me.Label23.TabIndex = 64
        Me.Label23.Text = "柱頭"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResf39
        '
        Me.lblResf39.BackColor = System.Drawing.Color.White
        Me.lblResf39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf39.ForeColor = System.Drawing.Color.Black
        Me.lblResf39.Location = New System.Drawing.Point(220, 344)
        Me.lblResf39.Name = "lblResf39"
        Me.lblResf39.Size = New System.Drawing.Size(100, 16)
        Me.lblResf39.TabIndex = 63
        Me.lblResf39.Text = "39"
        Me.lblResf39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelNS2
        '
        Me.LabelNS2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNS2.ForeColor = System.Drawing.Color.Green
        Me.LabelNS2.Location = New System.Drawing.Point(64, 84)
        Me.LabelNS2.Name = "LabelNS2"
        Me.LabelNS2.Size = New System.Drawing.Size(40, 16)
        Me.LabelNS2.TabIndex = 61
        Me.LabelNS2.Text = " NS -"
        Me.LabelNS2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelNS1
        '
        Me.LabelNS1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNS1.ForeColor = System.Drawing.Color.Green
        Me.LabelNS1.Location = New System.Drawing.Point(64, 64)
        Me.LabelNS1.Name = "LabelNS1"
        Me.LabelNS1.Size = New System.Drawing.Size(40, 16)
        Me.LabelNS1.TabIndex = 60
        Me.LabelNS1.Text = " NS +"
        Me.LabelNS1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf36
        '
        Me.lblResf36.BackColor = System.Drawing.Color.White
        Me.lblResf36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf36.Location = New System.Drawing.Point(112, 304)
        Me.lblResf36.Name = "lblResf36"
        Me.lblResf36.Size = New System.Drawing.Size(100, 16)
        Me.lblResf36.TabIndex = 52
        Me.lblResf36.Text = "36"
        Me.lblResf36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf34
        '
        Me.lblResf34.BackColor = System.Drawing.Color.White
        Me.lblResf34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf34.Location = New System.Drawing.Point(112, 284)
        Me.lblResf34.Name = "lblResf34"
        Me.lblResf34.Size = New System.Drawing.Size(100, 16)
        Me.lblResf34.TabIndex = 48
        Me.lblResf34.Text = "34"
        Me.lblResf34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf37
        '
        Me.lblResf37.BackColor = System.Drawing.Color.White
        Me.lblResf37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf37.Location = New System.Drawing.Point(220, 304)
        Me.lblResf37.Name = "lblResf37"
        Me.lblResf37.Size = New System.Drawing.Size(100, 16)
        Me.lblResf37.TabIndex = 15
        Me.lblResf37.Text = "37"
        Me.lblResf37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf35
        '
        Me.lblResf35.BackColor = System.Drawing.Color.White
        Me.lblResf35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf35.Location = New System.Drawing.Point(220, 284)
        Me.lblResf35.Name = "lblResf35"
        Me.lblResf35.Size = New System.Drawing.Size(100, 16)
        Me.lblResf35.TabIndex = 11
        Me.lblResf35.Text = "35"
        Me.lblResf35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf33
        '
        Me.lblResf33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf33.Location = New System.Drawing.Point(272, 204)
        Me.lblResf33.Name = "lblResf33"
        Me.lblResf33.Size = New System.Drawing.Size(48, 16)
        Me.lblResf33.TabIndex = 57
        Me.lblResf33.Text = "33"
        Me.lblResf33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf32
        '
        Me.lblResf32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf32.Location = New System.Drawing.Point(164, 204)
        Me.lblResf32.Name = "lblResf32"
        Me.lblResf32.Size = New System.Drawing.Size(48, 16)
        Me.lblResf32.TabIndex = 55
        Me.lblResf32.Text = "32"
        Me.lblResf32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelPt
        '
        Me.LabelPt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPt.ForeColor = System.Drawing.Color.Green
        Me.LabelPt.Location = New System.Drawing.Point(4, 304)
        Me.LabelPt.Name = "LabelPt"
        Me.LabelPt.Size = New System.Drawing.Size(100, 16)
        Me.LabelPt.TabIndex = 50
        Me.LabelPt.Text = "pt"
        Me.LabelPt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf30
        '
        Me.lblResf30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf30.Location = New System.Drawing.Point(164, 184)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(48, 16)
        Me.lblResf30.TabIndex = 51
        Me.lblResf30.Text = "30"
        Me.lblResf30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf31
        '
        Me.lblResf31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf31.Location = New System.Drawing.Point(272, 184)
        Me.lblResf31.Name = "lblResf31"
        Me.lblResf31.Size = New System.Drawing.Size(48, 16)
        Me.lblResf31.TabIndex = 53
        Me.lblResf31.Text = "31"
        Me.lblResf31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDt
        '
        Me.LabelDt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDt.ForeColor = System.Drawing.Color.Green
        Me.LabelDt.Location = New System.Drawing.Point(4, 44)
        Me.LabelDt.Name = "LabelDt"
        Me.LabelDt.Size = New System.Drawing.Size(100, 16)
        Me.LabelDt.TabIndex = 4
        Me.LabelDt.Text = "dt"
        Me.LabelDt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelLpt
        '
        Me.LabelLpt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLpt.ForeColor = System.Drawing.Color.Green
        Me.LabelLpt.Location = New System.Drawing.Point(4, 344)
        Me.LabelLpt.Name = "LabelLpt"
        Me.LabelLpt.Size = New System.Drawing.Size(100, 15)
        Me.LabelLpt.TabIndex = 54
        Me.LabelLpt.Text = "限界鉄筋比 ( % )"
        Me.LabelLpt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Location = New System.Drawing.Point(4, 4)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(100, 36)
        Me.Label52.TabIndex = 0
        '
        'LabelMy
        '
        Me.LabelMy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMy.ForeColor = System.Drawing.Color.Green
        Me.LabelMy.Location = New System.Drawing.Point(4, 264)
        Me.LabelMy.Name = "LabelMy"
        Me.LabelMy.Size = New System.Drawing.Size(100, 16)
        Me.LabelMy.TabIndex = 46
        Me.LabelMy.Text = "My"
        Me.LabelMy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPg
        '
        Me.LabelPg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPg.ForeColor = System.Drawing.Color.Green
        Me.LabelPg.Location = New System.Drawing.Point(4, 284)
        Me.LabelPg.Name = "LabelPg"
        Me.LabelPg.Size = New System.Drawing.Size(100, 16)
        Me.LabelPg.TabIndex = 42
        Me.LabelPg.Text = "pg"
        Me.LabelPg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPw
        '
        Me.LabelPw.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelPw.ForeColor = System.Drawing.Color.Green
        Me.LabelPw.Location = New System.Drawing.Point(4, 324)
        Me.LabelPw.Name = "LabelPw"
        Me.LabelPw.Size = New System.Drawing.Size(100, 16)
        Me.LabelPw.TabIndex = 38
        Me.LabelPw.Text = "pw"
        Me.LabelPw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQSR
        '
        Me.LabelQSR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQSR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQSR.ForeColor = System.Drawing.Color.Green
        Me.LabelQSR.Location = New System.Drawing.Point(64, 224)
        Me.LabelQSR.Name = "LabelQSR"
        Me.LabelQSR.Size = New System.Drawing.Size(40, 16)
        Me.LabelQSR.TabIndex = 34
        Me.LabelQSR.Text = " QS"
        Me.LabelQSR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf29
        '
        Me.lblResf29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf29.Location = New System.Drawing.Point(272, 164)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(48, 16)
        Me.lblResf29.TabIndex = 59
        Me.lblResf29.Text = "29"
        Me.lblResf29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf26.Location = New System.Drawing.Point(164, 144)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(48, 16)
        Me.lblResf26.TabIndex = 27
        Me.lblResf26.Text = "26"
        Me.lblResf26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf28.Location = New System.Drawing.Point(164, 164)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(48, 16)
        Me.lblResf28.TabIndex = 29
        Me.lblResf28.Text = "28"
        Me.lblResf28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf24.Location = New System.Drawing.Point(164, 104)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(48, 16)
        Me.lblResf24.TabIndex = 47
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf27.Location = New System.Drawing.Point(272, 144)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(48, 16)
        Me.lblResf27.TabIndex = 28
        Me.lblResf27.Text = "27"
        Me.lblResf27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.White
        Me.lblResf25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf25.Location = New System.Drawing.Point(272, 104)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(48, 16)
        Me.lblResf25.TabIndex = 49
        Me.lblResf25.Text = "25"
        Me.lblResf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf23.Location = New System.Drawing.Point(220, 264)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(100, 16)
        Me.lblResf23.TabIndex = 45
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf22.Location = New System.Drawing.Point(112, 264)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(100, 16)
        Me.lblResf22.TabIndex = 44
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf21.Location = New System.Drawing.Point(220, 324)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(100, 16)
        Me.lblResf21.TabIndex = 43
        Me.lblResf21.Text = "21"
        Me.lblResf21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf16.Location = New System.Drawing.Point(112, 204)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(48, 16)
        Me.lblResf16.TabIndex = 36
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf17.Location = New System.Drawing.Point(220, 204)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(48, 16)
        Me.lblResf17.TabIndex = 37
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf12.Location = New System.Drawing.Point(112, 164)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(48, 16)
        Me.lblResf12.TabIndex = 25
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf9.Location = New System.Drawing.Point(220, 124)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(100, 16)
        Me.lblResf9.TabIndex = 21
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf3.Location = New System.Drawing.Point(220, 64)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(100, 16)
        Me.lblResf3.TabIndex = 10
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQLR
        '
        Me.LabelQLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelQLR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQLR.ForeColor = System.Drawing.Color.Green
        Me.LabelQLR.Location = New System.Drawing.Point(64, 204)
        Me.LabelQLR.Name = "LabelQLR"
        Me.LabelQLR.Size = New System.Drawing.Size(40, 16)
        Me.LabelQLR.TabIndex = 30
        Me.LabelQLR.Text = " QL"
        Me.LabelQLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMSR1
        '
        Me.LabelMSR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMSR1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMSR1.ForeColor = System.Drawing.Color.Green
        Me.LabelMSR1.Location = New System.Drawing.Point(64, 164)
        Me.LabelMSR1.Name = "LabelMSR1"
        Me.LabelMSR1.Size = New System.Drawing.Size(40, 16)
        Me.LabelMSR1.TabIndex = 22
        Me.LabelMSR1.Text = " MS +"
        Me.LabelMSR1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMLR
        '
        Me.LabelMLR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMLR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMLR.ForeColor = System.Drawing.Color.Green
        Me.LabelMLR.Location = New System.Drawing.Point(64, 144)
        Me.LabelMLR.Name = "LabelMLR"
        Me.LabelMLR.Size = New System.Drawing.Size(40, 16)
        Me.LabelMLR.TabIndex = 18
        Me.LabelMLR.Text = " ML"
        Me.LabelMLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResfKentei
        '
        Me.lblResfKentei.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResfKentei.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResfKentei.ForeColor = System.Drawing.Color.Green
        Me.lblResfKentei.Location = New System.Drawing.Point(4, 144)
        Me.lblResfKentei.Name = "lblResfKentei"
        Me.lblResfKentei.Size = New System.Drawing.Size(56, 96)
        Me.lblResfKentei.TabIndex = 17
        Me.lblResfKentei.Text = "検定比"
        '
        'LabelQS
        '
        Me.LabelQS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQS.ForeColor = System.Drawing.Color.Green
        Me.LabelQS.Location = New System.Drawing.Point(64, 124)
        Me.LabelQS.Name = "LabelQS"
        Me.LabelQS.Size = New System.Drawing.Size(40, 16)
        Me.LabelQS.TabIndex = 13
        Me.LabelQS.Text = " QS"
        Me.LabelQS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMSU
        '
        Me.LabelMSU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMSU.ForeColor = System.Drawing.Color.Green
        Me.LabelMSU.Location = New System.Drawing.Point(64, 104)
        Me.LabelMSU.Name = "LabelMSU"
        Me.LabelMSU.Size = New System.Drawing.Size(40, 16)
        Me.LabelMSU.TabIndex = 9
        Me.LabelMSU.Text = " MS"
        Me.LabelMSU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelStr
        '
        Me.LabelStr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelStr.ForeColor = System.Drawing.Color.Green
        Me.LabelStr.Location = New System.Drawing.Point(4, 64)
        Me.LabelStr.Name = "LabelStr"
        Me.LabelStr.Size = New System.Drawing.Size(56, 76)
        Me.LabelStr.TabIndex = 8
        Me.LabelStr.Text = "短期応力"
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
        'LabelMSR2
        '
        Me.LabelMSR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMSR2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMSR2.ForeColor = System.Drawing.Color.Green
        Me.LabelMSR2.Location = New System.Drawing.Point(64, 184)
        Me.LabelMSR2.Name = "LabelMSR2"
        Me.LabelMSR2.Size = New System.Drawing.Size(40, 16)
        Me.LabelMSR2.TabIndex = 26
        Me.LabelMSR2.Text = " MS -"
        Me.LabelMSR2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf4.Location = New System.Drawing.Point(112, 84)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(100, 16)
        Me.lblResf4.TabIndex = 12
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf2.Location = New System.Drawing.Point(112, 64)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(100, 16)
        Me.lblResf2.TabIndex = 7
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf1.Location = New System.Drawing.Point(220, 44)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(100, 16)
        Me.lblResf1.TabIndex = 6
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf0.Location = New System.Drawing.Point(112, 44)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(100, 16)
        Me.lblResf0.TabIndex = 5
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf5.Location = New System.Drawing.Point(220, 84)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(100, 16)
        Me.lblResf5.TabIndex = 14
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf6.Location = New System.Drawing.Point(112, 104)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(48, 16)
        Me.lblResf6.TabIndex = 16
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf8.Location = New System.Drawing.Point(112, 124)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(100, 16)
        Me.lblResf8.TabIndex = 20
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf7.Location = New System.Drawing.Point(220, 104)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(48, 16)
        Me.lblResf7.TabIndex = 19
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf11.Location = New System.Drawing.Point(220, 144)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(48, 16)
        Me.lblResf11.TabIndex = 24
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf10.Location = New System.Drawing.Point(112, 144)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(48, 16)
        Me.lblResf10.TabIndex = 23
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf13.Location = New System.Drawing.Point(220, 164)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(48, 16)
        Me.lblResf13.TabIndex = 31
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf14.Location = New System.Drawing.Point(112, 184)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(48, 16)
        Me.lblResf14.TabIndex = 33
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf15.Location = New System.Drawing.Point(220, 184)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(48, 16)
        Me.lblResf15.TabIndex = 35
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf18.Location = New System.Drawing.Point(112, 224)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(100, 16)
        Me.lblResf18.TabIndex = 39
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf19.Location = New System.Drawing.Point(220, 224)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(100, 16)
        Me.lblResf19.TabIndex = 40
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf20.Location = New System.Drawing.Point(112, 324)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(100, 16)
        Me.lblResf20.TabIndex = 41
        Me.lblResf20.Text = "20"
        Me.lblResf20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf38
        '
        Me.lblResf38.BackColor = System.Drawing.Color.White
        Me.lblResf38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf38.Location = New System.Drawing.Point(112, 344)
        Me.lblResf38.Name = "lblResf38"
        Me.lblResf38.Size = New System.Drawing.Size(100, 16)
        Me.lblResf38.TabIndex = 56
        Me.lblResf38.Text = "38"
        Me.lblResf38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCalc0
        '
        Me.btnCalc0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalc0.Location = New System.Drawing.Point(12, 460)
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
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "計算結果"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(72, 64)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(39, 12)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "警告 ："
        '
        'lblWarning
        '
        Me.lblWarning.Location = New System.Drawing.Point(116, 64)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(220, 16)
        Me.lblWarning.TabIndex = 12
        Me.lblWarning.Text = "なし"
        '
        'PanelData
        '
        Me.PanelData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelData.Controls.Add(Me.LabelDatf33)
        Me.PanelData.Controls.Add(Me.LabelDatf32)
        Me.PanelData.Controls.Add(Me.Label29)
        Me.PanelData.Controls.Add(Me.LabelDatf27)
        Me.PanelData.Controls.Add(Me.LabelDatf26)
        Me.PanelData.Controls.Add(Me.LabelDatf25)
        Me.PanelData.Controls.Add(Me.LabelDatf24)
        Me.PanelData.Controls.Add(Me.Label21)
        Me.PanelData.Controls.Add(Me.LabelDatf23)
        Me.PanelData.Controls.Add(Me.lblDatfQLD)
        Me.PanelData.Controls.Add(Me.lblDatfQLU)
        Me.PanelData.Controls.Add(Me.LabelDatf31)
        Me.PanelData.Controls.Add(Me.LabelDatf30)
        Me.PanelData.Controls.Add(Me.LabelDatf29)
        Me.PanelData.Controls.Add(Me.LabelDatf28)
        Me.PanelData.Controls.Add(Me.lblDatfMETD)
        Me.PanelData.Controls.Add(Me.Label16)
        Me.PanelData.Controls.Add(Me.Label17)
        Me.PanelData.Controls.Add(Me.Label13)
        Me.PanelData.Controls.Add(Me.lblDatfNL)
        Me.PanelData.Controls.Add(Me.lblDatfQL)
        Me.PanelData.Controls.Add(Me.Label14)
        Me.PanelData.Controls.Add(Me.cboBar1)
        Me.PanelData.Controls.Add(Me.Label18)
        Me.PanelData.Controls.Add(Me.Label19)
        Me.PanelData.Controls.Add(Me.LabelDatf1)
        Me.PanelData.Controls.Add(Me.lblDatfNE)
        Me.PanelData.Controls.Add(Me.LabelDatf17)
        Me.PanelData.Controls.Add(Me.txtDati0)
        Me.PanelData.Controls.Add(Me.LabelDatf2)
        Me.PanelData.Controls.Add(Me.txtDati6)
        Me.PanelData.Controls.Add(Me.Label15)
        Me.PanelData.Controls.Add(Me.Label20)
        Me.PanelData.Controls.Add(Me.cboBar2)
        Me.PanelData.Controls.Add(Me.txtDati1)
        Me.PanelData.Controls.Add(Me.LabelDatf3)
        Me.PanelData.Controls.Add(Me.txtDati4)
        Me.PanelData.Controls.Add(Me.txtDati5)
        Me.PanelData.Controls.Add(Me.Label11)
        Me.PanelData.Controls.Add(Me.Label4)
        Me.PanelData.Controls.Add(Me.Label22)
        Me.PanelData.Controls.Add(Me.Label9)
        Me.PanelData.Controls.Add(Me.Label5)
        Me.PanelData.Controls.Add(Me.Label8)
        Me.PanelData.Controls.Add(Me.Label7)
        Me.PanelData.Controls.Add(Me.lblDatfPos)
        Me.PanelData.Controls.Add(Me.Label10)
        Me.PanelData.Controls.Add(Me.Label12)
        Me.PanelData.Controls.Add(Me.LabelDatf0)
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
        Me.PanelData.Controls.Add(Me.lblDatfSpan1)
        Me.PanelData.Controls.Add(Me.Label28)
        Me.PanelData.Controls.Add(Me.LabelDatf14)
        Me.PanelData.Controls.Add(Me.LabelDatf12)
        Me.PanelData.Controls.Add(Me.LabelDatf10)
        Me.PanelData.Controls.Add(Me.LabelDatf6)
        Me.PanelData.Controls.Add(Me.LabelDatf20)
        Me.PanelData.Controls.Add(Me.lblDatfMET)
        Me.PanelData.Controls.Add(Me.txtDati3)
        Me.PanelData.Controls.Add(Me.txtDati7)
        Me.PanelData.Controls.Add(Me.lblDatfB)
        Me.PanelData.Controls.Add(Me.lblDatfD)
        Me.PanelData.Controls.Add(Me.lblDatfQE)
        Me.PanelData.Controls.Add(Me.Label3)
        Me.PanelData.Controls.Add(Me.Label6)
        Me.PanelData.Controls.Add(Me.txtDati2)
        Me.PanelData.Controls.Add(Me.LabelDatf7)
        Me.PanelData.Controls.Add(Me.lblDatfML)
        Me.PanelData.Controls.Add(Me.lblDatfME)
        Me.PanelData.Controls.Add(Me.Label26)
        Me.PanelData.Controls.Add(Me.LabelDatf8)
        Me.PanelData.Location = New System.Drawing.Point(348, 84)
        Me.PanelData.Name = "PanelData"
        Me.PanelData.Size = New System.Drawing.Size(328, 400)
        Me.PanelData.TabIndex = 4
        '
        'LabelDatf33
        '
        Me.LabelDatf33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf33.Location = New System.Drawing.Point(216, 272)
        Me.LabelDatf33.Name = "LabelDatf33"
        Me.LabelDatf33.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf33.TabIndex = 100
        Me.LabelDatf33.Text = "Datf33"
        Me.LabelDatf33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf32
        '
        Me.LabelDatf32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf32.Location = New System.Drawing.Point(112, 272)
        Me.LabelDatf32.Name = "LabelDatf32"
        Me.LabelDatf32.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf32.TabIndex = 99
        Me.LabelDatf32.Text = "Datf32"
        Me.LabelDatf32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 272)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 12)
        Me.Label29.TabIndex = 98
        Me.Label29.Text = "地震時応力割増率"
        '
        'LabelDatf27
        '
        Me.LabelDatf27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf27.Location = New System.Drawing.Point(216, 252)
        Me.LabelDatf27.Name = "LabelDatf27"
        Me.LabelDatf27.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf27.TabIndex = 97
        Me.LabelDatf27.Text = "Datf27"
        Me.LabelDatf27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf26
        '
        Me.LabelDatf26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf26.Location = New System.Drawing.Point(112, 252)
        Me.LabelDatf26.Name = "LabelDatf26"
        Me.LabelDatf26.Size = New System.Drawing.Size(100, 16)
        Me.LabelDatf26.TabIndex = 96
        Me.LabelDatf26.Text = "Datf26"
        Me.LabelDatf26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf25
        '
        Me.LabelDatf25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf25.Location = New System.Drawing.Point(268, 232)
        Me.LabelDatf25.Name = "LabelDatf25"
        Me.LabelDatf25.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf25.TabIndex = 95
        Me.LabelDatf25.Text = "Datf25"
        Me.LabelDatf25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf24
        '
        Me.LabelDatf24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf24.Location = New System.Drawing.Point(164, 232)
        Me.LabelDatf24.Name = "LabelDatf24"
        Me.LabelDatf24.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf24.TabIndex = 94
        Me.LabelDatf24.Text = "Datf24"
        Me.LabelDatf24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(112, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 16)
        Me.Label21.TabIndex = 92
        Me.Label21.Text = "柱頭"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelDatf23
        '
        Me.LabelDatf23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf23.Location = New System.Drawing.Point(268, 192)
        Me.LabelDatf23.Name = "LabelDatf23"
        Me.LabelDatf23.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf23.TabIndex = 91
        Me.LabelDatf23.Text = "Datf23"
        Me.LabelDatf23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDatfQLD
        '
        Me.lblDatfQLD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQLD.Location = New System.Drawing.Point(164, 24)
        Me.lblDatfQLD.Name = "lblDatfQLD"
        Me.lblDatfQLD.Size = New System.Drawing.Size(48, 16)
        Me.lblDatfQLD.TabIndex = 90
        Me.lblDatfQLD.Text = "柱脚"
        Me.lblDatfQLD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDatfQLU
        '
        Me.lblDatfQLU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfQLU.Location = New System.Drawing.Point(216, 24)
        Me.lblDatfQLU.Name = "lblDatfQLU"
        Me.lblDatfQLU.Size = New System.Drawing.Size(48, 16)
        Me.lblDatfQLU.TabIndex = 89
        Me.lblDatfQLU.Text = "柱頭"
        Me.lblDatfQLU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelDatf31
        '
        Me.LabelDatf31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf31.Location = New System.Drawing.Point(268, 172)
        Me.LabelDatf31.Name = "LabelDatf31"
        Me.LabelDatf31.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf31.TabIndex = 88
        Me.LabelDatf31.Text = "Datf31"
        Me.LabelDatf31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf30
        '
        Me.LabelDatf30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf30.Location = New System.Drawing.Point(164, 172)
        Me.LabelDatf30.Name = "LabelDatf30"
        Me.LabelDatf30.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf30.TabIndex = 87
        Me.LabelDatf30.Text = "Datf30"
        Me.LabelDatf30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf29
        '
        Me.LabelDatf29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf29.Location = New System.Drawing.Point(216, 172)
        Me.LabelDatf29.Name = "LabelDatf29"
        Me.LabelDatf29.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf29.TabIndex = 86
        Me.LabelDatf29.Text = "Datf29"
        Me.LabelDatf29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf28
        '
        Me.LabelDatf28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf28.Location = New System.Drawing.Point(112, 172)
        Me.LabelDatf28.Name = "LabelDatf28"
        Me.LabelDatf28.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf28.TabIndex = 85
        Me.LabelDatf28.Text = "Datf28"
        Me.LabelDatf28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDatfMETD
        '
        Me.lblDatfMETD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDatfMETD.Location = New System.Drawing.Point(268, 24)
        Me.lblDatfMETD.Name = "lblDatfMETD"
        Me.lblDatfMETD.Size = New System.Drawing.Size(48, 16)
        Me.lblDatfMETD.TabIndex = 84
        Me.lblDatfMETD.Text = "柱脚"
        Me.lblDatfMETD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Label16.Location = New System.Drawing.Point(64, 172)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 12)
        Me.Label16.TabIndex = 83
        Me.Label16.Text = "kN･m"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.Location = New System.Drawing.Point(64, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 12)
        Me.Label17.TabIndex = 82
        Me.Label17.Text = "kN"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.Location = New System.Drawing.Point(64, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 12)
        Me.Label13.TabIndex = 81
        Me.Label13.Text = "kN"
        '
        'lblDatfNL
        '
        Me.lblDatfNL.AutoSize = True
        Me.lblDatfNL.Location = New System.Drawing.Point(40, 92)
        Me.lblDatfNL.Name = "lblDatfNL"
        Me.lblDatfNL.Size = New System.Drawing.Size(19, 12)
        Me.lblDatfNL.TabIndex = 80
        Me.lblDatfNL.Text = "NL"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(352, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 12)
        Me.Label39.TabIndex = 13
        Me.Label39.Text = "基本データ"
        '
        'LabelCurData
        '
        Me.LabelCurData.Location = New System.Drawing.Point(536, 40)
        Me.LabelCurData.Name = "LabelCurData"
        Me.LabelCurData.Size = New System.Drawing.Size(84, 16)
        Me.LabelCurData.TabIndex = 9
        Me.LabelCurData.Text = "-"
        '
        'btnSection
        '
        Me.btnSection.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSection.Location = New System.Drawing.Point(180, 460)
        Me.btnSection.Name = "btnSection"
        Me.btnSection.Size = New System.Drawing.Size(76, 24)
        Me.btnSection.TabIndex = 3
        Me.btnSection.Text = "断面の変更"
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(686, 494)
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
        Me.Controls.Add(Me.btnCalc1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "柱の設計(RC)"
        Me.PanelTool1.ResumeLayout(False)
        Me.PanelTool1.PerformLayout()
        Me.PanelTool2.ResumeLayout(False)
        Me.PanelTool2.PerformLayout()
        CType(Me.txtDati0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDati5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelResult.ResumeLayout(False)
        Me.PanelData.ResumeLayout(False)
        Me.PanelData.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
