' Builds value movements for one branch by reading trhsinefb transactions and applying each amount
' to the matching product row already loaded in DSLapInventory1's DtPersediaanGlobal table. That
' table must be filled before P_mutasirp runs, because transactions whose product has no row are
' skipped. After each change, the row's two balance columns are recomputed.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Public Sub P_mutasirp(ByVal strbranch As String)
        Dim _msg As String
        Dim Cn As New MySqlConnection
        Cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim datesa, datesf As String
        Dim datefix, datetrans As Date
        Dim rp As Decimal
        Dim product As String
        Dim produk, produk1, Jns As String

        datesa = DTPTgl1.Value.ToString("yyyy-MM-dd")
        datefix = CboPeriod.ActiveRow.Cells(1).Value
        datesf = datefix.ToString("yyyy-MM-dd")
        ' The lower bound is the earlier of the period date and DTPTgl1, so transactions dated
        ' before DTPTgl1 are still read and applied to the opening value.
        If datefix.Date > DTPTgl1.Value.Date Then
            datesf = DTPTgl1.Value.ToString("yyyy-MM-dd")
        End If
        ' DTPTgl2 is the upper bound, and BETWEEN includes both ends.
        datesa = DTPTgl2.Value.ToString("yyyy-MM-dd")

        Try
            Cn.Open()
            _msg = "select `trdate`,`jenis`,`produk`,`produk1`,`rp` from trhsinefb where `branch`=@branch " & _
                   " AND (`trdate` BETWEEN '" & datesf & "' AND '" & datesa & "') order by `trno`"

            Dim dcmd As New MySqlCommand(_msg, Cn)
            dcmd.Parameters.AddWithValue("@branch", strbranch)
            Dim dr As MySqlDataReader = dcmd.ExecuteReader()
            While dr.Read()
                datetrans = dr.GetDateTime("trdate")
                ' Nulls become an empty string or zero, so the key building and sums below never
                ' see DBNull.
                Jns = IIf(IsDBNull(dr.Item("jenis")) = True, "", dr.Item("jenis"))
                produk = IIf(IsDBNull(dr.Item("produk")) = True, "", dr.Item("produk"))
                produk1 = IIf(IsDBNull(dr.Item("produk1")) = True, "", dr.Item("produk1"))
                rp = IIf(IsDBNull(dr.Item("rp")) = True, 0, dr.Item("rp"))

                Dim crd As Decimal
                crd = 0
                ' For jenis "1" the key is produk alone; otherwise it is produk plus produk1 when
                ' produk1 is not blank, so "A" and "01" give "A01".
                If Jns = "1" Then
                    product = produk
                Else
                    product = produk
                    If produk1.Trim <> "" Then
                        product = produk & produk1
                    End If
                End If

                Dim flag As Boolean = False

                ' Column 3 holds the product key, and only the first matching row is updated.
                For Each rw As DataRow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If rw(3).ToString.Trim = product.Trim Then
                        flag = True
                        ' Dates are compared by calendar day only, time of day ignored.
                        ' Earlier rows lower the opening value; later ones add to an outgoing
                        ' column. Quantities stay unchanged.
                        If datetrans.Date < DTPTgl1.Value.Date Then
                            rw(5) -= 0 'qty 
                            rw(6) -= rp 'nilai
                        Else
                            rw(13) += 0
                            rw(14) += rp
                        End If
                        ' Each balance is its in-columns minus its out-columns. For example, an
                        ' opening value of 100 reduced by an rp of 30, with no other movements,
                        ' gives 70.
                        rw(15) = (rw(5) + rw(7) + rw(9) + rw(21)) - (rw(11) + rw(13) + rw(23))
                        rw(16) = (rw(6) + rw(8) + rw(10) + rw(22)) - (rw(12) + rw(14) + rw(24))
                        Exit For
                    End If
                Next
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' This runs after both success and failure, so the connection is closed either way.
        Cn.Close()
    End Sub

End Class
