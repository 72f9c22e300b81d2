Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnCalc0 As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents PanelData As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lblDatfB As System.Windows.Forms.Label
    Friend WithEvents lblDatfD As System.Windows.Forms.Label
    Friend WithEvents lblDatfQE As System.Windows.Forms.Label
    Friend WithEvents lblDatfML As System.Windows.Forms.Label
    Friend WithEvents lblDatfME As System.Windows.Forms.Label
    Friend WithEvents lblDatfQL As System.Windows.Forms.Label
    Friend WithEvents lblDatSpan As System.Windows.Forms.Label
    Friend WithEvents LabelDelta As System.Windows.Forms.Label
    Friend WithEvents LabelMSUR As System.Windows.Forms.Label
    Friend WithEvents LabelMLR As System.Windows.Forms.Label
    Friend WithEvents LabelKentei1 As System.Windows.Forms.Label
    Friend WithEvents LabelQS As System.Windows.Forms.Label
    Friend WithEvents LabelMS As System.Windows.Forms.Label
    Friend WithEvents LabelStr As System.Windows.Forms.Label
    Friend WithEvents LabelMSDR As System.Windows.Forms.Label
    Friend WithEvents LabelCurData As System.Windows.Forms.Label
    Friend WithEvents btnSection As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblDatfMS As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf20 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf19 As System.Windows.Forms.Label
    Friend WithEvents lblDatfQS As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents LabelSnow As System.Windows.Forms.Label
    Friend WithEvents LabelDatf21 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog

End Class
