' Declares the fields of a Windows Forms window: numeric buffers of Single and Integer values, a
' title string, two Label arrays, and references to its toolbars, combo boxes, labels, panels,
' print objects and link label. The constructor runs the base Form setup and then
' InitializeComponent, which builds the controls declared below; code that reads any control must
' run after that call. Dispose releases the components container only on an explicit dispose and
' always hands off to the base Form. Because the control fields are WithEvents, any method with a
' matching Handles clause is wired to their events.
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Dispose checks this container for Nothing before disposing it, so the form still disposes
	''' cleanly when no container was ever assigned.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' VB array bounds give the upper index, not the length, so datf1 holds 65 Single values at
	''' indices 0 through 64, all starting at 0.
	''' </summary>
	Private datf1 (64) As Single
	''' <summary>
	''' Holds 8 Single values, indices 0 through 7.
	''' </summary>
	Private datf2 (7) As Single
	''' <summary>
	''' Holds 15 Integer values, indices 0 through 14.
	''' </summary>
	Private dati(14) As Integer
    ''' <summary>
    ''' Holds 60 Single values, indices 0 through 59; an index of 60 or more throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private resf1(59) As Single
    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string, until code assigns it.
    ''' </summary>
    Private title As String

    ''' <summary>
    ''' 44 slots, indices 0 through 43, which is exactly the count of the named fields lblResf0
    ''' through lblResf43, so slot n can line up with lblResf n. Each slot starts as Nothing and
    ''' throws NullReferenceException if used before a Label is stored in it.
    ''' </summary>
    Private lblResf(43) As Label
    ''' <summary>
    ''' 36 slots, indices 0 through 35, matching the named fields LabelDatf0 through LabelDatf35;
    ''' like lblResf, every slot is Nothing until filled.
    ''' </summary>
    Private LabelDatf(35) As Label


    ''' <summary>
    ''' The order matters: the base Form must be initialized before InitializeComponent creates
    ''' child controls and adds them to it, and any setup that touches those controls belongs after
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True when Dispose() is called explicitly, so managed objects are still
        ' valid; it is False when called from the finalizer, where the components container is
        ' skipped because it may already have been finalized.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base Form always releases its window handle and its child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls; WithEvents lets methods
    ''' attach with Handles clauses, and assigning a new control to a field moves those handlers to
    ''' it automatically.
    ''' </summary>
    Friend WithEvents PanelTool1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A ToolBar raises one ButtonClick event for all its buttons, with e.Button naming the button
    ''' that was pressed, so btnPrint, btnPreview, btnBefore, btnNext and btnClose are told apart
    ''' inside that handler rather than by events of their own.
    ''' </summary>
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents btnPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnPreview As System.Windows.Forms.ToolBarButton
    Friend WithEvents PanelTool2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' ToolBar2 is a separate ToolBar with its own ButtonClick event, so its three buttons are
    ''' distinguished apart from those on ToolBar1.
    ''' </summary>
    Friend WithEvents ToolBar2 As System.Windows.Forms.ToolBar
    Friend WithEvents btnBefore As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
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
    Friend WithEvents PanelResult As System.Windows.Forms.Panel
    Friend WithEvents lblResf30 As System.Windows.Forms.Label
    Friend WithEvents lblResf31 As System.Windows.Forms.Label
    Friend WithEvents LabelTanki1 As System.Windows.Forms.Label
    Friend WithEvents LabelMa3 As System.Windows.Forms.Label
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
    Friend WithEvents LabelQa1 As System.Windows.Forms.Label
    Friend WithEvents lblResf4 As System.Windows.Forms.Label
    Friend WithEvents lblResf2 As System.Windows.Forms.Label
    Friend WithEvents lblResf1 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblResf0 is index 0 of the named result labels; the declaration order here is scattered and
    ''' does not follow the numeric suffixes.
    ''' </summary>
    Friend WithEvents lblResf0 As System.Windows.Forms.Label
    Friend WithEvents lblResf32 As System.Windows.Forms.Label
    Friend WithEvents lblResf33 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents PanelData As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents LabelCurData As System.Windows.Forms.Label
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page after Print is called; setting e.HasMorePages
    ''' to True in that handler requests another page, and leaving it False ends the job.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' A PrintDialog works on the PrintDocument set in its Document property, and ShowDialog
    ''' returns DialogResult.OK only when the user confirms.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents LabelPosY1 As System.Windows.Forms.Label
    Friend WithEvents lblPosX1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LabelMd3 As System.Windows.Forms.Label
    Friend WithEvents LabelQa3 As System.Windows.Forms.Label
    Friend WithEvents LabelMa4 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblResf36 As System.Windows.Forms.Label
    Friend WithEvents lblResf34 As System.Windows.Forms.Label
    Friend WithEvents lblResf35 As System.Windows.Forms.Label
    Friend WithEvents LabelMd2 As System.Windows.Forms.Label
    Friend WithEvents LabelMa1 As System.Windows.Forms.Label
    Friend WithEvents lblResf38 As System.Windows.Forms.Label
    Friend WithEvents lblResf39 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf19 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf20 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf22 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf21 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf24 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf23 As System.Windows.Forms.Label
    Friend WithEvents lblResf37 As System.Windows.Forms.Label
    Friend WithEvents LabelNd2 As System.Windows.Forms.Label
    Friend WithEvents LabelNd1 As System.Windows.Forms.Label
    Friend WithEvents LabelQd3 As System.Windows.Forms.Label
    Friend WithEvents LabelNd4 As System.Windows.Forms.Label
    Friend WithEvents LabelQd1 As System.Windows.Forms.Label
    Friend WithEvents LabelMd1 As System.Windows.Forms.Label
    Friend WithEvents LabelTanki2 As System.Windows.Forms.Label
    Friend WithEvents LabelShape1 As System.Windows.Forms.Label
    Friend WithEvents LabelShape2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LabelQd4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LabelMa2 As System.Windows.Forms.Label
    Friend WithEvents LabelQd2 As System.Windows.Forms.Label
    Friend WithEvents LabelQa2 As System.Windows.Forms.Label
    Friend WithEvents LabelNd3 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolBar draws button images only from the ImageList set in its ImageList property, picking
    ''' each button's image by its ImageIndex.
    ''' </summary>
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents LabelQa4 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf25 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf27 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf26 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf29 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf28 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents LabelShyukyoku1 As System.Windows.Forms.Label
    Friend WithEvents LabelShyukyoku2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf31 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf30 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LinkLabel raises LinkClicked when its link text is clicked, separate from the ordinary
    ''' Click event.
    ''' </summary>
    Friend WithEvents LinkShowGraph As System.Windows.Forms.LinkLabel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf33 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf32 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lblResf42 As System.Windows.Forms.Label
    Friend WithEvents lblResf41 As System.Windows.Forms.Label
    Friend WithEvents lblResf40 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents lblResf43 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' LabelDatf35 carries the highest suffix of its series, matching the top index of the
    ''' LabelDatf array.
    ''' </summary>
    Friend WithEvents LabelDatf35 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf34 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
End Class
