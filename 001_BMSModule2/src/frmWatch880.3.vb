Partial Public Class frmWatch880
    Inherits System.Windows.Forms.Form

End Class
