Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Deklarasi"

    ' ------------------------ Deklarasi Component ------------------------

#End Region

End Class
