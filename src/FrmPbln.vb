' Builds a printable report of goods-receipt lines for one branch from MySQL, filtered by a date
' range and optionally by a transaction-number range, a supplier and a destination address. On
' load, the form fills in-memory lookup tables for transaction types, suppliers, addresses,
' locations and source labels, then finds the transaction-number prefix. cetakpembelian runs two
' queries. The first collects receipt lines with zero prices. The second finds purchase-order
' prices and discounts and writes them into the matching lines, keyed by the prefixed number and
' product. The number boxes use FBrw and FTampil1 to browse and check numbers, and they rely on
' the lookup tables built at load.
Imports LumenWorks.Framework.IO.Csv
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Excel
Imports Infragistics.Documents.Excel
Imports MySql.Data.MySqlClient

Public Class FrmPbln
    Inherits System.Windows.Forms.Form
    'DECLARE---------------------------
    Private NorneMex1 As New NorneMex
    ''' <summary>
    ''' Used only to call F_frmrights with the user's group and this report's key, on load and again
    ''' each time the form gets focus.
    ''' </summary>
    Private EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' Holds the lookup tables added during Load and Isinmcode. The report's own rows go into a
    ''' separate typed set created in cetakpembelian, not into this one.
    ''' </summary>
    Private DSLapPembelian As New DataSet
    ''' <summary>
    ''' Pairs of transaction name (column 0) and constanta (column 1). Isinmcode reads it once to
    ''' set strnmcodepbl.
    ''' </summary>
    Private Dttransaction As New DataTable
    Private DtCbg As New DataTable
    Private DtPlg As New DataTable
    Private DtCons As New DataTable
    ''' <summary>
    ''' Supplier name in column 0 and code in column 1. CboPlg is bound to it, and supplier text is
    ''' turned into a code by matching column 0.
    ''' </summary>
    Private DtSup As New DataTable
    Private DtTipe As New DataTable
    Private DtLoc As New DataTable
    ''' <summary>
    ''' Three fixed labels at rows 0, 1 and 2. FBrw shows them for type_from values "1", "2" and
    ''' "3".
    ''' </summary>
    Private DtDari As New DataTable
    ''' <summary>
    ''' Its columns are named Nama and Kode, not just captioned. The Select filter in cetakpembelian
    ''' depends on the name Nama.
    ''' </summary>
    Private Dtbra As New DataTable
    ''' <summary>
    ''' Filled with the same name and code rows as DtLoc during Load.
    ''' </summary>
    Private DtKe As New DataTable
    Private mySQL As String
    Private StrCabang As String
    Private StrPlg As String
    Private StrSup As String
    ''' <summary>
    ''' Prefix joined to each trno as "prefix.trno". Both query passes build the same key, so it
    ''' ties their rows together. It is also passed to the report as Jcode.
    ''' </summary>
    Private strnmcodepbl As String
    Private JCode As String
    Private myCommand As MySqlCommand

    Public strpes As String
    Public strcd As String
    Public strnm As String
    'END DECLARE
    Private Sub cetakpembelian()
        Dim MyConn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim MyCmd As MySqlCommand
        Dim MyDataReader As MySqlDataReader
        Dim ReportPembelian As New RPTPembelian
        Dim DsPembelian As New DSLapPembelian
        Dim strsql As String = ""
        Dim i As Integer

        Dim strcd_from As String
        Dim QtyPcs As Decimal
        Dim Price As Decimal
        Dim TtotalPcs As Decimal
        Dim strprd As String
        Dim strketdisc As String
        Dim strdesc As String
        Dim strtype As String
        Dim strnotransaksi As String
        Dim strtrdate As Date
        Dim strnoref As String
        Dim strPPN_type As String
        Dim Disc As Decimal
        Dim strqty As String

        Dim StrdTgl As String
        Dim StrsTgl As String
        Dim strinvA As String
        Dim strinvB As String
        Dim strcd_addr As String
        ' Dates are sent as yyyy-MM-dd text, so the BETWEEN bounds include both whole calendar
        ' days only when trdate holds no time part.
        StrdTgl = DTpTglA.Value.ToString("yyyy-MM-dd")
        StrsTgl = DTpTglB.Value.ToString("yyyy-MM-dd")

        ' Turns the supplier name typed or picked in CboPlg into its code. If no name matches
        ' exactly, StrSup stays empty and no supplier filter is added.
        StrSup = ""
        For i = 0 To DtSup.Rows.Count - 1
            If CboPlg.Text = DtSup.Rows(i)(0) Then
                StrSup = DtSup.Rows(i)(1)
                Exit For
            End If
        Next
        strcd_addr = ""
        Dim Drw As DataRow
        ' Only the first address with the chosen name is used. Doubling single quotes keeps a name
        ' that contains an apostrophe from breaking the filter expression.
        For Each Drw In Dtbra.Select("Nama='" & Trim(CboTujuan.Text).Replace("'", "''") & "'", "Nama")
            strcd_addr = Drw(1)
            Exit For
        Next
        Try
            MyConn.Open()


            'JIKA TIDAK MELIHAT PO -------------------------------

            strsql = "select  a.`trno`,a.`trdate`,a.`type`,d.`po_no`,d.`cd_addr`,f.name as delivery,a.`type_from`,a.`ref_cons`,a.`ref_no`,"
            ' The inner joins keep only receipt lines whose header points through ref_no to a
            ' purchase-order header. The left join adds the delivery address name when a branch
            ' row matches.
            strsql = strsql & "b.`product`, b.`colli`, b.`qty`,c.`desc`,e.name "
            strsql = strsql & "from trhsrnfa a , trdsrnfa b, master_product c,trhpofa d LEFT JOIN master_branch f ON (d.`branch`=f.`branch` AND d.`cd_addr`=f.`code`), master_transaction_tipe e "
            strsql = strsql & " where a.`branch`=b.`branch` AND a.`trno` = b.`trno` AND a.`branch`=d.`branch` AND a.`ref_no`=d.`trno` AND "
            strsql = strsql & " b.`product` = c.`product` AND a.`type` = e.`code` AND a.`jenis_srn`='1' AND "
            strsql = strsql & " e.form_code = 'WPB' AND a.`type` = '001' AND a.`branch`=@branch AND (a.`trdate` BETWEEN @tglA AND @tglB)"

            ' The number range applies only when both bounds are filled in. A single bound is
            ' ignored in this pass.
            If TBoxInvA.Text.Trim <> "" And TBoxInvB.Text.Trim <> "" Then
                strsql = strsql & " and (a.`trno` BETWEEN @invA AND @invB) "
            End If
            If StrSup.Trim <> "" Then
                strsql = strsql & " and a.`cd_from`= @sup "
            End If
            If strcd_addr.Trim <> "" Then
                strsql = strsql & " and d.`cd_addr`= @addr "
            End If
            strsql = strsql & "  order by a.`trno`"

            ' All seven parameters are bound whatever filters were chosen. The SQL text refers
            ' only to the ones it uses.
            MyCmd = New MySqlCommand(strsql, MyConn)
            MyCmd.Parameters.AddWithValue("@branch", strgbra)
            MyCmd.Parameters.AddWithValue("@tglA", StrdTgl)
            MyCmd.Parameters.AddWithValue("@tglB", StrsTgl)
            MyCmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            MyCmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            MyCmd.Parameters.AddWithValue("@sup", StrSup.Trim)
            MyCmd.Parameters.AddWithValue("@addr", strcd_addr.Trim)
            MyDataReader = MyCmd.ExecuteReader
            ' The pembelian table starts empty, so the loop below adds exactly the first query's
            ' lines.
            DsPembelian.Tables("pembelian").Clear()
            strketdisc = ""
            Disc = 0
            While MyDataReader.Read
                ' Builds the key as "prefix.trno". The second pass must build the same string for
                ' its updates to land on this row.
                strtype = strnmcodepbl & "." & IIf(IsDBNull(MyDataReader!trno), "", MyDataReader!trno)
                strtrdate = MyDataReader!trdate
                strprd = IIf(IsDBNull(MyDataReader!Product), "", MyDataReader!Product)
                strdesc = IIf(IsDBNull(MyDataReader!desc), "", MyDataReader!desc)
                strqty = IIf(IsDBNull(MyDataReader!qty), "", MyDataReader!qty)
                ' The quantity text is converted to Decimal by VB's implicit conversion.
                QtyPcs = strqty

                ' Price and total start at 0 and are overwritten by the second pass only when a
                ' matching purchase-order line is found.
                Price = 0
                TtotalPcs = QtyPcs * Price
                strcd_from = IIf(IsDBNull(MyDataReader!ref_cons), "", MyDataReader!ref_cons)
                strnoref = IIf(IsDBNull(MyDataReader!ref_no), "", MyDataReader!ref_no)

                Dim MyRowB As DataRow
                MyRowB = DsPembelian.Tables("pembelian").NewRow

                MyRowB(0) = strtype
                MyRowB(1) = strtrdate
                MyRowB(2) = strprd
                MyRowB(3) = strdesc
                MyRowB(4) = QtyPcs
                MyRowB(5) = Price
                MyRowB(6) = TtotalPcs
                ' Column 7 shows the source reference as ref_cons and ref_no joined by a dot.
                MyRowB(7) = strcd_from & "." & strnoref
                ' Columns 8 to 10 are not set here. Column 8 gets the discount in the second pass.
                MyRowB(11) = IIf(IsDBNull(MyDataReader!po_no), "", MyDataReader!po_no)
                MyRowB(12) = IIf(IsDBNull(MyDataReader!delivery), "", MyDataReader!delivery)

                DsPembelian.Tables("pembelian").Rows.Add(MyRowB)
            End While
            MyDataReader.Close()

            'JIKA MELIHAT PO---------------------------------
            If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" And CboPlg.Text.Trim = "" Then
                ' Joins each receipt header to the lines and header of its purchase order through
                ' ref_no. Every product line on that order comes back with its price, discount and
                ' ppn_type.
                strsql = "select  a.`trno`,a.`trdate`,c.`po_no`,c.`cd_addr`,b.`product`, b.`price`,b.`disc`,c.`ppn_type` from trhsrnfa a, trdpofa b,trhpofa c"
                strsql = strsql & " where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`ref_no`=b.`trno` AND a.`ref_no`=c.`trno` AND "
                strsql = strsql & " a.`type` = '001' AND a.`branch`=@branch AND a.`jenis_srn`='1' AND "
                ' The address clause ends with AND, so the date clause that follows stays valid
                ' SQL whether or not the clause is added.
                If strcd_addr <> "" Then
                    strsql = strsql & " c.`cd_addr`=@addr AND"
                End If
                strsql = strsql & " (a.`trdate` BETWEEN @tglA AND @tglB) "
                strsql = strsql & " order by a.`trno`"
            Else
                ' Reached when a number box is blank and supplier text is present, so only the
                ' supplier filter is added. Cd_from is compared with StrSup, which is empty if the
                ' text matched no supplier.
                If TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                    strsql = "select a.`trno`,a.`trdate`,c.`po_no`,c.`cd_addr`,b.`product`, b.`price`,b.`disc`,c.`ppn_type` from trhsrnfa a, trdpofa b,trhpofa c"
                    strsql = strsql & " where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`ref_no`=b.`trno` AND a.`ref_no`=c.`trno` " & " AND "
                    strsql = strsql & " a.`type` = '001' AND a.`branch`=@branch AND a.`jenis_srn`='1' AND "
                    If strcd_addr <> "" Then
                        strsql = strsql & " c.`cd_addr`=@addr AND"
                    End If
                    strsql = strsql & " (a.`trdate` BETWEEN @tglA AND @tglB) AND a.`cd_from`=@sup order by a.`trno`"
                ElseIf CboPlg.Text.Trim = "" Then
                    strsql = "select a.`trno`,a.`trdate`,c.`po_no`,c.`cd_addr`,b.`product`, b.`price`,b.`disc`,c.`ppn_type` from trhsrnfa a, trdpofa b,trhpofa c"
                    strsql = strsql & " where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`ref_no`=b.`trno` AND a.`ref_no`=c.`trno` " & " AND "
                    strsql = strsql & " a.`type` = '001' AND a.`branch`=@branch AND a.`jenis_srn`='1' AND "
                    If strcd_addr <> "" Then
                        strsql = strsql & " c.`cd_addr`=@addr AND"
                    End If
                    strsql = strsql & " (a.`trdate` BETWEEN @tglA AND @tglB) AND (a.`trno` BETWEEN @invA AND @invB) order by a.`trno`"
                Else
                    strsql = "select a.`trno`,a.`trdate`,c.`po_no`,c.`cd_addr`,b.`product`, b.`price`,b.`disc`,c.`ppn_type` from trhsrnfa a, trdpofa b,trhpofa c"
                    strsql = strsql & " where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`ref_no`=b.`trno` AND a.`ref_no`=c.`trno` " & " AND "
                    strsql = strsql & " a.`type` = '001' and a.`jenis_srn`='1' AND a.`branch`=@branch AND (a.`trdate` BETWEEN @tglA AND @tglB) AND a.`cd_from`= @sup AND "
                    If strcd_addr <> "" Then
                        strsql = strsql & " c.`cd_addr`=@addr AND"
                    End If
                    strsql = strsql & " (a.`trdate` BETWEEN @tglA AND @tglB) AND (a.`trno` BETWEEN @invA AND @invB) order by a.`trno`"
                End If
            End If

            MyCmd = New MySqlCommand(strsql, MyConn)
            MyCmd.Parameters.AddWithValue("@branch", strgbra)
            MyCmd.Parameters.AddWithValue("@tglA", StrdTgl)
            MyCmd.Parameters.AddWithValue("@tglB", StrsTgl)
            MyCmd.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            MyCmd.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            MyCmd.Parameters.AddWithValue("@sup", StrSup)
            MyCmd.Parameters.AddWithValue("@addr", strcd_addr)
            MyDataReader = MyCmd.ExecuteReader
            While MyDataReader.Read
                ' Rebuilds the same "prefix.trno" key as the first pass so this line can be
                ' matched to it.
                strnotransaksi = strnmcodepbl & "." & IIf(IsDBNull(MyDataReader!trno), "", MyDataReader!trno)
                strprd = IIf(IsDBNull(MyDataReader!Product), "", MyDataReader!Product)
                Price = IIf(IsDBNull(MyDataReader!price), 0, MyDataReader!price)
                Disc = IIf(IsDBNull(MyDataReader!disc), 0, MyDataReader!disc)
                strPPN_type = IIf(IsDBNull(MyDataReader!ppn_type), "", MyDataReader!ppn_type)
                ' When ppn_type is "3", the price is multiplied by 1.1, so 100 becomes 110 before
                ' the total is worked out.
                If strPPN_type = "3" Then Price = Price * 1.1
                ' Scans every report row for the first one with the same key and product. Only
                ' that row is updated, even if the same product appears on several lines of one
                ' receipt.
                For Each foundRow As DataRow In DsPembelian.Tables("pembelian").Rows
                    If foundRow(0).ToString.Trim = strnotransaksi.Trim And foundRow(2).ToString.Trim = strprd.Trim Then
                        foundRow(5) = Price
                        ' Total is quantity times price less the discount percentage. For example,
                        ' 5 × 100 = 500, and a 10 discount takes off 50, leaving 450.
                        foundRow(6) = (foundRow(4) * Price) - ((foundRow(4) * Price) * (Disc / 100))
                        ' Stores the discount percentage as read, not the amount taken off.
                        foundRow(8) = Disc
                        Exit For
                    End If
                Next
            End While
            MyDataReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error code " & ex.Message)
        End Try
        MyConn.Close()

        Dim strprinted As String
        Dim tglmulai, tglakhir As Date

        ReportPembelian = New RPTPembelian
        ' Date and time parts are zero-padded to two digits, so month 3 gives "03" and 9:05:07
        ' prints as 090507.
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Microsoft.VisualBasic.Right("00" & Now.Month, 2) & Microsoft.VisualBasic.Right("00" & Now.Day, 2) & "\" & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Hours, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Minutes, 2) & Microsoft.VisualBasic.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' The formatted date text is assigned back to a Date variable, so the report gets the
        ' chosen day at midnight.
        tglmulai = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglakhir = DTpTglB.Value.ToString("yyyy-MM-dd")
        strinvA = TBoxInvA.Text
        strinvB = TBoxInvB.Text

        ReportPembelian.SetDataSource(DsPembelian)
        ReportPembelian.SetParameterValue("strprinted", strprinted)
        ReportPembelian.SetParameterValue("tglmulai", tglmulai)
        ReportPembelian.SetParameterValue("tglAkhir", tglakhir)
        ReportPembelian.SetParameterValue("InvA", strinvA)
        ReportPembelian.SetParameterValue("InvB", strinvB)
        JCode = strnmcodepbl
        ReportPembelian.SetParameterValue("Jcode", JCode)
        CRptV.Visible = True
        ' Disposes the previous report object before it is replaced, as long as it is a different
        ' object and can be disposed.
        If CRptV.ReportSource IsNot ReportPembelian AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = ReportPembelian
        ' intPrint decides whether the viewer shows its print and export buttons. Any value other
        ' than 1 hides both.
        If intPrint = 1 Then
            CRptV.ShowPrintButton = True
            CRptV.ShowExportButton = True
        Else
            CRptV.ShowExportButton = False
            CRptV.ShowPrintButton = False
        End If
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        ' Switches the filter panel between collapsed (height 30) and expanded (height 120). The
        ' viewer's top padding moves with it so the report is not covered.
        If Me.UltraGroupBox1.Height = 30 Then
            Me.UltraGroupBox1.Height = 120
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 120
        Else
            Lblmin.Text = "+"
            Me.UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    ''' <summary>
    ''' Re-applies the rights check every time the form gets focus, not only when it loads.
    ''' </summary>
    Private Sub FrmPbln_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "LapPblPembelian")
    End Sub

    ''' <summary>
    ''' Sets tooltips and size, builds and fills the lookup tables, then binds the supplier and
    ''' address combos. Isinmcode runs after the lookups so the prefix is ready before any preview.
    ''' </summary>
    Private Sub FrmPbln_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "LapPblPembelian")
        TTips.SetToolTip(Me.DTpTglA, "Tampilkan Laporan Dari Tanggal")
        TTips.SetToolTip(Me.DTpTglB, "Tampilkan Laporan Sampai Tanggal")
        TTips.SetToolTip(Me.TBoxInvA, "<INPUT Nomor Masuk> Tampilkan Laporan Dari Nomor Masuk" & vbCrLf & _
                         "<RightMouse> OR <F1> Daftar Nomor Masuk")
        TTips.SetToolTip(Me.TBoxInvB, "<INPUT Nomor Masuk> Tampilkan Laporan Sampai Nomor Masuk" & vbCrLf & _
                         "<RightMouse> OR <F1> Daftar Nomor Masuk")
        TTips.SetToolTip(Me.BtnPreview, "Tampilkan Laporan")
        TTips.SetToolTip(Me.Btnexit, "Keluar Atau Selesai")

        Dim DtAcno As New DataColumn
        Dim DtAcno1 As New DataColumn
        Dim DtBrg As New DataColumn
        Dim DtBrg1 As New DataColumn
        Dim DtBrgcons As New DataColumn
        Dim DtBrgcons1 As New DataColumn
        Dim Dtcode As New DataColumn
        Dim Dtbra1 As New DataColumn
        Dim Dtbra2 As New DataColumn
        Dim DtGud As New DataColumn
        Dim DtGud1 As New DataColumn

        Dim DtCode1 As New DataColumn
        Dim DtCode2 As New DataColumn
        Dim DtCode3 As New DataColumn
        Dim drow As DataRow
        Dim MyConn As MySqlConnection
        Dim myDataReader As MySqlDataReader
        Dim StrNmTipe As String

        Dim strkd As String
        Dim Dtrow As DataRow

        Dim Drw As DataRow
        Dim Drw1 As DataRow
        Dim Drw2 As DataRow
        Dim Drw4 As DataRow
        Dim mdi As FrmMain
        mdi = MdiParent
        ' The form is 900 wide, or the parent's width if that is smaller. Its height is always
        ' 504.
        If mdi.Width >= 900 Then
            Me.Size = New System.Drawing.Size(900, 504)
        Else
            Me.Size = New System.Drawing.Size(mdi.Width, 504)
        End If

        DtAcno.Caption = "Kode"
        DtAcno1.Caption = "Tipe"

        DtBrg.Caption = "Kode"
        DtBrg1.Caption = "Nama"
        DtBrgcons.Caption = "Constanta"
        DtBrgcons1.Caption = "Nama"
        Dtcode.Caption = "Code"
        ' ColumnName is set here instead of Caption, which gives Dtbra the column names Nama and
        ' Kode.
        DtGud.ColumnName = "Kode"
        DtGud1.ColumnName = "Nama"

        DtCode1.Caption = "Kode"
        DtCode2.Caption = "Nama"
        DtCode3.Caption = "Kode"
        Dtbra1.Caption = "Kode"
        Dtbra2.Caption = "Nama"


        ' Name goes in column 0 and code in column 1. FBrw relies on this when it turns a type
        ' code into its name.
        DtTipe.Columns.Add(DtAcno1)
        DtTipe.Columns.Add(DtAcno)

        DtSup.Columns.Add(DtBrg1)
        DtSup.Columns.Add(DtBrg)
        DtCons.Columns.Add(DtBrgcons)
        DtCons.Columns.Add(DtBrgcons1)
        DtCons.Columns.Add(Dtcode)
        Dtbra.Columns.Add(DtGud1)
        Dtbra.Columns.Add(DtGud)
        DtLoc.Columns.Add(DtCode1)
        DtLoc.Columns.Add(DtCode2)
        DtDari.Columns.Add(DtCode3)
        DtKe.Columns.Add(Dtbra1)
        DtKe.Columns.Add(Dtbra2)

        DSLapPembelian.Tables.Add(DtTipe)
        DSLapPembelian.Tables.Add(DtSup)
        DSLapPembelian.Tables.Add(DtCons)
        DSLapPembelian.Tables.Add(Dtbra)
        DSLapPembelian.Tables.Add(DtLoc)
        DSLapPembelian.Tables.Add(DtKe)
        DSLapPembelian.Tables.Add(DtDari)
        ' Adds the three source labels in fixed order. FBrw picks them by row index.
        For i = 0 To 2
            drow = DtDari.NewRow
            Select Case i
                Case 0
                    drow(0) = "Cabang"
                Case 1
                    drow(0) = "Supplier"
                Case 2
                    drow(0) = "Lokasi"
            End Select
            DtDari.Rows.Add(drow)
        Next

        MyConn = New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MyConn.Open()
            ' Loads only the transaction types whose form_code is WPB, the same code the first
            ' report query filters on.
            mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WPB' order by `code`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myDataReader = myCommand.ExecuteReader()
            While myDataReader.Read
                StrNmTipe = IIf(IsDBNull(myDataReader!name), "", myDataReader!name)
                strkd = IIf(IsDBNull(myDataReader!code), "", myDataReader!code)
                Dtrow = DtTipe.NewRow
                Dtrow(0) = StrNmTipe
                Dtrow(1) = strkd
                DtTipe.Rows.Add(Dtrow)
            End While
            myDataReader.Close()
            ' Suppliers for the current branch. Name is stored first so the combo shows it in its
            ' first column.
            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myDataReader = myCommand.ExecuteReader()
            While myDataReader.Read
                Dim kodeCb As String = IIf(IsDBNull(myDataReader!code), "", myDataReader!code)
                Dim NamaCb As String = IIf(IsDBNull(myDataReader!name), "", myDataReader!name)
                Drw2 = DtSup.NewRow
                Drw2(0) = NamaCb
                Drw2(1) = kodeCb
                DtSup.Rows.Add(Drw2)
            End While
            myDataReader.Close()
            ' Addresses for the current branch. This table supplies both CboTujuan and the code
            ' used by the @addr filter.
            mySQL = "select name, code from master_branch where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myDataReader = myCommand.ExecuteReader()
            While myDataReader.Read
                Dim kodeCb As String = IIf(IsDBNull(myDataReader!code), "", myDataReader!code)
                Dim NamaCb As String = IIf(IsDBNull(myDataReader!name), "", myDataReader!name)
                Drw1 = Dtbra.NewRow
                Drw1(0) = NamaCb
                Drw1(1) = kodeCb
                Dtbra.Rows.Add(Drw1)
            End While
            myDataReader.Close()

            ' Each location is added to both DtLoc and DtKe.
            mySQL = "select name, code from master_location where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myDataReader = myCommand.ExecuteReader()
            While myDataReader.Read
                Dim kodeCb As String = IIf(IsDBNull(myDataReader!code), "", myDataReader!code)
                Dim NamaCb As String = IIf(IsDBNull(myDataReader!name), "", myDataReader!name)
                Drw = DtLoc.NewRow
                Drw(0) = NamaCb
                Drw(1) = kodeCb
                DtLoc.Rows.Add(Drw)
                Drw4 = DtKe.NewRow
                Drw4(0) = NamaCb
                Drw4(1) = kodeCb
                DtKe.Rows.Add(Drw4)
            End While
            myDataReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyConn.Close()
        Isinmcode()
        StrCabang = ""
        ' Column widths are set after binding because the bands exist only once a data source is
        ' attached.
        CboPlg.DataSource = DtSup
        CboPlg.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboPlg.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboTujuan.DataSource = Dtbra
        CboTujuan.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboTujuan.DisplayLayout.Bands(0).Columns(1).Width = 50
    End Sub
    ''' <summary>
    ''' Loads every transaction name and constanta, then sets strnmcodepbl to the constanta of the
    ''' first row named exactly "Pemasukkan Barang". If no row matches, the prefix stays unset and
    ''' keys become ".trno".
    ''' </summary>
    Private Sub Isinmcode()
        Dim DtCode As New DataColumn
        Dim DtTrans As New DataColumn
        Dim drow As DataRow
        Dim MyConn As MySqlConnection
        Dim myDataReader As MySqlDataReader
        Dim StrNmTrans As String
        Dim strnm As String

        ' The columns have no names, so the rows are read by index, with name at 0 and constanta
        ' at 1.
        Dttransaction.Columns.Add(DtTrans)
        Dttransaction.Columns.Add(DtCode)
        DSLapPembelian.Tables.Add(Dttransaction)

        MyConn = New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            MyConn.Open()
            mySQL = "select `code`, `name`, `constanta` from `master_transaction` order by `code`"
            myCommand = New MySqlCommand(mySQL, MyConn)
            myDataReader = myCommand.ExecuteReader()
            While myDataReader.Read
                StrNmTrans = IIf(IsDBNull(myDataReader!name), "", myDataReader!name)
                strnm = IIf(IsDBNull(myDataReader!constanta), "", myDataReader!constanta)
                drow = Dttransaction.NewRow
                drow(0) = StrNmTrans
                drow(1) = strnm
                Dttransaction.Rows.Add(drow)
            End While
            myDataReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        MyConn.Close()
        For i = 0 To Dttransaction.Rows.Count - 1
            If Dttransaction.Rows(i)(0) = "Pemasukkan Barang" Then
                strnmcodepbl = Dttransaction.Rows(i)(1)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' A right click opens the browse dialog. The box keeps its text if nothing is picked.
    ''' </summary>
    Private Sub TBoxInvA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvA.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvA.Text = FBrw("trno", TBoxInvA.Text)
        End If
    End Sub
    ''' <summary>
    ''' F1 opens the browse dialog. Enter checks that the number exists, copies it to the second box
    ''' as the default upper bound and moves focus there.
    ''' </summary>
    Private Sub TBoxNo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvA.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxInvA.Text = FBrw("trno", TBoxInvA.Text)
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxInvA.Text.Trim <> "" Then
                ' An unknown number sets an error message, clears the box and keeps focus on it.
                ' The copy to the second box is skipped.
                If FTampil1(TBoxInvA.Text) = False Then
                    ErrProv.SetError(TBoxInvA, "No. Masuk tidak ketemu")
                    TBoxInvA.Text = ""
                    TBoxInvA.Focus()
                    Exit Sub
                End If
                TBoxInvB.Text = TBoxInvA.Text
            End If
            TBoxInvB.Focus()
        End If
    End Sub
    Private Sub TBoxInvB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvB.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxInvB.Text = FBrw("trno", TBoxInvB.Text)
        End If
    End Sub
    ''' <summary>
    ''' Same as the first box, but after a valid Enter, focus moves to the preview button.
    ''' </summary>
    Private Sub TBoxInvB_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvB.KeyUp
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            TBoxInvB.Text = FBrw("trno", TBoxInvB.Text)
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If TBoxInvB.Text.Trim <> "" Then
                If FTampil1(TBoxInvB.Text) = False Then
                    ErrProv.SetError(TBoxInvB, "No. Masuk tidak ketemu")
                    TBoxInvB.Text = ""
                    TBoxInvB.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shows a browse dialog of receipt numbers for the branch, with codes replaced by readable
    ''' names, and returns the chosen number. It returns myvar2 unchanged when the dialog leaves
    ''' mybrw1 empty or when myvar1 is not "trno".
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' The shared mybrw fields are cleared first, so an old selection cannot be read back as
        ' this dialog's result.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim dsbrw As New DataSet
        Dim mysqlH As String = ""
        Select Case LCase(myvar1)
            Case "trno"
                Dim dtgrdbrow As New FrmBrowse
                Dim conn As New MySqlConnection
                Dim MydataAdapter As MySqlDataAdapter
                conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

                ' When intspecial is 1, every receipt in the branch is listed. Otherwise only
                ' receipts whose grpe matches a group of a user in department strodep are listed.
                If intspecial = 1 Then
                    mysqlH = "select distinct `trno`,`trdate`,`type`,`ref_cons`,`ref_no`,`type_from`,`cd_from`,`Remarks` from `trhsrnfa` where `branch`=@branch order by `trno`"
                Else
                    mysqlH = "select distinct a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`ref_no`,a.`type_from`,a.`cd_from`,a.`Remarks` from `trhsrnfa` a,`master_user` b" _
                    & " where a.`grpe`=b.`group` and a.`branch`=@branch and b.`dep`=@dep order by a.`trno`"
                End If
                MydataAdapter = New MySqlDataAdapter(mysqlH, conn)
                MydataAdapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                MydataAdapter.SelectCommand.Parameters.AddWithValue("@dep", strodep)
                Dim columnBrgsdr As New DataColumn
                MydataAdapter.Fill(dsbrw, "MyTable")
                Dim jj As Int16
                ' Renames columns by position. jj starts at 0 and rises once per column, so each
                ' new name goes back to the column it came from. Columns not listed keep their
                ' names.
                For Each columnBrgsdr In dsbrw.Tables("MyTable").Columns
                    Dim Hstr As String = columnBrgsdr.ColumnName
                    Select Case Hstr
                        Case "trno"
                            Hstr = "No. Masuk"
                        Case "trdate"
                            Hstr = "Tgl Masuk"
                        Case "type"
                            Hstr = "Tipe"
                        Case "ref_cons"
                            Hstr = "No. Ref."
                        Case "cd_from"
                            Hstr = "Dari"
                        Case "Remarks"
                            Hstr = "Keterangan"
                    End Select
                    dsbrw.Tables("MyTable").Columns(jj).ColumnName = Hstr
                    jj += 1
                Next
                dtgrdbrow.DtGrid.Text = "Daftar No. Masuk"
                dtgrdbrow.DtGrid.DataSource = dsbrw
                dtgrdbrow.DtGrid.DataMember = "MyTable"
                dtgrdbrow.Name = "frmBrowse"
                Dim objrow As UltraGridRow
                Dim i, j As Integer
                Dim drwrow As UltraGridRow

                ' Column 3 gets ref_cons and ref_no joined by a dot. Column 2 gets its type name
                ' from DtTipe if the code is found.
                For Each objrow In dtgrdbrow.DtGrid.Rows
                    objrow.Cells(3).Value = objrow.Cells(3).Value & "." & objrow.Cells(4).Value.ToString
                    For t = 0 To DtTipe.Rows.Count - 1
                        If objrow.Cells(2).Value = DtTipe.Rows(t)(1) Then
                            objrow.Cells(2).Value = DtTipe.Rows(t)(0)
                            Exit For
                        End If
                    Next t
                    ' The type_from code picks both the label and the table used to turn cd_from
                    ' into a name: "1" uses addresses, "2" suppliers and "3" locations. Other
                    ' values are left as they are.
                    Select Case objrow.Cells(5).Value

                        Case "1"
                            objrow.Cells(5).Value = DtDari.Rows(0)(0)
                            For j = 0 To Dtbra.Rows.Count - 1
                                If objrow.Cells(6).Value = Dtbra.Rows(j)(1) Then
                                    objrow.Cells(6).Value = Dtbra.Rows(j)(0)
                                    Exit For
                                End If
                            Next j
                        Case "2"
                            objrow.Cells(5).Value = DtDari.Rows(1)(0)
                            For k = 0 To DtSup.Rows.Count - 1
                                If objrow.Cells(6).Value = DtSup.Rows(k)(1) Then
                                    objrow.Cells(6).Value = DtSup.Rows(k)(0)
                                    Exit For
                                End If
                            Next k
                        Case "3"
                            objrow.Cells(5).Value = DtDari.Rows(2)(0)
                            For l = 0 To DtLoc.Rows.Count - 1
                                If objrow.Cells(6).Value = DtLoc.Rows(l)(1) Then
                                    objrow.Cells(6).Value = DtLoc.Rows(l)(0)
                                    Exit For
                                End If
                            Next l

                    End Select
                    ' i starts at 0, so the first, third and every other odd-numbered row get the
                    ' khaki shading.
                    i += 1
                    If i Mod 2 = 1 Then
                        objrow.CellAppearance.BackColor = Color.Khaki
                        objrow.CellAppearance.BackColor2 = Color.White
                        objrow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                dtgrdbrow.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                dtgrdbrow.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                dtgrdbrow.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 150
                ' Hides ref_no, already merged into column 3, and the type_from label column.
                dtgrdbrow.DtGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True
                dtgrdbrow.DtGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True
                dtgrdbrow.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 250
                ' Activates the first row whose number starts with the typed text, ignoring case.
                ' For example, "ab1" matches "AB100".
                If myvar2.Trim <> "" Then   'FIND ITEM.
                    For Each drwrow In dtgrdbrow.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(drwrow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            drwrow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                dtgrdbrow.ShowDialog()
                If Not mybrw1 = "" Then
                    myvar2 = mybrw1
                End If
        End Select
        Return myvar2
    End Function
    ''' <summary>
    ''' Returns True when at least one receipt in the current branch has exactly this number. On a
    ''' query error, it shows the message and returns False.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim MyConn As New MySqlConnection
        MyConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim MyCmd As MySqlCommand
        Dim MyDataReader As MySqlDataReader
        Dim SqlCmd As String
        Dim strAwal As String = ""
        Dim JLhData As Integer = 0
        FTampil1 = False
        SqlCmd = "select count(`trno`) as jlh from trhsrnfa where `branch`=@branch and `trno` =@trno"
        Try
            MyConn.Open()
            With MyConn
                MyCmd = New MySqlCommand(SqlCmd, MyConn)
                MyCmd.Parameters.AddWithValue("@branch", strgbra)
                MyCmd.Parameters.AddWithValue("@trno", strSAno)
                MyDataReader = MyCmd.ExecuteReader
                While MyDataReader.Read
                    ' The count query gives back one row, so the loop runs once. JLhData stays 0
                    ' if the query fails.
                    JLhData = IIf(IsDBNull(MyDataReader!jlh), 0, MyDataReader!jlh)
                End While
                MyDataReader.Close()
            End With
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        MyConn.Close()
        If JLhData > 0 Then FTampil1 = True
        Me.Cursor = Cursors.Default
    End Function
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        cetakpembelian()
    End Sub
    Private Sub DTpTglA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTpTglA.ValueChanged
        ' Changing the start date resets the end date to the same day, so the end date must be set
        ' after the start date.
        DTpTglB.Value = DTpTglA.Value
    End Sub

    Private Sub TBoxInvA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxInvA.TextChanged
        ' Every change to the first number box is copied to the second, so typing one number gives
        ' a single-number range.
        TBoxInvB.Text = TBoxInvA.Text
    End Sub

End Class
