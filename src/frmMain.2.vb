Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Designer Variables "
#End Region

End Class
