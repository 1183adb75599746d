Partial Public Class Device
    Inherits System.Windows.Forms.Form

End Class
