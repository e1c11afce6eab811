Partial Class frmLookInFields
    Inherits System.Windows.Forms.Form

End Class
