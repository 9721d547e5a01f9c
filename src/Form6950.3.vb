Partial Class Form6950
    Inherits System.Windows.Forms.Form

End Class
