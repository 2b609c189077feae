Public Class USB_Links
    Inherits System.Windows.Forms.Form
End Class
