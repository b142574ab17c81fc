Partial Public Class D4155
    Inherits System.Windows.Forms.Form

End Class
