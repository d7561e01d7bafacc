Partial Class frmCoach
    Inherits System.Windows.Forms.Form

End Class
