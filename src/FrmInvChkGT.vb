' Checks the current branch's invoices for mismatches when the form loads, filling the DTINV
' table. Three queries run in turn on one connection. Invoice headers create one row per invoice
' number and billed amount, then per-invoice detail totals and payment totals are added onto those
' rows. Each row then gets the billed amount minus both totals, and rows where that difference is
' zero are dropped, leaving only invoices that do not balance.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Public Class FrmInvChkGT
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub FrmInvChkGT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Dim cn As New MySqlConnection
        Dim cmd As New MySqlCommand
        Dim emp As New NorneMex
        Dim jml, totinv, totbayar As Decimal
        Dim sqe, noinv As String
        cn = emp.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim R, Z As DataRow
        ' Cleared first so a reload does not keep rows from an earlier load.
        DTINV.Rows.Clear()
        Try
            cn.Open()
            'jumlah invoice
            sqe = "select distinct `trno`,`tagihan` from `trhinvfa` where `branch`=@branch"
            cmd = New MySqlCommand(sqe, cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            While dr.Read
                noinv = IIf(IsDBNull(dr.Item("trno")), "", dr.Item("trno"))
                jml = IIf(IsDBNull(dr.Item("tagihan")), 0, dr.Item("tagihan"))
                R = DTINV.NewRow
                R.Item(1) = noinv
                R.Item(3) = jml
                DTINV.Rows.Add(R)
            End While
            dr.Close()
            ' Each detail line counts as quantity times price less its discount, summed per
            ' invoice.
            sqe = "select `trno`,sum((`qty`*`price`)-`disca`) as `total` from `trdinvfa` where `branch`=@branch group by `trno` order by `trno`"
            cmd = New MySqlCommand(sqe, cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            dr = cmd.ExecuteReader
            While dr.Read
                noinv = IIf(IsDBNull(dr.Item("trno")), "", dr.Item("trno"))
                totinv = IIf(IsDBNull(dr.Item("total")), 0, dr.Item("total"))
                ' Apostrophes are doubled to keep the number valid inside the quoted filter. Exit
                ' For adds the total only to the first matching row. Numbers with no header row
                ' are ignored.
                Dim rowsCIF() As DataRow = DTINV.Select("noinv='" & noinv.Replace("'", "''") & "'", "noinv")
                For Each Z In rowsCIF
                    Z.Item(4) = Z(4) + totinv
                    Exit For
                Next
            End While
            dr.Close()
            ''jumlah bayar
            sqe = "select `trno`,sum(`bayar`) as `total` from `trdinvfb` where `branch`=@branch group by `trno` order by `trno`"
            cmd = New MySqlCommand(sqe, cn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            dr = cmd.ExecuteReader
            While dr.Read
                noinv = IIf(IsDBNull(dr.Item("trno")), "", dr.Item("trno"))
                totbayar = IIf(IsDBNull(dr.Item("total")), 0, dr.Item("total"))
                Dim rowsCIF() As DataRow = DTINV.Select("noinv='" & noinv.Replace("'", "''") & "'", "noinv")
                For Each Z In rowsCIF
                    Z.Item(5) = Z(5) + totbayar
                    Exit For
                Next
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
            ' Dropping any rows read before the failure keeps partial results from being shown.
            DTINV.Rows.Clear()
        End Try
        ' Also runs after an error; the table is then empty, so nothing is compared below.
        cn.Close()
        If DTINV.Rows.Count > 0 Then
            ' Looping over the array from Select() rather than Rows lets rows be deleted inside
            ' the loop.
            For Each R In DTINV.Select()
                ' Example: billed 100, details 60, paid 40 gives 0, so the row is deleted. With 30
                ' paid it gives 10 and the row is kept.
                R.Item(2) = R.Item(3) - (R.Item(4) + R.Item(5))
                If R.Item(2) = 0 Then
                    R.Delete()
                Else
                    R.Item(0) = R.Item(0) + 1
                End If
            Next
        End If
        Me.Cursor = Cursors.Default
    End Sub
   
End Class
