Partial Class FrmInv
    Inherits System.Windows.Forms.Form

End Class
