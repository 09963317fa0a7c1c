' Fills lookup lists and in-memory dropdown tables for FrmCus, sets its toolbar and tab state, and
' routes toolbar clicks to reset, save, delete, print and close. FrmCus_Load reads several tables
' over the shared connection mycn into combo boxes and into DtSJenis, DtSMsisdn1, DtWilayah and
' Dtprice. It then binds those tables to UltraCombo controls that serve as value lists for
' GrdCusS. Toolbar tool 1 saves, tool 2 deletes and tool 3 opens the print form. Their enabled
' state is recomputed on load, on focus and on each reset. Pclear and BtnUNew_Click both empty the
' entry controls and their matching Old fields, but they differ in whether TBoxKode stays editable
' and whether Save is turned on.
Imports Infragistics.Win.UltraWinGrid
Imports MySql.Data.MySqlClient
Partial Public Class FrmCus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every activation, so coming back to the form puts the caret in TBoxKode again; while
    ''' BtnUNew_Click has that box disabled, the Focus call has no visible effect.
    ''' </summary>
    Private Sub FrmCus_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        TBoxKode.Focus()

    End Sub

    Private Sub FrmCus_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

        ' Repeats the F_frmrights call and toolbar setup from FrmCus_Load each time the form
        ' regains focus, so intPreview and intPrint are read again; Delete (tool 2) is switched
        ' off on every focus, and Print (tool 3) needs either flag equal to 1.
        F_frmrights(strgrp, "npelanggan")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

    End Sub

    Private Sub FrmCus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        F_frmrights(strgrp, "npelanggan")
        TTips.SetToolTip(TBoxCari, "Pencarian dengan Nama Pelanggan")

        ' Columns given only a caption receive automatic names such as Column1 when added to a
        ' table and are reached by index; DTC12 and DTC13 are named because Dtprice's primary key
        ' looks them up by name.
        Dim DTC4 As DataColumn = New DataColumn
        Dim DTC5 As DataColumn = New DataColumn
        Dim DTC6 As DataColumn = New DataColumn
        Dim DTC7 As DataColumn = New DataColumn
        Dim DTC8 As DataColumn = New DataColumn
        Dim DTC9 As DataColumn = New DataColumn
        Dim DTC10 As DataColumn = New DataColumn
        Dim DTC11 As DataColumn = New DataColumn
        Dim DTC12 As DataColumn = New DataColumn
        Dim DTC13 As DataColumn = New DataColumn

        DTC4.Caption = "Kode"
        DTC5.Caption = "Nama"

        DTC6.Caption = "MSISDN"
        DTC7.Caption = "Nama"

        DTC10.Caption = "kodewil"
        DTC11.Caption = "kodesls"

        DTC12.Caption = "Kode Harga Jual"
        DTC12.ColumnName = "kode"
        DTC13.Caption = "Nama Harga Jual"
        DTC13.ColumnName = "nama"

        ' Add order fixes the index: in DtSJenis the Nama column is index 0 and Kode is index 1,
        ' which matches the rows filled below and the combo layout that shows column 0 and hides
        ' column 1.
        DtSJenis.Columns.Add(DTC5)
        DtSJenis.Columns.Add(DTC4)
        DtSMsisdn1.Columns.Add(DTC6)
        DtSMsisdn1.Columns.Add(DTC7)

        DtWilayah.Columns.Add(DTC10)
        DtWilayah.Columns.Add(DTC11)

        Dtprice.Columns.Add(DTC13)
        Dtprice.Columns.Add(DTC12)

        ' Two fixed rows, with item 0 as the shown text and item 1 as the code, so RSc pairs with
        ' 2 and SDc with 1.
        Dim DTR1 As DataRow = DtSJenis.NewRow
        DTR1.Item(0) = "RSc"
        DTR1.Item(1) = "2"
        DtSJenis.Rows.Add(DTR1)
        DTR1 = DtSJenis.NewRow
        DTR1.Item(0) = "SDc"
        DTR1.Item(1) = "1"
        DtSJenis.Rows.Add(DTR1)

        'Membuat Primary Key
        Dim DCKey1(2) As DataColumn
        ' The key spans both name and code, so one name may appear with several codes; the query's
        ' distinct keeps each pair unique, so Rows.Add does not fail on a duplicate key.
        DCKey1(0) = Dtprice.Columns("nama")
        DCKey1(1) = Dtprice.Columns("kode")
        Dtprice.PrimaryKey = DCKey1

        boobaru = True
        mycn = F_con(Strsvr, strusr, strpass, StrdbMain)
        CBoxKat.Items.Clear()
        CBoxSales.Items.Clear()
        Try
            ' Every reader below runs on this one connection, so each must be closed before the
            ' next ExecuteReader; an exception anywhere skips the remaining lists and leaves the
            ' earlier ones filled.
            mycn.Open()

            '        'Showing Customer Category
            mySQL = "select name, code from master_category_supplier order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim myReader2 As MySqlDataReader = myCommand.ExecuteReader
            Dim StrKod2, StrNam2 As String

            Dim DTR As DataRow

            While myReader2.Read
                ' A null code or name becomes an empty string, and the item is name, twenty
                ' spaces, then code, e.g. Retail plus 20 spaces plus R01.
                StrKod2 = IIf(IsDBNull(myReader2.Item("code")) = True, "", myReader2.Item("code"))
                StrNam2 = IIf(IsDBNull(myReader2.Item("name")) = True, "", myReader2.Item("name"))
                CBoxKat.Items.Add(StrNam2 & Space(20) & StrKod2)

            End While
            myReader2.Close()

            '        'Showing Marketing
            mySQL = "select name, code from master_sales where `branch`=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader2 = myCommand.ExecuteReader
            While myReader2.Read
                StrKod2 = IIf(IsDBNull(myReader2.Item("code")) = True, "", myReader2.Item("code"))
                StrNam2 = IIf(IsDBNull(myReader2.Item("name")) = True, "", myReader2.Item("name"))
                ' Codes are padded to five characters before the separator, so code AB gives AB,
                ' three spaces, " - ", then the name; the same text goes into all three sales
                ' combos.
                CBoxSales.Items.Add(StrKod2 & Space(5 - StrKod2.Length) & " - " & StrNam2)
                CBoGSSlsLama.Items.Add(StrKod2 & Space(5 - StrKod2.Length) & " - " & StrNam2)
                CBoGSSlsBaru.Items.Add(StrKod2 & Space(5 - StrKod2.Length) & " - " & StrNam2)
            End While
            myReader2.Close()
            mySQL = "select name, code from master_wilayah where branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader2 = myCommand.ExecuteReader
            While myReader2.Read
                StrKod2 = IIf(IsDBNull(myReader2.Item("code")) = True, "", myReader2.Item("code"))
                StrNam2 = IIf(IsDBNull(myReader2.Item("name")) = True, "", myReader2.Item("name"))
                ' Same layout as the sales list but padded to ten characters, so code W1 becomes
                ' W1 plus eight spaces, then " - " and the name.
                CBoxWil.Items.Add(StrKod2 & Space(10 - StrKod2.Length) & " - " & StrNam2)
            End While
            myReader2.Close()

            'Wilayah marketing
            mySQL = "select a.`sales`,b.`code` from `master_wilayah_cluster` a,`master_wilayah` b where a.`branch`=b.`branch` and a.`subcluster`=b.`subcluster` and  a.branch=@branch order by b.`code`,a.`sales`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader2 = myCommand.ExecuteReader
            While myReader2.Read
                StrKod2 = IIf(IsDBNull(myReader2.Item("code")) = True, "", myReader2.Item("code"))
                StrNam2 = IIf(IsDBNull(myReader2.Item("sales")) = True, "", myReader2.Item("sales"))
                ' One row per joined cluster pair for the current branch, sorted by code then
                ' sales, with the code at index 0 and the sales value at index 1.
                DTR = DtWilayah.NewRow
                DTR.Item(0) = StrKod2
                DTR.Item(1) = StrNam2
                DtWilayah.Rows.Add(DTR)

            End While
            myReader2.Close()

            'Pricelist
            '        'Showing Default Price List
            mySQL = "select distinct `name`,`code` from `master_product_price_plan` where branch=@branch order by code"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myReader2 = myCommand.ExecuteReader
            While myReader2.Read
                DTR = Dtprice.NewRow
                DTR.Item(0) = IIf(IsDBNull(myReader2.Item("name")) = True, "", myReader2.Item("name"))
                ' Unlike the name, a null code is stored as 0 rather than as an empty string.
                DTR.Item(1) = IIf(IsDBNull(myReader2.Item("code")) = True, 0, myReader2.Item("code"))
                Dtprice.Rows.Add(DTR)

            End While
            myReader2.Close()

        Catch ex As Exception
            ' The message is shown and loading continues; the connection is closed after the Try
            ' block in either case.
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        mycn.Close()

        '        'enable button
        If intCreate = 1 Then
            BtnUNew.Enabled = True
        End If
        ErrProv.Clear()
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If

        ' The fourth tab is hidden first and shown only when intspecial is 1.
        TabCtrl.Tabs(3).Visible = False
        If intspecial = 1 Then
            TabCtrl.Tabs(3).Visible = True
        End If

        'Pricelist dstbase
        CboHarga.DataSource = Dtprice
        CboHarga.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboHarga.DisplayLayout.Bands(0).Columns(1).Hidden = True
        CboSJenis.DataSource = DtSJenis
        CboSJenis.DisplayLayout.Bands(0).Columns(0).Width = 50
        CboSJenis.DisplayLayout.Bands(0).Columns(1).Hidden = True
        CboSMsisdn1.DataSource = DtSMsisdn1
        CboSMsisdn1.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboSMsisdn1.DisplayLayout.Bands(0).Columns(1).Width = 150
        GrdCusS.DisplayLayout.Bands(0).Columns(1).Style = ColumnStyle.DropDownList
        GrdCusS.DisplayLayout.Bands(0).Columns(1).ValueList = CboSJenis
        GrdCusS.DisplayLayout.Bands(0).Columns(2).Style = ColumnStyle.DropDownList
        GrdCusS.DisplayLayout.Bands(0).Columns(2).ValueList = CboSMsisdn1

        If IsNumeric(Strings.Left(Strsvr.Trim, 3)) = True And Strings.Left(Strsvr.Trim, 3) <> "192" Then
        Else
            Ptampil()
        End If
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick

        ' Tool 0 resets and reloads, 1 saves, 2 deletes, 3 opens the print form and 4 closes; any
        ' other index does nothing.
        Select Case e.Tool.Index

            Case 0 'new
                Pclear()
                Ptampil()
            Case 1 'Save
                ' Tabs with keys 0, 1 and 2 save through PSaved and reload with Ptampil; on any
                ' tab key other than these and 6, Save does nothing.
                Select Case TabCtrl.ActiveTab.Key
                    Case 6
                        ' Runs only with an active row in GrdCus. Cell 1 of that row is passed both
                        ' to save and to reload the unit tab.
                        If GrdCus.ActiveRow IsNot Nothing Then
                            PSavedUnit(GrdCus.ActiveRow.Cells(1).Text)
                            ptampilUnit(GrdCus.ActiveRow.Cells(1).Text)
                        End If
                    Case 0, 1, 2
                        PSaved("")
                        Ptampil()
                End Select

            Case 2 'delete
                Select Case TabCtrl.ActiveTab.Key
                    Case 0, 1, 2
                        ' Delete uses the same PSaved routine as Save, told apart only by the
                        ' argument D.
                        PSaved("D")
                        Ptampil()
                    Case 6
                        ' Select returns an array ordered by jumlah, so changing rows inside the
                        ' loop does not alter what is iterated. Each row with jumlah above 0 gets
                        ' column 2 set to 0. A row whose column 3 is 1 has it cleared, and any
                        ' other row gets column 4 set to 1. The table is then saved and reloaded
                        ' for the active GrdCus row.
                        For Each row As DataRow In DtUnit.Select("jumlah>0", "jumlah")
                            row(2) = 0
                            If row(3) = 1 Then
                                row(3) = 0

                            Else
                                row(4) = 1
                            End If
                        Next
                        PSavedUnit(GrdCus.ActiveRow.Cells(1).Text)
                        ptampilUnit(GrdCus.ActiveRow.Cells(1).Text)
                End Select
            Case 3 'Print

                ' The print form becomes another child of the same parent; the CType cast fails if
                ' this form's MdiParent is a form of another type.
                Dim MDIChildFrmCustPrint As New FrmCustPrint
                Dim MDIParent1 As FrmMain
                MDIParent1 = CType(Me.MdiParent, FrmMain)
                MDIChildFrmCustPrint.MdiParent = MDIParent1
                MDIChildFrmCustPrint.Show()

            Case 4
                Me.Close()

            Case Else
        End Select

    End Sub

    Sub Pclear()

        ' Save and Delete are both disabled here; BtnUNew_Click is where Save is enabled again.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        ' boobaru is set True on load and in both reset paths.
        boobaru = True
        TBoxKode.Text = ""
        DTPGabung.Value = Now
        TBoxNama.Text = ""
        CBoxKat.Text = ""
        CBoxSales.Text = ""
        CBoxWil.Text = ""
        ' Under Mono an emptied text keeps the old index, and picking that item again would show nothing.
        CBoxKat.SelectedIndex = -1 : CBoxSales.SelectedIndex = -1 : CBoxWil.SelectedIndex = -1
        TBoxNPWP.Text = ""
        TBoxAlamat.Text = ""
        TBoxKota.Text = ""
        TBoxPos.Text = ""
        TBoxTlp.Text = ""
        TBoxFax.Text = ""
        TBoxPerson.Text = ""
        TBoxHP.Text = ""
        TBoxWeb.Text = ""
        TBoxEmail.Text = ""
        TBoxPPemilik.Text = ""
        TBoxPAlamat.Text = ""
        TBoxPKota.Text = ""
        TBoxPPos.Text = ""
        TBoxPTlp.Text = ""
        TBoxPFax.Text = ""
        TBoxPHP.Text = ""
        TBoxPSIM.Text = ""
        TBoxPTmp.Text = ""
        CboHarga.Text = ""
        DTPPTLhr.Value = Now
        CBoxPJk.Text = ""
        CBoxPAgama.Text = ""
        CBoxWil.Text = ""
        TBoxPIbu.Text = ""
        TBoxIDOpr.Text = ""
        TBoxRTRW.Text = ""
        TBoxkecamatan.Text = ""
        TBoxKelurahan.Text = ""
        TBoxNorekGL.Text = ""

        ' Each Old field is reset alongside its control so both start from the same empty state;
        ' the date fields take Now like their pickers, and OldStrIsatSvr takes "0" rather than an
        ' empty string.
        OldStrkode = ""
        OldDtpGabung = Now
        OldStrNama = ""
        OldStrKat = ""
        OldStrSales = ""
        OldStrWil = ""
        OldStralamat = ""
        OldStrKota = ""
        OldStrPos = ""
        OldStrTlp = ""
        OldStrFax = ""
        OldStrPerson = ""
        OldStrHP = ""
        OldStrWeb = ""
        OldStrEmail = ""
        OldStrIsatSvr = "0"
        OldStrPPemilik = ""
        OldStrPAlamat = ""
        OldStrPKota = ""
        OldStrPPos = ""
        OldStrPTlp = ""
        OldStrPFax = ""
        OldStrPHP = ""
        OldStrPSIM = ""
        OldStrPTmp = ""
        OldDtPTLhr = Now
        OldStrPJK = ""
        OldStrPAgama = ""
        OldStrPIbu = ""
        OldStrIDOpr = ""
        OldStrRtrw = ""
        OldStrKelurahan = ""
        OldStrKecamatan = ""
        OldStrHarga = ""
        OldStrnorekGL = ""
        ' Unlike in BtnUNew_Click, the code box stays editable after this reset.
        TBoxKode.Enabled = True


        ' After clearing, tab key 4 reloads through PtampilHishP and tab key 6 through
        ' ptampilUnit, both for the active GrdCus row.
        Select Case TabCtrl.ActiveTab.Key
            Case 4
                ' This branch runs only with an active row in GrdCus.
                If GrdCus.ActiveRow IsNot Nothing Then
                    PtampilHishP(GrdCus.ActiveRow.Cells(1).Text)
                End If
            Case 6
                If GrdCus.Rows.Count > 0 Then
                    ptampilUnit(GrdCus.ActiveRow.Cells(1).Text)
                End If
            Case Else
        End Select
        ' DtSev is emptied on every reset, whatever tab is active.
        DtSev.Rows.Clear()

        TBoxKode.Focus()
    End Sub

    ''' <summary>
    ''' Empties the same entry fields as Pclear and also unchecks ChkServer, but disables TBoxKode,
    ''' turns Save on, moves focus to TBoxNama and does no tab-specific reload.
    ''' </summary>
    Private Sub BtnUNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNew.Click

        TBoxKode.Text = ""
        DTPGabung.Value = Now
        TBoxNama.Text = ""
        CBoxKat.Text = ""
        CBoxSales.Text = ""
        TBoxNPWP.Text = ""
        TBoxAlamat.Text = ""
        TBoxKota.Text = ""
        TBoxPos.Text = ""
        TBoxTlp.Text = ""
        TBoxFax.Text = ""
        TBoxPerson.Text = ""
        TBoxHP.Text = ""
        TBoxWeb.Text = ""
        TBoxRTRW.Text = ""
        TBoxkecamatan.Text = ""
        TBoxKelurahan.Text = ""
        TBoxNorekGL.Text = ""
        TBoxEmail.Text = ""
        TBoxPPemilik.Text = ""
        TBoxPAlamat.Text = ""
        TBoxPKota.Text = ""
        TBoxPPos.Text = ""
        TBoxPTlp.Text = ""
        TBoxPFax.Text = ""
        TBoxPHP.Text = ""
        TBoxPSIM.Text = ""
        TBoxPTmp.Text = ""
        DTPPTLhr.Value = Now
        CBoxPJk.Text = ""
        CBoxWil.Text = ""
        ' Under Mono an emptied text keeps the old index, and picking that item again would show nothing.
        CBoxKat.SelectedIndex = -1 : CBoxSales.SelectedIndex = -1 : CBoxWil.SelectedIndex = -1
        CBoxPAgama.Text = ""
        TBoxPIbu.Text = ""
        TBoxIDOpr.Text = ""
        ChkServer.Checked = False

        OldStrkode = ""
        OldDtpGabung = Now
        OldStrNama = ""
        OldStrKat = ""
        OldStrSales = ""
        OldStrWil = ""
        OldStralamat = ""
        OldStrKota = ""
        OldStrPos = ""
        OldStrTlp = ""
        OldStrFax = ""
        OldStrPerson = ""
        OldStrHP = ""
        OldStrWeb = ""
        OldStrEmail = ""
        OldStrIsatSvr = "0"
        OldStrPPemilik = ""
        OldStrPAlamat = ""
        OldStrPKota = ""
        OldStrPPos = ""
        OldStrPTlp = ""
        OldStrPFax = ""
        OldStrPHP = ""
        OldStrPSIM = ""
        OldStrPTmp = ""
        OldDtPTLhr = Now
        OldStrPJK = ""
        OldStrPAgama = ""
        OldStrPIbu = ""
        OldStrIDOpr = ""
        OldStrRtrw = ""
        OldStrKelurahan = ""
        OldStrKecamatan = ""
        CboHarga.Text = ""
        OldStrHarga = ""
        OldStrnorekGL = ""
        ' TBoxKode stays disabled until Pclear enables it again.
        TBoxKode.Enabled = False

        boobaru = True

        DtSev.Rows.Clear()

        ' Save on and Delete off, the reverse of Pclear for tool 1.
        TBarM.Tools(1).SharedProps.Enabled = True
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()

        TBoxNama.Focus()
    End Sub

End Class
