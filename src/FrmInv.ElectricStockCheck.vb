' Checks the quantity typed into the active row of two invoice grids against the available stock.
' If the quantity is too high, it lowers it and shows a message. PValStok1 turns the row's product
' into a category code using DtSJenis and picks one of three balance tables by that code. It then
' reads the balance through StokSEV, a MySQL query filtered by the current branch and the row's
' cell 2 text. PValStok2 finds a customer code in CboPelanggan, refreshes the price, checks stock
' through F_stok, and then always calls phitung3("qty"). In both, flag cells choose between a
' check against the full balance and a check that uses the row's stored earlier values, so an edit
' can only use stock beyond what the row already held.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win


Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    Public Sub PValStok1()
        ' UpdateData commits pending cell edits, so the reads below see the user's latest input
        ' rather than the values from before editing.
        GridInvS.UpdateData()
        Dim qtyx As Decimal
        Dim cekab As String
        Dim kodeprod As String
        cekab = ""
        kodeprod = GridInvS.ActiveRow.Cells(1).Text
        ' The first DtSJenis row whose column 0 matches the product wins. If none matches, cekab
        ' stays empty, no Case applies, and qtyx stays 0.
        For Each drx As DataRow In DtSJenis.Rows
            If drx(0) = kodeprod Then
                cekab = drx(1)
                Exit For
            End If
        Next
        Dim ObteNiaTra1 As New ObteNiaTra
        qtyx = 0
        ' With the cell 13 flag set, the whole balance limits the quantity. For example, a balance
        ' of 50 against 80 typed gives 50. A zero balance, including an unknown category, clears
        ' cells 2 and 3 and sets the quantity to 0.
        If GridInvS.ActiveRow.Cells(13).Value = 1 Then
            Select Case cekab
                Case "1", "2", "7"
                    qtyx = StokSEV("tld", GridInvS.ActiveRow.Cells(2).Text)
                Case "3", "4", "6", "8"
                    qtyx = StokSEV("sd", GridInvS.ActiveRow.Cells(2).Text)
                Case "5"
                    qtyx = StokSEV("rs", GridInvS.ActiveRow.Cells(2).Text)
            End Select
            If qtyx < GridInvS.ActiveRow.Cells(7).Value Then
                GridInvS.ActiveRow.Cells(7).Value = qtyx
                MessageBox.Show("Stok Elektronik Voucer hanya ada " & qtyx)
            End If
            If qtyx = 0 Then
                GridInvS.ActiveRow.Cells(2).Value = ""
                GridInvS.ActiveRow.Cells(3).Value = ""
                GridInvS.ActiveRow.Cells(7).Value = 0
                MessageBox.Show("Stok Elektronik Voucer tidak ada")
            End If
        ElseIf GridInvS.ActiveRow.Cells(14).Value = 1 Then
            Select Case cekab
                Case "1", "2", "7"
                    qtyx = StokSEV("tld", GridInvS.ActiveRow.Cells(2).Text)
                Case "3", "4", "6", "8"
                    qtyx = StokSEV("sd", GridInvS.ActiveRow.Cells(2).Text)
                Case "5"
                    qtyx = StokSEV("rs", GridInvS.ActiveRow.Cells(2).Text)

            End Select
            ' Cells 17, 20 and 19 hold earlier values of cells 2, 7 and 8. Cells 2 and 7 are
            ' restored only when something changed and cell 7 exceeds the balance. The message
            ' depends on which field changed.
            If (GridInvS.ActiveRow.Cells(2).Value <> GridInvS.ActiveRow.Cells(17).Value Or GridInvS.ActiveRow.Cells(7).Value <> GridInvS.ActiveRow.Cells(20).Value Or GridInvS.ActiveRow.Cells(8).Value <> GridInvS.ActiveRow.Cells(19).Value) Then
                If GridInvS.ActiveRow.Cells(7).Value > qtyx Then
                    If GridInvS.ActiveRow.Cells(2).Value <> GridInvS.ActiveRow.Cells(17).Value Then
                        GridInvS.ActiveRow.Cells(2).Value = GridInvS.ActiveRow.Cells(17).Value
                        GridInvS.ActiveRow.Cells(7).Value = GridInvS.ActiveRow.Cells(20).Value
                        MessageBox.Show(" Dari MSISDN tidak dapat diganti, Stok Elektronik Voucher hanya tinggal " & qtyx)
                    ElseIf GridInvS.ActiveRow.Cells(7).Value <> GridInvS.ActiveRow.Cells(20).Value Then
                        GridInvS.ActiveRow.Cells(2).Value = GridInvS.ActiveRow.Cells(17).Value
                        GridInvS.ActiveRow.Cells(7).Value = GridInvS.ActiveRow.Cells(20).Value
                        MessageBox.Show(" Jumlah Top Up tidak dapat diganti, Stok Elektronik Voucher hanya tinggal " & qtyx)
                    End If

                End If
            End If

            ' Only the increase over the earlier quantity must fit the balance. For example,
            ' earlier 20, typed 50 and balance 10 give an increase of 30, which is more than 10,
            ' so the quantity becomes 30.
            If GridInvS.ActiveRow.Cells(7).Value > GridInvS.ActiveRow.Cells(20).Value AndAlso (GridInvS.ActiveRow.Cells(7).Value - GridInvS.ActiveRow.Cells(20).Value) > qtyx Then
                GridInvS.ActiveRow.Cells(7).Value = GridInvS.ActiveRow.Cells(20).Value + qtyx
                MessageBox.Show(" Stok Elektronik Voucher hanya tinggal " & GridInvS.ActiveRow.Cells(7).Value)
            End If
        End If



    End Sub

    Public Sub PValStok2()
        GridInvSU.UpdateData()
        Dim ObteNiaTra2 As New ObteNiaTra
        Dim qtyx As Decimal = 0
        Dim ikk As Integer
        Dim cekab As String
        cekab = ""
        ' The customer is matched by comparing trimmed combo text with column 0, and the code is
        ' taken from column 1. If no row matches, the price is left unchanged.
        For ikk = 0 To CboPelanggan.Rows.Count - 1
            If CboPelanggan.Text.Trim = CboPelanggan.Rows(ikk).Cells(0).Value.ToString.Trim Then
                cekab = CType(CboPelanggan.Rows(ikk).Cells(1).Value, String)
                Exit For
            End If
        Next
        If cekab <> "" Then
            ' A failed price lookup is swallowed, so cell 5 keeps its old price. Cell 12 is copied
            ' from cell 5 either way.
            Try
                GridInvSU.ActiveRow.Cells(5).Value = ObteNiaTra1.F_priceplan(cekab, GridInvSU.ActiveRow.Cells(3).Text, GridInvSU.ActiveRow.Cells(11).Text, GridInvSU.ActiveRow.Cells(6).Value, "sev")
            Catch ex As Exception
            End Try

        End If
        GridInvSU.ActiveRow.Cells(12).Value = GridInvSU.ActiveRow.Cells(5).Value


        If GridInvSU.ActiveRow.Cells(14).Value = 1 Then
            ' Stock is looked up by cell 2 and the product in cell 11 with the "*sev*" pattern. It
            ' follows the same clamp-then-clear rule as PValStok1.
            qtyx = ObteNiaTra2.F_stok(GridInvSU.ActiveRow.Cells(2).Text, GridInvSU.ActiveRow.Cells(11).Text, "*sev*")

            If qtyx < GridInvSU.ActiveRow.Cells(6).Value Then
                GridInvSU.ActiveRow.Cells(6).Value = qtyx
                MessageBox.Show("Stok hanya ada " & qtyx)
            End If
            If qtyx = 0 Then
                GridInvSU.ActiveRow.Cells(4).Value = ""
                GridInvSU.ActiveRow.Cells(11).Value = ""
                GridInvSU.ActiveRow.Cells(5).Value = 0
                GridInvSU.ActiveRow.Cells(6).Value = 0
                MessageBox.Show("Stok tidak ada")
            End If
        ElseIf GridInvSU.ActiveRow.Cells(15).Value = 1 Then
            ' If the product was changed from the earlier one in cell 17 and the new product lacks
            ' stock for the quantity, both product and quantity revert to cells 17 and 19.
            If GridInvSU.ActiveRow.Cells(11).Text <> GridInvSU.ActiveRow.Cells(17).Text Then
                qtyx = ObteNiaTra2.F_stok(GridInvSU.ActiveRow.Cells(2).Text, GridInvSU.ActiveRow.Cells(11).Text, "*sev*")
                If GridInvSU.ActiveRow.Cells(6).Value > qtyx Then
                    GridInvSU.ActiveRow.Cells(11).Value = GridInvSU.ActiveRow.Cells(17).Text
                    GridInvSU.ActiveRow.Cells(6).Value = GridInvSU.ActiveRow.Cells(19).Value
                    MessageBox.Show(" Produk tidak dapat diganti, Stok Produk hanya tinggal " & qtyx)
                End If
            End If
            If GridInvSU.ActiveRow.Cells(6).Value > GridInvSU.ActiveRow.Cells(19).Value Then
                qtyx = ObteNiaTra2.F_stok(GridInvSU.ActiveRow.Cells(2).Text, GridInvSU.ActiveRow.Cells(11).Text, "*sev*")
                ' For example, earlier 5, typed 12 and stock 4 give an increase of 7, which is
                ' more than 4, so the quantity becomes 5 + 4 = 9.
                If (GridInvSU.ActiveRow.Cells(6).Value - GridInvSU.ActiveRow.Cells(19).Value) > qtyx Then
                    GridInvSU.ActiveRow.Cells(6).Value = GridInvSU.ActiveRow.Cells(19).Value + qtyx
                    MessageBox.Show(" Stok hanya tinggal " & GridInvSU.ActiveRow.Cells(6).Value)
                End If
            End If
        End If
        ' The recalculation runs on every path, so totals reflect any clamped quantity.
        phitung3("qty")
    End Sub

    ''' <summary>
    ''' strjen picks the table. Any other value leaves the query empty and returns 0 without
    ''' querying.
    ''' </summary>
    Public Function StokSEV(ByVal strjen As String, ByVal strhp As String) As Decimal
        Dim myConn As New MySqlConnection
        StokSEV = 0
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            myConn.Open()
            mySQL = ""
            Select Case strjen
                Case "tld"
                    mySQL = "select `saldo` from `master_sev_tld` where `branch`=@branch and `msisdn`=@msisdn order by `msisdn`"
                Case "sd"
                    mySQL = "select `saldo` from `master_sev_sd` where `branch`=@branch and `msisdn`=@msisdn order by `msisdn`"
                Case "rs"
                    mySQL = "select `saldo` from `master_sev_rs` where `branch`=@branch and `msisdn`=@msisdn order by `msisdn`"
            End Select
            If mySQL.Trim <> "" Then
                myCommand = New MySqlCommand(mySQL, myConn)
                ' Nothing values are passed as empty strings, so the query still runs and simply
                ' matches no rows.
                myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
                myCommand.Parameters.AddWithValue("@msisdn", If(strhp, ""))
                Dim myReader As MySqlDataReader = myCommand.ExecuteReader
                ' If several rows match, the last one read is returned. A null saldo counts as 0,
                ' and no rows leaves 0.
                While myReader.Read
                    StokSEV = IIf(IsDBNull(myReader("saldo")), 0, myReader("saldo"))
                End While
                myReader.Close()
            End If


        Catch ex As Exception
            ' Errors are shown as a message and not raised, so callers get the value set before
            ' the failure, usually 0, and will clamp or clear the row.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Closing sits after the Try block, so it also runs after a caught error.
        myConn.Close()
    End Function
End Class
