Public Class Practice_Play_Selection
    Inherits System.Windows.Forms.Form
End Class
