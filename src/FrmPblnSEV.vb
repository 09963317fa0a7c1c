' Builds a read-only report of electronic voucher transactions for the current branch, filtered by
' a date range, an optional transaction-number range and an optional supplier. On load the form
' fills several in-memory lookup tables from master tables and binds the supplier table to the
' supplier combo. The two transaction-number boxes can open a browser with a right click or F1,
' and pressing Enter checks that the entered number exists through FTampil1. The preview button
' uses the RBtnJns1/RBtnJns2 radio buttons to choose one of two report routines. Each routine
' turns the checkbox choices into code parameters, picks one of four SQL shapes depending on which
' filters are blank, fills a typed DataSet table and hands it to the report viewer CRptV.
' Connection settings, branch, rights group and print permission all come from shared globals:
' Strsvr, strusr, strpass, StrdbMain, strgbra, strgrp and intPrint.
Imports MySql.Data.MySqlClient
Public Class FrmPblnSEV
    ''' <summary>
    ''' NorneMex1 supplies every connection through F_con. EMCorpuser1 applies the form rights.
    ''' NorneMexTra1 supplies the prefix that CetakSEV puts in front of each transaction number.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    Dim NorneMexTra1 As New ObteNiaTra
    ''' <summary>
    ''' Holds the lookup tables built in Load. Of these, only DtSup is bound to a control in this
    ''' form.
    ''' </summary>
    Dim DsCons As New DataSet
    ''' <summary>
    ''' Of these tables, Load gives columns and rows to DtTLD, DtSDe, DtSup and DtRS. The others
    ''' declared here are not filled in this form.
    ''' </summary>
    Dim Dttransaction, DtTLD, DtSDe, DtCons, DtSup, DtRS As New DataTable
    Dim DtTipe, DtLoc, DtDari, Dtbra, DtKe As New DataTable
    Dim mySQL, StrCabang, StrPlg, StrSup As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' This form-level connection is used only by Load. Both report routines declare their own
    ''' local connection under the same name, which hides this one.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Public strpes, strcd, strnm As String
    Private Sub Btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Collapses or expands the filter box. The viewer's top padding changes along with it so the
    ''' report is not hidden under the box: 120 when expanded and 44 when collapsed. Only an exact
    ''' height of 30 counts as collapsed, so any other height collapses the box.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 120
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 120
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub
    ''' <summary>
    ''' The rights check is re-applied each time the form regains focus, not only on load, using the
    ''' global group strgrp.
    ''' </summary>
    Private Sub FrmPblnSEV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "LapPblPembeliansev")
    End Sub
    ''' <summary>
    ''' Load sets up tooltips and size, builds the lookup table schemas, and then fills them from
    ''' the database in one connection session. The supplier table must be filled before it is bound
    ''' to CboPlg at the end.
    ''' </summary>
    Private Sub FrmPblnSEV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "LapPblPembeliansev")
        TTips.SetToolTip(DTpTglA, "Tampilkan Laporan Dari Tanggal")
        TTips.SetToolTip(DTpTglB, "Tampilkan Laporan Sampai Tanggal")
        TTips.SetToolTip(TBoxInvA, "<INPUT NO. Masuk> untuk panggil Transaksi Pemasukkan Voucher Elektronik yang sudah ada" & vbCrLf & _
                                         "<RightMouse> or <F1> Daftar No. Masuk ")
        TTips.SetToolTip(TBoxInvB, "<INPUT NO. Masuk> untuk panggil Transaksi Pemasukkan Voucher Elektronik yang sudah ada" & vbCrLf & _
                                         "<RightMouse> or <F1> Daftar No. Masuk ")
        TTips.SetToolTip(BtnPreview, "Tampilkan Laporan")
        TTips.SetToolTip(Btnexit, "Keluar Atau Selesai")

        ' The cast assumes the MDI parent is a FrmMain. Width is capped at 941. For example, a
        ' parent 800 wide gives an 800x407 form, while a parent 1200 wide gives 941x407.
        Dim FrmInduk As FrmMain = CType(Me.MdiParent, FrmMain)
        If FrmInduk.Width >= 900 Then
            Me.Size = New Size(941, 407)
        Else
            Me.Size = New Size(FrmInduk.Width, 407)
        End If

        ' Each column gets its own DataColumn instance because a DataColumn can belong to only one
        ' DataTable. Adding the same instance to a second table throws.
        Dim Dc1 As New DataColumn
        Dim Dc2 As New DataColumn
        Dim Dc3 As New DataColumn
        Dim Dc4 As New DataColumn
        Dim Dc5 As New DataColumn
        Dim Dc6 As New DataColumn
        Dim Dc7 As New DataColumn
        Dim Dc8 As New DataColumn
        Dim Dc9 As New DataColumn
        Dim Dc10 As New DataColumn
        Dim Dc11 As New DataColumn
        Dim Dc12 As New DataColumn
        Dim Dc13 As New DataColumn
        Dim Dc14 As New DataColumn
        Dim Dc15 As New DataColumn
        Dim Dc16 As New DataColumn
        Dim Dc17 As New DataColumn
        Dim Dc18 As New DataColumn

        Dc1.Caption = "Code"
        Dc2.Caption = "Nama"
        Dc3.Caption = "Code"
        Dc4.Caption = "Nama"
        Dc5.Caption = "Code"
        Dc6.Caption = "Nama"
        Dc7.Caption = "TLD"
        Dc8.Caption = "Nama"
        Dc9.Caption = "SDe"
        Dc10.Caption = "Nama"
        Dc11.Caption = "TLD"
        Dc12.Caption = "RS"
        Dc13.Caption = "Nama"
        Dc14.Caption = "SD"
        Dc15.Caption = "TLD"
        Dc16.Caption = "Nama"
        Dc17.Caption = "SDe"
        Dc18.Caption = "Nama"


        ' Column order differs between tables. DtSup stores name first and code second, while the
        ' others store code first. CetakSEV and cetakpembelian depend on DtSup column 0 being the
        ' name and column 1 the code.
        DtTipe.Columns.Add(Dc1)
        DtTipe.Columns.Add(Dc2)
        DsCons.Tables.Add(DtTipe)

        DtSup.Columns.Add(Dc4)
        DtSup.Columns.Add(Dc3)
        DsCons.Tables.Add(DtSup)

        Dtbra.Columns.Add(Dc6)
        Dtbra.Columns.Add(Dc5)
        DsCons.Tables.Add(Dtbra)

        DtTLD.Columns.Add(Dc7)
        DtTLD.Columns.Add(Dc8)
        DsCons.Tables.Add(DtTLD)

        DtSDe.Columns.Add(Dc9)
        DtSDe.Columns.Add(Dc10)
        ' DtSDe has three columns, but the loop below fills only the first two, so the third stays
        ' DBNull in every row.
        DtSDe.Columns.Add(Dc11)
        DsCons.Tables.Add(DtSDe)

        DtRS.Columns.Add(Dc12)
        DtRS.Columns.Add(Dc13)
        DtRS.Columns.Add(Dc14)
        DsCons.Tables.Add(DtRS)


        ' A single connection serves all six lookups in sequence. Each reader is closed before the
        ' next ExecuteReader because a MySqlConnection allows only one open reader at a time.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            Dim Dr1 As DataRow
            Dim StrDisp, StrValue As String
            Dim MyRdr As MySqlDataReader
            mycn.Open()
            ' Transaction types are read without a branch filter. They are limited only to
            ' form_code 'WPS' and ordered by code.
            mySQL = "select `code`, `name` from `master_transaction_tipe` where `form_code`='WPS' order by `code`"
            myCommand = New MySqlCommand(mySQL, mycn)
            MyRdr = myCommand.ExecuteReader()
            While MyRdr.Read()
                ' A NULL name or code is stored as an empty string, so the lookup tables never
                ' hold DBNull in the columns filled here. IIf evaluates both arms, which is
                ' harmless here because reading the item does not throw on NULL.
                StrDisp = IIf(IsDBNull(MyRdr.Item("name")), "", MyRdr.Item("name"))
                StrValue = IIf(IsDBNull(MyRdr.Item("code")), "", MyRdr.Item("code"))
                Dr1 = DtTipe.NewRow
                Dr1.Item(0) = StrValue
                Dr1.Item(1) = StrDisp
                DtTipe.Rows.Add(Dr1)
            End While
            MyRdr.Close()

            ' The supplier list is limited to the current branch in strgbra and ordered by name.
            ' Rows are stored name first to match DtSup's column order.
            mySQL = "select `name`,`code` from `master_supplier` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyRdr = myCommand.ExecuteReader()
            While MyRdr.Read()
                StrDisp = IIf(IsDBNull(MyRdr.Item("name")), "", MyRdr.Item("name"))
                StrValue = IIf(IsDBNull(MyRdr.Item("code")), "", MyRdr.Item("code"))
                Dr1 = DtSup.NewRow
                Dr1.Item(0) = StrDisp
                Dr1.Item(1) = StrValue
                DtSup.Rows.Add(Dr1)
            End While
            MyRdr.Close()

            ' Branch rows are stored code first, then name, in Dtbra.
            mySQL = "select `name`,`code` from `master_branch` where branch=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyRdr = myCommand.ExecuteReader()
            While MyRdr.Read()
                StrDisp = IIf(IsDBNull(MyRdr.Item("name")), "", MyRdr.Item("name"))
                StrValue = IIf(IsDBNull(MyRdr.Item("code")), "", MyRdr.Item("code"))
                Dr1 = Dtbra.NewRow
                Dr1.Item(0) = StrValue
                Dr1.Item(1) = StrDisp
                Dtbra.Rows.Add(Dr1)
            End While
            MyRdr.Close()

            ' The table is cleared before filling so it holds only this branch's rows. The stored
            ' value is the msisdn rather than a code.
            DtTLD.Rows.Clear()
            mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyRdr = myCommand.ExecuteReader()
            While MyRdr.Read()
                StrDisp = IIf(IsDBNull(MyRdr.Item("name")), "", MyRdr.Item("name"))
                StrValue = IIf(IsDBNull(MyRdr.Item("msisdn")), "", MyRdr.Item("msisdn"))
                Dr1 = DtTLD.NewRow
                Dr1.Item(0) = StrValue
                Dr1.Item(1) = StrDisp
                DtTLD.Rows.Add(Dr1)
            End While
            MyRdr.Close()

            DtSDe.Rows.Clear()
            ' Same pattern as the TLD lookup, reading from master_sev_sd into DtSDe with msisdn as
            ' the value.
            mySQL = "select `name`,`msisdn` from `master_sev_sd` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyRdr = myCommand.ExecuteReader()
            While MyRdr.Read()
                StrDisp = IIf(IsDBNull(MyRdr.Item("name")), "", MyRdr.Item("name"))
                StrValue = IIf(IsDBNull(MyRdr.Item("msisdn")), "", MyRdr.Item("msisdn"))
                Dr1 = DtSDe.NewRow
                Dr1.Item(0) = StrValue
                Dr1.Item(1) = StrDisp
                DtSDe.Rows.Add(Dr1)
            End While
            MyRdr.Close()

            DtRS.Rows.Clear()
            ' Same pattern again, reading from master_sev_rs into DtRS.
            mySQL = "select `name`,`msisdn` from `master_sev_rs` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            MyRdr = myCommand.ExecuteReader()
            While MyRdr.Read()
                StrDisp = IIf(IsDBNull(MyRdr.Item("name")), "", MyRdr.Item("name"))
                StrValue = IIf(IsDBNull(MyRdr.Item("msisdn")), "", MyRdr.Item("msisdn"))
                Dr1 = DtRS.NewRow
                Dr1.Item(0) = StrValue
                Dr1.Item(1) = StrDisp
                DtRS.Rows.Add(Dr1)
            End While
            MyRdr.Close()



        Catch myerror As Exception
            ' Any failure shows the message and skips the remaining lookups. Tables filled before
            ' the failure keep their rows, and the supplier combo is still bound afterwards.
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Close sits outside the Try so it runs after both success and failure.
        mycn.Close()

        StrCabang = ""
        ' CetakSEV and cetakpembelian match CboPlg.Text against DtSup column 0, the name. The
        ' supplier filter works only when the combo's text equals a supplier name exactly.
        CboPlg.DataSource = DtSup

        ' The name column is shown wide (150) and the code column narrow (40).
        CboPlg.DisplayLayout.Bands(0).Columns(0).Width = 150
        CboPlg.DisplayLayout.Bands(0).Columns(1).Width = 40

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when RBTLD is checked and when it is unchecked, and only the
    ''' checked case acts. The TLD and SDE boxes shown here are read by the report routines to
    ''' choose the code parameters, so hiding CBRSE keeps the SD-only box out of this mode.
    ''' </summary>
    Private Sub RBTLD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBTLD.CheckedChanged
        If RBTLD.Checked = True Then
            CBTLD.Visible = True
            CBSDE.Visible = True
            Label3.Visible = True
            CBRSE.Visible = False
            CBSDE.Location = New System.Drawing.Point(451, 89)
            CBRSE.Location = New System.Drawing.Point(518, 89)
        End If
    End Sub

    ''' <summary>
    ''' This mirrors RBTLD: it shows RSE and SDE, hides TLD and moves the boxes. The report routines
    ''' read CBSDE under both modes, so the same box carries a different meaning depending on which
    ''' radio is checked.
    ''' </summary>
    Private Sub RBSD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSD.CheckedChanged
        If RBSD.Checked = True Then
            CBRSE.Visible = True
            CBSDE.Visible = True
            Label3.Visible = True
            CBTLD.Visible = False
            CBRSE.Location = New System.Drawing.Point(451, 89)
            CBSDE.Location = New System.Drawing.Point(384, 89)
        End If
    End Sub

    ''' <summary>
    ''' A right click opens the transaction browser that matches the report kind, and its return
    ''' value replaces the box text. Setting TBoxInvA.Text also fires TBoxInvA_TextChanged, which
    ''' copies the value into TBoxInvB. If neither report radio is checked, nothing happens.
    ''' </summary>
    Private Sub TBoxInvA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvA.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            If RBtnJns1.Checked = True Then
                TBoxInvA.Text = FrmMasukSEV.FBrw("trno", TBoxInvA.Text)
            End If
            If RBtnJns2.Checked = True Then
                TBoxInvA.Text = FrmMasuk.FBrw("trno", TBoxInvA.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter with a non-blank number checks it with FTampil1. On a miss, the error icon is set and
    ''' the box is cleared, which also clears TBoxInvB through TextChanged, and focus stays here. A
    ''' blank box skips the check and moves focus on.
    ''' </summary>
    Private Sub TBoxSANo1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvA.KeyUp
        ' F1 opens the same browser as the right click.
        If e.KeyCode = Keys.F1 Then
            If RBtnJns1.Checked = True Then
                TBoxInvA.Text = FrmMasukSEV.FBrw("trno", TBoxInvA.Text)
            End If
            If RBtnJns2.Checked = True Then
                TBoxInvA.Text = FrmMasuk.FBrw("trno", TBoxInvA.Text)
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxInvA.Text.Trim <> "" Then
                If FTampil1(TBoxInvA.Text) = False Then
                    ErrProv.SetError(TBoxInvA, "No. Masuk tidak ketemu")
                    TBoxInvA.Text = ""
                    TBoxInvA.Focus()
                    Exit Sub
                Else
                    ' TextChanged has already mirrored the text, so this assignment leaves
                    ' TBoxInvB with the same value either way.
                    TBoxInvB.Text = TBoxInvA.Text
                End If
            End If
            TBoxInvB.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same browser behaviour as TBoxInvA, but the result lands only in TBoxInvB. Nothing is
    ''' mirrored back to TBoxInvA.
    ''' </summary>
    Private Sub TBoxInvB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxInvB.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If RBtnJns1.Checked = True Then
                TBoxInvB.Text = FrmMasukSEV.FBrw("trno", TBoxInvB.Text)
            End If
            If RBtnJns2.Checked = True Then
                TBoxInvB.Text = FrmMasuk.FBrw("trno", TBoxInvB.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The end-of-range box follows the same F1 and Enter rules as the start box. A valid or blank
    ''' entry sends focus to the preview button, so Enter twice then clicking preview runs the
    ''' report.
    ''' </summary>
    Private Sub TBoxInvB_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxInvB.KeyUp
        If e.KeyCode = Keys.F1 Then
            If RBtnJns1.Checked = True Then
                TBoxInvB.Text = FrmMasukSEV.FBrw("trno", TBoxInvB.Text)
            End If
            If RBtnJns2.Checked = True Then
                TBoxInvB.Text = FrmMasuk.FBrw("trno", TBoxInvB.Text)
            End If
        End If
        If e.KeyCode = Keys.Enter Then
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
    ''' Checks that a transaction number exists for the current branch by counting matches in the
    ''' header table for the chosen report kind. It returns True only when the count is above zero.
    ''' It opens and closes its own connection, so it does not interfere with the form-level
    ''' connection.
    ''' </summary>
    Private Function FTampil1(ByVal strSAno As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim CmdTmp As MySqlCommand
        Dim TmpRS As MySqlDataReader
        Dim cn As New MySqlConnection
        cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim SQLTemp As String
        Dim InRec As Integer = 0
        Dim BlnTemp As Boolean = False
        SQLTemp = ""
        ' The table is chosen by the same radio buttons that BtnPreview uses: trhsrnefa for
        ' RBtnJns1 and trhsrnfa for RBtnJns2. Keep this mapping in step with CetakSEV and
        ' cetakpembelian.
        If RBtnJns1.Checked = True Then
            SQLTemp = "select count(`trno`) as jlh from trhsrnefa where `branch`=@branch and `trno` =@trno"
        End If
        If RBtnJns2.Checked = True Then
            SQLTemp = "select count(`trno`) as jlh from trhsrnfa where `branch`=@branch and `trno` =@trno"
        End If

        Try
            cn.Open()
            CmdTmp = New MySqlCommand(SQLTemp, cn)
            CmdTmp.Parameters.AddWithValue("@branch", strgbra)
            CmdTmp.Parameters.AddWithValue("@trno", strSAno)
            TmpRS = CmdTmp.ExecuteReader()
            ' A COUNT query returns exactly one row, so this loop runs once. A NULL count falls
            ' back to 0.
            While TmpRS.Read()
                InRec = IIf(IsDBNull(TmpRS!jlh), 0, TmpRS!jlh)
            End While
            TmpRS.Close()
        Catch myerror As Exception
            ' Any error is shown in a message box and leaves InRec at 0, so the function returns
            ' False and the caller treats the number as not found.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        cn.Close()
        ' For example, a count of 1 returns True, while a count of 0, or an error, returns False.
        If InRec > 0 Then
            BlnTemp = True
        End If
        Me.Cursor = Cursors.Default
        Return BlnTemp
    End Function
    Private Sub CetakSEV()
        Dim mycn As New MySqlConnection
        Me.Cursor = Cursors.WaitCursor

        Dim n As String = ""
        Dim strprinted As String
        Dim tglDr, tglKe As Date
        Dim StrTpAmount As String
        Dim StrDr, StrKe, strbrASnd As String
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Dim StrRpt As RPTPembelianSEV
        Dim Dsfj As New DSLapPembelian
        Dim StrKd As String
        Dim tgl1, tgl31, StrRS As String

        Dim i As Integer
        ' Dates are passed as yyyy-MM-dd strings to SQL BETWEEN, which includes both ends. A
        ' single-day range therefore uses the same date twice.
        tgl1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        tgl31 = DTpTglB.Value.ToString("yyyy-MM-dd")

        ' StrKd is put in front of every transaction number as StrKd & "." & trno. For example, a
        ' prefix K and trno 0005 give "K.0005". The same value is passed to the report as JCode.
        StrKd = NorneMexTra1.F_formcode("WPS")
        'tampil Supplier
        StrSup = ""
        ' This is a linear scan of DtSup comparing the combo text with the name column. The first
        ' exact match supplies the code, and later duplicate names are never reached. With no
        ' match, StrSup stays "", and a supplier-filtered query then matches only rows whose
        ' cd_from is empty.
        For i = 0 To DtSup.Rows.Count - 1
            If CboPlg.Text = DtSup.Rows(i).Item(0) Then
                StrSup = DtSup.Rows(i).Item(1)
                Exit For
            End If
        Next

        Dim EnTLD1, EnTLD2, EnTLD3, EnSD1, EnSD2 As String

        EnTLD1 = ""
        EnTLD2 = ""
        EnTLD3 = ""
        EnSD1 = ""
        EnSD2 = ""
        StrTpAmount = ""
        ' Turns the checkbox pair into the values the first UNION half compares with the from and
        ' to columns. With only CBTLD checked: from '1' and to '1'. With only CBSDE: from '1' and
        ' to '2'. With both or neither: from '1' and to either '2' or '1'.
        If RBTLD.Checked = True Then
            If CBTLD.Checked = True And CBSDE.Checked = False Then
                EnTLD1 = "1"
                EnTLD2 = "1"
            End If
            If CBSDE.Checked = True And CBTLD.Checked = False Then
                EnTLD1 = "1"
                EnTLD2 = "2"
            End If
            If (CBSDE.Checked = True And CBTLD.Checked = True) Or (CBSDE.Checked = False And CBTLD.Checked = False) Then
                EnTLD1 = "1"
                EnTLD3 = "1"
                EnTLD2 = "2"
            End If
        End If
        ' Turns the checkbox pair into the values for the second half. With only CBSDE checked:
        ' from '2' and to '2'. With only CBRSE: from '2' and to '3'. With both or neither: to '3'
        ' or '2'. StrTpAmount is used here as the @sd3 value.
        If RBSD.Checked = True Then
            If CBSDE.Checked = True And CBRSE.Checked = False Then
                EnSD1 = "2"
                EnSD2 = "2"
            End If
            If CBRSE.Checked = True And CBSDE.Checked = False Then
                EnSD1 = "2"
                EnSD2 = "3"
            End If
            If (CBRSE.Checked = True And CBSDE.Checked = True) Or (CBRSE.Checked = False And CBSDE.Checked = False) Then
                EnSD1 = "2"
                EnSD2 = "3"
                StrTpAmount = "2"
            End If
        End If

        Try
            mycn.Open()

            ' Picks one of four query shapes. If either number box is blank and the supplier is
            ' blank, only dates filter. If either number box is blank, supplier and dates filter.
            ' If both numbers are given and the supplier is blank, number range and dates filter.
            ' Otherwise all three filter. For example, A="0001" with B blank and a supplier chosen
            ' gives the second shape, so the single number is ignored.
            If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboPlg.Text.Trim = "" Then

                n = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`refno`,a.`Remarks`,a.`cd_from`,a.`from`,a.`from_MSISDN`,a.`to`,a.`to_MSISDN`,a.`dt_topup`,a.`qty`,"
                n = n & "b.`code`,b.`name` as NamaSupp "
                n = n & "from trhsrnefa a, master_supplier b "
                n = n & " where a.`branch`=b.`branch` AND a.`branch` = @branch  AND a.`cd_from` = b.`code` AND "
                ' In the first half, a row with an empty from column still qualifies when its type
                ' is '001'. UNION then removes rows that both halves return identically.
                n = n & " (a.`from` = @tld1 OR (a.`from` ='' AND a.`type`='001')) AND (a.`to` = @tld2 or a.`to` = @tld3 ) AND "
                n = n & " (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION "
                n = n & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`refno`,a.`Remarks`,a.`cd_from`,a.`from`,a.`from_MSISDN`,a.`to`,a.`to_MSISDN`,a.`dt_topup`,a.`qty`,"
                n = n & "b.`code`,b.`name` as NamaSupp "
                n = n & "from trhsrnefa a, master_supplier b "
                n = n & " where a.`branch`=b.`branch` AND  a.`branch` = @branch  AND a.`cd_from` = b.`code` AND "
                n = n & " a.`from` = @sd1 AND (a.`to` = @sd2 or a.`to` = @sd3 ) AND "
                n = n & " (a.`trdate` BETWEEN @tgl1 AND @tgl2)"


            ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                n = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`refno`,a.`Remarks`,a.`cd_from`,a.`from`,a.`from_MSISDN`,a.`to`,a.`to_MSISDN`,a.`dt_topup`,a.`qty`,"
                n = n & "b.`code`,b.`name` as NamaSupp "
                n = n & "from trhsrnefa a, master_supplier b "
                n = n & " where a.`branch`=b.`branch` AND a.`branch` = @branch  AND a.`cd_from` = b.`code` AND "
                n = n & " (a.`from` = @tld1 OR (a.`from` ='' AND a.`type`='001')) AND (a.`to` = @tld2 or a.`to` = @tld3 ) AND "
                n = n & " a.`cd_from`= @sup AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION "
                n = n & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`refno`,a.`Remarks`,a.`cd_from`,a.`from`,a.`from_MSISDN`,a.`to`,a.`to_MSISDN`,a.`dt_topup`,a.`qty`,"
                n = n & "b.`code`,b.`name` as NamaSupp "
                n = n & "from trhsrnefa a, master_supplier b "
                n = n & " where a.`branch`=b.`branch` AND a.`branch` = @branch  AND a.`cd_from` = b.`code` AND "
                n = n & " a.`from` = @sd1 AND (a.`to` = @sd2 or a.`to` = @sd3 ) AND "
                n = n & " a.`cd_from`= @sup AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)"
            ElseIf CboPlg.Text.Trim = "" Then
                n = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`refno`,a.`Remarks`,a.`cd_from`,a.`from`,a.`from_MSISDN`,a.`to`,a.`to_MSISDN`,a.`dt_topup`,a.`qty`,"
                n = n & "b.`code`,b.`name` as NamaSupp "
                n = n & "from trhsrnefa a, master_supplier b "
                n = n & " where a.`branch`=b.`branch` AND a.`branch` = @branch  AND a.`cd_from` = b.`code` AND "
                n = n & " (a.`from` = @tld1 OR (a.`from` ='' AND a.`type`='001')) AND (a.`to` = @tld2 or a.`to` = @tld3 ) AND "
                n = n & " (a.`trno` BETWEEN @invA AND @invB) AND "
                n = n & " (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION "
                n = n & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`refno`,a.`Remarks`,a.`cd_from`,a.`from`,a.`from_MSISDN`,a.`to`,a.`to_MSISDN`,a.`dt_topup`,a.`qty`,"
                n = n & "b.`code`,b.`name` as NamaSupp "
                n = n & "from trhsrnefa a, master_supplier b "
                n = n & " where a.`branch`=b.`branch` AND a.`branch` = @branch  AND a.`cd_from` = b.`code` AND "
                n = n & " a.`from` = @sd1 AND (a.`to` = @sd2 or a.`to` = @sd3 ) AND "
                n = n & " (a.`trno` BETWEEN @invA AND @invB) AND "
                n = n & " (a.`trdate` BETWEEN @tgl1 AND @tgl2)"
            Else
                n = "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`refno`,a.`Remarks`,a.`cd_from`,a.`from`,a.`from_MSISDN`,a.`to`,a.`to_MSISDN`,a.`dt_topup`,a.`qty`,"
                n = n & "b.`code`,b.`name` as NamaSupp "
                n = n & "from trhsrnefa a, master_supplier b "
                n = n & " where a.`branch`=b.`branch` AND a.`branch` = @branch  AND a.`cd_from` = b.`code` AND "
                n = n & " (a.`from` = @tld1 OR (a.`from` ='' AND a.`type`='001')) AND (a.`to` = @tld2 or a.`to` = @tld3 ) AND "
                n = n & " (a.`trno` BETWEEN @invA AND @invB) AND "
                n = n & " a.`cd_from`= @sup AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) UNION "
                n = n & "select  a.`branch`,a.`trno`,a.`trdate`,a.`type`,a.`ref_cons`,a.`refno`,a.`Remarks`,a.`cd_from`,a.`from`,a.`from_MSISDN`,a.`to`,a.`to_MSISDN`,a.`dt_topup`,a.`qty`,"
                n = n & "b.`code`,b.`name` as NamaSupp "
                n = n & "from trhsrnefa a, master_supplier b "
                n = n & " where a.`branch`=b.`branch` AND a.`branch` = @branch  AND a.`cd_from` = b.`code` AND "
                n = n & " a.`from` = @sd1 AND (a.`to` = @sd2 or a.`to` = @sd3 ) AND "
                n = n & " (a.`trno` BETWEEN @invA AND @invB) AND "
                n = n & " a.`cd_from`= @sup AND (a.`trdate` BETWEEN @tgl1 AND @tgl2)"
            End If

            ' The same full set of parameters is bound for all four shapes, including ones a given
            ' shape does not reference.
            Dim cmd5 As New MySqlCommand(n, mycn)
            cmd5.Parameters.AddWithValue("@branch", strgbra)
            cmd5.Parameters.AddWithValue("@tld1", EnTLD1)
            cmd5.Parameters.AddWithValue("@tld2", EnTLD2)
            cmd5.Parameters.AddWithValue("@tld3", EnTLD3)
            cmd5.Parameters.AddWithValue("@sd1", EnSD1)
            cmd5.Parameters.AddWithValue("@sd2", EnSD2)
            cmd5.Parameters.AddWithValue("@sd3", StrTpAmount)
            cmd5.Parameters.AddWithValue("@tgl1", tgl1)
            cmd5.Parameters.AddWithValue("@tgl2", tgl31)
            cmd5.Parameters.AddWithValue("@sup", If(StrSup, ""))
            cmd5.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            cmd5.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            Dim rd5 As MySqlDataReader = cmd5.ExecuteReader
            ' The typed table starts empty because a new DSLapPembelian is created on each call.
            ' Rows are added by position, so indexes 0 to 11 must match the pembelianSEV schema.
            Dsfj.Tables("pembelianSEV").Clear()
            Dim cnoa, cnm, strKdSup, farID, FarIDx, strpes, strbrAsal, strbrTuju As String
            Dim QtySrn As Decimal
            Dim dtrn As Date
            Dim dtpes As Date

            While rd5.Read

                ' Prefixes the transaction number with StrKd, following the same rule as the JCode
                ' parameter.
                cnoa = StrKd & "." & IIf(IsDBNull(rd5("trno")), "", rd5("trno"))
                dtrn = rd5("trdate")
                dtpes = rd5("dt_topup")
                strpes = IIf(IsDBNull(rd5("type")), "", rd5("type"))
                strKdSup = IIf(IsDBNull(rd5("cd_from")), "", rd5("cd_from"))
                strbrAsal = IIf(IsDBNull(rd5("from")), "", rd5("from"))
                strbrASnd = IIf(IsDBNull(rd5("from_MSISDN")), "", rd5("from_MSISDN"))
                strbrTuju = IIf(IsDBNull(rd5("to")), "", rd5("to"))
                StrRS = IIf(IsDBNull(rd5("to_MSISDN")), "", rd5("to_MSISDN"))
                QtySrn = IIf(IsDBNull(rd5("qty")), "", rd5("qty"))
                cnm = IIf(IsDBNull(rd5("NamaSupp")), "", rd5("NamaSupp"))
                farID = IIf(IsDBNull(rd5("ref_cons")), "", rd5("ref_cons"))
                FarIDx = IIf(IsDBNull(rd5("refno")), "", rd5("refno"))
                Dim drxe As DataRow
                drxe = Dsfj.Tables("pembelianSEV").NewRow()
                drxe(0) = cnoa
                drxe(1) = dtrn
                drxe(2) = strpes
                drxe(3) = strKdSup
                drxe(4) = strbrAsal
                drxe(5) = strbrASnd
                drxe(6) = strbrTuju
                drxe(7) = StrRS
                drxe(8) = dtpes
                drxe(9) = QtySrn
                drxe(10) = cnm
                ' The reference column joins ref_cons and refno with a dot. For example, R1 and 77
                ' give "R1.77", and two NULLs give ".".
                drxe(11) = farID & "." & FarIDx

                Dsfj.Tables("pembelianSEV").Rows.Add(drxe)
            End While
            rd5.Close()

        Catch myerror As Exception
            ' After an error, the report is still built and shown with whatever rows were read
            ' before the failure.
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        mycn.Close()

        StrRpt = New RPTPembelianSEV

        ' Stamp format is USER\yyyyMMdd\hhmmss. Month, day, hours, minutes and seconds are
        ' padded to two digits. For example, 9:05:07 on 3 Feb gives "...\20xx0203\090507".
        strprinted = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        ' These values only label the report header. The SQL filtering used tgl1 and tgl31 above.
        tglDr = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglKe = DTpTglB.Value.ToString("yyyy-MM-dd")
        StrDr = TBoxInvA.Text
        StrKe = TBoxInvB.Text

        ' The data source is set before the parameter values. The parameter names must match those
        ' defined in RPTPembelianSEV.
        StrRpt.SetDataSource(Dsfj)
        StrRpt.SetParameterValue("strprinted", strprinted)
        StrRpt.SetParameterValue("tglmulai", tglDr)
        StrRpt.SetParameterValue("tglAkhir", tglKe)
        StrRpt.SetParameterValue("InvA", StrDr)
        StrRpt.SetParameterValue("InvB", StrKe)
        StrRpt.SetParameterValue("JCode", StrKd)

        CRptV.Visible = True
        ' Disposes the previous report before replacing it, unless it is the same object, so
        ' repeated previews do not leave old report objects alive.
        If CRptV.ReportSource IsNot StrRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = StrRpt
        ' Only intPrint = 1 enables both print and export. Any other value hides both buttons.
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
    ''' Builds the RBtnJns2 report in two passes over the same connection. The first pass reads
    ''' trhsrnfa headers with their trdsrnfa detail lines, product descriptions and type names into
    ''' the pembelian table, with price set to 0. The second pass reads prices from the purchase
    ''' order tables linked through ref_no and patches the matching rows.
    ''' </summary>
    Private Sub cetakpembelian()
        Dim mycn As New MySqlConnection
        Dim StrRpt As RPTPembelianSEVUnit
        Me.Cursor = Cursors.WaitCursor
        Dim strnye As String = ""
        Dim strfile As String
        Dim tglDr, tglKe As Date
        Dim StrDr, StrKe As String
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        Dim Dsfj As New DSLapPembelian
        Dim StrKd As String
        ' This local instance hides the form-level field. The prefix here comes from form code WPB
        ' rather than WPS.
        Dim NorneMexTra1 As New ObteNiaTra
        StrKd = NorneMexTra1.F_formcode("WPB")

        Dim tgl1, tgl31 As String
        Dim i As Integer
        tgl1 = DTpTglA.Value.ToString("yyyy-MM-dd")
        tgl31 = DTpTglB.Value.ToString("yyyy-MM-dd")

        'tampil Supplier
        StrSup = ""
        For i = 0 To DtSup.Rows.Count - 1
            If CboPlg.Text = DtSup.Rows(i).Item(0) Then
                StrSup = DtSup.Rows(i).Item(1)
                Exit For
            End If
        Next
        Dim EnTLD1, EnTLD2, EnTLD3, EnSD1, EnSD2, EnSD3 As String


        EnTLD1 = ""
        EnTLD2 = ""
        EnTLD3 = ""
        EnSD1 = ""
        EnSD2 = ""
        EnSD3 = ""
        If RBTLD.Checked = True Then
            If CBTLD.Checked = True And CBSDE.Checked = False Then
                EnTLD1 = "1"
                EnTLD2 = "1"
            End If
            If CBSDE.Checked = True And CBTLD.Checked = False Then
                EnTLD1 = "1"
                EnTLD2 = "2"
            End If
            ' The same checkbox mapping as in CetakSEV, but only the tld2, tld3, sd2 and sd3
            ' values are bound, and they are all compared with jenis_sev. For example, RBTLD with
            ' only CBTLD checked binds '1', '', '', '', so rows with jenis_sev '1' or an empty
            ' jenis_sev match.
            If (CBSDE.Checked = True And CBTLD.Checked = True) Or (CBSDE.Checked = False And CBTLD.Checked = False) Then
                EnTLD1 = "1"
                EnTLD3 = "1"
                EnTLD2 = "2"
            End If
        End If
        If RBSD.Checked = True Then
            If CBSDE.Checked = True And CBRSE.Checked = False Then
                EnSD1 = "2"
                EnSD2 = "2"
            End If
            If CBRSE.Checked = True And CBSDE.Checked = False Then
                EnSD1 = "2"
                EnSD2 = "3"
            End If
            If (CBRSE.Checked = True And CBSDE.Checked = True) Or (CBRSE.Checked = False And CBSDE.Checked = False) Then
                EnSD1 = "2"
                EnSD2 = "3"
                EnSD3 = "2"
            End If
        End If
        Dim strfjkode As String
        strfjkode = NorneMexTra1.F_formcode("WPB")
        Try
            mycn.Open()

            ' Uses the same four-way choice of filters as CetakSEV. Every shape is also limited to
            ' type '001', jenis_srn '2' and form_code 'WPS', and ordered by trno so rows come out
            ' grouped by transaction.
            If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboPlg.Text.Trim = "" Then


                strnye = "select  a.`trno`,a.`trdate`,a.`type`,a.`type_from`,a.`ref_cons`,a.`ref_no`,a.`jenis_sev`,a.`msisdn`,"
                strnye = strnye & "b.`product`, b.`qty`,"
                strnye = strnye & "c.`desc`,"
                strnye = strnye & "e.name "
                strnye = strnye & "from trhsrnfa a, trdsrnfa b, master_product c, master_transaction_tipe e"
                strnye = strnye & " where a.`branch`=b.`branch` AND a.`trno` = b.`trno` AND "
                strnye = strnye & " b.`product` = c.`product` AND a.`type` = e.`code` AND a.`jenis_srn`='2' AND "
                strnye = strnye & " e.form_code = 'WPS' AND a.`type` = '001' AND a.`branch`=@branch AND (a.`jenis_sev` = @tld2 or a.`jenis_sev` = @tld3" _
                & " OR a.`jenis_sev` = @sd2 or a.`jenis_sev` = @sd3) AND "
                strnye = strnye & " (a.`trdate` BETWEEN @tgl1 AND @tgl2)  order by a.`trno`"
            ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                strnye = "select  a.`trno`,a.`trdate`,a.`type`,a.`type_from`,a.`ref_cons`,a.`ref_no`,a.`jenis_sev`,a.`msisdn`,"
                strnye = strnye & "b.`product`, b.`qty`,"
                strnye = strnye & "c.`desc`,"
                strnye = strnye & "e.name "
                strnye = strnye & "from trhsrnfa a, trdsrnfa b, master_product c, master_transaction_tipe e"
                strnye = strnye & " where a.`branch`=b.`branch` AND a.`trno` = b.`trno` AND "
                strnye = strnye & " b.`product` = c.`product` AND a.`type` = e.`code` AND a.`jenis_srn`='2' AND "
                strnye = strnye & " e.form_code = 'WPS' AND a.`type` = '001' AND a.`branch`=@branch AND (a.`jenis_sev` = @tld2 or a.`jenis_sev` = @tld3" _
                & " OR a.`jenis_sev` = @sd2 or a.`jenis_sev` = @sd3) AND "
                strnye = strnye & " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND "
                strnye = strnye & " a.`cd_from`= @sup order by a.`trno`"
            ElseIf CboPlg.Text.Trim = "" Then
                strnye = "select  a.`trno`,a.`trdate`,a.`type`,a.`type_from`,a.`ref_cons`,a.`ref_no`,a.`jenis_sev`,a.`msisdn`,"
                strnye = strnye & "b.`product`, b.`qty`,"
                strnye = strnye & "c.`desc`,"
                strnye = strnye & "e.name "
                strnye = strnye & "from trhsrnfa a, trdsrnfa b, master_product c, master_transaction_tipe e"
                strnye = strnye & " where a.`branch`=b.`branch` AND a.`trno` = b.`trno` AND "
                strnye = strnye & " b.`product` = c.`product` AND a.`type` = e.`code` AND a.`jenis_srn`='2' AND "
                strnye = strnye & " e.form_code = 'WPS' AND a.`type` = '001' AND a.`branch`=@branch AND (a.`jenis_sev` = @tld2 or a.`jenis_sev` = @tld3" _
                & " OR a.`jenis_sev` = @sd2 or a.`jenis_sev` = @sd3) AND "
                strnye = strnye & " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND "
                strnye = strnye & " (a.`trno` BETWEEN @invA AND @invB) order by a.`trno`"
            Else
                strnye = "select  a.`trno`,a.`trdate`,a.`type`,a.`type_from`,a.`ref_cons`,a.`ref_no`,a.`jenis_sev`,a.`msisdn`, "
                strnye = strnye & "b.`product`, b.`qty`,"
                strnye = strnye & "c.`desc`,"
                strnye = strnye & "e.name "
                strnye = strnye & "from trhsrnfa a, trdsrnfa b, master_product c, master_transaction_tipe e"
                strnye = strnye & " where a.`branch`=b.`branch` AND a.`trno` = b.`trno` AND "
                strnye = strnye & " b.`product` = c.`product` AND a.`type` = e.`code` AND a.`jenis_srn`='2' AND "
                strnye = strnye & " e.form_code = 'WPS' AND a.`type` = '001' AND a.`branch`=@branch AND (a.`jenis_sev` = @tld2 or a.`jenis_sev` = @tld3" _
                & " OR a.`jenis_sev` = @sd2 or a.`jenis_sev` = @sd3) AND "
                strnye = strnye & " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND "
                strnye = strnye & " a.`cd_from`= @sup AND "
                strnye = strnye & " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND "
                strnye = strnye & " (a.`trno` BETWEEN @invA AND @invB) order by a.`trno`"
            End If
            Dim cmd5 As New MySqlCommand(strnye, mycn)
            cmd5.Parameters.AddWithValue("@branch", strgbra)
            cmd5.Parameters.AddWithValue("@tld2", EnTLD2)
            cmd5.Parameters.AddWithValue("@tld3", EnTLD3)
            cmd5.Parameters.AddWithValue("@sd2", EnSD2)
            cmd5.Parameters.AddWithValue("@sd3", EnSD3)
            cmd5.Parameters.AddWithValue("@tgl1", tgl1)
            cmd5.Parameters.AddWithValue("@tgl2", tgl31)
            cmd5.Parameters.AddWithValue("@sup", If(StrSup, ""))
            cmd5.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            cmd5.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            Dim rd5 As MySqlDataReader = cmd5.ExecuteReader
            Dsfj.Tables("pembelian").Clear()
            Dim tjinvnofa, nmproduct, tjnm1, strno1, strno2 As String

            Dim qty As Decimal
            Dim greTot, price As Decimal

            Dim valdo As Date


            ' Each detail line becomes one row, keyed by prefix.trno in column 0 and by product in
            ' column 2. The price pass below finds rows by these two columns, so their format must
            ' match what it builds.
            While rd5.Read

                tjinvnofa = strfjkode & "." & IIf(IsDBNull(rd5("trno")), "", rd5("trno"))


                valdo = rd5("trdate")
                nmproduct = IIf(IsDBNull(rd5("Product")), "", rd5("Product"))
                tjnm1 = IIf(IsDBNull(rd5("desc")), "", rd5("desc"))
                qty = IIf(IsDBNull(rd5("qty")), "", rd5("qty"))

                ' Price and line total start at 0. Column 8, the discount, is left unset. All
                ' three are filled only if the second pass finds a price row for this transaction
                ' and product.
                price = 0
                greTot = qty * price
                strno1 = IIf(IsDBNull(rd5("ref_cons")), "", rd5("ref_cons"))
                strno2 = IIf(IsDBNull(rd5("ref_no")), "", rd5("ref_no"))
                Dim drxe As DataRow
                drxe = Dsfj.Tables("pembelian").NewRow()
                drxe(0) = tjinvnofa
                drxe(1) = valdo
                drxe(2) = nmproduct
                drxe(3) = tjnm1
                drxe(4) = qty
                drxe(5) = price
                drxe(6) = greTot
                drxe(7) = strno1 & "." & strno2
                ' Column 9 holds jenis_sev and column 10 the msisdn. Both are written as empty
                ' strings when NULL.
                drxe(9) = IIf(IsDBNull(rd5("jenis_sev")), "", rd5("jenis_sev"))
                drxe(10) = IIf(IsDBNull(rd5("msisdn")), "", rd5("msisdn"))
                Dsfj.Tables("pembelian").Rows.Add(drxe)
            End While
            rd5.Close()

            'tampil harga product


            If (TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "") And CboPlg.Text.Trim = "" Then

                ' The second pass follows each header's ref_no to the purchase order detail table
                ' (trdpofa) and header table (trhpofa) to get product price, discount and
                ' ppn_type. It uses the same four filter shapes, so it sees the same headers as
                ' the first pass.
                strnye = "select  a.`trno`,a.`trdate`,b.`product`, b.`price`,b.`disc`,c.`ppn_type` from trhsrnfa a, trdpofa b,trhpofa c"
                strnye = strnye & " where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`ref_no`=b.`trno` AND a.`ref_no`=c.`trno` AND "
                strnye = strnye & " a.`type` = '001' AND a.`branch`=@branch AND a.`jenis_srn`='2' AND (a.`jenis_sev` = @tld2 or a.`jenis_sev` = @tld3" _
                & " OR a.`jenis_sev` = @sd2 or a.`jenis_sev` = @sd3) AND "
                strnye = strnye & " (a.`trdate` BETWEEN @tgl1 AND @tgl2)  order by a.`trno`"
            ElseIf TBoxInvA.Text.Trim = "" Or TBoxInvB.Text.Trim = "" Then
                strnye = "select a.`trno`,a.`trdate`,b.`product`, b.`price`,b.`disc`,c.`ppn_type` from trhsrnfa a, trdpofa b,trhpofa c"
                strnye = strnye & " where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`ref_no`=b.`trno` AND a.`ref_no`=c.`trno`  AND "
                strnye = strnye & " a.`type` = '001' AND a.`branch`=@branch AND a.`jenis_srn`='2' AND (a.`jenis_sev` = @tld2 or a.`jenis_sev` = @tld3" _
                & " OR a.`jenis_sev` = @sd2 or a.`jenis_sev` = @sd3) AND "
                strnye = strnye & " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND a.`cd_from`=@sup order by a.`trno`"
            ElseIf CboPlg.Text.Trim = "" Then
                strnye = "select a.`trno`,a.`trdate`,b.`product`, b.`price`,b.`disc`,c.`ppn_type` from trhsrnfa a, trdpofa b,trhpofa c"
                strnye = strnye & " where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`ref_no`=b.`trno` AND a.`ref_no`=c.`trno`  AND "
                strnye = strnye & " a.`type` = '001' AND a.`branch`=@branch AND a.`jenis_srn`='2' AND (a.`jenis_sev` = @tld2 or a.`jenis_sev` = @tld3" _
                & " OR a.`jenis_sev` = @sd2 or a.`jenis_sev` = @sd3) AND "
                strnye = strnye & " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND " _
                & " (a.`trno` BETWEEN @invA AND @invB) order by a.`trno`"
            Else
                strnye = "select a.`trno`,a.`trdate`,b.`product`, b.`price`,b.`disc`,c.`ppn_type` from trhsrnfa a, trdpofa b,trhpofa c"
                strnye = strnye & " where a.`branch`=b.`branch` AND a.`branch`=c.`branch` AND a.`ref_no`=b.`trno` AND a.`ref_no`=c.`trno` AND (a.`jenis_sev` = @tld2 or a.`jenis_sev` = @tld3" _
                & " OR a.`jenis_sev` = @sd2 or a.`jenis_sev` = @sd3) AND "
                strnye = strnye & " a.`type` = '001' and a.`jenis_srn`='2' AND a.`branch`=@branch AND (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND a.`cd_from`= @sup AND "
                strnye = strnye & " (a.`trdate` BETWEEN @tgl1 AND @tgl2) AND " _
                & " (a.`trno` BETWEEN @invA AND @invB) order by a.`trno`"
            End If

            ' The same parameter values as the first query are bound, so both passes select the
            ' same set of headers.
            Dim cmd4 As New MySqlCommand(strnye, mycn)
            cmd4.Parameters.AddWithValue("@branch", strgbra)
            cmd4.Parameters.AddWithValue("@tld2", EnTLD2)
            cmd4.Parameters.AddWithValue("@tld3", EnTLD3)
            cmd4.Parameters.AddWithValue("@sd2", EnSD2)
            cmd4.Parameters.AddWithValue("@sd3", EnSD3)
            cmd4.Parameters.AddWithValue("@tgl1", tgl1)
            cmd4.Parameters.AddWithValue("@tgl2", tgl31)
            cmd4.Parameters.AddWithValue("@sup", If(StrSup, ""))
            cmd4.Parameters.AddWithValue("@invA", TBoxInvA.Text)
            cmd4.Parameters.AddWithValue("@invB", TBoxInvB.Text)
            Dim rd4 As MySqlDataReader = cmd4.ExecuteReader
            Dim tjnminvx, tjtno As String

            Dim disc As Decimal
            Dim ppn As String
            Dim MyRow As DataRow

            While rd4.Read

                ' Rebuilds the same prefix.trno key as the first pass so price rows can be matched
                ' to report rows.
                tjnminvx = strfjkode & "." & IIf(IsDBNull(rd4("trno")), "", rd4("trno"))
                tjtno = IIf(IsDBNull(rd4("Product")), "", rd4("Product"))
                price = IIf(IsDBNull(rd4("price")), 0, rd4("price"))
                disc = IIf(IsDBNull(rd4("disc")), 0, rd4("disc"))
                ppn = IIf(IsDBNull(rd4("ppn_type")), "", rd4("ppn_type"))
                ' When ppn_type is "3", the price is scaled by 1.1 before use. For example, 1000
                ' becomes 1100.
                If ppn = "3" Then
                    price = price * 1.1
                End If

                'Tampil Product

                For Each MyRow In Dsfj.Tables("pembelian").Rows
                    ' This is a linear scan for the first report row with the same transaction key
                    ' and product. It sets the price, the discounted line total
                    ' qty×price×(1−disc/100), and the discount. For example, qty 10, price 1100
                    ' and disc 5 give 11000 − 550 = 10450. Exit For means only the first matching
                    ' row is updated per price row.
                    If MyRow(0).ToString.Trim = tjnminvx.Trim And MyRow(2).ToString.Trim = tjtno.Trim Then
                        MyRow(5) = price
                        MyRow(6) = (MyRow(4) * price) - ((MyRow(4) * price) * (disc / 100))
                        MyRow(8) = disc
                        Exit For
                    End If
                Next

            End While

            rd4.Close()
        Catch myerror As Exception
            ' After an error, the report is still shown with the rows and prices gathered before
            ' the failure.
            MessageBox.Show("Error code " & myerror.Message)
        End Try
        mycn.Close()

        StrRpt = New RPTPembelianSEVUnit


        ' The stamp uses the same USER\yyyyMMdd\hhmmss layout as in CetakSEV.
        strfile = "Printed by: " & strusr.ToUpper.Trim & "\" & Now.Year & Strings.Right("00" & Now.Month, 2) & Strings.Right("00" & Now.Day, 2) & "\" & Strings.Right("00" & Now.TimeOfDay.Hours, 2) & Strings.Right("00" & Now.TimeOfDay.Minutes, 2) & Strings.Right("00" & Now.TimeOfDay.Seconds, 2)
        tglDr = DTpTglA.Value.ToString("yyyy-MM-dd")
        tglKe = DTpTglB.Value.ToString("yyyy-MM-dd")
        StrDr = TBoxInvA.Text
        StrKe = TBoxInvB.Text

        ' The parameter names must match those defined in RPTPembelianSEVUnit. The prefix is
        ' passed as Jcode.
        StrRpt.SetDataSource(Dsfj)
        StrRpt.SetParameterValue("strprinted", strfile)
        StrRpt.SetParameterValue("tglmulai", tglDr)
        StrRpt.SetParameterValue("tglAkhir", tglKe)
        StrRpt.SetParameterValue("InvA", StrDr)
        StrRpt.SetParameterValue("InvB", StrKe)
        StrRpt.SetParameterValue("Jcode", strfjkode)

        CRptV.Visible = True
        ' As in CetakSEV, the previous report is disposed before the new one is set, and intPrint
        ' decides whether print and export are available.
        If CRptV.ReportSource IsNot StrRpt AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
        CRptV.ReportSource = StrRpt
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
    ''' Runs the report that matches the checked report-kind radio. With neither checked, the click
    ''' does nothing.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreview.Click

        If RBtnJns1.Checked = True Then
            CetakSEV()
        End If
        If RBtnJns2.Checked = True Then
            cetakpembelian()
        End If

    End Sub

    ''' <summary>
    ''' Changing the start date always resets the end date to match, so the start must be chosen
    ''' first. For example, setting the start to the 5th makes the range the 5th to the 5th until
    ''' the end date is changed.
    ''' </summary>
    Private Sub DTpTglA_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTpTglA.ValueChanged
        DTpTglB.Value = DTpTglA.Value
    End Sub

    ''' <summary>
    ''' Every change to the start number, whether typed, browsed or cleared, overwrites the end
    ''' number. A range therefore needs the end number entered after the start.
    ''' </summary>
    Private Sub TBoxInvA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBoxInvA.TextChanged
        TBoxInvB.Text = TBoxInvA.Text
    End Sub

End Class
