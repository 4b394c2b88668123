Partial Class DocumentsPDF
    Inherits System.Windows.Forms.Form

End Class
