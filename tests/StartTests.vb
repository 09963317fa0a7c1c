<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StartTests

    <SetUp>
    Public Sub SetUpSettings()
        UseSettings()
    End Sub

    <Test>
    Public Sub LoginWithTheRightPasswordOpensTheSession()
        Using FMain As New FrmMain
            Dim texts As List(Of String) = Messages(Sub() Assert.IsTrue(FMain.PLogin(TestUser, TestPass)))
            Assert.AreEqual(TestUser, strusr)
            Assert.AreEqual(Exec("SELECT `group` FROM `master_user` WHERE `userid`=@p0", TestUser), strgrp)
            Assert.AreEqual(Exec("SELECT `branch` FROM `master_user` WHERE `userid`=@p0", TestUser), strgbra)
            Assert.AreEqual(CInt(Exec("SELECT COUNT(*) FROM `master_branch` WHERE `branch`=`code`")), FMain.TSCBoxBra.Items.Count)
            Assert.AreEqual(Exec("SELECT `name` FROM `master_branch` WHERE `branch`=@p0 AND `code`=@p0", strgbra), FMain.TSCBoxBra.Text)
            Assert.AreEqual(TestUser, FMain.StBar.Panels(1).Text)
            Assert.IsTrue(FMain.TbarMgr.Enabled)
            Assert.IsEmpty(texts)
        End Using
    End Sub

    <Test>
    Public Sub LoginWithAWrongPasswordIsRefused()
        strusr = ""
        Using FMain As New FrmMain
            Dim texts As List(Of String) = Messages(Sub() Assert.IsFalse(FMain.PLogin(TestUser, "wrong" & TestPass)))
            Assert.AreEqual(1, texts.Count)
            Assert.AreEqual("", strusr)
            Assert.AreEqual(0, FMain.TSCBoxBra.Items.Count)
        End Using
    End Sub

    <Test>
    Public Sub RightsComeFromTheGroupAccessOfTheScreen()
        Dim strgroup As String = Exec("SELECT `group` FROM `master_user` WHERE `userid`=@p0", TestUser)
        Dim UserRights As New NorneMexUser
        intfullaccess = 0
        UserRights.F_frmrights(strgroup, "pof")
        Assert.AreEqual({1, 1, 1, 1, 1, 1}, {intCreate, intEdit, intDelete, intPrint, intPreview, intappv})
        UserRights.F_frmrights("nogroup", "pof")
        Assert.AreEqual({0, 0, 0, 0, 0, 0, 0}, {intCreate, intEdit, intDelete, intPrint, intPreview, intappv, intspecial})
        intfullaccess = 1
        UserRights.F_frmrights("nogroup", "pof")
        Assert.AreEqual({1, 1, 1, 1, 1, 1, 1}, {intCreate, intEdit, intDelete, intPrint, intPreview, intappv, intspecial})
        intfullaccess = 0
    End Sub

    <Test>
    Public Sub FormCodeAndRunningNumberComeFromTheProcedures()
        Dim objfun As New ObteNiaTra
        Exec("DELETE FROM `master_run_no` WHERE `branch` IN ('T1','T2')")
        Assert.AreEqual(Exec("SELECT `constanta` FROM `master_transaction` WHERE `code`='INV'"), objfun.F_formcode("INV"))
        Assert.AreEqual(1, objfun.F_Generate("T1", "INV"))
        Assert.AreEqual(2, objfun.F_Generate("T1", "INV"))
        Assert.AreEqual(1, objfun.F_Generate("T2", "INV"))
    End Sub

    <Test>
    Public Sub MarqueeShowsTheStockOfTheBranch()
        strgbra = "MQ"
        Exec("DELETE FROM `master_stock_detail` WHERE `branch`='MQ'")
        Exec("REPLACE INTO `master_product` (`product`,`desc`) VALUES ('MQ1','Kartu Perdana'),('MQ2','Voucher 10K')")
        Exec("INSERT INTO `master_stock_detail` (`branch`,`location`,`product`,`qty`,`qop`) VALUES ('MQ','L1','MQ1',1234.5,0),('MQ','L1','MQ2',0,3),('MQ','L2','MQ1',1,0)")
        Using FMain As New FrmMain
            FMain.Marqueeinfo()
            Assert.AreEqual("Kartu Perdana ( stok = 1,235.50 )  ***  Voucher 10K ( stok di tmpt lain = 3.00 )", FMain.StBarMess.Panels(0).Text)
        End Using
    End Sub

    ''' <summary>Changing the password: a wrong old password is marked, the right one on a retry
    ''' clears the mark, and a blank new password is refused.</summary>
    <Test>
    Public Sub PasswordChangeRefusesABlankNewPassword()
        Using FPass As New FrmLoginC
            FPass.LblUser.Text = TestUser
            FPass.Show()
            FPass.TBoxOPass.Text = "wrong" & TestPass
            PressKey(FPass.TBoxOPass, Keys.Enter)
            Assert.AreNotEqual("", FPass.ErrProv.GetError(FPass.TBoxOPass))
            FPass.TBoxOPass.Text = TestPass
            PressKey(FPass.TBoxOPass, Keys.Enter)
            Assert.AreEqual("", FPass.ErrProv.GetError(FPass.TBoxOPass))
            Assert.IsEmpty(Messages(Sub() FPass.BtnOk.PerformClick()))
            Assert.AreNotEqual("", FPass.ErrProv.GetError(FPass.TBoxNPass))
        End Using
    End Sub
End Class
