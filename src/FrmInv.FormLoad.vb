' Prepares the invoice form when it opens. It sets up the toolbar, tooltips and access rights,
' then builds a set of in-memory DataTables that feed the dropdown combos and grid value lists.
' Some tables get fixed rows; the others are loaded for the current branch through one MySQL
' connection that is opened once and closed after all the queries. The tables must have their
' columns before any rows are added, and they must be bound to the combos before the grids use
' those combos as value lists. Last, the Old... fields are reset to the blank starting state of a
' new transaction.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmInv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once on Load. If a query fails, the rest of the method still runs, so the form opens
    ''' with only the tables that were filled before the error.
    ''' </summary>
    Private Sub FrmInv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'User Name Informastion
        Call F_frmrights(strgrp, "inv")

        ' Toolbar tool 2 always starts disabled. Tool 3 is enabled when either intPreview or
        ' intPrint equals 1, and disabled otherwise.
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & "<INPUT NO. Inv> untuk panggil No. Invoice yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Invoice ")
        TTips.SetToolTip(CboTipe, "Pilih Tipe transaksi")
        TTips.SetToolTip(CboCons, "Pilih Jenis Referensi")
        TTips.SetToolTip(CboPelanggan, "Pilih Pelanggan")
        TTips.SetToolTip(TBoxNoFaktur1, "Kode Faktur Cabang")
        TTips.SetToolTip(CboSales, "Pilih Nama Sales")
        TTips.SetToolTip(ChkLBoxJenis, "Centangin Jenis pembayaran yang dikehendaki")
        TTips.SetToolTip(CBoWilayah, "Pilih Wilayah Penjualan")
        TTips.SetToolTip(BtnSearch, "Klik untuk mencari nama Pelanggan")
        TTips.SetToolTip(CBoxLunas, "Cetangin jika INVOICE ini telah lunas (Otomatis PENERIMAAN PEMBAYARAN akan dibikin oleh sistem)" & vbCrLf & " Hanya berlaku jika INVOICE belum pernah dibikin PERLUNASAN PEMBAYARAN")
        ' boobaru is set to True and strformcode to "INV". The same form code is passed to
        ' F_formcode here and later used as the @formcode filter on master_transaction_tipe.
        boobaru = True
        strformcode = "INV"
        Dim rsTemp As New ObteNiaTra
        TboxCons.Text = rsTemp.F_formcode(strformcode)

        'Untuk mengisi combobox Tipe
        Dim DCol11 As DataColumn
        ' These columns get no ColumnName, so ADO.NET names them Column1, Column2 and so on when
        ' they are added. Code below therefore reads them by position, never by name.
        Dim DCol12 As DataColumn
        DCol11 = New DataColumn
        DCol12 = New DataColumn
        DCol11.Caption = "Kode"
        ' The Tipe column is added to DtTipe before Kode. Column 0 then holds the name and column
        ' 1 the code, matching how R1(0) and R1(1) are filled from the reader.
        DCol12.Caption = "Tipe"

        'Untuk mengisi combobox Pelanggan
        Dim DCol21 As DataColumn
        Dim DCol22 As DataColumn
        Dim DCol26 As DataColumn
        Dim DCol27 As DataColumn
        Dim DCol28 As DataColumn

        DCol21 = New DataColumn
        DCol22 = New DataColumn
        DCol26 = New DataColumn
        DCol27 = New DataColumn
        DCol28 = New DataColumn

        DCol21.Caption = "Kode"
        DCol21.ColumnName = "Kode"
        DCol22.Caption = "Nama"
        DCol22.ColumnName = "Nama"
        DCol26.Caption = "Sales"
        DCol26.ColumnName = "Sales"
        ' DefaultValue "" means a new DtCust row starts with empty strings in Sales, Wilayah and
        ' MSISDN instead of DBNull. Rows added without those fields stay text-safe.
        DCol26.DefaultValue = ""
        DCol27.Caption = "Wilayah"
        DCol27.ColumnName = "Wilayah"
        DCol27.DefaultValue = ""
        DCol28.Caption = "MSISDN"
        DCol28.ColumnName = "MSISDN"
        DCol28.DefaultValue = ""

        'Untuk mengisi LookUp Cons & Pajak
        Dim DCol31 As DataColumn
        Dim DCol32 As DataColumn
        Dim DCol33 As DataColumn

        DCol31 = New DataColumn
        DCol32 = New DataColumn
        DCol33 = New DataColumn

        DCol31.Caption = "Constanta"
        DCol32.Caption = "Nama"
        DCol33.Caption = "Code"

        'Untuk mengisi Cabang
        Dim DCol41 As DataColumn
        Dim DCol42 As DataColumn

        DCol41 = New DataColumn
        DCol42 = New DataColumn

        DCol41.Caption = "Kode"
        DCol42.Caption = "Nama"

        'Untuk mengisi Lokasi
        Dim DCol51 As DataColumn
        Dim DCol52 As DataColumn

        DCol51 = New DataColumn
        DCol52 = New DataColumn

        DCol51.Caption = "Kode"
        DCol52.Caption = "Nama"

        'Untuk mengisi Wilayah
        Dim DCol61 As DataColumn
        Dim DCol62 As DataColumn

        DCol61 = New DataColumn
        DCol62 = New DataColumn

        DCol61.Caption = "Kode"
        DCol61.ColumnName = "Kode"
        DCol62.Caption = "Nama"
        DCol62.ColumnName = "Nama"

        'Untuk mengisi Sales
        Dim DCol71 As DataColumn
        Dim DCol72 As DataColumn
        Dim DCol73 As DataColumn
        Dim DCol74 As DataColumn

        DCol71 = New DataColumn
        DCol72 = New DataColumn
        DCol73 = New DataColumn
        DCol74 = New DataColumn

        DCol71.Caption = "Kode"
        DCol71.ColumnName = "Kode"
        DCol72.Caption = "Nama"
        DCol72.ColumnName = "Nama"
        DCol73.Caption = "Nik"
        DCol73.ColumnName = "Nik"

        ' Jenis has a name but no caption, so the grid header falls back to the column name.
        DCol74.ColumnName = "Jenis"
        'Untuk mengisi Supplier
        Dim DCol81 As DataColumn
        Dim DCol82 As DataColumn

        DCol81 = New DataColumn
        DCol82 = New DataColumn

        DCol81.Caption = "Kode"
        DCol82.Caption = "Nama"

        'Untuk mengisi Jenis 
        Dim DCol91 As DataColumn
        Dim DCol92 As DataColumn

        DCol91 = New DataColumn
        DCol92 = New DataColumn

        DCol91.Caption = "Kode"
        DCol92.Caption = "Jenis"

        'Untuk mengisi Msisdn1 To Msisdn2 
        Dim DCol101 As DataColumn
        Dim DCol102 As DataColumn

        DCol101 = New DataColumn
        DCol102 = New DataColumn

        DCol101.Caption = "MSISDN"
        DCol102.Caption = "Nama"

        'Untuk Kode Report TIF,AIF,NAP,TNAP,ONP
        Dim DCol1020 As DataColumn
        Dim DCol1021 As DataColumn

        DCol1020 = New DataColumn
        DCol1021 = New DataColumn

        DCol1020.Caption = "MSISDN"
        DCol1021.Caption = "Nama"

        'Untuk mengisi Jenis Delivery QTY 
        Dim DCol111 As DataColumn
        Dim DCol112 As DataColumn

        DCol111 = New DataColumn
        DCol112 = New DataColumn

        DCol111.Caption = "Kode"
        DCol111.ColumnName = "Kode"
        DCol112.Caption = "Jenis"
        DCol112.ColumnName = "Jenis"

        'MsisdnSev And MsisdnDatacom 
        Dim DCol106 As DataColumn
        Dim DCol107 As DataColumn

        DCol106 = New DataColumn
        DCol107 = New DataColumn

        DCol106.Caption = "Kode"
        DCol106.ColumnName = "Kode"
        DCol107.Caption = "Nama"
        DCol107.ColumnName = "Nama"

        ' Every table below receives its columns in the order that the row-filling code and the
        ' combo width settings index by position. Reordering any Add call shifts which value lands
        ' in which column and which column gets hidden.
        DtTipe.Columns.Add(DCol12)
        DtTipe.Columns.Add(DCol11)

        ' DtCust order is Nama, Kode, Sales, Wilayah, MSISDN. CboPelanggan later hides index 1,
        ' which is the customer code. DtCust gets no rows in this method.
        DtCust.Columns.Add(DCol22)
        DtCust.Columns.Add(DCol21)
        DtCust.Columns.Add(DCol26)
        DtCust.Columns.Add(DCol27)
        DtCust.Columns.Add(DCol28)

        Dim DColX(2) As DataColumn
        ' These columns are looked up by name on DtListSevCus before its own Kode/Nama columns are
        ' added further down.
        DColX(0) = DtListSevCus.Columns("Kode")
        DColX(1) = DtListSevCus.Columns("MSISDN")
        DtListSevCus.PrimaryKey = DColX

        DtCons.Columns.Add(DCol31)
        DtCons.Columns.Add(DCol32)
        DtCons.Columns.Add(DCol33)


        DtBra.Columns.Add(DCol42)
        DtBra.Columns.Add(DCol41)

        DtLoc.Columns.Add(DCol51)
        DtLoc.Columns.Add(DCol52)

        DtWil.Columns.Add(DCol62)
        DtWil.Columns.Add(DCol61)

        DtSales.Columns.Add(DCol72)
        DtSales.Columns.Add(DCol71)
        DtSales.Columns.Add(DCol73)
        DtSales.Columns.Add(DCol74)

        DtSup.Columns.Add(DCol82)
        DtSup.Columns.Add(DCol81)

        DtSJenis.Columns.Add(DCol92)
        DtSJenis.Columns.Add(DCol91)

        DtSMsisdn1.Columns.Add(DCol101)
        DtSMsisdn1.Columns.Add(DCol102)

        DtSMsisdn2.Columns.Add(DCol1020)
        DtSMsisdn2.Columns.Add(DCol1021)

        DtSJenisD.Columns.Add(DCol112)
        DtSJenisD.Columns.Add(DCol111)

        ' DtListSevCus holds customer codes in Kode and MSISDN numbers in Nama. Those are the
        ' values that the master_customer_sev query writes into positions 0 and 1.
        DtListSevCus.Columns.Add(DCol106)
        DtListSevCus.Columns.Add(DCol107)

        Dim DColP(2) As DataColumn
        DColP(0) = DtListSevCus.Columns("Kode")
        DColP(1) = DtListSevCus.Columns("Nama")
        ' Kode and Nama together become the key of DtListSevCus. Rows.Add then raises a constraint
        ' error for a repeated pair, which the loop that fills this table relies on.
        DtListSevCus.PrimaryKey = DColP

        'Untuk mengisi penampung bers
        Dim DCola1 As DataColumn
        Dim DCola2 As DataColumn
        Dim DCola3 As DataColumn
        Dim DCola4 As DataColumn
        Dim DCola5 As DataColumn
        Dim DCola6 As DataColumn
        Dim DCola7 As DataColumn
        Dim DCola8 As DataColumn

        DCola1 = New DataColumn
        DCola2 = New DataColumn
        DCola3 = New DataColumn
        DCola4 = New DataColumn
        DCola5 = New DataColumn
        DCola6 = New DataColumn
        DCola7 = New DataColumn
        DCola8 = New DataColumn

        ' The DtB... tables and DtProd hold two unnamed columns each. DtBSup and DtBbra store code
        ' first and name second, the reverse of DtSup and DtBra.
        DtBSup.Columns.Add(DCola1)
        DtBSup.Columns.Add(DCola2)

        DtBCus.Columns.Add(DCola3)
        DtBCus.Columns.Add(DCola4)

        DtBbra.Columns.Add(DCola5)
        DtBbra.Columns.Add(DCola6)

        DtProd.Columns.Add(DCola7)
        DtProd.Columns.Add(DCola8)

        'Inisialisasi isi dari DtSJenis
        Dim R As DataRow
        R = DtSJenis.NewRow
        ' Each DtSJenis row stores the flow label in column 0 and its string code "1" to "8" in
        ' column 1. CboSJenis hides column 1, so the grid shows the label for each code.
        R(0) = "TLD->SDc"
        R(1) = "1"
        DtSJenis.Rows.Add(R)
        R = DtSJenis.NewRow
        R(0) = "TLD->SDe"
        R(1) = "2"
        DtSJenis.Rows.Add(R)
        R = DtSJenis.NewRow
        R(0) = "SDe->RSc"
        R(1) = "3"
        DtSJenis.Rows.Add(R)
        R = DtSJenis.NewRow
        R(0) = "SDe->RSe"
        R(1) = "4"
        DtSJenis.Rows.Add(R)
        R = DtSJenis.NewRow
        R(0) = "RSe->End User"
        R(1) = "5"
        DtSJenis.Rows.Add(R)
        R = DtSJenis.NewRow
        R(0) = "SDe->SDc"
        R(1) = "6"
        DtSJenis.Rows.Add(R)
        R = DtSJenis.NewRow
        R(0) = "TLD->TLD"
        R(1) = "7"
        DtSJenis.Rows.Add(R)
        R = DtSJenis.NewRow
        R(0) = "SDe->SDe"
        R(1) = "8"
        DtSJenis.Rows.Add(R)

        'Inisialisasi isi dari DtSJenisD
        R = DtSJenisD.NewRow
        ' DtSJenisD has the same label/code layout, with two entries: Pulsa is "1" and Tunai is
        ' "2".
        R(0) = "Pulsa"
        R(1) = "1"
        DtSJenisD.Rows.Add(R)
        R = DtSJenisD.NewRow
        R(0) = "Tunai"
        R(1) = "2"
        DtSJenisD.Rows.Add(R)

        'Inisialisasi isi dari DtTipe
        Dim MysqlConn As MySqlConnection
        MysqlConn = New MySqlConnection
        ' F_con returns the connection that is actually used. The instance created on the line
        ' above is replaced before it is opened.
        MysqlConn = F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim READER As MySqlDataReader
        Dim Strsqlnama As String
        Dim strsql As String
        Dim strsqlKacab As String
        Dim Strkacab As String
        Dim StrkodeKacab As String
        Try
            ' All queries below share this one open connection. Each reader is closed before the
            ' next command runs, because a connection can have only one open MySqlDataReader at a
            ' time.
            MysqlConn.Open()
            mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`=@formcode order by `code`"
            myCommand = New MySqlCommand(mySQL, MysqlConn)
            myCommand.Parameters.AddWithValue("@formcode", strformcode)
            READER = myCommand.ExecuteReader
            Do While READER.Read
                ' IIf turns DBNull into an empty string, so no table gets DBNull from these
                ' readers. For example, a row with name NULL and code "01" adds ("", "01") to
                ' DtTipe.
                Strsqlnama = IIf(IsDBNull(READER.Item("name")), "", READER.Item("name"))
                strsql = IIf(IsDBNull(READER.Item("code")), "", READER.Item("code"))
                Dim R1 As DataRow = DtTipe.NewRow
                R1(0) = Strsqlnama
                R1(1) = strsql
                DtTipe.Rows.Add(R1)
            Loop
            READER.Close()
            ' master_setup is read for the current branch. If several rows match, the last one
            ' read wins. If none match, strkdcbg and StrkodeKacab stay empty strings.
            mySQL = "select `kd_cbg`,`kode_kacab` from `master_setup` where `branch`=@branch "
            myCommand = New MySqlCommand(mySQL, MysqlConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            READER = myCommand.ExecuteReader
            StrkodeKacab = ""
            strkdcbg = ""
            Do While READER.Read
                strkdcbg = IIf(IsDBNull(READER.Item("kd_cbg")), "", READER.Item("kd_cbg"))
                StrkodeKacab = IIf(IsDBNull(READER.Item("kode_kacab")), "", READER.Item("kode_kacab"))
            Loop
            READER.Close()
            mySQL = "select name, code,nik,level,jenis from master_sales where `status`='1' and branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MysqlConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            READER = myCommand.ExecuteReader
            Do While READER.Read
                strsql = IIf(IsDBNull(READER.Item("code")), "", READER.Item("code"))
                Strsqlnama = IIf(IsDBNull(READER.Item("name")), "", READER.Item("name"))
                Strkacab = IIf(IsDBNull(READER.Item("level")), "", READER.Item("level"))
                strsqlKacab = IIf(IsDBNull(READER.Item("nik")), "", READER.Item("nik"))
                ' OldnikKacab takes the nik of the sales person whose level equals kode_kacab.
                ' Rows come ordered by name, so with several matches the last name alphabetically
                ' wins. For example, if kode_kacab is "2", only sales with level "2" are
                ' considered. When kode_kacab is empty, a sales row with a NULL level also
                ' matches, because both become "".
                If Strkacab = StrkodeKacab Then
                    OldnikKacab = strsqlKacab
                End If
                Dim R1 As DataRow = DtSales.NewRow
                R1(0) = Strsqlnama
                R1(1) = strsql
                R1(2) = strsqlKacab
                ' DtSales columns are Nama, Kode, Nik, Jenis. CboSales shows name and code and
                ' hides Nik (index 2).
                R1(3) = IIf(IsDBNull(READER.Item("jenis")), "", READER.Item("jenis"))
                DtSales.Rows.Add(R1)
            Loop
            READER.Close()

            mySQL = "select name, code from master_wilayah where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MysqlConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            READER = myCommand.ExecuteReader
            Do While READER.Read
                strsql = IIf(IsDBNull(READER.Item("code")), "", READER.Item("code"))
                Strsqlnama = IIf(IsDBNull(READER.Item("name")), "", READER.Item("name"))
                Dim R1 As DataRow = DtWil.NewRow
                R1(0) = Strsqlnama
                R1(1) = strsql
                DtWil.Rows.Add(R1)
            Loop
            READER.Close()

            ' Only products with category 3 are loaded into DtProd, stored as product code in
            ' column 0 and description in column 1.
            mySQL = "select `product`, `desc` from master_product where `category`=3 order by `desc`"
            myCommand = New MySqlCommand(mySQL, MysqlConn)
            READER = myCommand.ExecuteReader()
            Do While READER.Read
                Dim R1 As DataRow = DtProd.NewRow
                R1(0) = IIf(IsDBNull(READER.Item("product")), "", READER.Item("product"))
                R1(1) = IIf(IsDBNull(READER.Item("desc")), "", READER.Item("desc"))
                DtProd.Rows.Add(R1)
            Loop
            READER.Close()

            mySQL = "select a.`cd_cust`, a.`msisdn2` from `master_customer_sev` a,`master_customer` b where a.`branch`=b.`branch` and a.`cd_cust`=b.`code` and b.`status`=1 and a.`branch`=@branch order by a.`cd_cust`" ' 11/07/09
            myCommand = New MySqlCommand(mySQL, MysqlConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ' This join keeps only active customers (status 1) of the branch. CommandTimeout is
            ' raised to 1000 seconds for it, in place of the provider default.
            myCommand.CommandTimeout = 1000
            READER = myCommand.ExecuteReader
            Do While READER.Read
                Strsqlnama = IIf(IsDBNull(READER.Item("msisdn2")), "", READER.Item("msisdn2"))
                strsql = IIf(IsDBNull(READER.Item("cd_cust")), "", READER.Item("cd_cust"))
                ' The per-row Try swallows the constraint error from the Kode/Nama key, so
                ' duplicates are silently dropped. For example, ("C01","0811") read twice keeps
                ' one row, while ("C01","0812") is added as a separate row.
                Try
                    Dim R1 As DataRow = DtListSevCus.NewRow
                    R1(0) = strsql
                    R1(1) = Strsqlnama
                    DtListSevCus.Rows.Add(R1)
                Catch ex As Exception
                End Try
            Loop
            READER.Close()

            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MysqlConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            READER = myCommand.ExecuteReader
            Do While READER.Read
                strsql = IIf(IsDBNull(READER.Item("code")), "", READER.Item("code"))
                Strsqlnama = IIf(IsDBNull(READER.Item("name")), "", READER.Item("name"))
                ' Each supplier row goes into two tables with opposite column order: DtSup gets
                ' (name, code) and DtBSup gets (code, name).
                Dim R1 As DataRow = DtSup.NewRow
                R1(0) = Strsqlnama
                R1(1) = strsql
                DtSup.Rows.Add(R1)
                Dim R2 As DataRow = DtBSup.NewRow
                R2(0) = strsql
                R2(1) = Strsqlnama
                DtBSup.Rows.Add(R2)
            Loop
            READER.Close()

            mySQL = "select name, code from master_branch where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, MysqlConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            READER = myCommand.ExecuteReader
            Do While READER.Read
                strsql = IIf(IsDBNull(READER.Item("code")), "", READER.Item("code"))
                Strsqlnama = IIf(IsDBNull(READER.Item("name")), "", READER.Item("name"))
                ' Branch rows follow the same double pattern: DtBra gets (name, code) and DtBbra
                ' gets (code, name).
                Dim R1 As DataRow = DtBra.NewRow
                R1(0) = Strsqlnama
                R1(1) = strsql
                DtBra.Rows.Add(R1)
                Dim R2 As DataRow = DtBbra.NewRow
                R2(0) = strsql
                R2(1) = Strsqlnama
                DtBbra.Rows.Add(R2)
            Loop
            READER.Close()

            mySQL = "select name, code from master_location where branch=@branch order by code"
            myCommand = New MySqlCommand(mySQL, MysqlConn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            READER = myCommand.ExecuteReader
            Do While READER.Read
                strsql = IIf(IsDBNull(READER.Item("code")), "", READER.Item("code"))
                Strsqlnama = IIf(IsDBNull(READER.Item("name")), "", READER.Item("name"))
                ' DtLoc, unlike the other lookup tables, stores code first and name second, and is
                ' ordered by code.
                Dim R1 As DataRow = DtLoc.NewRow
                R1(0) = strsql
                R1(1) = Strsqlnama
                DtLoc.Rows.Add(R1)
            Loop
            READER.Close()
        Catch myerror As Exception
            ' Any failure (open, query or cast) skips every remaining query. Tables filled earlier
            ' keep their rows, and the user only sees the message.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Close runs whether or not the Try failed, since it sits after the Catch.
        MysqlConn.Close()
        'Tambahin Data Grid
        CboTipe.DataSource = DtTipe
        ' Band column indexes follow the order the columns were added. For DtTipe, index 0 is the
        ' name (wide) and index 1 is the code (narrow).
        CboTipe.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboTipe.DisplayLayout.Bands(0).Columns(1).Width = 40

        CboPelanggan.DataSource = DtCust
        CboPelanggan.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboPelanggan.DisplayLayout.Bands(0).Columns(1).Hidden = True
        CboSales.DataSource = DtSales
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 210
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 80
        CboSales.DisplayLayout.Bands(0).Columns(2).Hidden = True
        CBoWilayah.DataSource = DtWil
        CBoWilayah.DisplayLayout.Bands(0).Columns(0).Width = 230
        CBoWilayah.DisplayLayout.Bands(0).Columns(1).Width = 40
        CboSJenis.DataSource = DtSJenis
        CboSJenis.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboSJenis.DisplayLayout.Bands(0).Columns(1).Hidden = True
        CboSMsisdn1.DataSource = DtSMsisdn1
        CboSMsisdn1.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboSMsisdn1.DisplayLayout.Bands(0).Columns(1).Width = 150
        CboSMsisdn2.DataSource = DtSMsisdn2
        CboSMsisdn2.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboSMsisdn2.DisplayLayout.Bands(0).Columns(1).Width = 150
        CboSJenisD.DataSource = DtSJenisD
        CboSJenisD.DisplayLayout.Bands(0).Columns(0).Width = 50
        CboSJenisD.DisplayLayout.Bands(0).Columns(1).Hidden = True
        'Untuk Produk
        GridInvS.DisplayLayout.Bands(0).Columns(1).Style = ColumnStyle.DropDownList
        GridInvS.DisplayLayout.Bands(0).Columns(1).ValueList = CboSJenis
        GridInvS.DisplayLayout.Bands(0).Columns(2).Style = ColumnStyle.DropDownList
        GridInvS.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1
        GridInvS.DisplayLayout.Bands(0).Columns(3).Style = ColumnStyle.DropDownList
        GridInvS.DisplayLayout.Bands(0).Columns(3).ValueList = CboSMsisdn2
        GridInvS.DisplayLayout.Bands(0).Columns(12).Style = ColumnStyle.DropDownList
        GridInvS.DisplayLayout.Bands(0).Columns(12).ValueList = CboSJenisD

        'Untuk Produk Union
        GridInvSU.DisplayLayout.Bands(0).Columns(1).Style = ColumnStyle.DropDownList
        GridInvSU.DisplayLayout.Bands(0).Columns(1).ValueList = CboSJenis
        GridInvSU.DisplayLayout.Bands(0).Columns(2).Style = ColumnStyle.DropDownList
        GridInvSU.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1
        GridInvSU.DisplayLayout.Bands(0).Columns(3).Style = ColumnStyle.DropDownList
        GridInvSU.DisplayLayout.Bands(0).Columns(3).ValueList = CboSMsisdn2

        ' The Old... fields hold the starting values of a transaction. They are reset here to a
        ' blank new invoice dated now, with all amounts at zero.
        OldDTPTgl = Now
        OldStrdst = ""
        OldStrNo = ""
        OldStrTipe = ""
        OldStrCons = ""
        OldStrRefno = ""
        OldStrpelanggan = ""
        OldStrsales = ""
        OldStrJenis = ""
        OldIntTop = 0
        OldStrwil = ""
        OldStrKet = ""
        OldStrKet1 = ""
        OldStrKet2 = ""
        OldStrNoFak = ""
        ' OldStrNoFak1 takes the branch invoice code read from master_setup, trimmed. This is the
        ' same value written into TBoxNoFaktur1 at the end, so the field starts equal to its
        ' stored original.
        OldStrNoFak1 = strkdcbg.Trim
        StrTipe = ""
        ' OldStrtypepelanggan and OldStrJnsSales start at the fixed codes "3" and "4" instead of
        ' empty strings.
        OldStrtypepelanggan = "3"
        OldDecDis = 0
        OldDecDisA = 0
        OldDecCash = 0
        OldDecEbank = 0
        OldDecCredit = 0
        OldDecCek = 0
        OldDecGtotal = 0
        OldDecGtotalSEV = 0
        OldDecNtotalSEV = 0
        OldStrJnsSales = "4"
        ' The payment types are added in a fixed order: Cash at index 0, e-Banking 1, Cek 2,
        ' Kredit 3. Only Cash is checked by default.
        ChkLBoxJenis.Items.Add("Cash")
        ChkLBoxJenis.Items.Add("e-Banking")
        ChkLBoxJenis.Items.Add("Cek")
        ChkLBoxJenis.Items.Add("Kredit (A/R)")
        ChkLBoxJenis.SetItemChecked(0, True)

        ' CboTipe is bound again to the same DtTipe, with the same widths as above.
        CboTipe.DataSource = DtTipe
        CboTipe.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboTipe.DisplayLayout.Bands(0).Columns(1).Width = 40
        ' The reference box starts disabled for a new transaction.
        TboxRef.Enabled = False
        TBoxNoFaktur1.Text = strkdcbg.Trim 'Faktur Cabang
    End Sub

End Class
