Public Class Edit_A_Setting
    Inherits System.Windows.Forms.Form
End Class
