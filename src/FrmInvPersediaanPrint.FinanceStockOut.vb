' Builds outgoing-stock figures for one branch and folds them into the DtPersediaanGlobal table of
' DSLapInventory1. P_keluar runs two queries on one connection, one after the other, over the date
' window built from the period start and the two date pickers. Each line's cost is taken from
' harga_modal where present, or else from the most recent DtProductPrc entry on or before the
' transaction date. Each movement updates the report row for its product, found by trimmed product
' code, or adds a new row. Its quantity and value go either into the opening-balance columns or
' into the in-window outgoing columns, and the closing columns are recomputed on every update.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Shared

Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds this branch's outgoing movements to DtPersediaanGlobal in place; it returns nothing and
    ''' expects DtProductPrc, CboPeriod's active row and the date pickers to be ready before it is
    ''' called.
    ''' </summary>
    Sub P_keluar(ByVal strbranch As String)
        Dim Gtot, Hrgperkunit, persenPot As Decimal
        Dim Congb As New MySqlConnection
        ' The connection created on the line above is replaced by the one F_con returns, and only
        ' that one is opened and closed here.
        Congb = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strquery As String
        Dim harga, Diskon, qty, hargamodal, DPP As Decimal
        Dim tgl1, tgl2, tgl3 As String
        Dim per As Date
        tgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        ' Cell 1 of the selected period row is read as the period start date; CDate throws if it
        ' is empty or not a date.
        per = CDate(CboPeriod.ActiveRow.Cells(1).Value)
        tgl2 = per.ToString("yyyy-MM-dd")
        ' The window must start no later than DTPTgl1. Rows dated from the period start up to the
        ' day before DTPTgl1 then reduce the opening columns, and rows from DTPTgl1 to DTPTgl2
        ' count as movement in the window.
        If per.Date > DTPTgl1.Value.Date Then
            tgl2 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If
        tgl3 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        Try
            Congb.Open()
            ' Only headers with jenis_sin 1 and products whose category is not 3 are read; the
            ' dates are placed in the SQL as yyyy-MM-dd text, while the branch is a bound
            ' parameter.
            strquery = "select a.`trdate`,a.`type`,b.`product`,b.`qty`,c.`desc` from trhsinfa a,trdsinfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND c.`category`<>3 AND a.`jenis_sin`='1' AND a.`branch`=@branch  AND (a.`trdate` BETWEEN '" & tgl2 & "' AND '" & tgl3 & "') order by a.`trno`,c.`desc`"
            Dim cmd As New MySqlCommand(strquery, Congb)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            Dim dr As MySqlDataReader
            dr = cmd.ExecuteReader
            Dim trdate As Date
            Dim TINV As String = ""
            Dim KODE_Brg As String = ""
            Dim NM_Brg As String = ""
            While dr.Read
                trdate = dr.GetDateTime("trdate")
                TINV = IIf(IsDBNull(dr("type")), "", dr("type"))
                KODE_Brg = IIf(IsDBNull(dr("product")), "", dr("product"))
                NM_Brg = IIf(IsDBNull(dr("desc")), "", dr("desc"))
                qty = IIf(IsDBNull(dr("qty")), 0, dr("qty"))
                hargamodal = 0

                Try
                    Dim currentRows() As DataRow
                    ' Price rows for the product are sorted by tgl, so the loop below can stop at
                    ' the first entry dated after the transaction.
                    currentRows = DtProductPrc.Select("product='" & KODE_Brg.Replace("'", "''") & "'", "product,tgl")
                    Dim currentrow As DataRow
                    Dim chkdate As String
                    Dim i As Integer
                    ' The walk keeps the price of the latest entry on or before the transaction
                    ' date. For example, with entries of 100 before trdate and 120 after it, 100
                    ' is kept and the loop stops at the 120 entry; an exact date match wins at
                    ' once.
                    For i = 0 To currentRows.Length - 1
                        currentrow = currentRows(i)
                        chkdate = trdate.ToString("yyyyMMdd")
                        ' Column 1 is compared with trdate as yyyyMMdd text, which orders the same
                        ' way as the dates themselves.
                        If chkdate = currentrow.Item(1) Then
                            hargamodal = currentrow.Item(2)
                            Exit For
                        Else
                            If chkdate > currentrow.Item(1) Then
                                hargamodal = currentrow.Item(2)
                            Else
                                If chkdate < currentrow.Item(1) Then
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                Catch ex As Exception

                End Try

                ' Only these five type codes change the report; rows of any other type are read
                ' and skipped.
                Select Case TINV
                    Case "001", "003", "005", "006", "007"
                        Dim Found As Boolean = False
                        ' Only the first row whose trimmed column 3 equals the product code is
                        ' updated, because of the Exit For below.
                        For Each currentrow As DataRow In CType(DSLapInventory1.Tables("DtPersediaanGlobal").Rows, DataRowCollection)
                            If currentrow.Item(3).ToString.Trim = KODE_Brg.Trim Then
                                Found = True
                                ' This compares against the DTPTgl1 date, ignoring the time of
                                ' day. A movement dated on the start day itself counts as
                                ' outgoing in the period.
                                If trdate < DTPTgl1.Value.Date Then
                                    currentrow(5) -= qty
                                    ' The value is quantity times cost divided by 1.1; for
                                    ' example, 10 units at a cost of 110 give 1000.
                                    currentrow(6) -= qty * hargamodal / 1.1
                                Else
                                    currentrow(13) += qty
                                    currentrow(14) += qty * hargamodal / 1.1
                                End If
                                ' Closing quantity is columns 5, 7 and 9 minus columns 11 and 13.
                                ' Closing value is the same sum over 6, 8 and 10 minus 12 and 14,
                                ' so it reflects every movement already applied.
                                currentrow(15) = (currentrow(5) + currentrow(7) + currentrow(9)) - (currentrow(11) + currentrow(13))
                                currentrow(16) = (currentrow(6) + currentrow(8) + currentrow(10)) - (currentrow(12) + currentrow(14))
                                Exit For
                            End If
                        Next
                        If Found = False Then
                            Dim NewRow As DataRow
                            NewRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                            ' A product not yet in the report gets a row stamped with the company,
                            ' period and branch text, with column 18 set to 0, before its first
                            ' movement is applied.
                            NewRow(0) = strcompany
                            NewRow(1) = strperiod
                            NewRow(2) = CboBra.Text
                            NewRow(18) = 0
                            NewRow(3) = KODE_Brg
                            NewRow(4) = NM_Brg
                            If trdate < DTPTgl1.Value.Date Then
                                NewRow(5) -= qty
                                NewRow(6) -= qty * hargamodal / 1.1
                            Else
                                NewRow(13) += qty
                                NewRow(14) += qty * hargamodal / 1.1
                            End If
                            NewRow(15) = (NewRow(5) + NewRow(7) + NewRow(9)) - (NewRow(11) + NewRow(13))
                            NewRow(16) = (NewRow(6) + NewRow(8) + NewRow(10)) - (NewRow(12) + NewRow(14))
                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewRow)
                        End If
                End Select
            End While
            ' The first reader must be closed before a second command runs a reader on the same
            ' connection.
            dr.Close()
            ' This query has no type, jenis_sin or category filter, so every line of these tables
            ' within the window and branch is counted.
            strquery = "select a.`trdate`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`desc` from trhinvfa a,trdinvfa b,master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch  AND (a.`trdate` BETWEEN '" & tgl2 & "' AND '" & tgl3 & "') order by a.`trno`,c.`desc`"
            cmd = New MySqlCommand(strquery, Congb)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            dr = cmd.ExecuteReader
            While dr.Read
                trdate = dr.GetDateTime("trdate")
                KODE_Brg = IIf(IsDBNull(dr("product")), "", dr("product"))
                NM_Brg = IIf(IsDBNull(dr("desc")), "", dr("desc"))
                qty = IIf(IsDBNull(dr("qty")), 0, dr("qty"))
                persenPot = IIf(IsDBNull(dr("disc")), 0, dr("disc"))
                Diskon = IIf(IsDBNull(dr("disca")), 0, dr("disca"))
                Hrgperkunit = IIf(IsDBNull(dr("price")), 0, dr("price"))
                harga = IIf(IsDBNull(dr("harga_modal")), 0, dr("harga_modal"))
                hargamodal = 0

                ' A stored harga_modal above zero is used directly; zero, negative or null falls
                ' back to the DtProductPrc lookup, which leaves 0 if nothing matches.
                If harga <= 0 Then
                    'Get Harga Modal
                    Try
                        Dim currentRows() As DataRow
                        currentRows = DtProductPrc.Select("product='" & KODE_Brg.Replace("'", "''") & "'", "product,tgl")
                        Dim currentrow As DataRow
                        Dim chkdate As String
                        Dim i As Integer
                        For i = 0 To currentRows.Length - 1
                            currentrow = currentRows(i)
                            chkdate = trdate.ToString("yyyyMMdd")
                            If chkdate = currentrow.Item(1) Then
                                hargamodal = currentrow.Item(2)
                                Exit For
                            Else
                                If chkdate > currentrow.Item(1) Then
                                    hargamodal = currentrow.Item(2)
                                Else
                                    If chkdate < currentrow.Item(1) Then
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                Else
                    hargamodal = harga
                End If

                ' The value is computed once per line and reused for both the update path and the
                ' new-row path.
                DPP = qty * hargamodal / 1.1
                Dim Found As Boolean = False
                For Each currentrow As DataRow In CType(DSLapInventory1.Tables("DtPersediaanGlobal").Rows, DataRowCollection)
                    If currentrow.Item(3).ToString.Trim = KODE_Brg.ToString.Trim Then
                        Found = True
                        ' Earlier movements reduce opening columns 5 and 6, while in-window ones
                        ' go to columns 11 and 12, not to 13 and 14 as in the first loop.
                        If trdate < DTPTgl1.Value.Date Then
                            currentrow(5) -= qty
                            currentrow(6) -= DPP
                        Else
                            currentrow(11) += qty
                            currentrow(12) += DPP
                        End If
                        currentrow(15) = (currentrow(5) + currentrow(7) + currentrow(9)) - (currentrow(11) + currentrow(13))
                        currentrow(16) = (currentrow(6) + currentrow(8) + currentrow(10)) - (currentrow(12) + currentrow(14))
                        Exit For
                    End If
                Next
                ' New rows are set up exactly as in the first loop, so products first met here get
                ' the same company, period and branch stamps.
                If Found = False Then
                    Dim NewRow As DataRow
                    NewRow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                    NewRow(0) = strcompany
                    NewRow(1) = strperiod
                    NewRow(2) = CboBra.Text
                    NewRow(18) = 0
                    NewRow(3) = KODE_Brg
                    NewRow(4) = NM_Brg
                    If trdate < DTPTgl1.Value.Date Then
                        NewRow(5) -= qty
                        NewRow(6) -= DPP
                    Else
                        NewRow(11) += qty
                        NewRow(12) += DPP
                    End If
                    NewRow(15) = (NewRow(5) + NewRow(7) + NewRow(9)) - (NewRow(11) + NewRow(13))
                    NewRow(16) = (NewRow(6) + NewRow(8) + NewRow(10)) - (NewRow(12) + NewRow(14))
                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(NewRow)
                End If

            End While
            dr.Close()
        Catch ex As Exception
            ' Any failure stops processing at that point, so rows already added or changed stay in
            ' DtPersediaanGlobal and the rest are skipped.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' It sits after the Try block, so the connection is closed both after a normal finish and
        ' after a caught error.
        Congb.Close()
    End Sub

End Class
