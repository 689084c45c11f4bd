Partial Class MainMDI
    Inherits System.Windows.Forms.Form

End Class
