' Loads the achievement rows for the current branch and the period chosen in CboPeriod into
' DtSales, then sets whether toolbar tool 2 is enabled. Ptampil clears DtSales first, so each call
' replaces the rows instead of appending. The query left-joins master_sales on both branch and
' code, so a row without a match is still loaded with an empty name. Ptampil reads the globals
' Strsvr, strusr, strpass, StrdbMain, strgbra and intDelete, so they must be set before it is
' called.
Imports MySql.Data.MySqlClient
Partial Public Class FrmHitPrestasi
    Inherits System.Windows.Forms.Form

    Public Sub Ptampil()
        Me.Cursor = Cursors.WaitCursor
        Dim sqlConn As MySqlConnection = New MySqlConnection
        Dim dr As MySqlDataReader
        Dim rowitem As DataRow
        Dim Strsql As String
        Dim chk As Boolean
        ' chk becomes True on the first row read and stays False when the query returns nothing or
        ' fails before any row.
        chk = False
        sqlConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        DtSales.Rows.Clear()
        Try

            sqlConn.Open()
            Strsql = "select  a.`cd_sls`,b.`name`,a.`b1`,a.`b2`,a.`b3`,a.`b4`,a.`b5`,a.`b6`,a.`b7`,a.`b8`,a.`total`,a.`prestasi_lama`,a.`prestasi_baru`,a.`t1`,a.`t2`,a.`t3`,a.`t4`,a.`t5`,a.`t6`,a.`t7`,a.`t8` from mu_hit_prestasi a left join master_sales b on (a.branch=b.branch and a.`cd_sls`=b.code) where a.branch=@branch and periode=@periode"
            Dim cmd As New MySqlCommand(Strsql, sqlConn)
            cmd.Parameters.AddWithValue("@branch", strgbra)
            cmd.Parameters.AddWithValue("@periode", CboPeriod.Text)
            dr = cmd.ExecuteReader
            Do While dr.Read() = True
                chk = True
                rowitem = DtSales.NewRow
                ' Columns are filled by position, so their order must match DtSales: name, total,
                ' b1 to b8, prestasi_lama, prestasi_baru, t1 to t8, then cd_sls last. Null text
                ' becomes "" and null numbers become 0.
                rowitem(0) = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                rowitem(1) = IIf(IsDBNull(dr.Item("total")), 0, dr.Item("total"))
                rowitem(2) = IIf(IsDBNull(dr.Item("b1")), 0, dr.Item("b1"))
                rowitem(3) = IIf(IsDBNull(dr.Item("b2")), 0, dr.Item("b2"))
                rowitem(4) = IIf(IsDBNull(dr.Item("b3")), 0, dr.Item("b3"))
                rowitem(5) = IIf(IsDBNull(dr.Item("b4")), 0, dr.Item("b4"))
                rowitem(6) = IIf(IsDBNull(dr.Item("b5")), 0, dr.Item("b5"))
                rowitem(7) = IIf(IsDBNull(dr.Item("b6")), 0, dr.Item("b6"))
                rowitem(8) = IIf(IsDBNull(dr.Item("b7")), 0, dr.Item("b7"))
                rowitem(9) = IIf(IsDBNull(dr.Item("b8")), 0, dr.Item("b8"))
                rowitem(10) = IIf(IsDBNull(dr.Item("prestasi_lama")), "", dr.Item("prestasi_lama"))
                rowitem(11) = IIf(IsDBNull(dr.Item("prestasi_baru")), "", dr.Item("prestasi_baru"))
                rowitem(12) = IIf(IsDBNull(dr.Item("t1")), 0, dr.Item("t1"))
                rowitem(13) = IIf(IsDBNull(dr.Item("t2")), 0, dr.Item("t2"))
                rowitem(14) = IIf(IsDBNull(dr.Item("t3")), 0, dr.Item("t3"))
                rowitem(15) = IIf(IsDBNull(dr.Item("t4")), 0, dr.Item("t4"))
                rowitem(16) = IIf(IsDBNull(dr.Item("t5")), 0, dr.Item("t5"))
                rowitem(17) = IIf(IsDBNull(dr.Item("t6")), 0, dr.Item("t6"))
                rowitem(18) = IIf(IsDBNull(dr.Item("t7")), 0, dr.Item("t7"))
                rowitem(19) = IIf(IsDBNull(dr.Item("t8")), 0, dr.Item("t8"))
                rowitem(20) = IIf(IsDBNull(dr.Item("cd_sls")), "", dr.Item("cd_sls"))
                DtSales.Rows.Add(rowitem)
            Loop

            dr.Close()

        Catch ex As Exception
            ' The error is only shown, so the connection is still closed, the toolbar updated and
            ' the cursor restored.
            MessageBox.Show("Error Code " + ex.Message)
        End Try
        sqlConn.Close()

        ' Tool 2 is enabled only when rows exist and intDelete is 1. If rows exist and intDelete
        ' has any other value, the tool keeps its current state.
        If chk = True Then
            If intDelete = 1 Then
                Me.TBarM.Tools(2).SharedProps.Enabled = True
            End If
        Else
            Me.TBarM.Tools(2).SharedProps.Enabled = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
