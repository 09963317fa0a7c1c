Partial Public Class DSWH
End Class
