Partial Class UserEdit
    Inherits System.Windows.Forms.Form

End Class
