' Loads invoice detail lines that carry a positive service charge (tagihan_sev) for the current
' branch and a chosen date range into two DataTables, and reacts to edits in several grids by
' marking rows instead of changing the data store. PViewSev reads trdinvfb rows into DTSEV and
' PViewSevUnit reads trdinvfc rows into DtSevUnit. Both use a three-part UNION that takes the
' counterparty name from the branch, supplier or customer master according to type_cust 1, 2 or 3.
' The grid handlers colour the active row and write a status code into a fixed cell: 1 for an
' edited row, 2 for a row chosen for deletion. Deleted rows stay in the grid with that mark.
Imports System.Math
Imports Microsoft.VisualBasic.Strings
Imports Microsoft.VisualBasic.FileIO
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports LumenWorks.Framework.IO.Csv
Imports System.Data.Odbc
Imports System.Data.OleDb

Partial Public Class FrmInvQEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds DTSEV from the query, numbering rows as they are read. It then sorts GridInvS by
    ''' column 16 and renumbers column 0 so the numbers follow the sorted order.
    ''' </summary>
    Public Sub PViewSev()
        Dim Cn As New MySqlConnection
        Cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DRt As MySqlDataReader
        Dim trno As Integer
        Dim trdate As Date
        Dim dttopup As Date
        Dim cd_sales, name_cs, topup_type, disc_type, from_MSISDN, To_MSISDN, hour_topup, noref As String
        Dim bayar As Decimal
        Dim disca As Decimal
        Dim qty As Decimal
        Dim disc As Decimal
        Dim row As DataRow
        Dim StrNo As String
        Dim lin As Integer
        Dim NumRow As Integer
        Dim rssl As Integer

        Try


            Dim dtpfrm As String
            ' Both bounds are passed as date-only yyyy-MM-dd strings, and BETWEEN includes both
            ' ends.
            dtpfrm = DtpFrom.Value.ToString("yyyy-MM-dd")

            Dim strdtto As String
            strdtto = DtpTo.Value.ToString("yyyy-MM-dd")

            Dim Sales As String
            Sales = ""
            ' The sales filter applies only when the combo has text and an active row. Text typed
            ' without a selection leaves Sales empty, and every salesperson is included.
            If CboSales.Text <> "" AndAlso CboSales.ActiveRow IsNot Nothing Then
                Dim row1 As UltraGridRow = CboSales.ActiveRow
                Sales = row1.Cells(1).Value
            End If


            ' Each UNION part joins detail a to header b on branch and trno, and joins the name
            ' table c on branch and cd_cust = code. The sales condition must be appended to each
            ' part separately because each part has its own WHERE. UNION also drops rows that are
            ' duplicated across the parts.
            StrNo = "select distinct a.`trno`,b.`cd_sales`,b.`trdate`,a.`topup_type`,a.`disc_type`,a.`from_MSISDN`,a.`to_MSISDN`,a.`dt_topup`,a.`hour_topup`,a.`disc`,a.`disca`,a.`Qty`,a.`noref`,a.`line`,a.`bayar`,c.`name`,a.`harga_modal` from `trdinvfb` a,`trhinvfa` b, `master_branch` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`cd_cust`=c.`code` and b.`type_cust`='1' and a.`branch`=@bra AND b.`tagihan_sev`>0 AND b.`trdate` BETWEEN @dtfrom AND @dtto "
            If Sales.Trim <> "" Then
                StrNo = StrNo & " and b.`cd_sales`=@sales"
            End If
            StrNo = StrNo & " UNION select distinct a1.`trno`,b1.`cd_sales`,b1.`trdate`,a1.`topup_type`,a1.`disc_type`,a1.`from_MSISDN`,a1.`to_MSISDN`,a1.`dt_topup`,a1.`hour_topup`,a1.`disc`,a1.`disca`,a1.`Qty`,a1.`noref`,a1.`line`,a1.`bayar`,c1.`name`,a1.`harga_modal` from `trdinvfb` a1,`trhinvfa` b1, `master_supplier` c1 where a1.`branch`=b1.`branch` and a1.`branch`=c1.`branch` and a1.`trno`=b1.`trno` and a1.`branch`=c1.`branch` and b1.`cd_cust`=c1.`code` and b1.`type_cust`='2' and a1.`branch`=@bra AND b1.`tagihan_sev`>0 AND b1.`trdate` BETWEEN @dtfrom AND @dtto "
            If Sales.Trim <> "" Then
                StrNo = StrNo & " and b1.`cd_sales`=@sales"
            End If
            StrNo = StrNo & " UNION select distinct a2.`trno`,b2.`cd_sales`,b2.`trdate`,a2.`topup_type`,a2.`disc_type`,a2.`from_MSISDN`,a2.`to_MSISDN`,a2.`dt_topup`,a2.`hour_topup`,a2.`disc`,a2.`disca`,a2.`Qty`,a2.`noref`,a2.`line`,a2.`bayar`,c2.`name`,a2.`harga_modal` from `trdinvfb` a2,`trhinvfa` b2, `master_customer` c2 where a2.`branch`=b2.`branch` and a2.`branch`=c2.`branch` and a2.`trno`=b2.`trno` and a2.`branch`=c2.`branch` and b2.`cd_cust`=c2.`code` and b2.`type_cust`='3' and a2.`branch`=@bra AND b2.`tagihan_sev`>0 AND b2.`trdate` BETWEEN @dtfrom AND @dtto "
            If Sales.Trim <> "" Then
                StrNo = StrNo & " and b2.`cd_sales`=@sales"
            End If

            ' Clearing first means each call replaces the previous result instead of appending to
            ' it.
            DTSEV.Rows.Clear()
            Cn.Open()
            Dim CmSv As New MySqlCommand(StrNo, Cn)
            CmSv.Parameters.AddWithValue("@bra", strgbra)
            CmSv.Parameters.AddWithValue("@dtfrom", dtpfrm)
            CmSv.Parameters.AddWithValue("@dtto", strdtto)
            ' @sales is always bound, even when no part of the query refers to it.
            CmSv.Parameters.AddWithValue("@sales", Sales)
            DRt = CmSv.ExecuteReader
            Do While DRt.Read
                trno = IIf(IsDBNull(DRt.GetInt64("trno")), 0, DRt.GetInt64("trno")) 'Trno
                trdate = IIf(IsDBNull(DRt.GetDateTime("trdate")), Now, DRt.GetDateTime("trdate")) 'tanggal

                ' Item returns DBNull for a null column, so null text fields become empty strings
                ' in the table.
                cd_sales = IIf(IsDBNull(DRt.Item("cd_sales")) = True, "", DRt.Item("cd_sales"))
                name_cs = IIf(IsDBNull(DRt.Item("name")) = True, "", DRt.Item("name"))
                topup_type = IIf(IsDBNull(DRt.Item("topup_type")) = True, "", DRt.Item("topup_type"))
                disc_type = IIf(IsDBNull(DRt.Item("disc_type")) = True, "", DRt.Item("disc_type"))
                from_MSISDN = IIf(IsDBNull(DRt.Item("from_MSISDN")) = True, "", DRt.Item("from_MSISDN"))
                To_MSISDN = IIf(IsDBNull(DRt.Item("to_MSISDN")) = True, "", DRt.Item("to_MSISDN"))
                dttopup = IIf(IsDBNull(DRt.Item("dt_topup")), Now, DRt.Item("dt_topup")) 'Dt_Topup
                hour_topup = IIf(IsDBNull(DRt.Item("hour_topup")) = True, "", DRt.Item("hour_topup"))
                noref = IIf(IsDBNull(DRt.Item("noref")) = True, "", DRt.Item("noref"))
                qty = IIf(IsDBNull(DRt.GetDecimal("qty")), 0, DRt.GetDecimal("qty")) 'qty
                disc = IIf(IsDBNull(DRt.GetDecimal("disc")), 0, DRt.GetDecimal("disc")) 'disc
                disca = IIf(IsDBNull(DRt.GetDecimal("disca")), 0, DRt.GetDecimal("disca")) 'disca
                bayar = IIf(IsDBNull(DRt.GetDecimal("bayar")), 0, DRt.GetDecimal("bayar")) 'bayar
                lin = IIf(IsDBNull(DRt.GetInt16("line")), 0, DRt.GetInt16("line"))
                ' The running count starts at 1 and becomes the provisional row number in column
                ' 0.
                NumRow = NumRow + 1

                ' Codes "1" and "2" become readable labels. Any other value is shown exactly as
                ' stored.
                Select Case disc_type
                    Case "1"
                        disc_type = "Pulsa"
                    Case "2"
                        disc_type = "Tunai"
                End Select





                ' Several values are written twice: qty to 5 and 13, disc to 6 and 12, noref to 2
                ' and 14, hour_topup to 4 and 21, bayar to 8 and 22. Column 9 is left unset here;
                ' the GridInvS handlers use it as the edit/delete flag.
                row = DTSEV.NewRow
                row.Item(0) = NumRow
                row.Item(1) = To_MSISDN
                row.Item(2) = noref
                row.Item(3) = dttopup
                row.Item(4) = hour_topup
                row.Item(5) = qty
                row.Item(6) = disc
                row.Item(7) = disca
                row.Item(8) = bayar
                row.Item(10) = lin
                row.Item(11) = from_MSISDN
                row.Item(12) = disc
                row.Item(13) = qty
                row.Item(14) = noref
                row.Item(15) = trno
                row.Item(16) = trdate
                row.Item(17) = disc_type
                row.Item(18) = name_cs
                row.Item(19) = cd_sales
                row.Item(20) = topup_type
                row.Item(21) = hour_topup
                row.Item(22) = bayar
                ' harga_modal is read through Item, so a null cost becomes 0.
                row.Item(23) = IIf(IsDBNull(DRt.Item("harga_modal")), 0, DRt.Item("harga_modal"))


                DTSEV.Rows.Add(row)
            Loop
            DRt.Close()

            GridInvS.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            GridInvS.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
            ' Setting an ascending sort indicator on column 16 (the header trdate) reorders the
            ' displayed rows by transaction date.
            GridInvS.DisplayLayout.Bands(0).Columns(16).SortIndicator = SortIndicator.Ascending

            'Sorting with penomoran
            rssl = 0
            Dim rws As UltraGridRow
            ' Renumbering walks the grid rows in display order. For example, three rows read in
            ' date order 5th, 2nd, 9th start with numbers 1, 2, 3; after sorting they appear as
            ' 2nd, 5th, 9th and get 1, 2, 3 from top to bottom.
            For Each rws In GridInvS.Rows
                rssl = rssl + 1
                rws.Cells(0).Value = rssl
            Next
        Catch ex As Exception
            ' Any failure while reading stops the loop. Rows already added stay in DTSEV, and the
            ' error text is shown to the user.
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        ' The close sits after the Try block, so it also runs when an exception was caught.
        Cn.Close()


    End Sub
    ''' <summary>
    ''' Same union and filters as PViewSev, but over trdinvfc and with product added. It fills
    ''' DtSevUnit without sorting or renumbering, and it initialises the status column that
    ''' GridInvSU_CellChange later sets.
    ''' </summary>
    Public Sub PViewSevUnit()
        Dim Cn As New MySqlConnection
        Cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim DRt As MySqlDataReader
        Dim row As DataRow
        Dim TStr, TEnd As String
        Dim StrNo As String
        Dim NumRow As Integer
        Try

            NumRow = 0
            ' This query receives compact yyyyMMdd strings rather than the dashed format used by
            ' PViewSev.
            TStr = DtpFrom.Value.ToString("yyyyMMdd")
            TEnd = DtpTo.Value.ToString("yyyyMMdd")

            Dim Sales As String
            Sales = ""
            If CboSales.Text <> "" AndAlso CboSales.ActiveRow IsNot Nothing Then
                Dim row1 As UltraGridRow = CboSales.ActiveRow
                Sales = row1.Cells(1).Value
            End If

            StrNo = "select distinct a.`trno`,b.`cd_sales`,b.`trdate`,a.`topup_type`,a.`from_MSISDN`,a.`to_MSISDN`,a.`product`,a.`dt_topup`,a.`hour_topup`,a.`disc`,a.`disca`,a.`Qty`,a.`noref`,a.`line`,a.`harga_modal`,c.`name` from `trdinvfc` a,`trhinvfa` b, `master_branch` c where a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`trno`=b.`trno` and a.`branch`=c.`branch` and b.`cd_cust`=c.`code` and b.`type_cust`='1' and a.`branch`=@bra AND b.`tagihan_sev`>0 AND (b.`trdate` BETWEEN @dtfrom AND @dtto) "
            If Sales.Trim <> "" Then
                StrNo = StrNo & " and b.`cd_sales`=@sales"
            End If

            StrNo = StrNo & " UNION select distinct a1.`trno`,b1.`cd_sales`,b1.`trdate`,a1.`topup_type`,a1.`from_MSISDN`,a1.`to_MSISDN`,a1.`product`,a1.`dt_topup`,a1.`hour_topup`,a1.`disc`,a1.`disca`,a1.`Qty`,a1.`noref`,a1.`line`,a1.`harga_modal`,c1.`name` from `trdinvfc` a1,`trhinvfa` b1, `master_supplier` c1 where a1.`branch`=b1.`branch` and a1.`branch`=c1.`branch` and a1.`trno`=b1.`trno` and a1.`branch`=c1.`branch` and b1.`cd_cust`=c1.`code` and b1.`type_cust`='2' and a1.`branch`=@bra AND b1.`tagihan_sev`>0 AND (b1.`trdate` BETWEEN @dtfrom AND @dtto) "
            If Sales.Trim <> "" Then
                StrNo = StrNo & " and b1.`cd_sales`=@sales"
            End If

            StrNo = StrNo & " UNION select distinct a2.`trno`,b2.`cd_sales`,b2.`trdate`,a2.`topup_type`,a2.`from_MSISDN`,a2.`to_MSISDN`,a2.`product`,a2.`dt_topup`,a2.`hour_topup`,a2.`disc`,a2.`disca`,a2.`Qty`,a2.`noref`,a2.`line`,a2.`harga_modal`,c2.`name` from `trdinvfc` a2,`trhinvfa` b2, `master_customer` c2 where a2.`branch`=b2.`branch` and a2.`branch`=c2.`branch` and a2.`trno`=b2.`trno` and a2.`branch`=c2.`branch` and b2.`cd_cust`=c2.`code` and b2.`type_cust`='3' and a2.`branch`=@bra AND b2.`tagihan_sev`>0 AND (b2.`trdate` BETWEEN @dtfrom AND @dtto) "
            If Sales.Trim <> "" Then
                StrNo = StrNo & " and b2.`cd_sales`=@sales"
            End If

            DtSevUnit.Rows.Clear()
            Cn.Open()
            Dim CmSv As New MySqlCommand(StrNo, Cn)
            CmSv.Parameters.AddWithValue("@bra", strgbra)
            CmSv.Parameters.AddWithValue("@dtfrom", TStr)
            CmSv.Parameters.AddWithValue("@dtto", TEnd)
            CmSv.Parameters.AddWithValue("@sales", Sales)
            DRt = CmSv.ExecuteReader
            Do While DRt.Read
                NumRow = NumRow + 1

                row = DtSevUnit.NewRow
                row.Item(0) = NumRow
                row.Item(1) = IIf(IsDBNull(DRt.GetInt64("trno")), 0, DRt.GetInt64("trno"))
                row.Item(2) = IIf(IsDBNull(DRt.Item("name")) = True, "", DRt.Item("name"))
                row.Item(3) = IIf(IsDBNull(DRt.Item("cd_sales")) = True, "", DRt.Item("cd_sales"))
                row.Item(4) = IIf(IsDBNull(DRt.Item("to_MSISDN")) = True, "", DRt.Item("to_MSISDN"))
                row.Item(5) = IIf(IsDBNull(DRt.Item("noref")) = True, "", DRt.Item("noref"))
                row.Item(6) = IIf(IsDBNull(DRt.GetDecimal("harga_modal")), 0, DRt.GetDecimal("harga_modal"))
                row.Item(7) = IIf(IsDBNull(DRt.GetInt16("line")), 0, DRt.GetInt16("line"))
                ' Column 8 starts at 0 for an unchanged row. GridInvSU_CellChange sets it to 1
                ' when the row is edited.
                row.Item(8) = 0
                ' trdate is copied unchecked, so a null header date stays DBNull in the row.
                row.Item(9) = DRt.Item("trdate")
                row.Item(10) = IIf(IsDBNull(DRt.Item("product")) = True, "", DRt.Item("product"))
                DtSevUnit.Rows.Add(row)
            Loop
            DRt.Close()

            GridInvSU.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            GridInvSU.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        Cn.Close()


    End Sub
    ''' <summary>
    ''' An edited header row is highlighted, and its cell 5 is set to 1 as the changed marker.
    ''' </summary>
    Private Sub GridHdr_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridHdr.CellChange
        If e.Cell.DataChanged = True Then
            GridHdr.ActiveRow.CellAppearance.BackColor = Color.GreenYellow
            GridHdr.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            GridHdr.ActiveRow.Cells(5).Value = 1
        End If
    End Sub
    Private Sub GridInv_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridInv.BeforeRowsDeleted
        ' Turns off the grid's own confirmation prompt so that only the custom prompt below is
        ' shown.
        e.DisplayPromptMsg = False
        ' While intDelete is 0, every delete attempt is cancelled silently.
        If intDelete = 0 Then
            e.Cancel = True
            Exit Sub
        End If

        ' The prompt shows cell 0 of the active row. The marking below affects only that active
        ' row, even when several rows are selected.
        Dim result As DialogResult = MessageBox.Show("Hapus baris " & GridInv.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            e.Cancel = True
        Else
            ' The delete is cancelled on Yes as well, so the row stays visible. It is painted red
            ' and its cell 10 is set to 2, which marks it as deleted rather than just edited.
            e.Cancel = True
            GridInv.ActiveRow.CellAppearance.BackColor = Color.Red
            GridInv.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            GridInv.ActiveRow.Cells(10).Value = 2
        End If
    End Sub

    ''' <summary>
    ''' Same edit marking as GridHdr, but GridInv keeps its flag in cell 10, the cell its delete
    ''' handler sets to 2.
    ''' </summary>
    Private Sub GridInv_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridInv.CellChange
        If e.Cell.DataChanged = True Then
            GridInv.ActiveRow.CellAppearance.BackColor = Color.GreenYellow
            GridInv.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            GridInv.ActiveRow.Cells(10).Value = 1
        End If
    End Sub

    ''' <summary>
    ''' Without a Handles clause, this runs only if it is attached with AddHandler. Its flag goes in
    ''' cell 8, the cell PViewSevUnit sets to 0.
    ''' </summary>
    Private Sub GridInvSU_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs)
        If e.Cell.DataChanged = True Then
            GridInvSU.ActiveRow.CellAppearance.BackColor = Color.GreenYellow
            GridInvSU.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            GridInvSU.ActiveRow.Cells(8).Value = 1
        End If
    End Sub
    ''' <summary>
    ''' Same confirm-and-mark flow as GridInv_BeforeRowsDeleted, but for GridInvS, where the status
    ''' flag is cell 9.
    ''' </summary>
    Private Sub GridInvs_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridInvS.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        If intDelete = 0 Then
            e.Cancel = True
            Exit Sub
        End If

        Dim result As DialogResult = MessageBox.Show("Hapus baris " & GridInvS.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            e.Cancel = True
        Else
            e.Cancel = True
            GridInvS.ActiveRow.CellAppearance.BackColor = Color.Red
            GridInvS.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            GridInvS.ActiveRow.Cells(9).Value = 2
        End If
    End Sub

    ''' <summary>
    ''' Marks an edited GridInvS row with 1 in cell 9. A later delete on the same row overwrites
    ''' that with 2.
    ''' </summary>
    Private Sub GridInvs_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridInvS.CellChange
        If e.Cell.DataChanged = True Then
            GridInvS.ActiveRow.CellAppearance.BackColor = Color.GreenYellow
            GridInvS.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            GridInvS.ActiveRow.Cells(9).Value = 1
        End If
    End Sub

    ''' <summary>
    ''' Stripes alternate rows. Index 0 keeps the default look, index 1 gets a khaki-to-white
    ''' gradient, index 2 is default again, and so on.
    ''' </summary>
    Private Sub GridHdr_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GridHdr.InitializeRow
        If e.Row.Index Mod 2 = 1 Then
            e.Row.CellAppearance.BackColor = Color.Khaki
            e.Row.CellAppearance.BackColor2 = Color.White
            e.Row.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
        End If
    End Sub

End Class
