' Builds a sales and gross profit report from MySQL data and shows it in a report viewer, either
' with month columns across a range or with day columns within one month. Load fills the branch
' and region picker, the product rows of the DtSGP table in DSLapPenjualan1 and an in-memory cost
' history. The date pickers and radio buttons maintain the shared DtPeriod table, which lists one
' database per period. BtnPreview_Click calls P_invoice, which zeroes DtSGP, runs six transaction
' queries against each period's database and adds net sales, quantity and profit into column
' triples, then binds the dataset to one of two report classes. Load must run before any preview,
' because P_invoice relies on DtBra, DtProductPrc and the four header rows that Load creates.
Imports MySql.Data.MySqlClient

Public Class FrmPJSlsGPPrint
    ''' <summary>
    ''' F_con on this object builds the connection objects used by Load and P_invoice from the
    ''' server and login globals plus a database name.
    ''' </summary>
    Private NorneMex1 As New NorneMex
    Private NorneMexTra1 As New ObteNiaTra
    Private EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' mySQL and myCommand are reused for each query in Load; each query replaces the previous
    ''' command.
    ''' </summary>
    Private mySQL As String
    Private strcompany, strperiod As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Holds the DtSGP table the reports bind to. Rows 0 to 3 are the header totals made in Load,
    ''' and later rows are one per product. Columns 0 to 2 are label, sequence number and product
    ''' code. Columns 3 to 95 are 31 triples of amount, quantity and profit, so period p uses
    ''' columns p*3, p*3+1 and p*3+2.
    ''' </summary>
    Public DSLapPenjualan1 As New DSLapPenjualan
    ''' <summary>
    ''' Each name gets its own table, because As New applies to every name in the list. DtBra backs
    ''' the branch combo, DtProductPrc holds the dated cost history keyed on branch, product and
    ''' date, and DtProduk collects per-msisdn costs read in Load.
    ''' </summary>
    Dim DtBra, DtProductPrc, DtProduk As New DataTable

    ''' <summary>
    ''' Each activation puts keyboard focus back on the month-mode radio button.
    ''' </summary>
    Private Sub FrmPJSlsGPPrint_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        RBtn1.Focus()
    End Sub

    Private Sub FrmPJSlsGPPrint_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        ' The cast assumes the form is opened as an MDI child; with no MdiParent, MDIRpt is
        ' Nothing and reading its Width throws.
        Dim MDIRpt As FrmMain = Me.MdiParent
        Dim EMCorpuser1 As New NorneMexUser
        EMCorpuser1.F_frmrights(strgrp, "lappjlslsgp")
        ' Width follows the MDI parent up to 900 and height stays 504, so a parent 800 wide gives
        ' an 800 by 504 form and a parent 1200 wide gives 900 by 504.
        If MDIRpt.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MDIRpt.Width, 504)
        End If

    End Sub

    ''' <summary>
    ''' Builds the three lookup tables, seeds the four header rows, then reads branches, regions,
    ''' company name, product tree, cost history and msisdn costs over one connection to StrdbMain
    ''' before binding the combo.
    ''' </summary>
    Private Sub FrmPJSlsGPPrint_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Dim MDIRpt As FrmMain = Me.MdiParent
        Dim EMCorpuser1 As New NorneMexUser
        EMCorpuser1.F_frmrights(strgrp, "lappjlslsgp")
        If MDIRpt.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MDIRpt.Width, 504)
        End If

        ' As New gives each column its own instance. Columns left without a ColumnName get a
        ' default name such as Column1 when added, so the code reaches them by index: DtBra is
        ' name, Kode, Region; DtProduk is msisdn, cost, branch; DtProductPrc is product, tgl,
        ' cost, branch.
        Dim DCNonS, DCMsisdn, DCLibur, DCBranch, DCHrg, DCCab, DCBra, DCDate, DCTot1, DCTot2 As New DataColumn

        DCNonS.Caption = "Kode"
        DCNonS.ColumnName = "Kode"
        DCMsisdn.Caption = "Nama"
        DCBranch.Caption = "Region"
        DCBranch.ColumnName = "Region"

        DCLibur.Caption = "Kode"
        DCHrg.Caption = "harga"
        DCHrg.DataType = System.Type.GetType("System.Decimal")
        DCCab.ColumnName = "branch"

        DCBra.Caption = "Product"
        DCBra.ColumnName = "product"
        DCDate.Caption = "tgl"
        DCDate.ColumnName = "tgl"
        DCTot1.Caption = "harga"
        DCTot1.DataType = System.Type.GetType("System.Decimal")
        DCTot2.ColumnName = "branch"
        DtBra.Columns.Add(DCMsisdn)
        DtBra.Columns.Add(DCNonS)
        DtBra.Columns.Add(DCBranch)
        DtProduk.Columns.Add(DCLibur)
        DtProduk.Columns.Add(DCHrg)
        DtProduk.Columns.Add(DCCab)

        DtProductPrc.Columns.Add(DCBra)
        DtProductPrc.Columns.Add(DCDate)
        DtProductPrc.Columns.Add(DCTot1)
        DtProductPrc.Columns.Add(DCTot2)

        ' The key keeps each branch, product and date unique. A duplicate row from
        ' master_product_modal_detail makes Rows.Add throw, the outer Catch reports it, and every
        ' query after that is skipped while the combo is still bound.
        Dim PrimaryKeyColumns(2) As DataColumn
        PrimaryKeyColumns(0) = DtProductPrc.Columns("branch")
        PrimaryKeyColumns(1) = DtProductPrc.Columns("product")
        PrimaryKeyColumns(2) = DtProductPrc.Columns("tgl")

        DtProductPrc.PrimaryKey = PrimaryKeyColumns
        Dim RowT As DataRow
        Dim i, j As Integer
        j = 0
        ' Creates four header rows in a fixed order, because P_invoice addresses them by position:
        ' row 0 grand total, row 1 electric vouchers, row 2 physical vouchers, row 3 starter
        ' packs. Column 1 takes 1 to 4. After the loop i is 4, and the product-tree loop continues
        ' numbering from there.
        For i = 0 To 3
            j = j + 1
            RowT = DSLapPenjualan1.Tables("DtSGP").NewRow
            Select Case i
                Case 0
                    RowT(0) = "     A. GRAND TOTAL" : RowT(1) = j : RowT(2) = "GRAND TOTAL"
                Case 1
                    RowT(0) = "     B. VOUCHER ELECTRIK" : RowT(1) = j : RowT(2) = "VOUCHER ELECTRIK"
                Case 2
                    RowT(0) = "     C. VOUCHER FISIK" : RowT(1) = j : RowT(2) = "VOUCHER FISIK"
                Case 3
                    RowT(0) = "     D. STARTER PACK" : RowT(1) = j : RowT(2) = "STARTER PACK"
            End Select
            DSLapPenjualan1.Tables("DtSGP").Rows.Add(RowT)
        Next
        Dim MySqlCon As New MySqlConnection

        MySqlCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' tdong counts the branches of the user's group. More than one turns on the Nasional and
        ' region rows and makes the combo visible.
        Dim tdong As Int16 = 0
        Try

            MySqlCon.Open()
            ' Reads one row per branch in group strgrp, name and code, ordered by code. A null
            ' name or code becomes an empty string.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a,`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, MySqlCon)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            Dim DReader As MySqlDataReader = myCommand.ExecuteReader
            Dim strbrano, strname, strRow, strbrano2 As String
            Dim RRow As DataRow
            Do While DReader.Read
                strbrano = IIf(IsDBNull(DReader.Item("branch")), "", DReader.Item("branch"))
                strname = IIf(IsDBNull(DReader.Item("name")), "", DReader.Item("name"))
                RRow = DtBra.NewRow
                ' The display name goes to column 0 and the code to column 1. Region in column 2
                ' stays empty until the region pass below sets it.
                RRow(0) = strname : RRow(1) = strbrano
                DtBra.Rows.Add(RRow)
                tdong = tdong + 1
            Loop
            DReader.Close()
            ' Only a multi-branch group gets a Nasional row, whose name and code are both
            ' Nasional, plus one row per region. P_invoice treats any combo text containing
            ' nasional as no branch filter.
            If tdong > 1 Then
                RRow = DtBra.NewRow
                RRow(0) = "Nasional" : RRow(1) = "Nasional"
                DtBra.Rows.Add(RRow)
                ' Rows arrive ordered by region, so a region row is added each time kd_region
                ' differs from the previous row. For region R1 with branches 01 and 02, one R1 row
                ' is added, and the branch rows 01 and 02 get R1 in their Region column.
                mySQL = "select `kd_region`, `kd_branch` from `master_region_detail` order by `kd_region`"
                myCommand = New MySqlCommand(mySQL, MySqlCon)
                DReader = myCommand.ExecuteReader
                strbrano2 = ""
                Do While DReader.Read
                    strrow = IIf(IsDBNull(DReader.Item("kd_region")), "", DReader.Item("kd_region"))
                    strbrano = IIf(IsDBNull(DReader.Item("kd_branch")), "", DReader.Item("kd_branch"))
                    ' strbrano2 holds the previous region code. It starts empty, so the first row
                    ' opens a region unless its kd_region is blank.
                    If strbrano2 <> strrow Then
                        strbrano2 = strrow
                        RRow = DtBra.NewRow
                        RRow(0) = strrow : RRow(1) = strrow
                        DtBra.Rows.Add(RRow)
                    End If

                    ' Finds the group's branch row by code and sets its Region to the current
                    ' region. Only the first match changes, and a branch outside the group matches
                    ' nothing. Region rows and branches in no region keep Region empty, and
                    ' BtnPreview and P_invoice branch on that.
                    Dim RwSch() As DataRow = DtBra.Select("Kode='" & strbrano.Trim & "'", "Kode")
                    For Each Rw As DataRow In RwSch
                        Rw(2) = strrow
                        Exit For
                    Next

                Loop
                DReader.Close()
            End If
            ' Reads the company name for strocom into strcompany. With several rows the last one
            ' wins; with none, the field keeps its earlier value.
            mySQL = "select `name` from `master_company`  where `code`=@com "
            myCommand = New MySqlCommand(mySQL, MySqlCon)
            myCommand.Parameters.AddWithValue("@com", strocom)
            DReader = myCommand.ExecuteReader
            Do While DReader.Read
                strcompany = IIf(IsDBNull(DReader.Item("name")), "", DReader.Item("name"))
            Loop
            DReader.Close()
            ' Product rows for the report come from the product tree of branch strgbra, skipping
            ' blank products, ordered by name, group and line. Each row gets the next sequence
            ' number from i, starting at 5 after the header loop.
            mySQL = "select `name`,`product`,`group` from master_product_tree where branch=@bra and Trim(product)<>'' order by `name`,`group`,`line`"
            myCommand = New MySqlCommand(mySQL, MySqlCon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            DReader = myCommand.ExecuteReader
            Dim strgroup As String
            Dim strproduct, strline As String
            Do While DReader.Read
                i = i + 1
                strgroup = IIf(IsDBNull(DReader.Item("name")), "", DReader.Item("name"))
                strproduct = IIf(IsDBNull(DReader.Item("product")), "", DReader.Item("product"))
                strline = IIf(IsDBNull(DReader.Item("group")), "", DReader.Item("group"))
                ' The tree name picks the section label: an empty name gives the electric section,
                ' a name containing vch in any case gives the physical section, and anything else
                ' gives the starter pack section. P_invoice matches transactions to these rows
                ' only by the product code in column 2.
                If strgroup = "" Then
                    RowT = DSLapPenjualan1.Tables("DtSGP").NewRow
                    RowT(0) = "B. VOUCHER ELECTRIK & DENOM" : RowT(1) = i : RowT(2) = strproduct : DSLapPenjualan1.Tables("DtSGP").Rows.Add(RowT)
                ElseIf strgroup.ToLower.Contains("vch") Then
                    RowT = DSLapPenjualan1.Tables("DtSGP").NewRow
                    RowT(0) = "C. VOUCHER FISIK & DENOM" : RowT(1) = i : RowT(2) = strproduct : DSLapPenjualan1.Tables("DtSGP").Rows.Add(RowT)
                Else
                    RowT = DSLapPenjualan1.Tables("DtSGP").NewRow
                    RowT(0) = "D. STARTER PACK " : RowT(1) = i : RowT(2) = strproduct : DSLapPenjualan1.Tables("DtSGP").Rows.Add(RowT)

                End If
            Loop
            DReader.Close()

            ' Loads the whole cost history for all branches. Each date is stored as a yyyyMMdd
            ' string, so later string comparisons follow calendar order.
            mySQL = "SELECT `branch`,`product`,`date`,`hrg_modal` FROM `master_product_modal_detail` order by `product`,`date`"
            myCommand = New MySqlCommand(mySQL, MySqlCon)
            DReader = myCommand.ExecuteReader
            Dim DateTemp As DateTime
            Dim strdate As String
            Do While DReader.Read
                DateTemp = DReader.GetDateTime("date")
                strdate = ""
                Try
                    strdate = DateTemp.ToString("yyyyMMdd")
                Catch ex As Exception

                End Try

                ' Each history row keeps product, date string, cost and branch. A null product or
                ' branch becomes empty and a null cost becomes zero; if date formatting throws,
                ' the date stays empty.
                RowT = DtProductPrc.NewRow
                RowT(0) = IIf(IsDBNull(DReader.Item("product")), "", DReader.Item("product"))
                RowT(1) = strdate : RowT(2) = IIf(IsDBNull(DReader.Item("hrg_modal")), 0, DReader.Item("hrg_modal"))
                RowT(3) = IIf(IsDBNull(DReader.Item("branch")), "", DReader.Item("branch"))
                DtProductPrc.Rows.Add(RowT)
            Loop
            DReader.Close()

            ' Three msisdn cost lists for branch strgbra go into DtProduk: every row of
            ' master_sev_tld, and the jenis '1' rows of master_sev_sd and master_sev_rs. A null
            ' msisdn becomes empty and a null cost becomes zero.
            mySQL = "select `msisdn`,`hrg_modal` from `master_sev_tld` where `branch`=@bra order by `msisdn`"
            myCommand = New MySqlCommand(mySQL, MySqlCon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            DReader = myCommand.ExecuteReader
            Dim strNomor As String
            Dim decHrgModal As Decimal
            Do While DReader.Read
                strNomor = IIf(IsDBNull(DReader.Item("msisdn")), "", DReader.Item("msisdn"))
                decHrgModal = IIf(IsDBNull(DReader.Item("hrg_modal")), 0, DReader.Item("hrg_modal"))
                RowT = DtProduk.NewRow
                RowT(0) = strNomor
                RowT(1) = decHrgModal
                DtProduk.Rows.Add(RowT)

            Loop
            DReader.Close()
            mySQL = "select `msisdn`,`hrg_modal` from `master_sev_sd` where `jenis`='1' and `branch`=@bra order by `msisdn`"
            myCommand = New MySqlCommand(mySQL, MySqlCon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            DReader = myCommand.ExecuteReader
            Do While DReader.Read
                strNomor = IIf(IsDBNull(DReader.Item("msisdn")), "", DReader.Item("msisdn"))
                decHrgModal = IIf(IsDBNull(DReader.Item("hrg_modal")), 0, DReader.Item("hrg_modal"))
                RowT = DtProduk.NewRow
                RowT(0) = strNomor
                RowT(1) = decHrgModal
                DtProduk.Rows.Add(RowT)

            Loop
            DReader.Close()
            mySQL = "select `msisdn`,`hrg_modal` from `master_sev_rs` where `jenis`='1' and `branch`=@bra order by `msisdn`"
            myCommand = New MySqlCommand(mySQL, MySqlCon)
            myCommand.Parameters.AddWithValue("@bra", strgbra)
            DReader = myCommand.ExecuteReader
            Do While DReader.Read
                strNomor = IIf(IsDBNull(DReader.Item("msisdn")), "", DReader.Item("msisdn"))
                decHrgModal = IIf(IsDBNull(DReader.Item("hrg_modal")), 0, DReader.Item("hrg_modal"))
                RowT = DtProduk.NewRow
                RowT(0) = strNomor
                RowT(1) = decHrgModal
                DtProduk.Rows.Add(RowT)

            Loop
            DReader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs after the Catch as well, so the connection closes and the combo is bound whether or
        ' not a query failed.
        MySqlCon.Close()
        ' Column 0 (name) is shown wide and column 1 (code) narrow. The loop selects the row whose
        ' code equals strgbra by putting its name in the combo text. Every later lookup goes from
        ' that text back to DtBra by name.
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
        For i = 0 To DtBra.Rows.Count - 1
            If strgbra.Trim = DtBra.Rows(i).Item(1).ToString.Trim Then
                CboBra.Text = DtBra.Rows(i).Item(0)
                Exit For
            End If
        Next
        ' A single-branch user sees no combo. Its text still holds the branch name set above when
        ' a row matched, and P_invoice reads that text.
        If tdong > 1 Then
            CboBra.Visible = True : Label1.Visible = True
        Else
            CboBra.Visible = False : Label1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Toggles the filter group between collapsed (height 30, viewer padding 44) and expanded
    ''' (height 122, padding 110). The label shows + when collapsed and - when expanded. Any height
    ''' other than 30 counts as expanded and collapses.
    ''' </summary>
    Private Sub Lblmin_Click(sender As System.Object, e As System.EventArgs) Handles Lblmin.Click
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 110
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub


    ''' <summary>
    ''' Any key released in the combo, including while typing, moves focus to Dtp1.
    ''' </summary>
    Private Sub CboBra_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        Dtp1.Focus()
    End Sub

    Private Sub DTPTgl2_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the branch choice and the period list, builds the region or branch caption, fills
    ''' DtSGP through P_invoice, then binds a new report of the type for the chosen mode.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Me.Cursor = Cursors.WaitCursor
        Dim branch As String
        Dim strtitle1, strtitle2, strwhere As String

        branch = strgbra : strtitle1 = "" : strtitle2 = "" : strwhere = ""
        ' A visible combo with no text is flagged on ErrProv, and the preview stops with the
        ' cursor reset.
        If CboBra.Visible And CboBra.Text = "" Then
            ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus() : Me.Cursor = Cursors.Default : Exit Sub
        End If
        ' Maps the chosen display name back to its code through DtBra column 1.
        If CboBra.Visible Then
            For Each Rw As DataRow In DtBra.Rows
                If CboBra.Text.Trim = Rw(0).ToString.Trim Then
                    branch = Rw(1) : Exit For
                End If
            Next
        End If
        Dim cekDb As Boolean = False
        ' Every DtPeriod row needs a database name in column 1 before any query runs. The first
        ' blank one shows a message and ends the preview.
        For Each Rw As DataRow In DtPeriod.Rows
            If Rw(1).ToString.Trim = "" Then
                cekDb = True : MessageBox.Show("Database harus diinput dulu")
                Exit Sub
            End If
        Next

        ' The caption for strjdl3 comes from the selected DtBra row. A row with no Region value is
        ' labeled as a region by its code, and a row with one is labeled as a branch by its name.
        ' A branch North in region R1 gives "Cabang : North"; region row R1 gives "Region : R1".
        ' If no row matches, the caption stays empty.
        If CboBra.Text.ToLower.Contains("nasional") = False Then
            For Each Rw As DataRow In DtBra.Rows
                If CboBra.Text.Trim = Rw(0).ToString.Trim Then
                    If Rw(2).ToString.Trim = "" Then
                        strwhere = "Region : " & Rw(1).ToString
                    Else
                        strwhere = "Cabang : " & Rw(0).ToString
                    End If

                    Exit For
                End If
            Next
        Else
            strwhere = "Cabang : Nasional "
        End If
        ' Must run before SetDataSource, because it zeroes and refills DSLapPenjualan1 in place.
        P_invoice()

        ' Month mode uses report RptPjSlsGPPrint1 with a month-and-year period title.
        If RBtn1.Checked Then
            strtitle1 = "LAPORAN SALES & GP " & "TAHUNAN" : strtitle2 = "Periode : " & Dtp1.Value.ToString(" MMM yyyy ") & " s/d " & Dtp2.Value.ToString(" MMM yyyy ")
            Dim rptHTL As New RptPjSlsGPPrint1
            ' The date part is zero padded, so June 5 gives 0605. The time parts are too, so
            ' 09:05:03 prints as 090503.
            Dim PrintTgl As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            rptHTL.SetDataSource(DSLapPenjualan1)
            ' The report receives the print stamp, two title lines and the branch caption through
            ' these four parameters.
            rptHTL.SetParameterValue("strprinted", PrintTgl)
            rptHTL.SetParameterValue("strjdl1", strtitle1)
            rptHTL.SetParameterValue("strjdl2", strtitle2)
            rptHTL.SetParameterValue("strjdl3", strwhere)

            CRptV.Visible = True
            ' The old report is disposed only when it is a different object that implements
            ' IDisposable, so each earlier report is released before the new one replaces it.
            If CRptV.ReportSource IsNot rptHTL AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptHTL
            ' Printing and exporting are offered only when intPrint is 1; any other value hides
            ' both buttons.
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If

        ' Day mode repeats the same steps with RptPjSlsGPPrint2 and full dates in the period
        ' title, using the same four parameter names.
        If RBtn2.Checked Then
            strtitle1 = "LAPORAN SALES & GP " & "BULANAN" : strtitle2 = "Periode : " & Dtp1.Value.ToString(" dd MMM yyyy ") & " s/d " & Dtp2.Value.ToString(" dd MMM yyyy ")
            Dim rptHTL As New RptPjSlsGPPrint2
            Dim PrintTgl As String = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
            rptHTL.SetDataSource(DSLapPenjualan1)
            rptHTL.SetParameterValue("strprinted", PrintTgl)
            rptHTL.SetParameterValue("strjdl1", strtitle1)
            rptHTL.SetParameterValue("strjdl2", strtitle2)
            rptHTL.SetParameterValue("strjdl3", strwhere)
            CRptV.Visible = True
            If CRptV.ReportSource IsNot rptHTL AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = rptHTL
            If intPrint = 1 Then
                CRptV.ShowPrintButton = True
                CRptV.ShowExportButton = True
            Else
                CRptV.ShowExportButton = False
                CRptV.ShowPrintButton = False
            End If
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Changes the display format and rebuilds DtPeriod for the mode through Dtp2_ValueChanged. The
    ''' Dtp values stay as they are.
    ''' </summary>
    Private Sub RBtn1_Click(sender As System.Object, e As System.EventArgs) Handles RBtn1.Click
        Dtp1.CustomFormat = "MMM yyyy"
        Dtp2.CustomFormat = "MMM yyyy"
        Dtp2_ValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Day mode shows full dates and rebuilds DtPeriod. In this mode DtPeriod holds a single row
    ''' for Dtp1's month.
    ''' </summary>
    Private Sub RBtn2_Click(sender As System.Object, e As System.EventArgs) Handles RBtn2.Click
        Dtp1.CustomFormat = "dd MMM yyyy"
        Dtp2.CustomFormat = "dd MMM yyyy"
        Dtp2_ValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Copies Dtp1 into Dtp2, then rebuilds DtPeriod for the current mode. Setting Dtp2 can raise
    ''' Dtp2_ValueChanged, which also rebuilds DtPeriod; this handler then clears it and rebuilds it
    ''' once more.
    ''' </summary>
    Private Sub Dtp1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Dtp1.ValueChanged
        Try
            ' After this line both pickers hold the same value, so the range built below is that
            ' single month or day.
            Dtp2.Value = Dtp1.Value
            ' DtPeriod is shared state. Column 0 is the period as yyyyMM, and column 1 is the
            ' database name: the branch prefix followed by the period.
            DtPeriod.Rows.Clear()
            Dim branch As String = ""
            ' The database prefix is the branch's code whenever the combo has text and empty otherwise.
            ' An exception here, such as no active combo row, is caught silently and leaves
            ' DtPeriod empty.
            If CboBra.Text.Trim <> "" Then
                If CboBra.ActiveRow.Cells(1).Text.Trim = CboBra.ActiveRow.Cells(1).Text.Trim Then
                    branch = strgbra
                Else
                    branch = CboBra.ActiveRow.Cells(1).Text.Trim
                End If

            End If
            Dim RowT As DataRow
            Dim i As Integer
            If RBtn1.Checked Then
                ' Both values are compared as yyyyMM strings, which sort in date order.
                If Dtp2.Value.ToString("yyyyMM") >= Dtp1.Value.ToString("yyyyMM") Then
                    ' One period row per month, all in Dtp1's year. March to May 2013 gives
                    ' 201303, 201304 and 201305, with the closing's archives 01201303 and so on
                    ' for branch 01.
                    For i = Dtp1.Value.Month To Dtp2.Value.Month
                        RowT = DtPeriod.NewRow
                        ' Column 0 joins the year with a two-digit month, so 2013 and 3 give
                        ' 201303. Column 1 puts the branch prefix in front of it.
                        RowT(0) = Dtp1.Value.Year & Microsoft.VisualBasic.Right("0" & i, 2) : RowT(1) = branch.Trim & RowT(0) : DtPeriod.Rows.Add(RowT)
                    Next
                Else
                    ' ErrProv flags Dtp1 when the start is after the end. DtPeriod stays empty in
                    ' that case.
                    ErrProv.SetError(Dtp1, "Tanggal Mulai tidak boleh lebih besar dari tgl s/d")
                End If
            End If

            If RBtn2.Checked Then
                ' Day mode compares full yyyyMMdd strings but still adds only one row, for Dtp1's
                ' month, so P_invoice reads only that month's database.
                If Dtp2.Value.ToString("yyyyMMdd") >= Dtp1.Value.ToString("yyyyMMdd") Then
                    RowT = DtPeriod.NewRow
                    RowT(0) = Dtp1.Value.ToString("yyyyMM") : RowT(1) = branch.Trim & RowT(0)
                    DtPeriod.Rows.Add(RowT)
                Else
                    ErrProv.SetError(Dtp1, "Tanggal Mulai tidak boleh lebih besar dari tgl s/d")

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds DtPeriod the same way as Dtp1_ValueChanged, without touching Dtp1, except that the
    ''' yearly months run on into Dtp2's year: Nov 2013 to Feb 2014 gives 201311 to 201402. Errors
    ''' here are shown in a message box.
    ''' </summary>
    Private Sub Dtp2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Dtp2.ValueChanged
        Try

            ' Clears first, so each change leaves only the rows for the current range and mode.
            DtPeriod.Rows.Clear()
            Dim branch As String = ""
            If CboBra.Text.Trim <> "" Then
                If CboBra.ActiveRow.Cells(1).Text.Trim = CboBra.ActiveRow.Cells(1).Text.Trim Then
                    branch = strgbra
                Else
                    branch = CboBra.ActiveRow.Cells(1).Text.Trim
                End If

            End If
            Dim RowT As DataRow
            Dim i As Integer
            If RBtn1.Checked Then
                If Dtp2.Value.ToString("yyyyMM") >= Dtp1.Value.ToString("yyyyMM") Then
                    ' The month count is the year difference times 12 plus the month difference.
                    ' Nov 2013 to Feb 2014 gives 12 + 2 - 11 = 3, so i runs 0 to 3 and four rows
                    ' are added. AddMonths keeps each row in the right month even from a 31st; Jan
                    ' 31 plus one month lands in February.
                    For i = 0 To (Dtp2.Value.Year - Dtp1.Value.Year) * 12 + Dtp2.Value.Month - Dtp1.Value.Month
                        RowT = DtPeriod.NewRow
                        RowT(0) = Dtp1.Value.AddMonths(i).ToString("yyyyMM") : RowT(1) = branch.Trim & RowT(0) : DtPeriod.Rows.Add(RowT)
                    Next
                    ' Redraws GrdPeriod after its rows change.
                    GrdPeriod.Refresh()
                Else
                    ErrProv.SetError(Dtp1, "Tanggal Mulai tidak boleh lebih besar dari tgl s/d")
                End If
            End If

            ' Day mode adds only Dtp1's month, even when Dtp2 falls in a later month.
            If RBtn2.Checked Then
                If Dtp2.Value.ToString("yyyyMMdd") >= Dtp1.Value.ToString("yyyyMMdd") Then
                    RowT = DtPeriod.NewRow
                    RowT(0) = Dtp1.Value.ToString("yyyyMM") : RowT(1) = branch.Trim & RowT(0)
                    DtPeriod.Rows.Add(RowT)
                    GrdPeriod.Refresh()
                Else
                    ErrProv.SetError(Dtp1, "Tanggal Mulai tidak boleh lebih besar dari tgl s/d")

                End If
            End If
        Catch ex As Exception

            ' Unlike Dtp1_ValueChanged, this handler shows any error to the user.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub P_addparam(ByVal tcmd As MySqlCommand, ByVal lstfil As List(Of String), ByVal strperiode As String)
        Dim k As Integer
        For k = 0 To lstfil.Count - 1
            tcmd.Parameters.AddWithValue("@bra" & k, lstfil(k))
        Next
        ' Month queries use @period, the current DtPeriod row's yyyyMM. Day queries use @tgl1 and
        ' @tgl2 as yyyyMMdd strings.
        tcmd.Parameters.AddWithValue("@period", strperiode)
        tcmd.Parameters.AddWithValue("@tgl1", Dtp1.Value.ToString("yyyyMMdd"))
        tcmd.Parameters.AddWithValue("@tgl2", Dtp2.Value.ToString("yyyyMMdd"))
    End Sub

    ''' <summary>
    ''' Zeroes DtSGP, then runs six queries against each DtPeriod database: invoice lines from
    ''' trdinvfa and from trdinvfc, two kinds of stock-out lines and two kinds of returns. Each line
    ''' adds amount, quantity and profit to its product rows and to one header row. Finally, row 0
    ''' becomes the sum of rows 1 to 3.
    ''' </summary>
    Sub P_invoice()

        Dim tdate1, tdate2 As String
        tdate1 = Dtp1.Value.ToString("yyyyMM")
        tdate2 = Dtp2.Value.ToString("yyyyMM")


        Dim MySqlCon As New MySqlConnection
        MySqlCon = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strSQL, strcab, strdb, strproduct, strtanggal2, strtanggal42, strtype As String
        Dim strfil1, strfil2 As String
        Dim lstfil As New List(Of String)
        Dim RwT As DataRow
        Dim shrt As Int16
        ' tdiskQ carries a line's net amount. thargagp first holds the line's cost field, then its
        ' total cost. tbulan and tanggal pick the month or day triple.
        Dim tdiskC, tdiskQ, tQty, tdiskpersen, tharga, thargamodal, thargagp As Decimal
        Dim tbulan, tanggal, tidx As Integer
        Dim tcommand As MySqlCommand
        Dim DReader As MySqlDataReader
        Dim thargahbl As Boolean
        Dim DateTemp As DateTime
        strfil1 = "" : strfil2 = ""
        ' Builds the SQL branch filter strfil1 and its values lstfil from the combo text. A branch
        ' that has a region filters on that branch alone. A region row filters on every branch
        ' whose Region is its code: region R1 holding 01 and 02 gives " and ( a.branch=@bra0 or
        ' a.branch=@bra1) " with lstfil 01, 02. Nasional, or text matching no row, adds no filter.
        If CboBra.Text.ToLower.Contains("nasional") = False Then
            For Each Rw As DataRow In DtBra.Rows
                If CboBra.Text.Trim = Rw(0).ToString.Trim Then
                    If Rw(2).ToString.Trim <> "" Then
                        ' For a branch that has a region, strfil2 stays empty, so the region
                        ' search below finds no rows to add.
                        strfil1 = " a.branch=@bra" & lstfil.Count : lstfil.Add(Rw(1).ToString)
                    Else
                        strfil2 = Rw(1)
                    End If

                    Exit For
                End If
            Next
            ' Adds each branch row whose Region equals strfil2 as another or-ed parameter.
            ' Numbering starts from the current lstfil count, so parameter names and values stay
            ' aligned.
            For Each Rw As DataRow In DtBra.Select("Region='" & strfil2.Trim & "'", "Region")
                If strfil1 = "" Then
                    strfil1 = " a.branch=@bra" & lstfil.Count
                Else
                    strfil1 = strfil1 & " or a.branch=@bra" & lstfil.Count
                End If
                lstfil.Add(Rw(1).ToString)
            Next
            ' A row with no Region and no member branches, such as a branch outside every region,
            ' filters on its own code.
            If strfil1.Trim = "" And strfil2.Trim <> "" Then
                strfil1 = " a.branch=@bra" & lstfil.Count : lstfil.Add(strfil2)
            End If
            ' Wrapping the filter in " and (...) " lets it follow a where clause that already has
            ' conditions. With no filter, strfil1 stays empty and every branch in the database is
            ' read.
            If strfil1.Trim <> "" Then
                strfil1 = " and (" & strfil1 & ") "
            End If
        End If
        ' Resets the 93 value columns (3 to 95) of every DtSGP row to zero, so a second preview
        ' does not add onto the first.
        For Each RwT In DSLapPenjualan1.Tables("DtSGP").Rows
            For shrt = 0 To 92
                RwT(shrt + 3) = 0
            Next
        Next
        Try

            ' Each period row names a database in column 1 and a period in column 0. An empty name
            ' is skipped. An error inside one database is shown, and the loop continues with the
            ' next.
            For Each RwT In DtPeriod.Rows
                strdb = RwT(1)
                strtanggal2 = RwT(0).ToString.Trim
                strSQL = ""
                If strdb.Trim <> "" Then

                    ' Each database gets its own connection, which is closed after its queries.
                    MySqlCon = NorneMex1.F_con(Strsvr, strusr, strpass, strdb)
                    Try
                        MySqlCon.Open()


                        ' Month mode keeps rows whose trdate, formatted as yyyyMM, equals @period;
                        ' day mode keeps trdate between @tgl1 and @tgl2. Both modes exclude
                        ' type_cust '1' and apply strfil1. This first query also joins
                        ' master_product to get the category.
                        If RBtn1.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`type`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`category` from trhinvfa a,trdinvfa b, `master_product` c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and b.`product`=c.`product` " & strfil1 & " and a.`type_cust`<>'1' AND DATE_FORMAT(a.`trdate`,'%Y%m')=@period order by a.`trdate`,a.`trno`"
                        End If
                        If RBtn2.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`type`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal`,c.`category` from trhinvfa a,trdinvfa b, master_product c where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` and b.`product`=c.`product` " & strfil1 & " and a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"
                        End If
                        tcommand = New MySqlCommand(strSQL, MySqlCon)
                        ' The same P_addparam call serves every query in the loop, so all of them
                        ' see the same branch names.
                        P_addparam(tcommand, lstfil, strtanggal2)
                        DReader = tcommand.ExecuteReader

                        Do While DReader.Read
                            DateTemp = DReader.GetDateTime("trdate")
                            strtype = IIf(IsDBNull(DReader.Item("type")), "", DReader.Item("type"))
                            strcab = IIf(IsDBNull(DReader.Item("branch")), "", DReader.Item("branch"))
                            strproduct = IIf(IsDBNull(DReader.Item("product")), "", DReader.Item("product"))
                            ' The category decides which header row the line also feeds: 1 goes to
                            ' row 2, 2 goes to row 3, and any other value feeds no header.
                            tidx = IIf(IsDBNull(DReader.Item("category")), 0, DReader.Item("category"))
                            tQty = IIf(IsDBNull(DReader.Item("qty")), 0, DReader.Item("qty"))
                            tdiskpersen = IIf(IsDBNull(DReader.Item("disc")), 0, DReader.Item("disc"))
                            tdiskC = IIf(IsDBNull(DReader.Item("disca")), 0, DReader.Item("disca"))
                            tharga = IIf(IsDBNull(DReader.Item("price")), 0, DReader.Item("price"))
                            thargagp = IIf(IsDBNull(DReader.Item("harga_modal")), 0, DReader.Item("harga_modal"))

                            ' The net amount is quantity times price, less the line discount
                            ' disca. Type 014 lines with zero quantity use price less disca alone,
                            ' and with zero price they give 0. A positive header percent disc then
                            ' reduces the amount, and the result is divided by 1.1. Example: 10 at
                            ' 5000 less 2000 is 48000; less 10 percent is 43200; over 1.1 is about
                            ' 39272.73.
                            If strtype = "014" Then
                                If tQty <> 0 And tharga <> 0 Then
                                    tdiskQ = tQty * tharga - tdiskC
                                ElseIf tharga <> 0 Then
                                    tdiskQ = tharga - tdiskC
                                Else
                                    tdiskQ = 0
                                End If
                            Else
                                tdiskQ = tQty * tharga - tdiskC
                            End If
                            If tdiskpersen > 0 Then
                                tdiskQ = tdiskQ - ((tdiskpersen / 100) * tdiskQ)
                            End If
                            tdiskQ = tdiskQ / 1.1

                            thargamodal = 0
                            ' A positive harga_modal on the line is the unit cost; otherwise the
                            ' cost comes from DtProductPrc. Rows for this branch and product come
                            ' sorted by date, and the loop keeps the cost of the latest date not
                            ' after the sale. With history 20130101 at 4000 and 20130601 at 4500,
                            ' a sale on 20130415 costs 4000, one on 20130601 costs 4500, and one
                            ' before 20130101 costs 0.
                            If thargagp <= 0 Then
                                Try
                                    For Each RwProd As DataRow In DtProductPrc.Select("branch='" & strcab & "' and product='" & strproduct & "'", "branch,product,tgl")
                                        strtanggal42 = DateTemp.ToString("yyyyMMdd")
                                        ' Both sides are yyyyMMdd strings, so string comparison
                                        ' follows calendar order: 20130415 is greater than
                                        ' 20130101 and less than 20130601.
                                        If strtanggal42 = RwProd(1) Then
                                            thargamodal = RwProd(2) : Exit For
                                        ElseIf strtanggal42 > RwProd(1) Then
                                            thargamodal = RwProd(2)
                                        ElseIf strtanggal42 < RwProd(1) Then
                                            Exit For
                                        End If
                                    Next
                                Catch ex As Exception

                                End Try

                            Else
                                thargamodal = thargagp
                            End If
                            ' The line cost is quantity times unit cost, divided by 1.1, and
                            ' profit is the net amount minus that cost. Ten units at 4000 cost
                            ' about 36363.64, so with the 39272.73 above the profit is about
                            ' 2909.09.
                            thargagp = tQty * thargamodal
                            thargagp = thargagp / 1.1
                            tbulan = DateTemp.Month
                            tanggal = DateTemp.Day
                            thargahbl = False
                            '-------------KARTU VOUCHER ELECTRIK----------23-06-2013
                            For Each RwT2 As DataRow In DSLapPenjualan1.Tables("DtSGP").Rows
                                If RwT2(2).ToString.Trim = strproduct.Trim Then
                                    If RBtn1.Checked Then
                                        RwT2(tbulan * 3) += tdiskQ : RwT2(tbulan * 3 + 1) += tQty : RwT2(tbulan * 3 + 2) += tdiskQ - thargagp
                                    End If
                                    If RBtn2.Checked Then
                                        RwT2(tanggal * 3) += tdiskQ : RwT2(tanggal * 3 + 1) += tQty : RwT2(tanggal * 3 + 2) += tdiskQ - thargagp
                                    End If
                                End If
                            Next
                            ' Errors in the header update are swallowed, so the line still counts
                            ' in its product rows.
                            Try
                                Select Case tidx
                                    Case 1
                                        If RBtn1.Checked Then
                                            ' Category 1 adds to header row 2 in the triple picked
                                            ' the same way as for the product rows.
                                            DSLapPenjualan1.Tables("DtSGP").Rows(2)(tbulan * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tbulan * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tbulan * 3 + 2) += tdiskQ - thargagp
                                        End If
                                        If RBtn2.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(2)(tanggal * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tanggal * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tanggal * 3 + 2) += tdiskQ - thargagp
                                        End If
                                    Case 2
                                        If RBtn1.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(3)(tbulan * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tbulan * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tbulan * 3 + 2) += tdiskQ - thargagp
                                        End If
                                        If RBtn2.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(3)(tanggal * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tanggal * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tanggal * 3 + 2) += tdiskQ - thargagp
                                        End If
                                End Select
                            Catch ex As Exception

                            End Try

                        Loop
                        DReader.Close()

                        ' The second query reads trdinvfc lines with the same header filters and
                        ' no category join. These lines are costed the same way and always go into
                        ' header row 1.
                        If RBtn1.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`type`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal` from trhinvfa a,trdinvfc b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & strfil1 & " and a.`type_cust`<>'1' AND DATE_FORMAT(a.`trdate`,'%Y%m')=@period order by a.`trdate`,a.`trno`"
                        End If
                        If RBtn2.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`type`,a.`trdate`,a.`disc`,b.`product`,b.`qty`,b.`price`,b.`disca`,b.`harga_modal` from trhinvfa a,trdinvfc b where  a.`branch`=b.`branch` AND a.`trno`=b.`trno` " & strfil1 & " and a.`type_cust`<>'1' AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"
                        End If
                        tcommand = New MySqlCommand(strSQL, MySqlCon)
                        P_addparam(tcommand, lstfil, strtanggal2)
                        DReader = tcommand.ExecuteReader

                        Do While DReader.Read
                            DateTemp = DReader.GetDateTime("trdate")
                            strcab = IIf(IsDBNull(DReader.Item("branch")), "", DReader.Item("branch"))

                            strtype = IIf(IsDBNull(DReader.Item("type")), "", DReader.Item("type"))
                            strproduct = IIf(IsDBNull(DReader.Item("product")), "", DReader.Item("product"))
                            tQty = IIf(IsDBNull(DReader.Item("qty")), 0, DReader.Item("qty"))
                            tdiskpersen = IIf(IsDBNull(DReader.Item("disc")), 0, DReader.Item("disc"))
                            tdiskC = IIf(IsDBNull(DReader.Item("disca")), 0, DReader.Item("disca"))
                            tharga = IIf(IsDBNull(DReader.Item("price")), 0, DReader.Item("price"))
                            thargagp = IIf(IsDBNull(DReader.Item("harga_modal")), 0, DReader.Item("harga_modal"))
                            If strtype = "014" Then
                                If tQty <> 0 And tharga <> 0 Then
                                    tdiskQ = tQty * tharga - tdiskC
                                ElseIf tharga <> 0 Then
                                    tdiskQ = tharga - tdiskC
                                Else
                                    tdiskQ = 0
                                End If
                            Else
                                tdiskQ = tQty * tharga - tdiskC
                            End If
                            If tdiskpersen > 0 Then
                                tdiskQ = tdiskQ - ((tdiskpersen / 100) * tdiskQ)
                            End If
                            tdiskQ = tdiskQ / 1.1

                            thargamodal = 0
                            tbulan = DateTemp.Month
                            tanggal = DateTemp.Day
                            If thargagp <= 0 Then
                                Try
                                    For Each RwProd As DataRow In DtProductPrc.Select("branch='" & strcab & "' and product='" & strproduct & "'", "branch,product,tgl")
                                        strtanggal42 = DateTemp.ToString("yyyyMMdd")
                                        If strtanggal42 = RwProd(1) Then
                                            thargamodal = RwProd(2) : Exit For
                                        ElseIf strtanggal42 > RwProd(1) Then
                                            thargamodal = RwProd(2)
                                        ElseIf strtanggal42 < RwProd(1) Then
                                            Exit For
                                        End If
                                    Next
                                Catch ex As Exception
                                End Try

                            Else
                                thargamodal = thargagp
                            End If


                            thargagp = tQty * thargamodal
                            thargagp = thargagp / 1.1

                            '-------------KARTU VOUCHER FISIK-----------23-06-2013
                            For Each RwT2 As DataRow In DSLapPenjualan1.Tables("DtSGP").Rows
                                If RwT2(2).ToString.Trim = strproduct.Trim Then
                                    If RBtn1.Checked Then
                                        RwT2(tbulan * 3) += tdiskQ : RwT2(tbulan * 3 + 1) += tQty : RwT2(tbulan * 3 + 2) += tdiskQ - thargagp
                                    End If
                                    If RBtn2.Checked Then
                                        RwT2(tanggal * 3) += tdiskQ : RwT2(tanggal * 3 + 1) += tQty : RwT2(tanggal * 3 + 2) += tdiskQ - thargagp
                                    End If
                                End If
                            Next
                            ' Header row 1 takes every trdinvfc line, in place of the category
                            ' choice used for trdinvfa lines.
                            If RBtn1.Checked Then
                                DSLapPenjualan1.Tables("DtSGP").Rows(1)(tbulan * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tbulan * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tbulan * 3 + 2) += tdiskQ - thargagp
                            End If
                            If RBtn2.Checked Then
                                DSLapPenjualan1.Tables("DtSGP").Rows(1)(tanggal * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tanggal * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tanggal * 3 + 2) += tdiskQ - thargagp
                            End If
                        Loop
                        DReader.Close()

                        ' Stock-out lines with jenis_sin '1' and type 006 or 013 take their unit
                        ' cost only from the cost history. They add quantity and cost, and no sales
                        ' amount.
                        If RBtn1.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`trdate`,a.`type`,b.`product`,b.`Qty`,c.`category` from `trhsinfa` a, `trdsinfa` b, master_product c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` " & strfil1 & " AND a.`jenis_sin`='1' AND (a.`type`='006' OR a.`type`='013') AND DATE_FORMAT(a.`trdate`,'%Y%m')=@period order by a.`trdate`,a.`trno`"
                        End If
                        If RBtn2.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`trdate`,a.`type`,b.`product`,b.`Qty`,c.`category` from `trhsinfa` a, `trdsinfa` b, master_product c where a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` " & strfil1 & " AND a.`jenis_sin`='1' AND (a.`type`='006' OR a.`type`='013') AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"

                        End If
                        tcommand = New MySqlCommand(strSQL, MySqlCon)
                        P_addparam(tcommand, lstfil, strtanggal2)
                        DReader = tcommand.ExecuteReader
                        Do While DReader.Read
                            DateTemp = DReader.GetDateTime("trdate")
                            strcab = IIf(IsDBNull(DReader.Item("branch")), "", DReader.Item("branch"))
                            strproduct = IIf(IsDBNull(DReader.Item("product")), "", DReader.Item("product"))
                            tQty = IIf(IsDBNull(DReader.Item("qty")), 0, DReader.Item("qty"))
                            ' The amount is zero for these lines. Five units at 4000 therefore add
                            ' 5 to quantity and about -18181.82 to profit.
                            tdiskQ = 0
                            tidx = IIf(IsDBNull(DReader.Item("category")), 0, DReader.Item("category"))
                            thargamodal = 0
                            tbulan = DateTemp.Month

                            tanggal = DateTemp.Day
                            Try
                                For Each RwProd As DataRow In DtProductPrc.Select("branch='" & strcab & "' and product='" & strproduct & "'", "branch,product,tgl")
                                    strtanggal42 = DateTemp.ToString("yyyyMMdd")
                                    If strtanggal42 = RwProd(1) Then
                                        thargamodal = RwProd(2) : Exit For
                                    ElseIf strtanggal42 > RwProd(1) Then
                                        thargamodal = RwProd(2)
                                    ElseIf strtanggal42 < RwProd(1) Then
                                        Exit For
                                    End If
                                Next
                            Catch ex As Exception
                            End Try
                            ' The cost here comes only from the history. With no history on or
                            ' before the date, the unit cost is 0 and the line adds quantity
                            ' alone.
                            thargagp = tQty * thargamodal
                            thargagp = thargagp / 1.1

                            '-------------KARTU VOUCHER FISIK-----------23-06-2013
                            For Each RwT2 As DataRow In DSLapPenjualan1.Tables("DtSGP").Rows
                                If RwT2(2).ToString.Trim = strproduct.Trim Then
                                    If RBtn1.Checked Then
                                        RwT2(tbulan * 3) += tdiskQ : RwT2(tbulan * 3 + 1) += tQty : RwT2(tbulan * 3 + 2) += tdiskQ - thargagp
                                    End If
                                    If RBtn2.Checked Then
                                        RwT2(tanggal * 3) += tdiskQ : RwT2(tanggal * 3 + 1) += tQty : RwT2(tanggal * 3 + 2) += tdiskQ - thargagp
                                    End If
                                End If
                            Next
                            Try
                                Select Case tidx
                                    Case 1
                                        If RBtn1.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(2)(tbulan * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tbulan * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tbulan * 3 + 2) += tdiskQ - thargagp
                                        End If
                                        If RBtn2.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(2)(tanggal * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tanggal * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tanggal * 3 + 2) += tdiskQ - thargagp
                                        End If
                                    Case 2
                                        If RBtn1.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(3)(tbulan * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tbulan * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tbulan * 3 + 2) += tdiskQ - thargagp
                                        End If
                                        If RBtn2.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(3)(tanggal * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tanggal * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tanggal * 3 + 2) += tdiskQ - thargagp
                                        End If
                                End Select
                            Catch ex As Exception

                            End Try
                        Loop
                        DReader.Close()

                        ' Stock-out lines with jenis_sin '2' and a type from 004 to 007, compared
                        ' as strings, are costed from the history like the ones above. They always
                        ' go into header row 1, not by category.
                        If RBtn1.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`trdate`,a.`type`,b.`product`,b.`Qty` from `trhsinfa` a, `trdsinfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` " & strfil1 & " AND a.`jenis_sin`='2' AND (a.`type` BETWEEN '004' AND '007') AND DATE_FORMAT(a.`trdate`,'%Y%m')=@period order by a.`trdate`,a.`trno`"
                        End If
                        If RBtn2.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`trdate`,a.`type`,b.`product`,b.`Qty` from `trhsinfa` a, `trdsinfa` b where a.`branch`=b.`branch` and a.`trno`=b.`trno` " & strfil1 & " AND a.`jenis_sin`='2' AND (a.`type` BETWEEN '004' AND '007') AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trdate`,a.`trno`"
                        End If
                        tcommand = New MySqlCommand(strSQL, MySqlCon)
                        P_addparam(tcommand, lstfil, strtanggal2)
                        DReader = tcommand.ExecuteReader
                        Do While DReader.Read
                            DateTemp = DReader.GetDateTime("trdate")
                            strcab = IIf(IsDBNull(DReader.Item("branch")), "", DReader.Item("branch"))
                            strproduct = IIf(IsDBNull(DReader.Item("product")), "", DReader.Item("product"))
                            tQty = IIf(IsDBNull(DReader.Item("qty")), 0, DReader.Item("qty"))
                            tdiskQ = 0
                            thargamodal = 0
                            tbulan = DateTemp.Month

                            tanggal = DateTemp.Day
                            Try
                                For Each RwProd As DataRow In DtProductPrc.Select("branch='" & strcab & "' and product='" & strproduct & "'", "branch,product,tgl")
                                    strtanggal42 = DateTemp.ToString("yyyyMMdd")
                                    If strtanggal42 = RwProd(1) Then
                                        thargamodal = RwProd(2) : Exit For
                                    ElseIf strtanggal42 > RwProd(1) Then
                                        thargamodal = RwProd(2)
                                    ElseIf strtanggal42 < RwProd(1) Then
                                        Exit For
                                    End If
                                Next
                            Catch ex As Exception
                            End Try

                            thargagp = tQty * thargamodal
                            thargagp = thargagp / 1.1

                            '-------------KARTU VOUCHER FISIK-----------23-06-2013
                            For Each RwT2 As DataRow In DSLapPenjualan1.Tables("DtSGP").Rows
                                If RwT2(2).ToString.Trim = strproduct.Trim Then
                                    If RBtn1.Checked Then
                                        RwT2(tbulan * 3) += tdiskQ : RwT2(tbulan * 3 + 1) += tQty : RwT2(tbulan * 3 + 2) += tdiskQ - thargagp
                                    End If
                                    If RBtn2.Checked Then
                                        RwT2(tanggal * 3) += tdiskQ : RwT2(tanggal * 3 + 1) += tQty : RwT2(tanggal * 3 + 2) += tdiskQ - thargagp
                                    End If
                                End If
                            Next
                            Try
                                If RBtn1.Checked Then
                                    DSLapPenjualan1.Tables("DtSGP").Rows(1)(tbulan * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tbulan * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tbulan * 3 + 2) += tdiskQ - thargagp
                                End If
                                If RBtn2.Checked Then
                                    DSLapPenjualan1.Tables("DtSGP").Rows(1)(tanggal * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tanggal * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tanggal * 3 + 2) += tdiskQ - thargagp
                                End If
                            Catch ex As Exception
                            End Try

                        Loop
                        DReader.Close()

                        ' Returns with jenis_srn '1' and type 006 or 013 go to row 2 or 3 by
                        ' category, the same way invoice lines do. With no sales amount, they take
                        ' their quantity and cost back off what the stock-out lines added.
                        If RBtn1.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`trdate`,a.`jenis_srn`,b.`product`,b.`Qty`,c.`category` from trhsrnfa a, trdsrnfa b, master_product c where  a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`jenis_srn`='1' AND (a.`type`='006' or a.`type`='013') " & strfil1 & "  AND DATE_FORMAT(a.`trdate`,'%Y%m')=@period order by a.`trno`"
                        End If
                        If RBtn2.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`trdate`,a.`jenis_srn`,b.`product`,b.`Qty`,c.`category` from trhsrnfa a, trdsrnfa b, master_product c where  a.`branch`=b.`branch` and a.`trno`=b.`trno` and b.`product`=c.`product` and a.`jenis_srn`='1' AND (a.`type`='006' or a.`type`='013') " & strfil1 & "  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                        End If
                        tcommand = New MySqlCommand(strSQL, MySqlCon)
                        P_addparam(tcommand, lstfil, strtanggal2)
                        DReader = tcommand.ExecuteReader
                        Do While DReader.Read
                            DateTemp = DReader.GetDateTime("trdate")
                            strcab = IIf(IsDBNull(DReader.Item("branch")), "", DReader.Item("branch"))
                            strproduct = IIf(IsDBNull(DReader.Item("product")), "", DReader.Item("product"))
                            tQty = IIf(IsDBNull(DReader.Item("qty")), 0, DReader.Item("qty"))
                            ' Return quantities are negated before costing. A return of 5 at 4000
                            ' adds -5 to quantity and about +18181.82 to profit, the reverse of a
                            ' matching stock-out line.
                            tdiskQ = 0 : tQty = -tQty
                            tidx = IIf(IsDBNull(DReader.Item("category")), 0, DReader.Item("category"))
                            thargamodal = 0
                            tbulan = DateTemp.Month

                            tanggal = DateTemp.Day
                            Try
                                For Each RwProd As DataRow In DtProductPrc.Select("branch='" & strcab & "' and product='" & strproduct & "'", "branch,product,tgl")
                                    strtanggal42 = DateTemp.ToString("yyyyMMdd")
                                    If strtanggal42 = RwProd(1) Then
                                        thargamodal = RwProd(2) : Exit For
                                    ElseIf strtanggal42 > RwProd(1) Then
                                        thargamodal = RwProd(2)
                                    ElseIf strtanggal42 < RwProd(1) Then
                                        Exit For
                                    End If
                                Next
                            Catch ex As Exception

                            End Try

                            ' With a negative quantity, thargagp is negative, so profit rises by
                            ' its size.
                            thargagp = tQty * thargamodal
                            thargagp = thargagp / 1.1

                            '-------------KARTU VOUCHER retur-----------23-06-2013
                            For Each RwT2 As DataRow In DSLapPenjualan1.Tables("DtSGP").Rows
                                If RwT2(2).ToString.Trim = strproduct.Trim Then
                                    If RBtn1.Checked Then
                                        RwT2(tbulan * 3) += tdiskQ : RwT2(tbulan * 3 + 1) += tQty : RwT2(tbulan * 3 + 2) += tdiskQ - thargagp
                                    End If
                                    If RBtn2.Checked Then
                                        RwT2(tanggal * 3) += tdiskQ : RwT2(tanggal * 3 + 1) += tQty : RwT2(tanggal * 3 + 2) += tdiskQ - thargagp
                                    End If
                                End If
                            Next
                            Try
                                Select Case tidx
                                    Case 1
                                        If RBtn1.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(2)(tbulan * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tbulan * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tbulan * 3 + 2) += tdiskQ - thargagp
                                        End If
                                        If RBtn2.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(2)(tanggal * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tanggal * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(2)(tanggal * 3 + 2) += tdiskQ - thargagp
                                        End If
                                    Case 2
                                        If RBtn1.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(3)(tbulan * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tbulan * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tbulan * 3 + 2) += tdiskQ - thargagp
                                        End If
                                        If RBtn2.Checked Then
                                            DSLapPenjualan1.Tables("DtSGP").Rows(3)(tanggal * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tanggal * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(3)(tanggal * 3 + 2) += tdiskQ - thargagp
                                        End If
                                End Select
                            Catch ex As Exception

                            End Try
                        Loop
                        DReader.Close()

                        ' Returns with jenis_srn '2' and type '002' always go into header row 1,
                        ' taking their quantity and cost off as above.
                        If RBtn1.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`trdate`,a.`jenis_srn`,b.`product`,b.`Qty` from trhsrnfa a, trdsrnfa b where  a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`jenis_srn`='2' AND a.`type`='002' " & strfil1 & "  AND DATE_FORMAT(a.`trdate`,'%Y%m')=@period order by a.`trno`"
                        End If
                        If RBtn2.Checked Then
                            strSQL = "select a.`branch`,a.`trno`,a.`trdate`,a.`jenis_srn`,b.`product`,b.`Qty` from trhsrnfa a, trdsrnfa b where  a.`branch`=b.`branch` and a.`trno`=b.`trno` and a.`jenis_srn`='2' AND a.`type`='002' " & strfil1 & "  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) order by a.`trno`"
                        End If


                        tcommand = New MySqlCommand(strSQL, MySqlCon)
                        P_addparam(tcommand, lstfil, strtanggal2)
                        DReader = tcommand.ExecuteReader
                        Do While DReader.Read
                            DateTemp = DReader.GetDateTime("trdate")
                            strcab = IIf(IsDBNull(DReader.Item("branch")), "", DReader.Item("branch"))
                            strproduct = IIf(IsDBNull(DReader.Item("product")), "", DReader.Item("product"))
                            tQty = IIf(IsDBNull(DReader.Item("qty")), 0, DReader.Item("qty"))
                            ' The same negation applies to the jenis_srn '2' returns.
                            tdiskQ = 0 : tQty = -tQty
                            thargamodal = 0
                            tbulan = DateTemp.Month

                            tanggal = DateTemp.Day
                            Try
                                For Each RwProd As DataRow In DtProductPrc.Select("branch='" & strcab & "' and product='" & strproduct & "'", "branch,product,tgl")
                                    strtanggal42 = DateTemp.ToString("yyyyMMdd")
                                    If strtanggal42 = RwProd(1) Then
                                        thargamodal = RwProd(2) : Exit For
                                    ElseIf strtanggal42 > RwProd(1) Then
                                        thargamodal = RwProd(2)
                                    ElseIf strtanggal42 < RwProd(1) Then
                                        Exit For
                                    End If
                                Next
                            Catch ex As Exception

                            End Try

                            thargagp = tQty * thargamodal
                            thargagp = thargagp / 1.1

                            '-------------KARTU VOUCHER retur-----------23-06-2013
                            For Each RwT2 As DataRow In DSLapPenjualan1.Tables("DtSGP").Rows
                                If RwT2(2).ToString.Trim = strproduct.Trim Then
                                    If RBtn1.Checked Then
                                        RwT2(tbulan * 3) += tdiskQ : RwT2(tbulan * 3 + 1) += tQty : RwT2(tbulan * 3 + 2) += tdiskQ - thargagp
                                    End If
                                    If RBtn2.Checked Then
                                        RwT2(tanggal * 3) += tdiskQ : RwT2(tanggal * 3 + 1) += tQty : RwT2(tanggal * 3 + 2) += tdiskQ - thargagp
                                    End If
                                End If
                            Next
                            Try
                                If RBtn1.Checked Then
                                    ' These returns always adjust header row 1, the same row where
                                    ' the jenis_sin '2' stock-out lines are added.
                                    DSLapPenjualan1.Tables("DtSGP").Rows(1)(tbulan * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tbulan * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tbulan * 3 + 2) += tdiskQ - thargagp
                                End If
                                If RBtn2.Checked Then
                                    DSLapPenjualan1.Tables("DtSGP").Rows(1)(tanggal * 3) += tdiskQ : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tanggal * 3 + 1) += tQty : DSLapPenjualan1.Tables("DtSGP").Rows(1)(tanggal * 3 + 2) += tdiskQ - thargagp
                                End If

                            Catch ex As Exception

                            End Try

                        Loop
                        DReader.Close()
                    Catch ex As Exception
                        MessageBox.Show("Error Code " & ex.Message)
                    End Try
                    ' Closes this period's connection whether or not its queries failed, before
                    ' the next database opens.
                    MySqlCon.Close()
                End If
            Next
            '------------------------------------------------------------------------22-06-2013
            If DSLapPenjualan1.Tables("DtSGP").Rows.Count >= 4 Then
                For shrt = 0 To 92
                    DSLapPenjualan1.Tables("DtSGP").Rows(0).Item(shrt + 3) = DSLapPenjualan1.Tables("DtSGP").Rows(1).Item(shrt + 3) + DSLapPenjualan1.Tables("DtSGP").Rows(2).Item(shrt + 3) + DSLapPenjualan1.Tables("DtSGP").Rows(3).Item(shrt + 3)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
