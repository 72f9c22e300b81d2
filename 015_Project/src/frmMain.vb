' Holds the main form's fixed state: the designer-style constructor and disposal, its toolbar,
' print and input controls, and private numeric work arrays shared by the form's code. Controls
' exist only after the constructor has run InitializeComponent. Dispose then releases the
' component container before the base form cleans itself up. Importing System.Math lets this file
' call Math members without the Math prefix.
Imports System.Math
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' The base Form is built first, and then InitializeComponent runs, so the controls are created
    ''' on an already-initialised form.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' When disposing is True, the call came from an explicit Dispose, so the managed components
    ''' container is released too; when False, managed objects are left alone. In both cases
    ''' MyBase.Dispose runs last, so the base form always finishes its own cleanup.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The components container may be Nothing when no component needed it, so it is
            ' disposed only if it exists.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls' events, and
    ''' Friend makes them reachable from anywhere in the assembly.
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
    ''' NumericUpDown fields hold bounded numeric input, unlike the Label fields around them, which
    ''' only display values.
    ''' </summary>
    Friend WithEvents txtDati12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDati15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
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
    Friend WithEvents lblResfD1 As System.Windows.Forms.Label
    Friend WithEvents lblResfD2 As System.Windows.Forms.Label
    Friend WithEvents lblResfD3 As System.Windows.Forms.Label
    Friend WithEvents lblResfD4 As System.Windows.Forms.Label
    Friend WithEvents lblResfD5 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lblDatfB As System.Windows.Forms.Label
    Friend WithEvents lblDatfD As System.Windows.Forms.Label
    Friend WithEvents lblDatfQE As System.Windows.Forms.Label
    Friend WithEvents lblDatfML As System.Windows.Forms.Label
    Friend WithEvents lblDatfME As System.Windows.Forms.Label
    Friend WithEvents lblDatfQL As System.Windows.Forms.Label
    Friend WithEvents lblDatPos As System.Windows.Forms.Label
    Friend WithEvents lblDatSpan As System.Windows.Forms.Label
    Friend WithEvents lblDatfSpan1 As System.Windows.Forms.Label
    Friend WithEvents LabelDelta As System.Windows.Forms.Label
    Friend WithEvents LabelLpt As System.Windows.Forms.Label
    Friend WithEvents LabelMSUR As System.Windows.Forms.Label
    Friend WithEvents LabelMLR As System.Windows.Forms.Label
    Friend WithEvents lblResfKentei As System.Windows.Forms.Label
    Friend WithEvents LabelQS As System.Windows.Forms.Label
    Friend WithEvents LabelMS As System.Windows.Forms.Label
    Friend WithEvents LabelStr As System.Windows.Forms.Label
    Friend WithEvents LabelMSDR As System.Windows.Forms.Label
    Friend WithEvents LabelCurData As System.Windows.Forms.Label
    Friend WithEvents btnSection As System.Windows.Forms.Button
    ''' <summary>
    ''' PrintDocument and PrintDialog are declared together, so printing runs through the dialog's
    ''' settings and the document's page events.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf19 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
#End Region

    ''' <summary>
    ''' A VB array size is its upper bound, not a count, so datf holds 45 Singles indexed 0 to 44.
    ''' Likewise dati holds 25, resf 73, opt 10 and ud 3 elements, all starting at zero.
    ''' </summary>
    Private datf(44) As Single
    Private dati(24) As Integer
    Private resf(72) As Single
    Private opt(9) As Integer
    Private ud(2) As Integer
    Private title As String
    Private l_name As String
    Private r_name As String
    ''' <summary>
    ''' kei_mat holds 11 Integers, indexed 0 to 10.
    ''' </summary>
    Private kei_mat(10) As Integer
    ''' <summary>
    ''' These control arrays hold 34, 20, 18, 2 and 2 slots. Each slot starts as Nothing until a
    ''' control reference is stored in it, so indexing one before it is filled gives no usable
    ''' control.
    ''' </summary>
    Private lblResf(33) As System.Windows.Forms.Label
    Private LabelDatf(19) As System.Windows.Forms.Label
    Private txtDati(17) As System.Windows.Forms.NumericUpDown
    Private LabelTanbu(1) As System.Windows.Forms.Label
    Private lblTanbu(1) As System.Windows.Forms.Label

End Class
