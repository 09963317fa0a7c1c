' Builds the region stock report and shows it in the Crystal Reports viewer. First it turns each
' DtSetItem row into a header or numbered item row of DtPersediaanGlobal. Next it fills
' DtProductPrc with cost prices keyed by branch plus product and a yyyyMMdd date. Only then does
' it call P_RegionmasukNew, P_RegionkeluarNew and P_Regionmutasirp in that order. A final pass
' sums detail rows into each "TTL " row and adds a grand total row before the data set is bound to
' RptInvPersediaanNew1.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    Public Sub PRegion()
        Me.Cursor = Cursors.WaitCursor

        Dim MyCon As New MySqlConnection
        Dim mynewdatestart As String
        Dim mynewdateend As String
        Dim mystartdate As String = ""
        Dim RsReader As MySqlDataReader
        Dim iteration As Int16
        MyCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mynewdatestart = DTPTgl1.Value.ToString("yyyy-MM-dd")
        mynewdateend = DTPTgl2.Value.ToString("yyyy-MM-dd")
        ' Period caption for the report header: both dates in dd-MM-yyyy joined by "   s/d   ".
        strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & "   s/d   " & DTPTgl2.Value.ToString("dd-MM-yyyy")
        ' Cleared so that running the report again rebuilds the rows instead of appending to the
        ' previous run.
        DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Clear()
        Dim row, newrow, newrow2, newrow3 As DataRow
        Dim totalrph_awal, totalhpp_awal, totalqty_awal As Decimal
        Dim totalrph_beli, totalhpp_beli, totalqty_beli As Decimal
        Dim totalrph_retur_beli, totalhpp_retur_beli, totalqty_retur_beli As Decimal
        Dim totalrph_penj, totalhpp_penj, totalqty_penj As Decimal
        Dim totalrph_retur_penj, totalhpp_retur_penj, totalqty_retur_penj As Decimal
        Dim totalqty_rusak As Decimal
        Dim grandrph_penj, grandhpp_penj, grandqty_penj As Decimal
        Dim grandrph_retur_penj, grandhpp_retur_penj, grandqty_retur_penj As Decimal
        Dim grandqty_rusak As Decimal
        Dim totalrph_hamil, totalhpp_hamil, totalqty_hamil As Decimal
        Dim totalrph_selisih, totalhpp_selisih, totalqty_selisih As Decimal
        Dim totalrph_akhir, totalhpp_akhir, totalqty_akhir As Decimal
        Dim dategroup As Date
        Dim strdatex As String
        '================================================
        For Each row In DtSetItem.Rows
            ' Each DtSetItem row becomes exactly one report row; column 17 keeps the raw id from
            ' column 0 so that the totals pass can match it later.
            newrow = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
            newrow.Item(0) = strcompany
            newrow.Item(1) = strperiod
            newrow.Item(2) = CboBra.Text
            newrow.Item(17) = row(0) 'itemid / productid
            ' An empty column 1 marks a group header. The counter resets here, so numbering
            ' restarts at 1 under each header.
            If row.Item(1) = "" Then
                iteration = 0
                ' When column 2 is also empty, the row is flagged 1 in column 18 and shows the id
                ' from column 0 as its caption. Otherwise it is flagged 0 and shows column 2.
                If row.Item(2) = "" Then 'KODENYA NULL INDIKATOR0 UNTUK KLIK 2X
                    newrow.Item(18) = 1
                    newrow.Item(3) = ""
                    newrow.Item(4) = row(0)
                Else
                    newrow.Item(18) = 0
                    newrow.Item(3) = ""
                    newrow.Item(4) = row(2)
                End If
            Else
                ' Detail rows are numbered within their group, so the third row after a header is
                ' captioned "  3. " followed by its name. The counter is an Int16 that starts at
                ' 0.
                iteration = iteration + 1
                newrow.Item(18) = 0
                newrow.Item(3) = row(1)
                newrow.Item(4) = "  " & iteration & ". " & row(2)
            End If
            DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(newrow)
        Next
        '=====================================================================================
        Try
            MyCon.Open()
            DtProductPrc.Rows.Clear()
            ' The sort by branch, product and date keeps each branch and product's price history
            ' together and in date order inside DtProductPrc.
            mySQL = "SELECT `branch`,`product`,`date`,`hrg_modal` FROM `master_product_modal_detail` order by `branch`,`product`,`date`"
            myCommand = New MySqlCommand(mySQL, MyCon)
            RsReader = myCommand.ExecuteReader
            While RsReader.Read
                dategroup = RsReader.GetDateTime("date")
                strdatex = ""
                ' If formatting fails, the date key stays an empty string and the row is still
                ' added.
                Try
                    strdatex = dategroup.ToString("yyyyMMdd")
                Catch ex As Exception

                End Try
                newrow = DtProductPrc.NewRow
                ' The key joins branch and product with no separator, so branch "B1" and product
                ' "P9" give "B1P9". A null part contributes an empty string, and a null price
                ' becomes 0.
                newrow(0) = IIf(IsDBNull(RsReader("branch")), "", RsReader("branch")) & IIf(IsDBNull(RsReader("product")), "", RsReader("product"))
                newrow(1) = strdatex
                newrow(2) = IIf(IsDBNull(RsReader("hrg_modal")), 0, RsReader("hrg_modal"))
                DtProductPrc.Rows.Add(newrow)
            End While
            RsReader.Close()

            'Persediaan AWAL (Mutasi Masuk)
            P_RegionmasukNew()

            P_RegionkeluarNew()

            P_Regionmutasirp()

            ' This pass depends on row order. Every row not starting with "TTL " adds columns 5–16
            ' and 21–24 into the running totals. A row starting with "TTL " closes the group. A
            ' DBNull in any summed column raises an exception that ends the pass at the Catch
            ' below.
            For Each newrow In DSLapInventory1.Tables("DtPersediaanGlobal").Rows
                If Microsoft.VisualBasic.Left(newrow(4), 4) = "TTL " Then
                    ' Totals are written only when column 17 equals the caption text after "TTL ".
                    ' For example, caption "TTL ABC" needs column 17 to be "ABC". If they differ,
                    ' the group's sums are discarded by the reset that follows.
                    If newrow(17).ToString.Trim = (Microsoft.VisualBasic.Right(newrow(4), newrow(4).ToString.Length - 4)).Trim Then
                        newrow(5) = totalrph_awal
                        newrow(6) = totalhpp_awal
                        newrow(7) = totalqty_awal
                        newrow(8) = totalrph_beli
                        newrow(9) = totalhpp_beli
                        newrow(10) = totalqty_beli
                        newrow(11) = totalrph_retur_beli
                        newrow(12) = totalhpp_retur_beli
                        newrow(13) = totalqty_retur_beli
                        newrow(14) = totalrph_penj
                        newrow(15) = totalhpp_penj
                        newrow(16) = totalqty_penj
                        newrow(21) = totalrph_retur_penj
                        newrow(22) = totalhpp_retur_penj
                        newrow(23) = totalqty_retur_penj
                        newrow(24) = totalqty_rusak

                        'grandtotal per baris
                        totalrph_akhir += totalrph_awal
                        totalhpp_akhir += totalhpp_awal
                        totalqty_akhir += totalqty_awal
                        totalrph_selisih += totalrph_beli
                        totalhpp_selisih += totalhpp_beli
                        totalqty_selisih += totalqty_beli
                        totalrph_hamil += totalrph_retur_beli
                        totalhpp_hamil += totalhpp_retur_beli
                        totalqty_hamil += totalqty_retur_beli
                        grandrph_penj += totalrph_penj
                        grandhpp_penj += totalhpp_penj
                        grandqty_penj += totalqty_penj
                        grandrph_retur_penj += totalrph_retur_penj
                        grandhpp_retur_penj += totalhpp_retur_penj
                        grandqty_retur_penj += totalqty_retur_penj
                        grandqty_rusak += totalqty_rusak
                    End If

                    ' The reset runs for every "TTL " row, matched or not, so each group starts
                    ' again from zero.
                    totalrph_awal = 0
                    totalhpp_awal = 0
                    totalqty_awal = 0
                    totalrph_beli = 0
                    totalhpp_beli = 0
                    totalqty_beli = 0
                    totalrph_retur_beli = 0
                    totalhpp_retur_beli = 0
                    totalqty_retur_beli = 0
                    totalrph_penj = 0
                    totalhpp_penj = 0
                    totalqty_penj = 0
                    totalrph_retur_penj = 0
                    totalhpp_retur_penj = 0
                    totalqty_retur_penj = 0
                    totalqty_rusak = 0
                Else
                    ' Header rows are not skipped, so any amounts they carry are added into the
                    ' current group as well.
                    totalrph_awal += newrow(5)
                    totalhpp_awal += newrow(6)
                    totalqty_awal += newrow(7)
                    totalrph_beli += newrow(8)
                    totalhpp_beli += newrow(9)
                    totalqty_beli += newrow(10)
                    totalrph_retur_beli += newrow(11)
                    totalhpp_retur_beli += newrow(12)
                    totalqty_retur_beli += newrow(13)
                    totalrph_penj += newrow(14)
                    totalhpp_penj += newrow(15)
                    totalqty_penj += newrow(16)
                    totalrph_retur_penj += newrow(21)
                    totalhpp_retur_penj += newrow(22)
                    totalqty_retur_penj += newrow(23)
                    totalqty_rusak += newrow(24)
                End If
            Next
            'tampilkan total akhir
            If DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Count > 0 Then
                newrow2 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                newrow2(0) = strcompany
                newrow2(1) = strperiod
                newrow2(2) = CboBra.Text
                newrow2(18) = 1
                newrow2(3) = " "
                newrow2(4) = " "
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(newrow2)
                newrow3 = DSLapInventory1.Tables("DtPersediaanGlobal").NewRow
                newrow3(0) = strcompany
                newrow3(1) = strperiod
                newrow3(2) = CboBra.Text
                newrow3(4) = "* * *    T O T A L   P E R S E D I A A N   * * * "
                newrow3(5) = totalrph_akhir
                newrow3(6) = totalhpp_akhir
                newrow3(7) = totalqty_akhir
                newrow3(8) = totalrph_selisih
                newrow3(9) = totalhpp_selisih
                newrow3(10) = totalqty_selisih
                newrow3(11) = totalrph_hamil
                newrow3(12) = totalhpp_hamil
                newrow3(13) = totalqty_hamil
                newrow3(14) = grandrph_penj
                newrow3(15) = grandhpp_penj
                newrow3(16) = grandqty_penj
                newrow3(18) = 0
                newrow3(21) = grandrph_retur_penj
                newrow3(22) = grandhpp_retur_penj
                newrow3(23) = grandqty_retur_penj
                newrow3(24) = grandqty_rusak
                DSLapInventory1.Tables("DtPersediaanGlobal").Rows.Add(newrow3)
            End If
        Catch ex As Exception
            ' The error is only shown in a message box. The report is still bound below using
            ' whatever rows were built before the failure.
            MessageBox.Show("Error code " & ex.Message)
        End Try
        ' Closing sits outside the Try, so the connection is closed even after a caught error.
        MyCon.Close()

        Dim rptV As New RptInvPersediaanNew1
        ' Stamp format is "Printed by: USER\yyyyMMdd\HHmmss" with each part zero-padded to two
        ' digits. For example, month 7 becomes "07" and minute 5 becomes "05".
        Dim Strprinted As String = "Printed by: " & CStr(strusr.ToUpper().Trim()) & "\" & _
            CStr(Now.Year) & _
            Microsoft.VisualBasic.Right("00" & CStr(Now.Month), 2) & _
            Microsoft.VisualBasic.Right("00" & CStr(Now.Day), 2) & "\" & _
            Microsoft.VisualBasic.Right("00" & CStr(Now.TimeOfDay.Hours), 2) & _
            Microsoft.VisualBasic.Right("00" & CStr(Now.TimeOfDay.Minutes), 2) & _
            Microsoft.VisualBasic.Right("00" & CStr(Now.TimeOfDay.Seconds), 2)
        ' The whole data set is bound, so the report reads the rows built above. The two
        ' parameters supply the print stamp and the selected region's caption.
        rptV.SetDataSource(DSLapInventory1)
        rptV.SetParameterValue("strprinted", Strprinted)
        rptV.SetParameterValue("strregion", CBoRegion.Text)
        CRptV.Visible = True
        ' The previous report object is disposed before being replaced, unless it is the very same
        ' instance that is about to be assigned.
        If CRptV.ReportSource IsNot rptV AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = rptV
        ' Print and export buttons appear only when intPrint equals 1. Any other value hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If

        ' The wait cursor set at the start is restored only here, after the viewer has its new
        ' report source.
        Me.Cursor = Cursors.Default
    End Sub

End Class
