' TEMPORARY placeholders so the program compiles while Scalatura and switch are written; delete when done.
Public Class Scalatura
    Inherits System.Windows.Forms.Form
End Class
Public Class switch
    Inherits System.Windows.Forms.Form
End Class
