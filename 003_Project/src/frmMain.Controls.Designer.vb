Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents LabelNMLR As System.Windows.Forms.Label
    Friend WithEvents LabelTanki2 As System.Windows.Forms.Label
    Friend WithEvents LabelShape1 As System.Windows.Forms.Label
    Friend WithEvents LabelShape2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblResf41 As System.Windows.Forms.Label
    Friend WithEvents lblResf42 As System.Windows.Forms.Label
    Friend WithEvents LabelNMSR1 As System.Windows.Forms.Label
    Friend WithEvents LabelNSR2 As System.Windows.Forms.Label
    Friend WithEvents LabelMSR2 As System.Windows.Forms.Label
    Friend WithEvents LabelNMSR2 As System.Windows.Forms.Label
    Friend WithEvents lblResf40 As System.Windows.Forms.Label
    Friend WithEvents lblResf43 As System.Windows.Forms.Label
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
    Friend WithEvents LabelReikan1 As System.Windows.Forms.Label
    Friend WithEvents LabelReikan2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf26 As System.Windows.Forms.Label
    Friend WithEvents LabelDatf25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblResf44 As System.Windows.Forms.Label
End Class
