' Drives the branch and report-type choices of a report form. Picking a branch in CboBra turns its
' text into a code through DtBra. It then reloads the shared tables (DtPeriod, DtProductPrc,
' DtSetItem, DtSetItemsev, DtMsisdn) and the date pickers from MySQL over one connection. Picking
' a period copies its date range into the pickers. The RBtn1 to RBtn4 handlers decide which filter
' controls are visible and call PModal; RBtn2 and RBtn3 also call Isiprod, which fills DtGabung
' with pickable products, plus SEV numbers while RBtn2 is checked. Isiprod reads the branch from
' CboBra only while that combo is visible, so it depends on the visibility the radio handlers set.
Imports MySql.Data.MySqlClient

Partial Public Class FrmInvPersediaanPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies date_from and date_to (columns 1 and 2 of DtPeriod) from the selected period into the
    ''' two date pickers. Any exception, such as having no active row, is swallowed and the pickers
    ''' keep their current values.
    ''' </summary>
    Private Sub CboPeriod_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboPeriod.RowSelected
        Try
            DTPTgl1.Value = CboPeriod.ActiveRow.Cells(1).Value
            DTPTgl2.Value = CboPeriod.ActiveRow.Cells(2).Value
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on each branch pick and rebuilds every branch-dependent table. Each table is cleared
    ''' before its query, so no rows from the previous branch remain. All queries share one
    ''' connection; an exception shows a message and skips the loads after it, and the connection is
    ''' closed afterwards either way.
    ''' </summary>
    Private Sub CboBra_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles CboBra.RowSelected
        Dim strbra As String = ""
        ' Matches the displayed branch text (column 0 of DtBra) against trimmed row text to get
        ' the branch code in column 1; the first match wins.
        For Each row As DataRow In DtBra.Rows
            If CboBra.Text.Trim = row(0).ToString.Trim Then
                strbra = row(1)
                Exit For
            End If
        Next

        Dim myConnectionSQL As New MySqlConnection
        myConnectionSQL = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim thnbrjln, thnawal, thnakhir, bln1, bln2, thn As Integer
        Dim hrg_modal As Decimal
        Dim tgl1 As Date
        Dim myReaderSQL As MySqlDataReader
        thnawal = Now.Year
        thnakhir = thnawal - 1
        Try
            myConnectionSQL.Open()

            'Cari Kode Category Tipe Cabang
            mySQL = "select `kode_category_supplier_cabang` from `master_setup` where `branch`=@branch "
            myCommand = New MySqlCommand(mySQL, myConnectionSQL)
            myCommand.Parameters.AddWithValue("@branch", strbra)
            myReaderSQL = myCommand.ExecuteReader
            strbracat = ""
            Do While myReaderSQL.Read
                ' If several setup rows match, the last one wins. If none match, strbracat stays
                ' empty, since it is reset before the rows are read.
                strbracat = IIf(IsDBNull(myReaderSQL("kode_category_supplier_cabang")), "", myReaderSQL("kode_category_supplier_cabang"))
            Loop
            myReaderSQL.Close()

            'periode
            mySQL = "select `year`,`month`,`date_from`,`date_to` from `master_periode` " & _
                             "where branch=@branch and (Status='O' or Status='C') " & _
                             " order by `date_from` desc limit 1"


            ' Because of the descending order and limit 1, at most one period row is read: the
            ' newest open or closed period. It becomes the only DtPeriod entry and also sets the
            ' combo text and both date pickers.
            myCommand = New MySqlCommand(mySQL, myConnectionSQL)
            myCommand.Parameters.AddWithValue("@branch", strbra)
            myReaderSQL = myCommand.ExecuteReader
            DtPeriod.Rows.Clear()
            Do While myReaderSQL.Read
                bln2 = IIf(IsDBNull(myReaderSQL("month")), 0, myReaderSQL("month"))
                thn = IIf(IsDBNull(myReaderSQL("year")), 0, myReaderSQL("year"))
                Dim newRw As DataRow = DtPeriod.NewRow
                newRw(0) = thn & "  "
                ' Month names sit in fixed 9-character slots, so month m starts at position
                ' 9*(m-1)+1. For month 3 that is position 19, which gives "Maret" padded with
                ' spaces. A month of 0 leaves only the year followed by two spaces.
                If bln2 > 0 Then newRw(0) = newRw(0) & Mid("Januari  Februari Maret    April    Mei      Juni     Juli     Agustus  SeptemberOktober  November Desember ", 9 * (bln2 - 1) + 1, 9)
                newRw(1) = myReaderSQL.GetDateTime("date_from")
                newRw(2) = myReaderSQL.GetDateTime("date_to")
                newRw(3) = bln2
                DtPeriod.Rows.Add(newRw)
                CboPeriod.Text = newRw(0)
                DTPTgl1.Value = newRw(1)
                DTPTgl2.Value = newRw(2)
            Loop
            myReaderSQL.Close()

            'product modal price
            DtProductPrc.Rows.Clear()

            ' Loads every dated modal price of the branch into DtProductPrc as (product, date as
            ' yyyyMMdd text, price), sorted by product then date. In the yyyyMMdd form, text order
            ' matches date order.
            mySQL = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@branch " & _
                    "order by `product`,`date`"

            myCommand = New MySqlCommand(mySQL, myConnectionSQL)
            myCommand.Parameters.AddWithValue("@branch", strbra)
            myReaderSQL = myCommand.ExecuteReader
            Do While myReaderSQL.Read
                Dim kode As String = IIf(IsDBNull(myReaderSQL("product")), "", myReaderSQL("product"))

                Dim hargmodal As Decimal = IIf(IsDBNull(myReaderSQL("hrg_modal")), 0, myReaderSQL("hrg_modal"))
                Dim tglmdl As DateTime = myReaderSQL.GetDateTime("date")

                Dim strtglmdl As String = ""
                Try
                    strtglmdl = tglmdl.ToString("yyyyMMdd")

                Catch ex1 As Exception

                End Try

                Dim newRw As DataRow = DtProductPrc.NewRow
                newRw(0) = kode
                newRw(1) = strtglmdl
                newRw(2) = hargmodal
                DtProductPrc.Rows.Add(newRw)
            Loop
            myReaderSQL.Close()

            'product
            DtSetItem.Rows.Clear()
            ' Builds DtSetItem from the group-0 product tree, ordered by name then line. Each row
            ' holds the group name, the product code and the product name found in DtProduct. A
            ' row with an empty product code acts as a group header.
            mySQL = "SELECT `name`,`product` FROM  `master_product_tree` where `branch`=@branch and `group`=0 order by `name`,`line`"
            myCommand = New MySqlCommand(mySQL, myConnectionSQL)
            myCommand.Parameters.AddWithValue("@branch", strbra)
            Dim rdPn As MySqlDataReader
            rdPn = myCommand.ExecuteReader
            Dim jmlrw As Int32 = 0
            Dim jmlItm As Int32 = 0
            Dim Nmgrp As String = ""
            Dim Nmgrpbfr As String = ""

            Do While rdPn.Read
                jmlrw = jmlrw + 1
                Nmgrp = IIf(IsDBNull(rdPn.Item("name")), "", rdPn.Item("name"))
                Dim kode As String = IIf(IsDBNull(rdPn.Item("product")), "", rdPn.Item("product"))
                Dim Nm As String = ""
                If kode <> "" Then
                    ' Linear scan of DtProduct by trimmed code; the first match supplies the name,
                    ' and a code with no match keeps an empty name.
                    For Each row As DataRow In DtProduct.Rows
                        If kode.Trim = row(0).ToString.Trim Then
                            Nm = row(1)
                            Exit For
                        End If
                    Next

                End If
                ' A header after the first row closes the group before it by adding a "TTL" row,
                ' named after the preceding row's group, and then a blank spacer row. Example:
                ' rows A(header), A(p1), B(header), B(p1) yield A, A p1, TTL A, blank, B, B p1,
                ' and the step after the loop adds TTL B.
                If kode = "" And jmlrw > 1 Then
                    Dim newRw As DataRow = DtSetItem.NewRow
                    newRw(0) = Nmgrpbfr
                    newRw(1) = ""
                    newRw(2) = "TTL " & Nmgrpbfr
                    DtSetItem.Rows.Add(newRw)

                    newRw = DtSetItem.NewRow
                    newRw(0) = ""
                    newRw(1) = ""
                    newRw(2) = ""
                    DtSetItem.Rows.Add(newRw)
                End If
                Dim newRwitm As DataRow = DtSetItem.NewRow
                newRwitm(0) = Nmgrp
                newRwitm(1) = kode
                newRwitm(2) = Nm
                DtSetItem.Rows.Add(newRwitm)

                Nmgrpbfr = Nmgrp

            Loop
            rdPn.Close()


            ' Closes the last group, since no later header does it. This step is skipped when
            ' nothing was read or when the last row's group name is blank.
            If DtSetItem.Rows.Count > 0 And Nmgrp.Trim <> "" Then

                Dim newRw As DataRow = DtSetItem.NewRow
                newRw(0) = Nmgrp
                newRw(1) = ""
                newRw(2) = "TTL " & Nmgrp
                DtSetItem.Rows.Add(newRw)


            End If

            'product SEV
            DtSetItemsev.Rows.Clear()
            ' SEV products (tree group 1) go into DtSetItemsev as (code, name) in line order, with
            ' names looked up in DtProduct as above.
            mySQL = "SELECT `product` FROM  `master_product_tree` where `branch`=@branch and `group`=1 order by `line`"
            myCommand = New MySqlCommand(mySQL, myConnectionSQL)
            myCommand.Parameters.AddWithValue("@branch", strbra)

            rdPn = myCommand.ExecuteReader
            Nmgrp = ""
            Nmgrpbfr = ""
            Do While rdPn.Read
                jmlrw = jmlrw + 1
                Dim kode As String = IIf(IsDBNull(rdPn.Item("product")), "", rdPn.Item("product"))
                Dim Nm As String = ""
                If kode <> "" Then
                    For Each row As DataRow In DtProduct.Rows
                        If kode.Trim = row(0).ToString.Trim Then
                            Nm = row(1)
                            Exit For
                        End If
                    Next

                End If

                Dim newRwBar As DataRow = DtSetItemsev.NewRow
                newRwBar(0) = kode
                newRwBar(1) = Nm
                DtSetItemsev.Rows.Add(newRwBar)


            Loop
            rdPn.Close()


            'master tld - sd - rs
            DtMsisdn.Rows.Clear()
            ' UNION merges the three number lists and drops duplicate (msisdn, name) pairs. The sd
            ' and rs tables add only rows whose jenis is '1'.
            mySQL = "SELECT `msisdn`,`name` FROM  `master_sev_tld` where `branch`=@branch "
            mySQL = mySQL & " UNION SELECT `msisdn`,`name` FROM  `master_sev_sd` where `branch`=@branch and `jenis`='1' "
            mySQL = mySQL & " UNION SELECT `msisdn`,`name` FROM  `master_sev_rs` where `branch`=@branch and `jenis`='1' "


            myCommand = New MySqlCommand(mySQL, myConnectionSQL)
            myCommand.Parameters.AddWithValue("@branch", strbra)

            rdPn = myCommand.ExecuteReader

            Do While rdPn.Read
                jmlrw = jmlrw + 1
                Dim newRwBar As DataRow = DtMsisdn.NewRow
                newRwBar(0) = IIf(IsDBNull(rdPn.Item("msisdn")), "", rdPn.Item("msisdn"))
                newRwBar(1) = IIf(IsDBNull(rdPn.Item("name")), "", rdPn.Item("name"))
                DtMsisdn.Rows.Add(newRwBar)


            Loop
            rdPn.Close()


        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        myConnectionSQL.Close()
    End Sub

    ''' <summary>
    ''' Hides the product and region pickers. Like the other radio handlers, it shows the branch
    ''' combo only when DtBra holds more than one branch and never hides it itself.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        If RBtn1.Checked = True Then
            Label4.Visible = False
            CboProduk.Visible = False
            CBoRegion.Visible = False
            If DtBra.Rows.Count > 1 Then
                Label1.Visible = True
                CboBra.Visible = True
            End If
            Call PModal()
        End If
    End Sub
    ''' <summary>
    ''' Product / SEV mode. Isiprod runs while RBtn2 is checked, so DtGabung gets SEV numbers as
    ''' well as products before the product combo takes focus.
    ''' </summary>
    Private Sub RBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        If RBtn2.Checked = True Then
            CBoRegion.Visible = False
            Call PModal()
            Call Isiprod()
            Label4.Text = "Product / SEV"
            Label4.Visible = True
            If DtBra.Rows.Count > 1 Then
                Label1.Visible = True
                CboBra.Visible = True
            End If
            CboProduk.Visible = True
            CboProduk.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Product mode. Unless RBtn2 is also checked, Isiprod adds only master_product rows to
    ''' DtGabung.
    ''' </summary>
    Private Sub RBtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn3.Click
        If RBtn3.Checked = True Then
            CBoRegion.Visible = False
            Call PModal()
            Call Isiprod()
            Label4.Text = "Product"
            Label4.Visible = True
            If DtBra.Rows.Count > 1 Then
                Label1.Visible = True
                CboBra.Visible = True
            End If
            CboProduk.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Fills DtGabung, the list the product combo picks from, with rows of (name, code, kind): kind
    ''' "1" marks a product and "2" an SEV number. The branch defaults to strgbra and is replaced by
    ''' the CboBra selection only while that combo is visible.
    ''' </summary>
    Public Sub Isiprod()
        Dim sbr As String = strgbra
        If CboBra.Visible = True Then
            For Each row As DataRow In DtBra.Rows
                If CboBra.Text.Trim = row(0).ToString.Trim Then
                    sbr = row(1)
                    Exit For
                End If
            Next
        End If
        Dim myConnectionSQL As New MySqlConnection
        myConnectionSQL = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim rdPn As MySqlDataReader
        Try
            myConnectionSQL.Open()
            DtGabung.Rows.Clear()
            ' Products are read with no branch filter and sorted by description, so every mode
            ' lists the same products.
            mySQL = "SELECT `desc`,`product` FROM `master_product` order by `desc`"
            myCommand = New MySqlCommand(mySQL, myConnectionSQL)

            rdPn = myCommand.ExecuteReader

            Do While rdPn.Read
                Dim Nm As String = IIf(IsDBNull(rdPn.Item("desc")), "", rdPn.Item("desc"))
                Dim kode As String = IIf(IsDBNull(rdPn.Item("product")), "", rdPn.Item("product"))
                Dim newRw As DataRow = DtGabung.NewRow
                newRw(0) = Nm
                newRw(1) = kode
                newRw(2) = "1"
                DtGabung.Rows.Add(newRw)
            Loop
            rdPn.Close()
            ' SEV numbers come from the same three-table union used on a branch pick, limited to
            ' branch sbr.
            If RBtn2.Checked = True Then
                mySQL = "SELECT a.`msisdn`,a.`name` FROM `master_sev_tld` a" & _
                        " where a.`branch`=@branch "
                mySQL = mySQL & "UNION SELECT b.`msisdn`,b.`name` FROM `master_sev_sd` b" & _
                        " where b.`branch`=@branch and b.`jenis`='1' "
                mySQL = mySQL & "UNION SELECT c.`msisdn`,c.`name` FROM `master_sev_rs` c" & _
                        " where c.`branch`=@branch and c.`jenis`='1' "
                myCommand = New MySqlCommand(mySQL, myConnectionSQL)
                myCommand.Parameters.AddWithValue("@branch", sbr)
                rdPn = myCommand.ExecuteReader
                Do While rdPn.Read
                    Dim Nm As String = IIf(IsDBNull(rdPn.Item("name")), "", rdPn.Item("name"))
                    Dim kode As String = IIf(IsDBNull(rdPn.Item("msisdn")), "", rdPn.Item("msisdn"))
                    Dim newRw As DataRow = DtGabung.NewRow
                    newRw(0) = Nm
                    newRw(1) = kode
                    newRw(2) = "2"
                    DtGabung.Rows.Add(newRw)
                Loop
                rdPn.Close()
            End If

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        myConnectionSQL.Close()
    End Sub

    ''' <summary>
    ''' Unlike the other radio handlers, this one has no Checked test and leaves Label4 and
    ''' CboProduk as they are.
    ''' </summary>
    Private Sub RBtn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn4.Click
        CBoRegion.Visible = False
        If DtBra.Rows.Count > 1 Then
            Label1.Visible = True
            CboBra.Visible = True
        End If
        Call PModal()
    End Sub

End Class
