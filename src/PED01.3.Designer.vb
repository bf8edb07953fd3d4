Partial Class PED01
    Inherits System.Windows.Forms.Form

End Class
