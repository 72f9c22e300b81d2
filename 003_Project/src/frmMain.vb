' Declares the fields of a Windows Forms window: toolbar panels with print, preview, previous,
' next and close buttons, mode and title combo boxes, labels, and fixed-size Single and Integer
' buffers with matching Label arrays. The constructor only calls InitializeComponent, and Dispose
' releases components before the base form.
Option Strict Off
Option Explicit On 

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets Handles clauses bind to these controls, and assigning a new object to a
	''' field rebinds its handlers.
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
	Friend WithEvents Label28 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents LabelDatf0 As System.Windows.Forms.Label
	Friend WithEvents LabelDatf1 As System.Windows.Forms.Label
	Friend WithEvents LabelDatf2 As System.Windows.Forms.Label

	''' <summary>
	''' Bounds are upper indices, so datf1(40) holds 41 values, 0 to 40, and resf1(57) holds 58.
	''' </summary>
	Dim datf1(40) As Single
	Dim datf2(7) As Single
	Dim dati(12) As Integer
	Dim resf1(57) As Single
	Dim resf2(57) As Single
	Dim opt(4) As Integer
	Dim resi(1) As Integer
	Dim title As String
	
	''' <summary>
	''' lblResf has 45 slots and LabelDatf 27, and each stays Nothing until a Label is assigned.
	''' </summary>
	Dim lblResf(44) As Label
	Dim LabelDatf(26) As Label

	Public Sub New()
		InitializeComponent()
	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' components may be Nothing, so it is checked before use, and base disposal follows either
		' way.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
	
End Class
