Partial Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form

End Class
