Partial Class DSPOS
    Partial Public Class DTPOSDataTable
    End Class

End Class
