' Builds per-branch incoming stock totals into the DtPersediaanGlobal table of DSLapInventory1 by
' reading three sources one after another over one MySQL connection: opening stock from
' master_stock_detail, then trhsafa/trdsafa transactions, then trhsrnfa/trdsrnfa returns. Every
' source row is merged into the table by product code. The first row whose column 3 equals the
' product after trimming is updated; if there is none, a new row is added. After each change,
' column 15 is set to columns 5+7+9 minus 11+13 and column 16 to 6+8+10 minus 12+14. The table is
' not cleared here, so totals add to whatever rows it already holds.
Imports System.Data
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports NorneMex.NorneMex

Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    Public Sub P_masuk(strbranch As String)
        Dim Conn As New MySqlConnection
        ' The connection is opened inside the Try block and closed after the Try ends, so the
        ' Close call also runs when a query has failed and the error was shown.
        Conn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Dim sql, product, dsc, tgl1, tgl2, tgl3, type As String
        Dim tggl As Date
        Dim dtnow As Date

        tgl1 = DTPTgl.Value.ToString("yyyy-MM-dd")
        dtnow = dtp1.Date
        tgl2 = dtnow.ToString("yyyy-MM-dd")
        ' The lower bound is the earlier of the two dates. For example, if dtp1 is three days
        ' after the picker, both bounds become the picker's day and only that day's transactions
        ' are read.
        If dtnow.Date > DTPTgl.Value.Date Then
            tgl2 = DTPTgl.Value.ToString("yyyy-MM-dd")
        End If

        tgl3 = DTPTgl.Value.ToString("yyyy-MM-dd")
        Dim bbq, bbq_rp, stckakhir As Decimal
        Try
            Conn.Open()
            'master
            sql = "select a.`product`,a.`bbq`,a.`bbq_rp`,b.`desc` from master_stock_detail a,master_product b " & _
                  "where  a.`product`= b.`product` AND a.`branch`=@branch order by b.`desc`"
            Dim cmd As MySqlCommand = New MySqlCommand(sql, Conn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            Dim mrow As DataRow
            While dr.Read()
                product = IIf(IsDBNull(dr.Item("product")), "", dr.Item("product"))
                dsc = IIf(IsDBNull(dr.Item("desc")), "", dr.Item("desc"))
                bbq = IIf(IsDBNull(dr.Item("bbq")), 0, dr.Item("bbq"))
                bbq_rp = IIf(IsDBNull(dr.Item("bbq_rp")), 0, dr.Item("bbq_rp"))
                stckakhir = 0
                Dim cek As Boolean = False
                For Each row As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    ' This is a linear scan that stops at the first match, so when two table rows
                    ' share a product code, later rows are never updated.
                    If row.Item(3).ToString.Trim = product.Trim Then
                        cek = True
                        row.Item(5) += bbq
                        row.Item(6) += bbq_rp
                        ' The balances are recomputed after every single addition so that columns
                        ' 15 and 16 always match the current in and out columns.
                        row(15) = row(5) + row(7) + row(9) - (row(11) + row(13))
                        row(16) = row(6) + row(8) + row(10) - (row(12) + row(14))
                        Exit For
                    End If
                Next
                If cek = False Then
                    mrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    ' A new row gets blank columns 0 to 2 and a zero in column 18. Only the
                    ' product, description and the touched quantity and amount columns are filled
                    ' from the source.
                    mrow.Item(0) = ""
                    mrow.Item(1) = ""
                    mrow.Item(2) = ""
                    mrow.Item(18) = 0
                    mrow.Item(3) = product
                    mrow.Item(4) = dsc
                    mrow.Item(5) += bbq
                    mrow.Item(6) += bbq_rp
                    mrow(15) = mrow(5) + mrow(7) + mrow(9) - (mrow(11) + mrow(13))
                    mrow(16) = mrow(6) + mrow(8) + mrow(10) - (mrow(12) + mrow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(mrow)
                End If
            End While
            dr.Close()
            'trafa
            sql = "select a.`trdate`,b.`product`,b.`qty`,c.`desc` from trhsafa a,trdsafa b,master_product c where  a.`branch`=b.`branch` " & _
                  "AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch AND (a.`trdate` BETWEEN '" & tgl2 & "' AND '" & tgl3 & "') order by a.`trno`,c.`desc`"
            cmd = New MySqlCommand(sql, Conn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            dr = cmd.ExecuteReader
            While dr.Read()
                tggl = dr.GetDateTime("trdate")
                product = IIf(IsDBNull(dr.Item("product")), "", dr.Item("product"))
                dsc = IIf(IsDBNull(dr.Item("desc")), "", dr.Item("desc"))
                bbq = IIf(IsDBNull(dr.Item("qty")), 0, dr.Item("qty"))
                stckakhir = 0
                Dim cek As Boolean = False
                For Each row As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If row.Item(3).ToString.Trim = product.Trim Then
                        cek = True
                        row.Item(5) += (bbq)
                        ' stckakhir is reset to 0 for every reader row, so the amount added is bbq
                        ' × 0 / 1.1 = 0. For example, qty 12 adds 12 to column 5 and 0 to column
                        ' 6.
                        row.Item(6) += (CDbl(bbq * stckakhir) / 1.1)
                        row(15) = row(5) + row(7) + row(9) - (row(11) + row(13))
                        row(16) = row(6) + row(8) + row(10) - (row(12) + row(14))
                        Exit For
                    End If
                Next
                If cek = False Then
                    mrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    mrow.Item(0) = ""
                    mrow.Item(1) = ""
                    mrow.Item(2) = ""
                    mrow.Item(18) = 0
                    mrow.Item(3) = product
                    mrow.Item(4) = dsc
                    mrow.Item(5) += (bbq)
                    mrow.Item(6) += (CDbl(bbq * stckakhir) / 1.1)
                    mrow(15) = mrow(5) + mrow(7) + mrow(9) - (mrow(11) + mrow(13))
                    mrow(16) = mrow(6) + mrow(8) + mrow(10) - (mrow(12) + mrow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(mrow)
                End If
            End While
            dr.Close()
            'retur
            sql = "select a.`trdate`,a.`type`,b.`product`,b.`qty`,c.`desc` from trhsrnfa a,trdsrnfa b,master_product c where  a.`branch`=b.`branch` " & _
                  "AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN '" & tgl2 & "' AND '" & tgl3 & "') order by a.`trno`,c.`desc`"
            cmd = New MySqlCommand(sql, Conn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            dr = cmd.ExecuteReader
            While dr.Read()
                tggl = dr.GetDateTime("trdate")
                type = IIf(IsDBNull(dr.Item("type")), "", dr.Item("type"))
                product = IIf(IsDBNull(dr.Item("product")), "", dr.Item("product"))
                dsc = IIf(IsDBNull(dr.Item("desc")), "", dr.Item("desc"))
                bbq = IIf(IsDBNull(dr.Item("qty")), 0, dr.Item("qty"))
                stckakhir = 0

                ' Only return types 001, 002, 004, 006, 007 and 012 are counted. Any other type,
                ' including an empty string from a null, skips to the next reader row before the
                ' table is touched.
                Select Case type
                    Case "001", "002", "004", "006", "007", "012"
                    Case Else
                        Continue While
                End Select
                Dim cek As Boolean = False
                For Each row As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If row.Item(3).ToString.Trim = product.Trim Then
                        cek = True
                        ' DTPTgl.Value includes the time of day, so only its date part is compared
                        ' and a return dated on the picker's day counts as incoming.
                        If tggl < DTPTgl.Value.Date Then
                            ' A return dated before the picker's day is added to the opening
                            ' columns 5 and 6, the same columns the master and trhsafa data use.
                            row.Item(5) += (bbq)
                            row.Item(6) += (CDbl(bbq * stckakhir) / 1.1)
                        Else
                            ' From the picker's day onward, type 001 fills columns 7 and 8 and the
                            ' other kept types fill columns 9 and 10. For example, a type 004 row
                            ' with qty 5 adds 5 to column 9.
                            If type = "001" Then
                                row.Item(7) += (bbq)
                                row.Item(8) += (CDbl(bbq * stckakhir) / 1.1)
                            Else
                                row.Item(9) += (bbq)
                                row.Item(10) += (CDbl(bbq * stckakhir) / 1.1)
                            End If
                        End If
                        row(15) = row(5) + row(7) + row(9) - (row(11) + row(13))
                        row(16) = row(6) + row(8) + row(10) - (row(12) + row(14))
                        Exit For
                    End If
                Next
                If cek = False Then
                    mrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                    mrow.Item(0) = ""
                    mrow.Item(1) = ""
                    mrow.Item(2) = ""
                    mrow.Item(18) = 0
                    mrow.Item(3) = product
                    mrow.Item(4) = dsc
                    ' The same date and type split is applied to a newly created row, so a product
                    ' first seen in the returns lands in the same columns as an existing one.
                    If tggl < DTPTgl.Value.Date Then
                        mrow.Item(5) += (bbq)
                        mrow.Item(6) += (CDbl(bbq * stckakhir) / 1.1)
                    Else
                        If type = "001" Then
                            mrow.Item(7) += (bbq)
                            mrow.Item(8) += (CDbl(bbq * stckakhir) / 1.1)
                        Else
                            mrow.Item(9) += (bbq)
                            mrow.Item(10) += (CDbl(bbq * stckakhir) / 1.1)
                        End If
                    End If

                    mrow(15) = mrow(5) + mrow(7) + mrow(9) - (mrow(11) + mrow(13))
                    mrow(16) = mrow(6) + mrow(8) + mrow(10) - (mrow(12) + mrow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(mrow)
                End If
            End While
            dr.Close()
        Catch ex As Exception
            ' Any failure in opening the connection, running the queries or updating the table
            ' stops the remaining sources. Rows already merged stay in the table.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        Conn.Close()
    End Sub

End Class
