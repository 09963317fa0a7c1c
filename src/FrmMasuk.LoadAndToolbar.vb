' Loads the lookup lists behind this entry form's drop-downs and routes toolbar clicks to new,
' save, delete, print and close. When the form loads, it builds DataTables whose columns are
' unnamed and addressed by position. It fills them from one MySQL connection, with each query
' filtered by the current branch, and then binds three of them to combo boxes and sets the initial
' grid column visibility. PClear handles the New button. While the form is still in new-entry mode
' and a number has been typed, it deletes the trdserfa row for that number, then resets the inputs
' and the tracking fields and calls p_tipe. Form-level and module-level fields such as boobaru,
' strformcode, mySQL and myCommand carry state between these routines.
Imports MySql.Data.MySqlClient
Partial Public Class FrmMasuk
    Inherits System.Windows.Forms.Form

#Region "Control"
    Private Sub FrmMasuk_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "srn")
        ' Tool 2 is the button that ToolClick routes to PSaved("D"), so delete is unavailable when
        ' the form first opens.
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Print (tool 3) is enabled when either the preview flag or the print flag equals 1. With
        ' plain Or both comparisons are evaluated, which makes no difference for these integer
        ' tests.
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbNewLine & _
                         "<INPUT NO. Masuk> untuk panggil No. Masuk yang sudah ada" & vbNewLine & _
                         "<RightMouse> OR <F1> Daftar No. Masuk ")
        TTips.SetToolTip(CboTipe, "Pilih Tipe transaksi")
        TTips.SetToolTip(CboCons, "Pilih Jenis Referensi")
        TTips.SetToolTip(CboDari, "Pilih Jenis Sumber Pemasukkan")
        TTips.SetToolTip(CboDari1, "Pilih Nama Sumber Pemasukkan")
        TTips.SetToolTip(CboKe, "Pilih Lokasi Penyimpanan Barang")
        ' boobaru True marks new-entry mode. PClear tests it, together with a non-blank TBoxNo,
        ' before deleting a trdserfa row.
        boobaru = True
        ' This must be set before F_formcode and the master_transaction_tipe query below, because
        ' both read it. PClear's DELETE also filters on it.
        strformcode = "WPB"
        '*********************************************
        Dim Dc1, Dc2, Dc3, Dc4, Dc5, Dc6, Dc7, Dc8, Dc9, Dc10 As DataColumn
        Dim Dc11, Dc12, Dc13, Dc14, Dc15, Dc16, Dc17, Dc18, Dc19, Dc20, Dc21, Dc22, Dc23, Dc24, Dc25, Dc26 As DataColumn
        Dim Dc51, Dc52, Dc53 As DataColumn
        Dim Dc27, Dc28, Dc29, Dc30, Dc31, Dc32, Dc33, Dc34, Dc35, Dc36, Dc37, Dc38, Dc39 As DataColumn
        'transaction number code of the form
        Dim EMCTra As New ObteNiaTra
        TBoxCons.Text = EMCTra.F_formcode(strformcode)

        '***************************************************************
        Dc1 = New DataColumn : Dc2 = New DataColumn
        Dc7 = New DataColumn : Dc8 = New DataColumn : Dc9 = New DataColumn : Dc10 = New DataColumn
        Dc11 = New DataColumn : Dc12 = New DataColumn : Dc13 = New DataColumn : Dc14 = New DataColumn
        Dc15 = New DataColumn : Dc16 = New DataColumn : Dc17 = New DataColumn : Dc18 = New DataColumn
        Dc21 = New DataColumn : Dc22 = New DataColumn : Dc26 = New DataColumn : Dc51 = New DataColumn
        Dc52 = New DataColumn : Dc53 = New DataColumn
        Dc3 = New DataColumn : Dc4 = New DataColumn : Dc5 = New DataColumn : Dc19 = New DataColumn
        Dc20 = New DataColumn : Dc23 = New DataColumn : Dc24 = New DataColumn : Dc25 = New DataColumn
        Dc37 = New DataColumn : Dc38 = New DataColumn : Dc39 = New DataColumn

        ' Most columns get only a caption and no ColumnName, so the DataTable names them Column1,
        ' Column2 and so on when they are added. The code below therefore reads and writes rows by
        ' ordinal rather than by name.
        Dc1.Caption = "Kode" : Dc2.Caption = "Tipe"
        Dc7.Caption = "Kode" : Dc8.Caption = "Nama" : Dc9.Caption = "Constanta" : Dc10.Caption = "Nama"
        Dc11.Caption = "Code" : Dc12.Caption = "Kode" : Dc13.Caption = "Nama" : Dc14.Caption = "Kode"
        Dc15.Caption = "Nama" : Dc16.Caption = "Kode" : Dc17.Caption = "Kode" : Dc18.Caption = "Nama"
        Dc21.Caption = "Kode" : Dc22.Caption = "Nama" : Dc26.Caption = "Lokasi" : Dc51.Caption = "produk"
        Dc52.Caption = "colli" : Dc53.Caption = "sn"
        Dc3.Caption = "Product" : Dc3.ColumnName = "product"
        Dc4.Caption = "tgl" : Dc4.ColumnName = "tgl"
        ' Only the price column is typed Decimal. Every other column keeps the DataColumn default
        ' type of String.
        Dc5.Caption = "harga" : Dc5.DataType = Type.GetType("System.Decimal")
        Dc19.Caption = "TLD" : Dc20.Caption = "Nama" : Dc23.Caption = "SDe"
        Dc24.Caption = "Nama" : Dc25.Caption = "TLD" : Dc37.Caption = "RS"
        Dc38.Caption = "Nama" : Dc39.Caption = "SD"

        ' Add order fixes the ordinals: the first column added is index 0, and the fill loops put
        ' the name there and the code at index 1.
        DtTipe.Columns.Add(Dc2)
        DtTipe.Columns.Add(Dc1)

        DtSup.Columns.Add(Dc8)
        DtSup.Columns.Add(Dc7)

        DtCust.Columns.Add(Dc22)
        DtCust.Columns.Add(Dc21)

        DtCons.Columns.Add(Dc9)
        DtCons.Columns.Add(Dc10)
        DtCons.Columns.Add(Dc11)

        DtBra.Columns.Add(Dc13)
        DtBra.Columns.Add(Dc12)

        DtLoc.Columns.Add(Dc14)
        DtLoc.Columns.Add(Dc15)

        ' DtDari has a single column, which receives the four fixed source kinds added below.
        DtDari.Columns.Add(Dc16)

        DtKe.Columns.Add(Dc17)
        DtKe.Columns.Add(Dc18)

        ' Only these seven tables join DsMBrg, while the customer, price, TLD, SDe and RS tables
        ' stand alone. A DataTable can belong to only one DataSet at a time.
        DsMBrg.Tables.Add(DtTipe)
        DsMBrg.Tables.Add(DtSup)
        DsMBrg.Tables.Add(DtCons)
        DsMBrg.Tables.Add(DtBra)
        DsMBrg.Tables.Add(DtLoc)
        DsMBrg.Tables.Add(DtKe)
        DsMBrg.Tables.Add(DtDari)
        DtProductPrc.Columns.Add(Dc3)
        DtProductPrc.Columns.Add(Dc4)
        DtProductPrc.Columns.Add(Dc5)

        DtTLD.Columns.Add(Dc19)
        DtTLD.Columns.Add(Dc20)

        DtSde.Columns.Add(Dc23)
        DtSde.Columns.Add(Dc24)
        DtSde.Columns.Add(Dc25)

        DtRs.Columns.Add(Dc37)
        DtRs.Columns.Add(Dc38)
        DtRs.Columns.Add(Dc39)

        'Data Type Transfer
        Dim Rowxx As DataRow
        Dim xx As Integer
        ' Four rows are added in index order 0 to 3, so CboDari lists Cabang, Supplier, Lokasi and
        ' Pelanggan in that order.
        For xx = 0 To 3
            Rowxx = DtDari.NewRow
            Select Case xx
                Case 0
                    Rowxx(0) = "Cabang"
                Case 1
                    Rowxx(0) = "Supplier"
                Case 2
                    Rowxx(0) = "Lokasi"
                Case 3
                    Rowxx(0) = "Pelanggan"
            End Select
            DtDari.Rows.Add(Rowxx)
        Next
        Dim myConn As New MySqlConnection
        Dim mydatareader As MySqlDataReader
        Dim str As String
        Dim jmldec As Decimal
        Dim jmldate As DateTime
        Dim jmlkode As String
        ' All queries below share this single connection. Each reader is closed before the next
        ' ExecuteReader because a MySqlConnection allows only one open reader at a time.
        myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        ' An exception in any query shows one message and skips the remaining queries. Tables
        ' filled before the failure keep their rows, later tables stay empty, and the binding code
        ' after the Try still runs.
        Try
            myConn.Open()
            'fill cbotipe
            mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`=@formcode order by `code`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@formcode", strformcode)
            mydatareader = myCommand.ExecuteReader
            While mydatareader.Read
                ' A NULL column becomes "" instead of DBNull. IIf evaluates both branches, which
                ' is harmless here because Item simply returns DBNull.Value.
                str = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                jmlkode = IIf(IsDBNull(mydatareader.Item("code")), "", mydatareader.Item("code"))
                Dim Rowtp As DataRow
                Rowtp = DtTipe.NewRow
                Rowtp(0) = str
                Rowtp(1) = jmlkode
                DtTipe.Rows.Add(Rowtp)
            End While
            mydatareader.Close()
            '***********************************************
            'suppliers
            mySQL = "select name, code from master_supplier where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mydatareader = myCommand.ExecuteReader
            While mydatareader.Read
                jmlkode = IIf(IsDBNull(mydatareader.Item("code")), "", mydatareader.Item("code"))
                str = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                Dim Roxc As DataRow
                Roxc = DtSup.NewRow
                Roxc(0) = str
                Roxc(1) = jmlkode
                DtSup.Rows.Add(Roxc)
            End While
            mydatareader.Close()

            'customers
            mySQL = "select name, code from `master_customer` where (`category`=2 or `category`=3) and `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mydatareader = myCommand.ExecuteReader
            While mydatareader.Read
                jmlkode = IIf(IsDBNull(mydatareader.Item("code")), "", mydatareader.Item("code"))
                str = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                Dim Rowxc As DataRow
                Rowxc = DtCust.NewRow
                Rowxc(0) = str
                Rowxc(1) = jmlkode
                DtCust.Rows.Add(Rowxc)
            End While
            mydatareader.Close()

            'branches
            mySQL = "select name, code from master_branch where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mydatareader = myCommand.ExecuteReader
            While mydatareader.Read
                jmlkode = IIf(IsDBNull(mydatareader.Item("code")), "", mydatareader.Item("code"))
                str = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                Dim Roxx As DataRow
                Roxx = DtBra.NewRow
                Roxx(0) = str
                Roxx(1) = jmlkode
                DtBra.Rows.Add(Roxx)
            End While
            mydatareader.Close()
            '***********************************************
            'cbolocation
            mySQL = "select name, code from master_location where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mydatareader = myCommand.ExecuteReader
            ' Each location is written into both DtLoc and DtKe with the same name and code, so
            ' CboKe, which is bound to DtKe, lists exactly these locations.
            While mydatareader.Read
                jmlkode = IIf(IsDBNull(mydatareader.Item("code")), "", mydatareader.Item("code"))
                str = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                Dim Rowz As DataRow
                Rowz = DtLoc.NewRow
                Rowz(0) = str
                Rowz(1) = jmlkode
                DtLoc.Rows.Add(Rowz)
                '
                Dim Rowy As DataRow
                Rowy = DtKe.NewRow
                Rowy(0) = str
                Rowy(1) = jmlkode
                DtKe.Rows.Add(Rowy)
            End While
            mydatareader.Close()
            '***********************************************
            'product price
            mySQL = "SELECT `product`,`date`,`hrg_modal` FROM `master_product_modal_detail` where `branch`=@branch order by `product`,`date`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mydatareader = myCommand.ExecuteReader
            While mydatareader.Read
                jmlkode = IIf(IsDBNull(mydatareader.Item("product")), "", mydatareader.Item("product"))
                ' If() short-circuits, unlike IIf, so GetDecimal is called only when hrg_modal is
                ' not NULL. A NULL cost is stored as 0.
                jmldec = If(IsDBNull(mydatareader.Item("hrg_modal")), 0D, mydatareader.GetDecimal("hrg_modal"))
                ' The date has no NULL check. A NULL date throws, jumps to the outer Catch and
                ' ends the loading of the remaining tables.
                jmldate = mydatareader.GetDateTime("date")
                Dim jmldatetmp As String = ""
                Try
                    ' Stores the date as an eight-digit year-month-day string, whose text order
                    ' matches date order. If formatting throws, the inner Catch leaves the value
                    ' as "".
                    jmldatetmp = jmldate.ToString("yyyyMMdd")
                Catch ex As Exception

                End Try
                Dim RowyPC As DataRow
                RowyPC = DtProductPrc.NewRow
                RowyPC(0) = jmlkode
                RowyPC(1) = jmldatetmp
                RowyPC(2) = jmldec
                DtProductPrc.Rows.Add(RowyPC)
            End While
            mydatareader.Close()
            '***********************************************
            mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mydatareader = myCommand.ExecuteReader
            While mydatareader.Read
                jmlkode = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                str = IIf(IsDBNull(mydatareader.Item("msisdn")), "", mydatareader.Item("msisdn"))
                Dim RowyTLD As DataRow
                RowyTLD = DtTLD.NewRow
                RowyTLD(0) = str
                RowyTLD(1) = jmlkode
                DtTLD.Rows.Add(RowyTLD)
            End While
            mydatareader.Close()
            '***********************************************
            mySQL = "select `name`,`msisdn`,`msisdn_tld` from `master_sev_sd` where `branch`=@branch"
            ' Only rows with jenis '1' are loaded. The third column keeps each row's msisdn_tld
            ' value alongside its own msisdn and name.
            mySQL &= " and `jenis`='1' order by `name`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mydatareader = myCommand.ExecuteReader
            While mydatareader.Read
                Dim RowySde As DataRow
                RowySde = DtSde.NewRow
                RowySde(0) = IIf(IsDBNull(mydatareader.Item("msisdn")), "", mydatareader.Item("msisdn"))
                RowySde(1) = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                RowySde(2) = IIf(IsDBNull(mydatareader.Item("msisdn_tld")), "", mydatareader.Item("msisdn_tld"))
                DtSde.Rows.Add(RowySde)
            End While
            mydatareader.Close()
            '***********************************************
            mySQL = "select `name`,`msisdn`,`msisdn_sd` from `master_sev_rs` where `branch`=@branch"
            ' Same shape as the SDe table, with msisdn_sd as the third column and the same jenis
            ' '1' filter.
            mySQL &= " and `jenis`='1' order by `name`"
            myCommand = New MySqlCommand(mySQL, myConn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            mydatareader = myCommand.ExecuteReader
            While mydatareader.Read
                Dim RowySDE As DataRow
                RowySDE = DtRs.NewRow
                RowySDE(0) = IIf(IsDBNull(mydatareader.Item("msisdn")), "", mydatareader.Item("msisdn"))
                RowySDE(1) = IIf(IsDBNull(mydatareader.Item("name")), "", mydatareader.Item("name"))
                RowySDE(2) = IIf(IsDBNull(mydatareader.Item("msisdn_sd")), "", mydatareader.Item("msisdn_sd"))
                DtRs.Rows.Add(RowySDE)

            End While
            mydatareader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs whether or not a query failed. Closing a MySqlConnection that never opened does not
        ' throw.
        myConn.Close()
        ' Binding happens after filling, and the widths address band columns by ordinal: column 0
        ' is the name and column 1 is the code.
        CboTipe.DataSource = DtTipe
        CboTipe.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboTipe.DisplayLayout.Bands(0).Columns(1).Width = 40
        '
        CboDari.DataSource = DtDari
        CboDari.DisplayLayout.Bands(0).Columns(0).Width = 100
        '
        CboKe.DataSource = DtKe
        CboKe.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboKe.DisplayLayout.Bands(0).Columns(1).Width = 40
        ' The tracking fields start empty and both Srn/ke flags start at "1", the same values
        ' PClear assigns.
        OldDTPTgl = Now
        OldStrdst = "" : OldStrNo = "" : OldStrTipe = "" : OldStrCons = ""
        OldStrRefno = "" : OldStrSJ = "" : OldStrke = "" : OldStrdari = ""
        OldStrdarinm = "" : OldStrKet = "" : OldStrPO = ""
        StrTipe = "" : StrTra = "" : Strlockd = ""
        OldStrTipeSrn = "1" : OldStrTipeke = "1"
        ' Columns 23 and 24 are shown here and hidden again at the end. After load, columns 2, 6
        ' and 7 are visible and 4, 23 and 24 are hidden, while PClear leaves 2, 6 and 7 hidden and
        ' 23 and 24 shown.
        GridMasuk.DisplayLayout.Bands(0).Columns(23).Hidden = False
        GridMasuk.DisplayLayout.Bands(0).Columns(24).Hidden = False
        Label15.Visible = False
        RBtnKe1.Visible = False : RBtnKe2.Visible = False : RBtnKe3.Visible = False
        GridMasuk.DisplayLayout.Bands(0).Columns(2).Hidden = False
        GridMasuk.DisplayLayout.Bands(0).Columns(4).Hidden = True
        GridMasuk.DisplayLayout.Bands(0).Columns(6).Hidden = False
        GridMasuk.DisplayLayout.Bands(0).Columns(7).Hidden = False
        GridMasuk.DisplayLayout.Bands(0).Columns(23).Hidden = True
        GridMasuk.DisplayLayout.Bands(0).Columns(24).Hidden = True
    End Sub

    ''' <summary>
    ''' Dispatches on the tool's position in the toolbar, not on its key, so reordering the tools
    ''' changes which action each button runs.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0 'new
                PClear()
            Case 1 'save
                ' Save and delete share PSaved: an empty argument saves and "D" deletes.
                PSaved("")
            Case 2 ' Del
                PSaved("D")
            Case 3 'print
                Dim MyFrmMasukPrint As New FrmMasukPrint
                Dim MyMainMenu As FrmMain
                ' If this form has no MDI parent, MyMainMenu is Nothing and the print form opens
                ' as an ordinary top-level window. Any other parent type makes CType throw.
                MyMainMenu = CType(Me.MdiParent, FrmMain)
                ' The print form receives the current text of TBoxCons and the same print flag
                ' that enabled this button.
                MyFrmMasukPrint.strcons = TBoxCons.Text
                MyFrmMasukPrint.intfprint = intPrint

                MyFrmMasukPrint.MdiParent = MyMainMenu
                MyFrmMasukPrint.Show()
            Case 4 'Close
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Resets the form for a new entry. Save and delete are disabled until later code enables them
    ''' again.
    ''' </summary>
    Sub PClear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        ' The DELETE runs only while the form is still in new-entry mode and TBoxNo holds text.
        If boobaru And TBoxNo.Text.Trim <> "" Then
            Dim EMCTra As New ObteNiaTra
            Dim intDt1 As Integer
            Dim myConn As New MySqlConnection
            myConn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
            Try
                ' Integer.Parse throws on text such as "12A", which shows the error and skips the
                ' DELETE. Parsing and then CStr also normalise the number, so "007" becomes trno
                ' "7".
                intDt1 = Integer.Parse(TBoxNo.Text)
                myConn.Open()
                mySQL = "DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@formcode AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, myConn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@formcode", Me.strformcode)
                myCommand.Parameters.AddWithValue("@trno", CStr(intDt1))
                myCommand.ExecuteNonQuery()
            Catch myerror As Exception
                MessageBox.Show("Error Code " & myerror.Message)
            End Try
            myConn.Close()
        End If
        ' New-entry mode is forced on regardless of the branch above.
        boobaru = True
        CboTipe.Enabled = True
        CboCons.Enabled = True
        CboKe.Enabled = True
        TboxRef.Enabled = True
        DTMasuk.Rows.Clear()
        TBoxNo.Text = ""
        DTPTgl.Value = Now
        CboTipe.Text = ""
        CboCons.Text = ""
        TboxRef.Text = ""
        TBoxSJ.Text = ""
        CboKe.Text = ""
        CboDari.Text = ""
        CboDari1.Text = ""
        TBoxKet.Text = ""
        TBoxPO.Text = ""
        RBtnJnsSrn1.Checked = True
        OldDTPTgl = Now
        OldStrdst = ""
        OldStrTipe = "" : OldStrCons = "" : OldStrRefno = "" : OldStrSJ = "" : OldStrke = ""
        OldStrdari = "" : OldStrdarinm = "" : OldStrKet = "" : OldStrNo = ""
        StrTipe = ""
        StrTra = ""
        Strlockd = ""
        OldStrPO = ""
        OldStrTipeSrn = "1" : OldStrTipeke = "1"
        ' Row selectors are switched back on and grid columns 2, 4, 6 and 7 are hidden, while 23
        ' and 24 are shown, which differs from the layout Load leaves.
        GridMasuk.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        GridMasuk.DisplayLayout.Bands(0).Columns(2).Hidden = True
        GridMasuk.DisplayLayout.Bands(0).Columns(4).Hidden = True
        GridMasuk.DisplayLayout.Bands(0).Columns(6).Hidden = True
        GridMasuk.DisplayLayout.Bands(0).Columns(7).Hidden = True
        GridMasuk.DisplayLayout.Bands(0).Columns(23).Hidden = False
        GridMasuk.DisplayLayout.Bands(0).Columns(24).Hidden = False
        Label15.Visible = False
        RBtnKe1.Visible = False : RBtnKe2.Visible = False : RBtnKe3.Visible = False
        ' p_tipe runs only after every field and tracking value is cleared. Focus then returns to
        ' TBoxNo so the user can press Enter for a new entry or type an existing number.
        p_tipe()
        TBoxNo.Focus()
    End Sub
#End Region
End Class
