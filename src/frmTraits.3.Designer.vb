Partial Class frmTraits
    Inherits System.Windows.Forms.Form

End Class
