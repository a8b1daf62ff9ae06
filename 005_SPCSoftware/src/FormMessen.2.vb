Partial Public Class FormMessen
    Inherits System.Windows.Forms.Form

End Class
