<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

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
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblResf10 As System.Windows.Forms.Label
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
    Friend WithEvents LabelKabe As System.Windows.Forms.Label
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents LabelQE As System.Windows.Forms.Label
    Friend WithEvents LabelBar As System.Windows.Forms.Label
    Friend WithEvents LabelL As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LabelSh As System.Windows.Forms.Label
    Friend WithEvents LabelWari As System.Windows.Forms.Label
    Friend WithEvents cboBar1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDati As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelResult1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelNL As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabelMEU As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf10 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblResf12 As System.Windows.Forms.Label
    Friend WithEvents lblResf11 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblResf14 As System.Windows.Forms.Label
    Friend WithEvents lblResf13 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.LabelKabe = New System.Windows.Forms.Label()
        Me.LabelT = New System.Windows.Forms.Label()
        Me.LabelQE = New System.Windows.Forms.Label()
        Me.LabelBar = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelL = New System.Windows.Forms.Label()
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
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PanelResult1 = New System.Windows.Forms.Panel()
        Me.lblResf14 = New System.Windows.Forms.Label()
        Me.lblResf13 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblResf12 = New System.Windows.Forms.Label()
        Me.lblResf11 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblResf9 = New System.Windows.Forms.Label()
        Me.lblResf3 = New System.Windows.Forms.Label()
        Me.lblResf4 = New System.Windows.Forms.Label()
        Me.lblResf2 = New System.Windows.Forms.Label()
        Me.lblResf1 = New System.Windows.Forms.Label()
        Me.lblResf0 = New System.Windows.Forms.Label()
        Me.lblResf5 = New System.Windows.Forms.Label()
        Me.lblResf6 = New System.Windows.Forms.Label()
        Me.lblResf8 = New System.Windows.Forms.Label()
        Me.lblResf7 = New System.Windows.Forms.Label()
        Me.lblResf10 = New System.Windows.Forms.Label()
        Me.btnCalc0 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.PanelData1 = New System.Windows.Forms.Panel()
        Me.LabelDatf10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.LabelMEU = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LabelNL = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDati = New System.Windows.Forms.NumericUpDown()
        Me.cboBar1 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelWari = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelSh = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LabelCurData = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PanelTool1.SuspendLayout()
        Me.PanelTool2.SuspendLayout()
        Me.PanelResult1.SuspendLayout()
        Me.PanelData1.SuspendLayout()
        CType(Me.txtDati, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.cboTitle.Size = New System.Drawing.Size(140, 20)
        Me.cboTitle.TabIndex = 12
        '
        'LabelKabe
        '
        Me.LabelKabe.AutoSize = True
        Me.LabelKabe.Location = New System.Drawing.Point(8, 8)
        Me.LabelKabe.Name = "LabelKabe"
        Me.LabelKabe.Size = New System.Drawing.Size(51, 12)
        Me.LabelKabe.TabIndex = 0
        Me.LabelKabe.Text = "壁の断面"
        '
        'LabelT
        '
        Me.LabelT.AutoSize = True
        Me.LabelT.Location = New System.Drawing.Point(68, 8)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(17, 12)
        Me.LabelT.TabIndex = 1
        Me.LabelT.Text = "幅"
        '
        'LabelQE
        '
        Me.LabelQE.AutoSize = True
        Me.LabelQE.Location = New System.Drawing.Point(80, 152)
        Me.LabelQE.Name = "LabelQE"
        Me.LabelQE.Size = New System.Drawing.Size(20, 12)
        Me.LabelQE.TabIndex = 41
        Me.LabelQE.Text = "QE"
        '
        'LabelBar
        '
        Me.LabelBar.AutoSize = True
        Me.LabelBar.Location = New System.Drawing.Point(8, 28)
        Me.LabelBar.Name = "LabelBar"
        Me.LabelBar.Size = New System.Drawing.Size(51, 12)
        Me.LabelBar.TabIndex = 46
        Me.LabelBar.Text = "壁の配筋"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(132, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "mm"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(144, 116)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 12)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "kN"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(144, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 12)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "kN"
        '
        'LabelL
        '
        Me.LabelL.AutoSize = True
        Me.LabelL.Location = New System.Drawing.Point(160, 8)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(25, 12)
        Me.LabelL.TabIndex = 4
        Me.LabelL.Text = "せい"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Location = New System.Drawing.Point(236, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 12)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "mm"
        '
        'LabelDatf0
        '
        Me.LabelDatf0.Location = New System.Drawing.Point(84, 8)
        Me.LabelDatf0.Name = "LabelDatf0"
        Me.LabelDatf0.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf0.TabIndex = 2
        Me.LabelDatf0.Text = "Datf0"
        Me.LabelDatf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf1
        '
        Me.LabelDatf1.Location = New System.Drawing.Point(188, 8)
        Me.LabelDatf1.Name = "LabelDatf1"
        Me.LabelDatf1.Size = New System.Drawing.Size(48, 16)
        Me.LabelDatf1.TabIndex = 5
        Me.LabelDatf1.Text = "Datf1"
        Me.LabelDatf1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf2
        '
        Me.LabelDatf2.Location = New System.Drawing.Point(100, 28)
        Me.LabelDatf2.Name = "LabelDatf2"
        Me.LabelDatf2.Size = New System.Drawing.Size(132, 16)
        Me.LabelDatf2.TabIndex = 8
        Me.LabelDatf2.Text = "Datf2"
        '
        'LabelDatf3
        '
        Me.LabelDatf3.Location = New System.Drawing.Point(100, 44)
        Me.LabelDatf3.Name = "LabelDatf3"
        Me.LabelDatf3.Size = New System.Drawing.Size(132, 16)
        Me.LabelDatf3.TabIndex = 11
        Me.LabelDatf3.Text = "Datf3"
        '
        'LabelDatf4
        '
        Me.LabelDatf4.Location = New System.Drawing.Point(100, 116)
        Me.LabelDatf4.Name = "LabelDatf4"
        Me.LabelDatf4.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf4.TabIndex = 16
        Me.LabelDatf4.Text = "Datf4"
        Me.LabelDatf4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf5
        '
        Me.LabelDatf5.Location = New System.Drawing.Point(100, 136)
        Me.LabelDatf5.Name = "LabelDatf5"
        Me.LabelDatf5.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf5.TabIndex = 18
        Me.LabelDatf5.Text = "Datf5"
        Me.LabelDatf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf6
        '
        Me.LabelDatf6.Location = New System.Drawing.Point(100, 152)
        Me.LabelDatf6.Name = "LabelDatf6"
        Me.LabelDatf6.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf6.TabIndex = 21
        Me.LabelDatf6.Text = "Datf6"
        Me.LabelDatf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf7
        '
        Me.LabelDatf7.Location = New System.Drawing.Point(208, 136)
        Me.LabelDatf7.Name = "LabelDatf7"
        Me.LabelDatf7.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf7.TabIndex = 23
        Me.LabelDatf7.Text = "Datf7"
        Me.LabelDatf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf8
        '
        Me.LabelDatf8.Location = New System.Drawing.Point(208, 152)
        Me.LabelDatf8.Name = "LabelDatf8"
        Me.LabelDatf8.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf8.TabIndex = 37
        Me.LabelDatf8.Text = "Datf8"
        Me.LabelDatf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelDatf9
        '
        Me.LabelDatf9.Location = New System.Drawing.Point(236, 172)
        Me.LabelDatf9.Name = "LabelDatf9"
        Me.LabelDatf9.Size = New System.Drawing.Size(44, 16)
        Me.LabelDatf9.TabIndex = 39
        Me.LabelDatf9.Text = "Datf9"
        Me.LabelDatf9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Purple
        Me.Label27.Location = New System.Drawing.Point(144, 152)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 12)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "kN"
        '
        'PanelResult1
        '
        Me.PanelResult1.BackColor = System.Drawing.Color.White
        Me.PanelResult1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelResult1.Controls.Add(Me.lblResf14)
        Me.PanelResult1.Controls.Add(Me.lblResf13)
        Me.PanelResult1.Controls.Add(Me.Label35)
        Me.PanelResult1.Controls.Add(Me.Label9)
        Me.PanelResult1.Controls.Add(Me.Label34)
        Me.PanelResult1.Controls.Add(Me.lblResf12)
        Me.PanelResult1.Controls.Add(Me.lblResf11)
        Me.PanelResult1.Controls.Add(Me.Label31)
        Me.PanelResult1.Controls.Add(Me.Label25)
        Me.PanelResult1.Controls.Add(Me.Label22)
        Me.PanelResult1.Controls.Add(Me.Label21)
        Me.PanelResult1.Controls.Add(Me.Label20)
        Me.PanelResult1.Controls.Add(Me.Label30)
        Me.PanelResult1.Controls.Add(Me.Label29)
        Me.PanelResult1.Controls.Add(Me.Label28)
        Me.PanelResult1.Controls.Add(Me.Label26)
        Me.PanelResult1.Controls.Add(Me.Label24)
        Me.PanelResult1.Controls.Add(Me.Label23)
        Me.PanelResult1.Controls.Add(Me.Label19)
        Me.PanelResult1.Controls.Add(Me.Label18)
        Me.PanelResult1.Controls.Add(Me.Label17)
        Me.PanelResult1.Controls.Add(Me.Label16)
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
        Me.PanelResult1.Controls.Add(Me.lblResf10)
        Me.PanelResult1.Location = New System.Drawing.Point(8, 84)
        Me.PanelResult1.Name = "PanelResult1"
        Me.PanelResult1.Size = New System.Drawing.Size(268, 212)
        Me.PanelResult1.TabIndex = 0
        '
        'lblResf14
        '
        Me.lblResf14.Location = New System.Drawing.Point(144, 188)
        Me.lblResf14.Name = "lblResf14"
        Me.lblResf14.Size = New System.Drawing.Size(40, 16)
        Me.lblResf14.TabIndex = 38
        Me.lblResf14.Text = "14"
        '
        'lblResf13
        '
        Me.lblResf13.Location = New System.Drawing.Point(40, 188)
        Me.lblResf13.Name = "lblResf13"
        Me.lblResf13.Size = New System.Drawing.Size(48, 16)
        Me.lblResf13.TabIndex = 37
        Me.lblResf13.Text = "13"
        Me.lblResf13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Green
        Me.Label35.Location = New System.Drawing.Point(92, 188)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(47, 12)
        Me.Label35.TabIndex = 36
        Me.Label35.Text = "Nd / Na"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(20, 188)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 12)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Na"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Green
        Me.Label34.Location = New System.Drawing.Point(8, 172)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(117, 12)
        Me.Label34.TabIndex = 34
        Me.Label34.Text = "短期軸力に関する検定"
        '
        'lblResf12
        '
        Me.lblResf12.Location = New System.Drawing.Point(220, 152)
        Me.lblResf12.Name = "lblResf12"
        Me.lblResf12.Size = New System.Drawing.Size(40, 16)
        Me.lblResf12.TabIndex = 33
        Me.lblResf12.Text = "12"
        '
        'lblResf11
        '
        Me.lblResf11.Location = New System.Drawing.Point(112, 152)
        Me.lblResf11.Name = "lblResf11"
        Me.lblResf11.Size = New System.Drawing.Size(48, 16)
        Me.lblResf11.TabIndex = 32
        Me.lblResf11.Text = "11"
        Me.lblResf11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Green
        Me.Label31.Location = New System.Drawing.Point(92, 152)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 12)
        Me.Label31.TabIndex = 31
        Me.Label31.Text = "Ma"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Green
        Me.Label25.Location = New System.Drawing.Point(20, 152)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 12)
        Me.Label25.TabIndex = 30
        Me.Label25.Text = "Nd"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Green
        Me.Label22.Location = New System.Drawing.Point(8, 136)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(173, 12)
        Me.Label22.TabIndex = 29
        Me.Label22.Text = "負荷重時の短期曲げに関する検定"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Green
        Me.Label21.Location = New System.Drawing.Point(20, 116)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 12)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "Nd"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Green
        Me.Label20.Location = New System.Drawing.Point(8, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(99, 12)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "短期設計曲げ応力"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Green
        Me.Label30.Location = New System.Drawing.Point(20, 80)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(36, 12)
        Me.Label30.TabIndex = 26
        Me.Label30.Text = "Md 上"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Green
        Me.Label29.Location = New System.Drawing.Point(164, 152)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(49, 12)
        Me.Label29.TabIndex = 25
        Me.Label29.Text = "Md / Ma"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Green
        Me.Label28.Location = New System.Drawing.Point(8, 100)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(173, 12)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "正荷重時の短期曲げに関する検定"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.ForeColor = System.Drawing.Color.Green
        Me.Label26.Location = New System.Drawing.Point(164, 116)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(49, 12)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "Md / Ma"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.ForeColor = System.Drawing.Color.Green
        Me.Label24.Location = New System.Drawing.Point(88, 44)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 12)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Qd"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.ForeColor = System.Drawing.Color.Green
        Me.Label23.Location = New System.Drawing.Point(20, 44)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 12)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "Qa"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(108, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 12)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Md 下"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(160, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 12)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Qd / Qa"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.ForeColor = System.Drawing.Color.Green
        Me.Label17.Location = New System.Drawing.Point(92, 116)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 12)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Ma"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(8, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(137, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "短期せん断力に関する検定"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(8, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "鉄筋比 pw (%)"
        '
        'lblResf9
        '
        Me.lblResf9.BackColor = System.Drawing.Color.White
        Me.lblResf9.Location = New System.Drawing.Point(220, 116)
        Me.lblResf9.Name = "lblResf9"
        Me.lblResf9.Size = New System.Drawing.Size(40, 16)
        Me.lblResf9.TabIndex = 2
        Me.lblResf9.Text = "9"
        '
        'lblResf3
        '
        Me.lblResf3.BackColor = System.Drawing.Color.White
        Me.lblResf3.Location = New System.Drawing.Point(108, 44)
        Me.lblResf3.Name = "lblResf3"
        Me.lblResf3.Size = New System.Drawing.Size(44, 16)
        Me.lblResf3.TabIndex = 11
        Me.lblResf3.Text = "3"
        Me.lblResf3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf4
        '
        Me.lblResf4.BackColor = System.Drawing.Color.White
        Me.lblResf4.Location = New System.Drawing.Point(212, 44)
        Me.lblResf4.Name = "lblResf4"
        Me.lblResf4.Size = New System.Drawing.Size(40, 16)
        Me.lblResf4.TabIndex = 14
        Me.lblResf4.Text = "4"
        '
        'lblResf2
        '
        Me.lblResf2.BackColor = System.Drawing.Color.White
        Me.lblResf2.Location = New System.Drawing.Point(40, 44)
        Me.lblResf2.Name = "lblResf2"
        Me.lblResf2.Size = New System.Drawing.Size(44, 16)
        Me.lblResf2.TabIndex = 9
        Me.lblResf2.Text = "2"
        Me.lblResf2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf1
        '
        Me.lblResf1.BackColor = System.Drawing.Color.White
        Me.lblResf1.Location = New System.Drawing.Point(136, 8)
        Me.lblResf1.Name = "lblResf1"
        Me.lblResf1.Size = New System.Drawing.Size(52, 16)
        Me.lblResf1.TabIndex = 7
        Me.lblResf1.Text = "1"
        '
        'lblResf0
        '
        Me.lblResf0.BackColor = System.Drawing.Color.White
        Me.lblResf0.Location = New System.Drawing.Point(92, 8)
        Me.lblResf0.Name = "lblResf0"
        Me.lblResf0.Size = New System.Drawing.Size(40, 16)
        Me.lblResf0.TabIndex = 1
        Me.lblResf0.Text = "0"
        Me.lblResf0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf5
        '
        Me.lblResf5.BackColor = System.Drawing.Color.White
        Me.lblResf5.Location = New System.Drawing.Point(56, 80)
        Me.lblResf5.Name = "lblResf5"
        Me.lblResf5.Size = New System.Drawing.Size(48, 16)
        Me.lblResf5.TabIndex = 16
        Me.lblResf5.Text = "5"
        Me.lblResf5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf6
        '
        Me.lblResf6.BackColor = System.Drawing.Color.White
        Me.lblResf6.Location = New System.Drawing.Point(144, 80)
        Me.lblResf6.Name = "lblResf6"
        Me.lblResf6.Size = New System.Drawing.Size(48, 16)
        Me.lblResf6.TabIndex = 19
        Me.lblResf6.Text = "6"
        Me.lblResf6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf8
        '
        Me.lblResf8.BackColor = System.Drawing.Color.White
        Me.lblResf8.Location = New System.Drawing.Point(112, 116)
        Me.lblResf8.Name = "lblResf8"
        Me.lblResf8.Size = New System.Drawing.Size(48, 16)
        Me.lblResf8.TabIndex = 23
        Me.lblResf8.Text = "8"
        Me.lblResf8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf7
        '
        Me.lblResf7.BackColor = System.Drawing.Color.White
        Me.lblResf7.Location = New System.Drawing.Point(40, 116)
        Me.lblResf7.Name = "lblResf7"
        Me.lblResf7.Size = New System.Drawing.Size(48, 16)
        Me.lblResf7.TabIndex = 21
        Me.lblResf7.Text = "7"
        Me.lblResf7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblResf10
        '
        Me.lblResf10.BackColor = System.Drawing.Color.White
        Me.lblResf10.Location = New System.Drawing.Point(40, 152)
        Me.lblResf10.Name = "lblResf10"
        Me.lblResf10.Size = New System.Drawing.Size(48, 16)
        Me.lblResf10.TabIndex = 4
        Me.lblResf10.Text = "10"
        Me.lblResf10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnCalc0
        '
        Me.btnCalc0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCalc0.Location = New System.Drawing.Point(20, 304)
        Me.btnCalc0.Name = "btnCalc0"
        Me.btnCalc0.Size = New System.Drawing.Size(84, 24)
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
        Me.lblWarning.Size = New System.Drawing.Size(152, 16)
        Me.lblWarning.TabIndex = 6
        Me.lblWarning.Text = "なし"
        '
        'PanelData1
        '
        Me.PanelData1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelData1.Controls.Add(Me.LabelDatf10)
        Me.PanelData1.Controls.Add(Me.Label3)
        Me.PanelData1.Controls.Add(Me.Label33)
        Me.PanelData1.Controls.Add(Me.LabelMEU)
        Me.PanelData1.Controls.Add(Me.LabelDatf6)
        Me.PanelData1.Controls.Add(Me.Label32)
        Me.PanelData1.Controls.Add(Me.LabelDatf7)
        Me.PanelData1.Controls.Add(Me.LabelNL)
        Me.PanelData1.Controls.Add(Me.Label13)
        Me.PanelData1.Controls.Add(Me.Label11)
        Me.PanelData1.Controls.Add(Me.Label6)
        Me.PanelData1.Controls.Add(Me.Label5)
        Me.PanelData1.Controls.Add(Me.Label27)
        Me.PanelData1.Controls.Add(Me.LabelDatf5)
        Me.PanelData1.Controls.Add(Me.Label10)
        Me.PanelData1.Controls.Add(Me.txtDati)
        Me.PanelData1.Controls.Add(Me.cboBar1)
        Me.PanelData1.Controls.Add(Me.Label15)
        Me.PanelData1.Controls.Add(Me.LabelDatf4)
        Me.PanelData1.Controls.Add(Me.LabelWari)
        Me.PanelData1.Controls.Add(Me.LabelDatf3)
        Me.PanelData1.Controls.Add(Me.Label14)
        Me.PanelData1.Controls.Add(Me.LabelSh)
        Me.PanelData1.Controls.Add(Me.LabelDatf2)
        Me.PanelData1.Controls.Add(Me.LabelDatf1)
        Me.PanelData1.Controls.Add(Me.Label4)
        Me.PanelData1.Controls.Add(Me.Label8)
        Me.PanelData1.Controls.Add(Me.LabelL)
        Me.PanelData1.Controls.Add(Me.Label12)
        Me.PanelData1.Controls.Add(Me.LabelDatf0)
        Me.PanelData1.Controls.Add(Me.LabelDatf9)
        Me.PanelData1.Controls.Add(Me.LabelKabe)
        Me.PanelData1.Controls.Add(Me.LabelT)
        Me.PanelData1.Controls.Add(Me.LabelQE)
        Me.PanelData1.Controls.Add(Me.LabelBar)
        Me.PanelData1.Controls.Add(Me.LabelDatf8)
        Me.PanelData1.Location = New System.Drawing.Point(284, 84)
        Me.PanelData1.Name = "PanelData1"
        Me.PanelData1.Size = New System.Drawing.Size(292, 212)
        Me.PanelData1.TabIndex = 3
        '
        'LabelDatf10
        '
        Me.LabelDatf10.Location = New System.Drawing.Point(224, 88)
        Me.LabelDatf10.Name = "LabelDatf10"
        Me.LabelDatf10.Size = New System.Drawing.Size(60, 16)
        Me.LabelDatf10.TabIndex = 58
        Me.LabelDatf10.Text = "Datf10"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(210, 12)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "（参考） 告示による曲げ補強筋の最小量 ："
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(168, 152)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 12)
        Me.Label33.TabIndex = 56
        Me.Label33.Text = "ME 下"
        '
        'LabelMEU
        '
        Me.LabelMEU.AutoSize = True
        Me.LabelMEU.Location = New System.Drawing.Point(168, 136)
        Me.LabelMEU.Name = "LabelMEU"
        Me.LabelMEU.Size = New System.Drawing.Size(37, 12)
        Me.LabelMEU.TabIndex = 55
        Me.LabelMEU.Text = "ME 上"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(80, 136)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(20, 12)
        Me.Label32.TabIndex = 54
        Me.Label32.Text = "NE"
        '
        'LabelNL
        '
        Me.LabelNL.AutoSize = True
        Me.LabelNL.Location = New System.Drawing.Point(80, 116)
        Me.LabelNL.Name = "LabelNL"
        Me.LabelNL.Size = New System.Drawing.Size(19, 12)
        Me.LabelNL.TabIndex = 53
        Me.LabelNL.Text = "NL"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 116)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "長期応力"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(68, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "横筋"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(68, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "縦筋"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(252, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 12)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "kN.m"
        '
        'txtDati
        '
        Me.txtDati.Location = New System.Drawing.Point(136, 60)
        Me.txtDati.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtDati.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDati.Name = "txtDati"
        Me.txtDati.Size = New System.Drawing.Size(44, 19)
        Me.txtDati.TabIndex = 49
        Me.txtDati.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cboBar1
        '
        Me.cboBar1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBar1.Location = New System.Drawing.Point(196, 60)
        Me.cboBar1.Name = "cboBar1"
        Me.cboBar1.Size = New System.Drawing.Size(60, 20)
        Me.cboBar1.TabIndex = 47
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(184, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(11, 12)
        Me.Label15.TabIndex = 38
        Me.Label15.Text = "-"
        '
        'LabelWari
        '
        Me.LabelWari.AutoSize = True
        Me.LabelWari.Location = New System.Drawing.Point(8, 172)
        Me.LabelWari.Name = "LabelWari"
        Me.LabelWari.Size = New System.Drawing.Size(232, 12)
        Me.LabelWari.TabIndex = 44
        Me.LabelWari.Text = "建物の偏心を考慮した地震時応力の補正係数"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(68, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 12)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "曲げ補強筋"
        '
        'LabelSh
        '
        Me.LabelSh.AutoSize = True
        Me.LabelSh.Location = New System.Drawing.Point(8, 136)
        Me.LabelSh.Name = "LabelSh"
        Me.LabelSh.Size = New System.Drawing.Size(65, 12)
        Me.LabelSh.TabIndex = 40
        Me.LabelSh.Text = "地震時応力"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(288, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 12)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "基本データ"
        '
        'LabelCurData
        '
        Me.LabelCurData.Location = New System.Drawing.Point(532, 40)
        Me.LabelCurData.Name = "LabelCurData"
        Me.LabelCurData.Size = New System.Drawing.Size(60, 12)
        Me.LabelCurData.TabIndex = 13
        Me.LabelCurData.Text = "-"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(596, 337)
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
        Me.Text = "耐力壁の設計"
        Me.PanelTool1.ResumeLayout(False)
        Me.PanelTool1.PerformLayout()
        Me.PanelTool2.ResumeLayout(False)
        Me.PanelTool2.PerformLayout()
        Me.PanelResult1.ResumeLayout(False)
        Me.PanelResult1.PerformLayout()
        Me.PanelData1.ResumeLayout(False)
        Me.PanelData1.PerformLayout()
        CType(Me.txtDati, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
