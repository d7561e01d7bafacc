Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

End Class
