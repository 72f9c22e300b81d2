' Declares a Windows Forms window made of two toolbar panels, combo boxes, numeric up-down inputs
' and many labels, along with the private arrays that hold its numeric data. The constructor runs
' the base Form constructor and then InitializeComponent. Dispose releases the components
' container before handing off to the base form. Every control field is Friend WithEvents, so
' event handlers can bind to them through Handles clauses. The arrays txtDati, lblResf and
' LabelDatf are typed to hold the numbered control fields, while datf, dati, resf, opt, ud and
' kei_mat are fixed-size buffers of Single and Integer values.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windowsフォーム デザイナで生成されたコード "

    ''' <summary>
    ''' The order is fixed: MyBase.New sets up the underlying Form first, and only after
    ''' InitializeComponent returns should other form code rely on the designer control fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Overloads Overrides replaces Form.Dispose(Boolean). When disposing is False the call comes
    ''' from finalization, so managed objects are left alone and only the base class runs. When it
    ''' is True, the components container is disposed first, and the Nothing check covers a form
    ''' that never had a container assigned.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on both paths so the base Form releases its window handle and its child
        ' controls; leaving it out would keep them alive.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach each control, and WithEvents lets methods
    ''' subscribe to its events with Handles clauses instead of AddHandler.
    ''' </summary>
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
    ''' <summary>
    ''' The NumericUpDown inputs run from txtDati0 through txtDati17 but are declared out of numeric
    ''' order. There are eighteen in all, the same as the eighteen slots of the txtDati array below.
    ''' </summary>
    Friend WithEvents txtDati12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtDati16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboBar1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtDati0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboBar2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDati4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Nineteen labels are declared here, LabelDatf0 through LabelDatf18, with 15 placed after 16
    ''' and 17.
    ''' </summary>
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
    Friend WithEvents LabelDatf16 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf17 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf15 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf18 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents LabelMode As System.Windows.Forms.Label
    Friend WithEvents btnCalc1 As System.Windows.Forms.Button
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    Friend WithEvents LabelPt As System.Windows.Forms.Label
    ''' <summary>
    ''' The labels lblResf0 through lblResf31 are declared in scattered order; there are thirty-two
    ''' of them, the same as the thirty-two slots of lblResf.
    ''' </summary>
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents LabelDt As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents LabelKentei2 As System.Windows.Forms.Label
    Friend WithEvents LabelKentei3 As System.Windows.Forms.Label
    Friend WithEvents LabelPw As System.Windows.Forms.Label
    Friend WithEvents LabelQSR As System.Windows.Forms.Label
    Friend WithEvents lblResf29 As System.Windows.Forms.Label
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
    Friend WithEvents lblTanbu1 As System.Windows.Forms.Label
    Friend WithEvents LabelPos2 As System.Windows.Forms.Label
    Friend WithEvents lblTanbu0 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' In VB an array bound is the upper index, not the length. So datf(44) holds 45 Single values
    ''' at indexes 0 to 44, and all of them start at 0.
    ''' </summary>
    Private datf(44) As Single
    ''' <summary>
    ''' dati holds 25 Integers at indexes 0 to 24, which is seven more than the eighteen txtDati
    ''' controls.
    ''' </summary>
    Private dati(24) As Integer
    ''' <summary>
    ''' resf holds 90 Single values at indexes 0 to 89. That is far more than the 32 lblResf slots,
    ''' so most of its slots have no label slot with the same index.
    ''' </summary>
    Private resf(89) As Single
    ''' <summary>
    ''' opt has 10 Integer slots and the ud field below has 3; both arrays hold zeros when the form
    ''' is constructed.
    ''' </summary>
    Private opt(9) As Integer
    Private ud(2) As Integer
    ''' <summary>
    ''' title, l_name and r_name start as Nothing until they are assigned, so calling String members
    ''' on them before then throws NullReferenceException.
    ''' </summary>
    Private title As String
    Private l_name As String
    Private r_name As String
    ''' <summary>
    ''' kei_mat holds 11 Integers at indexes 0 to 10.
    ''' </summary>
    Private kei_mat(10) As Integer
    ''' <summary>
    ''' Only the array itself is allocated here. Its 32 slots, indexes 0 to 31, stay Nothing until
    ''' they are filled, so reading one before then yields Nothing rather than a label.
    ''' </summary>
    Private lblResf(31) As System.Windows.Forms.Label
    ''' <summary>
    ''' LabelDatf has 22 slots at indexes 0 to 21, while the LabelDatf fields declared above number
    ''' nineteen.
    ''' </summary>
    Private LabelDatf(21) As System.Windows.Forms.Label
    ''' <summary>
    ''' txtDati has 18 slots at indexes 0 to 17, one per txtDati field, and like the other control
    ''' arrays it starts with every slot set to Nothing.
    ''' </summary>
    Private txtDati(17) As System.Windows.Forms.NumericUpDown

End Class
