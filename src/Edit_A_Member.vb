Public Class Edit_A_Member
    Inherits System.Windows.Forms.Form
End Class
