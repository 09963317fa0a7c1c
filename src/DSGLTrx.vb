Partial Class DSGLTrx
    Partial Public Class DtSaldoDataTable
    End Class

    Partial Public Class DtJurBankDataTable

        ''' <summary>
        ''' Runs before each column value in this table changes; the body is empty, so every
        ''' proposed value is kept as given.
        ''' </summary>
        Private Sub DtJurBankDataTable_ColumnChanging(sender As Object, e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging

        End Sub

    End Class

End Class
