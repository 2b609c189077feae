Public Class Runtime_Play_Midi_Out
    Inherits System.Windows.Forms.Form
End Class
