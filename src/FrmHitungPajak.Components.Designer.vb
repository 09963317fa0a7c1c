' The container field of FrmHitungPajak that InitializeComponent fills and no other part declares.
Partial Class FrmHitungPajak
    Private components As System.ComponentModel.IContainer
End Class
