Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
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
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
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
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lblResf18 As System.Windows.Forms.Label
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
    Friend WithEvents lblDatfML As System.Windows.Forms.Label
    Friend WithEvents lblDatfQL As System.Windows.Forms.Label
    Friend WithEvents lblDatPos As System.Windows.Forms.Label
    Friend WithEvents LabelCurData As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PanelResult1 As System.Windows.Forms.Panel
    Friend WithEvents LabelFb As System.Windows.Forms.Label
    Friend WithEvents lblPos1 As System.Windows.Forms.Label
    Friend WithEvents lblPos0 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnSection As System.Windows.Forms.Button
    Friend WithEvents LabelShape1 As System.Windows.Forms.Label
    Friend WithEvents LabelL As System.Windows.Forms.Label
    Friend WithEvents LabelDatf23 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf22 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf21 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf17 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf19 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf20 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf18 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf14 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf15 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf16 As System.Windows.Forms.Label
    Friend WithEvents LabelX1 As System.Windows.Forms.Label
    Friend WithEvents lblDatfQX1 As System.Windows.Forms.Label
    Friend WithEvents lblDatfMX1 As System.Windows.Forms.Label
    Friend WithEvents LabelX2 As System.Windows.Forms.Label
    Friend WithEvents lblDatfQX2 As System.Windows.Forms.Label
    Friend WithEvents lblDatfMX2 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf27 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf29 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf30 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf28 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf24 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf25 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf26 As System.Windows.Forms.Label
    Friend WithEvents LabelY1 As System.Windows.Forms.Label
    Friend WithEvents lblDatfQY1 As System.Windows.Forms.Label
    Friend WithEvents lblDatfMY1 As System.Windows.Forms.Label
    Friend WithEvents LabelY2 As System.Windows.Forms.Label
    Friend WithEvents lblDatfQY2 As System.Windows.Forms.Label
    Friend WithEvents lblDatfMY2 As System.Windows.Forms.Label
    Friend WithEvents LabelMX2 As System.Windows.Forms.Label
    Friend WithEvents LabelMX1 As System.Windows.Forms.Label
    Friend WithEvents LabelKenteiM As System.Windows.Forms.Label
    Friend WithEvents LabelMY2 As System.Windows.Forms.Label
    Friend WithEvents LabelMY1 As System.Windows.Forms.Label
    Friend WithEvents LabelQY2 As System.Windows.Forms.Label
    Friend WithEvents lblResf36 As System.Windows.Forms.Label
    Friend WithEvents lblResf32 As System.Windows.Forms.Label
    Friend WithEvents lblResf29 As System.Windows.Forms.Label
    Friend WithEvents lblResf23 As System.Windows.Forms.Label
    Friend WithEvents LabelQY1 As System.Windows.Forms.Label
    Friend WithEvents LabelQX2 As System.Windows.Forms.Label
    Friend WithEvents LabelQX1 As System.Windows.Forms.Label
    Friend WithEvents lblResf24 As System.Windows.Forms.Label
    Friend WithEvents lblResf22 As System.Windows.Forms.Label
    Friend WithEvents lblResf21 As System.Windows.Forms.Label
    Friend WithEvents lblResf20 As System.Windows.Forms.Label
    Friend WithEvents lblResf25 As System.Windows.Forms.Label
    Friend WithEvents lblResf26 As System.Windows.Forms.Label
    Friend WithEvents lblResf28 As System.Windows.Forms.Label
    Friend WithEvents lblResf27 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf33 As System.Windows.Forms.Label
    Friend WithEvents lblResf34 As System.Windows.Forms.Label
    Friend WithEvents lblResf35 As System.Windows.Forms.Label
    Friend WithEvents LabelZakutsu1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblDatfNX2 As System.Windows.Forms.Label
    Friend WithEvents lblDatfNX1 As System.Windows.Forms.Label
    Friend WithEvents lblDatfNL As System.Windows.Forms.Label
    Friend WithEvents lblDatfNY2 As System.Windows.Forms.Label
    Friend WithEvents lblDatfNY1 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf37 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf39 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf40 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf38 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf34 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf35 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf36 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf33 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf32 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf31 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf47 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf49 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf50 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf48 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf44 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf45 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf46 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf43 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf42 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf41 As System.Windows.Forms.Label
    Friend WithEvents LabelD2 As System.Windows.Forms.Label
    Friend WithEvents LabelD1 As System.Windows.Forms.Label
    Friend WithEvents LabelD5 As System.Windows.Forms.Label
    Friend WithEvents LabelD3 As System.Windows.Forms.Label
    Friend WithEvents LabelD4 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf57 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf58 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf54 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf55 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf56 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf53 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf52 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf51 As System.Windows.Forms.Label
    Friend WithEvents LabelD15 As System.Windows.Forms.Label
    Friend WithEvents LabelD11 As System.Windows.Forms.Label
    Friend WithEvents LabelD12 As System.Windows.Forms.Label
    Friend WithEvents LabelD13 As System.Windows.Forms.Label
    Friend WithEvents LabelD14 As System.Windows.Forms.Label
    Friend WithEvents LabelD10 As System.Windows.Forms.Label
    Friend WithEvents LabelD6 As System.Windows.Forms.Label
    Friend WithEvents LabelD7 As System.Windows.Forms.Label
    Friend WithEvents LabelD8 As System.Windows.Forms.Label
    Friend WithEvents LabelD9 As System.Windows.Forms.Label
    Friend WithEvents LabelD25 As System.Windows.Forms.Label
    Friend WithEvents LabelD21 As System.Windows.Forms.Label
    Friend WithEvents LabelD22 As System.Windows.Forms.Label
    Friend WithEvents LabelD23 As System.Windows.Forms.Label
    Friend WithEvents LabelD24 As System.Windows.Forms.Label
    Friend WithEvents LabelD20 As System.Windows.Forms.Label
    Friend WithEvents LabelD16 As System.Windows.Forms.Label
    Friend WithEvents LabelD17 As System.Windows.Forms.Label
    Friend WithEvents LabelD18 As System.Windows.Forms.Label
    Friend WithEvents LabelD19 As System.Windows.Forms.Label
    Friend WithEvents LabelKenteiQ1 As System.Windows.Forms.Label
    Friend WithEvents LabelD31 As System.Windows.Forms.Label
    Friend WithEvents LabelD32 As System.Windows.Forms.Label
    Friend WithEvents LabelD33 As System.Windows.Forms.Label
    Friend WithEvents LabelD34 As System.Windows.Forms.Label
    Friend WithEvents LabelD30 As System.Windows.Forms.Label
    Friend WithEvents LabelD26 As System.Windows.Forms.Label
    Friend WithEvents LabelD27 As System.Windows.Forms.Label
    Friend WithEvents LabelD28 As System.Windows.Forms.Label
    Friend WithEvents LabelD29 As System.Windows.Forms.Label
    Friend WithEvents LabelQY21 As System.Windows.Forms.Label
    Friend WithEvents LabelQY11 As System.Windows.Forms.Label
    Friend WithEvents LabelQX21 As System.Windows.Forms.Label
    Friend WithEvents LabelQX11 As System.Windows.Forms.Label
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents LabelKenteiQ2 As System.Windows.Forms.Label

    Private datf1(69) As Single
    Private datf2(7) As Single
    Private dati(19) As Integer
    Private resf1(49) As Single
    Private opt(4) As Integer
    Private title As String
    Private lblResf(28) As System.Windows.Forms.Label
    Private LabelDatf(58) As System.Windows.Forms.Label
End Class
