Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageProgram As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkAutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents LinkUpdateInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents LinkBldEditW As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkChartCnv As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkBldXml As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkBldEdit As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPageEx As System.Windows.Forms.TabPage
    Friend WithEvents LinkRefreshEx As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkViewOpt As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkUpperFolder As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkNewFolder As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelExDir As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListViewEx As System.Windows.Forms.ListView
    Friend WithEvents LinkRun As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkMakeDir As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkMove As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkCopy As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkRename As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkTutrial1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPageInfo As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelVerBEW As System.Windows.Forms.Label
    Friend WithEvents LabelVerBE As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkHistory1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkInfo1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkManual1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkManual2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkHistory2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkTutrial2 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtUserPath As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkUserPath As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkCompress As System.Windows.Forms.LinkLabel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents LinkClose As System.Windows.Forms.LinkLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Img16 As System.Windows.Forms.ImageList
    Friend WithEvents LinkUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
        Me.Img16 = New System.Windows.Forms.ImageList(Me.components)
        Me.LinkUpdate = New System.Windows.Forms.LinkLabel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.LinkClose = New System.Windows.Forms.LinkLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageProgram = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.ChkAutoUpdate = New System.Windows.Forms.CheckBox
        Me.LinkUpdateInfo = New System.Windows.Forms.LinkLabel
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.LinkBldEditW = New System.Windows.Forms.LinkLabel
        Me.LinkChartCnv = New System.Windows.Forms.LinkLabel
        Me.LinkBldXml = New System.Windows.Forms.LinkLabel
        Me.LinkBldEdit = New System.Windows.Forms.LinkLabel
        Me.TabPageEx = New System.Windows.Forms.TabPage
        Me.LinkCompress = New System.Windows.Forms.LinkLabel
        Me.LinkRefreshEx = New System.Windows.Forms.LinkLabel
        Me.LinkViewOpt = New System.Windows.Forms.LinkLabel
        Me.LinkUpperFolder = New System.Windows.Forms.LinkLabel
        Me.LinkNewFolder = New System.Windows.Forms.LinkLabel
        Me.LabelExDir = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ListViewEx = New System.Windows.Forms.ListView
        Me.LinkRun = New System.Windows.Forms.LinkLabel
        Me.LinkMakeDir = New System.Windows.Forms.LinkLabel
        Me.LinkDelete = New System.Windows.Forms.LinkLabel
        Me.LinkMove = New System.Windows.Forms.LinkLabel
        Me.LinkCopy = New System.Windows.Forms.LinkLabel
        Me.LinkRename = New System.Windows.Forms.LinkLabel
        Me.TabPageInfo = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LinkUserPath = New System.Windows.Forms.LinkLabel
        Me.txtUserPath = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.LabelVerBEW = New System.Windows.Forms.Label
        Me.LabelVerBE = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LinkTutrial2 = New System.Windows.Forms.LinkLabel
        Me.LinkTutrial1 = New System.Windows.Forms.LinkLabel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.LinkHistory2 = New System.Windows.Forms.LinkLabel
        Me.LinkHistory1 = New System.Windows.Forms.LinkLabel
        Me.LinkInfo1 = New System.Windows.Forms.LinkLabel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.LinkManual2 = New System.Windows.Forms.LinkLabel
        Me.LinkManual1 = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkHelp = New System.Windows.Forms.LinkLabel
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPageProgram.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPageEx.SuspendLayout()
        Me.TabPageInfo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImgTool
        '
        Me.ImgTool.ImageStream = CType(resources.GetObject("ImgTool.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgTool.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImgTool.Images.SetKeyName(0, "BE52.bmp")
        Me.ImgTool.Images.SetKeyName(1, "BldXml1.bmp")
        Me.ImgTool.Images.SetKeyName(2, "ChartCnv1.bmp")
        Me.ImgTool.Images.SetKeyName(3, "NewFolder2.bmp")
        Me.ImgTool.Images.SetKeyName(4, "Open1.bmp")
        Me.ImgTool.Images.SetKeyName(5, "ViewUpdate1.bmp")
        Me.ImgTool.Images.SetKeyName(6, "FolderUpper1.bmp")
        Me.ImgTool.Images.SetKeyName(7, "ViewOpt1.bmp")
        Me.ImgTool.Images.SetKeyName(8, "Copyright1.bmp")
        Me.ImgTool.Images.SetKeyName(9, "Text1.bmp")
        Me.ImgTool.Images.SetKeyName(10, "Htm1.bmp")
        Me.ImgTool.Images.SetKeyName(11, "Update3.bmp")
        Me.ImgTool.Images.SetKeyName(12, "help1.bmp")
        Me.ImgTool.Images.SetKeyName(13, "Update2.bmp")
        Me.ImgTool.Images.SetKeyName(14, "Gaiyo1.bmp")
        Me.ImgTool.Images.SetKeyName(15, "E2C.bmp")
        Me.ImgTool.Images.SetKeyName(16, "BEW.bmp")
        '
        'Img16
        '
        Me.Img16.ImageStream = CType(resources.GetObject("Img16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Img16.TransparentColor = System.Drawing.Color.Fuchsia
        Me.Img16.Images.SetKeyName(0, "BE5Data3.bmp")
        Me.Img16.Images.SetKeyName(1, "Text1.bmp")
        Me.Img16.Images.SetKeyName(2, "BEWData.bmp")
        Me.Img16.Images.SetKeyName(3, "Folder1.bmp")
        Me.Img16.Images.SetKeyName(4, "Folder_Zip.bmp")
        '
        'LinkUpdate
        '
        Me.LinkUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkUpdate.ImageIndex = 13
        Me.LinkUpdate.ImageList = Me.ImgTool
        Me.LinkUpdate.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUpdate.Location = New System.Drawing.Point(24, 388)
        Me.LinkUpdate.Name = "LinkUpdate"
        Me.LinkUpdate.Size = New System.Drawing.Size(104, 24)
        Me.LinkUpdate.TabIndex = 1
        Me.LinkUpdate.TabStop = True
        Me.LinkUpdate.Text = "プログラムの更新"
        Me.LinkUpdate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'LinkClose
        '
        Me.LinkClose.AutoSize = True
        Me.LinkClose.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkClose.Location = New System.Drawing.Point(544, 396)
        Me.LinkClose.Name = "LinkClose"
        Me.LinkClose.Size = New System.Drawing.Size(35, 12)
        Me.LinkClose.TabIndex = 3
        Me.LinkClose.TabStop = True
        Me.LinkClose.Text = "閉じる"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageProgram)
        Me.TabControl1.Controls.Add(Me.TabPageEx)
        Me.TabControl1.Controls.Add(Me.TabPageInfo)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(584, 372)
        Me.TabControl1.TabIndex = 0
        '
        'TabPageProgram
        '
        Me.TabPageProgram.BackColor = System.Drawing.Color.Transparent
        Me.TabPageProgram.Controls.Add(Me.GroupBox9)
        Me.TabPageProgram.Controls.Add(Me.LinkBldEditW)
        Me.TabPageProgram.Controls.Add(Me.LinkChartCnv)
        Me.TabPageProgram.Controls.Add(Me.LinkBldXml)
        Me.TabPageProgram.Controls.Add(Me.LinkBldEdit)
        Me.TabPageProgram.Location = New System.Drawing.Point(4, 21)
        Me.TabPageProgram.Name = "TabPageProgram"
        Me.TabPageProgram.Size = New System.Drawing.Size(576, 347)
        Me.TabPageProgram.TabIndex = 0
        Me.TabPageProgram.Text = "プログラムの起動"
        Me.TabPageProgram.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ChkAutoUpdate)
        Me.GroupBox9.Controls.Add(Me.LinkUpdateInfo)
        Me.GroupBox9.Controls.Add(Me.WebBrowser1)
        Me.GroupBox9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(560, 204)
        Me.GroupBox9.TabIndex = 14
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "最新情報"
        '
        'ChkAutoUpdate
        '
        Me.ChkAutoUpdate.AutoSize = True
        Me.ChkAutoUpdate.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ChkAutoUpdate.Location = New System.Drawing.Point(288, 180)
        Me.ChkAutoUpdate.Name = "ChkAutoUpdate"
        Me.ChkAutoUpdate.Size = New System.Drawing.Size(259, 16)
        Me.ChkAutoUpdate.TabIndex = 2
        Me.ChkAutoUpdate.Text = "プログラム起動時に最新情報を自動的に取得する"
        Me.ChkAutoUpdate.UseVisualStyleBackColor = True
        '
        'LinkUpdateInfo
        '
        Me.LinkUpdateInfo.AutoSize = True
        Me.LinkUpdateInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkUpdateInfo.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUpdateInfo.Location = New System.Drawing.Point(20, 180)
        Me.LinkUpdateInfo.Name = "LinkUpdateInfo"
        Me.LinkUpdateInfo.Size = New System.Drawing.Size(105, 12)
        Me.LinkUpdateInfo.TabIndex = 1
        Me.LinkUpdateInfo.TabStop = True
        Me.LinkUpdateInfo.Text = "最新情報を更新する"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(12, 20)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(536, 148)
        Me.WebBrowser1.TabIndex = 0
        '
        'LinkBldEditW
        '
        Me.LinkBldEditW.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkBldEditW.ImageIndex = 16
        Me.LinkBldEditW.ImageList = Me.ImgTool
        Me.LinkBldEditW.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBldEditW.Location = New System.Drawing.Point(12, 32)
        Me.LinkBldEditW.Name = "LinkBldEditW"
        Me.LinkBldEditW.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.LinkBldEditW.Size = New System.Drawing.Size(296, 36)
        Me.LinkBldEditW.TabIndex = 0
        Me.LinkBldEditW.TabStop = True
        Me.LinkBldEditW.Text = "Building Editor/W Ver.1.1 （壁式構造版）を起動する"
        Me.LinkBldEditW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkChartCnv
        '
        Me.LinkChartCnv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkChartCnv.ImageIndex = 2
        Me.LinkChartCnv.ImageList = Me.ImgTool
        Me.LinkChartCnv.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkChartCnv.Location = New System.Drawing.Point(12, 96)
        Me.LinkChartCnv.Name = "LinkChartCnv"
        Me.LinkChartCnv.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.LinkChartCnv.Size = New System.Drawing.Size(300, 36)
        Me.LinkChartCnv.TabIndex = 2
        Me.LinkChartCnv.TabStop = True
        Me.LinkChartCnv.Text = "Building Editor のデータを「チャート」のデータに変換する"
        Me.LinkChartCnv.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkBldXml
        '
        Me.LinkBldXml.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkBldXml.ImageIndex = 1
        Me.LinkBldXml.ImageList = Me.ImgTool
        Me.LinkBldXml.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBldXml.Location = New System.Drawing.Point(12, 64)
        Me.LinkBldXml.Name = "LinkBldXml"
        Me.LinkBldXml.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.LinkBldXml.Size = New System.Drawing.Size(276, 36)
        Me.LinkBldXml.TabIndex = 1
        Me.LinkBldXml.TabStop = True
        Me.LinkBldXml.Text = "Building Editor のデータを XML 文書に変換する"
        Me.LinkBldXml.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkBldEdit
        '
        Me.LinkBldEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkBldEdit.ImageIndex = 0
        Me.LinkBldEdit.ImageList = Me.ImgTool
        Me.LinkBldEdit.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkBldEdit.Location = New System.Drawing.Point(12, 8)
        Me.LinkBldEdit.Name = "LinkBldEdit"
        Me.LinkBldEdit.Padding = New System.Windows.Forms.Padding(24, 0, 0, 0)
        Me.LinkBldEdit.Size = New System.Drawing.Size(232, 28)
        Me.LinkBldEdit.TabIndex = 0
        Me.LinkBldEdit.TabStop = True
        Me.LinkBldEdit.Text = "Building Editor Ver.5.2 を起動する"
        Me.LinkBldEdit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'TabPageEx
        '
        Me.TabPageEx.Controls.Add(Me.LinkCompress)
        Me.TabPageEx.Controls.Add(Me.LinkRefreshEx)
        Me.TabPageEx.Controls.Add(Me.LinkViewOpt)
        Me.TabPageEx.Controls.Add(Me.LinkUpperFolder)
        Me.TabPageEx.Controls.Add(Me.LinkNewFolder)
        Me.TabPageEx.Controls.Add(Me.LabelExDir)
        Me.TabPageEx.Controls.Add(Me.Label7)
        Me.TabPageEx.Controls.Add(Me.ListViewEx)
        Me.TabPageEx.Controls.Add(Me.LinkRun)
        Me.TabPageEx.Controls.Add(Me.LinkMakeDir)
        Me.TabPageEx.Controls.Add(Me.LinkDelete)
        Me.TabPageEx.Controls.Add(Me.LinkMove)
        Me.TabPageEx.Controls.Add(Me.LinkCopy)
        Me.TabPageEx.Controls.Add(Me.LinkRename)
        Me.TabPageEx.Location = New System.Drawing.Point(4, 21)
        Me.TabPageEx.Name = "TabPageEx"
        Me.TabPageEx.Size = New System.Drawing.Size(576, 347)
        Me.TabPageEx.TabIndex = 5
        Me.TabPageEx.Text = "データの一覧"
        Me.TabPageEx.UseVisualStyleBackColor = True
        '
        'LinkCompress
        '
        Me.LinkCompress.AutoSize = True
        Me.LinkCompress.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkCompress.Location = New System.Drawing.Point(464, 164)
        Me.LinkCompress.Name = "LinkCompress"
        Me.LinkCompress.Size = New System.Drawing.Size(96, 12)
        Me.LinkCompress.TabIndex = 19
        Me.LinkCompress.TabStop = True
        Me.LinkCompress.Text = "書庫ファイルに格納"
        '
        'LinkRefreshEx
        '
        Me.LinkRefreshEx.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkRefreshEx.ImageIndex = 5
        Me.LinkRefreshEx.ImageList = Me.ImgTool
        Me.LinkRefreshEx.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkRefreshEx.Location = New System.Drawing.Point(232, 312)
        Me.LinkRefreshEx.Name = "LinkRefreshEx"
        Me.LinkRefreshEx.Size = New System.Drawing.Size(88, 24)
        Me.LinkRefreshEx.TabIndex = 4
        Me.LinkRefreshEx.TabStop = True
        Me.LinkRefreshEx.Text = "リストの更新"
        Me.LinkRefreshEx.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkViewOpt
        '
        Me.LinkViewOpt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkViewOpt.ImageIndex = 7
        Me.LinkViewOpt.ImageList = Me.ImgTool
        Me.LinkViewOpt.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkViewOpt.Location = New System.Drawing.Point(328, 312)
        Me.LinkViewOpt.Name = "LinkViewOpt"
        Me.LinkViewOpt.Size = New System.Drawing.Size(76, 24)
        Me.LinkViewOpt.TabIndex = 5
        Me.LinkViewOpt.TabStop = True
        Me.LinkViewOpt.Text = "表示設定"
        Me.LinkViewOpt.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkUpperFolder
        '
        Me.LinkUpperFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkUpperFolder.ImageIndex = 6
        Me.LinkUpperFolder.ImageList = Me.ImgTool
        Me.LinkUpperFolder.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUpperFolder.Location = New System.Drawing.Point(120, 312)
        Me.LinkUpperFolder.Name = "LinkUpperFolder"
        Me.LinkUpperFolder.Size = New System.Drawing.Size(108, 24)
        Me.LinkUpperFolder.TabIndex = 3
        Me.LinkUpperFolder.TabStop = True
        Me.LinkUpperFolder.Text = "一つ上のフォルダ"
        Me.LinkUpperFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkNewFolder
        '
        Me.LinkNewFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkNewFolder.ImageIndex = 3
        Me.LinkNewFolder.ImageList = Me.ImgTool
        Me.LinkNewFolder.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkNewFolder.Location = New System.Drawing.Point(16, 312)
        Me.LinkNewFolder.Name = "LinkNewFolder"
        Me.LinkNewFolder.Size = New System.Drawing.Size(100, 24)
        Me.LinkNewFolder.TabIndex = 2
        Me.LinkNewFolder.TabStop = True
        Me.LinkNewFolder.Text = "フォルダの変更"
        Me.LinkNewFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LabelExDir
        '
        Me.LabelExDir.AutoEllipsis = True
        Me.LabelExDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelExDir.Location = New System.Drawing.Point(104, 8)
        Me.LabelExDir.Name = "LabelExDir"
        Me.LabelExDir.Size = New System.Drawing.Size(324, 16)
        Me.LabelExDir.TabIndex = 1
        Me.LabelExDir.Text = "選択されていません"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "現在のフォルダ ："
        '
        'ListViewEx
        '
        Me.ListViewEx.FullRowSelect = True
        Me.ListViewEx.HideSelection = False
        Me.ListViewEx.Location = New System.Drawing.Point(8, 28)
        Me.ListViewEx.Name = "ListViewEx"
        Me.ListViewEx.Size = New System.Drawing.Size(440, 280)
        Me.ListViewEx.SmallImageList = Me.Img16
        Me.ListViewEx.TabIndex = 7
        Me.ListViewEx.UseCompatibleStateImageBehavior = False
        Me.ListViewEx.View = System.Windows.Forms.View.Details
        '
        'LinkRun
        '
        Me.LinkRun.AutoSize = True
        Me.LinkRun.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkRun.Location = New System.Drawing.Point(464, 44)
        Me.LinkRun.Name = "LinkRun"
        Me.LinkRun.Size = New System.Drawing.Size(48, 12)
        Me.LinkRun.TabIndex = 9
        Me.LinkRun.TabStop = True
        Me.LinkRun.Text = "実行する"
        '
        'LinkMakeDir
        '
        Me.LinkMakeDir.AutoSize = True
        Me.LinkMakeDir.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkMakeDir.Location = New System.Drawing.Point(464, 144)
        Me.LinkMakeDir.Name = "LinkMakeDir"
        Me.LinkMakeDir.Size = New System.Drawing.Size(92, 12)
        Me.LinkMakeDir.TabIndex = 18
        Me.LinkMakeDir.TabStop = True
        Me.LinkMakeDir.Text = "フォルダを作成する"
        '
        'LinkDelete
        '
        Me.LinkDelete.AutoSize = True
        Me.LinkDelete.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkDelete.Location = New System.Drawing.Point(464, 104)
        Me.LinkDelete.Name = "LinkDelete"
        Me.LinkDelete.Size = New System.Drawing.Size(48, 12)
        Me.LinkDelete.TabIndex = 16
        Me.LinkDelete.TabStop = True
        Me.LinkDelete.Text = "削除する"
        '
        'LinkMove
        '
        Me.LinkMove.AutoSize = True
        Me.LinkMove.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkMove.Location = New System.Drawing.Point(464, 84)
        Me.LinkMove.Name = "LinkMove"
        Me.LinkMove.Size = New System.Drawing.Size(48, 12)
        Me.LinkMove.TabIndex = 15
        Me.LinkMove.TabStop = True
        Me.LinkMove.Text = "移動する"
        '
        'LinkCopy
        '
        Me.LinkCopy.AutoSize = True
        Me.LinkCopy.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkCopy.Location = New System.Drawing.Point(464, 64)
        Me.LinkCopy.Name = "LinkCopy"
        Me.LinkCopy.Size = New System.Drawing.Size(51, 12)
        Me.LinkCopy.TabIndex = 14
        Me.LinkCopy.TabStop = True
        Me.LinkCopy.Text = "コピーする"
        '
        'LinkRename
        '
        Me.LinkRename.AutoSize = True
        Me.LinkRename.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkRename.Location = New System.Drawing.Point(464, 124)
        Me.LinkRename.Name = "LinkRename"
        Me.LinkRename.Size = New System.Drawing.Size(81, 12)
        Me.LinkRename.TabIndex = 17
        Me.LinkRename.TabStop = True
        Me.LinkRename.Text = "名前を変更する"
        '
        'TabPageInfo
        '
        Me.TabPageInfo.Controls.Add(Me.GroupBox1)
        Me.TabPageInfo.Controls.Add(Me.GroupBox10)
        Me.TabPageInfo.Controls.Add(Me.GroupBox2)
        Me.TabPageInfo.Controls.Add(Me.GroupBox5)
        Me.TabPageInfo.Controls.Add(Me.GroupBox4)
        Me.TabPageInfo.Controls.Add(Me.Label4)
        Me.TabPageInfo.Controls.Add(Me.Label1)
        Me.TabPageInfo.Location = New System.Drawing.Point(4, 21)
        Me.TabPageInfo.Name = "TabPageInfo"
        Me.TabPageInfo.Size = New System.Drawing.Size(576, 347)
        Me.TabPageInfo.TabIndex = 4
        Me.TabPageInfo.Text = "各種情報・設定"
        Me.TabPageInfo.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LinkUserPath)
        Me.GroupBox1.Controls.Add(Me.txtUserPath)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(280, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(284, 108)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ユーザー定義ファイルの格納先"
        '
        'LinkUserPath
        '
        Me.LinkUserPath.AutoSize = True
        Me.LinkUserPath.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUserPath.Location = New System.Drawing.Point(12, 84)
        Me.LinkUserPath.Name = "LinkUserPath"
        Me.LinkUserPath.Size = New System.Drawing.Size(93, 12)
        Me.LinkUserPath.TabIndex = 3
        Me.LinkUserPath.TabStop = True
        Me.LinkUserPath.Text = "格納先を変更する"
        '
        'txtUserPath
        '
        Me.txtUserPath.Location = New System.Drawing.Point(12, 56)
        Me.txtUserPath.Name = "txtUserPath"
        Me.txtUserPath.ReadOnly = True
        Me.txtUserPath.Size = New System.Drawing.Size(260, 19)
        Me.txtUserPath.TabIndex = 2
        Me.txtUserPath.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(234, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "を格納するファイルの保存先（下記）を変更します"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(265, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "各種のユーザー定義情報（荷重名称・形鋼サイズなど）"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.LabelVerBEW)
        Me.GroupBox10.Controls.Add(Me.LabelVerBE)
        Me.GroupBox10.Controls.Add(Me.Label6)
        Me.GroupBox10.Controls.Add(Me.Label3)
        Me.GroupBox10.Location = New System.Drawing.Point(12, 264)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(256, 64)
        Me.GroupBox10.TabIndex = 3
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "プログラムのバージョン"
        '
        'LabelVerBEW
        '
        Me.LabelVerBEW.AutoSize = True
        Me.LabelVerBEW.ForeColor = System.Drawing.Color.Green
        Me.LabelVerBEW.Location = New System.Drawing.Point(124, 40)
        Me.LabelVerBEW.Name = "LabelVerBEW"
        Me.LabelVerBEW.Size = New System.Drawing.Size(11, 12)
        Me.LabelVerBEW.TabIndex = 5
        Me.LabelVerBEW.Text = "-"
        '
        'LabelVerBE
        '
        Me.LabelVerBE.AutoSize = True
        Me.LabelVerBE.ForeColor = System.Drawing.Color.Green
        Me.LabelVerBE.Location = New System.Drawing.Point(124, 20)
        Me.LabelVerBE.Name = "LabelVerBE"
        Me.LabelVerBE.Size = New System.Drawing.Size(11, 12)
        Me.LabelVerBE.TabIndex = 3
        Me.LabelVerBE.Text = "-"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Building Editor/W"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Building Editor"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LinkTutrial2)
        Me.GroupBox2.Controls.Add(Me.LinkTutrial1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 68)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "操作演習のための例題 （PDF）"
        '
        'LinkTutrial2
        '
        Me.LinkTutrial2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkTutrial2.ImageIndex = 9
        Me.LinkTutrial2.ImageList = Me.ImgTool
        Me.LinkTutrial2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkTutrial2.Location = New System.Drawing.Point(12, 40)
        Me.LinkTutrial2.Name = "LinkTutrial2"
        Me.LinkTutrial2.Size = New System.Drawing.Size(180, 24)
        Me.LinkTutrial2.TabIndex = 1
        Me.LinkTutrial2.TabStop = True
        Me.LinkTutrial2.Text = "BuildingEditor/W の例題を見る"
        Me.LinkTutrial2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkTutrial1
        '
        Me.LinkTutrial1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkTutrial1.ImageIndex = 9
        Me.LinkTutrial1.ImageList = Me.ImgTool
        Me.LinkTutrial1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkTutrial1.Location = New System.Drawing.Point(12, 16)
        Me.LinkTutrial1.Name = "LinkTutrial1"
        Me.LinkTutrial1.Size = New System.Drawing.Size(204, 24)
        Me.LinkTutrial1.TabIndex = 0
        Me.LinkTutrial1.TabStop = True
        Me.LinkTutrial1.Text = "BuildingEditor Ver.5.2 の例題を見る"
        Me.LinkTutrial1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LinkHistory2)
        Me.GroupBox5.Controls.Add(Me.LinkHistory1)
        Me.GroupBox5.Controls.Add(Me.LinkInfo1)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 164)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(256, 92)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "プログラムの補足説明と更新履歴"
        '
        'LinkHistory2
        '
        Me.LinkHistory2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkHistory2.ImageIndex = 10
        Me.LinkHistory2.ImageList = Me.ImgTool
        Me.LinkHistory2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHistory2.Location = New System.Drawing.Point(12, 64)
        Me.LinkHistory2.Name = "LinkHistory2"
        Me.LinkHistory2.Size = New System.Drawing.Size(208, 24)
        Me.LinkHistory2.TabIndex = 17
        Me.LinkHistory2.TabStop = True
        Me.LinkHistory2.Text = "Building Editor/W の更新履歴を見る"
        Me.LinkHistory2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkHistory1
        '
        Me.LinkHistory1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkHistory1.ImageIndex = 10
        Me.LinkHistory1.ImageList = Me.ImgTool
        Me.LinkHistory1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHistory1.Location = New System.Drawing.Point(12, 40)
        Me.LinkHistory1.Name = "LinkHistory1"
        Me.LinkHistory1.Size = New System.Drawing.Size(228, 24)
        Me.LinkHistory1.TabIndex = 13
        Me.LinkHistory1.TabStop = True
        Me.LinkHistory1.Text = "BuildingEditor Ver.5.2 の更新履歴を見る"
        Me.LinkHistory1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkInfo1
        '
        Me.LinkInfo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkInfo1.ImageIndex = 10
        Me.LinkInfo1.ImageList = Me.ImgTool
        Me.LinkInfo1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkInfo1.Location = New System.Drawing.Point(12, 16)
        Me.LinkInfo1.Name = "LinkInfo1"
        Me.LinkInfo1.Size = New System.Drawing.Size(104, 24)
        Me.LinkInfo1.TabIndex = 12
        Me.LinkInfo1.TabStop = True
        Me.LinkInfo1.Text = "補足説明を見る"
        Me.LinkInfo1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LinkManual2)
        Me.GroupBox4.Controls.Add(Me.LinkManual1)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 88)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(256, 68)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ユーザーズマニュアル （PDF）"
        '
        'LinkManual2
        '
        Me.LinkManual2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkManual2.ImageIndex = 11
        Me.LinkManual2.ImageList = Me.ImgTool
        Me.LinkManual2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkManual2.Location = New System.Drawing.Point(12, 40)
        Me.LinkManual2.Name = "LinkManual2"
        Me.LinkManual2.Size = New System.Drawing.Size(202, 24)
        Me.LinkManual2.TabIndex = 19
        Me.LinkManual2.TabStop = True
        Me.LinkManual2.Text = "BuildingEditor/W のマニュアルを見る"
        Me.LinkManual2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkManual1
        '
        Me.LinkManual1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkManual1.ImageIndex = 11
        Me.LinkManual1.ImageList = Me.ImgTool
        Me.LinkManual1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkManual1.Location = New System.Drawing.Point(12, 16)
        Me.LinkManual1.Name = "LinkManual1"
        Me.LinkManual1.Size = New System.Drawing.Size(228, 24)
        Me.LinkManual1.TabIndex = 18
        Me.LinkManual1.TabStop = True
        Me.LinkManual1.Text = "BuildingEditor Ver.5.2 のマニュアルを見る "
        Me.LinkManual1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(440, 316)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "2012 [株] エグザンプルソフト"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.ImageIndex = 8
        Me.Label1.ImageList = Me.ImgTool
        Me.Label1.Location = New System.Drawing.Point(372, 312)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Copyright"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkHelp
        '
        Me.LinkHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkHelp.ImageIndex = 12
        Me.LinkHelp.ImageList = Me.ImgTool
        Me.LinkHelp.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkHelp.Location = New System.Drawing.Point(136, 388)
        Me.LinkHelp.Name = "LinkHelp"
        Me.LinkHelp.Size = New System.Drawing.Size(56, 24)
        Me.LinkHelp.TabIndex = 2
        Me.LinkHelp.TabStop = True
        Me.LinkHelp.Text = "ヘルプ"
        Me.LinkHelp.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.OverwritePrompt = False
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(603, 420)
        Me.Controls.Add(Me.LinkHelp)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.LinkUpdate)
        Me.Controls.Add(Me.LinkClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Building Editor Professional"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageProgram.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPageEx.ResumeLayout(False)
        Me.TabPageEx.PerformLayout()
        Me.TabPageInfo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
