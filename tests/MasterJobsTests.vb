''' <summary>The master-data screens save, edit and delete their records as a user drives them.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MasterJobsTests

    ''' <summary>Types into a box as a user does: the text, then the key up the screen listens to.</summary>
    Private Sub Typed(ByVal box As Control, ByVal strtext As String)
        box.Text = strtext
        PressKey(box, Keys.A)
    End Sub

    Private Function Saved(ByVal texts As List(Of String)) As Boolean
        Return texts.Count = 1 AndAlso texts(0).Contains("telah disimpan")
    End Function

    ''' <summary>Saves strname under strcode1 from New, picks its row (code in cell 1) and saves it
    ''' renamed "... Satu", then saves strcode2 "... Dua" typed into the form that save cleared; returns
    ''' the two names as the table holds them, in code order.</summary>
    Private Function SavedAfterAnEditedOne(ByVal frm As Form, ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal btnnew As Button, ByVal kode As TextBox, ByVal nama As TextBox, ByVal strcode1 As String, ByVal strcode2 As String, ByVal strname As String, ByVal strdb As String, ByVal strtable As String) As Object
        btnnew.PerformClick()
        Typed(kode, strcode1)
        Typed(nama, strname)
        Assert.IsTrue(Saved(ClickTool(frm, "save")))
        grid.ActiveRow = Row(grid, 1, strcode1)
        Typed(nama, strname & " Satu")
        Assert.IsTrue(Saved(ClickTool(frm, "save")))
        Typed(kode, strcode2)
        Typed(nama, strname & " Dua")
        Assert.IsTrue(Saved(ClickTool(frm, "save")))
        Return ExecIn(strdb, "select group_concat(name order by code separator '|') from " & strtable & " where code in (@p0,@p1)", strcode1, strcode2)
    End Function

    <Test>
    Public Sub BankSavesANewAccountWithACodeOfItsOwn()
        Dim frm As FrmCompanyBank = OpenScreen(Of FrmCompanyBank)("bank")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxNama, "T1 Bank")
            Typed(frm.TBoxNorek, "T1-001")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1-001", Exec("select norek from master_bank where branch=@p0 and name='T1 Bank'", strgbra))
            ' The grid lists it; picking it and deleting removes it.
            Dim row = frm.GrdBank.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(2).Text = "T1 Bank")
            frm.GrdBank.ActiveRow = row
            texts = ClickTool(frm, "delete")
            Assert.IsTrue(texts.Single.Contains("telah dihapus"), String.Join("|", texts))
            Assert.AreEqual(0L, Exec("select count(*) from master_bank where name='T1 Bank'"))
        Finally
            frm.Close()
            Exec("delete from master_bank where name='T1 Bank'")
        End Try
    End Sub

    <Test>
    Public Sub LokasiSavesANewLocationOfTheBranch()
        Dim frm As FrmCompanyLokasi = OpenScreen(Of FrmCompanyLokasi)("lokasi")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxKode, "T1L")
            Typed(frm.TBoxNama, "T1 Gudang")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Gudang", Exec("select name from master_location where branch=@p0 and code='T1L'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_location where code='T1L'")
        End Try
    End Sub

    <Test>
    Public Sub BagianSavesANewSection()
        Dim frm As FrmCompanyBagian = OpenScreen(Of FrmCompanyBagian)("bagian")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxKode, "T1B")
            Typed(frm.TBoxNama, "T1 Bagian")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Bagian", Exec("select name from master_bagian where code='T1B'"))
        Finally
            frm.Close()
            Exec("delete from master_bagian where code='T1B'")
        End Try
    End Sub

    <Test>
    Public Sub JabatanSavesANewPosition()
        Dim frm As FrmCompanyJabatan = OpenScreen(Of FrmCompanyJabatan)("jabatan")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxKode, "T1J")
            Typed(frm.TBoxNama, "T1 Jabatan")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Jabatan", ExecIn(StrdbPersonalia, "select name from master_jabatan where code='T1J'"))
        Finally
            frm.Close()
            ExecIn(StrdbPersonalia, "delete from master_jabatan where code='T1J'")
        End Try
    End Sub

    <Test>
    Public Sub SekolahSavesASchoolAndAMajorOnItsTwoTabs()
        Dim frm As FrmSekolah = OpenScreen(Of FrmSekolah)("sekolah")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxKode, "T1S")
            Typed(frm.TBoxNama, "T1 Sekolah")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            frm.TabCtr.SelectedTab = frm.TabCtr.Tabs("1")
            frm.BtnUNew1.PerformClick()
            Typed(frm.TBoxKode1, "T1M")
            Typed(frm.TBoxNama1, "T1 Jurusan")
            texts = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Sekolah", ExecIn(StrdbPersonalia, "select name from master_sekolah where code='T1S'"))
            Assert.AreEqual("T1 Jurusan", ExecIn(StrdbPersonalia, "select name from master_jurusan where code='T1M'"))
        Finally
            frm.Close()
            ExecIn(StrdbPersonalia, "delete from master_sekolah where code='T1S'")
            ExecIn(StrdbPersonalia, "delete from master_jurusan where code='T1M'")
        End Try
    End Sub

    <Test>
    Public Sub SekolahSavesANewSchoolAfterAnEditedOne()
        Dim frm As FrmSekolah = OpenScreen(Of FrmSekolah)("sekolah")
        Try
            Assert.AreEqual("T1 Sekolah Satu|T1 Sekolah Dua", SavedAfterAnEditedOne(frm, frm.GrdSekolah, frm.BtnUNew, frm.TBoxKode, frm.TBoxNama, "T1S", "T1T", "T1 Sekolah", StrdbPersonalia, "master_sekolah"))
            frm.GrdSekolah.ActiveRow = Row(frm.GrdSekolah, 1, "T1T")
            frm.BtnUNew.PerformClick()
            Assert.AreEqual("", frm.TBoxKode.Text)
        Finally
            frm.Close()
            ExecIn(StrdbPersonalia, "delete from master_sekolah where code in ('T1S','T1T')")
        End Try
    End Sub
    <Test>
    Public Sub UserSavesANewUserWhoCanThenLogInAndDeletesHim()
        Dim frm As FrmUser = OpenScreen(Of FrmUser)("userid")
        Try
            frm.BtnUNew.PerformClick()
            frm.TBoxKode.Text = "t1user"
            frm.TBoxNama.Text = "T1 User"
            frm.CBoxBra.SelectedIndex = 1
            frm.CBoxGrp.SelectedIndex = 1
            frm.TBoxPass.Text = "t1pass"
            frm.TBoxCPass.Text = "t1pass"
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 User", Exec("select name from master_user where userid='t1user'"))
            Using con As New MySqlConnection("server=" & Strsvr & ";user id=t1user;pwd=t1pass;database=" & StrdbMain)
                con.Open()
            End Using
            frm.GrdUser.ActiveRow = frm.GrdUser.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "t1user")
            texts = ClickTool(frm, "delete")
            Assert.IsTrue(texts.Single.Contains("telah dihapus"), String.Join("|", texts))
            Assert.AreEqual(0L, Exec("select count(*) from master_user where userid='t1user'"))
            Assert.AreEqual(0L, Exec("select count(*) from mysql.user where user='t1user'"))
        Finally
            frm.Close()
            Exec("delete from master_user where userid='t1user'")
            Exec("DROP USER IF EXISTS 't1user'@'%'")
        End Try
    End Sub

    <Test>
    Public Sub UserGivesAUserANewPasswordThatHeThenLogsInWith()
        Exec("insert into master_user(userid,name,branch,`group`) values('t1user','T1 User',@p0,@p1)", strgbra, strgrp)
        Exec("CREATE USER 't1user'@'%' IDENTIFIED BY 't1pass'")
        Dim frm As FrmUser = OpenScreen(Of FrmUser)("userid")
        Try
            frm.GrdUser.ActiveRow = frm.GrdUser.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "t1user")
            frm.TBoxPass.Text = "t1new"
            frm.TBoxCPass.Text = "t1new"
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Using con As New MySqlConnection("server=" & Strsvr & ";user id=t1user;pwd=t1new")
                con.Open()
            End Using
        Finally
            frm.Close()
            Exec("delete from master_user where userid='t1user'")
            Exec("DROP USER IF EXISTS 't1user'@'%'")
        End Try
    End Sub

    <Test>
    Public Sub GroupSavesANewGroup()
        Dim frm As FrmGroup = OpenScreen(Of FrmGroup)("group")
        Try
            frm.BtnGNew.PerformClick()
            frm.TBoxGGroup.Text = "T1G"
            frm.TBoxGnm.Text = "T1 Group"
            frm.ChkBoxGAccess.Checked = True
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Group", Exec("select name from master_group where code='T1G' and FullAccess=1"))
        Finally
            frm.Close()
            Exec("delete from master_group where code='T1G'")
        End Try
    End Sub

    <Test>
    Public Sub CompanySavesANewCompany()
        Dim frm As FrmCompany = OpenScreen(Of FrmCompany)("perusahaanid")
        Try
            Typed(frm.TBoxkode, "T1C")
            Typed(frm.TBoxNama, "T1 Company")
            Typed(frm.TBoxKota, "Jakarta")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("Jakarta", Exec("select city from master_company where code='T1C' and name='T1 Company'"))
        Finally
            frm.Close()
            Exec("delete from master_company where code='T1C'")
        End Try
    End Sub

    <Test>
    Public Sub CabangSavesANewBranch()
        Dim frm As FrmCompanyCab = OpenScreen(Of FrmCompanyCab)("cabang")
        Try
            Typed(frm.TBoxkode, "T1K")
            Typed(frm.TBoxNama, "T1 Cabang")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("1", Exec("select jenis from master_branch where branch=@p0 and code='T1K' and name='T1 Cabang'", strgbra).ToString)
        Finally
            frm.Close()
            Exec("delete from master_branch where code='T1K'")
        End Try
    End Sub

    <Test>
    Public Sub RegionSavesARegionAndTheBranchesInIt()
        Dim frm As FrmCompanyRegion = OpenScreen(Of FrmCompanyRegion)("region")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxKode, "T1R")
            Typed(frm.TBoxNama, "T1 Region")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Region", Exec("select name from master_region where code='T1R'"))
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("1")
            frm.CboRegion.ActiveRow = frm.CboRegion.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T1R")
            Dim i As Integer = Enumerable.Range(0, frm.ChkLBoxBra.Items.Count).First(Function(n) Strings.Left(frm.ChkLBoxBra.Items(n).ToString, 20).Trim = strgbra)
            frm.ChkLBoxBra.SetItemChecked(i, True)
            texts = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual(strgbra, Exec("select kd_branch from master_region_detail where kd_region='T1R'"))
        Finally
            frm.Close()
            Exec("delete from master_region where code='T1R'")
            Exec("delete from master_region_detail where kd_region='T1R'")
        End Try
    End Sub
    Private Function Row(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal intcell As Integer, ByVal strtext As String) As Infragistics.Win.UltraWinGrid.UltraGridRow
        Return grid.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(intcell).Text = strtext)
    End Function

    <Test>
    Public Sub SupplierSavesANewSupplierUnderTheNextRunningNumber()
        Dim frm As FrmSupplier = OpenScreen(Of FrmSupplier)("nsupplier")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxNama, "T1 Supplier")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Dim strcode As String = Exec("select code from master_supplier where branch=@p0 and name='T1 Supplier'", strgbra)
            Assert.AreEqual(Exec("select lpad(`no`,5,'0') from master_run_no where branch=@p0 and formcode='SUP'", strgbra), strcode)
        Finally
            frm.Close()
            Exec("delete from master_supplier where name='T1 Supplier'")
        End Try
    End Sub

    <Test>
    Public Sub SupplierWithAnInvoiceIsNotDeleted()
        Exec("insert into master_supplier(branch,code,name) values(@p0,'T1SU','T1 Supplier')", strgbra)
        Exec("insert into trhinvfa(branch,trno,trdate,type_sales,cd_sales) values(@p0,-91,curdate(),'2','T1SU')", strgbra)
        Dim frm As FrmSupplier = OpenScreen(Of FrmSupplier)("nsupplier")
        Try
            frm.GrdSup.ActiveRow = Row(frm.GrdSup, 1, "T1SU")
            Dim texts As List(Of String) = ClickTool(frm, "delete")
            Assert.IsEmpty(texts)
            Assert.AreEqual(1L, Exec("select count(*) from master_supplier where code='T1SU'"))
            StringAssert.Contains("tidak bisa dihapus", frm.ErrProv.GetError(frm.TBoxKode))
        Finally
            frm.Close()
            Exec("delete from master_supplier where code='T1SU'")
            Exec("delete from trhinvfa where trno=-91")
        End Try
    End Sub

    <Test>
    Public Sub SupplierWithoutACategorySavedAfterOneWithACategoryKeepsNone()
        MainWindow()
        Exec("insert into master_supplier(branch,code,name,category) values(@p0,'T1SA','T1 Supplier A',3),(@p0,'T1SB','T1 Supplier B',0)", strgbra)
        Dim frm As FrmSupplier = OpenScreen(Of FrmSupplier)("nsupplier")
        Try
            frm.GrdSup.ActiveRow = Row(frm.GrdSup, 1, "T1SA")
            frm.GrdSup.ActiveRow = Row(frm.GrdSup, 1, "T1SB")
            Typed(frm.TBoxNama, "T1 Supplier B Baru")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            Assert.AreEqual(0, Exec("select category from master_supplier where branch=@p0 and code='T1SB'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_supplier where code in ('T1SA','T1SB')")
        End Try
    End Sub

    <Test>
    Public Sub PelangganSavesANewCustomerWithItsSalesAreaAndCategory()
        MainWindow()
        Exec("insert into master_sales(branch,code,name) values(@p0,'T1SL','T1 Sales')", strgbra)
        Exec("insert into master_wilayah(branch,code,name) values(@p0,'T1WL','T1 Wilayah')", strgbra)
        Dim frm As FrmCus = OpenScreen(Of FrmCus)("npelanggan")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxNama, "T1 Pelanggan")
            frm.CBoxSales.SelectedIndex = frm.CBoxSales.FindString("T1SL")
            frm.CBoxKat.SelectedIndex = frm.CBoxKat.FindString("Pelanggan")
            frm.CBoxWil.SelectedIndex = frm.CBoxWil.FindString("T1WL")
            frm.DtSev.Rows.Add(1, "RSc", "T1-0811", "T1-0812", 1, 0)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1SL|3|T1WL", Exec("select concat(sales,'|',category,'|',wilayah) from master_customer where branch=@p0 and name='T1 Pelanggan'", strgbra))
            ' Its service number row (type RSc is stored as 2) is kept under the new code.
            Assert.AreEqual("2|T1-0811|T1-0812", Exec("select concat(b.jenis,'|',b.msisdn1,'|',b.msisdn2) from master_customer a join master_customer_sev b on b.branch=a.branch and b.cd_cust=a.code where a.branch=@p0 and a.name='T1 Pelanggan'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_customer_sev where msisdn1='T1-0811'")
            Exec("delete from master_customer where name='T1 Pelanggan'")
            Exec("delete from master_sales where code='T1SL'")
            Exec("delete from master_wilayah where code='T1WL'")
        End Try
    End Sub

    <Test>
    Public Sub PelangganSavesACustomerOnAPricePlanWhoseNameHasAnApostrophe()
        MainWindow()
        Exec("insert into master_sales(branch,code,name) values(@p0,'T1SL','T1 Sales')", strgbra)
        Exec("insert into master_wilayah(branch,code,name) values(@p0,'T1WL','T1 Wilayah')", strgbra)
        Exec("insert into master_product_price_plan(branch,code,name) values(@p0,96,'T1 O''Brien Plan')", strgbra)
        Dim frm As FrmCus = OpenScreen(Of FrmCus)("npelanggan")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxNama, "T1 Pelanggan")
            frm.CBoxSales.SelectedIndex = frm.CBoxSales.FindString("T1SL")
            frm.CBoxKat.SelectedIndex = frm.CBoxKat.FindString("Pelanggan")
            frm.CBoxWil.SelectedIndex = frm.CBoxWil.FindString("T1WL")
            frm.CboHarga.Text = "T1 O'Brien Plan"
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("96", Exec("select price_plan from master_customer where branch=@p0 and name='T1 Pelanggan'", strgbra).ToString)
        Finally
            frm.Close()
            Exec("delete from master_customer where name='T1 Pelanggan'")
            Exec("delete from master_product_price_plan where code=96 and name='T1 O''Brien Plan'")
            Exec("delete from master_sales where code='T1SL'")
            Exec("delete from master_wilayah where code='T1WL'")
        End Try
    End Sub

    <Test>
    Public Sub PelangganMakesTwoNewCustomersOneAfterTheOtherThenEditsOneAndDeletesOne()
        MainWindow()
        Exec("insert into master_sales(branch,code,name) values(@p0,'T1SL','T1 Sales')", strgbra)
        Exec("insert into master_wilayah(branch,code,name) values(@p0,'T1WL','T1 Wilayah')", strgbra)
        Dim frm As FrmCus = OpenScreen(Of FrmCus)("npelanggan")
        Try
            For Each strname As String In {"T1 Toko Maju", "T1 Kios Sejahtera"}
                Assert.IsEmpty(ClickTool(frm, "new"))
                Typed(frm.TBoxNama, strname)
                frm.CBoxSales.SelectedIndex = frm.CBoxSales.FindString("T1SL")
                frm.CBoxKat.SelectedIndex = frm.CBoxKat.FindString("Pelanggan")
                frm.CBoxWil.SelectedIndex = frm.CBoxWil.FindString("T1WL")
                Dim texts As List(Of String) = ClickTool(frm, "save")
                Assert.IsTrue(Saved(texts), strname & ": " & String.Join("|", texts))
            Next
            Dim strcode As String = Exec("select code from master_customer where branch=@p0 and name='T1 Toko Maju'", strgbra).ToString
            Assert.AreEqual(1L, Exec("select count(*) from master_customer where branch=@p0 and name='T1 Kios Sejahtera'", strgbra))
            frm.GrdCus.ActiveRow = frm.GrdCus.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = strcode)
            Typed(frm.TBoxNama, "T1 Toko Maju Jaya")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            Assert.AreEqual("T1 Toko Maju Jaya", Exec("select name from master_customer where branch=@p0 and code=@p1", strgbra, strcode))
            frm.GrdCus.ActiveRow = frm.GrdCus.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = strcode)
            ClickTool(frm, "delete")
            Assert.AreEqual(0L, Exec("select count(*) from master_customer where branch=@p0 and code=@p1", strgbra, strcode))
        Finally
            frm.Close()
            Exec("delete from master_customer where name like 'T1 %'")
            Exec("delete from master_sales where code='T1SL'")
            Exec("delete from master_wilayah where code='T1WL'")
        End Try
    End Sub

    <Test>
    Public Sub PelangganHistoryListsEachChangeOfTheSalesman()
        MainWindow()
        Exec("insert into master_sales(branch,code,name) values(@p0,'T1SA','T1 Sales A'),(@p0,'T1SB','T1 Sales B'),(@p0,'T1SC','T1 Sales C')", strgbra)
        Exec("insert into master_wilayah(branch,code,name) values(@p0,'T1WL','T1 Wilayah')", strgbra)
        Exec("insert into master_customer(branch,code,name,sales,wilayah,category) values(@p0,'T1C','T1 Pelanggan','T1SA','T1WL',3)", strgbra)
        Dim frm As FrmCus = OpenScreen(Of FrmCus)("npelanggan")
        Try
            frm.RbtnT1.Checked = True
            frm.BtnRefresh.PerformClick()
            For Each strsales As String In {"T1SB", "T1SC"}
                frm.GrdCus.ActiveRow = Nothing
                frm.GrdCus.ActiveRow = Row(frm.GrdCus, 1, "T1C")
                frm.CBoxSales.SelectedIndex = frm.CBoxSales.FindString(strsales)
                Dim texts As List(Of String) = ClickTool(frm, "save")
                Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Next
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("4")
            frm.GrdCus.ActiveRow = Nothing
            Assert.IsEmpty(Messages(Sub() frm.GrdCus.ActiveRow = Row(frm.GrdCus, 1, "T1C")))
            Assert.AreEqual({"T1SB", "T1SC"}, frm.DtHistori.Rows.Cast(Of DataRow).Select(Function(r) r(2)).ToArray)
        Finally
            frm.Close()
            Exec("delete from master_customer_history where cust='T1C'")
            Exec("delete from master_customer where code='T1C'")
            Exec("delete from master_sales where code in ('T1SA','T1SB','T1SC')")
            Exec("delete from master_wilayah where code='T1WL'")
        End Try
    End Sub

    <Test>
    Public Sub PelangganChangesAStoredServiceNumber()
        MainWindow()
        Exec("insert into master_sales(branch,code,name) values(@p0,'T1SL','T1 Sales')", strgbra)
        Exec("insert into master_wilayah(branch,code,name) values(@p0,'T1WL','T1 Wilayah')", strgbra)
        Exec("insert into master_customer(branch,code,name,sales,wilayah,category) values(@p0,'T1C','T1 Pelanggan','T1SL','T1WL',3)", strgbra)
        Exec("insert into master_customer_sev(branch,cd_cust,jenis,msisdn1,msisdn2) values(@p0,'T1C','2','0812001','0813001')", strgbra)
        Dim frm As FrmCus = OpenScreen(Of FrmCus)("npelanggan")
        Try
            frm.RbtnT1.Checked = True
            frm.BtnRefresh.PerformClick()
            frm.GrdCus.ActiveRow = Row(frm.GrdCus, 1, "T1C")
            TypeIn(frm.GrdCusS, 0, 3, "0813009")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("2|0812001|0813009", Exec("select group_concat(concat(jenis,'|',msisdn1,'|',msisdn2)) from master_customer_sev where branch=@p0 and cd_cust='T1C'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_customer_sev where cd_cust='T1C'")
            Exec("delete from master_customer_history where cust='T1C'")
            Exec("delete from master_customer where code='T1C'")
            Exec("delete from master_sales where code='T1SL'")
            Exec("delete from master_wilayah where code='T1WL'")
        End Try
    End Sub

    ''' <summary>A renamed customer saved with a service number row it already has: the save fails,
    ''' the stored name stays, and the form keeps the new one for the user to correct.</summary>
    <Test>
    Public Sub PelangganSaveThatFailsKeepsTheStoredCustomerAndTheTypedForm()
        MainWindow()
        Exec("insert into master_sales(branch,code,name) values(@p0,'T1SL','T1 Sales')", strgbra)
        Exec("insert into master_wilayah(branch,code,name) values(@p0,'T1WL','T1 Wilayah')", strgbra)
        Exec("insert into master_customer(branch,code,name,sales,wilayah,category) values(@p0,'T1C','T1 Pelanggan','T1SL','T1WL',3)", strgbra)
        Exec("insert into master_customer_sev(branch,cd_cust,jenis,msisdn1,msisdn2) values(@p0,'T1C','2','0812001','0813001')", strgbra)
        Dim frm As FrmCus = OpenScreen(Of FrmCus)("npelanggan")
        Try
            frm.RbtnT1.Checked = True
            frm.BtnRefresh.PerformClick()
            frm.GrdCus.ActiveRow = Row(frm.GrdCus, 1, "T1C")
            Typed(frm.TBoxNama, "T1 Pelanggan Baru")
            frm.DtSev.Rows.Add(2, "RSc", "0812001", "0813001", 1, 0)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsFalse(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Pelanggan", Exec("select name from master_customer where branch=@p0 and code='T1C'", strgbra))
            Assert.AreEqual("T1 Pelanggan Baru", frm.TBoxNama.Text)
        Finally
            frm.Close()
            Exec("delete from master_customer_sev where cd_cust='T1C'")
            Exec("delete from master_customer_history where cust='T1C'")
            Exec("delete from master_customer where code='T1C'")
            Exec("delete from master_sales where code='T1SL'")
            Exec("delete from master_wilayah where code='T1WL'")
        End Try
    End Sub

    <Test>
    Public Sub ProdukSavesANewProduct()
        Dim frm As FrmProduk = OpenScreen(Of FrmProduk)("nproduk")
        Try
            Typed(frm.TBoxkode, "T1P")
            Typed(frm.TBoxNama, "T1 Produk")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Produk", Exec("select `desc` from master_product where product='T1P'"))
        Finally
            frm.Close()
            Exec("delete from master_product where product='T1P'")
        End Try
    End Sub
    <Test>
    Public Sub SalesSavesALevelAndASalesmanOfThatLevel()
        Dim frm As FrmSales = OpenScreen(Of FrmSales)("nsales")
        Try
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("1")
            frm.BtnLNew.PerformClick()
            frm.TBoxLNama.Text = "T1 Level"
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Dim strlevel As String = Exec("select code from master_sales_level where branch=@p0 and name='T1 Level'", strgbra).ToString
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("0")
            frm.BtnSNew.PerformClick()
            frm.TBoxkode.Text = "T1SL"
            frm.TBoxNama.Text = "T1 Sales"
            frm.CBoxLevel.SelectedIndex = frm.CBoxLevel.FindString("T1 Level")
            texts = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual(strlevel, Exec("select level from master_sales where branch=@p0 and code='T1SL' and name='T1 Sales'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_sales where code='T1SL'")
            Exec("delete from master_sales_level where name='T1 Level'")
        End Try
    End Sub
    <Test>
    Public Sub SalesHistoryListsEachChangeOfThePhone()
        MainWindow()
        Exec("insert into master_sales_level(branch,name) values(@p0,'T1 Level')", strgbra)
        Exec("insert into master_sales(branch,code,name,level,hp) select branch,'T1SH','T1 Sales',code,'0811' from master_sales_level where name='T1 Level'")
        Dim frm As FrmSales = OpenScreen(Of FrmSales)("nsales")
        Try
            For Each strhp As String In {"0812", "0813"}
                frm.GrdSales.ActiveRow = Nothing
                frm.GrdSales.ActiveRow = Row(frm.GrdSales, 1, "T1SH")
                Typed(frm.TBoxHP, strhp)
                Dim texts As List(Of String) = ClickTool(frm, "save")
                Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Next
            frm.GrdSales.ActiveRow = Row(frm.GrdSales, 1, "T1SH")
            Assert.IsEmpty(Messages(Sub() frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("3")))
            Assert.AreEqual({"0812", "0813"}, frm.DtHP.Rows.Cast(Of DataRow).Select(Function(r) r(2)).ToArray)
        Finally
            frm.Close()
            Exec("delete from master_sales_history where sales='T1SH'")
            Exec("delete from master_sales where code='T1SH'")
            Exec("delete from master_sales_level where name='T1 Level'")
        End Try
    End Sub
    <Test>
    Public Sub SalesHistoryNamesTheTeamOnEachRow()
        MainWindow()
        Exec("insert into master_sales_level(branch,name) values(@p0,'T1 Level'),(@p0,'T1 Level2')", strgbra)
        Exec("insert into master_sales_team(branch,name) values(@p0,'T1 Tim')", strgbra)
        Exec("insert into master_sales(branch,code,name,level) select branch,'T1ST','T1 Sales',code from master_sales_level where name='T1 Level'")
        Exec("update master_sales set team=(select code from master_sales_team where name='T1 Tim') where code='T1ST'")
        Exec("update master_sales set level=(select code from master_sales_level where name='T1 Level2') where code='T1ST'")
        Dim frm As FrmSales = OpenScreen(Of FrmSales)("nsales")
        Try
            frm.GrdSales.ActiveRow = Row(frm.GrdSales, 1, "T1ST")
            Assert.IsEmpty(Messages(Sub() frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("2")))
            Assert.AreEqual({"T1 Tim", "T1 Tim"}, frm.DTHistory.Rows.Cast(Of DataRow).Select(Function(r) r(5)).ToArray)
        Finally
            frm.Close()
            Exec("delete from master_sales_log where sales='T1ST'")
            Exec("delete from master_sales where code='T1ST'")
            Exec("delete from master_sales_team where name='T1 Tim'")
            Exec("delete from master_sales_level where name like 'T1 Level%'")
        End Try
    End Sub
    <Test>
    Public Sub WilayahSavesANewArea()
        Dim frm As FrmWilayah = OpenScreen(Of FrmWilayah)("wilayah")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxKode, "T1W")
            Typed(frm.TBoxNama, "T1 Wilayah")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Wilayah", Exec("select name from master_wilayah where branch=@p0 and code='T1W'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_wilayah where code='T1W'")
        End Try
    End Sub

    <Test>
    Public Sub WilayahSavesANewAreaAfterAnEditedOne()
        Dim frm As FrmWilayah = OpenScreen(Of FrmWilayah)("wilayah")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxKode, "T1W")
            Typed(frm.TBoxNama, "T1 Wilayah")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            frm.GrdWilayah.ActiveRow = Row(frm.GrdWilayah, 1, "T1W")
            Typed(frm.TBoxNama, "T1 Wilayah Satu")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            ClickTool(frm, "new")
            Typed(frm.TBoxKode, "T1X")
            Typed(frm.TBoxNama, "T1 Wilayah Dua")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            Assert.AreEqual("T1 Wilayah Satu|T1 Wilayah Dua", Exec("select group_concat(name order by code separator '|') from master_wilayah where branch=@p0 and code in ('T1W','T1X')", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_wilayah where code in ('T1W','T1X')")
        End Try
    End Sub

    <Test>
    Public Sub WilayahSavesAnEditedAreaAfterACluster()
        Dim frm As FrmWilayah = OpenScreen(Of FrmWilayah)("wilayah")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxKode, "T1W")
            Typed(frm.TBoxNama, "T1 Wilayah")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            frm.GrdWilayah.ActiveRow = Row(frm.GrdWilayah, 1, "T1W")
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("1")
            Typed(frm.TBoxArea, "T1A")
            Typed(frm.TBoxSArea, "T1 Sales Area")
            Typed(frm.TBoxCluster, "T1 Cluster")
            ' Saved with the sub-cluster empty, the cluster keeps what was typed.
            Assert.IsEmpty(Messages(Sub() frm.BtnCSave.PerformClick()))
            Assert.AreEqual("T1 Cluster", frm.TBoxCluster.Text)
            Typed(frm.TBoxSCluster, "T1 Sub")
            Assert.IsTrue(Saved(Messages(Sub() frm.BtnCSave.PerformClick())))
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("0")
            Typed(frm.TBoxNama, "T1 Wilayah Satu")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Wilayah Satu", Exec("select name from master_wilayah where branch=@p0 and code='T1W'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_wilayah where code='T1W'")
            Exec("delete from master_wilayah_cluster where area='T1A'")
        End Try
    End Sub

    <Test>
    Public Sub TkodeSetsAndClearsTheConstantOfATransaction()
        Exec("insert into master_transaction(code,name) values('T1X','T1 Transaksi')")
        Dim frm As FrmTransaksi = OpenScreen(Of FrmTransaksi)("tkode")
        Try
            frm.GrdTransaksi.ActiveRow = Row(frm.GrdTransaksi, 1, "T1X")
            Typed(frm.TBoxKode, "TQ1")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("TQ1", Exec("select constanta from master_transaction where code='T1X'"))
            frm.GrdTransaksi.ActiveRow = Row(frm.GrdTransaksi, 1, "T1X")
            texts = ClickTool(frm, "delete")
            Assert.IsTrue(texts.Single.Contains("telah dihapus"), String.Join("|", texts))
            Assert.AreEqual("", Exec("select constanta from master_transaction where code='T1X'"))
        Finally
            frm.Close()
            Exec("delete from master_transaction where code='T1X'")
        End Try
    End Sub
    <Test>
    Public Sub TeamSavesANewTeamWithItsLeader()
        Exec("insert into master_sales_level(branch,name) values(@p0,'T1 Level')", strgbra)
        Exec("insert into master_sales(branch,code,name,level) select branch,'T1LD','T1 Leader',code from master_sales_level where name='T1 Level'")
        Dim frm As FrmSalesTeam = OpenScreen(Of FrmSalesTeam)("team")
        Try
            frm.BtnTNew.PerformClick()
            Typed(frm.TBoxNama, "T1 Team")
            frm.CBoxSales.SelectedIndex = frm.CBoxSales.FindString("T1LD")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1LD", Exec("select leader from master_sales_team where branch=@p0 and name='T1 Team'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_sales_team where name='T1 Team'")
            Exec("delete from master_sales where code='T1LD'")
            Exec("delete from master_sales_level where name='T1 Level'")
        End Try
    End Sub
    <Test>
    Public Sub SevSavesANewDealer()
        Dim frm As FrmSEV = OpenScreen(Of FrmSEV)("msev")
        Try
            frm.BtnTNew.PerformClick()
            Typed(frm.TBoxTKode, "0819100001")
            Typed(frm.TBoxTNama, "T1 Dealer")
            Typed(frm.TBoxTKota, "Bogor")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("Bogor", Exec("select city from master_sev_tld where branch=@p0 and msisdn='0819100001' and name='T1 Dealer'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_sev_tld where msisdn='0819100001'")
        End Try
    End Sub
    <Test>
    Public Sub SevLoadsAStoredRsPriceLineByItsDenomination()
        Dim frm As FrmSEV = OpenScreen(Of FrmSEV)("msev")
        Try
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("3")
            frm.BtnAddHarga.PerformClick()
            frm.CEdtRSDenom.Value = 91000D
            frm.CEdtRSTopUp.Value = 90000D
            frm.CEdtRSHarga.Value = 92500D
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            frm.BtnAddHarga.PerformClick()
            frm.CEdtRSDenom.Value = 91000D
            Assert.IsEmpty(Messages(Sub() PressKey(frm.CEdtRSDenom, Keys.Enter)))
            Assert.AreEqual({90000D, 92500D}, {frm.CEdtRSTopUp.Value, frm.CEdtRSHarga.Value})
        Finally
            frm.Close()
            Exec("delete from master_sev_rs_price where branch=@p0 and denom=91000", strgbra)
        End Try
    End Sub
    <Test>
    Public Sub PriceplanSavesANewPlanWithItsProductPrices()
        Dim frm As FrmProductPricePlan = OpenScreen(Of FrmProductPricePlan)("npelangganprice")
        Try
            frm.BtnUNew.PerformClick()
            frm.TBoxNama.Text = "T1 Plan"
            frm.DtPHarga.Rows.Add(1, "T1P", 5000D, 1, 1, 0)
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Dim intplan As Integer = Exec("select code from master_product_price_plan where branch=@p0 and name='T1 Plan' and status=1", strgbra)
            Assert.AreEqual(5000D, Exec("select hrg_jual from master_product_price_plan_detail where branch=@p0 and cd_plan=@p1 and product='T1P'", strgbra, intplan))
            ' Save pressed again with no plan picked saves no second plan or line.
            Messages(Sub() ToolItem(frm, "save").PerformClick())
            Assert.AreEqual(1L, Exec("select count(*) from master_product_price_plan_detail where branch=@p0 and product='T1P'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_product_price_plan_detail where cd_plan in (select code from master_product_price_plan where name='T1 Plan')")
            Exec("delete from master_product_price_plan where name='T1 Plan'")
        End Try
    End Sub
    <Test>
    Public Sub KalenderSavesAHoliday()
        Dim frm As FrmPersonaliaHari = OpenScreen(Of FrmPersonaliaHari)("kalender")
        Try
            frm.TabCtr.SelectedTab = frm.TabCtr.Tabs("2")
            frm.BtnUNew2.PerformClick()
            frm.DTPLibur.Value = New Date(2031, 12, 25)
            frm.TBoxKetLibur.Text = "T1 Libur"
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Libur", ExecIn(StrdbPersonalia, "select keterangan from master_hari_libur where branch=@p0 and date='2031-12-25'", strgbra))
        Finally
            frm.Close()
            ExecIn(StrdbPersonalia, "delete from master_hari_libur where keterangan='T1 Libur'")
        End Try
    End Sub
    <Test>
    Public Sub GroupRightsSavedOnTheSecondTabAreTheRightsTheScreensGet()
        MainWindow()
        Exec("insert into master_group(code,name) values('T1G','T1 Group')")
        Dim frm As FrmGroup = OpenScreen(Of FrmGroup)("group")
        Dim intfull As Short = intfullaccess
        Try
            frm.GrdGroup.ActiveRow = Row(frm.GrdGroup, 1, "T1G")
            frm.TabSCtl.SelectedTab = frm.TabSCtl.Tabs("2")
            frm.TreeHGroup.ActiveNode = frm.TreeHGroup.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).Single(Function(n) n.Key = Exec("select code from master_module where screen_key='bank'"))
            frm.ChkBoxCreate.Checked = True
            frm.ChkBoxPrint.Checked = True
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            intfullaccess = 0
            Call New NorneMexUser().F_frmrights("T1G", "bank")
            Assert.AreEqual({1, 0, 0, 1, 0}, {intCreate, intEdit, intDelete, intPrint, intPreview})
            Call New NorneMexUser().F_frmrights("T1G", "nproduk")
            Assert.AreEqual({0, 0, 0, 0, 0}, {intCreate, intEdit, intDelete, intPrint, intPreview})
        Finally
            intfullaccess = intfull
            frm.Close()
            Exec("delete from master_group_access where `group`='T1G'")
            Exec("delete from master_group where code='T1G'")
        End Try
    End Sub

    <Test>
    Public Sub ProdukSavesAPriceTierACostAndAnOpeningStock()
        MainWindow()
        Exec("insert into master_product(product,`desc`) values('T1P','T1 Produk')")
        Exec("insert into master_stock_detail(branch,location,product,colli) values(@p0,'T1L','T1P','T1C')", strgbra)
        Dim frm As FrmProduk = OpenScreen(Of FrmProduk)("nproduk")
        Try
            Dim texts As List(Of String) = Messages(Sub() frm.GrdProduk.ActiveRow = Row(frm.GrdProduk, 1, "T1P"))
            Assert.IsEmpty(texts)
            ' The cost on the product's tab.
            frm.TBoxModal.Value = 1234D
            texts = Messages(Sub() frm.BtnPSimpan.PerformClick())
            StringAssert.EndsWith("Harga Modal Telah di ganti", texts.Single)
            Assert.AreEqual(1234D, Exec("select hrg_modal from master_product_modal where branch=@p0 and product='T1P'", strgbra))
            ' A price for 1 to 10 pieces on the selling-price tab.
            texts = Messages(Sub()
                                 frm.GrdProduk.ActiveRow = Row(frm.GrdProduk, 1, "T1P")
                                 frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("6")
                             End Sub)
            Assert.IsEmpty(texts)
            TypeIn(frm.GridHJual, 0, 1, "1")
            TypeIn(frm.GridHJual, 0, 2, "10")
            TypeIn(frm.GridHJual, 0, 3, "5000")
            texts = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("1|10|5000.00", Exec("select concat(jumlah1,'|',jumlah2,'|',hrg_jual) from master_product_price where branch=@p0 and product='T1P'", strgbra))
            ' The opening stock of its location and colli.
            Assert.IsEmpty(Messages(Sub() frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("8")))
            Dim introw As Integer = Row(frm.GrdSa, 1, "T1P").Index
            TypeIn(frm.GrdSa, introw, 5, "7")
            TypeIn(frm.GrdSa, introw, 6, "70000")
            texts = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("7.00|70000.00", Exec("select concat(bbq,'|',bbq_rp) from master_stock_detail where branch=@p0 and product='T1P'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_product where product='T1P'")
            Exec("delete from master_product_modal where product='T1P'")
            Exec("delete from master_product_price where product='T1P'")
            Exec("delete from master_stock_detail where product='T1P'")
        End Try
    End Sub
    <Test>
    Public Sub ProdukCostHistoryListsEachChangeOfTheCost()
        MainWindow()
        Exec("insert into master_product(product,`desc`) values('T1H','T1 Produk')")
        Dim frm As FrmProduk = OpenScreen(Of FrmProduk)("nproduk")
        Try
            Assert.IsEmpty(Messages(Sub()
                                        frm.GrdProduk.ActiveRow = Row(frm.GrdProduk, 1, "T1H")
                                        frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("5")
                                    End Sub))
            ' A click on the empty cost grid starts today's cost, saved, then changed and saved.
            GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.GrdHarga, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            For Each strcost As String In {"1500", "1600"}
                TypeIn(frm.GrdHarga, 0, 2, strcost)
                Dim texts As List(Of String) = ClickTool(frm, "save")
                Assert.IsTrue(Saved(texts), String.Join("|", texts))
                frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("0")
                frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("5")
            Next
            Assert.AreEqual(1600D, Exec("select hrg_modal from master_product_modal_detail where branch=@p0 and product='T1H'", strgbra))
            Assert.IsEmpty(Messages(Sub() frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("9")))
            Assert.AreEqual({1500D, "C", 1600D, "U"}, frm.DtHistHargaMod.Rows.Cast(Of DataRow).SelectMany(Function(r) {r(5), r(6)}).ToArray)
        Finally
            frm.Close()
            Exec("delete from master_product_modal_detail where product='T1H'")
            Exec("delete from backup_master_product_modal_detail where product='T1H'")
            Exec("delete from master_product where product='T1H'")
        End Try
    End Sub
    <Test>
    Public Sub GroupBranchesAreSavedOnlyWithADefaultBranch()
        MainWindow()
        Exec("insert into master_group(code,name) values('T1G','T1 Group')")
        Dim frm As FrmGroup = OpenScreen(Of FrmGroup)("group")
        Try
            frm.GrdGroup.ActiveRow = Row(frm.GrdGroup, 1, "T1G")
            frm.TabSCtl.SelectedTab = frm.TabSCtl.Tabs("3")
            Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode = frm.TreeCGroup.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).Single(Function(n) n.Key = strgbra)
            node.CheckedState = CheckState.Checked
            frm.TreeCGroup.ActiveNode = node
            Dim texts As List(Of String) = ClickTool(frm, "save")
            StringAssert.Contains("Cabang Default Belum dipilih", texts.Single)
            Assert.AreEqual(0L, Exec("select count(*) from master_group_branch where `group`='T1G'"))
            frm.ChkBoxCDefault.Checked = True
            texts = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual(1, Exec("select `default` from master_group_branch where `group`='T1G' and branch=@p0", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_group_branch where `group`='T1G'")
            Exec("delete from master_group where code='T1G'")
        End Try
    End Sub
    <Test>
    Public Sub GroupUserTickedAndUntickedAgainIsNotSavedIntoTheGroup()
        MainWindow()
        Exec("insert into master_group(code,name) values('T1G','T1 Group')")
        Dim strgroup As String = Exec("select `group` from master_user where userid=@p0", TestUser)
        Dim frm As FrmGroup = OpenScreen(Of FrmGroup)("group")
        Try
            frm.GrdGroup.ActiveRow = Row(frm.GrdGroup, 1, "T1G")
            frm.TabSCtl.SelectedTab = frm.TabSCtl.Tabs("4")
            ' The user nodes hang under company, branch and department.
            Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode = frm.TreePGroup.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).SelectMany(Function(c) c.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode)).SelectMany(Function(b) b.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode)).SelectMany(Function(d) d.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode)).Single(Function(n) n.Key = TestUser)
            node.CheckedState = CheckState.Checked
            node.CheckedState = CheckState.Unchecked
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual(strgroup, Exec("select `group` from master_user where userid=@p0", TestUser))
        Finally
            frm.Close()
            Exec("update master_user set `group`=@p1 where userid=@p0", TestUser, strgroup)
            Exec("delete from master_group where code='T1G'")
        End Try
    End Sub
    <Test>
    Public Sub SalesSavesTheDepositUnitsOfASalesman()
        MainWindow()
        Exec("insert into master_sales(branch,code,name) values(@p0,'T1SU','T1 Unit')", strgbra)
        Exec("insert into master_product(product,`desc`,category) values('T1U','T1 Voucher','3')")
        Dim shtspecial As Short = intspecial
        intspecial = 1
        Dim frm As FrmSales = OpenScreen(Of FrmSales)("nsales")
        Try
            frm.GrdSales.ActiveRow = frm.GrdSales.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T1SU")
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("5")
            Dim introw As Integer = frm.GrdUnit.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T1U").Index
            TypeIn(frm.GrdUnit, introw, 2, "7")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual(7D, Exec("select qty from api_sales_saldo_unit where branch=@p0 and code='T1SU' and product='T1U'", strgbra))
        Finally
            frm.Close()
            intspecial = shtspecial
            Exec("delete from api_sales_saldo_unit where code='T1SU'")
            Exec("delete from master_product where product='T1U'")
            Exec("delete from master_sales where code='T1SU'")
        End Try
    End Sub
    <Test>
    Public Sub PelangganSavesTheMaxUnitsOfACustomer()
        MainWindow()
        Exec("insert into master_customer(branch,code,name) values(@p0,'T1C','T1 Pelanggan')", strgbra)
        Exec("insert into master_product(product,`desc`,category) values('T1U','T1 Voucher','3')")
        Dim shtspecial As Short = intspecial
        intspecial = 1
        Dim frm As FrmCus = OpenScreen(Of FrmCus)("npelanggan")
        Try
            frm.RbtnT1.Checked = True
            frm.BtnRefresh.PerformClick()
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("6")
            frm.GrdCus.ActiveRow = frm.GrdCus.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T1C")
            Dim introw As Integer = frm.GrdUnit.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T1U").Index
            TypeIn(frm.GrdUnit, introw, 2, "9")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual(9D, Exec("select qty from master_customer_max_unit where branch=@p0 and cd_cust='T1C' and product='T1U'", strgbra))
        Finally
            frm.Close()
            intspecial = shtspecial
            Exec("delete from master_customer_max_unit where cd_cust='T1C'")
            Exec("delete from master_product where product='T1U'")
            Exec("delete from master_customer where code='T1C'")
        End Try
    End Sub

    <Test>
    Public Sub PelangganNewOnTheHistoryTabAndSaveOnTheUnitTabWithNoCustomerListed()
        MainWindow()
        Dim frm As FrmCus = OpenScreen(Of FrmCus)("npelanggan")
        Try
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("4")
            Assert.IsEmpty(ClickTool(frm, "new"))
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("0")
            frm.BtnUNew.PerformClick()
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("6")
            Assert.IsEmpty(ClickTool(frm, "save"))
        Finally
            frm.Close()
        End Try
    End Sub

    <Test>
    Public Sub PelangganEditStampsItsUserAndGroupAndSavesAServiceNumberTypedBack()
        MainWindow()
        Exec("insert into master_sales(branch,code,name) values(@p0,'T1SL','T1 Sales')", strgbra)
        Exec("insert into master_wilayah(branch,code,name) values(@p0,'T1WL','T1 Wilayah')", strgbra)
        Exec("insert into master_customer(branch,code,name,sales,wilayah,category) values(@p0,'T1C','T1 Pelanggan','T1SL','T1WL',3)", strgbra)
        Exec("insert into master_customer_sev(branch,cd_cust,jenis,msisdn1,msisdn2) values(@p0,'T1C','2','0812001','0813001')", strgbra)
        Dim frm As FrmCus = OpenScreen(Of FrmCus)("npelanggan")
        Try
            frm.RbtnT1.Checked = True
            frm.BtnRefresh.PerformClick()
            frm.GrdCus.ActiveRow = Row(frm.GrdCus, 1, "T1C")
            Typed(frm.TBoxNama, "T1 Pelanggan Baru")
            TypeIn(frm.GrdCusS, 0, 3, "0813009")
            TypeIn(frm.GrdCusS, 0, 3, "0813001")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1 Pelanggan Baru|" & TestUser & "|" & strgrp, Exec("select concat(name,'|',user_update,'|',grpu) from master_customer where branch=@p0 and code='T1C'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_customer_sev where cd_cust='T1C'")
            Exec("delete from master_customer_history where cust='T1C'")
            Exec("delete from master_customer where code='T1C'")
            Exec("delete from master_sales where code='T1SL'")
            Exec("delete from master_wilayah where code='T1WL'")
        End Try
    End Sub

    <Test>
    Public Sub PelangganImportedMaxUnitsThatFailToSaveLeaveTheStoredOnes()
        MainWindow()
        Exec("insert into master_customer(branch,code,name) values(@p0,'T1C','T1 Pelanggan')", strgbra)
        Exec("insert into master_customer_max_unit(branch,cd_cust,product,qty) values(@p0,'T1C','5',3)", strgbra)
        Dim frm As FrmCus = OpenScreen(Of FrmCus)("npelanggan")
        Try
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("6")
            ' The sheet lists the same outlet twice, as its import reads it.
            frm.DtUnitI.Rows.Add(1, "T1C", "0811001", "5", 4D)
            frm.DtUnitI.Rows.Add(2, "T1C", "0811001", "5", 6D)
            frm.BtnSave.Visible = True
            Dim texts As List(Of String) = Messages(Sub() frm.BtnSave.PerformClick())
            Assert.IsFalse(texts.Any(Function(t) t.Contains("telah disimpan")), String.Join("|", texts))
            Assert.AreEqual(3D, Exec("select qty from master_customer_max_unit where branch=@p0 and cd_cust='T1C' and product='5'", strgbra))
        Finally
            frm.Close()
            Exec("delete from master_customer_max_unit where cd_cust='T1C'")
            Exec("delete from master_customer where code='T1C'")
        End Try
    End Sub
    <Test>
    Public Sub TeamSavesTheSalesmenCheckedAsItsMembers()
        MainWindow()
        Exec("insert into master_sales_level(branch,name) values(@p0,'T1 Level')", strgbra)
        Exec("insert into master_sales(branch,code,name,level) select branch,'T1SM','T1 Member',code from master_sales_level where name='T1 Level'")
        Exec("insert into master_sales_team(branch,name) values(@p0,'T1 Team')", strgbra)
        Dim strteam As String = Exec("select code from master_sales_team where name='T1 Team'").ToString
        Dim frm As FrmSalesTeam = OpenScreen(Of FrmSalesTeam)("team")
        Try
            frm.GrdTeam.ActiveRow = Row(frm.GrdTeam, 1, strteam)
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("1")
            frm.TreeUser.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).Single(Function(n) n.Key = "T1SM").CheckedState = CheckState.Checked
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual(strteam, Exec("select team from master_sales where code='T1SM'"))
        Finally
            frm.Close()
            Exec("delete from master_sales_team where name='T1 Team'")
            Exec("delete from master_sales where code='T1SM'")
            Exec("delete from master_sales_level where name='T1 Level'")
        End Try
    End Sub
    <Test>
    Public Sub JourneyPlanSavesTheClusterOfASalesmanAndTheVisitDayOfHisCustomer()
        MainWindow()
        Exec("insert into master_sales(branch,code,name) values(@p0,'T1JS','T1 JP Sales')", strgbra)
        Exec("insert into master_customer(branch,code,name,sales) values(@p0,'T1JC','T1 JP Cust','T1JS')", strgbra)
        Dim frm As FrmSalesJP = OpenScreen(Of FrmSalesJP)("sales3")
        Try
            Assert.IsEmpty(Messages(Sub() frm.CboSales.Text = "T1 JP Sales"))
            Assert.AreEqual("T1JC", frm.DtJP.Rows.Cast(Of DataRow).Single()(14))
            Typed(frm.TBoxCluster, "T1CL")
            Typed(frm.TBoxSCluster, "T1SC")
            ' The visit day picked in the grid, flagged as edited the way its CellChange does.
            frm.DtJP.Rows(0)(13) = "RABU"
            frm.DtJP.Rows(0)(15) = 1
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(Saved(texts), String.Join("|", texts))
            Assert.AreEqual("T1CL|T1SC", Exec("select concat(cluster,'|',subcluster) from master_sales where code='T1JS'"))
            Assert.AreEqual("RABU", Exec("select jp_hari from master_customer where code='T1JC'"))
        Finally
            frm.Close()
            Exec("delete from master_customer where code='T1JC'")
            Exec("delete from master_sales where code='T1JS'")
        End Try
    End Sub

    <Test>
    Public Sub BankSavesANewAccountAfterAnEditedOne()
        Dim frm As FrmCompanyBank = OpenScreen(Of FrmCompanyBank)("bank")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxNama, "T1 Bank")
            Typed(frm.TBoxNorek, "T1-001")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            frm.GrdBank.ActiveRow = Row(frm.GrdBank, 2, "T1 Bank")
            Typed(frm.TBoxNorek, "T1-002")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            ' The cleared form starts a new account, and New after picking a row shows no code.
            Typed(frm.TBoxNama, "T1 Bank 2")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            Assert.AreEqual("T1 Bank:T1-002|T1 Bank 2:", Exec("select group_concat(concat(name,':',norek) order by name separator '|') from master_bank where name like 'T1 Bank%'"))
            frm.GrdBank.ActiveRow = Row(frm.GrdBank, 2, "T1 Bank")
            frm.BtnUNew.PerformClick()
            Assert.AreEqual("", frm.TBoxKode.Text)
        Finally
            frm.Close()
            Exec("delete from master_bank where name like 'T1 Bank%'")
        End Try
    End Sub

    <Test>
    Public Sub LokasiSavesANewLocationAfterAnEditedOne()
        Dim frm As FrmCompanyLokasi = OpenScreen(Of FrmCompanyLokasi)("lokasi")
        Try
            Assert.AreEqual("T1 Gudang Satu|T1 Gudang Dua", SavedAfterAnEditedOne(frm, frm.GrdLokasi, frm.BtnUNew, frm.TBoxKode, frm.TBoxNama, "T1L", "T1M", "T1 Gudang", StrdbMain, "master_location"))
        Finally
            frm.Close()
            Exec("delete from master_location where code in ('T1L','T1M')")
        End Try
    End Sub

    <Test>
    Public Sub BagianSavesANewSectionAfterAnEditedOne()
        Dim frm As FrmCompanyBagian = OpenScreen(Of FrmCompanyBagian)("bagian")
        Try
            Assert.AreEqual("T1 Bagian Satu|T1 Bagian Dua", SavedAfterAnEditedOne(frm, frm.GrdBagian, frm.BtnUNew, frm.TBoxKode, frm.TBoxNama, "T1B", "T1C", "T1 Bagian", StrdbMain, "master_bagian"))
            frm.GrdBagian.ActiveRow = Row(frm.GrdBagian, 1, "T1C")
            frm.BtnUNew.PerformClick()
            Assert.AreEqual("", frm.TBoxKode.Text)
        Finally
            frm.Close()
            Exec("delete from master_bagian where code in ('T1B','T1C')")
        End Try
    End Sub

    <Test>
    Public Sub JabatanSavesANewPositionAfterAnEditedOne()
        Dim frm As FrmCompanyJabatan = OpenScreen(Of FrmCompanyJabatan)("jabatan")
        Try
            Assert.AreEqual("T1 Jabatan Satu|T1 Jabatan Dua", SavedAfterAnEditedOne(frm, frm.GrdJabatan, frm.BtnUNew, frm.TBoxKode, frm.TBoxNama, "T1J", "T1K", "T1 Jabatan", StrdbPersonalia, "master_jabatan"))
            frm.GrdJabatan.ActiveRow = Row(frm.GrdJabatan, 1, "T1K")
            frm.BtnUNew.PerformClick()
            Assert.AreEqual("", frm.TBoxKode.Text)
        Finally
            frm.Close()
            ExecIn(StrdbPersonalia, "delete from master_jabatan where code in ('T1J','T1K')")
        End Try
    End Sub

    <Test>
    Public Sub CompanyKeepsWhatWasTypedWhenTheSaveFails()
        Dim frm As FrmCompany = OpenScreen(Of FrmCompany)("perusahaanid")
        Try
            ' The code is taken already, so the insert fails.
            Typed(frm.TBoxkode, "01")
            Typed(frm.TBoxNama, "T1 Company")
            Dim texts As List(Of String) = ClickTool(frm, "save")
            Assert.IsTrue(texts.Single.Contains("Error code"), String.Join("|", texts))
            Assert.AreEqual("01|T1 Company", frm.TBoxkode.Text & "|" & frm.TBoxNama.Text)
            Assert.AreEqual("PT NorneMex", Exec("select name from master_company where code='01'"))
        Finally
            frm.Close()
        End Try
    End Sub

    <Test>
    Public Sub CabangTurnsABranchIntoADepotThatIsNoLongerAParent()
        Dim frm As FrmCompanyCab = OpenScreen(Of FrmCompanyCab)("cabang")
        Try
            Typed(frm.TBoxkode, "T1K")
            Typed(frm.TBoxNama, "T1 Cabang")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            Typed(frm.TBoxkode, "T1K")
            PressKey(frm.TBoxkode, Keys.Enter)
            frm.RBtn2.Checked = True
            PressKey(frm.RBtn2, Keys.Space)
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            Assert.AreEqual("2|01", Exec("select concat(jenis,'|',branch1) from master_branch where code='T1K'"))
            Assert.IsFalse(frm.DtBra.Select().Any(Function(r) r(1).ToString = "T1K"), "a depot is offered as a parent")
            ' Loading the depot with its parent changes nothing, so there is nothing to save.
            Typed(frm.TBoxkode, "T1K")
            PressKey(frm.TBoxkode, Keys.Enter)
            Assert.AreEqual("Pusat", frm.CboBra.Text)
            Assert.IsFalse(ToolItem(frm, "save").Enabled)
        Finally
            frm.Close()
            Exec("delete from master_branch where code='T1K'")
        End Try
    End Sub

    <Test>
    Public Sub RegionSavesANewRegionAfterAnEditedOne()
        Dim frm As FrmCompanyRegion = OpenScreen(Of FrmCompanyRegion)("region")
        Try
            Assert.AreEqual("T1 Region Satu|T1 Region Dua", SavedAfterAnEditedOne(frm, frm.GrdRegion, frm.BtnUNew, frm.TBoxKode, frm.TBoxNama, "T1R", "T1S", "T1 Region", StrdbMain, "master_region"))
        Finally
            frm.Close()
            Exec("delete from master_region where code in ('T1R','T1S')")
        End Try
    End Sub

    <Test>
    Public Sub RegionDeletesTheBranchesOfARegionChosenInTheCombo()
        Dim frm As FrmCompanyRegion = OpenScreen(Of FrmCompanyRegion)("region")
        Try
            frm.BtnUNew.PerformClick()
            Typed(frm.TBoxKode, "T1R")
            Typed(frm.TBoxNama, "T1 Region")
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            frm.TabCtrl.SelectedTab = frm.TabCtrl.Tabs("1")
            ' A region typed that matches none is refused.
            Dim texts As List(Of String) = Messages(Sub() frm.CboRegion.Text = "T1 tidak ada")
            Assert.IsEmpty(texts)
            frm.CboRegion.ActiveRow = frm.CboRegion.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T1R")
            Dim i As Integer = Enumerable.Range(0, frm.ChkLBoxBra.Items.Count).First(Function(n) Strings.Left(frm.ChkLBoxBra.Items(n).ToString, 20).Trim = strgbra)
            frm.ChkLBoxBra.SetItemChecked(i, True)
            Assert.IsTrue(Saved(ClickTool(frm, "save")))
            frm.CboRegion.ActiveRow = frm.CboRegion.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells(1).Text = "T1R")
            texts = ClickTool(frm, "delete")
            Assert.IsTrue(texts.Single.Contains("telah dihapus"), String.Join("|", texts))
            Assert.AreEqual(0L, Exec("select count(*) from master_region_detail where kd_region='T1R'"))
        Finally
            frm.Close()
            Exec("delete from master_region where code='T1R'")
            Exec("delete from master_region_detail where kd_region='T1R'")
        End Try
    End Sub
End Class
