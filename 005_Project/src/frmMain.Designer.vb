Option Explicit On 

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents LabelTanbu1 As System.Windows.Forms.Label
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
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents LabelMode As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents LabelMy As System.Windows.Forms.Label
    Friend WithEvents LabelMcr As System.Windows.Forms.Label
    Friend WithEvents LabelQSR As System.Windows.Forms.Label
    Friend WithEvents lblResf26 As System.Windows.Forms.Label
    Friend WithEvents lblResf28 As System.Windows.Forms.Label
    Friend WithEvents lblResf24 As System.Windows.Forms.Label
    Friend WithEvents lblResf27 As System.Windows.Forms.Label
    Friend WithEvents lblResf25 As System.Windows.Forms.Label
    Friend WithEvents lblResf23 As System.Windows.Forms.Label
    Friend WithEvents lblResf22 As System.Windows.Forms.Label
    Friend WithEvents lblResf21 As System.Windows.Forms.Label
    Friend WithEvents lblResf18 As System.Windows.Forms.Label
    Friend WithEvents lblResf20 As System.Windows.Forms.Label
    Friend WithEvents lblResf16 As System.Windows.Forms.Label
    Friend WithEvents lblResf19 As System.Windows.Forms.Label
    Friend WithEvents lblResf17 As System.Windows.Forms.Label
    Friend WithEvents lblResf15 As System.Windows.Forms.Label
    Friend WithEvents lblResf14 As System.Windows.Forms.Label
    Friend WithEvents lblResf13 As System.Windows.Forms.Label
    Friend WithEvents lblResf10 As System.Windows.Forms.Label
    Friend WithEvents lblResf12 As System.Windows.Forms.Label
    Friend WithEvents lblResf6 As System.Windows.Forms.Label
    Friend WithEvents lblResf8 As System.Windows.Forms.Label
    Friend WithEvents lblResf11 As System.Windows.Forms.Label
    Friend WithEvents lblResf9 As System.Windows.Forms.Label
    Friend WithEvents lblResf7 As System.Windows.Forms.Label
    Friend WithEvents lblResf5 As System.Windows.Forms.Label
    Friend WithEvents lblResf3 As System.Windows.Forms.Label
    Friend WithEvents LabelQLR As System.Windows.Forms.Label
    Friend WithEvents LabelPos2 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents btnCalc0 As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents PanelData As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lblDatfQE As System.Windows.Forms.Label
    Friend WithEvents lblDatfML As System.Windows.Forms.Label
    Friend WithEvents lblDatfME As System.Windows.Forms.Label
    Friend WithEvents lblDatfQL As System.Windows.Forms.Label
    Friend WithEvents lblDatPos As System.Windows.Forms.Label
    Friend WithEvents lblDatSpan As System.Windows.Forms.Label
    Friend WithEvents LabelDelta As System.Windows.Forms.Label
    Friend WithEvents LabelMLR As System.Windows.Forms.Label
    Friend WithEvents lblResfKentei As System.Windows.Forms.Label
    Friend WithEvents LabelCurData As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents LabelTanbu2 As System.Windows.Forms.Label
    Friend WithEvents PanelResult1 As System.Windows.Forms.Panel
    Friend WithEvents LabelFb As System.Windows.Forms.Label
    Friend WithEvents LabelFW As System.Windows.Forms.Label
    Friend WithEvents LabelMSR As System.Windows.Forms.Label
    Friend WithEvents LabelGosei As System.Windows.Forms.Label
    Friend WithEvents lblPos1 As System.Windows.Forms.Label
    Friend WithEvents lblPos0 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel1Result2 As System.Windows.Forms.Panel
    Friend WithEvents btnSection As System.Windows.Forms.Button
    Friend WithEvents LabelShape2 As System.Windows.Forms.Label
    Friend WithEvents LabelShape1 As System.Windows.Forms.Label
    Friend WithEvents LabelMat1 As System.Windows.Forms.Label
    Friend WithEvents LabelMat2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf29 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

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
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblDatfQE = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lblDatfML = New System.Windows.Forms.Label
        Me.lblDatfME = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblDatfQL = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblDatPos = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblDatSpan = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LabelTanbu2 = New System.Windows.Forms.Label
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
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.LabelMode = New System.Windows.Forms.Label
        Me.PanelResult1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.LabelFb = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.LabelFW = New System.Windows.Forms.Label
        Me.LabelQSR = New System.Windows.Forms.Label
        Me.lblResf24 = New System.Windows.Forms.Label
        Me.lblResf23 = New System.Windows.Forms.Label
        Me.lblResf22 = New System.Windows.Forms.Label
        Me.lblResf16 = New System.Windows.Forms.Label
        Me.lblResf17 = New System.Windows.Forms.Label
        Me.lblResf12 = New System.Windows.Forms.Label
        Me.lblResf9 = New System.Windows.Forms.Label
        Me.lblResf3 = New System.Windows.Forms.Label
        Me.LabelQLR = New System.Windows.Forms.Label
        Me.LabelMSR = New System.Windows.Forms.Label
        Me.LabelMLR = New System.Windows.Forms.Label
        Me.lblResfKentei = New System.Windows.Forms.Label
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
        Me.Label44 = New System.Windows.Forms.Label
        Me.LabelDelta = New System.Windows.Forms.Label
        Me.LabelMy = New System.Windows.Forms.Label
        Me.LabelMcr = New System.Windows.Forms.Label
        Me.lblResf26 = New System.Windows.Forms.Label
        Me.lblResf28 = New System.Windows.Forms.Label
        Me.lblResf27 = New System.Windows.Forms.Label
        Me.lblResf25 = New System.Windows.Forms.Label
        Me.lblResf21 = New System.Windows.Forms.Label
        Me.LabelGosei = New System.Windows.Forms.Label
        Me.lblResf20 = New System.Windows.Forms.Label
        Me.btnCalc0 = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.PanelData = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.LabelMat2 = New System.Windows.Forms.Label
        Me.LabelMat1 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.LabelShape2 = New System.Windows.Forms.Label
        Me.LabelShape1 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.LabelCurData = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel1Result2 = New System.Windows.Forms.Panel
        Me.btnSection = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblResf29 = New System.Windows.Forms.Label
        Me.lblResf30 = New System.Windows.Forms.Label
        Me.PanelTool1.SuspendLayout()
        Me.PanelTool2.SuspendLayout()
        Me.PanelResult1.SuspendLayout()
        Me.PanelData.SuspendLayout()
        Me.Panel1Result2.SuspendLayout()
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
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "表示する部材の種類"
        '
        'cboMode
        '
        Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMode.Items.AddRange(New Object() {"出力指定がある全部材", "ＮＧ部材のみ"})
        Me.cboMode.Location = New System.Drawing.Point(128, 36)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(144, 20)
        Me.cboMode.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(288, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "表示している部材"
        '
        'cboTitle
        '
        Me.cboTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTitle.Location = New System.Drawing.Point(384, 36)
        Me.cboTitle.Name = "cboTitle"
        Me.cboTitle.Size = New System.Drawing.Size(144, 20)
        Me.cboTitle.TabIndex = 14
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
        'lblDatfQE
        '
        Me.lblDatfQE.AutoSize = True
        Me.lblDatfQE.Location = New System.Drawing.Point(12, 268)
        Me.lblDatfQE.Name = "lblDatfQE"
        Me.lblDatfQE.Size = New System.Drawing.Size(20, 12)
        Me.lblDatfQE.TabIndex = 43
        Me.lblDatfQE.Text = "QE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(68, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "左端"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(68, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "中央"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(160, 104)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 12)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "右端"
        '
        'lblDatfML
        '
        Me.lblDatfML.AutoSize = True
        Me.lblDatfML.Location = New System.Drawing.Point(12, 208)
        Me.lblDatfML.Name = "lblDatfML"
        Me.lblDatfML.Size = New System.Drawing.Size(20, 12)
        Me.lblDatfML.TabIndex = 31
        Me.lblDatfML.Text = "ML"
        '
        'lblDatfME
        '
        Me.lblDatfME.AutoSize = True
        Me.lblDatfME.Location = New System.Drawing.Point(12, 228)
        Me.lblDatfME.Name = "lblDatfME"
        Me.lblDatfME.Size = New System.Drawing.Size(21, 12)
        Me.lblDatfME.TabIndex = 35
        Me.lblDatfME.Text = "ME"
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
        Me.lblDatfQL.AutoSize = True
        Me.lblDatfQL.Location = New System.Drawing.Point(12, 248)
        Me.lblDatfQL.Name = "lblDatfQL"
        Me.lblDatfQL.Size = New System.Drawing.Size(19, 12)
        Me.lblDatfQL.TabIndex = 39
        Me.lblDatfQL.Text = "QL"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(36, 248)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "kN"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(36, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 12)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "kN･m"
        '
        'lblDatPos
        '
        Me.lblDatPos.AutoSize = True
        Me.lblDatPos.Location = New System.Drawing.Point(8, 104)
        Me.lblDatPos.Name = "lblDatPos"
        Me.lblDatPos.Size = New System.Drawing.Size(41, 12)
        Me.lblDatPos.TabIndex = 10
        Me.lblDatPos.Text = "継手長"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(48, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "m"
        '
        'lblDatSpan
        '
        Me.lblDatSpan.AutoSize = True
        Me.lblDatSpan.Location = New System.Drawing.Point(8, 84)
        Me.lblDatSpan.Name = "lblDatSpan"
        Me.lblDatSpan.Size = New System.Drawing.Size(41, 12)
        Me.lblDatSpan.TabIndex = 7
        Me.lblDatSpan.Text = "部材長"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Location = New System.Drawing.Point(48, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 12)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "m"
        '
        'LabelTanbu2
        '
        Me.LabelTanbu2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTanbu2.Location = New System.Drawing.Point(200, 188)
        Me.LabelTanbu2.Name = "LabelTanbu2"
        Me.LabelTanbu2.Size = New System.Drawing.Size(60, 16)
        Me.LabelTanbu2.TabIndex = 30
        Me.LabelTanbu2.Text = "Tanbu2"
        Me.LabelTanbu2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelTanbu1
        '
        Me.LabelTanbu1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTanbu1.Location = New System.Drawing.Point(72, 188)
        Me.LabelTanbu1.Name = "LabelTanbu1"
        Me.LabelTanbu1.Size = New System.Drawing.Size(60, 16)
        Me.LabelTanbu1.TabIndex = 28
        Me.LabelTanbu1.Text = "Tanbu1"
        Me.LabelTanbu1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelDatf0
        '
        Me.LabelDatf0.Location = New System.Drawing.Point(68, 84)
        Me.LabelDatf0.Name = "LabelDatf0"
        Me.LabelDatf0.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf0.TabIndex = 9
        Me.LabelDatf0.Text = "Datf0"
        '
        'LabelDatf1
        '
        Me.LabelDatf1.Location = New System.Drawing.Point(104, 104)
        Me.LabelDatf1.Name = "LabelDatf1"
        Me.LabelDatf1.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf1.TabIndex = 13
        Me.LabelDatf1.Text = "Datf1"
        '
        'LabelDatf2
        '
        Me.LabelDatf2.Location = New System.Drawing.Point(196, 104)
        Me.LabelDatf2.Name = "LabelDatf2"
        Me.LabelDatf2.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf2.TabIndex = 15
        Me.LabelDatf2.Text = "Datf2"
        '
        'LabelDatf3
        '
        Me.LabelDatf3.Location = New System.Drawing.Point(104, 124)
        Me.LabelDatf3.Name = "LabelDatf3"
        Me.LabelDatf3.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf3.TabIndex = 19
        Me.LabelDatf3.Text = "Datf3"
        '
        'LabelDatf4
        '
        Me.LabelDatf4.Location = New System.Drawing.Point(104, 144)
        Me.LabelDatf4.Name = "LabelDatf4"
        Me.LabelDatf4.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf4.TabIndex = 23
        Me.LabelDatf4.Text = "Datf4"
        '
        'LabelDatf5
        '
        Me.LabelDatf5.Location = New System.Drawing.Point(196, 124)
        Me.LabelDatf5.Name = "LabelDatf5"
        Me.LabelDatf5.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf5.TabIndex = 21
        Me.LabelDatf5.Text = "Datf5"
        '
        'LabelDatf6
        '
        Me.LabelDatf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf6.Location = New System.Drawing.Point(72, 208)
        Me.LabelDatf6.Name = "LabelDatf6"
        Me.LabelDatf6.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf6.TabIndex = 32
        Me.LabelDatf6.Text = "Datf6"
        Me.LabelDatf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf7
        '
        Me.LabelDatf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf7.Location = New System.Drawing.Point(136, 208)
        Me.LabelDatf7.Name = "LabelDatf7"
        Me.LabelDatf7.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf7.TabIndex = 33
        Me.LabelDatf7.Text = "Datf7"
        Me.LabelDatf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf8
        '
        Me.LabelDatf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf8.Location = New System.Drawing.Point(200, 208)
        Me.LabelDatf8.Name = "LabelDatf8"
        Me.LabelDatf8.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf8.TabIndex = 34
        Me.LabelDatf8.Text = "Datf8"
        Me.LabelDatf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf9
        '
        Me.LabelDatf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf9.Location = New System.Drawing.Point(72, 228)
        Me.LabelDatf9.Name = "LabelDatf9"
        Me.LabelDatf9.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf9.TabIndex = 36
        Me.LabelDatf9.Text = "Datf9"
        Me.LabelDatf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf10
        '
        Me.LabelDatf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf10.Location = New System.Drawing.Point(200, 228)
        Me.LabelDatf10.Name = "LabelDatf10"
        Me.LabelDatf10.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf10.TabIndex = 38
        Me.LabelDatf10.Text = "Datf10"
        Me.LabelDatf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf11
        '
        Me.LabelDatf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf11.Location = New System.Drawing.Point(72, 248)
        Me.LabelDatf11.Name = "LabelDatf11"
        Me.LabelDatf11.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf11.TabIndex = 40
        Me.LabelDatf11.Text = "Datf11"
        Me.LabelDatf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf12
        '
        Me.LabelDatf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf12.Location = New System.Drawing.Point(200, 248)
        Me.LabelDatf12.Name = "LabelDatf12"
        Me.LabelDatf12.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf12.TabIndex = 42
        Me.LabelDatf12.Text = "Datf12"
        Me.LabelDatf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf13
        '
        Me.LabelDatf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDatf13.Location = New System.Drawing.Point(72, 268)
        Me.LabelDatf13.Name = "LabelDatf13"
        Me.LabelDatf13.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf13.TabIndex = 44
        Me.LabelDatf13.Text = "Datf13"
        Me.LabelDatf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Purple
        Me.Label27.Location = New System.Drawing.Point(28, 124)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 12)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "m"
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Location = New System.Drawing.Point(136, 188)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 16)
        Me.Label32.TabIndex = 29
        Me.Label32.Text = "中央"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Location = New System.Drawing.Point(136, 248)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 16)
        Me.Label33.TabIndex = 41
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Location = New System.Drawing.Point(136, 228)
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
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "梁の種別 ："
        '
        'LabelMode
        '
        Me.LabelMode.Location = New System.Drawing.Point(496, 64)
        Me.LabelMode.Name = "LabelMode"
        Me.LabelMode.Size = New System.Drawing.Size(80, 16)
        Me.LabelMode.TabIndex = 10
        Me.LabelMode.Text = "一般"
        '
        'PanelResult1
        '
        Me.PanelResult1.BackColor = System.Drawing.SystemColors.Control
        Me.PanelResult1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelResult1.Controls.Add(Me.Label5)
        Me.PanelResult1.Controls.Add(Me.Label4)
        Me.PanelResult1.Controls.Add(Me.Label45)
        Me.PanelResult1.Controls.Add(Me.Label43)
        Me.PanelResult1.Controls.Add(Me.Label42)
        Me.PanelResult1.Controls.Add(Me.Label40)
        Me.PanelResult1.Controls.Add(Me.LabelFb)
        Me.PanelResult1.Controls.Add(Me.Label52)
        Me.PanelResult1.Controls.Add(Me.LabelFW)
        Me.PanelResult1.Controls.Add(Me.LabelQSR)
        Me.PanelResult1.Controls.Add(Me.lblResf24)
        Me.PanelResult1.Controls.Add(Me.lblResf23)
        Me.PanelResult1.Controls.Add(Me.lblResf22)
        Me.PanelResult1.Controls.Add(Me.lblResf16)
        Me.PanelResult1.Controls.Add(Me.lblResf17)
        Me.PanelResult1.Controls.Add(Me.lblResf12)
        Me.PanelResult1.Controls.Add(Me.lblResf9)
        Me.PanelResult1.Controls.Add(Me.lblResf3)
        Me.PanelResult1.Controls.Add(Me.LabelQLR)
        Me.PanelResult1.Controls.Add(Me.LabelMSR)
        Me.PanelResult1.Controls.Add(Me.LabelMLR)
        Me.PanelResult1.Controls.Add(Me.lblResfKentei)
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
        Me.PanelResult1.Controls.Add(Me.Label44)
        Me.PanelResult1.Location = New System.Drawing.Point(8, 84)
        Me.PanelResult1.Name = "PanelResult1"
        Me.PanelResult1.Size = New System.Drawing.Size(340, 148)
        Me.PanelResult1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(288, 4)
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
        Me.Label4.Location = New System.Drawing.Point(240, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "右継手"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Location = New System.Drawing.Point(192, 64)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 16)
        Me.Label45.TabIndex = 22
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Location = New System.Drawing.Point(144, 104)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 16)
        Me.Label43.TabIndex = 33
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Location = New System.Drawing.Point(192, 84)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(44, 16)
        Me.Label42.TabIndex = 28
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Location = New System.Drawing.Point(192, 44)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(44, 16)
        Me.Label40.TabIndex = 16
        '
        'LabelFb
        '
        Me.LabelFb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFb.ForeColor = System.Drawing.Color.Green
        Me.LabelFb.Location = New System.Drawing.Point(4, 104)
        Me.LabelFb.Name = "LabelFb"
        Me.LabelFb.Size = New System.Drawing.Size(88, 16)
        Me.LabelFb.TabIndex = 31
        Me.LabelFb.Text = "fb"
        Me.LabelFb.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.Location = New System.Drawing.Point(4, 4)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(88, 16)
        Me.Label52.TabIndex = 0
        '
        'LabelFW
        '
        Me.LabelFW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFW.ForeColor = System.Drawing.Color.Green
        Me.LabelFW.Location = New System.Drawing.Point(4, 124)
        Me.LabelFW.Name = "LabelFW"
        Me.LabelFW.Size = New System.Drawing.Size(88, 16)
        Me.LabelFW.TabIndex = 37
        Me.LabelFW.Text = "幅厚比 F/W"
        Me.LabelFW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelQSR
        '
        Me.LabelQSR.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.LabelQSR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQSR.ForeColor = System.Drawing.Color.Green
        Me.LabelQSR.Location = New System.Drawing.Point(64, 84)
        Me.LabelQSR.Name = "LabelQSR"
        Me.LabelQSR.Size = New System.Drawing.Size(28, 16)
        Me.LabelQSR.TabIndex = 25
        Me.LabelQSR.Text = "QS"
        Me.LabelQSR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResf24
        '
        Me.lblResf24.BackColor = System.Drawing.Color.White
        Me.lblResf24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf24.Location = New System.Drawing.Point(256, 124)
        Me.lblResf24.Name = "lblResf24"
        Me.lblResf24.Size = New System.Drawing.Size(76, 16)
        Me.lblResf24.TabIndex = 40
        Me.lblResf24.Text = "24"
        Me.lblResf24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf23
        '
        Me.lblResf23.BackColor = System.Drawing.Color.White
        Me.lblResf23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf23.Location = New System.Drawing.Point(176, 124)
        Me.lblResf23.Name = "lblResf23"
        Me.lblResf23.Size = New System.Drawing.Size(76, 16)
        Me.lblResf23.TabIndex = 39
        Me.lblResf23.Text = "23"
        Me.lblResf23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf22
        '
        Me.lblResf22.BackColor = System.Drawing.Color.White
        Me.lblResf22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf22.Location = New System.Drawing.Point(96, 124)
        Me.lblResf22.Name = "lblResf22"
        Me.lblResf22.Size = New System.Drawing.Size(76, 16)
        Me.lblResf22.TabIndex = 38
        Me.lblResf22.Text = "22"
        Me.lblResf22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf16
        '
        Me.lblResf16.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf16.Location = New System.Drawing.Point(96, 84)
        Me.lblResf16.Name = "lblResf16"
        Me.lblResf16.Size = New System.Drawing.Size(44, 16)
        Me.lblResf16.TabIndex = 26
        Me.lblResf16.Text = "16"
        Me.lblResf16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf17
        '
        Me.lblResf17.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf17.Location = New System.Drawing.Point(144, 84)
        Me.lblResf17.Name = "lblResf17"
        Me.lblResf17.Size = New System.Drawing.Size(44, 16)
        Me.lblResf17.TabIndex = 27
        Me.lblResf17.Text = "17"
        Me.lblResf17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf12
        '
        Me.lblResf12.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf12.Location = New System.Drawing.Point(96, 64)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(44, 16)
        Me.lblResf12.TabIndex = 20
        Me.lblResf12.Text = "12"
        Me.lblResf12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf9.Location = New System.Drawing.Point(96, 104)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(44, 16)
        Me.lblResf9.TabIndex = 32
        Me.lblResf9.Text = "9"
        Me.lblResf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf3.Location = New System.Drawing.Point(240, 24)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 11
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelQLR
        '
        Me.LabelQLR.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.LabelQLR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelQLR.ForeColor = System.Drawing.Color.Green
        Me.LabelQLR.Location = New System.Drawing.Point(64, 64)
        Me.LabelQLR.Name = "LabelQLR"
        Me.LabelQLR.Size = New System.Drawing.Size(28, 16)
        Me.LabelQLR.TabIndex = 19
        Me.LabelQLR.Text = "QL"
        Me.LabelQLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMSR
        '
        Me.LabelMSR.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.LabelMSR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMSR.ForeColor = System.Drawing.Color.Green
        Me.LabelMSR.Location = New System.Drawing.Point(64, 44)
        Me.LabelMSR.Name = "LabelMSR"
        Me.LabelMSR.Size = New System.Drawing.Size(28, 16)
        Me.LabelMSR.TabIndex = 13
        Me.LabelMSR.Text = "MS"
        Me.LabelMSR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMLR
        '
        Me.LabelMLR.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.LabelMLR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelMLR.ForeColor = System.Drawing.Color.Green
        Me.LabelMLR.Location = New System.Drawing.Point(64, 24)
        Me.LabelMLR.Name = "LabelMLR"
        Me.LabelMLR.Size = New System.Drawing.Size(28, 16)
        Me.LabelMLR.TabIndex = 7
        Me.LabelMLR.Text = "ML"
        Me.LabelMLR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResfKentei
        '
        Me.lblResfKentei.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResfKentei.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResfKentei.ForeColor = System.Drawing.Color.Green
        Me.lblResfKentei.Location = New System.Drawing.Point(4, 24)
        Me.lblResfKentei.Name = "lblResfKentei"
        Me.lblResfKentei.Size = New System.Drawing.Size(56, 76)
        Me.lblResfKentei.TabIndex = 6
        Me.lblResfKentei.Text = "検定比"
        Me.lblResfKentei.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos1
        '
        Me.lblPos1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPos1.ForeColor = System.Drawing.Color.Green
        Me.lblPos1.Location = New System.Drawing.Point(144, 4)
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
        Me.LabelPos2.Location = New System.Drawing.Point(192, 4)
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
        Me.lblPos0.Location = New System.Drawing.Point(96, 4)
        Me.lblPos0.Name = "lblPos0"
        Me.lblPos0.Size = New System.Drawing.Size(44, 16)
        Me.lblPos0.TabIndex = 1
        Me.lblPos0.Text = "左端"
        Me.lblPos0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf4.Location = New System.Drawing.Point(288, 24)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(44, 16)
        Me.lblResf4.TabIndex = 12
        Me.lblResf4.Text = "4"
        Me.lblResf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf2.Location = New System.Drawing.Point(192, 24)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 10
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf1.Location = New System.Drawing.Point(144, 24)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(44, 16)
        Me.lblResf1.TabIndex = 9
        Me.lblResf1.Text = "1"
        Me.lblResf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf0.Location = New System.Drawing.Point(96, 24)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(44, 16)
        Me.lblResf0.TabIndex = 8
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf5.Location = New System.Drawing.Point(96, 44)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(44, 16)
        Me.lblResf5.TabIndex = 14
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf6.Location = New System.Drawing.Point(144, 44)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(44, 16)
        Me.lblResf6.TabIndex = 15
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf8.Location = New System.Drawing.Point(288, 44)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(44, 16)
        Me.lblResf8.TabIndex = 18
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf7.Location = New System.Drawing.Point(240, 44)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(44, 16)
        Me.lblResf7.TabIndex = 17
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf11
        '
        Me.lblResf11.BackColor = System.Drawing.Color.White
        Me.lblResf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf11.Location = New System.Drawing.Point(288, 104)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(44, 16)
        Me.lblResf11.TabIndex = 36
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf10.Location = New System.Drawing.Point(192, 104)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(44, 16)
        Me.lblResf10.TabIndex = 34
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf13
        '
        Me.lblResf13.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf13.Location = New System.Drawing.Point(144, 64)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(44, 16)
        Me.lblResf13.TabIndex = 21
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf14
        '
        Me.lblResf14.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf14.Location = New System.Drawing.Point(240, 64)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(44, 16)
        Me.lblResf14.TabIndex = 23
        Me.lblResf14.Text = "14"
        Me.lblResf14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf15
        '
        Me.lblResf15.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf15.Location = New System.Drawing.Point(288, 64)
        Me.lblResf15.Name = "lblResf15"
        Me.lblResf15.Size = New System.Drawing.Size(44, 16)
        Me.lblResf15.TabIndex = 24
        Me.lblResf15.Text = "15"
        Me.lblResf15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf18
        '
        Me.lblResf18.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf18.Location = New System.Drawing.Point(240, 84)
        Me.lblResf18.Name = "lblResf18"
        Me.lblResf18.Size = New System.Drawing.Size(44, 16)
        Me.lblResf18.TabIndex = 29
        Me.lblResf18.Text = "18"
        Me.lblResf18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf19
        '
        Me.lblResf19.BackColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(192, Byte))
        Me.lblResf19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResf19.Location = New System.Drawing.Point(288, 84)
        Me.lblResf19.Name = "lblResf19"
        Me.lblResf19.Size = New System.Drawing.Size(44, 16)
        Me.lblResf19.TabIndex = 30
        Me.lblResf19.Text = "19"
        Me.lblResf19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.Location = New System.Drawing.Point(240, 104)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(44, 16)
        Me.Label44.TabIndex = 35
        '
        'LabelDelta
        '
        Me.LabelDelta.AutoSize = True
        Me.LabelDelta.BackColor = System.Drawing.Color.White
        Me.LabelDelta.ForeColor = System.Drawing.Color.Green
        Me.LabelDelta.Location = New System.Drawing.Point(8, 28)
        Me.LabelDelta.Name = "LabelDelta"
        Me.LabelDelta.Size = New System.Drawing.Size(79, 12)
        Me.LabelDelta.TabIndex = 5
        Me.LabelDelta.Text = "変位量 ( mm )"
        '
        'LabelMy
        '
        Me.LabelMy.AutoSize = True
        Me.LabelMy.BackColor = System.Drawing.Color.White
        Me.LabelMy.ForeColor = System.Drawing.Color.Green
        Me.LabelMy.Location = New System.Drawing.Point(8, 68)
        Me.LabelMy.Name = "LabelMy"
        Me.LabelMy.Size = New System.Drawing.Size(123, 12)
        Me.LabelMy.TabIndex = 9
        Me.LabelMy.Text = "保有耐力横補剛の検定"
        '
        'LabelMcr
        '
        Me.LabelMcr.AutoSize = True
        Me.LabelMcr.BackColor = System.Drawing.Color.White
        Me.LabelMcr.ForeColor = System.Drawing.Color.Green
        Me.LabelMcr.Location = New System.Drawing.Point(8, 48)
        Me.LabelMcr.Name = "LabelMcr"
        Me.LabelMcr.Size = New System.Drawing.Size(123, 12)
        Me.LabelMcr.TabIndex = 7
        Me.LabelMcr.Text = "保有耐力仕口部の検定"
        '
        'lblResf26
        '
        Me.lblResf26.BackColor = System.Drawing.Color.White
        Me.lblResf26.Location = New System.Drawing.Point(136, 48)
        Me.lblResf26.Name = "lblResf26"
        Me.lblResf26.Size = New System.Drawing.Size(192, 16)
        Me.lblResf26.TabIndex = 8
        Me.lblResf26.Text = "26"
        '
        'lblResf28
        '
        Me.lblResf28.BackColor = System.Drawing.Color.White
        Me.lblResf28.Location = New System.Drawing.Point(16, 88)
        Me.lblResf28.Name = "lblResf28"
        Me.lblResf28.Size = New System.Drawing.Size(312, 16)
        Me.lblResf28.TabIndex = 11
        Me.lblResf28.Text = "28"
        '
        'lblResf27
        '
        Me.lblResf27.BackColor = System.Drawing.Color.White
        Me.lblResf27.Location = New System.Drawing.Point(136, 68)
        Me.lblResf27.Name = "lblResf27"
        Me.lblResf27.Size = New System.Drawing.Size(192, 16)
        Me.lblResf27.TabIndex = 10
        Me.lblResf27.Text = "27"
        '
        'lblResf25
        '
        Me.lblResf25.BackColor = System.Drawing.Color.White
        Me.lblResf25.Location = New System.Drawing.Point(92, 28)
        Me.lblResf25.Name = "lblResf25"
        Me.lblResf25.Size = New System.Drawing.Size(240, 16)
        Me.lblResf25.TabIndex = 6
        Me.lblResf25.Text = "25"
        '
        'lblResf21
        '
        Me.lblResf21.BackColor = System.Drawing.Color.White
        Me.lblResf21.Location = New System.Drawing.Point(288, 8)
        Me.lblResf21.Name = "lblResf21"
        Me.lblResf21.Size = New System.Drawing.Size(44, 16)
        Me.lblResf21.TabIndex = 4
        Me.lblResf21.Text = "21"
        '
        'LabelGosei
        '
        Me.LabelGosei.AutoSize = True
        Me.LabelGosei.BackColor = System.Drawing.Color.White
        Me.LabelGosei.ForeColor = System.Drawing.Color.Green
        Me.LabelGosei.Location = New System.Drawing.Point(8, 8)
        Me.LabelGosei.Name = "LabelGosei"
        Me.LabelGosei.Size = New System.Drawing.Size(173, 12)
        Me.LabelGosei.TabIndex = 0
        Me.LabelGosei.Text = "曲げ・せん断の合成応力の検定比 "
        '
        'lblResf20
        '
        Me.lblResf20.BackColor = System.Drawing.Color.White
        Me.lblResf20.Location = New System.Drawing.Point(216, 8)
        Me.lblResf20.Name = "lblResf20"
        Me.lblResf20.Size = New System.Drawing.Size(36, 16)
        Me.lblResf20.TabIndex = 2
        Me.lblResf20.Text = "20"
        '
        'btnCalc0
        '
        Me.btnCalc0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalc0.Location = New System.Drawing.Point(16, 400)
        Me.btnCalc0.Name = "btnCalc0"
        Me.btnCalc0.Size = New System.Drawing.Size(76, 24)
        Me.btnCalc0.TabIndex = 2
        Me.btnCalc0.Text = "計算"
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
        Me.lblWarning.Size = New System.Drawing.Size(228, 16)
        Me.lblWarning.TabIndex = 7
        Me.lblWarning.Text = "なし"
        '
        'PanelData
        '
        Me.PanelData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelData.Controls.Add(Me.Label21)
        Me.PanelData.Controls.Add(Me.Label20)
        Me.PanelData.Controls.Add(Me.LabelMat2)
        Me.PanelData.Controls.Add(Me.LabelMat1)
        Me.PanelData.Controls.Add(Me.Label18)
        Me.PanelData.Controls.Add(Me.Label17)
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
        Me.PanelData.Controls.Add(Me.Label33)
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
        Me.PanelData.Controls.Add(Me.lblDatfQE)
        Me.PanelData.Controls.Add(Me.Label3)
        Me.PanelData.Controls.Add(Me.Label6)
        Me.PanelData.Controls.Add(Me.Label25)
        Me.PanelData.Controls.Add(Me.LabelDatf7)
        Me.PanelData.Controls.Add(Me.lblDatfML)
        Me.PanelData.Controls.Add(Me.lblDatfME)
        Me.PanelData.Controls.Add(Me.Label26)
        Me.PanelData.Controls.Add(Me.LabelDatf8)
        Me.PanelData.Location = New System.Drawing.Point(352, 84)
        Me.PanelData.Name = "PanelData"
        Me.PanelData.Size = New System.Drawing.Size(272, 308)
        Me.PanelData.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Purple
        Me.Label21.Location = New System.Drawing.Point(36, 268)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 12)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "kN"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Purple
        Me.Label20.Location = New System.Drawing.Point(36, 228)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 12)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "kN･m"
        '
        'LabelMat2
        '
        Me.LabelMat2.Location = New System.Drawing.Point(104, 60)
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
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Location = New System.Drawing.Point(200, 268)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 16)
        Me.Label18.TabIndex = 46
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Location = New System.Drawing.Point(136, 268)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 16)
        Me.Label17.TabIndex = 45
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 168)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "設計応力"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(68, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "中央"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(160, 124)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "右端"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(68, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "左端"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 124)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "lb"
        '
        'LabelShape2
        '
        Me.LabelShape2.Location = New System.Drawing.Point(104, 44)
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
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(360, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 12)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "基本データ"
        '
        'LabelCurData
        '
        Me.LabelCurData.Location = New System.Drawing.Point(536, 40)
        Me.LabelCurData.Name = "LabelCurData"
        Me.LabelCurData.Size = New System.Drawing.Size(64, 16)
        Me.LabelCurData.TabIndex = 15
        Me.LabelCurData.Text = "-"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(184, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "長期"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(256, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "短期"
        '
        'Panel1Result2
        '
        Me.Panel1Result2.BackColor = System.Drawing.Color.White
        Me.Panel1Result2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1Result2.Controls.Add(Me.lblResf30)
        Me.Panel1Result2.Controls.Add(Me.lblResf29)
        Me.Panel1Result2.Controls.Add(Me.Label23)
        Me.Panel1Result2.Controls.Add(Me.LabelMcr)
        Me.Panel1Result2.Controls.Add(Me.LabelMy)
        Me.Panel1Result2.Controls.Add(Me.LabelGosei)
        Me.Panel1Result2.Controls.Add(Me.Label9)
        Me.Panel1Result2.Controls.Add(Me.lblResf20)
        Me.Panel1Result2.Controls.Add(Me.Label19)
        Me.Panel1Result2.Controls.Add(Me.lblResf21)
        Me.Panel1Result2.Controls.Add(Me.LabelDelta)
        Me.Panel1Result2.Controls.Add(Me.lblResf25)
        Me.Panel1Result2.Controls.Add(Me.lblResf26)
        Me.Panel1Result2.Controls.Add(Me.lblResf27)
        Me.Panel1Result2.Controls.Add(Me.lblResf28)
        Me.Panel1Result2.Location = New System.Drawing.Point(8, 236)
        Me.Panel1Result2.Name = "Panel1Result2"
        Me.Panel1Result2.Size = New System.Drawing.Size(340, 156)
        Me.Panel1Result2.TabIndex = 1
        '
        'btnSection
        '
        Me.btnSection.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSection.Location = New System.Drawing.Point(100, 400)
        Me.btnSection.Name = "btnSection"
        Me.btnSection.Size = New System.Drawing.Size(76, 24)
        Me.btnSection.TabIndex = 3
        Me.btnSection.Text = "断面の変更"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Green
        Me.Label23.Location = New System.Drawing.Point(8, 108)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(123, 12)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "保有耐力接合部の検定"
        '
        'lblResf29
        '
        Me.lblResf29.Location = New System.Drawing.Point(16, 128)
        Me.lblResf29.Name = "lblResf29"
        Me.lblResf29.Size = New System.Drawing.Size(184, 16)
        Me.lblResf29.TabIndex = 14
        Me.lblResf29.Text = "29"
        '
        'lblResf30
        '
        Me.lblResf30.Location = New System.Drawing.Point(204, 128)
        Me.lblResf30.Name = "lblResf30"
        Me.lblResf30.Size = New System.Drawing.Size(120, 16)
        Me.lblResf30.TabIndex = 16
        Me.lblResf30.Text = "30"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(634, 432)
        Me.Controls.Add(Me.Panel1Result2)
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
        Me.Panel1Result2.ResumeLayout(False)
        Me.Panel1Result2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
