' Moves stock values from transactions onto an inventory report table that is already loaded,
' filtered by region. P_Regionmutasirp reads rows from trhsinefb, either for every branch listed
' in master_region_detail or for one region, within a date window. For each row it builds a
' product key and finds the matching row in DtPersediaanGlobal. It then puts the amount into a
' before-period or in-period column and recalculates the row's closing totals. RBtn5_Click
' switches the form to region filtering.
Imports MySql.Data.MySqlClient
Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Sub P_Regionmutasirp()
        Dim Con As MySqlConnection = New MySqlConnection()
        Con = NorneMex1.F_Con(Strsvr, strusr, strpass, StrdbMain)

        Dim Dtr As MySqlDataReader
        Dim StrKet, StrSql As String
        Dim Xbacc As Boolean
        Dim xjenis, xproduk, xproduk1 As String
        Dim Xtgl1, XTgl2, XTgl3 As String
        Dim XTgl4 As Date
        Dim XTrdate As Date
        Dim XRN, XRP As Decimal
        Xtgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        XTgl4 = CboPeriod.ActiveRow.Cells(1).Value
        ' The window starts at the period date from CboPeriod, but never later than DTPTgl1, so
        ' movements between the two dates are still read as opening-balance changes.
        XTgl3 = XTgl4.ToString("yyyy-MM-dd")

        If XTgl4.Date > DTPTgl1.Value.Date Then
            XTgl3 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If

        XTgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")


        Con.Open()
        If CBoRegion.Text.ToLower.Trim = "all" Then
            StrSql = "select a.branch,a.`trdate`,a.`jenis`,a.`produk`,a.`produk1`,a.`rp` from trhsinefb a,`master_region_detail` b where " & _
               " a.`branch`=b.`kd_branch` AND (a.`trdate` BETWEEN @tgl3 AND @tgl2) " & _
               "order by a.branch,a.`trno`"
        Else
            StrSql = "select a.branch,a.`trdate`,a.`jenis`,a.`produk`,a.`produk1`,a.`rp` from trhsinefb a,`master_region_detail` b where " & _
               " a.`branch`=b.`kd_branch` AND b.`kd_region`=@region AND (a.`trdate` BETWEEN @tgl3 AND @tgl2) " & _
               "order by a.branch,a.`trno`"
        End If

        Dim cmd As New MySqlCommand(StrSql, Con)
        ' @region is bound in both cases, though only the single-region query uses it.
        cmd.Parameters.AddWithValue("@region", CBoRegion.Text)
        cmd.Parameters.AddWithValue("@tgl3", XTgl3)
        cmd.Parameters.AddWithValue("@tgl2", XTgl2)
        Dtr = cmd.ExecuteReader

        Do While Dtr.Read
            XTrdate = Dtr.GetDateTime("trdate")
            xjenis = IIf((IsDBNull(Dtr!jenis) = True), "", (Dtr!jenis))
            xproduk = IIf((IsDBNull(Dtr!produk) = True), "", (Dtr!produk))
            xproduk1 = IIf((IsDBNull(Dtr!produk1) = True), "", (Dtr!produk1))
            XRP = IIf((IsDBNull(Dtr!rp) = True), 0, Dtr!rp)
            XRN = 0
            ' Type "1" keys on produk alone. Other types append produk1 when it is not blank. For
            ' example, type "3" with produk "A" and produk1 "B" gives "SDAB".
            If xjenis = "1" Then
                StrKet = xproduk
            Else
                StrKet = xproduk
                If xproduk1.Trim <> "" Then
                    StrKet = xproduk & xproduk1
                End If
            End If

            Select Case xjenis
                Case "2"
                    StrKet = "TLD" & StrKet
                Case "3"
                    StrKet = "SD" & StrKet
                Case "4"
                    StrKet = "RS" & StrKet
            End Select

            Xbacc = False

            For Each row As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                ' Rows whose key matches no report row change nothing, and only the first match is
                ' updated.
                If row.Item(3).ToString.Trim = StrKet.Trim Then
                    Xbacc = True
                    ' Rows dated before DTPTgl1 reduce the opening value in column 6. Later rows
                    ' add to column 14.
                    If XTrdate < DTPTgl1.Value.Date Then
                        row(5) -= 0
                        row(6) -= XRP
                    Else
                        row(13) += 0
                        row(14) += XRP
                    End If
                    row(15) = (row(5) + row(7) + row(9) + row(21)) _
                    - (row(11) + row(13) + row(23))
                    ' The closing value is the inflow columns minus the outflow columns. For
                    ' example, 6=100 and 14=30 with the rest at zero gives 70.
                    row(16) = (row(6) + row(8) + row(10) + row(22)) _
                    - (row(12) + row(14) + row(24))
                    Exit For
                End If
            Next

        Loop

        Dtr.Close()
        Con.Close()

    End Sub


    ''' <summary>
    ''' Shows the region picker in place of the branch picker.
    ''' </summary>
    Private Sub RBtn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn5.Click
        CBoRegion.Visible = True
        Label1.Visible = False
        CboBra.Visible = False
    End Sub
End Class
