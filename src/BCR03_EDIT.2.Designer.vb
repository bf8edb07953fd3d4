Partial Class BCR03_EDIT
    Inherits System.Windows.Forms.Form

End Class
