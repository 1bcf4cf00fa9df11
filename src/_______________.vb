Partial Public Class FormПереводчик
    Inherits System.Windows.Forms.Form

End Class
