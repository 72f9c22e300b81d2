' Declares the main window as a Windows Forms class: its toolbars, combo boxes, numeric up-down
' inputs, data and result labels, print components, and the arrays that hold numeric values. The
' constructor builds every control through InitializeComponent, and Dispose releases the shared
' components container and then the form itself. Storage comes in parallel pairs (datf1/datf2,
' dati1/dati2, resf1/resf2) with identical bounds. The lblResf, LabelDatf and txtDati arrays each
' have as many slots as the numbered controls of the same prefix, so they can hold those controls
' for index-based access.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run before any other code touches the controls below. Until it
    ''' runs, every WithEvents control field is still Nothing, and reading a property on one throws
    ''' a NullReferenceException.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called explicitly. On the finalizer path it is
        ' False, and the managed components may already have been finalized, so they are left
        ' alone.
        If disposing Then
            ' components stays Nothing when the designer created no component that registers with
            ' it, so this check keeps the Dispose call from throwing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own window handle and resources are
        ' released even when components was never touched.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to each control's events with Handles clauses.
    ''' Reassigning one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PanelTool1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A ToolBarButton raises no click event of its own. Clicks arrive through the owning ToolBar's
    ''' ButtonClick event, whose event arguments identify which button, such as btnPrint or
    ''' btnPreview, was pressed.
    ''' </summary>
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents btnPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolBarButton
    Friend WithEvents PanelTool2 As System.Windows.Forms.Panel
    Friend WithEvents ToolBar2 As System.Windows.Forms.ToolBar
    Friend WithEvents btnBefore As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is selected. Any code that indexes an array with it must
    ''' handle that case.
    ''' </summary>
    Friend WithEvents cboMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboBar1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown stores Value as a Decimal clamped between Minimum and Maximum. Converting it
    ''' to Integer with CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents txtDati0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboBar2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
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
    Friend WithEvents LabelDatf16 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf17 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf15 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf18 As System.Windows.Forms.Label
    Friend WithEvents btnCalc1 As System.Windows.Forms.Button
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    Friend WithEvents LabelPt As System.Windows.Forms.Label
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents LabelDt As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents LabelMy As System.Windows.Forms.Label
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
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents btnCalc0 As System.Windows.Forms.Button
    Friend WithEvents lblResf32 As System.Windows.Forms.Label
    Friend WithEvents lblResf33 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents PanelData As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' The lblDatf labels are individually named fields and have no counterpart array here, so they
    ''' must be addressed by name.
    ''' </summary>
    Friend WithEvents lblDatfB As System.Windows.Forms.Label
    Friend WithEvents lblDatfD As System.Windows.Forms.Label
    Friend WithEvents lblDatfQE As System.Windows.Forms.Label
    Friend WithEvents lblDatfML As System.Windows.Forms.Label
    Friend WithEvents lblDatfME As System.Windows.Forms.Label
    Friend WithEvents lblDatfQL As System.Windows.Forms.Label
    Friend WithEvents lblDatfSpan1 As System.Windows.Forms.Label
    Friend WithEvents LabelLpt As System.Windows.Forms.Label
    Friend WithEvents lblResfKentei As System.Windows.Forms.Label
    Friend WithEvents LabelQS As System.Windows.Forms.Label
    Friend WithEvents LabelStr As System.Windows.Forms.Label
    Friend WithEvents LabelCurData As System.Windows.Forms.Label
    Friend WithEvents btnSection As System.Windows.Forms.Button
    ''' <summary>
    ''' PrintDocument.Print raises PrintPage once per page and keeps doing so while the handler sets
    ''' HasMorePages to True. PrintDialog1 only selects printer settings and prints nothing by
    ''' itself.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents lblDatfMET As System.Windows.Forms.Label
    Friend WithEvents lblDatfNE As System.Windows.Forms.Label
    Friend WithEvents txtDati1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDatfPos As System.Windows.Forms.Label
    Friend WithEvents LabelMSU As System.Windows.Forms.Label
    Friend WithEvents LabelPosY As System.Windows.Forms.Label
    Friend WithEvents lblPosX As System.Windows.Forms.Label
    Friend WithEvents lblDatfNL As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblDatfMETD As System.Windows.Forms.Label
    Friend WithEvents lblDatfQLU As System.Windows.Forms.Label
    Friend WithEvents lblDatfQLD As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LabelNS1 As System.Windows.Forms.Label
    Friend WithEvents LabelNS2 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblResf36 As System.Windows.Forms.Label
    Friend WithEvents lblResf34 As System.Windows.Forms.Label
    Friend WithEvents lblResf35 As System.Windows.Forms.Label
    Friend WithEvents LabelPg As System.Windows.Forms.Label
    Friend WithEvents LabelMSR1 As System.Windows.Forms.Label
    Friend WithEvents LabelMLR As System.Windows.Forms.Label
    Friend WithEvents LabelMSR2 As System.Windows.Forms.Label
    Friend WithEvents lblResf38 As System.Windows.Forms.Label
    Friend WithEvents lblResf39 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf19 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf20 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf22 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf21 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf27 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf26 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf25 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf24 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf23 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf31 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf30 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf29 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf28 As System.Windows.Forms.Label
    ''' <summary>
    ''' An ImageList keeps its own copies of the images at its ImageSize, so images added at another
    ''' size are scaled.
    ''' </summary>
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents lblResf41 As System.Windows.Forms.Label
    Friend WithEvents lblResf40 As System.Windows.Forms.Label
    Friend WithEvents LabelTau As System.Windows.Forms.Label
    Friend WithEvents LabelDatf32 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf33 As System.Windows.Forms.Label
    Friend WithEvents lblResf37 As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' A VB array declared with (54) has upper bound 54, giving 55 Single elements, indices 0 to
    ''' 54, all starting at 0.0. Single is a 32-bit float with about seven significant digits, so
    ''' values copied from a Decimal may lose precision.
    ''' </summary>
    Dim datf1(54) As Single
    Dim datf2(54) As Single

    ''' <summary>
    ''' Each array has 23 Integer elements, indices 0 to 22, all starting at 0. Arithmetic in
    ''' Integer throws an OverflowException beyond ±2,147,483,647 unless overflow checks are turned
    ''' off.
    ''' </summary>
    Dim dati1(22) As Integer
    Dim dati2(22) As Integer

    ''' <summary>
    ''' Each array has 42 elements, indices 0 to 41, the same count as lblResf0 through lblResf41.
    ''' Both arrays start at 0.0.
    ''' </summary>
    Dim resf1(41) As Single
    Dim resf2(41) As Single

    ''' <summary>
    ''' Two elements, ud(0) and ud(1), both starting at 0.
    ''' </summary>
    Dim ud(1) As Integer

    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string. Calling a method on it before
    ''' assignment throws, although VB's &amp; operator and Len treat Nothing as empty.
    ''' </summary>
    Dim title As String      'ﾒｲﾝﾀｲﾄﾙ

    ''' <summary>
    ''' Eleven Integer elements, indices 0 to 10, all starting at 0.
    ''' </summary>
    Dim kei_mat(10) As Integer

    ''' <summary>
    ''' Forty-two slots, indices 0 to 41, one for each numbered lblResf label. Each slot is Nothing
    ''' until assigned, so a loop over the array must run after the slots are filled.
    ''' </summary>
    Dim lblResf(41) As Label
    ''' <summary>
    ''' Thirty-four slots, indices 0 to 33, matching the LabelDatf0 through LabelDatf33 fields. The
    ''' declaration order of those fields is not numeric (for example 16 and 17 come before 15), so
    ''' index order must not be inferred from field order.
    ''' </summary>
    Dim LabelDatf(33) As Label
    ''' <summary>
    ''' Eight slots for txtDati0 through txtDati7, each Nothing until assigned. The integer arrays
    ''' dati1 and dati2 have 23 elements, so only part of them could correspond one-to-one to these
    ''' eight inputs.
    ''' </summary>
    Dim txtDati(7) As NumericUpDown

End Class
