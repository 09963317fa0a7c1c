Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Quick edit of goods purchase orders (trhpofa/trdpofa), the purchase twin of FrmInvQEdit: the
''' orders of a date range are listed, the lines of the active one shown below, and the supplier PO
''' number, remarks, quantities, prices and discounts can be corrected in place and saved at once.
''' The order's bill (tagihan) is worked out again as FrmPO does.
''' </summary>
Public Class FrmQEditPO

    Dim NorneMex1 As New NorneMex
    Dim MySql As String

    Private Sub FrmQEditPO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DtpFrom.Value = Now
        DtpTo.Value = Now
        TTips.SetToolTip(GridDtl, "Ubah Jumlah, Harga dan Disc lalu klik Simpan")
        ' Only the supplier PO number and remarks of an order, and quantity, price and discount of
        ' a line, are edited here.
        For i As Integer = 0 To 9
            GridHdr.DisplayLayout.Bands(0).Columns(i).CellActivation = IIf(i = 4 Or i = 5, Activation.AllowEdit, Activation.NoEdit)
            GridHdr.DisplayLayout.Bands(0).Columns(i).Hidden = (i >= 7)
        Next
        For i As Integer = 0 To 8
            GridDtl.DisplayLayout.Bands(0).Columns(i).CellActivation = IIf(i >= 4 And i <= 6, Activation.AllowEdit, Activation.NoEdit)
        Next
        GridDtl.DisplayLayout.Bands(0).Columns(0).Hidden = True
    End Sub

    ''' <summary>
    ''' Lists the branch's orders dated in the range; an order already closed (dst 006) is listed
    ''' but its lines can't be changed.
    ''' </summary>
    Public Sub PViewHdr()
        DtDtl.Rows.Clear()
        DtHdr.Rows.Clear()
        Dim Conn As New MySqlConnection
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        MySql = "select a.`trno`,a.`trdate`,b.`name`,a.`po_no`,a.`Remarks`,a.`ppn_type`,a.`disca`,a.`tagihan`,a.`dst` from `trhpofa` a, `master_supplier` b " & _
            "where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`branch`=@branch and a.`trdate` BETWEEN @datefr AND @dateto order by a.`trno`"
        Try
            Conn.Open()
            Dim Cmd As New MySqlCommand(MySql, Conn)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            Cmd.Parameters.AddWithValue("@datefr", DtpFrom.Value.ToString("yyyy-MM-dd"))
            Cmd.Parameters.AddWithValue("@dateto", DtpTo.Value.ToString("yyyy-MM-dd"))
            Dim drh As MySqlDataReader = Cmd.ExecuteReader
            Dim hno As Integer = 0
            Do While drh.Read()
                hno += 1
                Dim Rowh As DataRow = DtHdr.NewRow
                Rowh(0) = hno
                Rowh(1) = drh("trno")
                Rowh(2) = drh("trdate")
                Rowh(3) = IIf(IsDBNull(drh("name")), "", drh("name"))
                Rowh(4) = IIf(IsDBNull(drh("po_no")), "", drh("po_no"))
                Rowh(5) = IIf(IsDBNull(drh("Remarks")), "", drh("Remarks"))
                Rowh(6) = IIf(IsDBNull(drh("tagihan")), 0, drh("tagihan"))
                Rowh(7) = IIf(IsDBNull(drh("ppn_type")), "", drh("ppn_type"))
                Rowh(8) = IIf(IsDBNull(drh("disca")), 0, drh("disca"))
                Rowh(9) = IIf(IsDBNull(drh("dst")), "", drh("dst"))
                DtHdr.Rows.Add(Rowh)
            Loop
            drh.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        Conn.Close()
        DtHdr.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Shows the lines of order intno; they are read again only when another order is picked, so
    ''' edits stay until saved.
    ''' </summary>
    Public Sub PViewDtl(ByVal intno As Integer, ByVal strdst As String)
        DtDtl.Rows.Clear()
        Dim Conn As New MySqlConnection
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        MySql = "select a.`line`,a.`product`,b.`desc`,a.`qty`,a.`price`,a.`disc`,a.`disca` from `trdpofa` a, `master_product` b " & _
            "where a.`product`=b.`product` and a.`branch`=@branch and a.`trno`=@trno order by a.`line`"
        Try
            Conn.Open()
            Dim Cmd As New MySqlCommand(MySql, Conn)
            Cmd.Parameters.AddWithValue("@branch", strgbra)
            Cmd.Parameters.AddWithValue("@trno", intno)
            Dim drd As MySqlDataReader = Cmd.ExecuteReader
            Do While drd.Read()
                Dim Rowd As DataRow = DtDtl.NewRow
                Dim decqty As Decimal = IIf(IsDBNull(drd("qty")), 0, drd("qty"))
                Dim decprice As Decimal = IIf(IsDBNull(drd("price")), 0, drd("price"))
                Rowd(0) = intno
                Rowd(1) = drd("line")
                Rowd(2) = IIf(IsDBNull(drd("product")), "", drd("product"))
                Rowd(3) = IIf(IsDBNull(drd("desc")), "", drd("desc"))
                Rowd(4) = decqty
                Rowd(5) = decprice
                Rowd(6) = IIf(IsDBNull(drd("disc")), 0, drd("disc"))
                Rowd(7) = IIf(IsDBNull(drd("disca")), 0, drd("disca"))
                Rowd(8) = decqty * decprice - Rowd(7)
                DtDtl.Rows.Add(Rowd)
            Loop
            drd.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        Conn.Close()
        DtDtl.AcceptChanges()
        Dim act As Activation = IIf(strdst = "006", Activation.NoEdit, Activation.AllowEdit)
        For i As Integer = 4 To 6
            GridDtl.DisplayLayout.Bands(0).Columns(i).CellActivation = act
        Next
    End Sub

    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnView.Click
        Me.Cursor = Cursors.WaitCursor
        PViewHdr()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub GridHdr_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridHdr.AfterRowActivate
        If GridHdr.ActiveRow Is Nothing Then Exit Sub
        If DtDtl.GetChanges() IsNot Nothing Then
            If MessageBox.Show("Perubahan baris PO belum disimpan, simpan sekarang?", "Simpan", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then PSave()
        End If
        PViewDtl(GridHdr.ActiveRow.Cells(1).Value, GridHdr.ActiveRow.Cells(9).Text.Trim)
    End Sub

    ''' <summary>
    ''' A changed line gets its amount again: qty times price less the discount, the discount amount
    ''' following the percent as in FrmPO.
    ''' </summary>
    Private Sub GridDtl_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridDtl.CellChange
        GridDtl.UpdateData()
        Dim row As UltraGridRow = e.Cell.Row
        Dim decqty As Decimal = Val(row.Cells(4).Text)
        Dim decprice As Decimal = Val(row.Cells(5).Text)
        Dim decdisc As Decimal = Val(row.Cells(6).Text)
        row.Cells(7).Value = decqty * decprice * (decdisc / 100)
        row.Cells(8).Value = decqty * decprice - row.Cells(7).Value
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If intEdit <> 1 Then
            MessageBox.Show("Anda tidak boleh Koreksi Trx atau hubungin dep Finance")
            Exit Sub
        End If
        PSave()
    End Sub

    ''' <summary>
    ''' Writes the changed header fields and lines, then the bill of each order whose lines
    ''' changed: the lines' total less the order discount, plus 10% for PPN type 3.
    ''' </summary>
    Public Sub PSave()
        GridHdr.UpdateData()
        GridDtl.UpdateData()
        Dim NorneMexX As New ObteNiaTra
        Dim Conn As New MySqlConnection
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Me.Cursor = Cursors.WaitCursor
        Try
            Conn.Open()
            For Each Rowh As DataRow In DtHdr.Rows
                If Rowh.RowState = DataRowState.Modified Then
                    Dim Cmd As New MySqlCommand("UPDATE `trhpofa` SET `user_update`=@user,`grpu`=@grp,`po_no`=@po_no,`Remarks`=@remarks WHERE `branch`=@branch AND `trno`=@trno", Conn)
                    Cmd.Parameters.AddWithValue("@user", strusr)
                    Cmd.Parameters.AddWithValue("@grp", strgrp)
                    Cmd.Parameters.AddWithValue("@po_no", Rowh(4))
                    Cmd.Parameters.AddWithValue("@remarks", Rowh(5))
                    Cmd.Parameters.AddWithValue("@branch", strgbra)
                    Cmd.Parameters.AddWithValue("@trno", Rowh(1))
                    Cmd.ExecuteNonQuery()
                End If
            Next
            Dim intno As Integer = 0
            For Each Rowd As DataRow In DtDtl.Rows
                intno = Rowd(0)
                If Rowd.RowState = DataRowState.Modified Then
                    Dim Cmd As New MySqlCommand("UPDATE `trdpofa` SET `user_update`=@user,`grpu`=@grp,`qty`=@qty,`price`=@price,`disc`=@disc,`disca`=@disca WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line", Conn)
                    Cmd.Parameters.AddWithValue("@user", strusr)
                    Cmd.Parameters.AddWithValue("@grp", strgrp)
                    Cmd.Parameters.AddWithValue("@qty", Rowd(4))
                    Cmd.Parameters.AddWithValue("@price", Rowd(5))
                    Cmd.Parameters.AddWithValue("@disc", Rowd(6))
                    Cmd.Parameters.AddWithValue("@disca", Rowd(7))
                    Cmd.Parameters.AddWithValue("@branch", strgbra)
                    Cmd.Parameters.AddWithValue("@trno", Rowd(0))
                    Cmd.Parameters.AddWithValue("@line", Rowd(1))
                    Cmd.ExecuteNonQuery()
                End If
            Next
            If DtDtl.GetChanges() IsNot Nothing Then
                Dim dectotal As Decimal = 0
                For Each Rowd As DataRow In DtDtl.Rows
                    dectotal += Rowd(8)
                Next
                For Each Rowh As DataRow In DtHdr.Rows
                    If Rowh(1) = intno Then
                        Dim decbayar As Decimal = dectotal - Rowh(8)
                        If Rowh(7).ToString = "3" Then decbayar = decbayar + decbayar * 0.1
                        Dim Cmd As New MySqlCommand("UPDATE `trhpofa` SET `tagihan`=@tagihan WHERE `branch`=@branch AND `trno`=@trno", Conn)
                        Cmd.Parameters.AddWithValue("@tagihan", decbayar)
                        Cmd.Parameters.AddWithValue("@branch", strgbra)
                        Cmd.Parameters.AddWithValue("@trno", intno)
                        Cmd.ExecuteNonQuery()
                        Rowh(6) = decbayar
                    End If
                Next
            End If
            DtHdr.AcceptChanges()
            DtDtl.AcceptChanges()
            MessageBox.Show("Data telah disimpan")
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        Conn.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

End Class
