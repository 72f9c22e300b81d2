Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "メンバー"
#Region "コントロール"

#End Region





#End Region

End Class
