' Declares the main window: toolbars with print, preview and navigation buttons, two combo boxes,
' two calculation buttons, many labels for input and result values, and a print document with its
' dialog. It also holds the form's numeric working arrays and three strings. The constructor
' builds every control through InitializeComponent. Dispose releases the component container
' before the base form tears down. With Option Strict Off, this partial class and its other parts
' allow late binding and implicit narrowing conversions, such as Single to Integer, without
' explicit casts.
Option Strict Off
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

	Public Sub New()
		' MyBase.New must be the first statement, so the Form base exists before
		' InitializeComponent creates controls and adds them to it.
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' The disposing flag is True only on an explicit Dispose call. On the finalizer path it is
		' False and the managed components are left alone, because they may already have been
		' finalized.
		If disposing Then
			' The components field stays Nothing when the designer needed no container. Without
			' this check, a form like that would throw a NullReferenceException here.
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' The base Dispose runs whatever the flag is, so the form's own window handle is released
		' on both paths. It runs after the container is cleaned up.
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets handlers bind to these fields with Handles clauses. Friend access makes them
	''' reachable from anywhere in the assembly, not just this form.
	''' </summary>
	Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
	Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
	Friend WithEvents PanelTool1 As System.Windows.Forms.Panel
	''' <summary>
	''' ToolBar is the older Windows Forms toolbar. Clicks on its ToolBarButton items come through
	''' the toolbar's own ButtonClick event, and the pressed button is passed in the event
	''' arguments. Handlers therefore attach to ToolBar1 or ToolBar2, not to the buttons.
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
	Friend WithEvents cboMode As System.Windows.Forms.ComboBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents cboTitle As System.Windows.Forms.ComboBox
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
#End Region


	'Additional
	Dim datf1(39) As Single ,datf2(2,7) As Single,dati(19) As Integer
	''' <summary>
	''' VB array bounds are inclusive, so resf has 110 elements, indices 0 through 109. Every
	''' element starts at 0.
	''' </summary>
	Dim resf(109) As Single
	''' <summary>
	''' Declared with upper bound 10, so opt has 11 Integer slots, each starting at 0.
	''' </summary>
	Dim opt(10) As Integer
	''' <summary>
	''' These three strings start as Nothing until some code assigns them.
	''' </summary>
	Dim title As String,l_name As String,r_name As String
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
	''' <summary>
	''' btnCalc0 and btnSection are ordinary Buttons. Unlike the toolbar buttons, each one raises
	''' its own Click event.
	''' </summary>
	Friend WithEvents btnCalc0 As System.Windows.Forms.Button
	Friend WithEvents Label37 As System.Windows.Forms.Label
	Friend WithEvents Label38 As System.Windows.Forms.Label
	Friend WithEvents lblWarning As System.Windows.Forms.Label
	Friend WithEvents PanelData As System.Windows.Forms.Panel
	Friend WithEvents Label39 As System.Windows.Forms.Label
	''' <summary>
	''' This array has 48 slots, 0 through 47, and every slot starts as Nothing. It is separate from
	''' the named lblResf0 to lblResf19 fields. Code that indexes it needs the slot filled first, or
	''' it gets a NullReferenceException.
	''' </summary>
	Private lblResf(47) As Label
	''' <summary>
	''' This array has 31 slots, 0 through 30, which is the range the numbered LabelDatf fields use.
	''' Like lblResf, every slot starts as Nothing, so each one must be assigned before a label is
	''' reached through its index.
	''' </summary>
	Private LabelDatf(30) As Label
	Friend WithEvents Label40 As System.Windows.Forms.Label
	Friend WithEvents Label42 As System.Windows.Forms.Label
	Friend WithEvents Label43 As System.Windows.Forms.Label
	Friend WithEvents Label45 As System.Windows.Forms.Label
	Friend WithEvents lblDatfML As System.Windows.Forms.Label
	Friend WithEvents lblDatfQL As System.Windows.Forms.Label
	Friend WithEvents lblDatPos As System.Windows.Forms.Label
	Friend WithEvents lblDatSpan As System.Windows.Forms.Label
	Friend WithEvents LabelCurData As System.Windows.Forms.Label
	''' <summary>
	''' A PrintDocument draws its output in its PrintPage event. That event fires once per page
	''' until the handler sets HasMorePages to False.
	''' </summary>
	Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	''' <summary>
	''' PrintDialog shows the printer choice. Its settings only reach a print job if they are
	''' applied to a PrintDocument, for example through the dialog's Document property.
	''' </summary>
	Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
	Friend WithEvents LabelTanbu2 As System.Windows.Forms.Label
	Friend WithEvents PanelResult1 As System.Windows.Forms.Panel
	Friend WithEvents LabelFb As System.Windows.Forms.Label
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
	Friend WithEvents btnSection As System.Windows.Forms.Button
	Friend WithEvents LabelShape2 As System.Windows.Forms.Label
	Friend WithEvents LabelShape1 As System.Windows.Forms.Label
	Friend WithEvents LabelMat1 As System.Windows.Forms.Label
	Friend WithEvents LabelMat2 As System.Windows.Forms.Label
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
	''' <summary>
	''' LabelDatf27 to LabelDatf30 end the numbered data labels. Index 30 is the upper bound of
	''' LabelDatf, so each of these numbers is a valid index into that array.
	''' </summary>
	Friend WithEvents LabelDatf27 As System.Windows.Forms.Label
	Friend WithEvents LabelDatf29 As System.Windows.Forms.Label
	Friend WithEvents LabelDatf30 As System.Windows.Forms.Label
	Friend WithEvents LabelDatf28 As System.Windows.Forms.Label
End Class
