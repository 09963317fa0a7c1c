' Adds outgoing stock for one branch into the DtPersediaanGlobal table of DSLapInventory1,
' switches the form between two document kinds, loads the transaction types for the chosen kind,
' and starts a stock reconciliation for an open period. P_keluar reads two sets of transaction
' rows over a date window and, for each product, either updates its existing row or appends a new
' one, then recomputes columns 15 and 16. Both radio-button handlers call p_tipe first, which
' refills DtTipe based on which button is checked, and then they show or hide grid columns and
' controls. BtnRekon_Click finds the earliest open period for strgbra and passes its dates to
' Chk_Saldo_Awal.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient


Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Matches rows to products through the trimmed column 3 and splits each transaction by date:
    ''' days before DTPTgl go to column 5, while DTPTgl's own day goes to column 11 or 13, depending
    ''' on the source.
    ''' </summary>
    Public Sub P_keluar(ByVal strbranch As String)
        Dim cn As New MySqlConnection
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strSQL, strtglawal, strtglakhir, strtgl, strbarang, strdesc, strno, Strsts, strttp As String
        Dim dtgltrn, dtp2 As Date
        Dim dqty, dsatuan, dharga, dpromosi, diskon, dbonus, dbayarh, dbayart, dkurang, dPD, dPK, dPE, dGLBD, dGLBK As Decimal
        Dim drow, drownew As DataRow
        Dim cmd As MySqlCommand

        strtglawal = Me.DTPTgl.Value.ToString("yyyy-MM-dd")
        dtp2 = Me.dtp1.Date
        strtgl = dtp2.ToString("yyyy-MM-dd")
        ' The window runs from dtp1 to DTPTgl, but is clamped so that it never starts after
        ' DTPTgl; e.g. dtp1 on the 10th and DTPTgl on the 5th gives a window of the 5th to the
        ' 5th.
        If Me.dtp1.Date > Me.DTPTgl.Value.Date Then
            strtgl = Me.DTPTgl.Value.ToString("yyyy-MM-dd")
        End If
        strtglakhir = Me.DTPTgl.Value.ToString("yyyy-MM-dd")

        ' Any exception shows its message and skips the remaining rows and queries, but changes
        ' already made to the table are kept; the connection is still closed after the Try.
        Try
            cn.Open()

            'SELECT Surat Jalan Barang Masuk
            strSQL = "select a.`trdate`,a.`type`,b.`product`,b.`qty`,c.`desc` " & _
            "from trhsinfa a,trdsinfa b,master_product c where " & _
            " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch" & _
            "  AND (a.`trdate` BETWEEN '" & strtgl & "' AND '" & strtglakhir & _
            "') order by a.`trno`,c.`desc`"
            ' The dates go into the SQL as yyyy-MM-dd literals and BETWEEN includes both ends,
            ' while the branch is passed as a parameter.
            cmd = New MySqlCommand(strSQL, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            Dim myReader7 As MySqlDataReader = cmd.ExecuteReader()

            While myReader7.Read
                dtgltrn = myReader7.GetDateTime("trdate")
                ' A null type becomes an empty string, which matches no Case below, so that row is
                ' ignored.
                Strsts = IIf(IsDBNull(myReader7("type")), "", myReader7("type"))
                strbarang = IIf(IsDBNull(myReader7("product")), "", myReader7("product"))
                strdesc = IIf(IsDBNull(myReader7("desc")), "", myReader7("desc"))
                dqty = IIf(IsDBNull(myReader7("qty")) = True, 0, myReader7("qty"))

                ' With dpromosi at zero, the amounts added to or taken from columns 6 and 14 are
                ' always zero, so only the quantity columns move for this source.
                dpromosi = 0

                ' Only these five type codes count as outgoing; rows of any other type leave the
                ' table unchanged.
                Select Case Strsts
                    Case "001", "003", "005", "006", "007"
                        Dim edit1 As Boolean = False
                        For Each drow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                            ' Only the first row whose trimmed product matches is updated, because
                            ' of the Exit For; any later duplicate rows for the same product stay
                            ' untouched.
                            If drow(3).ToString.Trim = strbarang.Trim Then
                                edit1 = True
                                ' This compares against the picked date at midnight, so a
                                ' transaction on the picked day goes to the outgoing columns
                                ' whatever time of day the picker holds.
                                If dtgltrn < Me.DTPTgl.Value.Date Then
                                    ' E.g. with dtp1 on the 3rd and DTPTgl on the 5th, rows dated
                                    ' the 3rd and 4th lower column 5, and a row dated the 5th adds
                                    ' to column 13.
                                    drow(5) -= dqty
                                    drow(6) -= (dqty * dpromosi) / 1.1
                                Else
                                    drow(13) += dqty
                                    drow(14) += (dqty * dpromosi) / 1.1
                                End If
                                ' Column 15 is (5+7+9)-(11+13); e.g. 10+4+0 minus 2+3 gives 9.
                                ' Column 16 applies the same formula to columns 6, 8, 10, 12 and
                                ' 14.
                                drow(15) = (drow(5) + drow(7) + drow(9)) - (drow(11) + drow(13))
                                drow(16) = (drow(6) + drow(8) + drow(10)) - (drow(12) + drow(14))

                                Exit For
                            End If
                        Next
                        If edit1 = False Then
                            ' A new row is built only when no existing row matched; it gets blank
                            ' columns 0 to 2, a zero in column 18, and the same date split and
                            ' totals as the update path.
                            drownew = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                            drownew(0) = ""
                            drownew(1) = ""
                            drownew(2) = ""
                            drownew(18) = 0
                            drownew(3) = strbarang
                            drownew(4) = strdesc

                            If dtgltrn < Me.DTPTgl.Value.Date Then
                                drownew(5) -= dqty
                                drownew(6) -= (dqty * dpromosi) / 1.1
                            Else
                                drownew(13) += dqty
                                drownew(14) += (dqty * dpromosi) / 1.1
                            End If

                            drownew(15) = (drownew(5) + drownew(7) + drownew(9)) - (drownew(11) + drownew(13))
                            drownew(16) = (drownew(6) + drownew(8) + drownew(10)) - (drownew(12) + drownew(14))

                            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drownew)
                        End If
                End Select
            End While
            myReader7.Close()

            'SELEK Faktur Barang Masuk
            strSQL = "select a.`trdate`,a.`disc` as `disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,c.`desc` " & _
          "from trhinvfa a,trdinvfa b,master_product c where " & _
          " a.`branch`=b.`branch` AND a.`trno`=b.`trno` AND b.`product`= c.`product` AND a.`branch`=@branch" & _
          "  AND (a.`trdate` BETWEEN '" & strtgl & "' AND '" & strtglakhir & _
          "') order by a.`trno`,c.`desc`"
            ' Unlike the first query, this one has no type filter, so every invoice row in the
            ' window counts, and rows on DTPTgl's day go to column 11 rather than 13.
            cmd = New MySqlCommand(strSQL, cn)
            cmd.Parameters.AddWithValue("@branch", strbranch)
            Dim myReader8 As MySqlDataReader = cmd.ExecuteReader()

            While myReader8.Read
                dtgltrn = myReader8.GetDateTime("trdate")

                strbarang = IIf(IsDBNull(myReader8("product")), "", myReader8("product"))
                strdesc = IIf(IsDBNull(myReader8("desc")), "", myReader8("desc"))
                dqty = IIf(IsDBNull(myReader8("qty")) = True, 0, myReader8("qty"))
                diskon = IIf(IsDBNull(myReader8("disc")) = True, 0, myReader8("disc"))
                dpromosi = IIf(IsDBNull(myReader8("disca")) = True, 0, myReader8("disca"))
                dharga = IIf(IsDBNull(myReader8("price")) = True, 0, myReader8("price"))
                dpromosi = 0
                ' dpromosi was reset to zero just above, so dbayart is zero, and columns 6, 12 and
                ' 16 do not change for this source.
                dbayart = (dqty * dpromosi) / 1.1
                Dim edit1 As Boolean = False
                For Each drow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                    If drow(3).ToString.Trim = strbarang.Trim Then
                        edit1 = True
                        If dtgltrn < Me.DTPTgl.Value.Date Then
                            drow(5) -= dqty
                            drow(6) -= dbayart
                        Else
                            ' Keeping this source in column 11 and the first source in column 13
                            ' keeps them apart, while both still lower the total in column 15.
                            drow(11) += dqty
                            drow(12) += dbayart
                        End If
                        drow(15) = (drow(5) + drow(7) + drow(9)) - (drow(11) + drow(13))
                        drow(16) = (drow(6) + drow(8) + drow(10)) - (drow(12) + drow(14))

                        Exit For
                    End If
                Next
                If edit1 = False Then
                    drownew = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow()
                    drownew(0) = ""
                    drownew(1) = ""
                    drownew(2) = ""
                    drownew(18) = 0
                    drownew(3) = strbarang
                    drownew(4) = strdesc

                    If dtgltrn < Me.DTPTgl.Value.Date Then
                        drownew(5) -= dqty
                        drownew(6) -= dbayart
                    Else
                        drownew(11) += dqty
                        drownew(12) += dbayart
                    End If
                    drownew(15) = (drownew(5) + drownew(7) + drownew(9)) - (drownew(11) + drownew(13))
                    drownew(16) = (drownew(6) + drownew(8) + drownew(10)) - (drownew(12) + drownew(14))

                    DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(drownew)
                End If
            End While
            myReader8.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' The close runs whether or not the Try failed, because the Catch does not return.
        cn.Close()
    End Sub

    ''' <summary>
    ''' p_tipe runs first and branches on the Checked state of these buttons. CboKe is then bound to
    ''' DtLoc, grid columns 2, 6 and 7 are shown, columns 23 and 24 are hidden, and the destination
    ''' buttons are hidden.
    ''' </summary>
    Private Sub RBtnJnsSrn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnJnsSrn1.Click
        p_tipe()
        CboCons.Enabled = True
        CboDari.Enabled = True
        CboKe.DataSource = DtLoc
        GridMasuk.DisplayLayout.Bands(0).Columns(2).Hidden = False
        GridMasuk.DisplayLayout.Bands(0).Columns(6).Hidden = False
        GridMasuk.DisplayLayout.Bands(0).Columns(7).Hidden = False
        GridMasuk.DisplayLayout.Bands(0).Columns(23).Hidden = True
        GridMasuk.DisplayLayout.Bands(0).Columns(24).Hidden = True
        Label15.Visible = False
        RBtnKe1.Visible = False
        RBtnKe2.Visible = False
        RBtnKe3.Visible = False
        TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' This is the mirror of the first handler: CboCons and CboDari are disabled, RBtnKe1 is
    ''' checked as the default, CboKe is bound to DtTLD, and the grid column visibility is swapped.
    ''' </summary>
    Private Sub RBtnJnsSrn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnJnsSrn2.Click
        p_tipe()
        CboCons.Enabled = False
        CboDari.Enabled = False
        RBtnKe1.Checked = True
        CboKe.DataSource = DtTLD
        GridMasuk.DisplayLayout.Bands(0).Columns(2).Hidden = True
        GridMasuk.DisplayLayout.Bands(0).Columns(6).Hidden = True
        GridMasuk.DisplayLayout.Bands(0).Columns(7).Hidden = True
        GridMasuk.DisplayLayout.Bands(0).Columns(23).Hidden = False
        GridMasuk.DisplayLayout.Bands(0).Columns(24).Hidden = False
        Label15.Visible = True
        RBtnKe1.Visible = True
        RBtnKe1.Enabled = True
        RBtnKe2.Visible = True
        RBtnKe2.Enabled = True
        RBtnKe3.Visible = True
        RBtnKe3.Enabled = True
        TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Clears DtTipe before reading, so it holds only the types of the current choice. mySQL and
    ''' myCommand are not declared here, so if neither button is checked, the statement already held
    ''' in mySQL runs.
    ''' </summary>
    Public Sub p_tipe()
        Dim dbcon As New MySqlConnection
        dbcon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim rmyReaderd As MySqlDataReader
        Dim drow As DataRow
        Try
            dbcon.Open()
            DtTipe.Clear()
            If RBtnJnsSrn1.Checked = True Then
                ' The first kind filters by the strformcode parameter; the second uses the fixed
                ' code 'WPS', where the added parameter is simply not referenced.
                mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`=@form_code order by `code`"
            End If
            If RBtnJnsSrn2.Checked = True Then
                mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WPS' order by `code`"
            End If
            myCommand = New MySqlCommand(mySQL, dbcon)
            myCommand.Parameters.AddWithValue("@form_code", strformcode)
            rmyReaderd = myCommand.ExecuteReader
            While rmyReaderd.Read
                drow = DtTipe.NewRow
                ' Column 0 gets the name and column 1 gets the code, with nulls stored as empty
                ' strings.
                drow(0) = IIf(IsDBNull(rmyReaderd("name")) = True, "", rmyReaderd("name"))
                drow(1) = IIf(IsDBNull(rmyReaderd("code")) = True, "", rmyReaderd("code"))
                DtTipe.Rows.Add(drow)
            End While
            rmyReaderd.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        dbcon.Close()

    End Sub

    ''' <summary>
    ''' Reconciles only when an open period exists for strgbra; if the period lookup fails or finds
    ''' nothing, Chk_Saldo_Awal is never called.
    ''' </summary>
    Private Sub BtnRekon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRekon.Click
        Dim MyNorneMex As New NorneMex
        Dim MyObteNiaTra As New ObteNiaTra
        Dim Dbcon As New MySqlConnection

        Dim mycmd As New MySqlCommand
        Dim myReader1 As MySqlDataReader
        Dim tgl_from, tgl_to As Date
        Dim found As Boolean

        Dbcon = MyNorneMex.F_con(Strsvr, strusr, strpass, StrdbMain)

        found = False
        Try

            Dbcon.Open()

            ' Sorting by year and then month makes the first row read the earliest open period.
            mySQL = "select `year`,`month`,`date_from`,`date_to`,`status` " & _
                    "from `master_periode` where `status`='O' and `branch`=@branch " & _
                    "order by `year`,`month`"

            mycmd = New MySqlCommand(mySQL, Dbcon)
            mycmd.Parameters.AddWithValue("@branch", strgbra)
            myReader1 = mycmd.ExecuteReader
            ' Only the first row is used, because Exit While leaves the loop at once; found
            ' records that a row existed.
            While myReader1.Read
                ' A null date cannot convert to Date and would throw, which the Catch turns into a
                ' message and an early return.
                tgl_from = myReader1("date_from")
                tgl_to = myReader1("date_to")
                found = True
                Exit While
            End While
            myReader1.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
            Dbcon.Close()
            ' Returning here skips the reconciliation and its completion message.
            Return
        End Try
        Dbcon.Close()

        If found = True Then
            ' The period bounds are passed as yyyyMMdd strings, without separators, unlike the
            ' yyyy-MM-dd format used by P_keluar.
            Chk_Saldo_Awal(strgbra, tgl_from.ToString("yyyyMMdd"), tgl_to.ToString("yyyyMMdd"))
            MessageBox.Show("Rekon Stok selesai")
        Else
            MessageBox.Show("Rekon dibatalkan, tidak ada periode yang Open")
        End If

    End Sub
End Class
