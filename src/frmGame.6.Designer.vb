Partial Class frmGame
    Inherits System.Windows.Forms.Form

End Class
