Public Class Add_A_Parish
    Inherits System.Windows.Forms.Form
End Class
