' The progress form FrmBackupkeHO keeps a reference to (FrmProgress1); nothing else of it is used.
Public Class FrmProgress
    Inherits System.Windows.Forms.Form
End Class
