' Produces a payables report of purchase orders for one branch over a date range and shows it in
' the report viewer CRptV. Load fills the branch list for the user's group, the supplier list for
' the login branch's supplier category, and the company name; changing the branch refills the
' supplier list and the shared category code. Preview turns the combo texts into branch and
' supplier codes, then calls P_SAPO and then P_PO. P_SAPO works out a balance per order key from
' everything dated before the start date and keeps it in dtap. P_PO clears the report table, seeds
' it from dtap's non-zero balances and adds the orders and payments inside the range, so the order
' of the two calls matters.
Imports MySql.Data.MySqlClient
Public Class FrmAP
    ''' <summary>
    ''' Every query method builds its connection here through F_con with the shared server, user,
    ''' password and database values, and closes it itself.
    ''' </summary>
    Private NorneMex1 As New NorneMex
    Private NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Query text and command are shared by Load and CboBra_ValueChanged; P_PO and P_SAPO declare a
    ''' local myCommand that shadows this field.
    ''' </summary>
    Dim mySQL As String
    ''' <summary>
    ''' Company name read once in Load; it is written into column 0 of every report row.
    ''' </summary>
    Private strcompany As String
    ''' <summary>
    ''' Period caption of the form "dd-MM-yyyy s/d dd-MM-yyyy ( supplier text )", rebuilt by P_SAPO
    ''' and P_PO from the two date pickers and CboBra1.
    ''' </summary>
    Private strperiod As String
    Private strbulan As String
    Private strCabang, strkdcatcab As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Report dataset; only its "dtap" table is used, and it is filled by P_SAPO and P_PO and bound
    ''' to RptAPCab in Preview.
    ''' </summary>
    Public DSLapHutang1 As New DSLapHutang
    ''' <summary>
    ''' Branch list and supplier list, each with the name at index 0 and the code at index 1. Combo
    ''' texts are matched against index 0 to get codes, so duplicate names resolve to the first
    ''' match.
    ''' </summary>
    Dim DtBra, DtBra1 As New DataTable
    ''' <summary>
    ''' Per-order-key balance table built by P_SAPO: key at 0, decimal balance at 1, then nofaktur,
    ''' nopo, supplier and date. It is separate from the dataset table that has the same name.
    ''' </summary>
    Dim dtap As New DataTable

    Private Sub FrmAP_GotFocus(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles Me.GotFocus
        Dim MDIMainfrm As FrmMain
        Dim Usrclass As New NorneMexUser

        MDIMainfrm = Me.MdiParent

        Dim exitstat As Boolean
        Usrclass.F_frmrights(strgrp, "laphutangap")
        ' Width follows the MDI parent when it is narrower than 900 and is capped at 900
        ' otherwise; height stays 504.
        If MDIMainfrm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MDIMainfrm.Width, 504)
        End If

    End Sub

    ''' <summary>
    ''' Builds the three local tables, loads branches, the supplier category, suppliers and the
    ''' company name over one connection, then binds the combos and sets the defaults.
    ''' </summary>
    Private Sub FrmAP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MDIMainfrm As FrmMain
        Dim Usrclass As New NorneMexUser
        MDIMainfrm = Me.MdiParent

        Dim exitstat As Boolean
        Usrclass.F_frmrights(strgrp, "laphutangap")
        If MDIMainfrm.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(MDIMainfrm.Width, 504)
        End If

        ' The columns get no names, so every table below is read and written by column index.
        Dim colbrawil, colbrawil1, colbranama As New DataColumn
        Dim colbranama1 As New DataColumn
        colbrawil.Caption = "Kode"
        colbranama.Caption = "Nama"
        colbrawil1.Caption = "Kode"
        colbranama1.Caption = "Nama"

        ' Add order fixes the indexes: name is 0 and code is 1, which the width settings and the
        ' text-to-code lookups depend on.
        DtBra.Columns.Add(colbranama)
        DtBra.Columns.Add(colbrawil)
        ' The rows below store the supplier name at index 0 and the code at index 1, whatever the
        ' captions say.
        DtBra1.Columns.Add(colbrawil1)
        DtBra1.Columns.Add(colbranama1)

        Dim colkd_sup, colrpsaho, colnofaktur, colnopo As New DataColumn
        Dim colsupplier, Coltgl As New DataColumn
        colkd_sup.Caption = "no_inv"
        colrpsaho.Caption = "ho"
        ' A decimal type with default 0 lets P_PO compare the balance numerically with "> 0".
        colrpsaho.DataType = System.Type.GetType("System.Decimal")
        colrpsaho.DefaultValue = 0
        colnofaktur.Caption = "nofaktur"
        colnopo.Caption = "nopo"
        colsupplier.Caption = "supplier"
        Coltgl.Caption = "tgl"
        Coltgl.DataType = System.Type.GetType("System.DateTime")

        dtap.Columns.Add(colkd_sup)
        dtap.Columns.Add(colrpsaho)
        dtap.Columns.Add(colnofaktur)
        dtap.Columns.Add(colnopo)
        dtap.Columns.Add(colsupplier)
        dtap.Columns.Add(Coltgl)

        Dim conn As New MySqlConnection
        Dim MyReader As MySqlDataReader
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' Counts the branches read; it decides below whether the branch picker is shown at all.
        Dim i As Int16
        Try
            Dim branam As String
            Dim bracode As String
            conn.Open()
            ' Grouping by a.branch keeps a branch listed several times for the group from
            ' appearing twice.
            mySQL = "select b.`name`, a.`branch` from `master_group_branch` a," & _
                    "`master_branch` b where a.`branch`=b.`code` and a.`group`=@grp group by a.`branch` order by a.`branch`"
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@grp", strgrp)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                branam = IIf(IsDBNull(MyReader("name")) = True, "", MyReader("name"))
                bracode = IIf(IsDBNull(MyReader("branch")) = True, "", MyReader("branch"))

                Dim row As DataRow
                row = DtBra.NewRow
                row(1) = bracode
                row(0) = branam
                DtBra.Rows.Add(row)
                i = i + 1
            Loop
            MyReader.Close()
            Dim strnam, strbra As String
            ' Default "0" stays when the login branch has no master_setup row; with several rows
            ' the last one read wins.
            strkdcatcab = "0"
            mySQL = "select `kode_category_supplier_cabang` from `master_setup` " & _
                     " where `branch`=@branch "
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                strkdcatcab = IIf(IsDBNull(MyReader("kode_category_supplier_cabang")) = True, "0", MyReader("kode_category_supplier_cabang"))
            Loop
            MyReader.Close()


            ' Suppliers of the login branch limited to its configured category;
            ' CboBra_ValueChanged repeats this for whichever branch is picked.
            mySQL = "select `code`, `name` from `master_supplier`" & _
                    "where branch=@branch and category=@category order by `code`"
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@category", strkdcatcab)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                strnam = IIf(IsDBNull(MyReader("name")) = True, "", MyReader("name"))
                strbra = IIf(IsDBNull(MyReader("code")) = True, "", MyReader("code"))

                Dim row As DataRow
                row = DtBra1.NewRow
                row(0) = strnam
                row(1) = strbra
                DtBra1.Rows.Add(row)
            Loop
            MyReader.Close()
            ' Company name comes from the shared company code strocom.
            mySQL = "select `name` from `master_company` " & _
                     " where `code`=@code "
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@code", strocom)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                strcompany = IIf(IsDBNull(MyReader("name")) = True, "", MyReader("name"))
            Loop
            MyReader.Close()
        Catch myerror As Exception
            ' On any failure the message is shown and the combos are still bound to whatever rows
            ' were read before it.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Closing after the Try/Catch runs on both the success and the error path.
        conn.Close()
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40


        ' Preselects the login branch by its code and shows its name.
        Dim ii As Integer
        For ii = 0 To DtBra.Rows.Count - 1
            If strgbra = DtBra.Rows(ii).Item(1) Then
                CboBra.Text = DtBra.Rows(ii).Item(0)
                Exit For
            End If
        Next

        CboBra1.DataSource = DtBra1
        CboBra1.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra1.DisplayLayout.Bands(0).Columns(1).Width = 50

        ' The branch picker appears only for more than one branch; when it is hidden, Preview
        ' falls back to strgbra.
        If i > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If

        ' Both pickers start at today, so the default range is a single day.
        DTPTgl1.Value = Now
        DTPTgl2.Value = Now
    End Sub

    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Collapses or expands the filter box and moves the viewer's top padding with it (142 or
        ' 44), so the viewer stays just below the box.
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 140
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 142
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    Private Sub DTPTgl1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPTgl1.ValueChanged
        ' Changing the start date also resets the end date to it, so the start has to be chosen
        ' before the end.
        DTPTgl2.Value = DTPTgl1.Value
    End Sub

    ''' <summary>
    ''' Releasing any key moves focus along branch, start date, end date, then Preview.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        DTPTgl1.Focus()
    End Sub

    Private Sub DTPTgl1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl1.KeyUp
        DTPTgl2.Focus()
    End Sub

    Private Sub DTPTgl2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl2.KeyUp
        BtnPreview.Focus()
    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates the branch, resolves codes, rebuilds both tables through P_SAPO and P_PO, fills
    ''' the opening balances, and shows the report.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click

        Dim conn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor

        Dim strbra As String
        strbra = strgbra
        ' The branch is required only when the picker is visible.
        If CboBra.Visible = True And CboBra.Text = "" Then
            Me.ErrProv.SetError(CboBra, "Cabang Tidak Boleh Kosong")
            CboBra.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Looks up the branch code by display name; if no name matches, strbra stays strgbra.
        If CboBra.Visible = True Then
            For Each row As DataRow In DtBra.Rows
                If CboBra.Text = row.Item(0) Then
                    strbra = row.Item(1)
                    Exit For
                End If
            Next
        End If
        ' An empty CboBra1 text, or one that matches no supplier, leaves strCabang empty, which
        ' drops the supplier filter in the queries.
        strCabang = ""
        If CboBra1.Text <> "" Then
            strCabang = ""
            For Each row As DataRow In DtBra1.Rows
                If CboBra1.Text = row.Item(0) Then
                    strCabang = row.Item(1)
                    Exit For
                End If
            Next
        End If
        ' dtap has to be emptied here because P_SAPO only updates or adds rows and never clears
        ' it.
        dtap.Rows.Clear()
        DSLapHutang1.Tables("dtap").Rows.Clear()
        ' P_SAPO must run first: P_PO seeds the report table from the dtap balances and the period
        ' text that P_SAPO leaves.
        P_SAPO(strbra)
        P_PO(strbra)

        Dim rpsaho As Decimal
        Dim i As Int32
        Dim ponum As String
        rpsaho = 0
        i = 0
        ponum = ""
        ' Walks the report rows ordered by tgl_po then no_po. When no_po differs from the previous
        ' row, it copies the matching dtap balance into saho. So only the first row of each run of
        ' equal no_po values gets it, and rows with no dtap entry keep their saho.
        For Each row2 As DataRow In DSLapHutang1.Tables("dtap").Select("", "tgl_po,no_po")
            If ponum.ToString.Trim <> row2.Item("no_po").ToString.Trim Then
                ponum = row2.Item("no_po")
                i = 0
                For Each row As DataRow In dtap.Rows
                    If row(0).ToString.Trim = ponum.ToString.Trim Then
                        row2.Item("saho") = row.Item(1)
                        Exit For
                    End If
                Next
            End If
        Next

        Dim cetak As New RptAPCab
        Dim strprinted As String
        ' Stamp in the form "Printed by: USER\yyyyMMdd\HHmmss". Right("00" & n, 2) zero-pads each
        ' part, so month 3 gives "003" and then "03", while 11 gives "0011" and then "11".
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" _
                                & Now.Year _
                                & Microsoft.VisualBasic.Right("00" & Now.Month, 2) _
                                & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" _
                                & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) _
                                & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) _
                                & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        cetak.SetDataSource(DSLapHutang1)
        cetak.SetParameterValue("strprinted", strprinted)

        CRptV.Visible = True
        ' Disposes the previous report object before replacing it so each preview does not leave
        ' the old one alive.
        If CRptV.ReportSource IsNot cetak AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = cetak
        ' Print and export buttons appear only when the shared intPrint flag is 1.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Refills the supplier list for the chosen branch and recomputes strkdcatcab. That category
    ''' code is also what P_PO and P_SAPO filter on at the next Preview.
    ''' </summary>
    Private Sub CboBra_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboBra.ValueChanged
        Dim MyReader As MySqlDataReader
        Dim conn As New MySqlConnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim strbra As String
        strbra = strgbra
        If CboBra.Visible = True Then
            For Each row As DataRow In DtBra.Rows
                If CboBra.Text = row.Item(0) Then
                    strbra = row.Item(1)
                    Exit For
                End If
            Next
        End If

        Try
            Dim branam As String
            Dim bracode As String
            conn.Open()
            ' Reset to "0" before the read, so a branch without a setup row does not keep the
            ' previous branch's category.
            strkdcatcab = "0"
            mySQL = "select `kode_category_supplier_cabang` from `master_setup` " & _
                         " where `branch`=@branch "
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@branch", strbra)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                strkdcatcab = IIf(IsDBNull(MyReader("kode_category_supplier_cabang")) = True, "0", MyReader("kode_category_supplier_cabang"))
            Loop
            MyReader.Close()
            ' Cleared only after the category query succeeds; an error there leaves the old
            ' supplier list in place.
            DtBra1.Rows.Clear()
            mySQL = "select `code`, `name` from `master_supplier`" & _
                    "where branch=@branch and category=@category order by `code`"
            myCommand = New MySqlCommand(mySQL, conn)
            myCommand.Parameters.AddWithValue("@branch", strbra)
            myCommand.Parameters.AddWithValue("@category", strkdcatcab)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                branam = IIf(IsDBNull(MyReader("name")) = True, "", MyReader("name"))
                bracode = IIf(IsDBNull(MyReader("code")) = True, "", MyReader("code"))

                Dim row As DataRow
                row = DtBra1.NewRow
                row(0) = branam
                row(1) = bracode
                DtBra1.Rows.Add(row)

            Loop
            MyReader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        conn.Close()


    End Sub
    ''' <summary>
    ''' Fills the report table for the range: it first seeds rows from the non-zero dtap balances,
    ''' then adds the orders dated in the range, then merges the payments dated in the range into
    ''' the matching order rows.
    ''' </summary>
    Public Sub P_PO(ByVal strbranch As String)
        Dim strTgl1, bulan, strTgl2 As String
        Dim Trdate As Date
        Dim MyReader As MySqlDataReader
        Dim conn As New MySqlConnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim NorneMexTra As New ObteNiaTra
        ' Dates are formatted yyyy-MM-dd for BETWEEN. bulan is the first day of the start month as
        ' yyyyMMdd: month 3 gives Right("03", 2) = "03" and then "...0301".
        strTgl1 = DTPTgl1.Value.ToString("yyyy-MM-dd")
        strTgl2 = DTPTgl2.Value.ToString("yyyy-MM-dd")
        bulan = DTPTgl1.Value.Year & Microsoft.VisualBasic.Right("0" & DTPTgl1.Value.Month, 2) & "01"
        Dim nakun As String

        Try
            conn.Open()
            Dim rpamount As Decimal
            Dim nilaic As Int32
            Dim myCommand As MySqlCommand
            Dim strMsg, kdbbm, noperkiraan As String
            Dim catform, catform2 As String
            Dim row As DataRow
            Dim row2 As DataRow
            Dim ada As Boolean
            ' Clears the report table, which drops every row P_SAPO built; only the balances kept
            ' in dtap carry over.
            DSLapHutang1.Tables("dtap").Rows.Clear()
            ' Each earlier order with a positive balance becomes a seed row: key in 3, date in 4,
            ' nofaktur in 5, balance in 6, nopo in 11, supplier in 12.
            For Each row2 In dtap.Rows
                If row2.Item(1) > 0 Then
                    row = DSLapHutang1.Tables("dtap").NewRow
                    row(0) = strcompany
                    row(1) = strperiod
                    row(2) = CboBra.Text
                    row(3) = row2.Item(0)
                    row(4) = row2.Item(5)
                    row(5) = row2.Item(2)
                    row(6) = row2.Item(1)
                    row(11) = row2.Item(3)
                    row(12) = row2.Item(4)
                    DSLapHutang1.Tables("dtap").Rows.Add(row)
                End If
            Next
            ada = False
            catform = NorneMexTra.F_formcode("POF")
            ' Rebuilt only after seeding, so the seed rows carry the text P_SAPO built from the
            ' same pickers.
            strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & _
                    DTPTgl2.Value.ToString("dd-MM-yyyy") & " ( " & CboBra1.Text & " ) "
            Dim kriteria1 As String
            kriteria1 = ""
            ' Unions the two order tables, tagging their rows with po_cons 1 or 2 so the loop can
            ' choose the matching form code for the key.
            kriteria1 = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`po_no`,b.`name`, 1 as `po_cons` from `trhpofa` a,`master_supplier` b where " & _
                        " a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and " & _
                        " a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "
            ' With RbtnJenis2 the query keeps suppliers in strkdcatcab, optionally one supplier;
            ' otherwise it keeps every supplier outside that category.
            If RbtnJenis2.Checked = True Then
                kriteria1 = kriteria1 & " and b.`category`=@category"
                If strCabang <> "" Then
                    kriteria1 = kriteria1 & " and a.`cd_sup`=@cabang"
                End If
            Else
                kriteria1 = kriteria1 & " and b.`category`<>@category"
            End If
            catform2 = NorneMexTra.F_formcode("POS")
            kriteria1 = kriteria1 & " union select a.`trno`,a.`trdate`,a.`tagihan`,a.`po_no`,b.`name`, 2 as `po_cons` from `trhposfa` a,`master_supplier` b where " & _
                        " a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and " & _
                        " a.`branch`=@branch  AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) "
            If RbtnJenis2.Checked = True Then
                kriteria1 = kriteria1 & " and b.`category`=@category"
                If strCabang <> "" Then
                    kriteria1 = kriteria1 & " and a.`cd_sup`=@cabang"
                End If
            Else
                kriteria1 = kriteria1 & " and b.`category`<>@category"
            End If
            ' @cabang is bound even when the text has no such placeholder.
            myCommand = New MySqlCommand(kriteria1, conn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@tgl1", strTgl1)
            myCommand.Parameters.AddWithValue("@tgl2", strTgl2)
            myCommand.Parameters.AddWithValue("@category", strkdcatcab)
            myCommand.Parameters.AddWithValue("@cabang", strCabang)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                ' A po_cons of 1 takes the prefix from F_formcode("POF"), and anything else the
                ' one from "POS". The key is prefix & "." & trno, so trno 42 gives "<prefix>.42".
                nilaic = IIf(IsDBNull(MyReader.GetInt32("trno")) = True, "", MyReader.GetInt32("trno"))
                strMsg = IIf(IsDBNull(MyReader.Item("po_cons")) = True, "", MyReader.Item("po_cons"))
                If CDbl(strMsg) = 1 Then
                    strMsg = catform
                Else
                    strMsg = catform2
                End If
                kdbbm = strMsg & "." & nilaic
                Trdate = MyReader.GetDateTime("trdate")
                noperkiraan = IIf(IsDBNull(MyReader.Item("po_no")) = True, "", MyReader.Item("po_no"))
                nakun = IIf(IsDBNull(MyReader.Item("name")) = True, "", MyReader.Item("name"))
                rpamount = IIf(IsDBNull(MyReader.GetDecimal("tagihan")) = True, 0, MyReader.GetDecimal("tagihan"))
                ' An order in the range goes in as a purchase: date in column 7 and the tagihan
                ' amount in column 8.
                row = DSLapHutang1.Tables("dtap").NewRow
                row(0) = strcompany
                row(1) = strperiod
                row(2) = CboBra.Text
                row(3) = kdbbm
                row(4) = Trdate
                row(5) = noperkiraan
                row(7) = Trdate
                row(8) = rpamount
                row(11) = nilaic
                row(12) = nakun
                DSLapHutang1.Tables("dtap").Rows.Add(row)
            Loop
            MyReader.Close()
            Dim bayar As Date
            Dim Rpbanding As Decimal
            ' @pof and @pos are bound before the text is built; the command keeps the parameters
            ' when CommandText is set later.
            myCommand = New MySqlCommand("", conn)
            strMsg = NorneMexTra.F_formcode("POF")
            myCommand.Parameters.AddWithValue("@pof", strMsg)
            ' Payments are selected by payment date c.trdate in the range. They are joined to
            ' their order through a.trno = c.po_no, with c.po_cons equal to the order's form code.
            kriteria1 = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`po_no`,b.`name`,c.`po_cons`,c.`trdate` as dt_byr,c.`pembayaran` from `trhpofa` a,`master_supplier` b,`trhapfa` c where " & _
                        " a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`cd_sup`=b.`code` and a.`trno`=c.`po_no` and c.`po_cons`=@pof and " & _
                        " a.`branch`=@branch  AND (c.`trdate` BETWEEN @tgl1 AND @tgl2) "
            If RbtnJenis2.Checked = True Then
                kriteria1 = kriteria1 & " and b.`category`=@category"
                If strCabang <> "" Then
                    kriteria1 = kriteria1 & " and a.`cd_sup`=@cabang"
                End If
            Else
                kriteria1 = kriteria1 & " and b.`category`<>@category"
            End If
            strMsg = NorneMexTra.F_formcode("POS")
            myCommand.Parameters.AddWithValue("@pos", strMsg)
            kriteria1 = kriteria1 & " union select a.`trno`,a.`trdate`,a.`tagihan`,a.`po_no`,b.`name`,c.`po_cons`,c.`trdate` as dt_byr,c.`pembayaran` from `trhposfa` a,`master_supplier` b,`trhapfa` c where " & _
                        " a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`cd_sup`=b.`code` and a.`trno`=c.`po_no` and c.`po_cons`=@pos and " & _
                        " a.`branch`=@branch  AND (c.`trdate` BETWEEN @tgl1 AND @tgl2) "
            If RbtnJenis2.Checked = True Then
                kriteria1 = kriteria1 & " and b.`category`=@category"
                If strCabang <> "" Then
                    kriteria1 = kriteria1 & " and a.`cd_sup`=@cabang"
                End If
            Else
                kriteria1 = kriteria1 & " and b.`category`<>@category"
            End If
            myCommand.CommandText = kriteria1
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@tgl1", strTgl1)
            myCommand.Parameters.AddWithValue("@tgl2", strTgl2)
            myCommand.Parameters.AddWithValue("@category", strkdcatcab)
            myCommand.Parameters.AddWithValue("@cabang", strCabang)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                nilaic = IIf(IsDBNull(MyReader.GetInt32("trno")) = True, "", MyReader.GetInt32("trno"))
                strMsg = IIf(IsDBNull(MyReader.Item("po_cons")) = True, "", MyReader.Item("po_cons"))
                ' The key is built from c.po_cons itself, which the join forces to equal the form
                ' code, so it lines up with the keys of the order rows above.
                kdbbm = strMsg & "." & nilaic
                Trdate = MyReader.GetDateTime("trdate")
                noperkiraan = IIf(IsDBNull(MyReader.Item("po_no")) = True, "", MyReader.Item("po_no"))
                nakun = IIf(IsDBNull(MyReader.Item("name")) = True, "", MyReader.Item("name"))
                rpamount = IIf(IsDBNull(MyReader.GetDecimal("tagihan")) = True, 0, MyReader.GetDecimal("tagihan"))
                bayar = MyReader.GetDateTime("dt_byr")
                Rpbanding = IIf(IsDBNull(MyReader.GetDecimal("pembayaran")) = True, 0, MyReader.GetDecimal("pembayaran"))

                ' Every row with this key is updated, not only the first, and payments add up in
                ' rpbank: payments of 100 and 250 give 350. A zero payment only marks the row as
                ' found.
                ada = False
                For Each row2 In DSLapHutang1.Tables("dtap").Rows
                    If row2.Item(3).ToString.Trim = kdbbm.Trim Then
                        If Rpbanding > 0 Then
                            row2.Item("tglbank") = bayar
                            row2.Item("rpbank") += Rpbanding
                        End If
                        ada = True
                    End If
                Next
                ' A payment with no order row means its order was dated outside the range. The new
                ' row shows the purchase only when the order date is on or after bulan;
                ' fixed-width yyyyMMdd strings compare in date order. So an order dated earlier in
                ' the start month but before the start date still shows its purchase.
                If ada = False Then
                    row2 = DSLapHutang1.Tables("dtap").NewRow
                    row2(0) = strcompany
                    row2(1) = strperiod
                    row2(2) = CboBra.Text
                    row2(3) = kdbbm
                    row2(4) = Trdate
                    row2(5) = noperkiraan
                    row2(11) = nilaic
                    row2(12) = nakun
                    If Trdate.ToString("yyyyMMdd") >= bulan Then
                        row2("tglbeli") = Trdate
                        row2("rpbeli") = rpamount
                    End If
                    If Rpbanding > 0 Then
                        row2("tglbank") = bayar
                        row2("rpbank") += Rpbanding
                    End If
                    DSLapHutang1.Tables("dtap").Rows.Add(row2)
                End If
            Loop
            MyReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        conn.Close()
    End Sub
    ''' <summary>
    ''' Builds the balances as of the start date: it loads orders and payments dated before DTPTgl1
    ''' into the report table, then writes one running figure per key into dtap.
    ''' </summary>
    Public Sub P_SAPO(ByVal strbranch As String)
        Dim strTgl1, strTgl2 As String
        Dim Trdate As Date
        Dim MyReader As MySqlDataReader
        Dim conn As New MySqlConnection
        conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim NorneMexTra As New ObteNiaTra
        strTgl1 = ""
        strTgl2 = ""
        ' The start date as yyyyMMdd is the exclusive upper bound @tgl for both queries.
        strTgl2 = DTPTgl1.Value.ToString("yyyyMMdd")

        Dim nakun As String
        ' The report table serves as scratch space here; P_PO clears it again.
        DSLapHutang1.Tables("dtap").Rows.Clear()
        Try
            conn.Open()
            Dim rpamount As Decimal
            Dim nilaic As Int32
            Dim myCommand As MySqlCommand
            Dim strMsg, kdbbm, noperkiraan As String
            Dim catform, catform2 As String
            Dim row As DataRow
            Dim row2 As DataRow
            Dim ada As Boolean
            'sisa saldo awal hutang dagang
            ada = False
            catform = NorneMexTra.F_formcode("POF")
            strperiod = DTPTgl1.Value.ToString("dd-MM-yyyy") & " s/d " & _
                    DTPTgl2.Value.ToString("dd-MM-yyyy") & " ( " & CboBra1.Text & " ) "
            Dim kriteria1 As String
            kriteria1 = ""
            ' The same union and category filters as P_PO, but taking every order dated before the
            ' start date.
            kriteria1 = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`po_no`,b.`name`, 1 as `po_cons` from `trhpofa` a,`master_supplier` b where " & _
                 " a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and " & _
                 " a.`branch`=@branch  AND a.`trdate`<@tgl "
            If RbtnJenis2.Checked = True Then
                kriteria1 = kriteria1 & " and b.`category`=@category"
                If strCabang <> "" Then
                    kriteria1 = kriteria1 & " and a.`cd_sup`=@cabang"
                End If
            Else
                kriteria1 = kriteria1 & " and b.`category`<>@category"
            End If
            catform2 = NorneMexTra.F_formcode("POS")
            kriteria1 = kriteria1 & " union select a.`trno`,a.`trdate`,a.`tagihan`,a.`po_no`,b.`name`, 2 as `po_cons` from `trhposfa` a,`master_supplier` b where " & _
                        " a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and " & _
                        " a.`branch`=@branch  AND a.`trdate`<@tgl "

            If RbtnJenis2.Checked = True Then
                kriteria1 = kriteria1 & " and b.`category`=@category"
                If strCabang <> "" Then
                    kriteria1 = kriteria1 & " and a.`cd_sup`=@cabang"
                End If
            Else
                kriteria1 = kriteria1 & " and b.`category`<>@category"
            End If
            myCommand = New MySqlCommand(kriteria1, conn)
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@tgl", strTgl2)
            myCommand.Parameters.AddWithValue("@category", strkdcatcab)
            myCommand.Parameters.AddWithValue("@cabang", strCabang)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                nilaic = IIf(IsDBNull(MyReader.GetInt32("trno")) = True, "", MyReader.GetInt32("trno"))
                strMsg = IIf(IsDBNull(MyReader.Item("po_cons")) = True, "", MyReader.Item("po_cons"))
                If CDbl(strMsg) = 1 Then
                    strMsg = catform
                Else
                    strMsg = catform2
                End If
                kdbbm = strMsg & "." & nilaic
                Trdate = MyReader.GetDateTime("trdate")
                noperkiraan = IIf(IsDBNull(MyReader.Item("po_no")) = True, "", MyReader.Item("po_no"))
                nakun = IIf(IsDBNull(MyReader.Item("name")) = True, "", MyReader.Item("name"))
                rpamount = IIf(IsDBNull(MyReader.GetDecimal("tagihan")) = True, 0, MyReader.GetDecimal("tagihan"))
                row = DSLapHutang1.Tables("dtap").NewRow
                row(0) = strcompany
                row(1) = strperiod
                row(2) = CboBra.Text
                row(3) = kdbbm
                row(4) = Trdate
                row(5) = noperkiraan
                row(7) = Trdate
                row(8) = rpamount
                row(11) = nilaic
                row(12) = nakun
                DSLapHutang1.Tables("dtap").Rows.Add(row)
            Loop
            MyReader.Close()
            Dim bayar As Date
            Dim Rpbanding As Decimal
            myCommand = New MySqlCommand("", conn)
            strMsg = NorneMexTra.F_formcode("POF")
            myCommand.Parameters.AddWithValue("@pof", strMsg)
            ' Payments dated before the start date, joined to their orders just as in P_PO.
            kriteria1 = "select a.`trno`,a.`trdate`,a.`tagihan`,a.`po_no`,b.`name`,c.`po_cons`,c.`trdate` as dt_byr,c.`pembayaran` from `trhpofa` a,`master_supplier` b,`trhapfa` c where " & _
                        " a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`cd_sup`=b.`code` and a.`trno`=c.`po_no` and c.`po_cons`=@pof and " & _
                        " a.`branch`=@branch AND c.`trdate`<@tgl "
            If RbtnJenis2.Checked = True Then
                kriteria1 = kriteria1 & " and b.`category`=@category"
                If strCabang <> "" Then
                    kriteria1 = kriteria1 & " and a.`cd_sup`=@cabang"
                End If
            Else
                kriteria1 = kriteria1 & " and b.`category`<>@category"
            End If
            strMsg = NorneMexTra.F_formcode("POS")
            myCommand.Parameters.AddWithValue("@pos", strMsg)
            kriteria1 = kriteria1 & " union select a.`trno`,a.`trdate`,a.`tagihan`,a.`po_no`,b.`name`,c.`po_cons`,c.`trdate` as dt_byr,c.`pembayaran` from `trhposfa` a,`master_supplier` b,`trhapfa` c where " & _
                        " a.`branch`=b.`branch` and a.`branch`=c.`branch` and a.`cd_sup`=b.`code` and a.`trno`=c.`po_no` and c.`po_cons`=@pos and " & _
                        " a.`branch`=@branch AND c.`trdate`<@tgl "
            If RbtnJenis2.Checked = True Then
                kriteria1 = kriteria1 & " and b.`category`=@category"
                If strCabang <> "" Then
                    kriteria1 = kriteria1 & " and a.`cd_sup`=@cabang"
                End If
            Else
                kriteria1 = kriteria1 & " and b.`category`<>@category"
            End If
            myCommand.CommandText = kriteria1
            myCommand.Parameters.AddWithValue("@branch", strbranch)
            myCommand.Parameters.AddWithValue("@tgl", strTgl2)
            myCommand.Parameters.AddWithValue("@category", strkdcatcab)
            myCommand.Parameters.AddWithValue("@cabang", strCabang)
            MyReader = myCommand.ExecuteReader
            Do While MyReader.Read
                nilaic = IIf(IsDBNull(MyReader.GetInt32("trno")) = True, "", MyReader.GetInt32("trno"))
                strMsg = IIf(IsDBNull(MyReader.Item("po_cons")) = True, "", MyReader.Item("po_cons"))
                kdbbm = strMsg & "." & nilaic
                Trdate = MyReader.GetDateTime("trdate")
                noperkiraan = IIf(IsDBNull(MyReader.Item("po_no")) = True, "", MyReader.Item("po_no"))
                nakun = IIf(IsDBNull(MyReader.Item("name")) = True, "", MyReader.Item("name"))
                rpamount = IIf(IsDBNull(MyReader.GetDecimal("tagihan")) = True, 0, MyReader.GetDecimal("tagihan"))
                bayar = MyReader.GetDateTime("dt_byr")
                Rpbanding = IIf(IsDBNull(MyReader.GetDecimal("pembayaran")) = True, 0, MyReader.GetDecimal("pembayaran"))

                ada = False
                For Each row2 In DSLapHutang1.Tables("dtap").Rows
                    If row2.Item(3).ToString.Trim = kdbbm.Trim Then
                        If Rpbanding > 0 Then
                            row2.Item("tglbank") = bayar
                            row2.Item("rpbank") += Rpbanding
                        End If
                        ada = True
                    End If
                Next
                If ada = False Then
                    row2 = DSLapHutang1.Tables("dtap").NewRow
                    row2(0) = strcompany
                    row2(1) = strperiod
                    row2(2) = CboBra.Text
                    row2(3) = kdbbm
                    row2(4) = Trdate
                    row2(5) = noperkiraan
                    row2(11) = nilaic
                    row2(12) = nakun
                    ' Here a new payment row shows the purchase only when the order is dated on or
                    ' after the start date, i.e. ordered on or after it but paid before it.
                    If Trdate.ToString("yyyyMMdd") >= strTgl2 Then
                        row2("tglbeli") = Trdate
                        row2("rpbeli") = rpamount
                    End If
                    If Rpbanding > 0 Then
                        row2("tglbank") = bayar
                        row2("rpbank") += Rpbanding
                    End If
                    DSLapHutang1.Tables("dtap").Rows.Add(row2)
                End If
            Loop
            MyReader.Close()

            Dim rpsaho As Decimal
            Dim i As Int32
            Dim ponum As String
            rpsaho = 0
            i = 0
            ponum = ""
            ada = False
            ' For each row ordered by tgl_po and no_po, computes saho + rpbeli - rpbank and stores
            ' it in dtap under the row's no_po. With saho 0, rpbeli 1000 and rpbank 400 that is
            ' 600.
            For Each row2 In DSLapHutang1.Tables("dtap").Select("", "tgl_po,no_po")
                i = i + 1
                If i > 1 Then
                    row2.Item("saho") = rpsaho
                End If
                rpsaho = row2.Item("saho") + row2.Item("rpbeli") - row2.Item("rpbank")
                ponum = row2.Item("no_po")
                i = 0
                ' Overwrites the balance of the first dtap row whose key equals no_po and sets
                ' ada. ada is not reset inside the outer loop, so new dtap rows are added only
                ' while it is still False.
                For Each row In dtap.Rows
                    If row(0).ToString.Trim = ponum.ToString.Trim Then
                        row(1) = rpsaho
                        ada = True
                        Exit For
                    End If
                Next
                ' The new dtap row copies no_posup, po, supplier and tgl_po, which P_PO later puts
                ' back into the seed rows.
                If ada = False Then
                    row = dtap.NewRow
                    row(0) = ponum
                    row(1) = rpsaho
                    row(2) = row2.Item("no_posup")
                    row(3) = row2.Item("po")
                    row(4) = row2.Item("supplier")
                    row(5) = row2.Item("tgl_po")

                    dtap.Rows.Add(row)
                End If

            Next

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        conn.Close()

    End Sub

    ''' <summary>
    ''' Choosing RbtnJenis2 shows the supplier picker; the queries then keep only suppliers in
    ''' strkdcatcab, plus the chosen supplier if one is selected.
    ''' </summary>
    Private Sub RbtnJenis2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnJenis2.CheckedChanged
        If RbtnJenis2.Checked = True Then
            Label4.Visible = True
            CboBra1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Choosing RbtnJenis1 hides the supplier picker; the queries then select suppliers whose
    ''' category differs from strkdcatcab.
    ''' </summary>
    Private Sub RbtnJenis1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbtnJenis1.CheckedChanged
        If RbtnJenis1.Checked = True Then
            Label4.Visible = False
            CboBra1.Visible = False
        End If
    End Sub
End Class
