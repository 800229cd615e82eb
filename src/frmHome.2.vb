Partial Public Class frmHome
    Inherits System.Windows.Forms.Form

End Class
