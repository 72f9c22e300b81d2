' Declares the state and control fields of the main form. Fixed-size Single and Integer arrays
' hold input data, option flags and calculation results. Control arrays give slots for numbered
' labels and up-down boxes, so code can reach them by index instead of by name. The constructor
' runs InitializeComponent, and Dispose releases the component container before the base form.
' Because Option Strict is on, moving a NumericUpDown's Decimal Value into these Integer or Single
' arrays needs an explicit conversion such as CInt or CSng.
#Region " Option "

Option Explicit On
Option Strict On

#End Region

Imports System.Runtime.InteropServices.Marshal

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispose releases this container only when it is not Nothing. It can be Nothing if no
    ''' component was ever placed in it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region " Declare Show Menu "

    ''' <summary>
    ''' A VB array bound is the upper index, not the length. So this holds 49 values, indexed 0 to
    ''' 48, all starting at 0.0.
    ''' </summary>
    Private datf1(48) As Single     'データＦ１
    ''' <summary>
    ''' Two-dimensional, with 3 rows (0 to 2) by 8 columns (0 to 7), for 24 values in all.
    ''' </summary>
    Private datf2(2, 7) As Single   'データＦ２
    ''' <summary>
    ''' Holds 18 entries, indexed 0 to 17. This is the same bound as txtDati, so any index that is
    ''' valid in one is valid in the other.
    ''' </summary>
    Private dati1(17) As Integer    'データＩ１
    Private dati2(8) As Integer     'データＩ２
    Private opt(23) As Integer      'オプション一覧
    Private ud(4) As Integer        'オプションＵＤ

    ''' <summary>
    ''' Holds 5 by 29 = 145 results, indexed (0 to 4, 0 to 28). A freshly declared array reads all
    ''' zeros.
    ''' </summary>
    Private resf(4, 28) As Single   '計算結果Ｆ（クリア）

    ''' <summary>
    ''' Like the two names below, this starts as Nothing until something assigns it.
    ''' </summary>
    Private title As String         '計算タイトル
    Private l_name As String        '左部材名
    Private r_name As String        '右部材名
    ''' <summary>
    ''' Holds 11 entries, indexed 0 to 10.
    ''' </summary>
    Private kei_mat(10) As Integer  '計算結果表示マトリックス

#End Region

#Region " Declare Memo "

    ''' <summary>
    ''' Holds 68 label slots, indexed 0 to 67. Every slot is Nothing until a Label is stored in it,
    ''' so reading a Text property through an unfilled slot throws a NullReferenceException.
    ''' </summary>
    Private lblResf(67) As System.Windows.Forms.Label 'ラベル配列インデックス
    Private LabelDatf(19) As System.Windows.Forms.Label 'ラベル配列インデックス
    Private LabelShape(4) As System.Windows.Forms.Label 'ラベル配列インデックス
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal. Under Option Strict, storing it into dati1 needs CInt, and
    ''' writing an Integer back is a widening conversion that needs none.
    ''' </summary>
    Private txtDati(17) As System.Windows.Forms.NumericUpDown 'テキストボックス配列インデックス
    ''' <summary>
    ''' Has two slots, indexed 0 and 1, the same count as the LabelTanbu0 and LabelTanbu1 fields
    ''' declared below.
    ''' </summary>
    Private LabelTanbu(1) As System.Windows.Forms.Label 'ラベル配列インデックス
#End Region

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent runs. Any setup that touches a
    ''' control must therefore come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer. Managed
        ' objects such as the container are released only in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs last, so the base form releases its own handle and child controls after the
        ' container is gone.
        MyBase.Dispose(disposing)
    End Sub

#Region " Commponent Declaration "

    ''' <summary>
    ''' WithEvents lets a method subscribe with a Handles clause. Friend makes these fields visible
    ''' anywhere in the assembly.
    ''' </summary>
    Friend WithEvents PanelTool1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A ToolBar raises one ButtonClick event that carries the clicked ToolBarButton, so the
    ''' buttons below can be told apart by comparing references.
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
    ''' <summary>
    ''' The number in each name runs from 0 to 17, matching the indices of txtDati and dati1.
    ''' </summary>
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
    ''' The numeric suffixes 0 and 1 correspond to the two slots of LabelTanbu.
    ''' </summary>
    Friend WithEvents LabelTanbu0 As System.Windows.Forms.Label
    Friend WithEvents LabelTanbu1 As System.Windows.Forms.Label
    ''' <summary>
    ''' These suffixes run from 0 to 18, within the 0 to 19 bound of LabelDatf.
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
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    ''' <summary>
    ''' These lblResf fields are declared out of numeric order. Their suffix, not their position
    ''' here, corresponds to an lblResf index.
    ''' </summary>
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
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
#End Region

End Class
