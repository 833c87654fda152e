Partial Class curriculum
    Inherits System.Windows.Forms.Form

End Class
