<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
  Partial Class frmMain
  Inherits System.Windows.Forms.Form

  'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Windows フォーム デザイナで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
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
    Me.LabelT = New System.Windows.Forms.Label
    Me.LabelBDL = New System.Windows.Forms.Label
    Me.LabelQE = New System.Windows.Forms.Label
    Me.LabelHashira = New System.Windows.Forms.Label
    Me.Label25 = New System.Windows.Forms.Label
    Me.LabelHPL = New System.Windows.Forms.Label
    Me.LabelBar = New System.Windows.Forms.Label
    Me.LabelH = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.Label8 = New System.Windows.Forms.Label
    Me.LabelHari = New System.Windows.Forms.Label
    Me.Label10 = New System.Windows.Forms.Label
    Me.LabelL = New System.Windows.Forms.Label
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
    Me.LabelDatf15 = New System.Windows.Forms.Label
    Me.PanelResult1 = New System.Windows.Forms.Panel
    Me.lblResf15 = New System.Windows.Forms.Label
    Me.Label51 = New System.Windows.Forms.Label
    Me.Label50 = New System.Windows.Forms.Label
    Me.Label49 = New System.Windows.Forms.Label
    Me.Label48 = New System.Windows.Forms.Label
    Me.Label30 = New System.Windows.Forms.Label
    Me.Label29 = New System.Windows.Forms.Label
    Me.Label28 = New System.Windows.Forms.Label
    Me.Label15 = New System.Windows.Forms.Label
    Me.Label14 = New System.Windows.Forms.Label
    Me.Label13 = New System.Windows.Forms.Label
    Me.lblResf13 = New System.Windows.Forms.Label
    Me.lblResf12 = New System.Windows.Forms.Label
    Me.lblResf14 = New System.Windows.Forms.Label
    Me.Label23 = New System.Windows.Forms.Label
    Me.Label22 = New System.Windows.Forms.Label
    Me.lblResf10 = New System.Windows.Forms.Label
    Me.Label21 = New System.Windows.Forms.Label
    Me.Label20 = New System.Windows.Forms.Label
    Me.Label19 = New System.Windows.Forms.Label
    Me.Label18 = New System.Windows.Forms.Label
    Me.Label17 = New System.Windows.Forms.Label
    Me.Label16 = New System.Windows.Forms.Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label7 = New System.Windows.Forms.Label
    Me.lblResf9 = New System.Windows.Forms.Label
    Me.lblResf3 = New System.Windows.Forms.Label
    Me.lblResf4 = New System.Windows.Forms.Label
    Me.lblResf2 = New System.Windows.Forms.Label
    Me.lblResf1 = New System.Windows.Forms.Label
    Me.lblResf0 = New System.Windows.Forms.Label
    Me.lblResf5 = New System.Windows.Forms.Label
    Me.lblResf6 = New System.Windows.Forms.Label
    Me.lblResf8 = New System.Windows.Forms.Label
    Me.lblResf7 = New System.Windows.Forms.Label
    Me.lblResf11 = New System.Windows.Forms.Label
    Me.btnCalc0 = New System.Windows.Forms.Button
    Me.Label37 = New System.Windows.Forms.Label
    Me.Label38 = New System.Windows.Forms.Label
    Me.lblWarning = New System.Windows.Forms.Label
    Me.PanelData1 = New System.Windows.Forms.Panel
    Me.LabelDatf20 = New System.Windows.Forms.Label
    Me.Label41 = New System.Windows.Forms.Label
    Me.Label40 = New System.Windows.Forms.Label
    Me.LabelDatf19 = New System.Windows.Forms.Label
    Me.Label36 = New System.Windows.Forms.Label
    Me.Label35 = New System.Windows.Forms.Label
    Me.Label34 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.txtDati = New System.Windows.Forms.NumericUpDown
    Me.cboBar1 = New System.Windows.Forms.ComboBox
    Me.LabelWari = New System.Windows.Forms.Label
    Me.LabelSh = New System.Windows.Forms.Label
    Me.LabelDatf30 = New System.Windows.Forms.Label
    Me.LabelDatf18 = New System.Windows.Forms.Label
    Me.LabelDatf17 = New System.Windows.Forms.Label
    Me.LabelDatf16 = New System.Windows.Forms.Label
    Me.Label32 = New System.Windows.Forms.Label
    Me.LabelSTD = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.LabelBDD = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label39 = New System.Windows.Forms.Label
    Me.LabelCurData = New System.Windows.Forms.Label
    Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
    Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
    Me.PanelData2 = New System.Windows.Forms.Panel
    Me.Label47 = New System.Windows.Forms.Label
    Me.Label46 = New System.Windows.Forms.Label
    Me.LabelDatf28 = New System.Windows.Forms.Label
    Me.LabelDatf29 = New System.Windows.Forms.Label
    Me.LabelDatf24 = New System.Windows.Forms.Label
    Me.LabelDatf23 = New System.Windows.Forms.Label
    Me.LabelDatf22 = New System.Windows.Forms.Label
    Me.LabelDatf21 = New System.Windows.Forms.Label
    Me.LabelDatf26 = New System.Windows.Forms.Label
    Me.LabelDatf27 = New System.Windows.Forms.Label
    Me.LabelDatf25 = New System.Windows.Forms.Label
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.LabelDatf31 = New System.Windows.Forms.Label
    Me.Label11 = New System.Windows.Forms.Label
    Me.Label52 = New System.Windows.Forms.Label
    Me.Label53 = New System.Windows.Forms.Label
    Me.Label54 = New System.Windows.Forms.Label
    Me.Label57 = New System.Windows.Forms.Label
    Me.Label58 = New System.Windows.Forms.Label
    Me.Label59 = New System.Windows.Forms.Label
    Me.Label60 = New System.Windows.Forms.Label
    Me.Label61 = New System.Windows.Forms.Label
    Me.Label62 = New System.Windows.Forms.Label
    Me.Label63 = New System.Windows.Forms.Label
    Me.Label64 = New System.Windows.Forms.Label
    Me.Label65 = New System.Windows.Forms.Label
    Me.Label66 = New System.Windows.Forms.Label
    Me.Label67 = New System.Windows.Forms.Label
    Me.Label68 = New System.Windows.Forms.Label
    Me.Label69 = New System.Windows.Forms.Label
    Me.PanelTool1.SuspendLayout()
    Me.PanelTool2.SuspendLayout()
    Me.PanelResult1.SuspendLayout()
    Me.PanelData1.SuspendLayout()
    CType(Me.txtDati, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PanelData2.SuspendLayout()
    Me.Panel1.SuspendLayout()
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
    Me.cboTitle.Location = New System.Drawing.Point(388, 36)
    Me.cboTitle.Name = "cboTitle"
    Me.cboTitle.Size = New System.Drawing.Size(124, 20)
    Me.cboTitle.TabIndex = 10
    '
    'LabelT
    '
    Me.LabelT.AutoSize = True
    Me.LabelT.Location = New System.Drawing.Point(8, 8)
    Me.LabelT.Name = "LabelT"
    Me.LabelT.Size = New System.Drawing.Size(29, 12)
    Me.LabelT.TabIndex = 1
    Me.LabelT.Text = "壁厚"
    '
    'LabelBDL
    '
    Me.LabelBDL.AutoSize = True
    Me.LabelBDL.Location = New System.Drawing.Point(20, 24)
    Me.LabelBDL.Name = "LabelBDL"
    Me.LabelBDL.Size = New System.Drawing.Size(35, 12)
    Me.LabelBDL.TabIndex = 27
    Me.LabelBDL.Text = "B x D"
    '
    'LabelQE
    '
    Me.LabelQE.AutoSize = True
    Me.LabelQE.Location = New System.Drawing.Point(76, 88)
    Me.LabelQE.Name = "LabelQE"
    Me.LabelQE.Size = New System.Drawing.Size(20, 12)
    Me.LabelQE.TabIndex = 50
    Me.LabelQE.Text = "QE"
    '
    'LabelHashira
    '
    Me.LabelHashira.AutoSize = True
    Me.LabelHashira.Location = New System.Drawing.Point(8, 8)
    Me.LabelHashira.Name = "LabelHashira"
    Me.LabelHashira.Size = New System.Drawing.Size(51, 12)
    Me.LabelHashira.TabIndex = 25
    Me.LabelHashira.Text = "柱の断面"
    '
    'Label25
    '
    Me.Label25.AutoSize = True
    Me.Label25.Location = New System.Drawing.Point(88, 8)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(29, 12)
    Me.Label25.TabIndex = 26
    Me.Label25.Text = "左側"
    '
    'LabelHPL
    '
    Me.LabelHPL.AutoSize = True
    Me.LabelHPL.Location = New System.Drawing.Point(20, 56)
    Me.LabelHPL.Name = "LabelHPL"
    Me.LabelHPL.Size = New System.Drawing.Size(36, 12)
    Me.LabelHPL.TabIndex = 31
    Me.LabelHPL.Text = "HOOP"
    '
    'LabelBar
    '
    Me.LabelBar.AutoSize = True
    Me.LabelBar.Location = New System.Drawing.Point(8, 28)
    Me.LabelBar.Name = "LabelBar"
    Me.LabelBar.Size = New System.Drawing.Size(87, 12)
    Me.LabelBar.TabIndex = 15
    Me.LabelBar.Text = "壁の配筋（横筋）"
    '
    'LabelH
    '
    Me.LabelH.AutoSize = True
    Me.LabelH.Location = New System.Drawing.Point(196, 8)
    Me.LabelH.Name = "LabelH"
    Me.LabelH.Size = New System.Drawing.Size(53, 12)
    Me.LabelH.TabIndex = 7
    Me.LabelH.Text = "構造階高"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.ForeColor = System.Drawing.Color.Purple
    Me.Label4.Location = New System.Drawing.Point(72, 8)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(23, 12)
    Me.Label4.TabIndex = 3
    Me.Label4.Text = "mm"
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.ForeColor = System.Drawing.Color.Purple
    Me.Label8.Location = New System.Drawing.Point(148, 88)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(19, 12)
    Me.Label8.TabIndex = 52
    Me.Label8.Text = "kN"
    '
    'LabelHari
    '
    Me.LabelHari.AutoSize = True
    Me.LabelHari.Location = New System.Drawing.Point(8, 76)
    Me.LabelHari.Name = "LabelHari"
    Me.LabelHari.Size = New System.Drawing.Size(51, 12)
    Me.LabelHari.TabIndex = 37
    Me.LabelHari.Text = "梁の断面"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.ForeColor = System.Drawing.Color.Purple
    Me.Label10.Location = New System.Drawing.Point(284, 8)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(14, 12)
    Me.Label10.TabIndex = 9
    Me.Label10.Text = "m"
    '
    'LabelL
    '
    Me.LabelL.AutoSize = True
    Me.LabelL.Location = New System.Drawing.Point(100, 8)
    Me.LabelL.Name = "LabelL"
    Me.LabelL.Size = New System.Drawing.Size(45, 12)
    Me.LabelL.TabIndex = 4
    Me.LabelL.Text = "スパン長"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.ForeColor = System.Drawing.Color.Purple
    Me.Label12.Location = New System.Drawing.Point(176, 8)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(14, 12)
    Me.Label12.TabIndex = 6
    Me.Label12.Text = "m"
    '
    'LabelDatf0
    '
    Me.LabelDatf0.Location = New System.Drawing.Point(140, 8)
    Me.LabelDatf0.Name = "LabelDatf0"
    Me.LabelDatf0.Size = New System.Drawing.Size(36, 16)
    Me.LabelDatf0.TabIndex = 5
    Me.LabelDatf0.Text = "0"
    Me.LabelDatf0.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LabelDatf1
    '
    Me.LabelDatf1.Location = New System.Drawing.Point(248, 8)
    Me.LabelDatf1.Name = "LabelDatf1"
    Me.LabelDatf1.Size = New System.Drawing.Size(36, 16)
    Me.LabelDatf1.TabIndex = 8
    Me.LabelDatf1.Text = "1"
    Me.LabelDatf1.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LabelDatf2
    '
    Me.LabelDatf2.Location = New System.Drawing.Point(100, 28)
    Me.LabelDatf2.Name = "LabelDatf2"
    Me.LabelDatf2.Size = New System.Drawing.Size(20, 16)
    Me.LabelDatf2.TabIndex = 11
    Me.LabelDatf2.Text = "2"
    '
    'LabelDatf3
    '
    Me.LabelDatf3.Location = New System.Drawing.Point(176, 68)
    Me.LabelDatf3.Name = "LabelDatf3"
    Me.LabelDatf3.Size = New System.Drawing.Size(76, 16)
    Me.LabelDatf3.TabIndex = 14
    Me.LabelDatf3.Text = "3"
    '
    'LabelDatf4
    '
    Me.LabelDatf4.Location = New System.Drawing.Point(100, 88)
    Me.LabelDatf4.Name = "LabelDatf4"
    Me.LabelDatf4.Size = New System.Drawing.Size(44, 16)
    Me.LabelDatf4.TabIndex = 51
    Me.LabelDatf4.Text = "4"
    Me.LabelDatf4.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LabelDatf5
    '
    Me.LabelDatf5.Location = New System.Drawing.Point(220, 88)
    Me.LabelDatf5.Name = "LabelDatf5"
    Me.LabelDatf5.Size = New System.Drawing.Size(60, 16)
    Me.LabelDatf5.TabIndex = 54
    Me.LabelDatf5.Text = "5"
    '
    'LabelDatf6
    '
    Me.LabelDatf6.Location = New System.Drawing.Point(40, 8)
    Me.LabelDatf6.Name = "LabelDatf6"
    Me.LabelDatf6.Size = New System.Drawing.Size(32, 16)
    Me.LabelDatf6.TabIndex = 2
    Me.LabelDatf6.Text = "6"
    Me.LabelDatf6.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LabelDatf7
    '
    Me.LabelDatf7.Location = New System.Drawing.Point(68, 24)
    Me.LabelDatf7.Name = "LabelDatf7"
    Me.LabelDatf7.Size = New System.Drawing.Size(120, 16)
    Me.LabelDatf7.TabIndex = 28
    Me.LabelDatf7.Text = "Datf7"
    '
    'LabelDatf8
    '
    Me.LabelDatf8.Location = New System.Drawing.Point(188, 24)
    Me.LabelDatf8.Name = "LabelDatf8"
    Me.LabelDatf8.Size = New System.Drawing.Size(124, 16)
    Me.LabelDatf8.TabIndex = 34
    Me.LabelDatf8.Text = "Datf8"
    '
    'LabelDatf9
    '
    Me.LabelDatf9.Location = New System.Drawing.Point(68, 40)
    Me.LabelDatf9.Name = "LabelDatf9"
    Me.LabelDatf9.Size = New System.Drawing.Size(120, 16)
    Me.LabelDatf9.TabIndex = 30
    Me.LabelDatf9.Text = "Datf9"
    '
    'LabelDatf10
    '
    Me.LabelDatf10.Location = New System.Drawing.Point(188, 40)
    Me.LabelDatf10.Name = "LabelDatf10"
    Me.LabelDatf10.Size = New System.Drawing.Size(124, 16)
    Me.LabelDatf10.TabIndex = 35
    Me.LabelDatf10.Text = "Datf10"
    '
    'LabelDatf11
    '
    Me.LabelDatf11.Location = New System.Drawing.Point(68, 56)
    Me.LabelDatf11.Name = "LabelDatf11"
    Me.LabelDatf11.Size = New System.Drawing.Size(120, 16)
    Me.LabelDatf11.TabIndex = 32
    Me.LabelDatf11.Text = "Datf11"
    '
    'LabelDatf12
    '
    Me.LabelDatf12.Location = New System.Drawing.Point(188, 56)
    Me.LabelDatf12.Name = "LabelDatf12"
    Me.LabelDatf12.Size = New System.Drawing.Size(124, 16)
    Me.LabelDatf12.TabIndex = 36
    Me.LabelDatf12.Text = "Datf12"
    '
    'LabelDatf13
    '
    Me.LabelDatf13.Location = New System.Drawing.Point(68, 92)
    Me.LabelDatf13.Name = "LabelDatf13"
    Me.LabelDatf13.Size = New System.Drawing.Size(120, 16)
    Me.LabelDatf13.TabIndex = 40
    Me.LabelDatf13.Text = "Datf13"
    '
    'LabelDatf14
    '
    Me.LabelDatf14.Location = New System.Drawing.Point(188, 92)
    Me.LabelDatf14.Name = "LabelDatf14"
    Me.LabelDatf14.Size = New System.Drawing.Size(120, 16)
    Me.LabelDatf14.TabIndex = 46
    Me.LabelDatf14.Text = "Datf14"
    '
    'LabelDatf15
    '
    Me.LabelDatf15.Location = New System.Drawing.Point(68, 108)
    Me.LabelDatf15.Name = "LabelDatf15"
    Me.LabelDatf15.Size = New System.Drawing.Size(120, 16)
    Me.LabelDatf15.TabIndex = 42
    Me.LabelDatf15.Text = "Datf15"
    '
    'PanelResult1
    '
    Me.PanelResult1.BackColor = System.Drawing.Color.White
    Me.PanelResult1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.PanelResult1.Controls.Add(Me.lblResf15)
    Me.PanelResult1.Controls.Add(Me.Label51)
    Me.PanelResult1.Controls.Add(Me.Label50)
    Me.PanelResult1.Controls.Add(Me.Label49)
    Me.PanelResult1.Controls.Add(Me.Label48)
    Me.PanelResult1.Controls.Add(Me.Label30)
    Me.PanelResult1.Controls.Add(Me.Label29)
    Me.PanelResult1.Controls.Add(Me.Label28)
    Me.PanelResult1.Controls.Add(Me.Label15)
    Me.PanelResult1.Controls.Add(Me.Label14)
    Me.PanelResult1.Controls.Add(Me.Label13)
    Me.PanelResult1.Controls.Add(Me.lblResf13)
    Me.PanelResult1.Controls.Add(Me.lblResf12)
    Me.PanelResult1.Controls.Add(Me.lblResf14)
    Me.PanelResult1.Controls.Add(Me.Label23)
    Me.PanelResult1.Controls.Add(Me.Label22)
    Me.PanelResult1.Controls.Add(Me.lblResf10)
    Me.PanelResult1.Controls.Add(Me.Label21)
    Me.PanelResult1.Controls.Add(Me.Label20)
    Me.PanelResult1.Controls.Add(Me.Label19)
    Me.PanelResult1.Controls.Add(Me.Label18)
    Me.PanelResult1.Controls.Add(Me.Label17)
    Me.PanelResult1.Controls.Add(Me.Label16)
    Me.PanelResult1.Controls.Add(Me.Label9)
    Me.PanelResult1.Controls.Add(Me.Label7)
    Me.PanelResult1.Controls.Add(Me.lblResf9)
    Me.PanelResult1.Controls.Add(Me.lblResf3)
    Me.PanelResult1.Controls.Add(Me.lblResf4)
    Me.PanelResult1.Controls.Add(Me.lblResf2)
    Me.PanelResult1.Controls.Add(Me.lblResf1)
    Me.PanelResult1.Controls.Add(Me.lblResf0)
    Me.PanelResult1.Controls.Add(Me.lblResf5)
    Me.PanelResult1.Controls.Add(Me.lblResf6)
    Me.PanelResult1.Controls.Add(Me.lblResf8)
    Me.PanelResult1.Controls.Add(Me.lblResf7)
    Me.PanelResult1.Controls.Add(Me.lblResf11)
    Me.PanelResult1.Location = New System.Drawing.Point(8, 84)
    Me.PanelResult1.Name = "PanelResult1"
    Me.PanelResult1.Size = New System.Drawing.Size(252, 240)
    Me.PanelResult1.TabIndex = 0
    '
    'lblResf15
    '
    Me.lblResf15.Location = New System.Drawing.Point(136, 80)
    Me.lblResf15.Name = "lblResf15"
    Me.lblResf15.Size = New System.Drawing.Size(52, 16)
    Me.lblResf15.TabIndex = 39
    Me.lblResf15.Text = "15"
    '
    'Label51
    '
    Me.Label51.AutoSize = True
    Me.Label51.ForeColor = System.Drawing.Color.Green
    Me.Label51.Location = New System.Drawing.Point(224, 60)
    Me.Label51.Name = "Label51"
    Me.Label51.Size = New System.Drawing.Size(9, 12)
    Me.Label51.TabIndex = 38
    Me.Label51.Text = ")"
    '
    'Label50
    '
    Me.Label50.AutoSize = True
    Me.Label50.ForeColor = System.Drawing.Color.Green
    Me.Label50.Location = New System.Drawing.Point(156, 60)
    Me.Label50.Name = "Label50"
    Me.Label50.Size = New System.Drawing.Size(15, 12)
    Me.Label50.TabIndex = 37
    Me.Label50.Text = "r3"
    '
    'Label49
    '
    Me.Label49.AutoSize = True
    Me.Label49.ForeColor = System.Drawing.Color.Green
    Me.Label49.Location = New System.Drawing.Point(156, 44)
    Me.Label49.Name = "Label49"
    Me.Label49.Size = New System.Drawing.Size(15, 12)
    Me.Label49.TabIndex = 36
    Me.Label49.Text = "r2"
    '
    'Label48
    '
    Me.Label48.AutoSize = True
    Me.Label48.ForeColor = System.Drawing.Color.Green
    Me.Label48.Location = New System.Drawing.Point(148, 28)
    Me.Label48.Name = "Label48"
    Me.Label48.Size = New System.Drawing.Size(23, 12)
    Me.Label48.TabIndex = 35
    Me.Label48.Text = "( r1"
    '
    'Label30
    '
    Me.Label30.AutoSize = True
    Me.Label30.ForeColor = System.Drawing.Color.Green
    Me.Label30.Location = New System.Drawing.Point(100, 196)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(25, 12)
    Me.Label30.TabIndex = 27
    Me.Label30.Text = "sQa"
    '
    'Label29
    '
    Me.Label29.AutoSize = True
    Me.Label29.ForeColor = System.Drawing.Color.Green
    Me.Label29.Location = New System.Drawing.Point(100, 180)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(63, 12)
    Me.Label29.TabIndex = 25
    Me.Label29.Text = "ΣbsQa / h"
    '
    'Label28
    '
    Me.Label28.AutoSize = True
    Me.Label28.ForeColor = System.Drawing.Color.Green
    Me.Label28.Location = New System.Drawing.Point(100, 164)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(43, 12)
    Me.Label28.TabIndex = 23
    Me.Label28.Text = "ΣcsQa"
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.ForeColor = System.Drawing.Color.Green
    Me.Label15.Location = New System.Drawing.Point(136, 148)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(39, 12)
    Me.Label15.TabIndex = 21
    Me.Label15.Text = "下の梁"
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.ForeColor = System.Drawing.Color.Green
    Me.Label14.Location = New System.Drawing.Point(136, 132)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(39, 12)
    Me.Label14.TabIndex = 19
    Me.Label14.Text = "上の梁"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.ForeColor = System.Drawing.Color.Green
    Me.Label13.Location = New System.Drawing.Point(100, 80)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(35, 12)
    Me.Label13.TabIndex = 8
    Me.Label13.Text = "( β ="
    '
    'lblResf13
    '
    Me.lblResf13.Location = New System.Drawing.Point(176, 44)
    Me.lblResf13.Name = "lblResf13"
    Me.lblResf13.Size = New System.Drawing.Size(44, 16)
    Me.lblResf13.TabIndex = 9
    Me.lblResf13.Text = "13"
    '
    'lblResf12
    '
    Me.lblResf12.Location = New System.Drawing.Point(176, 28)
    Me.lblResf12.Name = "lblResf12"
    Me.lblResf12.Size = New System.Drawing.Size(44, 16)
    Me.lblResf12.TabIndex = 5
    Me.lblResf12.Text = "12"
    '
    'lblResf14
    '
    Me.lblResf14.Location = New System.Drawing.Point(176, 60)
    Me.lblResf14.Name = "lblResf14"
    Me.lblResf14.Size = New System.Drawing.Size(44, 16)
    Me.lblResf14.TabIndex = 28
    Me.lblResf14.Text = "14"
    '
    'Label23
    '
    Me.Label23.AutoSize = True
    Me.Label23.BackColor = System.Drawing.Color.White
    Me.Label23.ForeColor = System.Drawing.Color.Green
    Me.Label23.Location = New System.Drawing.Point(8, 216)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(53, 12)
    Me.Label23.TabIndex = 29
    Me.Label23.Text = "→ wQa ="
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.BackColor = System.Drawing.Color.White
    Me.Label22.ForeColor = System.Drawing.Color.Green
    Me.Label22.Location = New System.Drawing.Point(192, 80)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(9, 12)
    Me.Label22.TabIndex = 10
    Me.Label22.Text = ")"
    '
    'lblResf10
    '
    Me.lblResf10.BackColor = System.Drawing.Color.White
    Me.lblResf10.Location = New System.Drawing.Point(68, 216)
    Me.lblResf10.Name = "lblResf10"
    Me.lblResf10.Size = New System.Drawing.Size(164, 16)
    Me.lblResf10.TabIndex = 32
    Me.lblResf10.Text = "10"
    '
    'Label21
    '
    Me.Label21.AutoSize = True
    Me.Label21.BackColor = System.Drawing.Color.White
    Me.Label21.ForeColor = System.Drawing.Color.Green
    Me.Label21.Location = New System.Drawing.Point(136, 116)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(39, 12)
    Me.Label21.TabIndex = 16
    Me.Label21.Text = "右の柱"
    '
    'Label20
    '
    Me.Label20.AutoSize = True
    Me.Label20.BackColor = System.Drawing.Color.White
    Me.Label20.ForeColor = System.Drawing.Color.Green
    Me.Label20.Location = New System.Drawing.Point(136, 100)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(39, 12)
    Me.Label20.TabIndex = 14
    Me.Label20.Text = "左の柱"
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.BackColor = System.Drawing.Color.White
    Me.Label19.ForeColor = System.Drawing.Color.Green
    Me.Label19.Location = New System.Drawing.Point(100, 132)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(31, 12)
    Me.Label19.TabIndex = 18
    Me.Label19.Text = "bsQa"
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.BackColor = System.Drawing.Color.White
    Me.Label18.ForeColor = System.Drawing.Color.Green
    Me.Label18.Location = New System.Drawing.Point(100, 100)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(31, 12)
    Me.Label18.TabIndex = 13
    Me.Label18.Text = "csQa"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.BackColor = System.Drawing.Color.White
    Me.Label17.ForeColor = System.Drawing.Color.Green
    Me.Label17.Location = New System.Drawing.Point(8, 100)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(29, 12)
    Me.Label17.TabIndex = 11
    Me.Label17.Text = "Q2 ="
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.BackColor = System.Drawing.Color.White
    Me.Label16.ForeColor = System.Drawing.Color.Green
    Me.Label16.Location = New System.Drawing.Point(8, 80)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(33, 12)
    Me.Label16.TabIndex = 6
    Me.Label16.Text = "Q1 = "
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.BackColor = System.Drawing.Color.White
    Me.Label9.ForeColor = System.Drawing.Color.Green
    Me.Label9.Location = New System.Drawing.Point(8, 28)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(73, 12)
    Me.Label9.TabIndex = 3
    Me.Label9.Text = "開口低減率 r"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.BackColor = System.Drawing.Color.White
    Me.Label7.ForeColor = System.Drawing.Color.Green
    Me.Label7.Location = New System.Drawing.Point(8, 8)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(99, 12)
    Me.Label7.TabIndex = 0
    Me.Label7.Text = "壁の鉄筋比 pw (%)"
    '
    'lblResf9
    '
    Me.lblResf9.BackColor = System.Drawing.Color.White
    Me.lblResf9.Location = New System.Drawing.Point(168, 196)
    Me.lblResf9.Name = "lblResf9"
    Me.lblResf9.Size = New System.Drawing.Size(72, 16)
    Me.lblResf9.TabIndex = 30
    Me.lblResf9.Text = "9"
    Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblResf3
    '
    Me.lblResf3.BackColor = System.Drawing.Color.White
    Me.lblResf3.Location = New System.Drawing.Point(180, 100)
    Me.lblResf3.Name = "lblResf3"
    Me.lblResf3.Size = New System.Drawing.Size(60, 16)
    Me.lblResf3.TabIndex = 15
    Me.lblResf3.Text = "3"
    Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblResf4
    '
    Me.lblResf4.BackColor = System.Drawing.Color.White
    Me.lblResf4.Location = New System.Drawing.Point(180, 116)
    Me.lblResf4.Name = "lblResf4"
    Me.lblResf4.Size = New System.Drawing.Size(60, 16)
    Me.lblResf4.TabIndex = 17
    Me.lblResf4.Text = "4"
    Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblResf2
    '
    Me.lblResf2.BackColor = System.Drawing.Color.White
    Me.lblResf2.Location = New System.Drawing.Point(48, 100)
    Me.lblResf2.Name = "lblResf2"
    Me.lblResf2.Size = New System.Drawing.Size(48, 16)
    Me.lblResf2.TabIndex = 12
    Me.lblResf2.Text = "2"
    Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblResf1
    '
    Me.lblResf1.BackColor = System.Drawing.Color.White
    Me.lblResf1.Location = New System.Drawing.Point(48, 80)
    Me.lblResf1.Name = "lblResf1"
    Me.lblResf1.Size = New System.Drawing.Size(48, 16)
    Me.lblResf1.TabIndex = 7
    Me.lblResf1.Text = "1"
    Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblResf0
    '
    Me.lblResf0.BackColor = System.Drawing.Color.White
    Me.lblResf0.Location = New System.Drawing.Point(112, 8)
    Me.lblResf0.Name = "lblResf0"
    Me.lblResf0.Size = New System.Drawing.Size(88, 16)
    Me.lblResf0.TabIndex = 1
    Me.lblResf0.Text = "0"
    '
    'lblResf5
    '
    Me.lblResf5.BackColor = System.Drawing.Color.White
    Me.lblResf5.Location = New System.Drawing.Point(180, 132)
    Me.lblResf5.Name = "lblResf5"
    Me.lblResf5.Size = New System.Drawing.Size(60, 16)
    Me.lblResf5.TabIndex = 20
    Me.lblResf5.Text = "5"
    Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblResf6
    '
    Me.lblResf6.BackColor = System.Drawing.Color.White
    Me.lblResf6.Location = New System.Drawing.Point(176, 148)
    Me.lblResf6.Name = "lblResf6"
    Me.lblResf6.Size = New System.Drawing.Size(64, 16)
    Me.lblResf6.TabIndex = 22
    Me.lblResf6.Text = "6"
    Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblResf8
    '
    Me.lblResf8.BackColor = System.Drawing.Color.White
    Me.lblResf8.Location = New System.Drawing.Point(168, 180)
    Me.lblResf8.Name = "lblResf8"
    Me.lblResf8.Size = New System.Drawing.Size(72, 16)
    Me.lblResf8.TabIndex = 26
    Me.lblResf8.Text = "8"
    Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblResf7
    '
    Me.lblResf7.BackColor = System.Drawing.Color.White
    Me.lblResf7.Location = New System.Drawing.Point(168, 164)
    Me.lblResf7.Name = "lblResf7"
    Me.lblResf7.Size = New System.Drawing.Size(72, 16)
    Me.lblResf7.TabIndex = 24
    Me.lblResf7.Text = "7"
    Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lblResf11
    '
    Me.lblResf11.BackColor = System.Drawing.Color.White
    Me.lblResf11.Location = New System.Drawing.Point(92, 28)
    Me.lblResf11.Name = "lblResf11"
    Me.lblResf11.Size = New System.Drawing.Size(48, 16)
    Me.lblResf11.TabIndex = 4
    Me.lblResf11.Text = "11"
    Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'btnCalc0
    '
    Me.btnCalc0.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnCalc0.Location = New System.Drawing.Point(16, 332)
    Me.btnCalc0.Name = "btnCalc0"
    Me.btnCalc0.Size = New System.Drawing.Size(84, 24)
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
    Me.lblWarning.Size = New System.Drawing.Size(152, 16)
    Me.lblWarning.TabIndex = 5
    Me.lblWarning.Text = "なし"
    '
    'PanelData1
    '
    Me.PanelData1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.PanelData1.Controls.Add(Me.LabelDatf20)
    Me.PanelData1.Controls.Add(Me.Label41)
    Me.PanelData1.Controls.Add(Me.Label40)
    Me.PanelData1.Controls.Add(Me.LabelDatf19)
    Me.PanelData1.Controls.Add(Me.Label36)
    Me.PanelData1.Controls.Add(Me.Label35)
    Me.PanelData1.Controls.Add(Me.Label34)
    Me.PanelData1.Controls.Add(Me.Label5)
    Me.PanelData1.Controls.Add(Me.txtDati)
    Me.PanelData1.Controls.Add(Me.cboBar1)
    Me.PanelData1.Controls.Add(Me.LabelWari)
    Me.PanelData1.Controls.Add(Me.LabelDatf3)
    Me.PanelData1.Controls.Add(Me.LabelSh)
    Me.PanelData1.Controls.Add(Me.LabelDatf1)
    Me.PanelData1.Controls.Add(Me.LabelDatf2)
    Me.PanelData1.Controls.Add(Me.Label4)
    Me.PanelData1.Controls.Add(Me.Label8)
    Me.PanelData1.Controls.Add(Me.Label10)
    Me.PanelData1.Controls.Add(Me.LabelL)
    Me.PanelData1.Controls.Add(Me.Label12)
    Me.PanelData1.Controls.Add(Me.LabelDatf0)
    Me.PanelData1.Controls.Add(Me.LabelDatf4)
    Me.PanelData1.Controls.Add(Me.LabelDatf5)
    Me.PanelData1.Controls.Add(Me.LabelDatf6)
    Me.PanelData1.Controls.Add(Me.LabelT)
    Me.PanelData1.Controls.Add(Me.LabelQE)
    Me.PanelData1.Controls.Add(Me.LabelBar)
    Me.PanelData1.Controls.Add(Me.LabelH)
    Me.PanelData1.Location = New System.Drawing.Point(268, 84)
    Me.PanelData1.Name = "PanelData1"
    Me.PanelData1.Size = New System.Drawing.Size(324, 108)
    Me.PanelData1.TabIndex = 2
    '
    'LabelDatf20
    '
    Me.LabelDatf20.Location = New System.Drawing.Point(258, 48)
    Me.LabelDatf20.Name = "LabelDatf20"
    Me.LabelDatf20.Size = New System.Drawing.Size(32, 16)
    Me.LabelDatf20.TabIndex = 23
    Me.LabelDatf20.Text = "20"
    Me.LabelDatf20.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label41
    '
    Me.Label41.AutoSize = True
    Me.Label41.ForeColor = System.Drawing.Color.Purple
    Me.Label41.Location = New System.Drawing.Point(292, 48)
    Me.Label41.Name = "Label41"
    Me.Label41.Size = New System.Drawing.Size(23, 12)
    Me.Label41.TabIndex = 24
    Me.Label41.Text = "mm"
    '
    'Label40
    '
    Me.Label40.AutoSize = True
    Me.Label40.ForeColor = System.Drawing.Color.Purple
    Me.Label40.Location = New System.Drawing.Point(156, 48)
    Me.Label40.Name = "Label40"
    Me.Label40.Size = New System.Drawing.Size(29, 12)
    Me.Label40.TabIndex = 21
    Me.Label40.Text = "mm2"
    '
    'LabelDatf19
    '
    Me.LabelDatf19.Location = New System.Drawing.Point(112, 48)
    Me.LabelDatf19.Name = "LabelDatf19"
    Me.LabelDatf19.Size = New System.Drawing.Size(44, 16)
    Me.LabelDatf19.TabIndex = 20
    Me.LabelDatf19.Text = "19"
    Me.LabelDatf19.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label36
    '
    Me.Label36.AutoSize = True
    Me.Label36.Location = New System.Drawing.Point(8, 48)
    Me.Label36.Name = "Label36"
    Me.Label36.Size = New System.Drawing.Size(102, 12)
    Me.Label36.TabIndex = 19
    Me.Label36.Text = "内蔵ブレース断面積"
    '
    'Label35
    '
    Me.Label35.AutoSize = True
    Me.Label35.Location = New System.Drawing.Point(192, 48)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(65, 12)
    Me.Label35.TabIndex = 22
    Me.Label35.Text = "内蔵鋼板厚"
    '
    'Label34
    '
    Me.Label34.AutoSize = True
    Me.Label34.Location = New System.Drawing.Point(8, 68)
    Me.Label34.Name = "Label34"
    Me.Label34.Size = New System.Drawing.Size(163, 12)
    Me.Label34.TabIndex = 13
    Me.Label34.Text = "内部耐震壁・外部耐震壁の別 ："
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.ForeColor = System.Drawing.Color.Purple
    Me.Label5.Location = New System.Drawing.Point(192, 28)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(13, 12)
    Me.Label5.TabIndex = 17
    Me.Label5.Text = "@"
    '
    'txtDati
    '
    Me.txtDati.Increment = New Decimal(New Integer() {10, 0, 0, 0})
    Me.txtDati.Location = New System.Drawing.Point(208, 24)
    Me.txtDati.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
    Me.txtDati.Name = "txtDati"
    Me.txtDati.Size = New System.Drawing.Size(48, 19)
    Me.txtDati.TabIndex = 18
    '
    'cboBar1
    '
    Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboBar1.Location = New System.Drawing.Point(120, 24)
    Me.cboBar1.Name = "cboBar1"
    Me.cboBar1.Size = New System.Drawing.Size(68, 20)
    Me.cboBar1.TabIndex = 16
    '
    'LabelWari
    '
    Me.LabelWari.AutoSize = True
    Me.LabelWari.Location = New System.Drawing.Point(176, 88)
    Me.LabelWari.Name = "LabelWari"
    Me.LabelWari.Size = New System.Drawing.Size(41, 12)
    Me.LabelWari.TabIndex = 53
    Me.LabelWari.Text = "割増率"
    '
    'LabelSh
    '
    Me.LabelSh.AutoSize = True
    Me.LabelSh.Location = New System.Drawing.Point(8, 88)
    Me.LabelSh.Name = "LabelSh"
    Me.LabelSh.Size = New System.Drawing.Size(65, 12)
    Me.LabelSh.TabIndex = 49
    Me.LabelSh.Text = "地震時応力"
    '
    'LabelDatf30
    '
    Me.LabelDatf30.Location = New System.Drawing.Point(48, 84)
    Me.LabelDatf30.Name = "LabelDatf30"
    Me.LabelDatf30.Size = New System.Drawing.Size(40, 16)
    Me.LabelDatf30.TabIndex = 41
    Me.LabelDatf30.Text = "30"
    Me.LabelDatf30.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LabelDatf18
    '
    Me.LabelDatf18.Location = New System.Drawing.Point(188, 124)
    Me.LabelDatf18.Name = "LabelDatf18"
    Me.LabelDatf18.Size = New System.Drawing.Size(120, 16)
    Me.LabelDatf18.TabIndex = 48
    Me.LabelDatf18.Text = "Datf18"
    '
    'LabelDatf17
    '
    Me.LabelDatf17.Location = New System.Drawing.Point(68, 124)
    Me.LabelDatf17.Name = "LabelDatf17"
    Me.LabelDatf17.Size = New System.Drawing.Size(120, 16)
    Me.LabelDatf17.TabIndex = 44
    Me.LabelDatf17.Text = "Datf17"
    '
    'LabelDatf16
    '
    Me.LabelDatf16.Location = New System.Drawing.Point(188, 108)
    Me.LabelDatf16.Name = "LabelDatf16"
    Me.LabelDatf16.Size = New System.Drawing.Size(120, 16)
    Me.LabelDatf16.TabIndex = 47
    Me.LabelDatf16.Text = "Datf16"
    '
    'Label32
    '
    Me.Label32.AutoSize = True
    Me.Label32.Location = New System.Drawing.Point(20, 40)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(29, 12)
    Me.Label32.TabIndex = 29
    Me.Label32.Text = "鉄骨"
    '
    'LabelSTD
    '
    Me.LabelSTD.AutoSize = True
    Me.LabelSTD.Location = New System.Drawing.Point(20, 124)
    Me.LabelSTD.Name = "LabelSTD"
    Me.LabelSTD.Size = New System.Drawing.Size(21, 12)
    Me.LabelSTD.TabIndex = 43
    Me.LabelSTD.Text = "ST."
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Location = New System.Drawing.Point(204, 76)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(29, 12)
    Me.Label6.TabIndex = 45
    Me.Label6.Text = "下側"
    '
    'LabelBDD
    '
    Me.LabelBDD.AutoSize = True
    Me.LabelBDD.Location = New System.Drawing.Point(20, 92)
    Me.LabelBDD.Name = "LabelBDD"
    Me.LabelBDD.Size = New System.Drawing.Size(35, 12)
    Me.LabelBDD.TabIndex = 39
    Me.LabelBDD.Text = "B x D"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(204, 8)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(29, 12)
    Me.Label3.TabIndex = 33
    Me.Label3.Text = "右側"
    '
    'Label39
    '
    Me.Label39.AutoSize = True
    Me.Label39.ForeColor = System.Drawing.Color.Blue
    Me.Label39.Location = New System.Drawing.Point(296, 64)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(57, 12)
    Me.Label39.TabIndex = 6
    Me.Label39.Text = "基本データ"
    '
    'LabelCurData
    '
    Me.LabelCurData.Location = New System.Drawing.Point(520, 40)
    Me.LabelCurData.Name = "LabelCurData"
    Me.LabelCurData.Size = New System.Drawing.Size(60, 16)
    Me.LabelCurData.TabIndex = 11
    Me.LabelCurData.Text = "-"
    '
    'PanelData2
    '
    Me.PanelData2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.PanelData2.Controls.Add(Me.Label32)
    Me.PanelData2.Controls.Add(Me.Label47)
    Me.PanelData2.Controls.Add(Me.Label46)
    Me.PanelData2.Controls.Add(Me.LabelDatf9)
    Me.PanelData2.Controls.Add(Me.LabelDatf11)
    Me.PanelData2.Controls.Add(Me.LabelDatf12)
    Me.PanelData2.Controls.Add(Me.Label3)
    Me.PanelData2.Controls.Add(Me.LabelDatf10)
    Me.PanelData2.Controls.Add(Me.LabelBDL)
    Me.PanelData2.Controls.Add(Me.LabelDatf18)
    Me.PanelData2.Controls.Add(Me.LabelHashira)
    Me.PanelData2.Controls.Add(Me.LabelDatf17)
    Me.PanelData2.Controls.Add(Me.Label25)
    Me.PanelData2.Controls.Add(Me.LabelDatf7)
    Me.PanelData2.Controls.Add(Me.LabelHPL)
    Me.PanelData2.Controls.Add(Me.LabelDatf16)
    Me.PanelData2.Controls.Add(Me.LabelDatf8)
    Me.PanelData2.Controls.Add(Me.LabelDatf15)
    Me.PanelData2.Controls.Add(Me.LabelSTD)
    Me.PanelData2.Controls.Add(Me.LabelHari)
    Me.PanelData2.Controls.Add(Me.LabelDatf14)
    Me.PanelData2.Controls.Add(Me.LabelBDD)
    Me.PanelData2.Controls.Add(Me.LabelDatf13)
    Me.PanelData2.Controls.Add(Me.Label6)
    Me.PanelData2.Location = New System.Drawing.Point(268, 196)
    Me.PanelData2.Name = "PanelData2"
    Me.PanelData2.Size = New System.Drawing.Size(324, 144)
    Me.PanelData2.TabIndex = 49
    '
    'Label47
    '
    Me.Label47.AutoSize = True
    Me.Label47.Location = New System.Drawing.Point(88, 76)
    Me.Label47.Name = "Label47"
    Me.Label47.Size = New System.Drawing.Size(29, 12)
    Me.Label47.TabIndex = 51
    Me.Label47.Text = "上側"
    '
    'Label46
    '
    Me.Label46.AutoSize = True
    Me.Label46.Location = New System.Drawing.Point(20, 108)
    Me.Label46.Name = "Label46"
    Me.Label46.Size = New System.Drawing.Size(29, 12)
    Me.Label46.TabIndex = 50
    Me.Label46.Text = "鉄骨"
    '
    'LabelDatf28
    '
    Me.LabelDatf28.Location = New System.Drawing.Point(136, 68)
    Me.LabelDatf28.Name = "LabelDatf28"
    Me.LabelDatf28.Size = New System.Drawing.Size(40, 16)
    Me.LabelDatf28.TabIndex = 57
    Me.LabelDatf28.Text = "28"
    Me.LabelDatf28.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LabelDatf29
    '
    Me.LabelDatf29.Location = New System.Drawing.Point(196, 68)
    Me.LabelDatf29.Name = "LabelDatf29"
    Me.LabelDatf29.Size = New System.Drawing.Size(78, 16)
    Me.LabelDatf29.TabIndex = 56
    Me.LabelDatf29.Text = "29"
    '
    'LabelDatf24
    '
    Me.LabelDatf24.Location = New System.Drawing.Point(180, 28)
    Me.LabelDatf24.Name = "LabelDatf24"
    Me.LabelDatf24.Size = New System.Drawing.Size(36, 16)
    Me.LabelDatf24.TabIndex = 55
    Me.LabelDatf24.Text = "24"
    Me.LabelDatf24.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LabelDatf23
    '
    Me.LabelDatf23.Location = New System.Drawing.Point(100, 28)
    Me.LabelDatf23.Name = "LabelDatf23"
    Me.LabelDatf23.Size = New System.Drawing.Size(36, 16)
    Me.LabelDatf23.TabIndex = 54
    Me.LabelDatf23.Text = "23"
    Me.LabelDatf23.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LabelDatf22
    '
    Me.LabelDatf22.Location = New System.Drawing.Point(28, 28)
    Me.LabelDatf22.Name = "LabelDatf22"
    Me.LabelDatf22.Size = New System.Drawing.Size(36, 16)
    Me.LabelDatf22.TabIndex = 53
    Me.LabelDatf22.Text = "22"
    Me.LabelDatf22.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LabelDatf21
    '
    Me.LabelDatf21.Location = New System.Drawing.Point(120, 8)
    Me.LabelDatf21.Name = "LabelDatf21"
    Me.LabelDatf21.Size = New System.Drawing.Size(192, 16)
    Me.LabelDatf21.TabIndex = 52
    Me.LabelDatf21.Text = "21"
    '
    'LabelDatf26
    '
    Me.LabelDatf26.Location = New System.Drawing.Point(68, 48)
    Me.LabelDatf26.Name = "LabelDatf26"
    Me.LabelDatf26.Size = New System.Drawing.Size(244, 16)
    Me.LabelDatf26.TabIndex = 47
    Me.LabelDatf26.Text = "26"
    '
    'LabelDatf27
    '
    Me.LabelDatf27.Location = New System.Drawing.Point(48, 68)
    Me.LabelDatf27.Name = "LabelDatf27"
    Me.LabelDatf27.Size = New System.Drawing.Size(40, 16)
    Me.LabelDatf27.TabIndex = 42
    Me.LabelDatf27.Text = "27"
    Me.LabelDatf27.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'LabelDatf25
    '
    Me.LabelDatf25.Location = New System.Drawing.Point(264, 28)
    Me.LabelDatf25.Name = "LabelDatf25"
    Me.LabelDatf25.Size = New System.Drawing.Size(36, 16)
    Me.LabelDatf25.TabIndex = 39
    Me.LabelDatf25.Text = "25"
    Me.LabelDatf25.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Panel1
    '
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Panel1.Controls.Add(Me.LabelDatf31)
    Me.Panel1.Controls.Add(Me.Label11)
    Me.Panel1.Controls.Add(Me.LabelDatf28)
    Me.Panel1.Controls.Add(Me.LabelDatf29)
    Me.Panel1.Controls.Add(Me.Label52)
    Me.Panel1.Controls.Add(Me.Label53)
    Me.Panel1.Controls.Add(Me.Label54)
    Me.Panel1.Controls.Add(Me.Label57)
    Me.Panel1.Controls.Add(Me.LabelDatf24)
    Me.Panel1.Controls.Add(Me.Label58)
    Me.Panel1.Controls.Add(Me.Label59)
    Me.Panel1.Controls.Add(Me.LabelDatf23)
    Me.Panel1.Controls.Add(Me.Label60)
    Me.Panel1.Controls.Add(Me.Label61)
    Me.Panel1.Controls.Add(Me.LabelDatf22)
    Me.Panel1.Controls.Add(Me.LabelDatf26)
    Me.Panel1.Controls.Add(Me.Label62)
    Me.Panel1.Controls.Add(Me.LabelDatf21)
    Me.Panel1.Controls.Add(Me.LabelDatf27)
    Me.Panel1.Controls.Add(Me.Label63)
    Me.Panel1.Controls.Add(Me.Label64)
    Me.Panel1.Controls.Add(Me.LabelDatf30)
    Me.Panel1.Controls.Add(Me.Label65)
    Me.Panel1.Controls.Add(Me.Label66)
    Me.Panel1.Controls.Add(Me.LabelDatf25)
    Me.Panel1.Controls.Add(Me.Label67)
    Me.Panel1.Controls.Add(Me.Label68)
    Me.Panel1.Controls.Add(Me.Label69)
    Me.Panel1.Location = New System.Drawing.Point(268, 344)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(324, 104)
    Me.Panel1.TabIndex = 58
    '
    'LabelDatf31
    '
    Me.LabelDatf31.Location = New System.Drawing.Point(136, 84)
    Me.LabelDatf31.Name = "LabelDatf31"
    Me.LabelDatf31.Size = New System.Drawing.Size(40, 16)
    Me.LabelDatf31.TabIndex = 58
    Me.LabelDatf31.Text = "31"
    Me.LabelDatf31.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.ForeColor = System.Drawing.Color.Purple
    Me.Label11.Location = New System.Drawing.Point(88, 84)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(14, 12)
    Me.Label11.TabIndex = 49
    Me.Label11.Text = "m"
    '
    'Label52
    '
    Me.Label52.AutoSize = True
    Me.Label52.ForeColor = System.Drawing.Color.Purple
    Me.Label52.Location = New System.Drawing.Point(88, 68)
    Me.Label52.Name = "Label52"
    Me.Label52.Size = New System.Drawing.Size(14, 12)
    Me.Label52.TabIndex = 48
    Me.Label52.Text = "m"
    '
    'Label53
    '
    Me.Label53.AutoSize = True
    Me.Label53.ForeColor = System.Drawing.Color.Purple
    Me.Label53.Location = New System.Drawing.Point(176, 68)
    Me.Label53.Name = "Label53"
    Me.Label53.Size = New System.Drawing.Size(14, 12)
    Me.Label53.TabIndex = 47
    Me.Label53.Text = "m"
    '
    'Label54
    '
    Me.Label54.AutoSize = True
    Me.Label54.Location = New System.Drawing.Point(116, 84)
    Me.Label54.Name = "Label54"
    Me.Label54.Size = New System.Drawing.Size(17, 12)
    Me.Label54.TabIndex = 46
    Me.Label54.Text = "λ"
    '
    'Label57
    '
    Me.Label57.AutoSize = True
    Me.Label57.Location = New System.Drawing.Point(28, 84)
    Me.Label57.Name = "Label57"
    Me.Label57.Size = New System.Drawing.Size(14, 12)
    Me.Label57.TabIndex = 45
    Me.Label57.Text = "lo"
    '
    'Label58
    '
    Me.Label58.AutoSize = True
    Me.Label58.Location = New System.Drawing.Point(112, 68)
    Me.Label58.Name = "Label58"
    Me.Label58.Size = New System.Drawing.Size(23, 12)
    Me.Label58.TabIndex = 44
    Me.Label58.Text = "Σh"
    '
    'Label59
    '
    Me.Label59.AutoSize = True
    Me.Label59.Location = New System.Drawing.Point(16, 68)
    Me.Label59.Name = "Label59"
    Me.Label59.Size = New System.Drawing.Size(29, 12)
    Me.Label59.TabIndex = 43
    Me.Label59.Text = "Σho"
    '
    'Label60
    '
    Me.Label60.AutoSize = True
    Me.Label60.Location = New System.Drawing.Point(8, 48)
    Me.Label60.Name = "Label60"
    Me.Label60.Size = New System.Drawing.Size(59, 12)
    Me.Label60.TabIndex = 42
    Me.Label60.Text = "r3の適用 ："
    '
    'Label61
    '
    Me.Label61.AutoSize = True
    Me.Label61.ForeColor = System.Drawing.Color.Purple
    Me.Label61.Location = New System.Drawing.Point(300, 28)
    Me.Label61.Name = "Label61"
    Me.Label61.Size = New System.Drawing.Size(14, 12)
    Me.Label61.TabIndex = 41
    Me.Label61.Text = "m"
    '
    'Label62
    '
    Me.Label62.AutoSize = True
    Me.Label62.ForeColor = System.Drawing.Color.Purple
    Me.Label62.Location = New System.Drawing.Point(216, 28)
    Me.Label62.Name = "Label62"
    Me.Label62.Size = New System.Drawing.Size(14, 12)
    Me.Label62.TabIndex = 40
    Me.Label62.Text = "m"
    '
    'Label63
    '
    Me.Label63.AutoSize = True
    Me.Label63.Location = New System.Drawing.Point(240, 28)
    Me.Label63.Name = "Label63"
    Me.Label63.Size = New System.Drawing.Size(23, 12)
    Me.Label63.TabIndex = 39
    Me.Label63.Text = "hop"
    '
    'Label64
    '
    Me.Label64.AutoSize = True
    Me.Label64.Location = New System.Drawing.Point(160, 28)
    Me.Label64.Name = "Label64"
    Me.Label64.Size = New System.Drawing.Size(20, 12)
    Me.Label64.TabIndex = 38
    Me.Label64.Text = "lop"
    '
    'Label65
    '
    Me.Label65.AutoSize = True
    Me.Label65.Location = New System.Drawing.Point(20, 28)
    Me.Label65.Name = "Label65"
    Me.Label65.Size = New System.Drawing.Size(8, 12)
    Me.Label65.TabIndex = 34
    Me.Label65.Text = "l"
    '
    'Label66
    '
    Me.Label66.AutoSize = True
    Me.Label66.Location = New System.Drawing.Point(8, 8)
    Me.Label66.Name = "Label66"
    Me.Label66.Size = New System.Drawing.Size(109, 12)
    Me.Label66.TabIndex = 33
    Me.Label66.Text = "開口低減率の計算 ："
    '
    'Label67
    '
    Me.Label67.AutoSize = True
    Me.Label67.ForeColor = System.Drawing.Color.Purple
    Me.Label67.Location = New System.Drawing.Point(64, 28)
    Me.Label67.Name = "Label67"
    Me.Label67.Size = New System.Drawing.Size(14, 12)
    Me.Label67.TabIndex = 37
    Me.Label67.Text = "m"
    '
    'Label68
    '
    Me.Label68.AutoSize = True
    Me.Label68.Location = New System.Drawing.Point(88, 28)
    Me.Label68.Name = "Label68"
    Me.Label68.Size = New System.Drawing.Size(11, 12)
    Me.Label68.TabIndex = 35
    Me.Label68.Text = "h"
    '
    'Label69
    '
    Me.Label69.AutoSize = True
    Me.Label69.ForeColor = System.Drawing.Color.Purple
    Me.Label69.Location = New System.Drawing.Point(136, 28)
    Me.Label69.Name = "Label69"
    Me.Label69.Size = New System.Drawing.Size(14, 12)
    Me.Label69.TabIndex = 36
    Me.Label69.Text = "m"
    '
    'frmMain
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
    Me.ClientSize = New System.Drawing.Size(599, 455)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.PanelData2)
    Me.Controls.Add(Me.LabelCurData)
    Me.Controls.Add(Me.Label39)
    Me.Controls.Add(Me.PanelData1)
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
    Me.Text = "耐震壁の設計(SRC)"
    Me.PanelTool1.ResumeLayout(False)
    Me.PanelTool1.PerformLayout()
    Me.PanelTool2.ResumeLayout(False)
    Me.PanelTool2.PerformLayout()
    Me.PanelResult1.ResumeLayout(False)
    Me.PanelResult1.PerformLayout()
    Me.PanelData1.ResumeLayout(False)
    Me.PanelData1.PerformLayout()
    CType(Me.txtDati, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelData2.ResumeLayout(False)
    Me.PanelData2.PerformLayout()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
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
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf0 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf1 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf2 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf3 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf4 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf5 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf6 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf7 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf8 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf9 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf10 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf11 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf12 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf13 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf14 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf15 As System.Windows.Forms.Label
  Friend WithEvents lblResf10 As System.Windows.Forms.Label
  Friend WithEvents lblResf11 As System.Windows.Forms.Label
  Friend WithEvents lblResf6 As System.Windows.Forms.Label
  Friend WithEvents lblResf8 As System.Windows.Forms.Label
  Friend WithEvents lblResf9 As System.Windows.Forms.Label
  Friend WithEvents lblResf7 As System.Windows.Forms.Label
  Friend WithEvents lblResf5 As System.Windows.Forms.Label
  Friend WithEvents lblResf3 As System.Windows.Forms.Label
  Friend WithEvents lblResf4 As System.Windows.Forms.Label
  Friend WithEvents lblResf2 As System.Windows.Forms.Label
  Friend WithEvents lblResf1 As System.Windows.Forms.Label
  Friend WithEvents lblResf0 As System.Windows.Forms.Label
  Friend WithEvents btnCalc0 As System.Windows.Forms.Button
  Friend WithEvents Label37 As System.Windows.Forms.Label
  Friend WithEvents Label38 As System.Windows.Forms.Label
  Friend WithEvents lblWarning As System.Windows.Forms.Label
  Friend WithEvents PanelData1 As System.Windows.Forms.Panel
  Friend WithEvents Label39 As System.Windows.Forms.Label
   Friend WithEvents LabelCurData As System.Windows.Forms.Label
	Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents LabelBDL As System.Windows.Forms.Label
    Friend WithEvents LabelQE As System.Windows.Forms.Label
    Friend WithEvents LabelHashira As System.Windows.Forms.Label
    Friend WithEvents LabelHPL As System.Windows.Forms.Label
    Friend WithEvents LabelBar As System.Windows.Forms.Label
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents LabelHari As System.Windows.Forms.Label
    Friend WithEvents LabelL As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelBDD As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelSTD As System.Windows.Forms.Label
    Friend WithEvents LabelSh As System.Windows.Forms.Label
    Friend WithEvents LabelWari As System.Windows.Forms.Label
    Friend WithEvents cboBar1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDati As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelResult1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf16 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf17 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf18 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf30 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf19 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf20 As System.Windows.Forms.Label
    Friend WithEvents lblResf14 As System.Windows.Forms.Label
    Friend WithEvents lblResf12 As System.Windows.Forms.Label
    Friend WithEvents lblResf13 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents ImgTool As System.Windows.Forms.ImageList
	Friend WithEvents PanelData2 As System.Windows.Forms.Panel
    Friend WithEvents LabelDatf27 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf25 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf26 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf24 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf23 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf22 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf21 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lblResf15 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf28 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf29 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
